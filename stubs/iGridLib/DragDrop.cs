// Stand-in for the grid control library (see README): the manager of row drag and drop between grids.
using System.Collections.Generic;
using System.Drawing;
using System.Linq;
using System.Windows.Forms;

namespace EvteRio.Windows.iGridLib
{
    // Rows pressed on in a managed grid and dragged with the left button are moved (copied with Ctrl) to the
    // managed grid they are dropped on, before the row under the mouse or, without AllowInsert, at the end.
    public class iGDragDropManager
    {
        internal readonly Dictionary<iGrid, bool[]> Grids = new Dictionary<iGrid, bool[]>();
        List<iGRow> fRows;
        Point fDownPos;
        bool fDragging;

        public bool AllowCopy { get; set; } = true;
        public bool AllowInsert { get; set; } = true;
        public bool AllowMove { get; set; } = true;
        public bool AllowMoveWithinOneGrid { get; set; }

        public void Manage(iGrid grid, bool allowDrag, bool allowDrop)
        {
            if (!Grids.ContainsKey(grid))
            {
                grid.CellMouseDown += (s, e) => Press(grid, e);
                grid.MouseDown += (s, e) => { if (e.Button != MouseButtons.Left) fRows = null; };
                grid.MouseMove += (s, e) => Move(grid, e);
                grid.MouseUp += (s, e) => Release(grid, e);
            }
            Grids[grid] = new[] { allowDrag, allowDrop };
        }

        void Press(iGrid grid, iGCellMouseDownEventArgs e)
        {
            fDragging = false;
            fRows = null;
            if (!Grids[grid][0]) return;
            var row = grid.Rows[e.RowIndex];
            fRows = row.Selected ? grid.SelectedRows.Where(r => r.Type == iGRowType.Normal).ToList() : new List<iGRow> { row };
            fDownPos = e.MousePos;
        }

        void Move(iGrid grid, MouseEventArgs e)
        {
            if (fRows == null || e.Button != MouseButtons.Left) return;
            if (!fDragging && !new Rectangle(fDownPos - new Size(SystemInformation.DragSize.Width / 2, SystemInformation.DragSize.Height / 2), SystemInformation.DragSize).Contains(e.Location))
            {
                fDragging = true;
                grid.OnStartDragCell(new iGStartDragCellEventArgs());
            }
            if (fDragging) grid.Cursor = Target(grid, e.Location, out _) != null ? Cursors.Hand : Cursors.No;
        }

        void Release(iGrid grid, MouseEventArgs e)
        {
            var rows = fRows;
            fRows = null;
            if (!fDragging || rows == null) return;
            fDragging = false;
            grid.Cursor = Cursors.Default;
            var target = Target(grid, e.Location, out bool move);
            if (target == null) return;
            var pos = target.PointToClient(grid.PointToScreen(e.Location));
            var at = target.HitTest(pos).Row;
            int index = !AllowInsert || at == null ? target.Rows.Count : at.Index + (pos.Y < target.RowTop(at) + at.Height / 2 ? 0 : 1);
            var values = rows.Select(r => r.fCells.Select(c => (c.Value, c.ImageIndex, c.Style)).ToList()).ToList();
            grid.BeginUpdate();
            target.BeginUpdate();
            if (move)
                foreach (var r in rows.OrderByDescending(r => r.Index))
                {
                    if (grid == target && r.Index < index) index--;
                    grid.Rows.RemoveAt(r.Index);
                }
            var added = new List<iGRow>();
            foreach (var v in values)
            {
                var r = target.Rows.Insert(index + added.Count);
                for (int i = 0; i < v.Count && i < r.fCells.Count; i++)
                {
                    r.fCells[i].Value = v[i].Value;
                    r.fCells[i].ImageIndex = v[i].ImageIndex;
                    r.fCells[i].Style = v[i].Style;
                }
                added.Add(r);
            }
            target.SetCurRow(added[0].Index);
            foreach (var r in added) r.Selected = true;
            target.EndUpdate();
            grid.EndUpdate();
            target.Focus();
        }

        // The managed grid under a point of the source grid that takes the drop, and whether the rows move there.
        iGrid Target(iGrid source, Point p, out bool move)
        {
            var screen = source.PointToScreen(p);
            var target = Grids.Keys.FirstOrDefault(g => Grids[g][1] && g.Visible && g.RectangleToScreen(g.ClientRectangle).Contains(screen));
            move = AllowMove && !(AllowCopy && (Control.ModifierKeys & Keys.Control) != 0);
            if (target == null || !move && !AllowCopy || move && target == source && !AllowMoveWithinOneGrid) return null;
            return target;
        }
    }
}
