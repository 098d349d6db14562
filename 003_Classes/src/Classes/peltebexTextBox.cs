/*
 * A TextBox whose background switches between corFoco while focused and corSemFoto otherwise. When
 * numericoApenas is true it drops typed characters other than digits, control characters and '.'.
 * The filter works only on KeyPress, so pasted text is not checked.
 */
using System;
using System.Drawing;
using System.Windows.Forms;
using Classes;

namespace Classes
{
    public class peltebexTextBox : TextBox
    {
        public Color corFoco
        {
            get;
            set;
        }
        public Color corSemFoto
        {
            get;
            set;
        }
        public Boolean numericoApenas
        {
            get;
            set;
        }

        protected override void OnGotFocus(EventArgs e)
        {
            this.BackColor = this.corFoco;

            base.OnGotFocus(e);
        }

        protected override void OnLostFocus(EventArgs e)
        {
            this.BackColor = this.corSemFoto;
            base.OnLostFocus(e);
        }

        protected override void OnKeyDown(KeyEventArgs e)
        {
            base.OnKeyDown(e);

            if (e.KeyCode == Keys.Return)
            {

            }
        }
        protected override void OnKeyPress(KeyPressEventArgs e)
        {
            // Control characters are allowed so Backspace and shortcuts still work. A '.' is
            // accepted any number of times.
            if(this.numericoApenas)
                if (!(Char.IsControl(e.KeyChar) | Char.IsDigit(e.KeyChar) | e.KeyChar == '.'))
                    e.Handled = true;
            base.OnKeyPress(e);
        }
    }
}
