// Stands in for DevExpress (DevExpress.Utils): appearance and format settings that the controls keep
// and apply through WinForms (font, colours, gradient, text alignment).
using System;
using System.Collections.ObjectModel;
using System.Drawing;
using System.Drawing.Drawing2D;
using System.Windows.Forms;

namespace DevExpress.Utils
{
    public enum HorzAlignment { Default, Near, Center, Far }
    public enum VertAlignment { Default, Top, Center, Bottom }
    public enum WordWrap { Default, Wrap, NoWrap }
    public enum Trimming { Default, None, Character, Word, EllipsisCharacter, EllipsisWord, EllipsisPath }
    public enum FormatType { None, Numeric, DateTime, Custom }
    public enum DefaultBoolean { True, False, Default }
    public enum ToolTipIconType { None, Application, Asterisk, Error, Exclamation, Hand, Information, Question, Warning, WindLogo }

    public class KeyShortcut
    {
        public KeyShortcut(Keys key) { Key = key; }
        public Keys Key { get; }
    }

    public class ToolTipController : System.ComponentModel.Component
    {
        readonly ToolTip tip = new ToolTip();
        public ToolTipController() { }
        public ToolTipController(System.ComponentModel.IContainer container) { container.Add(this); }
        public AppearanceObject Appearance { get; } = new AppearanceObject();
        public AppearanceObject AppearanceTitle { get; } = new AppearanceObject();
        public void SetTitle(Control control, string title) => tip.ToolTipTitle = title;
        public void SetToolTip(Control control, string text) => tip.SetToolTip(control, text);
        public void SetToolTipIconType(Control control, ToolTipIconType type) => tip.ToolTipIcon = type == ToolTipIconType.Error ? ToolTipIcon.Error : type == ToolTipIconType.Warning || type == ToolTipIconType.Exclamation ? ToolTipIcon.Warning : type == ToolTipIconType.None ? ToolTipIcon.None : ToolTipIcon.Info;
        public bool ShowBeak { get; set; }
        public bool Rounded { get; set; }
        public int ReshowDelay { get => tip.ReshowDelay; set => tip.ReshowDelay = value; }
    }

    public class DxCollection<T> : Collection<T>
    {
        internal Action<T> Added;
        public void AddRange(T[] items) { foreach (var i in items) Add(i); }
        protected override void InsertItem(int index, T item) { base.InsertItem(index, item); Added?.Invoke(item); }
    }

    public class FormatInfo
    {
        public FormatType FormatType { get; set; }
        public string FormatString { get; set; } = "";
    }

    public class AppearanceOptions
    {
        internal Action Changed;
        readonly bool[] use = new bool[6];
        void Set(int i, bool v) { use[i] = v; Changed?.Invoke(); }
        public bool UseBackColor { get => use[0]; set => Set(0, value); }
        public bool UseBorderColor { get => use[1]; set => Set(1, value); }
        public bool UseFont { get => use[2]; set => Set(2, value); }
        public bool UseForeColor { get => use[3]; set => Set(3, value); }
        public bool UseTextOptions { get => use[4]; set => Set(4, value); }
        public bool UseImage { get => use[5]; set => Set(5, value); }
    }

    public class TextOptions
    {
        internal Action Changed;
        HorzAlignment h; VertAlignment v; WordWrap w;
        public Trimming Trimming { get; set; }
        public HorzAlignment HAlignment { get => h; set { h = value; Changed?.Invoke(); } }
        public VertAlignment VAlignment { get => v; set { v = value; Changed?.Invoke(); } }
        public WordWrap WordWrap { get => w; set { w = value; Changed?.Invoke(); } }

        internal TextFormatFlags Flags(HorzAlignment dh, VertAlignment dv)
        {
            var hh = h == HorzAlignment.Default ? dh : h; var vv = v == VertAlignment.Default ? dv : v;
            var f = hh == HorzAlignment.Near ? TextFormatFlags.Left : hh == HorzAlignment.Far ? TextFormatFlags.Right : TextFormatFlags.HorizontalCenter;
            f |= vv == VertAlignment.Top ? TextFormatFlags.Top : vv == VertAlignment.Bottom ? TextFormatFlags.Bottom : TextFormatFlags.VerticalCenter;
            return w == WordWrap.NoWrap ? f : f | TextFormatFlags.WordBreak;
        }

        internal ContentAlignment Alignment(HorzAlignment dh, VertAlignment dv)
        {
            var hh = h == HorzAlignment.Default ? dh : h; var vv = v == VertAlignment.Default ? dv : v;
            int col = hh == HorzAlignment.Near ? 0 : hh == HorzAlignment.Far ? 2 : 1;
            int row = vv == VertAlignment.Top ? 0 : vv == VertAlignment.Bottom ? 8 : 4;
            return (ContentAlignment)(1 << (row + col));
        }
    }

