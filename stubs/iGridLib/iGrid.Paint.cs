// Stand-in for the grid control library (see README): plain painting of the header and the cells.
using System.Drawing;
using System.Windows.Forms;

namespace EvteRio.Windows.iGridLib
{
    public partial class iGrid
    {
        protected override void OnPaint(PaintEventArgs e)
        {
            base.OnPaint(e);
            var g = e.Graphics;
            var area = CellsAreaBounds;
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
