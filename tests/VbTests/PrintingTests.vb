Imports System.Drawing.Printing
Imports System.IO

' Printing through the forms; pages rendered from the document their print manager previews.
Public Class PrintingTests

    ' Opens the sample, answering the help windows' message boxes.
    Private Shared Function Show(ByVal formType As Type) As Form
        Dim form As Form = Nothing
        ' The form is set inside the lambda because AnswerBoxes takes an Action, and running Open
        ' inside it lets the timer answer message boxes raised while the form loads.
        AnswerBoxes(Sub() form = Open(formType))
        Return form
    End Function

    ''' <summary>
    ''' Searches all descendants and takes the first match. With no control of that name the index
    ''' throws, and a control of another type fails the cast.
    ''' </summary>
    Private Shared Function Find(Of T As Control)(ByVal parent As Control, ByVal name As String) As T
        Return DirectCast(parent.Controls.Find(name, True)(0), T)
    End Function

    ''' <summary>
    ''' Swapping in a PreviewPrintController makes Print draw into page images instead of on a
    ''' printer. The controller stays on the document, so a later Print also previews unless another
    ''' controller is set.
    ''' </summary>
    Private Shared Function Render(ByVal document As PrintDocument) As Bitmap()
        Dim controller As New PreviewPrintController
        document.PrintController = controller
        document.Print()
        Return controller.GetPreviewPageInfo().Select(Function(p) DirectCast(p.Image, Bitmap)).ToArray()
    End Function

    ' A printer as under Mono: one Graphics for every page of the job. Keeps each page as printed.
    Private Class OneGraphicsPrinter
        Inherits PrintController
        Public ReadOnly Pages As New List(Of Bitmap)
        ''' <summary>
        ''' One canvas serves the whole job and every page draws on it, so each finished page has to
        ''' be copied out.
        ''' </summary>
        Private ReadOnly fPage As New Bitmap(900, 1200)
        Private ReadOnly fGraphics As Graphics = Graphics.FromImage(fPage)

        ''' <summary>
        ''' Clearing to white removes the previous page. The Graphics is still the same object for
        ''' every page, so any state a page leaves on it, such as a transform or clip, reaches the
        ''' next page.
        ''' </summary>
        Public Overrides Function OnStartPage(ByVal document As PrintDocument, ByVal e As PrintPageEventArgs) As Graphics
            fGraphics.Clear(Color.White)
            Return fGraphics
        End Function

        Public Overrides Sub OnEndPage(ByVal document As PrintDocument, ByVal e As PrintPageEventArgs)
            fGraphics.Flush()
            ' The copy is needed because fPage is cleared and redrawn by the next page's
            ' OnStartPage.
            Pages.Add(New Bitmap(fPage))
        End Sub
    End Class

    ' Width of what is drawn on the page: from the leftmost to the rightmost column that is not all white.
    Private Shared Function DrawnWidth(ByVal page As Bitmap) As Integer
        ' Columns are tested left to right, so used is in ascending order. For drawing in columns
        ' 50 to 849 the width is 849 - 50 + 1 = 800. A page with nothing drawn leaves used empty,
        ' and Last throws.
        Dim used = Enumerable.Range(0, page.Width).Where(Function(x) Enumerable.Range(0, page.Height).Any(Function(y) page.GetPixel(x, y).ToArgb() <> Color.White.ToArgb())).ToList()
        Return used.Last() - used.First() + 1
    End Function

    ' Runs of the colour down the page at x.
    Private Shared Function Runs(ByVal page As Bitmap, ByVal x As Integer, ByVal color As Color) As Integer
        Dim count As Integer = 0
        ' A run is counted where the colour starts below a pixel of another colour, so a run
        ' touching y = 0 is not counted. The colour at rows 3 to 5 and at row 9 gives 2. Colours
        ' must match exactly as ARGB.
        For y As Integer = 1 To page.Height - 1
            If page.GetPixel(x, y).ToArgb() = color.ToArgb() AndAlso page.GetPixel(x, y - 1).ToArgb() <> color.ToArgb() Then count += 1
        Next
        Return count
    End Function

    ''' <summary>
    ''' Encoding to PNG bytes lets two pages be compared by content with Assert.Equal on the arrays.
    ''' </summary>
    Private Shared Function Png(ByVal page As Bitmap) As Byte()
        Using stream As New MemoryStream
            page.Save(stream, Imaging.ImageFormat.Png)
            Return stream.ToArray()
        End Using
    End Function

    <Fact>
    Public Sub PrintPreviewMenuLeavesOutMyCustomersEntryRow()
        Dim form As Form = Show(GetType(FormMyCustomers))
        Dim grid As iGrid = GridOf(form)
        ' The first item of the first menu opens a print preview dialog. AnswerBoxes stores its
        ' document in PreviewDocument and cancels the dialog.
        AnswerBoxes(Sub() form.Menu.MenuItems(0).MenuItems(0).PerformClick())
        ' The grid's outline (DemoTools' OutlineColor) ends lowest at the left margin.
        Dim bottom As Func(Of Integer) = Function()
                                              Dim page As Bitmap = Render(PreviewDocument)(0)
                                              Dim y As Integer = page.Height - 1
                                              ' Scans up from the bottom edge at the left margin.
                                              ' The colour must occur in that column, because the
                                              ' loop has no other stop.
                                              While page.GetPixel(PreviewDocument.DefaultPageSettings.Margins.Left, y).ToArgb() <> SystemColors.ControlDark.ToArgb()
                                                  y -= 1
                                              End While
                                              Return y
                                          End Function
        Dim withoutFirstRow As Integer = bottom()
        ' Each call of bottom prints the same document again, so it reads the grid as it is at
        ' that moment. With Tag cleared, the outline must end one first-row height lower: 600 with
        ' a 20-pixel row becomes 620.
        grid.Tag = Nothing
        Assert.Equal(withoutFirstRow + grid.Rows(0).Height, bottom())
        ' CloseAll runs inside AnswerBoxes so that boxes raised while the forms close are
        ' answered.
        AnswerBoxes(AddressOf CloseAll)
    End Sub

    <Fact>
    Public Sub PrintingBasicsPreviewsPagesAsOnScreenPlainOrCustomized()
        Dim form As Form = Show(GetType(FormPrintingBasics))
        Dim grid As iGrid = GridOf(form)
        grid.Rows.AddRange(50)
        AnswerBoxes(Sub() Find(Of Button)(form, "fButtonPrintPreview").PerformClick())
        Dim ps As PageSettings = PreviewDocument.DefaultPageSettings
        ' Rows per page in page-setting units, assuming every row has row 0's height and the
        ' header is printed on each page. Paper 1100, margins of 100 each, a header of 20 and rows
        ' of 18 give (1100 - 200 - 20) \ 18 = 48.
        Dim perPage As Integer = (ps.PaperSize.Height - ps.Margins.Top - ps.Margins.Bottom - grid.Header.Height) \ grid.Rows(0).Height
        Dim pages() As Bitmap = Render(PreviewDocument)
        ' The expected count is the ceiling of 150 rows over perPage: with 48 it is (150 + 47) \
        ' 48 = 4.
        Assert.Equal((150 + perPage - 1) \ perPage, pages.Length)
        Dim printer As New OneGraphicsPrinter
        ' The controller goes on the document last captured from the preview, so the Print
        ' button's job is kept in printer.Pages only if the button prints that document.
        PreviewDocument.PrintController = printer
        Find(Of Button)(form, "fButtonPrint").PerformClick()
        Assert.Equal(pages.Length, printer.Pages.Count)
        ' Equal widths on the first and last page show that nothing left on the shared Graphics by
        ' earlier pages changes the drawing.
        Assert.Equal(DrawnWidth(printer.Pages(0)), DrawnWidth(printer.Pages.Last()))
        ' Rows of the light green Check column.
        Dim x As Integer = ps.Margins.Left + grid.Cols(0).Width + grid.Cols(1).Width + 2
        Assert.Equal(perPage, Runs(pages(0), x, Color.LightGreen))
        Find(Of RadioButton)(form, "fRadioButtonPlain").Checked = True
        ' Printing the same document again after choosing Plain must leave no light green in that
        ' column.
        Assert.Equal(0, Runs(Render(PreviewDocument)(0), x, Color.LightGreen))
        ' The customized preview's fonts go when it closes, so its page is rendered while it is open.
        Dim custom As Bitmap = Nothing
        ' The page is kept through the closure, and afterwards AnswerBoxes cancels the dialog.
        AnswerBoxes(Sub() Find(Of Button)(form, "fButtonCustomPreview").PerformClick(), onPreview:=Sub(document) custom = Render(document)(0))
        ' x - 3 is the last pixel column of the second column, one pixel left of where the third
        ' column starts.
        Assert.NotEqual(0, Runs(custom, x - 3, Color.Blue))
        CloseAll()
    End Sub

    <Fact>
    Public Sub CustomPrintPreviewShowsPagesOfThePopulatedGrid()
        Dim form As Form = Show(GetType(FormCustomPrintPreview))
        Dim preview As PrintPreviewControl = Find(Of PrintPreviewControl)(form, "fPrintPreviewControl")
        Dim populate As Func(Of Integer, Integer) = Function(rows)
                                                        Find(Of NumericUpDown)(form, "fNumericUpDownRowCount").Value = rows
                                                        Find(Of Button)(form, "fButtonPopulate").PerformClick()
                                                        Find(Of Button)(form, "fButtonPreview").PerformClick()
                                                        ' Renders whatever document the preview control
                                                        ' holds after Preview, so the count is of the
                                                        ' freshly populated grid.
                                                        Return Render(preview.Document).Length
                                                    End Function
        Dim pages As Integer = populate(30)
        Assert.Equal(pages.ToString(), Find(Of TextBox)(form, "fTextBoxPageCount").Text)
        ' The page number box counts from 1 and StartPage counts from 0, so page N shows as
        ' StartPage N - 1.
        Find(Of NumericUpDown)(form, "fNumericUpDownPageNumber").Value = pages
        Assert.Equal(pages - 1, preview.StartPage)
        Find(Of Button)(form, "fButtonZoomIn").PerformClick()
        Assert.Equal(1.5, preview.Zoom)
        ' Five rows must still give at least one page but fewer pages than thirty rows gave, which
        ' needs pages to be at least 2.
        Assert.InRange(populate(5), 1, pages - 1)
        CloseAll()
    End Sub

    ' The page footer set in the Preferences' property grid to what its page number macros printed on page 1.
    <Fact>
    Public Sub PreferencesChangeThePreview()
        Dim form As Form = Show(GetType(FormCustomPrintPreview))
        Dim preview As PrintPreviewControl = Find(Of PrintPreviewControl)(form, "fPrintPreviewControl")
        Find(Of Button)(form, "fButtonPreview").PerformClick()
        Dim before() As Bitmap = Render(preview.Document)
        ' The Preferences click shows the dialog, and the test goes on only once it closes. The
        ' dialog is therefore driven from this timer, whose ticks run in the dialog's message
        ' loop.
        Using timer As New Timer With {.Interval = 100}
            AddHandler timer.Tick, Sub()
                                       Dim dialog As Form = Application.OpenForms.OfType(Of FormPrintingPreferences)().FirstOrDefault()
                                       If dialog Is Nothing Then Return
                                       ' Stopping first makes the handler act on the dialog only
                                       ' once.
                                       timer.Stop()
                                       Dim item As GridItem = Find(Of PropertyGrid)(dialog, "fPropertyGrid").SelectedGridItem
                                       ' The selected item may be anywhere in the tree, so the
                                       ' walk climbs to the root before taking the footer path by
                                       ' name.
                                       While item.Parent IsNot Nothing
                                           item = item.Parent
                                       End While
                                       item = item.GridItems("PageFooter").GridItems("MiddleSection").GridItems("Text")
                                       ' The text is written through the property descriptor onto
                                       ' its parent's value, the footer section object. With 3
                                       ' pages it reads "- Page 1 of 3 -", the text that page 1
                                       ' printed from its macros.
                                       item.PropertyDescriptor.SetValue(item.Parent.Value, "- Page 1 of " & before.Length & " -")
                                       Find(Of Button)(dialog, "fButtonOK").PerformClick()
                                   End Sub
            timer.Start()
            Find(Of Button)(form, "fButtonPreferences").PerformClick()
        End Using
        Find(Of Button)(form, "fButtonPreview").PerformClick()
        Dim after() As Bitmap = Render(preview.Document)
        ' Page 1 must be byte-identical, since the literal matches what the macros produced there.
        ' Page 2 must differ because the literal still says page 1.
        Assert.Equal(Png(before(0)), Png(after(0)))
        Assert.NotEqual(Png(before(1)), Png(after(1)))
        CloseAll()
    End Sub

End Class
