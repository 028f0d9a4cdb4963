Imports EvteRio.Windows.iGridLib
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormPropertyGrid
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

    Private WithEvents fStyleGroup As EvteRio.Windows.iGridLib.iGCellStyleDesign
    Private WithEvents fStyleName As EvteRio.Windows.iGridLib.iGCellStyleDesign
    Private WithEvents fGrid As EvteRio.Windows.iGridLib.iGrid
    Private WithEvents fPanelLabel As System.Windows.Forms.Panel
    Private WithEvents fLabel As System.Windows.Forms.Label
    Private WithEvents fLabelView As System.Windows.Forms.Label
    Private WithEvents fRadioButtonCategorized As System.Windows.Forms.RadioButton
    Private WithEvents fRadioButtonAlphabetic As System.Windows.Forms.RadioButton
    Private WithEvents fPanelView As System.Windows.Forms.Panel
    Private WithEvents fSplitterView As System.Windows.Forms.Splitter
    Private WithEvents fMenuItemReset As System.Windows.Forms.MenuItem
    Private WithEvents fContextMenu As System.Windows.Forms.ContextMenu
    Private WithEvents fSplitterMenu As System.Windows.Forms.Splitter
    Private WithEvents fLabelLabel As System.Windows.Forms.Label
    Private WithEvents fSplitterLabel As System.Windows.Forms.Splitter

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.fGrid = New EvteRio.Windows.iGridLib.iGrid
        Me.fStyleGroup = New EvteRio.Windows.iGridLib.iGCellStyleDesign
        Me.fPanelLabel = New System.Windows.Forms.Panel
        Me.fLabel = New System.Windows.Forms.Label
        Me.fLabelLabel = New System.Windows.Forms.Label
        Me.fLabelView = New System.Windows.Forms.Label
        Me.fRadioButtonCategorized = New System.Windows.Forms.RadioButton
        Me.fRadioButtonAlphabetic = New System.Windows.Forms.RadioButton
        Me.fStyleName = New EvteRio.Windows.iGridLib.iGCellStyleDesign
        Me.fPanelView = New System.Windows.Forms.Panel
        Me.fSplitterView = New System.Windows.Forms.Splitter
        Me.fSplitterLabel = New System.Windows.Forms.Splitter
        Me.fContextMenu = New System.Windows.Forms.ContextMenu
        Me.fMenuItemReset = New System.Windows.Forms.MenuItem
        Me.fSplitterMenu = New System.Windows.Forms.Splitter
        CType(Me.fGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fPanelLabel.SuspendLayout()
        Me.fPanelView.SuspendLayout()
        Me.SuspendLayout()
        '
        'fGrid
        '
        Me.fGrid.AutoResizeCols = True
        Me.fGrid.BorderStyle = EvteRio.Windows.iGridLib.iGBorderStyle.Standard
        Me.fGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.fGrid.GroupRowLevelStyles = New EvteRio.Windows.iGridLib.iGCellStyle() {Me.fStyleGroup}
        Me.fGrid.Header.Height = 19
        Me.fGrid.Location = New System.Drawing.Point(121, 61)
        Me.fGrid.Name = "fGrid"
        Me.fGrid.SilentValidation = True
        Me.fGrid.Size = New System.Drawing.Size(263, 384)
        Me.fGrid.TabIndex = 2
        Me.fGrid.VScrollBar.CustomButtons.AddRange(New EvteRio.Windows.iGridLib.iGScrollBarCustomButton() {New EvteRio.Windows.iGridLib.iGScrollBarCustomButton(EvteRio.Windows.iGridLib.iGScrollBarCustomButtonAlign.Far, EvteRio.Windows.iGridLib.iGActions.CollapseAll, -1, "Collapse All", True, Nothing), New EvteRio.Windows.iGridLib.iGScrollBarCustomButton(EvteRio.Windows.iGridLib.iGScrollBarCustomButtonAlign.Far, EvteRio.Windows.iGridLib.iGActions.ExpandAll, -1, "Expand All", True, Nothing)})
        Me.fGrid.VScrollBar.Visibility = EvteRio.Windows.iGridLib.iGScrollBarVisibility.Always
        '
        'fStyleGroup
        '
        Me.fStyleGroup.BackColor = System.Drawing.Color.Tan
        Me.fStyleGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.fStyleGroup.ForeColor = System.Drawing.Color.White
        '
        'fPanelLabel
        '
        Me.fPanelLabel.Controls.Add(Me.fLabel)
        Me.fPanelLabel.Controls.Add(Me.fLabelLabel)
        Me.fPanelLabel.Dock = System.Windows.Forms.DockStyle.Left
        Me.fPanelLabel.Location = New System.Drawing.Point(0, 1)
        Me.fPanelLabel.Name = "fPanelLabel"
        Me.fPanelLabel.Size = New System.Drawing.Size(120, 444)
        Me.fPanelLabel.TabIndex = 0
        '
        'fLabel
        '
        Me.fLabel.BackColor = System.Drawing.Color.FromArgb(255, 224, 192)
        Me.fLabel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.fLabel.Font = New System.Drawing.Font("Comic Sans MS", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.fLabel.ForeColor = System.Drawing.Color.Red
        Me.fLabel.Location = New System.Drawing.Point(8, 23)
        Me.fLabel.Name = "fLabel"
        Me.fLabel.Size = New System.Drawing.Size(104, 72)
        Me.fLabel.TabIndex = 1
        Me.fLabel.Text = "Label"
        Me.fLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'fLabelLabel
        '
        Me.fLabelLabel.Location = New System.Drawing.Point(8, 4)
        Me.fLabelLabel.Name = "fLabelLabel"
        Me.fLabelLabel.Size = New System.Drawing.Size(112, 23)
        Me.fLabelLabel.TabIndex = 0
        Me.fLabelLabel.Text = "Test Control (Label):"
        '
        'fLabelView
        '
        Me.fLabelView.Location = New System.Drawing.Point(8, 4)
        Me.fLabelView.Name = "fLabelView"
        Me.fLabelView.Size = New System.Drawing.Size(100, 16)
        Me.fLabelView.TabIndex = 0
        Me.fLabelView.Text = "View:"
        '
        'fRadioButtonCategorized
        '
        Me.fRadioButtonCategorized.Checked = True
        Me.fRadioButtonCategorized.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.fRadioButtonCategorized.Location = New System.Drawing.Point(8, 20)
        Me.fRadioButtonCategorized.Name = "fRadioButtonCategorized"
        Me.fRadioButtonCategorized.Size = New System.Drawing.Size(104, 16)
        Me.fRadioButtonCategorized.TabIndex = 1
        Me.fRadioButtonCategorized.TabStop = True
        Me.fRadioButtonCategorized.Text = "Categorized"
        '
        'fRadioButtonAlphabetic
        '
        Me.fRadioButtonAlphabetic.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.fRadioButtonAlphabetic.Location = New System.Drawing.Point(8, 36)
        Me.fRadioButtonAlphabetic.Name = "fRadioButtonAlphabetic"
        Me.fRadioButtonAlphabetic.Size = New System.Drawing.Size(104, 16)
        Me.fRadioButtonAlphabetic.TabIndex = 2
        Me.fRadioButtonAlphabetic.Text = "Alphabetic"
        '
        'fStyleName
        '
        Me.fStyleName.BackColor = System.Drawing.SystemColors.ControlLight
        Me.fStyleName.ReadOnly = EvteRio.Windows.iGridLib.iGBool.[False]
        Me.fStyleName.TextAlign = EvteRio.Windows.iGridLib.iGContentAlignment.MiddleLeft
        '
        'fPanelView
        '
        Me.fPanelView.Controls.Add(Me.fSplitterView)
        Me.fPanelView.Controls.Add(Me.fLabelView)
        Me.fPanelView.Controls.Add(Me.fRadioButtonCategorized)
        Me.fPanelView.Controls.Add(Me.fRadioButtonAlphabetic)
        Me.fPanelView.Dock = System.Windows.Forms.DockStyle.Top
        Me.fPanelView.Location = New System.Drawing.Point(121, 1)
        Me.fPanelView.Name = "fPanelView"
        Me.fPanelView.Size = New System.Drawing.Size(263, 60)
        Me.fPanelView.TabIndex = 1
        '
        'fSplitterView
        '
        Me.fSplitterView.BackColor = System.Drawing.SystemColors.ControlDark
        Me.fSplitterView.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.fSplitterView.Enabled = False
        Me.fSplitterView.Location = New System.Drawing.Point(0, 59)
        Me.fSplitterView.Name = "fSplitterView"
        Me.fSplitterView.Size = New System.Drawing.Size(263, 1)
        Me.fSplitterView.TabIndex = 3
        Me.fSplitterView.TabStop = False
        '
        'fSplitterLabel
        '
        Me.fSplitterLabel.BackColor = System.Drawing.SystemColors.ControlDark
        Me.fSplitterLabel.Enabled = False
        Me.fSplitterLabel.Location = New System.Drawing.Point(120, 1)
        Me.fSplitterLabel.Name = "fSplitterLabel"
        Me.fSplitterLabel.Size = New System.Drawing.Size(1, 444)
        Me.fSplitterLabel.TabIndex = 3
        Me.fSplitterLabel.TabStop = False
        '
        'fContextMenu
        '
        Me.fContextMenu.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.fMenuItemReset})
        '
        'fMenuItemReset
        '
        Me.fMenuItemReset.Index = 0
        Me.fMenuItemReset.Text = "Reset"
        '
        'fSplitterMenu
        '
        Me.fSplitterMenu.BackColor = System.Drawing.SystemColors.ControlDark
        Me.fSplitterMenu.Dock = System.Windows.Forms.DockStyle.Top
        Me.fSplitterMenu.Location = New System.Drawing.Point(0, 0)
        Me.fSplitterMenu.Name = "fSplitterMenu"
        Me.fSplitterMenu.Size = New System.Drawing.Size(384, 1)
        Me.fSplitterMenu.TabIndex = 4
        Me.fSplitterMenu.TabStop = False
        '
        'FormPropertyGrid
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(384, 445)
        Me.Controls.Add(Me.fGrid)
        Me.Controls.Add(Me.fPanelView)
        Me.Controls.Add(Me.fSplitterLabel)
        Me.Controls.Add(Me.fPanelLabel)
        Me.Controls.Add(Me.fSplitterMenu)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Name = "FormPropertyGrid"
        Me.Text = "Property Grid"
        CType(Me.fGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fPanelLabel.ResumeLayout(False)
        Me.fPanelView.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
