''' <summary>
''' Fills a grid with keyed rows and columns and lets the user jump to a cell by typing its row key
''' and column key. On load, the first column is frozen and holds each row's key, a two-row header
''' labels the key areas, and the other columns get random three-letter keys. The Find button moves
''' the current cell using those keys.
''' </summary>
Public Class FormRowColKeys

    Private Sub FormRowColKeys_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' BeginUpdate is paired with EndUpdate in Finally, so the grid redraws once and is always
        ' released, even if setup throws.
        fGrid.BeginUpdate()
        Try
            fGrid.DefaultCol.Width = 50
            fGrid.Cols.AddRange(8)
            ' Freezing column 0 keeps the row keys visible while scrolling sideways.
            fGrid.FrozenArea.ColCount = 1
            fGrid.Cols(0).Key = "row_keys"
            fGrid.Cols(0).CellStyle.BackColor = SystemColors.ControlLight
            fGrid.Header.Rows.Add()
            With fGrid.Header.Cells(0, 0)
                .Value = "Row" & vbCrLf & "keys"
                .SpanRows = 2
                ' The And Not keeps the column header style's flags and removes only NoWrap, so the
                ' two-line caption can wrap.
                .TextFormatFlags = fGrid.Cols(0).ColHdrStyle.TextFormatFlags And Not EvteRio.Windows.iGridLib.iGStringFormatFlags.NoWrap
                .TextAlign = EvteRio.Windows.iGridLib.iGContentAlignment.MiddleCenter
            End With
            With fGrid.Header.Cells(1, 1)
                .Value = "Column keys"
                ' With 8 columns this spans 7, covering every column except the frozen key column.
                .SpanCols = fGrid.Cols.Count - 1
                .TextAlign = EvteRio.Windows.iGridLib.iGContentAlignment.TopCenter
            End With
            Dim random As System.Random = New Random()
            For Each col As EvteRio.Windows.iGridLib.iGCol In fGrid.Cols
                ' Column 0 is skipped because it keeps its fixed "row_keys" key.
                If col.Index > 0 Then
                    col.Key = GetRandomString(random, 3)
                    col.Text = col.Key
                End If
            Next
            ' The row height is set before the rows are added, so the 1000 new rows get it.
            fGrid.DefaultRow.Height = fGrid.GetPreferredRowHeight(True, True)
            fGrid.Rows.AddRange(1000)
            For Each row As EvteRio.Windows.iGridLib.iGRow In fGrid.Rows
                ' The row key matches the index; for example, row 5 gets "R5".
                row.Key = "R" & row.Index.ToString()
                row.Cells(0).Value = row.Key 'row key
            Next
            For Each cell As EvteRio.Windows.iGridLib.iGCell In fGrid.Cells
                If cell.ColIndex <> 0 Then
                    ' For example, row 2, column 3 shows "R2C3".
                    cell.Value = "R" & cell.RowIndex.ToString() & "C" & cell.ColIndex.ToString()
                End If
            Next
        Finally
            fGrid.EndUpdate()
        End Try
    End Sub

    Private Function GetRandomString(ByVal random As System.Random, ByVal length As Integer) As String
        Dim sb As System.Text.StringBuilder = New System.Text.StringBuilder(length)
        Dim i As Integer
        For i = 0 To sb.Capacity - 1
            ' Next(0, 2) returns 0 or 1, so each character is equally likely to be lowercase or
            ' uppercase.
            If random.Next(0, 2) = 1 Then
                'Generate Lowercase letter
                sb.Append(Chr(random.Next(97, 122)))
            Else
                'Generate Uppercase letter
                sb.Append(Chr(random.Next(65, 90)))
            End If
        Next
        Return sb.ToString()
    End Function

    Private Sub fButtonFind_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fButtonFind.Click
        Try
            ' Any exception from the key lookup lands in Catch, so focus moves to the grid only
            ' after a successful move.
            fGrid.SetCurCell(fTextBoxRowKey.Text, fTextBoxColKey.Text)
            fGrid.Focus()
        Catch
            MessageBox.Show("Invalid column or row key")
        End Try
    End Sub

End Class
