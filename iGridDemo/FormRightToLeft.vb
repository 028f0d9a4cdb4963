Partial Public Class FormRightToLeft

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call.

    End Sub

    Private Sub FormRightToLeft_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Paired with EndUpdate in Finally so a failure cannot leave the grid suspended.
        fGrid.BeginUpdate()
        Try

            'set normal height of all rows
            fGrid.DefaultRow.Height = fGrid.GetPreferredRowHeight(True, True)
            fGrid.DefaultAutoGroupRow.Height = fGrid.DefaultRow.Height

            'initialize grid with AddRange method
            fGrid.Rows.AddRange(20)

            'add header rows
            fGrid.Header.Rows.Add(fGrid.Header.Height)

            Dim hdrCell As EvteRio.Windows.iGridLib.iGColHdr = Nothing

            'set header cell (0,0)
            hdrCell = fGrid.Header.Cells(0, 0)
            ' Runs after the header row is added, so with two header rows this cell covers both.
            hdrCell.SpanRows = fGrid.Header.Rows.Count
            hdrCell.Value = "Header cell 0,0"

            'set header cell (1,1)
            hdrCell = fGrid.Header.Cells(1, 1)
            ' With four columns this spans 3, covering columns 1 to 3 beside the tall cell 0,0.
            hdrCell.SpanCols = fGrid.Cols.Count - 1
            hdrCell.Value = "Header cell 1,1"
            hdrCell.ImageIndex = 0

        Finally
            fGrid.EndUpdate()
        End Try
    End Sub

    Private Sub fCheckBoxRTL_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fCheckBoxRTL.CheckedChanged
        If fCheckBoxRTL.Checked Then
            fGrid.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Else
            fGrid.RightToLeft = System.Windows.Forms.RightToLeft.[No]
        End If
    End Sub

End Class
