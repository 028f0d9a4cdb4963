// Stand-in for the Krypton toolkit (see README): the renderer, plain filled rectangles, borders and check boxes.
using System;
using System.Drawing;
using System.Drawing.Drawing2D;
using System.Windows.Forms;

namespace ComponentFactory.Krypton.Toolkit
{
    /// <summary>
    /// One renderer object serves as the glyph, border and back renderer. It draws plain
    /// rectangles, solid palette colours and the standard Windows Forms check box, and it ignores
    /// orientation.
    /// </summary>
    public interface IRenderer
    {
        IRenderGlyph RenderGlyph { get; }
        IRenderBorder RenderStandardBorder { get; }
        IRenderBack RenderStandardBack { get; }
    }

    public interface IRenderGlyph
    {
        Size GetCheckBoxPreferredSize(ViewLayoutContext context, IPalette palette, bool enabled, CheckState checkState, bool tracking, bool pressed);
        void DrawCheckBox(RenderContext context, Rectangle displayRect, IPalette palette, bool enabled, CheckState checkState, bool tracking, bool pressed);
    }

    public interface IRenderBorder
    {
        GraphicsPath GetBackPath(RenderContext context, Rectangle rect, PaletteBorderInheritRedirect palette, VisualOrientation orientation, PaletteState state);
        void DrawBorder(RenderContext context, Rectangle rect, PaletteBorderInheritRedirect palette, VisualOrientation orientation, PaletteState state);
    }

    public interface IRenderBack
    {
        IDisposable DrawBack(RenderContext context, Rectangle rect, GraphicsPath path, PaletteBackInheritRedirect palette, VisualOrientation orientation, PaletteState state, IDisposable memento);
    }

    class PlainRenderer : IRenderer, IRenderGlyph, IRenderBorder, IRenderBack
    {
        public IRenderGlyph RenderGlyph => this;
        public IRenderBorder RenderStandardBorder => this;
        public IRenderBack RenderStandardBack => this;

        /// <summary>
        /// The size is always 13 by 13, whatever the palette or state. Krypton takes it from the
        /// size of the palette's check box image.
        /// </summary>
        public Size GetCheckBoxPreferredSize(ViewLayoutContext context, IPalette palette, bool enabled, CheckState checkState, bool tracking, bool pressed) =>
            new Size(13, 13);

        public void DrawCheckBox(RenderContext context, Rectangle displayRect, IPalette palette, bool enabled, CheckState checkState, bool tracking, bool pressed)
        {
            ButtonState state = (checkState == CheckState.Unchecked ? ButtonState.Normal : ButtonState.Checked)
                | (enabled ? 0 : ButtonState.Inactive) | (pressed ? ButtonState.Pushed : 0);
            if (checkState == CheckState.Indeterminate)
                ControlPaint.DrawMixedCheckBox(context.Graphics, displayRect, state);
            else
                ControlPaint.DrawCheckBox(context.Graphics, displayRect, state);
        }

        public GraphicsPath GetBackPath(RenderContext context, Rectangle rect, PaletteBorderInheritRedirect palette, VisualOrientation orientation, PaletteState state)
        {
            // The path is the bare rectangle. Krypton rounds its corners by the palette's border
            // rounding.
            GraphicsPath path = new GraphicsPath();
            path.AddRectangle(rect);
            return path;
        }

        public void DrawBorder(RenderContext context, Rectangle rect, PaletteBorderInheritRedirect palette, VisualOrientation orientation, PaletteState state)
        {
            using (Pen pen = new Pen(palette.GetBorderColor(state)))
                context.Graphics.DrawRectangle(pen, rect.X, rect.Y, rect.Width - 1, rect.Height - 1);
        }

        public IDisposable DrawBack(RenderContext context, Rectangle rect, GraphicsPath path, PaletteBackInheritRedirect palette, VisualOrientation orientation, PaletteState state, IDisposable memento)
        {
            // The stub only draws a solid fill and hands the memento back unchanged. Krypton draws
            // the palette's gradient styles and caches that drawing in the memento.
            using (SolidBrush brush = new SolidBrush(palette.GetBackColor(state)))
                context.Graphics.FillPath(brush, path);
            return memento;
        }
    }

    public class ViewLayoutContext : IDisposable
    {
        public ViewLayoutContext(Control control, IRenderer renderer) { }
        public void Dispose() { }
    }

    public class RenderContext : IDisposable
    {
        public RenderContext(Control control, Graphics graphics, Rectangle clipRect, IRenderer renderer) { Graphics = graphics; }
        public Graphics Graphics { get; }
        public void Dispose() { }
    }
}
