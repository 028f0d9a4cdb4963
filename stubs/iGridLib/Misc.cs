// Stand-in for the grid control library (see README): small value classes (pen style, indent).
using System.ComponentModel;
using System.Drawing;
using System.Drawing.Drawing2D;

namespace EvteRio.Windows.iGridLib
{
    [TypeConverter(typeof(ExpandableObjectConverter))]
    public class iGPenStyle
    {
        public iGPenStyle(Color color, int width, DashStyle dashStyle) { Color = color; Width = width; DashStyle = dashStyle; }
        public Color Color { get; set; }
        public int Width { get; set; }
        public DashStyle DashStyle { get; set; }
    }

    public struct iGIndent
    {
        public iGIndent(int left, int top, int right, int bottom) { Left = left; Top = top; Right = right; Bottom = bottom; }
        public int Left { get; }
        public int Top { get; }
        public int Right { get; }
        public int Bottom { get; }
    }
}
