// Stand-in for the Krypton toolkit (see README): the palettes, their redirects and the enums FormStyling uses.
using System.Drawing;
using System.Windows.Forms;

namespace ComponentFactory.Krypton.Toolkit
{
    /// <summary>
    /// Fixed-colour palettes and plain drawing imitate Krypton's theming, and every redirect passes
    /// each call straight to the palette it wraps.
    /// </summary>
    public enum PaletteBackStyle { ButtonStandalone, InputControlStandalone }
    public enum PaletteBorderStyle { ButtonStandalone, InputControlStandalone }
    public enum PaletteState { Normal, Tracking, Pressed, Disabled }
    public enum InheritBool { False, True }
    public enum VisualOrientation { Top }

    public interface IPalette
    {
        IRenderer GetRenderer();
        Color GetBackColor(PaletteBackStyle style, PaletteState state);
        Color GetBorderColor(PaletteBorderStyle style, PaletteState state);
    }

    class PlainPalette : IPalette
    {
        static readonly IRenderer renderer = new PlainRenderer();
        readonly Color button, input, border;

        public PlainPalette(Color button, Color input, Color border)
        {
            this.button = button; this.input = input; this.border = border;
        }

        public IRenderer GetRenderer() => renderer;

        public Color GetBackColor(PaletteBackStyle style, PaletteState state)
        {
            Color back = style == PaletteBackStyle.ButtonStandalone ? button : input;
            switch (state)
            {
                case PaletteState.Tracking: return ControlPaint.LightLight(back);
                case PaletteState.Pressed: return ControlPaint.Light(border);
                case PaletteState.Disabled: return SystemColors.Control;
                default: return back;
            }
        }

        public Color GetBorderColor(PaletteBorderStyle style, PaletteState state) =>
            state == PaletteState.Disabled ? SystemColors.ControlDark : border;
    }

    public static class KryptonManager
    {
        public static IPalette PaletteOffice2007Blue { get; } =
            new PlainPalette(Color.FromArgb(191, 219, 255), Color.FromArgb(227, 239, 255), Color.FromArgb(101, 147, 207));
        public static IPalette PaletteOffice2007Silver { get; } =
            new PlainPalette(Color.FromArgb(218, 220, 224), Color.FromArgb(240, 241, 242), Color.FromArgb(118, 123, 130));
        public static IPalette PaletteProfessionalOffice2003 { get; } =
            new PlainPalette(Color.FromArgb(221, 221, 233), Color.FromArgb(245, 245, 250), Color.FromArgb(0, 0, 128));
        /// <summary>
        /// In this stub the current global palette is always the blue one. In Krypton it follows
        /// the global palette mode set through the manager.
        /// </summary>
        public static IPalette CurrentGlobalPalette => PaletteOffice2007Blue;
    }

    public class PaletteRedirect : IPalette
    {
        readonly IPalette target;
        public PaletteRedirect(IPalette target) { this.target = target; }
        public IRenderer GetRenderer() => target.GetRenderer();
        public Color GetBackColor(PaletteBackStyle style, PaletteState state) => target.GetBackColor(style, state);
        public Color GetBorderColor(PaletteBorderStyle style, PaletteState state) => target.GetBorderColor(style, state);
    }

    public class CheckBoxImages
    {
        public CheckBoxImages(object needPaint) { }
    }

    public class PaletteRedirectCheckBox : PaletteRedirect
    {
        /// <summary>
        /// The images argument is ignored, so check boxes keep the renderer's glyphs. In Krypton
        /// these images replace the palette's check box images.
        /// </summary>
        public PaletteRedirectCheckBox(IPalette target, CheckBoxImages images) : base(target) { }
    }

    public class PaletteBackInheritRedirect
    {
        readonly PaletteRedirect redirect;
        public PaletteBackInheritRedirect(PaletteRedirect redirect) { this.redirect = redirect; }
        public PaletteBackStyle Style { get; set; }
        /// <summary>
        /// Background drawing is always on in this stub. Krypton takes it from the palette for the
        /// given state.
        /// </summary>
        public InheritBool GetBackDraw(PaletteState state) => InheritBool.True;
        internal Color GetBackColor(PaletteState state) => redirect.GetBackColor(Style, state);
    }

    public class PaletteBorderInheritRedirect
    {
        readonly PaletteRedirect redirect;
        public PaletteBorderInheritRedirect(PaletteRedirect redirect) { this.redirect = redirect; }
        public PaletteBorderStyle Style { get; set; }
        internal Color GetBorderColor(PaletteState state) => redirect.GetBorderColor(Style, state);
    }

    public class PaletteContentInheritRedirect
    {
        public PaletteContentInheritRedirect(PaletteRedirect redirect) { }
    }
}
