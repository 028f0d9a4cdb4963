// Stand-in for the grid control library (see README): plain painting of the header and the cells.
using System;
using System.Collections.Generic;
using System.Drawing;
using System.Linq;
using System.Windows.Forms;

namespace EvteRio.Windows.iGridLib
{
    /// <summary>
    /// Paints a grid and maps client points back to its parts, using one shared geometry: CellRect,
    /// HeaderRect, ScrollLayout, GroupBoxItemRect and TreeButtonRect, all passed through Phys
    /// before drawing or testing. OnPaint first re-fits auto-sized columns and clamps both scroll
    /// values, then paints rows with frozen rows first, splitting each row into its frozen and
    /// scrolled column parts, each clipped to its own band. After the rows come the extended grid
    /// lines and frozen edges, then the header, group box, both self-drawn scroll bars, their
    /// shared corner and the border. Custom-draw flags, dynamic-formatting events and a
    /// CustomControlPaint painter (used only for the functions it reports as supported) can replace
    /// parts of this default drawing. HitTest follows the same layout in order: scroll bars, group
    /// box, header with 3-pixel divider zones, row header, then cells tested frozen columns first.
    /// </summary>
    internal enum iGHitArea { None, Cell, ColHdr, ColDivider, RowHdr, RowDivider, TreeButton, GroupBox, ScrollBar }
    internal enum iGScrollPart { None, LineBack, PageBack, Thumb, PageForward, LineForward, CustomButton }

    // A hit-test result: for ColDivider, Col is the column whose right edge it is; Index is a group box item or a custom button.
    internal class iGHit
    {
        internal iGHitArea Area;
        internal iGRow Row;
        internal iGCol Col;
        internal iGCell Cell;
        internal iGColHdr Hdr;
        internal bool Vertical;
        internal iGScrollPart Part;
        internal int Index = -1;
    }

    public partial class iGrid
    {
        static readonly iGIndent DefaultIndent = new iGIndent(2, 1, 2, 1);

        IiGControlPaint Painter(iGControlPaintFunctions f) =>
            CustomControlPaint != null && (CustomControlPaint.SupportedFunctions & f) != 0 ? CustomControlPaint : null;

        protected override void OnPaint(PaintEventArgs e)
        {
            base.OnPaint(e);
            FitCols();
            VScrollBar.fValue = Math.Min(VScrollBar.fValue, ScrollMax(true));
            HScrollBar.fValue = Math.Min(HScrollBar.fValue, ScrollMax(false));
            var g = e.Graphics;
            var area = CellsArea;
            var cols = DisplayedCols();
            int frozenW = cols.Where(c => c.Order < FrozenArea.ColCount).Sum(c => c.Width), frozenH = FrozenHeight();
            var scrolledCols = Rectangle.FromLTRB(area.Left + frozenW, 0, area.Right, ClientSize.Height);
            var frozenCols = Rectangle.FromLTRB(area.Left, 0, area.Left + frozenW, ClientSize.Height);
            var shown = new List<iGRow>();
            foreach (var row in RowsAt())
            {
                int y = RowTop(row);
                bool frozen = row.Index < FrozenArea.RowCount;
                var band = frozen ? Rectangle.FromLTRB(0, area.Top, ClientSize.Width, area.Top + frozenH)
                    : Rectangle.FromLTRB(0, area.Top + frozenH, ClientSize.Width, area.Bottom);
                if (y >= band.Bottom) { if (frozen) continue; break; }
                if (y + row.Height <= band.Top) continue;
                shown.Add(row);
                foreach (var part in new[] { scrolledCols, frozenCols })
                {
                    var clip = Rectangle.Intersect(Rectangle.Intersect(band, part), area);
                    if (row.Type == iGRowType.Normal)
                        foreach (var col in cols)
                            if ((col.Order < FrozenArea.ColCount) == (part == frozenCols)) PaintCell(g, row.fCells[col.fIndex], clip, col == cols[cols.Count - 1]);
                    if (row.Type != iGRowType.Normal && part == scrolledCols) PaintCell(g, row.fRowTextCell, Rectangle.Intersect(band, area), true);
                    else if (row.Type == iGRowType.Normal && RowTextVisible && part == scrolledCols) PaintCell(g, row.fRowTextCell, clip, true);
                }
                if (RowHeader.Visible) PaintRowHdr(g, row, Rectangle.FromLTRB(BorderSize, band.Top, area.Left, band.Bottom));
            }
            g.SetClip(Phys(area));
            PaintExtendedLines(g, shown, cols, area);
            PaintFrozenEdges(g, area, frozenW, frozenH);
            g.ResetClip();
            if (Header.Visible) PaintHeader(g, area, scrolledCols, frozenCols);
            if (GroupBox.Visible) PaintGroupBox(g);
            PaintScrollBar(g, true);
            PaintScrollBar(g, false);
            if (VScrollShown && HScrollShown)
                g.FillRectangle(SystemBrushes.Control, Phys(new Rectangle(ScrollLayout(true).Bar.X, ScrollLayout(false).Bar.Y, SystemInformation.VerticalScrollBarWidth, SystemInformation.HorizontalScrollBarHeight)));
            var all = new Rectangle(Point.Empty, ClientSize);
            if (BorderStyle == iGBorderStyle.Fixed3D) ControlPaint.DrawBorder3D(g, all, Border3DStyle.Sunken);
            else if (BorderWidth > 0) using (var pen = new Pen(SystemColors.ControlDark, BorderWidth) { Alignment = System.Drawing.Drawing2D.PenAlignment.Inset })
                    g.DrawRectangle(pen, 0, 0, ClientSize.Width - 1, ClientSize.Height - 1);
        }

