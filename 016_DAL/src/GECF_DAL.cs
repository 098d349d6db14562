/*
 * Reads and clears a queue of fiscal-printer work that is keyed by Nsu and spread over several
 * [G-ECF ...] tables plus [GECFCartoes] and [PagamentoTefDll]. GetComandos and GetComandoEcf pick
 * the lowest-Nsu unfinished command for this machine's name. GetVenda turns that Nsu into sale
 * objects, pulling item lines through GetProdutosVenda and card splits through GetCartoes.
 * GetViasCliente adds TEF receipt texts to a sale by its GuidVenda. ExcluirFilaGecf then deletes
 * every queued row for the Nsu and logs it in [G-ECF Realizados], so all reads for an Nsu must
 * happen before that call.
 */
using System;
using System.Data;
using System.Data.SqlClient;
using System.Collections.Generic;
using System.Text;
using ClassesMisterChefNet;
using ClassesMisterChefNet.Configuracoes;
using Util.Conversoes;
using Util;
using Model;
using UteisExtensions;

namespace DAL
{
    /// <summary>
    /// Data-access class for the G-ECF queue tables; queries go through the inherited Conn, except
    /// GetCartoes and GetProdutosVenda, which create their own
    /// GerenciadorDeConexoes.ConnectionManager.
    /// </summary>
    [Serializable]
    public class GECF_DAL : DalPadrao
    {
        /// <summary>
        /// Only hands comCls to DalPadrao; this class keeps no state of its own beyond what the
        /// base provides.
        /// </summary>
        public GECF_DAL(ClasseFuncoesGerais comCls)
            : base(comCls)
        { }

        #region Consultas
        /// <summary>
        /// Returns the lowest-Nsu unfinished command with Funcao '0001' for this machine, with
        /// every field mapped; the list holds zero or one entries because of TOP 1, so callers test
        /// Count rather than expecting several rows.
        /// </summary>
        public List<GECFComandos> GetComandos()
        {
            // Declared outside the try so the finally block can close the reader whether mapping
            // succeeds or throws; it stays null if GetDataReader itself fails.
            SqlDataReader sqlReader = null;
            List<GECFComandos> comandos = new List<GECFComandos>();
            try
            {
                StringBuilder sqlConsulta = new StringBuilder();
                // '0001' is the same Funcao value GetComandoEcf passes as @Venda and excludes, so
                // the two methods split the queue between them; ORDER BY [Nsu] with TOP 1 makes
                // the lowest pending Nsu come out first.
                sqlConsulta.AppendLine("SELECT TOP 1 * FROM [G-ECF Comandos] WHERE [Servidor G-ECF] = @ServidorGECF AND [Finalizado] = 0 AND Funcao = '0001' ORDER BY [Nsu]");

                List<SqlParameter> listaParametros = new List<SqlParameter>();
                // The machine name from Config.ConsultaNomePC must match [Servidor G-ECF] exactly
                // as stored, or no commands are found for this station.
                listaParametros.Add(new SqlParameter()
                {
                    ParameterName = "@ServidorGECF",
                    SqlDbType = SqlDbType.VarChar,
                    Value = Config.ConsultaNomePC()
                });

                // Executes on the inherited Conn; the reader must be closed before that connection
                // can serve another reader, which the finally block below handles.
                sqlReader = Conn.GetDataReader(sqlConsulta.ToString(), listaParametros);

                // Runs at most once because the query returns at most one row.
                while (sqlReader.Read())
                {
                    // Tef and TefPorDll are read through ToStringDBNull before ToBoolean, unlike
                    // Finalizado, Conta or Vinculado, which go straight to ToBoolean; keep that
                    // path if the column type is changed, since the conversion result depends on
                    // the input type.
                    comandos.Add(new GECFComandos()
                    {
                        Nsu = ExtensionsMethods.ToInt32(sqlReader["Nsu"]),
                        Funcao = ExtensionsMethods.ToStringDBNull(sqlReader["Funcao"]),
                        DataHora = ExtensionsMethods.ToDateTime(sqlReader["Data/Hora"]),
                        ServidorGECF = ExtensionsMethods.ToStringDBNull(sqlReader["Servidor G-ECF"]),
                        NumCupom = ExtensionsMethods.ToStringDBNull(sqlReader["Nº Cupom"]),
                        StringConexao = ExtensionsMethods.ToStringDBNull(sqlReader["Conexao"]),
                        Finalizado = ExtensionsMethods.ToBoolean(sqlReader["Finalizado"]),
                        Tef = ExtensionsMethods.ToBoolean(ExtensionsMethods.ToStringDBNull(sqlReader["TEF"])),
                        ContraVale = ExtensionsMethods.ToBoolean(sqlReader["Contra Vale"]),
                        Conta = ExtensionsMethods.ToBoolean(sqlReader["Conta"]),
                        TipoTef = ExtensionsMethods.ToStringDBNull(sqlReader["Tipo TEF"]),
                        Vinculado = ExtensionsMethods.ToBoolean(sqlReader["Vinculado"]),
                        NomeGerencial = ExtensionsMethods.ToStringDBNull(sqlReader["Nome Gerencial"]),
                        TefPorDll = ExtensionsMethods.ToBoolean(ExtensionsMethods.ToStringDBNull(sqlReader["TefPorDll"])),
                        GuidVendaGravar = ExtensionsMethods.ToStringDBNull(sqlReader["GuidVenda"])
                    });
                }
            }
            catch (Exception ex)
            {
                // Rethrows any SQL or conversion error to the caller; the finally block still
                // closes the reader first.
                throw ex;
            }
            finally
            {
                // Runs on success and on failure, so the reader never outlives this call.
                if (sqlReader != null) sqlReader.Close();
            }
            // An empty list means nothing with Funcao '0001' is pending for this machine.
            return comandos;
        }

        /// <summary>
        /// The oldest pending command other than a sale for this workstation, with what the G-ECF
        /// manager needs to carry it out (its data in [G-ECF Pagamentos] is read by GetVenda); null
        /// when none is queued.
        /// </summary>
        public GECFComandos GetComandoEcf()
        {
            // Both values go in without an explicit SqlDbType, so ADO.NET infers the type from the
            // .NET strings.
            List<SqlParameter> listaParametros = new List<SqlParameter>();
            listaParametros.Add(new SqlParameter("@ServidorGECF", Config.ConsultaNomePC()));
            // The Funcao value excluded below; every other pending Funcao for this machine is
            // eligible.
            listaParametros.Add(new SqlParameter("@Venda", "0001"));

            // The using block disposes the reader on both return paths, including the early return
            // of null.
            using (SqlDataReader sqlReader = Conn.GetDataReader("SELECT TOP 1 * FROM [G-ECF Comandos] WHERE [Servidor G-ECF] = @ServidorGECF AND [Finalizado] = 0 AND [Funcao] <> @Venda ORDER BY [Nsu]", listaParametros))
            {
                // No pending non-'0001' command for this machine gives null, not an empty object.
                if (!sqlReader.Read()) return null;
                // Only five fields are filled; DataHora, Tef, StringConexao and the rest keep
                // their defaults, so callers needing them must read them elsewhere.
                return new GECFComandos()
                {
                    Nsu = ExtensionsMethods.ToInt32(sqlReader["Nsu"]),
                    Funcao = ExtensionsMethods.ToStringDBNull(sqlReader["Funcao"]),
                    NumCupom = ExtensionsMethods.ToStringDBNull(sqlReader["Nº Cupom"]),
                    Vinculado = ExtensionsMethods.ToBoolean(sqlReader["Vinculado"]),
                    NomeGerencial = ExtensionsMethods.ToStringDBNull(sqlReader["Nome Gerencial"])
                };
            }
        }

