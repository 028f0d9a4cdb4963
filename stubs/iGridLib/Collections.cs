// Stand-in for the grid control library (see README): column, row, cell and header collections.
using System;
using System.Collections;
using System.Collections.Generic;
using System.Linq;

namespace EvteRio.Windows.iGridLib
{
    /// <summary>
    /// These collections keep every row's cell list in step with the column list. Adding a column
    /// appends a cell to each row and a header cell for each extra header row. Removing a column
    /// drops that index from every row and renumbers the later columns. Column display order is
    /// held apart in fOrder, so Move changes only that order. Row inserts and removals renumber the
    /// rows after the change point. Every change ends in the grid's Changed call. Each enumerator
    /// walks a copy made with ToList, so the grid can be changed inside a foreach. In AddRange the
    /// cell patterns are read per row, one for the row text cell and then one per column. With two
    /// columns, for example, patterns 0 to 2 fill the first new row and 3 to 5 fill the second.
    /// </summary>
    public class iGColCollection : IEnumerable<iGCol>
    {
        readonly iGrid fGrid;
        internal readonly List<iGCol> fList = new List<iGCol>();
        internal readonly List<iGCol> fOrder = new List<iGCol>();

        internal iGColCollection(iGrid grid) { fGrid = grid; }

        public iGCol this[int index] => fList[index];
        public iGCol this[string key] => Find(key) ?? throw new ArgumentException("No column has the key \"" + key + "\".");
        internal iGCol Find(string key) => fList.Find(c => string.Equals(c.Key, key, StringComparison.OrdinalIgnoreCase));

        public int Count
        {
            get => fList.Count;
            set { while (Count < value) Add(); while (Count > value) RemoveAt(Count - 1); }
        }

        public iGCol Add() => Add(fGrid.DefaultCol);
        public iGCol Add(string key) => Add(key, key);
        public iGCol Add(string key, int width) { var c = Add(key); c.Width = width; return c; }
        public iGCol Add(string key, string text) { var c = Add(); c.Key = key; c.Text = text; return c; }

        internal iGCol Add(iGColPattern p)
        {
            var c = new iGCol(fGrid, p) { fIndex = fList.Count };
            for (int i = 1; i < fGrid.Header.Rows.Count; i++) c.fHdrCells.Add(new iGColHdr(c));
            fList.Add(c);
            fOrder.Add(c);
            foreach (iGRow r in fGrid.Rows) r.fCells.Add(new iGCell(r, c));
            fGrid.Changed();
            return c;
        }

        public void AddRange(int count) { for (int i = 0; i < count; i++) Add(); }
        public void AddRange(iGColPattern[] patterns) { foreach (var p in patterns) Add(p); }

        public void AutoWidth() { foreach (var c in fList) c.AutoWidth(); }

        public void Clear() { while (Count > 0) RemoveAt(Count - 1); }

        internal void RemoveAt(int index)
        {
            var c = fList[index];
            fGrid.SortObject.Remove(c);
            fGrid.GroupObject.Remove(c);
            if (fGrid.CurCell?.fCol == c) fGrid.SetCurCell(null);
            fList.RemoveAt(index);
            fOrder.Remove(c);
            foreach (iGRow r in fGrid.Rows) r.fCells.RemoveAt(index);
            for (int i = index; i < fList.Count; i++) fList[i].fIndex = i;
            c.fIndex = -1;
            fGrid.Changed();
        }

        internal void Move(iGCol c, int order)
        {
            fOrder.Remove(c);
            fOrder.Insert(Math.Max(0, Math.Min(order, fOrder.Count)), c);
            fGrid.Changed();
        }

        public iGCol FromOrder(int order) => fOrder[order];

        // The visible column under the client x coordinate, or null.
        public iGCol FromX(int x) => fGrid.DisplayedCols().FirstOrDefault(c => x >= fGrid.ColLeft(c) && x < fGrid.ColLeft(c) + c.Width);

        public IEnumerator<iGCol> GetEnumerator() => fList.ToList().GetEnumerator();
        IEnumerator IEnumerable.GetEnumerator() => GetEnumerator();
    }

    public class iGRowCollection : IEnumerable<iGRow>
    {
        readonly iGrid fGrid;
        internal readonly List<iGRow> fList = new List<iGRow>();

        internal iGRowCollection(iGrid grid) { fGrid = grid; }

        public iGRow this[int index] => fList[index];
        internal iGRow Find(string key) => fList.Find(r => string.Equals(r.Key, key, StringComparison.OrdinalIgnoreCase));

        public int Count
        {
            get => fList.Count;
            set { if (value > Count) InsertRange(Count, value - Count); while (Count > value) RemoveAt(Count - 1); }
        }

        public iGRow Add() => Insert(Count);
        public void AddRange(int count) => InsertRange(Count, count);

