// Stand-in for the grid control library (see README): small value classes (pen style, indent).
using System.ComponentModel;
using System.Drawing;
using System.Drawing.Drawing2D;

namespace EvteRio.Windows.iGridLib
{
    [TypeConverter(typeof(ExpandableObjectConverter))]
    public class iGPenStyle
    {
        Color fColor;
        int fWidth;
        DashStyle fDashStyle;
        public iGPenStyle(Color color, int width, DashStyle dashStyle) { fColor = color; fWidth = width; fDashStyle = dashStyle; }
        public Color Color { get => fColor; set { fColor = value; iGrid.StyleChanged(); } }
        public int Width { get => fWidth; set { fWidth = value; iGrid.StyleChanged(); } }
        public DashStyle DashStyle { get => fDashStyle; set { fDashStyle = value; iGrid.StyleChanged(); } }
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
