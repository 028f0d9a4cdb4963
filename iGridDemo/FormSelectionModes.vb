' Builds a read-only demo grid of 5 columns by 100 rows, each cell labelled with its own
' coordinates, and fills two combo boxes with every value of the grid's selection-mode enums. The
' combo boxes and the checkbox write the chosen value straight into the grid's SelectionMode,
' RowSelectionInCellMode and RowMode properties. Whenever fGrid raises SelectionChanged, the two
' side grids are cleared and refilled from its SelectedCells and SelectedRows. The combo boxes
' stay empty until Load runs.
Imports EvteRio.Windows.iGridLib

Partial Public Class FormSelectionModes

#Region " Constructor "

    Public Sub New()
        InitializeComponent()
    End Sub

#End Region

#Region " Private Methods "

    Private Sub FormSelectionModes_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        ' The Try/Finally keeps the call paired with EndUpdate, so the grid leaves update mode
        ' even if setup throws.
        fGrid.BeginUpdate()

        Try
            fGrid.ReadOnly = True

            fGrid.RowHeader.Visible = True
            fGrid.RowResizeMode = iGRowResizeMode.None

            ' Setting up columns and rows
            fGrid.Cols.AddRange(5)

            Dim col As iGCol
            For Each col In fGrid.Cols
                col.Text = "Col" + col.Index.ToString()
            Next

            ' This is set before the rows are added, so the 100 rows added next take this height
            ' from the default row.
            fGrid.DefaultRow.Height = fGrid.GetPreferredRowHeight(True, True)

            fGrid.Rows.AddRange(100)

            Dim cell As iGCell
            For Each cell In fGrid.Cells
                cell.Value = GetCellString(cell)
            Next
        Finally
            fGrid.EndUpdate()
        End Try

        Dim selectionModes As iGSelectionMode() = DirectCast([Enum].GetValues(GetType(iGSelectionMode)), iGSelectionMode())
        ' Sorts the values by their numeric value, so the combo box lists them in that order.
        Array.Sort(Of iGSelectionMode)(selectionModes)
        Dim i As Integer
        For i = 0 To selectionModes.Length - 1
            fComboBoxSelectionMode.Items.Add(selectionModes(i))
        Next
        ' Selecting the grid's current mode raises SelectedIndexChanged, which only writes the
        ' same value back into the grid.
        fComboBoxSelectionMode.SelectedItem = fGrid.SelectionMode

        Dim rowSelectionModes As iGRowSelectionInCellModeTypes() = DirectCast([Enum].GetValues(GetType(iGRowSelectionInCellModeTypes)), iGRowSelectionInCellModeTypes())
        Array.Sort(Of iGRowSelectionInCellModeTypes)(rowSelectionModes)
        For i = 0 To rowSelectionModes.Length - 1
            fComboBoxRowSelectionInCellMode.Items.Add(rowSelectionModes(i))
        Next
        fComboBoxRowSelectionInCellMode.SelectedItem = fGrid.RowSelectionInCellMode
    End Sub

    Private Function GetCellString(ByVal cell As iGCell) As String
        ' D2 pads each index to two digits: row 3, column 4 gives "Cell[03, 04]".
        Return String.Format("Cell[{0:D2}, {1:D2}]", cell.RowIndex, cell.ColIndex)
    End Function

    Private Function GetRowString(ByVal row As iGRow) As String
        Return String.Format("Row[{0:D2}]", row.Index)
    End Function

    Private Sub fComboBoxSelectionMode_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles fComboBoxSelectionMode.SelectedIndexChanged
        fGrid.SelectionMode = CType(fComboBoxSelectionMode.SelectedItem, iGSelectionMode)
    End Sub

    Private Sub fComboBoxRowSelectionInCellMode_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles fComboBoxRowSelectionInCellMode.SelectedIndexChanged
        fGrid.RowSelectionInCellMode = CType(fComboBoxRowSelectionInCellMode.SelectedItem, iGRowSelectionInCellModeTypes)
    End Sub

    Private Sub fCheckBoxRowMode_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles fCheckBoxRowMode.CheckedChanged
        fGrid.RowMode = fCheckBoxRowMode.Checked
    End Sub

    Private Sub fGrid_SelectionChanged(ByVal sender As Object, ByVal e As EventArgs) Handles fGrid.SelectionChanged
        fGridSelectedCells.BeginUpdate()

        Try
            ' Both lists are rebuilt from scratch on every selection change, so the work grows
            ' with the size of the selection.
            fGridSelectedCells.Rows.Clear()
            Dim cell As iGCell
            For Each cell In fGrid.SelectedCells
                ' Rows.Add returns the new row, so its first cell is filled in the same statement.
                fGridSelectedCells.Rows.Add().Cells(0).Value = GetCellString(cell)
            Next
        Finally
            fGridSelectedCells.EndUpdate()
        End Try

        fGridSelectedRows.BeginUpdate()

        Try
            fGridSelectedRows.Rows.Clear()
            Dim row As iGRow
            For Each row In fGrid.SelectedRows
                fGridSelectedRows.Rows.Add().Cells(0).Value = GetRowString(row)
            Next
        Finally
            fGridSelectedRows.EndUpdate()
        End Try
    End Sub

#End Region

End Class
