<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormTipOfTheDay
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FormTipOfTheDay))
        Me.fPictureBox = New System.Windows.Forms.PictureBox
        Me.fLabelDemoName = New System.Windows.Forms.Label
        Me.fTextBoxTips = New System.Windows.Forms.TextBox
        Me.fButtonClose = New System.Windows.Forms.Button
        Me.fButtonPrev = New System.Windows.Forms.Button
        Me.fButtonNext = New System.Windows.Forms.Button
        Me.fLabelTipNum = New System.Windows.Forms.Label
        Me.fCheckBoxShowAtStartup = New System.Windows.Forms.CheckBox
        Me.SuspendLayout()
        '
        'fPictureBox
        '
        Me.fPictureBox.Image = CType(resources.GetObject("fPictureBox.Image"), System.Drawing.Image)
        Me.fPictureBox.Location = New System.Drawing.Point(8, 9)
        Me.fPictureBox.Name = "fPictureBox"
        Me.fPictureBox.Size = New System.Drawing.Size(35, 35)
        Me.fPictureBox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.fPictureBox.TabIndex = 0
        Me.fPictureBox.TabStop = False
        '
        'fLabelDemoName
        '
        Me.fLabelDemoName.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.fLabelDemoName.Location = New System.Drawing.Point(48, 16)
        Me.fLabelDemoName.Name = "fLabelDemoName"
        Me.fLabelDemoName.Size = New System.Drawing.Size(312, 32)
        Me.fLabelDemoName.TabIndex = 3
        Me.fLabelDemoName.Text = "Demo name"
        Me.fLabelDemoName.UseMnemonic = False
        '
        'fTextBoxTips
        '
        Me.fTextBoxTips.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                        Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.fTextBoxTips.AutoSize = False
        Me.fTextBoxTips.Location = New System.Drawing.Point(8, 56)
        Me.fTextBoxTips.Multiline = True
        Me.fTextBoxTips.Name = "fTextBoxTips"
        Me.fTextBoxTips.ReadOnly = True
        Me.fTextBoxTips.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.fTextBoxTips.Size = New System.Drawing.Size(250, 183)
        Me.fTextBoxTips.TabIndex = 4
        Me.fTextBoxTips.Text = "Tip text"
        '
        'fButtonClose
        '
        Me.fButtonClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.fButtonClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.fButtonClose.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.fButtonClose.Location = New System.Drawing.Point(266, 215)
        Me.fButtonClose.Name = "fButtonClose"
        Me.fButtonClose.Size = New System.Drawing.Size(96, 24)
        Me.fButtonClose.TabIndex = 0
        Me.fButtonClose.Text = "Close"
        '
        'fButtonPrev
        '
        Me.fButtonPrev.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.fButtonPrev.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.fButtonPrev.Location = New System.Drawing.Point(266, 88)
        Me.fButtonPrev.Name = "fButtonPrev"
        Me.fButtonPrev.Size = New System.Drawing.Size(96, 24)
        Me.fButtonPrev.TabIndex = 2
        Me.fButtonPrev.Text = "<< Prev"
        '
        'fButtonNext
        '
        Me.fButtonNext.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.fButtonNext.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.fButtonNext.Location = New System.Drawing.Point(266, 56)
        Me.fButtonNext.Name = "fButtonNext"
        Me.fButtonNext.Size = New System.Drawing.Size(96, 24)
        Me.fButtonNext.TabIndex = 1
        Me.fButtonNext.Text = "Next >>"
        '
        'fLabelTipNum
        '
        Me.fLabelTipNum.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.fLabelTipNum.Location = New System.Drawing.Point(266, 120)
        Me.fLabelTipNum.Name = "fLabelTipNum"
        Me.fLabelTipNum.Size = New System.Drawing.Size(94, 23)
        Me.fLabelTipNum.TabIndex = 5
        Me.fLabelTipNum.Text = "Tip X of X"
        Me.fLabelTipNum.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'fCheckBoxShowAtStartup
        '
        Me.fCheckBoxShowAtStartup.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.fCheckBoxShowAtStartup.Checked = True
        Me.fCheckBoxShowAtStartup.CheckState = System.Windows.Forms.CheckState.Checked
        Me.fCheckBoxShowAtStartup.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.fCheckBoxShowAtStartup.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.fCheckBoxShowAtStartup.Location = New System.Drawing.Point(8, 247)
        Me.fCheckBoxShowAtStartup.Name = "fCheckBoxShowAtStartup"
        Me.fCheckBoxShowAtStartup.Size = New System.Drawing.Size(136, 24)
        Me.fCheckBoxShowAtStartup.TabIndex = 6
        Me.fCheckBoxShowAtStartup.Text = "Show at Startup"
        '
        'FormTipOfTheDay
        '
        Me.AcceptButton = Me.fButtonClose
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 16)
        Me.CancelButton = Me.fButtonClose
        Me.ClientSize = New System.Drawing.Size(370, 279)
        Me.Controls.Add(Me.fCheckBoxShowAtStartup)
        Me.Controls.Add(Me.fLabelTipNum)
        Me.Controls.Add(Me.fButtonClose)
        Me.Controls.Add(Me.fTextBoxTips)
        Me.Controls.Add(Me.fLabelDemoName)
        Me.Controls.Add(Me.fPictureBox)
        Me.Controls.Add(Me.fButtonPrev)
        Me.Controls.Add(Me.fButtonNext)
        Me.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormTipOfTheDay"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Tip of the Day"
        Me.ResumeLayout(False)

    End Sub
    Private WithEvents fCheckBoxShowAtStartup As System.Windows.Forms.CheckBox
    Private WithEvents fPictureBox As System.Windows.Forms.PictureBox
    Private WithEvents fLabelDemoName As System.Windows.Forms.Label
    Private WithEvents fTextBoxTips As System.Windows.Forms.TextBox
    Private WithEvents fButtonClose As System.Windows.Forms.Button
    Private WithEvents fLabelTipNum As System.Windows.Forms.Label
    Private WithEvents fButtonPrev As System.Windows.Forms.Button
    Private WithEvents fButtonNext As System.Windows.Forms.Button

End Class
