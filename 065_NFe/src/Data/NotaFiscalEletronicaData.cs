/*
 * Writes the fiscal data of one electronic invoice to SQL Server through stored procedures over
 * two connections: the default Conexao and one built from Config.ConexaoDadosLocal.
 * SalvarDadosFiscais passes transport, return and referenced-document data to private inserir
 * overloads on the default connection. It then writes one log header and one log row per item on
 * the local connection. Salvar replaces the invoice's item rows by deleting and then reinserting
 * them, and RemoverNFe deletes the invoice data on the default connection and then on the local
 * one. The class holds no fields; each method that runs a procedure opens its own Conexao, and
 * rows are linked by GuidNFe, with the inserts also sending GuidVenda.
 */
using System;
using System.Collections.Generic;
using System.Linq;
using EmissorEletronico;
using EmissorEletronico.Common;
using EmissorEletronico.Enum;
using DevExpress.XtraEditors;
using System.Windows.Forms;
using EmissorEletronico.Common.Tributos;

using RenroNex.Extensions;
using ClassesMisterChefNet.Configuracoes;
using NFe.Util;
using System.Windows.Forms.VisualStyles;
using System.Data.SqlClient;
using System.Data;
using System.Drawing.Imaging;

namespace NFe.Data
{
    /// <summary>
    /// Has no constructor or fields, so every call depends only on its arguments and on the static
    /// Config and SessionMisterChef values read at call time.
    /// </summary>
    public class NotaFiscalEletronicaData
    {
        #region "Inserts"

        /// <summary>
        /// Runs five writes in a fixed order: transport, return and referenced documents on the
        /// default connection, then the log header and the item log rows on the local connection.
        /// Each write opens its own connection, and nothing here wraps them in one transaction, so
        /// if a later step throws, the rows written by earlier steps stay. nfe.Transporte and
        /// nfe.DadosNotaFiscalEletronica are read without null checks, so both must be set.
        /// </summary>
        public void SalvarDadosFiscais(NotaFiscalEletronicaDTO nfe)
        {
            // Overload resolution picks inserir by the static type of the first argument:
            // TransporteDTO here, then DevolucaoDTO and the documents list on the next two lines.
            inserir(nfe.Transporte, nfe.GuidNFe, nfe.GuidVenda);
            inserir(nfe.DadosNotaFiscalEletronica.Devolucao, nfe.GuidNFe, nfe.GuidVenda);
            // The invoice's own data is passed along because each referenced NF row records the
            // number of the invoice being issued.
            inserir(nfe.DocumentosReferenciado, nfe.GuidNFe, nfe.DadosNotaFiscalEletronica, nfe.GuidVenda);
            // The header goes in before the item rows, and both use the local connection rather
            // than the default one.
            inserirEcfLog(nfe, nfe.GuidNFe);
            InserirEcfItemLog(nfe);
        }

        /// <summary>
        /// Inserts one transport row via p_inserir_transportadora. The procedure receives the same
        /// set of parameters in every case. A missing vehicle becomes DBNull for plate, UF and
        /// RNTC, while a missing volume becomes zeros and empty strings rather than NULL. The
        /// transport object itself is read with no null guard.
        /// </summary>
        private void inserir(TransporteDTO transporte, System.Guid guidNfe, System.Guid guidVenda)
        {
            var conexao = new Conexao();
            var comando = conexao.m_conn.CreateCommand();
            comando.CommandText = "p_inserir_transportadora";

            // ModalidadeFrete is the only transport field read directly, without going through
            // Veiculo or Volume, and it is always sent.
            var parametro = new SqlParameter("@ModalidadeFrete", SqlDbType.Int);
            parametro.Value = transporte.ModalidadeFrete;
            comando.Parameters.Add(parametro);

            // With no vehicle the three vehicle parameters are still added, as DBNull, so both
            // branches give the procedure the same parameter names.
            if (transporte.Veiculo == null)
            {
                parametro = new SqlParameter("@Placa", SqlDbType.NVarChar);
                parametro.Value = DBNull.Value;
                comando.Parameters.Add(parametro);

                parametro = new SqlParameter("@UF", SqlDbType.NVarChar);
                parametro.Value = DBNull.Value;
                comando.Parameters.Add(parametro);

                parametro = new SqlParameter("@RNTC", SqlDbType.NVarChar);
                parametro.Value = DBNull.Value;
                comando.Parameters.Add(parametro);
            }
            else
            {
                parametro = new SqlParameter("@Placa", SqlDbType.NVarChar);
                parametro.Value = transporte.Veiculo.Placa;
                comando.Parameters.Add(parametro);

                parametro = new SqlParameter("@UF", SqlDbType.NVarChar);
                parametro.Value = transporte.Veiculo.UF;
                comando.Parameters.Add(parametro);

                parametro = new SqlParameter("@RNTC", SqlDbType.NVarChar);
                parametro.Value = transporte.Veiculo.RNTC;
                comando.Parameters.Add(parametro);
            }

            parametro = new SqlParameter("@Quantidade", SqlDbType.Int);
            // Quantity falls back to 0 when Volume is null and also when Volume exists but
            // Quantidade has no value. For example, a Volume with Quantidade null and PesoBruto
            // 12.5 sends @Quantidade 0 and @PesoBruto 12.5.
            parametro.Value = transporte.Volume == null || !transporte.Volume.Quantidade.HasValue ? 0 : transporte.Volume.Quantidade;
            comando.Parameters.Add(parametro);

            parametro = new SqlParameter("@Especie", SqlDbType.NVarChar);
            // When Volume exists, its Especie is passed as it is, with no empty-string fallback.
            // Only a null Volume produces string.Empty, and Marca and Numeracao below follow the
            // same rule.
            parametro.Value = transporte.Volume != null ? transporte.Volume.Especie : string.Empty;
            comando.Parameters.Add(parametro);

            parametro = new SqlParameter("@Marca", SqlDbType.NVarChar);
            parametro.Value = transporte.Volume != null ? transporte.Volume.Marca : string.Empty;
            comando.Parameters.Add(parametro);

            parametro = new SqlParameter("@Numeracao", SqlDbType.NVarChar);
            parametro.Value = transporte.Volume != null ? transporte.Volume.Numeracao : string.Empty;
            comando.Parameters.Add(parametro);

            parametro = new SqlParameter("@PesoLiquido", SqlDbType.Decimal);
            // Both weights fall back to 0.00m under the same two conditions as the quantity: no
            // Volume, or a weight with no value.
            parametro.Value = transporte.Volume == null || !transporte.Volume.PesoLiquido.HasValue ? 0.00m : transporte.Volume.PesoLiquido;
            comando.Parameters.Add(parametro);

            parametro = new SqlParameter("@PesoBruto", SqlDbType.Decimal);
            parametro.Value = transporte.Volume == null || !transporte.Volume.PesoBruto.HasValue ? 0.00m : transporte.Volume.PesoBruto;
            comando.Parameters.Add(parametro);

            parametro = new SqlParameter("@Operador", SqlDbType.NVarChar);
            // The operator is taken from Config.ConfigUsuarioNome. The referenced coupon insert
            // uses SessionMisterChef.NomeUsuarioLogado instead.
            parametro.Value = Config.ConfigUsuarioNome;
            comando.Parameters.Add(parametro);

            // GuidNFe and GuidVenda link this transport row to the invoice and to the sale.
            parametro = new SqlParameter("@GuidNFe", SqlDbType.UniqueIdentifier);
            parametro.Value = guidNfe;
            comando.Parameters.Add(parametro);

            parametro = new SqlParameter("@GuidVenda", SqlDbType.UniqueIdentifier);
            parametro.Value = guidVenda;
            comando.Parameters.Add(parametro);

            // CommandType is set after the parameters are added; it only has to be in place before
            // ExecutaComando runs the command.
            comando.CommandType = CommandType.StoredProcedure;
            conexao.ExecutaComando(comando);
            conexao.m_conn.Close();
        }

