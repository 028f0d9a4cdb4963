<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormEllipsisButtons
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
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FormEllipsisButtons))
        Me.fGrid = New EvteRio.Windows.iGridLib.iGrid()
        Me.fPanel = New System.Windows.Forms.Panel()
        Me.fCheckBox = New System.Windows.Forms.CheckBox()
        Me.fPictureBox = New System.Windows.Forms.PictureBox()
        CType(Me.fGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fPanel.SuspendLayout()
        Me.SuspendLayout()
        ' 
        ' fGrid
        ' 
        Me.fGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.fGrid.Location = New System.Drawing.Point(0, 0)
        Me.fGrid.Name = "fGrid"
        Me.fGrid.Size = New System.Drawing.Size(344, 333)
        Me.fGrid.TabIndex = 0
        ' 
        ' fPanel
        ' 
        Me.fPanel.Controls.Add(Me.fCheckBox)
        Me.fPanel.Dock = System.Windows.Forms.DockStyle.Right
        Me.fPanel.Location = New System.Drawing.Point(344, 0)
        Me.fPanel.Name = "fPanel"
        Me.fPanel.Size = New System.Drawing.Size(128, 333)
        Me.fPanel.TabIndex = 1
        ' 
        ' fCheckBox
        ' 
        Me.fCheckBox.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.fCheckBox.Location = New System.Drawing.Point(8, 0)
        Me.fCheckBox.Name = "fCheckBox"
        Me.fCheckBox.Size = New System.Drawing.Size(120, 24)
        Me.fCheckBox.TabIndex = 0
        Me.fCheckBox.Text = "Use Custom Glyph"
        ' 
        ' fPictureBox
        ' 
        Me.fPictureBox.Image = CType(resources.GetObject("fPictureBox.Image"), System.Drawing.Image)
        Me.fPictureBox.Location = New System.Drawing.Point(64, 104)
        Me.fPictureBox.Name = "fPictureBox"
        Me.fPictureBox.Size = New System.Drawing.Size(40, 32)
        Me.fPictureBox.TabIndex = 2
        Me.fPictureBox.TabStop = False
        Me.fPictureBox.Visible = False
        ' 
        ' FormEllipsisButtons
        ' 
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(472, 333)
        Me.Controls.Add(Me.fPictureBox)
        Me.Controls.Add(Me.fGrid)
        Me.Controls.Add(Me.fPanel)
        Me.Name = "FormEllipsisButtons"
        Me.Text = "Ellipsis Buttons Demo"
        CType(Me.fGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fPanel.ResumeLayout(False)
        Me.ResumeLayout(False)
    End Sub
    Private WithEvents fGrid As EvteRio.Windows.iGridLib.iGrid
    Private WithEvents fPanel As System.Windows.Forms.Panel
    Private WithEvents fCheckBox As System.Windows.Forms.CheckBox
    Private WithEvents fPictureBox As System.Windows.Forms.PictureBox
End Class
