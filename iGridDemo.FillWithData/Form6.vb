Imports System.Drawing
Imports System.Windows.Forms
Imports System.Data.OleDb

Imports EvteRio.Windows.iGridLib
Imports DemoTools

Public Class Form6

    Private Sub Form6_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim i As Integer

        fGrid.BeginUpdate()

        Try
            ' In this sample the data are gotten from a data source (Access DB) in which the Debt
            ' column can contain the null value. With EvteRio's iGrid you can work with the Null values
            ' like with any other values and handle them as required. For example, you can use event 
            ' ValueToEdit that fires when the user edits a cell, and if the returned value is Null (or DbNull) you 
            ' can assign zero to the cell instead of Null to allow user to make empty cell non-Null.
            ' This sample doesn't handle the Null values in the data, but you always can recognize them
            ' by checking their cell's type as shown in the form 2.

            Dim command As New OleDbCommand("SELECT [Company], [Has Discount], [Total Sales], [Debt], [Country] FROM Customers", GetSampleDBConnection())

            ' Using the cell style object all data cells in the same column have the same text alignment and format.

            fGrid.FillWithData(command)

            ' Changes the column's own style object in place; the statement after this shares the
            ' same object with Debt.
            With fGrid.Cols("total sales").CellStyle()
                .TextAlign = iGContentAlignment.TopRight
                .FormatString = "{0:$#,##0.00}"
            End With

            ' Make the Debt column formatted as Total Sales. Here the same style is applied to many column objects and is shared between them.
            ' So if you later change its properties, changes will reflect in both columns.

            fGrid.Cols("Debt").CellStyle = fGrid.Cols("total sales").CellStyle

            ' The row height is set after the fill, so the loop copies it to each row that has
            ' already been loaded.
            fGrid.DefaultRow.Height = fGrid.GetPreferredRowHeight(True, False)

            ' You also change visual appearance of an individual cell without using the style object, by setting
            ' the corresponding properties of the cell. Here the zero values from the Total Sales column are 
            ' displayed with the red foreground color.

            For i = 0 To fGrid.Rows.Count - 1
                fGrid.Rows(i).Height = fGrid.DefaultRow.Height
                ' The red colour is set on the cell itself, so other cells that use the shared
                ' column style keep their colour. Example: a total of 0 shows as $0.00 in red.
                If CDec(fGrid.Cells(i, "total sales").Value) = 0 Then
                    fGrid.Cells(i, "total sales").ForeColor = Color.Red
                End If
            Next

            fGrid.Cols.AutoWidth()

        Finally
            fGrid.EndUpdate()
        End Try

    End Sub

    Private Sub fButtonChangeStyleProp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fButtonChangeStyleProp.Click

        Dim i As Integer

        ' Drawing is suspended for the loop so the grid redraws once, and the Finally block
        ' resumes it on failure.
        fGrid.BeginUpdate()

        Try

            For i = 0 To fGrid.Rows.Count - 1
                ' Per-cell colours are not held in the style object, so another loop over every
                ' row is needed to reach the zero cells. Their red text stays.
                If fGrid.Cells(i, "total sales").Value = 0 Then
                    fGrid.Cells(i, "total sales").BackColor = Color.LightGray
                End If
            Next

        Finally
            fGrid.EndUpdate()
        End Try

    End Sub

End Class
