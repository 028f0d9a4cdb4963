// Stand-in for the grid control library (see README): the helper objects reached through grid properties.
using System;
using System.Collections.Generic;
using System.Drawing;
using System.Drawing.Drawing2D;
using System.Linq;
using System.Windows.Forms;

namespace EvteRio.Windows.iGridLib
{
    public class iGHeader
    {
        readonly iGrid fGrid;
        bool fVisible = true;
        internal iGHeader(iGrid grid, int height)
        {
            fGrid = grid;
            Rows = new iGHeaderRowCollection(grid, height);
            Cells = new iGColHdrCollection(grid);
        }

        public iGColHdrCollection Cells { get; }
        public iGHeaderRowCollection Rows { get; }
        public bool Visible { get => fVisible; set { fVisible = value; fGrid.Changed(); } }

        // The whole header's height; setting it sizes the bottom (caption) row.
        public int Height
        {
            get => Rows.fHeights.Sum();
            set { Rows.fHeights[0] = Math.Max(0, value - (Height - Rows.fHeights[0])); fGrid.Changed(); }
        }

        public void AutoHeight() => Rows.fHeights[0] = fGrid.HeaderPreferredHeight();

        public iGControlPaintAppearance Appearance { get; set; }
        public iGHdrAutoHeightFlags AutoHeightFlags { get; set; }
        public Color BackColor { get; set; }
        public bool DrawSystem { get; set; } = true;
        public iGPenStyle HGridLinesStyle { get; set; } = new iGPenStyle(SystemColors.ControlDark, 1, DashStyle.Solid);
        public iGPenStyle VGridLinesStyle { get; set; } = new iGPenStyle(SystemColors.ControlDark, 1, DashStyle.Solid);
        public iGHdrHotTrackFlags HotTrackFlags { get; set; }
        public iGHdrHotTrackFlags HotTrackFlagsXPStyles { get; set; }
        public ImageList ImageList { get; set; }
        public bool UseXPStyles { get; set; } = true;
    }

    public class iGRowHeader
    {
        readonly iGrid fGrid;
        bool fVisible;
        iGControlPaintAppearance fAppearance;
        internal int fWidth = 20;
        internal iGRowHeader(iGrid grid) { fGrid = grid; }

        public bool Visible { get => fVisible; set { fVisible = value; fGrid.Changed(); } }
        public iGControlPaintAppearance Appearance { get => fAppearance; set { fAppearance = value; fGrid.Changed(); } }
        public Color BackColor { get; set; }
        public iGPenStyle HGridLinesStyle { get; set; } = new iGPenStyle(SystemColors.ControlDark, 1, DashStyle.Solid);
        public iGPenStyle VGridLinesStyle { get; set; } = new iGPenStyle(SystemColors.ControlDark, 1, DashStyle.Solid);
        public bool UseXPStyles { get; set; } = true;
    }

    // Grid lines and their pens: a change repaints the grids (a property grid edits them directly).
    public class iGGridLines
    {
        iGGridLinesMode fMode = iGGridLinesMode.Both, fExtendMode;
        iGPenStyle fH = Pen(), fHLast = Pen(), fHExt = Pen(), fV = Pen(), fVLast = Pen(), fVExt = Pen(), fGroup = new iGPenStyle(SystemColors.ControlDark, 1, DashStyle.Solid);
        static iGPenStyle Pen() => new iGPenStyle(SystemColors.Control, 1, DashStyle.Solid);
        static T Set<T>(out T f, T v) { f = v; iGrid.StyleChanged(); return v; }

