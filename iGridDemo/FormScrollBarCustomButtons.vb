' Binds a property grid to a ScrollBarProperties wrapper around the grid so scroll bar settings
' can be edited live, reacts to one vertical custom button, and on every resize enables or
' disables the first two custom buttons of each bar to match whether that bar is locked.
Imports EvteRio.Windows.iGridLib

Partial Public Class FormScrollBarCustomButtons

    Private Sub FormScrollBarCustomButtons_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        fPropertyGrid.SelectedObject = New ScrollBarProperties(fGrid)
    End Sub

    Private Sub fGrid_VScrollBarCustomButtonClick(ByVal sender As Object, ByVal e As EvteRio.Windows.iGridLib.iGScrollBarCustomButtonClickEventArgs) Handles fGrid.VScrollBarCustomButtonClick
        ' Only the button at index 2 opens the About box; clicks on other buttons do nothing here.
        If e.Index = 2 Then
            fGrid.About()
        End If
    End Sub

    Private Sub fGrid_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles fGrid.SizeChanged
        ' The code below addresses buttons 0 and 1 of both bars, so with fewer than two buttons on
        ' either bar it would index out of range.
        If fGrid.VScrollBar.CustomButtons.Count < 2 Then
            Return
        End If
        If fGrid.HScrollBar.CustomButtons.Count < 2 Then
            Return
        End If

        If fGrid.VScrollBar.Locked Then
            fGrid.VScrollBar.CustomButtons(0).Enabled = False
            fGrid.VScrollBar.CustomButtons(1).Enabled = False
        Else
            fGrid.VScrollBar.CustomButtons(0).Enabled = True
            fGrid.VScrollBar.CustomButtons(1).Enabled = True
        End If

        If fGrid.HScrollBar.Locked Then
            fGrid.HScrollBar.CustomButtons(0).Enabled = False
            fGrid.HScrollBar.CustomButtons(1).Enabled = False
        Else
            fGrid.HScrollBar.CustomButtons(0).Enabled = True
            fGrid.HScrollBar.CustomButtons(1).Enabled = True
        End If

    End Sub

End Class
