// Stand-in for the grid control library (see README): in-cell editing and the cells' own controls.
using System.Drawing;
using System.Windows.Forms;

namespace EvteRio.Windows.iGridLib
{
    public partial class iGrid
    {
        internal bool IsEditing => false;

        // Starts editing a cell; keyChar is the typed character, or '\0' for a double click, F2 or a single click.
        internal bool StartEdit(iGCell cell, char keyChar) => false;

        // A mouse press on a cell's check box, combo button or ellipsis button; true when it was handled here.
        internal bool EditMouseDown(iGCell cell, MouseEventArgs e) => false;

        // Paints the cell's check box, combo button or ellipsis button; returns the room left for image and text.
        internal Rectangle PaintCellControls(Graphics g, iGCell cell, Rectangle bounds) => bounds;

        public bool RequestEditCurCell(char keyChar) => false;
        public bool CommitEditCurCell() => true;
        public void CancelEditCurCell() { }
    }
}
