// Stand-in for the grid control library (see README): the user's mouse and keyboard on the grid: cell, header,
// row header and scroll-bar events, current cell and selection, header sorting, moving, sizing and grouping,
// row resizing, tree expand/collapse, scroll bars and their custom buttons.
using System;
using System.Drawing;
using System.Linq;
using System.Windows.Forms;

namespace EvteRio.Windows.iGridLib
{
    public partial class iGrid
    {
        internal enum Press { None, Cell, ColHdr, ColMove, ColSize, RowHdr, RowSize, Thumb, Button, GroupItem }
        internal Press fPress;
        internal iGHit fDown, fHot = new iGHit();
        object fHotKey;
        Point fDownAt;
        int fStart, fMin, fMax, fSize;
        bool fDoDefault, fRowAnchor;
        iGRow fAnchorRow;
        iGCol fAnchorCol, fNavCol;
        Cursor fCursor;

        protected override void OnMouseDown(MouseEventArgs e)
        {
            if (IsEditing && !CommitEditCurCell()) return;
            if (CanFocus && !Focused) Focus();
            var h = fDown = HitTest(e.Location);
            fDownAt = Phys(e.Location);
            fPress = Press.None;
            fDoDefault = true;
            bool left = e.Button == MouseButtons.Left;
            switch (h.Area)
            {
                case iGHitArea.TreeButton:
                    if (left) Toggle(h.Row);
                    break;
                case iGHitArea.Cell:
                    if (left && AtCellEdge(h, fDownAt) && StartRowSize(h.Row)) break;
                    var cd = new iGCellMouseDownEventArgs(h.Row.Index, e.Location);
                    OnCellMouseDown(cd);
                    fPress = Press.Cell;
                    fDoDefault = cd.DoDefault && left && h.Row.fIndex >= 0;
                    var target = fDoDefault ? Target(h.Row, h.Cell) : null;
                    if (target != null) Select(h.Row, target, ModifierKeys);
                    if (fDoDefault && EditMouseDown(h.Cell, e)) fDoDefault = false;
                    break;
                case iGHitArea.ColDivider:
                    if (!left || !h.Col.AllowSizing) break;
                    fPress = Press.ColSize;
                    fStart = h.Col.Width;
                    OnColWidthStartChange(new iGColWidthEventArgs());
                    break;
                case iGHitArea.ColHdr:
                    var hd = new iGColHdrMouseDownEventArgs(h.Col.Index);
                    OnColHdrMouseDown(hd);
                    fPress = Press.ColHdr;
                    fDoDefault = hd.DoDefault && left;
                    Invalidate(h.Hdr.Bounds);
                    break;
                case iGHitArea.RowDivider:
                case iGHitArea.RowHdr:
                    if (left && h.Area == iGHitArea.RowDivider && StartRowSize(h.Row)) break;
                    var rd = new iGRowHdrMouseDownEventArgs(h.Row.Index);
                    OnRowHdrMouseDown(rd);
                    fPress = Press.RowHdr;
                    var first = rd.DoDefault && left && h.Row.fIndex >= 0 ? Target(h.Row, null) : null;
                    if (first != null) Select(h.Row, first, ModifierKeys, true);
                    break;
                case iGHitArea.GroupBox:
                    if (left && h.Index >= 0) fPress = Press.GroupItem;
                    break;
                case iGHitArea.ScrollBar:
                    var sb = h.Vertical ? VScrollBar : HScrollBar;
                    int page = h.Vertical ? CellsArea.Height : CellsArea.Width, line = h.Vertical ? DefaultRow.Height : Font.Height;
                    if (h.Part == iGScrollPart.CustomButton)
                    {
                        if (!sb.CustomButtons[h.Index].Enabled) break;
                        fPress = Press.Button;
                        var a = new iGScrollBarCustomButtonMouseDownUpEventArgs(h.Index);
                        if (h.Vertical) OnVScrollBarCustomButtonMouseDown(a); else OnHScrollBarCustomButtonMouseDown(a);
                        Invalidate();
                    }
                    else if (!left) break;
                    else if (h.Part == iGScrollPart.Thumb) { fPress = Press.Thumb; fStart = sb.fValue; }
                    else if (h.Part != iGScrollPart.None)
                        ScrollTo(h.Vertical, sb.fValue + (h.Part == iGScrollPart.LineBack ? -line : h.Part == iGScrollPart.LineForward ? line
                            : h.Part == iGScrollPart.PageBack ? -page : page));
                    break;
            }
            base.OnMouseDown(e);
        }