        // Columns with AutoResizeCols share the cells area's width (columns that can't be sized keep theirs).
        internal void FitCols()
        {
            if (!AutoResizeCols) return;
            var all = DisplayedCols();
            var cols = all.Where(c => c.AllowSizing).ToList();
            int avail = AreaSize(VScrollShown, false).Width - all.Where(c => !c.AllowSizing).Sum(c => c.Width), total = cols.Sum(c => c.Width);
            if (cols.Count == 0 || avail <= 0 || total == avail) return;
            for (int i = 0, used = 0; i < cols.Count; i++)
            {
                int w = i == cols.Count - 1 ? avail - used : (int)((long)cols[i].Width * avail / Math.Max(1, total));
                cols[i].fWidth = Math.Max(cols[i].MinWidth, cols[i].MaxWidth > 0 ? Math.Min(w, cols[i].MaxWidth) : w);
                used += cols[i].fWidth;
            }
            fShownRows = null;
        }

        internal iGControlState CellState(iGCell cell)
        {
            bool sel = RowMode && !cell.IsRowText ? cell.fRow.Selected : cell.Selected;
            bool hot = fHotKey == cell;
            return sel ? (hot ? iGControlState.HotSelected : iGControlState.Selected) : hot ? iGControlState.Hot : iGControlState.Normal;
        }

        void PaintCell(Graphics g, iGCell cell, Rectangle clip, bool lastCol)
        {
            var r = CellRect(cell);
            var vis = Rectangle.Intersect(r, clip);
            if (vis.Width <= 0 || vis.Height <= 0 || !g.IsVisible(Phys(vis))) return;
            g.SetClip(Phys(vis));
            var row = cell.fRow;
            var state = CellState(cell);
            bool sel = state == iGControlState.Selected || state == iGControlState.HotSelected, focused = Focused || DrawAsFocused;
            var dyn = new iGCellDynamicFormattingEventArgs(row.Index, cell.IsRowText ? -1 : cell.fCol.fIndex, cell.Eff("BackColor", Color.Empty), CellFont(cell));
            OnCellDynamicFormatting(dyn);
            var back = dyn.BackColor;
            var fore = cell.Eff("ForeColor", ForeColor);
            if (sel)
            {
                var sb = RowMode ? (focused ? SelRowsBackColor : SelRowsBackColorNoFocus) : Color.Empty;
                var sf = RowMode ? (focused ? SelRowsForeColor : SelRowsForeColorNoFocus) : Color.Empty;
                back = sb.IsEmpty ? (focused ? SelCellsBackColor : SelCellsBackColorNoFocus) : sb;
                fore = sf.IsEmpty ? (focused ? SelCellsForeColor : SelCellsForeColorNoFocus) : sf;
            }
            if (cell == fCurCell && !sel)
            {
                if (!CurCellBackColor.IsEmpty) back = CurCellBackColor;
                if (!CurCellForeColor.IsEmpty) fore = CurCellForeColor;
            }
            var flags = cell.Eff("CustomDrawFlags", iGCustomDrawFlags.None);
            int indent = HasIndent(cell) ? LevelIndent(row) : 0;
            var c = new Rectangle(r.X + indent, r.Y, r.Width - indent, r.Height);
            if ((flags & iGCustomDrawFlags.Background) != 0)
                OnCustomDrawCellBackground(new iGCustomDrawCellEventArgs(row.Index, cell.ColIndex, g, Phys(r), state));
            else if (!back.IsEmpty)
                using (var b = new SolidBrush(back)) g.FillRectangle(b, Phys(ColorizeRowLevelIndent ? r : c));
            if (indent > 0 && row.TreeButton == iGTreeButtonState.Visible) PaintTreeButton(g, row);
            c = Phys(PaintCellControls(g, cell, Phys(c)));
            var ind = cell.Eff("ContentIndent", DefaultIndent);
            c = Rectangle.FromLTRB(c.Left + ind.Left, c.Top + ind.Top, c.Right - ind.Right, c.Bottom - ind.Bottom);
            if ((flags & iGCustomDrawFlags.Foreground) != 0)
                OnCustomDrawCellForeground(new iGCustomDrawCellEventArgs(row.Index, cell.ColIndex, g, Phys(c), state));
            else
            {
                var list = CellImageList(cell);
                var show = cell.Eff("Flags", iGCellFlags.NotSet);
                if ((show & (iGCellFlags.DisplayText | iGCellFlags.DisplayImage)) == 0) show |= iGCellFlags.DisplayText | iGCellFlags.DisplayImage;
                var text = cell.Eff("Type", iGCellType.Text) == iGCellType.Check || (show & iGCellFlags.DisplayText) == 0 ? "" : cell.Text;
                DrawContent(g, c, list, (show & iGCellFlags.DisplayImage) == 0 ? -1 : cell.ImageIndex, cell.Eff("ImageAlign", iGContentAlignment.MiddleLeft), text, dyn.Font ?? CellFont(cell),
                    Enabled ? fore : SystemColors.GrayText, cell.Eff("TextAlign", iGContentAlignment.MiddleLeft), WordWrap(cell));
            }
            if (FocusRect && focused && (RowMode && !RowModeHasCurCell ? fCurRow == row && !cell.IsRowText : cell == fCurCell))
                ControlPaint.DrawFocusRectangle(g, Phys(Rectangle.Inflate(r, -1, -1)), FocusRectColor1, FocusRectColor2);
            if (GridLines.Mode != iGGridLinesMode.None)
            {
                bool lastRow = DisplayedRows().LastOrDefault() == row;
                if (row.Type != iGRowType.Normal)
                {
                    HLine(g, GridLines.GroupRows, r.Left, r.Right, r.Top + GridLines.GroupRows.Width);
                    HLine(g, GridLines.GroupRows, r.Left, r.Right, r.Bottom);
                }
                else if (cell.IsRowText || !RowTextVisible) HLine(g, lastRow ? GridLines.HorizontalLastRow : GridLines.Horizontal, r.Left, r.Right, r.Bottom);
                if (!cell.IsRowText) VLine(g, lastCol ? GridLines.VerticalLastCol : GridLines.Vertical, r.Right, r.Top, r.Bottom);
            }
            g.ResetClip();
        }

