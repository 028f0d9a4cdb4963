// Stand-in for the grid control library (see README): the drop-down list for combo cells, its items and its search-as-type settings.
using System;
using System.Collections.ObjectModel;
using System.Drawing;
using System.Linq;
using System.Windows.Forms;

namespace EvteRio.Windows.iGridLib
{
    public class iGDropDownListItem
    {
        internal string Text;

        public iGDropDownListItem() { ImageIndex = -1; Enabled = true; }
        public iGDropDownListItem(object value, string text, int imageIndex, bool enabled) { Value = value; Text = text; ImageIndex = imageIndex; Enabled = enabled; }

        public object Value { get; set; }
        public int ImageIndex { get; set; }
        public Color BackColor { get; set; }
        public Color ForeColor { get; set; }
        public bool Enabled { get; set; }
        public override string ToString() => Text ?? Value?.ToString() ?? "";
    }

    public class iGDropDownListItemCollection : Collection<iGDropDownListItem>
    {
        public iGDropDownListItem Add(object value) => Add(value, null, -1);
        public iGDropDownListItem Add(object value, int imageIndex) => Add(value, null, imageIndex);
        public iGDropDownListItem Add(object value, string text, int imageIndex)
        {
            var item = new iGDropDownListItem(value, text, imageIndex, true);
            base.Add(item);
            return item;
        }
        public void AddRange(iGDropDownListItem[] items) { foreach (var i in items) base.Add(i); }
    }

    public class iGDropDownListSearchAsType
    {
        public iGMatchRule MatchRule { get; set; } = iGMatchRule.StartsWith;
        public iGSearchAsTypeMode AutoCompleteMode { get; set; } = iGSearchAsTypeMode.Filter;
        public iGSearchAsTypeMode DropDownMode { get; set; } = iGSearchAsTypeMode.Seek;

        internal bool IsMatch(string text, string typed) => MatchRule == iGMatchRule.Contains
            ? text.IndexOf(typed, StringComparison.CurrentCultureIgnoreCase) >= 0
            : text.StartsWith(typed, StringComparison.CurrentCultureIgnoreCase);
    }

    public class iGDropDownList : IiGDropDownControl
    {
        private ListBox fList;
        private iGrid fGrid;
        private Font fFont;
        private object fSelectedItem;
        private string fTyped = "";

        public iGDropDownListItemCollection Items { get; } = new iGDropDownListItemCollection();
        public iGDropDownListSearchAsType SearchAsType { get; } = new iGDropDownListSearchAsType();
        public bool AutoWidth { get; set; }
        public Color BackColor { get; set; }
        public Color ForeColor { get; set; }
        public Color SelItemBackColor { get; set; }
        public Color SelItemForeColor { get; set; }
        public Font Font { get; set; }
        public ImageList ImageList { get; set; }
        public int MaxVisibleRowCount { get; set; } = 8;
        public int MinWidth { get; set; } = -1;

        private Font CurFont => Font ?? fFont ?? Control.DefaultFont;
        private int ImageWidth => ImageList == null ? 0 : ImageList.ImageSize.Width + 2;
        private int ItemHeight => Math.Max(CurFont.Height, ImageList == null ? 0 : ImageList.ImageSize.Height) + 2;
        private int RowCount => fList != null ? fList.Items.Count : Items.Count;

        int IiGDropDownControl.Width => AutoWidth ? Math.Max(MinWidth, Items.Select(i => TextRenderer.MeasureText(i.ToString(), CurFont).Width).DefaultIfEmpty(0).Max()
            + ImageWidth + 8 + (RowCount > MaxVisibleRowCount ? SystemInformation.VerticalScrollBarWidth : 0)) : -1;
        int IiGDropDownControl.Height => Math.Max(1, Math.Min(RowCount, MaxVisibleRowCount)) * ItemHeight + 2;
        int IiGDropDownControl.MaxWidth => -1;
        bool IiGDropDownControl.Sizeable => false;
        bool IiGDropDownControl.CommitOnHide => false;
        bool IiGDropDownControl.AutoSubstitution => true;

        object IiGDropDownControl.SelectedItem
        {
            get { return fSelectedItem; }
            set { fSelectedItem = value; if (fList != null) fList.SelectedItem = value; }
        }

        Control IiGDropDownControl.GetDropDownControl(iGrid grid, Font font, Type interfaceType)
        {
            fGrid = grid;
            fFont = font;
            if (fList == null)
            {
                fList = new ListBox { DrawMode = DrawMode.OwnerDrawFixed, BorderStyle = BorderStyle.FixedSingle, IntegralHeight = false };
                fList.DrawItem += DrawItem;
                fList.SelectedIndexChanged += (s, e) => fSelectedItem = fList.SelectedItem;
                fList.MouseUp += (s, e) => { if (fList.IndexFromPoint(e.Location) >= 0) Commit(); };
                fList.KeyDown += ListKeyDown;
                fList.KeyPress += ListKeyPress;
            }
            fList.Font = CurFont;
            fList.ItemHeight = ItemHeight;
            fList.BackColor = BackColor.IsEmpty ? SystemColors.Window : BackColor;
            var selected = fSelectedItem;
            Fill(Items);
            fSelectedItem = selected;
            fList.SelectedItem = selected;
            return fList;
        }

