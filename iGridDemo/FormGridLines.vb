Public Class FormGridLines

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

#Region " FormGridLines_Load method "

    ''' <summary>
    ''' Fills the grid, groups it, styles every kind of grid line, then hands the line settings to
    ''' the property grid for live editing.
    ''' </summary>
    Private Sub FormGridLines_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Add 8 columns to the grid.
        fGrid.Cols.AddRange(8)

        Dim col As EvteRio.Windows.iGridLib.iGCol
        For Each col In fGrid.Cols
            col.Text = "Col" & col.Index.ToString
        Next

        ' Add 10 rows to the grid.
        fGrid.Rows.AddRange(10)

        ' Populate the grid with cell values from 0 to 2.
        Dim rand As New Random
        Dim cell As EvteRio.Windows.iGridLib.iGCell
        For Each cell In fGrid.Cells
            cell.Value = rand.Next(3)
        Next

        ' Make groups by the first column.
        fGrid.GroupObject.Add(0)
        ' Grouping runs after the values are filled, and column 0 holds only 0 to 2, so there are
        ' at most three groups.
        fGrid.Group()

        With fGrid.GridLines
            .ExtendMode = EvteRio.Windows.iGridLib.iGGridLinesMode.Both

            .Vertical.Color = Color.PeachPuff
            .Vertical.Width = 2

            .VerticalLastCol.Color = Color.Red
            .VerticalLastCol.Width = 2

            .VerticalExtended.Color = Color.PeachPuff
            .VerticalExtended.DashStyle = Drawing2D.DashStyle.Dot
            .VerticalExtended.Width = 2

            .Horizontal.Color = Color.LightBlue
            .Horizontal.Width = 2

            .HorizontalLastRow.Color = Color.Blue
            .HorizontalLastRow.Width = 2

            .HorizontalExtended.Color = Color.LightBlue
            .HorizontalExtended.DashStyle = Drawing2D.DashStyle.Dot
            .HorizontalExtended.Width = 2

            .GroupRows.Color = Color.Green
            .GroupRows.Width = 2
        End With

        ' Set rows autoheight.
        ' The autoheight gives the height of cell with greatest text.
        ' If there are no words in the cell the autoheight gives the height of cell value.
        fGrid.Rows.AutoHeight()

        ' Set columns autowidth.
        ' The autowidth gives the width of cell with greatest text.
        ' If there are no words in the cell the autowidth gives the width of cell value.
        fGrid.Cols.AutoWidth()

        ' Set last so the property grid shows the colours and widths assigned above, and edits
        ' there change fGrid.GridLines itself.
        fPropertyGrid.SelectedObject = fGrid.GridLines
    End Sub

#End Region

End Class
