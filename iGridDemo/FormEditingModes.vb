Imports EvteRio.Windows.iGridLib

Public Class FormEditingModes

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub FormEditingModes_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim names() As String = {"Apples", "Bananas", "Cherries", "Grapes", "Lemons", "Oranges", "Pears", "Plums"}

        fGrid.BeginUpdate()
        Try
            ' The first argument of Add is the key the code looks the column up by.
            fGrid.Cols.Add("Name", "Name")
            fGrid.Cols.Add("Code", "Code")
            fGrid.Cols.Add("Price", "Price")
            fGrid.DefaultRow.Height = fGrid.GetPreferredRowHeight(True, False)

            Dim i As Integer
            For i = 0 To names.Length - 1
                With fGrid.Rows.Add()
                    .Cells("Name").Value = names(i)
                    .Cells("Code").Value = String.Format("P{0:000}", i + 1)
                    .Cells("Price").Value = 1.25 * (i + 1)
                    ' Every third price gets the grey style, whose ReadOnly the "Grey cells" box sets.
                    If i Mod 3 = 0 Then .Cells("Price").Style = fCellStyleReadOnlyCells
                End With
            Next

            fGrid.Cols.AutoWidth()
        Finally
            fGrid.EndUpdate()
        End Try
    End Sub

    Private Sub fCheckBoxReadOnlyGrid_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles fCheckBoxReadOnlyGrid.CheckedChanged
        ' A read-only grid edits no cell, whatever the column and cell styles say.
        fGrid.ReadOnly = fCheckBoxReadOnlyGrid.Checked
    End Sub

    Private Sub fCheckBoxReadOnlyCol_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles fCheckBoxReadOnlyCol.CheckedChanged
        If fCheckBoxReadOnlyCol.Checked Then
            fGrid.Cols("Code").CellStyle.ReadOnly = iGBool.True
        Else
            fGrid.Cols("Code").CellStyle.ReadOnly = iGBool.False
        End If
    End Sub

    Private Sub fCheckBoxReadOnlyCells_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles fCheckBoxReadOnlyCells.CheckedChanged
        ' One style object is shared by all the grey cells, so this changes them all.
        If fCheckBoxReadOnlyCells.Checked Then
            fCellStyleReadOnlyCells.ReadOnly = iGBool.True
        Else
            fCellStyleReadOnlyCells.ReadOnly = iGBool.False
        End If
    End Sub

    Private Sub fCheckBoxSingleClickEdit_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles fCheckBoxSingleClickEdit.CheckedChanged
        ' When set, a click on a cell starts editing at once; otherwise the cell is first made current.
        fGrid.SingleClickEdit = fCheckBoxSingleClickEdit.Checked
    End Sub

    ''' <summary>
    ''' Raised before the editor opens. KeyChar is Chr(0) when no character key started editing
    ''' (mouse or F2) and Chr(13) for Enter; DoDefault = False cancels the editing.
    ''' </summary>
    Private Sub fGrid_RequestEdit(ByVal sender As Object, ByVal e As iGRequestEditEventArgs) Handles fGrid.RequestEdit
        Dim startedBy As String
        If e.KeyChar = Chr(0) Then
            startedBy = "the mouse or F2"
        ElseIf e.KeyChar = Chr(13) Then
            startedBy = "Enter"
        Else
            startedBy = "the key '" & e.KeyChar & "'"
        End If

        Dim cancel As Boolean = fRadioButtonEditNever.Checked OrElse _
            (fRadioButtonEditNoTyping.Checked AndAlso e.KeyChar <> Chr(0) AndAlso e.KeyChar <> Chr(13))
        If cancel Then e.DoDefault = False

        fLabelRequestEdit.Text = String.Format("RequestEdit for row {0}, column {1}, started by {2}: {3}.", _
            e.RowIndex, e.ColIndex, startedBy, If(cancel, "cancelled", "editing"))
    End Sub

End Class
