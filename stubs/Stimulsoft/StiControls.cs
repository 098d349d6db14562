// Stand-in for the Stimulsoft.Controls library (commercial WinForms controls): the controls the
// suite places on its forms, built on the WinForms controls they extend, with the members and
// events the forms use.
using System.Drawing;
using System.Windows.Forms;

namespace Stimulsoft.Controls
{
    public class StiButton : Button { }

    public class StiCheckBox : CheckBox { }

    public class StiRadioButton : RadioButton { }

    public class StiTextBox : TextBox { }

    public class StiOutlookBar : Panel { }

    public class StiComboBox : ComboBox
    {
        // When set, the drop-down list opens as wide as its widest item.
        public bool AutoDropDownWidth { get; set; }

        protected override void OnDropDown(System.EventArgs e)
        {
            if (AutoDropDownWidth)
            {
                int largura = Width;
                foreach (object item in Items)
                    largura = System.Math.Max(largura, TextRenderer.MeasureText(GetItemText(item), Font).Width + SystemInformation.VerticalScrollBarWidth);
                DropDownWidth = largura;
            }
            base.OnDropDown(e);
        }
    }

    // A framed panel with its caption on the top edge.
    public class StiGroupBox : Panel
    {
        public StiGroupBox()
        {
            SetStyle(ControlStyles.ResizeRedraw | ControlStyles.OptimizedDoubleBuffer | ControlStyles.AllPaintingInWmPaint, true);
        }

        protected override void OnTextChanged(System.EventArgs e)
        {
            base.OnTextChanged(e);
            Invalidate();
        }

        protected override void OnPaint(PaintEventArgs e)
        {
            base.OnPaint(e);
            int meio = Font.Height / 2;
            e.Graphics.DrawRectangle(SystemPens.ControlDark, 0, meio, Width - 1, Height - meio - 1);
            if (!string.IsNullOrEmpty(Text))
            {
                Size tamanho = TextRenderer.MeasureText(Text, Font);
                var area = new Rectangle(6, 0, System.Math.Min(tamanho.Width, System.Math.Max(0, Width - 12)), tamanho.Height);
                using (var fundo = new SolidBrush(BackColor)) e.Graphics.FillRectangle(fundo, area);
                TextRenderer.DrawText(e.Graphics, Text, Font, area, ForeColor, TextFormatFlags.EndEllipsis);
            }
        }
    }

    // A thin etched separator line.
    public class StiGroupLine : Control
    {
        public StiGroupLine()
        {
            SetStyle(ControlStyles.Selectable, false);
            SetStyle(ControlStyles.ResizeRedraw, true);
        }

        protected override void OnPaint(PaintEventArgs e)
        {
            base.OnPaint(e);
            int meio = Height / 2;
            e.Graphics.DrawLine(SystemPens.ControlDark, 0, meio, Width, meio);
            e.Graphics.DrawLine(SystemPens.ControlLightLight, 0, meio + 1, Width, meio + 1);
        }
    }
}
