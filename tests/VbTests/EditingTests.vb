' Editing in cells through the grid's own mouse and keyboard handling: the samples' handlers see the edits
' and what they set back is honoured.
Public Class EditingTests

    Private Function Editor(ByVal grid As iGrid) As TextBox
        Return grid.Controls.OfType(Of TextBox)().FirstOrDefault()
    End Function

    Private Function OpenList(ByVal form As Form) As ListBox
        Return form.Controls.OfType(Of ListBox)().FirstOrDefault()
    End Function

    ' The button at the cell's right edge (ellipsis, or combo when there is none).
    Private Function RightButton(ByVal cell As iGCell) As Point
        Return New Point(cell.Bounds.Right - 6, cell.Bounds.Y + cell.Bounds.Height \ 2)
    End Function

    Private Sub Commit(ByVal grid As iGrid, ByVal text As String)
        Editor(grid).Text = text
        PressKey(Editor(grid), Keys.Enter)
    End Sub

    ' The read-only column refuses F2; typing starts editing and RequestEdit tells by which key.
    <Fact>
    Public Sub EditingModesHonourReadOnlyAndRequestEdit()
        Dim form As Form = Open(GetType(FormEditingModes))
        Dim grid As iGrid = GridOf(form)
        DirectCast(form.Controls.Find("fCheckBoxReadOnlyCol", True)(0), CheckBox).Checked = True
        Click(grid, Center(grid.Cells(1, 1).Bounds))
        PressKey(grid, Keys.F2)
        Assert.Null(Editor(grid))
        Click(grid, Center(grid.Cells(1, 0).Bounds))
        TypeText(grid, "K")
        Assert.Equal("RequestEdit for row 1, column 0, started by the key 'K': editing.", form.Controls.Find("fLabelRequestEdit", True)(0).Text)
        Commit(grid, "Kiwis")
        Assert.Equal("Kiwis", grid.Cells(1, 0).Value)
        AnswerBoxes(AddressOf CloseAll)
    End Sub

    ' Modified is refused with a message; Currency is edited as its raw number.
    <Fact>
    Public Sub CellPropertiesEditCurrencyAsNumber()
        Dim form As Form = Open(GetType(FormCellProperties))
        Dim grid As iGrid = GridOf(form, "fGridFormatted")
        Click(grid, Center(grid.Cells(0, "Modified").Bounds))
        Assert.Equal({"This field cannot be edited"}, AnswerBoxes(Sub() PressKey(grid, Keys.F2)))
        Dim cell As iGCell = grid.Cells(0, "Currency")
        cell.EnsureVisible()
        Click(grid, Center(cell.Bounds), True)
        Assert.Equal(cell.Value.ToString(), Editor(grid).Text)
        Commit(grid, "42")
        Assert.Equal(42, cell.Value)
        AnswerBoxes(AddressOf CloseAll)
    End Sub

    ' Typing in the Text column lists the cultures that start with the text; Enter takes the first.
    ' Under the last row the Seek list is seen whole within the form.
    <Fact>
    Public Sub AutoCompleteFiltersCultures()
        Dim form As Form = Open(GetType(FormAutoComplete))
        Dim grid As iGrid = GridOf(form)
        Click(grid, Center(grid.Cells(0, 0).Bounds))
        TypeText(grid, "F")
        Editor(grid).Text = "Fre"
        Dim list As ListBox = OpenList(form)
        Assert.NotEmpty(list.Items)
        Assert.All(list.Items.Cast(Of Object)(), Sub(i) Assert.StartsWith("Fre", i.ToString()))
        Dim first As String = list.Items(0).ToString()
        PressKey(Editor(grid), Keys.Enter)
        Assert.Equal(first, grid.Cells(0, 0).Value)
        DirectCast(Find(form, "fRadioButtonAutoCompleteSeek"), RadioButton).PerformClick()
        Click(grid, Center(grid.Cells(9, 0).Bounds))
        TypeText(grid, "S")
        Editor(grid).Text = "Sw"
        Assert.True(form.ClientRectangle.Contains(OpenList(form).Bounds))
        AnswerBoxes(AddressOf CloseAll)
    End Sub

    ' A click on an ellipsis button (the Combo column's too) runs the form's EllipsisButtonClick handler; Use Custom
    ' Glyph repaints the grid.
    <Fact>
    Public Sub EllipsisButtonClickShowsMessage()
        Dim form As Form = Open(GetType(FormEllipsisButtons))
        Dim grid As iGrid = GridOf(form)
        For Each col As Integer In {0, 2}
            Assert.Equal({"An ellipsis button is clicked."}, AnswerBoxes(Sub() Click(grid, RightButton(grid.Cells(3, col)))))
        Next
        Assert.True(Repaints(grid, Sub() DirectCast(Find(form, "fCheckBox"), CheckBox).Checked = True))
        AnswerBoxes(AddressOf CloseAll)
    End Sub

    ' The older twin's DrawEllipsisButtonForeground paints a red box on the last column's buttons.
    <Fact>
    Public Sub EllipsisBtnsLastColumnButtonsAreRed()
        Dim form As Form = Open(GetType(FormEllipsisBtns))
        Dim grid As iGrid = GridOf(form)
        Dim b As New Bitmap(grid.Width, grid.Height)
        grid.DrawToBitmap(b, New Rectangle(Point.Empty, grid.Size))
        Dim r As Rectangle = grid.Cells(0, grid.Cols.Count - 1).Bounds
        Dim red As Boolean = False
        For x As Integer = r.Right - 20 To r.Right - 1
            For y As Integer = r.Top To r.Bottom - 1
                Dim c As Color = b.GetPixel(x, y)
                red = red OrElse c.R > 150 AndAlso c.G < 60 AndAlso c.B < 60
            Next
        Next
        Assert.True(red)
        ' A last column too narrow for the box (its button 8 px wide) still paints.
        grid.Cols(grid.Cols.Count - 1).Width = 16
        Painted(grid)
        AnswerBoxes(AddressOf CloseAll)
    End Sub

    ' The combo button opens the coloured list; a disabled country can't be picked, an enabled one can.
    <Fact>
    Public Sub DropDownColorsRefuseDisabledItems()
        Dim form As Form = Open(GetType(FormDropDownColors))
        Dim grid As iGrid = GridOf(form)
        Dim cell As iGCell = grid.Cells(0, 0)
        Click(grid, Center(cell.Bounds))
        Click(grid, RightButton(cell))
        Dim list As ListBox = OpenList(form)
        For Each country As String In {"Canada", "Spain"}
            list.SelectedIndex = list.Items.Cast(Of Object)().ToList().FindIndex(Function(i) i.ToString() = country)
            Dim r As Rectangle = list.GetItemRectangle(list.SelectedIndex)
            Raise(list, "OnMouseUp", New MouseEventArgs(MouseButtons.Left, 1, r.X + 5, r.Y + 2, 0))
            Assert.Equal(country = "Canada", OpenList(form) IsNot Nothing)
        Next
        Assert.Equal("Spain", cell.Text)
        Dim combo As iGCell = grid.Cells(0, 1)
        combo.Value = cell.Value
        ' Clicking another cell never takes a disabled item left selected in the list; Home skips Canada.
        Click(grid, RightButton(cell))
        OpenList(form).SelectedIndex = 0
        Click(grid, Center(grid.Cells(1, 0).Bounds))
        Assert.Equal("Spain", cell.Text)
        Click(grid, RightButton(cell))
        PressKey(OpenList(form), Keys.Home)
        Click(grid, Center(combo.Bounds))
        Assert.Equal("Finland", cell.Text)
        ' Enter on a typed disabled name keeps the old value: neither Russia nor the list's earlier Finland.
        TypeText(grid, "R")
        Commit(grid, "Russia")
        Assert.Equal("Spain", combo.Text)
        ' The Drop-Down Column is a list only: F2 opens its list, not a text box.
        Click(grid, Center(grid.Cells(1, 0).Bounds))
        PressKey(grid, Keys.F2)
        Assert.Null(Editor(grid))
        Assert.NotNull(OpenList(form))
        AnswerBoxes(AddressOf CloseAll)
    End Sub

    ' A cell with a list of its own: F4 opens it, Enter in it takes the chosen answer.
    <Fact>
    Public Sub TutorialComboCellHasItsOwnList()
        Dim form As Form = Open(GetType(Tutorials.Form4))
        Dim grid As iGrid = GridOf(form)
        Click(grid, Center(grid.Cells(0, 1).Bounds))
        PressKey(grid, Keys.F4)
        Dim list As ListBox = OpenList(form)
        Assert.Equal({"Yes", "No"}, list.Items.Cast(Of Object)().Select(Function(i) i.ToString()))
        list.SelectedIndex = 1
        PressKey(list, Keys.Enter)
        Assert.Equal("No", grid.Cells(0, 1).Value)
        AnswerBoxes(AddressOf CloseAll)
    End Sub

    ' Typing into the test grid and committing logs the editing events with their arguments.
    <Fact>
    Public Sub WatchingEventsLogsEditing()
        Dim form As Form = Open(GetType(FormWatchingEvents))
        Dim grid As iGrid = GridOf(form, "fGridMain")
        DirectCast(form.Controls.Find("fButtonCheckAll", True)(0), Button).PerformClick()
        Click(grid, Center(grid.Cells(2, 3).Bounds))
        TypeText(grid, "x")
        Commit(grid, "xy")
        Dim log As iGrid = GridOf(form, "fGridEvents")
        Dim names As List(Of String) = log.Rows.Cast(Of iGRow)().Select(Function(r) CStr(r.Cells("name").Value)).ToList()
        For Each name As String In {"RequestEdit", "TextBoxTextChanged", "TextBoxKeyDown", "BeforeCommitEdit", "AfterCommitEdit"}
            Assert.Contains(name, names)
        Next
        Assert.Contains("NewText = xy", CStr(log.Cells(names.LastIndexOf("BeforeCommitEdit"), "args").Value))
        Assert.Equal("xy", grid.Cells(2, 3).Value)
        AnswerBoxes(AddressOf CloseAll)
    End Sub

End Class