        /// <summary>
        /// Keeps the CNPJ the manager's ECF answers with in its settings, where the tills read it.
        /// </summary>
        public void GravarCnpjEcf(string cnpj)
        {
            // A null cnpj is passed as-is to the SqlParameter.
            List<SqlParameter> listaParametros = new List<SqlParameter>();
            listaParametros.Add(new SqlParameter("@Cnpj", cnpj));
            // The UPDATE has no WHERE clause, so every row of [G-ECF Configurações] receives the
            // same CNPJ.
            Conn.ExecutarComando("UPDATE [G-ECF Configurações] SET [CNPJ_ECF] = @Cnpj", listaParametros);
        }

        /// <summary>
        /// Builds the sale for one Nsu from [G-ECF Pagamentos], attaching item lines for the given
        /// loja and the card split; loja only affects GetProdutosVenda, which joins [Estoque] on
        /// it. Returns an empty list when no payment row exists for the Nsu.
        /// </summary>
        public List<Venda> GetVenda(int nsu, int loja)
        {
            SqlDataReader sqlReader = null;
            List<Venda> vendas = new List<Venda>();
            try
            {
                StringBuilder sqlConsulta = new StringBuilder();

                // Column list for the payment row; Sinal is a constant 0 and is not read back
                // below.
                sqlConsulta.AppendLine("SELECT [Nsu] ");
                sqlConsulta.AppendLine("    ,[Dinheiro]  ");
                sqlConsulta.AppendLine("    ,[Cheque]  ");
                sqlConsulta.AppendLine("    ,[Cartao]  ");
                sqlConsulta.AppendLine("    ,[Ticket]  ");
                sqlConsulta.AppendLine("    ,[Contra Vale]  ");
                sqlConsulta.AppendLine("    ,[Assinada]   ");
                sqlConsulta.AppendLine("    ,[Cortesia]   ");
                sqlConsulta.AppendLine("    ,0 AS [Sinal]   ");
                sqlConsulta.AppendLine("    ,[Acrescimo/Desconto]  ");
                sqlConsulta.AppendLine("    ,[Acrescimo]  ");
                sqlConsulta.AppendLine("    ,[CPF]    ");
                sqlConsulta.AppendLine("    ,[Tela]  ");
                // ISNULL turns a missing table number into 0 so ToInt32 always receives a number.
                sqlConsulta.AppendLine("    ,ISNULL([Mesa], 0) AS Mesa  ");
                sqlConsulta.AppendLine("    ,[Texto Promocional]  ");
                sqlConsulta.AppendLine("    ,[Cliente]   ");
                sqlConsulta.AppendLine("    ,[Endereco]   ");
                sqlConsulta.AppendLine("    ,[Contra Vale Retorno]  ");
                sqlConsulta.AppendLine("    ,[Texto Gerencial]  ");
                sqlConsulta.AppendLine("    ,[Numero Inicio]  ");
                sqlConsulta.AppendLine("    ,[Numero Fim]  ");
                sqlConsulta.AppendLine("    ,[Por Serial]   ");
                sqlConsulta.AppendLine("    ,[Consumacao]  ");
                sqlConsulta.AppendLine("    ,[TaxaEntrega]    ");
                sqlConsulta.AppendLine("    ,[ValorTotalConta]   ");
                sqlConsulta.AppendLine("    ,[ValorSubTotalConta]   ");
                sqlConsulta.AppendLine("    ,[Cidade]   ");
                sqlConsulta.AppendLine("    ,[nomeSetorVenda]   ");
                // TaxaServico and AcrescimoFracionado are defaulted to 0 in SQL; other money
                // columns reach ToDecimal as stored, nulls included.
                sqlConsulta.AppendLine("    ,ISNULL([TaxaServico], 0) AS TaxaServico   ");
                sqlConsulta.AppendLine("    ,ISNULL([AcrescimoFracionado], 0) AS AcrescimoFracionado   ");
                sqlConsulta.AppendLine("    ,[GuidVenda]");
                sqlConsulta.AppendLine("FROM [G-ECF Pagamentos] ");
                // Every row for this Nsu is returned; if the table held two, the list would carry
                // two sales each with the same products and cards.
                sqlConsulta.AppendLine("WHERE [Nsu] = @nsu ");

                List<SqlParameter> listaParametros = new List<SqlParameter>();
                // Typed as Int, matching the int nsu passed in.
                listaParametros.Add(new SqlParameter()
                {
                    ParameterName = "@nsu",
                    SqlDbType = SqlDbType.Int,
                    Value = nsu
                });

                // This reader stays open for the whole loop while nested queries run, which is why
                // those queries go through a separate ConnectionManager.
                sqlReader = Conn.GetDataReader(sqlConsulta.ToString(), listaParametros);

                while (sqlReader.Read())
                {
                    // One Venda per payment row; ViasCliente and ViasEstabelecimento are left for
                    // GetViasCliente to fill.
                    Venda venda = new Venda();

                    venda.Nsu = ExtensionsMethods.ToInt32(sqlReader["Nsu"]);
                    // Read before the other amounts but independent of them; the order of these
                    // assignments does not matter except for the Acrescimo flag below.
                    venda.TaxaServico = ExtensionsMethods.ToDecimal(sqlReader["TaxaServico"]);
                    venda.Cidade = ExtensionsMethods.ToStringDBNull(sqlReader["Cidade"]);
                    venda.Dinheiro = ExtensionsMethods.ToDecimal(sqlReader["Dinheiro"]);
                    venda.Cheque = ExtensionsMethods.ToDecimal(sqlReader["Cheque"]);
                    venda.Cartao = ExtensionsMethods.ToDecimal(sqlReader["Cartao"]);
                    venda.Ticket = ExtensionsMethods.ToDecimal(sqlReader["Ticket"]);
                    venda.ContraVale = ExtensionsMethods.ToDecimal(sqlReader["Contra Vale"]);
                    venda.Assinada = ExtensionsMethods.ToDecimal(sqlReader["Assinada"]);
                    venda.Cortesia = ExtensionsMethods.ToDecimal(sqlReader["Cortesia"]);
                    // The flag must be read first because it decides where the single amount
                    // column is stored.
                    venda.IsAcrescimo = ExtensionsMethods.ToBoolean(sqlReader["Acrescimo"]);

                    // One column holds either an increase or a discount: with Acrescimo true and
                    // 5.00 stored, ValorAcrescimo becomes 5.00 and ValorDesconto keeps its
                    // default; with false, the same 5.00 lands in ValorDesconto.
                    if (venda.IsAcrescimo)
                        venda.ValorAcrescimo = ExtensionsMethods.ToDecimal(sqlReader["Acrescimo/Desconto"]);
                    else
                        venda.ValorDesconto = ExtensionsMethods.ToDecimal(sqlReader["Acrescimo/Desconto"]);

                    venda.Cpf = ExtensionsMethods.ToStringDBNull(sqlReader["CPF"]);
                    venda.Tela = ExtensionsMethods.ToStringDBNull(sqlReader["Tela"]);
                    // Never null here because the query wrapped Mesa in ISNULL.
                    venda.Mesa = ExtensionsMethods.ToInt32(sqlReader["Mesa"]);
                    venda.TextoPromocional = ExtensionsMethods.ToStringDBNull(sqlReader["Texto Promocional"]);
                    venda.Cliente = ExtensionsMethods.ToStringDBNull(sqlReader["Cliente"]);
                    venda.Endereco = ExtensionsMethods.ToStringDBNull(sqlReader["Endereco"]);
                    venda.ContraVeleRetorno = ExtensionsMethods.ToDecimal(sqlReader["Contra Vale Retorno"]);
                    venda.TextoGerencial = ExtensionsMethods.ToStringDBNull(sqlReader["Texto Gerencial"]);
                    // NumeroInicio and NumeroFinal come from [Numero Inicio] and [Numero Fim];
                    // together with IsPorSerial they are copied as stored, with no check that
                    // start is below end.
                    venda.NumeroInicio = ExtensionsMethods.ToInt32(sqlReader["Numero Inicio"]);
                    venda.NumeroFinal = ExtensionsMethods.ToInt32(sqlReader["Numero Fim"]);
                    venda.IsPorSerial = ExtensionsMethods.ToBoolean(sqlReader["Por Serial"]);
                    venda.ValorConsumacao = ExtensionsMethods.ToDecimal(sqlReader["Consumacao"]);
                    venda.ValorTaxaEntrega = ExtensionsMethods.ToDecimal(sqlReader["TaxaEntrega"]);
                    venda.ValorTotalConta = ExtensionsMethods.ToDecimal(sqlReader["ValorTotalConta"]);
                    venda.ValorSubtotalConta = ExtensionsMethods.ToDecimal(sqlReader["ValorSubTotalConta"]);
                    // Runs a second query per payment row while this reader is still open; it
                    // needs the same loja the caller passed, since item lines whose product has no
                    // [Estoque] row for that loja are dropped.
                    venda.Produtos = GetProdutosVenda(ExtensionsMethods.ToInt32(sqlReader["Nsu"]), loja);
                    venda.NomeSetorVenda = ExtensionsMethods.ToStringDBNull(sqlReader["nomeSetorVenda"]);
                    venda.AcrescimoFracionado = ExtensionsMethods.ToDecimal(sqlReader["AcrescimoFracionado"]);
                    // Card lines come from [GECFCartoes] by the same Nsu; an empty list means no
                    // card split was queued.
                    venda.Cartoes = GetCartoes(ExtensionsMethods.ToInt32(sqlReader["Nsu"]));
                    // A fresh, empty DadosECF per sale; nothing here fills it.
                    venda.DadosEcf = new DadosECF();
                    // This GUID is the key GetViasCliente later uses against [PagamentoTefDll]; a
                    // null value there finds no receipts.
                    venda.GuidVendaGravar = ExtensionsMethods.ToStringDBNull(sqlReader["GuidVenda"]);
                    vendas.Add(venda);
                }
            }
            catch (Exception ex)
            {
                // Errors from this query or from the nested product and card queries all surface
                // here; the finally still closes the outer reader.
                throw ex;
            }
            finally
            {
                // Closes only the outer reader; the nested methods close their own.
                if (sqlReader != null) sqlReader.Close();
            }
            // Usually zero or one sale, depending on how many payment rows share the Nsu.
            return vendas;
        }

