// Stand-in for the grid control library (see README): the grid control, its state and layout.
using System;
using System.Collections.Generic;
using System.Collections.ObjectModel;
using System.ComponentModel;
using System.Drawing;
using System.Linq;
using System.Windows.Forms;

namespace EvteRio.Windows.iGridLib
{
    public partial class iGrid : Control, ISupportInitialize
    {
        int fUpdateCount;
        iGCell fCurCell;
        iGRow fCurRow;
        List<iGRow> fShownRows;
        Dictionary<iGRow, int> fRowY;

        public iGrid()
        {
            SetStyle(ControlStyles.AllPaintingInWmPaint | ControlStyles.OptimizedDoubleBuffer | ControlStyles.ResizeRedraw |
                ControlStyles.UserPaint | ControlStyles.Selectable, true);
            BackColor = SystemColors.Window;
            int h = Font.Height + 4;
            DefaultCol = new iGColPattern { CellStyle = new iGCellStyle(), ColHdrStyle = new iGColHdrStyle() };
            DefaultRow = new iGRowPattern { Height = h };
            DefaultAutoGroupRow = new iGRowPattern { Height = h, Type = iGRowType.AutoGroupRow, TreeButton = iGTreeButtonState.Visible };
            Header = new iGHeader(this, h + 2);
            Cols = new iGColCollection(this);
            Rows = new iGRowCollection(this);
            Cells = new iGCellCollection(this);
            RowTextCol = new iGCol(this, new iGColPattern { CellStyle = new iGCellStyle() });
            RowHeader = new iGRowHeader(this);
            GridLines = new iGGridLines();
            VScrollBar = new iGScrollBar(this, true);
            HScrollBar = new iGScrollBar(this, false);
            FrozenArea = new iGFrozenArea(this);
            ScrollBarSettings = new iGScrollBarSettings();
            GroupBox = new iGGroupBox(this);
            TreeLines = new iGTreeLines();
            LayoutObject = new iGLayout(this);
            SortObject = new iGSortObject(this);
            GroupObject = new iGGroupObject(this);
            SearchAsType = new iGSearchAsType(this);
        }

        // Helper objects
        public iGColCollection Cols { get; }
        public iGRowCollection Rows { get; }
        public iGCellCollection Cells { get; }
        public iGHeader Header { get; }
        public iGRowHeader RowHeader { get; }
        public iGGridLines GridLines { get; }
        public iGScrollBar VScrollBar { get; }
        public iGScrollBar HScrollBar { get; }
        public iGFrozenArea FrozenArea { get; }
        public iGScrollBarSettings ScrollBarSettings { get; }
        public iGGroupBox GroupBox { get; }
        public iGTreeLines TreeLines { get; }
        public iGLayout LayoutObject { get; }
        public iGSortObject SortObject { get; }
        public iGGroupObject GroupObject { get; }
        public iGSearchAsType SearchAsType { get; }
        public iGCol RowTextCol { get; }
        public iGColPattern DefaultCol { get; }
        public iGRowPattern DefaultRow { get; }
        public iGRowPattern DefaultAutoGroupRow { get; }

