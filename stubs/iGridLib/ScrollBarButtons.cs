// Stand-in for the grid control library (see README): scroll-bar custom buttons and their collection.
using System;
using System.Collections.ObjectModel;

namespace EvteRio.Windows.iGridLib
{
    public class iGScrollBarCustomButton
    {
        private bool fEnabled;
        internal iGScrollBarCustomButtonCollection Owner;

        public iGScrollBarCustomButton() : this(default, default, -1, null, true, null) { }
        public iGScrollBarCustomButton(iGScrollBarCustomButtonAlign align, iGActions action, int imageIndex, string text, bool enabled, object tag)
        {
            Align = align; Action = action; ImageIndex = imageIndex; Text = text; fEnabled = enabled; Tag = tag;
        }

        public iGScrollBarCustomButtonAlign Align { get; set; }
        public iGActions Action { get; set; }
        public int ImageIndex { get; set; }
        public string Text { get; set; }
        public object Tag { get; set; }
        public bool Enabled { get { return fEnabled; } set { fEnabled = value; Owner?.OnChanged(); } }
    }

    public class iGScrollBarCustomButtonCollection : Collection<iGScrollBarCustomButton>
    {
        internal event EventHandler Changed;
        internal void OnChanged() => Changed?.Invoke(this, EventArgs.Empty);

        public iGScrollBarCustomButton Add(iGScrollBarCustomButtonAlign align, iGActions action, string text)
        {
            var button = new iGScrollBarCustomButton(align, action, -1, text, true, null);
            Add(button);
            return button;
        }

        public void AddRange(iGScrollBarCustomButton[] buttons) { foreach (var b in buttons) Add(b); }

        protected override void InsertItem(int index, iGScrollBarCustomButton item) { base.InsertItem(index, item); item.Owner = this; OnChanged(); }
        protected override void RemoveItem(int index) { base.RemoveItem(index); OnChanged(); }
        protected override void ClearItems() { base.ClearItems(); OnChanged(); }
    }
}
