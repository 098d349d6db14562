using System;
using System.Collections.Generic;
using System.Data;
using System.Data.SqlClient;
using System.Globalization;
using System.Linq;
using System.Text;
using System.Windows.Forms;
using DevExpress.XtraEditors;
using ClassesMisterChefNet;

namespace Fiscal.ClassesSped
{
    /// <summary>
    /// Builds the records of the EFD file block by block from the store's tables (Lojas, Mapa Resumo,
    /// ECF Log, ECF Item Log, Inventario) and counts every line it writes, per record and per block,
    /// for the closing records and block 9.
    /// </summary>
    public class MontarObjeto
    {
        public ClasseSpedFiscalFiltros Filtro { get; set; }

        private ProgressBarControl _progress;
        private GroupBox _grp;
        private Form _frm;
        private readonly List<string> _registros = new List<string>();
        private readonly Dictionary<string, int> _contagem = new Dictionary<string, int>();
        private int _linhasBloco;
        private int _linhasTotal;
        private DateTime? _dataRef;
        private int _loja;
        private DateTime _inicio, _fim;
        private static readonly CultureInfo Br = new CultureInfo("pt-BR");

        public MontarObjeto(ClasseSpedFiscalFiltros filtro, ProgressBarControl progress, GroupBox grp, Form owner)
        {
            Filtro = filtro;
            _progress = progress;
            _grp = grp;
            _frm = owner;
        }

        #region auxiliares
        private void Contar(string reg)
        {
            if (!_contagem.ContainsKey(reg)) { _registros.Add(reg); _contagem[reg] = 0; }
            _contagem[reg]++;
            _linhasBloco++;
            _linhasTotal++;
            if (_progress != null) _progress.Increment(1);
        }

        private string Linha(params object[] campos)
        {
            Contar(campos[0].ToString());
            return "|" + string.Join("|", campos.Select(c => Convert.ToString(c))) + "|" + Environment.NewLine;
        }

        // A record class formats its own line; it is counted like the others.
        private string Registro(string reg, object registro)
        {
            Contar(reg);
            return registro.ToString() + Environment.NewLine;
        }

        private string Fecha(string reg)
        {
            string s = Linha(reg, _linhasBloco + 1);
            _linhasBloco = 0;
            return s;
        }

        private static string Data(object d) { return d == null || d is DBNull ? "" : Convert.ToDateTime(d).ToString("ddMMyyyy"); }
        private static decimal Dec(object v) { return v == null || v is DBNull || Convert.ToString(v).Trim() == "" ? 0m : Convert.ToDecimal(v, Br); }
        private static string Valor(object v) { return Dec(v).ToString("0.00", Br); }
        private static string Texto(object v) { return Convert.ToString(v).Replace("|", " ").Trim(); }
        private static string Numeros(object v) { return new string(Convert.ToString(v).Where(char.IsDigit).ToArray()); }

        private static DataTable Consulta(string conexao, string sql, params object[] parametros)
        {
            using (SqlConnection cn = new SqlConnection(conexao))
            using (SqlCommand cmd = new SqlCommand(sql, cn))
            {
                for (int i = 0; i < parametros.Length; i++) cmd.Parameters.AddWithValue("@p" + i, parametros[i]);
                DataTable dt = new DataTable();
                new SqlDataAdapter(cmd).Fill(dt);
                return dt;
            }
        }

        private DataRow Loja(string conexao, int loja)
        {
            DataTable dt = Consulta(conexao, "SELECT * FROM [Lojas] WHERE [Código Loja] = @p0", loja);
            if (dt.Rows.Count == 0) throw new Exception("Loja " + loja + " não cadastrada!");
            return dt.Rows[0];
        }

