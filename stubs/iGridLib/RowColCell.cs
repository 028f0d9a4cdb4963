// Stand-in for the grid control library (see README): columns, rows, cells and column header cells.
using System;
using System.Collections.Generic;
using System.Drawing;
using System.Runtime.CompilerServices;
using System.Windows.Forms;

namespace EvteRio.Windows.iGridLib
{
    public class iGCol
    {
        internal readonly iGrid fGrid;
        internal int fIndex = -1;
        internal readonly List<iGColHdr> fHdrCells = new List<iGColHdr>();
        internal int fWidth;

        internal iGCol(iGrid grid, iGColPattern p)
        {
            fGrid = grid;
            fHdrCells.Add(new iGColHdr(this));
            Key = p.Key; Text = p.Text; MinWidth = p.MinWidth; MaxWidth = p.MaxWidth; Width = p.Width;
            Visible = p.Visible; AllowGrouping = p.AllowGrouping; AllowMoving = p.AllowMoving;
            AllowSizing = p.AllowSizing; IncludeInSelect = p.IncludeInSelect;
            CellStyle = p == grid.DefaultCol ? p.CellStyle?.Clone() : p.CellStyle;
            ColHdrStyle = p == grid.DefaultCol ? null : p.ColHdrStyle;
            CellStyle = CellStyle ?? new iGCellStyle();
            ColHdrStyle = ColHdrStyle ?? new iGColHdrStyle();
            DefaultCellValue = p.DefaultCellValue; DefaultCellImageIndex = p.DefaultCellImageIndex;
            ImageIndex = p.ImageIndex; SortOrder = p.SortOrder; SortType = p.SortType;
        }

        public int Index => fIndex;
        public int Order { get => fGrid.Cols.fOrder.IndexOf(this); set => fGrid.Cols.Move(this, value); }
        public string Key { get; set; }
        public string Text { get => Convert.ToString(fHdrCells[0].Value); set => fHdrCells[0].Value = value; }
        public int ImageIndex { get => fHdrCells[0].ImageIndex; set => fHdrCells[0].ImageIndex = value; }
        public int MinWidth { get; set; }
        public int MaxWidth { get; set; }
        public int Width
        {
            get => fWidth;
            set { fWidth = Math.Max(MaxWidth > 0 ? Math.Min(value, MaxWidth) : value, MinWidth); fGrid.Changed(); }
        }
        bool fVisible;
        public bool Visible { get => fVisible; set { fVisible = value; fGrid.Changed(); } }
        public bool AllowGrouping { get; set; }
        public bool AllowMoving { get; set; }
        public bool AllowSizing { get; set; }
        public bool IncludeInSelect { get; set; }
        public iGCellStyle CellStyle { get; set; }
        public iGColHdrStyle ColHdrStyle { get; set; }
        public object DefaultCellValue { get; set; }
        public int DefaultCellImageIndex { get; set; }
        public iGSortOrder SortOrder { get; set; }
        public iGSortType SortType { get; set; }
        public int SortIndex => fGrid.SortObject.IndexOf(this);
        public object Tag { get; set; }
        public iGColCellCollection Cells => new iGColCellCollection(this);

        public void AutoWidth() => AutoWidth(0, fGrid.Rows.Count, true);

        // Fits the width to the header and the cells of rows start..start+count-1; it only grows when !shrink.
        public void AutoWidth(int start, int count, bool shrink)
        {
            int w = shrink ? fGrid.HeaderTextWidth(this) : Width;
            for (int i = start; i < start + count && i < fGrid.Rows.Count; i++)
                if (fGrid.Rows[i].Type == iGRowType.Normal) w = Math.Max(w, fGrid.CellContentWidth(fGrid.Rows[i].fCells[fIndex]));
            Width = w;
        }
    }

    public class iGRow
    {
        internal readonly iGrid fGrid;
        internal int fIndex = -1;
        internal readonly List<iGCell> fCells = new List<iGCell>();
        internal readonly iGCell fRowTextCell;
        int fHeight, fNormalCellHeight, fLevel;
        bool fExpanded, fVisible = true, fSelected;

