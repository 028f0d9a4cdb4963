''' <summary>
''' Formats a byte count given with the "size" format, e.g. "{0:size}", in the largest unit that
''' keeps it at 1 or more: 512 gives "512 bytes", 1536 gives "1.5 KB". Other formats pass through.
''' </summary>
Public Class SizeFormatProvider
    Implements IFormatProvider, ICustomFormatter

    Private Shared ReadOnly fUnits() As String = {"bytes", "KB", "MB", "GB", "TB"}

    Public Function GetFormat(ByVal service As Type) As Object Implements IFormatProvider.GetFormat
        If service Is GetType(ICustomFormatter) Then
            Return Me
        Else
            Return Nothing
        End If
    End Function

    Public Function Format(ByVal fmt As String, ByVal arg As Object, ByVal provider As IFormatProvider) As String Implements ICustomFormatter.Format
        If fmt IsNot Nothing AndAlso fmt.Trim().Equals("size") Then
            Dim value As Double = Convert.ToDouble(arg)
            Dim unit As Integer = 0
            While value >= 1024 AndAlso unit < fUnits.Length - 1
                value /= 1024
                unit += 1
            End While
            Return value.ToString("#,##0.##") & " " & fUnits(unit)
        ElseIf TypeOf arg Is IFormattable Then
            Return DirectCast(arg, IFormattable).ToString(fmt, Nothing)
        ElseIf arg IsNot Nothing Then
            Return arg.ToString()
        Else
            Return String.Empty
        End If
    End Function
End Class
