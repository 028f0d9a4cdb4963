Imports EvteRio.Windows.iGridLib

''' <summary>
''' The purpose of this demo is to show how to implement custom Row
''' and Column Headers.
''' </summary>
Partial Public Class FormCustRowColHdrs
	Inherits Form
	Public Sub New()
		InitializeComponent()
	End Sub

	Private Sub FormCustRowColHdrs_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
		fGrid.BeginUpdate()

		Try
            ' Start with one frozen row and two frozen columns. These represent
            ' our column headers (row) and row headers (columns).
			fGrid.FrozenArea.ColCount = 2
			' The handlers below treat row 0 and columns 0 and 1 as headers. Changing these counts
			' must be matched by those index checks.
			fGrid.FrozenArea.RowCount = 1

            ' Optionally, set the Edge Styles between headers and body of the grid
            ' just to show a visual difference between the headers and the regions.
            fGrid.FrozenArea.ColsEdge = New iGPenStyle(SystemColors.ControlDark, 2, Drawing2D.DashStyle.Solid)
            fGrid.FrozenArea.RowsEdge = New iGPenStyle(SystemColors.ControlDark, 2, Drawing2D.DashStyle.Solid)

            ' By default, set column properties for all the columns of the grid.
            ' Notice, default properties must be set prior to adding columns to
            ' the grid as the new columns automatically inherit the default 
            ' properties from the Grid.DefaultCol object.
            fGrid.DefaultCol.AllowMoving = False
			' Header columns stay out of selections and cannot be moved or resized.
			fGrid.DefaultCol.IncludeInSelect = False
			fGrid.DefaultCol.AllowSizing = False

            ' Add two columns corresponding to the Row Headers.
            ' The first column is narrow as it just shows an arrow.
            ' The widths are adjusted by the Cols.AutoWidth call below.
			fGrid.DefaultCol.Width = 10
			fGrid.Cols.Add().CellStyle.CustomDrawFlags = iGCustomDrawFlags.Foreground

            ' Here we set the default width as we want to have
            ' this column to be pretty wide.
			fGrid.DefaultCol.Width = 30
			fGrid.Cols.Add().CellStyle.CustomDrawFlags = iGCustomDrawFlags.Foreground

            ' Restore the default column properties
            fGrid.DefaultCol.AllowMoving = True
			fGrid.DefaultCol.IncludeInSelect = True
			fGrid.DefaultCol.AllowSizing = True

            ' Add just six columns here
			fGrid.Cols.Add("Header 1")
			fGrid.Cols.Add("Header 2")
			fGrid.Cols.Add("Header 3")
			fGrid.Cols.Add("Header 4")
			fGrid.Cols.Add("Header 5")
			fGrid.Cols.Add("Header 6")

            ' Just a little visual effect: demonstrate how user-defined
            ' row with default height can be used to represent the whole
            ' grid with rows with preferred heights. Basically, the first
            ' row works as a 'thumbnail' for the rest of rows. See below.
			fGrid.DefaultRow.Height = fGrid.GetPreferredRowHeight(True, False)
			' These 100 rows include header row 0, which leaves 99 data rows.
			fGrid.Rows.AddRange(100)

            ' As described above, override preferred height of the very first
            ' row with custom default height, i.e. make it smaller than others.
			fGrid.Rows(0).Height = 11

            ' Now we should do the most important job, namely,
            ' set the custom draw style attributes for the required cells.

            ' The cells of the first row represent the Column Headers.
            ' We draw there a little arrow if the corresponding column
            ' is current or mouse is hot:
			Dim cell As iGCell
			' Columns 0 and 1 get no value here. They already draw their foreground through their
			' column CellStyle.
			For Each cell In fGrid.Cells
                If cell.RowIndex = 0 Then
                    ' Set cells of the first row to custom draw the foreground:
                    cell.CustomDrawFlags = iGCustomDrawFlags.Foreground

                    ' Make the cells of this row selectable:
                    cell.Selectable = iGBool.True

                    ' We don't set cell value in order to avoid heavy memory usage by cells.
                    ' In this case the first row is regarded as Column Headers and all the cells belonging to this row are considered as empty.

                    ' Otherwise, we set some data to other cells (with the first two columns and the first row skipped):
                ElseIf cell.ColIndex > 1 Then

                    ' In our demo we just show some text in all cells purposely
                    ' in order to demonstrate custom drawing of the row and column headers
                    ' of the grid (the first row and the first two columns respectively).
                    cell.Value = String.Format("row = {0}, col = {1}", cell.RowIndex, cell.ColIndex)

                End If
            Next cell

			' This runs after the values are set, so the widths fit the content. The widths of 10
			' and 30 are only starting values.
			fGrid.Cols.AutoWidth()
		Finally
			' EndUpdate is in Finally so the grid resumes painting even if setup throws.
			fGrid.EndUpdate()
		End Try

		fGrid.Focus()
	End Sub

    ''' <summary>
    ''' The default header mouse-down action is declined for header columns 0 and 1.
    ''' </summary>
    Private Sub fGrid_ColHdrMouseDown(ByVal sender As Object, ByVal e As EvteRio.Windows.iGridLib.iGColHdrMouseDownEventArgs) Handles fGrid.ColHdrMouseDown
        ' Decline interactive action for the column header#0 and #1 (since it's fake!):
        If e.ColIndex = 0 OrElse e.ColIndex = 1 Then
            e.DoDefault = False
        End If
    End Sub

    ' Keep track the current hot row and hot column.
    Dim fHotCol As Integer = -1
    ''' <summary>
    ''' A value of -1 means no cell is hovered.
    ''' </summary>
    Dim fHotRow As Integer = -1

    Private Sub fGrid_CellMouseEnter(ByVal sender As Object, ByVal e As iGCellMouseEnterLeaveEventArgs) Handles fGrid.CellMouseEnter
        ' Refresh row/column headers on mouse move:
        fHotRow = e.RowIndex
        fHotCol = e.ColIndex
        ' Only the header cells of the hovered row and column are repainted, so their arrows
        ' follow the mouse.
        fGrid.Invalidate(fGrid.Cells(e.RowIndex, 0).Bounds)
        fGrid.Invalidate(fGrid.Cells(0, e.ColIndex).Bounds)
    End Sub

    Private Sub fGrid_CellMouseLeave(ByVal sender As Object, ByVal e As iGCellMouseEnterLeaveEventArgs) Handles fGrid.CellMouseLeave
        ' Refresh row/column headers on mouse leave:
        fHotRow = -1
        fHotCol = -1
        ' The header cells of the cell being left are repainted so its hot arrow disappears.
        fGrid.Invalidate(fGrid.Cells(e.RowIndex, 0).Bounds)
        fGrid.Invalidate(fGrid.Cells(0, e.ColIndex).Bounds)
    End Sub

    ' Keep track the current cell in order
    ' to show it in the footer & row/column headers.
    Dim fCurCell As iGCell

    ''' <summary>
    ''' Repaints the headers of both the old and the new current cell, then updates the footer.
    ''' </summary>
    Private Sub fGrid_CurCellChanged(ByVal sender As Object, ByVal e As EventArgs) Handles fGrid.CurCellChanged

        ' Repaint row/column headers of the previous current cell
        If fCurCell IsNot Nothing AndAlso fCurCell.RowIndex < fGrid.Rows.Count Then
            fGrid.Invalidate(fGrid.Cells(fCurCell.RowIndex, 0).Bounds)
            fGrid.Invalidate(fGrid.Cells(0, fCurCell.ColIndex).Bounds)
        End If

        ' Update the current cell
        fCurCell = fGrid.CurCell
        If fCurCell IsNot Nothing Then
            ' Repaint row/column headers of the current cell
            fGrid.Invalidate(fGrid.Cells(fCurCell.RowIndex, 0).Bounds)
            fGrid.Invalidate(fGrid.Cells(0, fCurCell.ColIndex).Bounds)

            ' Update the footer
            If fCurCell.Value IsNot Nothing Then
                ' Row 0 and columns 0 and 1 hold no value, so the footer is cleared for them.
                fLabel.Text = fCurCell.Value.ToString()
            Else
                fLabel.Text = Nothing
            End If
        Else
            ' Update the footer
            fLabel.Text = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Draws the arrows on the column header row and the row header columns, and the row numbers.
    ''' </summary>
    Private Sub fGrid_CustomDrawCellForeground(ByVal sender As Object, ByVal e As iGCustomDrawCellEventArgs) Handles fGrid.CustomDrawCellForeground
        ' Row 0 is tested first, so cells (0,0) and (0,1) only get a plain background. The column
        ' 0 and 1 branches below apply only to rows 1 and up.
        If e.RowIndex = 0 Then
            ' We draw here the Column Header:

            ' Here we repaint the background of the column header rectangle
            ' with the control color, as the grid fills the background of
            ' the cell before this event is raised.
            e.Graphics.FillRectangle(SystemBrushes.Control, e.Bounds)

            ' Draw Column Header only for the real columns:
            If e.ColIndex > 1 Then
                ' Shows an arrow for the current cell on the column header,
                ' or for the current hot column, in hot tracking color.

                Dim x As Integer = CType(e.Bounds.X + (e.Bounds.Width - 7) / 2, Integer)
                ' The division is floating-point and CType rounds to the nearest integer, with
                ' halves going to the even value. For example, with Bounds.X = 0 and Width = 30,
                ' (30 - 7) / 2 = 11.5, which rounds to 12. The arrow is 7 pixels wide and 4 high,
                ' centred in the cell.
                Dim y As Integer = CType(e.Bounds.Y + (e.Bounds.Height - 4) / 2, Integer)
                Dim brush As Brush = Nothing

                ' If a column is both current and hot, the current-cell colour wins.
                If fCurCell IsNot Nothing AndAlso e.ColIndex = fCurCell.ColIndex Then
                    brush = SystemBrushes.ControlText
                ElseIf e.ColIndex = fHotCol Then
                    brush = Brushes.Blue
                End If

                If brush IsNot Nothing Then
                    ' These four strips, 7, 5, 3 and 1 pixels wide, each start one pixel further
                    ' right and lower. Together they draw a downward-pointing triangle.
                    e.Graphics.FillRectangle(brush, x, y, 7, 1)
                    e.Graphics.FillRectangle(brush, x + 1, y + 1, 5, 1)
                    e.Graphics.FillRectangle(brush, x + 2, y + 2, 3, 1)
                    e.Graphics.FillRectangle(brush, x + 3, y + 3, 1, 1)
                End If
            End If

        ElseIf e.ColIndex = 1 Then
            ' Draw Row Header rectangle to fill the background
            ' with the Control color. Again, similar to what
            ' is described above, we repaint the background
            ' of this frozen cell, as by default it's filled with 
            ' the grid's background color before this event is raised.
            e.Graphics.FillRectangle(SystemBrushes.Control, e.Bounds)

            ' The number shown is the row index, so data rows are numbered from 1 because row 0 is
            ' the header row. The text is inset 2 pixels on each side.
            e.Graphics.DrawString(e.RowIndex.ToString(), Font, SystemBrushes.ControlText, New RectangleF(e.Bounds.X + 2, e.Bounds.Y, e.Bounds.Width - 4, e.Bounds.Height))

        ElseIf e.ColIndex = 0 Then
            ' Draw Row Header rectangle to fill the background
            ' with the Control color. Again, similar to what
            ' is described above, we repaint the background
            ' of this frozen cell, as by default it's filled with 
            ' the grid's background color before this event is raised.
            e.Graphics.FillRectangle(SystemBrushes.Control, e.Bounds)

            ' Shows an arrow for the current cell on the row header,
            ' or for the current hot row, in hot tracking color.
            Dim x As Integer = CType(e.Bounds.X + (e.Bounds.Width - 4) / 2, Integer)
            Dim y As Integer = CType(e.Bounds.Y + (e.Bounds.Height - 7) / 2, Integer)
            Dim brush As Brush = Nothing

            If fCurCell IsNot Nothing AndAlso e.RowIndex = fCurCell.RowIndex Then
                brush = SystemBrushes.ControlText
            ElseIf e.RowIndex = fHotRow Then
                brush = Brushes.Blue
            End If

            If brush IsNot Nothing Then
                ' These four strips, 7, 5, 3 and 1 pixels tall, each start one pixel further right
                ' and lower. Together they draw a right-pointing triangle, 4 wide and 7 high.
                e.Graphics.FillRectangle(brush, x, y, 1, 7)
                e.Graphics.FillRectangle(brush, x + 1, y + 1, 1, 5)
                e.Graphics.FillRectangle(brush, x + 2, y + 2, 1, 3)
                e.Graphics.FillRectangle(brush, x + 3, y + 3, 1, 1)
            End If
        End If
    End Sub

End Class