        /// <summary>
        /// Fills venda.ViasCliente and venda.ViasEstabelecimento from every [PagamentoTefDll] row
        /// with the sale's GuidVenda, modifying the passed object instead of returning a value.
        /// </summary>
        public void GetViasCliente(Venda venda)
        {
            SqlDataReader sqlReader = null;
            // Two parallel lists: entry i of each comes from the same payment row, so the customer
            // and establishment copies stay paired by index.
            List<string> viasCliente = new List<string>();
            List<string> viasEstabelecimento = new List<string>();
            try
            {
                StringBuilder ssql = new StringBuilder();
                ssql.Append("SELECT * FROM [PagamentoTefDll] WHERE [GuidVenda] = @GuidVenda");

                List<SqlParameter> listaParametros = new List<SqlParameter>();
                // A null GUID becomes DBNull, and "= NULL" matches no rows under SQL Server's
                // default ANSI_NULLS setting, so both lists come back empty.
                listaParametros.Add(new SqlParameter()
                {
                    ParameterName = "@GuidVenda",
                    SqlDbType = SqlDbType.VarChar,
                    Value = (object)venda.GuidVendaGravar ?? DBNull.Value
                });

                sqlReader = Conn.GetDataReader(ssql.ToString(), listaParametros);
                // One entry per TEF payment; a sale paid with two cards yields two entries in each
                // list.
                while (sqlReader.Read())
                {
                    viasCliente.Add(ExtensionsMethods.ToStringDBNull(sqlReader["ComprovanteCliente"]));
                    viasEstabelecimento.Add(ExtensionsMethods.ToStringDBNull(sqlReader["ComprovanteEstabelecimento"]));
                }
                // Assigned even when empty, replacing any lists the sale held before; on an
                // exception neither property is changed.
                venda.ViasCliente = viasCliente;
                venda.ViasEstabelecimento = viasEstabelecimento;
            }
            catch (Exception ex)
            {
                // Rethrows to the caller after the finally closes the reader.
                throw ex;
            }
            finally
            {
                // Closes the reader on every path.
                if (sqlReader != null) sqlReader.Close();
            }
        }

        /// <summary>
        /// Reads the card name and amount for each [GECFCartoes] row of one Nsu; called by GetVenda
        /// while its own reader is still open, hence the separate connection manager.
        /// </summary>
        private List<Cartao> GetCartoes(int nsu)
        {
            SqlDataReader sqlReader = null;
            List<Cartao> cartoes = new List<Cartao>();

            try
            {
                // A new manager per call keeps this query off the Conn whose reader GetVenda is
                // still iterating.
                GerenciadorDeConexoes.ConnectionManager conexao = new GerenciadorDeConexoes.ConnectionManager();
                StringBuilder ssql = new StringBuilder();

                // The Nsu is placed into the SQL text after crtNumero, not passed as a parameter;
                // no parameter list is used for this query.
                ssql.AppendFormat("SELECT * FROM [GECFCartoes] WHERE [NSU] = {0}", nsu.ToString().crtNumero());

                // Null is passed as the parameter list because the value is already in the SQL
                // text.
                sqlReader = conexao.GetDataReader(ssql.ToString(), null);

                while (sqlReader.Read())
                {
                    Cartao cartao = new Cartao();

                    // Taken from the argument, not from the row, so every card carries the Nsu
                    // that was asked for.
                    cartao.NSU = nsu;
                    // Plain ToString on the column, so a NULL name becomes an empty string through
                    // DBNull.ToString rather than null.
                    cartao.NomeCartao = sqlReader["NomeCartao"].ToString();
                    cartao.ValorCartao = ExtensionsMethods.ToDecimal(sqlReader["ValorCartao"]);

                    cartoes.Add(cartao);
                }

                // Returning inside the try still runs the finally, so the reader is closed before
                // the list reaches the caller.
                return cartoes;
            }
            catch (Exception ex)
            {
                // Rethrows; the finally has already closed the reader.
                throw ex;
            }
            finally
            {
                // Closes the reader whether the method returns or throws.
                if (sqlReader != null) sqlReader.Close();
            }
        }