        // Items sold in the period, and those of the inventory of the reference date when it goes in block H.
        private DataTable Itens(string conexao)
        {
            string sql = "SELECT [Código Item] AS Codigo, MAX([Nome Item]) AS Nome, MAX([Unidade]) AS Unidade, MAX([Aliquota]) AS Aliquota FROM [ECF Item Log] " +
                         "WHERE [Nº Loja] = @p0 AND [Data Movimento] BETWEEN @p1 AND @p2 GROUP BY [Código Item]";
            if (Filtro.GerarProdutosInventarioSPED && _dataRef != null)
                sql += " UNION SELECT [Código Produto], MAX([Nome Produto]), MAX([Unidade]), 0 FROM [Inventario] WHERE [Loja] = @p0 AND [Data] = @p3 GROUP BY [Código Produto]";
            return Consulta(conexao, sql, _loja, _inicio, _fim, (object)_dataRef ?? DBNull.Value);
        }

        private static string CodigoVersao(DateTime inicio)
        {
            if (inicio.Year < 2010) return "002";
            if (inicio.Year < 2012) return (inicio.Year - 2007).ToString("000");
            if (inicio.Year == 2012) return inicio.Month < 7 ? "005" : "006";
            return (inicio.Year - 2006).ToString("000");
        }
        #endregion

        public DateTime? GetDataRef(string conexaoDados, DateTime dataFim)
        {
            DataTable dt = Consulta(conexaoDados, "SELECT MAX([Data]) FROM [Inventario] WHERE [Data] <= @p0", dataFim);
            _dataRef = dt.Rows.Count == 0 || dt.Rows[0][0] is DBNull ? (DateTime?)null : Convert.ToDateTime(dt.Rows[0][0]).Date;
            return _dataRef;
        }

        #region Bloco 0
        public string MontarRegistro0000(string conexao, int loja, DateTime inicio, DateTime fim, bool retificacao, string perfil)
        {
            _loja = loja; _inicio = inicio.Date; _fim = fim.Date;
            DataRow l = Loja(conexao, loja);
            string cnpj = Numeros(l["CNPJ"]);
            return Linha("0000", CodigoVersao(inicio), retificacao ? 1 : 0, Data(inicio), Data(fim), Texto(l["Razão Social"]), cnpj,
                         cnpj == "" ? Numeros(l["CPF"]) : "", Texto(l["UF"]) == "" ? Texto(l["Estado"]) : Texto(l["UF"]), Numeros(l["Inscrição Estadual"]),
                         Numeros(l["IBGE Cidade"]), Texto(l["InscricaoMunicipal"]), "", perfil, 1);
        }

        public string MontarRegistro0001(string conexao) { return Linha("0001", 0); }

        public string MontarRegistro0005(string conexao, int loja)
        {
            DataRow l = Loja(conexao, loja);
            return Linha("0005", Texto(l["NOME LOJA"]), Numeros(l["CEP"]), Texto(l["Endereço"]), Texto(l["Número"]), Texto(l["Complemento"]),
                         Texto(l["Bairro"]), Numeros(Texto(l["DDD"]) + Texto(l["Telefone"])), Numeros(l["Fax"]), Texto(l["E-mail"]));
        }

        public string MontarRegistro0100(string conexao, int loja)
        {
            DataRow l = Loja(conexao, loja);
            return Linha("0100", Texto(l["Contato"]), "", Texto(l["CRC_Contador"]), "", "", "", "", "", "", "", "", "", "", Numeros(l["IBGE Cidade"]));
        }

        // Participants are those of the model 1/1-A documents of C100; the ECF records name none.
        public string MontarRegistro0150(string conexao, int loja, DateTime inicio, DateTime fim, bool retificacao, bool gerarC113) { return ""; }

        public string MontarRegistro0190(string conexao, int loja, DateTime inicio, DateTime fim, DateTime? dataRef, bool inventario, string perfil)
        {
            StringBuilder sb = new StringBuilder();
            foreach (string u in Itens(conexao).AsEnumerable().Select(r => Texto(r["Unidade"]).ToUpper()).Where(u => u != "").Distinct())
                sb.Append(Linha("0190", u, u));
            return sb.ToString();
        }

        public string MontarRegistro0200(string conexao, int loja, DateTime inicio, DateTime fim, DateTime? dataRef, bool inventario, string perfil)
        {
            StringBuilder sb = new StringBuilder();
            foreach (DataRow r in Itens(conexao).Rows)
                sb.Append(Linha("0200", Texto(r["Codigo"]), Texto(r["Nome"]), "", "", Texto(r["Unidade"]).ToUpper(), "00", "", "", "", "", Valor(r["Aliquota"])));
            return sb.ToString();
        }