        protected override void OnMouseMove(MouseEventArgs e)
        {
            base.OnMouseMove(e);
            if (e.Button == MouseButtons.None) fPress = Press.None;
            var q = Phys(e.Location);
            var d = fDown;
            switch (fPress)
            {
                case Press.ColSize:
                    d.Col.Width = fStart + q.X - fDownAt.X;
                    OnColWidthChanging(new iGColWidthEventArgs());
                    return;
                case Press.RowSize:
                    fSize = Math.Max(fMin, Math.Min(fMax, fStart + q.Y - fDownAt.Y));
                    if (ImmediateRowResizing) { d.Row.Height = fSize; OnRowHeightChanging(new iGRowHeightEventArgs()); }
                    else Mark(new Rectangle(CellsArea.Left - RowHdrWidth, RowTop(d.Row) + fSize - 1, CellsArea.Width + RowHdrWidth, 2));
                    return;
                case Press.Thumb:
                    var l = ScrollLayout(d.Vertical);
                    int len = d.Vertical ? l.Track.Height - l.Thumb.Height : l.Track.Width - l.Thumb.Width;
                    if (len > 0) ScrollTo(d.Vertical, fStart + (int)((long)((d.Vertical ? q.Y - fDownAt.Y : q.X - fDownAt.X)) * ScrollMax(d.Vertical) / len));
                    return;
                case Press.ColHdr when fDoDefault && (d.Col.AllowMoving || GroupBox.Visible && d.Col.AllowGrouping)
                        && Math.Abs(q.X - fDownAt.X) + Math.Abs(q.Y - fDownAt.Y) > 4:
                    fPress = Press.ColMove;
                    OnColHdrStartDrag(new iGColHdrStartDragEventArgs());
                    goto case Press.ColMove;
                case Press.ColMove:
                    OnColHdrDragging(new iGColHdrEndDragEventArgs());
                    var at = HitTest(e.Location);
                    if (at.Area == iGHitArea.GroupBox) Mark(new Rectangle(GroupBoxInsertX() - 1, BorderSize + 3, 2, GroupBoxHeight - 6));
                    else if (at.Hdr != null)
                    {
                        var last = DisplayedCols().Last();
                        Mark(new Rectangle((DropBefore(at, q) is iGColHdr b ? ColLeft(b.fCol) : ColLeft(last) + last.Width) - 1, HeaderTop, 2, Header.Height));
                    }
                    else Mark(Rectangle.Empty);
                    return;
                case Press.GroupItem:
                    return;
            }
            Track(HitTest(e.Location), e);
        }

