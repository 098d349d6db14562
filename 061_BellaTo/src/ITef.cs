/*
 * Declares what a TEF implementation must offer: opening the cancellation, payment-form and
 * payment-value screens, starting communication from a configuration, then starting, processing
 * and finishing a transaction, plus a PIN pad check.
 */
using System.Collections.Generic;
using BellaTo.Enumerator;

namespace BellaTo
{
    public interface ITef
    {
        bool AbrirTelaSelecionaCancelamento();
        bool AbrirTelaSelecionaFormaPagamento(PagamentoTefDll pagamentoTef);
        bool AbrirTelaValorPagamento(List<PagamentoTefDll> listaPagamentoTef, PagamentoTefDll pagamentoTef);
        bool IniciarComunicacao(ConfiguracaoTefDll configuracaoTef);
        void IniciarTransacao(TransacaoTef transacaoTef);
        RetornoTransacao ProcessarTransacao(ProcessoTransacaoTef processoTransacaoTef);
        void FinalizarTransacao(ProcessoTransacaoFinalizadoTef processoTransacaoFinalizadoTef);
        bool VerificaPinPad();
    }
}
