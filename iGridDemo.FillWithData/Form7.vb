Imports EvteRio.Windows.iGridLib
Imports DemoTools

Public Class Form7

    ''' <summary>
    ''' Kept as a field because the button handler changes this same style after the grid is filled.
    ''' </summary>
    Dim fCellStyleZero As New iGCellStyle()

    Private Sub Form7_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        fGrid.BeginUpdate()
        Try
            ' Fill the grid with data from database
            Dim Command1 As New OleDb.OleDbCommand("SELECT [Company], [Has Discount], [Total Sales], [Debt], [Country] FROM Customers", GetSampleDBConnection)
            fGrid.FillWithData(Command1)

            ' Format the currency columns 'total sales' and 'debt'
            With fGrid.Cols("total sales").CellStyle
                .TextAlign = iGContentAlignment.TopRight
                ' Formats as currency with thousands separators and two decimals, e.g. 1234.5
                ' shows as $1,234.50.
                .FormatString = "{0:$#,##0.00}"
            End With
            fGrid.Cols("Debt").CellStyle = fGrid.Cols("total sales").CellStyle

            ' Create CellStyle to be used for zero values. Make an attempt to make them more visible.
            fCellStyleZero.ForeColor = Color.Red

            ' Set the row hight appropriate for textual content
            fGrid.DefaultRow.Height = fGrid.GetPreferredRowHeight(True, False)

            ' Use a special cell style for cells with 0 values in 'total sales' column
            For I As Integer = 0 To fGrid.Rows.Count - 1
                ' Rows were added by FillWithData before DefaultRow.Height was set, so each row's
                ' height is assigned here too.
                fGrid.Rows(I).Height = fGrid.DefaultRow.Height

                If fGrid.Cells(I, "total sales").Value = 0 Then
                    fGrid.Cells(I, "total sales").Style = fCellStyleZero
                End If
            Next

            ' Adjust the width of the columns to the longest text in them
            fGrid.Cols.AutoWidth()
        Finally
            ' Runs even if the query fails, so the grid does not stay in update mode.
            fGrid.EndUpdate()
        End Try
    End Sub

    Private Sub fButtonChangeStyleProp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fButtonChangeStyleProp.Click
        ' Change the backcolor of the special cell style        
        fCellStyleZero.BackColor = Color.LightGray
        ' Refresh the grid to see the changes
        fGrid.Refresh()
    End Sub
End Class
