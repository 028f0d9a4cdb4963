Imports EvteRio.Windows.iGridLib

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormCustRowColHdrs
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
		Me.fGrid = New EvteRio.Windows.iGridLib.iGrid()
		Me.fLabel = New System.Windows.Forms.Label()
		CType(Me.fGrid, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'fGrid
		'
		Me.fGrid.Dock = System.Windows.Forms.DockStyle.Fill
		Me.fGrid.Header.DrawSystem = False
		Me.fGrid.Header.Height = 16
        Me.fGrid.Header.HGridLinesStyle = New EvteRio.Windows.iGridLib.iGPenStyle(System.Drawing.SystemColors.ControlDark, 1, System.Drawing.Drawing2D.DashStyle.Solid)
        Me.fGrid.Header.HotTrackFlags = CType((EvteRio.Windows.iGridLib.iGHdrHotTrackFlags.iGHotTrackColHdrBackground Or EvteRio.Windows.iGridLib.iGHdrHotTrackFlags.iGHotTrackColHdrForeground), EvteRio.Windows.iGridLib.iGHdrHotTrackFlags)
		Me.fGrid.Header.VGridLinesStyle = New EvteRio.Windows.iGridLib.iGPenStyle(System.Drawing.SystemColors.ControlDark, 1, System.Drawing.Drawing2D.DashStyle.Solid)
		Me.fGrid.Location = New System.Drawing.Point(0, 0)
		Me.fGrid.Name = "fGrid"
		Me.fGrid.ReadOnly = True
		Me.fGrid.SelectionMode = EvteRio.Windows.iGridLib.iGSelectionMode.MultiExtended
		Me.fGrid.Size = New System.Drawing.Size(500, 377)
		Me.fGrid.TabIndex = 0
		'
		'fLabel
		'
		Me.fLabel.Dock = System.Windows.Forms.DockStyle.Bottom
		Me.fLabel.Location = New System.Drawing.Point(0, 377)
		Me.fLabel.Name = "fLabel"
		Me.fLabel.Size = New System.Drawing.Size(500, 23)
		Me.fLabel.TabIndex = 1
		Me.fLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'FormCustRowColHdrs
		'
		Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
		Me.ClientSize = New System.Drawing.Size(500, 400)
		Me.Controls.Add(Me.fGrid)
		Me.Controls.Add(Me.fLabel)
		Me.Name = "FormCustRowColHdrs"
		Me.Text = "Custom Row & Column Headers"
		CType(Me.fGrid, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)

	End Sub

	Private WithEvents fGrid As iGrid
	Private WithEvents fLabel As Label
End Class
