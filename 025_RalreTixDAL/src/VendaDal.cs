/*
 * Saves and removes card payment records for a table order in the local database, and loads
 * operator, cash-register and license settings into the shared static Config. SalvarVenda builds
 * one EXECUTE statement for the PagamentoToPay_Inserir procedure from a DadosPagamento plus sender
 * and receiver strings, and CancelarVenda runs two DELETE statements. Both send their commands
 * through the single claConnection inside a TransactionScope and throw when a command reports
 * failure. IniciarClasseFuncoesGerais runs the setup steps in a fixed order, each writing its
 * results into Config fields; the register lookup and the license check throw when they fail.
 */
using System;
using System.Globalization;
using System.Text;
using ClassesMisterChefNet;
using ClassesMisterChefNet.Configuracoes;
using RalreTix.Models;
using SegurancaMisterChef;
using Util.Conversoes;
using UteisExtensions;

namespace RalreTix.DAL
{
    public class VendaDal
    {
        /// <summary>
        /// Built once per instance from Config.ConexaoDadosLocal and shared by the instance
        /// methods; the static helpers below do not use it.
        /// </summary>
        private readonly claConnection _conn;
        
        public VendaDal()
        {
            _conn = new claConnection(Config.ConexaoDadosLocal);
        }
        
        public void SalvarVenda(DadosPagamento venda, string sender, string receiver)
        {
            try
            {
                // Complete is reached only after the command succeeds, so any throw leaves the
                // scope without completing and the ambient transaction aborts on dispose.
                using (var escopo = new System.Transactions.TransactionScope())
                {
                    var sb = new StringBuilder();

                    // Parameters are passed by name, so the order of the lines below does not have
                    // to match the procedure's parameter order; the padding inside each format
                    // string only aligns the generated text.
                    sb.AppendLine("EXECUTE [PagamentoToPay_Inserir]  ");
                    // A fresh NumberFormatInfo gives culture-independent defaults, so the id is
                    // formatted without the current culture's group or decimal separators before
                    // C_numCampo wraps it.
                    sb.AppendFormat(" @payment_id = {0}              ", Converters.C_numCampo(venda.PaymentId.ToString(new NumberFormatInfo()), false)).AppendLine();
                    // The table number from Mesa is what the procedure receives as @pedido, which
                    // is the same order number CancelarVenda later deletes by.
                    sb.AppendFormat(",@pedido = {0}                  ", Converters.C_numCampo(venda.Mesa.ToString(), false)).AppendLine();
                    sb.AppendFormat(",@pay_key = {0}                 ", Converters.C_strCampo(venda.PayKey, false, 1, false)).AppendLine();
                    sb.AppendFormat(",@currency_code = {0}           ", Converters.C_strCampo(venda.CurrencyCode, false, 1, false)).AppendLine();
                    sb.AppendFormat(",@transaction_id = {0}          ", Converters.C_strCampo(venda.TransactionId, false, 1, false)).AppendLine();
                    sb.AppendFormat(",@acquirer = {0}                ", Converters.C_strCampo(venda.Acquirer, false, 1, false)).AppendLine();
                    // Amount is a string on the model, so it goes through C_strCampo like the
                    // other gateway response fields, not through C_numCampo like the Valor fields.
                    sb.AppendFormat(",@amount   = {0}                ", Converters.C_strCampo(venda.Amount, false, 1, false)).AppendLine();
                    sb.AppendFormat(",@analysiscode = {0}            ", Converters.C_strCampo(venda.AnalysisCode, false, 1, false)).AppendLine();
                    sb.AppendFormat(",@analysismessage = {0}         ", Converters.C_strCampo(venda.AnalysisMessage, false, 1, false)).AppendLine();
                    sb.AppendFormat(",@analysisstatus = {0}          ", Converters.C_strCampo(venda.AnalysisStatus, false, 1, false)).AppendLine();
                    sb.AppendFormat(",@authorizationnumber = {0}     ", Converters.C_strCampo(venda.AuthorizationNumber, false, 1, false)).AppendLine();
                    sb.AppendFormat(",@authorizerid = {0}            ", Converters.C_strCampo(venda.AuthorizerId, false, 1, false)).AppendLine();
                    sb.AppendFormat(",@customerreceipt = {0}         ", Converters.C_strCampo(venda.CustomerReceipt, false, 1, false)).AppendLine();
                    sb.AppendFormat(",@date = {0}                    ", Converters.C_strCampo(venda.Date, false, 1, false)).AppendLine();
                    sb.AppendFormat(",@eci = {0}                     ", Converters.C_strCampo(venda.Eci, false, 1, false)).AppendLine();
                    sb.AppendFormat(",@esitefusn = {0}               ", Converters.C_strCampo(venda.ESitefUsn, false, 1, false)).AppendLine();
                    sb.AppendFormat(",@hostusn = {0}                 ", Converters.C_strCampo(venda.HostUsn, false, 1, false)).AppendLine();
                    sb.AppendFormat(",@merchantreceipt = {0}         ", Converters.C_strCampo(venda.MerchantReceipt, false, 1, false)).AppendLine();
                    sb.AppendFormat(",@merchantusn = {0}             ", Converters.C_strCampo(venda.MerchantUsn, false, 1, false)).AppendLine();
                    sb.AppendFormat(",@message = {0}                 ", Converters.C_strCampo(venda.Message, false, 1, false)).AppendLine();
                    sb.AppendFormat(",@paymenttype = {0}             ", Converters.C_strCampo(venda.PaymentType, false, 1, false)).AppendLine();
                    sb.AppendFormat(",@responsecode = {0}            ", Converters.C_strCampo(venda.ResponseCode, false, 1, false)).AppendLine();
                    sb.AppendFormat(",@sitefdate = {0}               ", Converters.C_strCampo(venda.SitefDate, false, 1, false)).AppendLine();
                    sb.AppendFormat(",@sitefresponsecode = {0}       ", Converters.C_strCampo(venda.SitefResponseCode, false, 1, false)).AppendLine();
                    sb.AppendFormat(",@sitefusn = {0}                ", Converters.C_strCampo(venda.SitefUsn, false, 1, false)).AppendLine();
                    sb.AppendFormat(",@tid = {0}                     ", Converters.C_strCampo(venda.Tid, false, 1, false)).AppendLine();
                    sb.AppendFormat(",@transactionstatus = {0}       ", Converters.C_strCampo(venda.TransactionStatus, false, 1, false)).AppendLine();
                    // The Valor amounts and NsuGecf are turned into text with the current
                    // culture's default ToString before C_numCampo formats them for SQL.
                    sb.AppendFormat(",@ValorTotal = {0}              ", Converters.C_numCampo(venda.ValorTotal.ToString(), false)).AppendLine();
                    sb.AppendFormat(",@ValorSubtotal = {0}           ", Converters.C_numCampo(venda.ValorSubtotal.ToString(), false)).AppendLine();
                    sb.AppendFormat(",@ValorServico = {0}            ", Converters.C_numCampo(venda.ValorServico.ToString(), false)).AppendLine();
                    sb.AppendFormat(",@ValorDesconto = {0}           ", Converters.C_numCampo(venda.ValorDesconto.ToString(), false)).AppendLine();
                    sb.AppendFormat(",@ValorAcrescimo = {0}          ", Converters.C_numCampo(venda.ValorAcrescimo.ToString(), false)).AppendLine();
                    sb.AppendFormat(",@ValorDiferencaConsumacao = {0}", Converters.C_numCampo(venda.ValorDiferencaConsumacao.ToString(), false)).AppendLine();
                    sb.AppendFormat(",@NsuGecf = {0}                 ", Converters.C_numCampo(venda.NsuGecf.ToString(), false)).AppendLine();
                    // Sender and receiver come from the caller, not from the DadosPagamento, and
                    // are the last two parameters of the call.
                    sb.AppendFormat(",@Sender = {0}                  ", Converters.C_strCampo(sender, false, 1, false)).AppendLine();
                    sb.AppendFormat(",@Receiver = {0}                ", Converters.C_strCampo(receiver, false, 1, false)).AppendLine();

                    // ExecutaComando returns a success flag rather than throwing, so the flag
                    // alone decides between completing the scope and raising the error below.
                    var execucaoOk = _conn.ExecutaComando(sb.ToString());

                    if (execucaoOk)
                    {
                        escopo.Complete();
                        return;
                    }

                    throw new Exception("Falha ao salvar dados da venda.");
                }
            }
            catch (Exception ex)
            {
                throw ex;
            }
        }

