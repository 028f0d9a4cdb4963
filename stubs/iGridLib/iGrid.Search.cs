// Stand-in for the grid control library (see README): search-as-type on the grid.
using System.Windows.Forms;

namespace EvteRio.Windows.iGridLib
{
    public partial class iGrid
    {
        // A character typed while no cell is edited; true when search-as-type took it.
        internal bool SearchKeyPress(char keyChar) => false;

        // A key pressed while no cell is edited (Escape, Backspace, ...); true when search-as-type took it.
        internal bool SearchKeyDown(KeyEventArgs e) => false;
    }
}
