/*
 * Loads and saves the SQL Server data behind electronic invoice emission: recipient clients, the
 * emitting stores, products with their tax fields, invoice-type and emission settings, returnable
 * invoices and states. Each public method creates its own Conexao, builds a SqlCommand for a
 * stored procedure or inline SQL, gets a DataSet through RetornaDataSet and maps the rows of its
 * first table into DTOs. The only state held between calls is the m_tributos map, which the
 * constructor fills and ObterProdutoPorCodigo reads through obterEnumTributo.
 * ObterProdutoPorCodigo also reads the invoice-type configuration held in SessionMisterChef, so
 * product PIS/COFINS rates depend on what the session holds at call time.
 */
using System;
using System.Collections.Generic;
using System.Linq;
using System.Text;
using NFe.Data;
using ClassesMisterChefNet.Configuracoes;
using System.Data;
using EmissorEletronico.Common;
using System.Data.SqlClient;
using NFe.Util;
using NFe.Enum;
using EmissorEletronico.Enum;
using RenroNex.Extensions;

namespace NFe.Data
{
    /// <summary>
    /// Stateless apart from m_tributos, so one instance can serve repeated queries; every method
    /// opens a new Conexao and does not reuse a connection across calls.
    /// </summary>
    public class CadastroData
    {
        /// <summary>
        /// Maps the one-letter "Tributo" code of a product row to its TributacaoEnum; filled once
        /// in the constructor and only read afterwards.
        /// </summary>
        Dictionary<string, TributacaoEnum> m_tributos;

        /// <summary>
        /// Builds the tax-code map used by obterEnumTributo; each instance gets its own copy of the
        /// same five entries.
        /// </summary>
        public CadastroData()
        {
            m_tributos = new Dictionary<string, TributacaoEnum>();
            // Keys are compared with the default case-sensitive string comparer, so a lowercase
            // "n" from the database finds no entry; adding a duplicate key here would throw
            // ArgumentException at construction.
            m_tributos.Add("N", TributacaoEnum.NaoTributado);
            m_tributos.Add("T", TributacaoEnum.Tributado);
            m_tributos.Add("F", TributacaoEnum.SubstituicaoTributaria);
            m_tributos.Add("I", TributacaoEnum.Isento);
            m_tributos.Add("S", TributacaoEnum.Servico);
        }

        /// <summary>
        /// Runs Clientes_Destinatario_Carrega_Grade with the search criterion as its integer value,
        /// the free-text search and the store, and turns every returned row into a ClienteDTO with
        /// a nested address. An empty result gives an empty list.
        /// </summary>
        public List<ClienteDTO> ObterCliente(CriterioPesquisaDestinatarioEnum criterioPesquisa, string textoPesquisa, int loja)
        {
            Conexao cn = new Conexao();

            SqlCommand cmd = cn.m_conn.CreateCommand();
            cmd.CommandText = "Clientes_Destinatario_Carrega_Grade";
            cmd.Parameters.AddWithValue("@criterio_1", (int)criterioPesquisa);
            cmd.Parameters.AddWithValue("@BuscaRapida_2", textoPesquisa);
            cmd.Parameters.AddWithValue("@Loja_3", loja);
            cmd.CommandType = System.Data.CommandType.StoredProcedure;
            DataSet ds = cn.RetornaDataSet(cmd);

            // Blanks the state registration when it is null, whitespace, or equals ISENTA, ISENTO
            // or PR in any letter case; for example "isento" becomes "" while "123.456.789" is
            // returned unchanged.
            Func<string, string> _tratarIE = inscricaoEstadual =>
                                                 {
                                                     if(string.IsNullOrWhiteSpace(inscricaoEstadual) || inscricaoEstadual.ToUpper() == "ISENTA" || inscricaoEstadual.ToUpper() == "ISENTO" || inscricaoEstadual.ToUpper() == "PR")
                                                         inscricaoEstadual = "";
                                                     return inscricaoEstadual;
                                                 };

            // Chooses the ICMS indicator: anything other than PessoaJuridica is NaoContribuinte
            // whatever its registration; a PessoaJuridica with a blank or ISENTA/ISENTO/PR value
            // is the exempt-contributor case, otherwise ContribuinteICMS. For example PJ with
            // "123456" gives ContribuinteICMS, PF with "123456" gives NaoContribuinte.
            Func<TipoClienteEnum, string, IndicadorInscricaoEstadualDestinatarioEnum> _tratarIndicadorIEPadrao = (TipoClienteEnum tipoPessoa, string inscricaoEstadual) =>
                                                       {
                                                           IndicadorInscricaoEstadualDestinatarioEnum indicador = IndicadorInscricaoEstadualDestinatarioEnum.NaoContribuinte;

                                                           if (tipoPessoa == TipoClienteEnum.PessoaJuridica)
                                                           {
                                                               if (string.IsNullOrWhiteSpace(inscricaoEstadual) || inscricaoEstadual.ToUpper() == "ISENTA" || inscricaoEstadual.ToUpper() == "ISENTO" || inscricaoEstadual.ToUpper() == "PR")
                                                                   indicador = IndicadorInscricaoEstadualDestinatarioEnum.ContribuinteIsentoDeInscricaoNoCadastroDeContribuintesDoICMS;
                                                               else
                                                                   indicador = IndicadorInscricaoEstadualDestinatarioEnum.ContribuinteICMS;
                                                           }
                                                           return indicador;
                                                       };

            // The indicator is computed from the raw Inscricao_Estadual before _tratarIE blanks
            // it, so an ISENTO value still yields the exempt indicator. The direct casts of
            // TipoCliente and TipoDestinatario unbox the cell, so the column must hold the enum's
            // underlying integer type; a DBNull cell raises InvalidCastException.
            List<ClienteDTO> clientes = (from DataRow row in ds.Tables[0].Rows
                                        select new ClienteDTO()
                                        {
                                            Codigo = row["Codigo"].ToString().ToInt(),                                            
                                            Nome = row["Nome"].ToString(),
                                            Cpf = row["CPF"].ToString(),
                                            Cnpj = row["CNPJ"].ToString(),
                                            IndicadorInscricaoEstadualDestinatario = _tratarIndicadorIEPadrao((TipoClienteEnum)row["TipoCliente"], row["Inscricao_Estadual"].ToString()),
                                            InscricaoEstadual = _tratarIE(row["Inscricao_Estadual"].ToString()),
                                            TipoCliente = (TipoClienteEnum)row["TipoCliente"],
                                            Loja = row["Loja"].ToString().ToInt(),
                                            Endereco = new EnderecoDTO()
                                            {
                                                DDD = row["DDD"].ToString(),
                                                Telefone = row["Telefone"].ToString(),
                                                Logradouro = row["Logradouro"].ToString(),
                                                Numero = row["Numero"].ToString().ToInt(),
                                                Complemento = row["Complemento"].ToString(),
                                                Bairro = row["Bairro"].ToString(),
                                                UF = row["UF"].ToString(),
                                                MunicipioNumeroIBGE = row["IBGE_Municipio"].ToString().ToInt(),
                                                Municipio = row["Municipio"].ToString(),
                                                EMail = row["Email"].ToString(),
                                                CEP = row["CEP"].ToString()
                                            },
                                            TipoDestinatario = (TipoDestinatarioEnum)row["TipoDestinatario"],
                                        }).ToList();
            // The connection used here is not closed in this method.
            return clientes;
        }

