// Stand-in for SEFAZ, the state tax authority behind the NF-e/NFC-e web services: the notes it has
// authorised and the events and voids registered on them, kept as XML files in one folder that the
// FiscalManager stand-in (which transmits the NFC-e to it) and the SOAP service (ServicoSefaz) share.
// A note is authorised only when it is signed, its signature verifies and its access key matches its
// fields; events and voids are checked against the notes kept here.
using System;
using System.IO;
using System.Linq;
using System.Security.Cryptography.Xml;
using System.Xml;
using System.Xml.Linq;

namespace Sefaz
{
    public class Retorno
    {
        public string cStat, xMotivo, nProt, chNFe;
    }

    public class NotasSefaz
    {
        public static readonly XNamespace NS = "http://www.portalfiscal.inf.br/nfe";
        readonly string pasta;

        public NotasSefaz(string pasta)
        {
            this.pasta = Path.GetFullPath(pasta);
            Directory.CreateDirectory(this.pasta);
        }

        /// <summary>Autoriza a NFe (ou a NFe de um enviNFe) e guarda o nfeProc.</summary>
        public Retorno Autorizar(XmlDocument doc)
        {
            var nfe = doc.GetElementsByTagName("NFe", NS.NamespaceName).OfType<XmlElement>().FirstOrDefault();
            var inf = nfe == null ? null : nfe["infNFe", NS.NamespaceName];
            if (inf == null) return R("225", "Rejeição: Falha no Schema XML da NF-e");
            string chave = inf.GetAttribute("Id").Replace("NFe", "");
            if (!AssinaturaValida(doc, nfe, inf.GetAttribute("Id"))) return R("297", "Rejeição: Assinatura difere do calculado", chave);
            if (!ChaveConfere(chave, XElement.Parse(inf.OuterXml))) return R("502", "Rejeição: Erro na Chave de Acesso - Campo Id não corresponde à concatenação dos campos correspondentes", chave);
            if (Nota(chave) != null) return R("204", "Rejeição: Duplicidade de NF-e", chave);

            var r = R("100", "Autorizado o uso da NF-e", chave, NovoProtocolo(chave));
            var nota = XElement.Parse(nfe.OuterXml, LoadOptions.PreserveWhitespace);
            string digVal = nota.Descendants().Where(e => e.Name.LocalName == "DigestValue").Select(e => e.Value).FirstOrDefault();
            new XElement(NS + "nfeProc", new XAttribute("versao", inf.GetAttribute("versao")), nota,
                new XElement(NS + "protNFe", new XAttribute("versao", inf.GetAttribute("versao")),
                    new XElement(NS + "infProt", new XElement(NS + "tpAmb", Texto(nota, "tpAmb")), new XElement(NS + "verAplic", "Sefaz"),
                        new XElement(NS + "chNFe", chave), new XElement(NS + "dhRecbto", Agora()), new XElement(NS + "nProt", r.nProt),
                        new XElement(NS + "digVal", digVal), new XElement(NS + "cStat", r.cStat), new XElement(NS + "xMotivo", r.xMotivo))))
                .Save(Arquivo(chave, "nfe"), SaveOptions.DisableFormatting);
            return r;
        }

        /// <summary>Registra um evento (cancelamento 110111 ou manifestação) de uma nota guardada aqui.</summary>
        public Retorno RegistrarEvento(XmlElement evento)
        {
            var inf = evento["infEvento", NS.NamespaceName];
            if (inf == null) return R("225", "Rejeição: Falha no Schema XML do evento");
            var ev = XElement.Parse(evento.OuterXml, LoadOptions.PreserveWhitespace);
            string chave = Texto(ev, "chNFe"), tipo = Texto(ev, "tpEvento");
            if (evento["Signature", SignedXml.XmlDsigNamespaceUrl] != null && !AssinaturaValida(evento.OwnerDocument, evento, inf.GetAttribute("Id")))
                return R("297", "Rejeição: Assinatura difere do calculado", chave);
            XElement nota = Nota(chave);
            if (nota == null) return R("217", "Rejeição: NF-e não consta na base de dados da SEFAZ", chave);
            if (Evento(chave, tipo) != null) return R("573", "Rejeição: Duplicidade de evento", chave);
            if (tipo == "110111" && Texto(ev, "nProt") != Texto(nota, "nProt"))
                return R("222", "Rejeição: Protocolo de Autorização de Uso difere do cadastrado", chave);

            var r = R("135", "Evento registrado e vinculado a NF-e", chave, NovoProtocolo(chave));
            new XElement(NS + "procEventoNFe", new XAttribute("versao", "1.00"), ev, RetEvento(ev, r)).Save(Arquivo(chave, tipo), SaveOptions.DisableFormatting);
            return r;
        }

        public XElement RetEvento(XElement ev, Retorno r)
        {
            return new XElement(NS + "retEvento", new XAttribute("versao", "1.00"),
                new XElement(NS + "infEvento", new XElement(NS + "tpAmb", Texto(ev, "tpAmb")), new XElement(NS + "verAplic", "Sefaz"),
                    new XElement(NS + "cOrgao", Texto(ev, "cOrgao")), new XElement(NS + "cStat", r.cStat), new XElement(NS + "xMotivo", r.xMotivo),
                    new XElement(NS + "chNFe", r.chNFe), new XElement(NS + "tpEvento", Texto(ev, "tpEvento")), new XElement(NS + "nSeqEvento", Texto(ev, "nSeqEvento")),
                    new XElement(NS + "dhRegEvento", Agora()), r.nProt == null ? null : new XElement(NS + "nProt", r.nProt)));
        }