        protected override void OnMouseUp(MouseEventArgs e)
        {
            var h = HitTest(e.Location);
            var q = Phys(e.Location);
            var d = fDown;
            var p = fPress;
            fPress = Press.None;
            bool left = e.Button == MouseButtons.Left;
            switch (p)
            {
                case Press.ColSize:
                    OnColWidthEndChange(new iGColWidthEventArgs());
                    break;
                case Press.RowSize:
                    if (fSize != fStart) d.Row.Height = fSize;
                    Invalidate();
                    OnRowHeightEndChange(new iGRowHeightEventArgs());
                    break;
                case Press.ColMove:
                    Invalidate();
                    if (h.Area == iGHitArea.GroupBox && GroupBox.Visible && d.Col.AllowGrouping && !GroupObject.fCols.Contains(d.Col))
                    {
                        GroupObject.Add(d.Col.Index);
                        Group();
                    }
                    else if (h.Hdr != null && d.Col.AllowMoving)
                    {
                        var before = DropBefore(h, q)?.fCol;
                        int order = before == null ? Cols.Count : before.Order;
                        d.Col.Order = order > d.Col.Order ? order - 1 : order;
                    }
                    OnColHdrEndDrag(new iGColHdrEndDragEventArgs());
                    break;
                case Press.GroupItem:
                    if (h.Area == iGHitArea.GroupBox) break;
                    GroupObject.Remove(d.Col);
                    Group();
                    break;
                case Press.Button:
                    var a = new iGScrollBarCustomButtonMouseDownUpEventArgs(d.Index);
                    if (d.Vertical) OnVScrollBarCustomButtonMouseUp(a); else OnHScrollBarCustomButtonMouseUp(a);
                    Invalidate();
                    var sb = d.Vertical ? VScrollBar : HScrollBar;
                    if (h.Area != iGHitArea.ScrollBar || h.Vertical != d.Vertical || h.Index != d.Index || !sb.CustomButtons[d.Index].Enabled) break;
                    var c = new iGScrollBarCustomButtonClickEventArgs(d.Index);
                    if (d.Vertical) OnVScrollBarCustomButtonClick(c); else OnHScrollBarCustomButtonClick(c);
                    if (d.Index < sb.CustomButtons.Count) DoAction(sb.CustomButtons[d.Index].Action);
                    break;
            }
            if (h.Area == iGHitArea.Cell)
            {
                OnCellMouseUp(new iGCellMouseUpEventArgs(h.Row.Index, h.Cell.ColIndex, e.Location, e.Button, h.Cell.Bounds));
                if (p == Press.Cell && left && h.Cell == d.Cell && h.Row.fIndex >= 0)
                {
                    OnCellClick(new iGCellClickEventArgs(h.Row.Index, h.Cell.ColIndex));
                    var single = h.Cell.Eff("SingleClickEdit", iGBool.NotSet);
                    if (fDoDefault && h.Cell == CurCell && (single == iGBool.True || single == iGBool.NotSet && SingleClickEdit)) StartEdit(h.Cell, '\0');
                }
            }
            if (h.Area == iGHitArea.ColHdr || h.Area == iGHitArea.ColDivider)
            {
                OnColHdrMouseUp(new iGColHdrMouseUpEventArgs(e.Location, e.Button));
                if (p == Press.ColHdr && h.Hdr == d.Hdr)
                {
                    Invalidate(h.Hdr.Bounds);
                    OnColHdrClick(new iGColHdrClickEventArgs(h.Col.Index));
                    if (fDoDefault && h.Hdr.RowIndex == 0) SortBy(h.Col);
                }
            }
            if (h.Area == iGHitArea.RowHdr || h.Area == iGHitArea.RowDivider)
            {
                OnRowHdrMouseUp(new iGRowHdrMouseUpEventArgs(h.Row.Index));
                if (p == Press.RowHdr && h.Row == d.Row) OnRowHdrClick(new iGRowHdrClickEventArgs(h.Row.Index));
            }
            base.OnMouseUp(e);
        }

        protected override void OnMouseDoubleClick(MouseEventArgs e)
        {
            base.OnMouseDoubleClick(e);
            if (e.Button != MouseButtons.Left) return;
            fPress = Press.None;
            var h = HitTest(e.Location);
            switch (h.Area)
            {
                case iGHitArea.Cell:
                    OnCellDoubleClick(new iGCellDoubleClickEventArgs(h.Row.Index, h.Cell.ColIndex));
                    if (h.Row.fIndex < 0) break;
                    if (h.Row.Type != iGRowType.Normal) { if (h.Row.TreeButton == iGTreeButtonState.Visible) Toggle(h.Row); }
                    else if (fDoDefault && h.Row == CurRow) StartEdit(h.Cell, '\0');
                    break;
                case iGHitArea.ColDivider:
                    OnColDividerDoubleClick(new iGColDividerDoubleClickEventArgs());
                    if (h.Col.AllowSizing) h.Col.AutoWidth();
                    break;
                case iGHitArea.ColHdr:
                    OnColHdrDoubleClick(new iGColHdrDoubleClickEventArgs(h.Col.Index));
                    break;
                case iGHitArea.RowDivider:
                    OnRowDividerDoubleClick(new iGRowDividerDoubleClickEventArgs());
                    if (!StartRowSize(h.Row)) break;
                    fPress = Press.None;
                    h.Row.Height = Math.Max(fMin, Math.Min(fMax, PreferredHeight(h.Row)));
                    OnRowHeightEndChange(new iGRowHeightEventArgs());
                    break;
                case iGHitArea.RowHdr:
                    OnRowHdrDoubleClick(new iGRowHdrDoubleClickEventArgs(h.Row.Index));
                    break;
            }
        }