        // Complementary information and observations belong to the documents of C100/C300, which the ECF records do not carry.
        public string MontarRegistro0450(string conexao, int loja, DateTime inicio, DateTime fim, bool gerarC113) { return ""; }
        public string MontarRegistro0460(string conexao, int loja, DateTime inicio, DateTime fim) { return ""; }

        public string MontarRegistro0990() { return Fecha("0990"); }
        #endregion

        #region Bloco C
        public string MontarRegistroC001(string conexao) { return Linha("C001", 0); }

        // The store's NF-e (model 55) of the period, as the NF-e screen logs them in [ECF Log] ([nf-e] = 1):
        // own issue, outbound; a cancelled note keeps only its key fields.
        public string MontarRegistroC100(string conexao, int loja, DateTime inicio, DateTime fim)
        {
            StringBuilder sb = new StringBuilder();
            DataTable notas = Consulta(conexao, "SELECT * FROM [ECF Log] WHERE [Nº Loja] = @p0 AND [DATA MOVIMENTO] BETWEEN @p1 AND @p2 AND [nf-e] = 1 ORDER BY [Num_Serie_NF], [coo]",
                                       loja, inicio.Date, fim.Date);
            foreach (DataRow n in notas.Rows)
            {
                if (Texto(n["Cancelado"]) == "S")
                {
                    sb.Append(Linha("C100", 1, 0, "", "55", "02", Dec(n["Num_Serie_NF"]).ToString("0"), Texto(n["coo"]), Texto(n["chave_nfe"]),
                                    "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", ""));
                    continue;
                }
                decimal total = Dec(n["Total Documento"]), frete = Dec(n["Frete"]), seguro = Dec(n["Seguro"]), desconto = Dec(n["DESCONTO SUBTOTAL"]);
                sb.Append(Linha("C100", 1, 0, Texto(n["codigo_cliente"]), "55", "00", Dec(n["Num_Serie_NF"]).ToString("0"), Texto(n["coo"]), Texto(n["chave_nfe"]),
                                Data(n["Data/Hora Emissao"]), Data(n["DATA MOVIMENTO"]), Valor(total), "0", Valor(desconto), "0,00",
                                Valor(total - frete - seguro + desconto), frete > 0 ? "0" : "9", Valor(frete), Valor(seguro), "0,00",
                                Valor(n["BCICMS"]), Valor(n["ValorICMS"]), "0,00", "0,00", "0,00", Valor(n["ValorPIS"]), Valor(n["ValorCOFINS"]), "0,00", "0,00"));
            }
            return sb.ToString();
        }

        // Model 1/1-A, model 2 and CF-e SAT documents are not kept by the ECF records this generator reads.
        public string MontarRegistroC300(string conexao, int loja, DateTime inicio, DateTime fim) { return ""; }
        public string MontarRegistroC350(string conexao, int loja, DateTime inicio, DateTime fim) { return ""; }
        public string MontarRegistroC800(string conexao, int loja, DateTime inicio, DateTime fim) { return ""; }
        public string MontarRegistroC860(string conexao, int loja, DateTime inicio, DateTime fim) { return ""; }

        public string MontarRegistroC400(string conexao, int loja, DateTime inicio, DateTime fim)
        {
            StringBuilder sb = new StringBuilder();
            DataTable ecfs = Consulta(conexao, "SELECT [Nº Serie ECF], MAX([Nº ECF]) AS Caixa, MAX([Modelo ECF]) AS Modelo FROM [Mapa Resumo] " +
                                               "WHERE [Nº Loja] = @p0 AND [Data Movimento] BETWEEN @p1 AND @p2 GROUP BY [Nº Serie ECF]", loja, inicio.Date, fim.Date);
            foreach (DataRow e in ecfs.Rows)
            {
                string serie = Texto(e["Nº Serie ECF"]);
                sb.Append(Registro("C400", new RegistroC400 { REG = "C400", COD_MOD = "2D", ECF_MOD = Texto(e["Modelo"]), ECF_FAB = serie, ECF_CX = Texto(e["Caixa"]) }));
                DataTable zs = Consulta(conexao, "SELECT * FROM [Mapa Resumo] WHERE [Nº Loja] = @p0 AND [Nº Serie ECF] = @p1 AND [Data Movimento] BETWEEN @p2 AND @p3 ORDER BY [CRZ]",
                                        loja, serie, inicio.Date, fim.Date);
                foreach (DataRow z in zs.Rows) sb.Append(MontarRegistroC405(conexao, loja, serie, z));
            }
            return sb.ToString();
        }

