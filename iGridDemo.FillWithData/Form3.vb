Imports System.Data.OleDb
Imports EvteRio.Windows.iGridLib

Partial Public Class Form3
	Inherits System.Windows.Forms.Form

	Private Sub Form3_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
		Me.fGrid.BeginUpdate()
		Try
			' fill the grid ...
			Dim cmdSelectCustomers As OleDbCommand = New OleDbCommand("SELECT [Company], [Has Discount], [Total Sales], [Debt], [Country] FROM Customers", DemoTools.GetSampleDBConnection)
			Me.fGrid.FillWithData(cmdSelectCustomers)
			' set rows height
			Me.fGrid.DefaultRow.Height = Me.fGrid.GetPreferredRowHeight(True, False)
			Dim row As iGRow
			For Each row In Me.fGrid.Rows
				row.Height = Me.fGrid.DefaultRow.Height
			Next

			' format the total sales column
			Dim myCellStyle As iGCellStyle = New iGCellStyle
			With myCellStyle
				.TextAlign = iGContentAlignment.MiddleRight
				' For example, 1500 shows as $1,500.00 and -5 as -$5.00.
				.FormatString = "{0:$#,##0.00}"
				.ForeColor = Color.Blue
				.ValueType = GetType(Decimal)
			End With
			' and assign the Style object both to the total sales and debt columns
			Me.fGrid.Cols("total sales").CellStyle = myCellStyle
			' Debt gets the same style object as Total Sales, so both columns format alike.
			Me.fGrid.Cols("debt").CellStyle = myCellStyle
			' set the columns' width
			Me.fGrid.Cols.AutoWidth()
		Finally
			' In Finally so BeginUpdate is always matched, even if a step above throws.
			Me.fGrid.EndUpdate()
		End Try
	End Sub

End Class