        // Plain settings
        public iGControlPaintAppearance Appearance { get; set; }
        bool fAutoResizeCols;
        public bool AutoResizeCols { get => fAutoResizeCols; set { fAutoResizeCols = value; FitCols(); Changed(); } }
        iGBorderStyle fBorderStyle;
        public iGBorderStyle BorderStyle { get => fBorderStyle; set { fBorderStyle = value; Changed(); } }
        int fBorderWidth = 1;
        public int BorderWidth { get => fBorderWidth; set { fBorderWidth = value; Changed(); } }
        public Color CellCtrlBackColor { get; set; }
        public Color CellCtrlForeColor { get; set; }
        public bool ColorizeRowLevelIndent { get; set; } = true;
        public Color CurCellBackColor { get => Setting(Color.Empty); set => Put(value); }
        public Color CurCellForeColor { get => Setting(Color.Empty); set => Put(value); }
        public IiGControlPaint CustomControlPaint { get; set; }
        public bool DrawAsFocused { get => Setting(false); set => Put(value); }
        public Image EllipsisButtonGlyph { get => Setting<Image>(null); set => Put(value); }
        public bool FocusRect { get => Setting(true); set => Put(value); }
        public Color FocusRectColor1 { get => Setting(Color.Black); set => Put(value); }
        public Color FocusRectColor2 { get => Setting(Color.White); set => Put(value); }
        public iGCellStyle[] GroupRowLevelStyles { get; set; }
        public iGHighlightSelCellItems HighlightSelCellItems { get; set; }
        public ImageList ImageList { get; set; }
        public bool ImmediateRowResizing { get; set; }
        public iGPressedMouseMoveMode PressedMouseMoveMode { get; set; }
        public bool ReadOnly { get; set; }
        public bool RowMode { get => Setting(false); set => Put(value); }
        public bool RowModeHasCurCell { get => Setting(false); set => Put(value); }
        public iGRowResizeMode RowResizeMode { get; set; } = iGRowResizeMode.RowHeader;
        public iGRowSelectionInCellModeTypes RowSelectionInCellMode { get; set; } = iGRowSelectionInCellModeTypes.MultipleRows;
        public int RowTextEndColFar { get; set; }
        public int RowTextStartColNear { get; set; }
        bool fRowTextVisible;
        public bool RowTextVisible { get => fRowTextVisible; set { fRowTextVisible = value; Changed(); } }
        public bool ScrollGroupRows { get; set; }
        public Color SelCellsBackColor { get => Setting(SystemColors.Highlight); set => Put(value); }
        public Color SelCellsBackColorNoFocus { get => Setting(SystemColors.Control); set => Put(value); }
        public Color SelCellsForeColor { get => Setting(SystemColors.HighlightText); set => Put(value); }
        public Color SelCellsForeColorNoFocus { get => Setting(SystemColors.ControlText); set => Put(value); }
        public Color SelRowsBackColor { get => Setting(SystemColors.Highlight); set => Put(value); }
        public Color SelRowsBackColorNoFocus { get => Setting(SystemColors.Control); set => Put(value); }
        public Color SelRowsForeColor { get => Setting(SystemColors.HighlightText); set => Put(value); }
        public Color SelRowsForeColorNoFocus { get => Setting(SystemColors.ControlText); set => Put(value); }
        public iGSelectionMode SelectionMode { get => Setting(iGSelectionMode.One); set => Put(value); }
        public bool ShowControlsInAllCells { get => Setting(false); set => Put(value); }
        public bool SilentValidation { get; set; }
        public bool SingleClickEdit { get; set; }
        public bool SortByLevels { get; set; }
        public iGCol TreeCol { get; set; }
        public bool UseXPStyles { get; set; } = true;

        // Settings whose change repaints the grid.
        readonly Dictionary<string, object> fSettings = new Dictionary<string, object>();
        T Setting<T>(T def, [System.Runtime.CompilerServices.CallerMemberName] string n = null) => fSettings.TryGetValue(n, out var v) ? (T)v : def;
        void Put(object v, [System.Runtime.CompilerServices.CallerMemberName] string n = null) { fSettings[n] = v; Changed(); }

        public bool Redraw
        {
            get => fUpdateCount == 0;
            set { if (value) EndUpdate(); else BeginUpdate(); }
        }

        public void BeginUpdate() => fUpdateCount++;
        public void EndUpdate() { if (fUpdateCount > 0) fUpdateCount--; Changed(); }
        void ISupportInitialize.BeginInit() => BeginUpdate();
        void ISupportInitialize.EndInit() => EndUpdate();

        // Any change of what is shown: drops the layout cache and repaints unless updates are suspended.
        internal void Changed()
        {
            fShownRows = null;
            if (fUpdateCount == 0 && IsHandleCreated) Invalidate();
        }

        // Styles and pens are shared between grids: a change repaints every grid shown.
        static event Action Restyled;
        internal static void StyleChanged() => Restyled?.Invoke();
        void OnRestyled() { if (IsHandleCreated && !IsDisposed && !InvokeRequired) Invalidate(); }
        protected override void OnHandleCreated(EventArgs e) { base.OnHandleCreated(e); Restyled += OnRestyled; }
        protected override void OnHandleDestroyed(EventArgs e) { Restyled -= OnRestyled; base.OnHandleDestroyed(e); }
        protected override void OnResize(EventArgs e) { base.OnResize(e); FitCols(); Changed(); }
        protected override void OnRightToLeftChanged(EventArgs e) { base.OnRightToLeftChanged(e); Changed(); }

