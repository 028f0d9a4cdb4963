Imports System.ComponentModel
Imports EvteRio.Windows.iGridLib
Imports System.Windows.Forms
Imports System.Drawing

Public Class FormCellProperties
    Private fCurGrid As iGrid

    ''' <summary>
    ''' Fills the formatted grid first, matching the radio button that is checked by default.
    ''' </summary>
    Private Sub FormCellProperties_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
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
    ''' Rebuilds the columns and then the rows, because the row fill looks cells up by column key.
    ''' BeginUpdate is paired with EndUpdate in Finally so drawing resumes even if filling throws.
    ''' </summary>
    Private Sub SetCurrentGrid(ByVal grid As iGrid, ByVal formatted As Boolean)
        grid.BeginUpdate()
        Try
            CreateColumns(grid, formatted)
            ' The up-down's Decimal value becomes the row count. The designer allows 0 to 100000,
            ' so zero rows is a valid input.
            CreateRows(grid, fNumericUpDownRowCount.Value, formatted)
            grid.Cols.AutoWidth()
            ' With zero rows there is no cell to make current, and the panels below are cleared
            ' through the CurCell Nothing path.
            If grid.Rows.Count > 0 Then
                grid.SetCurCell(0, 0)
            End If
            ' Called here directly, so the panels point at the rebuilt objects even when no cell
            ' was made current.
            SetPropertyGridObjects(grid)

            ' Grids are swapped only when switching modes. Re-populating the grid already shown
            ' leaves its visibility and docking alone.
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

    Private Sub CreateColumns(ByVal grid As iGrid, ByVal formatted As Boolean)
        ' Clears first so a second Populate replaces the columns instead of appending. CreateRows
        ' and fGrid_RequestEdit find columns by these keys, so renaming a key breaks them.
        grid.Cols.Clear()
        If formatted Then
            Dim col0 As iGCol
            col0 = grid.Cols.Add("Icon", "Icon")
            col0.DefaultCellImageIndex = 0
            col0.ImageIndex = 0
            col0.SortType = iGSortType.ImageIndex
            col0.CellStyle.ReadOnly = iGBool.True
            col0 = Nothing

            Dim col1 As iGCol
            col1 = grid.Cols.Add("File Name", "File Name")
            col1.DefaultCellValue = "12345.bak"
            col1 = Nothing

            Dim col2 As iGCol
            col2 = grid.Cols.Add("Type", "Type")
            col2.CellStyle.TypeFlags = iGCellTypeFlags.ValueType
            col2.CellStyle.SingleClickEdit = iGBool.True
            col2.DefaultCellValue = "Type0"
            col2.DefaultCellImageIndex = 0
            col2.ImageIndex = 1
            col2 = Nothing

            Dim col3 As iGCol
            col3 = grid.Cols.Add("Modified", "Modified")
            col3.CellStyle.FormatString = "{0:D}"
            col3.DefaultCellValue = Date.Today
            col3.ImageIndex = 2
            col3 = Nothing

            Dim col4 As iGCol
            col4 = grid.Cols.Add("Drop-Down List", "Drop-Down List")
            col4.CellStyle.DropDownControl = fDropDownList
            col4.CellStyle.TypeFlags = iGCellTypeFlags.NoEdit
            col4.CellStyle.SingleClickEdit = iGBool.True
            ' Requires fDropDownList to hold at least one item. The designer adds four.
            col4.DefaultCellValue = fDropDownList.Items(0).Value
            col4.ImageIndex = 3
            col4 = Nothing

            Dim col4f As iGCol
            col4f = grid.Cols.Add("Combo", "Combo")
            col4f.CellStyle.TypeFlags = iGCellTypeFlags.ValueType
            col4f.CellStyle.DropDownControl = fDropDownList
            col4f.CellStyle.SingleClickEdit = iGBool.True
            col4f.DefaultCellValue = fDropDownList.Items(0).Value
            col4f.ImageIndex = 4
            col4f = Nothing

            Dim col5 As iGCol
            col5 = grid.Cols.Add("Multiline", "Multiline")
            col5.CellStyle.TextFormatFlags = iGStringFormatFlags.WordWrap
            col5.DefaultCellValue = "Row #X" & vbCrLf & "Col #Y"
            col5.ImageIndex = 5
            col5 = Nothing

            Dim col6 As iGCol
            col6 = grid.Cols.Add("Currency", "Currency")
            col6.CellStyle.FormatString = "{0:c}"
            col6.CellStyle.Font = New Font(Font, FontStyle.Bold)
            col6.CellStyle.TextAlign = iGContentAlignment.TopRight
            col6.DefaultCellValue = 1234567
            col6.ImageIndex = 6
            col6.SortType = iGSortType.NumericCurrency
            col6 = Nothing

            Dim col7 As iGCol
            col7 = grid.Cols.Add("Check Three State", "Check Three State")
            col7.CellStyle.Type = iGCellType.Check
            col7.CellStyle.TypeFlags = iGCellTypeFlags.ThreeState
            col7.DefaultCellValue = CheckState.Indeterminate
            col7.ImageIndex = 7
            col7 = Nothing

            Dim col8 As iGCol
            col8 = grid.Cols.Add("Check Two State", "Check Two State")
            col8.CellStyle.Type = iGCellType.Check
            col8.DefaultCellValue = CheckState.Checked
            col8.ImageIndex = 8
            col8 = Nothing

            Dim col9 As iGCol
            col9 = grid.Cols.Add("Description", "Description")
            col9.CellStyle.TextFormatFlags = iGStringFormatFlags.WordWrap
            col9.CellStyle.TextTrimming = iGStringTrimming.EllipsisCharacter
            col9.DefaultCellValue = "This is a longer piece of text which can wrap onto a second line if the NoWrap flag is not included in a cell style’s TextFormatFlags property."
            col9 = Nothing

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
            ' Plain mode makes eleven columns, headed "Col0" to "Col10".
            grid.Cols.AddRange(11)
            For Each iColHdr As iGColHdr In grid.Header.Cells
                iColHdr.Value = "Col" + iColHdr.ColIndex.ToString
            Next
        End If
    End Sub

    Private Sub CreateRows(ByVal grid As iGrid, ByVal rowCount As Integer, ByVal formatted As Boolean)
        grid.Rows.Clear()

        If formatted Then
            Dim cell0, cell1, cell2, cell3, cell3f, cell4, cell5, cell6, cell7, cell8, cell9, cell10 As iGCell

            ' Rows are added before the per-column loops, since each Cols(key).Cells walks only
            ' the rows that already exist.
            grid.Rows.AddRange(rowCount)

            Dim random1 As Random = New Random

            For Each cell0 In grid.Cols("Icon").Cells
                SetRandomImageListAndIndex(grid, cell0, random1)
                cell0.ImageAlign = GetRandomContentAlignment(random1, True, True, True)
            Next

            For Each cell1 In grid.Cols("File Name").Cells
                ' Next(999999) gives 0 to 998998 at most 999998, e.g. "48213.bak".
                cell1.Value = random1.Next(999999).ToString + ".bak"
                cell1.TextAlign = GetRandomContentAlignment(random1, True, True, True)
            Next

            For Each cell2 In grid.Cols("Type").Cells
                SetRandomImageAndTextAlignment(cell2, random1)
                SetRandomImageListAndIndex(grid, cell2, random1)
                ' The text follows the image index just drawn, e.g. index 3 gives "Type3".
                cell2.Value = "Type" + cell2.ImageIndex.ToString
            Next

            For Each cell3 In grid.Cols("Drop-Down List").Cells
                SetRandomImageAndTextAlignment(cell3, random1)
                SetRandomDropDownValue(cell3, random1)
            Next

            For Each cell3f In grid.Cols("Combo").Cells
                SetRandomImageAndTextAlignment(cell3f, random1)
                SetRandomDropDownValue(cell3f, random1)
            Next

            For Each cell4 In grid.Cols("Modified").Cells
                ' Upper bounds are exclusive: years 2000 to 2004, months 1 to 12, days 1 to 27.
                ' Capping the day at 27 keeps every month valid.
                cell4.Value = New Date(random1.Next(2000, 2005), random1.Next(1, 13), random1.Next(1, 28))
            Next

            For Each cell5 In grid.Cols("Multiline").Cells
                ' Multiline is column index 6, so the first row reads "Row #0" and "Col #6" on two
                ' lines.
                cell5.Value = String.Format("Row #{0}" + vbCrLf + "Col #{1}", cell5.RowIndex, cell5.ColIndex)
            Next

            For Each cell6 In grid.Cols("Currency").Cells
                cell6.Value = random1.Next(1000000)
                ' Red is 100 to 255 with green and blue at 0, so every value is drawn in a shade
                ' of red.
                cell6.ForeColor = Color.FromArgb(random1.Next(100, 256), 0, 0)
            Next

            For Each cell7 In grid.Cols("Check Three State").Cells
                ' Next(3) yields 0, 1 or 2, the Unchecked, Checked and Indeterminate values of
                ' CheckState.
                cell7.Value = CType(random1.Next(3), CheckState)
                Select Case random1.Next(3)
                    Case 0
                        cell7.ImageAlign = iGContentAlignment.TopCenter
                    Case 1
                        cell7.ImageAlign = iGContentAlignment.MiddleCenter
                    Case 2
                        cell7.ImageAlign = iGContentAlignment.BottomCenter
                End Select
            Next

            For Each cell8 In grid.Cols("Check Two State").Cells
                ' Stores a Boolean here, while the three-state column stores CheckState values.
                cell8.Value = (random1.Next(2) = 1)
                cell8.ImageAlign = GetRandomContentAlignment(random1, True, True, True)
            Next

            For Each cell9 In grid.Cols("Description").Cells
                ' Next(11) gives 0 to 10, the eleven images in fImageListLarge.
                cell9.ImageIndex = random1.Next(11)
                cell9.ImageAlign = GetRandomContentAlignment(random1, False, False, True)
            Next

            ' The styling below touches rows up to index 4, so it runs only when at least five
            ' rows exist.
            If rowCount >= 5 Then
                ' One Font instance is shared by every cell of the row.
                Dim font1 As New Font("Tahoma", 10, FontStyle.Bold)
                For Each cell10 In grid.Rows(1).Cells
                    cell10.Font = font1
                Next
                Dim font2 As New Font("Times new roman", 10, FontStyle.Strikeout)
                For Each cell10 In grid.Rows(4).Cells
                    cell10.Font = font2
                Next

                grid.Cells(1, 1).BackColor = Color.Salmon
                grid.Cells(2, 2).BackColor = Color.SkyBlue
                grid.Cells(3, 3).BackColor = Color.Violet
                grid.Cells(2, 1).ForeColor = Color.Salmon
                grid.Cells(3, 2).ForeColor = Color.SkyBlue
                grid.Cells(4, 3).ForeColor = Color.Violet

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

            ' Runs after the content is set. The Auto Height button can later replace these 60 to
            ' 99 pixel heights.
            SetRandomRowHeights(grid)
        Else
            ' Set before AddRange so the new rows take this height.
            grid.DefaultRow.Height = grid.GetPreferredRowHeight(True, False)
            grid.Rows.AddRange(rowCount)
            Dim cell As iGCell
            For Each cell In grid.Cells()
                ' Gives text such as "Row3, Col7".
                cell.Value = "Row" & cell.RowIndex.ToString + ", Col" + cell.ColIndex.ToString
            Next
        End If
    End Sub

    Private Sub SetRandomRowHeights(ByVal grid As iGrid)
        Dim random1 As Random = New Random

        For i As Integer = grid.Rows.Count - 1 To 0 Step -1
            grid.Rows(i).Height = random1.Next(60, 100)
        Next i

    End Sub

    Private Sub fButtonPopulate_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles fButtonPopulate.Click
        If fRadioButtonFormatted.Checked Then
            SetCurrentGrid(fGridFormatted, True)
        Else
            SetCurrentGrid(fGridNonFormatted, False)
        End If
    End Sub

    ''' <summary>
    ''' The index is 0 to Count-1, so the list must not be empty.
    ''' </summary>
    Private Sub SetRandomDropDownValue(ByVal cell As iGCell, ByVal random As Random)
        cell.Value = fDropDownList.Items(random.Next(fDropDownList.Items.Count)).Value
    End Sub
    ''' <summary>
    ''' The index is drawn from the list the cell will actually use, which keeps it in range for
    ''' either list.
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
    ''' When TextPosToImage is 0, the image is never centred horizontally. Otherwise it is never
    ''' centred vertically. Text may take any of the nine alignments.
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
    ''' Same rules as the cell overload, applied to a column header.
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
    ''' Picks value 0 or 1 with even odds.
    ''' </summary>
    Private Function GetRandomTextPosToImage(ByVal random As Random) As iGTextPosToImage
        If random.Next(2) = 0 Then
            Return iGTextPosToImage.ImageBeforeText
        Else
            Return iGTextPosToImage.TextBeforeImage
        End If
    End Function

    ''' <summary>
    ''' Draws one of nine slots. A slot whose centring is not allowed falls back to a side
    ''' alignment, so the odds are uneven. With all flags False, TopLeft comes from 4 of 9 slots and
    ''' TopRight from 2. MiddleCenter needs all three flags True, and allowCenter affects only slot
    ''' 3.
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
    ''' Both grids share this handler. The sender tells which grid's current cell moved.
    ''' </summary>
    Private Sub fGrid_CurCellChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles fGridFormatted.CurCellChanged, fGridNonFormatted.CurCellChanged
        SetPropertyGridObjects(CType(sender, iGrid))
    End Sub

    ''' <summary>
    ''' The Grid panel is always set, even when there is no current cell.
    ''' </summary>
    Private Sub SetPropertyGridObjects(ByVal grid As iGrid)
        Dim cell As iGCell = grid.CurCell
        If Not cell Is Nothing Then
            fPropertyGridCell.SelectedObject = cell
            ' Row-text cells get no column-header object.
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
    ''' Any edit in the five panels redraws the grid now shown, so the change is drawn at once.
    ''' </summary>
    Private Sub fPropertyGrid_PropertyValueChanged(ByVal s As Object, ByVal e As System.Windows.Forms.PropertyValueChangedEventArgs) Handles fPropertyGridCell.PropertyValueChanged, fPropertyGridColHdr.PropertyValueChanged, fPropertyGridGrid.PropertyValueChanged, fPropertyGridRow.PropertyValueChanged, fPropertyGridCol.PropertyValueChanged
        If Not fCurGrid Is Nothing Then
            fCurGrid.Invalidate()
        End If
    End Sub

    Private Sub fGrid_RequestEdit(ByVal sender As Object, ByVal e As iGRequestEditEventArgs) Handles fGridFormatted.RequestEdit
        ' Edits in Modified are refused, and focus goes back to the grid after the message box.
        If fGridFormatted.Cols(e.ColIndex).Key = "Modified" Then
            MessageBox.Show("This field cannot be edited", Text)
            e.DoDefault = False
            fGridFormatted.Focus()
        ElseIf fGridFormatted.Cols(e.ColIndex).Key = "Currency" Then
            ' The editor starts from the raw value, e.g. "1234567", rather than the "{0:c}"
            ' display text.
            Dim val As Object = fGridFormatted.Cells(e.RowIndex, e.ColIndex).Value
            If Not val Is Nothing Then
                e.Text = val.ToString
            Else
                e.Text = String.Empty
            End If
        End If
    End Sub

    Private Sub fGrid_EllipsisButtonClick(ByVal sender As Object, ByVal e As iGEllipsisButtonClickEventArgs) Handles fGridFormatted.EllipsisButtonClick
        ' Keeps the grid drawn as focused while the modal box holds focus.
        fGridFormatted.DrawAsFocused = True
        MessageBox.Show("Ellipsis button is pressed")
        fGridFormatted.DrawAsFocused = False
    End Sub

    Private Sub fButtonAutoWidth_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fButtonAutoWidth.Click
        If Not fCurGrid Is Nothing Then
            fCurGrid.Cols.AutoWidth()
        End If
    End Sub

    Private Sub fButtonAutoHeight_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fButtonAutoHeight.Click
        If Not fCurGrid Is Nothing Then
            fCurGrid.Rows.AutoHeight()
        End If
    End Sub

    Private Sub fLinkLabelHelp_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles fLinkLabelHelp.LinkClicked
        ' The Tag holds the PropertyDescriptor stored by AdjustHelpButton. It is Nothing until a
        ' property has been selected.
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
    ''' Reads the selected item from the panel on the visible tab.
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
        ' When no item is selected, the previous descriptor is kept, so the link may still refer
        ' to a property chosen earlier.
        If Not item Is Nothing Then
            fLinkLabelHelp.Tag = item.PropertyDescriptor
        End If
    End Sub

    Private Sub fTabControl_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fTabControl.SelectedIndexChanged
        AdjustHelpButton()
    End Sub

    Private Sub fPropertyGrid_SelectedGridItemChanged(ByVal sender As System.Object, ByVal e As System.Windows.Forms.SelectedGridItemChangedEventArgs) Handles fPropertyGridCell.SelectedGridItemChanged, fPropertyGridColHdr.SelectedGridItemChanged, fPropertyGridCol.SelectedGridItemChanged, fPropertyGridGrid.SelectedGridItemChanged, fPropertyGridRow.SelectedGridItemChanged
        AdjustHelpButton()
    End Sub
End Class
