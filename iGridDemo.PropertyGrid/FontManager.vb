' Helpers that let an iGrid cell hold and edit a Font value. InitializeCell types the cell as a
' font-valued complex object with an ellipsis button and formats its text through the Font type
' converter. EditCellWithDialog shows a single shared FontDialog seeded with the cell's font, and
' ParseValue converts typed text back into a Font. AdjustCellFontAfterEdit draws the cell in its
' own font and refits the row height.
Imports Microsoft.VisualBasic
Imports System
Imports System.ComponentModel
Imports System.Windows.Forms
Imports System.Drawing
Imports EvteRio.Windows.iGridLib

Public Class FontManager
   Private Shared fFontDialog As New FontDialog

   Private Class FontFormatProvider
      Implements IFormatProvider
      Implements ICustomFormatter

      Public Function GetFormat(ByVal formatType As System.Type) As Object Implements System.IFormatProvider.GetFormat
         ' Returning itself for every requested type sends each formatted value through Format
         ' below.
         Return Me
      End Function

      Public Function Format(ByVal fmt As String, ByVal arg As Object, ByVal formatProvider As IFormatProvider) As String Implements ICustomFormatter.Format
         Return TypeDescriptor.GetConverter(GetType(Font)).ConvertToString(arg)
      End Function
   End Class

   Public Shared Sub InitializeCell(ByVal grid As iGrid, ByVal cell As iGCell, ByVal value As Font)
      cell.Value = value
      cell.ValueType = GetType(Font)
      cell.Type = iGCellType.ComplexObject
      cell.TypeFlags = iGCellTypeFlags.HasEllipsisButton
      cell.FormatProvider = New FontFormatProvider()
      cell.FormatString = "{0}"
      AdjustCellFontAfterEdit(grid, cell)
   End Sub

   Public Shared Function IsFontCell(ByVal cell As iGCell) As Boolean
      Return cell.ValueType Is GetType(Font)
   End Function

   Public Shared Function EditCellWithDialog(ByVal grid As iGrid, ByVal cell As iGCell) As Boolean
      fFontDialog.Font = CType(cell.Value, Font)
      If fFontDialog.ShowDialog(grid) = DialogResult.OK Then
         cell.Value = fFontDialog.Font
         grid.Focus()
         Return True
      End If
      Return False
   End Function

   Public Shared Function ParseValue(ByVal text As String) As Object
      Return TypeDescriptor.GetConverter(GetType(Font)).ConvertFrom(text)
   End Function

   Public Shared Sub AdjustCellFontAfterEdit(ByVal grid As iGrid, ByVal cell As iGCell)
      With cell
         .Font = CType(.Value, Font)
         Dim oldFlags As iGCellTypeFlags = .TypeFlags
         ' The flags are cleared only around the AutoHeight call and then restored, so the cell
         ' keeps its ellipsis button afterwards.
         .TypeFlags = 0
         grid.Rows(.RowIndex).AutoHeight()
         .TypeFlags = oldFlags
      End With
   End Sub

End Class
