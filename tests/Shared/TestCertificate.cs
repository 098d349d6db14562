using System;
using System.Diagnostics;
using System.IO;
using System.Security.Cryptography;
using System.Security.Cryptography.X509Certificates;

namespace Tests.Shared
{
    // A self-signed certificate with its private key, made by openssl as a .pfx (Mono has no
    // CertificateRequest), loaded as the store or a certificate file gives it to the suite.
    public static class TestCertificate
    {
        public const string Password = "senha";

        public static string MakePfx(string subject)
        {
            string dir = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N"));
            Directory.CreateDirectory(dir);
            string pfx = Path.Combine(dir, "cert.pfx");
            // Mono's key container cannot give back a key whose private parameters start with a
            // zero byte (about one key in thirty): such a key is made again
            do
            {
                Run("req -x509 -newkey rsa:2048 -nodes -days 2 -subj \"/CN=" + subject + "\" -keyout key.pem -out cert.pem", dir);
                Run("pkcs12 -export -inkey key.pem -in cert.pem -out cert.pfx -passout pass:" + Password +
                    " -keypbe PBE-SHA1-3DES -certpbe PBE-SHA1-3DES -macalg sha1", dir);
            } while (!KeyReadable(new X509Certificate2(pfx, Password, X509KeyStorageFlags.Exportable)));
            return pfx;
        }

        static bool KeyReadable(X509Certificate2 certificate)
        {
            var p = ((RSA)certificate.PrivateKey).ExportParameters(true);
            return p.D[0] != 0 && p.P[0] != 0 && p.Q[0] != 0 && p.DP[0] != 0 && p.DQ[0] != 0 && p.InverseQ[0] != 0;
        }

        public static X509Certificate2 Make(string subject = "Teste")
        {
            return new X509Certificate2(MakePfx(subject), Password, X509KeyStorageFlags.Exportable);
        }

        static void Run(string arguments, string dir)
        {
            var info = new ProcessStartInfo("openssl", arguments)
            {
                WorkingDirectory = dir,
                UseShellExecute = false,
                RedirectStandardError = true,
                RedirectStandardOutput = true
            };
            using (Process p = Process.Start(info))
            {
                string error = p.StandardError.ReadToEnd();
                p.WaitForExit();
                if (p.ExitCode != 0) throw new InvalidOperationException("openssl " + arguments + ": " + error);
            }
        }
    }
}
