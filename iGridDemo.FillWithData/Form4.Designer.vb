<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form4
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
        Me.fButtonRightAlignSum = New System.Windows.Forms.Button()
        Me.fLabelRightAlign = New System.Windows.Forms.Label()
        Me.fLabelDescription = New System.Windows.Forms.Label()
        Me.fGrid = New EvteRio.Windows.iGridLib.iGrid()
        Me.fCellStyleDesign = New EvteRio.Windows.iGridLib.iGCellStyleDesign()
        Me.fLabeApplyDesignTimeStyle = New System.Windows.Forms.Label()
        Me.fButtonApplyDesignTimeStyle = New System.Windows.Forms.Button()
        CType(Me.fGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'fButtonRightAlignSum
        '
        Me.fButtonRightAlignSum.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.fButtonRightAlignSum.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.fButtonRightAlignSum.Location = New System.Drawing.Point(208, 320)
        Me.fButtonRightAlignSum.Name = "fButtonRightAlignSum"
        Me.fButtonRightAlignSum.Size = New System.Drawing.Size(152, 24)
        Me.fButtonRightAlignSum.TabIndex = 0
        Me.fButtonRightAlignSum.Text = "Right-align sum values"
        '
        'fLabelRightAlign
        '
        Me.fLabelRightAlign.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.fLabelRightAlign.Location = New System.Drawing.Point(8, 288)
        Me.fLabelRightAlign.Name = "fLabelRightAlign"
        Me.fLabelRightAlign.Size = New System.Drawing.Size(560, 28)
        Me.fLabelRightAlign.TabIndex = 4
        Me.fLabelRightAlign.Text = "You can change the properties of the cell style object and all cells formatted wi" & _
            "th this style change their view immediately. To see the effect, press the button" & _
            " below:"
        '
        'fLabelDescription
        '
        Me.fLabelDescription.AutoSize = True
        Me.fLabelDescription.Location = New System.Drawing.Point(8, 8)
        Me.fLabelDescription.Name = "fLabelDescription"
        Me.fLabelDescription.Size = New System.Drawing.Size(485, 16)
        Me.fLabelDescription.TabIndex = 2
        Me.fLabelDescription.Text = "iGrid cell style object is used to format the Total Sales and Debt columns using " & _
            "the same format."
        '
        'fGrid
        '
        Me.fGrid.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.fGrid.Location = New System.Drawing.Point(8, 32)
        Me.fGrid.Name = "fGrid"
        Me.fGrid.ReadOnly = True
        Me.fGrid.Size = New System.Drawing.Size(560, 240)
        Me.fGrid.TabIndex = 3
        '
        'fCellStyleDesign
        '
        Me.fCellStyleDesign.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.fCellStyleDesign.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.fCellStyleDesign.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.fCellStyleDesign.TextAlign = EvteRio.Windows.iGridLib.iGContentAlignment.TopRight
        Me.fCellStyleDesign.ValueType = GetType(Decimal)
        '
        'fLabeApplyDesignTimeStyle
        '
        Me.fLabeApplyDesignTimeStyle.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.fLabeApplyDesignTimeStyle.Location = New System.Drawing.Point(8, 360)
        Me.fLabeApplyDesignTimeStyle.Name = "fLabeApplyDesignTimeStyle"
        Me.fLabeApplyDesignTimeStyle.Size = New System.Drawing.Size(560, 40)
        Me.fLabeApplyDesignTimeStyle.TabIndex = 5
        Me.fLabeApplyDesignTimeStyle.Text = "Cell styles can be created at design-time and applied at design-time and run-time" & _
            ". Open in design-time this form to see iGrid cell style object in the Designer an" & _
            "d press the following button to see how you can apply it to the Total Sales colu" & _
            "mn at run-time:"
        '
        'fButtonApplyDesignTimeStyle
        '
        Me.fButtonApplyDesignTimeStyle.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.fButtonApplyDesignTimeStyle.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.fButtonApplyDesignTimeStyle.Location = New System.Drawing.Point(208, 400)
        Me.fButtonApplyDesignTimeStyle.Name = "fButtonApplyDesignTimeStyle"
        Me.fButtonApplyDesignTimeStyle.Size = New System.Drawing.Size(152, 24)
        Me.fButtonApplyDesignTimeStyle.TabIndex = 1
        Me.fButtonApplyDesignTimeStyle.Text = "Apply design-time cell style"
        '
        'Form4
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(576, 438)
        Me.Controls.Add(Me.fButtonApplyDesignTimeStyle)
        Me.Controls.Add(Me.fLabeApplyDesignTimeStyle)
        Me.Controls.Add(Me.fButtonRightAlignSum)
        Me.Controls.Add(Me.fLabelRightAlign)
        Me.Controls.Add(Me.fLabelDescription)
        Me.Controls.Add(Me.fGrid)
        Me.Name = "Form4"
        Me.Text = "Sample #4: More Cell Styles in Use"
        CType(Me.fGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents fGrid As EvteRio.Windows.iGridLib.iGrid
    Friend WithEvents fButtonRightAlignSum As System.Windows.Forms.Button
    Friend WithEvents fCellStyleDesign As EvteRio.Windows.iGridLib.iGCellStyleDesign
    Friend WithEvents fButtonApplyDesignTimeStyle As System.Windows.Forms.Button
    Friend WithEvents fLabelRightAlign As System.Windows.Forms.Label
    Friend WithEvents fLabeApplyDesignTimeStyle As System.Windows.Forms.Label
    Friend WithEvents fLabelDescription As System.Windows.Forms.Label
End Class
