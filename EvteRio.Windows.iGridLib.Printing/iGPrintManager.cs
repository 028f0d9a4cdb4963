/*
 * Prints an iGrid through a PrintDocument the manager creates and owns, showing each visible
 * column and printable row in screen order. BeginPrint runs Layout, which gathers the printable
 * rows into fRows, splits the visible columns into bands that fit the margin width, and cuts each
 * band's rows into pages; the result goes into fPages with the range of pages to print. PrintPage
 * then draws one page per call through DrawPage, DrawBand and DrawGrid, advancing fPage until it
 * reaches fLastPage. Cell and header looks come from Pick, which takes a cell's own value and then
 * its styles' values. Grid must be set before printing or before CalcPageCount.
 */
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Drawing.Printing;
using System.Linq;
using System.Windows.Forms;
using EvteRio.Windows.iGridLib;

namespace EvteRio.Windows.iGridLib.Printing {
    /// <summary>
    /// Prints a grid: its visible columns and rows as the grid shows them, split over as many pages
    /// as the rows and columns need, with document and page headers and footers.
    /// </summary>
    public class iGPrintManager : Component {
        /// <summary>
        /// cGap is the space under each header or footer band and the group box. cLevelIndent is
        /// the indent per group level for group rows. cButtonWidth is the width taken from a cell's
        /// text for each ellipsis or combo button.
        /// </summary>
        const int cGap = 5, cLevelIndent = 16, cButtonWidth = 16;

        // A page: a band of columns and a run of the printed rows.
        class Page {
            /// <summary>
            /// Every page of one band shares this same list. An empty list means no visible
            /// columns.
            /// </summary>
            internal List<iGCol> Cols;
            /// <summary>
            /// First indexes fRows, and Count is the number of rows from there. Count is 0 on the
            /// one page each band gets when no row is printable.
            /// </summary>
            internal int First, Count;
        }

        /// <summary>
        /// Filled by every Layout call, so a CalcPageCount call made during a print job would
        /// replace the rows the pages index.
        /// </summary>
        List<iGRow> fRows;
        /// <summary>
        /// Read while drawing, both for page placement and for the %[PageCount] total.
        /// </summary>
        List<Page> fPages;
        /// <summary>
        /// fPage is the zero-based layout index of the next page to draw; fLastPage is the
        /// exclusive end of the range.
        /// </summary>
        int fPage, fLastPage;

        public iGPrintManager() {
            Document = new PrintDocument();
            Document.BeginPrint += Document_BeginPrint;
            Document.PrintPage += Document_PrintPage;
        }

        /// <summary>
        /// Raised during Layout for each row that is visible and not hidden under a collapsed or
        /// hidden row, so once per CalcPageCount call and once per print job.
        /// </summary>
        public event FilterRowEventHandler FilterRow;

        public iGrid Grid { get; set; }
        public PrintDocument Document { get; }
        /// <summary>
        /// The document header prints only on the first layout page and the document footer only on
        /// the last. The page header and footer print on every page.
        /// </summary>
        public iGPrintHeaderFooter DocumentHeader { get; } = new iGPrintHeaderFooter();
        public iGPrintHeaderFooter DocumentFooter { get; } = new iGPrintHeaderFooter();
        public iGPrintHeaderFooter PageHeader { get; } = new iGPrintHeaderFooter();
        public iGPrintHeaderFooter PageFooter { get; } = new iGPrintHeaderFooter();