        /// <summary>
        /// Inserts the return note data via P_Inserir_Devolucao, or returns without touching the
        /// database when the invoice has no Devolucao. Emitente must be set because its Codigo is
        /// read.
        /// </summary>
        private void inserir(DevolucaoDTO _devolucao, System.Guid guidNfe, System.Guid guidVenda)
        {
            if (_devolucao == null)
                return;

            var conexao = new Conexao();
            var comando = conexao.m_conn.CreateCommand();
            comando.CommandText = "P_Inserir_Devolucao";

            var parametro = new SqlParameter("@NumeroNF", SqlDbType.BigInt);
            parametro.Value = _devolucao.Numero;
            comando.Parameters.Add(parametro);

            parametro = new SqlParameter("@DataEmissao", SqlDbType.DateTime);
            parametro.Value = _devolucao.DataEmissao;
            comando.Parameters.Add(parametro);

            // Modelo, Operacao and Emissao are enums cast to int, so the procedure receives their
            // numeric codes and not their names.
            parametro = new SqlParameter("@ModeloNF", SqlDbType.Int);
            parametro.Value = (int)_devolucao.Modelo;
            comando.Parameters.Add(parametro);

            parametro = new SqlParameter("@TipoOperacao", SqlDbType.Int);
            parametro.Value = (int)_devolucao.Operacao;
            comando.Parameters.Add(parametro);

            parametro = new SqlParameter("@SerieNF", SqlDbType.Int);
            parametro.Value = _devolucao.Serie;
            comando.Parameters.Add(parametro);

            parametro = new SqlParameter("@TipoEmissao", SqlDbType.Int);
            parametro.Value = (int)_devolucao.Emissao;
            comando.Parameters.Add(parametro);

            parametro = new SqlParameter("@Emitente", SqlDbType.Int);
            parametro.Value = _devolucao.Emitente.Codigo;
            comando.Parameters.Add(parametro);

            // The access key is sent as VarChar here, while the referenced NF-e insert sends its
            // key as NVarChar.
            parametro = new SqlParameter("@ChaveAcesso", SqlDbType.VarChar);
            parametro.Value = _devolucao.ChaveAcesso;
            comando.Parameters.Add(parametro);

            parametro = new SqlParameter("@GuidNFe", SqlDbType.UniqueIdentifier);
            parametro.Value = guidNfe;
            comando.Parameters.Add(parametro);

            parametro = new SqlParameter("@GuidVenda", SqlDbType.UniqueIdentifier);
            parametro.Value = guidVenda;
            comando.Parameters.Add(parametro);

            comando.CommandType = CommandType.StoredProcedure;
            conexao.ExecutaComando(comando);
        }

        /// <summary>
        /// Sends each referenced document to the matching overload by its runtime type.
        /// CupomReferenciadoDTO goes to P_Inserir_CupomReferenciado and NFReferenciadaDTO goes to
        /// NFe_Referenciada_Insert. A null list writes nothing, an empty list loops zero times, and
        /// an item of any other IDocumentoReferenciadoDTO type is skipped. Each item opens its own
        /// connection, so three documents mean three separate calls.
        /// </summary>
        private void inserir(List<IDocumentoReferenciadoDTO> documentosReferenciado, System.Guid guidNfe, DadosNotaFiscalEletronicaDTO dadosNF, System.Guid guidVenda)
        {
            if (documentosReferenciado == null)
                return;

            foreach (var item in documentosReferenciado)
            {
                // The casts are needed because overloads are bound at compile time. Calling
                // inserir with the interface-typed item would match none of the overloads.
                if (item is CupomReferenciadoDTO)
                    inserir((CupomReferenciadoDTO)item, guidNfe, guidVenda);
                else if (item is NFReferenciadaDTO)
                    inserir((NFReferenciadaDTO)item, guidNfe, dadosNF, guidVenda);
            }
        }

        /// <summary>
        /// Inserts one referenced fiscal coupon via P_Inserir_CupomReferenciado. Modelo and Emissao
        /// are nullable and read with .Value, so both must have values; otherwise
        /// InvalidOperationException is thrown before anything is sent. Emitente must also be set.
        /// </summary>
        private void inserir(CupomReferenciadoDTO cupom, System.Guid guidNfe, System.Guid guidVenda)
        {
            var conexao = new Conexao();
            var comando = conexao.m_conn.CreateCommand();
            comando.CommandText = "P_Inserir_CupomReferenciado";

            var parametro = new SqlParameter("@NumeroEcf", SqlDbType.Int);
            parametro.Value = cupom.NumeroECF;
            comando.Parameters.Add(parametro);

            // CaixaEcf is declared SmallInt, so the coupon's cashier number has to fit that range
            // when the command runs.
            parametro = new SqlParameter("@CaixaEcf", SqlDbType.SmallInt);
            parametro.Value = cupom.CaixaECF;
            comando.Parameters.Add(parametro);

            parametro = new SqlParameter("@NumeroCoo", SqlDbType.BigInt);
            parametro.Value = cupom.NumeroCOO;
            comando.Parameters.Add(parametro);

            parametro = new SqlParameter("@NumeroSerieEcf", SqlDbType.NVarChar);
            parametro.Value = cupom.NumeroSerieECF;
            comando.Parameters.Add(parametro);

            // .Value unwraps the nullable enum and the cast sends its numeric code; TipoEmissao
            // below is handled the same way.
            parametro = new SqlParameter("@ModeloNfe", SqlDbType.Int);
            parametro.Value = (int)cupom.Modelo.Value;
            comando.Parameters.Add(parametro);

            parametro = new SqlParameter("@DataEmissao", SqlDbType.DateTime);
            parametro.Value = cupom.DataEmissao;
            comando.Parameters.Add(parametro);

            parametro = new SqlParameter("@TipoEmissao", SqlDbType.Int);
            parametro.Value = (int)cupom.Emissao.Value;
            comando.Parameters.Add(parametro);

            parametro = new SqlParameter("@CodigoEmitente", SqlDbType.BigInt);
            parametro.Value = cupom.Emitente.Codigo;
            comando.Parameters.Add(parametro);

            parametro = new SqlParameter("@GuidNFe", SqlDbType.UniqueIdentifier);
            parametro.Value = guidNfe;
            comando.Parameters.Add(parametro);

            parametro = new SqlParameter("@Operador", SqlDbType.NVarChar);
            parametro.Value = SessionMisterChef.NomeUsuarioLogado;
            comando.Parameters.Add(parametro);

            parametro = new SqlParameter("@GuidVenda", SqlDbType.UniqueIdentifier);
            parametro.Value = guidVenda;
            comando.Parameters.Add(parametro);

            comando.CommandType = CommandType.StoredProcedure;
            conexao.ExecutaComando(comando);
        }

        /// <summary>
        /// Inserts one referenced NF-e via NFe_Referenciada_Insert. The row pairs the number of the
        /// invoice being issued, taken from DadosNF, with the number, date, series and access key
        /// of the referenced note. It also stamps the row with the selected store and
        /// Config.CaixaNumero.
        /// </summary>
        private void inserir(NFReferenciadaDTO item, System.Guid guidNfe, DadosNotaFiscalEletronicaDTO DadosNF, System.Guid guidVenda)
        {
            var conexao = new Conexao();
            var comando = conexao.m_conn.CreateCommand();
            comando.CommandText = "NFe_Referenciada_Insert";
            comando.CommandType = CommandType.StoredProcedure;

            // @numeroNfeOriginal is the number of the invoice being issued, not of the referenced
            // note; the referenced note's own number follows in @numeroNfeReferenciada.
            var parametro = new SqlParameter("@numeroNfeOriginal", SqlDbType.BigInt);
            parametro.Value = DadosNF.NumeroNotaFiscalEletronica;
            comando.Parameters.Add(parametro);

            parametro = new SqlParameter("@dataNfeEmitida", SqlDbType.SmallDateTime);
            // ToShortDateString followed by Convert.ToDateTime drops the time of day, using the
            // current culture both ways. For example, a call at 14:35 sends the same day at 00:00.
            parametro.Value = Convert.ToDateTime(DateTime.Now.ToShortDateString());
            comando.Parameters.Add(parametro);

            // For a note issued by this store, the supplier code is the selected store; otherwise
            // it is the referenced note's Emitente code. GetValueOrDefault yields the enum's
            // default for a null Emissao, and the HasValue test keeps a null Emissao out of the
            // first branch whatever that default is. For example, EmissaoPropria with selected
            // store 3 sends @codigoFornecedor 3.
            if (item.Emissao.GetValueOrDefault() == TipoEmissaoEnum.EmissaoPropria
                && item.Emissao.HasValue)
            {
                parametro = new SqlParameter("@codigoFornecedor", SqlDbType.Int);
                parametro.Value = SessionMisterChef.CodigoLojaSelecionada;
                comando.Parameters.Add(parametro);
            }
            else
            {
                // This branch reads item.Emitente.Codigo, so references not issued by this store,
                // including those with a null Emissao, need an Emitente.
                parametro = new SqlParameter("@codigoFornecedor", SqlDbType.Int);
                parametro.Value = item.Emitente.Codigo;
                comando.Parameters.Add(parametro);
            }

            parametro = new SqlParameter("@numeroNfeReferenciada", SqlDbType.BigInt);
            parametro.Value = item.Numero;
            comando.Parameters.Add(parametro);

            parametro = new SqlParameter("@dataNfeReferenciada", SqlDbType.SmallDateTime);
            parametro.Value = item.DataEmissao;
            comando.Parameters.Add(parametro);

            parametro = new SqlParameter("@tipoOperacaoNfeReferenciada", SqlDbType.Bit);
            parametro.Value = item.Operacao;
            comando.Parameters.Add(parametro);

            parametro = new SqlParameter("@emitenteNfeReferenciada", SqlDbType.Bit);
            parametro.Value = item.Emissao;
            comando.Parameters.Add(parametro);

            // The model goes in as its description text, whereas the coupon insert sends the model
            // as a numeric code.
            parametro = new SqlParameter("@codigoModeloNfeReferenciada", SqlDbType.NVarChar);
            parametro.Value = item.ModeloDescricao;
            comando.Parameters.Add(parametro);

            parametro = new SqlParameter("@serieNfeReferenciada", SqlDbType.NVarChar);
            parametro.Value = item.Serie;
            comando.Parameters.Add(parametro);

            // No subseries is recorded; this parameter is always an empty string.
            parametro = new SqlParameter("@subserieNfeReferenciada", SqlDbType.NVarChar);
            parametro.Value = string.Empty;
            comando.Parameters.Add(parametro);

            parametro = new SqlParameter("@loja", SqlDbType.Int);
            parametro.Value = SessionMisterChef.CodigoLojaSelecionada;
            comando.Parameters.Add(parametro);

            // ChaveAcesso.ToString() needs a non-null key; a null ChaveAcesso throws before the
            // insert runs.
            parametro = new SqlParameter("@ChaveAcesso", SqlDbType.NVarChar);
            parametro.Value = item.ChaveAcesso.ToString();
            comando.Parameters.Add(parametro);

            parametro = new SqlParameter("@GuidNFe", SqlDbType.UniqueIdentifier);
            parametro.Value = guidNfe;
            comando.Parameters.Add(parametro);

            // The cashier number comes from Config, while the store comes from the session, so
            // both reflect the settings at call time rather than the DTO.
            parametro = new SqlParameter("@numeroCaixa", SqlDbType.Int);
            parametro.Value = Config.CaixaNumero;
            comando.Parameters.Add(parametro);

            parametro = new SqlParameter("@GuidVenda", SqlDbType.UniqueIdentifier);
            parametro.Value = guidVenda;
            comando.Parameters.Add(parametro);

            conexao.ExecutaComando(comando);
            conexao.m_conn.Close();
        }