        protected override void OnMouseWheel(MouseEventArgs e)
        {
            base.OnMouseWheel(e);
            ScrollTo(true, VScrollBar.fValue - e.Delta * SystemInformation.MouseWheelScrollLines * DefaultRow.Height / 120);
        }

        protected override void OnMouseLeave(EventArgs e)
        {
            base.OnMouseLeave(e);
            if (fPress == Press.None) Track(new iGHit(), null);
        }

        protected override void OnGotFocus(EventArgs e) { base.OnGotFocus(e); Invalidate(); }
        protected override void OnLostFocus(EventArgs e) { base.OnLostFocus(e); Invalidate(); }

        protected override bool IsInputKey(Keys keyData)
        {
            switch (keyData & Keys.KeyCode)
            {
                case Keys.Up: case Keys.Down: case Keys.Left: case Keys.Right:
                case Keys.Home: case Keys.End: case Keys.PageUp: case Keys.PageDown:
                    return true;
            }
            return base.IsInputKey(keyData);
        }

        // The form's KeyDown handlers come first; then search-as-type, then moving the current cell.
        protected override void OnKeyDown(KeyEventArgs e)
        {
            base.OnKeyDown(e);
            if (e.Handled || IsEditing || SearchKeyDown(e)) return;
            int n = Rows.Count + Cols.Count, page = Math.Max(1, CellsArea.Height / Math.Max(1, CurRow?.Height ?? DefaultRow.Height));
            var mods = e.Modifiers;
            switch (e.KeyCode)
            {
                case Keys.Up: MoveCur(-1, 0, mods); break;
                case Keys.Down: MoveCur(1, 0, mods); break;
                case Keys.Left: MoveCur(0, RTL ? 1 : -1, mods); break;
                case Keys.Right: MoveCur(0, RTL ? -1 : 1, mods); break;
                case Keys.PageUp: MoveCur(-page, 0, mods); break;
                case Keys.PageDown: MoveCur(page, 0, mods); break;
                case Keys.Home: MoveCur(e.Control ? -n : 0, e.Control ? 0 : -n, mods); break;
                case Keys.End: MoveCur(e.Control ? n : 0, e.Control ? 0 : n, mods); break;
                case Keys.F2: if (CurCell != null) StartEdit(CurCell, '\0'); break;
                default: return;
            }
            e.Handled = true;
        }

        protected override void OnKeyPress(KeyPressEventArgs e)
        {
            base.OnKeyPress(e);
            if (e.Handled || IsEditing) return;
            if (SearchKeyPress(e.KeyChar)) e.Handled = true;
            else if (!char.IsControl(e.KeyChar) && CurCell != null) e.Handled = StartEdit(CurCell, e.KeyChar);
        }

        // Hot tracking: leave and enter events when the item under the mouse changes, move events, the splitter cursor.
        void Track(iGHit h, MouseEventArgs e)
        {
            var key = HotKey(h);
            if (key != fHotKey)
            {
                EnterLeave(fHot, fHotKey, false);
                fHot = h;
                fHotKey = key;
                EnterLeave(h, key, true);
            }
            if (e != null && h.Area == iGHitArea.Cell && h.Row.fIndex >= 0)
                OnCellMouseMove(new iGCellMouseMoveEventArgs(h.Row.Index, h.Cell.ColIndex, e.Location));
            else if (e != null && h.Area == iGHitArea.ColHdr) OnColHdrMouseMove(new iGColHdrMouseMoveEventArgs(h.Col.Index));
            else if (e != null && h.Area == iGHitArea.RowHdr) OnRowHdrMouseMove(new iGRowHdrMouseMoveEventArgs(h.Row.Index));
            else if (e != null && key is iGScrollBarCustomButton)
            {
                var a = new iGScrollBarCustomButtonMouseMoveEventArgs(h.Index);
                if (h.Vertical) OnVScrollBarCustomButtonMouseMove(a); else OnHScrollBarCustomButtonMouseMove(a);
            }
            var split = h.Area == iGHitArea.ColDivider && h.Col.AllowSizing ? Cursors.VSplit
                : h.Area == iGHitArea.RowDivider && RowResizeMode != iGRowResizeMode.None || e != null && AtCellEdge(h, Phys(e.Location)) ? Cursors.HSplit : null;
            if (split != null) { if (fCursor == null) fCursor = Cursor; Cursor = split; }
            else if (fCursor != null) { Cursor = fCursor; fCursor = null; }
        }