        private string MontarRegistroC405(string conexao, int loja, string serie, DataRow z)
        {
            StringBuilder sb = new StringBuilder();
            DateTime dia = Convert.ToDateTime(z["Data Movimento"]).Date;
            sb.Append(Registro("C405", new RegistroC405 { REG = "C405", DT_DOC = Data(dia), CRO = Texto(z["CRO"]), CRZ = Texto(z["CRZ"]),
                                                          NUM_COO_FIN = Texto(z["COO"]), GT_FIN = Valor(z["Totalizador Geral"]), VL_BRT = Valor(z["Venda Bruta"]) }));
            DataTable itens = Consulta(conexao, "SELECT * FROM [ECF Item Log] WHERE [Nº Loja] = @p0 AND [Nº Serie ECF] = @p1 AND [Data Movimento] = @p2 ORDER BY [COO], [Numero Item]",
                                       loja, serie, dia);
            // Partial totalizers: taxed rates (nnTaaaa), substitution, exemption, non-incidence, cancellations, discounts, surcharges.
            var totais = new List<Tuple<string, decimal, Func<DataRow, bool>>>();
            for (int n = 1; n <= 16; n++)
            {
                string aliq = Numeros(z[string.Format("TP {0:00}", n)]);
                decimal aliqDec = aliq == "" ? 0m : Convert.ToDecimal(aliq) / 100m;
                if (aliq != "") totais.Add(Tuple.Create(string.Format("{0:00}T{1}", n, aliq.PadLeft(4, '0')), Dec(z[string.Format("Base Calculo TP {0:00}", n)]),
                                                        (Func<DataRow, bool>)(r => Texto(r["Tributo"]).StartsWith("T") && Dec(r["Aliquota"]) == aliqDec)));
            }
            totais.Add(Tuple.Create("F1", Dec(z["Totalizador de Substituicao Tributaria de ICMS"]), (Func<DataRow, bool>)(r => Texto(r["Tributo"]).StartsWith("F"))));
            totais.Add(Tuple.Create("I1", Dec(z["Totalizador de Insencao de ICMS"]), (Func<DataRow, bool>)(r => Texto(r["Tributo"]).StartsWith("I"))));
            totais.Add(Tuple.Create("N1", Dec(z["Totalizador de Nao Incidencia de ICMS"]), (Func<DataRow, bool>)(r => Texto(r["Tributo"]).StartsWith("N"))));
            totais.Add(Tuple.Create("Can-T", Dec(z["Totalizador de Cancelamentos em ICMS"]), (Func<DataRow, bool>)null));
            totais.Add(Tuple.Create("DT", Dec(z["Totalizador de Descontos em ICMS"]), (Func<DataRow, bool>)null));
            totais.Add(Tuple.Create("AT", Dec(z["Totalizador de Acrescimos em ICMS"]), (Func<DataRow, bool>)null));
            var vendidos = itens.AsEnumerable().Where(r => Texto(r["Cancelado"]) == "").ToList();
            foreach (var t in totais.Where(t => t.Item2 > 0))
            {
                sb.Append(Registro("C420", new RegistroC420 { REG = "C420", COD_TOT_PAR = t.Item1, VLR_ACUM_TOT = Valor(t.Item2),
                                                              NR_TOT = t.Item1.Contains("T") && char.IsDigit(t.Item1[0]) ? t.Item1.Substring(0, 2) : "", DESCR_NR_TOT = "" }));
                if (!Filtro.GerarItensCupomFiscal || !Filtro.GerarC425 || t.Item3 == null) continue;
                foreach (var g in vendidos.Where(t.Item3).GroupBy(r => Texto(r["Código Item"])))
                    sb.Append(Registro("C425", new RegistroC425 { REG = "C425", COD_ITEM = g.Key, QTD = g.Sum(r => Dec(r["Quantidade"])).ToString("0.000", Br),
                                                                  UNID = Texto(g.First()["Unidade"]).ToUpper(), VL_ITEM = Valor(g.Sum(r => Dec(r["Valor Liquido"]))), VL_PIS = "", VL_COFINS = "" }));
            }
            if (Filtro.GerarC460)
            {
                DataTable docs = Consulta(conexao, "SELECT [coo], MAX([Cancelado]) AS Cancelado, MAX([Total Documento]) AS Total, MAX([CPF/CNPJ]) AS Doc FROM [ECF Log] " +
                                                   "WHERE [Nº Loja] = @p0 AND [Nº Serie ECF] = @p1 AND [DATA MOVIMENTO] = @p2 AND [cupom fiscal] = 1 GROUP BY [coo] ORDER BY [coo]", loja, serie, dia);
                foreach (DataRow d in docs.Rows)
                {
                    bool cancelado = Texto(d["Cancelado"]) != "";
                    var doc = vendidos.Where(r => Texto(r["COO"]) == Texto(d["coo"])).ToList();
                    sb.Append(Registro("C460", new RegistroC460 { REG = "C460", COD_MOD = "2D", COD_SIT = cancelado ? "02" : "00", NUM_DOC = Texto(d["coo"]),
                                                                  DT_DOC = cancelado ? "" : Data(dia), VL_DOC = cancelado ? "" : Valor(d["Total"] is DBNull ? doc.Sum(r => Dec(r["Valor Liquido"])) : d["Total"]),
                                                                  VL_PIS = "", VL_COFINS = "", CPF_CNPJ = cancelado ? "" : Numeros(d["Doc"]), NOM_ADQ = "" }));
                    if (cancelado || !Filtro.GerarItensCupomFiscal || !Filtro.GerarC470) continue;
                    foreach (DataRow r in doc)
                        sb.Append(Registro("C470", new RegistroC470 { REG = "C470", COD_ITEM = Texto(r["Código Item"]), QTD = Dec(r["Quantidade"]).ToString("0.000", Br), QTD_CANC = "0",
                                                                      UNID = Texto(r["Unidade"]).ToUpper(), VL_ITEM = Valor(r["Valor Liquido"]), CST_ICMS = Texto(r["CST"]),
                                                                      CFOP = Texto(r["CFOP"]), ALIQ_ICMS = Valor(r["Aliquota"]), VL_PIS = "", VL_COFINS = "" }));
                }
            }
            if (Filtro.GerarC490)
                foreach (var g in vendidos.GroupBy(r => new { Cst = Texto(r["CST"]), Cfop = Texto(r["CFOP"]), Aliq = Dec(r["Aliquota"]) }))
                {
                    decimal total = g.Sum(r => Dec(r["Valor Liquido"]));
                    decimal bc = g.Key.Aliq > 0 ? total : 0m;
                    sb.Append(Linha("C490", g.Key.Cst, g.Key.Cfop, Valor(g.Key.Aliq), Valor(total), Valor(bc), Valor(Math.Round(bc * g.Key.Aliq / 100m, 2)), ""));
                }
            return sb.ToString();
        }