        public iGGridLinesMode Mode { get => fMode; set => Set(out fMode, value); }
        public iGGridLinesMode ExtendMode { get => fExtendMode; set => Set(out fExtendMode, value); }
        public iGPenStyle Horizontal { get => fH; set => Set(out fH, value); }
        public iGPenStyle HorizontalLastRow { get => fHLast; set => Set(out fHLast, value); }
        public iGPenStyle HorizontalExtended { get => fHExt; set => Set(out fHExt, value); }
        public iGPenStyle Vertical { get => fV; set => Set(out fV, value); }
        public iGPenStyle VerticalLastCol { get => fVLast; set => Set(out fVLast, value); }
        public iGPenStyle VerticalExtended { get => fVExt; set => Set(out fVExt, value); }
        public iGPenStyle GroupRows { get => fGroup; set => Set(out fGroup, value); }
    }

    public class iGScrollBar
    {
        readonly iGrid fGrid;
        readonly bool fVertical;
        internal int fValue;
        internal iGScrollBar(iGrid grid, bool vertical)
        {
            fGrid = grid;
            fVertical = vertical;
            CustomButtons = new iGScrollBarCustomButtonCollection();
        }

        public iGScrollBarCustomButtonCollection CustomButtons { get; }
        iGScrollBarVisibility fVisibility;
        public iGScrollBarVisibility Visibility { get => fVisibility; set { fVisibility = value; fGrid.Changed(); } }

        // Shown with nothing to scroll.
        public bool Locked => fGrid.ScrollMax(fVertical) == 0;

        // The scrolled distance in pixels.
        public int Value
        {
            get => fValue;
            set { fValue = Math.Max(0, Math.Min(value, fGrid.ScrollMax(fVertical))); fGrid.Changed(); }
        }
    }

    public class iGFrozenArea
    {
        readonly iGrid fGrid;
        int fColCount, fRowCount;
        internal iGFrozenArea(iGrid grid) { fGrid = grid; }

        public int ColCount { get => fColCount; set { fColCount = value; fGrid.Changed(); } }
        public int RowCount { get => fRowCount; set { fRowCount = value; fGrid.Changed(); } }
        public iGPenStyle ColsEdge { get; set; } = new iGPenStyle(SystemColors.ControlDark, 1, DashStyle.Solid);
        public iGPenStyle RowsEdge { get; set; } = new iGPenStyle(SystemColors.ControlDark, 1, DashStyle.Solid);
    }

    public class iGScrollBarSettings
    {
        public iGControlPaintAppearance Appearance { get; set; }
        public Color BackColor { get; set; }
        public Color ForeColor { get; set; }
        public ImageList ImageList { get; set; }
        public double Opacity { get; set; } = 1;
        public bool UseXPStyles { get; set; } = true;
    }

    public class iGGroupBox
    {
        readonly iGrid fGrid;
        bool fVisible;
        internal iGGroupBox(iGrid grid) { fGrid = grid; }
        public bool Visible { get => fVisible; set { fVisible = value; fGrid.Changed(); } }
    }

    public class iGTreeLines
    {
        public Color Color { get; set; } = SystemColors.ControlDark;
    }

    // The sort criteria: columns with their order and sort type.
    public class iGSortObject
    {
        internal class Item { internal iGCol Col; internal iGSortOrder Order; internal iGSortType Type; }
        readonly iGrid fGrid;
        internal readonly List<Item> fItems = new List<Item>();
        internal iGSortObject(iGrid grid) { fGrid = grid; }

        public int Count => fItems.Count;
        public void Add(string colKey) => Add(fGrid.Cols[colKey].Index);
        public void Add(int colIndex) { var c = fGrid.Cols[colIndex]; Add(colIndex, c.SortOrder, c.SortType); }
        public void Add(int colIndex, iGSortOrder order, iGSortType type) =>
            fItems.Add(new Item { Col = fGrid.Cols[colIndex], Order = order, Type = type });
        public void Clear() => fItems.Clear();
        internal int IndexOf(iGCol c) => fItems.FindIndex(i => i.Col == c);
        internal void Remove(iGCol c) => fItems.RemoveAll(i => i.Col == c);
    }