        public void About() =>
            MessageBox.Show(this, "EvteRio.Windows.iGridLib: a plain stand-in grid control.", "About", MessageBoxButtons.OK, MessageBoxIcon.Information);

        // Current cell, current row and selection

        public iGCell CurCell => fCurCell;
        public iGRow CurRow => fCurRow;

        public void SetCurCell(int rowIndex, int colIndex) =>
            SetCurrent(Rows[rowIndex], colIndex < 0 ? null : Rows[rowIndex].fCells[colIndex]);

        public void SetCurCell(string rowKey, string colKey)
        {
            var row = Rows.Find(rowKey) ?? throw new ArgumentException("No row has the key \"" + rowKey + "\".");
            SetCurrent(row, row.fCells[Cols[colKey].fIndex]);
        }

        public void SetCurRow(int rowIndex)
        {
            var row = Rows[rowIndex];
            var col = RowModeHasCurCell ? fCurCell?.fCol ?? DisplayedCols().FirstOrDefault() : null;
            SetCurrent(row, col == null ? null : row.fCells[col.fIndex]);
        }

        internal void SetCurCell(iGCell cell) => SetCurrent(cell?.fRow, cell);

        int fSelSuppress;
        bool fSelDirty;

        // Without a select action (the user's way, iGrid.Input.cs) the current cell or row alone is selected and shown.
        internal void SetCurrent(iGRow row, iGCell cell, Action select = null)
        {
            var oldCell = fCurCell;
            var oldRow = fCurRow;
            fCurCell = cell;
            fCurRow = row;
            fSelSuppress++;
            if (select != null) select();
            else
            {
                ClearSelection();
                if (row != null && SelectionMode != iGSelectionMode.None)
                {
                    if (RowMode) row.Selected = true;
                    else if (cell != null) cell.Selected = true;
                }
                if (row != null) EnsureVisible(row, cell == null || cell.IsRowText ? null : cell.fCol);
            }
            fSelSuppress--;
            if (oldCell != cell) OnCurCellChanged(EventArgs.Empty);
            if (oldRow != row) OnCurRowChanged(EventArgs.Empty);
            if (fSelDirty) { fSelDirty = false; OnSelectionChanged(EventArgs.Empty); }
            Changed();
        }

        internal void SelectionChangedBy()
        {
            if (fSelSuppress > 0) fSelDirty = true;
            else OnSelectionChanged(EventArgs.Empty);
            Changed();
        }

        public ReadOnlyCollection<iGRow> SelectedRows => Rows.fList.Where(r => r.Selected).ToList().AsReadOnly();
        public ReadOnlyCollection<iGCell> SelectedCells => Rows.fList.SelectMany(r => r.fCells).Where(c => c.Selected).ToList().AsReadOnly();

        internal void SetExpanded(iGRow row, bool value)
        {
            if (row.Expanded == value) return;
            OnBeforeRowStateChanged(new iGBeforeRowStateChangedEventArgs());
            row.SetExpandedCore(value);
            Changed();
            OnAfterRowStateChanged(new iGAfterRowStateChangedEventArgs(row.Index, value));
        }

        // In-cell editing (the editors come with the input handling).

        // Layout: rows shown (visible, parents expanded) and columns shown (visible, in display order).
        // Positions are logical (left to right); Phys mirrors them for RightToLeft.

        internal List<iGRow> DisplayedRows()
        {
            if (fShownRows != null) return fShownRows;
            fShownRows = new List<iGRow>();
            fRowY = new Dictionary<iGRow, int>();
            int collapsedLevel = int.MaxValue, y = 0;
            foreach (var r in Rows.fList)
            {
                if (r.Level > collapsedLevel) continue;
                collapsedLevel = int.MaxValue;
                if (!r.Visible || !r.Expanded) collapsedLevel = r.Level;
                if (!r.Visible) continue;
                fShownRows.Add(r);
                fRowY[r] = y;
                y += r.Height;
            }
            return fShownRows;
        }

