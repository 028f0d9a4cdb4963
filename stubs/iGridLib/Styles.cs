// Stand-in for the grid control library (see README): cell and column header styles.
using System;
using System.Collections.Generic;
using System.Drawing;
using System.Runtime.CompilerServices;
using System.Windows.Forms;

namespace EvteRio.Windows.iGridLib
{
    // A property bag whose absent entries mean "not set" (null, Color.Empty, NotSet/Default members).
    internal static class Bag
    {
        internal static T Get<T>(Dictionary<string, object> d, string n, T def) =>
            d != null && d.TryGetValue(n, out var v) ? (T)v : def;

        internal static bool TryGet(Dictionary<string, object> d, string n, out object v)
        {
            v = null;
            return d != null && d.TryGetValue(n, out v);
        }

        internal static void Set(ref Dictionary<string, object> d, string n, object v)
        {
            if (IsUnset(v)) d?.Remove(n);
            else (d ?? (d = new Dictionary<string, object>()))[n] = v;
        }

        static bool IsUnset(object v) =>
            v == null || v is Color c && c.IsEmpty || v is Enum e && (Is(e, "NotSet") || Is(e, "Default"));

        static bool Is(Enum e, string name) =>
            Enum.IsDefined(e.GetType(), name) && e.Equals(Enum.Parse(e.GetType(), name));
    }

    public class iGStyleBase
    {
        internal Dictionary<string, object> fProps;
        internal T Get<T>(T def = default, [CallerMemberName] string n = null) => Bag.Get(fProps, n, def);
        internal void Set(object v, [CallerMemberName] string n = null) { Bag.Set(ref fProps, n, v); iGrid.StyleChanged(); }

        public Color BackColor { get => Get(Color.Empty); set => Set(value); }
        public Color ForeColor { get => Get(Color.Empty); set => Set(value); }
        public Font Font { get => Get<Font>(); set => Set(value); }
        public iGCustomDrawFlags CustomDrawFlags { get => Get<iGCustomDrawFlags>(); set => Set(value); }
        public iGContentAlignment ImageAlign { get => Get<iGContentAlignment>(); set => Set(value); }
        public iGContentAlignment TextAlign { get => Get<iGContentAlignment>(); set => Set(value); }
        public ImageList ImageList { get => Get<ImageList>(); set => Set(value); }
        public iGStringFormatFlags TextFormatFlags { get => Get<iGStringFormatFlags>(); set => Set(value); }
        public iGTextPosToImage TextPosToImage { get => Get<iGTextPosToImage>(); set => Set(value); }
        public iGStringTrimming TextTrimming { get => Get<iGStringTrimming>(); set => Set(value); }
    }

    public class iGCellStyle : iGStyleBase
    {
        public iGCellStyle() { }
        public iGCellStyle(bool design) { }

        public IiGDropDownControl DropDownControl { get => Get<IiGDropDownControl>(); set => Set(value); }
        public iGEmptyStringAs EmptyStringAs { get => Get<iGEmptyStringAs>(); set => Set(value); }
        public iGCellFlags Flags { get => Get<iGCellFlags>(); set => Set(value); }
        public IFormatProvider FormatProvider { get => Get<IFormatProvider>(); set => Set(value); }
        public string FormatString { get => Get<string>(); set => Set(value); }
        public iGBool ReadOnly { get => Get(iGBool.NotSet); set => Set(value); }
        public iGBool SingleClickEdit { get => Get(iGBool.NotSet); set => Set(value); }
        public iGBool Selectable { get => Get(iGBool.NotSet); set => Set(value); }
        public iGCellType Type { get => Get<iGCellType>(); set => Set(value); }
        public iGCellTypeFlags TypeFlags { get => Get<iGCellTypeFlags>(); set => Set(value); }
        public Type ValueType { get => Get<Type>(); set => Set(value); }
        public iGIndent ContentIndent { get => Get<iGIndent>(); set => Set(value); }

        public iGCellStyle Clone()
        {
            var s = (iGCellStyle)MemberwiseClone();
            if (fProps != null) s.fProps = new Dictionary<string, object>(fProps);
            return s;
        }
    }

    public class iGCellStyleDesign : iGCellStyle { }

    public class iGColHdrStyle : iGStyleBase
    {
        internal iGColHdrStyle() { }
        public iGColHdrStyle(bool design) { }

        public iGColHdrFlags Flags { get => Get<iGColHdrFlags>(); set => Set(value); }
        public iGColHdrType Type { get => Get<iGColHdrType>(); set => Set(value); }
        public iGColHdrTypeFlags TypeFlags { get => Get<iGColHdrTypeFlags>(); set => Set(value); }
    }
}
