using System;
using System.IO;
using ACBrFramework.ECF;
using BLL;
using ClassesMisterChefNet;
using Xunit;

namespace BLL.Tests
{
    /// <summary>
    /// The ECF side of the G-ECF queue, on the plain fiscal printer stand-in (ACBr).
    /// </summary>
    public class EcfBLLTests
    {
        [Fact]
        public void EcfConfiguradoPeloBanco()
        {
            Ambiente.Prepara();
            Ambiente.Consulta("UPDATE [Configurações Periféricos] SET [Modelo ECF] = 'EPSON TM-T81', [Porta ECF] = 4");
            ACBrECF ecf = new ConfiguracaoEcfBLL(new ClasseFuncoesGerais()).ConfigurarEcf(false);
            Assert.Equal(ModeloECF.Epson, ecf.Modelo);
            Assert.Equal("4", ecf.Device.Porta);
            Ambiente.Consulta("UPDATE [Configurações Periféricos] SET [Modelo ECF] = NULL, [Porta ECF] = 0");
        }

        [Fact]
        public void VendaSemArquivoAuxiliarDoEcf()
        {
            Ambiente.Prepara();
            var bll = new EcfBLL(false, new ClasseFuncoesGerais());
            File.Delete("C:/Ms/MisterChefNet/PDV/ECF.seg");
            Assert.Throws<FileNotFoundException>(() => bll.VerificarExisteArquivoAuxiliarEcf());
        }
    }
}
