// Stand-in for Stimulsoft.Controls.StiOutlookPanel (commercial WinForms control): a panel with a
// caption bar; clicking the caption folds it. As the suite's forms use it, Collapsed = True shows
// the panel's contents at full height and Collapsed = False folds it to the caption bar.
using System;
using System.Drawing;
using System.Windows.Forms;

namespace Stimulsoft.Controls
{
    public class StiOutlookPanel : Panel
    {
        private bool collapsed = true;
        private int alturaAberta;
        private bool cliqueNoCabecalho;

        public StiOutlookPanel()
        {
            SetStyle(ControlStyles.ResizeRedraw | ControlStyles.OptimizedDoubleBuffer | ControlStyles.AllPaintingInWmPaint, true);
            Padding = new Padding(2, 22, 2, 2);
            alturaAberta = Height;
        }

        private int Cabecalho => Padding.Top > 0 ? Padding.Top : 22;

        public bool Collapsed
        {
            get { return collapsed; }
            set
            {
                if (collapsed == value) return;
                collapsed = value;
                if (value)
                {
                    foreach (Control c in Controls)
                        if (c.Dock == DockStyle.None) alturaAberta = Math.Max(alturaAberta, c.Bottom + Padding.Bottom);
                    Height = alturaAberta;
                }
                else
                {
                    alturaAberta = Height;
                    Height = Cabecalho;
                }
                Invalidate();
            }
        }

        // While folded, a height given from outside is kept for unfolding and the panel stays a bar.
        protected override void SetBoundsCore(int x, int y, int width, int height, BoundsSpecified specified)
        {
            if (!collapsed && (specified & BoundsSpecified.Height) != 0)
            {
                if (height > Cabecalho) alturaAberta = height;
                height = Cabecalho;
            }
            base.SetBoundsCore(x, y, width, height, specified);
        }

        protected override void OnMouseDown(MouseEventArgs e)
        {
            cliqueNoCabecalho = e.Y < Cabecalho;
            base.OnMouseDown(e);
        }

        // The caption click folds or unfolds the panel before the form's Click handler runs.
        protected override void OnClick(EventArgs e)
        {
            if (cliqueNoCabecalho) Collapsed = !collapsed;
            cliqueNoCabecalho = false;
            base.OnClick(e);
        }

        protected override void OnTextChanged(EventArgs e)
        {
            base.OnTextChanged(e);
            Invalidate();
        }

        protected override void OnPaint(PaintEventArgs e)
        {
            base.OnPaint(e);
            var barra = new Rectangle(0, 0, Width, Cabecalho);
            e.Graphics.FillRectangle(SystemBrushes.ControlDark, barra);
            TextRenderer.DrawText(e.Graphics, Text, Font, new Rectangle(6, 0, Math.Max(0, Width - 26), Cabecalho), SystemColors.ControlLightLight,
                TextFormatFlags.VerticalCenter | TextFormatFlags.EndEllipsis);
            TextRenderer.DrawText(e.Graphics, collapsed ? "\u25B2" : "\u25BC", Font, new Rectangle(Width - 20, 0, 16, Cabecalho), SystemColors.ControlLightLight,
                TextFormatFlags.VerticalCenter | TextFormatFlags.HorizontalCenter);
            e.Graphics.DrawRectangle(SystemPens.ControlDark, 0, 0, Width - 1, Height - 1);
        }
    }
}
