// Stand-in for the grid control library (see README): sorting, grouping and filling the grid with data.
using System;
using System.Collections.Generic;
using System.Data;
using System.Linq;

namespace EvteRio.Windows.iGridLib
{
    public partial class iGrid
    {
        bool fStaySorted;

        // Keeps the rows sorted by the SortObject: sorts them now and after each committed edit.
        public bool StaySorted { get => fStaySorted; set { fStaySorted = value; if (value && SortObject.Count > 0) Sort(); } }

        internal void AfterValueCommitted(iGCell cell)
        {
            if (!StaySorted || SortObject.Count == 0) return;
            Sort();
            cell.EnsureVisible();
        }

        public void Sort()
        {
            if (GroupObject.Count > 0 || Rows.fList.Any(r => r.Type == iGRowType.AutoGroupRow)) Group();
            else Sort(Math.Min(FrozenArea.RowCount, Rows.Count), Math.Max(Rows.Count - FrozenArea.RowCount, 0));
        }

        // Sorts rows start..start+count-1 by the SortObject; a row moves with the rows below it of a deeper level.
        public void Sort(int start, int count)
        {
            OnBeforeContentsSorted(EventArgs.Empty);
            var rows = SortRows(Rows.fList.GetRange(start, count), SortObject.fItems);
            Rows.fList.RemoveRange(start, count);
            Rows.fList.InsertRange(start, rows);
            Rows.Reindex(start);
            OnAfterContentsSorted(EventArgs.Empty);
        }

        List<iGRow> SortRows(List<iGRow> rows, List<iGSortObject.Item> items)
        {
            if (rows.Count == 0 || items.Count == 0) return rows;
            int top = rows.Min(r => r.Level);
            var blocks = new List<List<iGRow>>();
            foreach (var r in rows)
            {
                if (r.Level <= top || blocks.Count == 0) blocks.Add(new List<iGRow>());
                blocks[blocks.Count - 1].Add(r);
            }
            foreach (var b in blocks.Where(b => b.Count > 1))
            {
                var children = SortRows(b.GetRange(1, b.Count - 1), items);
                b.RemoveRange(1, b.Count - 1);
                b.AddRange(children);
            }
            // A manual group row or a row that is not sortable stays in place and parts the rows sorted above it from those below.
            var result = new List<iGRow>();
            var run = new List<List<iGRow>>();
            var byRows = Comparer<List<iGRow>>.Create((x, y) => CompareRows(x[0], y[0], items));
            foreach (var b in blocks.Append(null))
                if (b != null && b[0].Sortable && b[0].Type == iGRowType.Normal) run.Add(b);
                else
                {
                    result.AddRange(run.OrderBy(r => r, byRows).SelectMany(r => r));
                    run.Clear();
                    if (b != null) result.AddRange(b);
                }
            return result;
        }

        int CompareRows(iGRow a, iGRow b, IEnumerable<iGSortObject.Item> items)
        {
            foreach (var it in items)
            {
                int c = CompareCells(a.fCells[it.Col.fIndex], b.fCells[it.Col.fIndex], it.Type);
                if (c != 0) return it.Order == iGSortOrder.Descending ? -c : c;
            }
            return 0;
        }

        int CompareCells(iGCell a, iGCell b, iGSortType type)
        {
            switch (type)
            {
                case iGSortType.None: return 0;
                case iGSortType.ByText: return string.Compare(a.Text, b.Text, StringComparison.CurrentCulture);
                case iGSortType.ByTextNoCase: return string.Compare(a.Text, b.Text, StringComparison.CurrentCultureIgnoreCase);
                case iGSortType.ByImageIndex: return a.ImageIndex.CompareTo(b.ImageIndex);
                case iGSortType.ByForeColor: return a.Eff("ForeColor", ForeColor).ToArgb().CompareTo(b.Eff("ForeColor", ForeColor).ToArgb());
                case iGSortType.ByBackColor: return a.Eff("BackColor", BackColor).ToArgb().CompareTo(b.Eff("BackColor", BackColor).ToArgb());
                case iGSortType.ByFont: return string.CompareOrdinal(CellFont(a).ToString(), CellFont(b).ToString());
                case iGSortType.BySelected: return a.Selected.CompareTo(b.Selected);
                case iGSortType.Custom:
                    var e = new iGCustomSortEventArgs(a.Value, b.Value);
                    OnCustomSort(e);
                    return e.Result;
                default: return CompareValues(a.Value, b.Value);
            }
        }

        internal static int CompareValues(object a, object b)
        {
            if (a is DBNull) a = null;
            if (b is DBNull) b = null;
            if (a == null || b == null) return a == null ? (b == null ? 0 : -1) : 1;
            if (a.GetType() == b.GetType() && a is IComparable ca) return ca.CompareTo(b);
            if (IsNumber(a) && IsNumber(b)) return Convert.ToDecimal(a).CompareTo(Convert.ToDecimal(b));
            return string.Compare(a.ToString(), b.ToString(), StringComparison.CurrentCulture);
        }