        /// <summary>
        /// Builds the header defaults for a new invoice of the given store from P_OBTERDADOSNFE:
        /// next number, tax regime (CRT) and series.
        /// </summary>
        public DadosNotaFiscalEletronicaDTO ObterDadosNfe(int numeroLoja)
        {
            Conexao cn = new Conexao();

            SqlCommand cmd = cn.m_conn.CreateCommand();
            cmd.CommandText = "P_OBTERDADOSNFE";
            cmd.Parameters.AddWithValue("@CodigoLoja_1", numeroLoja);
            cmd.CommandType = System.Data.CommandType.StoredProcedure;
            // Reused as the out target of both TryParse calls; each property reads it right after
            // its own parse, so the two values never mix.
            int _number = 0;
            DataSet ds = cn.RetornaDataSet(cmd);

            // Returned unchanged only when the DataSet has no tables.
            DadosNotaFiscalEletronicaDTO dados = new DadosNotaFiscalEletronicaDTO();

            if(ds.Tables.Count > 0)
            {
                // SingleOrDefault throws InvalidOperationException if the procedure returns more
                // than one row, and with zero rows it replaces the default instance above with
                // null.
                dados = (from DataRow dr in ds.Tables[0].Rows
                         select new DadosNotaFiscalEletronicaDTO()
                         {
                            // Emission and exit dates are stamped with the local current time
                            // rather than read from the database, the nature of operation starts
                            // empty and the document type is always Saida. The number is
                            // Num_NFe_Atual plus one, so "1520" gives 1521 and an empty or
                            // non-numeric value gives 1; an unparseable CRT becomes regime 0.
                            DataEmissao = DateTime.Now,
                            DataSaidaEntrada = DateTime.Now,
                            NaturezaOperacao = string.Empty,
                            NumeroNotaFiscalEletronica = int.TryParse(dr["Num_NFe_Atual"].ToString(), out _number) ? _number + 1 : 1,
                            Regime = (RegimeEnum)(int.TryParse(dr["CRT"].ToString(), out _number) ? _number : 0),
                            Serie = dr["Serie"].ToString(),
                            TipoDocumento = TipoDocumentoEnum.Saida       
                         }).SingleOrDefault();
            }
            
            return dados;
        }

        /// <summary>
        /// Searches invoices through P_OBTERDEVOLUCAO by optional number, operation type, optional
        /// emission date and emitter, and maps each row to a DevolucaoDTO with a minimal
        /// EmitenteDTO holding only code and company name.
        /// </summary>
        public List<DevolucaoDTO> ObterDevolucao(int? numeroNota, TipoOperacaoEnum tipoOperacao, DateTime? dataEmissao, string emitente)
        {
            Conexao cn = new Conexao();

            SqlCommand cmd = cn.m_conn.CreateCommand();
            cmd.CommandText = "P_OBTERDEVOLUCAO";
            cmd.Parameters.AddWithValue("@NumeroNota_1", numeroNota);
            cmd.Parameters.AddWithValue("@TipoOperacao_2", tipoOperacao);
            cmd.Parameters.AddWithValue("@DataEmissao_3", dataEmissao);
            cmd.Parameters.AddWithValue("@Emitente_4", emitente);
            cmd.CommandType = System.Data.CommandType.StoredProcedure;
            int _number = 0;

            // Stays empty when the DataSet has no tables.
            List<DevolucaoDTO> notas = new List<DevolucaoDTO>();

            DataSet ds = cn.RetornaDataSet(cmd);

            if (ds.Tables.Count > 0)
            {
                notas = (from DataRow dr in ds.Tables[0].Rows
                         select new DevolucaoDTO()
                         {
                             // DataEmissao and Numero are parsed from the cell's string form, so
                             // the date format follows the current culture and an empty number
                             // cell throws FormatException; int.Parse on CodigoEmitente likewise
                             // throws on an empty value. Emissao and Operacao are unboxed like the
                             // client casts, while an unparseable Modelo falls back to enum value
                             // 0.
                             ChaveAcesso = dr["ChaveAcesso"].ToString(),
                             DataEmissao = Convert.ToDateTime(dr["DataEmissao"].ToString()),
                             Emissao = (TipoEmissaoEnum)dr["Emissao"],
                             Emitente = new EmitenteDTO() { Codigo = int.Parse(dr["CodigoEmitente"].ToString()), RazaoSocial = dr["Emitente"].ToString() },
                             Modelo = (ModeloNotaFiscalEletronicaEnum)(int.TryParse(dr["Modelo"].ToString(), out _number) ? _number : 0),
                             Numero = Convert.ToInt64(dr["Numero"].ToString()),
                             Operacao = (TipoOperacaoEnum)dr["Operacao"],
                             Serie = dr["Serie"].ToString(),
                             NaturezaOperacao = dr["Nat_Op"].ToString()
                         }).ToList();
            }            

            return notas;
        }

