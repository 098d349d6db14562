using System.Reflection;
using Integracoes.Tests;
using NFe.Util;
using TalraRel;
using Xunit;

namespace MisterChefNF.Tests
{
    /// <summary>The NF-e issuer's start behind its licence check: the settings read as the check leaves them.</summary>
    public class SistemaNFeTests
    {
        static object Chama(object dono, string nome) => dono.GetType().GetMethod(nome, BindingFlags.Instance | BindingFlags.NonPublic).Invoke(dono, null);

        // J-058-1: the host's screens are joined for the NF-e screens
        [Fact]
        public void Inicio_LojaCadastradaETelasDoHost()
        {
            Ambiente.Prepara();
            Assert.True(ClassesMisterChefNet.Configuracoes.Config.DefineModoSistema(new[] { "", "NFe" }));
            SessionMisterChef.ComCLS = FuncoesDados.ComCLS;
            Assert.True(FuncoesDados.ComCLS.ConfiguracaoMrCHEF(true, false));
            var sistema = new SistemaNFe();
            SessionMisterChef.TelasRetaguarda = null;
            Chama(sistema, "configurarTelasRetaguarda");
            Assert.NotNull(SessionMisterChef.TelasRetaguarda);
        }
    }
}
