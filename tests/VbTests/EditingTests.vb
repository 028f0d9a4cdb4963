' Editing in cells: the samples' handlers see the edits a user makes and what they set back is honoured.
Public Class EditingTests

    Private Function Editor(ByVal grid As iGrid) As TextBox
        Return grid.Controls.OfType(Of TextBox)().FirstOrDefault()
    End Function

    ' Edits the current cell: starts as by keyChar, replaces the editor's text and presses Enter.
    Private Sub EditCurCell(ByVal grid As iGrid, ByVal keyChar As Char, ByVal text As String)
        Assert.True(grid.RequestEditCurCell(keyChar))
        Editor(grid).Text = text
        PressKey(Editor(grid), Keys.Enter)
    End Sub

    Private Function OpenList(ByVal form As Form) As ListBox
        Return form.Controls.OfType(Of ListBox)().FirstOrDefault()
    End Function

    ' J24: read-only column refuses editing; RequestEdit tells how editing started.
    <Fact>
    Public Sub EditingModesHonourReadOnlyAndRequestEdit()
        Dim form As Form = Open(GetType(FormEditingModes))
        Dim grid As iGrid = GridOf(form)
        DirectCast(form.Controls.Find("fCheckBoxReadOnlyCol", True)(0), CheckBox).Checked = True
        grid.SetCurCell(1, 1)
        Assert.False(grid.RequestEditCurCell(ChrW(0)))
        grid.SetCurCell(1, 0)
        EditCurCell(grid, ChrW(0), "Kiwis")
        Assert.Equal("Kiwis", grid.Cells(1, 0).Value)
        Assert.Equal("RequestEdit for row 1, column 0, started by the mouse or F2: editing.", form.Controls.Find("fLabelRequestEdit", True)(0).Text)
        AnswerBoxes(AddressOf CloseAll)
    End Sub

    ' J44: Modified is refused with a message; Currency is edited as its raw number.
    <Fact>
    Public Sub CellPropertiesEditCurrencyAsNumber()
        Dim form As Form = Open(GetType(FormCellProperties))
        Dim grid As iGrid = GridOf(form, "fGridFormatted")
        grid.SetCurCell(0, grid.Cols("Modified").Index)
        Assert.Equal({"This field cannot be edited"}, AnswerBoxes(Sub() grid.RequestEditCurCell(ChrW(0))))
        grid.SetCurCell(0, grid.Cols("Currency").Index)
        Assert.True(grid.RequestEditCurCell(ChrW(0)))
        Assert.Equal(grid.CurCell.Value.ToString(), Editor(grid).Text)
        Editor(grid).Text = "42"
        PressKey(Editor(grid), Keys.Enter)
        Assert.Equal(42, grid.CurCell.Value)
        AnswerBoxes(AddressOf CloseAll)
    End Sub

    ' J13: typing in the Text column lists the cultures that start with the text; Enter takes the first.
    <Fact>
    Public Sub AutoCompleteFiltersCultures()
        Dim form As Form = Open(GetType(FormAutoComplete))
        Dim grid As iGrid = GridOf(form)
        grid.SetCurCell(0, 0)
        Assert.True(grid.RequestEditCurCell("F"c))
        Editor(grid).Text = "Fre"
        Dim list As ListBox = OpenList(form)
        Assert.True(list.Items.Count > 0)
        Assert.All(list.Items.Cast(Of Object)(), Sub(i) Assert.StartsWith("Fre", i.ToString()))
        Dim first As String = list.Items(0).ToString()
        PressKey(Editor(grid), Keys.Enter)
        Assert.Equal(first, grid.Cells(0, 0).Value)
        AnswerBoxes(AddressOf CloseAll)
    End Sub

End Class
