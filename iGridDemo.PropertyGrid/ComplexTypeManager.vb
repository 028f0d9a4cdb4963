Imports System.ComponentModel
Imports EvteRio.Windows.iGridLib

'This class sets up cells for complex objects and does value
'formatting for display purposes
Public Class ComplexTypeManager

    ''' <summary>
    ''' value must not be Nothing, because its runtime type becomes ValueType.
    ''' </summary>
    Public Shared Sub InitializeCell(ByVal cell As iGCell, ByVal value As Object)

        With cell
            .Type = iGCellType.ComplexObject

            ' Setup the FormatProvider so that property changes in 
            ' property grid can be formatted properly
            .FormatProvider = New ComplexTypeFormatProvider
            ' "{0}" passes the whole value to the provider's Format.
            .FormatString = "{0}"

            ' Assigns our given complex object to the cell
            .Value = value

            ' Once we set the value, the ValueType is set
            ' automatically. But in case we do not set the 
            ' value at this point (e.g. cell default value), we
            ' want to make sure that the value type is the same
            ' as we want it to be.
            .ValueType = value.GetType()
        End With

    End Sub

    ''' <summary>
    ''' ConvertFrom throws if the type's converter cannot convert from String.
    ''' </summary>
    Public Shared Function ParseValue(ByVal text As String, ByVal cell As iGCell) As Object

        Return TypeDescriptor.GetConverter(cell.ValueType).ConvertFrom(text)

    End Function

    ' Format provider class  
    Private Class ComplexTypeFormatProvider
        Implements ICustomFormatter, IFormatProvider

        Public Function GetFormat(ByVal formatType As System.Type) As Object Implements System.IFormatProvider.GetFormat
            Return Me
        End Function

        Public Function Format(ByVal fmt As String, ByVal arg As Object, ByVal formatProvider As System.IFormatProvider) As String Implements System.ICustomFormatter.Format

            ' arg must not be Nothing. A converter with no special string handling falls back to
            ' ToString.
            Return CStr(TypeDescriptor.GetConverter(arg.GetType()).ConvertTo(arg, GetType(String)))

        End Function

    End Class

End Class
