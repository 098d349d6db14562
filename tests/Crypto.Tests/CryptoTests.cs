using System;
using System.IO;
using System.Security.Cryptography;
using System.Security.Cryptography.X509Certificates;
using Crypto;
using Tests.Shared;
using Xunit;

namespace Crypto.Tests
{
    public class CryptoTests
    {
        // Rijndael keys made, a text encrypted and decrypted, the keys wrapped by the certificate's RSA
        [Fact]
        public void TextEncryptedWithKeysWrappedByCertificateComesBackEqual()
        {
            var helper = new CryptoHelper(TestCertificate.Make());
            Keys keys = CryptoHelper.GenerateKeys();
            string wrappedKey = helper.AsymEncrypt(keys.Key);
            string wrappedIV = helper.AsymEncrypt(keys.IV);

            string cipher = helper.Encrypt("Sócio 123; CPF 111.444.777-35", keys.Key, keys.IV);
            Assert.NotEqual("Sócio 123; CPF 111.444.777-35", cipher);

            string plain = helper.Decrypt(cipher, helper.AsymDecrypt(wrappedKey), helper.AsymDecrypt(wrappedIV));
            Assert.Equal("Sócio 123; CPF 111.444.777-35", plain);
        }

        // An encrypted text file written line by line and read back
        [Fact]
        public void LinesWrittenEncryptedAreReadBack()
        {
            X509Certificate2 cert = TestCertificate.Make();
            string file = Path.Combine(Path.GetTempPath(), Guid.NewGuid() + ".txt");
            try
            {
                var writer = new CryptoStreamWriterHelper(cert);
                writer.OpenFile(file, true);
                writer.WriteLine("primeira linha");
                writer.CloseFile();
                // reopening an existing file appends with the keys it already holds
                writer.OpenFile(file, true);
                writer.WriteLine("segunda linha");
                writer.CloseFile();
                Assert.DoesNotContain("linha", File.ReadAllText(file));

                var reader = new CryptoStreamReaderHelper(cert);
                reader.OpenFile(file, true);
                Assert.Equal("primeira linha", reader.ReadLine());
                Assert.Equal("segunda linha", reader.ReadLine());
                Assert.Null(reader.ReadLine());
                reader.CloseFile();
            }
            finally
            {
                File.Delete(file);
            }
        }

        // A writer holding only the public part of the certificate cannot read the keys of an
        // existing file: it refuses to append rather than write lines no one can read back.
        [Fact]
        public void SemChavePrivadaNaoAcrescentaLinhasIlegiveis()
        {
            X509Certificate2 cert = TestCertificate.Make();
            string file = Path.Combine(Path.GetTempPath(), Guid.NewGuid() + ".txt");
            try
            {
                var writer = new CryptoStreamWriterHelper(cert);
                writer.OpenFile(file, true);
                writer.WriteLine("primeira linha");
                writer.CloseFile();

                var publico = new CryptoStreamWriterHelper(new X509Certificate2(cert.RawData));
                Assert.Throws<CryptographicException>(() => publico.OpenFile(file, true));
            }
            finally
            {
                File.Delete(file);
            }
        }
    }
}