        /// <summary>
        /// Returns the states from the [IBGE UF] table ordered by abbreviation, as EstadosDTO with
        /// name and abbreviation.
        /// </summary>
        public List<EstadosDTO> ObterEstados()
        {
            List<EstadosDTO> estados = new List<EstadosDTO>();

            Conexao cn = new Conexao();
            SqlCommand cmd = cn.m_conn.CreateCommand();
            cmd.CommandText = "SELECT [SIGLA UF], [NOME UF] FROM [IBGE UF] ORDER BY [SIGLA UF] ";
            cmd.CommandType = System.Data.CommandType.Text;

            DataSet ds = cn.RetornaDataSet(cmd);

            estados = (from DataRow dr in ds.Tables[0].Rows
                       select new EstadosDTO()
                       {
                           Descricao = dr["NOME UF"].ToString(),
                           UF = dr["SIGLA UF"].ToString()
                       }).ToList();


            // Overwrites the first ordered row with empty strings instead of inserting a new item,
            // so the list keeps the table's row count, starts with a blank entry, and the state
            // that sorted first is not in the result.
            if (estados != null && estados.Count > 0)
            {
                estados[0].UF = string.Empty;
                estados[0].Descricao = string.Empty;
            }

            cn.m_conn.Close();

            return estados;
        }

        /// <summary>
        /// Loads one store through p_Obter_Loja_Por_ID and returns null when no row comes back;
        /// only the first row is read if several do.
        /// </summary>
        public LojaDTO ObterLojaSelecionada(int CodigoLoja)
        {
            LojaDTO loja = null;
            
            Conexao cn = new Conexao();
            SqlCommand cmd = cn.m_conn.CreateCommand();
            cmd.CommandText = "p_Obter_Loja_Por_ID";
            cmd.Parameters.AddWithValue("@LOJA", CodigoLoja);
            cmd.CommandType = System.Data.CommandType.StoredProcedure;
            DataSet ds = cn.RetornaDataSet(cmd);

            if (ds.Tables[0].Rows.Count > 0)
            {
                loja = new LojaDTO();
                // Column names carry accents and spaces ("Razão Social", "Inscrição Estadual") and
                // must match the procedure's result exactly, or the DataRow indexer throws
                // ArgumentException.
                loja.CNPJ = ds.Tables[0].Rows[0]["CNPJ"].ToString();
                loja.RazaoSocial = ds.Tables[0].Rows[0]["Razão Social"].ToString();
                loja.NomeFantasia = ds.Tables[0].Rows[0]["Nome Loja"].ToString();
                loja.InscricaoEstadual = ds.Tables[0].Rows[0]["Inscrição Estadual"].ToString();
                loja.CNAE = ds.Tables[0].Rows[0]["CNAE"].ToString();
                loja.InscricaoMunicipal = ds.Tables[0].Rows[0]["InscricaoMunicipal"].ToString();
                loja.AliquotaCreditoSimplesNacional = ds.Tables[0].Rows[0]["AliquotaSN"].ToString().ToDecimal();
                // Number and municipal IBGE code are read as nullable ints, while the state IBGE
                // code uses ToInt and is never null.
                loja.Endereco = new EnderecoDTO()
                {
                    Logradouro = ds.Tables[0].Rows[0]["Endereço"].ToString(),
                    Bairro = ds.Tables[0].Rows[0]["Bairro"].ToString(),
                    Numero = ds.Tables[0].Rows[0]["Número"].ToString().ToIntNullable(),
                    Municipio = ds.Tables[0].Rows[0]["Cidade"].ToString(),
                    Complemento = ds.Tables[0].Rows[0]["Complemento"].ToString(),
                    UF = ds.Tables[0].Rows[0]["Estado"].ToString(),
                    UFNumeroIBGE = ds.Tables[0].Rows[0]["IBGE Estado"].ToString().ToInt(),
                    MunicipioNumeroIBGE = ds.Tables[0].Rows[0]["IBGE Cidade"].ToString().ToIntNullable(),
                    DDD = ds.Tables[0].Rows[0]["DDD"].ToString(),
                    Telefone = ds.Tables[0].Rows[0]["Telefone"].ToString(),
                    CEP = ds.Tables[0].Rows[0]["CEP"].ToString()
                };

            }
            cn.m_conn.Close();
            return loja;
        }