        private void inserirEcfLog(NotaFiscalEletronicaDTO nfe, System.Guid guidNfe)
        {
            // The local connection puts the header in the same database as the item log rows,
            // which RemoverNFeLocal later clears.
            var conexao = new Conexao(Config.ConexaoDadosLocal);
            var comando = conexao.m_conn.CreateCommand();
            comando.CommandText = "P_Inserir_EcfLogLocal";

            var parametro = new SqlParameter("@AcrescimoSubtotal", SqlDbType.Money);
            parametro.Value = nfe.Totais == null ? 0.00m : nfe.Totais.Acrescimo;
            comando.Parameters.Add(parametro);

            parametro = new SqlParameter("@BCICMS", SqlDbType.Decimal);
            // When Totais is set, TotalICMS is read as well, here for the base and later for the
            // ICMS value, so a Totais without TotalICMS throws.
            parametro.Value = nfe.Totais == null ? 0.00m : nfe.Totais.TotalICMS.BaseCalculoICMS;
            comando.Parameters.Add(parametro);

            parametro = new SqlParameter("@Frete", SqlDbType.Decimal);
            parametro.Value = (nfe.Totais == null ? 0.00m : nfe.Totais.Frete);
            comando.Parameters.Add(parametro);

            parametro = new SqlParameter("@DescontoSubtotal", SqlDbType.Money);
            parametro.Value = (nfe.Totais == null ? 0.00m : nfe.Totais.Desconto);
            comando.Parameters.Add(parametro);

            parametro = new SqlParameter("@Cod_Inf_Compl", SqlDbType.VarChar);
            // A null complementary text is sent as an empty string rather than NULL; the fiscal
            // additional text on the next parameter follows the same rule.
            parametro.Value = (nfe.InformacaoAdicional.InformacoesComplementares == null ? string.Empty : nfe.InformacaoAdicional.InformacoesComplementares);
            comando.Parameters.Add(parametro);

            parametro = new SqlParameter("@Desc_Obs_Vinculada", SqlDbType.NVarChar);
            parametro.Value = (nfe.InformacaoAdicional.InformacoesAdicionaisFisco == null ? string.Empty : nfe.InformacaoAdicional.InformacoesAdicionaisFisco);
            comando.Parameters.Add(parametro);

            parametro = new SqlParameter("@codigo_cliente", SqlDbType.BigInt);
            // Only the code that matches TipoDestinatario is sent, and the other one is DBNull.
            // For example, a Fornecedor recipient with Codigo 42 sends @codigo_cliente DBNull and
            // @codigo_fornecedor 42, while a Loja recipient sends DBNull in both.
            if (nfe.DestinatarioRemetente != null && nfe.DestinatarioRemetente.TipoDestinatario == TipoDestinatarioEnum.Cliente)
                parametro.Value = (nfe.DestinatarioRemetente.Codigo);
            else
                parametro.Value = DBNull.Value;
            comando.Parameters.Add(parametro);

            parametro = new SqlParameter("@codigo_fornecedor", SqlDbType.Int);
            if (nfe.DestinatarioRemetente != null && nfe.DestinatarioRemetente.TipoDestinatario == TipoDestinatarioEnum.Fornecedor)
                parametro.Value = (nfe.DestinatarioRemetente == null ? 0 : nfe.DestinatarioRemetente.Codigo);
            else
                parametro.Value = DBNull.Value;
            comando.Parameters.Add(parametro);

            parametro = new SqlParameter("@CPF_CNPJ", SqlDbType.NVarChar);
            parametro.Value = (nfe.DestinatarioRemetente == null ? string.Empty : nfe.DestinatarioRemetente.CpfCnpj);
            comando.Parameters.Add(parametro);

            parametro = new SqlParameter("@loja_cliente", SqlDbType.Int);
            parametro.Value = (nfe.DestinatarioRemetente == null ? string.Empty : nfe.DestinatarioRemetente.Loja);
            comando.Parameters.Add(parametro);

            parametro = new SqlParameter("@Nat_OP", SqlDbType.VarChar);
            parametro.Value = (nfe.DadosNotaFiscalEletronica.NaturezaOperacao);
            comando.Parameters.Add(parametro);

            parametro = new SqlParameter("@COO", SqlDbType.BigInt);
            // The NF-e number goes into @COO, the same value the item log sends as @COO_3 on every
            // item row, so the header and the items share one number.
            parametro.Value = (nfe.DadosNotaFiscalEletronica == null ? 0 : nfe.DadosNotaFiscalEletronica.NumeroNotaFiscalEletronica);
            comando.Parameters.Add(parametro);

            parametro = new SqlParameter("@Num_Serie_NF", SqlDbType.NVarChar);
            parametro.Value = (nfe.DadosNotaFiscalEletronica.Serie == null ? string.Empty : nfe.DadosNotaFiscalEletronica.Serie);
            comando.Parameters.Add(parametro);

            // A new header is always written as not cancelled, with zero cancellation surcharge
            // and an empty cancellation justification further down.
            parametro = new SqlParameter("@Cancelado", SqlDbType.NVarChar);
            parametro.Value = "N";
            comando.Parameters.Add(parametro);

            parametro = new SqlParameter("@CancelamentoAcrescimo", SqlDbType.Money);
            parametro.Value = 0.00m;
            comando.Parameters.Add(parametro);

            parametro = new SqlParameter("@CCF", SqlDbType.BigInt);
            parametro.Value = 0;
            comando.Parameters.Add(parametro);

            parametro = new SqlParameter("@CDC", SqlDbType.Int);
            parametro.Value = 0;
            comando.Parameters.Add(parametro);

            // A null ChaveNFe becomes an empty string, so an invoice without a key still gets a
            // header row.
            parametro = new SqlParameter("@chave_nfe", SqlDbType.NVarChar);
            parametro.Value = (nfe.ChaveNFe == null ? string.Empty : nfe.ChaveNFe);
            comando.Parameters.Add(parametro);

            parametro = new SqlParameter("@CNFM", SqlDbType.Bit);
            parametro.Value = 0;
            comando.Parameters.Add(parametro);

            parametro = new SqlParameter("@CupomFiscal", SqlDbType.Bit);
            parametro.Value = 0;
            comando.Parameters.Add(parametro);

            // @DataCaixa and @DataMovimento carry today's date at midnight, while
            // @Data_HoraEmissao keeps the full current time. Each is read from the clock
            // separately, so a run that crosses midnight can give them different days.
            parametro = new SqlParameter("@DataCaixa", SqlDbType.DateTime);
            parametro.Value = Convert.ToDateTime(DateTime.Now.ToShortDateString());
            comando.Parameters.Add(parametro);

            parametro = new SqlParameter("@DataMovimento", SqlDbType.SmallDateTime);
            parametro.Value = Convert.ToDateTime(DateTime.Now.ToShortDateString());
            comando.Parameters.Add(parametro);

            parametro = new SqlParameter("@Data_HoraEmissao", SqlDbType.DateTime);
            parametro.Value = DateTime.Now;
            comando.Parameters.Add(parametro);

            parametro = new SqlParameter("@Emitido", SqlDbType.Bit);
            parametro.Value = 0;
            comando.Parameters.Add(parametro);

            parametro = new SqlParameter("@flgRateioRealizado", SqlDbType.Bit);
            parametro.Value = 1;
            comando.Parameters.Add(parametro);

            parametro = new SqlParameter("@GNF", SqlDbType.BigInt);
            parametro.Value = 0;
            comando.Parameters.Add(parametro);

            parametro = new SqlParameter("@GravaremMoviment", SqlDbType.Bit);
            parametro.Value = 1;
            comando.Parameters.Add(parametro);

            parametro = new SqlParameter("@GRG", SqlDbType.BigInt);
            parametro.Value = 0;
            comando.Parameters.Add(parametro);

            parametro = new SqlParameter("@GuidNfe", SqlDbType.UniqueIdentifier);
            parametro.Value = guidNfe;
            comando.Parameters.Add(parametro);

            parametro = new SqlParameter("@Justificativa_Cancelamento", SqlDbType.NVarChar);
            parametro.Value = string.Empty;
            comando.Parameters.Add(parametro);

            parametro = new SqlParameter("@NFe", SqlDbType.Bit);
            parametro.Value = 1;
            comando.Parameters.Add(parametro);

            // No cashier number or closing number is sent; both go in as DBNull.
            parametro = new SqlParameter("@NCaixa", SqlDbType.SmallInt);
            parametro.Value = DBNull.Value;
            comando.Parameters.Add(parametro);

            parametro = new SqlParameter("@NECF", SqlDbType.Int);
            parametro.Value = 0;
            comando.Parameters.Add(parametro);

            parametro = new SqlParameter("@NFechamento", SqlDbType.Float);
            parametro.Value = (DBNull.Value);
            comando.Parameters.Add(parametro);

            // The header's store number comes from the issuer, whereas each item log row takes the
            // session's selected store.
            parametro = new SqlParameter("@NLoja", SqlDbType.Int);
            parametro.Value = (nfe.Emitente.Loja);
            comando.Parameters.Add(parametro);

            parametro = new SqlParameter("@NSerieECF", SqlDbType.NVarChar);
            parametro.Value = string.Empty;
            comando.Parameters.Add(parametro);

            parametro = new SqlParameter("@NomeAdquirente", SqlDbType.NVarChar);
            parametro.Value = string.Empty;
            comando.Parameters.Add(parametro);

            parametro = new SqlParameter("@nomeSetorVenda", SqlDbType.NVarChar);
            parametro.Value = string.Empty;
            comando.Parameters.Add(parametro);

            // @Num_Cupom is added only when the configuration asks for receipt. Otherwise the
            // parameter is absent, and the call relies on the procedure's own default. float.Parse
            // uses the current culture and throws FormatException when Config.CupomPgto is not a
            // number.
            if (nfe.Configuracao.RealizarRecebimento)
            {
                parametro = new SqlParameter("@Num_Cupom", SqlDbType.Float);
                parametro.Value = float.Parse(Config.CupomPgto);
                comando.Parameters.Add(parametro);
            }

            parametro = new SqlParameter("@OrdemAplicacaoDesconto_Acrescimo", SqlDbType.NVarChar);
            parametro.Value = string.Empty;
            comando.Parameters.Add(parametro);

            parametro = new SqlParameter("@PED", SqlDbType.Bit);
            parametro.Value = 0;
            comando.Parameters.Add(parametro);

            parametro = new SqlParameter("@Período", SqlDbType.SmallInt);
            // int.Parse throws FormatException for a non-numeric Config.ConfigPeriodo, and the
            // parsed value must fit the SmallInt parameter.
            parametro.Value = int.Parse(Config.ConfigPeriodo);
            comando.Parameters.Add(parametro);

            parametro = new SqlParameter("@Protocolo_NFe", SqlDbType.NVarChar);
            parametro.Value = string.Empty;
            comando.Parameters.Add(parametro);

            parametro = new SqlParameter("@Seguro", SqlDbType.Decimal);
            parametro.Value = (nfe.Totais == null ? 0.00m : nfe.Totais.Seguro);
            comando.Parameters.Add(parametro);

            parametro = new SqlParameter("@Sangria", SqlDbType.Bit);
            parametro.Value = 0;
            comando.Parameters.Add(parametro);

            parametro = new SqlParameter("@SimboloReferente", SqlDbType.NVarChar);
            parametro.Value = string.Empty;
            comando.Parameters.Add(parametro);

            // Subtotal and total come straight from Totais; nothing here recomputes them from the
            // items or the payments.
            parametro = new SqlParameter("@SubtotalDocumento", SqlDbType.Money);
            parametro.Value = (nfe.Totais == null ? 0.00m : nfe.Totais.SubTotalNota);
            comando.Parameters.Add(parametro);

            parametro = new SqlParameter("@Suprimento", SqlDbType.Bit);
            parametro.Value = 0;
            comando.Parameters.Add(parametro);

            parametro = new SqlParameter("@TaxaServico", SqlDbType.Decimal);
            parametro.Value = 0;
            comando.Parameters.Add(parametro);

            parametro = new SqlParameter("@Tipo_Emissao", SqlDbType.Bit);
            // TipoDocumento is nullable and read with .Value, so it must be set before the header
            // is written; the item log reads it the same way.
            parametro.Value = (int)nfe.DadosNotaFiscalEletronica.TipoDocumento.Value;
            comando.Parameters.Add(parametro);

            // Surcharge and discount are both marked with type "V", and their amounts are the
            // Totais.Acrescimo and Totais.Desconto values sent earlier.
            parametro = new SqlParameter("@TipoAcrescimo", SqlDbType.NVarChar);
            parametro.Value = "V";
            comando.Parameters.Add(parametro);

            parametro = new SqlParameter("@TipoDesconto", SqlDbType.NVarChar);
            parametro.Value = "V";
            comando.Parameters.Add(parametro);

            parametro = new SqlParameter("@TipoNota", SqlDbType.Int);
            // TipoNota must be set; its Codigo is read with no fallback.
            parametro.Value = nfe.TipoNota.Codigo;
            comando.Parameters.Add(parametro);

            parametro = new SqlParameter("@TotalDocumento", SqlDbType.Money);
            parametro.Value = (nfe.Totais == null ? 0.00m : nfe.Totais.TotalNota);
            comando.Parameters.Add(parametro);

            parametro = new SqlParameter("@ValorCOFINS", SqlDbType.Decimal);
            parametro.Value = (nfe.Totais == null ? 0.00m : nfe.Totais.COFINS);
            comando.Parameters.Add(parametro);

            parametro = new SqlParameter("@ValorICMS", SqlDbType.Decimal);
            parametro.Value = (nfe.Totais == null ? 0.00m : nfe.Totais.TotalICMS.ICMS);
            comando.Parameters.Add(parametro);

            parametro = new SqlParameter("@ValorPIS", SqlDbType.Decimal);
            parametro.Value = (nfe.Totais == null ? 0.00m : nfe.Totais.PIS);
            comando.Parameters.Add(parametro);

            parametro = new SqlParameter("@Tipo_Destinatario", SqlDbType.Int);
            // TipoDestinatario and the recipient Codigo are read here without a null check on
            // DestinatarioRemetente, so the header insert needs a recipient.
            parametro.Value = (nfe.DestinatarioRemetente.TipoDestinatario);
            comando.Parameters.Add(parametro);

            parametro = new SqlParameter("@Loja_Destinatario", SqlDbType.Int);
            // Only a Loja recipient sends its Codigo as the destination store; every other
            // recipient type leaves Value null.
            parametro.Value = (nfe.DestinatarioRemetente.TipoDestinatario != TipoDestinatarioEnum.Loja ? null : parametro.Value = (nfe.DestinatarioRemetente.Codigo));
            comando.Parameters.Add(parametro);

            // Payments are summed per type with LINQ, and Sum over no matches gives 0, so a type
            // absent from the list sends 0.00m. Card combines credit and debit. For example,
            // Dinheiro 10, CartaoDeCredito 20 and CartaoDeDebito 5 send @Dinheiro 10, @Cartao 25
            // and 0 in the other five. A payment type outside these seven groups is not counted in
            // any parameter.
            if (nfe.Pagamentos != null)
            {
                parametro = new SqlParameter("@Dinheiro", SqlDbType.Money);
                parametro.Value = (nfe.Pagamentos.Where(a => a.Tipo == TipoFormaPagamentoEnum.Dinheiro).Sum(a => a.Valor));
                comando.Parameters.Add(parametro);

                parametro = new SqlParameter("@Cheque", SqlDbType.Money);
                parametro.Value = (nfe.Pagamentos.Where(a => a.Tipo == TipoFormaPagamentoEnum.Cheque).Sum(a => a.Valor));
                comando.Parameters.Add(parametro);

                parametro = new SqlParameter("@Cartao", SqlDbType.Money);
                parametro.Value = (nfe.Pagamentos.Where(a => a.Tipo == TipoFormaPagamentoEnum.CartaoDeCredito || a.Tipo == TipoFormaPagamentoEnum.CartaoDeDebito).Sum(a => a.Valor));
                comando.Parameters.Add(parametro);

                parametro = new SqlParameter("@Ticket", SqlDbType.Money);
                parametro.Value = (nfe.Pagamentos.Where(a => a.Tipo == TipoFormaPagamentoEnum.Ticket).Sum(a => a.Valor));
                comando.Parameters.Add(parametro);

                parametro = new SqlParameter("@ContraVale", SqlDbType.Money);
                parametro.Value = (nfe.Pagamentos.Where(a => a.Tipo == TipoFormaPagamentoEnum.ContraVale).Sum(a => a.Valor));
                comando.Parameters.Add(parametro);

                parametro = new SqlParameter("@Assinada", SqlDbType.Money);
                parametro.Value = (nfe.Pagamentos.Where(a => a.Tipo == TipoFormaPagamentoEnum.Assinada).Sum(a => a.Valor));
                comando.Parameters.Add(parametro);

                parametro = new SqlParameter("@Cortesia", SqlDbType.Money);
                parametro.Value = (nfe.Pagamentos.Where(a => a.Tipo == TipoFormaPagamentoEnum.Cortesia).Sum(a => a.Valor));
                comando.Parameters.Add(parametro);
            }
            else
            {
                // With no payment list, all seven payment parameters are still sent as 0.00m, so
                // the procedure receives the same parameter names either way.
                parametro = new SqlParameter("@Dinheiro", SqlDbType.Money);
                parametro.Value = (0.00m);
                comando.Parameters.Add(parametro);

                parametro = new SqlParameter("@Cheque", SqlDbType.Money);
                parametro.Value = (0.00m);
                comando.Parameters.Add(parametro);

                parametro = new SqlParameter("@Cartao", SqlDbType.Money);
                parametro.Value = (0.00m);
                comando.Parameters.Add(parametro);

                parametro = new SqlParameter("@Ticket", SqlDbType.Money);
                parametro.Value = (0.00m);
                comando.Parameters.Add(parametro);

                parametro = new SqlParameter("@ContraVale", SqlDbType.Money);
                parametro.Value = (0.00m);
                comando.Parameters.Add(parametro);

                parametro = new SqlParameter("@Assinada", SqlDbType.Money);
                parametro.Value = (0.00m);
                comando.Parameters.Add(parametro);

                parametro = new SqlParameter("@Cortesia", SqlDbType.Money);
                parametro.Value = (0.00m);
                comando.Parameters.Add(parametro);
            }

            // The header takes GuidVenda from nfe, which is the same value SalvarDadosFiscais
            // passes to the other inserts.
            parametro = new SqlParameter("@GuidVenda", SqlDbType.UniqueIdentifier);
            parametro.Value = nfe.GuidVenda;
            comando.Parameters.Add(parametro);

            comando.CommandType = CommandType.StoredProcedure;
            conexao.ExecutaComando(comando);
        }