    // The columns the rows are grouped by, outermost first.
    public class iGGroupObject : IEnumerable<iGCol>
    {
        readonly iGrid fGrid;
        internal readonly List<iGCol> fCols = new List<iGCol>();
        internal iGGroupObject(iGrid grid) { fGrid = grid; }

        public int Count => fCols.Count;
        public void Add(string colKey) => fCols.Add(fGrid.Cols[colKey]);
        public void Add(int colIndex) => fCols.Add(fGrid.Cols[colIndex]);
        public void Clear() => fCols.Clear();
        internal void Remove(iGCol c) => fCols.Remove(c);
        public IEnumerator<iGCol> GetEnumerator() => fCols.GetEnumerator();
        System.Collections.IEnumerator System.Collections.IEnumerable.GetEnumerator() => GetEnumerator();
    }

    // Saves and restores the columns' visibility, order and width and the grouping and sorting as text.
    public class iGLayout
    {
        readonly iGrid fGrid;
        internal iGLayout(iGrid grid) { fGrid = grid; }

        public iGLayoutFlags Flags { get; set; } = iGLayoutFlags.All;

        public string Text
        {
            get
            {
                var cols = fGrid.Cols.fList;
                var parts = new List<string>();
                if (Has(iGLayoutFlags.ColVisible)) parts.Add("V=" + string.Join(",", cols.Select(c => c.Visible ? 1 : 0)));
                if (Has(iGLayoutFlags.ColOrder)) parts.Add("O=" + string.Join(",", cols.Select(c => c.Order)));
                if (Has(iGLayoutFlags.ColWidth)) parts.Add("W=" + string.Join(",", cols.Select(c => c.Width)));
                if (Has(iGLayoutFlags.GroupCols)) parts.Add("G=" + string.Join(",", fGrid.GroupObject.fCols.Select(c => c.Index)));
                if (Has(iGLayoutFlags.SortCols)) parts.Add("S=" + string.Join(",", fGrid.SortObject.fItems.Select(i => i.Col.Index + ":" + (int)i.Order + ":" + (int)i.Type)));
                return string.Join(";", parts);
            }
            set
            {
                bool regroup = false, resort = false;
                foreach (var part in (value ?? "").Split(';'))
                {
                    if (part.Length < 2) continue;
                    var items = part.Substring(2).Split(new[] { ',' }, StringSplitOptions.RemoveEmptyEntries);
                    var cols = fGrid.Cols;
                    switch (part[0])
                    {
                        case 'V' when Has(iGLayoutFlags.ColVisible):
                            for (int i = 0; i < items.Length && i < cols.Count; i++) cols[i].Visible = items[i] == "1";
                            break;
                        case 'O' when Has(iGLayoutFlags.ColOrder):
                            var byOrder = Enumerable.Range(0, Math.Min(items.Length, cols.Count)).OrderBy(i => int.Parse(items[i])).ToList();
                            for (int k = 0; k < byOrder.Count; k++) cols[byOrder[k]].Order = k;
                            break;
                        case 'W' when Has(iGLayoutFlags.ColWidth):
                            for (int i = 0; i < items.Length && i < cols.Count; i++) cols[i].Width = int.Parse(items[i]);
                            break;
                        case 'G' when Has(iGLayoutFlags.GroupCols):
                            fGrid.GroupObject.Clear();
                            foreach (var s in items) fGrid.GroupObject.Add(int.Parse(s));
                            regroup = true;
                            break;
                        case 'S' when Has(iGLayoutFlags.SortCols):
                            fGrid.SortObject.Clear();
                            foreach (var a in items.Select(s => s.Split(':')))
                                fGrid.SortObject.Add(int.Parse(a[0]), (iGSortOrder)int.Parse(a[1]), (iGSortType)int.Parse(a[2]));
                            resort = true;
                            break;
                    }
                }
                if (regroup) fGrid.Group();
                else if (resort) fGrid.Sort();
            }
        }

        bool Has(iGLayoutFlags f) => (Flags & f) == f;
    }
}