        /// <summary>
        /// With this set, rows under a collapsed group row are printed. Rows under a collapsed
        /// normal row or a hidden row stay out either way.
        /// </summary>
        [DefaultValue(false)]
        public bool ForceExpandGroups { get; set; }
        [DefaultValue(typeof(Color), "Gray")]
        public Color GridLineColor { get; set; } = Color.Gray;
        [DefaultValue(typeof(Color), "Black")]
        public Color OutlineColor { get; set; } = Color.Black;
        /// <summary>
        /// Only the ellipsis button depends on this; check boxes and combo buttons are drawn with
        /// either value.
        /// </summary>
        [DefaultValue(iGPrintCellControls.All)]
        public iGPrintCellControls PrintCellControls { get; set; }
        [DefaultValue(iGPrintGroupBox.None)]
        public iGPrintGroupBox PrintGroupBox { get; set; }
        [DefaultValue(iGPrintingStyle.Screen)]
        public iGPrintingStyle PrintingStyle { get; set; }
        [DefaultValue(iGPrintingOptions.PrintCellImages | iGPrintingOptions.PrintGroupRows | iGPrintingOptions.PrintGroupRowImages | iGPrintingOptions.FollowColGridLines)]
        public iGPrintingOptions PrintingOptions { get; set; } =
            iGPrintingOptions.PrintCellImages | iGPrintingOptions.PrintGroupRows | iGPrintingOptions.PrintGroupRowImages | iGPrintingOptions.FollowColGridLines;

        /// <summary>
        /// This runs a full layout, raising FilterRow and replacing fRows, and counts every page
        /// regardless of the printer's page range.
        /// </summary>
        public int CalcPageCount() => Layout().Count;

        /// <summary>Whether the page margins leave room and lie inside the printer's printable area (Mono gives none: then the paper's).</summary>
        public bool IsDocInPrintableArea() {
            var area = Document.DefaultPageSettings.PrintableArea;
            // The bounds come from the paper size less the margins, so margins wider than the
            // paper give a zero or negative width and the method returns false.
            var bounds = MarginBounds();
            return bounds.Width > 0 && bounds.Height > 0 && (area.IsEmpty ? new RectangleF(Point.Empty, Paper()) : area).Contains(bounds);
        }

        public void Print() {
            // Mono's preview control leaves its preview controller on the document.
            if (Document.PrintController.IsPreview) Document.PrintController = new StandardPrintController();
            Document.Print();
        }

        public void PrintPreview() {
            // Else Mono's new preview control would print into the controller a former one left on the document.
            Document.PrintController = new StandardPrintController();
            using (var dialog = new PrintPreviewDialog { Document = Document })
                dialog.ShowDialog();
        }

        public void PrintPreview(iGrid grid) {
            Grid = grid;
            PrintPreview();
        }

        public DialogResult PageSetup() {
            using (var dialog = new PageSetupDialog { Document = Document })
                return dialog.ShowDialog();
        }

        /// <summary>
        /// Page numbers in the settings are one-based and inclusive. For example, FromPage 2,
        /// ToPage 5 on a 3-page layout gives fPage 1 and fLastPage 3, which prints layout pages 2
        /// and 3. FromPage 4 there gives 3 &gt;= 3, which cancels the job.
        /// </summary>
        void Document_BeginPrint(object sender, PrintEventArgs e) {
            fPages = Layout();
            var ps = Document.PrinterSettings;
            bool some = ps.PrintRange == PrintRange.SomePages;
            fPage = some ? ps.FromPage - 1 : 0;
            fLastPage = some ? Math.Min(ps.ToPage, fPages.Count) : fPages.Count;
            e.Cancel = fPage >= fLastPage;
        }

        void Document_PrintPage(object sender, PrintPageEventArgs e) {
            // On a printer, points scaled to hundredths of an inch are its Display unit, and Mono places text by them.
            // Mono hands every page of a print job the same Graphics: the unit and scale are undone after each page.
            var state = e.Graphics.Save();
            if (!Document.PrintController.IsPreview) {
                e.Graphics.PageUnit = GraphicsUnit.Point;
                // One hundredth of an inch is 0.72 point, so this keeps drawing coordinates in
                // hundredths of an inch while the unit is points.
                e.Graphics.ScaleTransform(0.72f, 0.72f);
            }
            DrawPage(e.Graphics, fPage);
            e.Graphics.Restore(state);
            // Pages keep their layout numbers, so a partial range prints the same page numbers as
            // a full print.
            e.HasMorePages = ++fPage < fLastPage;
        }