        object HotKey(iGHit h)
        {
            switch (h.Area)
            {
                case iGHitArea.Cell: return h.Cell;
                case iGHitArea.TreeButton: return h.Row.Type != iGRowType.Normal || DisplayedCols().Count == 0 ? h.Row.fRowTextCell : h.Row.fCells[DisplayedCols()[0].fIndex];
                case iGHitArea.ColHdr: case iGHitArea.ColDivider: return h.Hdr;
                case iGHitArea.RowHdr: case iGHitArea.RowDivider: return h.Row;
                case iGHitArea.ScrollBar: return h.Part == iGScrollPart.CustomButton ? (h.Vertical ? VScrollBar : HScrollBar).CustomButtons[h.Index] : null;
            }
            return null;
        }

        void EnterLeave(iGHit h, object key, bool enter)
        {
            switch (key)
            {
                case iGCell c when c.fRow.fIndex >= 0 && (c.IsRowText || c.fCol.fIndex >= 0):
                    var a = new iGCellMouseEnterLeaveEventArgs(c.RowIndex, c.ColIndex, c.Bounds);
                    if (enter) OnCellMouseEnter(a); else OnCellMouseLeave(a);
                    break;
                case iGColHdr hdr when hdr.fCol.fIndex >= 0:
                    Invalidate(hdr.Bounds);
                    var b = new iGColHdrMouseEnterLeaveEventArgs(hdr.ColIndex);
                    if (enter) OnColHdrMouseEnter(b); else OnColHdrMouseLeave(b);
                    break;
                case iGRow r when r.fIndex >= 0:
                    var c2 = new iGRowHdrMouseEnterLeaveEventArgs(r.Index);
                    if (enter) OnRowHdrMouseEnter(c2); else OnRowHdrMouseLeave(c2);
                    break;
                case iGScrollBarCustomButton btn when (h.Vertical ? VScrollBar : HScrollBar).CustomButtons.IndexOf(btn) == h.Index:
                    Invalidate();
                    var d = new iGScrollBarCustomButtonMouseEnterLeaveEventArgs(h.Index);
                    if (h.Vertical) { if (enter) OnVScrollBarCustomButtonMouseEnter(d); else OnVScrollBarCustomButtonMouseLeave(d); }
                    else if (enter) OnHScrollBarCustomButtonMouseEnter(d); else OnHScrollBarCustomButtonMouseLeave(d);
                    break;
            }
        }

        // Current cell and selection

        // A cell can be current unless its style makes it non-selectable or its column is left out of selection.
        internal static bool CanBeCurrent(iGCell c)
        {
            if (c == null || c.fRow.fIndex < 0) return false;
            var s = c.Eff("Selectable", iGBool.NotSet);
            return s == iGBool.True || s == iGBool.NotSet && (c.IsRowText || c.fCol.IncludeInSelect);
        }

        // The cell that becomes current when the user picks a row (and a cell in it), or null.
        iGCell Target(iGRow row, iGCell cell)
        {
            if (row.Type != iGRowType.Normal) cell = row.fRowTextCell;
            if (CanBeCurrent(cell)) return cell;
            return RowMode || cell == null ? DisplayedCols().Select(c => row.fCells[c.fIndex]).FirstOrDefault(CanBeCurrent) : null;
        }

        // Makes a cell current as the user does and selects by SelectionMode and RowMode: Ctrl adds or removes,
        // Shift extends from the anchor; a row header selects whole rows as RowSelectionInCellMode allows.
        void Select(iGRow row, iGCell cell, Keys mods, bool rowHdr = false)
        {
            bool rows = RowMode || rowHdr && RowSelectionInCellMode != iGRowSelectionInCellModeTypes.None;
            bool multi = SelectionMode == iGSelectionMode.MultiExtended && (RowMode || !rowHdr || RowSelectionInCellMode == iGRowSelectionInCellModeTypes.MultipleRows);
            bool ctrl = multi && (mods & Keys.Control) != 0, shift = multi && (mods & Keys.Shift) != 0 && fAnchorRow?.fIndex >= 0;
            rows |= shift && fRowAnchor;
            OnSelectionChanging(new iGSelectionChangingEventArgs());
            SetCurrent(row, RowMode && !RowModeHasCurCell ? null : cell, () =>
            {
                if (!ctrl) ClearSelection();
                if (SelectionMode == iGSelectionMode.None) return;
                if (shift) SelectRange(fAnchorRow, fAnchorCol, row, cell.fCol, rows);
                else if (rows) SelectRow(row, !(ctrl && row.Selected));
                else cell.Selected = !(ctrl && cell.Selected);
            });
            if (!shift) { fAnchorRow = row; fAnchorCol = cell.fCol; fRowAnchor = rows; }
            if (!cell.IsRowText) fNavCol = cell.fCol;
        }

