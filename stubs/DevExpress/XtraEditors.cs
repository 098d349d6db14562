// Stands in for DevExpress (DevExpress.XtraEditors): the forms, buttons, panels and labels are the
// WinForms controls they wrap, with the DevExpress settings kept and drawn where WinForms can show them.
using System;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;
using DevExpress.LookAndFeel;
using DevExpress.Utils;
using DevExpress.XtraEditors.Controls;

namespace DevExpress.XtraEditors.Controls
{
    public enum BorderStyles { NoBorder, Simple, Flat, HotFlat, UltraFlat, Style3D, Office2003, Default }
}

namespace DevExpress.XtraEditors
{
    public enum ImageLocation { Default, TopCenter, TopLeft, TopRight, MiddleCenter, MiddleLeft, MiddleRight, BottomCenter, BottomLeft, BottomRight }
    public enum LabelAutoSizeMode { Default, None, Horizontal, Vertical }

    public class XtraForm : Form
    {
        public XtraForm() { Appearance.Changed += (s, e) => Appearance.ApplyTo(this); }
        public AppearanceObject Appearance { get; } = new AppearanceObject();
        public UserLookAndFeel LookAndFeel { get; } = new UserLookAndFeel();
    }

    public class PanelControl : XtraPanel, ISupportInitialize
    {
        BorderStyles border = BorderStyles.Default;
        public PanelControl()
        {
            base.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D;
            Appearance.Changed += (s, e) => Appearance.ApplyTo(this);
        }
        public AppearanceObject Appearance { get; } = new AppearanceObject();
        public UserLookAndFeel LookAndFeel { get; } = new UserLookAndFeel();
        public new BorderStyles BorderStyle
        {
            get => border;
            set
            {
                border = value;
                base.BorderStyle = value == BorderStyles.NoBorder ? System.Windows.Forms.BorderStyle.None
                    : value == BorderStyles.Style3D || value == BorderStyles.Default ? System.Windows.Forms.BorderStyle.Fixed3D : System.Windows.Forms.BorderStyle.FixedSingle;
            }
        }
        public void BeginInit() { }
        public void EndInit() { }
    }

    public class LabelControl : Label
    {
        LabelAutoSizeMode sizeMode;
        public LabelControl()
        {
            AutoSize = true;
            Appearance.Changed += (s, e) => { Appearance.ApplyTo(this); TextAlign = Appearance.TextOptions.Alignment(HorzAlignment.Near, VertAlignment.Top); Invalidate(); };
        }
        public AppearanceObject Appearance { get; } = new AppearanceObject();
        public string ToolTip { get; set; }
        public ToolTipIconType ToolTipIconType { get; set; }
        public IStyleController StyleController { get; set; }
        public System.Drawing.Drawing2D.DashStyle LineStyle { get; set; }
        BorderStyles border = BorderStyles.Default;
        public new BorderStyles BorderStyle
        {
            get => border;
            set
            {
                border = value;
                base.BorderStyle = value == BorderStyles.NoBorder || value == BorderStyles.Default ? System.Windows.Forms.BorderStyle.None
                    : value == BorderStyles.Style3D ? System.Windows.Forms.BorderStyle.Fixed3D : System.Windows.Forms.BorderStyle.FixedSingle;
            }
        }
        public LabelAutoSizeMode AutoSizeMode
        {
            get => sizeMode;
            set { sizeMode = value; AutoSize = value == LabelAutoSizeMode.Default || value == LabelAutoSizeMode.Horizontal; FitHeight(); }
        }
        void FitHeight()
        {
            if (sizeMode == LabelAutoSizeMode.Vertical)
                Height = TextRenderer.MeasureText(Text, Font, new Size(Width, int.MaxValue), TextFormatFlags.WordBreak).Height + Padding.Vertical;
        }
        protected override void OnTextChanged(EventArgs e) { base.OnTextChanged(e); FitHeight(); }
        protected override void OnPaintBackground(PaintEventArgs e) => Appearance.FillBack(e.Graphics, ClientRectangle, BackColor);
    }