        /// <summary>
        /// PaperSize is always given upright in hundredths of an inch, so width and height are
        /// swapped in landscape.
        /// </summary>
        Size Paper() {
            var ps = Document.DefaultPageSettings;
            return ps.Landscape ? new Size(ps.PaperSize.Height, ps.PaperSize.Width) : new Size(ps.PaperSize.Width, ps.PaperSize.Height);
        }

        // The page less its margins, from the paper (Mono's PageSettings.Bounds already leaves the margins out).
        Rectangle MarginBounds() {
            var m = Document.DefaultPageSettings.Margins;
            // For example, an 850 by 1100 paper with margins of 100 on all sides gives (100, 100,
            // 650, 900).
            return new Rectangle(m.Left, m.Top, Paper().Width - m.Left - m.Right, Paper().Height - m.Top - m.Bottom);
        }

        /// <summary>
        /// True when any bit of the option is set in PrintingOptions.
        /// </summary>
        bool Has(iGPrintingOptions option) => (PrintingOptions & option) != 0;

        #region Layout

        // The rows to print: visible, not inside a collapsed row (unless groups are forced open), and kept by FilterRow.
        List<iGRow> PrintableRows() {
            var rows = new List<iGRow>();
            // int.MaxValue means no collapsed or hidden ancestor is open. Otherwise it holds the
            // level of the row whose descendants are being skipped.
            int collapsedLevel = int.MaxValue;
            foreach (iGRow r in Grid.Rows) {
                // Deeper rows are inside the collapsed row; the first row at the same or a lower
                // level ends the skip. For example, after a collapsed level-0 group, every level-1
                // row is skipped until the next level-0 row.
                if (r.Level > collapsedLevel) continue;
                collapsedLevel = int.MaxValue;
                // A hidden row hides its descendants too. The level is recorded before the
                // group-row check below, so children of an unprinted group row still follow its
                // collapsed state.
                if (!r.Visible || !r.Expanded && !(ForceExpandGroups && r.Type != iGRowType.Normal)) collapsedLevel = r.Level;
                if (!r.Visible || r.Type != iGRowType.Normal && !Has(iGPrintingOptions.PrintGroupRows)) continue;
                // PrintRow starts true, so with no handler every row that reaches here is printed.
                var e = new iGFilterRowEventArgs(Grid, r.Index);
                FilterRow?.Invoke(this, e);
                if (e.PrintRow) rows.Add(r);
            }
            return rows;
        }

        /// <summary>
        /// Columns in display order, hidden ones included, so header spans can be indexed as the
        /// grid counts them.
        /// </summary>
        List<iGCol> OrderedCols() => Enumerable.Range(0, Grid.Cols.Count).Select(i => Grid.Cols.FromOrder(i)).ToList();

        /// <summary>
        /// GetHeight at 100 dpi gives the line height in hundredths of an inch, the page unit,
        /// rounded up.
        /// </summary>
        static int TextHeight(Font font) => (int)Math.Ceiling(font.GetHeight(100));

        static IEnumerable<iGPrintSection> Sections(iGPrintHeaderFooter hf) => new[] { hf.LeftSection, hf.MiddleSection, hf.RightSection };

        static int BandHeight(iGPrintHeaderFooter hf) =>
            Sections(hf).Where(s => !string.IsNullOrEmpty(s.Text)).Select(s => TextHeight(s.Font) + cGap).DefaultIfEmpty(0).Max();

        int HeaderHeight => Grid.Header.Visible ? Grid.Header.Height : 0;

        /// <summary>
        /// The grid font height plus 12 of padding plus cGap. It is 0 when PrintGroupBox is None or
        /// the grid hides its group box.
        /// </summary>
        int GroupBoxHeight => PrintGroupBox != iGPrintGroupBox.None && Grid.GroupBox.Visible ? Grid.Font.Height + 12 + cGap : 0;