        /// <summary>
        /// Writes one ECF_Log_Item_Insert row per invoice item on the local connection, reusing a
        /// single command and numbering items from 1. Each row repeats the invoice number and
        /// carries the product data, ICMS, PIS and COFINS values, and the stock flag. An empty
        /// Itens writes nothing, and a null Itens throws at the foreach.
        /// </summary>
        private void InserirEcfItemLog(NotaFiscalEletronicaDTO nfe)
        {
            var conexao = new Conexao(Config.ConexaoDadosLocal);
            var comando = conexao.m_conn.CreateCommand();
            comando.CommandText = "ECF_Log_Item_Insert";
            comando.CommandType = CommandType.StoredProcedure;

            // The sequence number is 1 for the first item, 2 for the second, and so on; it counts
            // the rows sent, not any index stored on the item.
            int numero = 1;

            foreach (var item in nfe.Itens)
            {
                var parametro = new SqlParameter("@Nº_Serie_ECF_1", SqlDbType.VarChar);
                parametro.Value = ("");
                comando.Parameters.Add(parametro);

                parametro = new SqlParameter("@Nº_ECF_2", SqlDbType.Int);
                parametro.Value = (0);
                comando.Parameters.Add(parametro);

                parametro = new SqlParameter("@COO_3", SqlDbType.BigInt);
                parametro.Value = (nfe.DadosNotaFiscalEletronica.NumeroNotaFiscalEletronica);
                comando.Parameters.Add(parametro);

                parametro = new SqlParameter("@CCF_4", SqlDbType.BigInt);
                parametro.Value = (0);
                comando.Parameters.Add(parametro);

                parametro = new SqlParameter("@Numero_Item_5", SqlDbType.Int);
                parametro.Value = numero;
                comando.Parameters.Add(parametro);

                // The product code is sent as Float, the same type P_Inserir_ItemNFe uses for it.
                parametro = new SqlParameter("@Código_Item_6", SqlDbType.Float);
                parametro.Value = (item.Produto.Codigo);
                comando.Parameters.Add(parametro);

                parametro = new SqlParameter("@Nome_Item_7", SqlDbType.VarChar);
                parametro.Value = (item.Produto.Descricao);
                comando.Parameters.Add(parametro);

                parametro = new SqlParameter("@Quantidade_8", SqlDbType.Float);
                parametro.Value = (item.Quantidade);
                comando.Parameters.Add(parametro);

                parametro = new SqlParameter("@Unidade_9", SqlDbType.VarChar);
                parametro.Value = (item.Produto.Unidade);
                comando.Parameters.Add(parametro);

                parametro = new SqlParameter("@Valor_Unitario_10", SqlDbType.Money);
                parametro.Value = (item.Produto.PrecoUnitario);
                comando.Parameters.Add(parametro);

                parametro = new SqlParameter("@Desconto_11", SqlDbType.Money);
                parametro.Value = (item.Desconto);
                comando.Parameters.Add(parametro);

                parametro = new SqlParameter("@Acrescimo_12", SqlDbType.Money);
                parametro.Value = (item.Acrescimo);
                comando.Parameters.Add(parametro);

                parametro = new SqlParameter("@Valor_Liquido_13", SqlDbType.Money);
                parametro.Value = (item.Produto.PrecoUnitario);
                comando.Parameters.Add(parametro);

                parametro = new SqlParameter("@Tributo_15", SqlDbType.VarChar);
                parametro.Value = (item.Produto.Tributo.GetEnumDescription());
                comando.Parameters.Add(parametro);

                parametro = new SqlParameter("@Cancelado_16", SqlDbType.VarChar);
                parametro.Value = ("N");
                comando.Parameters.Add(parametro);

                parametro = new SqlParameter("@Quantidade_Cancelada_17", SqlDbType.Float);
                parametro.Value = (0);
                comando.Parameters.Add(parametro);

                parametro = new SqlParameter("@Valor_Cancelado_18", SqlDbType.Money);
                parametro.Value = (0);
                comando.Parameters.Add(parametro);

                parametro = new SqlParameter("@Cancelamento_Acrescimo_19", SqlDbType.Money);
                parametro.Value = (0);
                comando.Parameters.Add(parametro);

                // Every row declares 3 decimal places for quantities and 2 for values, regardless
                // of the item.
                parametro = new SqlParameter("@Decimal_Quantidade_20", SqlDbType.SmallInt);
                parametro.Value = (3);
                comando.Parameters.Add(parametro);

                parametro = new SqlParameter("@Decimal_Valor_21", SqlDbType.SmallInt);
                parametro.Value = (2);
                comando.Parameters.Add(parametro);

                // Each item reads the clock again, so items of one note can differ in
                // Data_Hora_Venda_23 by the time the loop takes.
                parametro = new SqlParameter("@Data_Movimento_22", SqlDbType.SmallDateTime);
                parametro.Value = Convert.ToDateTime(DateTime.Now.ToShortDateString());
                comando.Parameters.Add(parametro);

                parametro = new SqlParameter("@Data_Hora_Venda_23", SqlDbType.DateTime);
                parametro.Value = DateTime.Now;
                comando.Parameters.Add(parametro);

                parametro = new SqlParameter("@Nº_Caixa_24", SqlDbType.SmallInt);
                parametro.Value = (0);
                comando.Parameters.Add(parametro);

                parametro = new SqlParameter("@Nº_Loja_25", SqlDbType.Int);
                parametro.Value = (SessionMisterChef.CodigoLojaSelecionada);
                comando.Parameters.Add(parametro);

                parametro = new SqlParameter("@Cupom_Fiscal_26", SqlDbType.Bit);
                parametro.Value = (0);
                comando.Parameters.Add(parametro);

                parametro = new SqlParameter("@PED_27", SqlDbType.Bit);
                parametro.Value = (0);
                comando.Parameters.Add(parametro);

                parametro = new SqlParameter("@CNFM_28", SqlDbType.Bit);
                parametro.Value = (0);
                comando.Parameters.Add(parametro);

                // Produto.CFOP must be set, since its Codigo is read for every item.
                parametro = new SqlParameter("@CFOP_29", SqlDbType.VarChar);
                parametro.Value = (item.Produto.CFOP.Codigo);
                comando.Parameters.Add(parametro);

                // CSTICMS holds the code for @CST_30. It is the CST for a regime-normal ICMS, the
                // CSOSN for a Simples Nacional ICMS, and an empty string when the item has another
                // ICMS type, no ICMS, or a null code.
                var CSTICMS = "";

                if (item.ICMS is EmissorEletronico.Common.Tributos.ICMSRegimeNormalDTO)
                {
                    var icms = item.ICMS as EmissorEletronico.Common.Tributos.ICMSRegimeNormalDTO;

                    if (icms.CST != null)
                    {
                        CSTICMS = icms.CST.Codigo;
                    }

                }

                if (item.ICMS is EmissorEletronico.Common.Tributos.ICMSSimplesNacionalDTO)
                {
                    var icmsSimples = item.ICMS as EmissorEletronico.Common.Tributos.ICMSSimplesNacionalDTO;
                    if (icmsSimples.CSOSN != null)
                    {
                        CSTICMS = icmsSimples.CSOSN.Codigo;
                    }
                }


                parametro = new SqlParameter("@CST_30", SqlDbType.VarChar);
                parametro.Value = (CSTICMS);
                comando.Parameters.Add(parametro);

                parametro = new SqlParameter("@NFe_31", SqlDbType.Bit);
                parametro.Value = (1);
                comando.Parameters.Add(parametro);

                #region PIS

                // PIS parameters are sent only when the item has PIS; a null PIS leaves @ValorPIS,
                // @BaseCalculoPIS and every PIS code parameter out of the call. When PIS is set,
                // PIS.CST must also be set because its Codigo is read.
                if (item.PIS != null)
                {
                    parametro = new SqlParameter("@ValorPIS", SqlDbType.Decimal);
                    parametro.Value = item.PIS.ValorTotal;
                    comando.Parameters.Add(parametro);

                    parametro = new SqlParameter("@BaseCalculoPIS", SqlDbType.Decimal);
                    parametro.Value = item.PIS.BaseCalculo;
                    comando.Parameters.Add(parametro);

                    // A blank or whitespace CST code leaves @CST_PIS_32 out rather than sending an
                    // empty string.
                    if (!string.IsNullOrWhiteSpace(item.PIS.CST.Codigo))
                    {
                        parametro = new SqlParameter("@CST_PIS_32", SqlDbType.VarChar);
                        parametro.Value = item.PIS.CST.Codigo;
                        comando.Parameters.Add(parametro);
                    }

                    // Without a TipoCalculo, no calculation type or rate is sent. With one, the
                    // same Aliquota goes to exactly one of two parameters. For example,
                    // TipoCalculo Valor with Aliquota 0.65 sends @PIS_VALOR_34 = 0.65, while any
                    // other type sends the rate as @PIS_PERCENTUAL_35.
                    if (item.PIS.TipoCalculo != null)
                    {

                        parametro = new SqlParameter("@PIS_TIPO_CALCULO_33", SqlDbType.VarChar);
                        parametro.Value = item.PIS.TipoCalculo;
                        comando.Parameters.Add(parametro);

                        if (item.PIS.TipoCalculo.GetValueOrDefault() == TipoCalculoEnum.Valor
                            && item.PIS.TipoCalculo != null)
                        {
                            parametro = new SqlParameter("@PIS_VALOR_34", SqlDbType.Money);
                            parametro.Value = item.PIS.Aliquota;
                            comando.Parameters.Add(parametro);
                        }
                        else
                        {
                            parametro = new SqlParameter("@PIS_PERCENTUAL_35", SqlDbType.Money);
                            parametro.Value = item.PIS.Aliquota;
                            comando.Parameters.Add(parametro);
                        }
                    }
                }

                #endregion

                parametro = new SqlParameter("@TIPO_ITEM_36", SqlDbType.VarChar);
                parametro.Value = item.Produto.TipoItem;
                comando.Parameters.Add(parametro);

                #region COFINS

                // COFINS follows the PIS pattern for CST, calculation type and rate, and
                // COFINS.CST must be set whenever COFINS is. Its base and value are sent in a
                // separate block further down.
                if (item.COFINS != null)
                {
                    if (!string.IsNullOrWhiteSpace(item.COFINS.CST.Codigo))
                    {
                        parametro = new SqlParameter("@CST_COFINS_37", SqlDbType.VarChar);
                        parametro.Value = (item.COFINS.CST.Codigo);
                        comando.Parameters.Add(parametro);
                    }

                    if (item.COFINS.TipoCalculo != null)
                    {
                        parametro = new SqlParameter("@COFINS_TIPO_CALCULO_38", SqlDbType.VarChar);
                        parametro.Value = item.COFINS.TipoCalculo;
                        comando.Parameters.Add(parametro);

                        // Valor sends the rate as @COFINS_VALOR_39, and any other calculation type
                        // sends it as @COFINS_PERCENTUAL_40.
                        if (item.COFINS.TipoCalculo.GetValueOrDefault() == TipoCalculoEnum.Valor
                            && item.COFINS.TipoCalculo != null)
                        {
                            parametro = new SqlParameter("@COFINS_VALOR_39", SqlDbType.Money);
                            parametro.Value = item.COFINS.Aliquota;
                            comando.Parameters.Add(parametro);
                        }
                        else
                        {
                            parametro = new SqlParameter("@COFINS_PERCENTUAL_40", SqlDbType.Money);
                            parametro.Value = item.COFINS.Aliquota;
                            comando.Parameters.Add(parametro);
                        }
                    }

                }

                #endregion

                parametro = new SqlParameter("@TIPO_EMISSAO_42", SqlDbType.Bit);
                // TipoDocumento is read with .Value on every item, so a note without it fails on
                // the first item, after the header has already been written.
                parametro.Value = (int)nfe.DadosNotaFiscalEletronica.TipoDocumento.Value;
                comando.Parameters.Add(parametro);

                parametro = new SqlParameter("@CSOSN", SqlDbType.Bit);
                // @CSOSN is 1 for Simples Nacional items and 0 for every other item, including
                // items with no ICMS.
                parametro.Value = (item.ICMS is ICMSSimplesNacionalDTO ? 1 : 0);
                comando.Parameters.Add(parametro);

                parametro = new SqlParameter("@BC_ICMSST_Entrada", SqlDbType.Money);
                parametro.Value = item.Produto.BaseCalculoICMSSTEntrada;
                comando.Parameters.Add(parametro);

                parametro = new SqlParameter("@Valor_ICMSST_Entrada", SqlDbType.Money);
                parametro.Value = item.Produto.ValorICMMSSTEntrada;
                comando.Parameters.Add(parametro);

                parametro = new SqlParameter("@Cod_Fornecedor_ST", SqlDbType.Int);
                // A null or empty supplier ST code sends 0; any other text goes through int.Parse.
                // For example, "123" sends 123, while a non-numeric code throws FormatException,
                // leaving earlier items written and later ones not.
                parametro.Value = (!string.IsNullOrEmpty(item.Produto.CodigoFornecedorST) ? int.Parse(item.Produto.CodigoFornecedorST) : 0);
                comando.Parameters.Add(parametro);

                parametro = new SqlParameter("@NF_Fornec_ST", SqlDbType.VarChar);
                parametro.Value = item.Produto.NFFornecedorST;
                comando.Parameters.Add(parametro);

                parametro = new SqlParameter("@Serie_NF_ST", SqlDbType.VarChar);
                parametro.Value = item.Produto.SerieNFST;
                comando.Parameters.Add(parametro);

                parametro = new SqlParameter("@Gravar_em_Moviment_49", SqlDbType.Bit);
                parametro.Value = (1);
                comando.Parameters.Add(parametro);

                // GuidNfe and GuidVenda tie each item row to the header that inserirEcfLog wrote
                // just before, during SalvarDadosFiscais.
                parametro = new SqlParameter("@GuidNfe", SqlDbType.UniqueIdentifier);
                parametro.Value = (nfe.GuidNFe);
                comando.Parameters.Add(parametro);

                parametro = new SqlParameter("@Frete", SqlDbType.Decimal);
                parametro.Value = item.Frete;
                comando.Parameters.Add(parametro);

                parametro = new SqlParameter("@Seguro", SqlDbType.Decimal);
                parametro.Value = item.Seguro;
                comando.Parameters.Add(parametro);

                #region ICMS

                // The ICMS rate, base, final base, value and reduction are always sent. They come
                // from the regime-normal ICMS, from the Simples Nacional ICMS, or are zeros when
                // ICMS is of neither type; a null ICMS fails both is checks and lands in the zero
                // branch.
                if (item.ICMS is EmissorEletronico.Common.Tributos.ICMSRegimeNormalDTO)
                {
                    parametro = new SqlParameter("@Aliquota_14", SqlDbType.Money);
                    parametro.Value = item.ICMS.Aliquota.GetDefaultIfNullable();
                    comando.Parameters.Add(parametro);

                    parametro = new SqlParameter("@BaseCalculoICMS", SqlDbType.Decimal);
                    parametro.Value = item.ICMS.BaseCalculo.GetDefaultIfNullable();
                    comando.Parameters.Add(parametro);

                    parametro = new SqlParameter("@BaseCalculoFinalICMS", SqlDbType.Decimal);
                    parametro.Value = item.ICMS.BaseCalculoFinal.GetDefaultIfNullable();
                    comando.Parameters.Add(parametro);

                    parametro = new SqlParameter("@ValorICMS", SqlDbType.Decimal);
                    parametro.Value = item.ICMS.ValorTotal.GetDefaultIfNullable();
                    comando.Parameters.Add(parametro);

                    parametro = new SqlParameter("@PER_REDUCAO_BC_ICMS_41", SqlDbType.Money);
                    parametro.Value = item.ICMS.ReducaoBaseCalculo.GetDefaultIfNullable(); ;
                    comando.Parameters.Add(parametro);
                }
                else if (item.ICMS is EmissorEletronico.Common.Tributos.ICMSSimplesNacionalDTO)
                {
                    var icmsConvertido = item.ICMS as ICMSSimplesNacionalDTO;

                    parametro = new SqlParameter("@Aliquota_14", SqlDbType.Money);
                    // For Simples Nacional, @Aliquota_14 takes AliquotaICMS, while the DTO's
                    // Aliquota is sent separately as @AliquotaCredito below.
                    parametro.Value = icmsConvertido.AliquotaICMS.GetDefaultIfNullable();
                    comando.Parameters.Add(parametro);

                    parametro = new SqlParameter("@BaseCalculoICMS", SqlDbType.Decimal);
                    parametro.Value = icmsConvertido.BaseCalculo.GetDefaultIfNullable();
                    comando.Parameters.Add(parametro);

                    parametro = new SqlParameter("@BaseCalculoFinalICMS", SqlDbType.Decimal);
                    parametro.Value = icmsConvertido.BaseCalculoFinal.GetDefaultIfNullable();
                    comando.Parameters.Add(parametro);

                    parametro = new SqlParameter("@ValorICMS", SqlDbType.Decimal);
                    parametro.Value = icmsConvertido.ValorTotal.GetDefaultIfNullable();
                    comando.Parameters.Add(parametro);

                    parametro = new SqlParameter("@PER_REDUCAO_BC_ICMS_41", SqlDbType.Money);
                    parametro.Value = icmsConvertido.ReducaoBaseCalculo.GetDefaultIfNullable(); ;
                    comando.Parameters.Add(parametro);
                }
                else
                {
                    parametro = new SqlParameter("@Aliquota_14", SqlDbType.Money);
                    parametro.Value = 0;
                    comando.Parameters.Add(parametro);

                    parametro = new SqlParameter("@BaseCalculoICMS", SqlDbType.Decimal);
                    parametro.Value = 0;
                    comando.Parameters.Add(parametro);

                    parametro = new SqlParameter("@BaseCalculoFinalICMS", SqlDbType.Decimal);
                    parametro.Value = 0;
                    comando.Parameters.Add(parametro);

                    parametro = new SqlParameter("@ValorICMS", SqlDbType.Decimal);
                    parametro.Value = 0;
                    comando.Parameters.Add(parametro);

                    parametro = new SqlParameter("@PER_REDUCAO_BC_ICMS_41", SqlDbType.Money);
                    parametro.Value = 0;
                    comando.Parameters.Add(parametro);
                }

                // Credit rate and credit value exist only on Simples Nacional ICMS; every other
                // item sends both as 0.
                if (item.ICMS is EmissorEletronico.Common.Tributos.ICMSSimplesNacionalDTO)
                {
                    var icmsConvertido = item.ICMS as ICMSSimplesNacionalDTO;

                    parametro = new SqlParameter("@AliquotaCredito", SqlDbType.Decimal);
                    parametro.Value = icmsConvertido.Aliquota;
                    comando.Parameters.Add(parametro);

                    parametro = new SqlParameter("@CreditoICMS", SqlDbType.Decimal);
                    parametro.Value = icmsConvertido.Credito;
                    comando.Parameters.Add(parametro);
                }
                else
                {
                    parametro = new SqlParameter("@AliquotaCredito", SqlDbType.Decimal);
                    parametro.Value = 0;
                    comando.Parameters.Add(parametro);

                    parametro = new SqlParameter("@CreditoICMS", SqlDbType.Decimal);
                    parametro.Value = 0;
                    comando.Parameters.Add(parametro);
                }

                #endregion

                #region COFINS

                // A missing COFINS sends base and value as 0, so these two parameters appear on
                // every row, whereas the PIS value and base are left out when PIS is null.
                if (item.COFINS == null)
                {
                    parametro = new SqlParameter("@BaseCalcCOFINS", SqlDbType.Decimal);
                    parametro.Value = 0;
                    comando.Parameters.Add(parametro);

                    parametro = new SqlParameter("@ValorCOFINS", SqlDbType.Decimal);
                    parametro.Value = 0;
                    comando.Parameters.Add(parametro);
                }
                else
                {
                    parametro = new SqlParameter("@BaseCalcCOFINS", SqlDbType.Decimal);
                    parametro.Value = item.COFINS.BaseCalculo;
                    comando.Parameters.Add(parametro);

                    parametro = new SqlParameter("@ValorCOFINS", SqlDbType.Decimal);
                    parametro.Value = item.COFINS.ValorTotal;
                    comando.Parameters.Add(parametro);
                }

                #endregion

                parametro = new SqlParameter("@MovimentaEstoque", SqlDbType.Bit);
                // MovimentaEstoque comes from the invoice's Configuracao, so every item of one
                // note sends the same flag.
                parametro.Value = nfe.Configuracao.MovimentarEstoque;
                comando.Parameters.Add(parametro);

                parametro = new SqlParameter("@GuidVenda", SqlDbType.UniqueIdentifier);
                parametro.Value = nfe.GuidVenda;
                comando.Parameters.Add(parametro);

                conexao.ExecutaComando(comando);
                // Clearing is needed because the command is reused; without it the next item would
                // add a second set of same-named parameters to the same call.
                comando.Parameters.Clear();

                numero++;
            }
        }

