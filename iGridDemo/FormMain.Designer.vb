Imports Microsoft.VisualBasic
Imports System
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormMain
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    Private WithEvents fGrid As EvteRio.Windows.iGridLib.iGrid
    Private WithEvents fCellStyleSampleGroup As EvteRio.Windows.iGridLib.iGCellStyleDesign
    Private WithEvents fCellStyleSample As EvteRio.Windows.iGridLib.iGCellStyleDesign
    Private WithEvents fCellStyleSampleDesc As EvteRio.Windows.iGridLib.iGCellStyleDesign
    Private WithEvents fStatusBar As System.Windows.Forms.StatusBar
    Private WithEvents fStatusBarPanel As System.Windows.Forms.StatusBarPanel
    Private WithEvents fLinkLabelExtraSamples As System.Windows.Forms.LinkLabel

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormMain))
        Me.fGrid = New EvteRio.Windows.iGridLib.iGrid
        Me.fCellStyleSampleGroup = New EvteRio.Windows.iGridLib.iGCellStyleDesign
        Me.fCellStyleSample = New EvteRio.Windows.iGridLib.iGCellStyleDesign
        Me.fCellStyleSampleDesc = New EvteRio.Windows.iGridLib.iGCellStyleDesign
        Me.fStatusBar = New System.Windows.Forms.StatusBar
        Me.fStatusBarPanel = New System.Windows.Forms.StatusBarPanel
        Me.fLinkLabelExtraSamples = New System.Windows.Forms.LinkLabel
        CType(Me.fGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fStatusBarPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'fGrid
        '
        Me.fGrid.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.fGrid.BackgroundImage = CType(resources.GetObject("fGrid.BackgroundImage"), System.Drawing.Image)
        Me.fGrid.ForeColor = System.Drawing.SystemColors.WindowText
        Me.fGrid.Header.Height = 19
        Me.fGrid.Location = New System.Drawing.Point(8, 8)
        Me.fGrid.Name = "fGrid"
        Me.fGrid.ReadOnly = True
        Me.fGrid.Size = New System.Drawing.Size(470, 353)
        Me.fGrid.TabIndex = 0
        Me.fGrid.TreeCol = Nothing
        Me.fGrid.TreeLines.Color = System.Drawing.SystemColors.WindowText
        '
        'fCellStyleSampleGroup
        '
        Me.fCellStyleSampleGroup.ContentIndent = New EvteRio.Windows.iGridLib.iGIndent(2, 3, 2, 4)
        Me.fCellStyleSampleGroup.CustomDrawFlags = EvteRio.Windows.iGridLib.iGCustomDrawFlags.Background
        Me.fCellStyleSampleGroup.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.fCellStyleSampleGroup.ForeColor = System.Drawing.Color.Black
        '
        'fCellStyleSample
        '
        Me.fCellStyleSample.ContentIndent = New EvteRio.Windows.iGridLib.iGIndent(4, 4, -1, 4)
        Me.fCellStyleSample.CustomDrawFlags = EvteRio.Windows.iGridLib.iGCustomDrawFlags.Background
        Me.fCellStyleSample.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.fCellStyleSample.ForeColor = System.Drawing.Color.Blue
        Me.fCellStyleSample.TextAlign = EvteRio.Windows.iGridLib.iGContentAlignment.TopLeft
        '
        'fCellStyleSampleDesc
        '
        Me.fCellStyleSampleDesc.ContentIndent = New EvteRio.Windows.iGridLib.iGIndent(4, 2, -1, 5)
        Me.fCellStyleSampleDesc.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.fCellStyleSampleDesc.ForeColor = System.Drawing.Color.Black
        Me.fCellStyleSampleDesc.TextFormatFlags = EvteRio.Windows.iGridLib.iGStringFormatFlags.WordBreak
        '
        'fStatusBar
        '
        Me.fStatusBar.Location = New System.Drawing.Point(0, 391)
        Me.fStatusBar.Name = "fStatusBar"
        Me.fStatusBar.Panels.AddRange(New System.Windows.Forms.StatusBarPanel() {Me.fStatusBarPanel})
        Me.fStatusBar.ShowPanels = True
        Me.fStatusBar.Size = New System.Drawing.Size(486, 22)
        Me.fStatusBar.SizingGrip = False
        Me.fStatusBar.TabIndex = 3
        '
        'fStatusBarPanel
        '
        Me.fStatusBarPanel.AutoSize = System.Windows.Forms.StatusBarPanelAutoSize.Spring
        Me.fStatusBarPanel.Name = "fStatusBarPanel"
        Me.fStatusBarPanel.Text = "Click a sample name to launch the sample"
        Me.fStatusBarPanel.Width = 486
        '
        'fLinkLabelExtraSamples
        '
        Me.fLinkLabelExtraSamples.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.fLinkLabelExtraSamples.Location = New System.Drawing.Point(147, 369)
        Me.fLinkLabelExtraSamples.Name = "fLinkLabelExtraSamples"
        Me.fLinkLabelExtraSamples.Size = New System.Drawing.Size(192, 16)
        Me.fLinkLabelExtraSamples.TabIndex = 5
        Me.fLinkLabelExtraSamples.TabStop = True
        Me.fLinkLabelExtraSamples.Text = "View Extra Samples for iGrid.NET"
        Me.fLinkLabelExtraSamples.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'FormMain
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(486, 413)
        Me.Controls.Add(Me.fLinkLabelExtraSamples)
        Me.Controls.Add(Me.fGrid)
        Me.Controls.Add(Me.fStatusBar)
        Me.MaximizeBox = False
        Me.Name = "FormMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "iGrid.NET 2.5 Demonstrator"
        CType(Me.fGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fStatusBarPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

#End Region
End Class
