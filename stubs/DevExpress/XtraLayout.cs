// Stands in for DevExpress (DevExpress.XtraLayout): a layout control places the controls of its items in
// the cells its groups give them, as designed, stretched to the control's size; splitters and collapsed
// groups keep their length, a group draws its border and caption with the expand button, and a splitter
// dragged with the mouse moves the border between the items beside it.
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Linq;
using System.Windows.Forms;
using DevExpress.Utils;
using DevExpress.XtraEditors;

namespace DevExpress.Utils
{
    public enum GroupElementLocation { Default, BeforeText, AfterText }
}

namespace DevExpress.XtraLayout.Utils
{
    public enum LayoutVisibility { Always, Never, OnlyInCustomization, OnlyInRuntime }
}

namespace DevExpress.XtraLayout
{
    public abstract class BaseLayoutItem : Component, ISupportInitialize
    {
        string text = "";
        internal LayoutControl Owner;
        internal Rectangle Bounds;
        public string Name { get; set; } = "";
        public Point Location { get; set; }
        public Size Size { get; set; }
        public string CustomizationFormText { get; set; } = "";
        public string Text { get => text; set { text = value ?? ""; Owner?.Invalidate(); } }
        public bool TextVisible { get; set; } = true;
        internal Rectangle Design => new Rectangle(Location, Size);
        public void BeginInit() { }
        public void EndInit() { }
    }

    public class LayoutControlItem : BaseLayoutItem
    {
        public Control Control { get; set; }
        public Size TextSize { get; set; }
        public int TextToControlDistance { get; set; }
    }

    public class SplitterItem : BaseLayoutItem
    {
        public SplitterItem() { TextVisible = false; }
        public bool AllowHotTrack { get; set; }
        internal bool Across => Size.Width >= Size.Height;
    }

    public class LayoutGroupItemCollection : DxCollection<BaseLayoutItem> { }

    public class LayoutControlGroup : BaseLayoutItem
    {
        internal const int Caption = 26;
        bool expanded = true;
        public LayoutControlGroup() { Items.Added = i => Owner?.PerformLayout(); }
        public LayoutGroupItemCollection Items { get; } = new LayoutGroupItemCollection();
        public bool Expanded { get => expanded; set { expanded = value; Owner?.PerformLayout(); } }
        public bool ExpandButtonVisible { get; set; }
        public GroupElementLocation ExpandButtonLocation { get; set; }
        public bool ExpandOnDoubleClick { get; set; }
        public bool GroupBordersVisible { get; set; } = true;
        public DefaultBoolean EnableIndentsWithoutBorders { get; set; }
        public int BestFitWeight { get; set; } = 100;
        public bool ShowTabPageCloseButton { get; set; }

        // Where the expand button sits in the caption.
        internal Rectangle Button(Font font)
        {
            int x = ExpandButtonLocation == GroupElementLocation.AfterText ? Bounds.X + 12 + TextRenderer.MeasureText(Text, font).Width : Bounds.X + 6;
            return new Rectangle(x, Bounds.Y + 7, 11, 11);
        }
    }

    public class OptionsCustomizationForm
    {
        public Rectangle DesignTimeCustomizationFormPositionAndSize { get; set; }
    }

    public class LayoutControl : Control, ISupportInitialize, IStyleController
    {
        LayoutControlGroup root; SplitterItem dragged; Point from;
        public LayoutControl() { DoubleBuffered = true; }
        public OptionsCustomizationForm OptionsCustomizationForm { get; } = new OptionsCustomizationForm();
        public LayoutControlGroup Root { get => root; set { root = value; PerformLayout(); } }
        public void BeginInit() { }
        public void EndInit() => PerformLayout();

        IEnumerable<BaseLayoutItem> All(LayoutControlGroup g) => new[] { g }.Concat(g.Items.SelectMany(i => i is LayoutControlGroup s ? All(s) : new[] { i }));