        static bool IsNumber(object v) => v is IConvertible && Type.GetTypeCode(v.GetType()) >= TypeCode.SByte && Type.GetTypeCode(v.GetType()) <= TypeCode.Decimal;

        // Rebuilds the auto group rows: rows sorted by the grouped columns, then by the SortObject; frozen rows stay on top.
        public void Group()
        {
            OnBeforeContentsGrouped(EventArgs.Empty);
            var cur = fCurCell;
            var curRow = fCurRow;
            var frozen = Rows.fList.Take(FrozenArea.RowCount).ToList();
            var rows = Rows.fList.Skip(frozen.Count).Where(r => r.Type != iGRowType.AutoGroupRow).ToList();
            var groupCols = GroupObject.fCols;
            var keys = groupCols.Select(c => new iGSortObject.Item { Col = c, Order = c.SortOrder, Type = c.SortType == iGSortType.None ? iGSortType.ByValue : c.SortType })
                .Concat(SortObject.fItems).ToList();
            foreach (var r in rows) if (r.Type == iGRowType.Normal) r.Level = groupCols.Count;
            rows = SortRows(rows, keys);
            var result = new List<iGRow>(frozen);
            var created = new List<(iGRow group, iGCol col, iGRow first)>();
            iGRow prev = null;
            foreach (var r in rows)
            {
                int level = 0;
                if (prev != null)
                    while (level < groupCols.Count && CompareCells(prev.fCells[groupCols[level].fIndex], r.fCells[groupCols[level].fIndex], keys[level].Type) == 0) level++;
                for (; level < groupCols.Count; level++)
                {
                    var src = r.fCells[groupCols[level].fIndex];
                    var g = new iGRow(this, DefaultAutoGroupRow) { Level = level };
                    g.fRowTextCell.Value = ComboText(src) ?? src.Value;
                    g.fRowTextCell.ImageIndex = src.ImageIndex;
                    g.fRowTextCell.Font = src.Font;
                    result.Add(g);
                    created.Add((g, groupCols[level], r));
                }
                result.Add(r);
                prev = r;
            }
            Rows.fList.Clear();
            Rows.fList.AddRange(result);
            Rows.Reindex(0);
            if (curRow != null && curRow.fIndex < 0) SetCurrent(null, null);
            foreach (var (g, col, first) in created)
                OnAfterAutoGroupRowCreated(new iGAfterAutoGroupRowCreatedEventArgs(g.Index, col.Index, first.Index));
            OnAfterContentsGrouped(EventArgs.Empty);
        }

        // Filling with data: without existingCols the columns are rebuilt from the data's fields;
        // with it, fields go to the columns of the same key and only missing ones are added.
        public void FillWithData(DataTable table) => FillWithData(table, false);
        public void FillWithData(DataView view) =>
            Fill(view.Table.Columns.Cast<DataColumn>(), view.Cast<DataRowView>().Select(r => r.Row.ItemArray), false);
        public void FillWithData(DataTable table, bool existingCols) =>
            Fill(table.Columns.Cast<DataColumn>(), table.Rows.Cast<DataRow>().Select(r => r.ItemArray), existingCols);

        public void FillWithData(IDbCommand command)
        {
            using (var reader = command.ExecuteReader()) FillWithData(reader);
        }

        public void FillWithData(IDataReader reader)
        {
            var cols = Enumerable.Range(0, reader.FieldCount).Select(i => new DataColumn(reader.GetName(i), reader.GetFieldType(i))).ToList();
            var values = new List<object[]>();
            while (reader.Read())
            {
                var v = new object[reader.FieldCount];
                reader.GetValues(v);
                values.Add(v);
            }
            Fill(cols, values, false);
        }

        void Fill(IEnumerable<DataColumn> fields, IEnumerable<object[]> values, bool existingCols)
        {
            BeginUpdate();
            try
            {
                Rows.Clear();
                if (!existingCols) Cols.Clear();
                var map = new List<iGCol>();
                foreach (var f in fields)
                {
                    var col = (existingCols ? Cols.Find(f.ColumnName) : null) ?? Cols.Add(f.ColumnName, f.Caption);
                    if (col.CellStyle.ValueType == null) col.CellStyle.ValueType = f.DataType;
                    map.Add(col);
                }
                foreach (var v in values)
                {
                    var row = Rows.Add();
                    for (int i = 0; i < map.Count; i++) row.fCells[map[i].fIndex].Value = v[i] is DBNull ? null : v[i];
                }
            }
            finally { EndUpdate(); }
        }
    }
}