        // Lines lie inside the cell: a horizontal one ends at y, a vertical one at x.
        void HLine(Graphics g, iGPenStyle s, int x1, int x2, int y)
        {
            if (s == null || s.Width <= 0) return;
            using (var pen = new Pen(s.Color, s.Width) { DashStyle = s.DashStyle })
            {
                float fy = y - s.Width / 2f;
                var a = Phys(new Rectangle(x1, 0, x2 - x1, 1));
                g.DrawLine(pen, a.Left, fy, a.Right, fy);
            }
        }

        void VLine(Graphics g, iGPenStyle s, int x, int y1, int y2)
        {
            if (s == null || s.Width <= 0) return;
            using (var pen = new Pen(s.Color, s.Width) { DashStyle = s.DashStyle })
            {
                float fx = RTL ? ClientSize.Width - x + s.Width / 2f : x - s.Width / 2f;
                g.DrawLine(pen, fx, y1, fx, y2);
            }
        }

        // ExtendMode: the vertical lines go on below the last row, the horizontal ones right of the last column and on below.
        void PaintExtendedLines(Graphics g, List<iGRow> shown, List<iGCol> cols, Rectangle area)
        {
            if (GridLines.Mode == iGGridLinesMode.None || GridLines.ExtendMode == iGGridLinesMode.None) return;
            var last = DisplayedRows().LastOrDefault();
            int bottom = last == null ? area.Top : RowTop(last) + last.Height;
            int right = cols.Count == 0 ? area.Left : ColLeft(cols[cols.Count - 1]) + cols[cols.Count - 1].Width;
            foreach (var row in shown) HLine(g, GridLines.HorizontalExtended, right, area.Right, RowTop(row) + row.Height);
            for (int y = bottom + DefaultRow.Height; y <= area.Bottom + DefaultRow.Height && DefaultRow.Height > 0; y += DefaultRow.Height)
                HLine(g, GridLines.HorizontalExtended, area.Left, area.Right, y);
            foreach (var c in cols) VLine(g, GridLines.VerticalExtended, ColLeft(c) + c.Width, bottom, area.Bottom);
        }

        void PaintFrozenEdges(Graphics g, Rectangle area, int frozenW, int frozenH)
        {
            if (FrozenArea.ColCount > 0) VLine(g, FrozenArea.ColsEdge, area.Left + frozenW, area.Top, area.Bottom);
            if (FrozenArea.RowCount > 0) HLine(g, FrozenArea.RowsEdge, area.Left, area.Right, area.Top + frozenH);
        }

        void PaintTreeButton(Graphics g, iGRow row)
        {
            var b = Phys(TreeButtonRect(row));
            if (b.IsEmpty) return;
            g.FillRectangle(SystemBrushes.Window, b);
            using (var pen = new Pen(TreeLines.Color))
            {
                g.DrawRectangle(pen, b.X, b.Y, b.Width - 1, b.Height - 1);
                int cx = b.X + b.Width / 2, cy = b.Y + b.Height / 2;
                g.DrawLine(pen, b.X + 2, cy, b.Right - 3, cy);
                if (!row.Expanded) g.DrawLine(pen, cx, b.Y + 2, cx, b.Bottom - 3);
            }
        }

