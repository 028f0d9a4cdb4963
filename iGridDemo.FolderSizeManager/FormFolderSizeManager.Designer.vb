<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormFolderSizeManager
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
        Dim iGColPattern1 As EvteRio.Windows.iGridLib.iGColPattern = New EvteRio.Windows.iGridLib.iGColPattern
        Dim iGColPattern2 As EvteRio.Windows.iGridLib.iGColPattern = New EvteRio.Windows.iGridLib.iGColPattern
        Dim iGColPattern3 As EvteRio.Windows.iGridLib.iGColPattern = New EvteRio.Windows.iGridLib.iGColPattern
        Dim iGColPattern4 As EvteRio.Windows.iGridLib.iGColPattern = New EvteRio.Windows.iGridLib.iGColPattern
        Dim iGColPattern5 As EvteRio.Windows.iGridLib.iGColPattern = New EvteRio.Windows.iGridLib.iGColPattern
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormFolderSizeManager))
        Me.fCellStyleName = New EvteRio.Windows.iGridLib.iGCellStyle(True)
        Me.fCellStyleUsedSpace = New EvteRio.Windows.iGridLib.iGCellStyle(True)
        Me.fGrid = New EvteRio.Windows.iGridLib.iGrid
        Me.fImageList = New System.Windows.Forms.ImageList(Me.components)
        Me.fStatusBar = New System.Windows.Forms.StatusBar
        Me.fContextMenu = New System.Windows.Forms.ContextMenu
        Me.fMenuItemLocate = New System.Windows.Forms.MenuItem
        Me.fMenuItemDelete = New System.Windows.Forms.MenuItem
        Me.fMenuItemRefresh = New System.Windows.Forms.MenuItem
        CType(Me.fGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'fCellStyleName
        '
        Me.fCellStyleName.DropDownControl = Nothing
        Me.fCellStyleName.EmptyStringAs = EvteRio.Windows.iGridLib.iGEmptyStringAs.EmptyString
        Me.fCellStyleName.Flags = EvteRio.Windows.iGridLib.iGCellFlags.DisplayText Or EvteRio.Windows.iGridLib.iGCellFlags.DisplayImage
        Me.fCellStyleName.ImageAlign = EvteRio.Windows.iGridLib.iGContentAlignment.MiddleLeft
        Me.fCellStyleName.ImageList = Nothing
        Me.fCellStyleName.SingleClickEdit = EvteRio.Windows.iGridLib.iGBool.[False]
        Me.fCellStyleName.TextAlign = EvteRio.Windows.iGridLib.iGContentAlignment.MiddleLeft
        Me.fCellStyleName.ValueType = Nothing
        '
        'fCellStyleUsedSpace
        '
        Me.fCellStyleUsedSpace.CustomDrawFlags = EvteRio.Windows.iGridLib.iGCustomDrawFlags.Foreground
        Me.fCellStyleUsedSpace.DropDownControl = Nothing
        Me.fCellStyleUsedSpace.EmptyStringAs = EvteRio.Windows.iGridLib.iGEmptyStringAs.EmptyString
        Me.fCellStyleUsedSpace.Flags = EvteRio.Windows.iGridLib.iGCellFlags.DisplayText Or EvteRio.Windows.iGridLib.iGCellFlags.DisplayImage
        Me.fCellStyleUsedSpace.ImageList = Nothing
        Me.fCellStyleUsedSpace.SingleClickEdit = EvteRio.Windows.iGridLib.iGBool.[False]
        Me.fCellStyleUsedSpace.ValueType = Nothing
        '
        'fGrid
        '
        Me.fGrid.Appearance = EvteRio.Windows.iGridLib.iGControlPaintAppearance.Office2007
        Me.fGrid.ColorizeRowLevelIndent = False
        iGColPattern1.AllowMoving = False
        iGColPattern1.CellStyle = Me.fCellStyleName
        iGColPattern1.Key = "Name"
        iGColPattern1.MinWidth = 19
        iGColPattern1.Text = "Name"
        iGColPattern1.Width = 152
        iGColPattern2.Key = "Status"
        iGColPattern2.Text = "Status"
        iGColPattern2.Width = 84
        iGColPattern3.Key = "Capacity"
        iGColPattern3.SortOrder = EvteRio.Windows.iGridLib.iGSortOrder.Descending
        iGColPattern3.Text = "Capacity"
        iGColPattern3.Width = 78
        iGColPattern4.Key = "Size"
        iGColPattern4.SortOrder = EvteRio.Windows.iGridLib.iGSortOrder.Descending
        iGColPattern4.Text = "Size"
        iGColPattern4.Width = 78
        iGColPattern5.CellStyle = Me.fCellStyleUsedSpace
        iGColPattern5.Key = "UsedSpace"
        iGColPattern5.SortOrder = EvteRio.Windows.iGridLib.iGSortOrder.Descending
        iGColPattern5.Text = "% Used Space"
        iGColPattern5.Width = 98
        Me.fGrid.Cols.AddRange(New EvteRio.Windows.iGridLib.iGColPattern() {iGColPattern1, iGColPattern2, iGColPattern3, iGColPattern4, iGColPattern5})
        Me.fGrid.DefaultRow.TreeButton = EvteRio.Windows.iGridLib.iGTreeButtonState.Visible Or EvteRio.Windows.iGridLib.iGTreeButtonState.Hidden
        Me.fGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.fGrid.FocusRectColor1 = System.Drawing.SystemColors.ControlDark
        Me.fGrid.FocusRectColor2 = System.Drawing.SystemColors.ControlDark
        Me.fGrid.GridLines.Horizontal = New EvteRio.Windows.iGridLib.iGPenStyle(System.Drawing.SystemColors.ControlDark, 0, System.Drawing.Drawing2D.DashStyle.Solid)
        Me.fGrid.GridLines.HorizontalLastRow = New EvteRio.Windows.iGridLib.iGPenStyle(System.Drawing.SystemColors.ControlDark, 0, System.Drawing.Drawing2D.DashStyle.Solid)
        Me.fGrid.GridLines.Vertical = New EvteRio.Windows.iGridLib.iGPenStyle(System.Drawing.SystemColors.ControlDark, 0, System.Drawing.Drawing2D.DashStyle.Solid)
        Me.fGrid.GridLines.VerticalLastCol = New EvteRio.Windows.iGridLib.iGPenStyle(System.Drawing.SystemColors.ControlDark, 0, System.Drawing.Drawing2D.DashStyle.Solid)
        Me.fGrid.Header.Height = 19
        Me.fGrid.HighlightSelCellItems = EvteRio.Windows.iGridLib.iGHighlightSelCellItems.TextImage
        Me.fGrid.ImageList = Me.fImageList
        Me.fGrid.Location = New System.Drawing.Point(0, 0)
        Me.fGrid.Name = "fGrid"
        Me.fGrid.ReadOnly = True
        Me.fGrid.RowHeader.BackColor = System.Drawing.Color.Empty
        Me.fGrid.RowHeader.HGridLinesStyle = New EvteRio.Windows.iGridLib.iGPenStyle(System.Drawing.SystemColors.ControlDark, 0, System.Drawing.Drawing2D.DashStyle.Solid)
        Me.fGrid.RowHeader.VGridLinesStyle = New EvteRio.Windows.iGridLib.iGPenStyle(System.Drawing.SystemColors.ControlDark, 0, System.Drawing.Drawing2D.DashStyle.Solid)
        Me.fGrid.RowMode = True
        Me.fGrid.SearchAsType.SearchCol = Nothing
        Me.fGrid.SelCellsBackColor = System.Drawing.Color.Moccasin
        Me.fGrid.SelCellsBackColorNoFocus = System.Drawing.SystemColors.Control
        Me.fGrid.SelCellsForeColor = System.Drawing.Color.Black
        Me.fGrid.SelCellsForeColorNoFocus = System.Drawing.SystemColors.WindowText
        Me.fGrid.SelRowsBackColor = System.Drawing.Color.Empty
        Me.fGrid.SelRowsBackColorNoFocus = System.Drawing.Color.Empty
        Me.fGrid.SelRowsForeColor = System.Drawing.Color.Empty
        Me.fGrid.SelRowsForeColorNoFocus = System.Drawing.Color.Empty
        Me.fGrid.Size = New System.Drawing.Size(584, 415)
        Me.fGrid.SortByLevels = True
        Me.fGrid.TabIndex = 0
        '
        'fImageList
        '
        Me.fImageList.ImageStream = CType(resources.GetObject("fImageList.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.fImageList.TransparentColor = System.Drawing.Color.Transparent
        Me.fImageList.Images.SetKeyName(0, "")
        Me.fImageList.Images.SetKeyName(1, "")
        Me.fImageList.Images.SetKeyName(2, "")
        '
        'fStatusBar
        '
        Me.fStatusBar.Location = New System.Drawing.Point(0, 415)
        Me.fStatusBar.Name = "fStatusBar"
        Me.fStatusBar.Size = New System.Drawing.Size(584, 22)
        Me.fStatusBar.TabIndex = 1
        '
        'fContextMenu
        '
        Me.fContextMenu.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.fMenuItemLocate, Me.fMenuItemDelete, Me.fMenuItemRefresh})
        '
        'fMenuItemLocate
        '
        Me.fMenuItemLocate.Index = 0
        Me.fMenuItemLocate.Text = "&Locate"
        '
        'fMenuItemDelete
        '
        Me.fMenuItemDelete.Index = 1
        Me.fMenuItemDelete.Text = "&Delete"
        '
        'fMenuItemRefresh
        '
        Me.fMenuItemRefresh.Index = 2
        Me.fMenuItemRefresh.Text = "&Refresh"
        '
        'FormFolderSizeManager
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(584, 437)
        Me.Controls.Add(Me.fGrid)
        Me.Controls.Add(Me.fStatusBar)
        Me.Name = "FormFolderSizeManager"
        Me.Text = "Folder Size Manager"
        CType(Me.fGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
	Friend WithEvents fImageList As System.Windows.Forms.ImageList
	Friend WithEvents fGrid As EvteRio.Windows.iGridLib.iGrid
	Friend WithEvents fStatusBar As System.Windows.Forms.StatusBar
	Friend WithEvents fContextMenu As System.Windows.Forms.ContextMenu
	Friend WithEvents fMenuItemLocate As System.Windows.Forms.MenuItem
	Friend WithEvents fMenuItemDelete As System.Windows.Forms.MenuItem
	Friend WithEvents fMenuItemRefresh As System.Windows.Forms.MenuItem
    Friend WithEvents fCellStyleName As EvteRio.Windows.iGridLib.iGCellStyle
    Friend WithEvents fCellStyleUsedSpace As EvteRio.Windows.iGridLib.iGCellStyle
End Class
