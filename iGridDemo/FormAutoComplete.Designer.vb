<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormAutoComplete
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Required designer variable.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Clean up any resources being used.
    ''' </summary>
    ''' <param name="disposing">true if managed resources should be disposed; otherwise, false.</param>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    ''' <summary>
    ''' Required method for Designer support - do not modify
    ''' the contents of this method with the code editor.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.fGrid = New EvteRio.Windows.iGridLib.iGrid()
        Me.fGridDefaultCellStyle = New EvteRio.Windows.iGridLib.iGCellStyle(True)
        Me.fGridDefaultColHdrStyle = New EvteRio.Windows.iGridLib.iGColHdrStyle(True)
        Me.fGridRowTextColCellStyle = New EvteRio.Windows.iGridLib.iGCellStyle(True)
        Me.fGroupBoxAutoCompleteMode = New System.Windows.Forms.GroupBox()
        Me.fRadioButtonAutoCompleteFilter = New System.Windows.Forms.RadioButton()
        Me.fRadioButtonAutoCompleteSeek = New System.Windows.Forms.RadioButton()
        Me.fLabelAutoCompleteMode1 = New System.Windows.Forms.Label()
        Me.fLabelAutoCompleteMode2 = New System.Windows.Forms.Label()
        Me.fGroupBoxDropDownMode = New System.Windows.Forms.GroupBox()
        Me.fRadioButtonDropDownFilter = New System.Windows.Forms.RadioButton()
        Me.fRadioButtonDropDownSeek = New System.Windows.Forms.RadioButton()
        Me.fLabelDropDownMode2 = New System.Windows.Forms.Label()
        Me.fLabelDropDownMode1 = New System.Windows.Forms.Label()
        Me.fGroupBoxMatchRule = New System.Windows.Forms.GroupBox()
        Me.fLabelMatchRule1 = New System.Windows.Forms.Label()
        Me.fLabelMatchRule2 = New System.Windows.Forms.Label()
        Me.fRadioButtonContains = New System.Windows.Forms.RadioButton()
        Me.fRadioButtonStartsWith = New System.Windows.Forms.RadioButton()
        CType(Me.fGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fGroupBoxAutoCompleteMode.SuspendLayout()
        Me.fGroupBoxDropDownMode.SuspendLayout()
        Me.fGroupBoxMatchRule.SuspendLayout()
        Me.SuspendLayout()
        '
        'fGrid
        '
        Me.fGrid.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.fGrid.DefaultCol.CellStyle = Me.fGridDefaultCellStyle
        Me.fGrid.DefaultCol.ColHdrStyle = Me.fGridDefaultColHdrStyle
        Me.fGrid.Header.Height = 20
        Me.fGrid.Location = New System.Drawing.Point(12, 12)
        Me.fGrid.Name = "fGrid"
        Me.fGrid.RowHeader.BackColor = System.Drawing.Color.Empty
        Me.fGrid.RowHeader.HGridLinesStyle = New EvteRio.Windows.iGridLib.iGPenStyle(System.Drawing.SystemColors.ControlDark, 0, System.Drawing.Drawing2D.DashStyle.Solid)
        Me.fGrid.RowHeader.VGridLinesStyle = New EvteRio.Windows.iGridLib.iGPenStyle(System.Drawing.SystemColors.ControlDark, 0, System.Drawing.Drawing2D.DashStyle.Solid)
        Me.fGrid.RowTextCol.CellStyle = Me.fGridRowTextColCellStyle
        Me.fGrid.SearchAsType.SearchCol = Nothing
        Me.fGrid.SelCellsBackColor = System.Drawing.SystemColors.Highlight
        Me.fGrid.SelCellsBackColorNoFocus = System.Drawing.SystemColors.Control
        Me.fGrid.SelCellsForeColor = System.Drawing.SystemColors.HighlightText
        Me.fGrid.SelCellsForeColorNoFocus = System.Drawing.SystemColors.WindowText
        Me.fGrid.SelRowsBackColor = System.Drawing.Color.Empty
        Me.fGrid.SelRowsBackColorNoFocus = System.Drawing.Color.Empty
        Me.fGrid.SelRowsForeColor = System.Drawing.Color.Empty
        Me.fGrid.SelRowsForeColorNoFocus = System.Drawing.Color.Empty
        Me.fGrid.Size = New System.Drawing.Size(529, 410)
        Me.fGrid.TabIndex = 0
        '
        'fGridDefaultCellStyle
        '
        Me.fGridDefaultCellStyle.DropDownControl = Nothing
        Me.fGridDefaultCellStyle.EmptyStringAs = EvteRio.Windows.iGridLib.iGEmptyStringAs.Null
        Me.fGridDefaultCellStyle.Flags = CType((EvteRio.Windows.iGridLib.iGCellFlags.DisplayText Or EvteRio.Windows.iGridLib.iGCellFlags.DisplayImage), EvteRio.Windows.iGridLib.iGCellFlags)
        Me.fGridDefaultCellStyle.ImageList = Nothing
        Me.fGridDefaultCellStyle.SingleClickEdit = EvteRio.Windows.iGridLib.iGBool.[True]
        Me.fGridDefaultCellStyle.ValueType = Nothing
        '
        'fGridDefaultColHdrStyle
        '
        Me.fGridDefaultColHdrStyle.Flags = CType((EvteRio.Windows.iGridLib.iGColHdrFlags.DisplayText Or EvteRio.Windows.iGridLib.iGColHdrFlags.DisplayImage), EvteRio.Windows.iGridLib.iGColHdrFlags)
        Me.fGridDefaultColHdrStyle.ImageList = Nothing
        '
        'fGridRowTextColCellStyle
        '
        Me.fGridRowTextColCellStyle.DropDownControl = Nothing
        Me.fGridRowTextColCellStyle.EmptyStringAs = EvteRio.Windows.iGridLib.iGEmptyStringAs.Null
        Me.fGridRowTextColCellStyle.Flags = CType((EvteRio.Windows.iGridLib.iGCellFlags.DisplayText Or EvteRio.Windows.iGridLib.iGCellFlags.DisplayImage), EvteRio.Windows.iGridLib.iGCellFlags)
        Me.fGridRowTextColCellStyle.ImageList = Nothing
        Me.fGridRowTextColCellStyle.SingleClickEdit = EvteRio.Windows.iGridLib.iGBool.[True]
        Me.fGridRowTextColCellStyle.ValueType = Nothing
        '
        'fGroupBoxAutoCompleteMode
        '
        Me.fGroupBoxAutoCompleteMode.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.fGroupBoxAutoCompleteMode.Controls.Add(Me.fRadioButtonAutoCompleteFilter)
        Me.fGroupBoxAutoCompleteMode.Controls.Add(Me.fRadioButtonAutoCompleteSeek)
        Me.fGroupBoxAutoCompleteMode.Controls.Add(Me.fLabelAutoCompleteMode1)
        Me.fGroupBoxAutoCompleteMode.Controls.Add(Me.fLabelAutoCompleteMode2)
        Me.fGroupBoxAutoCompleteMode.Location = New System.Drawing.Point(547, 12)
        Me.fGroupBoxAutoCompleteMode.Name = "fGroupBoxAutoCompleteMode"
        Me.fGroupBoxAutoCompleteMode.Size = New System.Drawing.Size(235, 131)
        Me.fGroupBoxAutoCompleteMode.TabIndex = 1
        Me.fGroupBoxAutoCompleteMode.TabStop = False
        Me.fGroupBoxAutoCompleteMode.Text = "Auto-Complete Mode"
        '
        'fRadioButtonAutoCompleteFilter
        '
        Me.fRadioButtonAutoCompleteFilter.AutoSize = True
        Me.fRadioButtonAutoCompleteFilter.Location = New System.Drawing.Point(60, 20)
        Me.fRadioButtonAutoCompleteFilter.Name = "fRadioButtonAutoCompleteFilter"
        Me.fRadioButtonAutoCompleteFilter.Size = New System.Drawing.Size(49, 17)
        Me.fRadioButtonAutoCompleteFilter.TabIndex = 1
        Me.fRadioButtonAutoCompleteFilter.TabStop = True
        Me.fRadioButtonAutoCompleteFilter.Text = "Filter"
        Me.fRadioButtonAutoCompleteFilter.UseVisualStyleBackColor = True
        '
        'fRadioButtonAutoCompleteSeek
        '
        Me.fRadioButtonAutoCompleteSeek.AutoSize = True
        Me.fRadioButtonAutoCompleteSeek.Location = New System.Drawing.Point(6, 20)
        Me.fRadioButtonAutoCompleteSeek.Name = "fRadioButtonAutoCompleteSeek"
        Me.fRadioButtonAutoCompleteSeek.Size = New System.Drawing.Size(48, 17)
        Me.fRadioButtonAutoCompleteSeek.TabIndex = 0
        Me.fRadioButtonAutoCompleteSeek.TabStop = True
        Me.fRadioButtonAutoCompleteSeek.Text = "Seek"
        Me.fRadioButtonAutoCompleteSeek.UseVisualStyleBackColor = True
        '
        'fLabelAutoCompleteMode1
        '
        Me.fLabelAutoCompleteMode1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.fLabelAutoCompleteMode1.Location = New System.Drawing.Point(6, 40)
        Me.fLabelAutoCompleteMode1.Name = "fLabelAutoCompleteMode1"
        Me.fLabelAutoCompleteMode1.Size = New System.Drawing.Size(223, 45)
        Me.fLabelAutoCompleteMode1.TabIndex = 2
        Me.fLabelAutoCompleteMode1.Text = "Here you can specify whether to filter or seek (navigate) items in the list of po" & _
            "ssible values when editing a cell as text."
        '
        'fLabelAutoCompleteMode2
        '
        Me.fLabelAutoCompleteMode2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.fLabelAutoCompleteMode2.Location = New System.Drawing.Point(6, 85)
        Me.fLabelAutoCompleteMode2.Name = "fLabelAutoCompleteMode2"
        Me.fLabelAutoCompleteMode2.Size = New System.Drawing.Size(223, 44)
        Me.fLabelAutoCompleteMode2.TabIndex = 3
        Me.fLabelAutoCompleteMode2.Text = "Affects the Text, Combo and Different Lists columns (the last two columns only wh" & _
            "en you are editing them as text)."
        '
        'fGroupBoxDropDownMode
        '
        Me.fGroupBoxDropDownMode.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.fGroupBoxDropDownMode.Controls.Add(Me.fRadioButtonDropDownFilter)
        Me.fGroupBoxDropDownMode.Controls.Add(Me.fRadioButtonDropDownSeek)
        Me.fGroupBoxDropDownMode.Controls.Add(Me.fLabelDropDownMode2)
        Me.fGroupBoxDropDownMode.Controls.Add(Me.fLabelDropDownMode1)
        Me.fGroupBoxDropDownMode.Location = New System.Drawing.Point(547, 149)
        Me.fGroupBoxDropDownMode.Name = "fGroupBoxDropDownMode"
        Me.fGroupBoxDropDownMode.Size = New System.Drawing.Size(235, 119)
        Me.fGroupBoxDropDownMode.TabIndex = 2
        Me.fGroupBoxDropDownMode.TabStop = False
        Me.fGroupBoxDropDownMode.Text = "Drop-Down Mode"
        '
        'fRadioButtonDropDownFilter
        '
        Me.fRadioButtonDropDownFilter.AutoSize = True
        Me.fRadioButtonDropDownFilter.Location = New System.Drawing.Point(60, 20)
        Me.fRadioButtonDropDownFilter.Name = "fRadioButtonDropDownFilter"
        Me.fRadioButtonDropDownFilter.Size = New System.Drawing.Size(49, 17)
        Me.fRadioButtonDropDownFilter.TabIndex = 1
        Me.fRadioButtonDropDownFilter.TabStop = True
        Me.fRadioButtonDropDownFilter.Text = "Filter"
        Me.fRadioButtonDropDownFilter.UseVisualStyleBackColor = True
        '
        'fRadioButtonDropDownSeek
        '
        Me.fRadioButtonDropDownSeek.AutoSize = True
        Me.fRadioButtonDropDownSeek.Location = New System.Drawing.Point(6, 20)
        Me.fRadioButtonDropDownSeek.Name = "fRadioButtonDropDownSeek"
        Me.fRadioButtonDropDownSeek.Size = New System.Drawing.Size(48, 17)
        Me.fRadioButtonDropDownSeek.TabIndex = 0
        Me.fRadioButtonDropDownSeek.TabStop = True
        Me.fRadioButtonDropDownSeek.Text = "Seek"
        Me.fRadioButtonDropDownSeek.UseVisualStyleBackColor = True
        '
        'fLabelDropDownMode2
        '
        Me.fLabelDropDownMode2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.fLabelDropDownMode2.Location = New System.Drawing.Point(6, 72)
        Me.fLabelDropDownMode2.Name = "fLabelDropDownMode2"
        Me.fLabelDropDownMode2.Size = New System.Drawing.Size(223, 45)
        Me.fLabelDropDownMode2.TabIndex = 3
        Me.fLabelDropDownMode2.Text = "Affects only the Drop-Down and Combo columns and only when the drop-down list is " & _
            "opened."
        '
        'fLabelDropDownMode1
        '
        Me.fLabelDropDownMode1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.fLabelDropDownMode1.Location = New System.Drawing.Point(6, 40)
        Me.fLabelDropDownMode1.Name = "fLabelDropDownMode1"
        Me.fLabelDropDownMode1.Size = New System.Drawing.Size(223, 32)
        Me.fLabelDropDownMode1.TabIndex = 2
        Me.fLabelDropDownMode1.Text = "Specifies whether to filter or seek items in a drop-down list when typing characte" & _
            "rs."
        '
        'fGroupBoxMatchRule
        '
        Me.fGroupBoxMatchRule.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.fGroupBoxMatchRule.Controls.Add(Me.fLabelMatchRule1)
        Me.fGroupBoxMatchRule.Controls.Add(Me.fLabelMatchRule2)
        Me.fGroupBoxMatchRule.Controls.Add(Me.fRadioButtonContains)
        Me.fGroupBoxMatchRule.Controls.Add(Me.fRadioButtonStartsWith)
        Me.fGroupBoxMatchRule.Location = New System.Drawing.Point(547, 274)
        Me.fGroupBoxMatchRule.Name = "fGroupBoxMatchRule"
        Me.fGroupBoxMatchRule.Size = New System.Drawing.Size(235, 92)
        Me.fGroupBoxMatchRule.TabIndex = 3
        Me.fGroupBoxMatchRule.TabStop = False
        Me.fGroupBoxMatchRule.Text = "Match Rule"
        '
        'fLabelMatchRule1
        '
        Me.fLabelMatchRule1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.fLabelMatchRule1.Location = New System.Drawing.Point(6, 40)
        Me.fLabelMatchRule1.Name = "fLabelMatchRule1"
        Me.fLabelMatchRule1.Size = New System.Drawing.Size(223, 31)
        Me.fLabelMatchRule1.TabIndex = 2
        Me.fLabelMatchRule1.Text = "Specifies the rule used to find the matched items in a drop-down or auto-complete" & _
            " list."
        '
        'fLabelMatchRule2
        '
        Me.fLabelMatchRule2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.fLabelMatchRule2.Location = New System.Drawing.Point(6, 71)
        Me.fLabelMatchRule2.Name = "fLabelMatchRule2"
        Me.fLabelMatchRule2.Size = New System.Drawing.Size(223, 16)
        Me.fLabelMatchRule2.TabIndex = 3
        Me.fLabelMatchRule2.Text = "Affects all columns and all modes."
        '
        'fRadioButtonContains
        '
        Me.fRadioButtonContains.AutoSize = True
        Me.fRadioButtonContains.Location = New System.Drawing.Point(91, 20)
        Me.fRadioButtonContains.Name = "fRadioButtonContains"
        Me.fRadioButtonContains.Size = New System.Drawing.Size(67, 17)
        Me.fRadioButtonContains.TabIndex = 1
        Me.fRadioButtonContains.TabStop = True
        Me.fRadioButtonContains.Text = "Contains"
        Me.fRadioButtonContains.UseVisualStyleBackColor = True
        '
        'fRadioButtonStartsWith
        '
        Me.fRadioButtonStartsWith.AutoSize = True
        Me.fRadioButtonStartsWith.Location = New System.Drawing.Point(6, 20)
        Me.fRadioButtonStartsWith.Name = "fRadioButtonStartsWith"
        Me.fRadioButtonStartsWith.Size = New System.Drawing.Size(79, 17)
        Me.fRadioButtonStartsWith.TabIndex = 0
        Me.fRadioButtonStartsWith.TabStop = True
        Me.fRadioButtonStartsWith.Text = "Starts With"
        Me.fRadioButtonStartsWith.UseVisualStyleBackColor = True
        '
        'FormAutoComplete
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(794, 434)
        Me.Controls.Add(Me.fGroupBoxMatchRule)
        Me.Controls.Add(Me.fGroupBoxDropDownMode)
        Me.Controls.Add(Me.fGroupBoxAutoCompleteMode)
        Me.Controls.Add(Me.fGrid)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Name = "FormAutoComplete"
        Me.Text = "Auto-Complete"
        CType(Me.fGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fGroupBoxAutoCompleteMode.ResumeLayout(False)
        Me.fGroupBoxAutoCompleteMode.PerformLayout()
        Me.fGroupBoxDropDownMode.ResumeLayout(False)
        Me.fGroupBoxDropDownMode.PerformLayout()
        Me.fGroupBoxMatchRule.ResumeLayout(False)
        Me.fGroupBoxMatchRule.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

#Region " Controls "

    Private WithEvents fGrid As EvteRio.Windows.iGridLib.iGrid
    Private WithEvents fGridDefaultCellStyle As EvteRio.Windows.iGridLib.iGCellStyle
    Private WithEvents fGridDefaultColHdrStyle As EvteRio.Windows.iGridLib.iGColHdrStyle
    Private WithEvents fGridRowTextColCellStyle As EvteRio.Windows.iGridLib.iGCellStyle
    Private WithEvents fGroupBoxAutoCompleteMode As System.Windows.Forms.GroupBox
    Private WithEvents fRadioButtonAutoCompleteFilter As System.Windows.Forms.RadioButton
    Private WithEvents fRadioButtonAutoCompleteSeek As System.Windows.Forms.RadioButton
    Private WithEvents fGroupBoxDropDownMode As System.Windows.Forms.GroupBox
    Private WithEvents fRadioButtonDropDownFilter As System.Windows.Forms.RadioButton
    Private WithEvents fRadioButtonDropDownSeek As System.Windows.Forms.RadioButton
    Private WithEvents fGroupBoxMatchRule As System.Windows.Forms.GroupBox
    Private WithEvents fRadioButtonContains As System.Windows.Forms.RadioButton
    Private WithEvents fRadioButtonStartsWith As System.Windows.Forms.RadioButton
    Private WithEvents fLabelAutoCompleteMode1 As System.Windows.Forms.Label
    Private WithEvents fLabelAutoCompleteMode2 As System.Windows.Forms.Label
    Private WithEvents fLabelDropDownMode1 As System.Windows.Forms.Label
    Private WithEvents fLabelDropDownMode2 As System.Windows.Forms.Label
    Private WithEvents fLabelMatchRule2 As System.Windows.Forms.Label
    Private WithEvents fLabelMatchRule1 As System.Windows.Forms.Label

#End Region

End Class