        // An image placed by its alignment, then the text in the room left beside it.
        void DrawContent(Graphics g, Rectangle c, ImageList list, int imageIndex, iGContentAlignment imageAlign, string text, Font font, Color fore, iGContentAlignment textAlign, bool wrap)
        {
            if (list != null && imageIndex >= 0 && imageIndex < list.Images.Count)
            {
                var s = list.ImageSize;
                var ir = Align(c, s, imageAlign);
                g.DrawImage(list.Images[imageIndex], Phys(ir));
                int h = HAlign(imageAlign);
                if (h == 0) c = Rectangle.FromLTRB(ir.Right + 2, c.Top, c.Right, c.Bottom);
                else if (h == 2) c = Rectangle.FromLTRB(c.Left, c.Top, ir.Left - 2, c.Bottom);
            }
            if (string.IsNullOrEmpty(text) || c.Width <= 0) return;
            int ha = HAlign(textAlign), va = (int)textAlign >= 256 ? 2 : (int)textAlign >= 16 ? 1 : 0;
            if (RTL) ha = 2 - ha;
            var f = TextFormatFlags.NoPrefix | TextFormatFlags.NoPadding | (wrap ? TextFormatFlags.WordBreak : TextFormatFlags.SingleLine | TextFormatFlags.EndEllipsis)
                | new[] { TextFormatFlags.Left, TextFormatFlags.HorizontalCenter, TextFormatFlags.Right }[ha]
                | new[] { TextFormatFlags.Top, TextFormatFlags.VerticalCenter, TextFormatFlags.Bottom }[va];
            TextRenderer.DrawText(g, text, font, Phys(c), fore, f);
        }

        static int HAlign(iGContentAlignment a) => ((int)a & 0x444) != 0 ? 2 : ((int)a & 0x222) != 0 ? 1 : 0;

        static Rectangle Align(Rectangle c, Size s, iGContentAlignment a)
        {
            int h = HAlign(a), v = (int)a >= 256 ? 2 : (int)a >= 16 ? 1 : 0;
            return new Rectangle(c.X + (c.Width - s.Width) * h / 2, c.Y + (c.Height - s.Height) * v / 2, s.Width, s.Height);
        }

        void PaintRowHdr(Graphics g, iGRow row, Rectangle band)
        {
            var r = new Rectangle(BorderSize, RowTop(row), RowHdrWidth, row.Height);
            var vis = Rectangle.Intersect(r, band);
            if (vis.Height <= 0) return;
            g.SetClip(Phys(vis));
            var p = Phys(r);
            bool sel = row.Selected;
            var bg = new iGCustomDrawRowHdrBackgroundEventArgs(row.Index, g, p, sel);
            OnCustomDrawRowHdrBackground(bg);
            if (bg.DoDefault)
            {
                var painter = Painter(iGControlPaintFunctions.DrawRowHeader);
                if (painter != null) painter.DrawRowHdr(g, p.X, p.Y, p.Width, p.Height, sel ? iGControlState.Selected : iGControlState.Normal, RTL);
                else
                {
                    var dyn = new iGRowHdrDynamicColorEventArgs(row.Index, RowHeader.BackColor.IsEmpty ? SystemColors.Control : RowHeader.BackColor);
                    OnRowHdrDynamicBackColor(dyn);
                    using (var b = new SolidBrush(sel ? ControlPaint.Dark(dyn.Color, 0.1f) : dyn.Color)) g.FillRectangle(b, p);
                    if (RowHeader.Appearance != iGControlPaintAppearance.Flat) ControlPaint.DrawBorder3D(g, p, Border3DStyle.RaisedInner, Border3DSide.Top | Border3DSide.Left);
                    HLine(g, RowHeader.HGridLinesStyle, r.Left, r.Right, r.Bottom);
                    VLine(g, RowHeader.VGridLinesStyle, r.Right, r.Top, r.Bottom);
                }
            }
            var fg = new iGCustomDrawRowHdrForegroundEventArgs(row.Index, g, Phys(Rectangle.Inflate(r, -2, -2)));
            OnCustomDrawRowHdrForeground(fg);
            if (fg.DoDefault && row == fCurRow)
            {
                var a = fg.GlyphAreaBounds;
                int cx = a.X + a.Width / 2, cy = a.Y + a.Height / 2, d = RTL ? -1 : 1;
                g.FillPolygon(SystemBrushes.ControlText, new[] { new Point(cx - 2 * d, cy - 4), new Point(cx + 2 * d, cy), new Point(cx - 2 * d, cy + 4) });
            }
            g.ResetClip();
        }

