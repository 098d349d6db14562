using System;
using System.IO;
using System.Windows.Forms;
using AxACTIVEZIPLib;
using ICSharpCode.SharpZipLib.Zip;
using Xunit;

namespace ActiveZip.Tests
{
    public class AxActiveZipTests
    {
        // The zip control hosted on a form, its Status event raised for each file as a .NET event
        // The zip control's interface (ACTIVEZIPLib.ActiveZip): a zip created, a file added,
        // opened and extracted, with its Status events.
        // The steps are those of the programs' ZipaArquivo / ZipExtrairArquivo, on a control placed
        // on a form as the designer code places it.
        [Fact]
        public void ArquivoZipadoComSenhaEExtraidoVoltaIgual()
        {
            string pasta = Path.Combine(Path.GetTempPath(), "axzip" + Guid.NewGuid().ToString("N")) + "/";
            Directory.CreateDirectory(pasta + "saida");
            byte[] dados = new byte[50000];
            new Random(7).NextBytes(dados);
            File.WriteAllBytes(pasta + "caixa.txt", dados);

            using (Form form = new Form())
            {
                AxActiveZip zip = new AxActiveZip();
                ((System.ComponentModel.ISupportInitialize)zip).BeginInit();
                zip.ContainingControl = form;
                zip.OcxState = null;
                form.Controls.Add(zip);
                ((System.ComponentModel.ISupportInitialize)zip).EndInit();
                form.Show();
                int arquivosAvisados = 0;
                zip.Status += (s, e) => arquivosAvisados++;

                zip.Password = "segredo";
                zip.CreateZip(pasta + "caixa.zip", "");
                zip.PreservePaths = false;
                zip.BasePath = "";
                zip.AddFile(pasta + "caixa.txt", "");
                zip.Close();

                zip.Password = "segredo";
                zip.OpenZip(pasta + "caixa.zip");
                zip.PreservePaths = false;
                zip.BasePath = pasta + "saida/";
                zip.ExtractFile("caixa.txt");
                zip.Close();

                Assert.Equal(dados, File.ReadAllBytes(pasta + "saida/caixa.txt"));
                Assert.Equal(2, arquivosAvisados);
            }
            using (ZipFile arquivo = new ZipFile(pasta + "caixa.zip"))
            {
                Assert.Equal("caixa.txt", arquivo[0].Name);
                Assert.True(arquivo[0].IsCrypted);
            }
        }

        [Fact]
        public void SenhaErradaNaoExtrai()
        {
            string pasta = Path.Combine(Path.GetTempPath(), "axzip" + Guid.NewGuid().ToString("N")) + "/";
            Directory.CreateDirectory(pasta);
            File.WriteAllText(pasta + "a.txt", "conteudo");
            AxActiveZip zip = new AxActiveZip();
            zip.Password = "certa";
            zip.CreateZip(pasta + "a.zip", "");
            zip.AddFile(pasta + "a.txt", "");
            zip.Close();
            File.Delete(pasta + "a.txt");

            zip.Password = "errada";
            zip.OpenZip(pasta + "a.zip");
            zip.BasePath = pasta;
            Assert.ThrowsAny<Exception>(() => zip.ExtractFile("a.txt"));
            zip.Close();
        }
    }
}
