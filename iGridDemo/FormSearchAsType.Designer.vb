<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormSearchAsType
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
        Me.components = New System.ComponentModel.Container
        Me.fGrid = New EvteRio.Windows.iGridLib.iGrid
        Me.fRadioButtonSeek = New System.Windows.Forms.RadioButton
        Me.fRadioButtonFilter = New System.Windows.Forms.RadioButton
        Me.fLabelSearchMode = New System.Windows.Forms.Label
        Me.fCheckBoxKeyboardHint = New System.Windows.Forms.CheckBox
        Me.fCheckBoxStartFromCurRow = New System.Windows.Forms.CheckBox
        Me.fToolTip = New System.Windows.Forms.ToolTip(Me.components)
        CType(Me.fGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'fGrid
        '
        Me.fGrid.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.fGrid.Header.Height = 20
        Me.fGrid.Location = New System.Drawing.Point(12, 12)
        Me.fGrid.Name = "fGrid"
        Me.fGrid.Size = New System.Drawing.Size(375, 364)
        Me.fGrid.TabIndex = 0
        '
        'fRadioButtonSeek
        '
        Me.fRadioButtonSeek.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.fRadioButtonSeek.AutoSize = True
        Me.fRadioButtonSeek.Checked = True
        Me.fRadioButtonSeek.Location = New System.Drawing.Point(396, 28)
        Me.fRadioButtonSeek.Name = "fRadioButtonSeek"
        Me.fRadioButtonSeek.Size = New System.Drawing.Size(48, 17)
        Me.fRadioButtonSeek.TabIndex = 2
        Me.fRadioButtonSeek.TabStop = True
        Me.fRadioButtonSeek.Text = "Seek"
        Me.fToolTip.SetToolTip(Me.fRadioButtonSeek, "If checked, the current cell moves to the rows which match the search criteria.")
        Me.fRadioButtonSeek.UseVisualStyleBackColor = True
        '
        'fRadioButtonFilter
        '
        Me.fRadioButtonFilter.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.fRadioButtonFilter.AutoSize = True
        Me.fRadioButtonFilter.Location = New System.Drawing.Point(396, 51)
        Me.fRadioButtonFilter.Name = "fRadioButtonFilter"
        Me.fRadioButtonFilter.Size = New System.Drawing.Size(49, 17)
        Me.fRadioButtonFilter.TabIndex = 3
        Me.fRadioButtonFilter.Text = "Filter"
        Me.fToolTip.SetToolTip(Me.fRadioButtonFilter, "If checked, the rows which do not match the search criteria are hidden.")
        Me.fRadioButtonFilter.UseVisualStyleBackColor = True
        '
        'fLabelSearchMode
        '
        Me.fLabelSearchMode.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.fLabelSearchMode.AutoSize = True
        Me.fLabelSearchMode.Location = New System.Drawing.Point(393, 12)
        Me.fLabelSearchMode.Name = "fLabelSearchMode"
        Me.fLabelSearchMode.Size = New System.Drawing.Size(116, 13)
        Me.fLabelSearchMode.TabIndex = 1
        Me.fLabelSearchMode.Text = "Search-as-Type Mode:"
        '
        'fCheckBoxKeyboardHint
        '
        Me.fCheckBoxKeyboardHint.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.fCheckBoxKeyboardHint.AutoSize = True
        Me.fCheckBoxKeyboardHint.Checked = True
        Me.fCheckBoxKeyboardHint.CheckState = System.Windows.Forms.CheckState.Checked
        Me.fCheckBoxKeyboardHint.Location = New System.Drawing.Point(396, 96)
        Me.fCheckBoxKeyboardHint.Name = "fCheckBoxKeyboardHint"
        Me.fCheckBoxKeyboardHint.Size = New System.Drawing.Size(123, 17)
        Me.fCheckBoxKeyboardHint.TabIndex = 4
        Me.fCheckBoxKeyboardHint.Text = "Show Keyboard Hint"
        Me.fToolTip.SetToolTip(Me.fCheckBoxKeyboardHint, "Indicates whether the keyboard hint, which displays the search hot keys, should " & _
                "be displayed in the search window.")
        Me.fCheckBoxKeyboardHint.UseVisualStyleBackColor = True
        '
        'fCheckBoxStartFromCurRow
        '
        Me.fCheckBoxStartFromCurRow.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.fCheckBoxStartFromCurRow.AutoSize = True
        Me.fCheckBoxStartFromCurRow.Location = New System.Drawing.Point(396, 119)
        Me.fCheckBoxStartFromCurRow.Name = "fCheckBoxStartFromCurRow"
        Me.fCheckBoxStartFromCurRow.Size = New System.Drawing.Size(141, 17)
        Me.fCheckBoxStartFromCurRow.TabIndex = 5
        Me.fCheckBoxStartFromCurRow.Text = "Start From Current Row"
        Me.fToolTip.SetToolTip(Me.fCheckBoxStartFromCurRow, "Indicates whether searching should be started from the current row or from the be" & _
                "ginning of the grid.")
        Me.fCheckBoxStartFromCurRow.UseVisualStyleBackColor = True
        '
        'FormSearchAsType
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(537, 388)
        Me.Controls.Add(Me.fCheckBoxStartFromCurRow)
        Me.Controls.Add(Me.fCheckBoxKeyboardHint)
        Me.Controls.Add(Me.fLabelSearchMode)
        Me.Controls.Add(Me.fRadioButtonFilter)
        Me.Controls.Add(Me.fRadioButtonSeek)
        Me.Controls.Add(Me.fGrid)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Name = "FormSearchAsType"
        Me.Text = "Search-as-Type"
        CType(Me.fGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Private WithEvents fGrid As EvteRio.Windows.iGridLib.iGrid
    Private WithEvents fRadioButtonSeek As System.Windows.Forms.RadioButton
    Private WithEvents fRadioButtonFilter As System.Windows.Forms.RadioButton
    Private WithEvents fLabelSearchMode As System.Windows.Forms.Label
    Private WithEvents fCheckBoxKeyboardHint As System.Windows.Forms.CheckBox
    Private WithEvents fCheckBoxStartFromCurRow As System.Windows.Forms.CheckBox
    Private WithEvents fToolTip As System.Windows.Forms.ToolTip
End Class