        // Pages run down the rows of one band of columns, then on to the next band.
        List<Page> Layout() {
            var area = MarginBounds();
            fRows = PrintableRows();
            var bands = new List<List<iGCol>>();
            int width = 0;
            foreach (var c in OrderedCols().Where(c => c.Visible)) {
                // A new band starts when adding the column would pass the margin width. The width
                // > 0 test puts a column wider than the page alone in its band, with no empty band
                // before it. For example, with 650 of room, widths 300, 300 and 100 give bands
                // {300, 300} and {100}.
                if (bands.Count == 0 || width > 0 && width + c.Width > area.Width) {
                    bands.Add(new List<iGCol>());
                    width = 0;
                }
                bands[bands.Count - 1].Add(c);
                width += c.Width;
            }
            // With no visible columns there is still one band, so the pages and their headers and
            // footers are still laid out.
            if (bands.Count == 0) bands.Add(new List<iGCol>());
            int fixedHeight = BandHeight(PageHeader) + BandHeight(PageFooter) + HeaderHeight;
            int firstPageHeight = BandHeight(DocumentHeader) + GroupBoxHeight, lastPageHeight = BandHeight(DocumentFooter);
            var pages = new List<Page>();
            foreach (var band in bands) {
                int i = 0;
                do {
                    // Only the very first page, the first band's first page, also loses the
                    // document header and group box height, matching DrawPage's index == 0 test.
                    int room = area.Height - fixedHeight - (pages.Count == 0 ? firstPageHeight : 0), n = 0, used = 0;
                    while (i + n < fRows.Count && (n == 0 || used + fRows[i + n].Height <= room)) used += fRows[i + n++].Height;
                    // The document footer goes on the last page; a row moves on when it leaves no room for it.
                    if (band == bands[bands.Count - 1] && i + n == fRows.Count && used + lastPageHeight > room && n > 1) n--;
                    // When the last row is moved off, n > 1 keeps at least one row here and the
                    // do-while loop starts a new page with the moved row.
                    pages.Add(new Page { Cols = band, First = i, Count = n });
                    i += n;
                } while (i < fRows.Count);
            }
            return pages;
        }

        #endregion

        #region Drawing

        /// <summary>
        /// The page header, the document header and the group box stack down from the top margin,
        /// and the grid starts under them. Footers are placed up from the bottom margin.
        /// </summary>
        void DrawPage(Graphics g, int index) {
            var area = MarginBounds();
            var page = fPages[index];
            int y = area.Top;
            y += DrawBand(g, PageHeader, area.Left, y, area.Width, index);
            if (index == 0) {
                y += DrawBand(g, DocumentHeader, area.Left, y, area.Width, index);
                if (GroupBoxHeight > 0) DrawGroupBox(g, new Rectangle(area.Left, y, area.Width, GroupBoxHeight - cGap));
                y += GroupBoxHeight;
            }
            int footer = BandHeight(PageFooter);
            // BandHeight includes cGap, so adding cGap puts the text flush with the bottom margin.
            // For example, a bottom of 1000 and a footer of 25 (20 text + 5 gap) draw at y = 980.
            DrawBand(g, PageFooter, area.Left, area.Bottom - footer + cGap, area.Width, index);
            if (index == fPages.Count - 1)
                DrawBand(g, DocumentFooter, area.Left, area.Bottom - footer - BandHeight(DocumentFooter) + cGap, area.Width, index);
            DrawGrid(g, page, area.Left, y);
        }

