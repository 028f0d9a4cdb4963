<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormRightToLeft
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormRightToLeft))
        Dim iGridColPattern1 As EvteRio.Windows.iGridLib.iGColPattern = New EvteRio.Windows.iGridLib.iGColPattern()
        Dim iGridColPattern2 As EvteRio.Windows.iGridLib.iGColPattern = New EvteRio.Windows.iGridLib.iGColPattern()
        Dim iGridColPattern3 As EvteRio.Windows.iGridLib.iGColPattern = New EvteRio.Windows.iGridLib.iGColPattern()
        Dim iGridColPattern4 As EvteRio.Windows.iGridLib.iGColPattern = New EvteRio.Windows.iGridLib.iGColPattern()
        Me.fCellStyleColText = New EvteRio.Windows.iGridLib.iGCellStyle(True)
        Me.fColHdrStyleColText = New EvteRio.Windows.iGridLib.iGColHdrStyle(True)
        Me.fCellStyleColCheck = New EvteRio.Windows.iGridLib.iGCellStyle(True)
        Me.fColHdrStyleColCheck = New EvteRio.Windows.iGridLib.iGColHdrStyle(True)
        Me.fCellStyleColText2 = New EvteRio.Windows.iGridLib.iGCellStyle(True)
        Me.fColHdrStyleColText2 = New EvteRio.Windows.iGridLib.iGColHdrStyle(True)
        Me.fCellStyleColText3 = New EvteRio.Windows.iGridLib.iGCellStyle(True)
        Me.fColHdrStyleColText3 = New EvteRio.Windows.iGridLib.iGColHdrStyle(True)
        Me.fImageList = New System.Windows.Forms.ImageList(Me.components)
        Me.fCheckBoxRTL = New System.Windows.Forms.CheckBox()
        Me.fGrid = New EvteRio.Windows.iGridLib.iGrid()
        CType(Me.fGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'fCellStyleColText
        '
        Me.fCellStyleColText.DropDownControl = Nothing
        Me.fCellStyleColText.EmptyStringAs = EvteRio.Windows.iGridLib.iGEmptyStringAs.Null
        Me.fCellStyleColText.Flags = CType((EvteRio.Windows.iGridLib.iGCellFlags.DisplayText Or EvteRio.Windows.iGridLib.iGCellFlags.DisplayImage), EvteRio.Windows.iGridLib.iGCellFlags)
        Me.fCellStyleColText.ImageList = Nothing
        Me.fCellStyleColText.SingleClickEdit = EvteRio.Windows.iGridLib.iGBool.[True]
        Me.fCellStyleColText.TextAlign = EvteRio.Windows.iGridLib.iGContentAlignment.MiddleLeft
        Me.fCellStyleColText.ValueType = Nothing
        '
        'fColHdrStyleColText
        '
        Me.fColHdrStyleColText.Flags = CType((EvteRio.Windows.iGridLib.iGColHdrFlags.DisplayText Or EvteRio.Windows.iGridLib.iGColHdrFlags.DisplayImage), EvteRio.Windows.iGridLib.iGColHdrFlags)
        Me.fColHdrStyleColText.ImageList = Nothing
        Me.fColHdrStyleColText.TextAlign = EvteRio.Windows.iGridLib.iGContentAlignment.MiddleLeft
        Me.fColHdrStyleColText.Type = EvteRio.Windows.iGridLib.iGColHdrType.Default
        Me.fColHdrStyleColText.TypeFlags = EvteRio.Windows.iGridLib.iGColHdrTypeFlags.AutoStretch
        '
        'fCellStyleColCheck
        '
        Me.fCellStyleColCheck.DropDownControl = Nothing
        Me.fCellStyleColCheck.EmptyStringAs = EvteRio.Windows.iGridLib.iGEmptyStringAs.Null
        Me.fCellStyleColCheck.Flags = CType((EvteRio.Windows.iGridLib.iGCellFlags.DisplayText Or EvteRio.Windows.iGridLib.iGCellFlags.DisplayImage), EvteRio.Windows.iGridLib.iGCellFlags)
        Me.fCellStyleColCheck.ImageList = Nothing
        Me.fCellStyleColCheck.ReadOnly = EvteRio.Windows.iGridLib.iGBool.[True]
        Me.fCellStyleColCheck.SingleClickEdit = EvteRio.Windows.iGridLib.iGBool.[True]
        Me.fCellStyleColCheck.TextAlign = EvteRio.Windows.iGridLib.iGContentAlignment.MiddleCenter
        Me.fCellStyleColCheck.TextFormatFlags = CType(32768, EvteRio.Windows.iGridLib.iGStringFormatFlags)
        Me.fCellStyleColCheck.TextPosToImage = EvteRio.Windows.iGridLib.iGTextPosToImage.Near
        Me.fCellStyleColCheck.TextTrimming = EvteRio.Windows.iGridLib.iGStringTrimming.EllipsisCharacter
        Me.fCellStyleColCheck.Type = EvteRio.Windows.iGridLib.iGCellType.CheckBox
        Me.fCellStyleColCheck.TypeFlags = EvteRio.Windows.iGridLib.iGCellTypeFlags.AllowInvalidValue
        Me.fCellStyleColCheck.ValueType = Nothing
        '
        'fColHdrStyleColCheck
        '
        Me.fColHdrStyleColCheck.Flags = CType((EvteRio.Windows.iGridLib.iGColHdrFlags.DisplayText Or EvteRio.Windows.iGridLib.iGColHdrFlags.DisplayImage), EvteRio.Windows.iGridLib.iGColHdrFlags)
        Me.fColHdrStyleColCheck.ImageList = Nothing
        Me.fColHdrStyleColCheck.TextAlign = EvteRio.Windows.iGridLib.iGContentAlignment.MiddleCenter
        Me.fColHdrStyleColCheck.Type = EvteRio.Windows.iGridLib.iGColHdrType.Default
        Me.fColHdrStyleColCheck.TypeFlags = EvteRio.Windows.iGridLib.iGColHdrTypeFlags.AutoStretch
        '
        'fCellStyleColText2
        '
        Me.fCellStyleColText2.DropDownControl = Nothing
        Me.fCellStyleColText2.EmptyStringAs = EvteRio.Windows.iGridLib.iGEmptyStringAs.Null
        Me.fCellStyleColText2.Flags = CType((EvteRio.Windows.iGridLib.iGCellFlags.DisplayText Or EvteRio.Windows.iGridLib.iGCellFlags.DisplayImage), EvteRio.Windows.iGridLib.iGCellFlags)
        Me.fCellStyleColText2.ImageAlign = EvteRio.Windows.iGridLib.iGContentAlignment.MiddleRight
        Me.fCellStyleColText2.ImageList = Nothing
        Me.fCellStyleColText2.ReadOnly = EvteRio.Windows.iGridLib.iGBool.[True]
        Me.fCellStyleColText2.SingleClickEdit = EvteRio.Windows.iGridLib.iGBool.[True]
        Me.fCellStyleColText2.TextAlign = EvteRio.Windows.iGridLib.iGContentAlignment.MiddleLeft
        Me.fCellStyleColText2.TextFormatFlags = CType(32768, EvteRio.Windows.iGridLib.iGStringFormatFlags)
        Me.fCellStyleColText2.TextPosToImage = EvteRio.Windows.iGridLib.iGTextPosToImage.Near
        Me.fCellStyleColText2.TextTrimming = EvteRio.Windows.iGridLib.iGStringTrimming.EllipsisCharacter
        Me.fCellStyleColText2.TypeFlags = EvteRio.Windows.iGridLib.iGCellTypeFlags.AllowInvalidValue
        Me.fCellStyleColText2.ValueType = Nothing
        '
        'fColHdrStyleColText2
        '
        Me.fColHdrStyleColText2.Flags = CType((EvteRio.Windows.iGridLib.iGColHdrFlags.DisplayText Or EvteRio.Windows.iGridLib.iGColHdrFlags.DisplayImage), EvteRio.Windows.iGridLib.iGColHdrFlags)
        Me.fColHdrStyleColText2.ImageAlign = EvteRio.Windows.iGridLib.iGContentAlignment.MiddleRight
        Me.fColHdrStyleColText2.ImageList = Nothing
        Me.fColHdrStyleColText2.TextAlign = EvteRio.Windows.iGridLib.iGContentAlignment.MiddleLeft
        Me.fColHdrStyleColText2.Type = EvteRio.Windows.iGridLib.iGColHdrType.Default
        Me.fColHdrStyleColText2.TypeFlags = EvteRio.Windows.iGridLib.iGColHdrTypeFlags.AutoStretch
        '
        'fCellStyleColText3
        '
        Me.fCellStyleColText3.DropDownControl = Nothing
        Me.fCellStyleColText3.EmptyStringAs = EvteRio.Windows.iGridLib.iGEmptyStringAs.Null
        Me.fCellStyleColText3.Flags = CType((EvteRio.Windows.iGridLib.iGCellFlags.DisplayText Or EvteRio.Windows.iGridLib.iGCellFlags.DisplayImage), EvteRio.Windows.iGridLib.iGCellFlags)
        Me.fCellStyleColText3.ImageAlign = EvteRio.Windows.iGridLib.iGContentAlignment.MiddleRight
        Me.fCellStyleColText3.ImageList = Nothing
        Me.fCellStyleColText3.ReadOnly = EvteRio.Windows.iGridLib.iGBool.[True]
        Me.fCellStyleColText3.SingleClickEdit = EvteRio.Windows.iGridLib.iGBool.[True]
        Me.fCellStyleColText3.TextAlign = EvteRio.Windows.iGridLib.iGContentAlignment.MiddleCenter
        Me.fCellStyleColText3.TextFormatFlags = CType(32768, EvteRio.Windows.iGridLib.iGStringFormatFlags)
        Me.fCellStyleColText3.TextPosToImage = EvteRio.Windows.iGridLib.iGTextPosToImage.Near
        Me.fCellStyleColText3.TextTrimming = EvteRio.Windows.iGridLib.iGStringTrimming.EllipsisCharacter
        Me.fCellStyleColText3.TypeFlags = EvteRio.Windows.iGridLib.iGCellTypeFlags.AllowInvalidValue
        Me.fCellStyleColText3.ValueType = Nothing
        '
        'fColHdrStyleColText3
        '
        Me.fColHdrStyleColText3.Flags = CType((EvteRio.Windows.iGridLib.iGColHdrFlags.DisplayText Or EvteRio.Windows.iGridLib.iGColHdrFlags.DisplayImage), EvteRio.Windows.iGridLib.iGColHdrFlags)
        Me.fColHdrStyleColText3.ImageAlign = EvteRio.Windows.iGridLib.iGContentAlignment.MiddleRight
        Me.fColHdrStyleColText3.ImageList = Nothing
        Me.fColHdrStyleColText3.TextAlign = EvteRio.Windows.iGridLib.iGContentAlignment.MiddleCenter
        Me.fColHdrStyleColText3.Type = EvteRio.Windows.iGridLib.iGColHdrType.Default
        Me.fColHdrStyleColText3.TypeFlags = EvteRio.Windows.iGridLib.iGColHdrTypeFlags.AutoStretch
        '
        'fImageList
        '
        Me.fImageList.ImageStream = CType(resources.GetObject("fImageList.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.fImageList.TransparentColor = System.Drawing.Color.White
        Me.fImageList.Images.SetKeyName(0, "")
        '
        'fCheckBoxRTL
        '
        Me.fCheckBoxRTL.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.fCheckBoxRTL.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.fCheckBoxRTL.Location = New System.Drawing.Point(4, 4)
        Me.fCheckBoxRTL.Name = "fCheckBoxRTL"
        Me.fCheckBoxRTL.Size = New System.Drawing.Size(432, 24)
        Me.fCheckBoxRTL.TabIndex = 0
        Me.fCheckBoxRTL.Text = "RightToLeft"
        '
        'fGrid
        '
        Me.fGrid.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.fGrid.BorderStyle = EvteRio.Windows.iGridLib.iGBorderStyle.[Fixed3D]
        Me.fGrid.BorderWidth = 2
        iGridColPattern1.CellStyle = Me.fCellStyleColText
        iGridColPattern1.ColHdrStyle = Me.fColHdrStyleColText
        iGridColPattern1.DefaultCellImageIndex = 0
        iGridColPattern1.DefaultCellValue = "Text"
        iGridColPattern1.ImageIndex = 0
        iGridColPattern1.Text = "Text"
        iGridColPattern1.Width = 161
        iGridColPattern2.CellStyle = Me.fCellStyleColCheck
        iGridColPattern2.ColHdrStyle = Me.fColHdrStyleColCheck
        iGridColPattern2.DefaultCellImageIndex = 0
        iGridColPattern2.DefaultCellValue = "Checked"
        iGridColPattern2.ImageIndex = 0
        iGridColPattern2.Text = "Check"
        iGridColPattern2.Width = 102
        iGridColPattern3.CellStyle = Me.fCellStyleColText2
        iGridColPattern3.ColHdrStyle = Me.fColHdrStyleColText2
        iGridColPattern3.DefaultCellImageIndex = 0
        iGridColPattern3.DefaultCellValue = "Text"
        iGridColPattern3.ImageIndex = 0
        iGridColPattern3.Text = "Text 2"
        iGridColPattern3.Width = 113
        iGridColPattern4.CellStyle = Me.fCellStyleColText3
        iGridColPattern4.ColHdrStyle = Me.fColHdrStyleColText3
        iGridColPattern4.DefaultCellImageIndex = 0
        iGridColPattern4.DefaultCellValue = "Text 2"
        iGridColPattern4.ImageIndex = 0
        iGridColPattern4.Text = "Text 3"
        iGridColPattern4.Width = 114
        Me.fGrid.Cols.AddRange(New EvteRio.Windows.iGridLib.iGColPattern() {iGridColPattern1, iGridColPattern2, iGridColPattern3, iGridColPattern4})
        Me.fGrid.Cursor = System.Windows.Forms.Cursors.Default
        Me.fGrid.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fGrid.FrozenArea.ColCount = 1
        Me.fGrid.FrozenArea.ColsEdge = New EvteRio.Windows.iGridLib.iGPenStyle(System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer)), 2, System.Drawing.Drawing2D.DashStyle.Solid)
        Me.fGrid.GridLines.Horizontal = New EvteRio.Windows.iGridLib.iGPenStyle(System.Drawing.Color.SteelBlue, 2, System.Drawing.Drawing2D.DashStyle.Solid)
        Me.fGrid.GridLines.Vertical = New EvteRio.Windows.iGridLib.iGPenStyle(System.Drawing.Color.SteelBlue, 1, System.Drawing.Drawing2D.DashStyle.Dot)
        Me.fGrid.GroupBox.Visible = True
        Me.fGrid.Header.DrawSystem = False
        Me.fGrid.Header.Height = 19
        Me.fGrid.Header.HGridLinesStyle = New EvteRio.Windows.iGridLib.iGPenStyle(System.Drawing.SystemColors.ControlDark, 1, System.Drawing.Drawing2D.DashStyle.Solid)
        Me.fGrid.Header.HotTrackFlags = EvteRio.Windows.iGridLib.iGHdrHotTrackFlags.SortingGlyph
        Me.fGrid.Header.ImageList = Me.fImageList
        Me.fGrid.Header.UseXPStyles = False
        Me.fGrid.Header.VGridLinesStyle = New EvteRio.Windows.iGridLib.iGPenStyle(System.Drawing.SystemColors.ControlDark, 1, System.Drawing.Drawing2D.DashStyle.Solid)
        Me.fGrid.ImageList = Me.fImageList
        Me.fGrid.Location = New System.Drawing.Point(0, 32)
        Me.fGrid.Name = "fGrid"
        Me.fGrid.RowHeader.Appearance = EvteRio.Windows.iGridLib.iGControlPaintAppearance.Flat
        Me.fGrid.RowHeader.BackColor = System.Drawing.Color.Empty
        Me.fGrid.RowHeader.HGridLinesStyle = New EvteRio.Windows.iGridLib.iGPenStyle(System.Drawing.SystemColors.ControlDark, 0, System.Drawing.Drawing2D.DashStyle.Solid)
        Me.fGrid.RowHeader.UseXPStyles = False
        Me.fGrid.RowHeader.VGridLinesStyle = New EvteRio.Windows.iGridLib.iGPenStyle(System.Drawing.SystemColors.ControlDark, 0, System.Drawing.Drawing2D.DashStyle.Solid)
        Me.fGrid.RowHeader.Visible = True
        Me.fGrid.RowTextStartColNear = 1
        Me.fGrid.SearchAsType.SearchCol = Nothing
        Me.fGrid.SelCellsBackColor = System.Drawing.SystemColors.Highlight
        Me.fGrid.SelCellsBackColorNoFocus = System.Drawing.SystemColors.Control
        Me.fGrid.SelCellsForeColor = System.Drawing.SystemColors.HighlightText
        Me.fGrid.SelCellsForeColorNoFocus = System.Drawing.SystemColors.WindowText
        Me.fGrid.SelRowsBackColor = System.Drawing.Color.Empty
        Me.fGrid.SelRowsBackColorNoFocus = System.Drawing.Color.Empty
        Me.fGrid.SelRowsForeColor = System.Drawing.Color.Empty
        Me.fGrid.SelRowsForeColorNoFocus = System.Drawing.Color.Empty
        Me.fGrid.Size = New System.Drawing.Size(440, 382)
        Me.fGrid.TabIndex = 1
        '
        'FormRightToLeft
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 15)
        Me.ClientSize = New System.Drawing.Size(440, 414)
        Me.Controls.Add(Me.fGrid)
        Me.Controls.Add(Me.fCheckBoxRTL)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Name = "FormRightToLeft"
        Me.Text = "RightToLeft Property"
        CType(Me.fGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Private WithEvents fCheckBoxRTL As System.Windows.Forms.CheckBox
    Private WithEvents fGrid As EvteRio.Windows.iGridLib.iGrid
    Private WithEvents fImageList As System.Windows.Forms.ImageList
    Private WithEvents fCellStyleColText As EvteRio.Windows.iGridLib.iGCellStyle
    Private WithEvents fColHdrStyleColText As EvteRio.Windows.iGridLib.iGColHdrStyle
    Private WithEvents fCellStyleColCheck As EvteRio.Windows.iGridLib.iGCellStyle
    Private WithEvents fColHdrStyleColCheck As EvteRio.Windows.iGridLib.iGColHdrStyle
    Private WithEvents fCellStyleColText2 As EvteRio.Windows.iGridLib.iGCellStyle
    Private WithEvents fColHdrStyleColText2 As EvteRio.Windows.iGridLib.iGColHdrStyle
    Private WithEvents fCellStyleColText3 As EvteRio.Windows.iGridLib.iGCellStyle
    Private WithEvents fColHdrStyleColText3 As EvteRio.Windows.iGridLib.iGColHdrStyle
End Class
