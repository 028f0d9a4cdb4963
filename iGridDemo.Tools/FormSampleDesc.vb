''' <summary>
''' Form that shows a demo's name and a description text, with a close button and a show-at-startup
''' check box. Callers set it up only through properties that pass straight through to the controls.
''' Caption sets the window title. The check box's visibility, label text and checked state are
''' exposed as separate properties, so a caller can hide the box or read back the user's choice.
''' </summary>
Friend Class FormSampleDesc

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub fButtonClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fButtonClose.Click
        Me.Close()
    End Sub

    Public Property Caption() As String
        Get
            Return MyBase.Text
        End Get
        Set(ByVal aValue As String)
            MyBase.Text = aValue
        End Set
    End Property

    Public Property Description() As String
        Get
            Return fTextBoxDescription.Text
        End Get
        Set(ByVal aValue As String)
            fTextBoxDescription.Text = aValue
            ' Clears any selection so the newly assigned description does not appear highlighted
            ' when the form opens.
            fTextBoxDescription.SelectionLength = 0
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

    Public Property ShowAtStartupVisible() As Boolean
        Get
            Return fCheckBoxShowAtStartup.Visible
        End Get
        Set(ByVal aValue As Boolean)
            fCheckBoxShowAtStartup.Visible = aValue
        End Set
    End Property

    Public Property ShowAtStartupText() As String
        Get
            Return fCheckBoxShowAtStartup.Text
        End Get
        Set(ByVal aValue As String)
            fCheckBoxShowAtStartup.Text = aValue
        End Set
    End Property

    Public Property ShowAtStartup() As Boolean
        Get
            Return fCheckBoxShowAtStartup.Checked
        End Get
        Set(ByVal aValue As Boolean)
            fCheckBoxShowAtStartup.Checked = aValue
        End Set
    End Property

End Class