        /// <summary>
        /// Builds the item lines for an Nsu: the queued products in [G-ECF Dados] plus up to three
        /// extra lines made from the payment row's Consumacao, TaxaServico and TaxaEntrega. Every
        /// line takes its tax and promotion fields from [Estoque] for the given loja, and a line
        /// with no matching [Estoque] row is dropped by the inner joins.
        /// </summary>
        public List<ProdutoVenda> GetProdutosVenda(int nsu, int loja)
        {
            SqlDataReader sqlReader = null;
            List<ProdutoVenda> produtos = new List<ProdutoVenda>();
            try
            {
                // Separate manager, like GetCartoes, so this can run while GetVenda's reader is
                // open.
                GerenciadorDeConexoes.ConnectionManager conexao = new GerenciadorDeConexoes.ConnectionManager();
                StringBuilder ssql = new StringBuilder();
                // The weekday is computed once on the server, so promotion choice follows the
                // database server's clock, not the client's.
                ssql.AppendLine(" DECLARE @DiaDaSemana AS INT ");
                // DATEPART(weekday) depends on the server's DATEFIRST setting; the CASE below
                // treats 1 as Sunday, which holds under the default US English setting (DATEFIRST
                // 7).
                ssql.AppendLine(" SET @DiaDaSemana = (SELECT DATEPART(weekday, GETDATE())) ");
                // The derived table x unions four branches with identical column lists in the same
                // order; UNION ALL matches by position, so a column added to one branch must be
                // added at the same place in all four.
                ssql.AppendLine(" SELECT x.* ");
                ssql.AppendLine(" FROM ( ");
                ssql.AppendLine("     SELECT g.[Nsu] ");
                // The three flags tell real products (all 0) apart from the consumption, service
                // and delivery lines, each of which sets exactly one flag to 1.
                ssql.AppendLine("         ,0 as IsServico ");
                ssql.AppendLine("         ,0 as IsDiferencaConsumacao ");
                ssql.AppendLine("         ,0 as IsEntrega ");
                ssql.AppendLine("         ,g.[Valor] ");
                ssql.AppendLine("         ,g.[Código Produto] ");
                ssql.AppendLine("         ,g.[Nome Produto] ");
                ssql.AppendLine("         ,g.[Tributo] ");
                ssql.AppendLine("         ,g.[Imposto] ");
                // The stored original price is exposed as [Preço], the name the mapping below
                // reads for every branch.
                ssql.AppendLine("         ,g.[PrecoOriginal] AS [Preço] ");
                ssql.AppendLine("         ,g.[Quantidade] ");
                ssql.AppendLine("         ,g.[Contador Inteiros] ");
                ssql.AppendLine("         ,g.[1/3] ");
                ssql.AppendLine("         ,g.[Cancelado] ");
                ssql.AppendLine("         ,g.[Desconto] ");
                // Acrescimo is always zero money in all branches; CONVERT gives the column a money
                // type for the union.
                ssql.AppendLine("         ,CONVERT(MONEY, 0) AS Acrescimo ");
                ssql.AppendLine("         ,g.[TEF] ");
                ssql.AppendLine("         ,g.[cpfSocioTorcedor] ");
                ssql.AppendLine("         ,g.[descontoSocioTorcedor] ");
                ssql.AppendLine("         ,e.[Imposto] AS ImpostoOriginal ");
                ssql.AppendLine("         ,e.[Tributo] AS TributoOriginal ");
                ssql.AppendLine("         ,e.[Texto Fiscal] ");
                ssql.AppendLine("         ,e.[Unidade] ");
                ssql.AppendLine("         ,e.[CFOP_Venda] ");
                ssql.AppendLine("         ,e.[CST_CSOSN_Venda] ");
                ssql.AppendLine("         ,e.[CST_PIS] ");
                ssql.AppendLine("         ,e.[PIS_Tipo_Calculo] ");
                ssql.AppendLine("         ,e.[PIS_valor] ");
                ssql.AppendLine("         ,e.[PIS] ");
                ssql.AppendLine("         ,e.[TIPO_ITEM] ");
                ssql.AppendLine("         ,e.[CST_COFINS] ");
                ssql.AppendLine("         ,e.[COFINS_Tipo_Calculo] ");
                ssql.AppendLine("         ,e.[COFINS_valor] ");
                ssql.AppendLine("         ,e.[COFINS] ");
                ssql.AppendLine("         ,e.[PER_REDUCAO_BC_ICMS] ");
                ssql.AppendLine("         ,e.[CSOSN] ");
                ssql.AppendLine("         ,e.[BC_ICMSST_Entrada] ");
                ssql.AppendLine("         ,e.[Valor_ICMSST_Entrada] ");
                ssql.AppendLine("         ,ISNULL(e.[Cod_Fornecedor_ST], 0) AS Cod_Fornecedor_ST ");
                ssql.AppendLine("         ,ISNULL(e.[NF_Fornec_ST], '') AS NF_Fornec_ST ");
                ssql.AppendLine("         ,ISNULL(e.[Serie_NF_ST], '') AS Serie_NF_ST ");
                // Picks the promotion flag for today's weekday, with NULL treated as no promotion;
                // the same CASE is repeated in every branch.
                ssql.AppendLine("         ,CASE  ");
                ssql.AppendLine("             WHEN @DiaDaSemana = 1 ");
                ssql.AppendLine(" \t            THEN ISNULL(e.[Promo Domingo], 0) ");
                ssql.AppendLine("             WHEN @DiaDaSemana = 2 ");
                ssql.AppendLine(" \t            THEN ISNULL(e.[Promo Segunda], 0) ");
                ssql.AppendLine("             WHEN @DiaDaSemana = 3 ");
                ssql.AppendLine(" \t            THEN ISNULL(e.[Promo Terça], 0) ");
                ssql.AppendLine("             WHEN @DiaDaSemana = 4 ");
                ssql.AppendLine(" \t            THEN ISNULL(e.[Promo Quarta], 0) ");
                ssql.AppendLine("             WHEN @DiaDaSemana = 5 ");
                ssql.AppendLine(" \t            THEN ISNULL(e.[Promo Quinta], 0) ");
                ssql.AppendLine("             WHEN @DiaDaSemana = 6 ");
                ssql.AppendLine(" \t            THEN ISNULL(e.[Promo Sexta], 0) ");
                ssql.AppendLine("             WHEN @DiaDaSemana = 7 ");
                ssql.AppendLine(" \t            THEN ISNULL(e.[Promo Sabado], 0) ");
                ssql.AppendLine("             END AS [Promocao] ");
                // The promotion fields use ISNULL defaults so the conversions below never see
                // NULL; dates and hours default to ''.
                ssql.AppendLine("         ,ISNULL(e.[Promo Preço], 0) AS [Preco_Promo] ");
                ssql.AppendLine("         ,ISNULL(e.[Promo Habilitado], 0) AS [PromocaoHabilitada] ");
                ssql.AppendLine("         ,ISNULL(e.[Promo Data Inicio], '') AS [PromoDataInicio] ");
                ssql.AppendLine("         ,ISNULL(e.[Promo Data Fim], '') AS [PromoDataFim] ");
                ssql.AppendLine("         ,ISNULL(e.[Promo Hora Inicio], '') AS [PromoHoraInicio] ");
                ssql.AppendLine("         ,ISNULL(e.[Promo Hora Fim], '') AS [PromoHoraFim] ");
                ssql.AppendLine("         ,ISNULL(e.[Promo Percentual], 0) AS [PromoPercentual] ");
                // Real items: queued lines of this Nsu joined to their [Estoque] record in this
                // loja.
                ssql.AppendLine("     FROM [G-ECF Dados] g ");
                ssql.AppendLine("     INNER JOIN [Estoque] e ON ( ");
                ssql.AppendLine("             g.[Código Produto] = e.[Código Produto] ");
                // loja and nsu are int values concatenated straight into the SQL text; no
                // parameter list is used for this query.
                ssql.AppendLine("             AND e.[Loja] = " + loja);
                ssql.AppendLine("             ) ");
                // Filters the product branch to the requested sale.
                ssql.AppendLine("     WHERE g.[Nsu] = " + nsu);
                ssql.AppendLine("     UNION ALL ");
                // Consumption line: exists only when the payment row's Consumacao is above zero
                // and an [Estoque] row with product code 999 exists in the loja.
                ssql.AppendLine("     SELECT g.[Nsu] ");
                ssql.AppendLine("         ,0 as IsServico ");
                ssql.AppendLine("         ,1 as IsDiferencaConsumacao ");
                ssql.AppendLine("         ,0 as IsEntrega ");
                ssql.AppendLine("         ,0 AS Valor ");
                ssql.AppendLine("         ,e.[Código Produto] ");
                ssql.AppendLine("         ,e.[Nome Produto] ");
                ssql.AppendLine("         ,e.[Tributo] ");
                ssql.AppendLine("         ,e.[Imposto] ");
                // Price 1 with the amount as quantity makes price times quantity equal the amount:
                // Consumacao 30.00 gives Preço 1 and Quantidade 30.00, while Valor stays 0.
                ssql.AppendLine("         ,1 AS [Preço] ");
                ssql.AppendLine("         ,g.[Consumacao] AS [Quantidade] ");
                // Sequence number placed after the real items: COUNT of the sale's joined product
                // rows plus one, so three product lines give 4; the service and delivery branches
                // compute the same value, so all three extra lines share it.
                ssql.AppendLine("         ,CONVERT(VARCHAR, ( ");
                ssql.AppendLine(" \t            SELECT COUNT(NSU) ");
                ssql.AppendLine(" \t            FROM [G-ECF Dados] g ");
                ssql.AppendLine(" \t            INNER JOIN [Estoque] e ON ( ");
                ssql.AppendLine(" \t\t\t            G.[Código Produto] = e.[Código Produto] ");
                ssql.AppendLine("                        AND e.[Loja] = " + loja);
                ssql.AppendLine(" \t\t\t            ) ");
                ssql.AppendLine("                WHERE g.[Nsu] = " + nsu);
                ssql.AppendLine(" \t            ) + 1) AS [Contador Inteiros] ");
                ssql.AppendLine("         ,0 AS [1/3] ");
                ssql.AppendLine("         ,0 AS [Cancelado] ");
                ssql.AppendLine("         ,0 AS [Desconto] ");
                ssql.AppendLine("         ,CONVERT(MONEY, 0) AS Acrescimo ");
                ssql.AppendLine("         ,0 AS [TEF] ");
                // Zero CPF and discount fields keep the column count and types aligned with the
                // product branch.
                ssql.AppendLine("         ,0 AS [cpfSocioTorcedor] ");
                ssql.AppendLine("         ,0 AS [descontoSocioTorcedor] ");
                ssql.AppendLine("         ,e.[Imposto] AS ImpostoOriginal ");
                ssql.AppendLine("         ,e.[Tributo] AS TributoOriginal ");
                ssql.AppendLine("         ,e.[Texto Fiscal] ");
                ssql.AppendLine("         ,e.[Unidade] ");
                ssql.AppendLine("         ,e.[CFOP_Venda] ");
                ssql.AppendLine("         ,e.[CST_CSOSN_Venda] ");
                ssql.AppendLine("         ,e.[CST_PIS] ");
                ssql.AppendLine("         ,e.[PIS_Tipo_Calculo] ");
                ssql.AppendLine("         ,e.[PIS_valor] ");
                ssql.AppendLine("         ,e.[PIS] ");
                ssql.AppendLine("         ,e.[TIPO_ITEM] ");
                ssql.AppendLine("         ,e.[CST_COFINS] ");
                ssql.AppendLine("         ,e.[COFINS_Tipo_Calculo] ");
                ssql.AppendLine("         ,e.[COFINS_valor] ");
                ssql.AppendLine("         ,e.[COFINS] ");
                ssql.AppendLine("         ,e.[PER_REDUCAO_BC_ICMS] ");
                ssql.AppendLine("         ,e.[CSOSN] ");
                ssql.AppendLine("         ,e.[BC_ICMSST_Entrada] ");
                ssql.AppendLine("         ,e.[Valor_ICMSST_Entrada] ");
                ssql.AppendLine("         ,ISNULL(e.[Cod_Fornecedor_ST], 0) AS Cod_Fornecedor_ST ");
                ssql.AppendLine("         ,ISNULL(e.[NF_Fornec_ST], '') AS NF_Fornec_ST ");
                ssql.AppendLine("         ,ISNULL(e.[Serie_NF_ST], '') AS Serie_NF_ST ");
                ssql.AppendLine("         ,CASE  ");
                ssql.AppendLine("             WHEN @DiaDaSemana = 1 ");
                ssql.AppendLine(" \t            THEN ISNULL(e.[Promo Domingo], 0) ");
                ssql.AppendLine("             WHEN @DiaDaSemana = 2 ");
                ssql.AppendLine(" \t            THEN ISNULL(e.[Promo Segunda], 0) ");
                ssql.AppendLine("             WHEN @DiaDaSemana = 3 ");
                ssql.AppendLine(" \t            THEN ISNULL(e.[Promo Terça], 0) ");
                ssql.AppendLine("             WHEN @DiaDaSemana = 4 ");
                ssql.AppendLine(" \t            THEN ISNULL(e.[Promo Quarta], 0) ");
                ssql.AppendLine("             WHEN @DiaDaSemana = 5 ");
                ssql.AppendLine(" \t            THEN ISNULL(e.[Promo Quinta], 0) ");
                ssql.AppendLine("             WHEN @DiaDaSemana = 6 ");
                ssql.AppendLine(" \t            THEN ISNULL(e.[Promo Sexta], 0) ");
                ssql.AppendLine("             WHEN @DiaDaSemana = 7 ");
                ssql.AppendLine(" \t            THEN ISNULL(e.[Promo Sabado], 0) ");
                ssql.AppendLine("             END AS [Promocao] ");
                ssql.AppendLine("         ,ISNULL(e.[Promo Preço], 0) AS [Preco_Promo] ");
                ssql.AppendLine("         ,ISNULL(e.[Promo Habilitado], 0) AS [PromocaoHabilitada] ");
                ssql.AppendLine("         ,ISNULL(e.[Promo Data Inicio], '') AS [PromoDataInicio] ");
                ssql.AppendLine("         ,ISNULL(e.[Promo Data Fim], '') AS [PromoDataFim] ");
                ssql.AppendLine("         ,ISNULL(e.[Promo Hora Inicio], '') AS [PromoHoraInicio] ");
                ssql.AppendLine("         ,ISNULL(e.[Promo Hora Fim], '') AS [PromoHoraFim] ");
                ssql.AppendLine("         ,ISNULL(e.[Promo Percentual], 0) AS [PromoPercentual] ");
                // The extra lines read from the payment row of the sale, not from [G-ECF Dados].
                ssql.AppendLine("     FROM [G-ECF Pagamentos] g ");
                ssql.AppendLine("     INNER JOIN [Estoque] e ON ( ");
                // The join is on a fixed product code rather than on a column of g; if that code
                // is missing for the loja, the line disappears.
                ssql.AppendLine("             e.[Código Produto] = 999 ");
                ssql.AppendLine("             AND e.[Loja] = " + loja);
                ssql.AppendLine("             ) ");
                ssql.AppendLine("     WHERE g.[Nsu] = " + nsu);
                // A zero or NULL Consumacao yields no row, since NULL > 0 is not true.
                ssql.AppendLine("         AND g.[Consumacao] > 0 ");
                ssql.AppendLine("     UNION ALL ");
                // Service line: same construction as the consumption line, with TaxaServico as
                // quantity and IsServico set.
                ssql.AppendLine("     SELECT g.[Nsu] ");
                ssql.AppendLine("         ,1 as IsServico ");
                ssql.AppendLine("         ,0 as IsDiferencaConsumacao ");
                ssql.AppendLine("         ,0 as IsEntrega ");
                ssql.AppendLine("         ,0 AS Valor ");
                ssql.AppendLine("         ,e.[Código Produto] ");
                ssql.AppendLine("         ,e.[Nome Produto] ");
                ssql.AppendLine("         ,e.[Tributo] ");
                ssql.AppendLine("         ,e.[Imposto] ");
                ssql.AppendLine("         ,1 AS [Preço] ");
                // A service charge of 12.50 becomes Preço 1 and Quantidade 12.50.
                ssql.AppendLine("         ,g.[TaxaServico] AS [Quantidade] ");
                ssql.AppendLine("         ,CONVERT(VARCHAR, ( ");
                ssql.AppendLine(" \t            SELECT COUNT(NSU) ");
                ssql.AppendLine(" \t            FROM [G-ECF Dados] g ");
                ssql.AppendLine(" \t            INNER JOIN [Estoque] e ON ( ");
                ssql.AppendLine(" \t\t\t            G.[Código Produto] = e.[Código Produto] ");
                ssql.AppendLine("                        AND e.[Loja] = " + loja);
                ssql.AppendLine(" \t\t\t            ) ");
                ssql.AppendLine("                WHERE g.[Nsu] = " + nsu);
                ssql.AppendLine(" \t            ) + 1) AS [Contador Inteiros] ");
                ssql.AppendLine("         ,0 AS [1/3] ");
                ssql.AppendLine("         ,0 AS [Cancelado] ");
                ssql.AppendLine("         ,0 AS [Desconto] ");
                ssql.AppendLine("         ,CONVERT(MONEY, 0) AS Acrescimo ");
                ssql.AppendLine("         ,0 AS [TEF] ");
                ssql.AppendLine("         ,0 AS [cpfSocioTorcedor] ");
                ssql.AppendLine("         ,0 AS [descontoSocioTorcedor] ");
                ssql.AppendLine("         ,e.[Imposto] AS ImpostoOriginal ");
                ssql.AppendLine("         ,e.[Tributo] AS TributoOriginal ");
                ssql.AppendLine("         ,e.[Texto Fiscal] ");
                ssql.AppendLine("         ,e.[Unidade] ");
                ssql.AppendLine("         ,e.[CFOP_Venda] ");
                ssql.AppendLine("         ,e.[CST_CSOSN_Venda] ");
                ssql.AppendLine("         ,e.[CST_PIS] ");
                ssql.AppendLine("         ,e.[PIS_Tipo_Calculo] ");
                ssql.AppendLine("         ,e.[PIS_valor] ");
                ssql.AppendLine("         ,e.[PIS] ");
                ssql.AppendLine("         ,e.[TIPO_ITEM] ");
                ssql.AppendLine("         ,e.[CST_COFINS] ");
                ssql.AppendLine("         ,e.[COFINS_Tipo_Calculo] ");
                ssql.AppendLine("         ,e.[COFINS_valor] ");
                ssql.AppendLine("         ,e.[COFINS] ");
                ssql.AppendLine("         ,e.[PER_REDUCAO_BC_ICMS] ");
                ssql.AppendLine("         ,e.[CSOSN] ");
                ssql.AppendLine("         ,e.[BC_ICMSST_Entrada] ");
                ssql.AppendLine("         ,e.[Valor_ICMSST_Entrada] ");
                ssql.AppendLine("         ,ISNULL(e.[Cod_Fornecedor_ST], 0) AS Cod_Fornecedor_ST ");
                ssql.AppendLine("         ,ISNULL(e.[NF_Fornec_ST], '') AS NF_Fornec_ST ");
                ssql.AppendLine("         ,ISNULL(e.[Serie_NF_ST], '') AS Serie_NF_ST ");
                ssql.AppendLine("         ,CASE  ");
                ssql.AppendLine("             WHEN @DiaDaSemana = 1 ");
                ssql.AppendLine(" \t            THEN ISNULL(e.[Promo Domingo], 0) ");
                ssql.AppendLine("             WHEN @DiaDaSemana = 2 ");
                ssql.AppendLine(" \t            THEN ISNULL(e.[Promo Segunda], 0) ");
                ssql.AppendLine("             WHEN @DiaDaSemana = 3 ");
                ssql.AppendLine(" \t            THEN ISNULL(e.[Promo Terça], 0) ");
                ssql.AppendLine("             WHEN @DiaDaSemana = 4 ");
                ssql.AppendLine(" \t            THEN ISNULL(e.[Promo Quarta], 0) ");
                ssql.AppendLine("             WHEN @DiaDaSemana = 5 ");
                ssql.AppendLine(" \t            THEN ISNULL(e.[Promo Quinta], 0) ");
                ssql.AppendLine("             WHEN @DiaDaSemana = 6 ");
                ssql.AppendLine(" \t            THEN ISNULL(e.[Promo Sexta], 0) ");
                ssql.AppendLine("             WHEN @DiaDaSemana = 7 ");
                ssql.AppendLine(" \t            THEN ISNULL(e.[Promo Sabado], 0) ");
                ssql.AppendLine("             END AS [Promocao] ");
                ssql.AppendLine("         ,ISNULL(e.[Promo Preço], 0) AS [Preco_Promo] ");
                ssql.AppendLine("         ,ISNULL(e.[Promo Habilitado], 0) AS [PromocaoHabilitada] ");
                ssql.AppendLine("         ,ISNULL(e.[Promo Data Inicio], '') AS [PromoDataInicio] ");
                ssql.AppendLine("         ,ISNULL(e.[Promo Data Fim], '') AS [PromoDataFim] ");
                ssql.AppendLine("         ,ISNULL(e.[Promo Hora Inicio], '') AS [PromoHoraInicio] ");
                ssql.AppendLine("         ,ISNULL(e.[Promo Hora Fim], '') AS [PromoHoraFim] ");
                ssql.AppendLine("         ,ISNULL(e.[Promo Percentual], 0) AS [PromoPercentual] ");
                ssql.AppendLine("     FROM [G-ECF Pagamentos] g ");
                ssql.AppendLine("     INNER JOIN [Estoque] e ON ( ");
                ssql.AppendLine("             e.[Código Produto] = 999 ");
                ssql.AppendLine("             AND e.[Loja] = " + loja);
                ssql.AppendLine("             ) ");
                ssql.AppendLine("     WHERE g.[Nsu] = " + nsu);
                // No service line when TaxaServico is zero or NULL.
                ssql.AppendLine("         AND g.[TaxaServico] > 0 ");
                ssql.AppendLine("     UNION ALL ");
                // Delivery line: same construction again, with TaxaEntrega as quantity and
                // IsEntrega set.
                ssql.AppendLine("     SELECT g.[Nsu] ");
                ssql.AppendLine("         ,0 as IsServico ");
                ssql.AppendLine("         ,0 as IsDiferencaConsumacao ");
                ssql.AppendLine("         ,1 as IsEntrega ");
                ssql.AppendLine("         ,0 AS Valor ");
                ssql.AppendLine("         ,e.[Código Produto] ");
                ssql.AppendLine("         ,e.[Nome Produto] ");
                ssql.AppendLine("         ,e.[Tributo] ");
                ssql.AppendLine("         ,e.[Imposto] ");
                ssql.AppendLine("         ,1 AS [Preço] ");
                // A delivery fee of 8.00 becomes Preço 1 and Quantidade 8.00.
                ssql.AppendLine("         ,g.[TaxaEntrega] AS [Quantidade] ");
                ssql.AppendLine("         ,CONVERT(VARCHAR, ( ");
                ssql.AppendLine(" \t            SELECT COUNT(NSU) ");
                ssql.AppendLine(" \t            FROM [G-ECF Dados] g ");
                ssql.AppendLine(" \t            INNER JOIN [Estoque] e ON ( ");
                ssql.AppendLine(" \t\t\t            G.[Código Produto] = e.[Código Produto] ");
                ssql.AppendLine("                        AND e.[Loja] = " + loja);
                ssql.AppendLine(" \t\t\t            ) ");
                ssql.AppendLine("                WHERE g.[Nsu] = " + nsu);
                ssql.AppendLine(" \t            ) + 1) AS [Contador Inteiros] ");
                ssql.AppendLine("         ,0 AS [1/3] ");
                ssql.AppendLine("         ,0 AS [Cancelado] ");
                ssql.AppendLine("         ,0 AS [Desconto] ");
                ssql.AppendLine("         ,CONVERT(MONEY, 0) AS Acrescimo ");
                ssql.AppendLine("         ,0 AS [TEF] ");
                ssql.AppendLine("         ,0 AS [cpfSocioTorcedor] ");
                ssql.AppendLine("         ,0 AS [descontoSocioTorcedor] ");
                ssql.AppendLine("         ,e.[Imposto] AS ImpostoOriginal ");
                ssql.AppendLine("         ,e.[Tributo] AS TributoOriginal ");
                ssql.AppendLine("         ,e.[Texto Fiscal] ");
                ssql.AppendLine("         ,e.[Unidade] ");
                ssql.AppendLine("         ,e.[CFOP_Venda] ");
                ssql.AppendLine("         ,e.[CST_CSOSN_Venda] ");
                ssql.AppendLine("         ,e.[CST_PIS] ");
                ssql.AppendLine("         ,e.[PIS_Tipo_Calculo] ");
                ssql.AppendLine("         ,e.[PIS_valor] ");
                ssql.AppendLine("         ,e.[PIS] ");
                ssql.AppendLine("         ,e.[TIPO_ITEM] ");
                ssql.AppendLine("         ,e.[CST_COFINS] ");
                ssql.AppendLine("         ,e.[COFINS_Tipo_Calculo] ");
                ssql.AppendLine("         ,e.[COFINS_valor] ");
                ssql.AppendLine("         ,e.[COFINS] ");
                ssql.AppendLine("         ,e.[PER_REDUCAO_BC_ICMS] ");
                ssql.AppendLine("         ,e.[CSOSN] ");
                ssql.AppendLine("         ,e.[BC_ICMSST_Entrada] ");
                ssql.AppendLine("         ,e.[Valor_ICMSST_Entrada] ");
                ssql.AppendLine("         ,ISNULL(e.[Cod_Fornecedor_ST], 0) AS Cod_Fornecedor_ST ");
                ssql.AppendLine("         ,ISNULL(e.[NF_Fornec_ST], '') AS NF_Fornec_ST ");
                ssql.AppendLine("         ,ISNULL(e.[Serie_NF_ST], '') AS Serie_NF_ST ");
                ssql.AppendLine("         ,CASE  ");
                ssql.AppendLine("             WHEN @DiaDaSemana = 1 ");
                ssql.AppendLine(" \t            THEN ISNULL(e.[Promo Domingo], 0) ");
                ssql.AppendLine("             WHEN @DiaDaSemana = 2 ");
                ssql.AppendLine(" \t            THEN ISNULL(e.[Promo Segunda], 0) ");
                ssql.AppendLine("             WHEN @DiaDaSemana = 3 ");
                ssql.AppendLine(" \t            THEN ISNULL(e.[Promo Terça], 0) ");
                ssql.AppendLine("             WHEN @DiaDaSemana = 4 ");
                ssql.AppendLine(" \t            THEN ISNULL(e.[Promo Quarta], 0) ");
                ssql.AppendLine("             WHEN @DiaDaSemana = 5 ");
                ssql.AppendLine(" \t            THEN ISNULL(e.[Promo Quinta], 0) ");
                ssql.AppendLine("             WHEN @DiaDaSemana = 6 ");
                ssql.AppendLine(" \t            THEN ISNULL(e.[Promo Sexta], 0) ");
                ssql.AppendLine("             WHEN @DiaDaSemana = 7 ");
                ssql.AppendLine(" \t            THEN ISNULL(e.[Promo Sabado], 0) ");
                ssql.AppendLine("             END AS [Promocao] ");
                ssql.AppendLine("         ,ISNULL(e.[Promo Preço], 0) AS [Preco_Promo] ");
                ssql.AppendLine("         ,ISNULL(e.[Promo Habilitado], 0) AS [PromocaoHabilitada] ");
                ssql.AppendLine("         ,ISNULL(e.[Promo Data Inicio], '') AS [PromoDataInicio] ");
                ssql.AppendLine("         ,ISNULL(e.[Promo Data Fim], '') AS [PromoDataFim] ");
                ssql.AppendLine("         ,ISNULL(e.[Promo Hora Inicio], '') AS [PromoHoraInicio] ");
                ssql.AppendLine("         ,ISNULL(e.[Promo Hora Fim], '') AS [PromoHoraFim] ");
                ssql.AppendLine("         ,ISNULL(e.[Promo Percentual], 0) AS [PromoPercentual] ");
                ssql.AppendLine("     FROM [G-ECF Pagamentos] g ");
                ssql.AppendLine("     INNER JOIN [Estoque] e ON ( ");
                // Unlike the other two extra lines, the delivery line takes its fiscal data from
                // product code 997.
                ssql.AppendLine("             e.[Código Produto] = 997 ");
                ssql.AppendLine("             AND e.[Loja] = " + loja);
                ssql.AppendLine("             ) ");
                ssql.AppendLine("     WHERE g.[Nsu] = " + nsu);
                // No delivery line when TaxaEntrega is zero or NULL.
                ssql.AppendLine("         AND g.[TaxaEntrega] > 0 ");
                ssql.AppendLine("     ) x ");
                // Sorts by the sequence number; the extra lines tie with each other, so their
                // relative order is not fixed by this clause.
                ssql.AppendLine(" ORDER BY x.[Contador Inteiros] ");

                // Null parameter list, as all values are already in the SQL text.
                sqlReader = conexao.GetDataReader(ssql.ToString(), null);
                // One ProdutoVenda per row of the union, so extra lines come back as ordinary
                // products distinguished only by their flags.
                while (sqlReader.Read())
                {
                    ProdutoVenda produto = new ProdutoVenda();

                    produto.Nsu = ExtensionsMethods.ToInt32(sqlReader["Nsu"]);
                    // Cancelado is turned into the string "S" or "N", not kept as a boolean.
                    produto.Cancelado = ExtensionsMethods.ToBoolean(sqlReader["Cancelado"]) ? "S" : "N";
                    produto.ImpostoOriginal = ExtensionsMethods.ToDecimal(sqlReader["ImpostoOriginal"]);
                    produto.TributoOriginal = ExtensionsMethods.ToStringDBNull(sqlReader["TributoOriginal"]);
                    // The extra lines supply a literal 0 here, so their CPF is 0.
                    produto.CpfSocioTorcedor = ExtensionsMethods.ToInt64(sqlReader["cpfSocioTorcedor"]);
                    produto.DescontoSocioTorcedor = ExtensionsMethods.ToDecimal(sqlReader["descontoSocioTorcedor"]);
                    produto.Valor = ExtensionsMethods.ToDecimal(sqlReader["Valor"]);
                    produto.CodigoProduto = ExtensionsMethods.ToInt64(sqlReader["Código Produto"]);
                    produto.NomeProduto = ExtensionsMethods.ToStringDBNull(sqlReader["Nome Produto"]);
                    produto.PerReducaoBcIcms = ExtensionsMethods.ToDecimal(sqlReader["PER_REDUCAO_BC_ICMS"]);
                    produto.Tributo = ExtensionsMethods.ToStringDBNull(sqlReader["Tributo"]);
                    produto.IsCsosn = ExtensionsMethods.ToBoolean(sqlReader["CSOSN"]);
                    produto.CfopVenda = ExtensionsMethods.ToStringDBNull(sqlReader["CFOP_Venda"]);
                    produto.CstCsosnVenda = ExtensionsMethods.ToStringDBNull(sqlReader["CST_CSOSN_Venda"]);
                    produto.Imposto = ExtensionsMethods.ToDecimal(sqlReader["Imposto"]);
                    // "promocao" and "preco_promo" differ in case from the SQL aliases; the
                    // SqlDataReader indexer falls back to a case-insensitive match, so they still
                    // resolve.
                    produto.IsPromocao = ExtensionsMethods.ToBoolean(sqlReader["promocao"]);
                    produto.PrecoPromocao = ExtensionsMethods.ToDecimal(sqlReader["preco_promo"]);

                    produto.PromocaoHabilitada = ExtensionsMethods.ToBoolean(sqlReader["PromocaoHabilitada"]);
                    // The default '' from the ISNULL above is what reaches ToDateTime when no
                    // promotion date is set.
                    produto.PromoDataInicio = ExtensionsMethods.ToDateTime(sqlReader["PromoDataInicio"]);
                    produto.PromoDataFim = ExtensionsMethods.ToDateTime(sqlReader["PromoDataFim"]);
                    // Keeps only the time of day: a stored 14:30:00 on any date becomes TimeSpan
                    // 14:30:00; ToDateTime is called three times on the same column.
                    produto.PromoHoraInicio = new TimeSpan(ExtensionsMethods.ToDateTime(sqlReader["PromoHoraInicio"]).Hour, ExtensionsMethods.ToDateTime(sqlReader["PromoHoraInicio"]).Minute, ExtensionsMethods.ToDateTime(sqlReader["PromoHoraInicio"]).Second);
                    produto.PromoHoraFim = new TimeSpan(ExtensionsMethods.ToDateTime(sqlReader["PromoHoraFim"]).Hour, ExtensionsMethods.ToDateTime(sqlReader["PromoHoraFim"]).Minute, ExtensionsMethods.ToDateTime(sqlReader["PromoHoraFim"]).Second);
                    // PromoPercentual is stored as a boolean here, a flag rather than a percentage
                    // value.
                    produto.PromoPercentual = ExtensionsMethods.ToBoolean(sqlReader["PromoPercentual"]);
                    // For real items this is [PrecoOriginal]; for the extra lines it is the
                    // literal 1.
                    produto.Preco = ExtensionsMethods.ToDecimal(sqlReader["Preço"]);
                    produto.Quantidade = ExtensionsMethods.ToDecimal(sqlReader["Quantidade"]);
                    // Read as Int32 even though the extra lines produce it as VARCHAR in SQL.
                    produto.ContadorInteiros = ExtensionsMethods.ToInt32(sqlReader["Contador Inteiros"]);
                    produto.UmTerco = ExtensionsMethods.ToBoolean(sqlReader["1/3"]);
                    produto.Desconto = ExtensionsMethods.ToDecimal(sqlReader["Desconto"]);
                    produto.Acrescimo = ExtensionsMethods.ToDecimal(sqlReader["Acrescimo"]);
                    produto.Tef = ExtensionsMethods.ToBoolean(sqlReader["TEF"]);
                    produto.TextoFiscal = ExtensionsMethods.ToStringDBNull(sqlReader["Texto Fiscal"]);
                    produto.Unidade = ExtensionsMethods.ToStringDBNull(sqlReader["Unidade"]);
                    produto.CstPis = ExtensionsMethods.ToStringDBNull(sqlReader["CST_PIS"]);
                    produto.PisTipoCalculo = ExtensionsMethods.ToStringDBNull(sqlReader["PIS_Tipo_Calculo"]);
                    produto.PisValor = ExtensionsMethods.ToDecimal(sqlReader["PIS_valor"]);
                    produto.Pis = ExtensionsMethods.ToDecimal(sqlReader["PIS"]);
                    produto.TipoItem = ExtensionsMethods.ToStringDBNull(sqlReader["TIPO_ITEM"]);
                    produto.CstCofins = ExtensionsMethods.ToStringDBNull(sqlReader["CST_COFINS"]);
                    produto.CofinsTipoCalculo = ExtensionsMethods.ToStringDBNull(sqlReader["COFINS_Tipo_Calculo"]);
                    produto.CofinsValor = ExtensionsMethods.ToDecimal(sqlReader["COFINS_valor"]);
                    produto.Cofins = ExtensionsMethods.ToDecimal(sqlReader["COFINS"]);
                    produto.BcIcmsStEntrada = ExtensionsMethods.ToDecimal(sqlReader["BC_ICMSST_Entrada"]);
                    produto.ValorIcmsStEntrada = ExtensionsMethods.ToDecimal(sqlReader["Valor_ICMSST_Entrada"]);
                    produto.CodFornecedorST = ExtensionsMethods.ToInt32(sqlReader["Cod_Fornecedor_ST"]);
                    produto.NfFornecedorST = ExtensionsMethods.ToStringDBNull(sqlReader["NF_Fornec_ST"]);
                    produto.SerieNfST = ExtensionsMethods.ToStringDBNull(sqlReader["Serie_NF_ST"]);
                    // The three flags let later code tell the extra lines apart from sold products
                    // without checking product codes.
                    produto.IsServico = ExtensionsMethods.ToBoolean(sqlReader["IsServico"]);
                    produto.IsDiferencaConsumacao = ExtensionsMethods.ToBoolean(sqlReader["IsDiferencaConsumacao"]);
                    produto.IsEntrega = ExtensionsMethods.ToBoolean(sqlReader["IsEntrega"]);
                    // A fresh, empty DadosECF per line, as in GetVenda.
                    produto.DadosEcf = new DadosECF();

                    produtos.Add(produto);
                }
            }
            catch (Exception ex)
            {
                // Rethrows after the finally closes the reader.
                throw ex;
            }
            finally
            {
                // Closes the reader on every path.
                if (sqlReader != null) sqlReader.Close();
            }
            // Empty when the Nsu has no matched items and no positive Consumacao, TaxaServico or
            // TaxaEntrega.
            return produtos;
        }

