// Stand-in for the grid control library (see README): the manager of row drag and drop between grids.
using System.Collections.Generic;

namespace EvteRio.Windows.iGridLib
{
    public class iGDragDropManager
    {
        internal readonly Dictionary<iGrid, bool[]> Grids = new Dictionary<iGrid, bool[]>();

        public bool AllowCopy { get; set; } = true;
        public bool AllowInsert { get; set; } = true;
        public bool AllowMove { get; set; } = true;
        public bool AllowMoveWithinOneGrid { get; set; }

        public void Manage(iGrid grid, bool allowDrag, bool allowDrop) { Grids[grid] = new[] { allowDrag, allowDrop }; }
    }
}