        void PaintHeader(Graphics g, Rectangle area, Rectangle scrolledCols, Rectangle frozenCols)
        {
            var strip = Rectangle.FromLTRB(BorderSize, HeaderTop, area.Right, area.Top);
            using (var b = new SolidBrush(Header.BackColor.IsEmpty ? SystemColors.Control : Header.BackColor)) g.FillRectangle(b, Phys(strip));
            if (RowHeader.Visible)
            {
                var corner = Phys(Rectangle.FromLTRB(BorderSize, HeaderTop, area.Left, area.Top));
                var painter = Painter(iGControlPaintFunctions.DrawHeader);
                if (painter != null) painter.DrawHeader(g, corner.X, corner.Y, corner.Width, corner.Height, iGHeaderPart.Normal, iGControlState.Normal, RTL);
                else ControlPaint.DrawBorder3D(g, corner, Border3DStyle.RaisedInner);
            }
            foreach (var h in ShownHeaderCells())
            {
                var part = h.fCol.Order < FrozenArea.ColCount ? frozenCols : scrolledCols;
                var r = HeaderRect(h);
                var vis = Rectangle.Intersect(r, Rectangle.FromLTRB(part.Left, HeaderTop, part.Right, area.Top));
                if (vis.Width <= 0 || vis.Height <= 0) continue;
                g.SetClip(Phys(vis));
                PaintHeaderCell(g, h, r);
                g.ResetClip();
            }
        }

        void PaintHeaderCell(Graphics g, iGColHdr h, Rectangle r)
        {
            var p = Phys(r);
            var state = fHotKey == h ? iGControlState.Hot : iGControlState.Normal;
            var flags = h.Eff("CustomDrawFlags", iGCustomDrawFlags.None);
            var painter = Painter(iGControlPaintFunctions.DrawHeader);
            if ((flags & iGCustomDrawFlags.Background) != 0) OnCustomDrawColHdrBackground(new iGCustomDrawColHdrEventArgs(g, p, state));
            else if (painter != null) painter.DrawHeader(g, p.X, p.Y, p.Width, p.Height, iGHeaderPart.Normal, state, RTL);
            else
            {
                var back = h.Eff("BackColor", Header.BackColor.IsEmpty ? SystemColors.Control : Header.BackColor);
                using (var b = new SolidBrush(state == iGControlState.Hot ? ControlPaint.Light(back) : back)) g.FillRectangle(b, p);
                ControlPaint.DrawBorder3D(g, p, Border3DStyle.RaisedInner, Border3DSide.Top | Border3DSide.Left);
                HLine(g, Header.HGridLinesStyle, r.Left, r.Right, r.Bottom);
                VLine(g, Header.VGridLinesStyle, r.Right, r.Top, r.Bottom);
            }
            var ind = painter?.GetHeaderIndent(RTL) ?? new iGIndent(3, 2, 3, 2);
            var c = Rectangle.FromLTRB(r.Left + ind.Left, r.Top + ind.Top, r.Right - ind.Right, r.Bottom - ind.Bottom);
            int sort = h.RowIndex == 0 ? SortObject.IndexOf(h.fCol) : -1;
            if (sort >= 0)
            {
                var size = painter?.GetHeaderSortIconSize() ?? new Size(9, 5);
                var gr = new Rectangle(c.Right - size.Width, c.Top + (c.Height - size.Height) / 2, size.Width, size.Height);
                bool up = SortObject.fItems[sort].Order == iGSortOrder.Ascending;
                var pg = Phys(gr);
                if (painter != null) painter.DrawHeader(g, pg.X, pg.Y, pg.Width, pg.Height, up ? iGHeaderPart.SortUp : iGHeaderPart.SortDown, state, RTL);
                else g.FillPolygon(SystemBrushes.ControlDark, up
                    ? new[] { new Point(pg.X, pg.Bottom), new Point(pg.X + pg.Width / 2, pg.Y), new Point(pg.Right, pg.Bottom) }
                    : new[] { new Point(pg.X, pg.Y), new Point(pg.X + pg.Width / 2, pg.Bottom), new Point(pg.Right, pg.Y) });
                c.Width -= size.Width + 3;
            }
            if ((flags & iGCustomDrawFlags.Foreground) != 0) OnCustomDrawColHdrForeground(new iGCustomDrawColHdrEventArgs(g, Phys(c), state));
            else DrawContent(g, c, h.Eff("ImageList", Header.ImageList), h.ImageIndex, h.Eff("ImageAlign", iGContentAlignment.MiddleLeft), Convert.ToString(h.Value),
                HeaderFont(h), h.Eff("ForeColor", SystemColors.ControlText), h.Eff("TextAlign", iGContentAlignment.MiddleLeft),
                (h.Eff("TextFormatFlags", (iGStringFormatFlags)0) & iGStringFormatFlags.WordWrap) != 0);
        }

        void PaintGroupBox(Graphics g)
        {
            var r = Phys(new Rectangle(BorderSize, BorderSize, ClientSize.Width - 2 * BorderSize, GroupBoxHeight));
            var painter = Painter(iGControlPaintFunctions.DrawGroupBoxBackground);
            if (painter != null) painter.DrawGroupBoxBackground(g, r.X, r.Y, r.Width, r.Height, RTL);
            else g.FillRectangle(SystemBrushes.ControlDark, r);
            for (int i = 0; i < GroupObject.Count; i++)
            {
                var col = GroupObject.fCols[i];
                var ir = GroupBoxItemRect(i);
                var p = Phys(ir);
                g.FillRectangle(SystemBrushes.Control, p);
                ControlPaint.DrawBorder3D(g, p, Border3DStyle.Raised);
                DrawContent(g, Rectangle.Inflate(ir, -3, -1), null, -1, 0, col.Text, HeaderFont(col.fHdrCells[0]), SystemColors.ControlText, iGContentAlignment.MiddleLeft, false);
            }
        }