        public string MontarRegistroC990() { return Fecha("C990"); }
        #endregion

        #region Blocos D, E, G
        public string MontarRegistroD001(string conexao) { return Linha("D001", 1); }
        public string MontarRegistroD990() { return Fecha("D990"); }

        public string MontarRegistroE001(string conexao) { return Linha("E001", 0); }
        public string MontarRegistroE100(string conexao, DateTime inicio, DateTime fim) { return Linha("E100", Data(inicio), Data(fim)); }

        // Debits of the period are the ICMS of the C490 lines written in block C.
        public string MontarRegistroE110(string conexao)
        {
            DataTable dt = Consulta(conexao, "SELECT [Valor Liquido], [Aliquota] FROM [ECF Item Log] WHERE [Nº Loja] = @p0 AND [Data Movimento] BETWEEN @p1 AND @p2 " +
                                             "AND ([Cancelado] IS NULL OR [Cancelado] = '') AND [Aliquota] > 0", _loja, _inicio, _fim);
            decimal debitos = Filtro.GerarC400 && Filtro.GerarC490 ? dt.AsEnumerable().Sum(r => Math.Round(Dec(r["Valor Liquido"]) * Dec(r["Aliquota"]) / 100m, 2)) : 0m;
            return Linha("E110", Valor(debitos), "0,00", "0,00", "0,00", "0,00", "0,00", "0,00", "0,00", "0,00", "0,00", "0,00", Valor(debitos), "0,00", Valor(debitos), "0,00");
        }

