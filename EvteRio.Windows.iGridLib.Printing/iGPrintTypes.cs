using System;
using System.ComponentModel;
using System.Drawing;
using EvteRio.Windows.iGridLib;

namespace EvteRio.Windows.iGridLib.Printing {
    /// <summary>The colours a printed grid gets.</summary>
    public enum iGPrintingStyle {
        /// <summary>The colours of the grid on screen.</summary>
        Screen,
        /// <summary>Plain: black on white.</summary>
        NoCompoundImage,
        /// <summary>Black on white with grey column headers and group rows.</summary>
        Styles1
    }

    /// <summary>How the grid's group box is printed on the first page.</summary>
    public enum iGPrintGroupBox {
        None,
        /// <summary>A coloured, framed band with the grouped columns.</summary>
        ColorAndFrameWithoutTitle,
        /// <summary>The same band with a caption before the grouped columns.</summary>
        ShowCaption
    }

    [Flags]
    public enum iGPrintingOptions {
        PrintCellImages = 1,
        PrintGroupRows = 2,
        PrintGroupRowImages = 4,
        /// <summary>Vertical grid lines follow the column edges through the cells.</summary>
        FollowColGridLines = 8
    }

    /// <summary>Which cell controls (check boxes, combo and ellipsis buttons) are printed.</summary>
    public enum iGPrintCellControls {
        All,
        AllButEllipsis
    }

    /// <summary>Asks whether a row is printed; set PrintRow to False to leave it out.</summary>
    public class iGFilterRowEventArgs : EventArgs {
        internal iGFilterRowEventArgs(iGrid grid, int rowIndex) {
            Grid = grid;
            RowIndex = rowIndex;
        }

        public iGrid Grid { get; }
        public int RowIndex { get; }
        public bool PrintRow { get; set; } = true;
    }

    /// <summary>One part of a header or footer line; %[PageNumber] and %[PageCount] in Text are replaced.</summary>
    [TypeConverter(typeof(ExpandableObjectConverter))]
    public class iGPrintSection {
        public string Text { get; set; } = "";
        public Font Font { get; set; } = SystemFonts.DefaultFont;
        public override string ToString() => Text;
    }

    /// <summary>A header or footer line with a left, a middle and a right part.</summary>
    [TypeConverter(typeof(ExpandableObjectConverter))]
    public class iGPrintHeaderFooter {
        public iGPrintSection LeftSection { get; } = new iGPrintSection();
        public iGPrintSection MiddleSection { get; } = new iGPrintSection();
        public iGPrintSection RightSection { get; } = new iGPrintSection();
        public override string ToString() => "";
    }
}
