Imports System.IO

' Search-as-type, columns layout, drag and drop, data filling and the full-featured samples.
Public Class OpsTests

    Private Function Ctl(Of T As Control)(ByVal form As Form, ByVal name As String) As T
        Return DirectCast(form.Controls.Find(name, True)(0), T)
    End Function

    Private Function Shown(ByVal grid As iGrid) As List(Of iGRow)
        Return grid.Rows.Cast(Of iGRow)().Where(Function(r) r.Visible AndAlso r.Type = iGRowType.Normal).ToList()
    End Function

    Private Sub Drag(ByVal grid As Control, ByVal from As Point, ByVal [to] As Point)
        Raise(grid, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, from.X, from.Y, 0))
        Raise(grid, "OnMouseMove", New MouseEventArgs(MouseButtons.Left, 0, [to].X, [to].Y, 0))
        Raise(grid, "OnMouseUp", New MouseEventArgs(MouseButtons.Left, 1, [to].X, [to].Y, 0))
    End Sub

    ' Typing seeks the first name starting with the text; in Filter mode "500" keeps the values above 500.
    <Fact>
    Public Sub SearchAsTypeSeeksAndFilters()
        Dim form As Form = Open(GetType(FormSearchAsType))
        Dim grid As iGrid = GridOf(form)
        Click(grid, Center(grid.Cells(3, 0).Bounds))
        TypeText(grid, "germ")
        Dim first As iGRow = grid.Rows.Cast(Of iGRow)().First(Function(r) r.Cells(0).Text.StartsWith("Germ"))
        Assert.Same(first, grid.CurRow)
        Ctl(Of RadioButton)(form, "fRadioButtonFilter").PerformClick()
        Click(grid, Center(grid.Cells(grid.CurRow.Index, 2).Bounds))
        TypeText(grid, "500")
        Assert.NotEmpty(Shown(grid))
        Assert.All(Shown(grid), Sub(r) Assert.True(CInt(r.Cells(2).Value) > 500))
        Assert.Equal(grid.Rows.Cast(Of iGRow)().Count(Function(r) CInt(r.Cells(2).Value) > 500), Shown(grid).Count)
        PressKey(grid, Keys.Escape)
        Assert.Equal(grid.Rows.Count, Shown(grid).Count)
        CloseAll()
    End Sub

    ' The Find box filters the names containing its text, built in and custom alike; emptied, it shows
    ' every row again, also after a switch from custom to built in.
    <Fact>
    Public Sub CustomSearchAsTypeFiltersByBox()
        Dim form As Form = Open(GetType(FormCustomSearchAsType))
        Dim grid As iGrid = GridOf(form)
        Ctl(Of TextBox)(form, "fTextBoxSearch").Text = "ab"
        Dim builtIn As List(Of iGRow) = Shown(grid)
        Assert.Equal(grid.Rows.Cast(Of iGRow)().Count(Function(r) r.Cells(1).Text.Contains("ab")), builtIn.Count)
        Ctl(Of RadioButton)(form, "fRadioButtonCustom").PerformClick()
        Assert.Equal(builtIn, Shown(grid))
        Ctl(Of TextBox)(form, "fTextBoxSearch").Text = ""
        Assert.Equal(10000, Shown(grid).Count)
        Ctl(Of TextBox)(form, "fTextBoxSearch").Text = "ab"
        Ctl(Of RadioButton)(form, "fRadioButtonBuiltIn").PerformClick()
        Ctl(Of TextBox)(form, "fTextBoxSearch").Text = ""
        Assert.Equal(10000, Shown(grid).Count)
        CloseAll()
    End Sub

    ' Apply with a row count that is not a number, empty or negative gets a message and keeps the rows.
    <Fact>
    Public Sub CustomSearchAsTypeRefusesBadRowCount()
        Dim form As Form = Open(GetType(FormCustomSearchAsType))
        Dim grid As iGrid = GridOf(form)
        For Each text As String In {"abc", "", "-5"}
            Ctl(Of TextBox)(form, "fTextBoxRowCount").Text = text
            Assert.Equal({"Invalid row count"}, AnswerBoxes(Sub() Ctl(Of Button)(form, "fButtonApply").PerformClick()))
            Assert.Equal(10000, grid.Rows.Count)
        Next
        CloseAll()
    End Sub

    ' After a save, sorting, grouping and hiding a column are undone by Restore Layout.
    <Fact>
    Public Sub LayoutRestoresSavedColumns()
        Dim form As Form = Open(GetType(FormLayout))
        Dim grid As iGrid = GridOf(form)
        Dim button As Button = Ctl(Of Button)(form, "fButtonSaveRestore")
        Dim width As Integer = grid.Cols(1).Width
        button.PerformClick()
        Click(grid, Center(grid.Header.Cells(0, 4).Bounds))
        Dim edge As Rectangle = grid.Header.Cells(0, 1).Bounds
        Drag(grid, New Point(edge.Right - 1, edge.Y + 5), New Point(edge.Right + 39, edge.Y + 5))
        Drag(grid, Center(grid.Header.Cells(0, 2).Bounds), New Point(20, 8))
        Assert.Equal(width + 40, grid.Cols(1).Width)
        Assert.Contains(grid.Rows.Cast(Of iGRow)(), Function(r) r.Type = iGRowType.AutoGroupRow)
        Ctl(Of GroupBox)(form, "fGroupBoxVisibleCols").Controls.OfType(Of CheckBox)().Last().Checked = False
        Assert.Equal(0, grid.Cols(4).SortIndex)
        Assert.False(grid.Cols(5).Visible)
        button.PerformClick()
        Assert.Equal(-1, grid.Cols(4).SortIndex)
        Assert.Equal(width, grid.Cols(1).Width)
        Assert.True(grid.Cols(5).Visible)
        Assert.DoesNotContain(grid.Rows.Cast(Of iGRow)(), Function(r) r.Type = iGRowType.AutoGroupRow)
        Assert.True(Ctl(Of GroupBox)(form, "fGroupBoxVisibleCols").Controls.OfType(Of CheckBox)().Last().Checked)
        CloseAll()
    End Sub

    ' Rows 2 to 4 selected in the left grid and dragged to the right one move there.
    <Fact>
    Public Sub DragDropMovesSelectedRows()
        Dim form As Form = Open(GetType(FormDragDrop))
        Dim left As iGrid = GridOf(form, "fGrid1"), right As iGrid = GridOf(form, "fGrid2")
        Click(left, Center(left.Cells(2, 0).Bounds))
        Raise(left, "OnKeyDown", New KeyEventArgs(Keys.Down Or Keys.Shift))
        Raise(left, "OnKeyDown", New KeyEventArgs(Keys.Down Or Keys.Shift))
        Drag(left, Center(left.Cells(3, 0).Bounds), left.PointToClient(right.PointToScreen(New Point(20, 40))))
        Assert.Equal({"Cell[2, 0]", "Cell[3, 0]", "Cell[4, 0]"}, right.Rows.Cast(Of iGRow)().Select(Function(r) CStr(r.Cells(0).Value)))
        Assert.Equal(27, left.Rows.Count)
        Assert.Equal("Cell[5, 0]", left.Cells(2, 0).Value)
        CloseAll()
    End Sub

    Private Function Names(ByVal grid As iGrid) As String()
        Return grid.Rows.Cast(Of iGRow)().Where(Function(r) r.Index > 0 AndAlso r.Type = iGRowType.Normal).Select(Function(r) CStr(r.Cells("Name").Value)).ToArray()
    End Function

    ' A customers file of the test's own is shown with its total; a deleted row and a sort by Name are
    ' saved on "Save changes?" and shown again on the next opening. Grouped by Country, then Type, the group
    ' rows show the country's name and flag and the kind of customers.
    <Fact>
    Public Sub MyCustomersSavesDataAndLayout()
        Dim data As String = UseProgramFolder()
        Dim customer As String = "<Customer><Type>{4}</Type><ID>{0}</ID><Name>{1}</Name><Country>3</Country><Patron>false</Patron><Sales>{2}</Sales><Debt>{3}</Debt></Customer>"
        File.WriteAllText(Path.Combine(data, "MyCustomers.xml"), "<MyCustomersDS>" & String.Format(customer, "T-1", "Zeta Ltd", 500, 0, 1) &
            String.Format(customer, "T-2", "Mid GmbH", 1000, 20, 1) & String.Format(customer, "T-3", "Alpha Oy", 100, 0, 0) & "</MyCustomersDS>")
        File.Delete(Path.Combine(data, "MyCustomersLayout.xml"))
        Dim form As Form = Open(GetType(FormMyCustomers))
        Dim grid As iGrid = GridOf(form)
        Assert.Equal({"Zeta Ltd", "Mid GmbH", "Alpha Oy"}, Names(grid))
        Assert.Equal("Sales: $1,600, Debt: $20", grid.Rows(grid.Rows.Count - 1).RowTextCell.Value)
        ' Fitted to its content, Country holds the flag, the name and the combo button that shows on the hovered cell.
        Dim country As iGCol = grid.Cols("Country")
        Assert.True(country.Width >= country.CellStyle.ImageList.ImageSize.Width + TextRenderer.MeasureText(grid.Cells(1, country.Index).Text, grid.Font, Size.Empty, TextFormatFlags.NoPadding).Width + SystemInformation.VerticalScrollBarWidth)
        Click(grid, Center(grid.Header.Cells(0, grid.Cols("Name").Index).Bounds))
        Assert.Equal({"Alpha Oy", "Mid GmbH", "Zeta Ltd"}, Names(grid))
        Dim cell As Rectangle = grid.Cells(2, 0).Bounds
        Click(grid, New Point(cell.X - 5, cell.Y + 5))
        Assert.Equal({"Remove the selected rows?"}, AnswerBoxes(Sub() PressKey(grid, Keys.Delete)))
        Assert.Equal("Sales: $600, Debt: $0", grid.Rows(grid.Rows.Count - 1).RowTextCell.Value)
        Assert.Equal({"Save changes?"}, AnswerBoxes(Sub() form.Close(), DialogResult.Yes))
        Assert.DoesNotContain("Mid GmbH", File.ReadAllText(Path.Combine(data, "MyCustomers.xml")))
        grid = GridOf(Open(GetType(FormMyCustomers)))
        Assert.Equal({"Alpha Oy", "Zeta Ltd"}, Names(grid))
        Assert.Equal(0, grid.Cols("Name").SortIndex)
        Drag(grid, Center(grid.Header.Cells(0, grid.Cols("Country").Index).Bounds), New Point(20, 8))
        Drag(grid, Center(grid.Header.Cells(0, grid.Cols("Type").Index).Bounds), New Point(20, 8))
        Assert.Equal({"Finland", "Private customers", "Companies"}, GroupTexts(grid))
        Assert.Equal(3, grid.Rows.Cast(Of iGRow)().First(Function(r) r.Type = iGRowType.AutoGroupRow).RowTextCell.ImageIndex)
        CloseAll()
        ' The grouped layout stays out of the other tests' My Customers.
        File.Delete(Path.Combine(data, "MyCustomersLayout.xml"))
    End Sub

    Private Function GroupTexts(ByVal grid As iGrid) As String()
        Return grid.Rows.Cast(Of iGRow)().Where(Function(r) r.Type = iGRowType.AutoGroupRow).Select(Function(r) CStr(r.RowTextCell.Value)).ToArray()
    End Function

    ' Double-clicks the Value of a property, types the text, presses Enter; returns the message boxes' texts.
    Private Function EditValue(ByVal grid As iGrid, ByVal name As String, ByVal text As String) As List(Of String)
        Dim row As iGRow = grid.Rows.Cast(Of iGRow)().First(Function(r) r.Type = iGRowType.Normal AndAlso CStr(r.Cells("Name").Value) = name)
        Click(grid, Center(row.Cells("Value").Bounds), True)
        Dim editor As TextBox = grid.Controls.OfType(Of TextBox)().First()
        editor.Text = text
        Return AnswerBoxes(Sub() PressKey(editor, Keys.Enter))
    End Function

    ' The Label's properties under their categories; Alphabetic lists them A to Z without groups; edits
    ' change the Label, a font or colour text that doesn't convert is refused with a message.
    <Fact>
    Public Sub PropertyGridViews()
        Dim form As Form = Open(GetType(FormPropertyGrid))
        Dim grid As iGrid = GridOf(form)
        Assert.Equal({"Appearance", "Behavior", "Layout"}, GroupTexts(grid))
        Ctl(Of RadioButton)(form, "fRadioButtonAlphabetic").PerformClick()
        Assert.Empty(GroupTexts(grid))
        Dim names As String() = grid.Rows.Cast(Of iGRow)().Select(Function(r) CStr(r.Cells("Name").Value)).ToArray()
        Assert.Equal(names.OrderBy(Function(n) n, StringComparer.CurrentCulture), names)
        Dim label As Label = Ctl(Of Label)(form, "fLabel")
        Dim font As Font = label.Font
        Assert.Empty(EditValue(grid, "Text", "Hello"))
        Assert.Empty(EditValue(grid, "Location", "20, 30"))
        Assert.Single(EditValue(grid, "Font", "Arial, abc"))
        Assert.Single(EditValue(grid, "BackColor", "1, 2"))
        Assert.Equal("Hello", label.Text)
        Assert.Equal(New Point(20, 30), label.Location)
        Assert.Same(font, label.Font)
        CloseAll()
    End Sub

    ' Outlook View: Size arranges the letters under size category groups, each group's letters of one category;
    ' the importance icons show.
    <Fact>
    Public Sub OutlookViewArrangesBySize()
        Dim form As Form = Open(GetType(FormOutlookView))
        Dim grid As iGrid = GridOf(form)
        Assert.StartsWith("Received: ", GroupTexts(grid)(0))
        Ctl(Of RadioButton)(form, "fRadioButtonSize").PerformClick()
        Assert.All(GroupTexts(grid), Sub(t) Assert.StartsWith("Size: ", t))
        Dim category As Object = Nothing
        For Each r As iGRow In grid.Rows
            If r.Type = iGRowType.AutoGroupRow Then category = grid.Cells(r.Index + 1, "SizeCategory").Value Else Assert.Equal(category, r.Cells("SizeCategory").Value)
        Next
        Dim high As iGRow = grid.Rows.Cast(Of iGRow)().First(Function(r) r.Type = iGRowType.Normal AndAlso r.Cells("Importance").ImageIndex = 0)
        high.EnsureVisible()
        Dim b As Bitmap = Painted(grid), icon As Rectangle = high.Cells("Importance").Bounds
        Assert.Contains(Color.Red.ToArgb(), Enumerable.Range(icon.Left, icon.Width).Select(Function(x) b.GetPixel(x, icon.Top + icon.Height \ 2).ToArgb()))
        CloseAll()
    End Sub

End Class