    public class SimpleButton : Button
    {
        bool down;
        public SimpleButton()
        {
            SetStyle(ControlStyles.UserPaint | ControlStyles.AllPaintingInWmPaint | ControlStyles.OptimizedDoubleBuffer, true);
            Appearance.Changed += (s, e) => { Appearance.ApplyTo(this); Invalidate(); };
        }
        public AppearanceObject Appearance { get; } = new AppearanceObject();
        public UserLookAndFeel LookAndFeel { get; } = new UserLookAndFeel();
        public BorderStyles ButtonStyle { get; set; } = BorderStyles.Default;
        public ImageLocation ImageLocation { get; set; }

        protected override void OnMouseDown(MouseEventArgs e)
        {
            down = e.Button == MouseButtons.Left; Invalidate(); base.OnMouseDown(e);
            // An Enter handler that runs the message loop may already have taken the button's release.
            if (down && (MouseButtons & MouseButtons.Left) == 0) { down = false; Capture = false; }
        }
        protected override void OnMouseUp(MouseEventArgs e) { down = false; Invalidate(); base.OnMouseUp(e); }
        protected override void OnLostFocus(EventArgs e) { down = false; Invalidate(); base.OnLostFocus(e); }

        // Mono raises Enter before the button takes the focus: where an Enter handler has sent the
        // focus elsewhere, as the touch keyboards do, the focus goes back there once the button has it.
        Control redirect;
        protected override void OnEnter(EventArgs e)
        {
            base.OnEnter(e);
            redirect = Focused ? null : FocusedIn(FindForm());
        }
        static Control FocusedIn(Control c)
        {
            if (c == null || c.Focused) return c;
            foreach (Control k in c.Controls) { var f = FocusedIn(k); if (f != null) return f; }
            return null;
        }
        protected override void OnGotFocus(EventArgs e)
        {
            var r = redirect; redirect = null;
            if (r != null && !r.IsDisposed) { r.Focus(); return; }
            base.OnGotFocus(e);
        }

        protected override void OnPaint(PaintEventArgs e)
        {
            var g = e.Graphics; var r = ClientRectangle;
            Appearance.FillBack(g, r, BackColor);
            if (down) using (var b = new SolidBrush(Color.FromArgb(60, Color.Black))) g.FillRectangle(b, r);
            if (ButtonStyle != BorderStyles.NoBorder)
            {
                if (Appearance.Options.UseBorderColor && Appearance.BorderColor.A > 0)
                    ControlPaint.DrawBorder(g, r, Appearance.BorderColor, ButtonBorderStyle.Solid);
                else if (!Appearance.Options.UseBorderColor)
                    ControlPaint.DrawBorder3D(g, r, down ? Border3DStyle.Sunken : Border3DStyle.Raised);
            }
            var text = Rectangle.Inflate(r, -3, -3);
            if (Image != null)
            {
                var loc = ImageLocation == ImageLocation.Default ? ImageLocation.MiddleLeft : ImageLocation;
                var n = loc.ToString(); var s = Image.Size;
                int x = n.EndsWith("Left") ? text.Left : n.EndsWith("Right") ? text.Right - s.Width : text.Left + (text.Width - s.Width) / 2;
                int y = n.StartsWith("Top") ? text.Top : n.StartsWith("Bottom") ? text.Bottom - s.Height : text.Top + (text.Height - s.Height) / 2;
                g.DrawImage(Image, x, y, s.Width, s.Height);
                if (loc == ImageLocation.MiddleLeft) text = Rectangle.FromLTRB(x + s.Width, text.Top, text.Right, text.Bottom);
                else if (loc == ImageLocation.MiddleRight) text = Rectangle.FromLTRB(text.Left, text.Top, x, text.Bottom);
                else if (loc == ImageLocation.TopCenter) text = Rectangle.FromLTRB(text.Left, y + s.Height, text.Right, text.Bottom);
                else if (loc == ImageLocation.BottomCenter) text = Rectangle.FromLTRB(text.Left, text.Top, text.Right, y);
            }
            if (down) text.Offset(1, 1);
            var flags = Appearance.TextOptions.Flags(HorzAlignment.Center, VertAlignment.Center);
            TextRenderer.DrawText(g, Text, Font, text, Enabled ? ForeColor : SystemColors.GrayText, flags);
            if (Focused && ShowFocusCues) ControlPaint.DrawFocusRectangle(g, Rectangle.Inflate(r, -2, -2));
        }
    }
}
