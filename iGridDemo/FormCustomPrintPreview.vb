' Builds a demonstration grid with eleven differently typed columns, a two-row header with spanned
' captions and randomly styled cells grouped by the icon column, then previews and prints it
' through a print manager. The Load handler defines columns and header, adds rows, calls FillCells
' to randomize content, groups, and wires print events, all inside BeginUpdate/EndUpdate. The
' Populate button rebuilds only the rows, keeping columns and header. The preview panel shares
' fPrintManager.Document with the print path; the zoom combo and page-number box steer the preview
' control.
Imports EvteRio.Windows.iGridLib
Imports EvteRio.Windows.iGridLib.Printing
Imports System.Drawing.Printing

Public Class FormCustomPrintPreview

	Public Sub New()
		'
		' Required for Windows Form Designer support.
		'
		InitializeComponent()
	End Sub 'New


	Private Sub FormCustomPrintPreview_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
		' Every layout change below is batched; the Finally block ends the update even if a step
		' throws, so the grid is never left suspended.
		fGrid.BeginUpdate()

		Try

			' Rows must fit one text line plus a large image; for example a 13-pixel font with
			' 32-pixel images gives 13 + 32 + 5 = 50.
			fGrid.DefaultRow.Height = fGrid.Font.Height + fImageListLarge.ImageSize.Height + 5

			Dim colIcon As iGCol = fGrid.Cols.Add("Icon", "Icon")
			colIcon.DefaultCellImageIndex = 0
			' Sorting compares image indices, because this column carries images rather than
			' values.
			colIcon.SortType = iGSortType.ImageIndex
			colIcon.CellStyle.ReadOnly = iGBool.True

			Dim colFileName As iGCol = fGrid.Cols.Add("File Name", "File Name")
			colFileName.CellStyle.ValueType = GetType(String)
			colFileName.DefaultCellValue = "12345.bak"

			Dim colType As iGCol = fGrid.Cols.Add("Type", "Type")
			colType.CellStyle.TypeFlags = iGCellTypeFlags.ValueType
			colType.CellStyle.ValueType = GetType(String)
			colType.DefaultCellValue = "Type0"
			colType.DefaultCellImageIndex = 0

			Dim colModified As iGCol = fGrid.Cols.Add("Modified", "Modified")
			colModified.CellStyle.FormatString = "{0:D}"
			colModified.CellStyle.ValueType = GetType(DateTime)
			colModified.DefaultCellValue = DateTime.Today

			Dim colDropDownList As iGCol = fGrid.Cols.Add("Drop-Down List", "Drop-Down List")
			colDropDownList.CellStyle.DropDownControl = fDropDownList
			' The drop-down list column and the Combo column share fDropDownList; only this one
			' gets NoEdit.
			colDropDownList.CellStyle.TypeFlags = iGCellTypeFlags.NoEdit
			' Defaults to the first item's Value, so fDropDownList needs at least one item at this
			' point.
			colDropDownList.DefaultCellValue = fDropDownList.Items(0).Value

			Dim colCombo As iGCol = fGrid.Cols.Add("Combo", "Combo")
			colCombo.CellStyle.TypeFlags = iGCellTypeFlags.ValueType
			colCombo.CellStyle.DropDownControl = fDropDownList
			colCombo.CellStyle.ValueType = GetType(String)
			colCombo.DefaultCellValue = fDropDownList.Items(0).Value

			Dim colMultiline As iGCol = fGrid.Cols.Add("Multiline", "Multiline")
			colMultiline.CellStyle.TextFormatFlags = iGStringFormatFlags.WordWrap
			colMultiline.CellStyle.ValueType = GetType(String)
			colMultiline.DefaultCellValue = "Row #X" & ControlChars.CrLf & "Col #Y"

			Dim colCurrency As iGCol = fGrid.Cols.Add("Currency", "Currency")
			colCurrency.CellStyle.FormatString = "{0:c}"
			colCurrency.CellStyle.Font = New Font(Font, FontStyle.Bold)
			colCurrency.CellStyle.TextAlign = iGContentAlignment.TopRight
			colCurrency.CellStyle.ValueType = GetType(Decimal)
			colCurrency.DefaultCellValue = 1234567
			colCurrency.SortType = iGSortType.NumericCurrency

			Dim colCheckThreeState As iGCol = fGrid.Cols.Add("Check Three State", "Check Three State")
			colCheckThreeState.CellStyle.Type = iGCellType.Check
			colCheckThreeState.CellStyle.TypeFlags = iGCellTypeFlags.ThreeState
			colCheckThreeState.DefaultCellValue = CheckState.Indeterminate

			Dim colCheckTwoState As iGCol = fGrid.Cols.Add("Check Two State", "Check Two State")
			colCheckTwoState.CellStyle.Type = iGCellType.Check
			colCheckTwoState.DefaultCellValue = CheckState.Checked

			Dim colDescription As iGCol = fGrid.Cols.Add("Description", "Description")
			colDescription.CellStyle.TextFormatFlags = iGStringFormatFlags.WordWrap
			colDescription.CellStyle.TextTrimming = iGStringTrimming.EllipsisCharacter
			colDescription.CellStyle.ValueType = GetType(String)
			colDescription.DefaultCellValue = "This is a longer piece of text which " _
			 & "can wrap onto a second line if the NoWrap flag is not " _
			 & "included in a cell style’s TextFormatFlags property."

			' A second header row is added so headers can be indexed by row 0 and row 1 below.
			fGrid.Header.Rows.Add(50)
			Dim random As New Random
			' Every header cell in both rows is randomized before the spans are set, so cells
			' later covered by a span still receive settings.
			For Each header As iGColHdr In fGrid.Header.Cells
				SetRandomImageAndTextAlignment(header, random)
				SetRandomImageListAndIndex(header, random)
			Next header

			' Header indices are (row, column), columns 0 to 10 in the order added; row-0 cells
			' for columns 0, 4-7 and 10 span both rows, while row 1 gets "File Info" over columns
			' 1-3 and "Check Box Columns" over columns 8-9.
			fGrid.Header.Cells(0, 0).SpanRows = 2
			fGrid.Header.Cells(1, 1).SpanCols = 3
			fGrid.Header.Cells(1, 1).Value = "File Info"
			fGrid.Header.Cells(0, 4).SpanRows = 2
			fGrid.Header.Cells(0, 5).SpanRows = 2
			fGrid.Header.Cells(0, 6).SpanRows = 2
			fGrid.Header.Cells(0, 7).SpanRows = 2
			fGrid.Header.Cells(1, 8).SpanCols = 2
			fGrid.Header.Cells(1, 8).Value = "Check Box Columns"
			fGrid.Header.Cells(0, 10).SpanRows = 2

			' Cells are filled before AutoWidth so widths fit the random content, and grouping by
			' column 0 comes last so it groups the filled rows.
			fGrid.Rows.AddRange(100)
			FillCells()
			fGrid.Cols.AutoWidth()
			fGrid.GroupObject.Add(0)
			fGrid.Group()

			InitializePrinting()

		Finally
			fGrid.EndUpdate()
		End Try

		' Maximizing happens after EndUpdate so the grid lays out once, at full size.
		WindowState = FormWindowState.Maximized

		DemoTools.ShowPrintInfoIfNeeded()
	End Sub


	''' <summary>
	''' Group rows created by grouping get their height recomputed to fit their content.
	''' </summary>
	Private Sub fGrid_AfterAutoGroupRowCreated(ByVal sender As Object, ByVal e As iGAfterAutoGroupRowCreatedEventArgs) Handles fGrid.AfterAutoGroupRowCreated
		fGrid.Rows(e.AutoGroupRowIndex).AutoHeight()
	End Sub

	''' <summary>
	''' Fills every cell with random values, images, alignments and colors, then applies fixed fonts
	''' and colors to rows 0-4 when those rows exist.
	''' </summary>
	Private Sub FillCells()
		Dim random As New Random
		For Each cell As iGCell In fGrid.Cells
			If random.Next(3) = 0 Then
				' About one cell in three gets a background taken from random.Next(166) cast to
				' KnownColor.
				cell.BackColor = Color.FromKnownColor(CType(random.Next(166), KnownColor))
			End If
		Next cell
		For Each cell As iGCell In fGrid.Cols("Icon").Cells
			SetRandomImageListAndIndex(cell, random)
			cell.ImageAlign = GetRandomContentAlignment(random, True, True, True)
		Next cell
		For Each cell As iGCell In fGrid.Cols("File Name").Cells
			cell.Value = random.Next(999999).ToString & ".bak"
			cell.TextAlign = GetRandomContentAlignment(random, True, True, True)
		Next cell
		For Each cell As iGCell In fGrid.Cols("Type").Cells
			SetRandomImageAndTextAlignment(cell, random)
			SetRandomImageListAndIndex(cell, random)
			' The text follows the image index chosen just above, so a cell showing image 3 reads
			' "Type3".
			cell.Value = "Type" & cell.ImageIndex.ToString
		Next cell
		For Each cell As iGCell In fGrid.Cols("Drop-Down List").Cells
			SetRandomImageAndTextAlignment(cell, random)
			SetRandomDropDownValue(cell, random)
		Next cell
		For Each cell As iGCell In fGrid.Cols("Combo").Cells
			SetRandomImageAndTextAlignment(cell, random)
			SetRandomDropDownValue(cell, random)
		Next cell
		For Each cell As iGCell In fGrid.Cols("Modified").Cells
			' Years 2000-2004, months 1-12 and days 1-27, so every generated date is valid even in
			' February.
			cell.Value = New DateTime(random.Next(2000, 2005), random.Next(1, 13), random.Next(1, 28))
		Next cell
		For Each cell As iGCell In fGrid.Cols("Multiline").Cells
			' Text shows the cell's own position; the cell at row 5, column 6 reads "Row #5" and
			' "Col #6" on two lines.
			cell.Value = String.Format("Row #{0}" & ControlChars.CrLf & "Col #{1}", cell.RowIndex, cell.ColIndex)
		Next cell
		For Each cell As iGCell In fGrid.Cols("Currency").Cells
			cell.Value = random.Next(1000000)
			' Only the red channel varies, from 100 to 255, so currency text is always some shade
			' of red.
			cell.ForeColor = Color.FromArgb(random.Next(100, 256), 0, 0)
		Next cell
		For Each cell As iGCell In fGrid.Cols("Check Three State").Cells
			' Values 0, 1, 2 map to Unchecked, Checked and Indeterminate.
			cell.Value = CType(random.Next(3), CheckState)
			Select Case random.Next(3)
				Case 0
					cell.ImageAlign = iGContentAlignment.TopCenter
				Case 1
					cell.ImageAlign = iGContentAlignment.MiddleCenter
				Case 2
					cell.ImageAlign = iGContentAlignment.BottomCenter
			End Select
		Next cell
		For Each cell As iGCell In fGrid.Cols("Check Two State").Cells
			' The two-state column receives a Boolean rather than a CheckState.
			cell.Value = (random.Next(2) = 1)
			cell.ImageAlign = GetRandomContentAlignment(random, True, True, True)
		Next cell
		For Each cell As iGCell In fGrid.Cols("Description").Cells
			cell.ImageIndex = random.Next(11)
			cell.ImageAlign = GetRandomContentAlignment(random, False, False, True)
		Next cell

		' The fixed styling below touches rows 0 to 4, so it runs only when at least five rows
		' exist.
		If fGrid.Rows.Count > 4 Then
			' One Font instance is shared by every cell of row 1, and another by every cell of row
			' 4.
			Dim fontBoldSmallTahoma As New Font("Tahoma", 10, FontStyle.Bold)
			For Each cell As iGCell In fGrid.Rows(1).Cells
				cell.Font = fontBoldSmallTahoma
			Next
			Dim fontRomanStrikeout As New Font("Times new roman", 10, FontStyle.Strikeout)
			For Each cell As iGCell In fGrid.Rows(4).Cells
				cell.Font = fontRomanStrikeout
			Next
			fGrid.Cells(1, 1).BackColor = Color.Salmon
			fGrid.Cells(2, 2).BackColor = Color.SkyBlue
			fGrid.Cells(3, 3).BackColor = Color.Violet
			fGrid.Cells(2, 1).ForeColor = Color.Salmon
			fGrid.Cells(3, 2).ForeColor = Color.SkyBlue
			fGrid.Cells(4, 3).ForeColor = Color.Violet

			fGrid.Cells(0, 1).Font = New Font("Tahoma", 14, FontStyle.Bold)
			fGrid.Cells(0, 1).ForeColor = Color.Indigo
			fGrid.Cells(0, 1).ImageIndex = 3
			fGrid.Cells(0, 1).ImageAlign = iGContentAlignment.MiddleCenter
			fGrid.Cells(0, 1).TextAlign = iGContentAlignment.MiddleCenter
			fGrid.Cells(3, 1).Font = New Font("times new roman", 12, FontStyle.Bold)
			fGrid.Cells(3, 1).ForeColor = Color.Navy
			fGrid.Cells(3, 1).ImageIndex = 7
			fGrid.Cells(3, 1).ImageAlign = iGContentAlignment.MiddleCenter
			fGrid.Cells(3, 1).TextAlign = iGContentAlignment.MiddleCenter
		End If
	End Sub


	''' <summary>
	''' Rebuilds rows only; the column definitions, header spans and grouping set up in Load stay in
	''' place.
	''' </summary>
	Private Sub fButtonPopulate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fButtonPopulate.Click
		fGrid.BeginUpdate()
		Try
			fGrid.Rows.Clear()
			Dim rowCount As Integer = Convert.ToInt32(fNumericUpDownRowCount.Value)
			' A count of zero leaves the grid empty and skips FillCells; Group still runs so
			' grouping reflects the new row set.
			If rowCount > 0 Then
				fGrid.Rows.AddRange(rowCount)
				FillCells()
			End If
			fGrid.Group()
		Finally
			fGrid.EndUpdate()
		End Try
	End Sub

	''' <summary>
	''' Picks any item of fDropDownList with equal chance.
	''' </summary>
	Private Sub SetRandomDropDownValue(ByVal cell As iGCell, ByVal random As Random)
		cell.Value = fDropDownList.Items(random.Next(fDropDownList.Items.Count)).Value
	End Sub
	''' <summary>
	''' Half the time the cell gets its own small image list with an index inside it; otherwise it
	''' keeps the grid's image list and gets an index within that list's count.
	''' </summary>
	Private Sub SetRandomImageListAndIndex(ByVal cell As iGCell, ByVal random As Random)
		If random.Next(2) = 1 Then
			cell.ImageList = fImageListSmall
			cell.ImageIndex = random.Next(fImageListSmall.Images.Count)
		Else
			cell.ImageIndex = random.Next(fGrid.ImageList.Images.Count)
		End If
	End Sub
	''' <summary>
	''' Same as the cell version, but the fallback index is drawn from the header's image list.
	''' </summary>
	Private Sub SetRandomImageListAndIndex(ByVal colHdr As iGColHdr, ByVal random As Random)
		If random.Next(2) = 1 Then
			colHdr.ImageList = fImageListSmall
			colHdr.ImageIndex = random.Next(fImageListSmall.Images.Count)
		Else
			colHdr.ImageIndex = random.Next(fGrid.Header.ImageList.Images.Count)
		End If
	End Sub
	''' <summary>
	''' Image beside text allows only vertical centering for the image (left, right or middle rows);
	''' text beside image allows only horizontal centering. Text alignment may be any of the nine.
	''' </summary>
	Private Sub SetRandomImageAndTextAlignment(ByVal cell As iGCell, ByVal random As Random)
		cell.TextPosToImage = GetRandomTextPosToImage(random)
		If cell.TextPosToImage = iGTextPosToImage.ImageBeforeText Then
			cell.ImageAlign = GetRandomContentAlignment(random, False, False, True)
		Else
			cell.ImageAlign = GetRandomContentAlignment(random, False, True, False)
		End If
		cell.TextAlign = GetRandomContentAlignment(random, True, True, True)
	End Sub
	''' <summary>
	''' Header counterpart of the cell version, with identical alignment rules.
	''' </summary>
	Private Sub SetRandomImageAndTextAlignment(ByVal colHdr As iGColHdr, ByVal random As Random)
		colHdr.TextPosToImage = GetRandomTextPosToImage(random)
		If colHdr.TextPosToImage = iGTextPosToImage.ImageBeforeText Then
			colHdr.ImageAlign = GetRandomContentAlignment(random, False, False, True)
		Else
			colHdr.ImageAlign = GetRandomContentAlignment(random, False, True, False)
		End If
		colHdr.TextAlign = GetRandomContentAlignment(random, True, True, True)
	End Sub
	''' <summary>
	''' Chooses image-before-text or text-before-image with equal chance.
	''' </summary>
	Private Function GetRandomTextPosToImage(ByVal random As Random) As iGTextPosToImage
		Select Case random.Next(2)
			Case 0
				Return iGTextPosToImage.ImageBeforeText
			Case Else
				Return iGTextPosToImage.TextBeforeImage
		End Select
	End Function
	''' <summary>
	''' Draws one of nine outcomes and swaps any disallowed centering for a left or top position;
	''' for example an outcome of 4 with allowVCenter False yields TopLeft instead of MiddleLeft.
	''' MiddleCenter needs all three flags, and allowCenter is read only for that case.
	''' </summary>
	Private Function GetRandomContentAlignment(ByVal random As Random, ByVal allowCenter As Boolean, _
	 ByVal allowHCenter As Boolean, ByVal allowVCenter As Boolean) As iGContentAlignment
		Dim result As iGContentAlignment
		Select Case random.Next(9)
			Case 0
				If allowHCenter Then result = iGContentAlignment.BottomCenter Else result = iGContentAlignment.BottomLeft
			Case 1
				result = iGContentAlignment.BottomLeft
			Case 2
				result = iGContentAlignment.BottomRight
			Case 3
				If allowCenter AndAlso allowVCenter AndAlso allowHCenter Then
					result = iGContentAlignment.MiddleCenter
				Else
					result = iGContentAlignment.TopLeft
				End If
			Case 4
				If allowVCenter Then result = iGContentAlignment.MiddleLeft Else result = iGContentAlignment.TopLeft
			Case 5
				If allowVCenter Then result = iGContentAlignment.MiddleRight Else result = iGContentAlignment.TopRight
			Case 6
				If allowHCenter Then result = iGContentAlignment.TopCenter Else result = iGContentAlignment.TopLeft
			Case 7
				result = iGContentAlignment.TopLeft
			Case Else
				result = iGContentAlignment.TopRight
		End Select
		Return result
	End Function


	''' <summary>
	''' The Currency column displays "{0:c}" formatting, but the editor starts with the raw value,
	''' so 1234567 is edited as "1234567"; an empty cell starts with empty text.
	''' </summary>
	Private Sub fGrid_RequestEdit(ByVal sender As Object, ByVal e As iGRequestEditEventArgs) Handles fGrid.RequestEdit
		If fGrid.Cols(e.ColIndex).Key = "Currency" Then
			Dim value As Object = fGrid.Cells(e.RowIndex, e.ColIndex).Value
			If value IsNot Nothing Then
				e.Text = value.ToString
			Else
				e.Text = String.Empty
			End If
		End If
	End Sub

	''' <summary>
	''' The grid keeps its focused look while the modal message box holds focus, and drops it after
	''' the box closes.
	''' </summary>
	Private Sub fGrid_EllipsisButtonClick(ByVal sender As Object, ByVal e As iGEllipsisButtonClickEventArgs) Handles fGrid.EllipsisButtonClick
		fGrid.DrawAsFocused = True
		MessageBox.Show("Ellipsis button is pressed")
		fGrid.DrawAsFocused = False
	End Sub


