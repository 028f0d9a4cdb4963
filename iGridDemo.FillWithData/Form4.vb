Imports System.Drawing
Imports System.Windows.Forms
Imports System.Data.OleDb

Imports EvteRio.Windows.iGridLib
Imports DemoTools

Public Class Form4

    ''' <summary>
    ''' One style object shared by the Total Sales and Debt columns, so changing a property on it
    ''' later changes how both columns look.
    ''' </summary>
    Private fCellStyle As New iGCellStyle

    Private Sub Form4_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Drawing is suspended while loading; the Finally block resumes it even if the query or
        ' the fill throws.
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

            fGrid.FillWithData(command)

            ' The row height is set after the fill, so the loop below copies it to each row that
            ' has already been loaded.
            fGrid.DefaultRow.Height = fGrid.GetPreferredRowHeight(True, False)

            For Each r As iGRow In fGrid.Rows
                r.Height = fGrid.DefaultRow.Height
            Next

            With fCellStyle
                .TextAlign = iGContentAlignment.TopCenter
                .FormatString = "{0:$#,##0.00}"
                .ForeColor = Color.Blue
                .ValueType = GetType(Decimal)
            End With

            fGrid.Cols("Total sales").CellStyle = fCellStyle
            fGrid.Cols("debt").CellStyle = fCellStyle

            fGrid.Cols.AutoWidth()

        Finally
            fGrid.EndUpdate()
        End Try

    End Sub

    Private Sub fButtonRightAlignSum_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fButtonRightAlignSum.Click

        ' Only the shared style changes here, and Refresh redraws every cell that uses it.
        fCellStyle.TextAlign = iGContentAlignment.TopRight

        fGrid.Refresh()

    End Sub

    Private Sub fButtonApplyDesignTimeStyle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fButtonApplyDesignTimeStyle.Click

        ' Only Total Sales switches to the designer style. Debt keeps fCellStyle, so the
        ' right-align button then affects Debt alone.
        fGrid.Cols("Total sales").CellStyle = fCellStyleDesign

        fGrid.Refresh()

    End Sub

End Class
