// Stand-in for the grid control library (see README): its enumerations.
using System;

namespace EvteRio.Windows.iGridLib
{
    // Where names share a value, their order makes Mono's ToString give the current name.
    public enum iGActions { None = 0, FirstRow = 1, LastRow, PreviousPage, NextPage, FirstColumn, LastColumn, SelectAll, DeselectAll, ExpandAll = 9, ExpandAllGroupRows = 9, CollapseAll = 10, CollapseAllGroupRows = 10, About = 11, CustomAction10 }
    public enum iGBool { True = 0, False = 1, NotSet = 2, Default = 2 }
    public enum iGBorderStyle { Standard, Fixed3D }
    [Flags] public enum iGCellFlags { NotSet = 0, DisplayText = 1, DisplayImage = 2, WordWrap = 4 }
    public enum iGCellType { Text = 0, ComplexObject = 1, Check = 2, CheckBox = 2, Combo = 3, NumericUpDown = 4 }
    [Flags] public enum iGCellTypeFlags { ThreeState = 2, NoEdit = 4, NoTextEdit = 4, ComboPreferValue = 8, ValueType = 16, CanExpand = 16, HasEllipsisButton = 16, Multiline = 64, AllowInvalidValue = 128, DisplayTextIsEditText = 256 }
    [Flags] public enum iGColHdrFlags { DisplayText = 1, DisplayImage = 2 }
    public enum iGColHdrType { Default }
    public enum iGColHdrTypeFlags { AutoStretch = 1 }
    public enum iGContentAlignment { TopLeft = 1, TopCenter = 2, TopRight = 4, MiddleLeft = 16, MiddleCenter = 32, CenterCenter = 32, MiddleRight = 64, BottomLeft = 256, BottomCenter = 512, BottomRight = 1024 }
    public enum iGControlPaintAppearance { StyleSystem = 0, Default = 0, StyleFlat = 1, Flat = 1, Single = 2, XP = 3, Office2007 = 4, Office2007WithVisualStyles = 5 }
    [Flags] public enum iGControlPaintFunctions { None = 0, DrawComboButton = 1, DrawEllipsisButton = 2, DrawCheckBox = 4, DrawGroupBoxBackground = 8, DrawHeader = 16, DrawRowHeader = 32 }
    public enum iGControlState { Normal, Hot, Pressed, Selected, HotSelected, Focused, Disabled }
    [Flags] public enum iGCustomDrawFlags { None = 0, Background = 1, Foreground = 2 }
    public enum iGEditResult { Proceed, Revert }
    public enum iGEmptyStringAs { NotSet = 0, Null = 1, DBNull = 2, String = 3, EmptyString = 3, ZeroNumberOrNull = 4 }
    public enum iGGridLinesMode { None, Both }
    public enum iGHdrAutoHeightFlags { None }
    [Flags] public enum iGHdrHotTrackFlags { DrawHotState = 1, DrawPressedState = 2, ThemedCell = 4, SplitterLine = 8, SortingGlyph = 16, NoRotation = 32, iGHotTrackColHdrBackground = 64, iGHotTrackColHdrForeground = 128 }
    public enum iGHeaderPart { Normal, SortUp, SortDown }
    public enum iGHighlightSelCellItems { TextImage = 1 }
    [Flags] public enum iGLayoutFlags { ColVisible = 1, ColOrder = 2, ColWidth = 4, GroupCols = 8, SortCols = 16, All = 31 }
    public enum iGMatchRule { Start = 0, StartWithFirst = 0, StartsWith = 0, Contains = 1, Custom = 2 }
    public enum iGPressedMouseMoveMode { None = 1 }
    public enum iGRowHdrGlyph { Pencil, AngleUp, NewRow }
    public enum iGRowResizeMode { None, RowHeader, RowHeaderAndAllCols }
    public enum iGRowSelectionInCellModeTypes { None, SingleRow, MultipleRows }
    public enum iGRowType { Normal = 0, AutoGroupRow = 1, ManualGroupRow = 2, Group = 2 }
    public enum iGScrollBarCustomButtonAlign { Near = 0, Top = 0, Far = 1, Bottom = 1, BottomRight = 1 }
    /// <summary>
    /// This enumeration has no members in this stub, while the library's iGScrollBarPart names the
    /// parts of a scroll bar.
    /// </summary>
    public enum iGScrollBarPart { }
    public enum iGScrollBarVisibility { OnDemand = 0, Always = 1, ShowAlways = 1 }
    public enum iGSearchAsTypeMode { None, Seek, Filter }
    public enum iGSelectionMode { None, One, MultiExtended }
    /// <summary>
    /// This enumeration has no members in this stub, while the library's iGSizeBoxAlign names the
    /// positions of the size box.
    /// </summary>
    public enum iGSizeBoxAlign { }
    public enum iGSortOrder { Ascending, Descending }
    public enum iGSortType { None = 0, ByValue = 1, ByText = 2, ImageIndex = 4, ByImageIndex = 4, ByTextNoCase = 8, ByForeColor = 16, ByBackColor = 32, NumericCurrency = 64, ByFont = 128, BySelected = 256, DigitGroups = 512, Custom = 1024 }
    [Flags] public enum iGStringFormatFlags { NoWrap = 1, WordBreak = 4096, WordWrap = 4096, EllipsisCharacter = 32768 }
    public enum iGStringTrimming { EllipsisCharacter = 3 }
    [Flags] public enum iGTreeButtonState { Hidden = 0, Visible = 1 }
    public enum iGTextPosToImage { Near = 0, ImageBeforeText = 0, TextBeforeImage = 1 }
}
