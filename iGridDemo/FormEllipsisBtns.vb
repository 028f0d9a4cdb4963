' Builds a 50-row demo grid in which every column shows an ellipsis button in each cell, fills the
' cells with random values 0 to 2, and handles button clicks and painting. The ellipsis flag goes
' on the default column style before any column is added, so every column created afterwards
' carries it. A check box swaps the button glyph for a picture box image. The two paint handlers
' find their columns by position from the end: the next-to-last column gets a gradient background
' and the last a red foreground, and both turn off the grid's own drawing.
Imports System.Drawing
Imports System.Windows.Forms
Imports EvteRio.Windows.iGridLib


Public Class FormEllipsisBtns

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
    End Sub

    Private Sub FormEllipsisBtns_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        ' EndUpdate sits in Finally so the grid resumes updating even if building it throws.
        fGrid.BeginUpdate()
        Try
            fGrid.ShowControlsInAllCells = True
            fGrid.SingleClickEdit = True
            fGrid.DefaultCol.CellStyle.TypeFlags = EvteRio.Windows.iGridLib.iGCellTypeFlags.HasEllipsisButton
            fGrid.Cols.Add("Text")
            fGrid.Cols.Add("Check").CellStyle.Type = EvteRio.Windows.iGridLib.iGCellType.Check
            Dim dd As New EvteRio.Windows.iGridLib.iGDropDownList
            ' These items match the values r.Next(3) produces, so every combo cell shows one of
            ' them.
            dd.Items.Add(0)
            dd.Items.Add(1)
            dd.Items.Add(2)
            With fGrid.Cols.Add("Combo")
                .CellStyle.Type = EvteRio.Windows.iGridLib.iGCellType.Combo
                .CellStyle.DropDownControl = dd
            End With

            ' Both custom-draw columns must stay last, because the paint handlers find them
            ' through Cols.Count - 2 and Cols.Count - 1; a column added after them would move the
            ' custom painting.
            fGrid.Cols.Add("Custom Draw" & vbCrLf & "Background")
            fGrid.Cols.Add("Custom Draw" & vbCrLf & "Foreground")
            fGrid.DefaultRow.Height = fGrid.GetPreferredRowHeight(True, False)

            fGrid.Rows.AddRange(50)

            'Assign random values to cells
            Dim r As New Random
            Dim cell As EvteRio.Windows.iGridLib.iGCell
            For Each cell In fGrid.Cells
                ' r.Next(3) gives 0, 1 or 2 for every cell, the check cells included.
                cell.Value = r.Next(3)
            Next

            fGrid.Cols.AutoWidth()
        Finally
            fGrid.EndUpdate()
        End Try
    End Sub

    Private Sub fGrid_EllipsisBtnClick(ByVal sender As Object, ByVal e As EvteRio.Windows.iGridLib.iGEllipsisButtonClickEventArgs) Handles fGrid.EllipsisButtonClick
        'show some message
        fGrid.DrawAsFocused = True
        MessageBox.Show("An ellipsis button is clicked.")
        fGrid.Focus()
        fGrid.DrawAsFocused = False
    End Sub

    Private Sub fCheckBox_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles fCheckBox.CheckedChanged
        If fCheckBox.Checked Then
            fGrid.EllipsisButtonGlyph = fPictureBox.Image
        Else
            fGrid.EllipsisButtonGlyph = Nothing
        End If
    End Sub

    Private Sub fGrid_DrawEllipsisBtnBackground(ByVal sender As Object, ByVal e As EvteRio.Windows.iGridLib.iGDrawEllipsisButtonEventArgs) Handles fGrid.DrawEllipsisButtonBackground
        ' With five columns, Count - 2 is 3, the background column.
        If e.ColIndex = fGrid.Cols.Count - 2 Then
            'Custom ellipsis button background painting
            Dim colorDark As Color
            Dim colorBright As Color

            ' Pressed and Hot use the same two colors in opposite order, so the gradient flips
            ' between those states.
            Select Case e.State
                Case EvteRio.Windows.iGridLib.iGControlState.Pressed
                    colorDark = SystemColors.ControlDark
                    colorBright = SystemColors.ControlLightLight
                Case EvteRio.Windows.iGridLib.iGControlState.Hot
                    colorDark = SystemColors.ControlLightLight
                    colorBright = SystemColors.ControlDark
                Case Else
                    colorDark = SystemColors.ControlLightLight
                    colorBright = SystemColors.Control
            End Select

            Dim backBrush As New Drawing2D.LinearGradientBrush(e.Bounds, colorDark, colorBright, 45.0F)

            e.Graphics.FillRectangle(backBrush, e.Bounds)
            backBrush.Dispose()
            ' Width and height are reduced by 1 because DrawRectangle draws one pixel past them,
            ' which keeps the outline inside the bounds.
            e.Graphics.DrawRectangle(SystemPens.ControlDark, e.Bounds.X, e.Bounds.Y, e.Bounds.Width - 1, e.Bounds.Height - 1)

            'for now, don't allow the grid paints background
            e.DoDefault = False
        End If
    End Sub

    Private Sub fGrid_DrawEllipsisBtnForeground(ByVal sender As Object, ByVal e As EvteRio.Windows.iGridLib.iGDrawEllipsisButtonEventArgs) Handles fGrid.DrawEllipsisButtonForeground
        ' With five columns, Count - 1 is 4, the foreground column.
        If e.ColIndex = fGrid.Cols.Count - 1 Then
            Dim r As Rectangle = e.Bounds
            ' Shrinking by 4 on each side turns a 16 by 16 button into 8 by 8; a button 8 pixels
            ' or less across leaves nothing and exits without clearing DoDefault, so the grid
            ' draws its own glyph.
            r.Inflate(-4, -4)
            If r.Width <= 0 OrElse r.Height <= 0 Then Exit Sub

            'Custom ellipsis button picture painting
            Dim colorDark As Color
            Dim colorBright As Color

            ' Hot uses brighter reds; Pressed and every other state fall to the default colors.
            Select Case e.State
                Case EvteRio.Windows.iGridLib.iGControlState.Hot
                    colorDark = Color.FromArgb(255, 205, 205)
                    colorBright = Color.FromArgb(255, 0, 0)
                Case Else
                    colorDark = Color.FromArgb(205, 205, 205)
                    colorBright = Color.FromArgb(205, 0, 0)
            End Select

            Dim backBrush As New Drawing2D.LinearGradientBrush(r, colorDark, colorBright, 45.0F)

            e.Graphics.FillRectangle(backBrush, r)
            backBrush.Dispose()
            e.Graphics.DrawRectangle(Pens.DarkRed, r.X, r.Y, r.Width - 1, r.Height - 1)

            'No need to paint glyph, we have painted the whole foreground here
            e.DoDefault = False
        End If
    End Sub
End Class