        internal iGRow(iGrid grid, iGRowPattern p)
        {
            fGrid = grid;
            foreach (iGCol c in grid.Cols) fCells.Add(new iGCell(this, c));
            fRowTextCell = new iGCell(this, grid.RowTextCol);
            Key = p.Key; fHeight = p.Height; fNormalCellHeight = p.NormalCellHeight; fLevel = p.Level;
            Sortable = p.Sortable; fExpanded = p.Expanded; TreeButton = p.TreeButton; Type = p.Type;
        }

        public int Index => fIndex;
        public string Key { get; set; }
        public int Height { get => fHeight; set { fHeight = Math.Max(0, value); fGrid.Changed(); } }
        public int NormalCellHeight { get => fNormalCellHeight > 0 ? Math.Min(fNormalCellHeight, fHeight) : fHeight; set => fNormalCellHeight = value; }
        public int Level { get => fLevel; set { fLevel = value; fGrid.Changed(); } }
        iGRowType fType;
        public iGRowType Type { get => fType; set { fType = value; fGrid.Changed(); } }
        iGTreeButtonState fTreeButton;
        public iGTreeButtonState TreeButton { get => fTreeButton; set { fTreeButton = value; fGrid.Changed(); } }
        public bool Sortable { get; set; }
        public object Tag { get; set; }
        public bool Visible { get => fVisible; set { fVisible = value; fGrid.Changed(); } }
        public bool Selected { get => fSelected; set { if (fSelected != value) { fSelected = value; fGrid.SelectionChangedBy(); } } }
        // Set by code, it raises no row state events: only the user's toggle does (SetExpanded).
        public bool Expanded { get => fExpanded; set { fExpanded = value; fGrid.Changed(); } }
        internal void SetExpandedCore(bool value) => fExpanded = value;
        public iGCell RowTextCell => fRowTextCell;
        public iGRowCellCollection Cells => new iGRowCellCollection(this);

        public void AutoHeight() => Height = fGrid.PreferredHeight(this);
        public void EnsureVisible() => fGrid.EnsureVisible(this, null);
    }

    public class iGCell
    {
        internal readonly iGRow fRow;
        internal readonly iGCol fCol;
        internal Dictionary<string, object> fProps;
        object fValue;
        int fImageIndex;
        bool fSelected;

        internal iGCell(iGRow row, iGCol col)
        {
            fRow = row; fCol = col;
            fValue = col.DefaultCellValue; fImageIndex = col.DefaultCellImageIndex;
        }

        T Get<T>(T def = default, [CallerMemberName] string n = null) => Bag.Get(fProps, n, def);
        void Set(object v, [CallerMemberName] string n = null) { Bag.Set(ref fProps, n, v); fRow.fGrid.Changed(); }

        public iGRow Row => fRow;
        public iGCol Col => fCol;
        public int RowIndex => fRow.fIndex;
        public int ColIndex => fCol.fIndex;
        public bool IsRowText => fRow.fRowTextCell == this;
        public object Value { get => fValue; set { fValue = value; fRow.fGrid.Changed(); } }
        public int ImageIndex { get => fImageIndex >= 0 ? fImageIndex : fRow.fGrid.ComboImage(this); set { fImageIndex = value; fRow.fGrid.Changed(); } }
        iGCellStyle fStyle;
        public iGCellStyle Style { get => fStyle; set { fStyle = value; fRow.fGrid.Changed(); } }
        public bool Selected { get => fSelected; set { if (fSelected != value) { fSelected = value; fRow.fGrid.SelectionChangedBy(); } } }

        public Color BackColor { get => Get(Color.Empty); set => Set(value); }
        public Color ForeColor { get => Get(Color.Empty); set => Set(value); }
        public Font Font { get => Get<Font>(); set => Set(value); }
        public IFormatProvider FormatProvider { get => Get<IFormatProvider>(); set => Set(value); }
        public string FormatString { get => Get<string>(); set => Set(value); }
        public iGContentAlignment ImageAlign { get => Get<iGContentAlignment>(); set => Set(value); }
        public iGContentAlignment TextAlign { get => Get<iGContentAlignment>(); set => Set(value); }
        public iGTextPosToImage TextPosToImage { get => Get<iGTextPosToImage>(); set => Set(value); }
        public ImageList ImageList { get => Get<ImageList>(); set => Set(value); }
        public iGCellType Type { get => Get<iGCellType>(); set => Set(value); }
        public iGCellTypeFlags TypeFlags { get => Get<iGCellTypeFlags>(); set => Set(value); }
        public Type ValueType { get => Get<Type>(); set => Set(value); }
        public IiGDropDownControl DropDownControl { get => Get<IiGDropDownControl>(); set => Set(value); }
        public iGBool Selectable { get => Get(iGBool.NotSet); set => Set(value); }
        public iGCustomDrawFlags CustomDrawFlags { get => Get<iGCustomDrawFlags>(); set => Set(value); }

