using System;
using System.Collections.Generic;
using System.IO;
using UteisExtensions;
using Xunit;

namespace BLL.Tests
{
    public class UteisExtensionsTests
    {
        [Fact]
        public void ConversoesTolerantesANuloEDBNull()
        {
            Ambiente.Prepara();
            Assert.Equal(0m, DBNull.Value.ToDecimal());
            Assert.Equal(0, ((object)null).ToInt32());
            Assert.Equal(1234.5m, ((object)"1.234,5").ToDecimal());
            Assert.Equal("", DBNull.Value.ToStringDBNull());
            Assert.Throws<Exception>(() => ((object)"abc").ToDecimal());
            var copia = new List<string> { "a" }.DeepClone();
            Assert.Equal("a", copia[0]);
        }

        [Fact]
        public void CamposDoSpedPeloTipo()
        {
            Ambiente.Prepara();
            Assert.Equal("00042", "42".SetPadraoSped(TipoDadoEFD.Numerico, 5, 0, true));
            Assert.Equal("3,14", "3,14159".SetPadraoSped(TipoDadoEFD.Numerico, 10, 2, true));
            Assert.Equal("15032024", "15/03/2024".SetPadraoSped(TipoDadoEFD.Data, 8, 0, true));
            Assert.Equal("", "".SetPadraoSped(TipoDadoEFD.Data, 8, 0, false));
            Assert.Equal(12.34m, 12.349m.Truncar(2));
            Assert.Equal("ab c", "ab\nc d".LimitarTamanho(4));
        }

        [Fact]
        public void LinhasDoComprovanteTef()
        {
            string texto = "029-000 = \"VIA CLIENTE\"" + Environment.NewLine + "030-000 = \"x\"" + Environment.NewLine + "029-001 = \"TOTAL\"";
            Assert.Equal(new List<string> { "VIA CLIENTE", "TOTAL" }, Uteis.GetTextoTef("029", texto));
        }

        [Fact]
        public void LinhaDoComprovanteSemTextoNaoImpedeAsOutras()
        {
            string texto = "029-000 = \"VIA CLIENTE\"" + Environment.NewLine + "029-001 = " + Environment.NewLine + "029-002 = \"TOTAL\"";
            Assert.Equal(new List<string> { "VIA CLIENTE", "TOTAL" }, Uteis.GetTextoTef("029", texto));
        }

        [Fact]
        public void LogSqlNoLogDaBibliotecaPrincipal()
        {
            Ambiente.Prepara();
            File.WriteAllText("C:/Ms/SelleRioNet/sellerionet.ini", "[Geral]\r\nGravaLogSql=1\r\n");
            ClassesMisterChefNet.ClasseFuncoesGerais.ConfigDiretorioSistemaWindows = "C:\\Windows\\System32\\";
            Uteis.GravarLogSQL("SELECT 1 FROM [Teste 074]", true, true);
            // the Logs folder beside the library, where the runner loaded it
            string log = File.ReadAllText(Path.Combine(Path.GetDirectoryName(typeof(ClassesMisterChefNet.ClasseFuncoesGerais).Assembly.Location), "Logs", "ClassesMisterChefNet.SQL.log"));
            Assert.Matches(@";SELECT 1 FROM \[Teste 074\];", log);
        }
    }
}