        void PaintScrollBar(Graphics g, bool v)
        {
            var l = ScrollLayout(v);
            if (l.Bar.IsEmpty) return;
            var sb = v ? VScrollBar : HScrollBar;
            var set = ScrollBarSettings;
            var face = set.BackColor.IsEmpty ? SystemColors.Control : set.BackColor;
            var fore = set.ForeColor.IsEmpty ? SystemColors.ControlText : set.ForeColor;
            bool locked = sb.Locked;
            using (var b = new SolidBrush(ControlPaint.Light(face))) g.FillRectangle(b, Phys(l.Bar));
            foreach (var (r, back) in new[] { (l.Back, true), (l.Fwd, false) })
            {
                var p = Phys(r);
                ButtonFace(g, p, face, false);
                int cx = p.X + p.Width / 2, cy = p.Y + p.Height / 2, d = back ? -1 : 1;
                if (!v && RTL) d = -d;
                var pts = v ? new[] { new Point(cx - 4, cy - 2 * d), new Point(cx + 4, cy - 2 * d), new Point(cx, cy + 2 * d) }
                    : new[] { new Point(cx - 2 * d, cy - 4), new Point(cx - 2 * d, cy + 4), new Point(cx + 2 * d, cy) };
                using (var b = new SolidBrush(locked ? SystemColors.GrayText : fore)) g.FillPolygon(b, pts);
            }
            if (!l.Thumb.IsEmpty) ButtonFace(g, Phys(l.Thumb), face, false);
            for (int i = 0; i < l.Buttons.Length; i++)
            {
                var btn = sb.CustomButtons[i];
                var p = Phys(l.Buttons[i]);
                ButtonFace(g, p, fHotKey == btn && btn.Enabled ? ControlPaint.Light(face) : face, fPress == Press.Button && fDown.Vertical == v && fDown.Index == i);
                var args = new iGScrollBarCustomButtonDrawEventArgs(i);
                if (v) OnVScrollBarCustomButtonDrawBackground(args); else OnHScrollBarCustomButtonDrawBackground(args);
                var list = set.ImageList;
                if (list != null && btn.ImageIndex >= 0 && btn.ImageIndex < list.Images.Count)
                {
                    var ir = Align(p, list.ImageSize, iGContentAlignment.MiddleCenter);
                    if (btn.Enabled) g.DrawImage(list.Images[btn.ImageIndex], ir);
                    else ControlPaint.DrawImageDisabled(g, list.Images[btn.ImageIndex], ir.X, ir.Y, face);
                }
                else if (!string.IsNullOrEmpty(btn.Text))
                {
                    var state = g.Save();
                    g.IntersectClip(p);
                    g.TranslateTransform(p.X + p.Width / 2f, p.Y + p.Height / 2f);
                    if (v) g.RotateTransform(90);
                    using (var b = new SolidBrush(btn.Enabled ? fore : SystemColors.GrayText))
                    using (var sf = new StringFormat { Alignment = StringAlignment.Center, LineAlignment = StringAlignment.Center })
                        g.DrawString(btn.Text, Font, b, 0, 0, sf);
                    g.Restore(state);
                }
                if (v) OnVScrollBarCustomButtonDrawForeground(args); else OnHScrollBarCustomButtonDrawForeground(args);
            }
        }

        static void ButtonFace(Graphics g, Rectangle p, Color face, bool pressed)
        {
            using (var b = new SolidBrush(face)) g.FillRectangle(b, p);
            ControlPaint.DrawBorder3D(g, p, pressed ? Border3DStyle.SunkenOuter : Border3DStyle.Raised);
        }