        /// <summary>
        /// Each section gets the full width, and its alignment places it at the left, centre or
        /// right.
        /// </summary>
        int DrawBand(Graphics g, iGPrintHeaderFooter hf, int x, int y, int width, int pageIndex) {
            var aligns = new[] { StringAlignment.Near, StringAlignment.Center, StringAlignment.Far };
            var sections = Sections(hf).ToArray();
            for (int i = 0; i < 3; i++) {
                if (string.IsNullOrEmpty(sections[i].Text)) continue;
                // The page number is one-based from the layout index, and the count is every
                // layout page.
                string text = sections[i].Text.Replace("%[PageNumber]", (pageIndex + 1).ToString()).Replace("%[PageCount]", fPages.Count.ToString());
                using (var sf = new StringFormat { Alignment = aligns[i], FormatFlags = StringFormatFlags.NoWrap })
                    g.DrawString(text, sections[i].Font, Brushes.Black, new RectangleF(x, y, width, TextHeight(sections[i].Font)), sf);
            }
            // The tallest section plus the gap is returned even though every section is drawn at
            // y, so the caller's y moves past the whole band.
            return BandHeight(hf);
        }

        void DrawGroupBox(Graphics g, Rectangle r) {
            // The group box takes the header-and-group-row colours in the non-Screen styles.
            Fill(g, PrintColor(SystemColors.ControlDark, true, false), r);
            using (var pen = new Pen(OutlineColor)) g.DrawRectangle(pen, r.X, r.Y, r.Width - 1, r.Height - 1);
            var font = Grid.Font;
            int x = r.X + 6;
            if (PrintGroupBox == iGPrintGroupBox.ShowCaption) {
                const string caption = "Grouped by:";
                g.DrawString(caption, font, Brushes.Black, x, r.Y + 6);
                x += (int)g.MeasureString(caption, font).Width + 6;
            }
            // The grouped columns, as header buttons.
            foreach (var col in Grid.GroupObject as IEnumerable<iGCol> ?? Enumerable.Empty<iGCol>()) {
                var text = col.Text;
                // Each button is its text width plus 10 wide, and the next one starts 6 further
                // on.
                var box = new Rectangle(x, r.Y + 3, (int)g.MeasureString(text, font).Width + 10, r.Height - 6);
                Fill(g, PrintColor(SystemColors.Control, true, false), box);
                using (var pen = new Pen(GridLineColor)) g.DrawRectangle(pen, box);
                using (var brush = new SolidBrush(PrintColor(SystemColors.ControlText, true, true))) g.DrawString(text, font, brush, box.X + 5, box.Y + 3);
                x = box.Right + 6;
            }
        }

        void DrawGrid(Graphics g, Page page, int left, int top) {
            // The band's width is the sum of its column widths, and every row, line and the
            // outline use it.
            int width = page.Cols.Sum(c => c.Width), y = top;
            // An empty band has no header, since DrawHeader reads its first column.
            if (HeaderHeight > 0 && page.Cols.Count > 0) DrawHeader(g, page.Cols, left, y);
            y += HeaderHeight;
            using (var line = new Pen(GridLineColor)) {
                for (int k = page.First; k < page.First + page.Count; k++) {
                    var row = fRows[k];
                    // A group row is one row-text cell spanning the band, indented by its level,
                    // and it repeats on every band.
                    if (row.Type != iGRowType.Normal) {
                        int indent = row.Level * cLevelIndent;
                        DrawCell(g, row.RowTextCell, new Rectangle(left + indent, y, width - indent, row.Height), true);
                    } else {
                        // When row text is shown, the normal cells take NormalCellHeight and the
                        // row text cell fills the rest of the row beneath them.
                        int h = Grid.RowTextVisible ? row.NormalCellHeight : row.Height, x = left;
                        foreach (var col in page.Cols) {
                            DrawCell(g, Grid.Cells[row.Index, col.Index], new Rectangle(x, y, col.Width, h), false);
                            x += col.Width;
                            if (Has(iGPrintingOptions.FollowColGridLines)) g.DrawLine(line, x - 1, y, x - 1, y + h - 1);
                        }
                        if (Grid.RowTextVisible) DrawCell(g, row.RowTextCell, new Rectangle(left, y + h, width, row.Height - h), false);
                    }
                    y += row.Height;
                    // Each row ends with a horizontal grid line on its last pixel row.
                    g.DrawLine(line, left, y - 1, left + width - 1, y - 1);
                }
            }
            // The outline frames the header and all of this page's rows.
            using (var pen = new Pen(OutlineColor)) g.DrawRectangle(pen, left, top, width - 1, y - top - 1);
        }

