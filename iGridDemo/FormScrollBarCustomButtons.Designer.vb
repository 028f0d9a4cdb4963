Imports EvteRio.Windows.iGridLib
Imports System.Resources

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormScrollBarCustomButtons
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
        Dim resources As ResourceManager = New ResourceManager(GetType(FormScrollBarCustomButtons))
        Dim iGColPattern1 As iGColPattern = New iGColPattern()
        Dim iGColPattern2 As iGColPattern = New iGColPattern()
        Dim iGColPattern3 As iGColPattern = New iGColPattern()
        Dim iGColPattern4 As iGColPattern = New iGColPattern()
        Dim iGColPattern5 As iGColPattern = New iGColPattern()
        Dim iGColPattern6 As iGColPattern = New iGColPattern()
        Dim iGRowPattern1 As iGRowPattern = New iGRowPattern()
        Dim iGRowPattern2 As iGRowPattern = New iGRowPattern()
        Dim iGRowPattern3 As iGRowPattern = New iGRowPattern()
        Dim iGRowPattern4 As iGRowPattern = New iGRowPattern()
        Dim iGRowPattern5 As iGRowPattern = New iGRowPattern()
        Dim iGRowPattern6 As iGRowPattern = New iGRowPattern()
        Dim iGCellPattern1 As iGCellPattern = New iGCellPattern()
        Dim iGCellPattern2 As iGCellPattern = New iGCellPattern()
        Dim iGCellPattern3 As iGCellPattern = New iGCellPattern()
        Dim iGCellPattern4 As iGCellPattern = New iGCellPattern()
        Dim iGCellPattern5 As iGCellPattern = New iGCellPattern()
        Dim iGCellPattern6 As iGCellPattern = New iGCellPattern()
        Dim iGCellPattern7 As iGCellPattern = New iGCellPattern()
        Dim iGCellPattern8 As iGCellPattern = New iGCellPattern()
        Dim iGCellPattern9 As iGCellPattern = New iGCellPattern()
        Dim iGCellPattern10 As iGCellPattern = New iGCellPattern()
        Dim iGCellPattern11 As iGCellPattern = New iGCellPattern()
        Dim iGCellPattern12 As iGCellPattern = New iGCellPattern()
        Dim iGCellPattern13 As iGCellPattern = New iGCellPattern()
        Dim iGCellPattern14 As iGCellPattern = New iGCellPattern()
        Dim iGCellPattern15 As iGCellPattern = New iGCellPattern()
        Dim iGCellPattern16 As iGCellPattern = New iGCellPattern()
        Dim iGCellPattern17 As iGCellPattern = New iGCellPattern()
        Dim iGCellPattern18 As iGCellPattern = New iGCellPattern()
        Dim iGCellPattern19 As iGCellPattern = New iGCellPattern()
        Dim iGCellPattern20 As iGCellPattern = New iGCellPattern()
        Dim iGCellPattern21 As iGCellPattern = New iGCellPattern()
        Dim iGCellPattern22 As iGCellPattern = New iGCellPattern()
        Dim iGCellPattern23 As iGCellPattern = New iGCellPattern()
        Dim iGCellPattern24 As iGCellPattern = New iGCellPattern()
        Dim iGCellPattern25 As iGCellPattern = New iGCellPattern()
        Dim iGCellPattern26 As iGCellPattern = New iGCellPattern()
        Dim iGCellPattern27 As iGCellPattern = New iGCellPattern()
        Dim iGCellPattern28 As iGCellPattern = New iGCellPattern()
        Dim iGCellPattern29 As iGCellPattern = New iGCellPattern()
        Dim iGCellPattern30 As iGCellPattern = New iGCellPattern()
        Dim iGCellPattern31 As iGCellPattern = New iGCellPattern()
        Dim iGCellPattern32 As iGCellPattern = New iGCellPattern()
        Dim iGCellPattern33 As iGCellPattern = New iGCellPattern()
        Dim iGCellPattern34 As iGCellPattern = New iGCellPattern()
        Dim iGCellPattern35 As iGCellPattern = New iGCellPattern()
        Dim iGCellPattern36 As iGCellPattern = New iGCellPattern()
        Dim iGCellPattern37 As iGCellPattern = New iGCellPattern()
        Dim iGCellPattern38 As iGCellPattern = New iGCellPattern()
        Dim iGCellPattern39 As iGCellPattern = New iGCellPattern()
        Dim iGCellPattern40 As iGCellPattern = New iGCellPattern()
        Dim iGCellPattern41 As iGCellPattern = New iGCellPattern()
        Dim iGCellPattern42 As iGCellPattern = New iGCellPattern()

        Me.fCellStyle = New EvteRio.Windows.iGridLib.iGCellStyle(True)
        Me.fColHdrStyle = New EvteRio.Windows.iGridLib.iGColHdrStyle(True)
        Me.fImageList = New System.Windows.Forms.ImageList(Me.components)
        Me.fPanelScrollBarProperties = New System.Windows.Forms.Panel()
        Me.fLabelScrollBarProperties = New System.Windows.Forms.Label()
        Me.fPropertyGrid = New System.Windows.Forms.PropertyGrid()
        Me.fSplitter = New System.Windows.Forms.Splitter()
        Me.fGrid = New EvteRio.Windows.iGridLib.iGrid()
        Me.fPanelScrollBarProperties.SuspendLayout()
        CType(Me.fGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'fCellStyle
        '
        Me.fCellStyle.TextAlign = EvteRio.Windows.iGridLib.iGContentAlignment.MiddleCenter
        '
        'fColHdrStyle
        '
        Me.fColHdrStyle.TextAlign = EvteRio.Windows.iGridLib.iGContentAlignment.MiddleCenter
        '
        'fImageList
        '
        Me.fImageList.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.fImageList.ImageSize = New System.Drawing.Size(16, 16)
        Me.fImageList.ImageStream = CType(resources.GetObject("fImageList.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.fImageList.TransparentColor = System.Drawing.Color.Transparent
        '
        'fPanelScrollBarProperties
        '
        Me.fPanelScrollBarProperties.Controls.Add(Me.fLabelScrollBarProperties)
        Me.fPanelScrollBarProperties.Controls.Add(Me.fPropertyGrid)
        Me.fPanelScrollBarProperties.Dock = System.Windows.Forms.DockStyle.Right
        Me.fPanelScrollBarProperties.Location = New System.Drawing.Point(280, 0)
        Me.fPanelScrollBarProperties.Name = "fPanelScrollBarProperties"
        Me.fPanelScrollBarProperties.Size = New System.Drawing.Size(320, 254)
        Me.fPanelScrollBarProperties.TabIndex = 1
        '
        'fLabelScrollBarProperties
        '
        Me.fLabelScrollBarProperties.AutoSize = True
        Me.fLabelScrollBarProperties.Location = New System.Drawing.Point(8, 8)
        Me.fLabelScrollBarProperties.Name = "fLabelScrollBarProperties"
        Me.fLabelScrollBarProperties.Size = New System.Drawing.Size(129, 19)
        Me.fLabelScrollBarProperties.TabIndex = 0
        Me.fLabelScrollBarProperties.Text = "Scroll Bar Properties:"
        '
        'fPropertyGrid
        '
        Me.fPropertyGrid.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.fPropertyGrid.CommandsVisibleIfAvailable = True
        Me.fPropertyGrid.HelpVisible = False
        Me.fPropertyGrid.LargeButtons = False
        Me.fPropertyGrid.LineColor = System.Drawing.SystemColors.ScrollBar
        Me.fPropertyGrid.Location = New System.Drawing.Point(8, 32)
        Me.fPropertyGrid.Name = "fPropertyGrid"
        Me.fPropertyGrid.PropertySort = System.Windows.Forms.PropertySort.Alphabetical
        Me.fPropertyGrid.Size = New System.Drawing.Size(304, 216)
        Me.fPropertyGrid.TabIndex = 1
        Me.fPropertyGrid.Text = "fPropertyGrid"
        Me.fPropertyGrid.ToolbarVisible = False
        Me.fPropertyGrid.ViewBackColor = System.Drawing.SystemColors.Window
        Me.fPropertyGrid.ViewForeColor = System.Drawing.SystemColors.WindowText
        '
        'fSplitter
        '
        Me.fSplitter.BackColor = System.Drawing.SystemColors.ControlDark
        Me.fSplitter.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.fSplitter.Dock = System.Windows.Forms.DockStyle.Right
        Me.fSplitter.Location = New System.Drawing.Point(274, 0)
        Me.fSplitter.Name = "fSplitter"
        Me.fSplitter.Size = New System.Drawing.Size(6, 254)
        Me.fSplitter.TabIndex = 2
        Me.fSplitter.TabStop = False
        '
        'fGrid
        '
        iGColPattern1.CellStyle = Me.fCellStyle
        iGColPattern1.ColHdrStyle = Me.fColHdrStyle
        iGColPattern1.DefaultCellValue = "Cell"
        iGColPattern1.Text = "ColHdr"
        iGColPattern1.Width = 50
        iGColPattern2.CellStyle = Me.fCellStyle
        iGColPattern2.ColHdrStyle = Me.fColHdrStyle
        iGColPattern2.DefaultCellValue = "Cell"
        iGColPattern2.Text = "ColHdr"
        iGColPattern2.Width = 50
        iGColPattern3.CellStyle = Me.fCellStyle
        iGColPattern3.ColHdrStyle = Me.fColHdrStyle
        iGColPattern3.DefaultCellValue = "Cell"
        iGColPattern3.Text = "ColHdr"
        iGColPattern3.Width = 50
        iGColPattern4.CellStyle = Me.fCellStyle
        iGColPattern4.ColHdrStyle = Me.fColHdrStyle
        iGColPattern4.DefaultCellValue = "Cell"
        iGColPattern4.Text = "ColHdr"
        iGColPattern4.Width = 50
        iGColPattern5.CellStyle = Me.fCellStyle
        iGColPattern5.ColHdrStyle = Me.fColHdrStyle
        iGColPattern5.DefaultCellValue = "Cell"
        iGColPattern5.Text = "ColHdr"
        iGColPattern5.Width = 50
        iGColPattern6.CellStyle = Me.fCellStyle
        iGColPattern6.ColHdrStyle = Me.fColHdrStyle
        iGColPattern6.DefaultCellValue = "Cell"
        iGColPattern6.Text = "ColHdr"
        iGColPattern6.Width = 50
        Me.fGrid.Cols.AddRange(New iGColPattern() {iGColPattern1, iGColPattern2, iGColPattern3, iGColPattern4, iGColPattern5, iGColPattern6})
        Me.fGrid.DefaultCol.DefaultCellValue = "Cell"
        Me.fGrid.DefaultCol.Text = "ColHdr"
        Me.fGrid.DefaultCol.Width = 50
        Me.fGrid.DefaultRow.Height = 50
        Me.fGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.fGrid.Header.Height = 21
        Me.fGrid.HScrollBar.CustomButtons.AddRange(New iGScrollBarCustomButton() {New EvteRio.Windows.iGridLib.iGScrollBarCustomButton(EvteRio.Windows.iGridLib.iGScrollBarCustomButtonAlign.Top, EvteRio.Windows.iGridLib.iGActions.FirstColumn, -1, "Go First Column", True, Nothing), New EvteRio.Windows.iGridLib.iGScrollBarCustomButton(EvteRio.Windows.iGridLib.iGScrollBarCustomButtonAlign.Bottom, EvteRio.Windows.iGridLib.iGActions.LastColumn, -1, "Go Last Column", True, Nothing)})
        Me.fGrid.Location = New System.Drawing.Point(0, 0)
        Me.fGrid.Name = "fGrid"
        Me.fGrid.ReadOnly = True
        iGRowPattern1.Height = 50
        iGRowPattern2.Height = 50
        iGRowPattern3.Height = 50
        iGRowPattern4.Height = 50
        iGRowPattern5.Height = 50
        iGRowPattern6.Height = 50
        iGCellPattern2.Value = "Cell"
        iGCellPattern3.Value = "Cell"
        iGCellPattern4.Value = "Cell"
        iGCellPattern5.Value = "Cell"
        iGCellPattern6.Value = "Cell"
        iGCellPattern7.Value = "Cell"
        iGCellPattern9.Value = "Cell"
        iGCellPattern10.Value = "Cell"
        iGCellPattern11.Value = "Cell"
        iGCellPattern12.Value = "Cell"
        iGCellPattern13.Value = "Cell"
        iGCellPattern14.Value = "Cell"
        iGCellPattern16.Value = "Cell"
        iGCellPattern17.Value = "Cell"
        iGCellPattern18.Value = "Cell"
        iGCellPattern19.Value = "Cell"
        iGCellPattern20.Value = "Cell"
        iGCellPattern21.Value = "Cell"
        iGCellPattern23.Value = "Cell"
        iGCellPattern24.Value = "Cell"
        iGCellPattern25.Value = "Cell"
        iGCellPattern26.Value = "Cell"
        iGCellPattern27.Value = "Cell"
        iGCellPattern28.Value = "Cell"
        iGCellPattern30.Value = "Cell"
        iGCellPattern31.Value = "Cell"
        iGCellPattern32.Value = "Cell"
        iGCellPattern33.Value = "Cell"
        iGCellPattern34.Value = "Cell"
        iGCellPattern35.Value = "Cell"
        iGCellPattern37.Value = "Cell"
        iGCellPattern38.Value = "Cell"
        iGCellPattern39.Value = "Cell"
        iGCellPattern40.Value = "Cell"
        iGCellPattern41.Value = "Cell"
        iGCellPattern42.Value = "Cell"
        Me.fGrid.Rows.AddRange(New iGRowPattern() {iGRowPattern1, iGRowPattern2, iGRowPattern3, iGRowPattern4, iGRowPattern5, iGRowPattern6}, New iGCellPattern() {iGCellPattern1, iGCellPattern2, iGCellPattern3, iGCellPattern4, iGCellPattern5, iGCellPattern6, iGCellPattern7, iGCellPattern8, iGCellPattern9, iGCellPattern10, iGCellPattern11, iGCellPattern12, iGCellPattern13, iGCellPattern14, iGCellPattern15, iGCellPattern16, iGCellPattern17, iGCellPattern18, iGCellPattern19, iGCellPattern20, iGCellPattern21, iGCellPattern22, iGCellPattern23, iGCellPattern24, iGCellPattern25, iGCellPattern26, iGCellPattern27, iGCellPattern28, iGCellPattern29, iGCellPattern30, iGCellPattern31, iGCellPattern32, iGCellPattern33, iGCellPattern34, iGCellPattern35, iGCellPattern36, iGCellPattern37, iGCellPattern38, iGCellPattern39, iGCellPattern40, iGCellPattern41, iGCellPattern42})
        Me.fGrid.ScrollBarSettings.ImageList = Me.fImageList
        Me.fGrid.Size = New System.Drawing.Size(274, 254)
        Me.fGrid.TabIndex = 0
        Me.fGrid.VScrollBar.CustomButtons.AddRange(New iGScrollBarCustomButton() {New EvteRio.Windows.iGridLib.iGScrollBarCustomButton(EvteRio.Windows.iGridLib.iGScrollBarCustomButtonAlign.Top, EvteRio.Windows.iGridLib.iGActions.FirstRow, -1, "Go First Row", True, Nothing), New EvteRio.Windows.iGridLib.iGScrollBarCustomButton(EvteRio.Windows.iGridLib.iGScrollBarCustomButtonAlign.Bottom, EvteRio.Windows.iGridLib.iGActions.LastRow, -1, "Go Last Row", True, Nothing), New EvteRio.Windows.iGridLib.iGScrollBarCustomButton(EvteRio.Windows.iGridLib.iGScrollBarCustomButtonAlign.Bottom, EvteRio.Windows.iGridLib.iGActions.About, 0, "About", True, Nothing)})
        Me.fGrid.VScrollBar.Visibility = EvteRio.Windows.iGridLib.iGScrollBarVisibility.Always
        '
        'FormScrollBarCustomButtons
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 16)
        Me.ClientSize = New System.Drawing.Size(600, 254)
        Me.Controls.Add(Me.fGrid)
        Me.Controls.Add(Me.fSplitter)
        Me.Controls.Add(Me.fPanelScrollBarProperties)
        Me.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Name = "FormScrollBarCustomButtons"
        Me.Text = "Scroll Bar Custom Buttons Sample"
        Me.fPanelScrollBarProperties.ResumeLayout(False)
        CType(Me.fGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

#Region "Fields"

    Private WithEvents fImageList As ImageList
    Private WithEvents fPanelScrollBarProperties As Panel
    Private WithEvents fPropertyGrid As PropertyGrid
    Private WithEvents fLabelScrollBarProperties As Label
    Private WithEvents fSplitter As Splitter
    Private WithEvents fGrid As iGrid
    Private WithEvents fCellStyle As iGCellStyle
    Private WithEvents fColHdrStyle As iGColHdrStyle

#End Region 'Fields

End Class
