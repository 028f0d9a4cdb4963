// Stand-in for the grid control library (see README): column, row and cell patterns (templates).
namespace EvteRio.Windows.iGridLib
{
    public class iGColPattern
    {
        public string Key { get; set; }
        public string Text { get; set; }
        public int Width { get; set; } = 60;
        public int MinWidth { get; set; }
        public int MaxWidth { get; set; }
        public bool Visible { get; set; } = true;
        public bool AllowGrouping { get; set; } = true;
        public bool AllowMoving { get; set; } = true;
        public bool AllowSizing { get; set; } = true;
        public bool IncludeInSelect { get; set; } = true;
        public iGCellStyle CellStyle { get; set; }
        public iGColHdrStyle ColHdrStyle { get; set; }
        public object DefaultCellValue { get; set; }
        public int DefaultCellImageIndex { get; set; } = -1;
        public int ImageIndex { get; set; } = -1;
        public iGSortOrder SortOrder { get; set; }
        public iGSortType SortType { get; set; } = iGSortType.ByValue;
    }

    public class iGRowPattern
    {
        public string Key { get; set; }
        public int Height { get; set; } = 18;
        public int NormalCellHeight { get; set; }
        public int Level { get; set; }
        public bool Sortable { get; set; } = true;
        public bool Expanded { get; set; } = true;
        public iGTreeButtonState TreeButton { get; set; }
        public iGRowType Type { get; set; }

        public iGRowPattern Clone() => (iGRowPattern)MemberwiseClone();
    }

    public class iGCellPattern
    {
        internal bool fValueSet;
        object fValue;
        public object Value { get => fValue; set { fValue = value; fValueSet = true; } }
        internal int? fImageIndex;
        public int ImageIndex { get => fImageIndex ?? -1; set => fImageIndex = value; }
        public iGCellStyle Style { get; set; }
    }
}
