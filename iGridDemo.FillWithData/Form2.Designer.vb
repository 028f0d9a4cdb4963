<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form2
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
        Me.fGrid = New EvteRio.Windows.iGridLib.iGrid
        Me.fLabelDescription = New System.Windows.Forms.Label
        CType(Me.fGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'fGrid
        '
        Me.fGrid.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.fGrid.Header.Height = 19
        Me.fGrid.Location = New System.Drawing.Point(12, 26)
        Me.fGrid.Name = "fGrid"
        Me.fGrid.ReadOnly = True
        Me.fGrid.RowHeader.BackColor = System.Drawing.Color.Empty
        Me.fGrid.RowHeader.HGridLinesStyle = New EvteRio.Windows.iGridLib.iGPenStyle(System.Drawing.SystemColors.ControlDark, 0, System.Drawing.Drawing2D.DashStyle.Solid)
        Me.fGrid.RowHeader.VGridLinesStyle = New EvteRio.Windows.iGridLib.iGPenStyle(System.Drawing.SystemColors.ControlDark, 0, System.Drawing.Drawing2D.DashStyle.Solid)
        Me.fGrid.SearchAsType.SearchCol = Nothing
        Me.fGrid.SelCellsBackColor = System.Drawing.SystemColors.Highlight
        Me.fGrid.SelCellsBackColorNoFocus = System.Drawing.SystemColors.Control
        Me.fGrid.SelCellsForeColor = System.Drawing.SystemColors.HighlightText
        Me.fGrid.SelCellsForeColorNoFocus = System.Drawing.SystemColors.WindowText
        Me.fGrid.SelRowsBackColor = System.Drawing.Color.Empty
        Me.fGrid.SelRowsBackColorNoFocus = System.Drawing.Color.Empty
        Me.fGrid.SelRowsForeColor = System.Drawing.Color.Empty
        Me.fGrid.SelRowsForeColorNoFocus = System.Drawing.Color.Empty
        Me.fGrid.Size = New System.Drawing.Size(552, 272)
        Me.fGrid.TabIndex = 1
        '
        'fLabelDescription
        '
        Me.fLabelDescription.AutoSize = True
        Me.fLabelDescription.Location = New System.Drawing.Point(8, 8)
        Me.fLabelDescription.Name = "fLabelDescription"
        Me.fLabelDescription.Size = New System.Drawing.Size(414, 13)
        Me.fLabelDescription.TabIndex = 0
        Me.fLabelDescription.Text = "The Total Sales column is formatted using our own format after we issued FillWith" & _
            "Data."
        '
        'Form2
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(576, 310)
        Me.Controls.Add(Me.fLabelDescription)
        Me.Controls.Add(Me.fGrid)
        Me.Name = "Form2"
        Me.Text = "Sample #2: Formatting Column After FillWithData"
        CType(Me.fGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
	Friend WithEvents fLabelDescription As System.Windows.Forms.Label

End Class
