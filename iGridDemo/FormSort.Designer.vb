<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormSort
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
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FormSort))
        Me.fImageList = New System.Windows.Forms.ImageList(Me.components)
        Me.fButtonSortByImageIndex = New System.Windows.Forms.Button
        Me.fButtonSortByText = New System.Windows.Forms.Button
        Me.fButtonSortByValue = New System.Windows.Forms.Button
        Me.fButtonSortByTextNoCase = New System.Windows.Forms.Button
        Me.fButtonSortByCustom = New System.Windows.Forms.Button
        Me.fButtonSortByForeColor = New System.Windows.Forms.Button
        Me.fButtonSortByBackColor = New System.Windows.Forms.Button
        Me.fButtonSortByFont = New System.Windows.Forms.Button
        Me.fButtonSortSelected = New System.Windows.Forms.Button
        Me.fGrid = New EvteRio.Windows.iGridLib.iGrid
        Me.fButtonClearSort = New System.Windows.Forms.Button
        Me.fLabel = New System.Windows.Forms.Label
        CType(Me.fGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'fImageList
        '
        Me.fImageList.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.fImageList.ImageSize = New System.Drawing.Size(16, 16)
        Me.fImageList.ImageStream = CType(resources.GetObject("fImageList.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.fImageList.TransparentColor = System.Drawing.Color.Transparent
        '
        'fButtonSortByImageIndex
        '
        Me.fButtonSortByImageIndex.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.fButtonSortByImageIndex.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.fButtonSortByImageIndex.Location = New System.Drawing.Point(736, 128)
        Me.fButtonSortByImageIndex.Name = "fButtonSortByImageIndex"
        Me.fButtonSortByImageIndex.Size = New System.Drawing.Size(128, 23)
        Me.fButtonSortByImageIndex.TabIndex = 5
        Me.fButtonSortByImageIndex.Text = "Cell Icons"
        '
        'fButtonSortByText
        '
        Me.fButtonSortByText.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.fButtonSortByText.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.fButtonSortByText.Location = New System.Drawing.Point(736, 64)
        Me.fButtonSortByText.Name = "fButtonSortByText"
        Me.fButtonSortByText.Size = New System.Drawing.Size(128, 23)
        Me.fButtonSortByText.TabIndex = 3
        Me.fButtonSortByText.Text = "Text (use case)"
        '
        'fButtonSortByValue
        '
        Me.fButtonSortByValue.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.fButtonSortByValue.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.fButtonSortByValue.Location = New System.Drawing.Point(736, 32)
        Me.fButtonSortByValue.Name = "fButtonSortByValue"
        Me.fButtonSortByValue.Size = New System.Drawing.Size(128, 23)
        Me.fButtonSortByValue.TabIndex = 2
        Me.fButtonSortByValue.Text = "Values"
        '
        'fButtonSortByTextNoCase
        '
        Me.fButtonSortByTextNoCase.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.fButtonSortByTextNoCase.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.fButtonSortByTextNoCase.Location = New System.Drawing.Point(736, 96)
        Me.fButtonSortByTextNoCase.Name = "fButtonSortByTextNoCase"
        Me.fButtonSortByTextNoCase.Size = New System.Drawing.Size(128, 23)
        Me.fButtonSortByTextNoCase.TabIndex = 4
        Me.fButtonSortByTextNoCase.Text = "Text (ignore case)"
        '
        'fButtonSortByCustom
        '
        Me.fButtonSortByCustom.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.fButtonSortByCustom.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.fButtonSortByCustom.Location = New System.Drawing.Point(736, 288)
        Me.fButtonSortByCustom.Name = "fButtonSortByCustom"
        Me.fButtonSortByCustom.Size = New System.Drawing.Size(128, 40)
        Me.fButtonSortByCustom.TabIndex = 10
        Me.fButtonSortByCustom.Text = "Number of Chars (custom sorting)"
        '
        'fButtonSortByForeColor
        '
        Me.fButtonSortByForeColor.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.fButtonSortByForeColor.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.fButtonSortByForeColor.Location = New System.Drawing.Point(736, 160)
        Me.fButtonSortByForeColor.Name = "fButtonSortByForeColor"
        Me.fButtonSortByForeColor.Size = New System.Drawing.Size(128, 23)
        Me.fButtonSortByForeColor.TabIndex = 6
        Me.fButtonSortByForeColor.Text = "Foreground Color"
        '
        'fButtonSortByBackColor
        '
        Me.fButtonSortByBackColor.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.fButtonSortByBackColor.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.fButtonSortByBackColor.Location = New System.Drawing.Point(736, 192)
        Me.fButtonSortByBackColor.Name = "fButtonSortByBackColor"
        Me.fButtonSortByBackColor.Size = New System.Drawing.Size(128, 23)
        Me.fButtonSortByBackColor.TabIndex = 7
        Me.fButtonSortByBackColor.Text = "Background Color"
        '
        'fButtonSortByFont
        '
        Me.fButtonSortByFont.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.fButtonSortByFont.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.fButtonSortByFont.Location = New System.Drawing.Point(736, 224)
        Me.fButtonSortByFont.Name = "fButtonSortByFont"
        Me.fButtonSortByFont.Size = New System.Drawing.Size(128, 23)
        Me.fButtonSortByFont.TabIndex = 8
        Me.fButtonSortByFont.Text = "Font"
        '
        'fButtonSortSelected
        '
        Me.fButtonSortSelected.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.fButtonSortSelected.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.fButtonSortSelected.Location = New System.Drawing.Point(736, 256)
        Me.fButtonSortSelected.Name = "fButtonSortSelected"
        Me.fButtonSortSelected.Size = New System.Drawing.Size(128, 23)
        Me.fButtonSortSelected.TabIndex = 9
        Me.fButtonSortSelected.Text = "Selection State"
        '
        'fGrid
        '
        Me.fGrid.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.fGrid.CurCellBackColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.fGrid.DefaultAutoGroupRow.Expanded = False
        Me.fGrid.DefaultAutoGroupRow.Height = 19
        Me.fGrid.GroupBox.Visible = True
        Me.fGrid.Header.Appearance = EvteRio.Windows.iGridLib.iGControlPaintAppearance.Flat
        Me.fGrid.Header.Height = 16
        Me.fGrid.Header.UseXPStyles = False
        Me.fGrid.ImageList = Me.fImageList
        Me.fGrid.Location = New System.Drawing.Point(8, 8)
        Me.fGrid.Name = "fGrid"
        Me.fGrid.ReadOnly = True
        Me.fGrid.SelectionMode = EvteRio.Windows.iGridLib.iGSelectionMode.MultiExtended
        Me.fGrid.Size = New System.Drawing.Size(720, 376)
        Me.fGrid.TabIndex = 0
        Me.fGrid.VScrollBar.CustomButtons.AddRange(New EvteRio.Windows.iGridLib.iGScrollBarCustomButton() {New EvteRio.Windows.iGridLib.iGScrollBarCustomButton(EvteRio.Windows.iGridLib.iGScrollBarCustomButtonAlign.BottomRight, EvteRio.Windows.iGridLib.iGActions.CollapseAll, -1, "Collapse All", True, Nothing), New EvteRio.Windows.iGridLib.iGScrollBarCustomButton(EvteRio.Windows.iGridLib.iGScrollBarCustomButtonAlign.BottomRight, EvteRio.Windows.iGridLib.iGActions.ExpandAll, -1, "Expand All", True, Nothing)})
        Me.fGrid.VScrollBar.Visibility = EvteRio.Windows.iGridLib.iGScrollBarVisibility.Always
        '
        'fButtonClearSort
        '
        Me.fButtonClearSort.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.fButtonClearSort.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.fButtonClearSort.Location = New System.Drawing.Point(736, 360)
        Me.fButtonClearSort.Name = "fButtonClearSort"
        Me.fButtonClearSort.Size = New System.Drawing.Size(128, 23)
        Me.fButtonClearSort.TabIndex = 11
        Me.fButtonClearSort.Text = "Clear Sort Info"
        '
        'fLabel
        '
        Me.fLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.fLabel.AutoSize = True
        Me.fLabel.Location = New System.Drawing.Point(736, 8)
        Me.fLabel.Name = "fLabel"
        Me.fLabel.Size = New System.Drawing.Size(126, 16)
        Me.fLabel.TabIndex = 1
        Me.fLabel.Text = "Sort Current Column by:"
        '
        'FormSort
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(872, 389)
        Me.Controls.Add(Me.fLabel)
        Me.Controls.Add(Me.fGrid)
        Me.Controls.Add(Me.fButtonSortByValue)
        Me.Controls.Add(Me.fButtonSortByText)
        Me.Controls.Add(Me.fButtonSortByImageIndex)
        Me.Controls.Add(Me.fButtonSortByTextNoCase)
        Me.Controls.Add(Me.fButtonSortByCustom)
        Me.Controls.Add(Me.fButtonSortByForeColor)
        Me.Controls.Add(Me.fButtonSortByBackColor)
        Me.Controls.Add(Me.fButtonSortByFont)
        Me.Controls.Add(Me.fButtonSortSelected)
        Me.Controls.Add(Me.fButtonClearSort)
        Me.Name = "FormSort"
        Me.Text = "Sort Demo"
        CType(Me.fGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Private WithEvents fButtonSortByImageIndex As System.Windows.Forms.Button
    Private WithEvents fButtonSortByText As System.Windows.Forms.Button
    Private WithEvents fButtonSortByValue As System.Windows.Forms.Button
    Private WithEvents fButtonSortByTextNoCase As System.Windows.Forms.Button
    Private WithEvents fButtonSortByCustom As System.Windows.Forms.Button
    Private WithEvents fImageList As System.Windows.Forms.ImageList
    Private WithEvents fButtonSortByForeColor As System.Windows.Forms.Button
    Private WithEvents fButtonSortByBackColor As System.Windows.Forms.Button
    Private WithEvents fButtonSortByFont As System.Windows.Forms.Button
    Private WithEvents fButtonSortSelected As System.Windows.Forms.Button
    Private WithEvents fGrid As EvteRio.Windows.iGridLib.iGrid
    Private WithEvents fButtonClearSort As System.Windows.Forms.Button
    Private WithEvents fLabel As System.Windows.Forms.Label
End Class
