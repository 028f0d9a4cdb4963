// Stand-in for the grid control library (see README): plain painting of the header and the cells.
using System;
using System.Collections.Generic;
using System.Drawing;
using System.Linq;
using System.Windows.Forms;

namespace EvteRio.Windows.iGridLib
{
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
        protected override void OnPaint(PaintEventArgs e)
        {
            base.OnPaint(e);
            var g = e.Graphics;
            var area = CellsArea;
            if (Header.Visible)
                foreach (var col in DisplayedCols())
                    foreach (var hdr in col.fHdrCells)
                    {
                        var r = hdr.Bounds;
                        if (r.Width <= 0 || r.Height <= 0) continue;
                        using (var back = new SolidBrush(hdr.Eff("BackColor", Header.BackColor.IsEmpty ? SystemColors.Control : Header.BackColor)))
                            g.FillRectangle(back, r);
                        ControlPaint.DrawBorder(g, r, SystemColors.ControlDark, ButtonBorderStyle.Solid);
                        TextRenderer.DrawText(g, System.Convert.ToString(hdr.Value), HeaderFont(hdr), r,
                            hdr.Eff("ForeColor", SystemColors.ControlText), TextFormatFlags.VerticalCenter | TextFormatFlags.EndEllipsis);
                    }
            g.SetClip(area);
            using (var line = new Pen(GridLines.Horizontal.Color))
                foreach (var row in DisplayedRows())
                {
                    int y = RowTop(row);
                    if (y > area.Bottom) break;
                    if (y + row.Height < area.Top) continue;
                    foreach (var col in DisplayedCols()) PaintCell(g, row.fCells[col.fIndex], line);
                    if (row.Type != iGRowType.Normal || RowTextVisible) PaintCell(g, row.fRowTextCell, line);
                }
        }

        void PaintCell(Graphics g, iGCell cell, Pen line)
        {
            var r = cell.Bounds;
            if (r.Width <= 0 || r.Height <= 0) return;
            bool sel = cell.Selected || RowMode && cell.fRow.Selected;
            var back = sel ? SelCellsBackColor : cell.Eff("BackColor", Color.Empty);
            if (!back.IsEmpty) using (var b = new SolidBrush(back)) g.FillRectangle(b, r);
            var text = r;
            var list = CellImageList(cell);
            if (list != null && cell.ImageIndex >= 0 && cell.ImageIndex < list.Images.Count)
            {
                g.DrawImage(list.Images[cell.ImageIndex], r.X + 2, r.Y + (r.Height - list.ImageSize.Height) / 2);
                text.X += list.ImageSize.Width + 2;
                text.Width -= list.ImageSize.Width + 2;
            }
            var flags = TextFormatFlags.VerticalCenter | TextFormatFlags.EndEllipsis | (WordWrap(cell) ? TextFormatFlags.WordBreak : 0);
            TextRenderer.DrawText(g, cell.Text, CellFont(cell), text, sel ? SelCellsForeColor : cell.Eff("ForeColor", ForeColor), flags);
            if (GridLines.Mode != iGGridLinesMode.None)
            {
                g.DrawLine(line, r.Left, r.Bottom - 1, r.Right - 1, r.Bottom - 1);
                g.DrawLine(line, r.Right - 1, r.Top, r.Right - 1, r.Bottom - 1);
            }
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
        internal const int LevelWidth = 16;
        internal int LevelIndent(iGRow row) => row.Level > 0 || row.Type != iGRowType.Normal || row.TreeButton == iGTreeButtonState.Visible ? (row.Level + 1) * LevelWidth : 0;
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
            for (int i = 0; i < l.Buttons.Length; i++)
                if (sb.CustomButtons[i].Align == iGScrollBarCustomButtonAlign.Near) { int n = ButtonLength(sb.CustomButtons[i], t); l.Buttons[i] = Piece(near, n); near += n; }
            for (int i = l.Buttons.Length - 1; i >= 0; i--)
                if (sb.CustomButtons[i].Align != iGScrollBarCustomButtonAlign.Near) { int n = ButtonLength(sb.CustomButtons[i], t); far -= n; l.Buttons[i] = Piece(far, n); }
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
