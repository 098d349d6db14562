/*
 * Writes and reads ECF log data: item and sale logs are handed to ClasseFuncoesGerais against the
 * local data connection, while coupon renumbering, TEF cleanup, COO updates and the latest
 * summary-map reading are SQL run through ConnectionManager. Each method builds a new
 * ConnectionManager and stores it in the inherited Conn, so afterwards Conn reflects the last
 * method called. In the SQL built here, string values travel as SqlParameters while integer
 * counters are concatenated into the text. Failures are rethrown; the boolean results are true
 * whenever no exception occurs, except where ClasseFuncoesGerais supplies them.
 */
using Util.Conversoes;
using ClassesMisterChefNet;
using GerenciadorDeConexoes;
using Model;
using System;
using System.Collections.Generic;
using System.Data.SqlClient;
using System.Linq;
using System.Text;
using UteisExtensions;

namespace DAL
{
    [Serializable]
    public class EcfLogDAL : DalPadrao
    {
        public EcfLogDAL(ClasseFuncoesGerais comCls) : base(comCls) { }

        /// <summary>
        /// Deletes every PagamentoTefDll row for the sale GUID on the ConexaoDados connection. A
        /// null guidVenda is sent as DBNull, and because '= NULL' is not true under SQL's default
        /// null comparison, no row is deleted in that case.
        /// </summary>
        public void DeletarTefPorDll(string guidVenda, string conexaoGecfRemoto)
        {
            try
            {
                Conn = new ConnectionManager(Configuracoes.Config.ConexaoDados);
                var sb = new StringBuilder();
                sb.Append("DELETE FROM [PagamentoTefDll] WHERE [GuidVenda] = @GuidVenda");
                var parametros = new List<SqlParameter>
                {
                    new SqlParameter("@GuidVenda", (object)guidVenda ?? DBNull.Value)
                };
                Conn.ExecutarComando(sb.ToString(), parametros, false);
            }
            catch (Exception ex)
            {
                throw ex;
            }
        }

        public bool GravaLogItemECF(ProdutoVenda produto, string conexaoGecfRemoto)
        {
            try
            {
                Conn = new ConnectionManager(conexaoGecfRemoto);
                // Flattens the product and its DadosEcf into the positional arguments of
                // ClasseFuncoesGerais.GravaLogItemECF, written against ConexaoDadosLocal, and
                // returns its boolean result unchanged. Numbers become strings through ToString
                // with the current culture. Argument order must match that method's signature
                // exactly, since most arguments are strings and a swap would still compile.
                return ComCls.GravaLogItemECF(Configuracoes.Config.ConexaoDadosLocal,
                    false,
                    produto.DadosEcf.NumSerieECF,
                    produto.DadosEcf.NumeroEcf,
                    produto.DadosEcf.COO,
                    produto.DadosEcf.CCF,
                    produto.ContadorInteiros.ToString(),
                    produto.CodigoProduto.ToString(),
                    produto.NomeProduto,
                    produto.Quantidade.ToString(),
                    produto.Unidade,
                    produto.Preco.ToString(),
                    produto.Desconto.ToString(),
                    produto.Acrescimo.ToString(),
                    produto.Preco.ToString(),
                    produto.Imposto.ToString(),
                    produto.Tributo,
                    produto.Cancelado,
                    produto.QuantidadeCancelada.ToString(),
                    produto.ValorCancelado.ToString(),
                    produto.CancelamentoAcrescimo.ToString(),
                    produto.CasasDecimalQuantidade.ToString(),
                    produto.CasasDecimalValor.ToString(),
                    produto.DadosEcf.DataMovimento,
                    produto.DadosEcf.DataHoraEmissao,
                    produto.DadosEcf.NumCaixa.ToString(),
                    produto.DadosEcf.NumLoja.ToString(),
                    produto.DadosEcf.IsCupomFiscal,
                    produto.DadosEcf.IsPED,
                    produto.DadosEcf.IsCNFM,
                    produto.CfopVenda,
                    produto.CstCsosnVenda,
                    produto.DadosEcf.IsNFe,
                    produto.CstPis,
                    produto.PisTipoCalculo.ToString(),
                    produto.PisValor.ToString(),
                    produto.Pis.ToString(),
                    produto.TipoItem,
                    produto.CstCofins,
                    produto.CofinsTipoCalculo.ToString(),
                    produto.CofinsValor.ToString(),
                    produto.Cofins.ToString(),
                    produto.PerReducaoBcIcms.ToString(),
                    Converters.C_boolCampo(produto.TipoEmissao, false).ToString(),
                    produto.IsCsosn,
                    produto.BcIcmsStEntrada,
                    produto.ValorIcmsStEntrada,
                    produto.CodFornecedorST,
                    produto.NfFornecedorST,
                    produto.SerieNfST);
            }
            catch (Exception ex)
            {
                throw ex;
            }
        }

