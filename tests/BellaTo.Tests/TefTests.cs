using System.Data;
using System.Linq;
using System.Reflection;
using System.Windows.Forms;
using BellaTo;
using BellaTo.Enumerator;
using BellaTo.UI;
using Xunit;

namespace BellaTo.Tests
{
    public class TefTests
    {
        // The card type is chosen on the selection screen by its digit; the payment takes
        // the form the screen's key names, which the program compares as Debito.
        [Fact]
        public void SitefCardTypeChosenByDigit()
        {
            var tef = new Sitef(new DataTable(), null, null);
            var pagamento = new PagamentoTefDll();
            string[] linhas = null;
            var timer = new Timer { Interval = 200 };
            timer.Tick += (s, e) =>
            {
                var tela = Application.OpenForms.OfType<frmSelecionaGenerica>().FirstOrDefault();
                if (tela == null || !tela.Visible) return;
                timer.Stop();
                var lista = (ListView)tela.GetType().GetField("lstFormaPagamento", BindingFlags.NonPublic | BindingFlags.Instance).GetValue(tela);
                linhas = lista.Items.Cast<ListViewItem>().Select(i => i.Name + "=" + i.Text).ToArray();
                tela.GetType().GetMethod("OnKeyDown", BindingFlags.NonPublic | BindingFlags.Instance).Invoke(tela, new object[] { new KeyEventArgs(Keys.D1) });
            };
            timer.Start();

            Assert.True(tef.AbrirTelaSelecionaFormaPagamento(pagamento));
            Assert.Equal(new[] { "2=1 - CARTÃO DE DÉBITO", "3=2 - CARTÃO DE CRÉDITO" }, linhas);
            Assert.Equal(FormaPagamentoEnum.CartaoDebitoSitef, pagamento.FormaPagamento);
            Assert.Equal(FormaPagamentoEnum.Debito, pagamento.FormaPagamento);
        }
    }
}
