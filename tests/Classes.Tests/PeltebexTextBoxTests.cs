using System.Drawing;
using System.Reflection;
using System.Windows.Forms;
using Xunit;

namespace Classes.Tests
{
    public class PeltebexTextBoxTests
    {
        // The updater's text box takes its focus colour when it gets the focus and its
        // other colour when it loses it; set to numbers only, it refuses a letter and keeps digits
        [Fact]
        public void CorDoFocoENumerosApenas()
        {
            using (Form form = new Form())
            {
                peltebexTextBox caixa = new peltebexTextBox() { corFoco = Color.LightYellow, corSemFoto = Color.White, numericoApenas = true };
                TextBox outra = new TextBox();
                form.Controls.Add(caixa);
                form.Controls.Add(outra);
                form.Show();
                caixa.Focus();
                Application.DoEvents();
                Assert.Equal(Color.LightYellow, caixa.BackColor);
                outra.Focus();
                Application.DoEvents();
                Assert.Equal(Color.White, caixa.BackColor);

                MethodInfo tecla = typeof(Control).GetMethod("OnKeyPress", BindingFlags.Instance | BindingFlags.NonPublic);
                KeyPressEventArgs letra = new KeyPressEventArgs('a'), digito = new KeyPressEventArgs('7');
                tecla.Invoke(caixa, new object[] { letra });
                tecla.Invoke(caixa, new object[] { digito });
                Assert.True(letra.Handled);
                Assert.False(digito.Handled);
            }
        }
    }
}