        /// <summary>
        /// Loads one product of one store through EstoqueSelectProduto, including tax
        /// classification, PIS/COFINS, the tax-transparency values and the tributo code; returns
        /// null when no row is found.
        /// </summary>
        public ProdutoDTO ObterProdutoPorCodigo(Int64 CodigoProduto, int Loja)
        {
            ProdutoDTO produto = null;
            
            Conexao cn = new Conexao();

            SqlCommand cmd = cn.m_conn.CreateCommand();
            cmd.CommandText = "EstoqueSelectProduto";
            cmd.Parameters.AddWithValue("@Codigo_Produto_1", CodigoProduto);
            cmd.Parameters.AddWithValue("@Loja_2", Loja);
            cmd.CommandType = System.Data.CommandType.StoredProcedure;
            DataSet ds = cn.RetornaDataSet(cmd);

            if (ds.Tables[0].Rows.Count > 0)
            {
                produto = new ProdutoDTO();
                produto.Codigo = ds.Tables[0].Rows[0]["Código Produto"].ToString();
                produto.Descricao = ds.Tables[0].Rows[0]["NOME PRODUTO"].ToString();
                produto.Grupo = ds.Tables[0].Rows[0]["GRUPO"].ToString();
                produto.Subgrupo = ds.Tables[0].Rows[0]["SUBGRUPO"].ToString();
                produto.Unidade = ds.Tables[0].Rows[0]["UNIDADE"].ToString();
                // decimal.Parse uses the current culture, so the decimal separator in the cell's
                // text must match it; an empty price cell throws FormatException.
                produto.PrecoUnitario = decimal.Parse(ds.Tables[0].Rows[0]["PREÇO VENDA"].ToString());
                produto.PrecoCompra = decimal.Parse(ds.Tables[0].Rows[0]["PREÇO COMPRA"].ToString());
                // Writes into produto.CFOP, so a new ProdutoDTO must already hold a non-null CFOP
                // object.
                produto.CFOP.Codigo = ds.Tables[0].Rows[0]["CFOP_Venda"].ToString();
                produto.PercentReducaoBCICMS = ds.Tables[0].Rows[0]["PER_REDUCAO_BC_ICMS"].ToString().ToDecimalNullable();
                produto.Imposto = ds.Tables[0].Rows[0]["Imposto"].ToString().ToDecimalNullable();
                produto.PisCST = ds.Tables[0].Rows[0]["CST_PIS"].ToString();
                // The comparison is exact and case-sensitive; any text other than "VALOR" or
                // "PERCENTUAL" leaves PISTipoCalculo as ProdutoDTO initializes it. The COFINS
                // block below follows the same rule.
                if (ds.Tables[0].Rows[0]["PIS_TIPO_CALCULO"].ToString() == "VALOR")
                {
                    produto.PISTipoCalculo = TipoCalculoEnum.Valor;
                }
                else if (ds.Tables[0].Rows[0]["PIS_TIPO_CALCULO"].ToString() == "PERCENTUAL")
                {
                    produto.PISTipoCalculo = TipoCalculoEnum.Percentual;
                }

                produto.CofinsCST = ds.Tables[0].Rows[0]["CST_COFINS"].ToString();
                if (ds.Tables[0].Rows[0]["COFINS_TIPO_CALCULO"].ToString() == "VALOR")
                {
                    produto.CofinsTipoCalculo = TipoCalculoEnum.Valor;
                }
                else if (ds.Tables[0].Rows[0]["COFINS_TIPO_CALCULO"].ToString() == "PERCENTUAL")
                {
                    produto.CofinsTipoCalculo = TipoCalculoEnum.Percentual;
                }

                // A DBNull CSOSN means false; otherwise the cell's text must be "True" or "False"
                // in any case, which is what a bit column gives, or bool.Parse throws
                // FormatException.
                if (ds.Tables[0].Rows[0]["CSOSN"]!= System.DBNull.Value)
                {
                    produto.CSOSN = bool.Parse(ds.Tables[0].Rows[0]["CSOSN"].ToString());
                }
                else
                {
                    produto.CSOSN = false;
                }

                produto.CstCsosn = ds.Tables[0].Rows[0]["CST_CSOSN_VENDA"].ToString();

                // PIS and COFINS rates are filled only when the session holds an invoice-type
                // configuration whose Tributado is true; Tributado.Value throws
                // InvalidOperationException if that nullable flag is null.
                if (SessionMisterChef.ConfiguracaoTipoNota != null)
                {
                    if (SessionMisterChef.ConfiguracaoTipoNota.Tributado.Value)
                    {
                        // A fixed-amount product takes its rate from PIS_VALOR; a percentage
                        // product, or one whose type was never set, takes it from the PIS column.
                        if (produto.PISTipoCalculo == TipoCalculoEnum.Valor && produto.PISTipoCalculo != null)
                        {
                            produto.PISAliquota = ds.Tables[0].Rows[0]["PIS_VALOR"].ToString().ToDecimal();
                        }
                        else
                        {
                            produto.PISAliquota = ds.Tables[0].Rows[0]["PIS"].ToString().ToDecimal();
                        }

                        // Same selection as PIS: COFINS_VALOR for amount-based calculation, COFINS
                        // for every other case.
                        if (produto.CofinsTipoCalculo == TipoCalculoEnum.Valor && produto.CofinsTipoCalculo != null)
                        {
                            produto.CofinsAliquota = ds.Tables[0].Rows[0]["COFINS_VALOR"].ToString().ToDecimal();
                        }
                        else
                        {
                            produto.CofinsAliquota = ds.Tables[0].Rows[0]["COFINS"].ToString().ToDecimal();
                        }
                    }
                }

                produto.NCM = ds.Tables[0].Rows[0]["COD_NCM"].ToString();
                produto.TipoItem = ds.Tables[0].Rows[0]["TIPO_ITEM"].ToString();
                produto.BaseCalculoICMSSTEntrada = ds.Tables[0].Rows[0]["BC_ICMSST_ENTRADA"].ToString();
                produto.ValorICMMSSTEntrada = ds.Tables[0].Rows[0]["VALOR_ICMSST_ENTRADA"].ToString();
                produto.CodigoFornecedorST = ds.Tables[0].Rows[0]["COD_FORNECEDOR_ST"].ToString();
                produto.NFFornecedorST = ds.Tables[0].Rows[0]["NF_FORNEC_ST"].ToString();
                produto.SerieNFST = ds.Tables[0].Rows[0]["SERIE_NF_ST"].ToString();

                // These direct casts require the columns to come back as SQL decimal/numeric; a
                // DBNull or a float column raises InvalidCastException.
                produto.ValorTributosFederais = (decimal)ds.Tables[0].Rows[0]["ValorTributosFederais"];
                produto.ValorTributosEstaduais = (decimal)ds.Tables[0].Rows[0]["ValorTributosEstaduais"];
                produto.ValorTributosMunicipais = (decimal)ds.Tables[0].Rows[0]["ValorTributosMunicipais"];
                // The transparency total is the plain sum of the three levels, e.g. 1.20 + 3.50 +
                // 0.00 gives 4.70; the rate total below is summed the same way.
                produto.ValorTotalOlhoNoImposto = produto.ValorTributosFederais + produto.ValorTributosEstaduais + produto.ValorTributosMunicipais;

                produto.AliquotaTributosFederais = (decimal)ds.Tables[0].Rows[0]["PercentualTributosFederais"];
                produto.AliquotaTributosEstaduais = (decimal)ds.Tables[0].Rows[0]["PercentualTributosEstaduais"];
                produto.AliquotaTributosMunicipais = (decimal)ds.Tables[0].Rows[0]["PercentualTributosMunicipais"];
                produto.AliquotaTotalOlhoNoImposto = produto.AliquotaTributosFederais + produto.AliquotaTributosEstaduais + produto.AliquotaTributosMunicipais;

                produto.FonteOlhoNoImposto = ds.Tables[0].Rows[0]["Fonte"].ToString();
                produto.ChaveOlhoNoImposto = ds.Tables[0].Rows[0]["Chave"].ToString();

                // The string overload accepts only "True" or "False" text, while the next line
                // converts the cell object itself, which also accepts numeric values but throws
                // InvalidCastException on DBNull.
                produto.PermiteVendaFracionada = Convert.ToBoolean(ds.Tables[0].Rows[0]["permitir venda fracionada"].ToString());
                produto.NaoExibirNoCardapio = Convert.ToBoolean(ds.Tables[0].Rows[0]["Não Exibir no Cardápio"]);
                // Unknown or empty codes give a null Tributo rather than an exception.
                produto.Tributo = obterEnumTributo(ds.Tables[0].Rows[0]["Tributo"].ToString());
            }

            cn.m_conn.Close();

            return produto;
        }

