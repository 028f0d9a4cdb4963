Imports System.Data.OleDb
Imports EvteRio.Windows.iGridLib


Public Class FormBindToDataTable
    Private fDataSet As DataSet
    Private fDataAdapter As OleDbDataAdapter

    'Example of inserting, deleting and editing records in a DataTable of a DataSet
    'with commit existing changes when closing the form as well as special way of adding new records.

    'We use an empty row (row[0]) as way of adding new record. New Data is displayed
    'in empty row when user is typing in an empty row. You can freely type in empty row and when
    'you hit ENTER the new row is commited to the datatable and added as the last row of the grid.
    'Moving to another row commits the new row as well, ESC cancels it.
    'There is many other ways how you can work with datasets, you can learn them from basic ADO.NET documentation.

    Private Sub FormBindToDataTable_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Fill the grid with data, when you use the FillWithData command all columns and rows 
        'are created.
        Me.fGrid.BeginUpdate()
        Dim row As iGRow
        Try
            LoadData()

            'Resize the Height od Data rows
            Me.fGrid.DefaultRow.Height = Me.fGrid.GetPreferredRowHeight(True, False)
            For Each row In Me.fGrid.Rows
                row.Height = Me.fGrid.DefaultRow.Height
            Next

            ' LoadData returns early without a connection, leaving no columns. The Finally block
            ' still runs EndUpdate.
            If Me.fGrid.Cols.Count = 0 Then
                Exit Sub
            End If

            'NEW: Add Empty Row
            Me.fGrid.FrozenArea.RowCount = 1
            Me.fGrid.FrozenArea.RowsEdge.Color = SystemColors.ControlDarkDark
            Me.fGrid.FrozenArea.RowsEdge.Width = 4


            'Show * (asterisk) in RowText column of the empty row.
            Me.fGrid.RowTextCol.CellStyle.TextAlign = iGContentAlignment.MiddleCenter

            Me.fGrid.Tag = "DONOTPRINTFIRSTROW"

            'Insert empty row at index 0
            With Me.fGrid.Rows.Insert(0)
                ' Make the first row 1 - Empty row which is used for adding new rows 
                .Type = iGRowType.ManualGroupRow
                'Let the user know in empty row where to click to enter new row
                .RowTextCell.Value = "Click here to add a new row"
                'Show * be displayed in RowText column
                .Cells(0).Value = "*"c
                'Make * be aligned at center of row
                .Cells(0).TextAlign = iGContentAlignment.MiddleCenter
                .AutoHeight()
            End With
            'EndNew

            Me.fGrid.SilentValidation = True

            ' Sorting is cleared later when a sorted value changes or a row is added, so rows do
            ' not jump away during editing.
            Me.fGrid.SortObject.Add("id")
            Me.fGrid.Sort()

            Me.fGrid.Cols("id").AutoWidth()
        Finally
            Me.fGrid.EndUpdate()
        End Try
    End Sub

    Private Sub FormBindToDataTable_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Closed
        ' Every pending insert, update and delete goes to the database in this single call.
        SaveData()
    End Sub

    Private Sub fGrid_CellMouseDown(ByVal sender As Object, ByVal e As iGCellMouseDownEventArgs) Handles fGrid.CellMouseDown
        ' Only row 0 is handled here, and only when it is not already being edited. DoDefault =
        ' False keeps the grid's own click handling from choosing the edited cell.
        If e.RowIndex <> 0 OrElse IsEditingEmptyRow() Then Return

        Me.StartEditEmptyRow(Me.fGrid.Cols.FromX(e.MousePos.X).Index)
        e.DoDefault = False
    End Sub

    Private Sub fGrid_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles fGrid.KeyDown
        If Me.fGrid.CurCell Is Nothing Then Return

        If Me.fGrid.CurCell.RowIndex <> 0 Then
            If e.KeyCode = Keys.Delete Then
                Dim rowIndex As Integer = Me.fGrid.CurCell.RowIndex, colIndex As Integer = Me.fGrid.CurCell.ColIndex
                Me.RemoveRow(rowIndex)
                ' The row below moves up into the same index. When the last row is removed, the
                ' cursor steps back one row instead.
                If rowIndex < Me.fGrid.Rows.Count Then
                    Me.fGrid.SetCurCell(rowIndex, colIndex)
                ElseIf rowIndex > 0 Then
                    Me.fGrid.SetCurCell(rowIndex - 1, colIndex)
                End If
                e.Handled = True
            End If
        ElseIf e.KeyCode = Keys.Escape Then
            If IsEditingEmptyRow() Then
                Me.CancelEditEmptyRow()
                Me.fGrid.SetCurCell(0, -1)
                e.Handled = True
            End If
        ElseIf e.KeyCode = Keys.Enter Then
            If IsEditingEmptyRow() Then
                ' Make a new row
                Me.CommitEditEmptyRow(True)
                Me.fGrid.SetCurCell(0, -1)
            Else
                ' Start editing the first row
                Me.StartEditEmptyRow(0)
            End If

            e.Handled = True
        End If
    End Sub

    Private Sub fGrid_CurCellChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles fGrid.CurCellChanged
        ' Leaving row 0 while it is being edited commits the new record without scrolling to it.
        If IsEditingEmptyRow() AndAlso Not fGrid.CurCell Is Nothing AndAlso fGrid.CurCell.RowIndex <> 0 Then
            Me.CommitEditEmptyRow(False)
        End If
    End Sub

    Private Sub SaveData()
        ' Without a connection LoadData made no adapter, so there is nothing to save.
        If Me.fDataAdapter Is Nothing Then Return
        Try
            Me.fDataAdapter.Update(Me.fDataSet)
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub LoadData()
        ' Create a DataAdapter to update the data in DataTable
        Dim dbConnection As OleDbConnection = DemoTools.GetBindingDBConnection()
        If dbConnection Is Nothing Then Return

        Me.fDataAdapter = New OleDbDataAdapter("SELECT * FROM Customers", dbConnection)
        Dim updateCommand As OleDbCommand = New OleDbCommand("UPDATE Customers SET Company = ?, [First Name] = ?, [Last Name] = ?, [Has Discount] = ?, Debt = ? WHERE (ID = ?)", dbConnection)
        updateCommand.Parameters.Add("Company", OleDbType.VarWChar, 40, "Company")
        updateCommand.Parameters.Add("First Name", OleDbType.VarWChar, 30, "First Name")
        updateCommand.Parameters.Add("Last Name", OleDbType.VarWChar, 30, "Last Name")
        updateCommand.Parameters.Add("Has Discount", OleDbType.Boolean, 2, "Has Discount")
        updateCommand.Parameters.Add("Debt", OleDbType.Currency, 0, "Debt")
        ' OleDb parameters are matched by position to the ? marks, so ID must stay last here,
        ' matching the WHERE clause, but first in the INSERT.
        updateCommand.Parameters.Add("ID", OleDbType.BigInt, 0, "ID")
        Me.fDataAdapter.UpdateCommand = updateCommand

        Dim insertCommand As OleDbCommand = New OleDbCommand("INSERT INTO Customers(ID, Company, [First Name], [Last Name], [Has Discount], Debt) VALUES(?, ?, ?, ?, ?, ?)", dbConnection)
        insertCommand.Parameters.Add("ID", OleDbType.BigInt, 0, "ID")
        insertCommand.Parameters.Add("Company", OleDbType.VarWChar, 40, "Company")
        insertCommand.Parameters.Add("First Name", OleDbType.VarWChar, 30, "First Name")
        insertCommand.Parameters.Add("Last Name", OleDbType.VarWChar, 30, "Last Name")
        insertCommand.Parameters.Add("Has Discount", OleDbType.Boolean, 2, "Has Discount")
        insertCommand.Parameters.Add("Debt", OleDbType.Currency, 0, "Debt")
        Me.fDataAdapter.InsertCommand = insertCommand

        Dim deleteCommand As OleDbCommand = New OleDbCommand("DELETE FROM Customers WHERE (ID=?)", dbConnection)
        deleteCommand.Parameters.Add("ID", OleDbType.BigInt, 0, "ID")
        Me.fDataAdapter.DeleteCommand = deleteCommand

        Me.fDataSet = New DataSet
        Me.fDataAdapter.Fill(fDataSet)
        dbConnection.Close()

        Me.fGrid.FillWithData(fDataSet.Tables(0))

        ' Specify that values in this column are automatically incremented, and the maximum number currently in the ID column. 
        fDataSet.Tables(0).Columns("id").AutoIncrement = True
        ' New rows are numbered from just above the highest loaded ID. For example, if the loaded
        ' IDs are 3, 9 and 57, NewRow hands out 58, 59 and so on.
        fDataSet.Tables(0).Columns("id").AutoIncrementSeed = GetMaxID() + 1
        fDataSet.Tables(0).Columns("id").Unique = True

        ' IDs are generated, so users cannot edit them.
        Me.fGrid.Cols("id").CellStyle.ReadOnly = iGBool.True
        Me.fGrid.Cols("id").IncludeInSelect = False

        ' An empty entry is stored as DBNull rather than an empty string, which the Currency
        ' column could not take.
        Me.fGrid.Cols("debt").CellStyle.EmptyStringAs = iGEmptyStringAs.DBNull

        Me.fGrid.Cols.AutoWidth()

        Dim i As Integer
        For i = 0 To Me.fGrid.Rows.Count - 1
            ' Grid rows map to DataTable rows by index here, which holds only straight after
            ' FillWithData. This must run before the sort and before the empty row is inserted at
            ' index 0; from then on each grid row reaches its DataRow through Tag alone.
            Me.fGrid.Rows(i).Tag = fDataSet.Tables(0).Rows(i)
        Next i
    End Sub

    Public Function GetMaxID() As Integer
        Dim id As Integer, maxID As Integer = 0
        Dim row As DataRow
        For Each row In Me.fDataSet.Tables(0).Rows
            ' This assumes every ID value is a non-null Integer.
            id = DirectCast(row("ID"), Integer)
            If id > maxID Then maxID = id
        Next
        Return maxID
    End Function

    Private Sub fGrid_BeforeCommitEdit(ByVal sender As Object, ByVal e As iGBeforeCommitEditEventArgs) Handles fGrid.BeforeCommitEdit
        Try
            ' Catch any data parsing, format or other commit typecast errors, reject them only
            If Not e.Exception Is Nothing Then
                MessageBox.Show(e.Exception.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
                e.Result = iGEditResult.Revert
                Return
            End If

            ' Commit the change in the row's data object here
            Dim r As DataRow = CType(Me.fGrid.Rows(e.RowIndex).Tag, DataRow)
            ' For row 0 this writes to the detached NewRow, which only joins the table on commit.
            r(Me.fGrid.Cols(e.ColIndex).Key) = e.NewValue

            ' Reset sorting when a value in a sorted column is changed:
            If e.RowIndex <> 0 AndAlso Me.fGrid.Cols(e.ColIndex).SortIndex >= 0 Then
                Me.fGrid.SortObject.Clear()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
            e.Result = iGEditResult.Revert
        End Try

    End Sub

    Private Sub StartEditEmptyRow(ByVal colIndex As Integer)
        If colIndex = 0 Then
            ' Column 0 holds the generated ID and is read-only, so editing starts in the column
            ' displayed second.
            colIndex = Me.fGrid.Cols.FromOrder(1).Index
        End If

        'Start editing on the 0 empty row
        Me.fGrid.Rows(0).Type = iGRowType.Normal

        ' Default values
        For Each cell As iGCell In Me.fGrid.Rows(0).Cells
            ' Column 0 keeps its "*" marker while the row is being edited.
            If cell.ColIndex = 0 Then Continue For 'ID Column 
            cell.Value = cell.Col.DefaultCellValue
            ' Start Editing Grid
            If cell.ColIndex = colIndex Then
                Me.fGrid.SetCurCell(0, colIndex)
            End If
        Next cell

        'Create a New Row for 0 Grid row
        Me.fGrid.Rows(0).Tag = Me.fDataSet.Tables(0).NewRow()

        Me.fGrid.RequestEditCurCell(ChrW(0))
    End Sub

    Private Sub CancelEditEmptyRow()
        Me.fGrid.Rows(0).Type = iGRowType.ManualGroupRow 'Disable Editing
        Me.fGrid.Rows(0).Tag = Nothing 'Delete the New Row
    End Sub

    Private Function CommitEditEmptyRow(ByVal ensureVisibleNewRow As Boolean) As Boolean
        ' Add the new data row to DataSet
        Dim r As DataRow = CType(Me.fGrid.Rows(0).Tag, DataRow)
        ' The row enters the table in the Added state, so the INSERT command writes it when the
        ' form closes.
        fDataSet.Tables(0).Rows.Add(r)
        ' Clearing Tag makes the next StartEditEmptyRow create a fresh DataRow instead of reusing
        ' this one.
        Me.fGrid.Rows(0).Tag = Nothing 'Delete the New Row

        'Add the Values of New Row into the Grid
        With Me.fGrid.Rows.Add()
            For Each c As iGCell In Me.fGrid.Rows(0).Cells
                .Cells(c.ColIndex).Value = c.Value
            Next c
            .Tag = r

            'Updates Row ID according to Datasource
            .Cells("id").Value = r("id")

            If ensureVisibleNewRow Then
                .EnsureVisible()
            End If
        End With

        ' Reset sorting when pressing Return:
        Me.fGrid.SortObject.Clear()

        Me.fGrid.Rows(0).Type = iGRowType.ManualGroupRow 'Disable Editing
        Return True
    End Function

    Private Function IsEditingEmptyRow() As Boolean
        ' Row 0 is Normal only between StartEditEmptyRow and a commit or cancel. Otherwise it is a
        ' ManualGroupRow and cannot be edited.
        Return Me.fGrid.Rows(0).Type = iGRowType.Normal
    End Function

    Private Sub RemoveRow(ByVal rowIndex As Integer)
        ' Delete must run while the grid row still exists, because the DataRow is reached through
        ' its Tag. It marks the row for the DELETE command on save.
        CType(Me.fGrid.Rows(rowIndex).Tag, DataRow).Delete()
        Me.fGrid.Rows.RemoveAt(rowIndex)
    End Sub

End Class
