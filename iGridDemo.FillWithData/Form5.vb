Imports System.Drawing
Imports System.ComponentModel
Imports System.Windows.Forms
Imports System.Data.OleDb

Imports EvteRio.Windows.iGridLib
Imports DemoTools

Public Class Form5
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    ''' <summary>
    ''' Created once in Load and reused for every qualifying cell, rather than building a new font
    ''' for each cell.
    ''' </summary>
    Private fFontGreatSales As Font

    Private Sub Form5_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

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

            fFontGreatSales = New Font("Arial", fGrid.Font.Size, FontStyle.Bold)

            Dim command As New OleDbCommand("SELECT [Company], [Has Discount], [Total Sales], [Debt], [Country] FROM Customers", GetSampleDBConnection())

            fGrid.FillWithData(command)

            ' The row height is set after the fill, so the loop below copies it to each row that
            ' has already been loaded.
            fGrid.DefaultRow.Height = fGrid.GetPreferredRowHeight(True, False)

            For Each r As iGRow In fGrid.Rows
                r.Height = fGrid.DefaultRow.Height
            Next

            fGrid.Cols.AutoWidth()

        Finally
            fGrid.EndUpdate()
        End Try

    End Sub

    ''' <summary>
    ''' Runs for each cell being formatted, so the row's values are read by column name every time.
    ''' </summary>
    Private Sub fGrid_CellDynamicFormatting(ByVal sender As Object, ByVal e As iGCellDynamicFormattingEventArgs) Handles fGrid.CellDynamicFormatting

        ' Debt can come back as DBNull or Nothing from the database, so it is tested before being
        ' compared with zero.
        Dim debt As Object = fGrid.Cells(e.RowIndex, "debt").Value
        Dim isDebtNull As Integer
        If IsDBNull(debt) OrElse IsNothing(debt) Then
            isDebtNull = 1
        Else
            isDebtNull = 0
        End If

        ' Gray is applied only to USA rows whose debt is present and non-zero, and to every column
        ' of such a row.
        If Not (isDebtNull OrElse debt = 0) AndAlso fGrid.Cells(e.RowIndex, "country").Value = "USA" Then
            e.BackColor = Color.LightGray
        End If

        If e.RowIndex >= 0 Then
            ' Bold is applied only in column 0, the first selected column, and only above 50000; a
            ' total of exactly 50000 stays normal.
            If (fGrid.Cells(e.RowIndex, "total sales").Value > 50000) And (e.ColIndex = 0) Then
                e.Font = fFontGreatSales
            End If
        End If

    End Sub

End Class