        /// <summary>
        /// Removes an Nsu from all four queue tables and records it in [G-ECF Realizados] with the
        /// printer's COO, serial and number; returns true on completion, and otherwise throws
        /// rather than returning false.
        /// </summary>
        public bool ExcluirFilaGecf(int nsu, string numSerieEcf, string funcao, string coo, string numeroEcf)
        {
            try
            {
                // Item lines go first; after this GetProdutosVenda returns only the extra lines
                // for the Nsu, and none once the payment row is also gone.
                string sqlConsulta = "DELETE FROM [G-ECF Dados] " +
                                     "WHERE [Nsu] = " + nsu.ToString().C_numCampo(false);

                Conn.ExecutarComando(sqlConsulta, null);

                // The payment row goes next, so GetVenda for this Nsu returns an empty list from
                // here on.
                sqlConsulta = "DELETE FROM [G-ECF Pagamentos] " +
                              "WHERE [Nsu] = " + nsu.ToString().C_numCampo(false);

                Conn.ExecutarComando(sqlConsulta, null);

                // Removing the command row takes the Nsu out of what GetComandos and GetComandoEcf
                // can return.
                sqlConsulta = "DELETE FROM [G-ECF Comandos] " +
                              "WHERE [Nsu] = " + nsu.ToString().C_numCampo(false);

                Conn.ExecutarComando(sqlConsulta, null);

                // Card splits read by GetCartoes are removed last among the queue tables.
                sqlConsulta = "DELETE FROM [GECFCartoes] " +
                              "WHERE [Nsu] = " + nsu.ToString().C_numCampo(false);

                Conn.ExecutarComando(sqlConsulta, null);

                // The history row is inserted only after all four deletes succeeded, since a throw
                // in any of them skips it.
                sqlConsulta = "INSERT INTO [G-ECF Realizados]([Nsu] ";
                sqlConsulta += ",[Funcao] ";
                sqlConsulta += ",[Data/Hora] ";
                sqlConsulta += ",[COO] ";
                sqlConsulta += ",[Serie ECF] ";
                sqlConsulta += ",[Numero ECF]) ";
                sqlConsulta += "VALUES(";
                // Nsu and COO are placed in the text through C_numCampo, while Funcao, serial and
                // number go as parameters.
                sqlConsulta += nsu.ToString().C_numCampo(false);
                sqlConsulta += ",@Funcao";
                sqlConsulta += ",GETDATE()";
                // coo is already a string, so ToString returns it unchanged before C_numCampo.
                sqlConsulta += "," + coo.ToString().C_numCampo(false);
                sqlConsulta += ",@SerieEcf";
                sqlConsulta += ",@NumeroEcf";
                sqlConsulta += ")";

                List<SqlParameter> listaParametros = new List<SqlParameter>();
                // Null strings become empty strings so the insert never receives a null parameter
                // value.
                listaParametros.Add(new SqlParameter("@Funcao", funcao ?? string.Empty));
                listaParametros.Add(new SqlParameter("@SerieEcf", numSerieEcf ?? string.Empty));
                listaParametros.Add(new SqlParameter("@NumeroEcf", numeroEcf ?? string.Empty));

                // Executes the insert on the same inherited Conn as the deletes.
                Conn.ExecutarComando(sqlConsulta, listaParametros);

                // Reached only when every statement ran without an exception.
                return true;
            }
            catch (Exception ex)
            {
                // Any failure, including a partial run, surfaces as an exception from this method.
                throw ex;
            }
        }

        #endregion
    }
}