        protected override void OnLayout(LayoutEventArgs e)
        {
            base.OnLayout(e);
            if (root != null) Place(root, ClientRectangle, true);
            Invalidate();
        }

        void Place(LayoutControlGroup g, Rectangle r, bool shown)
        {
            g.Owner = this; g.Bounds = r;
            var inner = g.GroupBordersVisible ? new Rectangle(r.X + 12, r.Y + 31, r.Width - 24, r.Height - 43) : r;
            if (g.Items.Count == 0) return;
            var mx = Scale(g.Items.Where(i => i is SplitterItem s && !s.Across).Select(i => (i.Location.X, i.Design.Right, i.Size.Width)),
                g.Items.Max(i => i.Design.Right), inner.Width);
            var my = Scale(g.Items.Where(i => i is SplitterItem s && s.Across || i is LayoutControlGroup c && !c.Expanded || (i as LayoutControlItem)?.Control is Label)
                .Select(i => (i.Location.Y, i.Design.Bottom, i is LayoutControlGroup c && !c.Expanded ? LayoutControlGroup.Caption : i.Size.Height)),
                g.Items.Max(i => i.Design.Bottom), inner.Height);
            shown = shown && g.Expanded;
            foreach (var i in g.Items)
            {
                int x = inner.X + mx(i.Location.X), y = inner.Y + my(i.Location.Y);
                var b = new Rectangle(x, y, inner.X + mx(i.Design.Right) - x, inner.Y + my(i.Design.Bottom) - y);
                if (i is LayoutControlGroup sub) { Place(sub, b, shown); continue; }
                i.Owner = this; i.Bounds = b;
                if (!(i is LayoutControlItem item) || item.Control == null) continue;
                int text = item.TextVisible && item.Text.Length > 0 ? item.TextSize.Width + item.TextToControlDistance : 0;
                item.Control.Bounds = new Rectangle(b.X + 2 + text, b.Y + 2, Math.Max(0, b.Width - 4 - text), Math.Max(0, b.Height - 4));
                item.Control.Visible = shown;
            }
        }

        // Maps a design coordinate of a group onto the control: fixed spans keep their length, the rest
        // stretches alike to fill the room there is.
        static Func<int, int> Scale(IEnumerable<(int from, int to, int len)> fixedSpans, int design, int actual)
        {
            var spans = fixedSpans.OrderBy(s => s.from).ToList();
            double free = design - spans.Sum(s => s.to - s.from);
            double k = free <= 0 ? 1 : Math.Max(0, actual - spans.Sum(s => s.len)) / free;
            return v =>
            {
                double r = 0; int at = 0;
                foreach (var s in spans)
                {
                    if (s.from < at) continue;
                    if (v <= s.from) break;
                    r += (s.from - at) * k;
                    if (v < s.to) return (int)Math.Round(r + (double)(v - s.from) * s.len / (s.to - s.from));
                    r += s.len; at = s.to;
                }
                return (int)Math.Round(r + (v - at) * k);
            };
        }

        protected override void OnPaint(PaintEventArgs e)
        {
            base.OnPaint(e);
            if (root == null) return;
            foreach (var i in All(root).Where(i => i.Owner == this))
            {
                if (i is LayoutControlGroup g && g.GroupBordersVisible)
                {
                    e.Graphics.DrawRectangle(SystemPens.ControlDark, g.Bounds.X, g.Bounds.Y, g.Bounds.Width - 1, (g.Expanded ? g.Bounds.Height : LayoutControlGroup.Caption) - 1);
                    if (g.TextVisible) TextRenderer.DrawText(e.Graphics, g.Text, Font, new Point(g.Bounds.X + (g.ExpandButtonVisible && g.ExpandButtonLocation != GroupElementLocation.AfterText ? 22 : 6), g.Bounds.Y + 6), ForeColor);
                    if (!g.ExpandButtonVisible) continue;
                    var b = g.Button(Font);
                    e.Graphics.DrawRectangle(SystemPens.ControlDarkDark, b);
                    e.Graphics.DrawLine(SystemPens.ControlText, b.X + 3, b.Y + 5, b.Right - 3, b.Y + 5);
                    if (!g.Expanded) e.Graphics.DrawLine(SystemPens.ControlText, b.X + 5, b.Y + 3, b.X + 5, b.Bottom - 3);
                }
                else if (i is LayoutControlItem item && item.TextVisible && item.Text.Length > 0 && item.Control?.Visible == true)
                    TextRenderer.DrawText(e.Graphics, item.Text, Font, new Rectangle(item.Bounds.X + 2, item.Bounds.Y + 2, item.TextSize.Width, item.Bounds.Height - 4), ForeColor, TextFormatFlags.VerticalCenter);
            }
        }

