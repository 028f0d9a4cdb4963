''' <summary>
''' Form that pages through an array of tip strings one at a time. It shows the current tip, a "Tip
''' n of m" label and a show-at-startup check box. Assigning Tips resets the view to the first tip.
''' Both Next and Previous go through the TipIndex setter, which caps the index at the last tip,
''' updates the text and label, and enables or disables the buttons by position.
''' </summary>
Friend Class FormTipOfTheDay

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Shared fRandom As New Random

    Private Sub fButtonClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fButtonClose.Click
        Me.Close()
    End Sub

    Private Sub fButtonNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fButtonNext.Click
        ' The setter disables this button on the last tip, and it also caps any index past the
        ' end.
        TipIndex = fTipIndex + 1
    End Sub

    Private Sub fButtonPrev_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fButtonPrev.Click
        ' The setter disables this button at index 0.
        TipIndex = fTipIndex - 1
    End Sub

    Private fTips() As String
    Public Property Tips() As String()
        Get
            Return fTips
        End Get
        Set(ByVal aValue As String())
            fTips = aValue
            ' Going through the property refreshes the buttons, text and label for the new array;
            ' an array that is Nothing or empty takes the disable-all branch.
            TipIndex = 0
        End Set
    End Property

    Public Property DemoName() As String
        Get
            Return fLabelDemoName.Text
        End Get
        Set(ByVal aValue As String)
            fLabelDemoName.Text = aValue
        End Set
    End Property

    Private fTipIndex As Integer
    Public Property TipIndex() As Integer
        Get
            Return fTipIndex
        End Get
        Set(ByVal aValue As Integer)

            ' No tips -> Disable all
            If fTips Is Nothing OrElse fTips.Length = 0 Then
                ' The value is stored unchecked because there are no tips to check it against.
                fTipIndex = aValue
                fButtonNext.Enabled = False
                fButtonPrev.Enabled = False
                fTextBoxTips.Text = Nothing
                fLabelTipNum.Text = Nothing
                Return
            End If

            ' Enforce range
            If aValue >= fTips.Length Then
                ' Only the upper end is capped: with 5 tips, a request for 7 becomes 4, the last
                ' tip.
                aValue = fTips.Length - 1
            End If

            ' Enable/disable prev and next buttons depending on current tip's position.
            If aValue = fTips.Length - 1 Then
                fButtonNext.Enabled = False
            Else
                fButtonNext.Enabled = True
            End If
            If aValue = 0 Then
                fButtonPrev.Enabled = False
            Else
                fButtonPrev.Enabled = True
            End If

            fTipIndex = aValue
            fTextBoxTips.Text = fTips(fTipIndex)
            ' The index is zero-based, so index 0 of 5 tips reads "Tip 1 of 5".
            fLabelTipNum.Text = String.Format("Tip {0} of {1}", fTipIndex + 1, fTips.Length)
        End Set
    End Property

    Public Property ShowTips() As Boolean
        Get
            Return fCheckBoxShowAtStartup.Checked
        End Get
        Set(ByVal aValue As Boolean)
            fCheckBoxShowAtStartup.Checked = aValue
        End Set
    End Property

End Class