        void ClearSelection()
        {
            foreach (var r in Rows.fList)
            {
                r.Selected = false;
                r.fRowTextCell.Selected = false;
                foreach (var c in r.fCells) c.Selected = false;
            }
        }

        void SelectRow(iGRow row, bool value)
        {
            row.Selected = value;
            if (RowMode) return;
            if (row.Type != iGRowType.Normal) row.fRowTextCell.Selected = value && CanBeCurrent(row.fRowTextCell);
            else foreach (var c in DisplayedCols()) row.fCells[c.fIndex].Selected = value && CanBeCurrent(row.fCells[c.fIndex]);
        }

        void SelectRange(iGRow r0, iGCol c0, iGRow r1, iGCol c1, bool rows)
        {
            var list = DisplayedRows();
            var cols = DisplayedCols();
            int a = list.IndexOf(r0), b = list.IndexOf(r1), x = cols.IndexOf(c0), y = cols.IndexOf(c1);
            if (a < 0) a = b;
            if (x < 0 || y < 0) { x = 0; y = cols.Count - 1; }
            for (int i = Math.Min(a, b); i <= Math.Max(a, b); i++)
            {
                var r = list[i];
                if (rows) SelectRow(r, true);
                else if (r.Type != iGRowType.Normal) r.fRowTextCell.Selected = CanBeCurrent(r.fRowTextCell);
                else for (int j = Math.Min(x, y); j <= Math.Max(x, y); j++) r.fCells[cols[j].fIndex].Selected = CanBeCurrent(r.fCells[cols[j].fIndex]);
            }
        }

        // Moves the current cell by dr rows and dc columns, counting only cells that can be current.
        void MoveCur(int dr, int dc, Keys mods)
        {
            var rows = DisplayedRows();
            var cols = DisplayedCols();
            var row = CurRow != null && rows.Contains(CurRow) ? CurRow : null;
            int from = row != null ? rows.IndexOf(row) : dr < 0 ? rows.Count : -1;
            if (row == null && dr == 0) { dr = 1; dc = 0; }
            var col = CurCell != null && !CurCell.IsRowText ? CurCell.fCol : fNavCol?.fIndex >= 0 && fNavCol.Visible ? fNavCol : null;
            iGCell best = null;
            for (int i = from + Math.Sign(dr), k = 0; dr != 0 && i >= 0 && i < rows.Count && k < Math.Abs(dr); i += Math.Sign(dr))
            {
                var c = Target(rows[i], col == null ? null : rows[i].fCells[col.fIndex]);
                if (c != null) { best = c; k++; }
            }
            if (dc != 0 && row.Type == iGRowType.Normal)
                for (int j = cols.IndexOf(col) + Math.Sign(dc), k = 0; j >= 0 && j < cols.Count && k < Math.Abs(dc); j += Math.Sign(dc))
                    if (CanBeCurrent(row.fCells[cols[j].fIndex])) { best = row.fCells[cols[j].fIndex]; k++; }
            if (best == null) return;
            Select(best.fRow, best, mods & Keys.Shift);
            EnsureVisible(best.fRow, best.IsRowText ? null : best.fCol);
        }

