#Region "Imports"

Imports EvteRio.Windows.iGridLib
Imports System.Drawing
Imports System.Drawing.Drawing2D

#End Region

#Region "Representation"

Partial Public Class FormEllipsisButtons

    Private Sub FormEllipsisButtons_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Dim grid As iGrid = fGrid
        grid.BeginUpdate()
        Try
            grid.ShowControlsInAllCells = True
            grid.SingleClickEdit = True

            ' Set before any column is added, so every column added below starts with an ellipsis
            ' button.
            grid.DefaultCol.CellStyle.TypeFlags = iGCellTypeFlags.HasEllipsisButton

            grid.Cols.Add("Text")

            grid.Cols.Add("Check").CellStyle.Type = iGCellType.Check

            Dim dd As New iGDropDownList()
            dd.Items.Add(0)
            dd.Items.Add(1)
            dd.Items.Add(2)
            Dim col As iGCol = grid.Cols.Add("Combo")
            col.CellStyle.DropDownControl = dd
            ' Or keeps the ellipsis flag taken from the default column; a plain assignment would
            ' drop it.
            col.CellStyle.TypeFlags = col.CellStyle.TypeFlags Or iGCellTypeFlags.DisplayTextIsEditText
            col = Nothing

            ' The draw handlers find these two columns as the last and second last by index, so
            ' any column added after them moves the custom drawing to other columns.
            grid.Cols.Add("Custom Draw" & vbCrLf & "Background")
            grid.Cols.Add("Custom Draw" & vbCrLf & "Foreground")

            ' Set before the rows are added so all 50 rows take this height.
            grid.DefaultRow.Height = grid.GetPreferredRowHeight(True, False)
            grid.Rows.AddRange(50)

            Dim rnd As New Random
            For Each cl As iGCell In grid.Cells
                ' Values 0 to 2 match the three items of the combo list.
                cl.Value = rnd.[Next](3)
            Next
            grid.Cols.AutoWidth()
        Finally
            grid.EndUpdate()
        End Try
    End Sub

    Private Sub fGrid_EllipsisButtonClick(ByVal sender As System.Object, ByVal e As EvteRio.Windows.iGridLib.iGEllipsisButtonClickEventArgs) Handles fGrid.EllipsisButtonClick
        ' The following line of code is necessary if you show a modal dialog or
        ' something that results in losing the focus, so that while the modal dialog
        ' is shown, the iGrid looks focused.
        fGrid.DrawAsFocused = True
        MessageBox.Show("An ellipsis button is clicked.")
        fGrid.Focus()
        ' Cleared only after Focus has returned real focus to the grid.
        fGrid.DrawAsFocused = False
    End Sub

    Private Sub fCheckBox_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles fCheckBox.CheckedChanged
        If fCheckBox.Checked Then
            ' The picture box is hidden and only holds this image.
            fGrid.EllipsisButtonGlyph = fPictureBox.Image
        Else
            fGrid.EllipsisButtonGlyph = Nothing
        End If
    End Sub

#Region "Custom Draw Background/Foreground"

    ' The following code is a demo for using custom draw event handlers.
    ' If you set DoDefault = False then it means that you are doing the draw.
    ' If you set DoDefault = True then it means that you are doing some extra drawing
    ' and you let the control handle the most part of drawing.

#Region "Background"

    Private Sub fGrid_DrawEllipsisButtonBackground(ByVal sender As Object, ByVal e As EvteRio.Windows.iGridLib.iGDrawEllipsisButtonEventArgs) Handles fGrid.DrawEllipsisButtonBackground

        ' The following is a simple example for custom draw background for second last
        ' ellipsis button column.
        If e.ColIndex = fGrid.Cols.Count - 2 Then
            Dim bkBrush As LinearGradientBrush

            ' First, create a gradient color for the background.

            Dim c1, c2 As Color
            Select Case e.State
                Case iGControlState.Pressed
                    ' Pressed swaps the hot colours so the gradient runs the other way.
                    c1 = SystemColors.ControlDark
                    c2 = SystemColors.ControlLightLight
                Case iGControlState.Hot
                    c1 = SystemColors.ControlLightLight
                    c2 = SystemColors.ControlDark
                Case Else
                    c1 = SystemColors.ControlLightLight
                    c2 = SystemColors.Control
            End Select
            ' The borders below use Width - 1 and Height - 1 because DrawRectangle covers one
            ' pixel more than its size, so a 16-pixel-wide bounds gets an outline from X to X +
            ' 15.
            bkBrush = New LinearGradientBrush(e.Bounds, c1, c2, 45)

            ' Second, fill the rectangle with the linear gradient color.

            e.Graphics.FillRectangle(bkBrush, e.Bounds)
            bkBrush.Dispose()

            ' Third, draw the border using the system colors.

            e.Graphics.DrawRectangle(SystemPens.ControlDark, e.Bounds.X, e.Bounds.Y, e.Bounds.Width - 1, e.Bounds.Height - 1)

            ' Then, set the DoDefault to false, because you customized the drawing in all aspects.

            e.DoDefault = False
        End If
    End Sub

#End Region

#Region "Foreground"

    Private Sub fGrid_DrawEllipsisButtonForeground(ByVal sender As Object, ByVal e As EvteRio.Windows.iGridLib.iGDrawEllipsisButtonEventArgs) Handles fGrid.DrawEllipsisButtonForeground

        ' The following is a simple example for custom draw foreground for last
        ' ellipsis button column.
        If e.ColIndex = fGrid.Cols.Count - 1 Then
            Dim r As Rectangle = e.Bounds
            ' Shrinks 4 pixels on each side, so a 20 by 18 button gives a 12 by 10 rectangle, and
            ' a side of 8 pixels or less comes out empty.
            r.Inflate(-4, -4)
            ' Check if iGrid gives empty rectangle for the ellipsis button.
            If r.Width <= 0 OrElse r.Height <= 0 Then
                ' Returns before DoDefault is set, so the grid's own foreground drawing is left as
                ' it is.
                Return
            End If

            ' First, create a gradient color for the foreground.

            Dim bkBrush As LinearGradientBrush
            Dim c1, c2 As Color
            Select Case e.State
                ' There is no Pressed case here, so a pressed button takes the Else colours.
                Case iGControlState.Hot
                    c1 = Color.FromArgb(255, 205, 205)
                    c2 = Color.FromArgb(255, 0, 0)
                Case Else
                    c1 = Color.FromArgb(205, 205, 205)
                    c2 = Color.FromArgb(205, 0, 0)
            End Select
            bkBrush = New LinearGradientBrush(r, c1, c2, 45)

            ' Second, fill the rectangle with the linear gradient color.

            e.Graphics.FillRectangle(bkBrush, r)
            bkBrush.Dispose()

            ' Third, draw the border.

            e.Graphics.DrawRectangle(Pens.DarkRed, r.X, r.Y, r.Width - 1, r.Height - 1)

            ' Then, set the DoDefault to false, because you customized the drawing in all aspects.

            e.DoDefault = False
        End If
    End Sub

#End Region
#End Region

End Class
#End Region
