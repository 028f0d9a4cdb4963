<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form3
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

	Friend WithEvents fGrid As EvteRio.Windows.iGridLib.iGrid
	<System.Diagnostics.DebuggerStepThrough()> _
     Private Sub InitializeComponent()
        Me.fLabelDescription = New System.Windows.Forms.Label
        Me.fGrid = New EvteRio.Windows.iGridLib.iGrid
        CType(Me.fGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'fLabelDescription
        '
        Me.fLabelDescription.AutoSize = True
        Me.fLabelDescription.Location = New System.Drawing.Point(8, 7)
        Me.fLabelDescription.Name = "fLabelDescription"
        Me.fLabelDescription.Size = New System.Drawing.Size(485, 16)
        Me.fLabelDescription.TabIndex = 0
        Me.fLabelDescription.Text = "iGrid cell style object is used to format the Total Sales and Debt columns using" & _
            " the same format."
        '
        'fGrid
        '
        Me.fGrid.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.fGrid.Location = New System.Drawing.Point(8, 32)
        Me.fGrid.Name = "fGrid"
        Me.fGrid.ReadOnly = True
        Me.fGrid.Size = New System.Drawing.Size(560, 280)
        Me.fGrid.TabIndex = 1
        '
        'Form3
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(576, 326)
        Me.Controls.Add(Me.fLabelDescription)
        Me.Controls.Add(Me.fGrid)
        Me.Name = "Form3"
        Me.Text = "Sample #3: FillWithData & CellStyles"
        CType(Me.fGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
	Friend WithEvents fLabelDescription As System.Windows.Forms.Label

End Class
