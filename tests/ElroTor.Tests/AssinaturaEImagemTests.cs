using System;
using System.Diagnostics;
using System.Drawing;
using System.Drawing.Imaging;
using System.IO;
using System.Security.Cryptography;
using System.Security.Cryptography.X509Certificates;
using System.Text;
using ElroTor.Helper;
using Tests.Shared;
using Xunit;

namespace ElroTor.Tests
{
    public class AssinaturaEImagemTests
    {
        /// <summary>
        /// The test's certificate issued again under the serial number AssinadorHelper looks for.
        /// </summary>
        private static X509Certificate2 CertificadoDoAC()
        {
            // the key of TestCertificate's .pfx, which Mono's key container gives back
            string pasta = Path.GetDirectoryName(TestCertificate.MakePfx("Teste"));
            Openssl("req -new -x509 -key key.pem -sha256 -days 2 -subj /CN=Teste -set_serial 0x5221b45699d68af476ad5a2c8a2f6e51 -out serie.pem", pasta);
            Openssl("pkcs12 -export -inkey key.pem -in serie.pem -out serie.pfx -passout pass:" + TestCertificate.Password +
                " -keypbe PBE-SHA1-3DES -certpbe PBE-SHA1-3DES -macalg sha1", pasta);
            return new X509Certificate2(Path.Combine(pasta, "serie.pfx"), TestCertificate.Password, X509KeyStorageFlags.Exportable | X509KeyStorageFlags.PersistKeySet);
        }

        private static void Openssl(string argumentos, string pasta)
        {
            using (var p = Process.Start(new ProcessStartInfo("openssl", argumentos) { WorkingDirectory = pasta, UseShellExecute = false, RedirectStandardError = true }))
            {
                p.StandardError.ReadToEnd();
                p.WaitForExit();
                Assert.Equal(0, p.ExitCode);
            }
        }

        [Fact]
        public void AssinaturaDoACConfereComOCertificadoDoRepositorio()
        {
            var certificado = CertificadoDoAC();
            var repositorio = new X509Store(StoreName.My, StoreLocation.CurrentUser);
            repositorio.Open(OpenFlags.ReadWrite);
            repositorio.Add(certificado);
            // Mono's store keeps the certificate without its key and looks for the key in the key
            // container named after the SHA-256 of the certificate's signed part (the first element
            // of the DER sequence), so the key goes there, as a Windows import leaves it.
            byte[] der = certificado.RawData;
            int inicio = der[1] < 0x80 ? 2 : 2 + (der[1] & 0x7F);
            int tamanho = der[inicio + 1] < 0x80 ? der[inicio + 1] : (der[inicio + 2] << 8) + der[inicio + 3];
            byte[] assinado = new byte[tamanho + (der[inicio + 1] < 0x80 ? 2 : 2 + (der[inicio + 1] & 0x7F))];
            Array.Copy(der, inicio, assinado, 0, assinado.Length);
            var conteiner = new CspParameters { KeyContainerName = BitConverter.ToString(SHA256.Create().ComputeHash(assinado)).Replace("-", "") };
            var chave = new RSACryptoServiceProvider(conteiner);
            chave.ImportParameters(((RSA)certificado.PrivateKey).ExportParameters(true));
            chave.PersistKeyInCsp = true;
            try
            {
                string cnpjs = "1671611400017211222333000181";

                byte[] assinatura = Convert.FromBase64String(new AssinadorHelper().GeraAssinatura(cnpjs));

                var chavePublica = (RSACryptoServiceProvider)certificado.PublicKey.Key;
                Assert.True(chavePublica.VerifyData(Encoding.UTF8.GetBytes(cnpjs), "SHA256", assinatura));
            }
            finally
            {
                chave.PersistKeyInCsp = false;
                chave.Clear();
                repositorio.Remove(certificado);
                repositorio.Close();
            }
        }

        [Fact]
        public void ImagensDoQrCodeEDoCabecalho()
        {
            string pasta = Path.Combine(Path.GetTempPath(), "ElroTor" + Guid.NewGuid().ToString("N"));
            Directory.CreateDirectory(pasta);
            string qrCode = "35261211222333000181599000000010000011892525|20261214210157|10.00|12345678909|C0N4TBGCzJj1+UjFEJqMyd3WS+eMSPy9f2thyqIrfyQ=";
            byte[] logo;
            using (var imagem = new Bitmap(60, 40))
            using (var ms = new MemoryStream())
            {
                imagem.Save(ms, ImageFormat.Png);
                logo = ms.ToArray();
            }

            ImagemHelper.GerarImagemQrCode(Path.Combine(pasta, "qr.bmp"), qrCode);
            ImagemHelper.GerarImagemCabecalhoSAT(Path.Combine(pasta, "cabecalho.bmp"), "Empresa Teste Ltda", "Teste", "Rua das Flores, 100 Centro", logo);

            using (var imagem = new Bitmap(Path.Combine(pasta, "qr.bmp")))
                Assert.Equal(qrCode, new ZXing.BarcodeReader().Decode(imagem).Text);
            using (var cabecalho = new Bitmap(Path.Combine(pasta, "cabecalho.bmp")))
                Assert.Equal(300, cabecalho.Width);
            Directory.Delete(pasta, true);
        }
    }
}
