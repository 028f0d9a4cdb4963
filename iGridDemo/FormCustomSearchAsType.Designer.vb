<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormCustomSearchAsType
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

        Me.components = New System.ComponentModel.Container
        Me.fTextBoxSearch = New System.Windows.Forms.TextBox
        Me.fPanelSearch = New System.Windows.Forms.Panel
        Me.fLabelSearch = New System.Windows.Forms.Label
        Me.fButtonApply = New System.Windows.Forms.Button
        Me.fTextBoxRowCount = New System.Windows.Forms.TextBox
        Me.fPanelRowCount = New System.Windows.Forms.Panel
        Me.fGroupBoxRowCount = New System.Windows.Forms.GroupBox
        Me.fRadioButtonCustom = New System.Windows.Forms.RadioButton
        Me.fRadioButtonBuiltIn = New System.Windows.Forms.RadioButton
        Me.fGrid = New EvteRio.Windows.iGridLib.iGrid
        Me.fToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.fPanelSearch.SuspendLayout()
        Me.fPanelRowCount.SuspendLayout()
        Me.fGroupBoxRowCount.SuspendLayout()
        CType(Me.fGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'fTextBoxSearch
        '
        Me.fTextBoxSearch.Location = New System.Drawing.Point(92, 6)
        Me.fTextBoxSearch.Name = "fTextBoxSearch"
        Me.fTextBoxSearch.Size = New System.Drawing.Size(224, 20)
        Me.fTextBoxSearch.TabIndex = 1
        Me.fToolTip.SetToolTip(Me.fTextBoxSearch, "Enter here the text which the row you want to find contains.")
        '
        'fPanelSearch
        '
        Me.fPanelSearch.Controls.Add(Me.fLabelSearch)
        Me.fPanelSearch.Controls.Add(Me.fTextBoxSearch)
        Me.fPanelSearch.Dock = System.Windows.Forms.DockStyle.Top
        Me.fPanelSearch.Location = New System.Drawing.Point(0, 0)
        Me.fPanelSearch.Name = "fPanelSearch"
        Me.fPanelSearch.Size = New System.Drawing.Size(512, 32)
        Me.fPanelSearch.TabIndex = 0
        '
        'fLabelSearch
        '
        Me.fLabelSearch.AutoSize = True
        Me.fLabelSearch.Location = New System.Drawing.Point(9, 9)
        Me.fLabelSearch.Name = "fLabelSearch"
        Me.fLabelSearch.Size = New System.Drawing.Size(77, 13)
        Me.fLabelSearch.TabIndex = 0
        Me.fLabelSearch.Text = "Find Substring:"
        Me.fLabelSearch.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'fButtonApply
        '
        Me.fButtonApply.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.fButtonApply.Location = New System.Drawing.Point(90, 13)
        Me.fButtonApply.Name = "fButtonApply"
        Me.fButtonApply.Size = New System.Drawing.Size(75, 23)
        Me.fButtonApply.TabIndex = 3
        Me.fButtonApply.Text = "Apply"
        Me.fToolTip.SetToolTip(Me.fButtonApply, "Enter the desired row count to the text box at the left and click this button to " & _
                "apply the entered value to the grid.")
        '
        'fTextBoxRowCount
        '
        Me.fTextBoxRowCount.Location = New System.Drawing.Point(9, 15)
        Me.fTextBoxRowCount.Name = "fTextBoxRowCount"
        Me.fTextBoxRowCount.Size = New System.Drawing.Size(75, 20)
        Me.fTextBoxRowCount.TabIndex = 2
        Me.fToolTip.SetToolTip(Me.fTextBoxRowCount, "Enter the desired row count and press the Apply button.")
        '
        'fPanelRowCount
        '
        Me.fPanelRowCount.Controls.Add(Me.fGroupBoxRowCount)
        Me.fPanelRowCount.Controls.Add(Me.fRadioButtonCustom)
        Me.fPanelRowCount.Controls.Add(Me.fRadioButtonBuiltIn)
        Me.fPanelRowCount.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.fPanelRowCount.Location = New System.Drawing.Point(0, 351)
        Me.fPanelRowCount.Name = "fPanelRowCount"
        Me.fPanelRowCount.Size = New System.Drawing.Size(512, 54)
        Me.fPanelRowCount.TabIndex = 1
        '
        'fGroupBoxRowCount
        '
        Me.fGroupBoxRowCount.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.fGroupBoxRowCount.Controls.Add(Me.fTextBoxRowCount)
        Me.fGroupBoxRowCount.Controls.Add(Me.fButtonApply)
        Me.fGroupBoxRowCount.Location = New System.Drawing.Point(327, 6)
        Me.fGroupBoxRowCount.Name = "fGroupBoxRowCount"
        Me.fGroupBoxRowCount.Size = New System.Drawing.Size(173, 41)
        Me.fGroupBoxRowCount.TabIndex = 6
        Me.fGroupBoxRowCount.TabStop = False
        Me.fGroupBoxRowCount.Text = "Row Count:"
        '
        'fRadioButtonCustom
        '
        Me.fRadioButtonCustom.AutoSize = True
        Me.fRadioButtonCustom.Location = New System.Drawing.Point(12, 29)
        Me.fRadioButtonCustom.Name = "fRadioButtonCustom"
        Me.fRadioButtonCustom.Size = New System.Drawing.Size(252, 17)
        Me.fRadioButtonCustom.TabIndex = 5
        Me.fRadioButtonCustom.Text = "Use Custom Approach and Manually Filter Rows"
        Me.fRadioButtonCustom.UseVisualStyleBackColor = True
        '
        'fRadioButtonBuiltIn
        '
        Me.fRadioButtonBuiltIn.AutoSize = True
        Me.fRadioButtonBuiltIn.Checked = True
        Me.fRadioButtonBuiltIn.Location = New System.Drawing.Point(12, 6)
        Me.fRadioButtonBuiltIn.Name = "fRadioButtonBuiltIn"
        Me.fRadioButtonBuiltIn.Size = New System.Drawing.Size(218, 17)
        Me.fRadioButtonBuiltIn.TabIndex = 4
        Me.fRadioButtonBuiltIn.TabStop = True
        Me.fRadioButtonBuiltIn.Text = "Use Built-in Search-as-Type Functionality"
        Me.fRadioButtonBuiltIn.UseVisualStyleBackColor = True
        '
        'fGrid
        '
        Me.fGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.fGrid.Header.Height = 19
        Me.fGrid.Location = New System.Drawing.Point(0, 32)
        Me.fGrid.Name = "fGrid"
        Me.fGrid.ReadOnly = True
        Me.fGrid.RowHeader.BackColor = System.Drawing.Color.Empty
        Me.fGrid.RowHeader.HGridLinesStyle = New EvteRio.Windows.iGridLib.iGPenStyle(System.Drawing.SystemColors.ControlDark, 0, System.Drawing.Drawing2D.DashStyle.Solid)
        Me.fGrid.RowHeader.VGridLinesStyle = New EvteRio.Windows.iGridLib.iGPenStyle(System.Drawing.SystemColors.ControlDark, 0, System.Drawing.Drawing2D.DashStyle.Solid)
        Me.fGrid.RowMode = True
        Me.fGrid.SearchAsType.SearchCol = Nothing
        Me.fGrid.SelCellsBackColor = System.Drawing.SystemColors.Highlight
        Me.fGrid.SelCellsBackColorNoFocus = System.Drawing.SystemColors.Control
        Me.fGrid.SelCellsForeColor = System.Drawing.SystemColors.HighlightText
        Me.fGrid.SelCellsForeColorNoFocus = System.Drawing.SystemColors.WindowText
        Me.fGrid.SelRowsBackColor = System.Drawing.Color.Empty
        Me.fGrid.SelRowsBackColorNoFocus = System.Drawing.Color.Empty
        Me.fGrid.SelRowsForeColor = System.Drawing.Color.Empty
        Me.fGrid.SelRowsForeColorNoFocus = System.Drawing.Color.Empty
        Me.fGrid.Size = New System.Drawing.Size(512, 319)
        Me.fGrid.TabIndex = 2
        '
        'FormCustomSearchAsType
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(512, 405)
        Me.Controls.Add(Me.fGrid)
        Me.Controls.Add(Me.fPanelRowCount)
        Me.Controls.Add(Me.fPanelSearch)
        Me.Name = "FormCustomSearchAsType"
        Me.Text = "Custom Search-as-Type"
        Me.fPanelSearch.ResumeLayout(False)
        Me.fPanelSearch.PerformLayout()
        Me.fPanelRowCount.ResumeLayout(False)
        Me.fPanelRowCount.PerformLayout()
        Me.fGroupBoxRowCount.ResumeLayout(False)
        Me.fGroupBoxRowCount.PerformLayout()
        CType(Me.fGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Private WithEvents fPanelSearch As System.Windows.Forms.Panel
    Private WithEvents fTextBoxSearch As System.Windows.Forms.TextBox
    Private WithEvents fButtonApply As System.Windows.Forms.Button
    Private WithEvents fTextBoxRowCount As System.Windows.Forms.TextBox
    Private WithEvents fLabelSearch As System.Windows.Forms.Label
    Private WithEvents fPanelRowCount As System.Windows.Forms.Panel
    Private WithEvents fGrid As EvteRio.Windows.iGridLib.iGrid
    Private WithEvents fToolTip As System.Windows.Forms.ToolTip
    Private WithEvents fRadioButtonCustom As System.Windows.Forms.RadioButton
    Private WithEvents fGroupBoxRowCount As System.Windows.Forms.GroupBox
    Private WithEvents fRadioButtonBuiltIn As System.Windows.Forms.RadioButton
End Class
