// Stand-in for TecnoSpeed NFeDataSetX.spdNFeDataSetX (the NF-e data set component): collects the
// SetCampo("campo_ID=valor") calls of a note, its items and parts, and on Salvar turns them into the
// NF-e XML of the layout, placing each field by its layout ID (B = ide, C = emit, E = dest, H/I = det
// and prod, M..U = imposto, W = total, X = transp, Z = infAdic) and computing the access key.
using System;
using System.Collections.Generic;
using System.Linq;
using System.Text.RegularExpressions;
using System.Xml.Linq;

namespace NFeDataSetX
{
    public class spdNFeDataSetX
    {
        private static readonly XNamespace Ns = "http://www.portalfiscal.inf.br/nfe";

        // Groups of the layout: ID, tag, ID of the enclosing group. "*" tags depend on the CST.
        private static readonly Dictionary<string, string[]> Grupos =
            ("A01 infNFe -;B01 ide A01;B12a NFref B01;C01 emit A01;C05 enderEmit C01;E01 dest A01;E05 enderDest E01;" +
             "H01 det A01;I01 prod H01;M01 imposto H01;N01 ICMS M01;N02 * N01;Q01 PIS M01;Q02 * Q01;S01 COFINS M01;S02 * S01;" +
             "U01 ISSQN M01;W01 total A01;W02 ICMSTot W01;W17 ISSQNtot W01;X01 transp A01;Z01 infAdic A01")
            .Split(';').Select(g => g.Split(' ')).ToDictionary(g => g[0], g => new[] { g[1], g[2] });

        // Layout letters in document order; ISSQN (U) stands before PIS (Q) in imposto.
        private static readonly string[] Letras = "A B BA C D E F G GA H I J K L LA M N O P U Q R S T UA V W X Y YA Z".Split(' ');

        private Dictionary<string, string> nota;
        private Dictionary<string, string> item;
        private Dictionary<string, string> parte;
        private List<Dictionary<string, string>> itens;
        private List<Dictionary<string, string>> partes;
        private readonly List<string> notas = new List<string>();

        public string VersaoEsquema { get; set; }
        public string DicionarioXML { get; set; }

        public string LoteNFe
        {
            get { return string.Concat(notas); }
        }

        public void Incluir()
        {
            nota = new Dictionary<string, string>();
            itens = new List<Dictionary<string, string>>();
            partes = new List<Dictionary<string, string>>();
            item = null;
            parte = null;
        }

        public void IncluirItem()
        {
            item = new Dictionary<string, string>();
        }

        public void SalvarItem()
        {
            if (item != null) itens.Add(item);
            item = null;
        }

        public void IncluirParte(string nome)
        {
            parte = new Dictionary<string, string>();
        }

        public void SalvarParte(string nome)
        {
            if (parte != null) partes.Add(parte);
            parte = null;
        }

        public void SetCampo(string campoValor)
        {
            int igual = campoValor.IndexOf('=');
            if (igual < 0) throw new ArgumentException("Campo sem valor: " + campoValor);
            string campo = campoValor.Substring(0, igual).Trim();
            bool doItem = "HIMNOPQRSTUV".IndexOf(Id(campo)[0]) >= 0;
            Dictionary<string, string> destino = parte ?? (doItem ? item : nota);
            if (destino == null) throw new InvalidOperationException("Nenhum item incluído para o campo " + campo);
            destino[campo] = campoValor.Substring(igual + 1);
        }

        public object GetCampo(string campo)
        {
            string valor;
            return nota != null && nota.TryGetValue(campo, out valor) ? valor : "";
        }

        public void Salvar()
        {
            string chave;
            if (!nota.TryGetValue("Id_A03", out chave))
            {
                string data = Valor(nota, "dhEmi_B09") ?? Valor(nota, "dEmi_B09") ?? "";
                nota["cNF_B03"] = (Valor(nota, "cNF_B03") ?? "").PadLeft(8, '0');
                chave = Valor(nota, "cUF_B02") + data.Substring(2, 2) + data.Substring(5, 2) + Valor(nota, "CNPJ_C02").PadLeft(14, '0') +
                        Valor(nota, "mod_B06") + Valor(nota, "serie_B07").PadLeft(3, '0') + Valor(nota, "nNF_B08").PadLeft(9, '0') +
                        Valor(nota, "tpEmis_B22") + nota["cNF_B03"];
                nota["cDV_B23"] = DigitoVerificador(chave);
                nota["Id_A03"] = "NFe" + chave + nota["cDV_B23"];
            }

            var infNFe = new XElement(Ns + "infNFe");
            var grupos = new Dictionary<string, XElement> { { "A01", infNFe } };
            Preencher(nota, grupos);
            foreach (var p in partes)
                Preencher(p, new Dictionary<string, XElement> { { "B01", Grupo("B01", grupos, nota) } });
            foreach (var i in itens)
                Preencher(i, new Dictionary<string, XElement> { { "A01", infNFe } });
            Ordenar(infNFe);
            notas.Add(new XElement(Ns + "NFe", infNFe).ToString(SaveOptions.DisableFormatting));
        }

