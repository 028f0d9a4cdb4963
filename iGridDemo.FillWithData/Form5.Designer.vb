<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form5
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        If disposing AndAlso fFontGreatSales IsNot Nothing Then
            fFontGreatSales.Dispose()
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
        Me.fLabelDescription = New System.Windows.Forms.Label()
        Me.fGrid = New EvteRio.Windows.iGridLib.iGrid()
        CType(Me.fGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'fLabelDescription
        '
        Me.fLabelDescription.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.fLabelDescription.Location = New System.Drawing.Point(8, 8)
        Me.fLabelDescription.Name = "fLabelDescription"
        Me.fLabelDescription.Size = New System.Drawing.Size(600, 40)
        Me.fLabelDescription.TabIndex = 0
        Me.fLabelDescription.Text = "In this sample all USA debtors are highlighted with gray, and the names of the co" & _
            "mpanies with total sales greater than 50’000 are displayed in bold. These effect" & _
            "s are implemented with DynamicBackColor and DynamicForeColor events."
        '
        'fGrid
        '
        Me.fGrid.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.fGrid.Location = New System.Drawing.Point(8, 48)
        Me.fGrid.Name = "fGrid"
        Me.fGrid.ReadOnly = True
        Me.fGrid.Size = New System.Drawing.Size(600, 288)
        Me.fGrid.TabIndex = 1
        '
        'Form5
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(616, 350)
        Me.Controls.Add(Me.fGrid)
        Me.Controls.Add(Me.fLabelDescription)
        Me.Name = "Form5"
        Me.Text = "Sample #5: Dynamic Formatting"
        CType(Me.fGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents fGrid As EvteRio.Windows.iGridLib.iGrid
    Friend WithEvents fLabelDescription As System.Windows.Forms.Label
End Class