        public bool InserirEcfLogLocal(Venda venda)
        {
            try
            {
                Conn = new ConnectionManager(venda.ConexaoGecfRemoto);
                // Passes the sale and its DadosEcf positionally to ClasseFuncoesGerais.logECF
                // against ConexaoDadosLocal. The GNF, GRG and CDC flags go through
                // Converters.C_boolCampo with false before becoming strings. The null and 0 near
                // the end fill two slots with fixed values, and logECF's result is returned as is.
                return ComCls.logECF(Configuracoes.Config.ConexaoDadosLocal,
                false,
                venda.DadosEcf.NumSerieECF,
                venda.DadosEcf.CCF,
                venda.DadosEcf.COO,
                venda.DadosEcf.DataHoraEmissao,
                venda.ValorSubtotalConta.ToString(),
                venda.ValorDesconto.ToString(),
                venda.TipoDesconto,
                venda.ValorAcrescimo.ToString(),
                venda.TipoAcrescimo,
                venda.ValorTotalConta.ToString(),
                venda.Cancelado,
                venda.CancelamentoAcrescimo.ToString(),
                venda.OrdemAplicacao.ToString(),
                venda.Cliente,
                venda.Cpf,
                venda.DadosEcf.IsCupomFiscal,
                venda.DadosEcf.DataMovimento,
                venda.DadosEcf.NumCaixa.ToString(),
                venda.DadosEcf.NumLoja.ToString(),
                venda.DadosEcf.NumeroEcf,
                Converters.C_boolCampo(venda.DadosEcf.IsGNF, false).ToString(),
                Converters.C_boolCampo(venda.DadosEcf.IsGRG, false).ToString(),
                Converters.C_boolCampo(venda.DadosEcf.IsCDC, false).ToString(),
                venda.DadosEcf.SimboloReferente,
                venda.DadosEcf.IsSangria,
                venda.DadosEcf.IsSuprimento,
                venda.Dinheiro.ToString(),
                venda.Cheque.ToString(),
                venda.Cartao.ToString(),
                venda.Ticket.ToString(),
                venda.ContraVale.ToString(),
                venda.Assinada.ToString(),
                venda.Cortesia.ToString(),
                venda.DadosEcf.IsPED,
                venda.DadosEcf.IsCNFM,
                venda.DadosEcf.IsEmitido,
                venda.DadosEcf.IsNFe,
                venda.CodigoCliente,
                venda.DadosEcf.NumLojaCliente.ToString(),
                venda.ChaveNfe,
                venda.DataCaixa,
                venda.Periodo,
                venda.NumCupom,
                venda.NumSerieNF,
                venda.NaturezaOperacao,
                venda.InformacaoComplementar,
                venda.TipoEmissao,
                venda.TaxaServico,
                venda.NomeSetorVenda,
                null,
                0,
                venda.GuidVendaGravar);
            }
            catch (Exception ex)
            {
                throw ex;
            }
        }

        /// <summary>
        /// Renumbers rows in ECF Log Local: every row for the given ECF serial whose CCF and COO
        /// both equal nsu gets the real ccf and coo and a new emission time. For example nsu 57,
        /// ccf 120 and coo 4512 turns a row holding CCF 57 and COO 57 into 120 and 4512. Returns
        /// true even when no row matched; errors are rethrown.
        /// </summary>
        public bool AtualizarFechamentoCupom(int nsu, string numSerieEcf, int ccf, int coo, string conexaoGecfRemoto)
        {
            try
            {
                var sb = new StringBuilder();
                sb.AppendLine("UPDATE [ECF Log Local] ");
                sb.AppendLine("SET [CCF] = " + Converters.C_numCampo(ccf.ToString()));
                sb.AppendLine("    ,[COO] = " + Converters.C_numCampo(coo.ToString()));
                // GETDATE() takes the database server's clock, not this machine's.
                sb.AppendLine("    ,[Data/Hora Emissao] = GETDATE() ");
                sb.AppendLine("WHERE ");
                sb.AppendLine("    [Nº Serie ECF] = @NumSerieEcf");
                sb.AppendLine("    AND [CCF] = " + Converters.C_numCampo(nsu.ToString()));
                sb.AppendLine("    AND [COO] = " + Converters.C_numCampo(nsu.ToString()));

                var parametros = new List<SqlParameter>
                {
                    new SqlParameter("@NumSerieEcf", (object)numSerieEcf ?? DBNull.Value)
                };

                // The update runs on the connection string passed in, not on the Conn created by
                // the constructor.
                Conn = new ConnectionManager(conexaoGecfRemoto);
                Conn.ExecutarComando(sb.ToString(), parametros, false);

                return true;
            }
            catch (Exception ex)
            {
                throw ex;
            }
        }