        // Row patterns with their cell patterns: per row, the row text cell first, then one per column.
        public void AddRange(iGRowPattern[] rows, iGCellPattern[] cells)
        {
            int start = Count, per = fGrid.Cols.Count + 1;
            foreach (var p in rows) Insert(Count, p);
            for (int i = 0; cells != null && i < cells.Length && start + i / per < Count; i++)
            {
                var r = fList[start + i / per];
                var cp = cells[i];
                var cell = i % per == 0 ? r.fRowTextCell : r.fCells[i % per - 1];
                if (cp == null) continue;
                if (cp.fValueSet) cell.Value = cp.Value;
                if (cp.fImageIndex.HasValue) cell.ImageIndex = cp.ImageIndex;
                if (cp.Style != null) cell.Style = cp.Style;
            }
        }

        public iGRow Insert(int index) => Insert(index, fGrid.DefaultRow);

        public iGRow Insert(int index, iGRowPattern pattern)
        {
            var r = new iGRow(fGrid, pattern);
            fList.Insert(index, r);
            Reindex(index);
            return r;
        }

        public void InsertRange(int index, int count)
        {
            var rows = new List<iGRow>(count);
            for (int i = 0; i < count; i++) rows.Add(new iGRow(fGrid, fGrid.DefaultRow));
            fList.InsertRange(index, rows);
            Reindex(index);
        }

        public void RemoveAt(int index)
        {
            var r = fList[index];
            fList.RemoveAt(index);
            r.fIndex = -1;
            if (fGrid.CurRow == r) fGrid.SetCurCell(null);
            Reindex(index);
        }

        public void Clear()
        {
            if (fGrid.CurRow != null) fGrid.SetCurCell(null);
            foreach (var r in fList) r.fIndex = -1;
            fList.Clear();
            fGrid.Changed();
        }

        public void AutoHeight() { foreach (var r in fList) r.AutoHeight(); }

        internal void Reindex(int from)
        {
            for (int i = from; i < fList.Count; i++) fList[i].fIndex = i;
            fGrid.Changed();
        }

        public IEnumerator<iGRow> GetEnumerator() => fList.ToList().GetEnumerator();
        IEnumerator IEnumerable.GetEnumerator() => GetEnumerator();
    }

    // All cells of the grid, row by row.
    public class iGCellCollection : IEnumerable<iGCell>
    {
        readonly iGrid fGrid;
        internal iGCellCollection(iGrid grid) { fGrid = grid; }

        public iGCell this[int rowIndex, int colIndex] => fGrid.Rows[rowIndex].fCells[colIndex];
        public iGCell this[int rowIndex, string colKey] => fGrid.Rows[rowIndex].fCells[fGrid.Cols[colKey].fIndex];

        public IEnumerator<iGCell> GetEnumerator() => fGrid.Rows.SelectMany(r => r.fCells).ToList().GetEnumerator();
        IEnumerator IEnumerable.GetEnumerator() => GetEnumerator();
    }

    public class iGRowCellCollection : IEnumerable<iGCell>
    {
        readonly iGRow fRow;
        internal iGRowCellCollection(iGRow row) { fRow = row; }

        public iGCell this[int colIndex] => fRow.fCells[colIndex];
        public iGCell this[string colKey] => fRow.fCells[fRow.fGrid.Cols[colKey].fIndex];
        public int Count => fRow.fCells.Count;

        public IEnumerator<iGCell> GetEnumerator() => fRow.fCells.ToList().GetEnumerator();
        IEnumerator IEnumerable.GetEnumerator() => GetEnumerator();
    }

    public class iGColCellCollection : IEnumerable<iGCell>
    {
        readonly iGCol fCol;
        internal iGColCellCollection(iGCol col) { fCol = col; }

        public iGCell this[int rowIndex] => Of(fCol.fGrid.Rows[rowIndex]);
        public int Count => fCol.fGrid.Rows.Count;
        iGCell Of(iGRow r) => fCol.fIndex < 0 ? r.fRowTextCell : r.fCells[fCol.fIndex];

        public IEnumerator<iGCell> GetEnumerator() => fCol.fGrid.Rows.Select(Of).ToList().GetEnumerator();
        IEnumerator IEnumerable.GetEnumerator() => GetEnumerator();
    }

    // Header cells: row 0 is the columns' own caption row, added rows lie above it.
    public class iGColHdrCollection : IEnumerable<iGColHdr>
    {
        readonly iGrid fGrid;
        internal iGColHdrCollection(iGrid grid) { fGrid = grid; }

        public iGColHdr this[int rowIndex, int colIndex] => fGrid.Cols[colIndex].fHdrCells[rowIndex];

        public IEnumerator<iGColHdr> GetEnumerator() =>
            Enumerable.Range(0, fGrid.Header.Rows.Count).SelectMany(i => fGrid.Cols.Select(c => c.fHdrCells[i])).ToList().GetEnumerator();
        IEnumerator IEnumerable.GetEnumerator() => GetEnumerator();
    }

    public class iGHeaderRowCollection
    {
        readonly iGrid fGrid;
        internal readonly List<int> fHeights = new List<int>();
        internal iGHeaderRowCollection(iGrid grid, int height) { fGrid = grid; fHeights.Add(height); }

        public int Count => fHeights.Count;
        public void Add() => Add(fHeights[0]);
        public void Add(int height)
        {
            fHeights.Add(height);
            foreach (iGCol c in fGrid.Cols) c.fHdrCells.Add(new iGColHdr(c));
            fGrid.Changed();
        }
    }
}