        // Custom button actions
        void DoAction(iGActions action)
        {
            int n = Rows.Count + Cols.Count;
            switch (action)
            {
                case iGActions.FirstRow: MoveCur(-n, 0, Keys.None); break;
                case iGActions.LastRow: MoveCur(n, 0, Keys.None); break;
                case iGActions.PreviousPage:
                case iGActions.NextPage:
                    int page = action == iGActions.PreviousPage ? -1 : 1;
                    if (CurRow == null) ScrollTo(true, VScrollBar.fValue + page * CellsArea.Height);
                    else MoveCur(page * Math.Max(1, CellsArea.Height / Math.Max(1, CurRow.Height)), 0, Keys.None);
                    break;
                case iGActions.FirstColumn:
                case iGActions.LastColumn:
                    if (CurCell != null && !CurCell.IsRowText && !RowMode) MoveCur(0, action == iGActions.FirstColumn ? -n : n, Keys.None);
                    else ScrollTo(false, action == iGActions.FirstColumn ? 0 : ScrollMax(false));
                    break;
                case iGActions.SelectAll:
                case iGActions.DeselectAll:
                    if (SelectionMode != iGSelectionMode.MultiExtended && action == iGActions.SelectAll) break;
                    OnSelectionChanging(new iGSelectionChangingEventArgs());
                    fSelSuppress++;
                    ClearSelection();
                    if (action == iGActions.SelectAll) foreach (var r in DisplayedRows()) SelectRow(r, true);
                    fSelSuppress--;
                    if (fSelDirty) { fSelDirty = false; OnSelectionChanged(EventArgs.Empty); }
                    break;
                case iGActions.ExpandAll:
                case iGActions.CollapseAll:
                    for (int i = 0; i + 1 < Rows.Count; i++)
                        if (Rows[i + 1].Level > Rows[i].Level) Rows[i].SetExpandedCore(action == iGActions.ExpandAll);
                    Changed();
                    VScrollBar.Value = VScrollBar.fValue;
                    break;
            }
        }

        void Toggle(iGRow row)
        {
            SetExpanded(row, !row.Expanded);
            VScrollBar.Value = VScrollBar.fValue;
        }

        void ScrollTo(bool vertical, int value)
        {
            var sb = vertical ? VScrollBar : HScrollBar;
            int old = sb.fValue;
            sb.Value = value;
            if (sb.fValue == old) return;
            if (vertical) { OnVScrollBarScroll(new iGScrollEventArgs()); OnVScrollBarValueChanged(EventArgs.Empty); }
            else { OnHScrollBarScroll(new iGScrollEventArgs()); OnHScrollBarValueChanged(EventArgs.Empty); }
        }

        // Header sorting: a second click on the sorted column reverses its order.
        void SortBy(iGCol col)
        {
            if (col.SortType == iGSortType.None) return;
            var first = SortObject.fItems.FirstOrDefault();
            var order = first?.Col != col ? col.SortOrder : first.Order == iGSortOrder.Ascending ? iGSortOrder.Descending : iGSortOrder.Ascending;
            SortObject.Clear();
            SortObject.Add(col.Index, order, col.SortType);
            Sort();
        }

        // Row resizing: RequestRowResize may forbid it or bound the height.
        bool StartRowSize(iGRow row)
        {
            if (RowResizeMode == iGRowResizeMode.None || row.fIndex < 0) return false;
            var a = new iGRequestRowResizeEventArgs(row.Index, 1, short.MaxValue, true);
            OnRequestRowResize(a);
            if (!a.AllowResizing) return false;
            fMin = a.MinHeight;
            fMax = a.MaxHeight;
            fStart = fSize = row.Height;
            fPress = Press.RowSize;
            OnRowHeightStartChange(new iGRowHeightEventArgs());
            return true;
        }

        bool AtCellEdge(iGHit h, Point q) =>
            RowResizeMode == iGRowResizeMode.RowHeaderAndAllCols && h.Area == iGHitArea.Cell && q.Y >= RowTop(h.Row) + h.Row.Height - 3;

        // The header before which a dragged column lands, or null for the end.
        iGColHdr DropBefore(iGHit h, Point q)
        {
            var r = HeaderRect(h.Hdr);
            if (q.X < r.Left + r.Width / 2) return h.Hdr;
            var next = DisplayedCols().FirstOrDefault(c => c.Order >= h.Hdr.fCol.Order + h.Hdr.SpanCols);
            return next?.fHdrCells[0];
        }

        int GroupBoxInsertX() => GroupObject.Count == 0 ? BorderSize + 6 : GroupBoxItemRect(GroupObject.Count - 1).Right + 3;

        // A drop or resize mark drawn over the grid while the mouse drags.
        void Mark(Rectangle r)
        {
            Refresh();
            if (!r.IsEmpty) using (var g = CreateGraphics()) g.FillRectangle(Brushes.Black, Phys(r));
        }
    }
}