        // Header cells, spans included; the header's rows are placed as the grid places them.
        void DrawHeader(Graphics g, List<iGCol> cols, int left, int top) {
            var all = OrderedCols();
            int rows = Grid.Header.Rows.Count;
            // owner maps each slot (display order, header row) to the header cell covering it.
            // Slots are claimed in row-major order, and the first cell to claim a slot keeps it.
            // Spans are clipped at the header's edges.
            var owner = new iGColHdr[all.Count, rows];
            for (int r = 0; r < rows; r++)
                for (int i = 0; i < all.Count; i++) {
                    if (owner[i, r] != null) continue;
                    var hdr = Grid.Header.Cells[r, all[i].Index];
                    for (int i2 = i; i2 < i + hdr.SpanCols && i2 < all.Count; i2++)
                        for (int r2 = r; r2 < r + hdr.SpanRows && r2 < rows; r2++)
                            if (owner[i2, r2] == null) owner[i2, r2] = hdr;
                }
            // Each cell keeps its distance above this bottom from the screen. For example, with
            // HeaderHeight 40, a bottom of 40 and b.Y of 20, the cell is drawn 20 below top.
            int bottom = Grid.Header.Cells[0, cols[0].Index].Bounds.Bottom;
            // A spanning cell is drawn once per page, at the first band column it covers.
            var drawn = new HashSet<iGColHdr>();
            int x = left;
            for (int k = 0; k < cols.Count; k++) {
                int order = all.IndexOf(cols[k]);
                for (int r = 0; r < rows; r++) {
                    var hdr = owner[order, r];
                    var b = hdr.Bounds;
                    // A cell with empty bounds is not drawn.
                    if (b.IsEmpty || !drawn.Add(hdr)) continue;
                    int w = 0;
                    // The width counts only this band's consecutive columns owned by the cell, so
                    // a span cut by a band edge draws only its part on each band.
                    for (int k2 = k; k2 < cols.Count && owner[all.IndexOf(cols[k2]), r] == hdr; k2++) w += cols[k2].Width;
                    DrawHeaderCell(g, hdr, new Rectangle(x, top + HeaderHeight - (bottom - b.Y), w, b.Height));
                }
                x += cols[k].Width;
            }
        }

        void DrawHeaderCell(Graphics g, iGColHdr hdr, Rectangle r) {
            var col = Grid.Cols[hdr.ColIndex];
            // Header looks fall back from the header cell to the column's header style, then the
            // default column's.
            var styles = new[] { col.ColHdrStyle, Grid.DefaultCol.ColHdrStyle }.Where(s => s != null).ToList();
            var back = Pick(hdr.BackColor, styles, s => s.BackColor, Grid.Header.BackColor.IsEmpty ? SystemColors.Control : Grid.Header.BackColor);
            Fill(g, PrintColor(back, true, false), r);
            using (var pen = new Pen(GridLineColor)) g.DrawRectangle(pen, r.X, r.Y, r.Width - 1, r.Height - 1);
            // The image gets the cell inset by 2 on each side, and the text gets what the image
            // leaves.
            var text = DrawImage(g, Has(iGPrintingOptions.PrintCellImages) ? Pick(hdr.ImageList, styles, s => s.ImageList, Grid.Header.ImageList) : null,
                hdr.ImageIndex, Pick(hdr.ImageAlign, styles, s => s.ImageAlign, iGContentAlignment.MiddleLeft), Rectangle.Inflate(r, -2, 0));
            DrawText(g, Convert.ToString(hdr.Value), Pick(null, styles, s => s.Font, Grid.Font),
                PrintColor(Pick(hdr.ForeColor, styles, s => s.ForeColor, SystemColors.ControlText), true, true),
                Pick(hdr.TextAlign, styles, s => s.TextAlign, iGContentAlignment.MiddleLeft),
                (Pick(hdr.TextFormatFlags, styles, s => s.TextFormatFlags, default) & iGStringFormatFlags.WordWrap) != 0, text);
        }

