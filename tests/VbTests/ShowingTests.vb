Imports System.Xml

' What the grids show: each form opens as the program opens it, its own code runs, and the test checks the
' grid's content or the picture the grid paints.
Public Class ShowingTests

    ' True when some pixel of the area has the colour.
    Private Shared Function Shows(ByVal b As Bitmap, ByVal area As Rectangle, ByVal c As Color) As Boolean
        ' The area is clipped to the bitmap, with Right and Bottom exclusive. An area of (-5, 0,
        ' 10, 4) on a 100 by 100 bitmap scans x 0 to 4 and y 0 to 3, and an area wholly outside
        ' returns False.
        For x As Integer = Math.Max(0, area.Left) To Math.Min(b.Width, area.Right) - 1
            For y As Integer = Math.Max(0, area.Top) To Math.Min(b.Height, area.Bottom) - 1
                If b.GetPixel(x, y).ToArgb() = c.ToArgb() Then Return True
            Next
        Next
        Return False
    End Function

    <Fact>
    Public Sub FormMainShowsTheGroupsAsDemoToolsXmlSays()
        Dim xml As New XmlDocument()
        ' UseProgramFolder returns the copied Data folder, so this is the same DemoTools.xml the
        ' form reads.
        xml.Load(System.IO.Path.Combine(UseProgramFolder(), "DemoTools.xml"))
        Dim main As New FormMain()
        main.Show()
        Application.DoEvents()
        Dim grid As iGrid = GridOf(main)
        Dim groups As New List(Of iGRow)
        For Each r As iGRow In grid.Rows
            If r.Type = iGRowType.Group Then groups.Add(r)
        Next
        Assert.Equal(7, groups.Count)
        For Each g As iGRow In groups
            ' Every group row needs a Group element with exactly its text somewhere in the file,
            ' and its expanded state must match that element's attribute.
            Dim node As XmlNode = xml.SelectSingleNode("//Group[@Name=""" & g.RowTextCell.Text & """]")
            Assert.Equal(Boolean.Parse(node.Attributes("Expanded").Value), g.Expanded)
        Next
        ' Row 1 is the first row after the first group row.
        Dim sample As iGRow = grid.Rows(1)
        Assert.Equal("My Customers", sample.Cells(0).Text)
        ' The extra height over a normal cell must hold at least two lines of the row text font.
        Assert.True(sample.Height - sample.NormalCellHeight >= 2 * sample.RowTextCell.Style.Font.Height)
        main.Close()
    End Sub

    ' The help link on a property selected in the Cell tab builds its help address (a hash that wraps) and
    ' the program goes on.
    <Fact>
    Public Sub CellPropertiesHelpLinkOnASelectedProperty()
        ' Opened directly rather than inside AnswerBoxes, since the check is on the boxes that the
        ' link raises.
        Dim form As Form = Open(GetType(FormCellProperties))
        Dim props As PropertyGrid = DirectCast(Find(form, "fPropertyGridCell"), PropertyGrid)
        Dim item As GridItem = props.SelectedGridItem
        While item.Parent IsNot Nothing
            item = item.Parent
        End While
        ' The first category under the root is searched for the ImageIndex item, and if there is
        ' none, First throws.
        props.SelectedGridItem = item.GridItems(0).GridItems.Cast(Of GridItem)().First(Function(i) i.Label = "ImageIndex")
        ' Raise invokes the protected OnLinkClicked overload that takes this argument type. The
        ' empty list means no message box opened while the handler ran.
        Assert.Empty(AnswerBoxes(Sub() Raise(Find(form, "fLinkLabelHelp"), "OnLinkClicked", New LinkLabelLinkClickedEventArgs(Nothing))))
        CloseAll()
    End Sub

    <Fact>
    Public Sub GridLinesShowTheirPensAndAPropertyGridChange()
        Dim grid As iGrid = GridOf(Open(GetType(FormGridLines)))
        Dim last As Integer = grid.Rows.Count - 1
        Dim cell As Rectangle = grid.Cells(last, 7).Bounds
        ' The area is the cell's two rightmost pixel columns without its two bottom rows, so red
        ' found there lies on the cell's right edge.
        Assert.True(Shows(Painted(grid), New Rectangle(cell.Right - 2, cell.Top, 2, cell.Height - 2), Color.Red))
        Dim pen As iGPenStyle = grid.GridLines.Horizontal
        ' The colour is set through the type descriptor, the route a property grid takes, on the
        ' pen object the grid returns.
        ComponentModel.TypeDescriptor.GetProperties(pen)("Color").SetValue(pen, Color.Black)
        ' A normal row followed by a normal row (the random groups may put a group row after any other).
        cell = grid.Cells(Enumerable.Range(0, last).First(Function(i) grid.Rows(i).Type = iGRowType.Normal AndAlso grid.Rows(i + 1).Type = iGRowType.Normal), 3).Bounds
        ' The two bottom pixel rows of that cell are where a horizontal line must now be black.
        Assert.True(Shows(Painted(grid), New Rectangle(cell.Left, cell.Bottom - 2, cell.Width, 2), Color.Black))
        CloseAll()
    End Sub

    <Fact>
    Public Sub ColorsShowTheHeaderGroupRowAndComboButtonColours()
        Dim grid As iGrid = GridOf(Open(GetType(FormColors)))
        Dim b As Bitmap = Painted(grid)
        ' The header cell must show the header's back colour.
        Assert.True(Shows(b, grid.Header.Cells(0, 1).Bounds, grid.Header.BackColor))
        Dim fuchsia As iGRow = grid.Rows(1)
        Assert.Equal(iGRowType.ManualGroupRow, fuchsia.Type)
        Assert.True(Shows(b, fuchsia.RowTextCell.Bounds, Color.Fuchsia))
        Dim combo As Rectangle = grid.Cells(2, 2).Bounds
        ' The combo cell is clicked at its centre through the grid's own mouse handlers.
        Click(grid, Center(combo))
        ' After the click, only the 10 rightmost pixels of the cell are checked, and both blue
        ' shades must occur there.
        combo = New Rectangle(combo.Right - 10, combo.Top, 10, combo.Height)
        b = Painted(grid)
        Assert.True(Shows(b, combo, Color.SkyBlue) AndAlso Shows(b, combo, Color.FromArgb(0, 0, 192)))
        CloseAll()
    End Sub

    <Fact>
    Public Sub FormattingShowsTheFormattedValues()
        Dim grid As iGrid = GridOf(Open(GetType(FormFormatting)))
        Assert.Equal(1000, grid.Rows.Count)
        ' Row 5 is checked by pattern. The phone column must read like (123)456-78-90, and the
        ' last column like four dot-separated groups of three digits, such as 010.020.030.040.
        Assert.Matches("^The date is \d{4}/\d\d/\d\d The time is \d\d:\d\d:\d\d$", grid.Cells(5, 1).Text)
        Assert.Matches("^\(\d{3}\)\d{3}-\d\d-\d\d$", grid.Cells(5, 2).Text)
        Assert.Matches("^\d{3}\.\d{3}\.\d{3}\.\d{3}$", grid.Cells(5, 3).Text)
        CloseAll()
    End Sub

    <Fact>
    Public Sub RightToLeftMirrorsTheColumns()
        Dim form As Form = Open(GetType(FormRightToLeft))
        Dim grid As iGrid = GridOf(form)
        ' Without right-to-left, column 0 is left of column 1, and ticking the box must swap them.
        Assert.True(grid.Cells(0, 0).Bounds.Left < grid.Cells(0, 1).Bounds.Left)
        DirectCast(Find(form, "fCheckBoxRTL"), CheckBox).Checked = True
        Assert.True(grid.Cells(0, 0).Bounds.Left > grid.Cells(0, 1).Bounds.Left)
        Dim span As Rectangle = grid.Header.Cells(1, 1).Bounds
        ' Header cell (1, 1) must span columns 1 to 3: in mirrored order its right edge is column
        ' 1's and its left edge is column 3's.
        Assert.Equal(grid.Cells(0, 1).Bounds.Right, span.Right)
        Assert.Equal(grid.Cells(0, 3).Bounds.Left, span.Left)
        CloseAll()
    End Sub

    <Fact>
    Public Sub MultithreadingShowsTheNewestMessageOnTop()
        Dim grid As iGrid = GridOf(Open(GetType(FormMultithreading)))
        ' Pumps messages for three seconds so that the threads' messages reach the grid.
        Dim until As Date = Now.AddSeconds(3)
        While Now < until
            Application.DoEvents()
        End While
        Assert.True(grid.Rows.Count >= 4)
        ' Row 0's number equals the row count, so the newest message is on top.
        Assert.Equal(grid.Rows.Count, CInt(grid.Cells(0, 0).Value))
        Assert.StartsWith("Thread #", grid.Cells(0, 1).Text)
        Assert.True(Shows(Painted(grid), grid.Cells(0, 1).Bounds, grid.Cells(0, 1).BackColor))
        CloseAll()
    End Sub

    <Fact>
    Public Sub ImageSizesFitTheLargestImage()
        Dim grid As iGrid = GridOf(Open(GetType(FormImageSizes)))
        ' Row 2 and column 2 must fit a 64-pixel image, while row 0 and column 0 stay smaller.
        Assert.True(grid.Rows(2).Height >= 64 AndAlso grid.Cols(2).Width >= 64)
        Assert.True(grid.Rows(0).Height < 64 AndAlso grid.Cols(0).Width < grid.Cols(2).Width)
        CloseAll()
    End Sub

    <Fact>
    Public Sub HowToStart1ShowsTheCells()
        Dim grid As iGrid = GridOf(Open(GetType(Tutorials.Form1)))
        Assert.Equal(5, grid.Rows.Count)
        Assert.Equal("Cell text", grid.Cells(0, 0).Text)
        Assert.Equal("123", grid.Cells(2, 1).Text)
        CloseAll()
    End Sub

    <Fact>
    Public Sub HowToStart2ShowsTheFormatting()
        Dim form As Form = Open(GetType(Tutorials.Form2))
        Dim grid As iGrid = GridOf(form)
        DirectCast(Find(form, "fButtonFormat"), Button).PerformClick()
        Dim b As Bitmap = Painted(grid)
        Assert.True(Shows(b, grid.Cells(0, 0).Bounds, Color.AliceBlue))
        Assert.True(Shows(b, grid.Cells(4, 1).Bounds, Color.BurlyWood))
        CloseAll()
    End Sub

    <Fact>
    Public Sub HowToStart3FitsTheColumns()
        Dim grid As iGrid = GridOf(Open(GetType(Tutorials.Form3)))
        Assert.Equal("Cherries", grid.Cells(2, 0).Text)
        ' Column 0 must be at least as wide as "Cherries" measured in the grid's font without
        ' padding.
        Assert.True(grid.Cols(0).Width >= TextRenderer.MeasureText("Cherries", grid.Font, Size.Empty, TextFormatFlags.NoPadding).Width)
        CloseAll()
    End Sub

    <Fact>
    Public Sub SortSampleSortsByForeColour()
        Dim form As Form = Open(GetType(FormSort))
        Dim grid As iGrid = GridOf(form)
        Assert.Equal(1000, grid.Rows.Count)
        Assert.Equal("ByForeColor", grid.Cols(4).Text)
        ' The current cell is put in column 4 before the sort button is clicked.
        grid.SetCurCell(0, 4)
        DirectCast(Find(form, "fButtonSortByForeColor"), Button).PerformClick()
        For i As Integer = 1 To grid.Rows.Count - 1
            ' ToArgb values compare as signed integers. For opaque colours the order follows RGB,
            ' so Black (-16777216) comes before White (-1).
            Assert.True(grid.Cells(i - 1, 4).ForeColor.ToArgb() <= grid.Cells(i, 4).ForeColor.ToArgb())
        Next
        CloseAll()
    End Sub

    <Fact>
    Public Sub CustomDrawCellsShowTheHandlersDrawing()
        Dim grid As iGrid = GridOf(Open(GetType(FormCustomDraw)))
        Dim b As Bitmap = Painted(grid)
        Assert.True(Shows(b, grid.Cells(0, 1).Bounds, Color.LightBlue))
        Assert.True(Shows(b, grid.Header.Cells(0, 1).Bounds, Color.LightBlue))
        Assert.True(Shows(b, grid.Cells(0, 2).Bounds, Color.Black))
        ' The last row's column 1 must not have the light blue drawn in the first row.
        Assert.False(Shows(b, grid.Cells(grid.Rows.Count - 1, 1).Bounds, Color.LightBlue))
        CloseAll()
    End Sub

    <Fact>
    Public Sub StylingPaintsThroughTheKryptonPalette()
        Dim form As Form = Open(GetType(FormStyling))
        Dim grid As iGrid = GridOf(form)
        DirectCast(Find(form, "fRadioButtonStyleOffice2007Silver"), RadioButton).Checked = True
        Dim b As Bitmap = Painted(grid)
        ' After the silver style is chosen, a body cell must show Silver and a header cell must
        ' show the colour (218, 220, 224).
        Assert.True(Shows(b, grid.Cells(1, 1).Bounds, Color.Silver))
        Assert.True(Shows(b, grid.Header.Cells(0, 1).Bounds, Color.FromArgb(218, 220, 224)))
        CloseAll()
    End Sub

    <Fact>
    Public Sub CustomHeadersPointAtTheCurrentCell()
        Dim grid As iGrid = GridOf(Open(GetType(FormCustRowColHdrs)))
        Dim before As Bitmap = Painted(grid)
        grid.SetCurCell(7, 4)
        Dim b As Bitmap = Painted(grid)
        ' Before any current cell is set, cell (0, 4) has no black. After SetCurCell(7, 4), black
        ' must appear in row 0 of column 4 and in column 0 of row 7.
        Assert.False(Shows(before, grid.Cells(0, 4).Bounds, Color.Black))
        Assert.True(Shows(b, grid.Cells(0, 4).Bounds, Color.Black))
        Assert.True(Shows(b, grid.Cells(7, 0).Bounds, Color.Black))
        CloseAll()
    End Sub

End Class