        /// <summary>
        /// Lists the invoice types available for NFe emission as code and description; an empty
        /// result gives an empty list, and a non-numeric Codigo makes int.Parse throw.
        /// </summary>
        public List<TipoNotaDTO> ObterTiposNotaEmissaoNFe()
        {
            List<TipoNotaDTO> tipos = null;

            Conexao cn = new Conexao();

            SqlCommand cmd = cn.m_conn.CreateCommand();
            cmd.CommandText = "Consulta_Tipo_Nota_Emissao_NFe";
            cmd.CommandType = System.Data.CommandType.StoredProcedure;
            DataSet ds = cn.RetornaDataSet(cmd);

            tipos = (from DataRow dr in ds.Tables[0].Rows
                     select new TipoNotaDTO() 
                     { 
                        Codigo = int.Parse(dr["Codigo"].ToString()),
                        Descricao = dr["Descricao"].ToString()
                     }).ToList();

            cn.m_conn.Close();

            return tipos;
        }

        /// <summary>
        /// Combines two reads: the emission settings come from the local-data connection
        /// (Config.ConexaoDadosLocal) without any store filter, and the certificate name comes from
        /// the default connection for the given store. Returns null when the settings procedure
        /// returns no row.
        /// </summary>
        public ConfiguracaoEmissao ObterConfiguracaoEmissaoNFe(int codigoLoja)
        {
            ConfiguracaoEmissao config = null;

            Conexao cn = new Conexao(Config.ConexaoDadosLocal);

            SqlCommand cmd = cn.m_conn.CreateCommand();
            cmd.CommandText = "P_OBTER_CONFIGURACOES_NFE";
            cmd.CommandType = System.Data.CommandType.StoredProcedure;
            DataSet ds = cn.RetornaDataSet(cmd);

            if (ds.Tables[0].Rows.Count > 0)
            {
                config = new ConfiguracaoEmissao()
                {
                    Ambiente = Convert.ToBoolean(ds.Tables[0].Rows[0]["Homologacao"].ToString()) ? AmbienteEnum.Homologacao : AmbienteEnum.Producao,
                    AssinarXMLNFe = Convert.ToBoolean(ds.Tables[0].Rows[0]["AssinarXMLNFe"].ToString()),
                    VersaoLayout = ds.Tables[0].Rows[0]["VersaoLayout"].ToString(),
                    ApresentarTextoLeiOlhoNoImposto_NFe = Convert.ToBoolean(ds.Tables[0].Rows[0]["ApresentarTextoLeiOlhoNoImposto_NFe"].ToString())
                };
            }

            cn.m_conn.Close();

            // A new Conexao is created because the first one was opened on the local-data
            // connection and has just been closed.
            cn = new Conexao();

            cmd = cn.m_conn.CreateCommand();
            cmd.CommandText = "P_OBTER_CERTIFICADO_NFE";
            cmd.CommandType = System.Data.CommandType.StoredProcedure;
            // Declared explicitly as SqlDbType.Int, so the store code is sent as an int regardless
            // of how the value would be inferred.
            SqlParameter param = new SqlParameter("@CodigoLoja", SqlDbType.Int);
            param.Value = codigoLoja;
            cmd.Parameters.Add(param);
            ds = cn.RetornaDataSet(cmd);

            // The certificate name is only applied when settings were found; with no settings row
            // the certificate result is read but discarded.
            if (config != null && ds.Tables[0].Rows.Count > 0)
            {
                config.NomeCertificado = ds.Tables[0].Rows[0]["NomeCertificado"].ToString();
            }

            cn.m_conn.Close();

            return config;
        }

