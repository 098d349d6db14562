/*
 * Signs a text with the RSA private key of one certificate from the current user's personal store,
 * chosen by a serial number fixed in the code, and returns the signature as Base64. The
 * certificate's own signature algorithm picks the hash, SHA1 or SHA256. Any other algorithm
 * throws, as do an expired certificate, no matching certificate and a failed verification of the
 * new signature.
 */
using System;
using System.Security.Cryptography;
using System.Security.Cryptography.X509Certificates;
using System.Text;

namespace ElroTor.Helper
{
    public class AssinadorHelper
    {
        public string GeraAssinatura(string assinaturaAC)
        {
            var assinatura = "\u200E52 21 b4 56 99 d6 8a f4 76 ad 5a 2c 8a 2f 6e 51";
            var numeroSerie = assinatura.Replace("\u200E", string.Empty).Replace(" ", string.Empty);

            X509Store store = new X509Store(StoreName.My, StoreLocation.CurrentUser);
            store.Open(OpenFlags.ReadOnly);

            RSACryptoServiceProvider key = null;
            string ALGORITMO_UTILIZADO = string.Empty;

            foreach (X509Certificate2 cert in store.Certificates)
            {
                // Case-insensitive substring match; the first matching certificate is used and the
                // loop stops.
                if (cert.SerialNumber.ToUpper().IndexOf(numeroSerie.ToUpper()) >= 0)
                {
                    key = new RSACryptoServiceProvider();
                    key.FromXmlString(cert.PrivateKey.ToXmlString(true));
                    // For example, FriendlyName "sha256RSA" becomes "SHA256RSA" and then "SHA256".
                    ALGORITMO_UTILIZADO = cert.SignatureAlgorithm.FriendlyName
                        .ToUpper().Replace("RSA", string.Empty);

                    var validade = cert.GetExpirationDateString();

                    if (!string.IsNullOrEmpty(validade))
                    {
                        var dataVencimento = System.Convert.ToDateTime(validade);
                        // Compares dates only, so a certificate that expires today still passes.
                        if (dataVencimento.Date < System.DateTime.Now.Date)
                            throw new Exception("Data do certificado Bematech está expirada.");
                    }

                    break;
                }
            }

            if (key == null)
                throw new Exception("Certificado não identificado.");

            // The input is signed as its UTF-8 bytes.
            var data = Encoding.UTF8.GetBytes(assinaturaAC);
            byte[] signature = null;
            bool verified = false;

            if (ALGORITMO_UTILIZADO == "SHA1")
            {
                signature = key.SignData(data, "SHA1");
                verified = key.VerifyData(data, "SHA1", signature);
            }
            else if (ALGORITMO_UTILIZADO == "SHA256")
            {
                signature = key.SignData(data, "SHA256");
                verified = key.VerifyData(data, "SHA256", signature);
            }
            else
            {
                throw new Exception("Tipo de certificado não corresponde a um padrão esperado. Valor = " + ALGORITMO_UTILIZADO);
            }

            verified = key.VerifyData(data, ALGORITMO_UTILIZADO, signature);

            if (verified)
                return System.Convert.ToBase64String(signature);
            else
                throw new Exception("Falha na geração da assinatura.");
        }
    }
}
