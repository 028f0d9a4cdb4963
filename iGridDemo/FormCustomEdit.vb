Imports EvteRio.Windows.iGridLib

Public Class FormCustomEdit

    ''' <summary>
    ''' fCell is the cell under edit, set in RequestEdit and written in the picker's Leave handler.
    ''' fAccept is cleared by Escape so that Leave discards the picked value.
    ''' </summary>
    Private fCell As iGCell
    Private fAccept As Boolean

    Private Sub FormCustomEdit_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        With fGrid
            ' Preventing multiple refresh operations
            .BeginUpdate()
            Try
                ' The row height will be large enough so it does not interfere with the 
                ' custom edit control
                .DefaultRow.Height = fDateTimePicker.Height + fGrid.GridLines.Horizontal.Width

                ' Fills the data to the grid from the SQL command. 
                .FillWithData(DemoTools.GetDataTableFromSampleDB("SELECT [Company], [Last Contact] FROM [Customers]"))

                Dim col As iGCol

                ' Disabling single-click editing for company column
                col = .Cols("company")
                col.CellStyle.TextAlign = iGContentAlignment.MiddleLeft
                col.CellStyle.SingleClickEdit = iGBool.False
                col = Nothing

                ' "last contact" displays only date
                col = .Cols("last contact")
                col.CellStyle.FormatString = "{0:d}"
                col.CellStyle.TextAlign = iGContentAlignment.MiddleLeft
                col.CellStyle.SingleClickEdit = iGBool.False

                ' The column width will fit the contents of the longest item in the column.
                .Cols.AutoWidth()

                ' The column width will be reserved enough space for the in-place editing
                col.Width = col.Width + 30

                col = Nothing
            Finally
                .EndUpdate()
            End Try
        End With
    End Sub

    Private Sub fGrid_RequestEdit(ByVal sender As Object, ByVal e As EvteRio.Windows.iGridLib.iGRequestEditEventArgs) Handles fGrid.RequestEdit
        ' Only cell in 2nd column can be custom edited
        If e.ColIndex = 0 Then
            Exit Sub
        End If

        ' Suppresses the grid's own text editor so the picker can be used instead.
        e.DoDefault = False

        fCell = fGrid.Cells(e.RowIndex, e.ColIndex)
        ' The cell is scrolled into view first, so Bounds describes where it is actually drawn.
        fCell.EnsureVisible()

        Dim r As Rectangle = fCell.Bounds
        ' Grid line widths are subtracted so the picker does not cover the cell borders.
        r.Width -= fGrid.GridLines.Vertical.Width
        r.Height -= fGrid.GridLines.Horizontal.Width
        If r.Width <= 0 OrElse r.Height <= 0 Then
            Exit Sub
        End If

        Dim cellsAreaBounds As Rectangle = fGrid.CellsAreaBounds
        ' Clips to the cells area. For example, a cell ending at x = 420 with the area ending at
        ' 400 loses 20 pixels of width.
        If r.Right > cellsAreaBounds.Right Then
            r.Width -= r.Right - cellsAreaBounds.Right
        End If
        If r.Bottom > cellsAreaBounds.Bottom Then
            r.Height -= r.Bottom - cellsAreaBounds.Bottom
        End If

        ' Bounds are grid-relative. The picker sits on the form, so the grid's location is added.
        r.Offset(fGrid.Location)

        fDateTimePicker.Bounds = r

        ' An empty cell (a null database value) opens the picker on today's date.
        fDateTimePicker.Value = If(IsDate(fCell.Value), CDate(fCell.Value), Date.Today)

        fDateTimePicker.Visible = True
        fDateTimePicker.Focus()

        ' Reset for every edit so that an earlier Escape does not carry over.
        fAccept = True
    End Sub

    Private Sub fGrid_QuitCustomEdit(ByVal sender As Object, ByVal e As EventArgs) Handles fGrid.QuitCustomEdit
        ' Focus the fGrid
        fGrid.Focus()
    End Sub

    Private Sub fDateTimePicker_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles fDateTimePicker.Leave
        ' Guards against handling the same edit twice once the picker is already hidden.
        If fDateTimePicker.Visible = False Then
            Exit Sub
        End If

        fDateTimePicker.Visible = False

        If fAccept = True Then
            fCell.Value = fDateTimePicker.Value
        End If
    End Sub

    Private Sub fDateTimePicker_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles fDateTimePicker.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter
                ' Focus the fGrid
                fGrid.Focus()

            Case Keys.Escape
                ' Cleared before focusing the grid, because that focus change raises Leave, which
                ' reads this flag.
                fAccept = False
                ' Focus the fGrid
                fGrid.Focus()
        End Select
    End Sub

End Class
