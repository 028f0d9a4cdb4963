Imports EvteRio.Windows.iGridLib

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormCellProperties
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormCellProperties))
        Dim iGDropDownListItem9 As EvteRio.Windows.iGridLib.iGDropDownListItem = New EvteRio.Windows.iGridLib.iGDropDownListItem()
        Dim iGDropDownListItem10 As EvteRio.Windows.iGridLib.iGDropDownListItem = New EvteRio.Windows.iGridLib.iGDropDownListItem()
        Dim iGDropDownListItem11 As EvteRio.Windows.iGridLib.iGDropDownListItem = New EvteRio.Windows.iGridLib.iGDropDownListItem()
        Dim iGDropDownListItem12 As EvteRio.Windows.iGridLib.iGDropDownListItem = New EvteRio.Windows.iGridLib.iGDropDownListItem()
        Me.fGridFormatted = New EvteRio.Windows.iGridLib.iGrid()
        Me.fImageListLarge = New System.Windows.Forms.ImageList(Me.components)
        Me.fPropertyGridCell = New System.Windows.Forms.PropertyGrid()
        Me.fTabControl = New System.Windows.Forms.TabControl()
        Me.fTabPageCell = New System.Windows.Forms.TabPage()
        Me.fTabPageColHdr = New System.Windows.Forms.TabPage()
        Me.fPropertyGridColHdr = New System.Windows.Forms.PropertyGrid()
        Me.fTabPageRow = New System.Windows.Forms.TabPage()
        Me.fPropertyGridRow = New System.Windows.Forms.PropertyGrid()
        Me.fTabPageCol = New System.Windows.Forms.TabPage()
        Me.fPropertyGridCol = New System.Windows.Forms.PropertyGrid()
        Me.fTabPageGrid = New System.Windows.Forms.TabPage()
        Me.fPropertyGridGrid = New System.Windows.Forms.PropertyGrid()
        Me.fSplitter = New System.Windows.Forms.Splitter()
        Me.fPanelRight = New System.Windows.Forms.Panel()
        Me.fLinkLabelHelp = New System.Windows.Forms.LinkLabel()
        Me.fGroupBoxPupulate = New System.Windows.Forms.GroupBox()
        Me.fRadioButtonFormatted = New System.Windows.Forms.RadioButton()
        Me.fRadioButtonNonFormatted = New System.Windows.Forms.RadioButton()
        Me.fButtonAutoHeight = New System.Windows.Forms.Button()
        Me.fButtonAutoWidth = New System.Windows.Forms.Button()
        Me.fNumericUpDownRowCount = New System.Windows.Forms.NumericUpDown()
        Me.fButtonPopulate = New System.Windows.Forms.Button()
        Me.fLabelRowCount = New System.Windows.Forms.Label()
        Me.fImageListSmall = New System.Windows.Forms.ImageList(Me.components)
        Me.fDropDownList = New EvteRio.Windows.iGridLib.iGDropDownList()
        Me.fPanelBottom = New System.Windows.Forms.Panel()
        Me.fGridNonFormatted = New EvteRio.Windows.iGridLib.iGrid()
        Me.IGrid1DefaultCellStyle = New EvteRio.Windows.iGridLib.iGCellStyle(True)
        Me.IGrid1DefaultColHdrStyle = New EvteRio.Windows.iGridLib.iGColHdrStyle(True)
        Me.IGrid1RowTextColCellStyle = New EvteRio.Windows.iGridLib.iGCellStyle(True)
        CType(Me.fGridFormatted, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fTabControl.SuspendLayout()
        Me.fTabPageCell.SuspendLayout()
        Me.fTabPageColHdr.SuspendLayout()
        Me.fTabPageRow.SuspendLayout()
        Me.fTabPageCol.SuspendLayout()
        Me.fTabPageGrid.SuspendLayout()
        Me.fPanelRight.SuspendLayout()
        Me.fGroupBoxPupulate.SuspendLayout()
        CType(Me.fNumericUpDownRowCount, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fPanelBottom.SuspendLayout()
        CType(Me.fGridNonFormatted, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'fGridFormatted
        '
        Me.fGridFormatted.Dock = System.Windows.Forms.DockStyle.Fill
        Me.fGridFormatted.ForeColor = System.Drawing.SystemColors.WindowText
        Me.fGridFormatted.Header.DrawSystem = False
        Me.fGridFormatted.Header.Height = 16
        Me.fGridFormatted.Header.HGridLinesStyle = New EvteRio.Windows.iGridLib.iGPenStyle(System.Drawing.SystemColors.ControlDark, 1, System.Drawing.Drawing2D.DashStyle.Solid)
        Me.fGridFormatted.Header.HotTrackFlags = CType(10, EvteRio.Windows.iGridLib.iGHdrHotTrackFlags)
        Me.fGridFormatted.Header.ImageList = Me.fImageListLarge
        Me.fGridFormatted.Header.VGridLinesStyle = New EvteRio.Windows.iGridLib.iGPenStyle(System.Drawing.SystemColors.ControlDark, 1, System.Drawing.Drawing2D.DashStyle.Solid)
        Me.fGridFormatted.ImageList = Me.fImageListLarge
        Me.fGridFormatted.Location = New System.Drawing.Point(0, 0)
        Me.fGridFormatted.Name = "fGridFormatted"
        Me.fGridFormatted.ScrollBarSettings.Appearance = CType(1, EvteRio.Windows.iGridLib.iGControlPaintAppearance)
        Me.fGridFormatted.ScrollBarSettings.Opacity = 0.7
        Me.fGridFormatted.SelCellsBackColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.fGridFormatted.SelCellsBackColorNoFocus = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.fGridFormatted.SelCellsForeColor = System.Drawing.SystemColors.ControlText
        Me.fGridFormatted.Size = New System.Drawing.Size(437, 355)
        Me.fGridFormatted.TabIndex = 0
        Me.fGridFormatted.TreeCol = Nothing
        Me.fGridFormatted.TreeLines.Color = System.Drawing.SystemColors.WindowText
        '
        'fImageListLarge
        '
        Me.fImageListLarge.ImageStream = CType(resources.GetObject("fImageListLarge.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.fImageListLarge.TransparentColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.fImageListLarge.Images.SetKeyName(0, "")
        Me.fImageListLarge.Images.SetKeyName(1, "")
        Me.fImageListLarge.Images.SetKeyName(2, "")
        Me.fImageListLarge.Images.SetKeyName(3, "")
        Me.fImageListLarge.Images.SetKeyName(4, "")
        Me.fImageListLarge.Images.SetKeyName(5, "")
        Me.fImageListLarge.Images.SetKeyName(6, "")
        Me.fImageListLarge.Images.SetKeyName(7, "")
        Me.fImageListLarge.Images.SetKeyName(8, "")
        Me.fImageListLarge.Images.SetKeyName(9, "")
        Me.fImageListLarge.Images.SetKeyName(10, "")
        '
        'fPropertyGridCell
        '
        Me.fPropertyGridCell.Dock = System.Windows.Forms.DockStyle.Fill
        Me.fPropertyGridCell.HelpVisible = False
        Me.fPropertyGridCell.LineColor = System.Drawing.SystemColors.ScrollBar
        Me.fPropertyGridCell.Location = New System.Drawing.Point(0, 0)
        Me.fPropertyGridCell.Name = "fPropertyGridCell"
        Me.fPropertyGridCell.Size = New System.Drawing.Size(256, 306)
        Me.fPropertyGridCell.TabIndex = 0
        Me.fPropertyGridCell.ToolbarVisible = False
        '
        'fTabControl
        '
        Me.fTabControl.Controls.Add(Me.fTabPageCell)
        Me.fTabControl.Controls.Add(Me.fTabPageColHdr)
        Me.fTabControl.Controls.Add(Me.fTabPageRow)
        Me.fTabControl.Controls.Add(Me.fTabPageCol)
        Me.fTabControl.Controls.Add(Me.fTabPageGrid)
        Me.fTabControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.fTabControl.Location = New System.Drawing.Point(0, 0)
        Me.fTabControl.Name = "fTabControl"
        Me.fTabControl.SelectedIndex = 0
        Me.fTabControl.Size = New System.Drawing.Size(264, 332)
        Me.fTabControl.TabIndex = 0
        '
        'fTabPageCell
        '
        Me.fTabPageCell.Controls.Add(Me.fPropertyGridCell)
        Me.fTabPageCell.Location = New System.Drawing.Point(4, 22)
        Me.fTabPageCell.Name = "fTabPageCell"
        Me.fTabPageCell.Size = New System.Drawing.Size(256, 306)
        Me.fTabPageCell.TabIndex = 0
        Me.fTabPageCell.Text = "Cell"
        '
        'fTabPageColHdr
        '
        Me.fTabPageColHdr.Controls.Add(Me.fPropertyGridColHdr)
        Me.fTabPageColHdr.Location = New System.Drawing.Point(4, 22)
        Me.fTabPageColHdr.Name = "fTabPageColHdr"
        Me.fTabPageColHdr.Size = New System.Drawing.Size(256, 306)
        Me.fTabPageColHdr.TabIndex = 1
        Me.fTabPageColHdr.Text = "Column header"
        '
        'fPropertyGridColHdr
        '
        Me.fPropertyGridColHdr.Dock = System.Windows.Forms.DockStyle.Fill
        Me.fPropertyGridColHdr.HelpVisible = False
        Me.fPropertyGridColHdr.LineColor = System.Drawing.SystemColors.ScrollBar
        Me.fPropertyGridColHdr.Location = New System.Drawing.Point(0, 0)
        Me.fPropertyGridColHdr.Name = "fPropertyGridColHdr"
        Me.fPropertyGridColHdr.Size = New System.Drawing.Size(256, 306)
        Me.fPropertyGridColHdr.TabIndex = 0
        Me.fPropertyGridColHdr.ToolbarVisible = False
        '
        'fTabPageRow
        '
        Me.fTabPageRow.Controls.Add(Me.fPropertyGridRow)
        Me.fTabPageRow.Location = New System.Drawing.Point(4, 22)
        Me.fTabPageRow.Name = "fTabPageRow"
        Me.fTabPageRow.Size = New System.Drawing.Size(256, 306)
        Me.fTabPageRow.TabIndex = 5
        Me.fTabPageRow.Text = "Row"
        '
        'fPropertyGridRow
        '
        Me.fPropertyGridRow.Dock = System.Windows.Forms.DockStyle.Fill
        Me.fPropertyGridRow.HelpVisible = False
        Me.fPropertyGridRow.LineColor = System.Drawing.SystemColors.ScrollBar
        Me.fPropertyGridRow.Location = New System.Drawing.Point(0, 0)
        Me.fPropertyGridRow.Name = "fPropertyGridRow"
        Me.fPropertyGridRow.Size = New System.Drawing.Size(256, 306)
        Me.fPropertyGridRow.TabIndex = 0
        Me.fPropertyGridRow.ToolbarVisible = False
        '
        'fTabPageCol
        '
        Me.fTabPageCol.Controls.Add(Me.fPropertyGridCol)
        Me.fTabPageCol.Location = New System.Drawing.Point(4, 22)
        Me.fTabPageCol.Name = "fTabPageCol"
        Me.fTabPageCol.Size = New System.Drawing.Size(256, 306)
        Me.fTabPageCol.TabIndex = 6
        Me.fTabPageCol.Text = "Col"
        '
        'fPropertyGridCol
        '
        Me.fPropertyGridCol.Dock = System.Windows.Forms.DockStyle.Fill
        Me.fPropertyGridCol.HelpVisible = False
        Me.fPropertyGridCol.LineColor = System.Drawing.SystemColors.ScrollBar
        Me.fPropertyGridCol.Location = New System.Drawing.Point(0, 0)
        Me.fPropertyGridCol.Name = "fPropertyGridCol"
        Me.fPropertyGridCol.Size = New System.Drawing.Size(256, 306)
        Me.fPropertyGridCol.TabIndex = 0
        Me.fPropertyGridCol.ToolbarVisible = False
        '
        'fTabPageGrid
        '
        Me.fTabPageGrid.Controls.Add(Me.fPropertyGridGrid)
        Me.fTabPageGrid.Location = New System.Drawing.Point(4, 22)
        Me.fTabPageGrid.Name = "fTabPageGrid"
        Me.fTabPageGrid.Size = New System.Drawing.Size(256, 306)
        Me.fTabPageGrid.TabIndex = 4
        Me.fTabPageGrid.Text = "Grid"
        '
        'fPropertyGridGrid
        '
        Me.fPropertyGridGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.fPropertyGridGrid.HelpVisible = False
        Me.fPropertyGridGrid.LineColor = System.Drawing.SystemColors.ScrollBar
        Me.fPropertyGridGrid.Location = New System.Drawing.Point(0, 0)
        Me.fPropertyGridGrid.Name = "fPropertyGridGrid"
        Me.fPropertyGridGrid.Size = New System.Drawing.Size(256, 306)
        Me.fPropertyGridGrid.TabIndex = 0
        Me.fPropertyGridGrid.ToolbarVisible = False
        '
        'fSplitter
        '
        Me.fSplitter.Dock = System.Windows.Forms.DockStyle.Right
        Me.fSplitter.Location = New System.Drawing.Point(437, 0)
        Me.fSplitter.Name = "fSplitter"
        Me.fSplitter.Size = New System.Drawing.Size(3, 355)
        Me.fSplitter.TabIndex = 2
        Me.fSplitter.TabStop = False
        '
        'fPanelRight
        '
        Me.fPanelRight.Controls.Add(Me.fTabControl)
        Me.fPanelRight.Controls.Add(Me.fLinkLabelHelp)
        Me.fPanelRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.fPanelRight.Location = New System.Drawing.Point(440, 0)
        Me.fPanelRight.Name = "fPanelRight"
        Me.fPanelRight.Size = New System.Drawing.Size(264, 355)
        Me.fPanelRight.TabIndex = 1
        '
        'fLinkLabelHelp
        '
        Me.fLinkLabelHelp.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.fLinkLabelHelp.Location = New System.Drawing.Point(0, 332)
        Me.fLinkLabelHelp.Name = "fLinkLabelHelp"
        Me.fLinkLabelHelp.Size = New System.Drawing.Size(264, 23)
        Me.fLinkLabelHelp.TabIndex = 2
        Me.fLinkLabelHelp.TabStop = True
        Me.fLinkLabelHelp.Text = "Show Help on Selected Property"
        Me.fLinkLabelHelp.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'fGroupBoxPupulate
        '
        Me.fGroupBoxPupulate.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.fGroupBoxPupulate.Controls.Add(Me.fRadioButtonFormatted)
        Me.fGroupBoxPupulate.Controls.Add(Me.fRadioButtonNonFormatted)
        Me.fGroupBoxPupulate.Controls.Add(Me.fButtonAutoHeight)
        Me.fGroupBoxPupulate.Controls.Add(Me.fButtonAutoWidth)
        Me.fGroupBoxPupulate.Controls.Add(Me.fNumericUpDownRowCount)
        Me.fGroupBoxPupulate.Controls.Add(Me.fButtonPopulate)
        Me.fGroupBoxPupulate.Controls.Add(Me.fLabelRowCount)
        Me.fGroupBoxPupulate.Location = New System.Drawing.Point(8, 0)
        Me.fGroupBoxPupulate.Name = "fGroupBoxPupulate"
        Me.fGroupBoxPupulate.Size = New System.Drawing.Size(688, 48)
        Me.fGroupBoxPupulate.TabIndex = 0
        Me.fGroupBoxPupulate.TabStop = False
        Me.fGroupBoxPupulate.Text = "Populate Grid"
        '
        'fRadioButtonFormatted
        '
        Me.fRadioButtonFormatted.Checked = True
        Me.fRadioButtonFormatted.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.fRadioButtonFormatted.Location = New System.Drawing.Point(160, 21)
        Me.fRadioButtonFormatted.Name = "fRadioButtonFormatted"
        Me.fRadioButtonFormatted.Size = New System.Drawing.Size(80, 16)
        Me.fRadioButtonFormatted.TabIndex = 0
        Me.fRadioButtonFormatted.TabStop = True
        Me.fRadioButtonFormatted.Text = "Formatted"
        '
        'fRadioButtonNonFormatted
        '
        Me.fRadioButtonNonFormatted.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.fRadioButtonNonFormatted.Location = New System.Drawing.Point(240, 21)
        Me.fRadioButtonNonFormatted.Name = "fRadioButtonNonFormatted"
        Me.fRadioButtonNonFormatted.Size = New System.Drawing.Size(96, 16)
        Me.fRadioButtonNonFormatted.TabIndex = 1
        Me.fRadioButtonNonFormatted.Text = "Non-Formatted"
        '
        'fButtonAutoHeight
        '
        Me.fButtonAutoHeight.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.fButtonAutoHeight.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.fButtonAutoHeight.Location = New System.Drawing.Point(568, 16)
        Me.fButtonAutoHeight.Name = "fButtonAutoHeight"
        Me.fButtonAutoHeight.Size = New System.Drawing.Size(108, 24)
        Me.fButtonAutoHeight.TabIndex = 7
        Me.fButtonAutoHeight.Text = "Auto Height Rows"
        '
        'fButtonAutoWidth
        '
        Me.fButtonAutoWidth.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.fButtonAutoWidth.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.fButtonAutoWidth.Location = New System.Drawing.Point(456, 16)
        Me.fButtonAutoWidth.Name = "fButtonAutoWidth"
        Me.fButtonAutoWidth.Size = New System.Drawing.Size(108, 24)
        Me.fButtonAutoWidth.TabIndex = 6
        Me.fButtonAutoWidth.Text = "Auto Width Cols"
        '
        'fNumericUpDownRowCount
        '
        Me.fNumericUpDownRowCount.Increment = New Decimal(New Integer() {100, 0, 0, 0})
        Me.fNumericUpDownRowCount.Location = New System.Drawing.Point(88, 20)
        Me.fNumericUpDownRowCount.Maximum = New Decimal(New Integer() {100000, 0, 0, 0})
        Me.fNumericUpDownRowCount.Name = "fNumericUpDownRowCount"
        Me.fNumericUpDownRowCount.Size = New System.Drawing.Size(64, 20)
        Me.fNumericUpDownRowCount.TabIndex = 4
        Me.fNumericUpDownRowCount.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'fButtonPopulate
        '
        Me.fButtonPopulate.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.fButtonPopulate.Location = New System.Drawing.Point(336, 16)
        Me.fButtonPopulate.Name = "fButtonPopulate"
        Me.fButtonPopulate.Size = New System.Drawing.Size(88, 24)
        Me.fButtonPopulate.TabIndex = 5
        Me.fButtonPopulate.Text = "Populate"
        '
        'fLabelRowCount
        '
        Me.fLabelRowCount.AutoSize = True
        Me.fLabelRowCount.Location = New System.Drawing.Point(16, 22)
        Me.fLabelRowCount.Name = "fLabelRowCount"
        Me.fLabelRowCount.Size = New System.Drawing.Size(63, 13)
        Me.fLabelRowCount.TabIndex = 2
        Me.fLabelRowCount.Text = "Row Count:"
        '
        'fImageListSmall
        '
        Me.fImageListSmall.ImageStream = CType(resources.GetObject("fImageListSmall.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.fImageListSmall.TransparentColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.fImageListSmall.Images.SetKeyName(0, "")
        Me.fImageListSmall.Images.SetKeyName(1, "")
        Me.fImageListSmall.Images.SetKeyName(2, "")
        Me.fImageListSmall.Images.SetKeyName(3, "")
        Me.fImageListSmall.Images.SetKeyName(4, "")
        Me.fImageListSmall.Images.SetKeyName(5, "")
        Me.fImageListSmall.Images.SetKeyName(6, "")
        '
        'fDropDownList
        '
        Me.fDropDownList.BackColor = System.Drawing.Color.Empty
        Me.fDropDownList.ForeColor = System.Drawing.Color.Empty
        Me.fDropDownList.ImageList = Me.fImageListLarge
        iGDropDownListItem9.BackColor = System.Drawing.Color.Empty
        iGDropDownListItem9.ForeColor = System.Drawing.Color.Empty
        iGDropDownListItem9.ImageIndex = 0
        iGDropDownListItem9.Value = "Value1"
        iGDropDownListItem10.BackColor = System.Drawing.Color.Empty
        iGDropDownListItem10.ForeColor = System.Drawing.Color.Empty
        iGDropDownListItem10.ImageIndex = 1
        iGDropDownListItem10.Value = "Value2"
        iGDropDownListItem11.BackColor = System.Drawing.Color.Empty
        iGDropDownListItem11.ForeColor = System.Drawing.Color.Empty
        iGDropDownListItem11.ImageIndex = 2
        iGDropDownListItem11.Value = "Value3"
        iGDropDownListItem12.BackColor = System.Drawing.Color.Empty
        iGDropDownListItem12.ForeColor = System.Drawing.Color.Empty
        iGDropDownListItem12.ImageIndex = 3
        iGDropDownListItem12.Value = "Value4"
        Me.fDropDownList.Items.AddRange(New EvteRio.Windows.iGridLib.iGDropDownListItem() {iGDropDownListItem9, iGDropDownListItem10, iGDropDownListItem11, iGDropDownListItem12})
        Me.fDropDownList.SelItemBackColor = System.Drawing.Color.Empty
        Me.fDropDownList.SelItemForeColor = System.Drawing.Color.Empty
        '
        'fPanelBottom
        '
        Me.fPanelBottom.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.fPanelBottom.Controls.Add(Me.fGridNonFormatted)
        Me.fPanelBottom.Controls.Add(Me.fGridFormatted)
        Me.fPanelBottom.Controls.Add(Me.fSplitter)
        Me.fPanelBottom.Controls.Add(Me.fPanelRight)
        Me.fPanelBottom.Location = New System.Drawing.Point(0, 56)
        Me.fPanelBottom.Name = "fPanelBottom"
        Me.fPanelBottom.Size = New System.Drawing.Size(704, 355)
        Me.fPanelBottom.TabIndex = 1
        '
        'fGridNonFormatted
        '
        Me.fGridNonFormatted.DefaultCol.CellStyle = Me.IGrid1DefaultCellStyle
        Me.fGridNonFormatted.DefaultCol.ColHdrStyle = Me.IGrid1DefaultColHdrStyle
        Me.fGridNonFormatted.ForeColor = System.Drawing.SystemColors.WindowText
        Me.fGridNonFormatted.Header.Height = 19
        Me.fGridNonFormatted.Header.ImageList = Me.fImageListLarge
        Me.fGridNonFormatted.ImageList = Me.fImageListLarge
        Me.fGridNonFormatted.Location = New System.Drawing.Point(88, 72)
        Me.fGridNonFormatted.Name = "fGridNonFormatted"
        Me.fGridNonFormatted.RowTextCol.CellStyle = Me.IGrid1RowTextColCellStyle
        Me.fGridNonFormatted.Size = New System.Drawing.Size(200, 200)
        Me.fGridNonFormatted.TabIndex = 0
        Me.fGridNonFormatted.TreeCol = Nothing
        Me.fGridNonFormatted.TreeLines.Color = System.Drawing.SystemColors.WindowText
        Me.fGridNonFormatted.Visible = False
        '
        'IGrid1DefaultCellStyle
        '
        '
        'IGrid1DefaultColHdrStyle
        '
        '
        'IGrid1RowTextColCellStyle
        '
        '
        'FormCellProperties
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(704, 413)
        Me.Controls.Add(Me.fPanelBottom)
        Me.Controls.Add(Me.fGroupBoxPupulate)
        Me.MinimumSize = New System.Drawing.Size(688, 256)
        Me.Name = "FormCellProperties"
        Me.Text = "Cell, Col and Row Properties"
        CType(Me.fGridFormatted, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fTabControl.ResumeLayout(False)
        Me.fTabPageCell.ResumeLayout(False)
        Me.fTabPageColHdr.ResumeLayout(False)
        Me.fTabPageRow.ResumeLayout(False)
        Me.fTabPageCol.ResumeLayout(False)
        Me.fTabPageGrid.ResumeLayout(False)
        Me.fPanelRight.ResumeLayout(False)
        Me.fGroupBoxPupulate.ResumeLayout(False)
        Me.fGroupBoxPupulate.PerformLayout()
        CType(Me.fNumericUpDownRowCount, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fPanelBottom.ResumeLayout(False)
        CType(Me.fGridNonFormatted, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Private WithEvents fPropertyGridCell As System.Windows.Forms.PropertyGrid
    Private WithEvents fTabControl As System.Windows.Forms.TabControl
    Private WithEvents fTabPageCell As System.Windows.Forms.TabPage
    Private WithEvents fTabPageColHdr As System.Windows.Forms.TabPage
    Private WithEvents fPropertyGridColHdr As System.Windows.Forms.PropertyGrid
    Private WithEvents fTabPageGrid As System.Windows.Forms.TabPage
    Private WithEvents fSplitter As System.Windows.Forms.Splitter
    Private WithEvents fPanelRight As System.Windows.Forms.Panel
    Private WithEvents fGroupBoxPupulate As System.Windows.Forms.GroupBox
    Private WithEvents fNumericUpDownRowCount As System.Windows.Forms.NumericUpDown
    Private WithEvents fButtonPopulate As System.Windows.Forms.Button
    Private WithEvents fLabelRowCount As System.Windows.Forms.Label
    Private WithEvents fPropertyGridGrid As System.Windows.Forms.PropertyGrid
    Private WithEvents fTabPageRow As System.Windows.Forms.TabPage
    Private WithEvents fTabPageCol As System.Windows.Forms.TabPage
    Private WithEvents fPropertyGridRow As System.Windows.Forms.PropertyGrid
    Private WithEvents fPropertyGridCol As System.Windows.Forms.PropertyGrid
    Private WithEvents fImageListLarge As System.Windows.Forms.ImageList
    Private WithEvents fImageListSmall As System.Windows.Forms.ImageList
    Private WithEvents fDropDownList As iGDropDownList
    Private WithEvents fButtonAutoHeight As System.Windows.Forms.Button
    Private WithEvents fButtonAutoWidth As System.Windows.Forms.Button
    Private WithEvents fPanelBottom As System.Windows.Forms.Panel
    Private WithEvents fRadioButtonFormatted As System.Windows.Forms.RadioButton
    Private WithEvents fRadioButtonNonFormatted As System.Windows.Forms.RadioButton
    Friend WithEvents fLinkLabelHelp As System.Windows.Forms.LinkLabel
    Friend WithEvents IGrid1DefaultCellStyle As EvteRio.Windows.iGridLib.iGCellStyle
    Friend WithEvents IGrid1DefaultColHdrStyle As EvteRio.Windows.iGridLib.iGColHdrStyle
    Friend WithEvents IGrid1RowTextColCellStyle As EvteRio.Windows.iGridLib.iGCellStyle
    Private WithEvents fGridNonFormatted As EvteRio.Windows.iGridLib.iGrid
    Private WithEvents fGridFormatted As EvteRio.Windows.iGridLib.iGrid
End Class