        /// <summary>
        /// Reads the CFOP and tax setup of one invoice type from TIPONF_CFOP_Listar and maps the
        /// first row to a ConfiguracaoTipoNotaDTO; returns null when no row is found.
        /// </summary>
        public ConfiguracaoTipoNotaDTO ObterConfiguracaoTipoNota(int idTipoNota)
        {
            Conexao conexao = null;
            SqlConnection conn = null;
            SqlCommand cmd = null;
            DataSet ds = null;
            ConfiguracaoTipoNotaDTO config = null;

            conexao = new Conexao();
            conn = conexao.m_conn;
            // The id is appended to the EXEC text; as an int it renders only as digits with an
            // optional minus sign. The command keeps the default CommandType.Text.
            cmd = new SqlCommand("EXEC TIPONF_CFOP_Listar " + idTipoNota.ToString(), conn);
            ds = conexao.RetornaDataSet(cmd);

            if (ds.Tables[0].Rows.Count > 0)
            {
                DataRow dr = ds.Tables[0].Rows[0];

                config = new ConfiguracaoTipoNotaDTO();

                // Nullable settings follow one pattern: a DBNull cell becomes null, any other
                // value is converted. CSOSN differs in that a DBNull leaves the property
                // untouched.
                if (dr["TipoDoc"] != DBNull.Value)
                {
                    config.TipoDoc = Convert.ToInt16(dr["TipoDoc"]);
                }
                else
                {
                    config.TipoDoc = null;
                }
                if (dr["CSOSN"] != DBNull.Value)
                {
                    config.CSOSN = Convert.ToBoolean(dr["CSOSN"]) ? true : false;
                }
                if (dr["PrecoAUsar"] != DBNull.Value)
                {
                    config.PrecoAUsar = Convert.ToInt16(dr["PrecoAUsar"]);
                }
                else
                {
                    config.PrecoAUsar = null;
                }
                config.NaturezaOperacao = dr["Natureza_Operacao"] != DBNull.Value ? dr["Natureza_Operacao"].ToString() : null;
                config.InfoAdicionalContribuinte = dr["InfCpl"] != DBNull.Value ? dr["InfCpl"].ToString() : null;
                config.InfoAdicionalFisco = dr["InfoAddFisco"] != DBNull.Value ? dr["InfoAddFisco"].ToString() : null;
                if (dr["Tributado"] != DBNull.Value)
                {
                    config.Tributado = Convert.ToBoolean(dr["Tributado"]);
                }
                else
                {
                    config.Tributado = null;
                }
                config.CstCsosn = dr["COD_CST"] != DBNull.Value ? dr["COD_CST"].ToString() : null;
                config.CFOPTributado = dr["COD_CFOP_TRIB"] != DBNull.Value ? dr["COD_CFOP_TRIB"].ToString() : null;
                config.CFOPSubstituicao = dr["COD_CFOP_SUBS"] != DBNull.Value ? dr["COD_CFOP_SUBS"].ToString() : null;
                config.CFOPServico = dr["COD_CFOP_SERV"] != DBNull.Value ? dr["COD_CFOP_SERV"].ToString() : null;
                if (dr["MovimentaEstoque"] != DBNull.Value)
                {
                    config.MovimentarEstoque = Convert.ToBoolean(dr["MovimentaEstoque"]);
                }
                else
                {
                    config.MovimentarEstoque = null;
                }
                if (dr["RealizaRecebimento"] != DBNull.Value)
                {
                    config.RealizarRecebimento = Convert.ToBoolean(dr["RealizaRecebimento"]);
                }
                else
                {
                    config.RealizarRecebimento = null;
                }
                if (dr["CancelaContasAPagar"] != DBNull.Value)
                {
                    config.CancelarContasPagar = Convert.ToBoolean(dr["CancelaContasAPagar"]);
                }
                else
                {
                    config.CancelarContasPagar = null;
                }
                if (dr["EfetuaCreditoCliente"] != DBNull.Value)
                {
                    config.EfetuarCreditoContaCliente = Convert.ToBoolean(dr["EfetuaCreditoCliente"]);
                }
                else
                {
                    config.EfetuarCreditoContaCliente = null;
                }
                // Finalidade is the one numeric setting that falls back to 0 instead of null.
                if (dr["FinalidadeNFe"] != DBNull.Value)
                {
                    config.Finalidade = Convert.ToInt16(dr["FinalidadeNFe"]);
                }
                else
                {
                    config.Finalidade = 0;
                }
                // When the PIS/COFINS flag is missing it inherits Tributado, or false if that is
                // also missing; e.g. Tributado true with a DBNull TributadoPISCOFINS gives true,
                // so the block below is skipped.
                if (dr["TributadoPISCOFINS"] != DBNull.Value)
                {
                    config.TributadoPISCOFINS = Convert.ToBoolean(dr["TributadoPISCOFINS"]);
                }
                else
                {
                    if (config.Tributado == null) config.TributadoPISCOFINS = false;
                    else config.TributadoPISCOFINS = config.Tributado;
                }

                // The PIS/COFINS CST, calculation type and rate are read only when the type is not
                // taxed for PIS/COFINS; otherwise those properties keep their defaults.
                if (config.TributadoPISCOFINS == false && config.TributadoPISCOFINS != null)
                {
                    if (dr["CST_PIS"] != DBNull.Value)
                    {
                        config.CST_PIS = Convert.ToString(dr["CST_PIS"]);
                    }
                    else
                    {
                        config.CST_PIS = "";
                    }
                    // Only exact "VALOR" or "PERCENTUAL" set the calculation type; other text
                    // leaves it unset, and then neither branch below assigns a rate.
                    if (dr["TipoCalculoPIS"] != DBNull.Value)
                    {
                        if (dr["TipoCalculoPIS"].ToString() == "VALOR")
                        {
                            config.TipoCalculoPIS = TipoCalculoEnum.Valor;
                        }
                        else if (dr["TipoCalculoPIS"].ToString() == "PERCENTUAL")
                        {
                            config.TipoCalculoPIS = TipoCalculoEnum.Percentual;
                        }
                    }
                    // A percentage type reads AliquotaPISPer and an amount type reads
                    // AliquotaPISValor, with a missing cell giving 0.00; the COFINS section below
                    // mirrors this with its own columns.
                    if (config.TipoCalculoPIS == TipoCalculoEnum.Percentual && config.TipoCalculoPIS != null)
                    {
                        if (dr["AliquotaPISPer"] != DBNull.Value)
                        {
                            config.AliquotaPIS = Convert.ToDecimal(dr["AliquotaPISPer"]);
                        }
                        else
                        {
                            config.AliquotaPIS = 0.00m;
                        }
                    }
                    else if (config.TipoCalculoPIS == TipoCalculoEnum.Valor && config.TipoCalculoPIS != null)
                    {
                        if (dr["AliquotaPISValor"] != DBNull.Value)
                        {
                            config.AliquotaPIS = Convert.ToDecimal(dr["AliquotaPISValor"]);
                        }
                        else
                        {
                            config.AliquotaPIS = 0.00m;
                        }
                    }

                    if (dr["CST_COFINS"] != DBNull.Value)
                    {
                        config.CST_COFINS = Convert.ToString(dr["CST_COFINS"]);
                    }
                    else
                    {
                        config.CST_COFINS = "";
                    }
                    if (dr["TipoCalculoCOFINS"] != DBNull.Value)
                    {
                        if (dr["TipoCalculoCOFINS"].ToString() == "VALOR")
                        {
                            config.TipoCalculoCOFINS = TipoCalculoEnum.Valor;
                        }
                        else if (dr["TipoCalculoCOFINS"].ToString() == "PERCENTUAL")
                        {
                            config.TipoCalculoCOFINS = TipoCalculoEnum.Percentual;
                        }
                    }
                    if (config.TipoCalculoCOFINS == TipoCalculoEnum.Percentual && config.TipoCalculoCOFINS != null)
                    {
                        if (dr["AliquotaCOFINSPer"] != DBNull.Value)
                        {
                            config.AliquotaCOFINS = Convert.ToDecimal(dr["AliquotaCOFINSPer"]);
                        }
                        else
                        {
                            config.AliquotaCOFINS = 0.00m;
                        }
                    }
                    else if (config.TipoCalculoCOFINS == TipoCalculoEnum.Valor && config.TipoCalculoCOFINS != null)
                    {
                        if (dr["AliquotaCOFINSValor"] != DBNull.Value)
                        {
                            config.AliquotaCOFINS = Convert.ToDecimal(dr["AliquotaCOFINSValor"]);
                        }
                        else
                        {
                            config.AliquotaCOFINS = 0.00m;
                        }
                    }
                }
            }
            return config;
        }

