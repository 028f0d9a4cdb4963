<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormSampleDesc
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
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FormSampleDesc))
        Me.fTextBoxDescription = New System.Windows.Forms.TextBox
        Me.fButtonClose = New System.Windows.Forms.Button
        Me.fLabelDemoName = New System.Windows.Forms.Label
        Me.fPictureBox = New System.Windows.Forms.PictureBox
        Me.fCheckBoxShowAtStartup = New System.Windows.Forms.CheckBox
        Me.SuspendLayout()
        '
        'fTextBoxDescription
        '
        Me.fTextBoxDescription.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                        Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.fTextBoxDescription.AutoSize = False
        Me.fTextBoxDescription.Location = New System.Drawing.Point(8, 48)
        Me.fTextBoxDescription.Multiline = True
        Me.fTextBoxDescription.Name = "fTextBoxDescription"
        Me.fTextBoxDescription.ReadOnly = True
        Me.fTextBoxDescription.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.fTextBoxDescription.Size = New System.Drawing.Size(386, 209)
        Me.fTextBoxDescription.TabIndex = 2
        Me.fTextBoxDescription.Text = "Sample description"
        '
        'fButtonClose
        '
        Me.fButtonClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.fButtonClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.fButtonClose.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.fButtonClose.Location = New System.Drawing.Point(296, 265)
        Me.fButtonClose.Name = "fButtonClose"
        Me.fButtonClose.Size = New System.Drawing.Size(96, 24)
        Me.fButtonClose.TabIndex = 0
        Me.fButtonClose.Text = "Close"
        '
        'fLabelDemoName
        '
        Me.fLabelDemoName.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.fLabelDemoName.Location = New System.Drawing.Point(48, 16)
        Me.fLabelDemoName.Name = "fLabelDemoName"
        Me.fLabelDemoName.Size = New System.Drawing.Size(344, 24)
        Me.fLabelDemoName.TabIndex = 1
        Me.fLabelDemoName.Text = "Demo name"
        Me.fLabelDemoName.UseMnemonic = False
        '
        'fPictureBox
        '
        Me.fPictureBox.Image = CType(resources.GetObject("fPictureBox.Image"), System.Drawing.Image)
        Me.fPictureBox.Location = New System.Drawing.Point(8, 8)
        Me.fPictureBox.Name = "fPictureBox"
        Me.fPictureBox.Size = New System.Drawing.Size(35, 35)
        Me.fPictureBox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.fPictureBox.TabIndex = 6
        Me.fPictureBox.TabStop = False
        '
        'fCheckBoxShowAtStartup
        '
        Me.fCheckBoxShowAtStartup.Checked = True
        Me.fCheckBoxShowAtStartup.CheckState = System.Windows.Forms.CheckState.Checked
        Me.fCheckBoxShowAtStartup.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.fCheckBoxShowAtStartup.Location = New System.Drawing.Point(8, 264)
        Me.fCheckBoxShowAtStartup.Name = "fCheckBoxShowAtStartup"
        Me.fCheckBoxShowAtStartup.Size = New System.Drawing.Size(264, 24)
        Me.fCheckBoxShowAtStartup.TabIndex = 3
        Me.fCheckBoxShowAtStartup.Text = "Show at Startup"
        '
        'FormSampleDesc
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 16)
        Me.ClientSize = New System.Drawing.Size(402, 296)
        Me.Controls.Add(Me.fCheckBoxShowAtStartup)
        Me.Controls.Add(Me.fTextBoxDescription)
        Me.Controls.Add(Me.fLabelDemoName)
        Me.Controls.Add(Me.fPictureBox)
        Me.Controls.Add(Me.fButtonClose)
        Me.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormSampleDesc"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Sample Description"
        Me.ResumeLayout(False)

    End Sub
    Private WithEvents fTextBoxDescription As System.Windows.Forms.TextBox
    Private WithEvents fLabelDemoName As System.Windows.Forms.Label
    Private WithEvents fButtonClose As System.Windows.Forms.Button
    Private WithEvents fPictureBox As System.Windows.Forms.PictureBox
    Private WithEvents fCheckBoxShowAtStartup As System.Windows.Forms.CheckBox

End Class
