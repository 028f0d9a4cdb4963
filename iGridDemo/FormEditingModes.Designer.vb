<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormEditingModes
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
        Me.fCellStyleReadOnlyCells = New EvteRio.Windows.iGridLib.iGCellStyle(True)
        Me.fGrid = New EvteRio.Windows.iGridLib.iGrid
        Me.fGroupBoxReadOnly = New System.Windows.Forms.GroupBox
        Me.fCheckBoxReadOnlyCells = New System.Windows.Forms.CheckBox
        Me.fCheckBoxReadOnlyCol = New System.Windows.Forms.CheckBox
        Me.fCheckBoxReadOnlyGrid = New System.Windows.Forms.CheckBox
        Me.fGroupBoxStartEdit = New System.Windows.Forms.GroupBox
        Me.fRadioButtonEditNever = New System.Windows.Forms.RadioButton
        Me.fRadioButtonEditNoTyping = New System.Windows.Forms.RadioButton
        Me.fRadioButtonEditAnyKey = New System.Windows.Forms.RadioButton
        Me.fCheckBoxSingleClickEdit = New System.Windows.Forms.CheckBox
        Me.fLabelRequestEdit = New System.Windows.Forms.Label
        CType(Me.fGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fGroupBoxReadOnly.SuspendLayout()
        Me.fGroupBoxStartEdit.SuspendLayout()
        Me.SuspendLayout()
        '
        'fCellStyleReadOnlyCells
        '
        Me.fCellStyleReadOnlyCells.BackColor = System.Drawing.Color.Gainsboro
        Me.fCellStyleReadOnlyCells.ReadOnly = EvteRio.Windows.iGridLib.iGBool.[True]
        '
        'fGrid
        '
        Me.fGrid.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.fGrid.Header.Height = 19
        Me.fGrid.Location = New System.Drawing.Point(12, 12)
        Me.fGrid.Name = "fGrid"
        Me.fGrid.Size = New System.Drawing.Size(380, 346)
        Me.fGrid.TabIndex = 0
        '
        'fGroupBoxReadOnly
        '
        Me.fGroupBoxReadOnly.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.fGroupBoxReadOnly.Controls.Add(Me.fCheckBoxReadOnlyCells)
        Me.fGroupBoxReadOnly.Controls.Add(Me.fCheckBoxReadOnlyCol)
        Me.fGroupBoxReadOnly.Controls.Add(Me.fCheckBoxReadOnlyGrid)
        Me.fGroupBoxReadOnly.Location = New System.Drawing.Point(398, 12)
        Me.fGroupBoxReadOnly.Name = "fGroupBoxReadOnly"
        Me.fGroupBoxReadOnly.Size = New System.Drawing.Size(181, 91)
        Me.fGroupBoxReadOnly.TabIndex = 1
        Me.fGroupBoxReadOnly.TabStop = False
        Me.fGroupBoxReadOnly.Text = "Read-Only"
        '
        'fCheckBoxReadOnlyCells
        '
        Me.fCheckBoxReadOnlyCells.AutoSize = True
        Me.fCheckBoxReadOnlyCells.Checked = True
        Me.fCheckBoxReadOnlyCells.CheckState = System.Windows.Forms.CheckState.Checked
        Me.fCheckBoxReadOnlyCells.Location = New System.Drawing.Point(6, 65)
        Me.fCheckBoxReadOnlyCells.Name = "fCheckBoxReadOnlyCells"
        Me.fCheckBoxReadOnlyCells.Size = New System.Drawing.Size(74, 17)
        Me.fCheckBoxReadOnlyCells.TabIndex = 2
        Me.fCheckBoxReadOnlyCells.Text = "Grey cells"
        Me.fCheckBoxReadOnlyCells.UseVisualStyleBackColor = True
        '
        'fCheckBoxReadOnlyCol
        '
        Me.fCheckBoxReadOnlyCol.AutoSize = True
        Me.fCheckBoxReadOnlyCol.Location = New System.Drawing.Point(6, 42)
        Me.fCheckBoxReadOnlyCol.Name = "fCheckBoxReadOnlyCol"
        Me.fCheckBoxReadOnlyCol.Size = New System.Drawing.Size(101, 17)
        Me.fCheckBoxReadOnlyCol.TabIndex = 1
        Me.fCheckBoxReadOnlyCol.Text = "Column ""Code"""
        Me.fCheckBoxReadOnlyCol.UseVisualStyleBackColor = True
        '
        'fCheckBoxReadOnlyGrid
        '
        Me.fCheckBoxReadOnlyGrid.AutoSize = True
        Me.fCheckBoxReadOnlyGrid.Location = New System.Drawing.Point(6, 19)
        Me.fCheckBoxReadOnlyGrid.Name = "fCheckBoxReadOnlyGrid"
        Me.fCheckBoxReadOnlyGrid.Size = New System.Drawing.Size(77, 17)
        Me.fCheckBoxReadOnlyGrid.TabIndex = 0
        Me.fCheckBoxReadOnlyGrid.Text = "Whole grid"
        Me.fCheckBoxReadOnlyGrid.UseVisualStyleBackColor = True
        '
        'fGroupBoxStartEdit
        '
        Me.fGroupBoxStartEdit.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.fGroupBoxStartEdit.Controls.Add(Me.fRadioButtonEditNever)
        Me.fGroupBoxStartEdit.Controls.Add(Me.fRadioButtonEditNoTyping)
        Me.fGroupBoxStartEdit.Controls.Add(Me.fRadioButtonEditAnyKey)
        Me.fGroupBoxStartEdit.Controls.Add(Me.fCheckBoxSingleClickEdit)
        Me.fGroupBoxStartEdit.Location = New System.Drawing.Point(398, 109)
        Me.fGroupBoxStartEdit.Name = "fGroupBoxStartEdit"
        Me.fGroupBoxStartEdit.Size = New System.Drawing.Size(181, 114)
        Me.fGroupBoxStartEdit.TabIndex = 2
        Me.fGroupBoxStartEdit.TabStop = False
        Me.fGroupBoxStartEdit.Text = "Start Editing"
        '
        'fRadioButtonEditNever
        '
        Me.fRadioButtonEditNever.AutoSize = True
        Me.fRadioButtonEditNever.Location = New System.Drawing.Point(6, 88)
        Me.fRadioButtonEditNever.Name = "fRadioButtonEditNever"
        Me.fRadioButtonEditNever.Size = New System.Drawing.Size(125, 17)
        Me.fRadioButtonEditNever.TabIndex = 3
        Me.fRadioButtonEditNever.Text = "Never (RequestEdit)"
        Me.fRadioButtonEditNever.UseVisualStyleBackColor = True
        '
        'fRadioButtonEditNoTyping
        '
        Me.fRadioButtonEditNoTyping.AutoSize = True
        Me.fRadioButtonEditNoTyping.Location = New System.Drawing.Point(6, 65)
        Me.fRadioButtonEditNoTyping.Name = "fRadioButtonEditNoTyping"
        Me.fRadioButtonEditNoTyping.Size = New System.Drawing.Size(110, 17)
        Me.fRadioButtonEditNoTyping.TabIndex = 2
        Me.fRadioButtonEditNoTyping.Text = "Not by typing"
        Me.fRadioButtonEditNoTyping.UseVisualStyleBackColor = True
        '
        'fRadioButtonEditAnyKey
        '
        Me.fRadioButtonEditAnyKey.AutoSize = True
        Me.fRadioButtonEditAnyKey.Checked = True
        Me.fRadioButtonEditAnyKey.Location = New System.Drawing.Point(6, 42)
        Me.fRadioButtonEditAnyKey.Name = "fRadioButtonEditAnyKey"
        Me.fRadioButtonEditAnyKey.Size = New System.Drawing.Size(123, 17)
        Me.fRadioButtonEditAnyKey.TabIndex = 1
        Me.fRadioButtonEditAnyKey.TabStop = True
        Me.fRadioButtonEditAnyKey.Text = "By any key or mouse"
        Me.fRadioButtonEditAnyKey.UseVisualStyleBackColor = True
        '
        'fCheckBoxSingleClickEdit
        '
        Me.fCheckBoxSingleClickEdit.AutoSize = True
        Me.fCheckBoxSingleClickEdit.Location = New System.Drawing.Point(6, 19)
        Me.fCheckBoxSingleClickEdit.Name = "fCheckBoxSingleClickEdit"
        Me.fCheckBoxSingleClickEdit.Size = New System.Drawing.Size(110, 17)
        Me.fCheckBoxSingleClickEdit.TabIndex = 0
        Me.fCheckBoxSingleClickEdit.Text = "Single-click editing"
        Me.fCheckBoxSingleClickEdit.UseVisualStyleBackColor = True
        '
        'fLabelRequestEdit
        '
        Me.fLabelRequestEdit.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.fLabelRequestEdit.Location = New System.Drawing.Point(398, 232)
        Me.fLabelRequestEdit.Name = "fLabelRequestEdit"
        Me.fLabelRequestEdit.Size = New System.Drawing.Size(181, 80)
        Me.fLabelRequestEdit.TabIndex = 3
        Me.fLabelRequestEdit.Text = "Start editing a cell to see how the RequestEdit event was raised."
        '
        'FormEditingModes
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(591, 370)
        Me.Controls.Add(Me.fLabelRequestEdit)
        Me.Controls.Add(Me.fGroupBoxStartEdit)
        Me.Controls.Add(Me.fGroupBoxReadOnly)
        Me.Controls.Add(Me.fGrid)
        Me.Name = "FormEditingModes"
        Me.Text = "Editing Modes"
        CType(Me.fGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fGroupBoxReadOnly.ResumeLayout(False)
        Me.fGroupBoxReadOnly.PerformLayout()
        Me.fGroupBoxStartEdit.ResumeLayout(False)
        Me.fGroupBoxStartEdit.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Private WithEvents fCellStyleReadOnlyCells As EvteRio.Windows.iGridLib.iGCellStyle
    Private WithEvents fGrid As EvteRio.Windows.iGridLib.iGrid
    Private WithEvents fGroupBoxReadOnly As System.Windows.Forms.GroupBox
    Private WithEvents fCheckBoxReadOnlyCells As System.Windows.Forms.CheckBox
    Private WithEvents fCheckBoxReadOnlyCol As System.Windows.Forms.CheckBox
    Private WithEvents fCheckBoxReadOnlyGrid As System.Windows.Forms.CheckBox
    Private WithEvents fGroupBoxStartEdit As System.Windows.Forms.GroupBox
    Private WithEvents fRadioButtonEditNever As System.Windows.Forms.RadioButton
    Private WithEvents fRadioButtonEditNoTyping As System.Windows.Forms.RadioButton
    Private WithEvents fRadioButtonEditAnyKey As System.Windows.Forms.RadioButton
    Private WithEvents fCheckBoxSingleClickEdit As System.Windows.Forms.CheckBox
    Private WithEvents fLabelRequestEdit As System.Windows.Forms.Label
End Class
