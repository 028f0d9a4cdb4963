// Stand-in for the grid control library (see README): event arguments and their delegates.
using System;
using System.Drawing;
using System.Windows.Forms;

namespace EvteRio.Windows.iGridLib
{
    public class iGAfterAutoGroupRowCreatedEventArgs : EventArgs { internal iGAfterAutoGroupRowCreatedEventArgs(int autoGroupRowIndex, int groupedColIndex, int groupedRowIndex) { AutoGroupRowIndex = autoGroupRowIndex; GroupedColIndex = groupedColIndex; GroupedRowIndex = groupedRowIndex; } public int AutoGroupRowIndex { get; internal set; } public int GroupedColIndex { get; internal set; } public int GroupedRowIndex { get; internal set; } }
    public delegate void iGAfterAutoGroupRowCreatedEventHandler(object sender, iGAfterAutoGroupRowCreatedEventArgs e);
    public class iGAfterCommitEditEventArgs : EventArgs { internal iGAfterCommitEditEventArgs(int rowIndex, int colIndex) { RowIndex = rowIndex; ColIndex = colIndex; } public int RowIndex { get; internal set; } public int ColIndex { get; internal set; } }
    public delegate void iGAfterCommitEditEventHandler(object sender, iGAfterCommitEditEventArgs e);
    public class iGAfterRowStateChangedEventArgs : EventArgs { internal iGAfterRowStateChangedEventArgs(int rowIndex, bool expanded) { RowIndex = rowIndex; Expanded = expanded; } public int RowIndex { get; internal set; } public bool Expanded { get; internal set; } }
    public delegate void iGAfterRowStateChangedEventHandler(object sender, iGAfterRowStateChangedEventArgs e);
    public class iGBeforeCommitEditEventArgs : EventArgs { internal iGBeforeCommitEditEventArgs(int rowIndex, int colIndex, string newText, object newValue, Exception exception) { RowIndex = rowIndex; ColIndex = colIndex; NewText = newText; NewValue = newValue; Exception = exception; } public int RowIndex { get; internal set; } public int ColIndex { get; internal set; } public string NewText { get; internal set; } public object NewValue { get; set; } public Exception Exception { get; internal set; } public iGEditResult Result { get; set; } }
    public delegate void iGBeforeCommitEditEventHandler(object sender, iGBeforeCommitEditEventArgs e);
    /// <summary>
    /// This stub's arguments carry no data, so a handler cannot tell which row is about to expand
    /// or collapse, while the library's arguments identify the row.
    /// </summary>
    public class iGBeforeRowStateChangedEventArgs : EventArgs { internal iGBeforeRowStateChangedEventArgs() { } }
    public delegate void iGBeforeRowStateChangedEventHandler(object sender, iGBeforeRowStateChangedEventArgs e);
    /// <summary>
    /// Cancel-edit arguments here name no cell, unlike the library's, which report the row and
    /// column whose edit was cancelled.
    /// </summary>
    public class iGCancelEditEventArgs : EventArgs { internal iGCancelEditEventArgs() { } }
    public delegate void iGCancelEditEventHandler(object sender, iGCancelEditEventArgs e);
    public class iGCellClickEventArgs : EventArgs { internal iGCellClickEventArgs(int rowIndex, int colIndex) { RowIndex = rowIndex; ColIndex = colIndex; } public int RowIndex { get; internal set; } public int ColIndex { get; internal set; } }
    public delegate void iGCellClickEventHandler(object sender, iGCellClickEventArgs e);
    public class iGCellDoubleClickEventArgs : EventArgs { internal iGCellDoubleClickEventArgs(int rowIndex, int colIndex) { RowIndex = rowIndex; ColIndex = colIndex; } public int RowIndex { get; internal set; } public int ColIndex { get; internal set; } }
    public delegate void iGCellDoubleClickEventHandler(object sender, iGCellDoubleClickEventArgs e);
    public class iGCellDynamicFormattingEventArgs : EventArgs { internal iGCellDynamicFormattingEventArgs(int rowIndex, int colIndex, Color backColor, Font font) { RowIndex = rowIndex; ColIndex = colIndex; BackColor = backColor; Font = font; } public int RowIndex { get; internal set; } public int ColIndex { get; internal set; } public Color BackColor { get; set; } public Font Font { get; set; } }
    public delegate void iGCellDynamicFormattingEventHandler(object sender, iGCellDynamicFormattingEventArgs e);
    public class iGCellMouseDownEventArgs : EventArgs { internal iGCellMouseDownEventArgs(int rowIndex, Point mousePos) { RowIndex = rowIndex; MousePos = mousePos; DoDefault = true; } public int RowIndex { get; internal set; } public Point MousePos { get; internal set; } public bool DoDefault { get; set; } }
    public delegate void iGCellMouseDownEventHandler(object sender, iGCellMouseDownEventArgs e);
    public class iGCellMouseEnterLeaveEventArgs : EventArgs { internal iGCellMouseEnterLeaveEventArgs(int rowIndex, int colIndex, Rectangle bounds) { RowIndex = rowIndex; ColIndex = colIndex; Bounds = bounds; } public int RowIndex { get; internal set; } public int ColIndex { get; internal set; } public Rectangle Bounds { get; internal set; } }
    public delegate void iGCellMouseEnterLeaveEventHandler(object sender, iGCellMouseEnterLeaveEventArgs e);
    public class iGCellMouseMoveEventArgs : EventArgs { internal iGCellMouseMoveEventArgs(int rowIndex, int colIndex, Point mousePos) { RowIndex = rowIndex; ColIndex = colIndex; MousePos = mousePos; } public int RowIndex { get; internal set; } public int ColIndex { get; internal set; } public Point MousePos { get; internal set; } }
    public delegate void iGCellMouseMoveEventHandler(object sender, iGCellMouseMoveEventArgs e);
    public class iGCellMouseUpEventArgs : EventArgs { internal iGCellMouseUpEventArgs(int rowIndex, int colIndex, Point mousePos, MouseButtons button, Rectangle bounds) { RowIndex = rowIndex; ColIndex = colIndex; MousePos = mousePos; Button = button; Bounds = bounds; } public int RowIndex { get; internal set; } public int ColIndex { get; internal set; } public Point MousePos { get; internal set; } public MouseButtons Button { get; internal set; } public Rectangle Bounds { get; internal set; } }
    public delegate void iGCellMouseUpEventHandler(object sender, iGCellMouseUpEventArgs e);
    public class iGColDividerDoubleClickEventArgs : EventArgs { internal iGColDividerDoubleClickEventArgs() { } }
    public delegate void iGColDividerDoubleClickEventHandler(object sender, iGColDividerDoubleClickEventArgs e);
    public class iGColHdrClickEventArgs : EventArgs { internal iGColHdrClickEventArgs(int colIndex) { ColIndex = colIndex; } public int ColIndex { get; internal set; } }
    public delegate void iGColHdrClickEventHandler(object sender, iGColHdrClickEventArgs e);
    public class iGColHdrDoubleClickEventArgs : EventArgs { internal iGColHdrDoubleClickEventArgs(int colIndex) { ColIndex = colIndex; } public int ColIndex { get; internal set; } }
    public delegate void iGColHdrDoubleClickEventHandler(object sender, iGColHdrDoubleClickEventArgs e);
    public class iGColHdrEndDragEventArgs : EventArgs { internal iGColHdrEndDragEventArgs() { } }
    public delegate void iGColHdrEndDragEventHandler(object sender, iGColHdrEndDragEventArgs e);
    public class iGColHdrMouseDownEventArgs : EventArgs { internal iGColHdrMouseDownEventArgs(int colIndex) { ColIndex = colIndex; DoDefault = true; } public int ColIndex { get; internal set; } public bool DoDefault { get; set; } }
    public delegate void iGColHdrMouseDownEventHandler(object sender, iGColHdrMouseDownEventArgs e);
    public class iGColHdrMouseEnterLeaveEventArgs : EventArgs { internal iGColHdrMouseEnterLeaveEventArgs(int colIndex) { ColIndex = colIndex; } public int ColIndex { get; internal set; } }
    public delegate void iGColHdrMouseEnterLeaveEventHandler(object sender, iGColHdrMouseEnterLeaveEventArgs e);
    public class iGColHdrMouseMoveEventArgs : EventArgs { internal iGColHdrMouseMoveEventArgs(int colIndex) { ColIndex = colIndex; } public int ColIndex { get; internal set; } }
    public delegate void iGColHdrMouseMoveEventHandler(object sender, iGColHdrMouseMoveEventArgs e);
    public class iGColHdrMouseUpEventArgs : EventArgs { internal iGColHdrMouseUpEventArgs(Point mousePos, MouseButtons button) { MousePos = mousePos; Button = button; } public Point MousePos { get; internal set; } public MouseButtons Button { get; internal set; } }
    public delegate void iGColHdrMouseUpEventHandler(object sender, iGColHdrMouseUpEventArgs e);
    public class iGColHdrStartDragEventArgs : EventArgs { internal iGColHdrStartDragEventArgs() { } }
    public delegate void iGColHdrStartDragEventHandler(object sender, iGColHdrStartDragEventArgs e);
    public class iGColWidthEventArgs : EventArgs { internal iGColWidthEventArgs() { } }
    public delegate void iGColWidthEventHandler(object sender, iGColWidthEventArgs e);
    public class iGCustomDrawCellEventArgs : EventArgs { internal iGCustomDrawCellEventArgs(int rowIndex, int colIndex, Graphics graphics, Rectangle bounds, iGControlState state) { RowIndex = rowIndex; ColIndex = colIndex; Graphics = graphics; Bounds = bounds; State = state; } public int RowIndex { get; internal set; } public int ColIndex { get; internal set; } public Graphics Graphics { get; internal set; } public Rectangle Bounds { get; internal set; } public iGControlState State { get; internal set; } }
    public delegate void iGCustomDrawCellEventHandler(object sender, iGCustomDrawCellEventArgs e);
    public class iGCustomDrawCellGetHeightEventArgs : EventArgs { internal iGCustomDrawCellGetHeightEventArgs(int height) { Height = height; } public int Height { get; set; } }
    public delegate void iGCustomDrawCellGetHeightEventHandler(object sender, iGCustomDrawCellGetHeightEventArgs e);
    public class iGCustomDrawCellGetWidthEventArgs : EventArgs { internal iGCustomDrawCellGetWidthEventArgs(int width) { Width = width; } public int Width { get; set; } }
    public delegate void iGCustomDrawCellGetWidthEventHandler(object sender, iGCustomDrawCellGetWidthEventArgs e);
    public class iGCustomDrawColHdrEventArgs : EventArgs { internal iGCustomDrawColHdrEventArgs(Graphics graphics, Rectangle bounds, iGControlState state) { Graphics = graphics; Bounds = bounds; State = state; } public Graphics Graphics { get; internal set; } public Rectangle Bounds { get; internal set; } public iGControlState State { get; internal set; } }
    public delegate void iGCustomDrawColHdrEventHandler(object sender, iGCustomDrawColHdrEventArgs e);
    public class iGCustomDrawColHdrGetWidthEventArgs : EventArgs { internal iGCustomDrawColHdrGetWidthEventArgs(int width) { Width = width; } public int Width { get; set; } }
    public delegate void iGCustomDrawColHdrGetWidthEventHandler(object sender, iGCustomDrawColHdrGetWidthEventArgs e);
    public class iGCustomDrawRowHdrBackgroundEventArgs : EventArgs { internal iGCustomDrawRowHdrBackgroundEventArgs(int rowIndex, Graphics graphics, Rectangle bounds, bool selected) { RowIndex = rowIndex; Graphics = graphics; Bounds = bounds; Selected = selected; DoDefault = true; } public int RowIndex { get; internal set; } public Graphics Graphics { get; internal set; } public Rectangle Bounds { get; internal set; } public bool Selected { get; internal set; } public bool DoDefault { get; set; } }
    public delegate void iGCustomDrawRowHdrBackgroundEventHandler(object sender, iGCustomDrawRowHdrBackgroundEventArgs e);
    public class iGCustomDrawRowHdrForegroundEventArgs : EventArgs { internal iGCustomDrawRowHdrForegroundEventArgs(int rowIndex, Graphics graphics, Rectangle glyphAreaBounds) { RowIndex = rowIndex; Graphics = graphics; GlyphAreaBounds = glyphAreaBounds; DoDefault = true; } public int RowIndex { get; internal set; } public Graphics Graphics { get; internal set; } public Rectangle GlyphAreaBounds { get; internal set; } public bool DoDefault { get; set; } }
    public delegate void iGCustomDrawRowHdrForegroundEventHandler(object sender, iGCustomDrawRowHdrForegroundEventArgs e);
    public class iGCustomSortEventArgs : EventArgs { internal iGCustomSortEventArgs(object value1, object value2) { Value1 = value1; Value2 = value2; } public object Value1 { get; internal set; } public object Value2 { get; internal set; } public int Result { get; set; } }
    public delegate void iGCustomSortEventHandler(object sender, iGCustomSortEventArgs e);
    public class iGDrawEllipsisButtonEventArgs : EventArgs { internal iGDrawEllipsisButtonEventArgs(int colIndex, Graphics graphics, Rectangle bounds, iGControlState state) { ColIndex = colIndex; Graphics = graphics; Bounds = bounds; State = state; DoDefault = true; } public int ColIndex { get; internal set; } public Graphics Graphics { get; internal set; } public Rectangle Bounds { get; internal set; } public iGControlState State { get; internal set; } public bool DoDefault { get; set; } }
    public delegate void iGDrawEllipsisButtonEventHandler(object sender, iGDrawEllipsisButtonEventArgs e);
    public class iGEllipsisButtonClickEventArgs : EventArgs { internal iGEllipsisButtonClickEventArgs(int rowIndex, int colIndex) { RowIndex = rowIndex; ColIndex = colIndex; } public int RowIndex { get; internal set; } public int ColIndex { get; internal set; } }
    public delegate void iGEllipsisButtonClickEventHandler(object sender, iGEllipsisButtonClickEventArgs e);
    public class iGRequestAutoCompleteControlEventArgs : EventArgs { internal iGRequestAutoCompleteControlEventArgs(int rowIndex, int colIndex, IiGDropDownControl control) { RowIndex = rowIndex; ColIndex = colIndex; Control = control; } public int RowIndex { get; internal set; } public int ColIndex { get; internal set; } public IiGDropDownControl Control { get; set; } }
    public delegate void iGRequestAutoCompleteControlEventHandler(object sender, iGRequestAutoCompleteControlEventArgs e);
    /// <summary>
    /// This stub's arguments have no property for a handler to supply a drop-down control, unlike
    /// the library's, which lets the handler set one, as iGRequestAutoCompleteControlEventArgs does
    /// here.
    /// </summary>
    public class iGRequestDropDownControlEventArgs : EventArgs { internal iGRequestDropDownControlEventArgs() { } }
    public delegate void iGRequestDropDownControlEventHandler(object sender, iGRequestDropDownControlEventArgs e);
    public class iGRequestEditEventArgs : EventArgs { internal iGRequestEditEventArgs(int rowIndex, int colIndex, char keyChar, string text) { RowIndex = rowIndex; ColIndex = colIndex; KeyChar = keyChar; Text = text; DoDefault = true; } public int RowIndex { get; internal set; } public int ColIndex { get; internal set; } public char KeyChar { get; internal set; } public string Text { get; set; } public bool DoDefault { get; set; } }
    public delegate void iGRequestEditEventHandler(object sender, iGRequestEditEventArgs e);
    public class iGRequestRowResizeEventArgs : EventArgs { internal iGRequestRowResizeEventArgs(int rowIndex, int minHeight, int maxHeight, bool allowResizing) { RowIndex = rowIndex; MinHeight = minHeight; MaxHeight = maxHeight; AllowResizing = allowResizing; } public int RowIndex { get; internal set; } public int MinHeight { get; set; } public int MaxHeight { get; set; } public bool AllowResizing { get; set; } }
    public delegate void iGRequestRowResizeEventHandler(object sender, iGRequestRowResizeEventArgs e);
    public class iGRequestSearchAsTypeMatchRuleEventArgs : EventArgs { internal iGRequestSearchAsTypeMatchRuleEventArgs(int colIndex, iGMatchRule matchRule) { ColIndex = colIndex; MatchRule = matchRule; } public int ColIndex { get; internal set; } public iGMatchRule MatchRule { get; set; } }
    public delegate void iGRequestSearchAsTypeMatchRuleEventHandler(object sender, iGRequestSearchAsTypeMatchRuleEventArgs e);
    public class iGRowDividerDoubleClickEventArgs : EventArgs { internal iGRowDividerDoubleClickEventArgs() { } }
    public delegate void iGRowDividerDoubleClickEventHandler(object sender, iGRowDividerDoubleClickEventArgs e);
    public class iGRowHdrClickEventArgs : EventArgs { internal iGRowHdrClickEventArgs(int rowIndex) { RowIndex = rowIndex; } public int RowIndex { get; internal set; } }
    public delegate void iGRowHdrClickEventHandler(object sender, iGRowHdrClickEventArgs e);
    public class iGRowHdrDoubleClickEventArgs : EventArgs { internal iGRowHdrDoubleClickEventArgs(int rowIndex) { RowIndex = rowIndex; } public int RowIndex { get; internal set; } }
    public delegate void iGRowHdrDoubleClickEventHandler(object sender, iGRowHdrDoubleClickEventArgs e);
    public class iGRowHdrDynamicColorEventArgs : EventArgs { internal iGRowHdrDynamicColorEventArgs(int rowIndex, Color color) { RowIndex = rowIndex; Color = color; } public int RowIndex { get; internal set; } public Color Color { get; set; } }
    public delegate void iGRowHdrDynamicColorEventHandler(object sender, iGRowHdrDynamicColorEventArgs e);
    public class iGRowHdrMouseDownEventArgs : EventArgs { internal iGRowHdrMouseDownEventArgs(int rowIndex) { RowIndex = rowIndex; DoDefault = true; } public int RowIndex { get; internal set; } public bool DoDefault { get; set; } }
    public delegate void iGRowHdrMouseDownEventHandler(object sender, iGRowHdrMouseDownEventArgs e);
    public class iGRowHdrMouseEnterLeaveEventArgs : EventArgs { internal iGRowHdrMouseEnterLeaveEventArgs(int rowIndex) { RowIndex = rowIndex; } public int RowIndex { get; internal set; } }
    public delegate void iGRowHdrMouseEnterLeaveEventHandler(object sender, iGRowHdrMouseEnterLeaveEventArgs e);
    public class iGRowHdrMouseMoveEventArgs : EventArgs { internal iGRowHdrMouseMoveEventArgs(int rowIndex) { RowIndex = rowIndex; } public int RowIndex { get; internal set; } }
    public delegate void iGRowHdrMouseMoveEventHandler(object sender, iGRowHdrMouseMoveEventArgs e);
    public class iGRowHdrMouseUpEventArgs : EventArgs { internal iGRowHdrMouseUpEventArgs(int rowIndex) { RowIndex = rowIndex; DoDefault = true; } public int RowIndex { get; internal set; } public bool DoDefault { get; set; } }
    public delegate void iGRowHdrMouseUpEventHandler(object sender, iGRowHdrMouseUpEventArgs e);
    public class iGRowHeightEventArgs : EventArgs { internal iGRowHeightEventArgs() { } }
    public delegate void iGRowHeightEventHandler(object sender, iGRowHeightEventArgs e);
    public class iGScrollBarCustomButtonClickEventArgs : EventArgs { internal iGScrollBarCustomButtonClickEventArgs(int index) { Index = index; } public int Index { get; internal set; } }
    public delegate void iGScrollBarCustomButtonClickEventHandler(object sender, iGScrollBarCustomButtonClickEventArgs e);
    public class iGScrollBarCustomButtonDrawEventArgs : EventArgs { internal iGScrollBarCustomButtonDrawEventArgs(int index) { Index = index; } public int Index { get; internal set; } }
    public delegate void iGScrollBarCustomButtonDrawEventHandler(object sender, iGScrollBarCustomButtonDrawEventArgs e);
    public class iGScrollBarCustomButtonMouseDownUpEventArgs : EventArgs { internal iGScrollBarCustomButtonMouseDownUpEventArgs(int index) { Index = index; } public int Index { get; internal set; } }
    public delegate void iGScrollBarCustomButtonMouseDownUpEventHandler(object sender, iGScrollBarCustomButtonMouseDownUpEventArgs e);
    public class iGScrollBarCustomButtonMouseEnterLeaveEventArgs : EventArgs { internal iGScrollBarCustomButtonMouseEnterLeaveEventArgs(int index) { Index = index; } public int Index { get; internal set; } }
    public delegate void iGScrollBarCustomButtonMouseEnterLeaveEventHandler(object sender, iGScrollBarCustomButtonMouseEnterLeaveEventArgs e);
    public class iGScrollBarCustomButtonMouseMoveEventArgs : EventArgs { internal iGScrollBarCustomButtonMouseMoveEventArgs(int index) { Index = index; } public int Index { get; internal set; } }
    public delegate void iGScrollBarCustomButtonMouseMoveEventHandler(object sender, iGScrollBarCustomButtonMouseMoveEventArgs e);
    public class iGScrollEventArgs : EventArgs { internal iGScrollEventArgs() { } }
    public delegate void iGScrollEventHandler(object sender, iGScrollEventArgs e);
    public class iGSearchAsTypeCustomCompareEventArgs : EventArgs { internal iGSearchAsTypeCustomCompareEventArgs(int rowIndex, int colIndex, string searchText) { RowIndex = rowIndex; ColIndex = colIndex; SearchText = searchText; } public int RowIndex { get; internal set; } public int ColIndex { get; internal set; } public string SearchText { get; internal set; } public bool Match { get; set; } }
    public delegate void iGSearchAsTypeCustomCompareEventHandler(object sender, iGSearchAsTypeCustomCompareEventArgs e);
    public class iGSelectionChangingEventArgs : EventArgs { internal iGSelectionChangingEventArgs() { } }
    public delegate void iGSelectionChangingEventHandler(object sender, iGSelectionChangingEventArgs e);
    public class iGSelectionStartEndChangeEventArgs : EventArgs { internal iGSelectionStartEndChangeEventArgs() { } }
    public delegate void iGSelectionStartEndChangeEventHandler(object sender, iGSelectionStartEndChangeEventArgs e);
    /// <summary>
    /// Start-drag arguments here carry nothing, and iGDragDropManager raises the event with them,
    /// while the library's arguments name the cell being dragged.
    /// </summary>
    public class iGStartDragCellEventArgs : EventArgs { internal iGStartDragCellEventArgs() { } }
    public delegate void iGStartDragCellEventHandler(object sender, iGStartDragCellEventArgs e);
    public class iGTextBoxFilterCharEventArgs : EventArgs { internal iGTextBoxFilterCharEventArgs() { } }
    public delegate void iGTextBoxFilterCharEventHandler(object sender, iGTextBoxFilterCharEventArgs e);
    /// <summary>
    /// Key-down arguments for the cell text box carry no key in this stub, unlike the library's,
    /// which pass the pressed key to the handler.
    /// </summary>
    public class iGTextBoxKeyDownEventArgs : EventArgs { internal iGTextBoxKeyDownEventArgs() { } }
    public delegate void iGTextBoxKeyDownEventHandler(object sender, iGTextBoxKeyDownEventArgs e);
    /// <summary>
    /// Key-press arguments here carry no character, unlike the library's, which pass the typed
    /// character to the handler.
    /// </summary>
    public class iGTextBoxKeyPressEventArgs : EventArgs { internal iGTextBoxKeyPressEventArgs() { } }
    public delegate void iGTextBoxKeyPressEventHandler(object sender, iGTextBoxKeyPressEventArgs e);
    public class iGTextBoxKeyUpEventArgs : EventArgs { internal iGTextBoxKeyUpEventArgs() { } }
    public delegate void iGTextBoxKeyUpEventHandler(object sender, iGTextBoxKeyUpEventArgs e);
    public class iGTextBoxTextChangedEventArgs : EventArgs { internal iGTextBoxTextChangedEventArgs() { } }
    public delegate void iGTextBoxTextChangedEventHandler(object sender, iGTextBoxTextChangedEventArgs e);
}
