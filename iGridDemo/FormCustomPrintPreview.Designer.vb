<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormCustomPrintPreview
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' Clean up any resources being used.
	''' </summary>
	<System.Diagnostics.DebuggerNonUserCode()> _
	Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
		If disposing Then
			If Not (components Is Nothing) Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(disposing)
	End Sub

	''' <summary>
	''' Required designer variable.
	''' </summary>
	Private components As System.ComponentModel.IContainer

	Private WithEvents fGrid As EvteRio.Windows.iGridLib.iGrid
	Private WithEvents fSplitter As System.Windows.Forms.Splitter
	Private WithEvents fPanelRight As System.Windows.Forms.Panel
	Private WithEvents fGroupBoxPupulate As System.Windows.Forms.GroupBox
	Private WithEvents fNumericUpDownRowCount As System.Windows.Forms.NumericUpDown
	Private WithEvents fButtonPopulate As System.Windows.Forms.Button
	Private WithEvents fLabelRowCount As System.Windows.Forms.Label
	Private WithEvents fImageListLarge As System.Windows.Forms.ImageList
	Private WithEvents fImageListSmall As System.Windows.Forms.ImageList

	Private WithEvents fDropDownList As EvteRio.Windows.iGridLib.iGDropDownList

	Private WithEvents fButtonPreview As System.Windows.Forms.Button
	Private WithEvents fPrintManager As EvteRio.Windows.iGridLib.Printing.iGPrintManager
	Private WithEvents fPrintPreviewControl As System.Windows.Forms.PrintPreviewControl
	Private WithEvents fGroupBoxPrinting As System.Windows.Forms.GroupBox
	Private WithEvents fLabelPageNumber As System.Windows.Forms.Label
	Private WithEvents fNumericUpDownPageNumber As System.Windows.Forms.NumericUpDown
	Private WithEvents fLabelPageCount As System.Windows.Forms.Label
	Private WithEvents fTextBoxPageCount As System.Windows.Forms.TextBox
	Private WithEvents fButtonZoomOut As System.Windows.Forms.Button
	Private WithEvents fButtonZoomIn As System.Windows.Forms.Button
	Private WithEvents fComboBoxZoom As System.Windows.Forms.ComboBox
	Private WithEvents fButtonPageSetup As System.Windows.Forms.Button
	Private WithEvents fButtonPrint As System.Windows.Forms.Button
	Private WithEvents fButtonPreferences As System.Windows.Forms.Button
	Private WithEvents fGroupBoxZoom As System.Windows.Forms.GroupBox

	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> _
	Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FormCustomPrintPreview))
		Me.fGrid = New EvteRio.Windows.iGridLib.iGrid
		Me.fImageListLarge = New System.Windows.Forms.ImageList(Me.components)
		Me.fSplitter = New System.Windows.Forms.Splitter
		Me.fPanelRight = New System.Windows.Forms.Panel
		Me.fPrintPreviewControl = New System.Windows.Forms.PrintPreviewControl
		Me.fGroupBoxPrinting = New System.Windows.Forms.GroupBox
		Me.fGroupBoxZoom = New System.Windows.Forms.GroupBox
		Me.fButtonZoomOut = New System.Windows.Forms.Button
		Me.fButtonZoomIn = New System.Windows.Forms.Button
		Me.fComboBoxZoom = New System.Windows.Forms.ComboBox
		Me.fLabelPageCount = New System.Windows.Forms.Label
		Me.fNumericUpDownPageNumber = New System.Windows.Forms.NumericUpDown
		Me.fLabelPageNumber = New System.Windows.Forms.Label
		Me.fButtonPreview = New System.Windows.Forms.Button
		Me.fTextBoxPageCount = New System.Windows.Forms.TextBox
		Me.fButtonPageSetup = New System.Windows.Forms.Button
		Me.fButtonPrint = New System.Windows.Forms.Button
		Me.fButtonPreferences = New System.Windows.Forms.Button
		Me.fGroupBoxPupulate = New System.Windows.Forms.GroupBox
		Me.fNumericUpDownRowCount = New System.Windows.Forms.NumericUpDown
		Me.fButtonPopulate = New System.Windows.Forms.Button
		Me.fLabelRowCount = New System.Windows.Forms.Label
		Me.fImageListSmall = New System.Windows.Forms.ImageList(Me.components)
		Me.fDropDownList = New EvteRio.Windows.iGridLib.iGDropDownList
		Me.fPrintManager = New EvteRio.Windows.iGridLib.Printing.iGPrintManager
		CType(Me.fGrid, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.fPanelRight.SuspendLayout()
		Me.fGroupBoxPrinting.SuspendLayout()
		Me.fGroupBoxZoom.SuspendLayout()
		CType(Me.fNumericUpDownPageNumber, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.fGroupBoxPupulate.SuspendLayout()
		CType(Me.fNumericUpDownRowCount, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'fGrid
		'
		Me.fGrid.CurCellBackColor = System.Drawing.Color.Transparent
		Me.fGrid.Dock = System.Windows.Forms.DockStyle.Fill
		Me.fGrid.GroupBox.Visible = True
		Me.fGrid.Header.ImageList = Me.fImageListLarge
		Me.fGrid.SelCellsBackColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(200, Byte), Integer))
		Me.fGrid.SelCellsBackColorNoFocus = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(200, Byte), Integer))
		Me.fGrid.SelCellsForeColor = System.Drawing.SystemColors.ControlText
		Me.fGrid.ImageList = Me.fImageListLarge
		Me.fGrid.Location = New System.Drawing.Point(0, 0)
		Me.fGrid.Name = "fGrid"
		Me.fGrid.ScrollGroupRows = True
		Me.fGrid.Size = New System.Drawing.Size(365, 453)
		Me.fGrid.TabIndex = 0
		'
		'fImageListLarge
		'
		Me.fImageListLarge.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
		Me.fImageListLarge.ImageSize = New System.Drawing.Size(32, 32)
		Me.fImageListLarge.ImageStream = CType(resources.GetObject("fImageListLarge.ImageStream"), System.Windows.Forms.ImageListStreamer)
		Me.fImageListLarge.TransparentColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(153, Byte), Integer))
		'
		'fSplitter
		'
		Me.fSplitter.Dock = System.Windows.Forms.DockStyle.Right
		Me.fSplitter.Location = New System.Drawing.Point(365, 0)
		Me.fSplitter.Name = "fSplitter"
		Me.fSplitter.Size = New System.Drawing.Size(3, 533)
		Me.fSplitter.TabIndex = 2
		Me.fSplitter.TabStop = False
		'
		'fPanelRight
		'
		Me.fPanelRight.Controls.Add(Me.fPrintPreviewControl)
		Me.fPanelRight.Controls.Add(Me.fGroupBoxPrinting)
		Me.fPanelRight.Dock = System.Windows.Forms.DockStyle.Right
		Me.fPanelRight.Location = New System.Drawing.Point(368, 0)
		Me.fPanelRight.Name = "fPanelRight"
		Me.fPanelRight.Size = New System.Drawing.Size(504, 533)
		Me.fPanelRight.TabIndex = 3
		'
		'fPrintPreviewControl
		'
		Me.fPrintPreviewControl.AutoZoom = False
		Me.fPrintPreviewControl.Dock = System.Windows.Forms.DockStyle.Fill
		Me.fPrintPreviewControl.Location = New System.Drawing.Point(0, 0)
		Me.fPrintPreviewControl.Name = "fPrintPreviewControl"
		Me.fPrintPreviewControl.Size = New System.Drawing.Size(504, 453)
		Me.fPrintPreviewControl.TabIndex = 0
		Me.fPrintPreviewControl.Zoom = 1
		'
		'fGroupBoxPrinting
		'
		Me.fGroupBoxPrinting.Controls.Add(Me.fGroupBoxZoom)
		Me.fGroupBoxPrinting.Controls.Add(Me.fLabelPageCount)
		Me.fGroupBoxPrinting.Controls.Add(Me.fNumericUpDownPageNumber)
		Me.fGroupBoxPrinting.Controls.Add(Me.fLabelPageNumber)
		Me.fGroupBoxPrinting.Controls.Add(Me.fButtonPreview)
		Me.fGroupBoxPrinting.Controls.Add(Me.fTextBoxPageCount)
		Me.fGroupBoxPrinting.Controls.Add(Me.fButtonPageSetup)
		Me.fGroupBoxPrinting.Controls.Add(Me.fButtonPrint)
		Me.fGroupBoxPrinting.Controls.Add(Me.fButtonPreferences)
		Me.fGroupBoxPrinting.Dock = System.Windows.Forms.DockStyle.Bottom
		Me.fGroupBoxPrinting.Location = New System.Drawing.Point(0, 453)
		Me.fGroupBoxPrinting.Name = "fGroupBoxPrinting"
		Me.fGroupBoxPrinting.Size = New System.Drawing.Size(504, 80)
		Me.fGroupBoxPrinting.TabIndex = 1
		Me.fGroupBoxPrinting.TabStop = False
		Me.fGroupBoxPrinting.Text = "Printing"
		'
		'fGroupBoxZoom
		'
		Me.fGroupBoxZoom.Controls.Add(Me.fButtonZoomOut)
		Me.fGroupBoxZoom.Controls.Add(Me.fButtonZoomIn)
		Me.fGroupBoxZoom.Controls.Add(Me.fComboBoxZoom)
		Me.fGroupBoxZoom.Location = New System.Drawing.Point(200, 24)
		Me.fGroupBoxZoom.Name = "fGroupBoxZoom"
		Me.fGroupBoxZoom.Size = New System.Drawing.Size(136, 48)
		Me.fGroupBoxZoom.TabIndex = 4
		Me.fGroupBoxZoom.TabStop = False
		Me.fGroupBoxZoom.Text = "Zoom"
		'
		'fButtonZoomOut
		'
		Me.fButtonZoomOut.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.fButtonZoomOut.Location = New System.Drawing.Point(8, 19)
		Me.fButtonZoomOut.Name = "fButtonZoomOut"
		Me.fButtonZoomOut.Size = New System.Drawing.Size(21, 21)
		Me.fButtonZoomOut.TabIndex = 0
		Me.fButtonZoomOut.Text = "-"
		'
		'fButtonZoomIn
		'
		Me.fButtonZoomIn.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.fButtonZoomIn.Location = New System.Drawing.Point(104, 19)
		Me.fButtonZoomIn.Name = "fButtonZoomIn"
		Me.fButtonZoomIn.Size = New System.Drawing.Size(21, 21)
		Me.fButtonZoomIn.TabIndex = 2
		Me.fButtonZoomIn.Text = "+"
		'
		'fComboBoxZoom
		'
		Me.fComboBoxZoom.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.fComboBoxZoom.Items.AddRange(New Object() {"Auto", "500%", "200%", "150%", "100%", "75%", "50%", "25%", "10%"})
		Me.fComboBoxZoom.Location = New System.Drawing.Point(40, 19)
		Me.fComboBoxZoom.Name = "fComboBoxZoom"
		Me.fComboBoxZoom.Size = New System.Drawing.Size(56, 21)
		Me.fComboBoxZoom.TabIndex = 1
		'
		'fLabelPageCount
		'
		Me.fLabelPageCount.Location = New System.Drawing.Point(343, 48)
		Me.fLabelPageCount.Name = "fLabelPageCount"
		Me.fLabelPageCount.Size = New System.Drawing.Size(80, 20)
		Me.fLabelPageCount.TabIndex = 7
		Me.fLabelPageCount.Text = "Page Count:"
		Me.fLabelPageCount.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'fNumericUpDownPageNumber
		'
		Me.fNumericUpDownPageNumber.Location = New System.Drawing.Point(429, 24)
		Me.fNumericUpDownPageNumber.Maximum = New Decimal(New Integer() {1, 0, 0, 0})
		Me.fNumericUpDownPageNumber.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
		Me.fNumericUpDownPageNumber.Name = "fNumericUpDownPageNumber"
		Me.fNumericUpDownPageNumber.Size = New System.Drawing.Size(64, 20)
		Me.fNumericUpDownPageNumber.TabIndex = 6
		Me.fNumericUpDownPageNumber.Value = New Decimal(New Integer() {1, 0, 0, 0})
		'
		'fLabelPageNumber
		'
		Me.fLabelPageNumber.Location = New System.Drawing.Point(343, 24)
		Me.fLabelPageNumber.Name = "fLabelPageNumber"
		Me.fLabelPageNumber.Size = New System.Drawing.Size(80, 20)
		Me.fLabelPageNumber.TabIndex = 5
		Me.fLabelPageNumber.Text = "Page Number:"
		Me.fLabelPageNumber.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'fButtonPreview
		'
		Me.fButtonPreview.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.fButtonPreview.Location = New System.Drawing.Point(105, 21)
		Me.fButtonPreview.Name = "fButtonPreview"
		Me.fButtonPreview.Size = New System.Drawing.Size(87, 24)
		Me.fButtonPreview.TabIndex = 1
		Me.fButtonPreview.Text = "Preview"
		'
		'fTextBoxPageCount
		'
		Me.fTextBoxPageCount.Location = New System.Drawing.Point(429, 48)
		Me.fTextBoxPageCount.Name = "fTextBoxPageCount"
		Me.fTextBoxPageCount.ReadOnly = True
		Me.fTextBoxPageCount.Size = New System.Drawing.Size(64, 20)
		Me.fTextBoxPageCount.TabIndex = 8
		Me.fTextBoxPageCount.Text = "0"
		'
		'fButtonPageSetup
		'
		Me.fButtonPageSetup.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.fButtonPageSetup.Location = New System.Drawing.Point(10, 48)
		Me.fButtonPageSetup.Name = "fButtonPageSetup"
		Me.fButtonPageSetup.Size = New System.Drawing.Size(87, 24)
		Me.fButtonPageSetup.TabIndex = 2
		Me.fButtonPageSetup.Text = "Page Setup"
		'
		'fButtonPrint
		'
		Me.fButtonPrint.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.fButtonPrint.Location = New System.Drawing.Point(105, 48)
		Me.fButtonPrint.Name = "fButtonPrint"
		Me.fButtonPrint.Size = New System.Drawing.Size(87, 24)
		Me.fButtonPrint.TabIndex = 3
		Me.fButtonPrint.Text = "Print"
		'
		'fButtonPreferences
		'
		Me.fButtonPreferences.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.fButtonPreferences.Location = New System.Drawing.Point(10, 21)
		Me.fButtonPreferences.Name = "fButtonPreferences"
		Me.fButtonPreferences.Size = New System.Drawing.Size(87, 24)
		Me.fButtonPreferences.TabIndex = 0
		Me.fButtonPreferences.Text = "Preferences"
		'
		'fGroupBoxPupulate
		'
		Me.fGroupBoxPupulate.Controls.Add(Me.fNumericUpDownRowCount)
		Me.fGroupBoxPupulate.Controls.Add(Me.fButtonPopulate)
		Me.fGroupBoxPupulate.Controls.Add(Me.fLabelRowCount)
		Me.fGroupBoxPupulate.Dock = System.Windows.Forms.DockStyle.Bottom
		Me.fGroupBoxPupulate.Location = New System.Drawing.Point(0, 453)
		Me.fGroupBoxPupulate.Name = "fGroupBoxPupulate"
		Me.fGroupBoxPupulate.Size = New System.Drawing.Size(365, 80)
		Me.fGroupBoxPupulate.TabIndex = 1
		Me.fGroupBoxPupulate.TabStop = False
		Me.fGroupBoxPupulate.Text = "Populate Grid"
		'
		'fNumericUpDownRowCount
		'
		Me.fNumericUpDownRowCount.Increment = New Decimal(New Integer() {30, 0, 0, 0})
		Me.fNumericUpDownRowCount.Location = New System.Drawing.Point(79, 21)
		Me.fNumericUpDownRowCount.Maximum = New Decimal(New Integer() {100000, 0, 0, 0})
		Me.fNumericUpDownRowCount.Name = "fNumericUpDownRowCount"
		Me.fNumericUpDownRowCount.Size = New System.Drawing.Size(64, 20)
		Me.fNumericUpDownRowCount.TabIndex = 1
		Me.fNumericUpDownRowCount.Value = New Decimal(New Integer() {100, 0, 0, 0})
		'
		'fButtonPopulate
		'
		Me.fButtonPopulate.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.fButtonPopulate.Location = New System.Drawing.Point(10, 48)
		Me.fButtonPopulate.Name = "fButtonPopulate"
		Me.fButtonPopulate.Size = New System.Drawing.Size(133, 24)
		Me.fButtonPopulate.TabIndex = 2
		Me.fButtonPopulate.Text = "Populate"
		'
		'fLabelRowCount
		'
		Me.fLabelRowCount.Location = New System.Drawing.Point(8, 21)
		Me.fLabelRowCount.Name = "fLabelRowCount"
		Me.fLabelRowCount.Size = New System.Drawing.Size(63, 20)
		Me.fLabelRowCount.TabIndex = 0
		Me.fLabelRowCount.Text = "Row Count:"
		Me.fLabelRowCount.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'fImageListSmall
		'
		Me.fImageListSmall.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
		Me.fImageListSmall.ImageSize = New System.Drawing.Size(16, 16)
		Me.fImageListSmall.ImageStream = CType(resources.GetObject("fImageListSmall.ImageStream"), System.Windows.Forms.ImageListStreamer)
		Me.fImageListSmall.TransparentColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(153, Byte), Integer))
		'
		'fDropDownList
		'
		Me.fDropDownList.ImageList = Me.fImageListLarge
		Me.fDropDownList.Items.AddRange(New EvteRio.Windows.iGridLib.iGDropDownListItem() {New EvteRio.Windows.iGridLib.iGDropDownListItem("Value1", Nothing, 0, True), New EvteRio.Windows.iGridLib.iGDropDownListItem("Value2", Nothing, 1, True), New EvteRio.Windows.iGridLib.iGDropDownListItem("Value3", Nothing, 2, True), New EvteRio.Windows.iGridLib.iGDropDownListItem("Value4", Nothing, 3, True)})
		'
		'fPrintManager
		'
		Me.fPrintManager.DocumentFooter.LeftSection.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
		Me.fPrintManager.DocumentFooter.LeftSection.Text = "Printed by Sample Company"
		Me.fPrintManager.DocumentFooter.RightSection.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
		Me.fPrintManager.DocumentHeader.MiddleSection.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
		Me.fPrintManager.DocumentHeader.MiddleSection.Text = "iGrid.NET Print Preview Demo"
		Me.fPrintManager.Grid = Me.fGrid
		Me.fPrintManager.GridLineColor = System.Drawing.Color.Black
		Me.fPrintManager.PageFooter.MiddleSection.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
		Me.fPrintManager.PageFooter.MiddleSection.Text = "- Page %[PageNumber] of %[PageCount] -"
		Me.fPrintManager.PageHeader.MiddleSection.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
		Me.fPrintManager.PageHeader.MiddleSection.Text = "- Sample Company -"
		Me.fPrintManager.PrintGroupBox = EvteRio.Windows.iGridLib.Printing.iGPrintGroupBox.ShowCaption
		Me.fPrintManager.PrintingOptions = CType(((EvteRio.Windows.iGridLib.Printing.iGPrintingOptions.PrintCellImages Or EvteRio.Windows.iGridLib.Printing.iGPrintingOptions.PrintGroupRows) _
					Or EvteRio.Windows.iGridLib.Printing.iGPrintingOptions.PrintGroupRowImages), EvteRio.Windows.iGridLib.Printing.iGPrintingOptions)
		'
		'FormCustomPrintPreview
		'
		Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
		Me.ClientSize = New System.Drawing.Size(872, 533)
		Me.Controls.Add(Me.fGrid)
		Me.Controls.Add(Me.fGroupBoxPupulate)
		Me.Controls.Add(Me.fSplitter)
		Me.Controls.Add(Me.fPanelRight)
		Me.Name = "FormCustomPrintPreview"
		Me.Text = "Custom Print Preview"
		CType(Me.fGrid, System.ComponentModel.ISupportInitialize).EndInit()
		Me.fPanelRight.ResumeLayout(False)
		Me.fGroupBoxPrinting.ResumeLayout(False)
		Me.fGroupBoxZoom.ResumeLayout(False)
		CType(Me.fNumericUpDownPageNumber, System.ComponentModel.ISupportInitialize).EndInit()
		Me.fGroupBoxPupulate.ResumeLayout(False)
		CType(Me.fNumericUpDownRowCount, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)

	End Sub

End Class
