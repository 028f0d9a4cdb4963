' Fills the grid with five customer columns through a command, sets every row to the preferred
' height, then styles the total sales column after the fill, all inside one BeginUpdate/EndUpdate
' pair.
Imports System
Imports System.Data.OleDb
Imports EvteRio.Windows.iGridLib

Partial Public Class Form2
	Inherits System.Windows.Forms.Form

	Private Sub Form2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
		Me.fGrid.BeginUpdate()
		Try
			Dim cmdSelectCustomers As OleDbCommand = New OleDbCommand("SELECT [Company], [Has Discount], [Total Sales], [Debt], [Country] FROM Customers", DemoTools.GetSampleDBConnection)
			Me.fGrid.FillWithData(cmdSelectCustomers)

			' Rows created by the fill do not pick up the new default height, so each is set
			' explicitly.
			Me.fGrid.DefaultRow.Height = Me.fGrid.GetPreferredRowHeight(True, False)
			Dim row As iGRow
			For Each row In Me.fGrid.Rows
				row.Height = Me.fGrid.DefaultRow.Height
			Next

			' First method: format after issuing FillWithData if desired
			With Me.fGrid.Cols("total sales").CellStyle
				.TextAlign = iGContentAlignment.MiddleRight
				.FormatString = "{0:$#,##0.00}"
				.Font = New Font("Arial", 8, FontStyle.Italic)
				.ForeColor = Color.Blue
			End With
			' Runs after styling so the widths account for the currency format and italic font.
			Me.fGrid.Cols.AutoWidth()
		Finally
			Me.fGrid.EndUpdate()
		End Try

	End Sub
End Class
