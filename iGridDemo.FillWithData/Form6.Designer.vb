<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form6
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
        Me.fLabelDescription = New System.Windows.Forms.Label()
        Me.fLabelChangeStyleProp = New System.Windows.Forms.Label()
        Me.fButtonChangeStyleProp = New System.Windows.Forms.Button()
        CType(Me.fGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'fGrid
        '
        Me.fGrid.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.fGrid.Location = New System.Drawing.Point(8, 72)
        Me.fGrid.Name = "fGrid"
        Me.fGrid.ReadOnly = True
        Me.fGrid.Size = New System.Drawing.Size(552, 280)
        Me.fGrid.TabIndex = 3
        '
        'fLabelDescription
        '
        Me.fLabelDescription.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.fLabelDescription.Location = New System.Drawing.Point(8, 8)
        Me.fLabelDescription.Name = "fLabelDescription"
        Me.fLabelDescription.Size = New System.Drawing.Size(552, 28)
        Me.fLabelDescription.TabIndex = 0
        Me.fLabelDescription.Text = "The cells with zero values in the Total sales columns are formatted using the red" & _
            " color. To change their view again, you need to use a cell-based loop."
        '
        'fLabelChangeStyleProp
        '
        Me.fLabelChangeStyleProp.AutoSize = True
        Me.fLabelChangeStyleProp.Location = New System.Drawing.Point(8, 40)
        Me.fLabelChangeStyleProp.Name = "fLabelChangeStyleProp"
        Me.fLabelChangeStyleProp.Size = New System.Drawing.Size(134, 16)
        Me.fLabelChangeStyleProp.TabIndex = 1
        Me.fLabelChangeStyleProp.Text = "To see it, click this button:"
        '
        'fButtonChangeStyleProp
        '
        Me.fButtonChangeStyleProp.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.fButtonChangeStyleProp.Location = New System.Drawing.Point(152, 40)
        Me.fButtonChangeStyleProp.Name = "fButtonChangeStyleProp"
        Me.fButtonChangeStyleProp.Size = New System.Drawing.Size(280, 24)
        Me.fButtonChangeStyleProp.TabIndex = 2
        Me.fButtonChangeStyleProp.Text = "Change the backcolor of zero values to gray"
        '
        'Form6
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(568, 366)
        Me.Controls.Add(Me.fButtonChangeStyleProp)
        Me.Controls.Add(Me.fLabelChangeStyleProp)
        Me.Controls.Add(Me.fGrid)
        Me.Controls.Add(Me.fLabelDescription)
        Me.Name = "Form6"
        Me.Text = "Sample #6: Format Individual Cells thru Their Properties"
        CType(Me.fGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents fGrid As EvteRio.Windows.iGridLib.iGrid
    Friend WithEvents fButtonChangeStyleProp As System.Windows.Forms.Button
    Friend WithEvents fLabelDescription As System.Windows.Forms.Label
    Friend WithEvents fLabelChangeStyleProp As System.Windows.Forms.Label
End Class