        // What lies at a client point: Area tells the part; Row/Col/Cell/Hdr/Index/Part the item.
        internal iGHit HitTest(Point p)
        {
            var q = Phys(p);
            var hit = new iGHit();
            foreach (bool v in new[] { true, false })
            {
                var sb = ScrollLayout(v);
                if (!sb.Bar.Contains(q)) continue;
                hit.Area = iGHitArea.ScrollBar;
                hit.Vertical = v;
                hit.Index = Array.FindIndex(sb.Buttons, b => b.Contains(q));
                hit.Part = hit.Index >= 0 ? iGScrollPart.CustomButton : sb.Back.Contains(q) ? iGScrollPart.LineBack : sb.Fwd.Contains(q) ? iGScrollPart.LineForward
                    : sb.Thumb.Contains(q) ? iGScrollPart.Thumb : !sb.Track.Contains(q) ? iGScrollPart.None
                    : (v ? q.Y < sb.Thumb.Top : q.X < sb.Thumb.Left) ? iGScrollPart.PageBack : iGScrollPart.PageForward;
                return hit;
            }
            if (GroupBox.Visible && q.Y >= BorderSize && q.Y < HeaderTop)
            {
                hit.Area = iGHitArea.GroupBox;
                for (int i = 0; i < GroupObject.Count; i++)
                    if (GroupBoxItemRect(i).Contains(q)) { hit.Index = i; hit.Col = GroupObject.fCols[i]; }
                return hit;
            }
            var area = CellsArea;
            if (Header.Visible && q.Y >= HeaderTop && q.Y < area.Top && q.X >= area.Left)
            {
                foreach (var h in ShownHeaderCells())
                {
                    var r = ClipToScroll(HeaderRect(h), h.fCol, null);
                    if (!r.Contains(q)) continue;
                    hit.Hdr = h;
                    hit.Col = h.fCol;
                    hit.Area = iGHitArea.ColHdr;
                    var prev = DisplayedCols().LastOrDefault(c => c.Order < h.fCol.Order);
                    if (q.X >= r.Right - 3) hit.Col = DisplayedCols().Last(c => c.Order < h.fCol.Order + h.SpanCols);
                    else if (q.X < r.Left + 3 && prev != null) hit.Col = prev;
                    else return hit;
                    hit.Area = iGHitArea.ColDivider;
                    return hit;
                }
                return hit;
            }
            if (q.Y < area.Top || q.Y >= area.Bottom || q.X >= area.Right) return hit;
            foreach (var row in RowsAt())
            {
                int y = RowTop(row);
                if (y == int.MinValue || q.Y < y || q.Y >= y + row.Height) continue;
                if (row.Index >= FrozenArea.RowCount && q.Y < area.Top + FrozenHeight()) continue;
                hit.Row = row;
                if (q.X < area.Left)
                {
                    if (q.X >= BorderSize) hit.Area = q.Y >= y + row.Height - 3 ? iGHitArea.RowDivider : iGHitArea.RowHdr;
                    return hit;
                }
                if (TreeButtonRect(row).Contains(q)) { hit.Area = iGHitArea.TreeButton; return hit; }
                var cells = new List<iGCell> { row.fRowTextCell };
                cells.AddRange(DisplayedCols().OrderBy(c => c.Order < FrozenArea.ColCount).Select(c => row.fCells[c.fIndex]));
                foreach (var cell in cells.AsEnumerable().Reverse())
                    if (ClipToScroll(CellRect(cell), cell.IsRowText ? null : cell.fCol, row).Contains(q))
                    {
                        hit.Area = iGHitArea.Cell;
                        hit.Cell = cell;
                        hit.Col = cell.fCol;
                        return hit;
                    }
                return hit;
            }
            return hit;
        }

        // Rows that may lie in the view: frozen rows first.
        IEnumerable<iGRow> RowsAt() => DisplayedRows().Where(r => r.Index < FrozenArea.RowCount).Concat(DisplayedRows().Where(r => r.Index >= FrozenArea.RowCount));

        // A scrolled cell or header keeps out of the frozen columns' and rows' room.
        Rectangle ClipToScroll(Rectangle r, iGCol col, iGRow row)
        {
            var area = CellsArea;
            int left = col != null && col.Order < FrozenArea.ColCount ? area.Left : area.Left + DisplayedCols().Where(c => c.Order < FrozenArea.ColCount).Sum(c => c.Width);
            int top = row == null || row.Index < FrozenArea.RowCount ? (row == null ? HeaderTop : area.Top) : area.Top + FrozenHeight();
            return Rectangle.Intersect(r, Rectangle.FromLTRB(left, top, area.Right, area.Bottom));
        }

        // Header cells not covered by another cell's span.
        internal List<iGColHdr> ShownHeaderCells()
        {
            var covered = new HashSet<iGColHdr>();
            var cols = Cols.fOrder;
            foreach (var c in cols)
                foreach (var h in c.fHdrCells)
                    if (!covered.Contains(h))
                        for (int i = c.Order; i < c.Order + h.SpanCols && i < cols.Count; i++)
                            for (int r = h.RowIndex; r < h.RowIndex + h.SpanRows && r < cols[i].fHdrCells.Count; r++)
                                if (cols[i].fHdrCells[r] != h) covered.Add(cols[i].fHdrCells[r]);
            return cols.Where(c => c.Visible).SelectMany(c => c.fHdrCells).Where(h => !covered.Contains(h)).ToList();
        }

        // Tree levels: a row's level indent and tree button lie in the first column and in its row text cell.
        // A grouped grid's normal rows get none, so that a narrow first column (an icon) still shows.
        internal const int LevelWidth = 16;
        internal int LevelIndent(iGRow row) => row.Level > 0 && GroupObject.Count == 0 || row.Type != iGRowType.Normal || row.TreeButton == iGTreeButtonState.Visible ? (row.Level + 1) * LevelWidth : 0;
        internal bool HasIndent(iGCell cell) => cell.IsRowText || cell.fCol == DisplayedCols().FirstOrDefault();

