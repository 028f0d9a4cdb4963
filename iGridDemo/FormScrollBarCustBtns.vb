Imports EvteRio.Windows.iGridLib

Partial Public Class FormScrollBarCustBtns

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    Private Sub FormScrollBarCustBtns_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.fPropertyGrid.SelectedObject = New ScrollBarProperties(Me.fGrid)
    End Sub

    ''' <summary>
    ''' Index 2 is the third vertical custom button, "About", whose action is None, so its click is
    ''' handled here. Buttons 0 and 1 run their own grid actions. Reordering the buttons breaks
    ''' this.
    ''' </summary>
    Private Sub fGrid_VScrollBarCustBtnClick(ByVal sender As Object, ByVal e As iGScrollBarCustomButtonClickEventArgs) Handles fGrid.VScrollBarCustomButtonClick
        '
        ' Shows the Version info in a dialog
        '
        If e.Index = 2 Then
            fGrid.About()
        End If
    End Sub

    Private Sub fGrid_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles fGrid.SizeChanged
        '
        ' Toggles the enabled state of the custom buttons
        ' depending on whether the scroll bars are locked or not
        '
        If Me.fGrid.VScrollBar.CustomButtons.Count >= 2 AndAlso Me.fGrid.HScrollBar.CustomButtons.Count >= 2 Then
            If Me.fGrid.VScrollBar.Locked Then
                Me.fGrid.VScrollBar.CustomButtons(0).Enabled = False
                Me.fGrid.VScrollBar.CustomButtons(1).Enabled = False
            Else
                Me.fGrid.VScrollBar.CustomButtons(0).Enabled = True
                Me.fGrid.VScrollBar.CustomButtons(1).Enabled = True
            End If
            If Me.fGrid.HScrollBar.Locked Then
                Me.fGrid.HScrollBar.CustomButtons(0).Enabled = False
                Me.fGrid.HScrollBar.CustomButtons(1).Enabled = False
            Else
                Me.fGrid.HScrollBar.CustomButtons(0).Enabled = True
                Me.fGrid.HScrollBar.CustomButtons(1).Enabled = True
            End If
        End If
    End Sub

End Class