        object IiGDropDownControl.GetItemByValue(object value, bool firstByOrder) => Items.FirstOrDefault(i => Equals(i.Value, value));
        object IiGDropDownControl.GetItemByText(string text) => Items.FirstOrDefault(i => string.Equals(i.ToString(), text, StringComparison.CurrentCultureIgnoreCase));
        int IiGDropDownControl.GetItemImageIndex(object item) => (item as iGDropDownListItem)?.ImageIndex ?? -1;
        object IiGDropDownControl.GetItemValue(object item) => item is iGDropDownListItem i ? i.Value : item;
        void IiGDropDownControl.OnShow() { fTyped = ""; }
        void IiGDropDownControl.OnHide() { }

        // Shows the items that match the typed text (Filter) or selects the first of them (Seek);
        // the grid calls it with AutoCompleteMode while the user types into a cell.
        internal bool Search(string typed, iGSearchAsTypeMode mode)
        {
            var matches = Items.Where(i => SearchAsType.IsMatch(i.ToString(), typed)).ToList();
            Fill(mode == iGSearchAsTypeMode.Filter ? matches : Items.ToList());
            fSelectedItem = fList.SelectedItem = matches.FirstOrDefault(i => i.Enabled);
            return matches.Count > 0;
        }

        private void Fill(System.Collections.Generic.IEnumerable<iGDropDownListItem> items)
        {
            fList.BeginUpdate();
            fList.Items.Clear();
            fList.Items.AddRange(items.ToArray());
            fList.EndUpdate();
        }

        private void Commit() { if ((fList.SelectedItem as iGDropDownListItem)?.Enabled == true) fGrid.CommitEditCurCell(); }

        private void ListKeyDown(object sender, KeyEventArgs e)
        {
            if (e.KeyCode == Keys.Enter) Commit();
            else if (e.KeyCode == Keys.Escape) fGrid.CancelEditCurCell();
            else if (e.KeyCode >= Keys.PageUp && e.KeyCode <= Keys.Down && e.KeyCode != Keys.Left && e.KeyCode != Keys.Right) e.Handled = Step(e.KeyCode);
        }

        // Up and Down move to the next enabled item; Page Up/Down, Home and End to the enabled item nearest their target.
        private bool Step(Keys key)
        {
            int n = fList.Items.Count, move = key == Keys.Up || key == Keys.PageUp || key == Keys.Home ? -1 : 1;
            int step = key == Keys.Up || key == Keys.Down ? 1 : key == Keys.Home || key == Keys.End ? n : Math.Max(1, fList.ClientSize.Height / fList.ItemHeight - 1);
            for (int i = Math.Max(0, Math.Min(n - 1, fList.SelectedIndex + move * step)); i >= 0 && i < n; i += step == 1 ? move : -move)
                if (((iGDropDownListItem)fList.Items[i]).Enabled) { fList.SelectedIndex = i; break; }
            return true;
        }

        private void ListKeyPress(object sender, KeyPressEventArgs e) => e.Handled = Typed(e.KeyChar);

        // A character typed while the list is open (or the one that opened it) searches by DropDownMode.
        internal bool Typed(char c)
        {
            if (c == '\b') fTyped = fTyped.Length > 0 ? fTyped.Substring(0, fTyped.Length - 1) : "";
            else if (!char.IsControl(c)) fTyped += c;
            else return false;
            if (SearchAsType.DropDownMode != iGSearchAsTypeMode.None) Search(fTyped, SearchAsType.DropDownMode);
            return true;
        }

        private void DrawItem(object sender, DrawItemEventArgs e)
        {
            if (e.Index < 0) return;
            var item = (iGDropDownListItem)fList.Items[e.Index];
            bool selected = (e.State & DrawItemState.Selected) != 0;
            Color back = selected ? Or(SelItemBackColor, SystemColors.Highlight) : Or(item.BackColor, Or(BackColor, SystemColors.Window));
            Color fore = !item.Enabled ? SystemColors.GrayText : selected ? Or(SelItemForeColor, SystemColors.HighlightText) : Or(item.ForeColor, Or(ForeColor, SystemColors.WindowText));
            using (var brush = new SolidBrush(back)) e.Graphics.FillRectangle(brush, e.Bounds);
            int x = e.Bounds.X + 2;
            if (ImageList != null && item.ImageIndex >= 0 && item.ImageIndex < ImageList.Images.Count)
                ImageList.Draw(e.Graphics, x, e.Bounds.Y + (e.Bounds.Height - ImageList.ImageSize.Height) / 2, item.ImageIndex);
            x += ImageWidth;
            TextRenderer.DrawText(e.Graphics, item.ToString(), e.Font, new Rectangle(x, e.Bounds.Y, e.Bounds.Right - x, e.Bounds.Height), fore,
                TextFormatFlags.VerticalCenter | TextFormatFlags.NoPrefix | TextFormatFlags.EndEllipsis);
        }

        private static Color Or(Color color, Color fallback) => color.IsEmpty ? fallback : color;
    }
}