        /// <summary>
        /// Updates the NCM of a product through P_AtualizarDadosProduto; only the code and the NCM
        /// are sent.
        /// </summary>
        public void AtualizarDadosProduto(ProdutoDTO produto)
        {
            Conexao cn = new Conexao();

            SqlCommand cmd = cn.m_conn.CreateCommand();
            cmd.CommandText = "P_AtualizarDadosProduto";

            // The code parameter is typed Float although ProdutoDTO.Codigo holds text, so its
            // value must be convertible to a number when the command runs.
            SqlParameter p = new SqlParameter("@codigoProduto", System.Data.SqlDbType.Float);
            p.Value = produto.Codigo;
            cmd.Parameters.Add(p);

            p = new SqlParameter("@codigoNCM", System.Data.SqlDbType.VarChar);
            p.Value = produto.NCM;
            cmd.Parameters.Add(p);

            cmd.CommandType = System.Data.CommandType.StoredProcedure;
            cn.ExecutaComando(cmd);            
            cn.m_conn.Close();
        }

        /// <summary>
        /// Returns the next invoice number of a store: Num_NFe_Atual plus one, e.g. "41" gives 42
        /// and a non-numeric value gives 1. Unlike ObterDadosNfe it indexes Rows[0] directly, so an
        /// empty result throws IndexOutOfRangeException.
        /// </summary>
        public int ObterNumeroNfe(int numeroLoja)
        {
            Conexao cn = new Conexao();

            SqlCommand cmd = cn.m_conn.CreateCommand();
            cmd.CommandText = "P_OBTERNUMERONFE";
            cmd.Parameters.AddWithValue("@CodigoLoja_1", numeroLoja);
            cmd.CommandType = System.Data.CommandType.StoredProcedure;
            DataSet ds = cn.RetornaDataSet(cmd);

            int numero = 0;
            int nfe = (int.TryParse(ds.Tables[0].Rows[0]["Num_NFe_Atual"].ToString(), out numero) ? numero : 0) + 1;

            return nfe;            
        }

        /// <summary>
        /// Returns up to quantidadeMultilojas stores ordered by code, with company name, trade
        /// name, registrations and CNAE upper-cased.
        /// </summary>
        public List<LojaDTO> ObterLojas(int quantidadeMultilojas)
        {
            List<LojaDTO> lojas = null;

            Conexao cn = new Conexao();

            SqlCommand cmd = cn.m_conn.CreateCommand();
            // The limit is an int concatenated into the TOP clause, so zero returns no rows.
            cmd.CommandText = "SELECT TOP " + quantidadeMultilojas + " * FROM [Lojas] ORDER BY [Código Loja] ";
            cmd.CommandType = System.Data.CommandType.Text;
            DataSet ds = cn.RetornaDataSet(cmd);
            LojaDTO loja;
            EnderecoDTO endereco;
            foreach (System.Data.DataRow dr in ds.Tables[0].Rows)
            {
                loja = new LojaDTO();
                loja.Codigo = dr["Código Loja"].ToString().ToInt();
                loja.CNPJ = dr["CNPJ"].ToString();
                loja.RazaoSocial = dr["Razão Social"].ToString().ToUpper();
                loja.NomeFantasia = dr["Nome Loja"].ToString().ToUpper();
                loja.InscricaoMunicipal = dr["InscricaoMunicipal"].ToString().ToUpper();
                loja.InscricaoEstadual = dr["Inscrição Estadual"].ToString().ToUpper();
                loja.CNAE = dr["CNAE"].ToString().ToUpper();
                endereco = new EnderecoDTO();
                endereco.Logradouro = dr["Endereço"].ToString();
                endereco.Bairro = dr["Bairro"].ToString();
                endereco.Numero = dr["Número"].ToString().ToIntNullable();
                endereco.Municipio = dr["Cidade"].ToString();
                endereco.Complemento = dr["Complemento"].ToString();
                endereco.UF = dr["Estado"].ToString();
                endereco.UFNumeroIBGE = dr["IBGE Estado"].ToString().ToInt();
                endereco.MunicipioNumeroIBGE = dr["IBGE Cidade"].ToString().ToIntNullable();
                endereco.DDD = dr["DDD"].ToString();
                endereco.Telefone = dr["Telefone"].ToString();
                endereco.CEP = dr["CEP"].ToString();
                loja.Endereco = endereco;
                
                // The list is created only when the first row arrives, so no rows means a null
                // return rather than an empty list; callers must handle null.
                if (lojas == null)
                {
                    lojas = new List<LojaDTO>();
                }
                lojas.Add(loja);
            }

            cn.m_conn.Close();
            return lojas;
        }