        // A cell: background, cell controls, image and text, from the cell's own settings and then its styles.
        void DrawCell(Graphics g, iGCell cell, Rectangle r, bool groupRow) {
            // The background is filled before the type is known, so check cells also get their
            // back colour.
            var styles = CellStyles(cell);
            Fill(g, PrintColor(Pick(cell.BackColor, styles, s => s.BackColor, Grid.BackColor), groupRow, false), r);
            var text = Rectangle.Inflate(r, -2, 0);
            var type = Pick(cell.Type, styles, s => s.Type, iGCellType.Text);
            var flags = Pick(cell.TypeFlags, styles, s => s.TypeFlags, default);
            if (type == iGCellType.Check) {
                var box = new Rectangle(r.X + (r.Width - 13) / 2, r.Y + (r.Height - 13) / 2, 13, 13);
                // A CheckState value is used as is, a true bool means checked, and any other value
                // prints unchecked.
                var state = cell.Value is CheckState cs ? cs : cell.Value is bool b && b ? CheckState.Checked : CheckState.Unchecked;
                if (state == CheckState.Indeterminate) ControlPaint.DrawMixedCheckBox(g, box, ButtonState.Checked | ButtonState.Flat);
                else ControlPaint.DrawCheckBox(g, box, (state == CheckState.Checked ? ButtonState.Checked : ButtonState.Normal) | ButtonState.Flat);
                // Check cells print only the box: no image, text or buttons.
                return;
            }
            if ((flags & iGCellTypeFlags.HasEllipsisButton) != 0 && PrintCellControls == iGPrintCellControls.All) {
                // The button is cut from the right of the text area, 2 in from its new right edge.
                text.Width -= cButtonWidth;
                var button = new Rectangle(text.Right + 2, r.Y + 1, cButtonWidth - 1, r.Height - 2);
                ControlPaint.DrawButton(g, button, ButtonState.Flat);
                using (var sf = new StringFormat { Alignment = StringAlignment.Center, LineAlignment = StringAlignment.Center })
                    g.DrawString("...", Grid.Font, Brushes.Black, button, sf);
            }
            // A combo button is cut after any ellipsis button, so it sits to the ellipsis button's
            // left.
            if (Pick(cell.DropDownControl, styles, s => s.DropDownControl, null) != null) {
                text.Width -= cButtonWidth;
                ControlPaint.DrawComboButton(g, new Rectangle(text.Right + 2, r.Y + 1, cButtonWidth - 1, r.Height - 2), ButtonState.Flat);
            }
            var images = Has(groupRow ? iGPrintingOptions.PrintGroupRowImages : iGPrintingOptions.PrintCellImages)
                ? Pick(cell.ImageList, styles, s => s.ImageList, Grid.ImageList) : null;
            text = DrawImage(g, images, cell.ImageIndex, Pick(cell.ImageAlign, styles, s => s.ImageAlign, iGContentAlignment.MiddleLeft), text);
            // The own value passed is the unset default, so only the styles decide wrapping,
            // through either WordWrap flag.
            bool wrap = (Pick(iGCellFlags.NotSet, styles, s => s.Flags, default) & iGCellFlags.WordWrap) != 0 ||
                (Pick(default(iGStringFormatFlags), styles, s => s.TextFormatFlags, default) & iGStringFormatFlags.WordWrap) != 0;
            DrawText(g, cell.Text, Pick(cell.Font, styles, s => s.Font, Grid.Font),
                PrintColor(Pick(cell.ForeColor, styles, s => s.ForeColor, Grid.ForeColor), groupRow, true),
                Pick(cell.TextAlign, styles, s => s.TextAlign, iGContentAlignment.MiddleLeft), wrap, text);
        }