        #endregion

        #region Update

        /// <summary>
        /// Replaces the stored items of an invoice. It runs P_delete_ItemNFe for GuidNFe first,
        /// then P_Inserir_ItemNFe once per current item. The two steps use separate connections
        /// with no shared transaction here. If an insert throws, rows for earlier items stay and
        /// later items are not written.
        /// </summary>
        public void Salvar(NotaFiscalEletronicaDTO nfe)
        {
            removerItens(nfe.GuidNFe);
            inserirItens(nfe);
        }

        /// <summary>
        /// Runs P_delete_ItemNFe on the default connection with only the invoice's GuidNfe as
        /// input.
        /// </summary>
        private void removerItens(System.Guid guidNfe)
        {
            var conexao = new Conexao();
            var comando = conexao.m_conn.CreateCommand();
            comando.CommandText = "P_delete_ItemNFe";
            comando.CommandType = CommandType.StoredProcedure;

            var parametro = new SqlParameter("@GuidNfe", SqlDbType.UniqueIdentifier);
            parametro.Value = guidNfe;
            comando.Parameters.Add(parametro);

            conexao.ExecutaComando(comando);
        }

        /// <summary>
        /// Writes one P_Inserir_ItemNFe call per item on a single reused command. Quantity and
        /// money values are always sent, but the product, ICMS, COFINS and PIS groups are added
        /// only when present. A missing group leaves its parameters out, and the call relies on the
        /// procedure's defaults for them. Store, operator and both GUIDs are added to every row.
        /// </summary>
        private void inserirItens(NotaFiscalEletronicaDTO nfe)
        {
            var conexao = new Conexao();
            var comando = conexao.m_conn.CreateCommand();
            comando.CommandText = "P_Inserir_ItemNFe";
            comando.CommandType = CommandType.StoredProcedure;

            SqlParameter parametro;

            // Items are written in list order; an empty list leaves the invoice with no item rows
            // once removerItens has run.
            foreach (var item in nfe.Itens)
            {
                #region ItemNFe

                parametro = new SqlParameter("@Quantidade", SqlDbType.Decimal);
                parametro.Value = item.Quantidade;
                comando.Parameters.Add(parametro);

                parametro = new SqlParameter("@Acrescimo", SqlDbType.Decimal);
                parametro.Value = item.Acrescimo;
                comando.Parameters.Add(parametro);

                parametro = new SqlParameter("@Desconto", SqlDbType.Decimal);
                parametro.Value = item.Desconto;
                comando.Parameters.Add(parametro);

                parametro = new SqlParameter("@Seguro", SqlDbType.Decimal);
                parametro.Value = item.Seguro;
                comando.Parameters.Add(parametro);

                parametro = new SqlParameter("@Frete", SqlDbType.Decimal);
                parametro.Value = item.Frete;
                comando.Parameters.Add(parametro);

                // ValorTotal is taken from the item as it is; this method does not derive it from
                // quantity, price, discount or surcharge.
                parametro = new SqlParameter("@ValorTotal", SqlDbType.Decimal);
                parametro.Value = item.ValorTotal;
                comando.Parameters.Add(parametro);

                #endregion

                #region Produto

                // A null Produto leaves out all product parameters; when present, CFOP must be set
                // because its Codigo is read.
                if (item.Produto != null)
                {
                    parametro = new SqlParameter("@Produto_CodigoProduto", SqlDbType.Float);
                    parametro.Value = item.Produto.Codigo;
                    comando.Parameters.Add(parametro);

                    parametro = new SqlParameter("@Produto_Descricao", SqlDbType.NVarChar);
                    parametro.Value = item.Produto.Descricao;
                    comando.Parameters.Add(parametro);

                    parametro = new SqlParameter("@Produto_Grupo", SqlDbType.NVarChar);
                    parametro.Value = item.Produto.Grupo;
                    comando.Parameters.Add(parametro);

                    parametro = new SqlParameter("@Produto_Subgrupo", SqlDbType.NVarChar);
                    parametro.Value = item.Produto.Subgrupo;
                    comando.Parameters.Add(parametro);

                    parametro = new SqlParameter("@Produto_Unidade", SqlDbType.NVarChar);
                    parametro.Value = item.Produto.Unidade;
                    comando.Parameters.Add(parametro);

                    parametro = new SqlParameter("@Produto_NCM", SqlDbType.NVarChar);
                    parametro.Value = item.Produto.NCM;
                    comando.Parameters.Add(parametro);

                    // The CFOP code goes in as Float here but as VarChar in the item log.
                    parametro = new SqlParameter("@Produto_CFOP", SqlDbType.Float);
                    parametro.Value = item.Produto.CFOP.Codigo;
                    comando.Parameters.Add(parametro);

                    parametro = new SqlParameter("@Produto_Tributacao", SqlDbType.NVarChar);
                    parametro.Value = item.Produto.Tributo.GetEnumDescription();
                    comando.Parameters.Add(parametro);

                    parametro = new SqlParameter("@Produto_PrecoUnitario", SqlDbType.Decimal);
                    parametro.Value = item.Produto.PrecoUnitario;
                    comando.Parameters.Add(parametro);

                    parametro = new SqlParameter("@Produto_TipoItem", SqlDbType.NVarChar);
                    parametro.Value = item.Produto.TipoItem;
                    comando.Parameters.Add(parametro);
                }

                #endregion

                #region ICMSSimplesNacional

                // ICMS is Simples Nacional, regime normal or neither, and only the matching group
                // of parameters is sent. Neither type, or a null ICMS, sends no ICMS parameter at
                // all. The matching type must carry its CSOSN or CST, since Codigo is read.
                if (item.ICMS is EmissorEletronico.Common.Tributos.ICMSSimplesNacionalDTO)
                {
                    var icms = (item.ICMS as ICMSSimplesNacionalDTO);

                    parametro = new SqlParameter("@ICMSSimplesNacional_CSOSN", SqlDbType.VarChar);
                    parametro.Value = icms.CSOSN.Codigo;
                    comando.Parameters.Add(parametro);

                    parametro = new SqlParameter("@ICMSSimplesNacional_Aliquota", SqlDbType.Decimal);
                    parametro.Value = icms.Aliquota;
                    comando.Parameters.Add(parametro);

                    parametro = new SqlParameter("@ICMSSimplesNacional_Credito", SqlDbType.Decimal);
                    parametro.Value = icms.Credito;
                    comando.Parameters.Add(parametro);
                }

                #endregion

                #region ICMSRegimeNormal

                if (item.ICMS is EmissorEletronico.Common.Tributos.ICMSRegimeNormalDTO)
                {
                    var icms = (item.ICMS as ICMSRegimeNormalDTO);

                    parametro = new SqlParameter("@ICMSRegimeNormal_CST", SqlDbType.VarChar);
                    parametro.Value = icms.CST.Codigo;
                    comando.Parameters.Add(parametro);

                    parametro = new SqlParameter("@ICMSRegimeNormal_BaseCalculo", SqlDbType.Decimal);
                    parametro.Value = icms.BaseCalculo;
                    comando.Parameters.Add(parametro);

                    parametro = new SqlParameter("@ICMSRegimeNormal_ReducaoBaseCalculo", SqlDbType.Decimal);
                    parametro.Value = icms.ReducaoBaseCalculo;
                    comando.Parameters.Add(parametro);

                    parametro = new SqlParameter("@ICMSRegimeNormal_BaseCalculoFinal", SqlDbType.Decimal);
                    parametro.Value = icms.BaseCalculoFinal;
                    comando.Parameters.Add(parametro);

                    parametro = new SqlParameter("@ICMSRegimeNormal_Aliquota", SqlDbType.Decimal);
                    parametro.Value = icms.Aliquota;
                    comando.Parameters.Add(parametro);

                    parametro = new SqlParameter("@ICMSRegimeNormal_ValorTotal", SqlDbType.Decimal);
                    parametro.Value = icms.ValorTotal;
                    comando.Parameters.Add(parametro);
                }

                #endregion

                #region COFINS

                // COFINS and PIS each send CST, calculation type, rate, base and total only when
                // the tax object exists, and their CST must then be set. TipoCalculo goes into an
                // Int parameter here, whereas the item log sends it as VarChar.
                if (item.COFINS != null)
                {
                    parametro = new SqlParameter("@COFINS_CST", SqlDbType.VarChar);
                    parametro.Value = item.COFINS.CST.Codigo;
                    comando.Parameters.Add(parametro);

                    parametro = new SqlParameter("@COFINS_TipoCalculo", SqlDbType.Int);
                    parametro.Value = item.COFINS.TipoCalculo;
                    comando.Parameters.Add(parametro);

                    parametro = new SqlParameter("@COFINS_Aliquota", SqlDbType.Decimal);
                    parametro.Value = item.COFINS.Aliquota;
                    comando.Parameters.Add(parametro);

                    parametro = new SqlParameter("@COFINS_BaseCalculo", SqlDbType.Decimal);
                    parametro.Value = item.COFINS.BaseCalculo;
                    comando.Parameters.Add(parametro);

                    parametro = new SqlParameter("@COFINS_ValorTotal", SqlDbType.Decimal);
                    parametro.Value = item.COFINS.ValorTotal;
                    comando.Parameters.Add(parametro);
                }

                #endregion

                #region PIS

                if (item.PIS != null)
                {
                    parametro = new SqlParameter("@PIS_CST", SqlDbType.VarChar);
                    parametro.Value = item.PIS.CST.Codigo;
                    comando.Parameters.Add(parametro);

                    parametro = new SqlParameter("@PIS_TipoCalculo", SqlDbType.Int);
                    parametro.Value = item.PIS.TipoCalculo;
                    comando.Parameters.Add(parametro);

                    parametro = new SqlParameter("@PIS_Aliquota", SqlDbType.Decimal);
                    parametro.Value = item.PIS.Aliquota;
                    comando.Parameters.Add(parametro);

                    parametro = new SqlParameter("@PIS_BaseCalculo", SqlDbType.Decimal);
                    parametro.Value = item.PIS.BaseCalculo;
                    comando.Parameters.Add(parametro);

                    parametro = new SqlParameter("@PIS_ValorTotal", SqlDbType.Decimal);
                    parametro.Value = item.PIS.ValorTotal;
                    comando.Parameters.Add(parametro);
                }

                #endregion

                // Store and operator come from SessionMisterChef and Config at call time, not from
                // the invoice, so the rows carry whichever store and user are current when Salvar
                // runs.
                parametro = new SqlParameter("@CodigoLoja", SqlDbType.Int);
                parametro.Value = SessionMisterChef.CodigoLojaSelecionada;
                comando.Parameters.Add(parametro);

                parametro = new SqlParameter("@Operador", SqlDbType.NVarChar);
                parametro.Value = Config.ConfigUsuarioNome;
                comando.Parameters.Add(parametro);

                parametro = new SqlParameter("@GuidNfe", SqlDbType.UniqueIdentifier);
                parametro.Value = nfe.GuidNFe;
                comando.Parameters.Add(parametro);

                parametro = new SqlParameter("@GuidVenda", SqlDbType.UniqueIdentifier);
                parametro.Value = nfe.GuidVenda;
                comando.Parameters.Add(parametro);

                conexao.ExecutaComando(comando);
                // Clearing resets the reused command so the next item starts from an empty
                // parameter list.
                comando.Parameters.Clear();
            }
        }