        /// <summary>
        /// Fixed order: ConfiguracaoMrCHEF prepares the helper before it is passed to
        /// ObterAberturaCaixa, then the logged-in user, register opening and license are written
        /// into Config. An exception from the register or license step stops the chain, and no
        /// helper is returned.
        /// </summary>
        private ClasseFuncoesGerais IniciarClasseFuncoesGerais()
        {
            #region ClasseFuncoesGerais

            var classeFuncoesGerais = new ClasseFuncoesGerais();
            classeFuncoesGerais.ConfiguracaoMrCHEF(false, false);

            ObterUsuarioLogado();
            ObterAberturaCaixa(classeFuncoesGerais);
            LerLicenca();
            #endregion
            
            return classeFuncoesGerais;
        }

        /// <summary>
        /// Pesquisa dados de acesso do usuario logado na data de hoje
        /// </summary>
        private void ObterUsuarioLogado() 
        {
            var sb = new StringBuilder();
            // Grouping by employee with MAX gives each employee's latest access today; ORDER BY
            // DESC with TOP 1 keeps only the employee whose latest access is the most recent.
            sb.AppendLine(" SELECT TOP 1 MAX(ca.[Data/Hora]) AS DataHora ");
            sb.AppendLine("     ,ca.[Código Funcionário] ");
            sb.AppendLine("     ,f.[Nome Funcionário] ");
            sb.AppendLine(" FROM [Controle Acesso] ca ");
            sb.AppendLine(" INNER JOIN [Funcionários] f ON ca.[Código Funcionário] = f.[Código Funcionário] ");
            // Style 103 renders both sides as dd/mm/yyyy, so only the date part is compared and
            // any access made at any time today matches.
            sb.AppendLine(" WHERE CONVERT(VARCHAR(10), ca.[Data/Hora], 103) = CONVERT(VARCHAR(10), GETDATE(), 103) ");
            sb.AppendLine(" GROUP BY ca.[Código Funcionário] ");
            sb.AppendLine("     ,f.[Nome Funcionário] ");
            sb.AppendLine(" ORDER BY DataHora DESC ");
            var tabela = _conn.GetDataTable(sb.ToString());

            if (tabela.Rows.Count > 0)
            {
                Config.ConfigUsuarioCodigo = tabela.Rows[0]["Código Funcionário"].ToStringDBNull();
                Config.ConfigUsuarioNome = tabela.Rows[0]["Nome Funcionário"].ToStringDBNull();
            }
            else
            {
                // When nobody has an access record today, a fixed code and name are written
                // instead, so the Config user fields are set on every run.
                Config.ConfigUsuarioCodigo = "9999";
                Config.ConfigUsuarioNome = "USUARIO MASTER";
            }
        }