        // The styles a cell takes unset values from, in order: its own, its group level's, its column's and the default column's.
        List<iGCellStyle> CellStyles(iGCell cell) {
            var levels = Grid.GroupRowLevelStyles;
            // A level style applies only to a group row's row-text cell. The level is clamped to
            // the array, so level 5 with 3 styles uses the last, and a negative level uses the
            // first.
            var level = cell.IsRowText && cell.Row.Type != iGRowType.Normal && levels != null && levels.Length > 0
                ? levels[Math.Min(Math.Max(cell.Row.Level, 0), levels.Length - 1)] : null;
            return new[] { cell.Style, level, cell.Col.CellStyle, Grid.DefaultCol.CellStyle }.Where(s => s != null).ToList();
        }

        // The first set value (not the type's default) of the own value and the styles' values, else the fallback.
        static T Pick<T, S>(T own, IEnumerable<S> styles, Func<S, T> get, T fallback) {
            foreach (var v in new[] { own }.Concat(styles.Select(get)))
                if (!EqualityComparer<T>.Default.Equals(v, default(T))) return v;
            return fallback;
        }

        // Draws the image by its horizontal alignment and returns what is left of the rectangle for the text.
        static Rectangle DrawImage(Graphics g, ImageList images, int index, iGContentAlignment align, Rectangle r) {
            // With no list or an index out of range, nothing is drawn and the whole rectangle goes
            // to the text.
            if (images == null || index < 0 || index >= images.Images.Count) return r;
            var size = images.ImageSize;
            var h = Horizontal(align);
            int x = h == StringAlignment.Near ? r.X + 1 : h == StringAlignment.Center ? r.X + (r.Width - size.Width) / 2 : r.Right - size.Width - 1;
            g.DrawImage(images.Images[index], x, r.Y + (r.Height - size.Height) / 2, size.Width, size.Height);
            // For example, with r.X 10, a width of 100 and a 16-wide image, a left image is drawn
            // at 11 and the text gets X 29, width 81. A right image is drawn at 93 and the text
            // keeps X 10, width 81. A centred image leaves the text the whole rectangle, over the
            // image.
            if (h == StringAlignment.Near) return new Rectangle(r.X + size.Width + 3, r.Y, r.Width - size.Width - 3, r.Height);
            return h == StringAlignment.Far ? new Rectangle(r.X, r.Y, r.Width - size.Width - 3, r.Height) : r;
        }

        static void DrawText(Graphics g, string text, Font font, Color color, iGContentAlignment align, bool wrap, Rectangle r) {
            if (string.IsNullOrEmpty(text) || r.Width <= 0) return;
            int a = (int)align;
            using (var brush = new SolidBrush(color))
            using (var sf = new StringFormat {
                Alignment = Horizontal(align),
                LineAlignment = a < 0x10 ? StringAlignment.Near : a < 0x100 ? StringAlignment.Center : StringAlignment.Far,
                Trimming = StringTrimming.EllipsisCharacter,
                FormatFlags = wrap ? 0 : StringFormatFlags.NoWrap
            })
                g.DrawString(text, font, brush, r, sf);
        }

        // iGContentAlignment has the values of ContentAlignment: left ones in 0x111, centred ones in 0x222.
        static StringAlignment Horizontal(iGContentAlignment align) =>
            ((int)align & 0x111) != 0 ? StringAlignment.Near : ((int)align & 0x222) != 0 ? StringAlignment.Center : StringAlignment.Far;

        // The screen colour in the Screen style; otherwise black on white, with grey headers and group rows in Styles1.
        Color PrintColor(Color screen, bool header, bool fore) {
            if (PrintingStyle == iGPrintingStyle.Screen) return screen;
            if (fore) return Color.Black;
            return PrintingStyle == iGPrintingStyle.Styles1 && header ? Color.LightGray : Color.White;
        }

        static void Fill(Graphics g, Color color, Rectangle r) {
            using (var brush = new SolidBrush(color)) g.FillRectangle(brush, r);
        }

        #endregion
    }
}
