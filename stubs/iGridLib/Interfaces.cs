// Stand-in for the grid control library (see README): interfaces that drop-down controls and painters implement.
using System;
using System.Drawing;
using System.Windows.Forms;

namespace EvteRio.Windows.iGridLib
{
    public interface IiGDropDownControl
    {
        int Width { get; }
        int Height { get; }
        int MinWidth { get; }
        int MaxWidth { get; }
        ImageList ImageList { get; }
        object SelectedItem { get; set; }
        bool Sizeable { get; }
        bool CommitOnHide { get; }
        bool AutoSubstitution { get; }
        Control GetDropDownControl(iGrid grid, Font font, Type interfaceType);
        object GetItemByValue(object value, bool firstByOrder);
        object GetItemByText(string text);
        int GetItemImageIndex(object item);
        object GetItemValue(object item);
        void OnShow();
        void OnHide();
    }

    public interface IiGControlPaint
    {
        iGControlPaintFunctions SupportedFunctions { get; }
        Color ControlsForeColor { get; }
        Color ControlsBackColor { get; }
        Color ControlsDisabledForeColor { get; }
        iGIndent GetScrollBarCustomButtonIndent { get; }
        bool OffsetScrollBarCustomButtonImageWhenPressed { get; }
        Size GetCheckBoxSize();
        Size GetHeaderSortIconSize();
        Size GetTreeButtonSize();
        iGIndent GetHeaderIndent(bool rightToLeft);
        iGIndent GetRowHdrIndent(bool rightToLeft);
        void DrawCheckBox(Graphics g, int x, int y, int width, int height, CheckState checkState, iGControlState controlState);
        void DrawHeader(Graphics g, int x, int y, int width, int height, iGHeaderPart headerPart, iGControlState controlState, bool rightToLeft);
        void DrawRowHdr(Graphics g, int x, int y, int width, int height, iGControlState controlState, bool rightToLeft);
        void DrawComboButton(Graphics g, int x, int y, int width, int height, iGControlState controlState);
        void DrawEllipsisButton(Graphics g, int x, int y, int width, int height, iGControlState controlState);
        void DrawGroupBoxBackground(Graphics g, int x, int y, int width, int height, bool rightToLeft);
        void DrawScrollBar(Graphics g, int x, int y, int width, int height, iGScrollBarPart scrollPart, iGControlState controlState);
        void DrawScrollBarCustomButton(Graphics g, int x, int y, int width, int height, iGControlState controlState);
        void DrawSizeBox(Graphics g, int x, int y, int width, int height, iGSizeBoxAlign align);
        void DrawTreeButton(Graphics g, int x, int y, int width, int height, bool expanded);
        void OnSettingChange();
    }
}