        /// <summary>
        /// Runs P_ATUALIZAR_NUM_NFE_ATUAL on the default connection with only the selected store as
        /// input. Any number it stores is worked out inside the procedure, and nothing is returned
        /// to the caller.
        /// </summary>
        public void AtualizaNumeroUltimaNF()
        {
            var conexao = new Conexao();
            var comando = conexao.m_conn.CreateCommand();
            comando.CommandText = "P_ATUALIZAR_NUM_NFE_ATUAL";
            comando.CommandType = CommandType.StoredProcedure;

            var parametro = new SqlParameter("@LOJA", SqlDbType.Int);
            parametro.Value = SessionMisterChef.CodigoLojaSelecionada;
            comando.Parameters.Add(parametro);

            conexao.ExecutaComando(comando);
            conexao.m_conn.Close();
        }

        #endregion

        /// <summary>
        /// Runs P_delete_dados_nfe on the default connection, then the same procedure on the local
        /// connection through RemoverNFeLocal. If the first call throws, the local delete is never
        /// reached.
        /// </summary>
        public void RemoverNFe(System.Guid guidNfe)
        {
            var conexao = new Conexao();
            var comando = conexao.m_conn.CreateCommand();
            comando.CommandText = "P_delete_dados_nfe";
            comando.CommandType = CommandType.StoredProcedure;

            var parametro = new SqlParameter("@GuidNfe", SqlDbType.UniqueIdentifier);
            parametro.Value = guidNfe;
            comando.Parameters.Add(parametro);

            conexao.ExecutaComando(comando);
            RemoverNFeLocal(guidNfe);
        }

        /// <summary>
        /// This is the local half of RemoverNFe: the same procedure name and GuidNfe parameter, run
        /// through Config.ConexaoDadosLocal, where the log header and item rows are written. Being
        /// public, it can also be called on its own.
        /// </summary>
        public void RemoverNFeLocal(System.Guid guidNfe)
        {
            var conexao = new Conexao(Config.ConexaoDadosLocal);
            var comando = conexao.m_conn.CreateCommand();
            comando.CommandText = "P_delete_dados_nfe";
            comando.CommandType = CommandType.StoredProcedure;

            var parametro = new SqlParameter("@GuidNfe", SqlDbType.UniqueIdentifier);
            parametro.Value = guidNfe;
            comando.Parameters.Add(parametro);

            conexao.ExecutaComando(comando);
        }
    }
}
