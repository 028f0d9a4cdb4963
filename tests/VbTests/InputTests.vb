' The user's mouse and keyboard on the samples' grids, given through the grid's own input handlers.
Public Class InputTests

    Private Shared Sub Hover(ByVal grid As iGrid, ByVal p As Point)
        Raise(grid, "OnMouseMove", New MouseEventArgs(MouseButtons.None, 0, p.X, p.Y, 0))
    End Sub

    ' Presses the left button at p, drags it by (dx, dy) and lets it go.
    Private Shared Sub Drag(ByVal grid As iGrid, ByVal p As Point, ByVal dx As Integer, ByVal dy As Integer)
        Raise(grid, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, p.X, p.Y, 0))
        Raise(grid, "OnMouseMove", New MouseEventArgs(MouseButtons.Left, 0, p.X + dx \ 2, p.Y + dy \ 2, 0))
        Raise(grid, "OnMouseMove", New MouseEventArgs(MouseButtons.Left, 0, p.X + dx, p.Y + dy, 0))
        Raise(grid, "OnMouseUp", New MouseEventArgs(MouseButtons.Left, 1, p.X + dx, p.Y + dy, 0))
    End Sub

    ' Moves the mouse along the vertical (or horizontal) scroll bar until the custom button comes under it.
    Private Shared Function ScrollButton(ByVal grid As iGrid, ByVal vertical As Boolean, ByVal index As Integer) As Point
        Dim hot As Integer = -1
        Dim enter As iGScrollBarCustomButtonMouseEnterLeaveEventHandler = Sub(s, e) hot = e.Index
        AddHandler grid.VScrollBarCustomButtonMouseEnter, enter
        AddHandler grid.HScrollBarCustomButtonMouseEnter, enter
        Dim p As Point
        For i As Integer = 0 To If(vertical, grid.ClientSize.Height, grid.ClientSize.Width)
            p = If(vertical, New Point(grid.ClientSize.Width - 6, i + 2), New Point(i + 2, grid.ClientSize.Height - 6))
            Hover(grid, p)
            If hot = index Then Exit For
        Next
        RemoveHandler grid.VScrollBarCustomButtonMouseEnter, enter
        RemoveHandler grid.HScrollBarCustomButtonMouseEnter, enter
        Return p
    End Function

    ' Lets the help windows' 1 ms timer tick.
    Private Shared Sub Settle()
        Threading.Thread.Sleep(50)
        Application.DoEvents()
    End Sub

    Private Shared Function Texts(ByVal grid As iGrid) As String()
        Return grid.Rows.Cast(Of iGRow)().Select(Function(r) CStr(r.Cells(0).Value)).ToArray()
    End Function

    ' Expand All, a hot sample title, a group's tree button and the wheel; the groups and the scroll position come back.
    <Fact>
    Public Sub FormMainGroupsComeBack()
        UseProgramFolder()
        Dim main As New FormMain()
        main.Show()
        Application.DoEvents()
        Dim grid As iGrid = GridOf(main)
        Click(grid, ScrollButton(grid, True, 1))
        Assert.True(grid.Rows.Cast(Of iGRow)().All(Function(r) r.Expanded))
        Hover(grid, Center(grid.Cells(1, 0).Bounds))
        Assert.Equal("Click to launch.", main.Controls.OfType(Of StatusBar)().Single().Panels(0).Text)
        Assert.Equal(Cursors.Hand, grid.Cursor)
        Dim g As Rectangle = grid.Rows(0).RowTextCell.Bounds
        Click(grid, New Point(g.X + 7, g.Y + g.Height \ 2))
        Assert.False(grid.Rows(0).Expanded)
        Raise(grid, "OnMouseWheel", New MouseEventArgs(MouseButtons.None, 0, 50, 50, -120))
        Dim value As Integer = grid.VScrollBar.Value
        Assert.True(value > 0)
        main.Close()
        main = New FormMain()
        main.Show()
        Application.DoEvents()
        grid = GridOf(main)
        Assert.False(grid.Rows(0).Expanded)
        Assert.Equal(6, grid.Rows.Cast(Of iGRow)().Count(Function(r) r.Type = iGRowType.Group AndAlso r.Expanded))
        Assert.Equal(value, grid.VScrollBar.Value)
        AnswerBoxes(AddressOf CloseAll)
        main.Close()
    End Sub

    ' Samples clicked in FormMain: Help > Sample Description shows the sample's description, a later opening
    ' shows the tip of the day, whose cleared check box stops the tips; Help > About shows the grid's box.
    <Fact>
    Public Sub SampleHelpWindows()
        UseProgramFolder()
        Dim main As New FormMain()
        main.Show()
        Application.DoEvents()
        Dim grid As iGrid = GridOf(main)
        Click(grid, ScrollButton(grid, True, 1))
        Dim launch As Func(Of Type, Form) = Function(t)
                                                Dim row As iGRow = grid.Rows.Cast(Of iGRow)().First(Function(r) Equals(r.Tag, t))
                                                row.EnsureVisible()
                                                AnswerBoxes(Sub() Click(grid, Center(row.Cells(0).Bounds)))
                                                Settle()
                                                Return Application.OpenForms.Cast(Of Form)().Single(Function(f) f.GetType() Is t)
                                            End Function
        Dim shown As Func(Of String, Form()) = Function(name) Application.OpenForms.Cast(Of Form)().Where(Function(f) f.GetType().Name = name).ToArray()
        Dim sample As Form = launch(GetType(FormSort))
        AnswerBoxes(Sub() sample.Menu.MenuItems(1).MenuItems(0).PerformClick())
        Settle()
        Assert.Contains(shown("FormSampleDesc"), Function(d) Find(d, "fTextBoxDescription").Text.StartsWith("Demonstrates different sorting"))
        Assert.Contains("stand-in", AnswerBoxes(Sub() sample.Menu.MenuItems(1).MenuItems(3).PerformClick()).Single())
        AnswerBoxes(Sub() CloseAll())
        sample = launch(GetType(Tutorials.Form1))
        If shown("FormTipOfTheDay").Length = 0 Then
            sample.Close()
            sample = launch(GetType(Tutorials.Form1))
        End If
        Dim tip As Form = shown("FormTipOfTheDay").Single()
        Assert.Matches("^Tip [123] of 3$", Find(tip, "fLabelTipNum").Text)
        DirectCast(Find(tip, "fCheckBoxShowAtStartup"), CheckBox).Checked = False
        tip.Close()
        sample.Close()
        launch(GetType(Tutorials.Form1))
        Assert.Empty(shown("FormTipOfTheDay"))
        AnswerBoxes(AddressOf CloseAll)
        main.Close()
    End Sub

    ' Row Header: dragging row edges stops at the handler's 100 px and leaves the prohibited row; a double click fits;
    ' choosing Flat repaints the grid.
    <Fact>
    Public Sub RowHeaderResizing()
        Dim form As Form = Open(GetType(FormRowHeader))
        Dim grid As iGrid = GridOf(form)
        Dim edge As Func(Of Integer, Point) = Function(i) New Point(grid.CellsAreaBounds.Left - 4, grid.Cells(i, 0).Bounds.Bottom - 1)
        Drag(grid, edge(1), 0, 300)
        Assert.Equal(100, grid.Rows(1).Height)
        Dim height As Integer = grid.Rows(2).Height
        Drag(grid, edge(2), 0, 30)
        Assert.Equal(height, grid.Rows(2).Height)
        Click(grid, edge(0), True)
        Assert.True(grid.Rows(0).Height < 50)
        Assert.True(Repaints(grid, Sub() DirectCast(Find(form, "fRadioButtonFlat"), RadioButton).Checked = True))
        AnswerBoxes(AddressOf CloseAll)
    End Sub

    ' Selection Modes: in MultiExtended a click and Shift+Down list two cells, a row header click lists its row.
    <Fact>
    Public Sub SelectionModesLists()
        Dim form As Form = Open(GetType(FormSelectionModes))
        Dim grid As iGrid = GridOf(form)
        Assert.Equal(3, DirectCast(Find(form, "fComboBoxRowSelectionInCellMode"), ComboBox).Items.Count)
        DirectCast(Find(form, "fComboBoxSelectionMode"), ComboBox).SelectedItem = iGSelectionMode.MultiExtended
        Click(grid, Center(grid.Cells(1, 1).Bounds))
        PressKey(grid, Keys.Down Or Keys.Shift)
        Assert.Equal({"Cell[01, 01]", "Cell[02, 01]"}, Texts(GridOf(form, "fGridSelectedCells")))
        Click(grid, New Point(grid.CellsAreaBounds.Left - 4, Center(grid.Cells(5, 0).Bounds).Y))
        Assert.Equal({"Row[05]"}, Texts(GridOf(form, "fGridSelectedRows")))
        AnswerBoxes(AddressOf CloseAll)
    End Sub

    ' Custom Row & Column Headers: the clicked cell shows in the footer, Left stops before the two strip columns,
    ' whose header refuses the press.
    <Fact>
    Public Sub CustomHeadersFollowCurrentCell()
        Dim form As Form = Open(GetType(FormCustRowColHdrs))
        Dim grid As iGrid = GridOf(form)
        Click(grid, Center(grid.Cells(7, 4).Bounds))
        Assert.Equal("row = 7, col = 4", Find(form, "fLabel").Text)
        For i As Integer = 1 To 4
            PressKey(grid, Keys.Left)
        Next
        Assert.Equal("row = 7, col = 2", Find(form, "fLabel").Text)
        Click(grid, Center(grid.Header.Cells(0, 1).Bounds))
        Assert.Equal(0, grid.SortObject.Count)
        AnswerBoxes(AddressOf CloseAll)
    End Sub

    ' Actions of Scroll Bar Custom Buttons: collapse, expand, last row, select and deselect all, last column.
    <Fact>
    Public Sub ScrollBarButtonActions()
        Dim grid As iGrid = GridOf(Open(GetType(FormScrollBarBtnAction)))
        Dim groups = grid.Rows.Cast(Of iGRow)().Where(Function(r) r.Type = iGRowType.AutoGroupRow).ToList()
        Click(grid, ScrollButton(grid, True, 4))
        Assert.True(groups.All(Function(r) Not r.Expanded))
        Click(grid, ScrollButton(grid, True, 5))
        Assert.True(groups.All(Function(r) r.Expanded))
        Click(grid, ScrollButton(grid, True, 3))
        Assert.Same(grid.Rows(grid.Rows.Count - 1), grid.CurRow)
        Click(grid, ScrollButton(grid, True, 6))
        Assert.Equal(500, grid.SelectedCells.Count)
        Click(grid, ScrollButton(grid, True, 7))
        Assert.Empty(grid.SelectedCells)
        Click(grid, ScrollButton(grid, False, 1))
        Assert.Equal(9, grid.CurCell.ColIndex)
        Assert.True(grid.HScrollBar.Value > 0)
        AnswerBoxes(AddressOf CloseAll)
    End Sub

    ' Custom Draw Cells: the hatch under the mouse turns from light blue to the hot pink.
    <Fact>
    Public Sub CustomDrawHotCell()
        Dim grid As iGrid = GridOf(Open(GetType(FormCustomDraw)))
        Dim cell As Rectangle = grid.Cells(0, 1).Bounds
        Dim pink As Func(Of Boolean) = Function()
                                           Using bmp As Bitmap = Painted(grid)
                                               Return Enumerable.Range(cell.Left, cell.Width).Any(Function(x) bmp.GetPixel(x, cell.Top + 2).R > bmp.GetPixel(x, cell.Top + 2).G + 30)
                                           End Using
                                       End Function
        Raise(grid, "OnMouseLeave", EventArgs.Empty)
        Assert.False(pink())
        Hover(grid, Center(cell))
        Assert.True(pink())
        AnswerBoxes(AddressOf CloseAll)
    End Sub

    ' Row & Column Keys: Find Cell makes the keyed cell current and scrolls to it; an unknown key gets the code's message.
    <Fact>
    Public Sub FindCellByKeys()
        Dim form As Form = Open(GetType(FormRowColKeys))
        Dim grid As iGrid = GridOf(form)
        Find(form, "fTextBoxRowKey").Text = "R35"
        Find(form, "fTextBoxColKey").Text = grid.Cols(2).Key
        Dim button As Button = DirectCast(Find(form, "fButtonFind"), Button)
        button.PerformClick()
        Assert.Equal("R35C2", grid.CurCell.Value)
        Assert.True(grid.CellsAreaBounds.Contains(Center(grid.CurCell.Bounds)))
        Find(form, "fTextBoxColKey").Text = "zzz"
        Assert.Equal({"Invalid column or row key"}, AnswerBoxes(Sub() button.PerformClick()))
        AnswerBoxes(AddressOf CloseAll)
    End Sub

    ' The About button at the bottom of the vertical scroll bar: the form's handler shows the box, once.
    <Fact>
    Public Sub ScrollBarAboutButton()
        For Each t As Type In {GetType(FormScrollBarCustomButtons), GetType(FormScrollBarCustBtns)}
            Dim grid As iGrid = GridOf(Open(t))
            Dim p As Point = ScrollButton(grid, True, 2)
            Dim boxes As List(Of String) = AnswerBoxes(Sub() Click(grid, p))
            Assert.Equal(1, boxes.Count)
            Assert.Contains("stand-in", boxes(0))
        Next
        AnswerBoxes(AddressOf CloseAll)
    End Sub

    ' Non-Selectable: Down skips the grey cell, the first column takes no click, a header click sorts each block.
    <Fact>
    Public Sub NonSelectableCellsAndBlocks()
        Dim grid As iGrid = GridOf(Open(GetType(FormNonSelectable)))
        Click(grid, Center(grid.Cells(2, 1).Bounds))
        Dim rows As New List(Of Integer)
        For i As Integer = 1 To 4
            PressKey(grid, Keys.Down)
            rows.Add(grid.CurCell.RowIndex)
        Next
        Assert.Equal({3, 4, 6, 7}, rows)
        Click(grid, Center(grid.Cells(10, 0).Bounds))
        Assert.Equal(7, grid.CurCell.RowIndex)
        Click(grid, Center(grid.Header.Cells(0, 1).Bounds))
        Assert.Equal("abc-def-ghi-jkl", String.Join("-", {2, 6, 10, 14}.Select(Function(r) String.Concat(
            Enumerable.Range(r, 3).Select(Function(i) grid.Cells(i, 1).Value)))))
        Assert.Equal("Non-selectable", grid.Cells(5, 1).Value)
        AnswerBoxes(AddressOf CloseAll)
    End Sub

    ' Sort Sample: a click highlights the column's header; Foreground Color sorts the rows by the cells' colours.
    <Fact>
    Public Sub SortSampleButtons()
        Dim form As Form = Open(GetType(FormSort))
        Dim grid As iGrid = GridOf(form)
        Click(grid, Center(grid.Cells(0, 4).Bounds))
        Assert.Equal(SystemColors.Highlight, grid.Cols(4).ColHdrStyle.BackColor)
        DirectCast(Find(form, "fButtonSortByForeColor"), Button).PerformClick()
        Dim reds = grid.Rows.Cast(Of iGRow)().Select(Function(r) r.Cells(4).ForeColor.R).ToList()
        Assert.Equal(reds.OrderBy(Function(r) r), reds)
        AnswerBoxes(AddressOf CloseAll)
    End Sub

    ' Styling: a header dragged into the group box groups by it; a group row's tree button collapses it.
    <Fact>
    Public Sub StylingGroupBoxAndTree()
        Dim grid As iGrid = GridOf(Open(GetType(FormStyling)))
        Dim header As Point = Center(grid.Header.Cells(0, 1).Bounds)
        Drag(grid, header, 300 - header.X, 10 - header.Y)
        Dim inner As iGRow = grid.Rows.Cast(Of iGRow)().First(Function(r) r.Type = iGRowType.AutoGroupRow AndAlso r.Level = 1)
        Dim g As Rectangle = inner.RowTextCell.Bounds
        Click(grid, New Point(g.X + inner.Level * 16 + 7, g.Y + g.Height \ 2))
        Assert.False(inner.Expanded)
        AnswerBoxes(AddressOf CloseAll)
    End Sub

    ' Outlook View: clicking an unread letter and going down with the arrow key marks letters read.
    <Fact>
    Public Sub OutlookViewMarksRead()
        Dim grid As iGrid = GridOf(Open(GetType(FormOutlookView)))
        Dim letters = grid.Rows.Cast(Of iGRow)().Where(Function(r) r.Type = iGRowType.Normal).ToList()
        Dim unread As iGRow = letters.First(Function(r) CType(r.Cells("Type").Value, LetterType) = LetterType.Unread)
        unread.EnsureVisible()
        Click(grid, Center(unread.Cells("Subject").Bounds))
        Assert.Equal(LetterType.Read, unread.Cells("Type").Value)
        PressKey(grid, Keys.Down)
        Assert.NotEqual(LetterType.Unread, grid.CurRow.Cells("Type").Value)
        AnswerBoxes(AddressOf CloseAll)
    End Sub

End Class
