/*
 * Prints a 100-row, two-column grid to a preview controller and counts coloured runs in column A
 * of each page image to see how many rows were drawn. The tests check page counts, row filtering,
 * forced group expansion, the plain style and footer macros against that count or against whole
 * page images.
 */
using System.Collections.Generic;
using System.Drawing;
using System.Drawing.Printing;
using System.Linq;
using EvteRio.Windows.iGridLib;
using EvteRio.Windows.iGridLib.Printing;
using Xunit;

// Needs a printer (Mono's page settings ask for one): cups with the PDF printer, as in .ci/run.
public class PrintManagerTests {
    // 100 rows 20 high in red and blue, in two columns, on 500 x 700 paper with 100 margins: a 300 x 500 area.
    static iGPrintManager Manager() {
        var grid = new iGrid();
        grid.DefaultRow.Height = 20;
        grid.Cols.Add("A", 100);
        grid.Cols.Add("B", 100);
        grid.Rows.Count = 100;
        for (int i = 0; i < 100; i++) {
            grid.Cells[i, 0].Value = i;
            // Alternating colours make neighbouring rows differ, so each drawn row forms its own
            // run.
            grid.Cells[i, 0].BackColor = i % 2 == 0 ? Color.Red : Color.Blue;
        }
        var pm = new iGPrintManager { Grid = grid };
        pm.Document.DefaultPageSettings.PaperSize = new PaperSize("Test", 500, 700);
        pm.Document.DefaultPageSettings.Margins = new Margins(100, 100, 100, 100);
        return pm;
    }

    /// <summary>
    /// This is the 500-high printable area less the header, split into 20-high rows. For example, a
    /// 20-high header would give (500 - 20) / 20 = 24.
    /// </summary>
    static int RowsPerPage(iGPrintManager pm) => (500 - pm.Grid.Header.Height) / 20;

    static Bitmap[] Render(iGPrintManager pm) {
        var controller = new PreviewPrintController();
        pm.Document.PrintController = controller;
        pm.Document.Print();
        // Each preview image is copied to a Bitmap so its pixels can be read.
        return controller.GetPreviewPageInfo().Select(p => new Bitmap(p.Image)).ToArray();
    }

    // Rows drawn in column A: runs of red or blue down the page.
    static int RowsDrawn(Bitmap page) {
        int runs = 0;
        // Starting at 1 keeps y - 1 on the page.
        for (int y = 1; y < page.Height; y++) {
            int c = page.GetPixel(150, y).ToArgb();
            // A run starts at a red or blue pixel that differs from the pixel above it.
            if ((c == Color.Red.ToArgb() || c == Color.Blue.ToArgb()) && c != page.GetPixel(150, y - 1).ToArgb()) runs++;
        }
        return runs;
    }

    [Fact]
    public void PagesFollowRowsAndColumns() {
        var pm = Manager();
        // This is ceiling division. With 24 rows per page, (100 + 23) / 24 = 5 pages.
        int perPage = RowsPerPage(pm), pages = (100 + perPage - 1) / perPage;
        Assert.Equal(pages, pm.CalcPageCount());
        var drawn = Render(pm);
        Assert.Equal(pages, drawn.Length);
        Assert.Equal(perPage, RowsDrawn(drawn[0]));
        // The last page holds the remainder: 100 - 4 * 24 = 4 rows in the example above.
        Assert.Equal(100 - (pages - 1) * perPage, RowsDrawn(drawn[pages - 1]));
        // The columns now total 350 against a 300-wide area, so each band of rows is split across
        // two pages.
        pm.Grid.Cols[1].Width = 250;
        Assert.Equal(2 * pages, pm.CalcPageCount());
    }

    [Fact]
    public void PlainStyleDropsTheScreenColours() {
        var pm = Manager();
        pm.PrintingStyle = iGPrintingStyle.NoCompoundImage;
        // With this style, no red or blue run appears in column A.
        Assert.Equal(0, RowsDrawn(Render(pm)[0]));
    }

    [Fact]
    public void FilterRowLeavesRowsOut() {
        var pm = Manager();
        var asked = new List<int>();
        pm.FilterRow += (sender, e) => {
            Assert.Same(pm.Grid, e.Grid);
            asked.Add(e.RowIndex);
            e.PrintRow = e.RowIndex < 10;
        };
        var drawn = Render(pm);
        // FilterRow is raised once for each row, in order.
        Assert.Equal(Enumerable.Range(0, 100), asked);
        Assert.Single(drawn);
        // The ten kept rows fit on one page.
        Assert.Equal(10, RowsDrawn(drawn[0]));
    }

    [Fact]
    public void ForceExpandGroupsPrintsCollapsedGroups() {
        var pm = Manager();
        foreach (var row in pm.Grid.Rows) row.Level = 1;
        pm.Grid.Rows[0].Type = pm.Grid.Rows[50].Type = iGRowType.ManualGroupRow;
        pm.Grid.Rows[0].Level = pm.Grid.Rows[50].Level = 0;
        // Collapsing row 0 hides rows 1 to 49, so only row 0 and rows 50 to 99 (51 rows) are
        // offered to FilterRow.
        pm.Grid.Rows[0].Expanded = false;
        int asked = 0;
        pm.FilterRow += (sender, e) => asked++;
        pm.CalcPageCount();
        Assert.Equal(51, asked);
        pm.ForceExpandGroups = true;
        pm.CalcPageCount();
        // The count accumulates, and forcing expansion offers all 100 rows.
        Assert.Equal(51 + 100, asked);
    }

    [Fact]
    public void PageFooterReplacesPageNumberMacros() {
        var pm = Manager();
        pm.PageFooter.MiddleSection.Text = "- Page %[PageNumber] of %[PageCount] -";
        var literal = Manager();
        int pages = pm.CalcPageCount();
        literal.PageFooter.MiddleSection.Text = "- Page 2 of " + pages + " -";
        // The second page with the macros matches the literal "Page 2 of N". The first page
        // differs because the literal still reads 2.
        Assert.Equal(Pixels(Render(literal)[1]), Pixels(Render(pm)[1]));
        Assert.NotEqual(Pixels(Render(literal)[0]), Pixels(Render(pm)[0]));
    }

    static int[] Pixels(Bitmap b) =>
        Enumerable.Range(0, b.Width * b.Height).Select(i => b.GetPixel(i % b.Width, i / b.Width).ToArgb()).ToArray();
}
