#Region "Imports"

Imports EvteRio.Windows.iGridLib

#End Region

#Region "Representation"

' Provides a sample custom format provider
Public Class IPFormatProvider
    Implements IFormatProvider, ICustomFormatter
    ' Returns an instance of the formatter object based on the formatType specified
    Public Function GetFormat(ByVal service As Type) As Object Implements IFormatProvider.GetFormat
        ' Any other requested service gets Nothing, so the caller uses its default for it.
        If Not service Is Nothing AndAlso service Is GetType(ICustomFormatter) Then
            Return Me
        Else
            Return Nothing
        End If
    End Function 'GetFormat
    Public Function Format(ByVal fmt As String, ByVal arg As Object, ByVal provider As IFormatProvider) As String Implements ICustomFormatter.Format
        ' If no format is given, then just return the value passed
        ' using the basic ToString function
        If fmt Is Nothing Then
            Return arg.ToString()
        ElseIf fmt.Trim().Equals("ip") Then
            ' IP address formatting: nnn.nnn.nnn.nnn
            Dim val As Integer = DirectCast(arg, Integer)
            Dim fmtFour As String = "{0:000}.{1:000}.{2:000}.{3:000}"
            ' And &HFF strips the sign bits the shift copies in, so each part is 0 to 255;
            ' &H0A000102 prints as 010.000.001.002.
            Dim lstOut As Object() = {(((val >> 24) And &HFF)), _
             (((val >> 16) And &HFF)), (((val >> 8) And &HFF)), (val And &HFF)}
            Return String.Format(fmtFour, lstOut)
        Else
            ' If the type is IFormattable, we let the value format itself
            If GetType(IFormattable).IsAssignableFrom(arg.GetType()) Then
                Return DirectCast(arg, IFormattable).ToString(fmt, provider)
            ElseIf Not arg Is Nothing Then
                Return arg.ToString()
            Else
                Return String.Empty
            End If
        End If
    End Function 'Format
End Class

Partial Public Class FormFormatting
    Private Sub FormFormatting_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Dim grid As iGrid = fGrid
        grid.BeginUpdate()
        Try
            ' We want the IP address column to have a special formatting.
            ' The values are stored as integers, and we want to display them
            ' as nnn.nnn.nnn.nnn. This is achieved through a custom format provider.
            grid.Cols(3).CellStyle.FormatProvider = New IPFormatProvider()

            ' Add few rows of data randomly as example.

            grid.DefaultRow.Height = grid.GetPreferredRowHeight(True, False)
            grid.Rows.Count = 1000
            Dim rnd As New Random()
            Dim addr() As Byte = New Byte(3) {}
            ' Column indexes follow the designer's AddRange order: currency, date, phone number,
            ' IP address.
            For Each cl As iGCell In grid.Cols(0).Cells
                cl.Value = rnd.Next(10000)
            Next
            For Each cl As iGCell In grid.Cols(1).Cells
                cl.Value = GetRandomDateTime(rnd)
            Next
            For Each cl As iGCell In grid.Cols(2).Cells
                ' Values have up to ten digits, which the ten placeholders of the phone format pad
                ' with zeros: 12345 shows as (000)001-23-45.
                cl.Value = rnd.Next(Integer.MaxValue)
            Next
            For Each cl As iGCell In grid.Cols(3).Cells
                rnd.NextBytes(addr)
                ' addr(0) goes to the low byte and addr(3) to the high byte, so addr(3) is printed
                ' first; when addr(3) is 128 or more the Integer is negative, which the
                ' formatter's masks handle.
                cl.Value = CInt(addr(0)) Or (CInt(addr(1)) << 8) Or _
                 (CInt(addr(2)) << 16) Or (CInt(addr(3)) << 24)
            Next
        Finally
            grid.EndUpdate()
        End Try
    End Sub
    Private Function GetRandomDateTime(ByVal random As Random) As DateTime
        ' Parts may exceed a day's units, such as 99 hours, and TimeSpan carries the excess; the
        ' result is never earlier than now.
        Return DateTime.Now.Add(New TimeSpan(random.[Next](1000), random.[Next](100), _
         random.[Next](100), random.[Next](100), random.[Next](100)))
    End Function

End Class
#End Region