        /// <summary>
        /// Returns the stores the logged user may emit from, as EmitenteDTO with the same fields
        /// and upper-casing as ObterLojas; the result is never null, only possibly empty.
        /// </summary>
        public List<EmitenteDTO> ObterEmitentes(int quantidadeMultilojas)
        {
            List<EmitenteDTO> emitentes = new List<EmitenteDTO>();
            Conexao cn = new Conexao();

            SqlCommand cmd = cn.m_conn.CreateCommand();

            // User code 9999 skips every access filter and gets the first quantidadeMultilojas
            // stores, as in ObterLojas.
            if (SessionMisterChef.CodigoUsuarioLogado != 9999)
            {
                // Despite its name, loja first holds the logged user's code and is later used as
                // the employee code checked in [Funcionários Acesso].
                int loja = SessionMisterChef.CodigoUsuarioLogado;
                StringBuilder sbSQL = new StringBuilder();
                sbSQL.AppendFormat("SELECT [membro de perfil] FROM [funcionários] WHERE [código funcionário] = {0} AND [loja] = {1}",
                                                                                   SessionMisterChef.CodigoUsuarioLogado,
                                                                          SessionMisterChef.ComCLS.ConfigUsuarioLoja);

                // Looks up the user's "membro de perfil" for the configured store; when that value
                // is non-zero it replaces the user's code, so access rights are checked against
                // the profile instead of the individual user.
                SessionMisterChef.ComCLS.ProcuraCampos1(("membro de perfil"), Config.ConexaoDados, sbSQL.ToString(), false);

                if (SessionMisterChef.ComCLS.C_decCampo(SessionMisterChef.ComCLS.Retorno1) != 0)
                {
                    loja = SessionMisterChef.ComCLS.C_intCampo(SessionMisterChef.ComCLS.Retorno1);
                }

                sbSQL.Clear();
                sbSQL.AppendFormat("SELECT TOP {0} * ", quantidadeMultilojas);
                sbSQL.Append("FROM [Lojas] L ");
                // Stores are limited to those linked to the user in loja_usuario and kept only
                // when the chosen code has a visible ('Visualizar' = 1) access entry for the 'NFE'
                // screen.
                sbSQL.AppendFormat("INNER JOIN [loja_usuario] LU ON L.[Código Loja] = lu.[Loja] AND LU.[usuario] = {0} ", SessionMisterChef.CodigoUsuarioLogado);
                sbSQL.AppendFormat("INNER JOIN [Funcionários Acesso] FA ON FA.[CÓDIGO FUNCIONÁRIO] = {0} ", loja);
                sbSQL.Append("WHERE FA.Tela = 'NFE' ");
                sbSQL.AppendFormat("AND FA.[CÓDIGO FUNCIONÁRIO] = {0} ", loja);
                sbSQL.Append("AND FA.[Visualizar] = 1 ");
                sbSQL.Append("ORDER BY L.[Código Loja] ");
                cmd.CommandText = sbSQL.ToString();
            }
            else
            {
                cmd.CommandText = "SELECT TOP " + quantidadeMultilojas + " * FROM [Lojas] ORDER BY [Código Loja] ";
            }

            
            cmd.CommandType = System.Data.CommandType.Text;
            DataSet ds = cn.RetornaDataSet(cmd);
            EmitenteDTO emitente;
            EnderecoDTO endereco;
            foreach (System.Data.DataRow dr in ds.Tables[0].Rows)
            {
                emitente = new EmitenteDTO();
                emitente.Codigo = dr["Código Loja"].ToString().ToInt();
                emitente.CNPJ = dr["CNPJ"].ToString();
                emitente.RazaoSocial = dr["Razão Social"].ToString().ToUpper();
                emitente.NomeFantasia = dr["Nome Loja"].ToString().ToUpper();
                emitente.InscricaoMunicipal = dr["InscricaoMunicipal"].ToString().ToUpper();
                emitente.InscricaoEstadual = dr["Inscrição Estadual"].ToString().ToUpper();
                emitente.CNAE = dr["CNAE"].ToString().ToUpper();
                endereco = new EnderecoDTO();
                endereco.Logradouro = dr["Endereço"].ToString();
                endereco.Bairro = dr["Bairro"].ToString();
                endereco.Numero = dr["Número"].ToString().ToIntNullable();
                endereco.Municipio = dr["Cidade"].ToString();
                endereco.Complemento = dr["Complemento"].ToString();
                endereco.UF = dr["Estado"].ToString();
                endereco.UFNumeroIBGE = dr["IBGE Estado"].ToString().ToInt();
                endereco.MunicipioNumeroIBGE = dr["IBGE Cidade"].ToString().ToIntNullable();
                endereco.DDD = dr["DDD"].ToString();
                endereco.Telefone = dr["Telefone"].ToString();
                endereco.CEP = dr["CEP"].ToString();
                emitente.Endereco = endereco;

                emitentes.Add(emitente);
            }

            cn.m_conn.Close();
            return emitentes;
        }        

        /// <summary>
        /// Returns the distinct store values found in [Clientes], ordered and converted to text; an
        /// empty table gives an empty list.
        /// </summary>
        public List<string> ObterLojasCadastradas()
        {
            List<string> lojas = new List<string>();

            Conexao cn = new Conexao();

            SqlCommand cmd = cn.m_conn.CreateCommand();
            cmd.CommandText = "SELECT DISTINCT Loja FROM [Clientes] ORDER BY [Loja]";
            DataSet ds = cn.RetornaDataSet(cmd);

            foreach (System.Data.DataRow dr in ds.Tables[0].Rows)
            {
               lojas.Add(dr["Loja"].ToString());
            }

            return lojas;
        }

        /// <summary>
        /// Translates a one-letter tributo code through m_tributos, e.g. "F" gives
        /// SubstituicaoTributaria, while "f" or the empty text of a DBNull cell gives null.
        /// </summary>
        private TributacaoEnum? obterEnumTributo(string siglaTributo)
        {
            TributacaoEnum? tributo = null;

            if (m_tributos.ContainsKey(siglaTributo))
            {
                tributo = m_tributos[siglaTributo];
            }

            return tributo;
        }

    }
}
