Imports EvteRio.Windows.iGridLib
Imports System.ComponentModel

Partial Public Class FormScrollBarCustBtns
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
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
    Private WithEvents fImageList As System.Windows.Forms.ImageList
    Private WithEvents fPanelScrollBarProperties As System.Windows.Forms.Panel
    Private WithEvents fPropertyGrid As System.Windows.Forms.PropertyGrid
    Private WithEvents fLabelScrollBarProperties As System.Windows.Forms.Label
    Private WithEvents fSplitter As System.Windows.Forms.Splitter
    Private WithEvents fGrid As iGrid
    Private WithEvents fCellStyle As iGCellStyle
    Private WithEvents fColHdrStyle As iGColHdrStyle
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FormScrollBarCustBtns))
        Dim gridPattern1 As EvteRio.Windows.iGridLib.iGColPattern = New EvteRio.Windows.iGridLib.iGColPattern()
        Dim gridPattern2 As EvteRio.Windows.iGridLib.iGColPattern = New EvteRio.Windows.iGridLib.iGColPattern()
        Dim gridPattern3 As EvteRio.Windows.iGridLib.iGColPattern = New EvteRio.Windows.iGridLib.iGColPattern()
        Dim gridPattern4 As EvteRio.Windows.iGridLib.iGColPattern = New EvteRio.Windows.iGridLib.iGColPattern()
        Dim gridPattern5 As EvteRio.Windows.iGridLib.iGColPattern = New EvteRio.Windows.iGridLib.iGColPattern()
        Dim gridPattern6 As EvteRio.Windows.iGridLib.iGColPattern = New EvteRio.Windows.iGridLib.iGColPattern()
        Dim gridPattern7 As EvteRio.Windows.iGridLib.iGRowPattern = New EvteRio.Windows.iGridLib.iGRowPattern()
        Dim gridPattern8 As EvteRio.Windows.iGridLib.iGRowPattern = New EvteRio.Windows.iGridLib.iGRowPattern()
        Dim gridPattern9 As EvteRio.Windows.iGridLib.iGRowPattern = New EvteRio.Windows.iGridLib.iGRowPattern()
        Dim gridPattern10 As EvteRio.Windows.iGridLib.iGRowPattern = New EvteRio.Windows.iGridLib.iGRowPattern()
        Dim gridPattern11 As EvteRio.Windows.iGridLib.iGRowPattern = New EvteRio.Windows.iGridLib.iGRowPattern()
        Dim gridPattern12 As EvteRio.Windows.iGridLib.iGRowPattern = New EvteRio.Windows.iGridLib.iGRowPattern()
        Dim gridPattern13 As EvteRio.Windows.iGridLib.iGCellPattern = New EvteRio.Windows.iGridLib.iGCellPattern()
        Dim gridPattern14 As EvteRio.Windows.iGridLib.iGCellPattern = New EvteRio.Windows.iGridLib.iGCellPattern()
        Dim gridPattern15 As EvteRio.Windows.iGridLib.iGCellPattern = New EvteRio.Windows.iGridLib.iGCellPattern()
        Dim gridPattern16 As EvteRio.Windows.iGridLib.iGCellPattern = New EvteRio.Windows.iGridLib.iGCellPattern()
        Dim gridPattern17 As EvteRio.Windows.iGridLib.iGCellPattern = New EvteRio.Windows.iGridLib.iGCellPattern()
        Dim gridPattern18 As EvteRio.Windows.iGridLib.iGCellPattern = New EvteRio.Windows.iGridLib.iGCellPattern()
        Dim gridPattern19 As EvteRio.Windows.iGridLib.iGCellPattern = New EvteRio.Windows.iGridLib.iGCellPattern()
        Dim gridPattern20 As EvteRio.Windows.iGridLib.iGCellPattern = New EvteRio.Windows.iGridLib.iGCellPattern()
        Dim gridPattern21 As EvteRio.Windows.iGridLib.iGCellPattern = New EvteRio.Windows.iGridLib.iGCellPattern()
        Dim gridPattern22 As EvteRio.Windows.iGridLib.iGCellPattern = New EvteRio.Windows.iGridLib.iGCellPattern()
        Dim gridPattern23 As EvteRio.Windows.iGridLib.iGCellPattern = New EvteRio.Windows.iGridLib.iGCellPattern()
        Dim gridPattern24 As EvteRio.Windows.iGridLib.iGCellPattern = New EvteRio.Windows.iGridLib.iGCellPattern()
        Dim gridPattern25 As EvteRio.Windows.iGridLib.iGCellPattern = New EvteRio.Windows.iGridLib.iGCellPattern()
        Dim gridPattern26 As EvteRio.Windows.iGridLib.iGCellPattern = New EvteRio.Windows.iGridLib.iGCellPattern()
        Dim gridPattern27 As EvteRio.Windows.iGridLib.iGCellPattern = New EvteRio.Windows.iGridLib.iGCellPattern()
        Dim gridPattern28 As EvteRio.Windows.iGridLib.iGCellPattern = New EvteRio.Windows.iGridLib.iGCellPattern()
        Dim gridPattern29 As EvteRio.Windows.iGridLib.iGCellPattern = New EvteRio.Windows.iGridLib.iGCellPattern()
        Dim gridPattern30 As EvteRio.Windows.iGridLib.iGCellPattern = New EvteRio.Windows.iGridLib.iGCellPattern()
        Dim gridPattern31 As EvteRio.Windows.iGridLib.iGCellPattern = New EvteRio.Windows.iGridLib.iGCellPattern()
        Dim gridPattern32 As EvteRio.Windows.iGridLib.iGCellPattern = New EvteRio.Windows.iGridLib.iGCellPattern()
        Dim gridPattern33 As EvteRio.Windows.iGridLib.iGCellPattern = New EvteRio.Windows.iGridLib.iGCellPattern()
        Dim gridPattern34 As EvteRio.Windows.iGridLib.iGCellPattern = New EvteRio.Windows.iGridLib.iGCellPattern()
        Dim gridPattern35 As EvteRio.Windows.iGridLib.iGCellPattern = New EvteRio.Windows.iGridLib.iGCellPattern()
        Dim gridPattern36 As EvteRio.Windows.iGridLib.iGCellPattern = New EvteRio.Windows.iGridLib.iGCellPattern()
        Dim gridPattern37 As EvteRio.Windows.iGridLib.iGCellPattern = New EvteRio.Windows.iGridLib.iGCellPattern()
        Dim gridPattern38 As EvteRio.Windows.iGridLib.iGCellPattern = New EvteRio.Windows.iGridLib.iGCellPattern()
        Dim gridPattern39 As EvteRio.Windows.iGridLib.iGCellPattern = New EvteRio.Windows.iGridLib.iGCellPattern()
        Dim gridPattern40 As EvteRio.Windows.iGridLib.iGCellPattern = New EvteRio.Windows.iGridLib.iGCellPattern()
        Dim gridPattern41 As EvteRio.Windows.iGridLib.iGCellPattern = New EvteRio.Windows.iGridLib.iGCellPattern()
        Dim gridPattern42 As EvteRio.Windows.iGridLib.iGCellPattern = New EvteRio.Windows.iGridLib.iGCellPattern()
        Dim gridPattern43 As EvteRio.Windows.iGridLib.iGCellPattern = New EvteRio.Windows.iGridLib.iGCellPattern()
        Dim gridPattern44 As EvteRio.Windows.iGridLib.iGCellPattern = New EvteRio.Windows.iGridLib.iGCellPattern()
        Dim gridPattern45 As EvteRio.Windows.iGridLib.iGCellPattern = New EvteRio.Windows.iGridLib.iGCellPattern()
        Dim gridPattern46 As EvteRio.Windows.iGridLib.iGCellPattern = New EvteRio.Windows.iGridLib.iGCellPattern()
        Dim gridPattern47 As EvteRio.Windows.iGridLib.iGCellPattern = New EvteRio.Windows.iGridLib.iGCellPattern()
        Dim gridPattern48 As EvteRio.Windows.iGridLib.iGCellPattern = New EvteRio.Windows.iGridLib.iGCellPattern()
        Dim gridPattern49 As EvteRio.Windows.iGridLib.iGCellPattern = New EvteRio.Windows.iGridLib.iGCellPattern()
        Dim gridPattern50 As EvteRio.Windows.iGridLib.iGCellPattern = New EvteRio.Windows.iGridLib.iGCellPattern()
        Dim gridPattern51 As EvteRio.Windows.iGridLib.iGCellPattern = New EvteRio.Windows.iGridLib.iGCellPattern()
        Dim gridPattern52 As EvteRio.Windows.iGridLib.iGCellPattern = New EvteRio.Windows.iGridLib.iGCellPattern()
        Dim gridPattern53 As EvteRio.Windows.iGridLib.iGCellPattern = New EvteRio.Windows.iGridLib.iGCellPattern()
        Dim gridPattern54 As EvteRio.Windows.iGridLib.iGCellPattern = New EvteRio.Windows.iGridLib.iGCellPattern()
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
        Me.fPropertyGrid.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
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
        gridPattern1.CellStyle = Me.fCellStyle
        gridPattern1.ColHdrStyle = Me.fColHdrStyle
        gridPattern1.DefaultCellValue = "Cell"
        gridPattern1.Text = "ColHdr"
        gridPattern1.Width = 50
        gridPattern2.CellStyle = Me.fCellStyle
        gridPattern2.ColHdrStyle = Me.fColHdrStyle
        gridPattern2.DefaultCellValue = "Cell"
        gridPattern2.Text = "ColHdr"
        gridPattern2.Width = 50
        gridPattern3.CellStyle = Me.fCellStyle
        gridPattern3.ColHdrStyle = Me.fColHdrStyle
        gridPattern3.DefaultCellValue = "Cell"
        gridPattern3.Text = "ColHdr"
        gridPattern3.Width = 50
        gridPattern4.CellStyle = Me.fCellStyle
        gridPattern4.ColHdrStyle = Me.fColHdrStyle
        gridPattern4.DefaultCellValue = "Cell"
        gridPattern4.Text = "ColHdr"
        gridPattern4.Width = 50
        gridPattern5.CellStyle = Me.fCellStyle
        gridPattern5.ColHdrStyle = Me.fColHdrStyle
        gridPattern5.DefaultCellValue = "Cell"
        gridPattern5.Text = "ColHdr"
        gridPattern5.Width = 50
        gridPattern6.CellStyle = Me.fCellStyle
        gridPattern6.ColHdrStyle = Me.fColHdrStyle
        gridPattern6.DefaultCellValue = "Cell"
        gridPattern6.Text = "ColHdr"
        gridPattern6.Width = 50
        Me.fGrid.Cols.AddRange(New EvteRio.Windows.iGridLib.iGColPattern() {gridPattern1, gridPattern2, gridPattern3, gridPattern4, gridPattern5, gridPattern6})
        Me.fGrid.DefaultCol.DefaultCellValue = "Cell"
        Me.fGrid.DefaultCol.Text = "ColHdr"
        Me.fGrid.DefaultCol.Width = 50
        Me.fGrid.DefaultRow.Height = 50
        Me.fGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.fGrid.Header.Height = 21
        Me.fGrid.HScrollBar.CustomButtons.AddRange(New EvteRio.Windows.iGridLib.iGScrollBarCustomButton() {New EvteRio.Windows.iGridLib.iGScrollBarCustomButton(EvteRio.Windows.iGridLib.iGScrollBarCustomButtonAlign.Near, EvteRio.Windows.iGridLib.iGActions.FirstColumn, -1, "Go First Column", True, Nothing), New EvteRio.Windows.iGridLib.iGScrollBarCustomButton(EvteRio.Windows.iGridLib.iGScrollBarCustomButtonAlign.Far, EvteRio.Windows.iGridLib.iGActions.LastColumn, -1, "Go Last Column", True, Nothing)})
        Me.fGrid.Location = New System.Drawing.Point(0, 0)
        Me.fGrid.Name = "fGrid"
        Me.fGrid.ReadOnly = True
        gridPattern7.Height = 50
        gridPattern8.Height = 50
        gridPattern9.Height = 50
        gridPattern10.Height = 50
        gridPattern11.Height = 50
        gridPattern12.Height = 50
        gridPattern14.Value = "Cell"
        gridPattern15.Value = "Cell"
        gridPattern16.Value = "Cell"
        gridPattern17.Value = "Cell"
        gridPattern18.Value = "Cell"
        gridPattern19.Value = "Cell"
        gridPattern21.Value = "Cell"
        gridPattern22.Value = "Cell"
        gridPattern23.Value = "Cell"
        gridPattern24.Value = "Cell"
        gridPattern25.Value = "Cell"
        gridPattern26.Value = "Cell"
        gridPattern28.Value = "Cell"
        gridPattern29.Value = "Cell"
        gridPattern30.Value = "Cell"
        gridPattern31.Value = "Cell"
        gridPattern32.Value = "Cell"
        gridPattern33.Value = "Cell"
        gridPattern35.Value = "Cell"
        gridPattern36.Value = "Cell"
        gridPattern37.Value = "Cell"
        gridPattern38.Value = "Cell"
        gridPattern39.Value = "Cell"
        gridPattern40.Value = "Cell"
        gridPattern42.Value = "Cell"
        gridPattern43.Value = "Cell"
        gridPattern44.Value = "Cell"
        gridPattern45.Value = "Cell"
        gridPattern46.Value = "Cell"
        gridPattern47.Value = "Cell"
        gridPattern49.Value = "Cell"
        gridPattern50.Value = "Cell"
        gridPattern51.Value = "Cell"
        gridPattern52.Value = "Cell"
        gridPattern53.Value = "Cell"
        gridPattern54.Value = "Cell"
        Me.fGrid.Rows.AddRange(New EvteRio.Windows.iGridLib.iGRowPattern() {gridPattern7, gridPattern8, gridPattern9, gridPattern10, gridPattern11, gridPattern12}, New EvteRio.Windows.iGridLib.iGCellPattern() {gridPattern13, gridPattern14, gridPattern15, gridPattern16, gridPattern17, gridPattern18, gridPattern19, gridPattern20, gridPattern21, gridPattern22, gridPattern23, gridPattern24, gridPattern25, gridPattern26, gridPattern27, gridPattern28, gridPattern29, gridPattern30, gridPattern31, gridPattern32, gridPattern33, gridPattern34, gridPattern35, gridPattern36, gridPattern37, gridPattern38, gridPattern39, gridPattern40, gridPattern41, gridPattern42, gridPattern43, gridPattern44, gridPattern45, gridPattern46, gridPattern47, gridPattern48, gridPattern49, gridPattern50, gridPattern51, gridPattern52, gridPattern53, gridPattern54})
        Me.fGrid.ScrollBarSettings.ImageList = Me.fImageList
        Me.fGrid.Size = New System.Drawing.Size(274, 254)
        Me.fGrid.TabIndex = 0
        Me.fGrid.VScrollBar.CustomButtons.AddRange(New EvteRio.Windows.iGridLib.iGScrollBarCustomButton() {New EvteRio.Windows.iGridLib.iGScrollBarCustomButton(EvteRio.Windows.iGridLib.iGScrollBarCustomButtonAlign.Near, EvteRio.Windows.iGridLib.iGActions.FirstRow, -1, "Go First Row", True, Nothing), New EvteRio.Windows.iGridLib.iGScrollBarCustomButton(EvteRio.Windows.iGridLib.iGScrollBarCustomButtonAlign.Far, EvteRio.Windows.iGridLib.iGActions.LastRow, -1, "Go Last Row", True, Nothing), New EvteRio.Windows.iGridLib.iGScrollBarCustomButton(EvteRio.Windows.iGridLib.iGScrollBarCustomButtonAlign.Far, EvteRio.Windows.iGridLib.iGActions.None, 0, "About", True, Nothing)})
        Me.fGrid.VScrollBar.Visibility = EvteRio.Windows.iGridLib.iGScrollBarVisibility.Always
        '
        'FormScrollBarCustBtns
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 16)
        Me.ClientSize = New System.Drawing.Size(600, 254)
        Me.Controls.Add(Me.fGrid)
        Me.Controls.Add(Me.fSplitter)
        Me.Controls.Add(Me.fPanelScrollBarProperties)
        Me.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Name = "FormScrollBarCustBtns"
        Me.Text = "Scroll Bar Custom Buttons Sample"
        Me.fPanelScrollBarProperties.ResumeLayout(False)
        CType(Me.fGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