#Region "Printing"

	Private Sub InitializePrinting()
		' Selecting "100%" raises SelectedIndexChanged, which applies the zoom and sets the zoom
		' buttons' enabled state.
		fComboBoxZoom.SelectedItem = "100%"

		AddHandler fPrintManager.Document.BeginPrint, AddressOf Document_BeginPrint
		AddHandler fPrintManager.Document.EndPrint, AddressOf Document_EndPrint
	End Sub

	Private Sub fButtonPreferences_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fButtonPreferences.Click
		' The preferences form edits settings on the shared print manager; it is disposed once its
		' modal session ends.
		Dim dialog As New FormPrintingPreferences(fPrintManager)
		dialog.ShowDialog()
		dialog.Dispose()
	End Sub

	Private Sub fButtonPageSetup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fButtonPageSetup.Click
		' Page setup, preview and print each stop here with an error box when the machine has no
		' installed printer.
		If PrinterSettings.InstalledPrinters.Count = 0 Then
			MessageBox.Show("No printers installed.", Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
			Exit Sub
		End If
		fPrintManager.PageSetup()
	End Sub

	Private Sub fButtonPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fButtonPreview.Click
		If PrinterSettings.InstalledPrinters.Count = 0 Then
			MessageBox.Show("No printers installed.", Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
			Exit Sub
		End If

		' The page box is reset to 1 before its Maximum is lowered to the new page count, so it
		' never holds a page number beyond the document; assigning the document and invalidating
		' then re-renders the pages.
		AdjustZoom()
		fNumericUpDownPageNumber.Value = CDec(1)
		fNumericUpDownPageNumber.Maximum = fPrintManager.CalcPageCount
		fTextBoxPageCount.Text = fNumericUpDownPageNumber.Maximum.ToString
		fPrintPreviewControl.Document = fPrintManager.Document
		fPrintPreviewControl.InvalidatePreview()
	End Sub

	Private Sub fButtonPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fButtonPrint.Click
		If PrinterSettings.InstalledPrinters.Count = 0 Then
			MessageBox.Show("No printers installed.", Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
			Exit Sub
		End If

		' The dialog is bound to the print manager's document, so the printer chosen there is the
		' one Print uses; printing errors are shown instead of propagating.
		Dim dialog As New PrintDialog
		dialog.Document = fPrintManager.Document
		If dialog.ShowDialog = DialogResult.OK Then
			Try
				fPrintManager.Print()
			Catch exc As Exception
				MessageBox.Show(exc.Message, Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
			End Try
		End If
	End Sub

	Private Sub fButtonZoomOut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fButtonZoomOut.Click
		' From "Auto" both zoom buttons jump to "100%"; otherwise each click moves one item along
		' the list, so the list order decides the step.
		If CType(fComboBoxZoom.SelectedItem, String) = "Auto" Then
			fComboBoxZoom.SelectedItem = "100%"
		ElseIf fComboBoxZoom.SelectedIndex < fComboBoxZoom.Items.Count - 1 Then
			fComboBoxZoom.SelectedIndex += 1
		End If
	End Sub

	Private Sub fButtonZoomIn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fButtonZoomIn.Click
		If CType(fComboBoxZoom.SelectedItem, String) = "Auto" Then
			fComboBoxZoom.SelectedItem = "100%"
		ElseIf fComboBoxZoom.SelectedIndex > 1 Then
			fComboBoxZoom.SelectedIndex -= 1
		End If
	End Sub

	Private Sub fComboBoxZoom_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fComboBoxZoom.SelectedIndexChanged
		AdjustZoom()
	End Sub

	Private Sub fNumericUpDownPageNumber_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fNumericUpDownPageNumber.ValueChanged
		' The box is 1-based while StartPage is 0-based; page 3 maps to StartPage 2.
		fPrintPreviewControl.StartPage = Convert.ToInt32(fNumericUpDownPageNumber.Value) - 1
	End Sub

	Private Sub AdjustZoom()
		' Only "Auto" turns on AutoZoom; assigning Zoom on a PrintPreviewControl turns AutoZoom
		' off. A text not listed here leaves the zoom as it was.
		Select Case CType(fComboBoxZoom.SelectedItem, String)
			Case "Auto"
				fPrintPreviewControl.AutoZoom = True
			Case "500%"
				fPrintPreviewControl.Zoom = 5.0#
			Case "200%"
				fPrintPreviewControl.Zoom = 2.0#
			Case "150%"
				fPrintPreviewControl.Zoom = 1.5#
			Case "100%"
				fPrintPreviewControl.Zoom = 1.0#
			Case "75%"
				fPrintPreviewControl.Zoom = 0.75#
			Case "50%"
				fPrintPreviewControl.Zoom = 0.5#
			Case "25%"
				fPrintPreviewControl.Zoom = 0.25#
			Case "10%"
				fPrintPreviewControl.Zoom = 0.1#
		End Select
		AdjustZoomButtons()
	End Sub

	''' <summary>
	''' Zoom-in is disabled at index 1, matching its "&gt; 1" check, and zoom-out at the last item;
	''' at index 0 zoom-in stays enabled so it can leave "Auto".
	''' </summary>
	Private Sub AdjustZoomButtons()
		If fComboBoxZoom.SelectedIndex = 1 Then
			fButtonZoomIn.Enabled = False
		Else
			fButtonZoomIn.Enabled = True
		End If
		If fComboBoxZoom.SelectedIndex = fComboBoxZoom.Items.Count - 1 Then
			fButtonZoomOut.Enabled = False
		Else
			fButtonZoomOut.Enabled = True
		End If
	End Sub

	Private Sub Document_BeginPrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs)
		' Stamps the current time into the footer's right section each time the document begins
		' printing, including preview rendering.
		fPrintManager.DocumentFooter.RightSection.Text = DateTime.Now.ToString
	End Sub

	Private Sub Document_EndPrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs)
		' Brings this form back to the front after a print job finishes.
		Activate()
	End Sub

#End Region

End Class