        // The value shown: formatted by the effective FormatString and FormatProvider.
        public string Text
        {
            get
            {
                if (fValue == null || fValue is DBNull) return string.Empty;
                if (fRow.fGrid.ComboText(this) is string item) return item;
                var fmt = Eff<string>("FormatString", null);
                var prov = Eff<IFormatProvider>("FormatProvider", null);
                try
                {
                    return fmt != null ? string.Format(prov, fmt, fValue) : Convert.ToString(fValue, prov);
                }
                catch (FormatException) { return Convert.ToString(fValue); }
            }
        }

        public Rectangle Bounds => fRow.fGrid.GetCellBounds(this);
        public void EnsureVisible() => fRow.fGrid.EnsureVisible(fRow, fCol);

        // Effective value: the cell's own, then its style, a group row level style, the column's and DefaultCol's cell style.
        internal T Eff<T>(string n, T def)
        {
            if (Bag.TryGet(fProps, n, out var v)) return (T)v;
            var g = fRow.fGrid;
            var lvl = g.GroupRowLevelStyles;
            var levelStyle = IsRowText && fRow.Type != iGRowType.Normal && lvl != null && lvl.Length > 0
                ? lvl[Math.Min(Math.Max(fRow.Level, 0), lvl.Length - 1)] : null;
            foreach (var s in new[] { fStyle, levelStyle, fCol.CellStyle, g.DefaultCol.CellStyle })
                if (s != null && Bag.TryGet(s.fProps, n, out v)) return (T)v;
            return def;
        }
    }

    public class iGColHdr
    {
        internal readonly iGCol fCol;
        internal Dictionary<string, object> fProps;
        object fValue;
        int fImageIndex = -1, fSpanCols = 1, fSpanRows = 1;

        internal iGColHdr(iGCol col) { fCol = col; }

        T Get<T>(T def = default, [CallerMemberName] string n = null) => Bag.Get(fProps, n, def);
        void Set(object v, [CallerMemberName] string n = null) { Bag.Set(ref fProps, n, v); fCol.fGrid.Changed(); }

        public int ColIndex => fCol.fIndex;
        public int RowIndex => fCol.fHdrCells.IndexOf(this);
        public object Value { get => fValue; set { fValue = value; fCol.fGrid.Changed(); } }
        public int ImageIndex { get => fImageIndex; set { fImageIndex = value; fCol.fGrid.Changed(); } }
        public int SpanCols { get => fSpanCols; set { fSpanCols = Math.Max(1, value); fCol.fGrid.Changed(); } }
        public int SpanRows { get => fSpanRows; set { fSpanRows = Math.Max(1, value); fCol.fGrid.Changed(); } }
        public Color BackColor { get => Get(Color.Empty); set => Set(value); }
        public Color ForeColor { get => Get(Color.Empty); set => Set(value); }
        public iGContentAlignment ImageAlign { get => Get<iGContentAlignment>(); set => Set(value); }
        public iGContentAlignment TextAlign { get => Get<iGContentAlignment>(); set => Set(value); }
        public ImageList ImageList { get => Get<ImageList>(); set => Set(value); }
        public iGStringFormatFlags TextFormatFlags { get => Get<iGStringFormatFlags>(); set => Set(value); }
        public iGTextPosToImage TextPosToImage { get => Get<iGTextPosToImage>(); set => Set(value); }
        public Rectangle Bounds => fCol.fGrid.GetHeaderBounds(this);

        // Effective value: the header cell's own, then the column's and DefaultCol's header style.
        internal T Eff<T>(string n, T def)
        {
            if (Bag.TryGet(fProps, n, out var v)) return (T)v;
            foreach (var s in new iGStyleBase[] { fCol.ColHdrStyle, fCol.fGrid.DefaultCol.ColHdrStyle })
                if (s != null && Bag.TryGet(s.fProps, n, out v)) return (T)v;
            return def;
        }
    }
}
