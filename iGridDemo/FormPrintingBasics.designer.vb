<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormPrintingBasics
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
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FormPrintingBasics))
        Me.fGrid = New EvteRio.Windows.iGridLib.iGrid
        Me.iGrid1DefaultCellStyle = New EvteRio.Windows.iGridLib.iGCellStyle(True)
        Me.iGrid1DefaultColHdrStyle = New EvteRio.Windows.iGridLib.iGColHdrStyle(True)
        Me.fImageList = New System.Windows.Forms.ImageList(Me.components)
        Me.iGrid1RowTextColCellStyle = New EvteRio.Windows.iGridLib.iGCellStyle(True)
        Me.fButtonPrintPreview = New System.Windows.Forms.Button
        Me.fButtonPrint = New System.Windows.Forms.Button
        Me.fButtonPageSetup = New System.Windows.Forms.Button
        Me.fButtonPrintSettings = New System.Windows.Forms.Button
        Me.fRadioButtonScreen = New System.Windows.Forms.RadioButton
        Me.fRadioButtonPlain = New System.Windows.Forms.RadioButton
        Me.fGroupBoxPrintingStyle = New System.Windows.Forms.GroupBox
        Me.fButtonClose = New System.Windows.Forms.Button
        Me.fPrintManager = New EvteRio.Windows.iGridLib.Printing.iGPrintManager
        Me.fDropDownList = New EvteRio.Windows.iGridLib.iGDropDownList
        Me.fButtonCustomPreview = New System.Windows.Forms.Button
        Me.fToolTip = New System.Windows.Forms.ToolTip(Me.components)
        CType(Me.fGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fGroupBoxPrintingStyle.SuspendLayout()
        Me.SuspendLayout()
        '
        'fGrid
        '
        Me.fGrid.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.fGrid.DefaultCol.CellStyle = Me.iGrid1DefaultCellStyle
        Me.fGrid.DefaultCol.ColHdrStyle = Me.iGrid1DefaultColHdrStyle
        Me.fGrid.Header.Height = 21
        Me.fGrid.Header.ImageList = Me.fImageList
        Me.fGrid.ImageList = Me.fImageList
        Me.fGrid.Location = New System.Drawing.Point(8, 8)
        Me.fGrid.Name = "fGrid"
        Me.fGrid.RowTextCol.CellStyle = Me.iGrid1RowTextColCellStyle
        Me.fGrid.Size = New System.Drawing.Size(360, 325)
        Me.fGrid.TabIndex = 0
        '
        'fImageList
        '
        Me.fImageList.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.fImageList.ImageSize = New System.Drawing.Size(16, 16)
        Me.fImageList.ImageStream = CType(resources.GetObject("fImageList.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.fImageList.TransparentColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(153, Byte), Integer))
        '
        'fButtonPrintPreview
        '
        Me.fButtonPrintPreview.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.fButtonPrintPreview.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.fButtonPrintPreview.Location = New System.Drawing.Point(376, 40)
        Me.fButtonPrintPreview.Name = "fButtonPrintPreview"
        Me.fButtonPrintPreview.Size = New System.Drawing.Size(120, 24)
        Me.fButtonPrintPreview.TabIndex = 2
        Me.fButtonPrintPreview.Text = "Print Preview"
        Me.fToolTip.SetToolTip(Me.fButtonPrintPreview, "Preview iGrid.NET...")
        '
        'fButtonPrint
        '
        Me.fButtonPrint.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.fButtonPrint.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.fButtonPrint.Location = New System.Drawing.Point(376, 8)
        Me.fButtonPrint.Name = "fButtonPrint"
        Me.fButtonPrint.Size = New System.Drawing.Size(120, 24)
        Me.fButtonPrint.TabIndex = 1
        Me.fButtonPrint.Text = "Print"
        Me.fToolTip.SetToolTip(Me.fButtonPrint, "Print iGrid.NET")
        '
        'fButtonPageSetup
        '
        Me.fButtonPageSetup.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.fButtonPageSetup.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.fButtonPageSetup.Location = New System.Drawing.Point(376, 104)
        Me.fButtonPageSetup.Name = "fButtonPageSetup"
        Me.fButtonPageSetup.Size = New System.Drawing.Size(120, 24)
        Me.fButtonPageSetup.TabIndex = 4
        Me.fButtonPageSetup.Text = "Page Setup"
        Me.fToolTip.SetToolTip(Me.fButtonPageSetup, "Page setup...")
        '
        'fButtonPrintSettings
        '
        Me.fButtonPrintSettings.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.fButtonPrintSettings.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.fButtonPrintSettings.Location = New System.Drawing.Point(376, 72)
        Me.fButtonPrintSettings.Name = "fButtonPrintSettings"
        Me.fButtonPrintSettings.Size = New System.Drawing.Size(120, 24)
        Me.fButtonPrintSettings.TabIndex = 3
        Me.fButtonPrintSettings.Text = "Print Settings"
        Me.fToolTip.SetToolTip(Me.fButtonPrintSettings, "Print settings...")
        '
        'fRadioButtonScreen
        '
        Me.fRadioButtonScreen.Checked = True
        Me.fRadioButtonScreen.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.fRadioButtonScreen.Location = New System.Drawing.Point(8, 16)
        Me.fRadioButtonScreen.Name = "fRadioButtonScreen"
        Me.fRadioButtonScreen.TabIndex = 0
        Me.fRadioButtonScreen.TabStop = True
        Me.fRadioButtonScreen.Text = "As on Screen"
        Me.fToolTip.SetToolTip(Me.fRadioButtonScreen, "Print iGrid.NET as it appears on the screen")
        '
        'fRadioButtonPlain
        '
        Me.fRadioButtonPlain.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.fRadioButtonPlain.Location = New System.Drawing.Point(8, 40)
        Me.fRadioButtonPlain.Name = "fRadioButtonPlain"
        Me.fRadioButtonPlain.TabIndex = 1
        Me.fRadioButtonPlain.Text = "Plain"
        Me.fToolTip.SetToolTip(Me.fRadioButtonPlain, "Print iGrid.NET with plain style")
        '
        'fGroupBoxPrintingStyle
        '
        Me.fGroupBoxPrintingStyle.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.fGroupBoxPrintingStyle.Controls.Add(Me.fRadioButtonScreen)
        Me.fGroupBoxPrintingStyle.Controls.Add(Me.fRadioButtonPlain)
        Me.fGroupBoxPrintingStyle.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.fGroupBoxPrintingStyle.Location = New System.Drawing.Point(376, 136)
        Me.fGroupBoxPrintingStyle.Name = "fGroupBoxPrintingStyle"
        Me.fGroupBoxPrintingStyle.Size = New System.Drawing.Size(120, 72)
        Me.fGroupBoxPrintingStyle.TabIndex = 5
        Me.fGroupBoxPrintingStyle.TabStop = False
        Me.fGroupBoxPrintingStyle.Text = "Printing Style"
        '
        'fButtonClose
        '
        Me.fButtonClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.fButtonClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.fButtonClose.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.fButtonClose.Location = New System.Drawing.Point(376, 309)
        Me.fButtonClose.Name = "fButtonClose"
        Me.fButtonClose.Size = New System.Drawing.Size(120, 24)
        Me.fButtonClose.TabIndex = 6
        Me.fButtonClose.Text = "Close"
        Me.fToolTip.SetToolTip(Me.fButtonClose, "Close sample")
        '
        'fPrintManager
        '
        Me.fPrintManager.Grid = Me.fGrid
        '
        'fDropDownList
        '
        Me.fDropDownList.ImageList = Me.fImageList
        Me.fDropDownList.Items.AddRange(New EvteRio.Windows.iGridLib.iGDropDownListItem() {New EvteRio.Windows.iGridLib.iGDropDownListItem("Value1", Nothing, 0, True), New EvteRio.Windows.iGridLib.iGDropDownListItem("Value2", Nothing, 1, True), New EvteRio.Windows.iGridLib.iGDropDownListItem("Value3", Nothing, 2, True), New EvteRio.Windows.iGridLib.iGDropDownListItem("Value4", Nothing, 3, True), New EvteRio.Windows.iGridLib.iGDropDownListItem("Value5", Nothing, 4, True)})
        '
        'fButtonCustomPreview
        '
        Me.fButtonCustomPreview.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.fButtonCustomPreview.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.fButtonCustomPreview.Location = New System.Drawing.Point(376, 216)
        Me.fButtonCustomPreview.Name = "fButtonCustomPreview"
        Me.fButtonCustomPreview.Size = New System.Drawing.Size(120, 48)
        Me.fButtonCustomPreview.TabIndex = 7
        Me.fButtonCustomPreview.Text = "Highly Customized Print Preview"
        Me.fToolTip.SetToolTip(Me.fButtonCustomPreview, "Print iGrid.NET with custom style (with combo buttons, but without ellipsis butto" & _
                "n etc)...")
        '
        'FormPrintingBasics
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 16)
        Me.CancelButton = Me.fButtonClose
        Me.ClientSize = New System.Drawing.Size(504, 341)
        Me.Controls.Add(Me.fButtonCustomPreview)
        Me.Controls.Add(Me.fButtonClose)
        Me.Controls.Add(Me.fGroupBoxPrintingStyle)
        Me.Controls.Add(Me.fButtonPrintSettings)
        Me.Controls.Add(Me.fButtonPageSetup)
        Me.Controls.Add(Me.fButtonPrint)
        Me.Controls.Add(Me.fButtonPrintPreview)
        Me.Controls.Add(Me.fGrid)
        Me.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Name = "FormPrintingBasics"
        Me.Text = "Printing Basics"
        CType(Me.fGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fGroupBoxPrintingStyle.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Private WithEvents iGrid1DefaultCellStyle As EvteRio.Windows.iGridLib.iGCellStyle
    Private WithEvents iGrid1DefaultColHdrStyle As EvteRio.Windows.iGridLib.iGColHdrStyle
    Private WithEvents iGrid1RowTextColCellStyle As EvteRio.Windows.iGridLib.iGCellStyle
    Private WithEvents fButtonPrintPreview As System.Windows.Forms.Button
    Private WithEvents fButtonPrint As System.Windows.Forms.Button
    Private WithEvents fButtonPageSetup As System.Windows.Forms.Button
    Private WithEvents fGrid As EvteRio.Windows.iGridLib.iGrid
    Private WithEvents fGroupBoxPrintingStyle As System.Windows.Forms.GroupBox
    Private WithEvents fButtonClose As System.Windows.Forms.Button
    Private WithEvents fRadioButtonScreen As System.Windows.Forms.RadioButton
    Private WithEvents fRadioButtonPlain As System.Windows.Forms.RadioButton
    Private WithEvents fPrintManager As EvteRio.Windows.iGridLib.Printing.iGPrintManager
    Private WithEvents fImageList As System.Windows.Forms.ImageList
    Private WithEvents fDropDownList As EvteRio.Windows.iGridLib.iGDropDownList
    Private WithEvents fButtonPrintSettings As System.Windows.Forms.Button
    Friend WithEvents fButtonCustomPreview As System.Windows.Forms.Button
    Friend WithEvents fToolTip As System.Windows.Forms.ToolTip

End Class