    public class AppearanceObject
    {
        public event EventHandler Changed;
        Color back, back2, border, fore; Font font; LinearGradientMode mode;
        public AppearanceObject()
        {
            Options.Changed = OnChanged;
            TextOptions.Changed = OnChanged;
        }
        public AppearanceOptions Options { get; } = new AppearanceOptions();
        public TextOptions TextOptions { get; } = new TextOptions();
        public Color BackColor { get => back; set { back = value; OnChanged(); } }
        public Color BackColor2 { get => back2; set { back2 = value; OnChanged(); } }
        public Color BorderColor { get => border; set { border = value; OnChanged(); } }
        public Color ForeColor { get => fore; set { fore = value; OnChanged(); } }
        public Font Font { get => font; set { font = value; OnChanged(); } }
        public LinearGradientMode GradientMode { get => mode; set { mode = value; OnChanged(); } }
        public Image Image { get; set; }
        public object ImageList { get; set; }
        public int ImageIndex { get; set; } = -1;
        public int PressedImageIndex { get; set; } = -1;
        public ContentAlignment ImageAlign { get; set; }

        public void Assign(AppearanceDefault d)
        {
            if (!d.ForeColor.IsEmpty) { fore = d.ForeColor; Options.UseForeColor = true; }
            if (!d.BackColor.IsEmpty) { back = d.BackColor; back2 = d.BackColor2; mode = d.GradientMode; Options.UseBackColor = true; }
            if (!d.BorderColor.IsEmpty) { border = d.BorderColor; Options.UseBorderColor = true; }
            if (d.Font != null) { font = d.Font; Options.UseFont = true; }
            OnChanged();
        }
        public void Assign(AppearanceObject a)
        {
            back = a.back; back2 = a.back2; border = a.border; fore = a.fore; font = a.font; mode = a.mode;
            Options.UseBackColor = a.Options.UseBackColor; Options.UseForeColor = a.Options.UseForeColor;
            Options.UseFont = a.Options.UseFont; Options.UseBorderColor = a.Options.UseBorderColor;
            OnChanged();
        }
        void OnChanged() => Changed?.Invoke(this, EventArgs.Empty);

        // Puts the settings in use on the control's own properties.
        internal void ApplyTo(Control c)
        {
            if (Options.UseFont && font != null) c.Font = font;
            if (Options.UseForeColor && !fore.IsEmpty) c.ForeColor = fore;
            if (Options.UseBackColor && !back.IsEmpty)
                try { c.BackColor = back; } catch (ArgumentException) { }
        }

        // Paints the background: the gradient BackColor to BackColor2 where both are in use.
        internal void FillBack(Graphics g, Rectangle r, Color color)
        {
            if (r.Width <= 0 || r.Height <= 0) return;
            if (Options.UseBackColor && !back2.IsEmpty)
                using (var b = new LinearGradientBrush(r, back, back2, mode)) g.FillRectangle(b, r);
            else
                using (var b = new SolidBrush(color)) g.FillRectangle(b, r);
        }
    }
}

namespace DevExpress.Utils
{
    public class SerializableAppearanceObject : AppearanceObject { }

    public class AppearanceDefault
    {
        public AppearanceDefault() { }
        public AppearanceDefault(Color foreColor, Color backColor) { ForeColor = foreColor; BackColor = backColor; }
        public AppearanceDefault(Color foreColor, Color backColor, Font font) : this(foreColor, backColor) { Font = font; }
        public AppearanceDefault(Color foreColor, Color backColor, Color borderColor, Color backColor2, LinearGradientMode gradientMode)
            : this(foreColor, backColor) { BorderColor = borderColor; BackColor2 = backColor2; GradientMode = gradientMode; }
        public Color ForeColor { get; set; }
        public Color BackColor { get; set; }
        public Color BackColor2 { get; set; }
        public Color BorderColor { get; set; }
        public Font Font { get; set; }
        public LinearGradientMode GradientMode { get; set; }
    }

    public static class AppearanceHelper
    {
        public static void Apply(AppearanceObject appearance, AppearanceDefault info) => appearance.Assign(info);
    }
}

// The namespace 061 imports (using DevExpress.Utils.Drawing); the states a painted element takes.
namespace DevExpress.Utils.Drawing
{
    [Flags] public enum ObjectState { Normal = 0, Hot = 1, Pressed = 2, Disabled = 4, Selected = 8 }
}