        /// <summary>Inutiliza uma faixa de números sem nota autorizada nela.</summary>
        public Retorno Inutilizar(XmlElement inutNFe)
        {
            var inut = XElement.Parse(inutNFe.OuterXml);
            string id = (string)inut.Element(NS + "infInut")?.Attribute("Id") ?? "";
            string cnpj = Texto(inut, "CNPJ"), mod = Texto(inut, "mod"), serie = Texto(inut, "serie").PadLeft(3, '0');
            long ini, fim;
            if (!long.TryParse(Texto(inut, "nNFIni"), out ini) || !long.TryParse(Texto(inut, "nNFFin"), out fim) || ini > fim)
                return R("225", "Rejeição: Falha no Schema XML do pedido de inutilização");
            if (File.Exists(Arquivo(id, "inut"))) return R("206", "Rejeição: NF-e já está inutilizada");
            bool usado = Directory.GetFiles(pasta, "*-nfe.xml").Select(f => Path.GetFileName(f)).Any(c => c.Substring(6, 14) == cnpj
                && c.Substring(20, 2) == mod && c.Substring(22, 3) == serie && long.Parse(c.Substring(25, 9)) >= ini && long.Parse(c.Substring(25, 9)) <= fim);
            if (usado) return R("241", "Rejeição: Um número da faixa já foi utilizado");
            var r = R("102", "Inutilização de número homologado", null, NovoProtocolo(Texto(inut, "cUF")));
            inut.Save(Arquivo(id, "inut"));
            return r;
        }

        public XElement Nota(string chave)
        {
            string arquivo = Arquivo(chave, "nfe");
            return File.Exists(arquivo) ? XElement.Load(arquivo, LoadOptions.PreserveWhitespace) : null;
        }

        public XElement Evento(string chave, string tipo)
        {
            string arquivo = Arquivo(chave, tipo);
            return File.Exists(arquivo) ? XElement.Load(arquivo, LoadOptions.PreserveWhitespace) : null;
        }

        /// <summary>Notas guardadas, na ordem em que foram autorizadas (a posição é o NSU).</summary>
        public XElement[] Notas()
        {
            return Directory.GetFiles(pasta, "*-nfe.xml").OrderBy(f => File.GetLastWriteTimeUtc(f)).ThenBy(f => f)
                .Select(f => XElement.Load(f, LoadOptions.PreserveWhitespace)).ToArray();
        }

        public static string Texto(XElement e, string nome)
        {
            return e.Descendants().Where(d => d.Name.LocalName == nome).Select(d => d.Value).FirstOrDefault() ?? "";
        }

        public static string Agora()
        {
            return DateTime.Now.ToString("yyyy-MM-ddTHH:mm:sszzz");
        }

        static bool AssinaturaValida(XmlDocument doc, XmlElement assinado, string id)
        {
            var assinatura = assinado["Signature", SignedXml.XmlDsigNamespaceUrl];
            if (assinatura == null) return false;
            var signed = new SignedXml(doc);
            signed.LoadXml(assinatura);
            return signed.SignedInfo.References.Cast<Reference>().All(r => r.Uri == "#" + id) && signed.CheckSignature();
        }

        /// <summary>cUF, AAMM, CNPJ, mod, série, nNF, tpEmis, cNF e cDV, com o dígito (módulo 11) certo.</summary>
        static bool ChaveConfere(string chave, XElement inf)
        {
            string dh = Texto(inf, "dhEmi") + Texto(inf, "dEmi");
            string campos = Texto(inf, "cUF").PadLeft(2, '0') + (dh.Length >= 7 ? dh.Substring(2, 2) + dh.Substring(5, 2) : "")
                + Texto(inf.Element(NS + "emit") ?? inf, "CNPJ") + Texto(inf, "mod") + Texto(inf, "serie").PadLeft(3, '0')
                + Texto(inf, "nNF").PadLeft(9, '0') + Texto(inf, "tpEmis") + Texto(inf, "cNF") + Texto(inf, "cDV");
            return chave.Length == 44 && chave.All(char.IsDigit) && campos == chave && Digito(chave.Substring(0, 43)) == chave[43] - '0';
        }

        static int Digito(string numero)
        {
            int soma = 0, peso = 2;
            foreach (char c in numero.Reverse())
            {
                soma += (c - '0') * peso;
                peso = peso == 9 ? 2 : peso + 1;
            }
            return soma % 11 < 2 ? 0 : 11 - soma % 11;
        }

        string NovoProtocolo(string chave)
        {
            return string.Format("1{0}{1:yy}{2:0000000000}", (chave ?? "").PadLeft(2, '0').Substring(0, 2), DateTime.Now, Directory.GetFiles(pasta).Length + 1);
        }

        string Arquivo(string chave, string tipo)
        {
            return Path.Combine(pasta, chave + "-" + tipo + ".xml");
        }

        static Retorno R(string cStat, string xMotivo, string chave = null, string nProt = null)
        {
            return new Retorno { cStat = cStat, xMotivo = xMotivo, chNFe = chave, nProt = nProt };
        }
    }
}
