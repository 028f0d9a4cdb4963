<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormStaySorted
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
        Me.fPanelStaySorted = New System.Windows.Forms.Panel
        Me.fCheckBoxStaySorted = New System.Windows.Forms.CheckBox
        CType(Me.fGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fPanelStaySorted.SuspendLayout()
        Me.SuspendLayout()
        '
        'fGrid
        '
        Me.fGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.fGrid.Location = New System.Drawing.Point(0, 32)
        Me.fGrid.Name = "fGrid"
        Me.fGrid.Size = New System.Drawing.Size(424, 326)
        Me.fGrid.TabIndex = 1
        '
        'fPanelStaySorted
        '
        Me.fPanelStaySorted.Controls.Add(Me.fCheckBoxStaySorted)
        Me.fPanelStaySorted.Dock = System.Windows.Forms.DockStyle.Top
        Me.fPanelStaySorted.Location = New System.Drawing.Point(0, 0)
        Me.fPanelStaySorted.Name = "fPanelStaySorted"
        Me.fPanelStaySorted.Size = New System.Drawing.Size(424, 32)
        Me.fPanelStaySorted.TabIndex = 0
        '
        'fCheckBoxStaySorted
        '
        Me.fCheckBoxStaySorted.Checked = True
        Me.fCheckBoxStaySorted.CheckState = System.Windows.Forms.CheckState.Checked
        Me.fCheckBoxStaySorted.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.fCheckBoxStaySorted.Location = New System.Drawing.Point(8, 8)
        Me.fCheckBoxStaySorted.Name = "fCheckBoxStaySorted"
        Me.fCheckBoxStaySorted.Size = New System.Drawing.Size(128, 16)
        Me.fCheckBoxStaySorted.TabIndex = 0
        Me.fCheckBoxStaySorted.Text = "Keep This Grid Sorted"
        '
        'FormStaySorted
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(424, 358)
        Me.Controls.Add(Me.fGrid)
        Me.Controls.Add(Me.fPanelStaySorted)
        Me.Name = "FormStaySorted"
        Me.Text = "Stay Sorted Sample"
        CType(Me.fGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fPanelStaySorted.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Private WithEvents fGrid As EvteRio.Windows.iGridLib.iGrid
    Private WithEvents fPanelStaySorted As System.Windows.Forms.Panel
    Private WithEvents fCheckBoxStaySorted As System.Windows.Forms.CheckBox
End Class