        public MapaResumo GetDadosRecuperacaoArquivoAuxiliarEcf(string numSerieEcf, string conexaoGecfRemoto)
        {
            SqlDataReader spdr = null;
            MapaResumo mp = new MapaResumo();
            try
            {
                var sb = new StringBuilder();
                // Merges the summary maps of Mapa Resumo and Mapa Resumo Local for this serial and
                // keeps one row: highest CRZ first, and among equal CRZ the lowest CRO. For
                // example rows (CRZ 9, CRO 1), (CRZ 10, CRO 2) and (CRZ 10, CRO 1) yield CRZ 10,
                // CRO 1.
                sb.AppendLine(" SELECT TOP 1 x.* FROM (");
                sb.AppendLine(" SELECT [CRZ], [CRO], [COO], [Venda Bruta], [Totalizador Geral] ");
                sb.AppendLine(" FROM [Mapa Resumo] ");
                sb.AppendLine(" WHERE [Nº Serie ECF] = @NumSerieEcf");
                sb.AppendLine(" UNION ALL ");
                sb.AppendLine(" SELECT [CRZ], [CRO], [COO], [Venda Bruta], [Totalizador Geral] ");
                sb.AppendLine(" FROM [Mapa Resumo Local] ");
                sb.AppendLine(" WHERE [Nº Serie ECF] = @NumSerieEcf");
                sb.AppendLine(" ) x");
                sb.AppendLine(" ORDER BY x.[CRZ] DESC, x.[CRO] ");
                var parametros = new List<SqlParameter>
                {
                    new SqlParameter("@NumSerieEcf", (object)numSerieEcf ?? DBNull.Value)
                };
                Conn = new ConnectionManager(conexaoGecfRemoto);
                spdr = Conn.GetDataReader(sb.ToString(), parametros);

                // At most one row comes back; if neither table has rows for the serial, the
                // MapaResumo created at the top is returned without these fields set.
                while (spdr.Read())
                {
                    mp.CRZ = spdr["CRZ"].ToInt32();
                    mp.CRO = spdr["CRO"].ToInt32();
                    mp.COO = spdr["COO"].ToInt32();
                    mp.VendaBruta = spdr["Venda Bruta"].ToDecimal();
                    mp.GrandeTotal = spdr["Totalizador Geral"].ToDecimal();
                }
            }
            catch (Exception ex)
            {
                throw ex;
            }
            finally
            {
                if (spdr != null)
                    spdr.Close();
            }
            return mp;
        }

        /// <summary>
        /// Records the coupon's COO in two steps, in this order:
        /// ClasseFuncoesGerais.EntregaFiscalInsertCOO on the ConexaoDados connection string with
        /// the configured ECF number, then FinalizaCoo. A fresh ClasseFuncoesGerais is used here
        /// instead of ComCls. With no try/catch, a failure in the first step propagates at once and
        /// skips the second; otherwise the result is always true.
        /// </summary>
        public bool EntregaFiscalInsertCOO(int numCupom, int coo, string numSerieEcf, string conexaoGecfRemoto)
        {
            ClasseFuncoesGerais cls = new ClasseFuncoesGerais();
            Conn = new ConnectionManager(Configuracoes.Config.ConexaoDados);
            cls.EntregaFiscalInsertCOO(Conn.ConnectionString,
                numCupom.ToString(),
                true,
                false,
                coo.ToString(),
                numSerieEcf,
                Configuracoes.Config.Config_Perifericos_Numero_ECF,
                false,
                false,
                false, "");
            Conn = new ConnectionManager(conexaoGecfRemoto);
            this.FinalizaCoo(numCupom, coo, numSerieEcf, conexaoGecfRemoto);
            return true;
        }

        /// <summary>
        /// Builds an EXEC of GECF_COO_Update whose four arguments are, in order, numCupom and coo
        /// inlined through Converters.C_numCampo and Util.Numero.banco, then the ECF serial and the
        /// configured ECF number as parameters. AppendLine puts each argument on its own line,
        /// which T-SQL accepts.
        /// </summary>
        public bool FinalizaCoo(int numCupom, int coo, string numSerieEcf, string conexaoGecfRemoto)
        {
            var sb = new StringBuilder();
            sb.AppendLine("Execute GECF_COO_Update ");
            sb.AppendLine(Converters.C_numCampo(numCupom.ToString()));
            sb.AppendLine("," + Util.Numero.banco(coo.ToString()));
            sb.AppendLine(",@NumSerieEcf");
            sb.AppendLine(",@NumeroEcf");

            var parametros = new List<SqlParameter>
            {
                new SqlParameter("@NumSerieEcf", (object)numSerieEcf ?? DBNull.Value),
                new SqlParameter("@NumeroEcf", (object)Configuracoes.Config.Config_Perifericos_Numero_ECF ?? DBNull.Value)
            };

            // The procedure runs on ConexaoDadosLocal, replacing the previous Conn, and the method
            // returns true once the command completes without an exception.
            Conn = new ConnectionManager(Configuracoes.Config.ConexaoDadosLocal);
            Conn.ExecutarComando(sb.ToString(), parametros, false);

            return true;
        }
    }
}
