' Runs a customer list editor on a grid: it loads customer rows from a data set, lets the user
' filter, group, sort, edit, add and delete them, and writes them back on close if anything
' changed. Grid row 0 is kept as a frozen "new row" placeholder. It switches between a
' non-editable manual group row and an editable normal row, and committing it copies its values
' into a real data row. Subtotal rows are manual group rows, recognised by sharing the
' fCellStyleSubTotals style object. They are removed before every regrouping and rebuilt by
' AdjustSubTotals after grouping, filtering, Sales or Debt edits, deletions and additions.
' fModified drives the save prompt, and the grid layout is read from and written to an XML file.
Imports System.ComponentModel
Imports EvteRio.Windows.iGridLib
Imports iGridDemo.DemoTools

''' <summary>
''' Code behind of the FormMyCustomers.
''' </summary>
Partial Public Class FormMyCustomers

    ''' <summary>
    ''' Relative path, so it resolves against the process's current directory. It is used both by
    ''' LoadLayout at startup and by SaveLayout on close.
    ''' </summary>
    Private Const cLayoutFilePath As String = "..\..\Data\MyCustomersLayout.xml"

    ''' <summary>
    ''' Set at the very start of Load. Every option handler returns early while this is False, so
    ''' check-state changes raised during InitializeComponent do not touch the half-built grid.
    ''' </summary>
    Private fInitialized As Boolean = False
    ''' <summary>
    ''' Loaded lazily from the embedded "Background.jpg" resource the first time the picture
    ''' background is switched on, then reused on later toggles.
    ''' </summary>
    Private fBackgroundImageImage As Bitmap
    ''' <summary>
    ''' Set by committed edits that change a value, by deletions and by added rows. Closing prompts
    ''' to save only when it is True.
    ''' </summary>
    Private fModified As Boolean = False
    ''' <summary>
    ''' Cell value captured in BeforeCommitEdit so AfterCommitEdit can tell whether the edit
    ''' actually changed anything.
    ''' </summary>
    Private fOldValue As Object

    ''' <summary>
    ''' Created once, on the first hot-tracked paint of row 0, and reused for every later paint.
    ''' </summary>
    Private fUnderlinedFont As Font
    ''' <summary>
    ''' True while the mouse is over a cell of row 0; maintained by CellMouseEnter and
    ''' CellMouseLeave and read during dynamic formatting.
    ''' </summary>
    Private fIsEmptyRowHot As Boolean

    Public Sub New()

        InitializeComponent()

    End Sub ' New

    ''' <summary>
    ''' Prepares the grid in a fixed order inside one BeginUpdate/EndUpdate pair. Default cell
    ''' values must be set before any new row is started, data must be loaded before AddEmptyRow
    ''' inserts row 0 above it, and subtotals are computed last, over the final rows.
    ''' </summary>
    Private Sub FormMyCustomers_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load

        fInitialized = True

        fGrid.BeginUpdate()

        Try

            ' Alpha 30 makes selected rows a faint tint of the highlight color. The row-mode
            ' switch restores this same value when leaving row mode.
            fGrid.SelRowsBackColor = Color.FromArgb(30, SystemColors.Highlight)
            fGrid.SelRowsForeColor = SystemColors.WindowText

            fGrid.DefaultRow.Height = fGrid.GetPreferredRowHeight(True, True)
            fGrid.DefaultAutoGroupRow.Height = fGrid.DefaultRow.Height

            ' These defaults are what StartEditEmptyRow writes into row 0 when the user begins a
            ' new customer.
            fGrid.Cols("Sales").DefaultCellValue = 0
            fGrid.Cols("Debt").DefaultCellValue = 0
            fGrid.Cols("Type").DefaultCellValue = CInt(CustomerType.[Private])
            fGrid.Cols("Country").DefaultCellValue = CInt(Countries.Canada)

            ' Gives the subtotal style a translucent version of its own back color (alpha 110).
            ' Level-0 group rows reuse that exact color, so group headers and subtotals match.
            fCellStyleSubTotals.BackColor = Color.FromArgb(110, fCellStyleSubTotals.BackColor)
            fGrid.GroupRowLevelStyles(0).BackColor = fCellStyleSubTotals.BackColor

            Dim typeValue As CustomerType
            ' Each enum member is added to the drop-down list keyed by its integer value, which
            ' matches the integer form stored in the cells.
            For Each typeValue In [Enum].GetValues(GetType(CustomerType))
                Me.fDropDownListType.Items.Add(CInt(typeValue), typeValue.ToString(), CInt(typeValue))
            Next

            Dim country As Countries
            For Each country In [Enum].GetValues(GetType(Countries))
                Me.fDropDownListCountry.Items.Add(CInt(country), country.ToString(), CInt(country))
            Next

            LoadData()

            AddEmptyRow()

            ' A restored layout already fixes column visibility, so the header menu checks are
            ' synced from it. Without a layout, every column but Notes is auto-sized, leaving
            ' Notes at its designed width.
            If (LoadLayout()) Then

                Me.fMenuItemType.Checked = Me.fGrid.Cols("Type").Visible
                Me.fMenuItemID.Checked = Me.fGrid.Cols("ID").Visible
                Me.fMenuItemName.Checked = Me.fGrid.Cols("Name").Visible
                Me.fMenuItemCountry.Checked = Me.fGrid.Cols("Country").Visible
                Me.fMenuItemPatron.Checked = Me.fGrid.Cols("Patron").Visible
                Me.fMenuItemSales.Checked = Me.fGrid.Cols("Sales").Visible
                Me.fMenuItemDebt.Checked = Me.fGrid.Cols("Debt").Visible
                Me.fMenuItemNotes.Checked = Me.fGrid.Cols("Notes").Visible

            Else

                Dim col As iGCol
                For Each col In Me.fGrid.Cols
                    If col.Key <> "Notes" Then
                        col.AutoWidth()
                    End If
                Next

            End If

            ' With no grouping this appends one grand-total row at the bottom. CommitEditEmptyRow
            ' relies on that row being last.
            AdjustSubTotals()

        Finally

            fGrid.EndUpdate()

        End Try

    End Sub ' FormMyCustomers_Load

    ''' <summary>
    ''' Yes saves the data and then the layout. No discards the data but still saves the layout.
    ''' Cancel keeps the form open and saves neither. With no unsaved changes, only the layout is
    ''' saved.
    ''' </summary>
    Private Sub FormMyCustomers_Closing(ByVal sender As Object, ByVal e As CancelEventArgs) Handles MyBase.Closing

        If fModified Then
            Select Case MessageBox.Show(Me, "Save changes?", Text, MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
            Case DialogResult.Yes
                SaveData()
            Case DialogResult.Cancel
                e.Cancel = True
            End Select
        End If

        If (Not e.Cancel) Then
            SaveLayout()
        End If

    End Sub ' FormMyCustomers_Closing

#Region "Cell Formatting"

    ''' <summary>
    ''' Change color in selected cells (sales >= $100000).
    ''' </summary>
    Private Sub fGrid_CellDynamicFormatting(ByVal sender As Object, ByVal e As iGCellDynamicFormattingEventArgs) Handles fGrid.CellDynamicFormatting

        ' Both helpers may set properties on the same event args. Highlighting sets the back color
        ' and hot tracking sets the font, so they do not overwrite each other.
        HighlightGreatSales(e)

        TrackEmptyRowHotState(e)

    End Sub ' fGrid_CellDynamicFormatting

    ''' <summary>
    ''' Fits row heights to display full rows.
    ''' </summary>
    Private Sub fButtonFitRowHeights_Click(ByVal sender As Object, ByVal e As EventArgs) Handles fButtonFitRowHeights.Click

        ' Only normal data rows are auto-sized. Group rows, subtotals and the placeholder row keep
        ' their fixed height, and row 0 is excluded by index even while it is being edited.
        fGrid.BeginUpdate()

        Try

            Dim row As iGRow
            For Each row In Me.fGrid.Rows
                If (row.Type = iGRowType.Normal And Not IsEmptyRow(row.Index)) Then
                    row.AutoHeight()
                End If
            Next
    
        Finally

            fGrid.EndUpdate()

        End Try

    End Sub ' fButtonFitRowHeights_Click

    ''' <summary>
    ''' Fits column widths to display full columns.
    ''' </summary>
    Private Sub fButtonFitColWidths_Click(ByVal sender As Object, ByVal e As EventArgs) Handles fButtonFitColWidths.Click

        Me.fGrid.Cols.AutoWidth()

    End Sub ' fButtonFitColWidths_Click

    ''' <summary>
    ''' Redraws the grid when the highlighting option is changed.
    ''' </summary>
    Private Sub fCheckBoxHighlightGreatSales_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles fCheckBoxHighlightGreatSales.CheckedChanged

        If Not fInitialized Then Return

        ' Repainting is enough here, because HighlightGreatSales reads the check box on every cell
        ' paint.
        Me.fGrid.Invalidate()

    End Sub ' fCheckBoxHighlightGreatSales_CheckedChanged

    ''' <summary>
    ''' Highlights the cells of customers with sales equal or greater than $100000.
    ''' </summary>
    Private Sub HighlightGreatSales(ByVal e As iGCellDynamicFormattingEventArgs)

        ' Applies only when the option is on and the cell has a non-negative column index. It
        ' compares the row's Sales value against 100000 as an Integer, so a Sales value of 100000
        ' is highlighted.
        If Me.fCheckBoxHighlightGreatSales.Checked AndAlso e.ColIndex >= 0 AndAlso DirectCast(Me.fGrid.Cells(e.RowIndex, "Sales").Value, Integer) >= 100000 Then
            e.BackColor = Color.PeachPuff
        End If

    End Sub ' HighlightGreatSales

#End Region ' Cell Formatting Region

#Region "Grid View and Behaviour"

    ''' <summary>
    ''' Switches between the current cell highlighting mode and the row mode.
    ''' </summary>
    Private Sub fCheckBoxRowMode_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles fCheckBoxRowMode.CheckedChanged

        If Not fInitialized Then Return

        ' Row mode allows multi-row extended selection and paints selected cells with full
        ' highlight colors. The per-row tint is cleared, and the current cell uses plain window
        ' colors so it does not stand out inside the selected row. Cell mode restores single
        ' selection, the alpha-30 row tint from Load, and a highlighted current cell.
        If Me.fCheckBoxRowMode.Checked Then

            Me.fGrid.SelectionMode = iGSelectionMode.MultiExtended

            Me.fGrid.RowMode = True

            Me.fGrid.SelRowsBackColor = Color.Empty
            Me.fGrid.SelRowsForeColor = Color.Empty

            Me.fGrid.SelCellsBackColor = SystemColors.Highlight
            Me.fGrid.SelCellsForeColor = SystemColors.HighlightText

            Me.fGrid.CurCellBackColor = SystemColors.Window
            Me.fGrid.CurCellForeColor = SystemColors.WindowText

        Else

            Me.fGrid.RowMode = False

            Me.fGrid.SelectionMode = iGSelectionMode.One

            Me.fGrid.SelRowsBackColor = Color.FromArgb(30, SystemColors.Highlight)
            Me.fGrid.SelRowsForeColor = SystemColors.WindowText

            Me.fGrid.SelCellsBackColor = SystemColors.Highlight
            Me.fGrid.SelCellsForeColor = SystemColors.HighlightText

            Me.fGrid.CurCellBackColor = SystemColors.Highlight
            Me.fGrid.CurCellForeColor = SystemColors.HighlightText

        End If

    End Sub ' fCheckBoxRowMode_CheckedChanged

    ''' <summary>
    ''' Switches between the picture and plain background modes.
    ''' </summary>
    Private Sub fCheckBoxBackgroundPicture_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles fCheckBoxBackgroundPicture.CheckedChanged

        If Not fInitialized Then Return

        If fCheckBoxBackgroundPicture.Checked Then
            ' The bitmap is built from a manifest resource found relative to this form's type,
            ' only on the first switch-on.
            If (fBackgroundImageImage Is Nothing) Then
                fBackgroundImageImage = New Bitmap(Me.GetType(), "Background.jpg")
            End If
            Me.fGrid.BackgroundImage = Me.fBackgroundImageImage
            Me.fGrid.BackColor = Color.LightSkyBlue
        Else
            Me.fGrid.BackgroundImage = Nothing
            Me.fGrid.BackColor = SystemColors.Window
        End If

    End Sub ' fCheckBoxBackgroundPicture_CheckedChanged

    ''' <summary>
    ''' Switches between solid and dotted FocusRectangle.
    ''' </summary>
    Private Sub fRadioButtonFocusRect_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles fRadioButtonSolid.CheckedChanged, fRadioButtonDottted.CheckedChanged

        If Not fInitialized Then Return

        ' Solid uses the same color for both focus-rectangle colors. Dotted alternates the window
        ' color with the control text color.
        If fRadioButtonSolid.Checked Then
            Me.fGrid.FocusRectColor1 = Color.SandyBrown
            Me.fGrid.FocusRectColor2 = Color.SandyBrown
        Else
            Me.fGrid.FocusRectColor1 = SystemColors.Window
            Me.fGrid.FocusRectColor2 = SystemColors.ControlText
        End If

    End Sub ' fRadioButtonFocusRect_CheckedChanged

#End Region ' Grid View and Behaviour

#Region "Data Manipulation"

#Region "Filter"

    ''' <summary>
    ''' Filters the grid when another filter option is selected.
    ''' </summary>
    Private Sub fRadioButtonFilter_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles fRadioButtonFilterNo.CheckedChanged, fRadioButtonFilterFinland.CheckedChanged, fRadioButtonFilterDebtors.CheckedChanged

        If Not fInitialized Then Return
        ' Checking one radio button also unchecks another, so the handler runs twice. Only the
        ' newly checked button does the work.
        If DirectCast(sender, RadioButton).Checked Then

            fGrid.BeginUpdate()

            Try

                ' A half-entered new row is committed first, so its values become a real data row
                ' before visibility changes and regrouping.
                If IsEditingEmptyRow() Then CommitEditEmptyRow(False)

                If Me.fRadioButtonFilterNo.Checked Then
                    Me.RemoveFilters()
                ElseIf Me.fRadioButtonFilterFinland.Checked Then
                    Me.FilterByCountry(Countries.Finland)
                ElseIf Me.fRadioButtonFilterDebtors.Checked Then
                    Me.FilterByDebtors()
                End If

                ' Regrouping raises the before/after grouping events. Those remove the old
                ' subtotals and rebuild them, and AdjustSubTotals skips hidden rows, so the new
                ' totals cover only the rows the filter left visible.
                Me.fGrid.Group()

            Finally

                fGrid.EndUpdate()

            End Try

        End If

    End Sub ' fRadioButtonFilter_CheckedChanged

    ''' <summary>
    ''' Filters customers by country.
    ''' </summary>
    Public Sub FilterByCountry(ByVal country As Countries)

        ' Only normal rows are touched, so group rows, subtotals and row 0 keep their visibility.
        ' Each data row is shown or hidden explicitly, so the filter works no matter what the
        ' previous filter left hidden.
        Dim cell As iGCell
        For Each cell In Me.fGrid.Cols("Country").Cells
            If (cell.Row.Type = iGRowType.Normal) Then
                If DirectCast(cell.Value, Countries) <> country Then
                    cell.Row.Visible = False
                Else
                    cell.Row.Visible = True
                End If
            End If
        Next

    End Sub ' FilterByCountry

    ''' <summary>
    ''' Removes filters and shows all customers.
    ''' </summary>
    Public Sub RemoveFilters()

        ' Restores every normal data row. Group rows, subtotals and the placeholder are left
        ' alone.
        Dim row As iGRow
        For Each row In Me.fGrid.Rows
            If (row.Type = iGRowType.Normal) Then
                row.Visible = True
            End If
        Next

    End Sub ' RemoveFilters

    ''' <summary>
    ''' Shows only debtors.
    ''' </summary>
    Public Sub FilterByDebtors()

        ' A debt of exactly 0 hides the row; any other value, including a negative one, shows it.
        Dim cell As iGCell
        For Each cell In Me.fGrid.Cols("Debt").Cells
            If (cell.Row.Type = iGRowType.Normal) Then
                If DirectCast(cell.Value, Integer) = 0 Then
                    cell.Row.Visible = False
                Else
                    cell.Row.Visible = True
                End If
            End If
        Next

    End Sub ' FilterByDebtors

    ''' <summary>
    ''' These scroll-bar buttons are enabled only while the grid is grouped and disabled otherwise;
    ''' AfterContentsGrouped switches them.
    ''' </summary>
    Private Sub DisableVScrollBarCustomButtons()
        fGrid.VScrollBar.CustomButtons(0).Enabled = False
        fGrid.VScrollBar.CustomButtons(1).Enabled = False
    End Sub

    Private Sub EnableVScrollBarCustomButtons()
        fGrid.VScrollBar.CustomButtons(0).Enabled = True
        fGrid.VScrollBar.CustomButtons(1).Enabled = True
    End Sub

#End Region ' Filter Region

#Region "Shows or hides columns"

    ''' <summary>
    ''' Shows or hides the corresponding column.
    ''' </summary>
    Private Sub fMenuItemHeader_Click(ByVal sender As Object, ByVal e As EventArgs) Handles _
      fMenuItemType.Click, _
      fMenuItemID.Click, _
      fMenuItemName.Click, _
      fMenuItemCountry.Click, _
      fMenuItemPatron.Click, _
      fMenuItemSales.Click, _
      fMenuItemNotes.Click, _
      fMenuItemDebt.Click

        fGrid.BeginUpdate()

        Try

            ' The clicked item is toggled first, and then all eight columns are re-applied from
            ' the menu checks. The menu therefore stays the single source of column visibility.
            With DirectCast(sender, MenuItem)
                .Checked = Not .Checked
            End With

            Me.fGrid.Cols("Type").Visible = Me.fMenuItemType.Checked
            Me.fGrid.Cols("ID").Visible = Me.fMenuItemID.Checked
            Me.fGrid.Cols("Name").Visible = Me.fMenuItemName.Checked
            Me.fGrid.Cols("Country").Visible = Me.fMenuItemCountry.Checked
            Me.fGrid.Cols("Patron").Visible = Me.fMenuItemPatron.Checked
            Me.fGrid.Cols("Sales").Visible = Me.fMenuItemSales.Checked
            Me.fGrid.Cols("Debt").Visible = Me.fMenuItemDebt.Checked
            Me.fGrid.Cols("Notes").Visible = Me.fMenuItemNotes.Checked

        Finally

            fGrid.EndUpdate()

        End Try

    End Sub ' fMenuItemHeader_Click

#End Region ' Shows or hides columns Region

#End Region ' Data Manipulation Region

    Private Sub LoadData()

        ' If the loader returns Nothing, the grid is left empty. The first table fills the grid
        ' through the grid's own data fill.
        Dim customersData As DataSet = LoadCustomersData()
        If customersData Is Nothing Then Exit Sub

        fGrid.FillWithData(customersData.Tables(0), True)

    End Sub

    Private Sub SaveData()

        ' Every normal row is written, including rows hidden by a filter. Group rows, subtotals
        ' and the idle placeholder are skipped because their type is not Normal. Values are taken
        ' by grid column index, so the grid column order must match the table column order.
        Dim customersData As DataSet = CreateEmptyCustomersDataSet()
        If customersData Is Nothing Then Exit Sub

        Dim rowValues(fGrid.Cols.Count - 1) As Object
        Dim rowIndex As Int32
        For rowIndex = 0 To fGrid.Rows.Count - 1
            If (fGrid.Rows(rowIndex).Type = iGRowType.Normal) Then
                Dim colIndex As Int32
                For colIndex = 0 To fGrid.Cols.Count - 1
                    rowValues(colIndex) = fGrid.Cells(rowIndex, colIndex).Value
                Next
                customersData.Tables(0).Rows.Add(rowValues)
            End If
        Next

        SaveCustomersData(customersData)

    End Sub

#Region "Subtotals"

    ''' <summary>
    ''' Removes subtotals before any grouping.
    ''' </summary>
    Private Sub fGrid_BeforeContentsGrouped(ByVal sender As Object, ByVal e As EventArgs) Handles fGrid.BeforeContentsGrouped

        ' Commits any pending new row before grouping rearranges the rows. It then starts an
        ' update that is ended in AfterContentsGrouped, so the two events must fire as a pair.
        If IsEditingEmptyRow() Then CommitEditEmptyRow(False)

        fGrid.BeginUpdate()

        RemoveSubTotals()

    End Sub ' fGrid_BeforeContentsGrouped

    ''' <summary>
    ''' Adds subtotals after any grouping.
    ''' </summary>
    Private Sub fGrid_AfterContentsGrouped(ByVal sender As Object, ByVal e As EventArgs) Handles fGrid.AfterContentsGrouped

        ' Subtotals are rebuilt for the new grouping. The placeholder row and the custom
        ' scroll-bar buttons are then toggled against each other: without groups the placeholder
        ' shows and the buttons are disabled, and with groups it is hidden and the buttons are
        ' enabled.
        AdjustSubTotals()

        If ((Me.fGrid.GroupObject.Count = 0)) Then
            Me.DisableVScrollBarCustomButtons()
            Me.ShowEmptyRow()
        Else
            Me.EnableVScrollBarCustomButtons()
            Me.HideEmptyRow()
        End If

        fGrid.EndUpdate()

    End Sub ' fGrid_AfterContentsGrouped

    ''' <summary>
    ''' Disables resizing of the special rows.
    ''' </summary>
    Private Sub fGrid_RequestRowResize(ByVal sender As Object, ByVal e As iGRequestRowResizeEventArgs) Handles fGrid.RequestRowResize

        ' Group rows, subtotals and the idle placeholder are all non-Normal, so only data rows can
        ' be resized by dragging.
        If (Me.fGrid.Rows(e.RowIndex).Type <> iGRowType.Normal) Then
            e.AllowResizing = False
        End If

    End Sub ' fGrid_RequestRowResize

    ''' <summary>
    ''' Allows to customise appearance of AutoGroupRow.
    ''' </summary>
    Private Sub fGrid_AfterAutoGroupRowCreated(ByVal sender As Object, ByVal e As iGAfterAutoGroupRowCreatedEventArgs) Handles fGrid.AfterAutoGroupRowCreated

        Dim cell As iGCell
        Dim valueCell As iGCell
        ' The grouped column's key decides the caption. Country group rows show the flag image of
        ' the grouped cell, and Type group rows get a fixed caption chosen by whether the grouped
        ' cell's image index is 0.
        Dim colKey As String = Me.fGrid.Cols(e.GroupedColIndex).Key

        If colKey = "Country" Then

            cell = Me.fGrid.RowTextCol.Cells(e.AutoGroupRowIndex)
            valueCell = Me.fGrid.Cells(e.GroupedRowIndex, e.GroupedColIndex)

            cell.ImageIndex = valueCell.ImageIndex
            ' A cloned style gives each group row its own copy, so setting its image list does not
            ' change the shared level-0 group style.
            cell.Style = Me.fGrid.GroupRowLevelStyles(0).Clone()
            cell.ImageList = Me.fGrid.Cols(e.GroupedColIndex).CellStyle.ImageList

        ElseIf colKey = "Type" Then

            cell = Me.fGrid.RowTextCol.Cells(e.AutoGroupRowIndex)
            If (Me.fGrid.Cells(e.GroupedRowIndex, e.GroupedColIndex).ImageIndex = 0) Then
                cell.Value = "Private customers"
            Else
                cell.Value = "Companies"
            End If
            cell.Style = Me.fGrid.GroupRowLevelStyles(0).Clone()
            cell.ImageList = Me.fGrid.Cols(e.GroupedColIndex).CellStyle.ImageList

        End If

    End Sub ' fGrid_AfterAutoGroupRowCreated

    Private Function IsSubTotal(ByVal row As iGRow) As Boolean

        ' Subtotals are recognised by reference to the shared style object, not by content. The
        ' placeholder row is also a manual group row but never gets that style.
        Return (row.Type = iGRowType.ManualGroupRow And row.RowTextCell.Style Is fCellStyleSubTotals)

    End Function

    Private Sub RemoveSubTotals()

        Dim i As Int32

        ' Walks backwards so removing a row does not shift the indices still to be visited.
        For i = Me.fGrid.Rows.Count - 1 To 0 Step -1
            If (IsSubTotal(Me.fGrid.Rows(i))) Then
                Me.fGrid.Rows.RemoveAt(i)
            End If
        Next

    End Sub ' RemoveSubTotals

    ''' <summary>
    ''' Accumulates Sales and Debt per group level and emits a subtotal row wherever the level
    ''' drops. The arrays have GroupObject.Count + 1 slots, because VB array bounds are inclusive.
    ''' Each data row is added to every slot, and a slot is reset when its subtotal is written. Slot
    ''' 0 is flushed only by the final call, so it ends up holding the grand total.
    ''' </summary>
    Private Sub AdjustSubTotals()

        Dim subtotalSales(Me.fGrid.GroupObject.Count) As Int32
        Dim subtotalDebt(Me.fGrid.GroupObject.Count) As Int32

        Dim rowPat As iGRowPattern = Me.fGrid.DefaultRow.Clone()
        rowPat.Type = iGRowType.ManualGroupRow

        Dim row As iGRow
        Dim rowIndex, currLevel, level As Int32
        Dim isCurrRowParent As Boolean = False

        currLevel = 0
        rowIndex = 0

        While rowIndex < Me.fGrid.Rows.Count

            row = Me.fGrid.Rows(rowIndex)

            ' Hidden rows and row 0 are skipped, so filtered-out customers and the placeholder
            ' never count toward any total.
            If row.Visible AndAlso Not IsEmptyRow(rowIndex) Then

                level = row.Level

                ' A group row or an existing subtotal closes the deeper levels. Example, grouped
                ' by Country: Canada (level 0) holds rows of 10 and 20, and Finland (level 0)
                ' holds a row of 5. Reaching the Finland row flushes slot 1 as a level-1 subtotal
                ' of 30 just before it. The final call then writes a level-1 subtotal of 5 and a
                ' level-0 grand total of 35.
                If (row.Type = iGRowType.AutoGroupRow OrElse IsSubTotal(row)) Then

                    If (IsSubTotal(row)) Then

                        ' An existing subtotal sits one level below the group it closes, so its
                        ' level is reduced to that of the group.
                        level = level - 1
                        ' A subtotal that directly follows a group row means the group has no
                        ' visible data rows. Raising currLevel makes the helper still rewrite that
                        ' subtotal, with the slot's current value.
                        If (isCurrRowParent) Then currLevel = currLevel + 1

                    End If

                    AdjustSubTotals(rowIndex, subtotalSales, subtotalDebt, currLevel, level, rowPat)

                Else

                    Dim sales As Int32 = DirectCast(row.Cells("Sales").Value, Integer)
                    Dim debt As Int32 = DirectCast(row.Cells("Debt").Value, Integer)

                    Dim i As Int32
                    For i = subtotalSales.Length - 1 To 0 Step -1
                        subtotalSales(i) = subtotalSales(i) + sales
                        subtotalDebt(i) = subtotalDebt(i) + debt
                    Next

                End If

                ' A subtotal leaves currLevel at its reduced level, and a data row leaves it at
                ' its own level, so the next group row knows how many levels to close.
                currLevel = level
                If (row.Type = iGRowType.AutoGroupRow) Then
                    isCurrRowParent = True
                Else
                    isCurrRowParent = False
                End If

            End If

            rowIndex = rowIndex + 1

        End While

        ' Level -1 flushes every remaining slot down to 0. This appends the last group's subtotals
        ' and the grand total, or updates them when they already exist there.
        AdjustSubTotals(rowIndex, subtotalSales, subtotalDebt, currLevel, -1, rowPat)

    End Sub ' AdjustSubTotals

    ''' <summary>
    ''' Writes subtotals for levels oldLevel down to level + 1. It reuses the subtotal row already
    ''' at rowIndex when there is one, and otherwise inserts a new one. rowIndex is passed ByRef and
    ''' advanced past inserted rows, so the caller's loop does not revisit them.
    ''' </summary>
    Private Sub AdjustSubTotals(ByRef rowIndex As Int32, _
                                ByVal subtotalSales As Int32(), _
                                ByVal subtotalDebt As Int32(), _
                                ByVal oldLevel As Int32, _
                                ByVal level As Int32, _
                                ByVal rowPat As iGRowPattern)

        Dim row As iGRow

        Dim sales As Int32
        Dim debt As Int32

        While (oldLevel > level)

            sales = subtotalSales(oldLevel)
            debt = subtotalDebt(oldLevel)

            ' Running again over an unchanged grid finds existing subtotal rows in place and only
            ' refreshes their text, so repeated calls do not stack duplicates.
            If rowIndex >= Me.fGrid.Rows.Count OrElse Not IsSubTotal(Me.fGrid.Rows(rowIndex)) Then
                rowPat.Level = oldLevel
                row = Me.fGrid.Rows.Insert(rowIndex, rowPat)
                row.RowTextCell.Style = fCellStyleSubTotals
                rowIndex = rowIndex + 1
            Else
                row = Me.fGrid.Rows(rowIndex)
            End If

            ' Example: sales 1234567 and debt 0 give "Sales: $1,234,567, Debt: $0".
            row.RowTextCell.Value = String.Format("Sales: ${0:#,0}, Debt: ${1:#,0}", sales, debt)

            subtotalSales(oldLevel) = 0
            subtotalDebt(oldLevel) = 0

            oldLevel = oldLevel - 1

        End While

    End Sub ' AdjustSubTotals

#End Region ' Subtotals Region

#Region "Context menu"

    Private Sub fGrid_ColHdrMouseUp(ByVal sender As Object, ByVal e As iGColHdrMouseUpEventArgs) Handles fGrid.ColHdrMouseUp

        ' Only a right-button release on a column header opens the column visibility menu.
        If (e.Button = Windows.Forms.MouseButtons.Right) Then
            Me.fContextMenuHeader.Show(Me, e.MousePos)
        End If

    End Sub ' fGrid_ColHdrMouseUp

#End Region ' Context menu Region

#Region "Single click Edit flag"

    Private Sub fCheckBoxSingleClickEdit_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles fCheckBoxSingleClickEdit.CheckedChanged

        If Not fInitialized Then Return

        ' Applied to every column's cell style, so the setting covers the whole grid.
        Dim mode As iGBool
        If fCheckBoxSingleClickEdit.Checked Then
            mode = iGBool.[True]
        Else
            mode = iGBool.[False]
        End If

        Dim col As iGCol
        For Each col In Me.fGrid.Cols
            col.CellStyle.SingleClickEdit = mode
        Next

    End Sub ' fCheckBoxSingleClickEdit_CheckedChanged

    Private Sub fCheckBoxShowControlsInAllCells_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles fCheckBoxShowControlsInAllCells.CheckedChanged

        If Not fInitialized Then Return

        Me.fGrid.ShowControlsInAllCells = Me.fCheckBoxShowControlsInAllCells.Checked

    End Sub ' fCheckBoxShowControlsInAllCells_CheckedChanged

#End Region ' Single click Edit flag Region

#Region "Cells editing"

    Private Sub fGrid_RequestEdit(ByVal sender As Object, ByVal e As iGRequestEditEventArgs) Handles fGrid.RequestEdit

        ' When editing starts without a typed character (Chr(0), as StartEditEmptyRow requests) or
        ' with Enter, Sales and Debt editors start from the raw value's text. A typed character
        ' keeps the grid's default start text.
        If (Me.fGrid.Cols(e.ColIndex).Key = "Sales" Or Me.fGrid.Cols(e.ColIndex).Key = "Debt") AndAlso (e.KeyChar = Chr(0) Or e.KeyChar = Chr(13)) Then
            e.Text = Me.fGrid.Cells(e.RowIndex, e.ColIndex).Value.ToString()
        End If

    End Sub ' fGrid_RequestEdit

    Private Sub fGrid_BeforeCommitEdit(ByVal sender As Object, ByVal e As iGBeforeCommitEditEventArgs) Handles fGrid.BeforeCommitEdit

        fOldValue = fGrid.Cells(e.RowIndex, e.ColIndex).Value

    End Sub ' fGrid_BeforeCommitEdit

    Private Sub fGrid_AfterCommitEdit(ByVal sender As Object, ByVal e As iGAfterCommitEditEventArgs) Handles fGrid.AfterCommitEdit

        ' Edits in row 0 belong to the pending new row. They are not totalled, do not clear the
        ' sort and do not set fModified until the row is committed.
        If Not IsEmptyRow(e.RowIndex) Then

            If Me.fGrid.Cols(e.ColIndex).Key = "Sales" Or Me.fGrid.Cols(e.ColIndex).Key = "Debt" Then
                fGrid.BeginUpdate()
                Try
                    AdjustSubTotals()
                Finally
                    fGrid.EndUpdate()
                End Try
            End If

            ' The sort is cleared when the edited column takes part in it, because the new value
            ' may no longer fit the row's sorted position.
            If Me.fGrid.Cols(e.ColIndex).SortIndex >= 0 Then Me.fGrid.SortObject.Clear()

            ' Object.Equals compares boxed values and also copes with Nothing. Re-entering the
            ' same value leaves fModified unchanged.
            If Not Object.Equals(fOldValue, fGrid.Cells(e.RowIndex, e.ColIndex).Value) Then fModified = True

        End If

    End Sub ' fGrid_AfterCommitEdit

#End Region ' Cells editing

#Region "Deleting rows"

    Private Sub fGrid_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles fGrid.KeyDown

        ' On row 0, Escape discards an entry in progress and re-selects the placeholder. Enter
        ' commits the entry and scrolls to the new row, or, when idle, starts editing in the first
        ' visible column.
        If (Me.fGrid.CurCell IsNot Nothing) AndAlso IsEmptyRow(Me.fGrid.CurCell.RowIndex) Then
            If (e.KeyCode = Keys.Escape) Then
                If IsEditingEmptyRow() Then
                    CancelEditEmptyRow()
                    SelectEmptyRow()
                    e.Handled = True
                End If
            ElseIf (e.KeyCode = Keys.Enter) Then
                If IsEditingEmptyRow() Then
                    CommitEditEmptyRow(True)
                    SelectEmptyRow()
                Else
                    Dim colIndex As Int32 = GetFirstVisibleColIndex()
                    If colIndex >= 0 Then StartEditEmptyRow(colIndex)
                End If
                e.Handled = True
            End If
        End If

        If e.KeyCode = Keys.Delete AndAlso Me.fGrid.SelectedRows.Count > 0 Then

            Dim i As Int32
            Dim row As iGRow
            ' Walks the selection backwards while changing it. The placeholder and subtotal rows
            ' are deselected so they are never deleted. A selected group row also selects all
            ' following rows at a deeper level, so its whole group is removed with it.
            For i = Me.fGrid.SelectedRows.Count - 1 To 0 Step -1

                row = Me.fGrid.SelectedRows(i)
                If IsEmptyRow(row.Index) OrElse IsSubTotal(row) Then
                    Me.fGrid.SelectedRows(i).Selected = False
                ElseIf (row.Type = iGRowType.AutoGroupRow) Then
                    Dim subRowIndex As Int32 = row.Index + 1
                    Dim subIndex As Int32
                    Dim subRow As iGRow
                    For subIndex = subRowIndex To Me.fGrid.Rows.Count - 1
                        subRow = Me.fGrid.Rows(subIndex)
                        If subRow.Level <= row.Level Then
                            Exit For
                        End If
                        subRow.Selected = True
                    Next
                End If

            Next

            If Me.fGrid.SelectedRows.Count > 0 Then

                ' While the confirmation box holds focus, the no-focus selection colors are set to
                ' the focused ones so the rows about to be deleted stay clearly marked. Both
                ' settings are restored afterwards whatever the answer.
                If Me.fGrid.RowMode Then
                    Me.fGrid.SelCellsBackColorNoFocus = Me.fGrid.SelCellsBackColor
                    Me.fGrid.SelCellsForeColorNoFocus = Me.fGrid.SelCellsForeColor
                Else
                    Me.fGrid.SelRowsBackColorNoFocus = Me.fGrid.SelRowsBackColor
                    Me.fGrid.SelRowsForeColorNoFocus = Me.fGrid.SelRowsForeColor
                End If

                If MessageBox.Show(Me, "Remove the selected rows?", Me.Text, MessageBoxButtons.OKCancel, MessageBoxIcon.Question) = Windows.Forms.DialogResult.OK Then
                    ' Rows are removed from the last selected to the first. Each removal also sets
                    ' fModified, and the totals are rebuilt once at the end.
                    For i = Me.fGrid.SelectedRows.Count - 1 To 0 Step -1
                        Me.fGrid.Rows.RemoveAt(Me.fGrid.SelectedRows(i).Index)
                        fModified = True
                    Next

                    AdjustSubTotals()
                End If

                If Me.fGrid.RowMode Then
                    Me.fGrid.SelCellsBackColorNoFocus = SystemColors.Control
                    Me.fGrid.SelCellsForeColorNoFocus = SystemColors.WindowText
                Else
                    Me.fGrid.SelRowsBackColorNoFocus = Color.Empty
                    Me.fGrid.SelRowsForeColorNoFocus = Color.Empty
                End If

                Me.fGrid.Focus()

            End If

            ' Delete is always marked handled, even when nothing was left to delete or the user
            ' cancelled.
            e.Handled = True

        End If

    End Sub ' fGrid_KeyDown

#End Region ' Deleting rows Region

#Region "Empty Row"

    Private Sub fGrid_CellMouseDown(ByVal sender As Object, ByVal e As iGCellMouseDownEventArgs) Handles fGrid.CellMouseDown

        ' A click on the idle placeholder starts a new entry in the column under the mouse, and
        ' the grid's default click handling is suppressed.
        If IsEmptyRow(e.RowIndex) And Not IsEditingEmptyRow() Then
            StartEditEmptyRow(Me.fGrid.Cols.FromX(e.MousePos.X).Index)
            e.DoDefault = False
        End If

    End Sub ' fGrid_CellMouseDown

    Private Sub fGrid_CurCellChanged(ByVal sender As Object, ByVal e As EventArgs) Handles fGrid.CurCellChanged

        ' Moving the current cell off row 0 while entering a row commits the entry, without
        ' scrolling to it.
        If IsEditingEmptyRow() And Me.fGrid.CurCell IsNot Nothing AndAlso Not IsEmptyRow(Me.fGrid.CurCell.RowIndex) Then
            CommitEditEmptyRow(False)
        End If

    End Sub ' fGrid_CurCellChanged

    Private Sub AddEmptyRow()

        ' Freezing one row keeps the placeholder at the top while the data scrolls, and the
        ' 4-pixel edge separates it from the data.
        Me.fGrid.FrozenArea.RowCount = 1
        Me.fGrid.FrozenArea.RowsEdge.Color = SystemColors.ControlDarkDark
        Me.fGrid.FrozenArea.RowsEdge.Width = 4

        Me.fGrid.Tag = "DONOTPRINTFIRSTROW"

        Dim row As iGRow = Me.fGrid.Rows.Insert(0)
        row.RowTextCell.Value = "Click here to add a new row"
        row.RowTextCell.BackColor = SystemColors.Control

        ' When row 0 is the only row, a temporary row is appended around the AutoHeight call and
        ' then removed again.
        If Me.fGrid.Rows.Count = 1 Then
            Me.fGrid.Rows.Add()
            row.AutoHeight()
            Me.fGrid.Rows.RemoveAt(Me.fGrid.Rows.Count - 1)
        Else
            row.AutoHeight()
        End If

        ' The type is set last, after sizing. As a manual group row the placeholder is skipped by
        ' saving, filtering, totals and deletion, and it shows its row text instead of cells.
        row.Type = iGRowType.ManualGroupRow

    End Sub ' AddEmptyRow

    Private Sub HideEmptyRow()

        Me.fGrid.Rows(0).Visible = False

    End Sub

    Private Sub ShowEmptyRow()

        Me.fGrid.Rows(0).Visible = True

    End Sub

    ''' <summary>
    ''' The placeholder is recognised purely by position, so nothing may ever be moved above row 0.
    ''' </summary>
    Private Function IsEmptyRow(ByVal rowIndex As Int32) As Boolean

        Return (rowIndex = 0)

    End Function

    Private Sub StartEditEmptyRow(ByVal colIndex As Int32)

        ' Making row 0 a normal row is what marks "editing in progress" for IsEditingEmptyRow.
        ' Every cell is reset to its column default, and the clicked column becomes current.
        Me.fGrid.Rows(0).Type = iGRowType.Normal

        Dim cell As iGCell
        For Each cell In Me.fGrid.Rows(0).Cells
            cell.Value = cell.Col.DefaultCellValue
            If (cell.ColIndex = colIndex) Then
                Me.fGrid.SetCurCell(0, colIndex)
            End If
        Next

        Me.fGrid.RequestEditCurCell(Chr(0))

    End Sub

    Private Sub CancelEditEmptyRow()

        Me.fGrid.Rows(0).Type = iGRowType.ManualGroupRow

    End Sub

    Private Sub CommitEditEmptyRow(ByVal ensureVisibleNewRow As Boolean)

        ' Inserting at Rows.Count - 1 places the new customer just above the last row, which is
        ' the grand-total subtotal when ungrouped, so the total stays at the bottom.
        Dim row As iGRow = Me.fGrid.Rows.Insert(Me.fGrid.Rows.Count - 1)
        Dim cell As iGCell
        For Each cell In Me.fGrid.Rows(0).Cells
            row.Cells(cell.ColIndex).Value = cell.Value
        Next

        If (ensureVisibleNewRow) Then row.EnsureVisible()

        ' The sort is cleared so the new row stays where it was inserted. Row 0 then returns to
        ' placeholder type, and totals are rebuilt to include the new row.
        Me.fGrid.SortObject.Clear()

        Me.fGrid.Rows(0).Type = iGRowType.ManualGroupRow

        AdjustSubTotals()

        fModified = True

    End Sub

    Private Function IsEditingEmptyRow() As Boolean

        ' Guards against an empty grid before reading row 0; editing is in progress exactly while
        ' row 0 is a normal row.
        Return (Me.fGrid.Rows.Count > 0 AndAlso Me.fGrid.Rows(0).Type = iGRowType.Normal)

    End Function

    Private Sub SelectEmptyRow()

        ' Column index -1 makes row 0 current without putting any cell into the current-cell
        ' state.
        Me.fGrid.SetCurCell(0, -1)

    End Sub

    Private Function GetFirstVisibleColIndex() As Int32

        Dim colIndex As Int32
        ' Scans by display order but returns the column's collection index. These differ once the
        ' user has reordered columns.
        For colIndex = 0 To Me.fGrid.Cols.Count - 1
            Dim col As iGCol = Me.fGrid.Cols.FromOrder(colIndex)
            If (col.Visible) Then Return col.Index
        Next

        Return -1

    End Function

    Private Sub fGrid_CustomDrawRowHdrForeground(ByVal sender As Object, ByVal e As iGCustomDrawRowHdrForegroundEventArgs) Handles fGrid.CustomDrawRowHdrForeground

        ' Row 0's header gets the grid's new-row glyph instead of the default header drawing.
        If (IsEmptyRow(e.RowIndex)) Then
            fGrid.DrawRowHdrGlyph(e.Graphics, iGRowHdrGlyph.NewRow, e.GlyphAreaBounds.X, e.GlyphAreaBounds.Y, e.GlyphAreaBounds.Width, e.GlyphAreaBounds.Height)
            e.DoDefault = False
        End If

    End Sub ' fGrid_CustomDrawRowHdrForeground

    Private Sub fGrid_RowHdrMouseDown(ByVal sender As Object, ByVal e As iGRowHdrMouseDownEventArgs) Handles fGrid.RowHdrMouseDown

        ' In cell mode, clicks on row 0's header skip the grid's default handling. In row mode the
        ' default is kept.
        If Not fGrid.RowMode AndAlso IsEmptyRow(e.RowIndex) Then e.DoDefault = False

    End Sub ' fGrid_RowHdrMouseDown

    Private Sub fGrid_RowHdrMouseUp(ByVal sender As Object, ByVal e As iGRowHdrMouseUpEventArgs) Handles fGrid.RowHdrMouseUp

        If Not fGrid.RowMode AndAlso IsEmptyRow(e.RowIndex) Then e.DoDefault = False

    End Sub ' fGrid_RowHdrMouseUp

    Private Sub fGrid_CellMouseEnter(ByVal sender As Object, ByVal e As iGCellMouseEnterLeaveEventArgs) Handles fGrid.CellMouseEnter

        ' Only row 0 is tracked. Its cell bounds are repainted so the underline appears or
        ' disappears.
        If IsEmptyRow(e.RowIndex) Then
            Me.fGrid.Invalidate(e.Bounds)
            fIsEmptyRowHot = True
        End If

    End Sub ' fGrid_CellMouseEnter

    Private Sub fGrid_CellMouseLeave(ByVal sender As Object, ByVal e As iGCellMouseEnterLeaveEventArgs) Handles fGrid.CellMouseLeave

        If IsEmptyRow(e.RowIndex) Then
            Me.fGrid.Invalidate(e.Bounds)
            fIsEmptyRowHot = False
        End If

    End Sub ' fGrid_CellMouseLeave

    Private Sub TrackEmptyRowHotState(ByVal e As iGCellDynamicFormattingEventArgs)

        ' Row 0 is underlined only while hot and idle. Once editing starts, its cells show plain
        ' values.
        If IsEmptyRow(e.RowIndex) Then
            If Not fIsEmptyRowHot Then Exit Sub
            If IsEditingEmptyRow() Then Exit Sub
            If fUnderlinedFont Is Nothing Then
                fUnderlinedFont = New Font(Me.fGrid.Font, FontStyle.Underline)
            End If
            e.Font = fUnderlinedFont
        End If

    End Sub ' TrackEmptyRowHotState

#End Region ' Empty Row Region

#Region "Load and save layout"

    Private Sub SaveLayout()

        Try

            ' Overwrites any existing file, because append is False.
            Dim output As New IO.StreamWriter(FormMyCustomers.cLayoutFilePath, False)

            Try
                output.Write(Me.fGrid.LayoutObject.Text)
            Finally
                output.Close()
            End Try

        Catch
            ' We are ignoring any errors here and just do not save
            ' the layout if errors occured.
        End Try

    End Sub ' SaveLayout

    Private Function LoadLayout() As Boolean

        ' Returns True only when a layout file existed and its text was applied to the grid. Load
        ' uses that result to choose between syncing the menu and auto-sizing the columns.
        If IO.File.Exists(FormMyCustomers.cLayoutFilePath) Then
            Dim input As New IO.StreamReader(FormMyCustomers.cLayoutFilePath)
            Try
                Me.fGrid.LayoutObject.Text = input.ReadToEnd()
            Finally
                input.Close()
            End Try
            Return True
        Else
            Return False
        End If

    End Function

#End Region ' Load and save layout Region

End Class ' FormMyCustomers