        internal Rectangle TreeButtonRect(iGRow row)
        {
            if (row.TreeButton != iGTreeButtonState.Visible) return Rectangle.Empty;
            var col = DisplayedCols().FirstOrDefault();
            var cell = row.Type != iGRowType.Normal || col == null ? row.fRowTextCell : row.fCells[col.fIndex];
            var r = CellRect(cell);
            if (r.IsEmpty) return r;
            return new Rectangle(r.X + row.Level * LevelWidth + 3, r.Y + (r.Height - 9) / 2, 9, 9);
        }

        // The group box shows the grouped columns as a row of header-like items.
        internal Rectangle GroupBoxItemRect(int i)
        {
            int x = BorderSize + 6;
            for (int k = 0; k < i; k++) x += HeaderTextWidth(GroupObject.fCols[k]) + 6;
            return new Rectangle(x, BorderSize + 5, HeaderTextWidth(GroupObject.fCols[i]), GroupBoxHeight - 10);
        }

        // A scroll bar drawn by the grid: custom buttons (near ones first, far ones last), arrows, track and thumb.
        internal class SbLayout { internal Rectangle Bar, Back, Fwd, Track, Thumb; internal Rectangle[] Buttons; }

        internal SbLayout ScrollLayout(bool v)
        {
            var sb = v ? VScrollBar : HScrollBar;
            var l = new SbLayout { Buttons = new Rectangle[sb.CustomButtons.Count] };
            bool vShown = VScrollShown, hShown = HScrollShown;
            if (v ? !vShown : !hShown) return l;
            int t = v ? SystemInformation.VerticalScrollBarWidth : SystemInformation.HorizontalScrollBarHeight, b = BorderSize;
            l.Bar = v ? new Rectangle(ClientSize.Width - b - t, HeaderTop, t, ClientSize.Height - b - HeaderTop - (hShown ? t : 0))
                : new Rectangle(b, ClientSize.Height - b - t, ClientSize.Width - 2 * b - (vShown ? t : 0), t);
            int near = v ? l.Bar.Top : l.Bar.Left, far = v ? l.Bar.Bottom : l.Bar.Right;
            Rectangle Piece(int at, int len) => v ? new Rectangle(l.Bar.X, at, t, len) : new Rectangle(at, l.Bar.Y, len, t);
            // Buttons that don't fit beside the arrows and a short track share the room left.
            int all = sb.CustomButtons.Sum(x => ButtonLength(x, t)), room = Math.Max(0, far - near - 3 * t);
            int Len(int i) => all > room ? Math.Max(4, ButtonLength(sb.CustomButtons[i], t) * room / all) : ButtonLength(sb.CustomButtons[i], t);
            for (int i = 0; i < l.Buttons.Length; i++)
                if (sb.CustomButtons[i].Align == iGScrollBarCustomButtonAlign.Near) { int n = Len(i); l.Buttons[i] = Piece(near, n); near += n; }
            for (int i = l.Buttons.Length - 1; i >= 0; i--)
                if (sb.CustomButtons[i].Align != iGScrollBarCustomButtonAlign.Near) { int n = Len(i); far -= n; l.Buttons[i] = Piece(far, n); }
            l.Back = Piece(near, t);
            l.Fwd = Piece(far - t, t);
            int track = Math.Max(0, far - near - 2 * t), max = ScrollMax(v), page = v ? CellsArea.Height : CellsArea.Width;
            l.Track = Piece(near + t, track);
            int thumb = max == 0 ? 0 : Math.Min(track, Math.Max(10, (int)((long)track * page / (page + max))));
            l.Thumb = max == 0 ? Rectangle.Empty : Piece(near + t + (int)((long)(track - thumb) * Math.Min(sb.fValue, max) / max), thumb);
            return l;
        }

        int ButtonLength(iGScrollBarCustomButton b, int t) =>
            b.ImageIndex >= 0 || string.IsNullOrEmpty(b.Text) ? t : TextRenderer.MeasureText(b.Text, Font).Width + 6;

        // Row header glyphs: a pencil, an upward angle, a new-row star.
        public void DrawRowHdrGlyph(Graphics g, iGRowHdrGlyph glyph, int x, int y, int width, int height)
        {
            int cx = x + width / 2, cy = y + height / 2, s = System.Math.Max(2, System.Math.Min(width, height) / 3);
            using (var pen = new Pen(SystemColors.ControlText))
                switch (glyph)
                {
                    case iGRowHdrGlyph.Pencil:
                        g.DrawLine(pen, cx - s, cy + s, cx + s, cy - s);
                        g.DrawLine(pen, cx - s, cy + s, cx - s + 2, cy + s);
                        break;
                    case iGRowHdrGlyph.AngleUp:
                        g.DrawLines(pen, new[] { new Point(cx - s, cy + s / 2), new Point(cx, cy - s / 2), new Point(cx + s, cy + s / 2) });
                        break;
                    default:
                        g.DrawLine(pen, cx - s, cy, cx + s, cy);
                        g.DrawLine(pen, cx, cy - s, cx, cy + s);
                        g.DrawLine(pen, cx - s + 1, cy - s + 1, cx + s - 1, cy + s - 1);
                        g.DrawLine(pen, cx - s + 1, cy + s - 1, cx + s - 1, cy - s + 1);
                        break;
                }
        }
    }
}
