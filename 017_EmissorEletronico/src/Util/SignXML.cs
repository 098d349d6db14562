/*
 * Signs an XML document with an X509 certificate as an enveloped XML-DSig signature, and
 * separately reads a text value out of a certificate extension. The SignXml overloads chain into
 * one another, filling the root tag "NFe" and then the certificate looked up by name, until the
 * last builds, computes and inserts the signature.
 */
namespace EmissorEletronico.Util
{
    #region NameSpaces

    using RenroNex.Extensions;
    using System.Security.Cryptography.Xml;
    using System.Security.Cryptography.X509Certificates;
    using RenroNex.Helpers;
    using System.Xml;

    #endregion NameSpaces

    public class SignXML
    {
        #region Methods

        public static void SignXml(XmlDocument xmlDoc, string chaveAcesso, string _certificateName)
        {
            SignXml(xmlDoc, chaveAcesso, _certificateName, "NFe");
        }

        public static void SignXml(XmlDocument xmlDoc, string chaveAcesso, string nomeCertificado, string tagRoot)
        {
            // The certificate is obtained from X509StoreHelper by name before delegating.
            SignXml(xmlDoc, chaveAcesso, X509StoreHelper.ObterCertificado(nomeCertificado), tagRoot);
        }

        public static void SignXml(XmlDocument xmlDoc, string chaveAcesso, X509Certificate2 certificado, string tagRoot)
        {
            // Both checks throw ArgumentException carrying the parameter name; chaveAcesso and
            // tagRoot are not checked.
            if (xmlDoc == null)
            {
                throw new System.ArgumentException("xmlDoc");
            }
            if (certificado == null)
            {
                throw new System.ArgumentException("certificado");
            }

            var signedXml = new SignedXml(xmlDoc);
            signedXml.SigningKey = certificado.PrivateKey;

            var reference = new Reference();
            // chaveAcesso is used verbatim as the reference URI; no '#' is added here.
            reference.Uri = chaveAcesso;

            // The enveloped transform leaves the Signature element out of the digest, so appending
            // it afterwards does not invalidate the signature.
            var env = new XmlDsigEnvelopedSignatureTransform();
            reference.AddTransform(env);

            var c14NTransform = new XmlDsigC14NTransform();
            reference.AddTransform(c14NTransform);

            signedXml.AddReference(reference);

            var keyInfo = new KeyInfo();
            keyInfo.AddClause(new KeyInfoX509Data(certificado));
            signedXml.KeyInfo = keyInfo;

            signedXml.ComputeSignature();

            var xmlDigitalSignature = signedXml.GetXml();

            // GetXml returns an element not owned by xmlDoc, so it is deep-copied with ImportNode
            // before being appended under the child named tagRoot.
            xmlDoc.DocumentElement.GetChildElementByTagName(tagRoot).AppendChild(xmlDoc.ImportNode(xmlDigitalSignature, true));
        }

        public static string ExtrairCNPJ(X509Certificate2 certificado)
        {
            string saida = string.Empty;
            foreach (X509Extension extension in certificado.Extensions)
            {
                string texto = extension.Format(true);
                string[] lista = texto.Split(new char[] { '\n', '\r' }, System.StringSplitOptions.RemoveEmptyEntries);
                for (int i = 0; i < lista.Length; ++i)
                {
                    if (lista[i].Trim().StartsWith("2.16.76.1.3.3"))
                    {
                        // Takes the text after the first '=', splits on spaces, skips two tokens
                        // and parses the next fourteen as hex bytes; e.g. "31" becomes 0x31, which
                        // UTF-8 decodes as '1'. Fewer than sixteen tokens makes the indexing
                        // throw.
                        string atual = lista[i].Substring(lista[i].IndexOf('=') + 1);
                        string[] array = atual.Split(' ');
                        byte[] holder = new byte[14];
                        for (int a = 0; a < holder.Length; a++)
                        {
                            holder[a] = System.Convert.ToByte(array[a + 2], 16);
                        }
                        saida = System.Text.Encoding.UTF8.GetString(holder);
                        break;
                    }
                }
                // Stops at the first match; if no extension matches, the empty string is returned.
                if (!string.IsNullOrEmpty(saida))
                {
                    break;
                }
            }
            return saida;
        }

        #endregion Methods
    }
}
