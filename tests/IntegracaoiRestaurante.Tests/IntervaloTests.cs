using System.IO;
using System.Reflection;
using System.Windows.Forms;
using Integracoes.Tests;
using Xunit;

namespace IntegracaoiRestaurante.Tests
{
    public class IntervaloTests
    {
        static T Campo<T>(object dono, string nome) => (T)dono.GetType().GetField(nome, BindingFlags.Instance | BindingFlags.NonPublic).GetValue(dono);

        // The form shows the INI's interval (the default 5 when none is written) and F2 Alterar writes the new one
        [Fact]
        public void Intervalo_LidoEGravadoNoIni()
        {
            Ambiente.Prepara();
            Util.ConfigFile.Gravar("Geral", "IntervaloSincronizacaoiRestaurante", "0", @"C:\ms\misterchefnet\misterchefnet.ini");
            using (var form = new frmIntervaloSincronizacaoiRestaurante())
            {
                var texto = Campo<Control>(form, "txtIntervalo");
                Assert.Equal("5", texto.Text);
                texto.Text = "12";
                Campo<DevExpress.XtraBars.BarButtonItem>(form, "barBtnAlterar").PerformClick();
            }
            Assert.Equal("12", Util.ConfigFile.Ler("Geral", "IntervaloSincronizacaoiRestaurante", "", @"C:\ms\misterchefnet\misterchefnet.ini"));
            Assert.Contains("IntervaloSincronizacaoiRestaurante=12", File.ReadAllText(Path.Combine(Ambiente.Pasta, "C:/Ms/MisterChefNet/Misterchefnet.ini")));
            using (var form = new frmIntervaloSincronizacaoiRestaurante())
                Assert.Equal("12", Campo<Control>(form, "txtIntervalo").Text);
        }
    }
}
