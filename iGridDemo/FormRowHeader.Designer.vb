<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormRowHeader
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
        Me.fCheckBoxImmediateRowResizing = New System.Windows.Forms.CheckBox
        Me.fGroupBoxAppearance = New System.Windows.Forms.GroupBox
        Me.fRadioButtonFlat = New System.Windows.Forms.RadioButton
        Me.fRadioButtonDefault = New System.Windows.Forms.RadioButton
        Me.fRadioButton3D = New System.Windows.Forms.RadioButton
        Me.fGroupBoxRowResizeMode = New System.Windows.Forms.GroupBox
        Me.fRadioButtonRowHeaderAndAllCols = New System.Windows.Forms.RadioButton
        Me.fRadioButtonRowHeader = New System.Windows.Forms.RadioButton
        Me.fRadioButtonNotAllowed = New System.Windows.Forms.RadioButton
        CType(Me.fGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fGroupBoxAppearance.SuspendLayout()
        Me.fGroupBoxRowResizeMode.SuspendLayout()
        Me.SuspendLayout()
        '
        'fGrid
        '
        Me.fGrid.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.fGrid.ForeColor = System.Drawing.SystemColors.WindowText
        Me.fGrid.Header.Height = 19
        Me.fGrid.Location = New System.Drawing.Point(12, 12)
        Me.fGrid.Name = "fGrid"
        Me.fGrid.Size = New System.Drawing.Size(380, 346)
        Me.fGrid.TabIndex = 0
        Me.fGrid.TreeCol = Nothing
        Me.fGrid.TreeLines.Color = System.Drawing.SystemColors.WindowText
        '
        'fCheckBoxImmediateRowResizing
        '
        Me.fCheckBoxImmediateRowResizing.AutoSize = True
        Me.fCheckBoxImmediateRowResizing.Checked = True
        Me.fCheckBoxImmediateRowResizing.CheckState = System.Windows.Forms.CheckState.Checked
        Me.fCheckBoxImmediateRowResizing.Location = New System.Drawing.Point(6, 91)
        Me.fCheckBoxImmediateRowResizing.Name = "fCheckBoxImmediateRowResizing"
        Me.fCheckBoxImmediateRowResizing.Size = New System.Drawing.Size(134, 17)
        Me.fCheckBoxImmediateRowResizing.TabIndex = 3
        Me.fCheckBoxImmediateRowResizing.Text = "Immediate Row Resize"
        Me.fCheckBoxImmediateRowResizing.UseVisualStyleBackColor = True
        '
        'fGroupBoxAppearance
        '
        Me.fGroupBoxAppearance.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.fGroupBoxAppearance.Controls.Add(Me.fRadioButtonFlat)
        Me.fGroupBoxAppearance.Controls.Add(Me.fRadioButtonDefault)
        Me.fGroupBoxAppearance.Controls.Add(Me.fRadioButton3D)
        Me.fGroupBoxAppearance.Location = New System.Drawing.Point(398, 132)
        Me.fGroupBoxAppearance.Name = "fGroupBoxAppearance"
        Me.fGroupBoxAppearance.Size = New System.Drawing.Size(181, 91)
        Me.fGroupBoxAppearance.TabIndex = 2
        Me.fGroupBoxAppearance.TabStop = False
        Me.fGroupBoxAppearance.Text = "Appearance"
        '
        'fRadioButtonFlat
        '
        Me.fRadioButtonFlat.AutoSize = True
        Me.fRadioButtonFlat.Location = New System.Drawing.Point(6, 65)
        Me.fRadioButtonFlat.Name = "fRadioButtonFlat"
        Me.fRadioButtonFlat.Size = New System.Drawing.Size(42, 17)
        Me.fRadioButtonFlat.TabIndex = 2
        Me.fRadioButtonFlat.Text = "Flat"
        Me.fRadioButtonFlat.UseVisualStyleBackColor = True
        '
        'fRadioButtonDefault
        '
        Me.fRadioButtonDefault.AutoSize = True
        Me.fRadioButtonDefault.Checked = True
        Me.fRadioButtonDefault.Location = New System.Drawing.Point(6, 19)
        Me.fRadioButtonDefault.Name = "fRadioButtonDefault"
        Me.fRadioButtonDefault.Size = New System.Drawing.Size(59, 17)
        Me.fRadioButtonDefault.TabIndex = 0
        Me.fRadioButtonDefault.TabStop = True
        Me.fRadioButtonDefault.Text = "Default"
        Me.fRadioButtonDefault.UseVisualStyleBackColor = True
        '
        'fRadioButton3D
        '
        Me.fRadioButton3D.AutoSize = True
        Me.fRadioButton3D.Location = New System.Drawing.Point(6, 42)
        Me.fRadioButton3D.Name = "fRadioButton3D"
        Me.fRadioButton3D.Size = New System.Drawing.Size(39, 17)
        Me.fRadioButton3D.TabIndex = 1
        Me.fRadioButton3D.Text = "3D"
        Me.fRadioButton3D.UseVisualStyleBackColor = True
        '
        'fGroupBoxRowResizeMode
        '
        Me.fGroupBoxRowResizeMode.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.fGroupBoxRowResizeMode.Controls.Add(Me.fRadioButtonRowHeaderAndAllCols)
        Me.fGroupBoxRowResizeMode.Controls.Add(Me.fRadioButtonRowHeader)
        Me.fGroupBoxRowResizeMode.Controls.Add(Me.fCheckBoxImmediateRowResizing)
        Me.fGroupBoxRowResizeMode.Controls.Add(Me.fRadioButtonNotAllowed)
        Me.fGroupBoxRowResizeMode.Location = New System.Drawing.Point(398, 12)
        Me.fGroupBoxRowResizeMode.Name = "fGroupBoxRowResizeMode"
        Me.fGroupBoxRowResizeMode.Size = New System.Drawing.Size(181, 114)
        Me.fGroupBoxRowResizeMode.TabIndex = 1
        Me.fGroupBoxRowResizeMode.TabStop = False
        Me.fGroupBoxRowResizeMode.Text = "Row Resize Mode"
        '
        'fRadioButtonRowHeaderAndAllCols
        '
        Me.fRadioButtonRowHeaderAndAllCols.AutoSize = True
        Me.fRadioButtonRowHeaderAndAllCols.Location = New System.Drawing.Point(6, 65)
        Me.fRadioButtonRowHeaderAndAllCols.Name = "fRadioButtonRowHeaderAndAllCols"
        Me.fRadioButtonRowHeaderAndAllCols.Size = New System.Drawing.Size(143, 17)
        Me.fRadioButtonRowHeaderAndAllCols.TabIndex = 2
        Me.fRadioButtonRowHeaderAndAllCols.Text = "Row Header and All Cols"
        Me.fRadioButtonRowHeaderAndAllCols.UseVisualStyleBackColor = True
        '
        'fRadioButtonRowHeader
        '
        Me.fRadioButtonRowHeader.AutoSize = True
        Me.fRadioButtonRowHeader.Checked = True
        Me.fRadioButtonRowHeader.Location = New System.Drawing.Point(6, 42)
        Me.fRadioButtonRowHeader.Name = "fRadioButtonRowHeader"
        Me.fRadioButtonRowHeader.Size = New System.Drawing.Size(85, 17)
        Me.fRadioButtonRowHeader.TabIndex = 1
        Me.fRadioButtonRowHeader.TabStop = True
        Me.fRadioButtonRowHeader.Text = "Row Header"
        Me.fRadioButtonRowHeader.UseVisualStyleBackColor = True
        '
        'fRadioButtonNotAllowed
        '
        Me.fRadioButtonNotAllowed.AutoSize = True
        Me.fRadioButtonNotAllowed.Location = New System.Drawing.Point(6, 19)
        Me.fRadioButtonNotAllowed.Name = "fRadioButtonNotAllowed"
        Me.fRadioButtonNotAllowed.Size = New System.Drawing.Size(82, 17)
        Me.fRadioButtonNotAllowed.TabIndex = 0
        Me.fRadioButtonNotAllowed.Text = "Not Allowed"
        Me.fRadioButtonNotAllowed.UseVisualStyleBackColor = True
        '
        'FormRowHeader
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(591, 370)
        Me.Controls.Add(Me.fGroupBoxRowResizeMode)
        Me.Controls.Add(Me.fGroupBoxAppearance)
        Me.Controls.Add(Me.fGrid)
        Me.Name = "FormRowHeader"
        Me.Text = "Row Header"
        CType(Me.fGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fGroupBoxAppearance.ResumeLayout(False)
        Me.fGroupBoxAppearance.PerformLayout()
        Me.fGroupBoxRowResizeMode.ResumeLayout(False)
        Me.fGroupBoxRowResizeMode.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Private WithEvents fGrid As EvteRio.Windows.iGridLib.iGrid
    Private WithEvents fCheckBoxImmediateRowResizing As System.Windows.Forms.CheckBox
    Private WithEvents fGroupBoxAppearance As System.Windows.Forms.GroupBox
    Private WithEvents fRadioButtonFlat As System.Windows.Forms.RadioButton
    Private WithEvents fRadioButtonDefault As System.Windows.Forms.RadioButton
    Private WithEvents fRadioButton3D As System.Windows.Forms.RadioButton
    Private WithEvents fGroupBoxRowResizeMode As System.Windows.Forms.GroupBox
    Private WithEvents fRadioButtonRowHeaderAndAllCols As System.Windows.Forms.RadioButton
    Private WithEvents fRadioButtonRowHeader As System.Windows.Forms.RadioButton
    Private WithEvents fRadioButtonNotAllowed As System.Windows.Forms.RadioButton
End Class
