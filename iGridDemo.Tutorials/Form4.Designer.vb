<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form4
	Inherits System.Windows.Forms.Form

	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> _
	Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
		If disposing Then
			If Not (components Is Nothing) Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(disposing)
	End Sub

	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer

	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.  
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.fGrid = New EvteRio.Windows.iGridLib.iGrid
		Me.fRichTextBox = New System.Windows.Forms.RichTextBox
		Me.fLabelGrid = New System.Windows.Forms.Label
		Me.fLabelCode = New System.Windows.Forms.Label
		Me.fPanelCodeSwitch = New System.Windows.Forms.Panel
		Me.fRadioButtonCS = New System.Windows.Forms.RadioButton
		Me.fRadioButtonVB = New System.Windows.Forms.RadioButton
		CType(Me.fGrid, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.fPanelCodeSwitch.SuspendLayout()
		Me.SuspendLayout()
		'
		'fGrid
		'
		Me.fGrid.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
					Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
		Me.fGrid.Location = New System.Drawing.Point(8, 24)
		Me.fGrid.Name = "fGrid"
		Me.fGrid.Size = New System.Drawing.Size(192, 397)
		Me.fGrid.TabIndex = 1
		'
		'fRichTextBox
		'
		Me.fRichTextBox.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
					Or System.Windows.Forms.AnchorStyles.Left) _
					Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.fRichTextBox.Location = New System.Drawing.Point(208, 61)
		Me.fRichTextBox.Name = "fRichTextBox"
		Me.fRichTextBox.ReadOnly = True
		Me.fRichTextBox.Size = New System.Drawing.Size(496, 360)
		Me.fRichTextBox.TabIndex = 4
		Me.fRichTextBox.Text = ""
		Me.fRichTextBox.WordWrap = False
		'
		'fLabelGrid
		'
		Me.fLabelGrid.Location = New System.Drawing.Point(8, 8)
		Me.fLabelGrid.Name = "fLabelGrid"
		Me.fLabelGrid.TabIndex = 0
		Me.fLabelGrid.Text = "Sample Grid:"
		'
		'fLabelCode
		'
		Me.fLabelCode.Location = New System.Drawing.Point(208, 8)
		Me.fLabelCode.Name = "fLabelCode"
		Me.fLabelCode.TabIndex = 2
		Me.fLabelCode.Text = "Sample Code:"
		'
		'fPanelCodeSwitch
		'
		Me.fPanelCodeSwitch.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
					Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.fPanelCodeSwitch.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.fPanelCodeSwitch.Controls.Add(Me.fRadioButtonCS)
		Me.fPanelCodeSwitch.Controls.Add(Me.fRadioButtonVB)
		Me.fPanelCodeSwitch.Location = New System.Drawing.Point(208, 24)
		Me.fPanelCodeSwitch.Name = "fPanelCodeSwitch"
		Me.fPanelCodeSwitch.Size = New System.Drawing.Size(496, 29)
		Me.fPanelCodeSwitch.TabIndex = 3
		'
		'fRadioButtonCS
		'
		Me.fRadioButtonCS.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.fRadioButtonCS.Location = New System.Drawing.Point(104, 2)
		Me.fRadioButtonCS.Name = "fRadioButtonCS"
		Me.fRadioButtonCS.TabIndex = 1
		Me.fRadioButtonCS.Text = "C#"
		'
		'fRadioButtonVB
		'
		Me.fRadioButtonVB.Checked = True
		Me.fRadioButtonVB.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.fRadioButtonVB.Location = New System.Drawing.Point(8, 2)
		Me.fRadioButtonVB.Name = "fRadioButtonVB"
		Me.fRadioButtonVB.TabIndex = 0
		Me.fRadioButtonVB.TabStop = True
		Me.fRadioButtonVB.Text = "Visual Basic"
		'
		'Form4
		'
		Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
		Me.ClientSize = New System.Drawing.Size(712, 429)
		Me.Controls.Add(Me.fPanelCodeSwitch)
		Me.Controls.Add(Me.fRichTextBox)
		Me.Controls.Add(Me.fGrid)
		Me.Controls.Add(Me.fLabelGrid)
		Me.Controls.Add(Me.fLabelCode)
		Me.Name = "Form4"
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "How to Start: Sample #4"
		CType(Me.fGrid, System.ComponentModel.ISupportInitialize).EndInit()
		Me.fPanelCodeSwitch.ResumeLayout(False)
		Me.ResumeLayout(False)

	End Sub

	Friend WithEvents fGrid As EvteRio.Windows.iGridLib.iGrid
	Friend WithEvents fRichTextBox As System.Windows.Forms.RichTextBox
	Friend WithEvents fLabelGrid As System.Windows.Forms.Label
	Friend WithEvents fLabelCode As System.Windows.Forms.Label
	Friend WithEvents fPanelCodeSwitch As System.Windows.Forms.Panel
	Friend WithEvents fRadioButtonCS As System.Windows.Forms.RadioButton
	Friend WithEvents fRadioButtonVB As System.Windows.Forms.RadioButton
End Class
