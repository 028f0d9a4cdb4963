<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormRowColKeys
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
        Me.fGrid = New EvteRio.Windows.iGridLib.iGrid
        Me.fPanel = New System.Windows.Forms.Panel
        Me.fButtonFind = New System.Windows.Forms.Button
        Me.fLabelColKey = New System.Windows.Forms.Label
        Me.fTextBoxColKey = New System.Windows.Forms.TextBox
        Me.fLabelRowKey = New System.Windows.Forms.Label
        Me.fTextBoxRowKey = New System.Windows.Forms.TextBox
        CType(Me.fGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fPanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'fGrid
        '
        Me.fGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.fGrid.Header.Appearance = EvteRio.Windows.iGridLib.iGControlPaintAppearance.StyleFlat
        Me.fGrid.Header.Height = 16
        Me.fGrid.Header.HotTrackFlags = EvteRio.Windows.iGridLib.iGHdrHotTrackFlags.NoRotation
        Me.fGrid.Location = New System.Drawing.Point(8, 40)
        Me.fGrid.Name = "fGrid"
        Me.fGrid.ReadOnly = True
        Me.fGrid.ScrollBarSettings.Appearance = EvteRio.Windows.iGridLib.iGControlPaintAppearance.StyleFlat
        Me.fGrid.ScrollBarSettings.Opacity = 0.7R
        Me.fGrid.Size = New System.Drawing.Size(424, 285)
        Me.fGrid.TabIndex = 1
        '
        'fPanel
        '
        Me.fPanel.Controls.Add(Me.fButtonFind)
        Me.fPanel.Controls.Add(Me.fLabelColKey)
        Me.fPanel.Controls.Add(Me.fTextBoxColKey)
        Me.fPanel.Controls.Add(Me.fLabelRowKey)
        Me.fPanel.Controls.Add(Me.fTextBoxRowKey)
        Me.fPanel.Dock = System.Windows.Forms.DockStyle.Top
        Me.fPanel.Location = New System.Drawing.Point(8, 8)
        Me.fPanel.Name = "fPanel"
        Me.fPanel.Size = New System.Drawing.Size(424, 32)
        Me.fPanel.TabIndex = 0
        '
        'fButtonFind
        '
        Me.fButtonFind.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.fButtonFind.Location = New System.Drawing.Point(349, 0)
        Me.fButtonFind.Name = "fButtonFind"
        Me.fButtonFind.TabIndex = 4
        Me.fButtonFind.Text = "Find Cell"
        '
        'fLabelColKey
        '
        Me.fLabelColKey.Location = New System.Drawing.Point(168, 0)
        Me.fLabelColKey.Name = "fLabelColKey"
        Me.fLabelColKey.Size = New System.Drawing.Size(72, 23)
        Me.fLabelColKey.TabIndex = 2
        Me.fLabelColKey.Text = "Column key:"
        '
        'fTextBoxColKey
        '
        Me.fTextBoxColKey.Location = New System.Drawing.Point(240, 0)
        Me.fTextBoxColKey.Name = "fTextBoxColKey"
        Me.fTextBoxColKey.TabIndex = 3
        Me.fTextBoxColKey.Text = ""
        '
        'fLabelRowKey
        '
        Me.fLabelRowKey.Location = New System.Drawing.Point(0, 0)
        Me.fLabelRowKey.Name = "fLabelRowKey"
        Me.fLabelRowKey.Size = New System.Drawing.Size(56, 23)
        Me.fLabelRowKey.TabIndex = 0
        Me.fLabelRowKey.Text = "Row key:"
        '
        'fTextBoxRowKey
        '
        Me.fTextBoxRowKey.Location = New System.Drawing.Point(56, 0)
        Me.fTextBoxRowKey.Name = "fTextBoxRowKey"
        Me.fTextBoxRowKey.TabIndex = 1
        Me.fTextBoxRowKey.Text = "R35"
        '
        'FormRowColKeys
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(440, 333)
        Me.Controls.Add(Me.fGrid)
        Me.Controls.Add(Me.fPanel)
        Me.DockPadding.All = 8
        Me.MinimumSize = New System.Drawing.Size(448, 360)
        Me.Name = "FormRowColKeys"
        Me.Text = "Row & Column Keys"
        CType(Me.fGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fPanel.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Private WithEvents fPanel As System.Windows.Forms.Panel
    Private WithEvents fGrid As EvteRio.Windows.iGridLib.iGrid
    Private WithEvents fLabelRowKey As System.Windows.Forms.Label
    Private WithEvents fLabelColKey As System.Windows.Forms.Label
    Private WithEvents fTextBoxRowKey As System.Windows.Forms.TextBox
    Private WithEvents fTextBoxColKey As System.Windows.Forms.TextBox
    Private WithEvents fButtonFind As System.Windows.Forms.Button
End Class