        internal List<iGCol> DisplayedCols() => Cols.fOrder.Where(c => c.Visible).ToList();

        internal bool RTL => RightToLeft == RightToLeft.Yes;
        internal Rectangle Phys(Rectangle r) => RTL ? new Rectangle(ClientSize.Width - r.Right, r.Y, r.Width, r.Height) : r;
        internal Point Phys(Point p) => RTL ? new Point(ClientSize.Width - 1 - p.X, p.Y) : p;

        internal int BorderSize => BorderStyle == iGBorderStyle.Fixed3D ? 2 : BorderWidth;
        internal int GroupBoxHeight => GroupBox.Visible ? Font.Height + 14 : 0;
        internal int HeaderTop => BorderSize + GroupBoxHeight;
        internal int RowHdrWidth => RowHeader.Visible ? RowHeader.fWidth : 0;
        int ContentHeight => DisplayedRows().Sum(r => r.Height);
        internal int ContentWidth => DisplayedCols().Sum(c => c.Width);
        internal bool VScrollShown => VScrollBar.Visibility == iGScrollBarVisibility.Always || ContentHeight > AreaSize(false, HScrollBar.Visibility == iGScrollBarVisibility.Always || ContentWidth > AreaSize(false, false).Width).Height;
        internal bool HScrollShown => HScrollBar.Visibility == iGScrollBarVisibility.Always || ContentWidth > AreaSize(VScrollShown, false).Width;

        Size AreaSize(bool lessV, bool lessH)
        {
            int w = ClientSize.Width - 2 * BorderSize - RowHdrWidth - (lessV ? SystemInformation.VerticalScrollBarWidth : 0);
            int h = ClientSize.Height - HeaderTop - BorderSize - (Header.Visible ? Header.Height : 0) - (lessH ? SystemInformation.HorizontalScrollBarHeight : 0);
            return new Size(Math.Max(0, w), Math.Max(0, h));
        }

        internal Rectangle CellsArea =>
            new Rectangle(new Point(BorderSize + RowHdrWidth, HeaderTop + (Header.Visible ? Header.Height : 0)), AreaSize(VScrollShown, HScrollShown));

        public Rectangle CellsAreaBounds => Phys(CellsArea);

        internal int ScrollMax(bool vertical)
        {
            var a = CellsArea;
            return Math.Max(0, vertical ? ContentHeight - a.Height : ContentWidth - a.Width);
        }

        // Client x of a column's left edge; columns in the frozen area don't scroll.
        internal int ColLeft(iGCol col)
        {
            int x = CellsArea.Left;
            foreach (var c in Cols.fOrder)
            {
                if (c == col) break;
                if (c.Visible) x += c.Width;
            }
            return col.Order < FrozenArea.ColCount ? x : x - HScrollBar.fValue;
        }

        // Client y of a row's top edge (int.MinValue when the row isn't shown); frozen rows don't scroll.
        internal int RowTop(iGRow row)
        {
            DisplayedRows();
            if (!fRowY.TryGetValue(row, out int y)) return int.MinValue;
            y += CellsArea.Top;
            return row.Index < FrozenArea.RowCount ? y : y - VScrollBar.fValue;
        }

        internal Rectangle GetCellBounds(iGCell cell) => Phys(CellRect(cell));

        internal Rectangle CellRect(iGCell cell)
        {
            var row = cell.fRow;
            int y = RowTop(row);
            if (y == int.MinValue) return Rectangle.Empty;
            var area = CellsArea;
            bool textOnly = row.Type != iGRowType.Normal;
            if (cell.IsRowText)
            {
                int top = textOnly ? 0 : row.NormalCellHeight;
                if (textOnly) return ScrollGroupRows
                    ? new Rectangle(area.Left - HScrollBar.fValue, y, Math.Max(ContentWidth, area.Width), row.Height)
                    : new Rectangle(area.Left, y, area.Width, row.Height);
                var cols = DisplayedCols();
                if (!RowTextVisible || RowTextStartColNear >= cols.Count) return Rectangle.Empty;
                var last = cols[Math.Max(RowTextStartColNear, cols.Count - 1 - RowTextEndColFar)];
                int x = ColLeft(cols[RowTextStartColNear]);
                return new Rectangle(x, y + top, ColLeft(last) + last.Width - x, row.Height - top);
            }
            if (textOnly || !cell.fCol.Visible) return Rectangle.Empty;
            return new Rectangle(ColLeft(cell.fCol), y, cell.fCol.Width, RowTextVisible ? row.NormalCellHeight : row.Height);
        }

