' Fills one of two iGrid controls with demo data and binds the grid, its current cell, and that
' cell's row, column and column header to five property grids so their properties can be edited
' live. SetCurrentGrid drives each rebuild: it builds columns, then rows, selects the first cell,
' feeds the property grids and swaps which grid is visible, recording it in fCurGrid. In formatted
' mode the eleven keyed columns get styles and randomized images, alignments and values; the plain
' mode builds eleven columns of text. Changing the current cell re-feeds the property grids, and
' any property edit repaints the shown grid. Switching tabs or selected properties stores a
' PropertyDescriptor in the help link's Tag, which the link click reads.
Imports System.ComponentModel
Imports EvteRio.Windows.iGridLib
Imports System.Windows.Forms
Imports System.Drawing

Public Class FormCellProperties
    ''' <summary>
    ''' The grid currently shown; it stays Nothing until the first SetCurrentGrid call, so the
    ''' buttons and the property-change handler check it before use.
    ''' </summary>
    Private fCurGrid As iGrid

    Private Sub FormCellProperties_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' The form opens on the formatted grid, with the row count taken from the numeric up-down.
        SetCurrentGrid(fGridFormatted, True)

        ' Display help for the property grid
        fPropertyGridCell.HelpVisible = True
        fPropertyGridCol.HelpVisible = True
        fPropertyGridColHdr.HelpVisible = True
        fPropertyGridRow.HelpVisible = True
        fPropertyGridGrid.HelpVisible = True

        Me.WindowState = FormWindowState.Maximized
    End Sub

    ''' <summary>
    ''' Columns must exist before rows because CreateRows finds its columns by key. All work runs
    ''' between BeginUpdate and EndUpdate, and the Finally block ends the update even if building
    ''' fails.
    ''' </summary>
    Private Sub SetCurrentGrid(ByVal grid As iGrid, ByVal formatted As Boolean)
        grid.BeginUpdate()
        Try
            CreateColumns(grid, formatted)
            CreateRows(grid, fNumericUpDownRowCount.Value, formatted)
            grid.Cols.AutoWidth()
            ' The row count can be zero, so the first cell is selected only when a row exists;
            ' otherwise the property grids are cleared by SetPropertyGridObjects.
            If grid.Rows.Count > 0 Then
                grid.SetCurCell(0, 0)
            End If
            SetPropertyGridObjects(grid)

            ' Visibility and docking change only when switching grids; repopulating the grid
            ' already shown just rebuilds its content.
            If Not fCurGrid Is grid Then
                If Not fCurGrid Is Nothing Then
                    fCurGrid.Visible = False
                End If

                grid.Visible = True
                grid.Dock = DockStyle.Fill
                fCurGrid = grid
            End If
        Finally
            grid.EndUpdate()
        End Try
    End Sub

    ''' <summary>
    ''' Clearing first lets Populate rebuild repeatedly without piling up columns.
    ''' </summary>
    Private Sub CreateColumns(ByVal grid As iGrid, ByVal formatted As Boolean)
        grid.Cols.Clear()
        If formatted Then
            Dim colIcon As iGCol
            ' Key and header text are the same string; CreateRows and fGrid_RequestEdit look
            ' columns up by these strings, so renaming one here needs matching changes there.
            colIcon = grid.Cols.Add("Icon", "Icon")
            colIcon.DefaultCellImageIndex = 0
            colIcon.ImageIndex = 0
            ' Cells in this column show only icons, so sorting goes by image index.
            colIcon.SortType = iGSortType.ImageIndex
            colIcon.CellStyle.ReadOnly = iGBool.True
            colIcon = Nothing

            Dim colFileName As iGCol
            colFileName = grid.Cols.Add("File Name", "File Name")
            colFileName.DefaultCellValue = "12345.bak"
            colFileName = Nothing

            Dim colType As iGCol
            colType = grid.Cols.Add("Type", "Type")
            colType.CellStyle.TypeFlags = iGCellTypeFlags.ValueType
            colType.CellStyle.SingleClickEdit = iGBool.True
            colType.DefaultCellValue = "Type0"
            colType.DefaultCellImageIndex = 0
            colType.ImageIndex = 1
            colType = Nothing

            Dim colModified As iGCol
            colModified = grid.Cols.Add("Modified", "Modified")
            colModified.CellStyle.FormatString = "{0:D}"
            colModified.DefaultCellValue = Date.Today
            colModified.ImageIndex = 2
            colModified = Nothing

            ' Shares fDropDownList with the Combo column below, but this column sets NoEdit while
            ' Combo sets ValueType. Both defaults read Items(0), so the list needs at least one
            ' item.
            Dim colDropDownList As iGCol
            colDropDownList = grid.Cols.Add("Drop-Down List", "Drop-Down List")
            colDropDownList.CellStyle.DropDownControl = fDropDownList
            colDropDownList.CellStyle.TypeFlags = iGCellTypeFlags.NoEdit
            colDropDownList.CellStyle.SingleClickEdit = iGBool.True
            colDropDownList.DefaultCellValue = fDropDownList.Items(0).Value
            colDropDownList.ImageIndex = 3
            colDropDownList = Nothing

            Dim colCombo As iGCol
            colCombo = grid.Cols.Add("Combo", "Combo")
            colCombo.CellStyle.TypeFlags = iGCellTypeFlags.ValueType
            colCombo.CellStyle.DropDownControl = fDropDownList
            colCombo.CellStyle.SingleClickEdit = iGBool.True
            colCombo.DefaultCellValue = fDropDownList.Items(0).Value
            colCombo.ImageIndex = 4
            colCombo = Nothing

            Dim colMultiline As iGCol
            colMultiline = grid.Cols.Add("Multiline", "Multiline")
            colMultiline.CellStyle.TextFormatFlags = iGStringFormatFlags.WordWrap
            ' A placeholder; CreateRows replaces it in every row with the real row and column
            ' indices.
            colMultiline.DefaultCellValue = "Row #X" & vbCrLf & "Col #Y"
            colMultiline.ImageIndex = 5
            colMultiline = Nothing

            Dim colCurrency As iGCol
            colCurrency = grid.Cols.Add("Currency", "Currency")
            colCurrency.CellStyle.FormatString = "{0:c}"
            ' The bold font is derived from the form's own Font.
            colCurrency.CellStyle.Font = New Font(Font, FontStyle.Bold)
            colCurrency.CellStyle.TextAlign = iGContentAlignment.TopRight
            ' Displayed through "{0:c}" in the current culture's currency format and sorted as a
            ' currency number.
            colCurrency.DefaultCellValue = 1234567
            colCurrency.ImageIndex = 6
            colCurrency.SortType = iGSortType.NumericCurrency
            colCurrency = Nothing

            Dim colCheckThreeState As iGCol
            colCheckThreeState = grid.Cols.Add("Check Three State", "Check Three State")
            colCheckThreeState.CellStyle.Type = iGCellType.Check
            colCheckThreeState.CellStyle.TypeFlags = iGCellTypeFlags.ThreeState
            ' The three-state column defaults to Indeterminate, while the two-state column below
            ' defaults to Checked.
            colCheckThreeState.DefaultCellValue = CheckState.Indeterminate
            colCheckThreeState.ImageIndex = 7
            colCheckThreeState = Nothing

            Dim colCheckTwoState As iGCol
            colCheckTwoState = grid.Cols.Add("Check Two State", "Check Two State")
            colCheckTwoState.CellStyle.Type = iGCellType.Check
            colCheckTwoState.DefaultCellValue = CheckState.Checked
            colCheckTwoState.ImageIndex = 8
            colCheckTwoState = Nothing

            Dim colDescription As iGCol
            colDescription = grid.Cols.Add("Description", "Description")
            colDescription.CellStyle.TextFormatFlags = iGStringFormatFlags.WordWrap
            colDescription.CellStyle.TextTrimming = iGStringTrimming.EllipsisCharacter
            colDescription.DefaultCellValue = "This is a longer piece of text which can wrap onto a second line if the NoWrap flag is not included in a cell style’s TextFormatFlags property."
            colDescription = Nothing

            ' Each header cell gets a random text position and image and text alignments.
            Dim random1 As Random = New Random
            Dim iColHdr As iGColHdr
            For Each iColHdr In grid.Header.Cells
                SetRandomImageAndTextAlignment(iColHdr, random1)
            Next

            ' Mix CellStyle
            grid.Header.Cells(0, 0).BackColor = Color.Gold
            grid.Header.Cells(0, 1).BackColor = Color.Khaki
            grid.Header.Cells(0, 2).BackColor = Color.LightSeaGreen
            grid.Header.Cells(0, 3).BackColor = Color.HotPink
            grid.Header.Cells(0, 4).BackColor = Color.LavenderBlush
        Else
            ' Plain mode: eleven untitled columns, headed "Col0" through "Col10" from their
            ' indices.
            grid.Cols.AddRange(11)
            For Each iColHdr As iGColHdr In grid.Header.Cells
                iColHdr.Value = "Col" + iColHdr.ColIndex.ToString
            Next
        End If
    End Sub

    ''' <summary>
    ''' Rows are cleared and re-added, then formatted mode fills each column by key with randomized
    ''' content.
    ''' </summary>
    Private Sub CreateRows(ByVal grid As iGrid, ByVal rowCount As Integer, ByVal formatted As Boolean)
        grid.Rows.Clear()

        If formatted Then
            Dim cellIcon, cellFileName, cellType, cellDropDownList, cellCombo, cellModified, cellMultiline, cellCurrency, cellCheckThreeState, cellCheckTwoState, cellDescription, rowCell As iGCell

            grid.Rows.AddRange(rowCount)

            Dim random1 As Random = New Random

            For Each cellIcon In grid.Cols("Icon").Cells
                SetRandomImageListAndIndex(grid, cellIcon, random1)
                cellIcon.ImageAlign = GetRandomContentAlignment(random1, True, True, True)
            Next

            For Each cellFileName In grid.Cols("File Name").Cells
                ' Next(999999) yields 0 to 999998 with no padding, so 42 gives "42.bak".
                cellFileName.Value = random1.Next(999999).ToString + ".bak"
                cellFileName.TextAlign = GetRandomContentAlignment(random1, True, True, True)
            Next

            For Each cellType In grid.Cols("Type").Cells
                ' The image is picked before the value because the value is built from it; image
                ' index 3 gives "Type3".
                SetRandomImageAndTextAlignment(cellType, random1)
                SetRandomImageListAndIndex(grid, cellType, random1)
                cellType.Value = "Type" + cellType.ImageIndex.ToString
            Next

            For Each cellDropDownList In grid.Cols("Drop-Down List").Cells
                SetRandomImageAndTextAlignment(cellDropDownList, random1)
                SetRandomDropDownValue(cellDropDownList, random1)
            Next

            For Each cellCombo In grid.Cols("Combo").Cells
                SetRandomImageAndTextAlignment(cellCombo, random1)
                SetRandomDropDownValue(cellCombo, random1)
            Next

            For Each cellModified In grid.Cols("Modified").Cells
                ' Years are 2000 to 2004 and months 1 to 12; days stop at 27, so every month,
                ' February included, gets a valid date.
                cellModified.Value = New Date(random1.Next(2000, 2005), random1.Next(1, 13), random1.Next(1, 28))
            Next

            For Each cellMultiline In grid.Cols("Multiline").Cells
                ' A cell in row 2 of this column (index 6) reads "Row #2", a line break, then "Col
                ' #6".
                cellMultiline.Value = String.Format("Row #{0}" + vbCrLf + "Col #{1}", cellMultiline.RowIndex, cellMultiline.ColIndex)
            Next

            For Each cellCurrency In grid.Cols("Currency").Cells
                ' Values run from 0 to 999999; the text colour is a red of 100 to 255 with no
                ' green or blue.
                cellCurrency.Value = random1.Next(1000000)
                cellCurrency.ForeColor = Color.FromArgb(random1.Next(100, 256), 0, 0)
            Next

            For Each cellCheckThreeState In grid.Cols("Check Three State").Cells
                ' Next(3) gives 0, 1 or 2, cast to Unchecked, Checked or Indeterminate.
                cellCheckThreeState.Value = CType(random1.Next(3), CheckState)
                Select Case random1.Next(3)
                    Case 0
                        cellCheckThreeState.ImageAlign = iGContentAlignment.TopCenter
                    Case 1
                        cellCheckThreeState.ImageAlign = iGContentAlignment.MiddleCenter
                    Case 2
                        cellCheckThreeState.ImageAlign = iGContentAlignment.BottomCenter
                End Select
            Next

            For Each cellCheckTwoState In grid.Cols("Check Two State").Cells
                ' Unlike the three-state column, these cells receive a Boolean rather than a
                ' CheckState.
                cellCheckTwoState.Value = (random1.Next(2) = 1)
                cellCheckTwoState.ImageAlign = GetRandomContentAlignment(random1, True, True, True)
            Next

            For Each cellDescription In grid.Cols("Description").Cells
                ' Image indices 0 to 10 index the grid's ImageList; the alignment call allows
                ' vertical centring but never horizontal centring.
                cellDescription.ImageIndex = random1.Next(11)
                cellDescription.ImageAlign = GetRandomContentAlignment(random1, False, False, True)
            Next

            ' The fixed formatting touches rows up to index 4, so it is skipped entirely when
            ' fewer than five rows exist.
            If rowCount >= 5 Then
                Dim font1 As New Font("Tahoma", 10, FontStyle.Bold)
                ' Every cell of row 1 shares one bold Tahoma font; row 4 shares a strikeout font.
                For Each rowCell In grid.Rows(1).Cells
                    rowCell.Font = font1
                Next
                Dim font2 As New Font("Times new roman", 10, FontStyle.Strikeout)
                For Each rowCell In grid.Rows(4).Cells
                    rowCell.Font = font2
                Next

                ' Back colours run down a diagonal, and each matching fore colour sits one row
                ' lower.
                grid.Cells(1, 1).BackColor = Color.Salmon
                grid.Cells(2, 2).BackColor = Color.SkyBlue
                grid.Cells(3, 3).BackColor = Color.Violet
                grid.Cells(2, 1).ForeColor = Color.Salmon
                grid.Cells(3, 2).ForeColor = Color.SkyBlue
                grid.Cells(4, 3).ForeColor = Color.Violet

                ' Cells (0, 1) and (3, 1) get larger fonts, distinct colours and an image, with
                ' image and text both centred.
                grid.Cells(0, 1).Font = New Font("Tahoma", 14, FontStyle.Bold)
                grid.Cells(0, 1).ForeColor = Color.Indigo
                grid.Cells(0, 1).ImageIndex = 3
                grid.Cells(0, 1).ImageAlign = iGContentAlignment.MiddleCenter
                grid.Cells(0, 1).TextAlign = iGContentAlignment.MiddleCenter
                grid.Cells(3, 1).Font = New Font("times new roman", 12, FontStyle.Bold)
                grid.Cells(3, 1).ForeColor = Color.Navy
                grid.Cells(3, 1).ImageIndex = 7
                grid.Cells(3, 1).ImageAlign = iGContentAlignment.MiddleCenter
                grid.Cells(3, 1).TextAlign = iGContentAlignment.MiddleCenter
            End If

            ' Random heights overwrite any height from the formatting; the Auto Height button can
            ' recompute them.
            SetRandomRowHeights(grid)
        Else
            ' The default height is set before AddRange so the new rows take it.
            grid.DefaultRow.Height = grid.GetPreferredRowHeight(True, False)
            grid.Rows.AddRange(rowCount)
            Dim cell As iGCell
            For Each cell In grid.Cells()
                ' Each cell names its position, for example "Row2, Col5".
                cell.Value = "Row" & cell.RowIndex.ToString + ", Col" + cell.ColIndex.ToString
            Next
        End If
    End Sub

    ''' <summary>
    ''' Each row gets a height from 60 to 99 pixels; the loop order does not affect the result.
    ''' </summary>
    Private Sub SetRandomRowHeights(ByVal grid As iGrid)
        Dim random1 As Random = New Random

        For i As Integer = grid.Rows.Count - 1 To 0 Step -1
            grid.Rows(i).Height = random1.Next(60, 100)
        Next i

    End Sub

    ''' <summary>
    ''' Rebuilds the grid chosen by the radio buttons, even if it is already shown, picking up the
    ''' current row count.
    ''' </summary>
    Private Sub fButtonPopulate_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles fButtonPopulate.Click
        If fRadioButtonFormatted.Checked Then
            SetCurrentGrid(fGridFormatted, True)
        Else
            SetCurrentGrid(fGridNonFormatted, False)
        End If
    End Sub

    Private Sub SetRandomDropDownValue(ByVal cell As iGCell, ByVal random As Random)
        ' Next(Count) returns 0 to Count - 1, so any item of the list can be chosen.
        cell.Value = fDropDownList.Items(random.Next(fDropDownList.Items.Count)).Value
    End Sub
    ''' <summary>
    ''' About half the cells get fImageListSmall explicitly; the rest fall back to the grid's
    ''' ImageList. The index is drawn from whichever list applies, so it stays within that list's
    ''' count.
    ''' </summary>
    Private Sub SetRandomImageListAndIndex(ByVal grid As iGrid, ByVal cell As iGCell, ByVal random As Random)
        If random.Next(2) = 1 Then
            ' Set both the ImageList and the ImageIndex of the cell.
            cell.ImageList = fImageListSmall
            cell.ImageIndex = random.Next(fImageListSmall.Images.Count)
        Else
            ' Set ImageIndex only. ImageList property of grid is used.
            cell.ImageIndex = random.Next(grid.ImageList.Images.Count)
        End If
    End Sub

    ''' <summary>
    ''' Text position is chosen first because it limits the image alignment: with the image before
    ''' the text, horizontal centring is excluded; with the text first, vertical centring is
    ''' excluded. Text alignment allows all nine positions.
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
    ''' Same rules as the cell overload, applied to a column header cell.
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
    ''' Either position with even odds.
    ''' </summary>
    Private Function GetRandomTextPosToImage(ByVal random As Random) As iGTextPosToImage
        If random.Next(2) = 0 Then
            Return iGTextPosToImage.ImageBeforeText
        Else
            Return iGTextPosToImage.TextBeforeImage
        End If
    End Function

    ''' <summary>
    ''' Next(9) picks one of nine slots, one per alignment; a slot whose alignment is disallowed
    ''' returns a fixed substitute instead. With flags (False, False, True), slots 3, 6 and 7 all
    ''' give TopLeft, so TopLeft comes up 3 times in 9. allowCenter matters only for MiddleCenter,
    ''' which also needs both other flags.
    ''' </summary>
    Private Function GetRandomContentAlignment(ByVal random As Random, ByVal allowCenter As Boolean, ByVal allowHCenter As Boolean, ByVal allowVCenter As Boolean) As iGContentAlignment
        Select Case random.Next(9)
            Case 0
                If allowHCenter Then
                    Return iGContentAlignment.BottomCenter
                Else
                    Return iGContentAlignment.BottomLeft
                End If
            Case 1
                Return iGContentAlignment.BottomLeft
            Case 2
                Return iGContentAlignment.BottomRight
            Case 3
                If allowCenter AndAlso allowVCenter AndAlso allowHCenter Then
                    Return iGContentAlignment.MiddleCenter
                Else
                    Return iGContentAlignment.TopLeft
                End If
            Case 4
                If allowVCenter Then
                    Return iGContentAlignment.MiddleLeft
                Else
                    Return iGContentAlignment.TopLeft
                End If
            Case 5
                If allowVCenter Then
                    Return iGContentAlignment.MiddleRight
                Else
                    Return iGContentAlignment.TopRight
                End If
            Case 6
                If allowHCenter Then
                    Return iGContentAlignment.TopCenter
                Else
                    Return iGContentAlignment.TopLeft
                End If
            Case 7
                Return iGContentAlignment.TopLeft
            Case Else
                Return iGContentAlignment.TopRight
        End Select
    End Function

    ''' <summary>
    ''' Both grids share this handler, so the grid is taken from sender rather than fCurGrid.
    ''' </summary>
    Private Sub fGrid_CurCellChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles fGridFormatted.CurCellChanged, fGridNonFormatted.CurCellChanged
        SetPropertyGridObjects(CType(sender, iGrid))
    End Sub

    ''' <summary>
    ''' With a current cell, all five property grids are filled; without one, four are cleared and
    ''' only the grid itself stays selected.
    ''' </summary>
    Private Sub SetPropertyGridObjects(ByVal grid As iGrid)
        Dim cell As iGCell = grid.CurCell
        If Not cell Is Nothing Then
            fPropertyGridCell.SelectedObject = cell
            ' A row-text cell has no column header, so the header property grid is emptied.
            If cell.IsRowText Then
                fPropertyGridColHdr.SelectedObject = Nothing
            Else
                fPropertyGridColHdr.SelectedObject = grid.Header.Cells(0, cell.ColIndex)
            End If
            fPropertyGridRow.SelectedObject = cell.Row
            fPropertyGridCol.SelectedObject = cell.Col
        Else
            fPropertyGridCell.SelectedObject = Nothing
            fPropertyGridColHdr.SelectedObject = Nothing
            fPropertyGridRow.SelectedObject = Nothing
            fPropertyGridCol.SelectedObject = Nothing
        End If
        fPropertyGridGrid.SelectedObject = grid
    End Sub

    ''' <summary>
    ''' Edits made in a property grid need not repaint the grid by themselves, so the shown grid is
    ''' invalidated after any change.
    ''' </summary>
    Private Sub fPropertyGrid_PropertyValueChanged(ByVal s As Object, ByVal e As System.Windows.Forms.PropertyValueChangedEventArgs) Handles fPropertyGridCell.PropertyValueChanged, fPropertyGridColHdr.PropertyValueChanged, fPropertyGridGrid.PropertyValueChanged, fPropertyGridRow.PropertyValueChanged, fPropertyGridCol.PropertyValueChanged
        If Not fCurGrid Is Nothing Then
            fCurGrid.Invalidate()
        End If
    End Sub

    ''' <summary>
    ''' Formatted grid only. "Modified" cells refuse editing with a message and focus goes back to
    ''' the grid. For "Currency" the editor starts from the raw value's text, such as "1234567",
    ''' rather than the formatted currency string.
    ''' </summary>
    Private Sub fGrid_RequestEdit(ByVal sender As Object, ByVal e As iGRequestEditEventArgs) Handles fGridFormatted.RequestEdit
        If fGridFormatted.Cols(e.ColIndex).Key = "Modified" Then
            MessageBox.Show("This field cannot be edited", Text)
            e.DoDefault = False
            fGridFormatted.Focus()
        ElseIf fGridFormatted.Cols(e.ColIndex).Key = "Currency" Then
            Dim val As Object = fGridFormatted.Cells(e.RowIndex, e.ColIndex).Value
            If Not val Is Nothing Then
                e.Text = val.ToString
            Else
                e.Text = String.Empty
            End If
        End If
    End Sub

    Private Sub fGrid_EllipsisButtonClick(ByVal sender As Object, ByVal e As iGEllipsisButtonClickEventArgs) Handles fGridFormatted.EllipsisButtonClick
        ' Keeps the grid drawn as focused while the modal message box holds focus, then restores
        ' normal drawing.
        fGridFormatted.DrawAsFocused = True
        MessageBox.Show("Ellipsis button is pressed")
        fGridFormatted.DrawAsFocused = False
    End Sub

    ''' <summary>
    ''' Recomputes column widths of the shown grid, as SetCurrentGrid does after each rebuild.
    ''' </summary>
    Private Sub fButtonAutoWidth_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fButtonAutoWidth.Click
        If Not fCurGrid Is Nothing Then
            fCurGrid.Cols.AutoWidth()
        End If
    End Sub

    ''' <summary>
    ''' Fits row heights to content, replacing the random heights of formatted mode.
    ''' </summary>
    Private Sub fButtonAutoHeight_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fButtonAutoHeight.Click
        If Not fCurGrid Is Nothing Then
            fCurGrid.Rows.AutoHeight()
        End If
    End Sub

    Private Sub fLinkLabelHelp_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles fLinkLabelHelp.LinkClicked
        ' The Tag holds the descriptor stored by AdjustHelpButton and is Nothing until a property
        ' has been selected.
        Dim desc As PropertyDescriptor = CType(fLinkLabelHelp.Tag, PropertyDescriptor)
        If desc Is Nothing Then
            MessageBox.Show("No property is selected", Text, System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Hand)
        ElseIf Not DemoTools.CanShowExternalHelp(desc) Then
            MessageBox.Show("Help for the selected property is not supported", Text, System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Hand)
        Else
            DemoTools.ShowExternalHelp(desc)
        End If
    End Sub

    ''' <summary>
    ''' Takes the selected item from the property grid on the active tab. When no item is selected,
    ''' the Tag keeps its previous descriptor instead of being cleared.
    ''' </summary>
    Private Sub AdjustHelpButton()
        Dim item As GridItem
        If fTabControl.SelectedTab Is fTabPageCell Then
            item = fPropertyGridCell.SelectedGridItem
        ElseIf fTabControl.SelectedTab Is fTabPageCol Then
            item = fPropertyGridCol.SelectedGridItem
        ElseIf fTabControl.SelectedTab Is fTabPageColHdr Then
            item = fPropertyGridColHdr.SelectedGridItem
        ElseIf fTabControl.SelectedTab Is fTabPageGrid Then
            item = fPropertyGridGrid.SelectedGridItem
        ElseIf fTabControl.SelectedTab Is fTabPageRow Then
            item = fPropertyGridRow.SelectedGridItem
        Else
            item = Nothing
        End If
        If Not item Is Nothing Then
            fLinkLabelHelp.Tag = item.PropertyDescriptor
        End If
    End Sub

    ''' <summary>
    ''' Switching tabs exposes a different property grid, so the help target is refreshed.
    ''' </summary>
    Private Sub fTabControl_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fTabControl.SelectedIndexChanged
        AdjustHelpButton()
    End Sub

    ''' <summary>
    ''' Each of the five property grids refreshes the help target when its selection moves.
    ''' </summary>
    Private Sub fPropertyGrid_SelectedGridItemChanged(ByVal sender As System.Object, ByVal e As System.Windows.Forms.SelectedGridItemChangedEventArgs) Handles fPropertyGridCell.SelectedGridItemChanged, fPropertyGridColHdr.SelectedGridItemChanged, fPropertyGridCol.SelectedGridItemChanged, fPropertyGridGrid.SelectedGridItemChanged, fPropertyGridRow.SelectedGridItemChanged
        AdjustHelpButton()
    End Sub
End Class
