// Stand-in for TecnoSpeed NFeX.spdNFeX (the NF-e signing and sending component): AssinarNota signs
// each infNFe of the XML it is given with the certificate named in NomeCertificado (the subject
// name of a certificate in the user's X509 store), the way the NF-e layout asks (enveloped,
// C14N, RSA-SHA1), after taking the accents off the characters listed in CaracteresRemoverAcentos.
// The suite saves the signed note itself and sends nothing through the component.
using System;
using System.Globalization;
using System.Linq;
using System.Security.Cryptography.X509Certificates;
using System.Security.Cryptography.Xml;
using System.Text;
using System.Xml;

namespace NFeX
{
    public enum Ambiente
    {
        akProducao = 1,
        akHomologacao = 2
    }

    public enum TipoCertificado
    {
        ckFile
    }

    public class spdNFeX
    {
        public string VersaoManual { get; set; }
        public string DiretorioEsquemas { get; set; }
        public string DiretorioTemplates { get; set; }
        public string DiretorioLog { get; set; }
        public Ambiente Ambiente { get; set; }
        public TipoCertificado TipoCertificado { get; set; }
        public string NomeCertificado { get; set; }
        public string CNPJ { get; set; }
        public string UF { get; set; }
        public bool ValidarEsquemaAntesEnvio { get; set; }
        public string CaracteresRemoverAcentos { get; set; }

        public string AssinarNota(string xml)
        {
            var documento = new XmlDocument { PreserveWhitespace = true };
            documento.LoadXml(RemoverAcentos(xml));
            X509Certificate2 certificado = Certificado();
            foreach (XmlElement infNFe in documento.GetElementsByTagName("infNFe", "http://www.portalfiscal.inf.br/nfe").Cast<XmlElement>().ToList())
            {
                var assinatura = new SignedXml(documento) { SigningKey = certificado.PrivateKey };
                assinatura.SignedInfo.SignatureMethod = SignedXml.XmlDsigRSASHA1Url;
                var referencia = new Reference("#" + infNFe.GetAttribute("Id")) { DigestMethod = SignedXml.XmlDsigSHA1Url };
                referencia.AddTransform(new XmlDsigEnvelopedSignatureTransform());
                referencia.AddTransform(new XmlDsigC14NTransform());
                assinatura.AddReference(referencia);
                assinatura.KeyInfo = new KeyInfo();
                assinatura.KeyInfo.AddClause(new KeyInfoX509Data(certificado));
                assinatura.ComputeSignature();
                infNFe.ParentNode.AppendChild(documento.ImportNode(assinatura.GetXml(), true));
            }
            return documento.OuterXml;
        }

        private X509Certificate2 Certificado()
        {
            var store = new X509Store(StoreName.My, StoreLocation.CurrentUser);
            try
            {
                store.Open(OpenFlags.ReadOnly);
                X509Certificate2 certificado = store.Certificates.Cast<X509Certificate2>().FirstOrDefault(c => c.SubjectName.Name == NomeCertificado && c.HasPrivateKey);
                if (certificado == null) throw new Exception("Certificado não encontrado: " + NomeCertificado);
                return certificado;
            }
            finally
            {
                store.Close();
            }
        }

        private string RemoverAcentos(string texto)
        {
            if (string.IsNullOrEmpty(CaracteresRemoverAcentos)) return texto;
            var saida = new StringBuilder(texto.Length);
            foreach (char c in texto)
            {
                if (CaracteresRemoverAcentos.IndexOf(c) < 0) { saida.Append(c); continue; }
                foreach (char b in c.ToString().Normalize(NormalizationForm.FormKD))
                    if (CharUnicodeInfo.GetUnicodeCategory(b) != UnicodeCategory.NonSpacingMark) saida.Append(b);
            }
            return saida.ToString();
        }
    }
}