        internal Rectangle GetHeaderBounds(iGColHdr hdr) => Phys(HeaderRect(hdr));

        internal Rectangle HeaderRect(iGColHdr hdr)
        {
            var col = hdr.fCol;
            if (!Header.Visible || !col.Visible || col.fIndex < 0) return Rectangle.Empty;
            var heights = Header.Rows.fHeights;
            int r = hdr.RowIndex, bottom = HeaderTop + heights.Sum();
            for (int i = 0; i < r; i++) bottom -= heights[i];
            int h = 0, w = 0;
            for (int i = r; i < r + hdr.SpanRows && i < heights.Count; i++) h += heights[i];
            int order = col.Order;
            for (int i = order; i < order + hdr.SpanCols && i < Cols.Count; i++) w += Cols.fOrder[i].Visible ? Cols.fOrder[i].Width : 0;
            return new Rectangle(ColLeft(col), bottom - h, w, h);
        }

        internal void EnsureVisible(iGRow row, iGCol col)
        {
            var area = CellsArea;
            int y = RowTop(row);
            if (y != int.MinValue && row.Index >= FrozenArea.RowCount)
            {
                int cy = fRowY[row] - FrozenHeight();
                if (cy < VScrollBar.fValue) VScrollBar.Value = cy;
                else if (cy + row.Height > VScrollBar.fValue + area.Height - FrozenHeight()) VScrollBar.Value = cy + row.Height - area.Height + FrozenHeight();
            }
            if (col != null && col.Visible && col.Order >= FrozenArea.ColCount)
            {
                int frozen = DisplayedCols().Where(c => c.Order < FrozenArea.ColCount).Sum(c => c.Width);
                int cx = ColLeft(col) + HScrollBar.fValue - area.Left - frozen;
                if (cx < HScrollBar.fValue) HScrollBar.Value = cx;
                else if (cx + col.Width > HScrollBar.fValue + area.Width - frozen) HScrollBar.Value = cx + col.Width - area.Width + frozen;
            }
        }

        internal int FrozenHeight() => DisplayedRows().Where(r => r.Index < FrozenArea.RowCount).Sum(r => r.Height);

        // Measuring for auto width and height

        internal Font CellFont(iGCell cell) => cell.Eff("Font", Font);
        internal ImageList CellImageList(iGCell cell) => cell.Eff("ImageList", ImageList);

        internal bool WordWrap(iGCell cell) =>
            (cell.Eff("Flags", iGCellFlags.NotSet) & iGCellFlags.WordWrap) != 0 ||
            (cell.Eff("TextFormatFlags", (iGStringFormatFlags)0) & iGStringFormatFlags.WordWrap) != 0;

        int ImageWidth(ImageList list, int index) => list != null && index >= 0 && index < list.Images.Count ? list.ImageSize.Width + 2 : 0;
        int ImageHeight(ImageList list, int index) => list != null && index >= 0 && index < list.Images.Count ? list.ImageSize.Height : 0;
        const TextFormatFlags Measure = TextFormatFlags.NoPrefix | TextFormatFlags.NoPadding;

        // Content sizes count the level indent, the content indent, the image and the text (or what CustomDraw*Get* answer).
        internal int CellContentWidth(iGCell cell)
        {
            var ind = cell.Eff("ContentIndent", DefaultIndent);
            // The combo and ellipsis buttons that show in the cell (on hover, when current, or in all cells) take room too.
            ButtonRects(cell, new Rectangle(0, 0, 4 * SystemInformation.VerticalScrollBarWidth, 1), out var combo, out var ellipsis);
            int extra = ind.Left + ind.Right + (HasIndent(cell) ? LevelIndent(cell.fRow) : 0) + 1 + combo.Width + ellipsis.Width;
            int w = (cell.Eff("CustomDrawFlags", iGCustomDrawFlags.None) & iGCustomDrawFlags.Foreground) != 0
                ? Raised(new iGCustomDrawCellGetWidthEventArgs(cell.fCol.Width - extra), OnCustomDrawCellGetWidth).Width
                : TextRenderer.MeasureText(cell.Text, CellFont(cell), Size.Empty, Measure).Width + ImageWidth(CellImageList(cell), cell.ImageIndex);
            return w + extra;
        }