        /// <summary>
        /// Pesquisa dados de abertura do caixa na data de hoje
        /// </summary>
        public static void ObterAberturaCaixa(ClasseFuncoesGerais comCls) 
        {
            // ProcuraCampoBD5 reports failure through its return value; on false no Config field
            // is changed and the exception stops the caller.
            if (!comCls.ProcuraCampoBD5("Data/Hora Abertura", "Período Abertura", "Nº Caixa", "", "", Config.ConexaoDadosLocal, "Execute Fita_Caixa_Seleciona_Dados_Abertura", false)) 
                throw new Exception("Não foi possível obter o periodo");
            // Retorno1 to Retorno3 are copied in the same order as the three field names passed to
            // the lookup above.
            Config.ConfigDataCaixa = comCls.Retorno1;
            Config.ConfigPeriodo = comCls.Retorno2;
            Config.ConfigCxUnificado = comCls.Retorno3;
        }

        /// <summary>
        /// Obtem os dados da licença
        /// </summary>
        private static void LerLicenca()
        {
            var dadosLicenca = new ClasseSegurancaInterna().VerificaSeguranca();

            var criptografar = new ClasseCriptografia();
            var serialHd = criptografar.RetornaSerialHD();
           
            // Takes 100 characters starting at offset 1130 of the license string, uppercased and
            // trimmed; a license string shorter than 1230 characters makes Substring throw.
            var chaveHd = dadosLicenca.Substring(1130, 100).ToUpper().Trim();
            
            // Both sides are uppercased, so the serial comparison ignores case; only the license
            // side is trimmed, so surrounding spaces on the serial cause a mismatch.
            if (serialHd.ToUpper() != chaveHd.ToUpper())
                throw new Exception($"A chave de segurança 1 ({serialHd})  encontrada no seu computador não confere com a da sua licença ({chaveHd}), entre em contato com seu revendedor !");

            // The license value is read only after the serial check passes, so a mismatch leaves
            // the Config license fields unchanged.
            Config.ConfigLicenca = dadosLicenca.Substring(0, 10).ToUpper().Trim();
            Config.CaixaNumero = dadosLicenca.Substring(10, 2).Trim();
            // The terminal number is the register number from characters 10 and 11 plus 31; for
            // example, "05" gives 5 + 31 = 36.
            Config.TerminalNumero = (dadosLicenca.Substring(10, 2).Trim().ToInt32() + 31).ToString();
        }

        /// <summary>
        /// Cancela venda feita no Top Pay
        /// </summary>
        /// <param name="pedido"></param>
        public void CancelarVenda(int pedido)
        {
            using (var escopo = new System.Transactions.TransactionScope())
            {
                var queryDeleteMovimentacao = new StringBuilder();

                // Only movement rows that carry this coupon number and the fixed pending-counter
                // name are removed, so other movements with the same number stay.
                queryDeleteMovimentacao.AppendFormat("DELETE [Movimentação] WHERE [Nº Cupom Balcão] = {0} AND [Nome Balcão Pendente] = 'CLIENTE TOPAY'", Converters.C_numCampo(pedido.ToString(), false));

                if (!_conn.ExecutaComando(queryDeleteMovimentacao.ToString()))
                    throw new Exception("Falha ao cancelar venda.");
                queryDeleteMovimentacao.Clear();

                // The same order number is formatted here with C_strCampo, not C_numCampo, for the
                // integration table's Pedido column.
                queryDeleteMovimentacao.AppendFormat("DELETE [ToPayIntegracao] WHERE [Pedido] = {0}", Converters.C_strCampo(pedido.ToString(), false, 1, false));

                if (!_conn.ExecutaComando(queryDeleteMovimentacao.ToString()))
                    throw new Exception("Falha ao cancelar venda.");

                // Reached only when both deletes report success; if the second fails after the
                // first succeeded, the scope closes without completing.
                escopo.Complete();
            }
        }
    }
}