        public string MontarRegistroE990() { return Fecha("E990"); }

        public string MontarRegistroG001(string conexao) { return Linha("G001", 1); }
        public string MontarRegistroG990() { return Fecha("G990"); }
        #endregion

        #region Bloco H
        public string MontarRegistroH001(string conexao, int loja, DateTime? dataRef)
        {
            return Registro("H001", new RegistroH001 { REG = "H001", IND_MOV = dataRef == null ? "1" : "0" });
        }

        public string MontarRegistroH005(string conexao, DateTime? dataRef, int loja)
        {
            DataTable dt = Consulta(conexao, "SELECT SUM([Quantidade Contada] * [Preço Compra]) FROM [Inventario] WHERE [Loja] = @p0 AND [Data] = @p1", loja, dataRef.Value);
            return Registro("H005", new RegistroH005 { REG = "H005", DT_INV = Data(dataRef.Value), VL_INV = Valor(dt.Rows[0][0]), MOT_INV = "01" });
        }

        public string MontarRegistroH010(string conexao, DateTime? dataRef, int loja, DateTime inicio)
        {
            StringBuilder sb = new StringBuilder();
            foreach (DataRow r in Consulta(conexao, "SELECT * FROM [Inventario] WHERE [Loja] = @p0 AND [Data] = @p1 ORDER BY [Código Produto]", loja, dataRef.Value).Rows)
                sb.Append(Registro("H010", new RegistroH010 { REG = "H010", COD_ITEM = Texto(r["Código Produto"]), UNID = Texto(r["Unidade"]).ToUpper(),
                                                              QTD = Dec(r["Quantidade Contada"]).ToString("0.000", Br), VL_UNIT = Dec(r["Preço Compra"]).ToString("0.000000", Br),
                                                              VL_ITEM = Valor(Dec(r["Quantidade Contada"]) * Dec(r["Preço Compra"])), IND_PROP = "0", COD_PART = "",
                                                              TXT_COMPL = "", COD_CTA = "", VL_ITEM_IR = "" }));
            return sb.ToString();
        }

        public string MontarRegistroH990() { return Fecha("H990"); }
        #endregion

        #region Blocos 1 e 9
        private bool _bloco1ComDados;
        public string MontarRegistro1001(string conexao, int semDados) { _bloco1ComDados = semDados == 0; return Linha("1001", semDados); }
        public string MontarRegistro1010(string conexao) { return _bloco1ComDados ? Linha("1010", "N", "N", "N", "N", "N", "N", "N", "N", "N") : ""; }
        public string MontarRegistro1990() { return Fecha("1990"); }

        public string MontarRegistro9001(string conexao) { return Linha("9001", 0); }

        // One 9900 per record written, itself and 9990/9999 included.
        public string MontarRegistro9900()
        {
            List<string> regs = new List<string>(_registros) { "9900", "9990", "9999" };
            StringBuilder sb = new StringBuilder();
            foreach (string reg in regs)
            {
                int qtd = reg == "9900" ? regs.Count : reg == "9990" || reg == "9999" ? 1 : _contagem[reg];
                sb.Append(Linha("9900", reg, qtd));
            }
            return sb.ToString();
        }

        public string MontarRegistro9990() { return Linha("9990", _linhasBloco + 2); }
        public string MontarRegistro9999() { return Linha("9999", _linhasTotal + 1); }
        #endregion
    }
}
