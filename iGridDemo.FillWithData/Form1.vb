Imports System.Data
Imports System.Data.OleDb
Imports EvteRio.Windows.iGridLib

Partial Public Class Form1
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' Gives every row the grid's preferred single-line height; each button calls it after
	''' filling. The loop copies the height onto rows already in the grid.
	''' </summary>
	Private Sub AdjustRowHeight()
		Me.fGrid.BeginUpdate()
		Try
			Me.fGrid.DefaultRow.Height = Me.fGrid.GetPreferredRowHeight(True, False)
			Dim row As iGRow
			For Each row In Me.fGrid.Rows
				row.Height = Me.fGrid.DefaultRow.Height
			Next
		Finally
			' In Finally so BeginUpdate is always matched, even if the sizing throws.
			Me.fGrid.EndUpdate()
		End Try
	End Sub


	''' <summary>
	''' Only customers with Debt above zero are loaded; the other buttons load all customers.
	''' </summary>
	Private Sub fButtonCommand_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fButtonCommand.Click
		' Let's instantiate a new command ...
		Dim cmdSelectInDebt As OleDbCommand = New OleDbCommand("SELECT * FROM Customers WHERE Debt>0", DemoTools.GetSampleDBConnection)
		' and fill the grid using the command object
		Me.fGrid.FillWithData(cmdSelectInDebt)
		Me.AdjustRowHeight()
	End Sub

	Private Sub fButtonDataReader_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fButtonDataReader.Click
		Dim cmd As OleDbCommand = DemoTools.GetSampleDBConnection.CreateCommand
		cmd.CommandText = "SELECT * FROM Customers"
		' execute the reader ...
		Dim DataReader As OleDbDataReader = cmd.ExecuteReader()
		' fill the grid using the reader ...
		Me.fGrid.FillWithData(DataReader)
		DataReader.Close()
		Me.AdjustRowHeight()
	End Sub

	Private Sub fButtonDataTable_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fButtonDataTable.Click
		Dim cmd As OleDbCommand = DemoTools.GetSampleDBConnection.CreateCommand
		cmd.CommandText = "SELECT * FROM Customers"
		' fill a DataTable ...
		Dim DataAdapter As OleDbDataAdapter = New OleDbDataAdapter(cmd)
		Dim DataTable As DataTable = New DataTable()
		DataAdapter.Fill(DataTable)
		' fill the grid eventually using the table
		Me.fGrid.FillWithData(DataTable)
		Me.AdjustRowHeight()
	End Sub

	''' <summary>
	''' Rows come out ordered by Company through the DataView; the query itself has no ORDER BY.
	''' </summary>
	Private Sub fButtonDataView_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fButtonDataView.Click
		Dim cmd As OleDbCommand = DemoTools.GetSampleDBConnection.CreateCommand
		cmd.CommandText = "SELECT * FROM Customers"
		' Fill a DataTable ...
		Dim DataAdapter As OleDbDataAdapter = New OleDbDataAdapter(cmd)
		Dim DataTable As DataTable = New DataTable()
		DataAdapter.Fill(DataTable)
		' instantiate a DataView based on the table ...
		Dim DataView As DataView = New DataView(DataTable)
		' sort the DataView
		DataView.Sort = "Company"
		' Fill the grid using the DataView
		Me.fGrid.FillWithData(DataView)
		Me.AdjustRowHeight()
	End Sub
End Class
