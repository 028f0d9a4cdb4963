<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormCustomDraw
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
        Dim CellPattern1 As EvteRio.Windows.iGridLib.iGCellPattern
        Dim CellPattern44 As EvteRio.Windows.iGridLib.iGCellPattern
        Dim CellPattern45 As EvteRio.Windows.iGridLib.iGCellPattern
        Dim CellPattern7 As EvteRio.Windows.iGridLib.iGCellPattern
        Dim CellPattern3 As EvteRio.Windows.iGridLib.iGCellPattern
        Dim CellPattern8 As EvteRio.Windows.iGridLib.iGCellPattern
        Dim CellPattern11 As EvteRio.Windows.iGridLib.iGCellPattern
        Dim CellPattern12 As EvteRio.Windows.iGridLib.iGCellPattern
        Dim CellPattern13 As EvteRio.Windows.iGridLib.iGCellPattern
        Dim CellPattern14 As EvteRio.Windows.iGridLib.iGCellPattern
        Dim CellPattern5 As EvteRio.Windows.iGridLib.iGCellPattern
        Dim CellPattern4 As EvteRio.Windows.iGridLib.iGCellPattern
        Dim CellPattern15 As EvteRio.Windows.iGridLib.iGCellPattern
        Dim CellPattern16 As EvteRio.Windows.iGridLib.iGCellPattern
        Dim CellPattern17 As EvteRio.Windows.iGridLib.iGCellPattern
        Dim CellPattern18 As EvteRio.Windows.iGridLib.iGCellPattern
        Dim CellPattern19 As EvteRio.Windows.iGridLib.iGCellPattern
        Dim CellPattern10 As EvteRio.Windows.iGridLib.iGCellPattern
        Dim CellPattern39 As EvteRio.Windows.iGridLib.iGCellPattern
        Dim CellPattern40 As EvteRio.Windows.iGridLib.iGCellPattern
        Dim CellPattern41 As EvteRio.Windows.iGridLib.iGCellPattern
        Dim CellPattern2 As EvteRio.Windows.iGridLib.iGCellPattern
        Dim CellPattern42 As EvteRio.Windows.iGridLib.iGCellPattern
        Dim CellPattern43 As EvteRio.Windows.iGridLib.iGCellPattern
        Dim ColPattern1 As EvteRio.Windows.iGridLib.iGColPattern
        Dim ColPattern2 As EvteRio.Windows.iGridLib.iGColPattern
        Dim ColPattern3 As EvteRio.Windows.iGridLib.iGColPattern
        Dim ColPattern4 As EvteRio.Windows.iGridLib.iGColPattern
        Dim ColPattern5 As EvteRio.Windows.iGridLib.iGColPattern
        Dim RowPattern1 As EvteRio.Windows.iGridLib.iGRowPattern
        Dim RowPattern2 As EvteRio.Windows.iGridLib.iGRowPattern
        Dim RowPattern3 As EvteRio.Windows.iGridLib.iGRowPattern
        Dim RowPattern4 As EvteRio.Windows.iGridLib.iGRowPattern
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormCustomDraw))
        ColPattern1 = New EvteRio.Windows.iGridLib.iGColPattern()
        ColPattern2 = New EvteRio.Windows.iGridLib.iGColPattern()
        ColPattern3 = New EvteRio.Windows.iGridLib.iGColPattern()
        ColPattern4 = New EvteRio.Windows.iGridLib.iGColPattern()
        ColPattern5 = New EvteRio.Windows.iGridLib.iGColPattern()
        RowPattern1 = New EvteRio.Windows.iGridLib.iGRowPattern()
        RowPattern2 = New EvteRio.Windows.iGridLib.iGRowPattern()
        RowPattern3 = New EvteRio.Windows.iGridLib.iGRowPattern()
        RowPattern4 = New EvteRio.Windows.iGridLib.iGRowPattern()
        CellPattern1 = New EvteRio.Windows.iGridLib.iGCellPattern()
        CellPattern4 = New EvteRio.Windows.iGridLib.iGCellPattern()
        CellPattern10 = New EvteRio.Windows.iGridLib.iGCellPattern()
        CellPattern39 = New EvteRio.Windows.iGridLib.iGCellPattern()
        CellPattern40 = New EvteRio.Windows.iGridLib.iGCellPattern()
        CellPattern41 = New EvteRio.Windows.iGridLib.iGCellPattern()
        CellPattern2 = New EvteRio.Windows.iGridLib.iGCellPattern()
        CellPattern42 = New EvteRio.Windows.iGridLib.iGCellPattern()
        CellPattern43 = New EvteRio.Windows.iGridLib.iGCellPattern()
        CellPattern44 = New EvteRio.Windows.iGridLib.iGCellPattern()
        CellPattern45 = New EvteRio.Windows.iGridLib.iGCellPattern()
        CellPattern7 = New EvteRio.Windows.iGridLib.iGCellPattern()
        CellPattern3 = New EvteRio.Windows.iGridLib.iGCellPattern()
        CellPattern8 = New EvteRio.Windows.iGridLib.iGCellPattern()
        CellPattern11 = New EvteRio.Windows.iGridLib.iGCellPattern()
        CellPattern12 = New EvteRio.Windows.iGridLib.iGCellPattern()
        CellPattern13 = New EvteRio.Windows.iGridLib.iGCellPattern()
        CellPattern14 = New EvteRio.Windows.iGridLib.iGCellPattern()
        CellPattern5 = New EvteRio.Windows.iGridLib.iGCellPattern()
        CellPattern15 = New EvteRio.Windows.iGridLib.iGCellPattern()
        CellPattern16 = New EvteRio.Windows.iGridLib.iGCellPattern()
        CellPattern17 = New EvteRio.Windows.iGridLib.iGCellPattern()
        CellPattern18 = New EvteRio.Windows.iGridLib.iGCellPattern()
        CellPattern19 = New EvteRio.Windows.iGridLib.iGCellPattern()
        Me.fCellStyleNormalCells = New EvteRio.Windows.iGridLib.iGCellStyle(True)
        Me.fCellStyleCustDrawBackground = New EvteRio.Windows.iGridLib.iGCellStyle(True)
        Me.fColHdrStyleCustDrawBackground = New EvteRio.Windows.iGridLib.iGColHdrStyle(True)
        Me.fCellStyleCustDrawForeground = New EvteRio.Windows.iGridLib.iGCellStyle(True)
        Me.fColHdrStyleCustDrawForeground = New EvteRio.Windows.iGridLib.iGColHdrStyle(True)
        Me.fCellStyleCustDraw = New EvteRio.Windows.iGridLib.iGCellStyle(True)
        Me.fColHdrStyleCustDraw = New EvteRio.Windows.iGridLib.iGColHdrStyle(True)
        Me.fCellStyleDescription = New EvteRio.Windows.iGridLib.iGCellStyle(True)
        Me.fCellStyleText = New EvteRio.Windows.iGridLib.iGCellStyleDesign()
        Me.fCellStyleCheckBox = New EvteRio.Windows.iGridLib.iGCellStyleDesign()
        Me.fCellStyleCombo = New EvteRio.Windows.iGridLib.iGCellStyleDesign()
        Me.fCellStyleBottomCells = New EvteRio.Windows.iGridLib.iGCellStyleDesign()
        Me.fCellStyleBottomRight = New EvteRio.Windows.iGridLib.iGCellStyleDesign()
        Me.fGrid = New EvteRio.Windows.iGridLib.iGrid()
        Me.fImageList = New System.Windows.Forms.ImageList(Me.components)
        Me.fDropDownList = New EvteRio.Windows.iGridLib.iGDropDownList()
        CType(Me.fGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'fCellStyleNormalCells
        '
        Me.fCellStyleNormalCells.DropDownControl = Nothing
        Me.fCellStyleNormalCells.EmptyStringAs = EvteRio.Windows.iGridLib.iGEmptyStringAs.Null
        Me.fCellStyleNormalCells.Flags = EvteRio.Windows.iGridLib.iGCellFlags.DisplayText Or EvteRio.Windows.iGridLib.iGCellFlags.DisplayImage
        Me.fCellStyleNormalCells.ImageList = Nothing
        Me.fCellStyleNormalCells.SingleClickEdit = EvteRio.Windows.iGridLib.iGBool.[False]
        Me.fCellStyleNormalCells.ValueType = Nothing
        '
        'fCellStyleCustDrawBackground
        '
        Me.fCellStyleCustDrawBackground.CustomDrawFlags = EvteRio.Windows.iGridLib.iGCustomDrawFlags.Background
        Me.fCellStyleCustDrawBackground.DropDownControl = Nothing
        Me.fCellStyleCustDrawBackground.EmptyStringAs = EvteRio.Windows.iGridLib.iGEmptyStringAs.Null
        Me.fCellStyleCustDrawBackground.Flags = EvteRio.Windows.iGridLib.iGCellFlags.DisplayText Or EvteRio.Windows.iGridLib.iGCellFlags.DisplayImage
        Me.fCellStyleCustDrawBackground.ImageList = Nothing
        Me.fCellStyleCustDrawBackground.SingleClickEdit = EvteRio.Windows.iGridLib.iGBool.[False]
        Me.fCellStyleCustDrawBackground.ValueType = Nothing
        '
        'fColHdrStyleCustDrawBackground
        '
        Me.fColHdrStyleCustDrawBackground.CustomDrawFlags = EvteRio.Windows.iGridLib.iGCustomDrawFlags.Background
        Me.fColHdrStyleCustDrawBackground.Flags = EvteRio.Windows.iGridLib.iGColHdrFlags.DisplayText Or EvteRio.Windows.iGridLib.iGColHdrFlags.DisplayImage
        Me.fColHdrStyleCustDrawBackground.ImageList = Nothing
        '
        'fCellStyleCustDrawForeground
        '
        Me.fCellStyleCustDrawForeground.CustomDrawFlags = EvteRio.Windows.iGridLib.iGCustomDrawFlags.Foreground
        Me.fCellStyleCustDrawForeground.DropDownControl = Nothing
        Me.fCellStyleCustDrawForeground.EmptyStringAs = EvteRio.Windows.iGridLib.iGEmptyStringAs.Null
        Me.fCellStyleCustDrawForeground.Flags = EvteRio.Windows.iGridLib.iGCellFlags.DisplayText Or EvteRio.Windows.iGridLib.iGCellFlags.DisplayImage
        Me.fCellStyleCustDrawForeground.ImageList = Nothing
        Me.fCellStyleCustDrawForeground.SingleClickEdit = EvteRio.Windows.iGridLib.iGBool.[False]
        Me.fCellStyleCustDrawForeground.ValueType = Nothing
        '
        'fColHdrStyleCustDrawForeground
        '
        Me.fColHdrStyleCustDrawForeground.CustomDrawFlags = EvteRio.Windows.iGridLib.iGCustomDrawFlags.Foreground
        Me.fColHdrStyleCustDrawForeground.Flags = EvteRio.Windows.iGridLib.iGColHdrFlags.DisplayText Or EvteRio.Windows.iGridLib.iGColHdrFlags.DisplayImage
        Me.fColHdrStyleCustDrawForeground.ImageList = Nothing
        '
        'fCellStyleCustDraw
        '
        Me.fCellStyleCustDraw.CustomDrawFlags = EvteRio.Windows.iGridLib.iGCustomDrawFlags.Foreground Or EvteRio.Windows.iGridLib.iGCustomDrawFlags.Background
        Me.fCellStyleCustDraw.DropDownControl = Nothing
        Me.fCellStyleCustDraw.EmptyStringAs = EvteRio.Windows.iGridLib.iGEmptyStringAs.Null
        Me.fCellStyleCustDraw.Flags = EvteRio.Windows.iGridLib.iGCellFlags.DisplayText Or EvteRio.Windows.iGridLib.iGCellFlags.DisplayImage
        Me.fCellStyleCustDraw.ImageList = Nothing
        Me.fCellStyleCustDraw.SingleClickEdit = EvteRio.Windows.iGridLib.iGBool.[False]
        Me.fCellStyleCustDraw.ValueType = Nothing
        '
        'fColHdrStyleCustDraw
        '
        Me.fColHdrStyleCustDraw.CustomDrawFlags = EvteRio.Windows.iGridLib.iGCustomDrawFlags.Foreground Or EvteRio.Windows.iGridLib.iGCustomDrawFlags.Background
        Me.fColHdrStyleCustDraw.Flags = EvteRio.Windows.iGridLib.iGColHdrFlags.DisplayText Or EvteRio.Windows.iGridLib.iGColHdrFlags.DisplayImage
        Me.fColHdrStyleCustDraw.ImageList = Nothing
        '
        'fCellStyleDescription
        '
        Me.fCellStyleDescription.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.fCellStyleDescription.DropDownControl = Nothing
        Me.fCellStyleDescription.EmptyStringAs = EvteRio.Windows.iGridLib.iGEmptyStringAs.Null
        Me.fCellStyleDescription.Flags = EvteRio.Windows.iGridLib.iGCellFlags.DisplayText Or EvteRio.Windows.iGridLib.iGCellFlags.DisplayImage
        Me.fCellStyleDescription.ImageList = Nothing
        Me.fCellStyleDescription.SingleClickEdit = EvteRio.Windows.iGridLib.iGBool.[True]
        Me.fCellStyleDescription.ValueType = Nothing
        '
        'fCellStyleText
        '
        Me.fCellStyleText.DropDownControl = Nothing
        Me.fCellStyleText.EmptyStringAs = EvteRio.Windows.iGridLib.iGEmptyStringAs.NotSet
        Me.fCellStyleText.Flags = EvteRio.Windows.iGridLib.iGCellFlags.WordWrap
        Me.fCellStyleText.ImageList = Nothing
        Me.fCellStyleText.SingleClickEdit = EvteRio.Windows.iGridLib.iGBool.NotSet
        Me.fCellStyleText.Type = EvteRio.Windows.iGridLib.iGCellType.Text
        Me.fCellStyleText.ValueType = Nothing
        '
        'fCellStyleCheckBox
        '
        Me.fCellStyleCheckBox.DropDownControl = Nothing
        Me.fCellStyleCheckBox.EmptyStringAs = EvteRio.Windows.iGridLib.iGEmptyStringAs.NotSet
        Me.fCellStyleCheckBox.Flags = EvteRio.Windows.iGridLib.iGCellFlags.WordWrap
        Me.fCellStyleCheckBox.ImageList = Nothing
        Me.fCellStyleCheckBox.SingleClickEdit = EvteRio.Windows.iGridLib.iGBool.NotSet
        Me.fCellStyleCheckBox.Type = EvteRio.Windows.iGridLib.iGCellType.Check
        Me.fCellStyleCheckBox.ValueType = Nothing
        '
        'fCellStyleCombo
        '
        Me.fCellStyleCombo.DropDownControl = Me.fDropDownList
        Me.fCellStyleCombo.EmptyStringAs = EvteRio.Windows.iGridLib.iGEmptyStringAs.NotSet
        Me.fCellStyleCombo.Flags = EvteRio.Windows.iGridLib.iGCellFlags.WordWrap
        Me.fCellStyleCombo.ImageList = Nothing
        Me.fCellStyleCombo.SingleClickEdit = EvteRio.Windows.iGridLib.iGBool.NotSet
        Me.fCellStyleCombo.ValueType = Nothing
        '
        'fCellStyleBottomCells
        '
        Me.fCellStyleBottomCells.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.fCellStyleBottomCells.CustomDrawFlags = EvteRio.Windows.iGridLib.iGCustomDrawFlags.None
        Me.fCellStyleBottomCells.DropDownControl = Nothing
        Me.fCellStyleBottomCells.EmptyStringAs = EvteRio.Windows.iGridLib.iGEmptyStringAs.NotSet
        Me.fCellStyleBottomCells.Flags = EvteRio.Windows.iGridLib.iGCellFlags.WordWrap
        Me.fCellStyleBottomCells.ImageList = Nothing
        Me.fCellStyleBottomCells.Selectable = EvteRio.Windows.iGridLib.iGBool.[True]
        Me.fCellStyleBottomCells.SingleClickEdit = EvteRio.Windows.iGridLib.iGBool.NotSet
        Me.fCellStyleBottomCells.TextFormatFlags = EvteRio.Windows.iGridLib.iGStringFormatFlags.NoWrap
        Me.fCellStyleBottomCells.ValueType = Nothing
        '
        'fCellStyleBottomRight
        '
        Me.fCellStyleBottomRight.BackColor = System.Drawing.Color.White
        Me.fCellStyleBottomRight.DropDownControl = Nothing
        Me.fCellStyleBottomRight.EmptyStringAs = EvteRio.Windows.iGridLib.iGEmptyStringAs.NotSet
        Me.fCellStyleBottomRight.Flags = EvteRio.Windows.iGridLib.iGCellFlags.WordWrap
        Me.fCellStyleBottomRight.ImageList = Nothing
        Me.fCellStyleBottomRight.Selectable = EvteRio.Windows.iGridLib.iGBool.[True]
        Me.fCellStyleBottomRight.SingleClickEdit = EvteRio.Windows.iGridLib.iGBool.NotSet
        Me.fCellStyleBottomRight.ValueType = Nothing
        '
        'fGrid
        '
        Me.fGrid.Appearance = EvteRio.Windows.iGridLib.iGControlPaintAppearance.StyleSystem
        Me.fGrid.BackColor = System.Drawing.Color.SkyBlue
        Me.fGrid.BackgroundImage = CType(resources.GetObject("fGrid.BackgroundImage"), System.Drawing.Image)
        ColPattern1.CellStyle = Me.fCellStyleNormalCells
        ColPattern1.DefaultCellImageIndex = 0
        ColPattern1.DefaultCellValue = "CustomDraw = false, CustomDrawBk = true"
        ColPattern1.ImageIndex = 0
        ColPattern1.Key = "Normal cells"
        ColPattern1.SortType = EvteRio.Windows.iGridLib.iGSortType.None
        ColPattern1.Text = "Text"
        ColPattern1.Width = 73
        ColPattern2.CellStyle = Me.fCellStyleCustDrawBackground
        ColPattern2.ColHdrStyle = Me.fColHdrStyleCustDrawBackground
        ColPattern2.DefaultCellImageIndex = 0
        ColPattern2.DefaultCellValue = "CustomDraw = false, CustomDrawBk = true"
        ColPattern2.ImageIndex = 0
        ColPattern2.Key = "Cells with custom draw background"
        ColPattern2.SortType = EvteRio.Windows.iGridLib.iGSortType.None
        ColPattern2.Text = "Text"
        ColPattern2.Width = 73
        ColPattern3.CellStyle = Me.fCellStyleCustDrawForeground
        ColPattern3.ColHdrStyle = Me.fColHdrStyleCustDrawForeground
        ColPattern3.DefaultCellImageIndex = 0
        ColPattern3.DefaultCellValue = "CustomDraw = false, CustomDrawBk = true"
        ColPattern3.ImageIndex = 0
        ColPattern3.Key = "Cells with custom draw foreground"
        ColPattern3.SortType = EvteRio.Windows.iGridLib.iGSortType.None
        ColPattern3.Text = "Text"
        ColPattern3.Width = 51
        ColPattern4.CellStyle = Me.fCellStyleCustDraw
        ColPattern4.ColHdrStyle = Me.fColHdrStyleCustDraw
        ColPattern4.Key = "Custom draw cells"
        ColPattern4.SortType = EvteRio.Windows.iGridLib.iGSortType.None
        ColPattern4.Text = "Text"
        ColPattern4.Width = 49
        ColPattern5.CellStyle = Me.fCellStyleDescription
        ColPattern5.IncludeInSelect = False
        ColPattern5.SortType = EvteRio.Windows.iGridLib.iGSortType.None
        ColPattern5.Text = "Type of row"
        ColPattern5.Width = 86
        Me.fGrid.Cols.AddRange(New EvteRio.Windows.iGridLib.iGColPattern() {ColPattern1, ColPattern2, ColPattern3, ColPattern4, ColPattern5})
        Me.fGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.fGrid.Header.AutoHeightFlags = EvteRio.Windows.iGridLib.iGHdrAutoHeightFlags.None
        Me.fGrid.Header.DrawSystem = False
        Me.fGrid.Header.Height = 50
        Me.fGrid.Header.HGridLinesStyle = New EvteRio.Windows.iGridLib.iGPenStyle(System.Drawing.SystemColors.ControlDark, 1, System.Drawing.Drawing2D.DashStyle.Solid)
        Me.fGrid.Header.HotTrackFlags = EvteRio.Windows.iGridLib.iGHdrHotTrackFlags.DrawPressedState Or EvteRio.Windows.iGridLib.iGHdrHotTrackFlags.DrawHotState
        Me.fGrid.Header.ImageList = Me.fImageList
        Me.fGrid.Header.VGridLinesStyle = New EvteRio.Windows.iGridLib.iGPenStyle(System.Drawing.SystemColors.ControlDark, 1, System.Drawing.Drawing2D.DashStyle.Solid)
        Me.fGrid.ImageList = Me.fImageList
        Me.fGrid.Location = New System.Drawing.Point(0, 0)
        Me.fGrid.Name = "fGrid"
        Me.fGrid.RowHeader.BackColor = System.Drawing.Color.Empty
        Me.fGrid.RowHeader.HGridLinesStyle = New EvteRio.Windows.iGridLib.iGPenStyle(System.Drawing.SystemColors.ControlDark, 0, System.Drawing.Drawing2D.DashStyle.Solid)
        Me.fGrid.RowHeader.VGridLinesStyle = New EvteRio.Windows.iGridLib.iGPenStyle(System.Drawing.SystemColors.ControlDark, 0, System.Drawing.Drawing2D.DashStyle.Solid)
        RowPattern1.Height = 50
        RowPattern1.Key = "Text cells"
        RowPattern2.Height = 50
        RowPattern2.Key = "Check box cells"
        RowPattern3.Height = 50
        RowPattern3.Key = "Combo cells"
        RowPattern4.Height = 170
        CellPattern4.ImageIndex = 0
        CellPattern4.Style = Me.fCellStyleText
        CellPattern4.Value = "Text"
        CellPattern10.ImageIndex = 0
        CellPattern10.Style = Me.fCellStyleText
        CellPattern10.Value = "Text"
        CellPattern39.ImageIndex = 0
        CellPattern39.Style = Me.fCellStyleText
        CellPattern39.Value = "Text"
        CellPattern40.ImageIndex = 0
        CellPattern40.Style = Me.fCellStyleText
        CellPattern40.Value = "Text"
        CellPattern41.Style = Me.fCellStyleText
        CellPattern41.Value = "Text cells"
        CellPattern42.ImageIndex = 0
        CellPattern42.Style = Me.fCellStyleCheckBox
        CellPattern42.Value = "Text"
        CellPattern43.ImageIndex = 0
        CellPattern43.Style = Me.fCellStyleCheckBox
        CellPattern43.Value = "Text"
        CellPattern44.ImageIndex = 0
        CellPattern44.Style = Me.fCellStyleCheckBox
        CellPattern44.Value = "Text"
        CellPattern45.Style = Me.fCellStyleCheckBox
        CellPattern45.Value = "Text"
        CellPattern7.Value = "Check box cells"
        CellPattern8.ImageIndex = 0
        CellPattern8.Style = Me.fCellStyleCombo
        CellPattern8.Value = "Text"
        CellPattern11.ImageIndex = 0
        CellPattern11.Style = Me.fCellStyleCombo
        CellPattern11.Value = "Text"
        CellPattern12.ImageIndex = 0
        CellPattern12.Style = Me.fCellStyleCombo
        CellPattern12.Value = "Text"
        CellPattern13.Style = Me.fCellStyleCombo
        CellPattern13.Value = "Text"
        CellPattern14.Value = "Combo cells"
        CellPattern15.Style = Me.fCellStyleBottomCells
        CellPattern15.Value = "Normal cells"
        CellPattern16.Style = Me.fCellStyleBottomCells
        CellPattern16.Value = "Custom draw background cells"
        CellPattern17.Style = Me.fCellStyleBottomCells
        CellPattern17.Value = "Custom draw foreground cells"
        CellPattern18.Style = Me.fCellStyleBottomCells
        CellPattern18.Value = "Custom draw cells"
        CellPattern19.Style = Me.fCellStyleBottomRight
        Me.fGrid.Rows.AddRange(New EvteRio.Windows.iGridLib.iGRowPattern() {RowPattern1, RowPattern2, RowPattern3, RowPattern4}, New EvteRio.Windows.iGridLib.iGCellPattern() {CellPattern1, CellPattern4, CellPattern10, CellPattern39, CellPattern40, CellPattern41, CellPattern2, CellPattern42, CellPattern43, CellPattern44, CellPattern45, CellPattern7, CellPattern3, CellPattern8, CellPattern11, CellPattern12, CellPattern13, CellPattern14, CellPattern5, CellPattern15, CellPattern16, CellPattern17, CellPattern18, CellPattern19})
        Me.fGrid.SearchAsType.SearchCol = Nothing
        Me.fGrid.SelCellsBackColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.fGrid.SelCellsBackColorNoFocus = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.fGrid.SelCellsForeColor = System.Drawing.SystemColors.WindowText
        Me.fGrid.SelCellsForeColorNoFocus = System.Drawing.SystemColors.WindowText
        Me.fGrid.SelectionMode = EvteRio.Windows.iGridLib.iGSelectionMode.MultiExtended
        Me.fGrid.SelRowsBackColor = System.Drawing.Color.Empty
        Me.fGrid.SelRowsBackColorNoFocus = System.Drawing.Color.Empty
        Me.fGrid.SelRowsForeColor = System.Drawing.Color.Empty
        Me.fGrid.SelRowsForeColorNoFocus = System.Drawing.Color.Empty
        Me.fGrid.Size = New System.Drawing.Size(448, 397)
        Me.fGrid.TabIndex = 0
        '
        'fImageList
        '
        Me.fImageList.ImageStream = CType(resources.GetObject("fImageList.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.fImageList.TransparentColor = System.Drawing.Color.Transparent
        Me.fImageList.Images.SetKeyName(0, "")
        '
        'fDropDownList
        '
        Me.fDropDownList.Items.AddRange(New EvteRio.Windows.iGridLib.iGDropDownListItem() {New EvteRio.Windows.iGridLib.iGDropDownListItem("Value1", Nothing, -1, True), New EvteRio.Windows.iGridLib.iGDropDownListItem("Value2", Nothing, -1, True), New EvteRio.Windows.iGridLib.iGDropDownListItem("Value3", Nothing, -1, True)})
        '
        'FormCustomDraw
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(448, 397)
        Me.Controls.Add(Me.fGrid)
        Me.Name = "FormCustomDraw"
        Me.Text = "Custom Draw Cells"
        CType(Me.fGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Private WithEvents fGrid As EvteRio.Windows.iGridLib.iGrid
    Private WithEvents fImageList As System.Windows.Forms.ImageList
    Private WithEvents fCellStyleBottomCells As EvteRio.Windows.iGridLib.iGCellStyleDesign
    Private WithEvents fCellStyleText As EvteRio.Windows.iGridLib.iGCellStyleDesign
    Private WithEvents fCellStyleCheckBox As EvteRio.Windows.iGridLib.iGCellStyleDesign
    Private WithEvents fCellStyleCombo As EvteRio.Windows.iGridLib.iGCellStyleDesign
    Private WithEvents fCellStyleBottomRight As EvteRio.Windows.iGridLib.iGCellStyleDesign
    Private WithEvents fCellStyleNormalCells As EvteRio.Windows.iGridLib.iGCellStyle
    Private WithEvents fCellStyleCustDrawBackground As EvteRio.Windows.iGridLib.iGCellStyle
    Private WithEvents fCellStyleCustDrawForeground As EvteRio.Windows.iGridLib.iGCellStyle
    Private WithEvents fCellStyleCustDraw As EvteRio.Windows.iGridLib.iGCellStyle
    Private WithEvents fCellStyleDescription As EvteRio.Windows.iGridLib.iGCellStyle
    Private WithEvents fColHdrStyleCustDrawBackground As EvteRio.Windows.iGridLib.iGColHdrStyle
    Private WithEvents fColHdrStyleCustDrawForeground As EvteRio.Windows.iGridLib.iGColHdrStyle
    Private WithEvents fColHdrStyleCustDraw As EvteRio.Windows.iGridLib.iGColHdrStyle
    Private WithEvents fDropDownList As EvteRio.Windows.iGridLib.iGDropDownList
End Class
