' Fills one grid with labelled rows, leaves a second empty, and lets rows be dragged between and
' within them through one shared drag-drop manager. On load both grids get the same read-only,
' multi-row selection setup, then are registered with the manager. The four checkboxes are then
' set from the manager's flags, and each one later writes its flag back. Any CheckedChanged fired
' during load only writes back the value just read.
Imports EvteRio.Windows.iGridLib

Public Class FormDragDrop

    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
    End Sub

    ''' <summary>
    ''' One manager instance serves both grids, so each checkbox changes behaviour for both at once.
    ''' </summary>
    Private fManager As New iGDragDropManager

    Private Sub FormDragDrop_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Init grids
        InitializeGrid(fGrid1)
        ' Rows are added after InitializeGrid has created the three columns, so the loop below
        ' visits 30 × 3 = 90 cells.
        fGrid1.Rows.AddRange(30)
        Dim cell As iGCell
        For Each cell In fGrid1.Cells
            ' For example, row 2, column 1 gets "Cell[2, 1]".
            cell.Value = "Cell[" & cell.RowIndex & ", " & cell.ColIndex.ToString & "]"
        Next
        InitializeGrid(fGrid2)
        ' Init dragdropmanager
        fManager.AllowMoveWithinOneGrid = True
        fManager.Manage(fGrid1, True, True)
        fManager.Manage(fGrid2, True, True)
        ' Set checkboxes
        fCheckBoxAllowInsert.Checked = fManager.AllowInsert
        fCheckBoxAllowMoveWithinOneGrid.Checked = fManager.AllowMoveWithinOneGrid
        fCheckBoxAllowMove.Checked = fManager.AllowMove
        fCheckBoxAllowCopy.Checked = fManager.AllowCopy
    End Sub

    Private Sub InitializeGrid(ByVal grid As iGrid)
        ' Try/Finally ensures EndUpdate runs even if setup throws, so the grid is not left in
        ' update mode.
        grid.BeginUpdate()
        Try
            grid.SelectionMode = iGSelectionMode.MultiExtended
            grid.RowMode = True
            grid.RowMode = True
            grid.PressedMouseMoveMode = iGPressedMouseMoveMode.None
            grid.ReadOnly = True

            grid.GridLines.Vertical.Width = 0

            grid.Cols.AddRange(3)
            Dim col As iGCol
            For Each col In grid.Cols
                col.Text = "Col" & col.Index.ToString
            Next

            grid.DefaultRow.Height = grid.GetPreferredRowHeight(True, False)
        Finally
            grid.EndUpdate()
        End Try
    End Sub

    Private Sub fCheckBoxAllowInsert_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles fCheckBoxAllowInsert.CheckedChanged
        ' Each handler changes the manager flag at once, so it applies from the next drag.
        fManager.AllowInsert = CType(sender, CheckBox).Checked
    End Sub

    Private Sub fCheckBoxAllowMoveWithinOneGrid_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles fCheckBoxAllowMoveWithinOneGrid.CheckedChanged
        fManager.AllowMoveWithinOneGrid = CType(sender, CheckBox).Checked
    End Sub

    Private Sub fCheckBoxAllowMove_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles fCheckBoxAllowMove.CheckedChanged
        fManager.AllowMove = CType(sender, CheckBox).Checked
    End Sub

    Private Sub fCheckBoxAllowCopy_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles fCheckBoxAllowCopy.CheckedChanged
        fManager.AllowCopy = CType(sender, CheckBox).Checked
    End Sub

End Class
