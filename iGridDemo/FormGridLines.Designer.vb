<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormGridLines
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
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
        Me.fPropertyGrid = New System.Windows.Forms.PropertyGrid
        CType(Me.fGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'fGrid
        '
        Me.fGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.fGrid.Location = New System.Drawing.Point(0, 0)
        Me.fGrid.Name = "fGrid"
        Me.fGrid.Size = New System.Drawing.Size(320, 333)
        Me.fGrid.TabIndex = 0
        '
        'fPropertyGrid
        '
        Me.fPropertyGrid.CommandsVisibleIfAvailable = True
        Me.fPropertyGrid.Dock = System.Windows.Forms.DockStyle.Right
        Me.fPropertyGrid.HelpVisible = False
        Me.fPropertyGrid.LargeButtons = False
        Me.fPropertyGrid.LineColor = System.Drawing.SystemColors.ScrollBar
        Me.fPropertyGrid.Location = New System.Drawing.Point(320, 0)
        Me.fPropertyGrid.Name = "fPropertyGrid"
        Me.fPropertyGrid.PropertySort = System.Windows.Forms.PropertySort.Alphabetical
        Me.fPropertyGrid.Size = New System.Drawing.Size(248, 333)
        Me.fPropertyGrid.TabIndex = 1
        Me.fPropertyGrid.Text = "propertyGrid1"
        Me.fPropertyGrid.ToolbarVisible = False
        Me.fPropertyGrid.ViewBackColor = System.Drawing.SystemColors.Window
        Me.fPropertyGrid.ViewForeColor = System.Drawing.SystemColors.WindowText
        '
        'FormGridLines
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(568, 333)
        Me.Controls.Add(Me.fGrid)
        Me.Controls.Add(Me.fPropertyGrid)
        Me.Name = "FormGridLines"
        Me.Text = "Grid Lines Demo"
        CType(Me.fGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Private WithEvents fGrid As EvteRio.Windows.iGridLib.iGrid
    Private WithEvents fPropertyGrid As System.Windows.Forms.PropertyGrid

End Class