        private static string Valor(Dictionary<string, string> campos, string campo)
        {
            string valor;
            return campos.TryGetValue(campo, out valor) ? valor : null;
        }

        private static string Id(string campo)
        {
            return campo.Substring(campo.LastIndexOf('_') + 1);
        }

        private static string DigitoVerificador(string chave)
        {
            int soma = 0, peso = 2;
            for (int i = chave.Length - 1; i >= 0; i--)
            {
                soma += (chave[i] - '0') * peso;
                peso = peso == 9 ? 2 : peso + 1;
            }
            int resto = soma % 11;
            return (resto < 2 ? 0 : 11 - resto).ToString();
        }

        // Sort key in layout order; vPIS (Q09) closes its PIS group after qBCProd/vAliqProd.
        private static string Ordem(string id)
        {
            Match m = Regex.Match(id, "^([A-Z]+)([0-9]+)([a-z]*)$");
            int numero = id == "Q09" ? 12 : int.Parse(m.Groups[2].Value);
            return Array.IndexOf(Letras, m.Groups[1].Value).ToString("00") + numero.ToString("000") + m.Groups[3].Value;
        }

        private static string GrupoDoCampo(string id)
        {
            switch (id[0])
            {
                case 'A': return "A01";
                case 'B': return id == "B13" || id.StartsWith("BA") ? "B12a" : "B01";
                case 'C': return string.CompareOrdinal(Ordem(id), Ordem("C06")) >= 0 && string.CompareOrdinal(Ordem(id), Ordem("C16")) <= 0 ? "C05" : "C01";
                case 'E': return string.CompareOrdinal(Ordem(id), Ordem("E06")) >= 0 && string.CompareOrdinal(Ordem(id), Ordem("E16")) <= 0 ? "E05" : "E01";
                case 'H': return "H01";
                case 'I': return "I01";
                case 'M': return "M01";
                case 'N': return "N02";
                case 'Q': return "Q02";
                case 'S': return "S02";
                case 'U': return "U01";
                case 'W': return string.CompareOrdinal(Ordem(id), Ordem("W17")) > 0 ? "W17" : "W02";
                case 'X': return "X01";
                case 'Z': return "Z01";
            }
            throw new ArgumentException("Campo fora do leiaute: " + id);
        }

        // The tax group's tag follows its CST (or CSOSN for the Simples Nacional).
        private static string TagTributo(string grupo, Dictionary<string, string> campos)
        {
            if (grupo == "N02")
            {
                string csosn = Valor(campos, "CSOSN_N12a");
                if (csosn != null)
                    return "ICMSSN" + (csosn == "103" || csosn == "300" || csosn == "400" ? "102" : csosn == "203" ? "202" : csosn);
                string cst = Valor(campos, "CST_N12");
                return "ICMS" + (cst == "41" || cst == "50" ? "40" : cst);
            }
            int codigo = int.Parse(Valor(campos, grupo == "Q02" ? "CST_Q06" : "CST_S06"));
            string tipo = codigo <= 2 ? "Aliq" : codigo == 3 ? "Qtde" : codigo <= 9 ? "NT" : "Outr";
            return (grupo == "Q02" ? "PIS" : "COFINS") + tipo;
        }

        private static XElement Grupo(string id, Dictionary<string, XElement> grupos, Dictionary<string, string> campos)
        {
            XElement elemento;
            if (grupos.TryGetValue(id, out elemento)) return elemento;
            string[] grupo = Grupos[id];
            elemento = new XElement(Ns + (grupo[0] == "*" ? TagTributo(id, campos) : grupo[0]));
            elemento.AddAnnotation(Ordem(id));
            Grupo(grupo[1], grupos, campos).Add(elemento);
            grupos[id] = elemento;
            return elemento;
        }

        private static void Preencher(Dictionary<string, string> campos, Dictionary<string, XElement> grupos)
        {
            foreach (var campo in campos)
            {
                if (campo.Value == "") continue;
                string id = Id(campo.Key), nome = campo.Key.Substring(0, campo.Key.Length - id.Length - 1);
                XElement grupo = Grupo(GrupoDoCampo(id), grupos, campos);
                if (id == "A02" || id == "A03" || id == "H02")
                {
                    grupo.SetAttributeValue(nome, campo.Value);
                }
                else
                {
                    var elemento = new XElement(Ns + nome, campo.Value);
                    elemento.AddAnnotation(Ordem(id));
                    grupo.Add(elemento);
                }
            }
        }

        private static void Ordenar(XElement elemento)
        {
            if (!elemento.HasElements) return;
            var filhos = elemento.Elements().OrderBy(e => e.Annotation<string>(), StringComparer.Ordinal).ToList();
            elemento.ReplaceNodes(filhos);
            foreach (var filho in filhos) Ordenar(filho);
        }
    }
}
