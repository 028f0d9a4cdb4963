Public Class FormNonSelectable

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    Private Sub FormNonSelectable_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Replaces the designer's fixed row height of 19 with content-fitted heights.
        fGrid.Rows.AutoHeight()
    End Sub

End Class
