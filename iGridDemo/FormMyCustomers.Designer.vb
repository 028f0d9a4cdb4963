Imports EvteRio.Windows.iGridLib

Partial Public Class FormMyCustomers
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Required designer variable.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Clean up any resources being used.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)

        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)

    End Sub ' Dispose

    ''' <summary>
    ''' Required method for Designer support - do not modify
    ''' the contents of this method with the code editor.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
    Me.components = New System.ComponentModel.Container
    Dim GColPattern1 As EvteRio.Windows.iGridLib.iGColPattern = New EvteRio.Windows.iGridLib.iGColPattern
    Dim GColPattern2 As EvteRio.Windows.iGridLib.iGColPattern = New EvteRio.Windows.iGridLib.iGColPattern
    Dim GColPattern3 As EvteRio.Windows.iGridLib.iGColPattern = New EvteRio.Windows.iGridLib.iGColPattern
    Dim GColPattern4 As EvteRio.Windows.iGridLib.iGColPattern = New EvteRio.Windows.iGridLib.iGColPattern
    Dim GColPattern5 As EvteRio.Windows.iGridLib.iGColPattern = New EvteRio.Windows.iGridLib.iGColPattern
    Dim GColPattern6 As EvteRio.Windows.iGridLib.iGColPattern = New EvteRio.Windows.iGridLib.iGColPattern
    Dim GColPattern7 As EvteRio.Windows.iGridLib.iGColPattern = New EvteRio.Windows.iGridLib.iGColPattern
    Dim GColPattern8 As EvteRio.Windows.iGridLib.iGColPattern = New EvteRio.Windows.iGridLib.iGColPattern
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormMyCustomers))
    Me.fCellStyleType = New EvteRio.Windows.iGridLib.iGCellStyle(True)
    Me.fDropDownListType = New EvteRio.Windows.iGridLib.iGDropDownList
    Me.fImageListType = New System.Windows.Forms.ImageList(Me.components)
    Me.fColHdrStyleType = New EvteRio.Windows.iGridLib.iGColHdrStyle(True)
    Me.fCellStyleID = New EvteRio.Windows.iGridLib.iGCellStyle(True)
    Me.fColHdrStyleID = New EvteRio.Windows.iGridLib.iGColHdrStyle(True)
    Me.fCellStyleName = New EvteRio.Windows.iGridLib.iGCellStyle(True)
    Me.fColHdrStyleName = New EvteRio.Windows.iGridLib.iGColHdrStyle(True)
    Me.fCellStyleCountry = New EvteRio.Windows.iGridLib.iGCellStyle(True)
    Me.fDropDownListCountry = New EvteRio.Windows.iGridLib.iGDropDownList
    Me.fImageListCountries = New System.Windows.Forms.ImageList(Me.components)
    Me.fColHdrStyleCountry = New EvteRio.Windows.iGridLib.iGColHdrStyle(True)
    Me.fCellStylePatron = New EvteRio.Windows.iGridLib.iGCellStyle(True)
    Me.fColHdrStylePatron = New EvteRio.Windows.iGridLib.iGColHdrStyle(True)
    Me.fCellStyleSales = New EvteRio.Windows.iGridLib.iGCellStyle(True)
    Me.fColHdrStyleSales = New EvteRio.Windows.iGridLib.iGColHdrStyle(True)
    Me.fCellStyleDebt = New EvteRio.Windows.iGridLib.iGCellStyle(True)
    Me.fColHdrStyleDebt = New EvteRio.Windows.iGridLib.iGColHdrStyle(True)
    Me.fCellStyleNotes = New EvteRio.Windows.iGridLib.iGCellStyle(True)
    Me.fColHdrStyleNotes = New EvteRio.Windows.iGridLib.iGColHdrStyle(True)
    Me.fGrid = New EvteRio.Windows.iGridLib.iGrid
    Me.fCellStyleGroup = New EvteRio.Windows.iGridLib.iGCellStyle(True)
    Me.fImageListHeader = New System.Windows.Forms.ImageList(Me.components)
    Me.fCellStyleSubTotals = New EvteRio.Windows.iGridLib.iGCellStyleDesign
    Me.fPanelOptions = New System.Windows.Forms.Panel
    Me.fGroupBoxGridViewAndBehavior = New System.Windows.Forms.GroupBox
    Me.fCheckBoxShowControlsInAllCells = New System.Windows.Forms.CheckBox
    Me.fCheckBoxSingleClickEdit = New System.Windows.Forms.CheckBox
    Me.fCheckBoxBackgroundPicture = New System.Windows.Forms.CheckBox
    Me.fCheckBoxRowMode = New System.Windows.Forms.CheckBox
    Me.fPanelFocusRectangle = New System.Windows.Forms.Panel
    Me.fRadioButtonSolid = New System.Windows.Forms.RadioButton
    Me.fRadioButtonDottted = New System.Windows.Forms.RadioButton
    Me.fLabelFocusRectangle = New System.Windows.Forms.Label
    Me.fGroupBoxDataManipulation = New System.Windows.Forms.GroupBox
    Me.fCheckBoxHighlightGreatSales = New System.Windows.Forms.CheckBox
    Me.fPanelFilter = New System.Windows.Forms.Panel
    Me.fRadioButtonFilterFinland = New System.Windows.Forms.RadioButton
    Me.fRadioButtonFilterNo = New System.Windows.Forms.RadioButton
    Me.fRadioButtonFilterDebtors = New System.Windows.Forms.RadioButton
    Me.fLabelFilter = New System.Windows.Forms.Label
    Me.fButtonFitRowHeights = New System.Windows.Forms.Button
    Me.fButtonFitColWidths = New System.Windows.Forms.Button
    Me.fContextMenuHeader = New System.Windows.Forms.ContextMenu
    Me.fMenuItemType = New System.Windows.Forms.MenuItem
    Me.fMenuItemID = New System.Windows.Forms.MenuItem
    Me.fMenuItemName = New System.Windows.Forms.MenuItem
    Me.fMenuItemCountry = New System.Windows.Forms.MenuItem
    Me.fMenuItemPatron = New System.Windows.Forms.MenuItem
    Me.fMenuItemSales = New System.Windows.Forms.MenuItem
    Me.fMenuItemDebt = New System.Windows.Forms.MenuItem
    Me.fMenuItemNotes = New System.Windows.Forms.MenuItem
    Me.fToolTip = New System.Windows.Forms.ToolTip(Me.components)
    CType(Me.fGrid, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.fPanelOptions.SuspendLayout()
    Me.fGroupBoxGridViewAndBehavior.SuspendLayout()
    Me.fPanelFocusRectangle.SuspendLayout()
    Me.fGroupBoxDataManipulation.SuspendLayout()
    Me.fPanelFilter.SuspendLayout()
    Me.SuspendLayout()
    '
    'fCellStyleType
    '
    Me.fCellStyleType.DropDownControl = Me.fDropDownListType
    Me.fCellStyleType.Flags = EvteRio.Windows.iGridLib.iGCellFlags.DisplayImage
    Me.fCellStyleType.ImageAlign = EvteRio.Windows.iGridLib.iGContentAlignment.MiddleCenter
    Me.fCellStyleType.ImageList = Me.fImageListType
    Me.fCellStyleType.SingleClickEdit = EvteRio.Windows.iGridLib.iGBool.[False]
    Me.fCellStyleType.TypeFlags = EvteRio.Windows.iGridLib.iGCellTypeFlags.NoTextEdit
    '
    'fDropDownListType
    '
    Me.fDropDownListType.AutoWidth = True
    Me.fDropDownListType.BackColor = System.Drawing.Color.Empty
    Me.fDropDownListType.ForeColor = System.Drawing.Color.Empty
    Me.fDropDownListType.ImageList = Me.fImageListType
    Me.fDropDownListType.SelItemBackColor = System.Drawing.Color.Empty
    Me.fDropDownListType.SelItemForeColor = System.Drawing.Color.Empty
    '
    'fImageListType
    '
    Me.fImageListType.ImageStream = CType(resources.GetObject("fImageListType.ImageStream"), System.Windows.Forms.ImageListStreamer)
    Me.fImageListType.TransparentColor = System.Drawing.Color.Transparent
    Me.fImageListType.Images.SetKeyName(0, "")
    Me.fImageListType.Images.SetKeyName(1, "")
    '
    'fColHdrStyleType
    '
    Me.fColHdrStyleType.ImageAlign = EvteRio.Windows.iGridLib.iGContentAlignment.MiddleLeft
    '
    'fCellStyleID
    '
    Me.fCellStyleID.SingleClickEdit = EvteRio.Windows.iGridLib.iGBool.[False]
    Me.fCellStyleID.TextAlign = EvteRio.Windows.iGridLib.iGContentAlignment.MiddleLeft
    Me.fCellStyleID.ValueType = GetType(String)
    '
    'fColHdrStyleID
    '
    Me.fColHdrStyleID.ImageAlign = EvteRio.Windows.iGridLib.iGContentAlignment.MiddleLeft
    '
    'fCellStyleName
    '
    Me.fCellStyleName.SingleClickEdit = EvteRio.Windows.iGridLib.iGBool.[False]
    Me.fCellStyleName.TextAlign = EvteRio.Windows.iGridLib.iGContentAlignment.MiddleLeft
    Me.fCellStyleName.ValueType = GetType(String)
    '
    'fColHdrStyleName
    '
    Me.fColHdrStyleName.ImageAlign = EvteRio.Windows.iGridLib.iGContentAlignment.MiddleLeft
    '
    'fCellStyleCountry
    '
    Me.fCellStyleCountry.DropDownControl = Me.fDropDownListCountry
    Me.fCellStyleCountry.ImageAlign = EvteRio.Windows.iGridLib.iGContentAlignment.MiddleLeft
    Me.fCellStyleCountry.ImageList = Me.fImageListCountries
    Me.fCellStyleCountry.SingleClickEdit = EvteRio.Windows.iGridLib.iGBool.[False]
    Me.fCellStyleCountry.TextAlign = EvteRio.Windows.iGridLib.iGContentAlignment.MiddleLeft
    '
    'fDropDownListCountry
    '
    Me.fDropDownListCountry.BackColor = System.Drawing.Color.Empty
    Me.fDropDownListCountry.ForeColor = System.Drawing.Color.Empty
    Me.fDropDownListCountry.ImageList = Me.fImageListCountries
    Me.fDropDownListCountry.MaxVisibleRowCount = 100
    Me.fDropDownListCountry.SelItemBackColor = System.Drawing.Color.Empty
    Me.fDropDownListCountry.SelItemForeColor = System.Drawing.Color.Empty
    '
    'fImageListCountries
    '
    Me.fImageListCountries.ImageStream = CType(resources.GetObject("fImageListCountries.ImageStream"), System.Windows.Forms.ImageListStreamer)
    Me.fImageListCountries.TransparentColor = System.Drawing.Color.Transparent
    Me.fImageListCountries.Images.SetKeyName(0, "FlagArgentina.gif")
    Me.fImageListCountries.Images.SetKeyName(1, "FlagBrazil.gif")
    Me.fImageListCountries.Images.SetKeyName(2, "")
    Me.fImageListCountries.Images.SetKeyName(3, "")
    Me.fImageListCountries.Images.SetKeyName(4, "")
    Me.fImageListCountries.Images.SetKeyName(5, "")
    Me.fImageListCountries.Images.SetKeyName(6, "")
    Me.fImageListCountries.Images.SetKeyName(7, "")
    Me.fImageListCountries.Images.SetKeyName(8, "")
    Me.fImageListCountries.Images.SetKeyName(9, "")
    Me.fImageListCountries.Images.SetKeyName(10, "")
    Me.fImageListCountries.Images.SetKeyName(11, "")
    Me.fImageListCountries.Images.SetKeyName(12, "FlagUK.gif")
    '
    'fColHdrStyleCountry
    '
    Me.fColHdrStyleCountry.ImageAlign = EvteRio.Windows.iGridLib.iGContentAlignment.MiddleLeft
    '
    'fCellStylePatron
    '
    Me.fCellStylePatron.ImageAlign = EvteRio.Windows.iGridLib.iGContentAlignment.MiddleCenter
    Me.fCellStylePatron.SingleClickEdit = EvteRio.Windows.iGridLib.iGBool.[False]
    Me.fCellStylePatron.Type = EvteRio.Windows.iGridLib.iGCellType.Check
    '
    'fColHdrStylePatron
    '
    Me.fColHdrStylePatron.ImageAlign = EvteRio.Windows.iGridLib.iGContentAlignment.MiddleLeft
    '
    'fCellStyleSales
    '
    Me.fCellStyleSales.EmptyStringAs = EvteRio.Windows.iGridLib.iGEmptyStringAs.ZeroNumberOrNull
    Me.fCellStyleSales.FormatString = "{0:$#,#;;''}"
    Me.fCellStyleSales.SingleClickEdit = EvteRio.Windows.iGridLib.iGBool.[False]
    Me.fCellStyleSales.TextAlign = EvteRio.Windows.iGridLib.iGContentAlignment.MiddleRight
    Me.fCellStyleSales.ValueType = GetType(Integer)
    '
    'fColHdrStyleSales
    '
    Me.fColHdrStyleSales.ImageAlign = EvteRio.Windows.iGridLib.iGContentAlignment.MiddleLeft
    '
    'fCellStyleDebt
    '
    Me.fCellStyleDebt.EmptyStringAs = EvteRio.Windows.iGridLib.iGEmptyStringAs.ZeroNumberOrNull
    Me.fCellStyleDebt.FormatString = "{0:$#,#;;''}"
    Me.fCellStyleDebt.SingleClickEdit = EvteRio.Windows.iGridLib.iGBool.[False]
    Me.fCellStyleDebt.TextAlign = EvteRio.Windows.iGridLib.iGContentAlignment.MiddleRight
    Me.fCellStyleDebt.ValueType = GetType(Integer)
    '
    'fColHdrStyleDebt
    '
    Me.fColHdrStyleDebt.ImageAlign = EvteRio.Windows.iGridLib.iGContentAlignment.MiddleLeft
    '
    'fCellStyleNotes
    '
    Me.fCellStyleNotes.SingleClickEdit = EvteRio.Windows.iGridLib.iGBool.[False]
    Me.fCellStyleNotes.TextAlign = EvteRio.Windows.iGridLib.iGContentAlignment.MiddleLeft
    Me.fCellStyleNotes.TextFormatFlags = EvteRio.Windows.iGridLib.iGStringFormatFlags.EllipsisCharacter
    Me.fCellStyleNotes.ValueType = GetType(String)
    '
    'fColHdrStyleNotes
    '
    Me.fColHdrStyleNotes.ImageAlign = EvteRio.Windows.iGridLib.iGContentAlignment.MiddleLeft
    '
    'fGrid
    '
    GColPattern1.CellStyle = Me.fCellStyleType
    GColPattern1.ColHdrStyle = Me.fColHdrStyleType
    GColPattern1.Key = "Type"
    GColPattern1.SortType = EvteRio.Windows.iGridLib.iGSortType.DigitGroups
    GColPattern1.Text = "Type"
    GColPattern1.Width = 41
    GColPattern2.CellStyle = Me.fCellStyleID
    GColPattern2.ColHdrStyle = Me.fColHdrStyleID
    GColPattern2.ImageIndex = 0
    GColPattern2.Key = "ID"
    GColPattern2.Text = "ID"
    GColPattern2.Width = 68
    GColPattern3.CellStyle = Me.fCellStyleName
    GColPattern3.ColHdrStyle = Me.fColHdrStyleName
    GColPattern3.ImageIndex = 1
    GColPattern3.Key = "Name"
    GColPattern3.Text = "Name"
    GColPattern3.Width = 135
    GColPattern4.CellStyle = Me.fCellStyleCountry
    GColPattern4.ColHdrStyle = Me.fColHdrStyleCountry
    GColPattern4.ImageIndex = 2
    GColPattern4.Key = "Country"
    GColPattern4.Text = "Country"
    GColPattern4.Width = 120
    GColPattern5.CellStyle = Me.fCellStylePatron
    GColPattern5.ColHdrStyle = Me.fColHdrStylePatron
    GColPattern5.Key = "Patron"
    GColPattern5.SortOrder = EvteRio.Windows.iGridLib.iGSortOrder.Descending
    GColPattern5.Text = "Patron"
    GColPattern5.Width = 80
    GColPattern6.CellStyle = Me.fCellStyleSales
    GColPattern6.ColHdrStyle = Me.fColHdrStyleSales
    GColPattern6.ImageIndex = 5
    GColPattern6.Key = "Sales"
    GColPattern6.SortOrder = EvteRio.Windows.iGridLib.iGSortOrder.Descending
    GColPattern6.Text = "Sales"
    GColPattern6.Width = 84
    GColPattern7.CellStyle = Me.fCellStyleDebt
    GColPattern7.ColHdrStyle = Me.fColHdrStyleDebt
    GColPattern7.ImageIndex = 3
    GColPattern7.Key = "Debt"
    GColPattern7.SortOrder = EvteRio.Windows.iGridLib.iGSortOrder.Descending
    GColPattern7.Text = "Debt"
    GColPattern7.Width = 86
    GColPattern8.AllowGrouping = False
    GColPattern8.CellStyle = Me.fCellStyleNotes
    GColPattern8.ColHdrStyle = Me.fColHdrStyleNotes
    GColPattern8.ImageIndex = 4
    GColPattern8.Key = "Notes"
    GColPattern8.Text = "Notes"
    GColPattern8.Width = 214
    Me.fGrid.Cols.AddRange(New EvteRio.Windows.iGridLib.iGColPattern() {GColPattern1, GColPattern2, GColPattern3, GColPattern4, GColPattern5, GColPattern6, GColPattern7, GColPattern8})
    Me.fGrid.DefaultAutoGroupRow.Expanded = False
    Me.fGrid.Dock = System.Windows.Forms.DockStyle.Fill
    Me.fGrid.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
    Me.fGrid.ForeColor = System.Drawing.SystemColors.WindowText
    Me.fGrid.GroupBox.Visible = True
    Me.fGrid.GroupRowLevelStyles = New EvteRio.Windows.iGridLib.iGCellStyle() {Me.fCellStyleGroup}
    Me.fGrid.Header.Height = 22
    Me.fGrid.Header.ImageList = Me.fImageListHeader
    Me.fGrid.LayoutObject.Flags = EvteRio.Windows.iGridLib.iGLayoutFlags.All
    Me.fGrid.Location = New System.Drawing.Point(0, 0)
    Me.fGrid.Name = "fGrid"
    Me.fGrid.RowHeader.Visible = True
    Me.fGrid.RowModeHasCurCell = True
    Me.fGrid.ScrollGroupRows = True
    Me.fGrid.Size = New System.Drawing.Size(595, 404)
    Me.fGrid.TabIndex = 0
    Me.fGrid.TreeCol = Nothing
    Me.fGrid.TreeLines.Color = System.Drawing.SystemColors.WindowText
    Me.fGrid.VScrollBar.CustomButtons.AddRange(New EvteRio.Windows.iGridLib.iGScrollBarCustomButton() {New EvteRio.Windows.iGridLib.iGScrollBarCustomButton(EvteRio.Windows.iGridLib.iGScrollBarCustomButtonAlign.Far, EvteRio.Windows.iGridLib.iGActions.CollapseAllGroupRows, -1, "Collapse All", False, Nothing), New EvteRio.Windows.iGridLib.iGScrollBarCustomButton(EvteRio.Windows.iGridLib.iGScrollBarCustomButtonAlign.Far, EvteRio.Windows.iGridLib.iGActions.ExpandAllGroupRows, -1, "Expand All", False, Nothing)})
    Me.fGrid.VScrollBar.Visibility = EvteRio.Windows.iGridLib.iGScrollBarVisibility.Always
    '
    'fCellStyleGroup
    '
    Me.fCellStyleGroup.BackColor = System.Drawing.SystemColors.Control
    Me.fCellStyleGroup.ImageAlign = EvteRio.Windows.iGridLib.iGContentAlignment.MiddleLeft
    Me.fCellStyleGroup.SingleClickEdit = EvteRio.Windows.iGridLib.iGBool.[False]
    Me.fCellStyleGroup.TextAlign = EvteRio.Windows.iGridLib.iGContentAlignment.MiddleLeft
    '
    'fImageListHeader
    '
    Me.fImageListHeader.ImageStream = CType(resources.GetObject("fImageListHeader.ImageStream"), System.Windows.Forms.ImageListStreamer)
    Me.fImageListHeader.TransparentColor = System.Drawing.Color.Transparent
    Me.fImageListHeader.Images.SetKeyName(0, "")
    Me.fImageListHeader.Images.SetKeyName(1, "")
    Me.fImageListHeader.Images.SetKeyName(2, "")
    Me.fImageListHeader.Images.SetKeyName(3, "")
    Me.fImageListHeader.Images.SetKeyName(4, "")
    Me.fImageListHeader.Images.SetKeyName(5, "")
    '
    'fCellStyleSubTotals
    '
    Me.fCellStyleSubTotals.BackColor = System.Drawing.SystemColors.Control
    Me.fCellStyleSubTotals.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
    Me.fCellStyleSubTotals.ForeColor = System.Drawing.SystemColors.ControlText
    '
    'fPanelOptions
    '
    Me.fPanelOptions.Controls.Add(Me.fGroupBoxGridViewAndBehavior)
    Me.fPanelOptions.Controls.Add(Me.fGroupBoxDataManipulation)
    Me.fPanelOptions.Controls.Add(Me.fButtonFitRowHeights)
    Me.fPanelOptions.Controls.Add(Me.fButtonFitColWidths)
    Me.fPanelOptions.Dock = System.Windows.Forms.DockStyle.Right
    Me.fPanelOptions.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
    Me.fPanelOptions.Location = New System.Drawing.Point(595, 0)
    Me.fPanelOptions.Name = "fPanelOptions"
    Me.fPanelOptions.Size = New System.Drawing.Size(176, 404)
    Me.fPanelOptions.TabIndex = 1
    '
    'fGroupBoxGridViewAndBehavior
    '
    Me.fGroupBoxGridViewAndBehavior.Controls.Add(Me.fCheckBoxShowControlsInAllCells)
    Me.fGroupBoxGridViewAndBehavior.Controls.Add(Me.fCheckBoxSingleClickEdit)
    Me.fGroupBoxGridViewAndBehavior.Controls.Add(Me.fCheckBoxBackgroundPicture)
    Me.fGroupBoxGridViewAndBehavior.Controls.Add(Me.fCheckBoxRowMode)
    Me.fGroupBoxGridViewAndBehavior.Controls.Add(Me.fPanelFocusRectangle)
    Me.fGroupBoxGridViewAndBehavior.Location = New System.Drawing.Point(8, 168)
    Me.fGroupBoxGridViewAndBehavior.Name = "fGroupBoxGridViewAndBehavior"
    Me.fGroupBoxGridViewAndBehavior.Size = New System.Drawing.Size(160, 168)
    Me.fGroupBoxGridViewAndBehavior.TabIndex = 1
    Me.fGroupBoxGridViewAndBehavior.TabStop = False
    Me.fGroupBoxGridViewAndBehavior.Text = "Grid View and Behaviour"
    '
    'fCheckBoxShowControlsInAllCells
    '
    Me.fCheckBoxShowControlsInAllCells.Checked = True
    Me.fCheckBoxShowControlsInAllCells.CheckState = System.Windows.Forms.CheckState.Checked
    Me.fCheckBoxShowControlsInAllCells.FlatStyle = System.Windows.Forms.FlatStyle.System
    Me.fCheckBoxShowControlsInAllCells.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
    Me.fCheckBoxShowControlsInAllCells.Location = New System.Drawing.Point(16, 144)
    Me.fCheckBoxShowControlsInAllCells.Name = "fCheckBoxShowControlsInAllCells"
    Me.fCheckBoxShowControlsInAllCells.Size = New System.Drawing.Size(136, 16)
    Me.fCheckBoxShowControlsInAllCells.TabIndex = 4
    Me.fCheckBoxShowControlsInAllCells.Text = "Show controls in all cells"
    Me.fToolTip.SetToolTip(Me.fCheckBoxShowControlsInAllCells, "Indicated whether the combo button is displayed" & Microsoft.VisualBasic.ChrW(13) & Microsoft.VisualBasic.ChrW(10) & "only in the current cell when the grid is focused or in all" & Microsoft.VisualBasic.ChrW(13) & Microsoft.VisualBasic.ChrW(10) & "the cells independent from whether the grid is focused.")
    '
    'fCheckBoxSingleClickEdit
    '
    Me.fCheckBoxSingleClickEdit.FlatStyle = System.Windows.Forms.FlatStyle.System
    Me.fCheckBoxSingleClickEdit.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
    Me.fCheckBoxSingleClickEdit.Location = New System.Drawing.Point(16, 124)
    Me.fCheckBoxSingleClickEdit.Name = "fCheckBoxSingleClickEdit"
    Me.fCheckBoxSingleClickEdit.Size = New System.Drawing.Size(120, 16)
    Me.fCheckBoxSingleClickEdit.TabIndex = 3
    Me.fCheckBoxSingleClickEdit.Text = "Single click edit"
    Me.fToolTip.SetToolTip(Me.fCheckBoxSingleClickEdit, "Indicates whether the single mouse" & Microsoft.VisualBasic.ChrW(13) & Microsoft.VisualBasic.ChrW(10) & "click starts to edit a non-current cell.")
    '
    'fCheckBoxBackgroundPicture
    '
    Me.fCheckBoxBackgroundPicture.FlatStyle = System.Windows.Forms.FlatStyle.System
    Me.fCheckBoxBackgroundPicture.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
    Me.fCheckBoxBackgroundPicture.Location = New System.Drawing.Point(16, 104)
    Me.fCheckBoxBackgroundPicture.Name = "fCheckBoxBackgroundPicture"
    Me.fCheckBoxBackgroundPicture.Size = New System.Drawing.Size(120, 16)
    Me.fCheckBoxBackgroundPicture.TabIndex = 2
    Me.fCheckBoxBackgroundPicture.Text = "Background picture"
    Me.fToolTip.SetToolTip(Me.fCheckBoxBackgroundPicture, "Indicates whether the grid uses a picture as its background.")
    '
    'fCheckBoxRowMode
    '
    Me.fCheckBoxRowMode.FlatStyle = System.Windows.Forms.FlatStyle.System
    Me.fCheckBoxRowMode.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
    Me.fCheckBoxRowMode.Location = New System.Drawing.Point(16, 80)
    Me.fCheckBoxRowMode.Name = "fCheckBoxRowMode"
    Me.fCheckBoxRowMode.Size = New System.Drawing.Size(120, 24)
    Me.fCheckBoxRowMode.TabIndex = 1
    Me.fCheckBoxRowMode.Text = "Row mode"
    Me.fToolTip.SetToolTip(Me.fCheckBoxRowMode, "In the row mode, the grid highlights both" & Microsoft.VisualBasic.ChrW(13) & Microsoft.VisualBasic.ChrW(10) & "the current cell and current row.")
    '
    'fPanelFocusRectangle
    '
    Me.fPanelFocusRectangle.Controls.Add(Me.fRadioButtonSolid)
    Me.fPanelFocusRectangle.Controls.Add(Me.fRadioButtonDottted)
    Me.fPanelFocusRectangle.Controls.Add(Me.fLabelFocusRectangle)
    Me.fPanelFocusRectangle.Location = New System.Drawing.Point(8, 24)
    Me.fPanelFocusRectangle.Name = "fPanelFocusRectangle"
    Me.fPanelFocusRectangle.Size = New System.Drawing.Size(136, 48)
    Me.fPanelFocusRectangle.TabIndex = 0
    '
    'fRadioButtonSolid
    '
    Me.fRadioButtonSolid.FlatStyle = System.Windows.Forms.FlatStyle.System
    Me.fRadioButtonSolid.Location = New System.Drawing.Point(8, 32)
    Me.fRadioButtonSolid.Name = "fRadioButtonSolid"
    Me.fRadioButtonSolid.Size = New System.Drawing.Size(120, 16)
    Me.fRadioButtonSolid.TabIndex = 2
    Me.fRadioButtonSolid.Text = "Solid sandy brown"
    Me.fToolTip.SetToolTip(Me.fRadioButtonSolid, resources.GetString("fRadioButtonSolid.ToolTip"))
    '
    'fRadioButtonDottted
    '
    Me.fRadioButtonDottted.Checked = True
    Me.fRadioButtonDottted.FlatStyle = System.Windows.Forms.FlatStyle.System
    Me.fRadioButtonDottted.Location = New System.Drawing.Point(8, 16)
    Me.fRadioButtonDottted.Name = "fRadioButtonDottted"
    Me.fRadioButtonDottted.Size = New System.Drawing.Size(120, 16)
    Me.fRadioButtonDottted.TabIndex = 1
    Me.fRadioButtonDottted.TabStop = True
    Me.fRadioButtonDottted.Text = "System dotted"
    Me.fToolTip.SetToolTip(Me.fRadioButtonDottted, resources.GetString("fRadioButtonDottted.ToolTip"))
    '
    'fLabelFocusRectangle
    '
    Me.fLabelFocusRectangle.Location = New System.Drawing.Point(8, 0)
    Me.fLabelFocusRectangle.Name = "fLabelFocusRectangle"
    Me.fLabelFocusRectangle.Size = New System.Drawing.Size(100, 16)
    Me.fLabelFocusRectangle.TabIndex = 0
    Me.fLabelFocusRectangle.Text = "Focus Rectangle:"
    '
    'fGroupBoxDataManipulation
    '
    Me.fGroupBoxDataManipulation.Controls.Add(Me.fCheckBoxHighlightGreatSales)
    Me.fGroupBoxDataManipulation.Controls.Add(Me.fPanelFilter)
    Me.fGroupBoxDataManipulation.Location = New System.Drawing.Point(8, 8)
    Me.fGroupBoxDataManipulation.Name = "fGroupBoxDataManipulation"
    Me.fGroupBoxDataManipulation.Size = New System.Drawing.Size(160, 152)
    Me.fGroupBoxDataManipulation.TabIndex = 0
    Me.fGroupBoxDataManipulation.TabStop = False
    Me.fGroupBoxDataManipulation.Text = "Data Manipulation"
    '
    'fCheckBoxHighlightGreatSales
    '
    Me.fCheckBoxHighlightGreatSales.FlatStyle = System.Windows.Forms.FlatStyle.System
    Me.fCheckBoxHighlightGreatSales.Location = New System.Drawing.Point(8, 96)
    Me.fCheckBoxHighlightGreatSales.Name = "fCheckBoxHighlightGreatSales"
    Me.fCheckBoxHighlightGreatSales.Size = New System.Drawing.Size(144, 48)
    Me.fCheckBoxHighlightGreatSales.TabIndex = 1
    Me.fCheckBoxHighlightGreatSales.Text = "Highlight customers with sales equal or greater than $100000"
    Me.fToolTip.SetToolTip(Me.fCheckBoxHighlightGreatSales, "Using iGrid’s events, you can dynamically" & Microsoft.VisualBasic.ChrW(13) & Microsoft.VisualBasic.ChrW(10) & "adjust the colors of any of the cells.")
    '
    'fPanelFilter
    '
    Me.fPanelFilter.Controls.Add(Me.fRadioButtonFilterFinland)
    Me.fPanelFilter.Controls.Add(Me.fRadioButtonFilterNo)
    Me.fPanelFilter.Controls.Add(Me.fRadioButtonFilterDebtors)
    Me.fPanelFilter.Controls.Add(Me.fLabelFilter)
    Me.fPanelFilter.Location = New System.Drawing.Point(8, 24)
    Me.fPanelFilter.Name = "fPanelFilter"
    Me.fPanelFilter.Size = New System.Drawing.Size(136, 64)
    Me.fPanelFilter.TabIndex = 0
    '
    'fRadioButtonFilterFinland
    '
    Me.fRadioButtonFilterFinland.FlatStyle = System.Windows.Forms.FlatStyle.System
    Me.fRadioButtonFilterFinland.Location = New System.Drawing.Point(8, 32)
    Me.fRadioButtonFilterFinland.Name = "fRadioButtonFilterFinland"
    Me.fRadioButtonFilterFinland.Size = New System.Drawing.Size(120, 16)
    Me.fRadioButtonFilterFinland.TabIndex = 2
    Me.fRadioButtonFilterFinland.Text = "Finland customers"
    Me.fToolTip.SetToolTip(Me.fRadioButtonFilterFinland, "A row in iGrid has the Visible property that allows" & Microsoft.VisualBasic.ChrW(13) & Microsoft.VisualBasic.ChrW(10) & "you to hide any of the rows when it is needed.")
    '
    'fRadioButtonFilterNo
    '
    Me.fRadioButtonFilterNo.Checked = True
    Me.fRadioButtonFilterNo.FlatStyle = System.Windows.Forms.FlatStyle.System
    Me.fRadioButtonFilterNo.Location = New System.Drawing.Point(8, 48)
    Me.fRadioButtonFilterNo.Name = "fRadioButtonFilterNo"
    Me.fRadioButtonFilterNo.Size = New System.Drawing.Size(120, 16)
    Me.fRadioButtonFilterNo.TabIndex = 3
    Me.fRadioButtonFilterNo.TabStop = True
    Me.fRadioButtonFilterNo.Text = "No filter"
    Me.fToolTip.SetToolTip(Me.fRadioButtonFilterNo, "A row in iGrid has the Visible property that allows" & Microsoft.VisualBasic.ChrW(13) & Microsoft.VisualBasic.ChrW(10) & "you to hide any of the rows when it is needed.")
    '
    'fRadioButtonFilterDebtors
    '
    Me.fRadioButtonFilterDebtors.FlatStyle = System.Windows.Forms.FlatStyle.System
    Me.fRadioButtonFilterDebtors.Location = New System.Drawing.Point(8, 16)
    Me.fRadioButtonFilterDebtors.Name = "fRadioButtonFilterDebtors"
    Me.fRadioButtonFilterDebtors.Size = New System.Drawing.Size(120, 16)
    Me.fRadioButtonFilterDebtors.TabIndex = 1
    Me.fRadioButtonFilterDebtors.Text = "Our debtors"
    Me.fToolTip.SetToolTip(Me.fRadioButtonFilterDebtors, "A row in iGrid has the Visible property that allows" & Microsoft.VisualBasic.ChrW(13) & Microsoft.VisualBasic.ChrW(10) & "you to hide any of the rows when it is needed.")
    '
    'fLabelFilter
    '
    Me.fLabelFilter.Location = New System.Drawing.Point(8, 0)
    Me.fLabelFilter.Name = "fLabelFilter"
    Me.fLabelFilter.Size = New System.Drawing.Size(88, 16)
    Me.fLabelFilter.TabIndex = 0
    Me.fLabelFilter.Text = "Filter:"
    '
    'fButtonFitRowHeights
    '
    Me.fButtonFitRowHeights.FlatStyle = System.Windows.Forms.FlatStyle.System
    Me.fButtonFitRowHeights.Location = New System.Drawing.Point(8, 344)
    Me.fButtonFitRowHeights.Name = "fButtonFitRowHeights"
    Me.fButtonFitRowHeights.Size = New System.Drawing.Size(160, 23)
    Me.fButtonFitRowHeights.TabIndex = 2
    Me.fButtonFitRowHeights.Text = "Fit Row Heights"
    Me.fToolTip.SetToolTip(Me.fButtonFitRowHeights, "iGrid supplies you with functions that allow you to adjust" & Microsoft.VisualBasic.ChrW(13) & Microsoft.VisualBasic.ChrW(10) & "the height of the rows automatically.")
    '
    'fButtonFitColWidths
    '
    Me.fButtonFitColWidths.FlatStyle = System.Windows.Forms.FlatStyle.System
    Me.fButtonFitColWidths.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
    Me.fButtonFitColWidths.Location = New System.Drawing.Point(8, 376)
    Me.fButtonFitColWidths.Name = "fButtonFitColWidths"
    Me.fButtonFitColWidths.Size = New System.Drawing.Size(160, 23)
    Me.fButtonFitColWidths.TabIndex = 3
    Me.fButtonFitColWidths.Text = "Fit Col Widths"
    Me.fToolTip.SetToolTip(Me.fButtonFitColWidths, "iGrid supplies you with functions that allow you to adjust" & Microsoft.VisualBasic.ChrW(13) & Microsoft.VisualBasic.ChrW(10) & "the width of the columns automatically.")
    '
    'fContextMenuHeader
    '
    Me.fContextMenuHeader.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.fMenuItemType, Me.fMenuItemID, Me.fMenuItemName, Me.fMenuItemCountry, Me.fMenuItemPatron, Me.fMenuItemSales, Me.fMenuItemDebt, Me.fMenuItemNotes})
    '
    'fMenuItemType
    '
    Me.fMenuItemType.Checked = True
    Me.fMenuItemType.Index = 0
    Me.fMenuItemType.Text = "Type"
    '
    'fMenuItemID
    '
    Me.fMenuItemID.Checked = True
    Me.fMenuItemID.Index = 1
    Me.fMenuItemID.Text = "ID"
    '
    'fMenuItemName
    '
    Me.fMenuItemName.Checked = True
    Me.fMenuItemName.Index = 2
    Me.fMenuItemName.Text = "Name"
    '
    'fMenuItemCountry
    '
    Me.fMenuItemCountry.Checked = True
    Me.fMenuItemCountry.Index = 3
    Me.fMenuItemCountry.Text = "Country"
    '
    'fMenuItemPatron
    '
    Me.fMenuItemPatron.Checked = True
    Me.fMenuItemPatron.Index = 4
    Me.fMenuItemPatron.Text = "Patron"
    '
    'fMenuItemSales
    '
    Me.fMenuItemSales.Checked = True
    Me.fMenuItemSales.Index = 5
    Me.fMenuItemSales.Text = "Sales"
    '
    'fMenuItemDebt
    '
    Me.fMenuItemDebt.Checked = True
    Me.fMenuItemDebt.Index = 6
    Me.fMenuItemDebt.Text = "Debt"
    '
    'fMenuItemNotes
    '
    Me.fMenuItemNotes.Checked = True
    Me.fMenuItemNotes.Index = 7
    Me.fMenuItemNotes.Text = "Notes"
    '
    'FormMyCustomers
    '
    Me.AutoScaleBaseSize = New System.Drawing.Size(6, 16)
    Me.ClientSize = New System.Drawing.Size(771, 404)
    Me.Controls.Add(Me.fGrid)
    Me.Controls.Add(Me.fPanelOptions)
    Me.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
    Me.Name = "FormMyCustomers"
    Me.Text = "My Customers"
    CType(Me.fGrid, System.ComponentModel.ISupportInitialize).EndInit()
    Me.fPanelOptions.ResumeLayout(False)
    Me.fGroupBoxGridViewAndBehavior.ResumeLayout(False)
    Me.fPanelFocusRectangle.ResumeLayout(False)
    Me.fGroupBoxDataManipulation.ResumeLayout(False)
    Me.fPanelFilter.ResumeLayout(False)
    Me.ResumeLayout(False)

  End Sub

#Region "Control Bindings"

  Private WithEvents fGrid As EvteRio.Windows.iGridLib.iGrid

  Private WithEvents fCellStyleSubTotals As EvteRio.Windows.iGridLib.iGCellStyleDesign
  Private WithEvents fPanelOptions As System.Windows.Forms.Panel
  Private WithEvents fContextMenuHeader As System.Windows.Forms.ContextMenu
  Private WithEvents fMenuItemType As System.Windows.Forms.MenuItem
  Private WithEvents fMenuItemID As System.Windows.Forms.MenuItem
  Private WithEvents fMenuItemName As System.Windows.Forms.MenuItem
  Private WithEvents fMenuItemCountry As System.Windows.Forms.MenuItem
  Private WithEvents fMenuItemPatron As System.Windows.Forms.MenuItem
  Private WithEvents fMenuItemSales As System.Windows.Forms.MenuItem
  Private WithEvents fMenuItemNotes As System.Windows.Forms.MenuItem
  Private WithEvents fMenuItemDebt As System.Windows.Forms.MenuItem
  Private WithEvents fButtonFitRowHeights As System.Windows.Forms.Button
  Private WithEvents fButtonFitColWidths As System.Windows.Forms.Button
  Private WithEvents fGroupBoxDataManipulation As System.Windows.Forms.GroupBox
  Private WithEvents fPanelFilter As System.Windows.Forms.Panel
  Private WithEvents fRadioButtonFilterFinland As System.Windows.Forms.RadioButton
  Private WithEvents fRadioButtonFilterNo As System.Windows.Forms.RadioButton
  Private WithEvents fRadioButtonFilterDebtors As System.Windows.Forms.RadioButton
  Private WithEvents fLabelFilter As System.Windows.Forms.Label
  Private WithEvents fCheckBoxHighlightGreatSales As System.Windows.Forms.CheckBox
  Private WithEvents fGroupBoxGridViewAndBehavior As System.Windows.Forms.GroupBox
  Private WithEvents fPanelFocusRectangle As System.Windows.Forms.Panel
  Private WithEvents fRadioButtonSolid As System.Windows.Forms.RadioButton
  Private WithEvents fRadioButtonDottted As System.Windows.Forms.RadioButton
  Private WithEvents fLabelFocusRectangle As System.Windows.Forms.Label
  Private WithEvents fCheckBoxRowMode As System.Windows.Forms.CheckBox
  Private WithEvents fCheckBoxBackgroundPicture As System.Windows.Forms.CheckBox
  Private WithEvents fImageListHeader As System.Windows.Forms.ImageList
  Private WithEvents fDropDownListType As iGDropDownList
  Private WithEvents fDropDownListCountry As iGDropDownList
  Private WithEvents fCheckBoxSingleClickEdit As System.Windows.Forms.CheckBox
  Private WithEvents fImageListType As System.Windows.Forms.ImageList
  Private WithEvents fCheckBoxShowControlsInAllCells As System.Windows.Forms.CheckBox
  Private WithEvents fToolTip As System.Windows.Forms.ToolTip
  Private WithEvents fCellStyleType As iGCellStyle
  Private WithEvents fCellStyleID As iGCellStyle
  Private WithEvents fCellStyleName As iGCellStyle
  Private WithEvents fCellStyleCountry As iGCellStyle
  Private WithEvents fCellStylePatron As iGCellStyle
  Private WithEvents fCellStyleSales As iGCellStyle
  Private WithEvents fCellStyleDebt As iGCellStyle
  Private WithEvents fCellStyleNotes As iGCellStyle
  Private WithEvents fColHdrStyleType As iGColHdrStyle
  Private WithEvents fColHdrStyleID As iGColHdrStyle
  Private WithEvents fColHdrStyleName As iGColHdrStyle
  Private WithEvents fColHdrStyleCountry As iGColHdrStyle
  Private WithEvents fColHdrStylePatron As iGColHdrStyle
  Private WithEvents fColHdrStyleSales As iGColHdrStyle
  Private WithEvents fColHdrStyleDebt As iGColHdrStyle
  Private WithEvents fColHdrStyleNotes As iGColHdrStyle
  Private WithEvents fCellStyleGroup As iGCellStyle
  Private WithEvents fImageListCountries As System.Windows.Forms.ImageList

#End Region

End Class
