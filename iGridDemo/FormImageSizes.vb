' Puts a "Cell" with image 0 on each cell of a 3 by 3 diagonal and gives each a different image
' list and font. The list is set three ways: through the first column's style, through a shared
' cell style object, and on the cell itself.
Imports System.Drawing
Imports System.Windows.Forms
Imports EvteRio.Windows.iGridLib


Public Class FormImageSizes

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
    End Sub

    Private Sub FormImageSizes_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        fGrid.DefaultCol.CellStyle.TextAlign = EvteRio.Windows.iGridLib.iGContentAlignment.MiddleCenter

        fGrid.Cols.AddRange(3)
        fGrid.Rows.AddRange(3)

        fGrid.Cells(0, 0).Value = "Cell"
        fGrid.Cells(0, 0).ImageIndex = 0
        fGrid.Cols(0).CellStyle.ImageList = fImageListSmall

        fGrid.Cells(1, 1).Value = "Cell"
        fGrid.Cells(1, 1).ImageIndex = 0
        Dim cs As New EvteRio.Windows.iGridLib.iGCellStyle
        cs.Font = New Font("Tahoma", 10)
        cs.ImageList = fImageListLarge
        fGrid.Cells(1, 1).Style = cs

        fGrid.Cells(2, 2).Value = "Cell"
        fGrid.Cells(2, 2).ImageIndex = 0
        fGrid.Cells(2, 2).Font = New Font("Tahoma", 18)
        fGrid.Cells(2, 2).ImageList = fImageListVeryLarge

        ' Sizing runs last so column widths and row heights fit the largest image and font.
        fGrid.Cols.AutoWidth()
        fGrid.Rows.AutoHeight()
    End Sub
End Class
