' Drives a demo grid (fGridMain) and logs its events into a second grid (fGridEvents), showing
' only the events whose names are checked in fCheckedListBoxWatchedEvents. Load lays out and fills
' the demo grid, then uses reflection to list only those iGrid events that have a method named
' "fGridMain_" plus the event name in this form. Each such handler passes its event name and
' arguments to AddEvent, which logs a row only if that exact name is checked, building the
' arguments text through ArgsToString and AddArg. Three strings must therefore agree for an event
' to be logged: the handler's method name suffix, the event name from reflection, and the literal
' each handler passes to AddEvent.
Imports EvteRio.Windows.iGridLib
Imports EvteRio.Windows.iGridLib.Paint
Imports System.Reflection

Public Partial Class FormWatchingEvents

    ''' <summary>
    ''' Layout runs first inside a BeginUpdate/EndUpdate pair, then the watch list is filled, sorted
    ''' and given its default checks. The default checks must come after sorting, because
    ''' FindStringExact returns positions in the list's final order.
    ''' </summary>
    Private Sub FormWatchingEvents_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        ' Suspends grid redrawing while many layout and value changes are made. The matching
        ' EndUpdate sits in Finally, so it still runs if any step below throws and the grid is not
        ' left stuck in update mode.
        fGridMain.BeginUpdate()

        Try
            ' Adds a second header row at index 1, which the two span settings below depend on. In
            ' that row, column 0 spans columns 0 and 1, and column 2 spans everything to the
            ' right. For example, with 6 columns, Cols.Count - 2 gives 4, covering columns 2
            ' through 5.
            fGridMain.Header.Rows.Add()
            fGridMain.Header.Cells(1, 0).SpanCols = 2
            fGridMain.Header.Cells(1, 2).SpanCols = fGridMain.Cols.Count - 2
            ' Header heights are recalculated only after the spans are set, so the new header row
            ' is sized for its merged cells.
            fGridMain.Header.AutoHeight()
            ' Row 0's auto-sized height is then copied into DefaultRow so that rows created later
            ' match it. This requires the grid to already hold at least one row, or Rows(0) fails.
            fGridMain.Rows.AutoHeight()
            fGridMain.DefaultRow.Height = fGridMain.Rows(0).Height
            fGridMain.DefaultRow.NormalCellHeight = fGridMain.Rows(0).NormalCellHeight
            ' Group rows use the height the grid itself computes, rather than the copied row
            ' height.
            fGridMain.DefaultAutoGroupRow.Height = fGridMain.GetPreferredRowHeight(True, False)
            ' Sets the row height for the log grid, which applies to the rows AddEvent appends
            ' later.
            fGridEvents.DefaultRow.Height = fGridEvents.GetPreferredRowHeight(True, False)
            ' Column 0 is fitted to its contents and then locked against user resizing.
            fGridMain.Cols(0).AutoWidth()
            fGridMain.Cols(0).AllowSizing = False

            ' Columns 2 to 5 are hard-coded, so the grid needs at least 6 columns. Each cell gets
            ' a label built from its own indexes. For example, the cell at row 3, column 4 shows
            ' "R3C4".
            For colindex As Integer = 2 To 5
                Dim cell As iGCell
                For Each cell In fGridMain.Cols(colindex).Cells
                    cell.Value = "R" & cell.RowIndex.ToString & "C" & cell.ColIndex.ToString
                Next cell
            Next

        Finally
            fGridMain.EndUpdate()
        End Try

        ' Lists every public event declared on or inherited by the iGrid type. These are the
        ' candidates for the watch list.
        Dim eventsInfo As EventInfo() = GetType(iGrid).GetEvents()
        Dim eventInfo As EventInfo

        ' NonPublic is included in the lookup because all handlers below are Private. Without it,
        ' no method would match and the list would stay empty. A handler named any other way still
        ' fires, but it never appears in the list, so AddEvent never logs it.
        For Each eventInfo In eventsInfo
            ' Iterate through the collection of EvenInfo objects to filter 
            ' those events for which there is a handler.
            If GetType(FormWatchingEvents).GetMethod( _
                "fGridMain_" + eventInfo.Name, _
                BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic _
            ) IsNot Nothing Then
                ' The plain event name is stored as the item. This is the string AddEvent looks
                ' for among the checked items.
                fCheckedListBoxWatchedEvents.Items.Add(eventInfo.Name)
            End If
        Next

        ' Sorting is turned on after all items are added, which reorders them alphabetically. Each
        ' name used below must be present in the list, meaning it needs a matching handler.
        ' Otherwise FindStringExact yields -1 and SetItemChecked rejects that index.
        fCheckedListBoxWatchedEvents.Sorted = True

        ' Default checked items in fCheckedListBoxWatchedEvents
        fCheckedListBoxWatchedEvents.SetItemChecked(fCheckedListBoxWatchedEvents.FindStringExact("AfterContentsSorted"), True)
        fCheckedListBoxWatchedEvents.SetItemChecked(fCheckedListBoxWatchedEvents.FindStringExact("CellMouseEnter"), True)
        fCheckedListBoxWatchedEvents.SetItemChecked(fCheckedListBoxWatchedEvents.FindStringExact("ColHdrDragging"), True)
    End Sub

    ''' <summary>
    ''' Empties the event log. Because AddEvent derives each id from the row count, numbering starts
    ''' again at 0 after this.
    ''' </summary>
    Private Sub fButtonClearTrapEvents_Click(ByVal sender As Object, ByVal e As EventArgs) Handles fButtonClearTrapEvents.Click

        fGridEvents.Rows.Clear()

    End Sub

    ''' <summary>
    ''' Checks every watched event by index. This includes high-frequency ones such as the
    ''' mouse-move handlers, which add a log row for each move reported.
    ''' </summary>
    Private Sub fButtonCheckAll_Click(ByVal sender As Object, ByVal e As EventArgs) Handles fButtonCheckAll.Click

        Dim iItem As Integer
        For iItem = 0 To fCheckedListBoxWatchedEvents.Items.Count - 1
            fCheckedListBoxWatchedEvents.SetItemChecked(iItem, True)
        Next

    End Sub

    ''' <summary>
    ''' Unchecks every item, so AddEvent logs nothing until something is checked again. The handlers
    ''' stay attached and still run.
    ''' </summary>
    Private Sub fButtonClearAll_Click(ByVal sender As Object, ByVal e As EventArgs) Handles fButtonClearAll.Click
        Dim iItem As Integer
        For iItem = 0 To fCheckedListBoxWatchedEvents.Items.Count - 1
            fCheckedListBoxWatchedEvents.SetItemChecked(iItem, False)
        Next

    End Sub

#Region "Helpers"
    ''' <summary>
    ''' Central logger called by every handler. CheckedItems.Contains compares by string equality,
    ''' so the name must match the list item exactly, including case. Unchecked events return
    ''' without touching the log grid.
    ''' </summary>
    Private Sub AddEvent(ByVal name As String, ByVal e As EventArgs)
        If fCheckedListBoxWatchedEvents.CheckedItems.Contains(name) Then

            ' Appends an empty row and scrolls the log so the newest entry stays in view. The row
            ' count read next identifies this new row, since it was just added at the end.
            fGridEvents.Rows.Add().EnsureVisible()

            ' Get index of new row
            Dim r As Integer = fGridEvents.Rows.Count - 1

            ' The id is the row's own index, so ids run 0, 1, 2 and so on and stay in step with
            ' row positions until the log is cleared. The "id", "name" and "args" column keys must
            ' exist in fGridEvents.
            fGridEvents.Cells(r, "id").Value = r
            fGridEvents.Cells(r, "name").Value = name
            ' The arguments text is built by reflection, so any EventArgs subclass can be shown
            ' without code specific to its type.
            fGridEvents.Cells(r, "args").Value = ArgsToString(e)
        End If

    End Sub

    ''' <summary>
    ''' Produces "Name = value" pairs joined by ", ", with public instance fields first and public
    ''' instance properties after. For example, args with no public fields and properties Row = 2
    ''' and Col = 3 give "Row = 2, Col = 3". A plain EventArgs has neither, so it yields an empty
    ''' string. Reflection does not guarantee member order, so pairs may not follow declaration
    ''' order. args must not be Nothing, because GetType is called on it.
    ''' </summary>
    Private Function ArgsToString(ByVal args As EventArgs) As String
        Dim type As Type = args.GetType()
        Dim builder As New System.Text.StringBuilder()

        ' Only instance members are read, so static members such as EventArgs.Empty are left out
        ' of the text.
        Dim fields As FieldInfo() = type.GetFields(BindingFlags.Instance Or BindingFlags.[Public])
        Dim i As Integer

        For i = 0 To fields.Length - 1
            ' Only the very first field skips the leading separator.
            AddArg(builder, i = 0, fields(i).Name, fields(i).GetValue(args))
        Next

        Dim properties As PropertyInfo() = type.GetProperties(BindingFlags.Instance Or BindingFlags.[Public])
        Dim j As Integer
        For j = 0 To properties.Length - 1
            ' A property counts as first only when there were no fields. For example, with 1 field
            ' and 2 properties, both properties are preceded by ", ". Nothing is passed as the
            ' index because only non-indexed property values are read.
            AddArg(builder, fields.Length = 0 AndAlso j = 0, properties(j).Name, properties(j).GetValue(args, Nothing))
        Next

        Return builder.ToString()
    End Function

    ''' <summary>
    ''' Appends one "name = value" pair, prefixed by ", " unless isFirst is set. The caller decides
    ''' isFirst, so separators depend on ArgsToString passing True exactly once.
    ''' </summary>
    Private Sub AddArg(ByVal builder As System.Text.StringBuilder, ByVal isFirst As Boolean, ByVal name As String, ByVal value As Object)
        If Not isFirst Then
            builder.Append(", ")
        End If

        builder.Append(name)
        builder.Append(" = ")

        ' A Nothing value is written as the word "Nothing" rather than left blank, so a missing
        ' value can be told apart from an empty string.
        If value IsNot Nothing Then
            builder.Append(value.ToString())
        Else
            builder.Append("Nothing")
        End If
    End Sub

#End Region

#Region "iGrid Event Handlers"

    ''' <summary>
    ''' Each handler below follows the same pattern: its method name must be "fGridMain_" plus the
    ''' event name for Load to list it, and the literal it passes must equal that same name for
    ''' AddEvent to log it. Renaming either part silently stops logging for that event.
    ''' </summary>
    Private Sub fGridMain_HScrollBarCustomButtonMouseEnter(ByVal sender As Object, ByVal e As iGScrollBarCustomButtonMouseEnterLeaveEventArgs) Handles fGridMain.HScrollBarCustomButtonMouseEnter
        AddEvent("HScrollBarCustomButtonMouseEnter", e)
    End Sub

    Private Sub fGridMain_HScrollBarCustomButtonMouseLeave(ByVal sender As Object, ByVal e As iGScrollBarCustomButtonMouseEnterLeaveEventArgs) Handles fGridMain.HScrollBarCustomButtonMouseLeave
        AddEvent("HScrollBarCustomButtonMouseLeave", e)
    End Sub

    Private Sub fGridMain_HScrollBarCustomButtonMouseMove(ByVal sender As Object, ByVal e As iGScrollBarCustomButtonMouseMoveEventArgs) Handles fGridMain.HScrollBarCustomButtonMouseMove
        AddEvent("HScrollBarCustomButtonMouseMove", e)
    End Sub

    Private Sub fGridMain_VScrollBarCustomButtonMouseEnter(ByVal sender As Object, ByVal e As iGScrollBarCustomButtonMouseEnterLeaveEventArgs) Handles fGridMain.VScrollBarCustomButtonMouseEnter
        AddEvent("VScrollBarCustomButtonMouseEnter", e)
    End Sub

    Private Sub fGridMain_VScrollBarCustomButtonMouseLeave(ByVal sender As Object, ByVal e As iGScrollBarCustomButtonMouseEnterLeaveEventArgs) Handles fGridMain.VScrollBarCustomButtonMouseLeave
        AddEvent("VScrollBarCustomButtonMouseLeave", e)
    End Sub

    Private Sub fGridMain_VScrollBarCustomButtonMouseMove(ByVal sender As Object, ByVal e As iGScrollBarCustomButtonMouseMoveEventArgs) Handles fGridMain.VScrollBarCustomButtonMouseMove
        AddEvent("VScrollBarCustomButtonMouseMove", e)
    End Sub

    ''' <summary>
    ''' Handlers whose arguments are plain EventArgs log a row with an empty args column, since
    ''' ArgsToString finds no public instance fields or properties.
    ''' </summary>
    Private Sub fGridMain_CurCellChanged(ByVal sender As Object, ByVal e As EventArgs) Handles fGridMain.CurCellChanged
        AddEvent("CurCellChanged", e)
    End Sub


    Private Sub fGridMain_SelectionChanged(ByVal sender As Object, ByVal e As EventArgs) Handles fGridMain.SelectionChanged
        AddEvent("SelectionChanged", e)
    End Sub

    Private Sub fGridMain_ColDividerDoubleClick(ByVal sender As Object, ByVal e As iGColDividerDoubleClickEventArgs) Handles fGridMain.ColDividerDoubleClick
        AddEvent("ColDividerDoubleClick", e)
    End Sub

    ''' <summary>
    ''' The three column-width handlers share iGColWidthEventArgs, so their rows can be compared
    ''' side by side in the log.
    ''' </summary>
    Private Sub fGridMain_ColWidthChanging(ByVal sender As Object, ByVal e As iGColWidthEventArgs) Handles fGridMain.ColWidthChanging
        AddEvent("ColWidthChanging", e)
    End Sub

    Private Sub fGridMain_ColWidthStartChange(ByVal sender As Object, ByVal e As iGColWidthEventArgs) Handles fGridMain.ColWidthStartChange
        AddEvent("ColWidthStartChange", e)
    End Sub

    Private Sub fGridMain_ColWidthEndChange(ByVal sender As Object, ByVal e As iGColWidthEventArgs) Handles fGridMain.ColWidthEndChange
        AddEvent("ColWidthEndChange", e)
    End Sub

    Private Sub fGridMain_ColHdrStartDrag(ByVal sender As Object, ByVal e As iGColHdrStartDragEventArgs) Handles fGridMain.ColHdrStartDrag
        AddEvent("ColHdrStartDrag", e)
    End Sub

    Private Sub fGridMain_ColHdrClick(ByVal sender As Object, ByVal e As iGColHdrClickEventArgs) Handles fGridMain.ColHdrClick
        AddEvent("ColHdrClick", e)
    End Sub

    Private Sub fGridMain_ColHdrEndDrag(ByVal sender As Object, ByVal e As iGColHdrEndDragEventArgs) Handles fGridMain.ColHdrEndDrag
        AddEvent("ColHdrEndDrag", e)
    End Sub

    Private Sub fGridMain_ColHdrDoubleClick(ByVal sender As Object, ByVal e As iGColHdrDoubleClickEventArgs) Handles fGridMain.ColHdrDoubleClick
        AddEvent("ColHdrDoubleClick", e)
    End Sub

    Private Sub fGridMain_ColHdrMouseDown(ByVal sender As Object, ByVal e As iGColHdrMouseDownEventArgs) Handles fGridMain.ColHdrMouseDown
        AddEvent("ColHdrMouseDown", e)
    End Sub

    Private Sub fGridMain_ColHdrMouseEnter(ByVal sender As Object, ByVal e As iGColHdrMouseEnterLeaveEventArgs) Handles fGridMain.ColHdrMouseEnter
        AddEvent("ColHdrMouseEnter", e)
    End Sub

    Private Sub fGridMain_ColHdrMouseUp(ByVal sender As Object, ByVal e As iGColHdrMouseUpEventArgs) Handles fGridMain.ColHdrMouseUp
        AddEvent("ColHdrMouseUp", e)
    End Sub

    Private Sub fGridMain_ColHdrMouseLeave(ByVal sender As Object, ByVal e As iGColHdrMouseEnterLeaveEventArgs) Handles fGridMain.ColHdrMouseLeave
        AddEvent("ColHdrMouseLeave", e)
    End Sub

    Private Sub fGridMain_ColHdrDragging(ByVal sender As Object, ByVal e As iGColHdrEndDragEventArgs) Handles fGridMain.ColHdrDragging
        AddEvent("ColHdrDragging", e)
    End Sub

    Private Sub fGridMain_HScrollBarCustomButtonClick(ByVal sender As Object, ByVal e As iGScrollBarCustomButtonClickEventArgs) Handles fGridMain.HScrollBarCustomButtonClick
        AddEvent("HScrollBarCustomButtonClick", e)
    End Sub

    ''' <summary>
    ''' The draw handlers only record the call and paint nothing themselves. Any drawing comes from
    ''' the grid.
    ''' </summary>
    Private Sub fGridMain_HScrollBarCustomButtonDrawBackground(ByVal sender As Object, ByVal e As iGScrollBarCustomButtonDrawEventArgs) Handles fGridMain.HScrollBarCustomButtonDrawBackground
        AddEvent("HScrollBarCustomButtonDrawBackground", e)
    End Sub

    Private Sub fGridMain_HScrollBarCustomButtonDrawForeground(ByVal sender As Object, ByVal e As iGScrollBarCustomButtonDrawEventArgs) Handles fGridMain.HScrollBarCustomButtonDrawForeground
        AddEvent("HScrollBarCustomButtonDrawForeground", e)
    End Sub

    Private Sub fGridMain_HScrollBarCustomButtonMouseDown(ByVal sender As Object, ByVal e As iGScrollBarCustomButtonMouseDownUpEventArgs) Handles fGridMain.HScrollBarCustomButtonMouseDown
        AddEvent("HScrollBarCustomButtonMouseDown", e)
    End Sub

    Private Sub fGridMain_HScrollBarCustomButtonMouseUp(ByVal sender As Object, ByVal e As iGScrollBarCustomButtonMouseDownUpEventArgs) Handles fGridMain.HScrollBarCustomButtonMouseUp
        AddEvent("HScrollBarCustomButtonMouseUp", e)
    End Sub

    Private Sub fGridMain_VScrollBarCustomButtonClick(ByVal sender As Object, ByVal e As iGScrollBarCustomButtonClickEventArgs) Handles fGridMain.VScrollBarCustomButtonClick
        AddEvent("VScrollBarCustomButtonClick", e)
    End Sub

    Private Sub fGridMain_VScrollBarCustomButtonDrawBackground(ByVal sender As Object, ByVal e As iGScrollBarCustomButtonDrawEventArgs) Handles fGridMain.VScrollBarCustomButtonDrawBackground
        AddEvent("VScrollBarCustomButtonDrawBackground", e)
    End Sub

    Private Sub fGridMain_VScrollBarCustomButtonDrawForeground(ByVal sender As Object, ByVal e As iGScrollBarCustomButtonDrawEventArgs) Handles fGridMain.VScrollBarCustomButtonDrawForeground
        AddEvent("VScrollBarCustomButtonDrawForeground", e)
    End Sub

    Private Sub fGridMain_VScrollBarCustomButtonMouseUp(ByVal sender As Object, ByVal e As iGScrollBarCustomButtonMouseDownUpEventArgs) Handles fGridMain.VScrollBarCustomButtonMouseUp
        AddEvent("VScrollBarCustomButtonMouseUp", e)
    End Sub

    Private Sub fGridMain_VScrollBarCustomButtonMouseDown(ByVal sender As Object, ByVal e As iGScrollBarCustomButtonMouseDownUpEventArgs) Handles fGridMain.VScrollBarCustomButtonMouseDown
        AddEvent("VScrollBarCustomButtonMouseDown", e)
    End Sub

    ''' <summary>
    ''' The cell mouse handlers each log a row when checked. CellMouseEnter is checked by default in
    ''' Load.
    ''' </summary>
    Private Sub fGridMain_CellClick(ByVal sender As Object, ByVal e As iGCellClickEventArgs) Handles fGridMain.CellClick
        AddEvent("CellClick", e)
    End Sub

    Private Sub fGridMain_CellDoubleClick(ByVal sender As Object, ByVal e As iGCellDoubleClickEventArgs) Handles fGridMain.CellDoubleClick
        AddEvent("CellDoubleClick", e)
    End Sub

    Private Sub fGridMain_CellMouseDown(ByVal sender As Object, ByVal e As iGCellMouseDownEventArgs) Handles fGridMain.CellMouseDown
        AddEvent("CellMouseDown", e)
    End Sub

    Private Sub fGridMain_CellMouseEnter(ByVal sender As Object, ByVal e As iGCellMouseEnterLeaveEventArgs) Handles fGridMain.CellMouseEnter
        AddEvent("CellMouseEnter", e)
    End Sub

    Private Sub fGridMain_CellMouseLeave(ByVal sender As Object, ByVal e As iGCellMouseEnterLeaveEventArgs) Handles fGridMain.CellMouseLeave
        AddEvent("CellMouseLeave", e)
    End Sub

    Private Sub fGridMain_CellMouseMove(ByVal sender As Object, ByVal e As iGCellMouseMoveEventArgs) Handles fGridMain.CellMouseMove
        AddEvent("CellMouseMove", e)
    End Sub

    Private Sub fGridMain_CellMouseUp(ByVal sender As Object, ByVal e As iGCellMouseUpEventArgs) Handles fGridMain.CellMouseUp
        AddEvent("CellMouseUp", e)
    End Sub

    Private Sub fGridMain_ColHdrMouseMove(ByVal sender As Object, ByVal e As iGColHdrMouseMoveEventArgs) Handles fGridMain.ColHdrMouseMove
        AddEvent("ColHdrMouseMove", e)
    End Sub

    ''' <summary>
    ''' The handler only reads e, through reflection in ArgsToString, and assigns nothing to it.
    ''' </summary>
    Private Sub fGridMain_SelectionChanging(ByVal sender As Object, ByVal e As iGSelectionChangingEventArgs) Handles fGridMain.SelectionChanging
        AddEvent("SelectionChanging", e)
    End Sub

    Private Sub fGridMain_SelectionStartChange(ByVal sender As Object, ByVal e As iGSelectionStartEndChangeEventArgs) Handles fGridMain.SelectionStartChange
        AddEvent("SelectionStartChange", e)
    End Sub

    Private Sub fGridMain_SelectionEndChange(ByVal sender As Object, ByVal e As iGSelectionStartEndChangeEventArgs) Handles fGridMain.SelectionEndChange
        AddEvent("SelectionEndChange", e)
    End Sub

    Private Sub fGridMain_AfterContentsGrouped(ByVal sender As Object, ByVal e As EventArgs) Handles fGridMain.AfterContentsGrouped
        AddEvent("AfterContentsGrouped", e)
    End Sub


    ''' <summary>
    ''' AfterContentsSorted is one of the three events Load checks by default, so it is logged from
    ''' startup.
    ''' </summary>
    Private Sub fGridMain_AfterContentsSorted(ByVal sender As Object, ByVal e As EventArgs) Handles fGridMain.AfterContentsSorted
        AddEvent("AfterContentsSorted", e)
    End Sub

    Private Sub fGridMain_QuitCustomEdit(ByVal sender As Object, ByVal e As EventArgs) Handles fGridMain.QuitCustomEdit
        AddEvent("QuitCustomEdit", e)
    End Sub

    ''' <summary>
    ''' RequestEdit and the commit and cancel handlers below log the edit sequence. None of them
    ''' assigns anything to e.
    ''' </summary>
    Private Sub fGridMain_RequestEdit(ByVal sender As Object, ByVal e As iGRequestEditEventArgs) Handles fGridMain.RequestEdit
        AddEvent("RequestEdit", e)
    End Sub

    Private Sub fGridMain_BeforeRowStateChanged(ByVal sender As Object, ByVal e As iGBeforeRowStateChangedEventArgs) Handles fGridMain.BeforeRowStateChanged
        AddEvent("BeforeRowStateChanged", e)
    End Sub

    Private Sub fGridMain_BeforeContentsGrouped(ByVal sender As Object, ByVal e As EventArgs) Handles fGridMain.BeforeContentsGrouped
        AddEvent("BeforeContentsGrouped", e)
    End Sub

    Private Sub fGridMain_BeforeContentsSorted(ByVal sender As Object, ByVal e As EventArgs) Handles fGridMain.BeforeContentsSorted
        AddEvent("BeforeContentsSorted", e)
    End Sub

    Private Sub fGridMain_AfterCommitEdit(ByVal sender As Object, ByVal e As iGAfterCommitEditEventArgs) Handles fGridMain.AfterCommitEdit
        AddEvent("AfterCommitEdit", e)
    End Sub

    Private Sub fGridMain_BeforeCommitEdit(ByVal sender As Object, ByVal e As iGBeforeCommitEditEventArgs) Handles fGridMain.BeforeCommitEdit
        AddEvent("BeforeCommitEdit", e)
    End Sub

    Private Sub fGridMain_CancelEdit(ByVal sender As Object, ByVal e As iGCancelEditEventArgs) Handles fGridMain.CancelEdit
        AddEvent("CancelEdit", e)
    End Sub

    Private Sub fGridMain_AfterRowStateChanged(ByVal sender As Object, ByVal e As iGAfterRowStateChangedEventArgs) Handles fGridMain.AfterRowStateChanged
        AddEvent("AfterRowStateChanged", e)
    End Sub

    ''' <summary>
    ''' The text box handlers log keystrokes and text changes one row each, so the log grows quickly
    ''' while typing if they are checked.
    ''' </summary>
    Private Sub fGridMain_TextBoxFilterChar(ByVal sender As Object, ByVal e As iGTextBoxFilterCharEventArgs) Handles fGridMain.TextBoxFilterChar
        AddEvent("TextBoxFilterChar", e)
    End Sub

    Private Sub fGridMain_TextBoxKeyDown(ByVal sender As Object, ByVal e As iGTextBoxKeyDownEventArgs) Handles fGridMain.TextBoxKeyDown
        AddEvent("TextBoxKeyDown", e)
    End Sub

    Private Sub fGridMain_TextBoxKeyPress(ByVal sender As Object, ByVal e As iGTextBoxKeyPressEventArgs) Handles fGridMain.TextBoxKeyPress
        AddEvent("TextBoxKeyPress", e)
    End Sub

    Private Sub fGridMain_TextBoxKeyUp(ByVal sender As Object, ByVal e As iGTextBoxKeyUpEventArgs) Handles fGridMain.TextBoxKeyUp
        AddEvent("TextBoxKeyUp", e)
    End Sub

    Private Sub fGridMain_TextBoxTextChanged(ByVal sender As Object, ByVal e As iGTextBoxTextChangedEventArgs) Handles fGridMain.TextBoxTextChanged
        AddEvent("TextBoxTextChanged", e)
    End Sub

    Private Sub fGridMain_HScrollBarHeightChanged(ByVal sender As Object, ByVal e As EventArgs) Handles fGridMain.HScrollBarHeightChanged
        AddEvent("HScrollBarHeightChanged", e)
    End Sub

    ''' <summary>
    ''' The scroll handlers with iGScrollEventArgs show that type's public values in the args
    ''' column, while the value, visibility and size change handlers receive plain EventArgs and
    ''' show an empty args column.
    ''' </summary>
    Private Sub fGridMain_HScrollBarScroll(ByVal sender As Object, ByVal e As iGScrollEventArgs) Handles fGridMain.HScrollBarScroll
        AddEvent("HScrollBarScroll", e)
    End Sub

    Private Sub fGridMain_HScrollBarValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles fGridMain.HScrollBarValueChanged
        AddEvent("HScrollBarValueChanged", e)
    End Sub

    Private Sub fGridMain_HScrollBarVisibleChanged(ByVal sender As Object, ByVal e As EventArgs) Handles fGridMain.HScrollBarVisibleChanged
        AddEvent("HScrollBarVisibleChanged", e)
    End Sub

    Private Sub fGridMain_VScrollBarScroll(ByVal sender As Object, ByVal e As iGScrollEventArgs) Handles fGridMain.VScrollBarScroll
        AddEvent("VScrollBarScroll", e)
    End Sub

    Private Sub fGridMain_VScrollBarValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles fGridMain.VScrollBarValueChanged
        AddEvent("VScrollBarValueChanged", e)
    End Sub

    Private Sub fGridMain_VScrollBarVisibleChanged(ByVal sender As Object, ByVal e As EventArgs) Handles fGridMain.VScrollBarVisibleChanged
        AddEvent("VScrollBarVisibleChanged", e)
    End Sub

    Private Sub fGridMain_VScrollBarWidthChanged(ByVal sender As Object, ByVal e As EventArgs) Handles fGridMain.VScrollBarWidthChanged
        AddEvent("VScrollBarWidthChanged", e)
    End Sub

    Private Sub fGridMain_CurRowChanged(ByVal sender As Object, ByVal e As EventArgs) Handles fGridMain.CurRowChanged
        AddEvent("CurRowChanged", e)
    End Sub

    ''' <summary>
    ''' The drop-down, auto-complete and ellipsis handlers follow the same logging pattern and
    ''' assign nothing to e.
    ''' </summary>
    Private Sub fGridMain_EllipsisButtonClick(ByVal sender As Object, ByVal e As iGEllipsisButtonClickEventArgs) Handles fGridMain.EllipsisButtonClick
        AddEvent("EllipsisButtonClick", e)
    End Sub

    Private Sub fGridMain_StartDragCell(ByVal sender As Object, ByVal e As iGStartDragCellEventArgs) Handles fGridMain.StartDragCell
        AddEvent("StartDragCell", e)
    End Sub

    Private Sub fGridMain_RequestAutoCompleteControl(ByVal sender As Object, ByVal e As iGRequestAutoCompleteControlEventArgs) Handles fGridMain.RequestAutoCompleteControl
        AddEvent("RequestAutoCompleteControl", e)
    End Sub

    Private Sub fGridMain_RequestDropDownControl(ByVal sender As Object, ByVal e As iGRequestDropDownControlEventArgs) Handles fGridMain.RequestDropDownControl
        AddEvent("RequestDropDownControl", e)
    End Sub

    ''' <summary>
    ''' The row header mouse handlers follow the same pattern as the column header and cell ones,
    ''' with one log row per call when checked.
    ''' </summary>
    Private Sub fGridMain_RowHdrClick(ByVal sender As Object, ByVal e As iGRowHdrClickEventArgs) Handles fGridMain.RowHdrClick
        AddEvent("RowHdrClick", e)
    End Sub

    Private Sub fGridMain_RowHdrDoubleClick(ByVal sender As Object, ByVal e As iGRowHdrDoubleClickEventArgs) Handles fGridMain.RowHdrDoubleClick
        AddEvent("RowHdrDoubleClick", e)
    End Sub

    Private Sub fGridMain_RowHdrMouseDown(ByVal sender As Object, ByVal e As iGRowHdrMouseDownEventArgs) Handles fGridMain.RowHdrMouseDown
        AddEvent("RowHdrMouseDown", e)
    End Sub

    Private Sub fGridMain_RowHdrMouseEnter(ByVal sender As Object, ByVal e As iGRowHdrMouseEnterLeaveEventArgs) Handles fGridMain.RowHdrMouseEnter
        AddEvent("RowHdrMouseEnter", e)
    End Sub

    Private Sub fGridMain_RowHdrMouseLeave(ByVal sender As Object, ByVal e As iGRowHdrMouseEnterLeaveEventArgs) Handles fGridMain.RowHdrMouseLeave
        AddEvent("RowHdrMouseLeave", e)
    End Sub

    Private Sub fGridMain_RowHdrMouseMove(ByVal sender As Object, ByVal e As iGRowHdrMouseMoveEventArgs) Handles fGridMain.RowHdrMouseMove
        AddEvent("RowHdrMouseMove", e)
    End Sub

    Private Sub fGridMain_RowHdrMouseUp(ByVal sender As Object, ByVal e As iGRowHdrMouseUpEventArgs) Handles fGridMain.RowHdrMouseUp
        AddEvent("RowHdrMouseUp", e)
    End Sub

    Private Sub fGridMain_RequestRowResize(ByVal sender As Object, ByVal e As iGRequestRowResizeEventArgs) Handles fGridMain.RequestRowResize
        AddEvent("RequestRowResize", e)
    End Sub

    Private Sub fGridMain_RowDividerDoubleClick(ByVal sender As Object, ByVal e As iGRowDividerDoubleClickEventArgs) Handles fGridMain.RowDividerDoubleClick
        AddEvent("RowDividerDoubleClick", e)
    End Sub

    ''' <summary>
    ''' The row height handlers share iGRowHeightEventArgs, so all three log the same set of public
    ''' values.
    ''' </summary>
    Private Sub fGridMain_RowHeightChanging(ByVal sender As Object, ByVal e As iGRowHeightEventArgs) Handles fGridMain.RowHeightChanging
        AddEvent("RowHeightChanging", e)
    End Sub

    Private Sub fGridMain_RowHeightEndChange(ByVal sender As Object, ByVal e As iGRowHeightEventArgs) Handles fGridMain.RowHeightEndChange
        AddEvent("RowHeightEndChange", e)
    End Sub

    Private Sub fGridMain_RowHeightStartChange(ByVal sender As Object, ByVal e As iGRowHeightEventArgs) Handles fGridMain.RowHeightStartChange
        AddEvent("RowHeightStartChange", e)
    End Sub

    Private Sub fGridMain_RequestSearchAsTypeMatchRule(ByVal sender As Object, ByVal e As iGRequestSearchAsTypeMatchRuleEventArgs) Handles fGridMain.RequestSearchAsTypeMatchRule
        AddEvent("RequestSearchAsTypeMatchRule", e)
    End Sub

    ''' <summary>
    ''' The last handler follows the same pattern. A new handler added here with the "fGridMain_"
    ''' prefix automatically appears in the sorted watch list on the next Load.
    ''' </summary>
    Private Sub fGridMain_SearchAsTypeRowSetChanged(ByVal sender As Object, ByVal e As EventArgs) Handles fGridMain.SearchAsTypeRowSetChanged
        AddEvent("SearchAsTypeRowSetChanged", e)
    End Sub

#End Region

End Class