        LayoutControlGroup CaptionAt(Point p) => root == null ? null : All(root).OfType<LayoutControlGroup>()
            .LastOrDefault(g => g.Owner == this && g.GroupBordersVisible && new Rectangle(g.Bounds.X, g.Bounds.Y, g.Bounds.Width, LayoutControlGroup.Caption).Contains(p));

        protected override void OnMouseDown(MouseEventArgs e)
        {
            base.OnMouseDown(e);
            var g = CaptionAt(e.Location);
            if (g != null && g.ExpandButtonVisible && g.Button(Font).Contains(e.Location)) { g.Expanded = !g.Expanded; return; }
            dragged = root == null ? null : All(root).OfType<SplitterItem>().FirstOrDefault(s => s.Owner == this && s.Bounds.Contains(e.Location));
            from = e.Location;
        }

        protected override void OnMouseDoubleClick(MouseEventArgs e)
        {
            base.OnMouseDoubleClick(e);
            var g = CaptionAt(e.Location);
            if (g != null && g.ExpandOnDoubleClick && !g.Button(Font).Contains(e.Location)) g.Expanded = !g.Expanded;
        }

        protected override void OnMouseMove(MouseEventArgs e)
        {
            base.OnMouseMove(e);
            var over = dragged ?? (root == null ? null : All(root).OfType<SplitterItem>().FirstOrDefault(s => s.Owner == this && s.Bounds.Contains(e.Location)));
            Cursor = over == null ? Cursors.Default : over.Across ? Cursors.HSplit : Cursors.VSplit;
            if (dragged == null || e.Button != MouseButtons.Left) return;
            var group = All(root).OfType<LayoutControlGroup>().First(g => g.Items.Contains(dragged));
            Func<Rectangle, int> start = r => dragged.Across ? r.Top : r.Left, end = r => dragged.Across ? r.Bottom : r.Right;
            var before = group.Items.Where(i => end(i.Design) == start(dragged.Design)).ToList();
            var after = group.Items.Where(i => start(i.Design) == end(dragged.Design)).ToList();
            // The mouse moves on the control, the items are kept as designed: back by the stretch.
            var near = before.FirstOrDefault();
            double k = near == null ? 1 : (double)(end(near.Bounds) - start(near.Bounds)) / Math.Max(1, end(near.Design) - start(near.Design));
            int d = (int)Math.Round((dragged.Across ? e.Y - from.Y : e.X - from.X) / Math.Max(k, 0.1));
            if (d == 0 || before.Any(i => end(i.Design) - start(i.Design) + d < 10) || after.Any(i => end(i.Design) - start(i.Design) - d < 10)) return;
            Size grow = dragged.Across ? new Size(0, d) : new Size(d, 0);
            foreach (var i in before) i.Size += grow;
            foreach (var i in after) { i.Location += grow; i.Size -= grow; }
            dragged.Location += grow;
            from = e.Location;
            PerformLayout();
        }

        protected override void OnMouseUp(MouseEventArgs e) { base.OnMouseUp(e); dragged = null; }
    }
}
