Imports EvteRio.Windows.iGridLib

Partial Public Class FormStaySorted

    Public Sub New()
        InitializeComponent()
    End Sub


    Private Sub FormStaySorted_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        ' Populate grid with data
        fGrid.BeginUpdate()
        Try
            fGrid.FillWithData(DemoTools.GetDataTableFromSampleDB("SELECT [Company], [First Name], [Last Name] FROM [Customers]"))
            fGrid.Rows.AutoHeight()
            fGrid.Cols.AutoWidth()

            ' Initialize sort objects
            fGrid.SortObject.Add("company")

            ' Make grid stay sorted by its current sort objects
            fGrid.StaySorted = True
        Finally
            ' Kept in Finally so the grid resumes drawing even if the query or fill throws.
            fGrid.EndUpdate()
        End Try

    End Sub

    Private Sub fCheckBoxStaySorted_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles fCheckBoxStaySorted.CheckedChanged
        ' Turn the stay-sorted mode on or off
        If fGrid.Rows.Count > 0 Then
            ' Applied only when the grid has rows; toggling the checkbox on an empty grid leaves
            ' StaySorted unchanged.
            fGrid.StaySorted = fCheckBoxStaySorted.Checked
        End If
    End Sub

End Class
