using System.Windows.Forms;
using EvteRio.Windows.iGridLib;

namespace EvteRio.Windows.iGridLib.Printing {
    /// <summary>
    /// This delegate handles a filter row event.
    /// </summary>
    /// <param name="sender">The object raising the event.</param>
    /// <param name="e">Stores the arguments of the event.</param>
    public delegate void FilterRowEventHandler( object sender, iGFilterRowEventArgs e );
}