        internal int CellContentHeight(iGCell cell, int width)
        {
            var ind = cell.Eff("ContentIndent", DefaultIndent);
            if ((cell.Eff("CustomDrawFlags", iGCustomDrawFlags.None) & iGCustomDrawFlags.Foreground) != 0)
                return Raised(new iGCustomDrawCellGetHeightEventArgs(cell.fRow.Height - ind.Top - ind.Bottom - 1), OnCustomDrawCellGetHeight).Height + ind.Top + ind.Bottom + 1;
            var list = CellImageList(cell);
            var text = cell.Text.Length == 0 ? " " : cell.Text;
            width -= ind.Left + ind.Right + ImageWidth(list, cell.ImageIndex) + (HasIndent(cell) ? LevelIndent(cell.fRow) : 0);
            var size = WordWrap(cell)
                ? TextRenderer.MeasureText(text, CellFont(cell), new Size(Math.Max(1, width), 0), Measure | TextFormatFlags.WordBreak)
                : TextRenderer.MeasureText(text, CellFont(cell), Size.Empty, Measure);
            return Math.Max(size.Height, ImageHeight(list, cell.ImageIndex)) + ind.Top + ind.Bottom + 1;
        }

        static T Raised<T>(T e, Action<T> raise) { raise(e); return e; }

        internal int PreferredHeight(iGRow row)
        {
            int h = 0;
            if (row.Type == iGRowType.Normal)
                foreach (var c in DisplayedCols()) h = Math.Max(h, CellContentHeight(row.fCells[c.fIndex], c.Width));
            if (row.Type == iGRowType.Normal && RowTextVisible) row.NormalCellHeight = h;
            if (row.Type != iGRowType.Normal || RowTextVisible) h += CellContentHeight(row.fRowTextCell, CellRect(row.fRowTextCell).Width is int w && w > 0 ? w : CellsArea.Width);
            return h;
        }

        internal Font HeaderFont(iGColHdr hdr) => hdr.Eff("Font", Font);

        internal int HeaderTextWidth(iGCol col)
        {
            var h = col.fHdrCells[0];
            int w = (h.Eff("CustomDrawFlags", iGCustomDrawFlags.None) & iGCustomDrawFlags.Foreground) != 0
                ? Raised(new iGCustomDrawColHdrGetWidthEventArgs(col.Width - 8), OnCustomDrawColHdrGetWidth).Width
                : TextRenderer.MeasureText(Convert.ToString(h.Value), HeaderFont(h), Size.Empty, Measure).Width + ImageWidth(h.Eff("ImageList", Header.ImageList), h.ImageIndex);
            return w + (SortObject.IndexOf(col) >= 0 ? 12 : 0) + 8;
        }

        internal int HeaderPreferredHeight() =>
            Cols.fList.Select(c => c.fHdrCells[0]).Select(h => Math.Max(TextRenderer.MeasureText(Convert.ToString(h.Value) + " ", HeaderFont(h), Size.Empty, Measure).Height,
                ImageHeight(h.Eff("ImageList", Header.ImageList), h.ImageIndex))).DefaultIfEmpty(Font.Height).Max() + 6;

        // The row height that fits the cell fonts (and, with images, the image lists' images).
        public int GetPreferredRowHeight(bool cellFonts, bool images)
        {
            int h = Font.Height;
            var styles = Cols.fList.Select(c => c.CellStyle).Append(DefaultCol.CellStyle).Where(s => s != null).ToList();
            if (cellFonts) foreach (var s in styles) if (s.Font != null) h = Math.Max(h, s.Font.Height);
            if (images)
                foreach (var list in styles.Select(s => s.ImageList).Append(ImageList))
                    if (list != null) h = Math.Max(h, list.ImageSize.Height);
            return h + 4;
        }
    }
}
