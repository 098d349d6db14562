/*
 * Lists the prompts of the card-payment screens: each member pairs a fixed number with the prompt
 * text in its Description attribute, and its AmbientValue attribute holds that same number as a
 * string, so 1 through 17 match exactly.
 */
using System.ComponentModel;

namespace BellaTo.Enumerator
{
    public enum OperacaoTelaEnum
    {
        [AmbientValue("1"), Description("Forneça os 4 últimos dígitos do cartão")]
        Forneca4UltimosDigitosCartao = 1,
        [AmbientValue("2"), Description("Forneça o código de segurança do cartão")]
        FornecaCodigoSegurancaCartao = 2,
        [AmbientValue("3"), Description("Selecione um Cartão")]
        SelecioneCartao = 3,
        [AmbientValue("4"), Description("Selecione o Tipo de Cancelamento")]
        SelecioneTipoCancelamento = 4,
        [AmbientValue("5"), Description("Selecione a Tipo de Pagamento")]
        SelecioneTipoPagamento = 5,
        [AmbientValue("6"), Description("Selecione a forma de pagamento")]
        SelecioneFormaPagamento = 6,
        /// <summary>
        /// The two transaction-date prompts differ in year width: this one asks for eight digits
        /// with a four-digit year, while DataTransacaoAuttar (13) asks for six digits with a
        /// two-digit year.
        /// </summary>
        [AmbientValue("7"), Description("Data da transação (DDMMAAAA)")]
        DataTransacao = 7,
        [AmbientValue("8"), Description("Forneça o número do documento a ser cancelado")]
        FornecaNumeroDocumentoSerCancelado = 8,
        [AmbientValue("9"), Description("Forneca o codigo do supervisor")]
        FornecaCodigoSupervisor = 9,
        [AmbientValue("10"), Description("Forneça o valor da transação a ser cancelada")]
        FornecaValorTransacaoSerCancelada = 10,
        [AmbientValue("11"), Description("Continuar Operação?")]
        ContinuarVerificacao = 11,
        [AmbientValue("12"), Description("Operação Cancelada?")]
        OperacaoCancelada = 12,
        [AmbientValue("13"), Description("Data da transação (DDMMAA)")]
        DataTransacaoAuttar = 13,
        /// <summary>
        /// Like DataTransacao, this prompt asks for the eight-digit DDMMAAAA form, not the
        /// six-digit DDMMAA form of DataTransacaoAuttar.
        /// </summary>
        [AmbientValue("14"), Description("Forneca a data da primeira parcela (DDMMAAAA)")]
        FornecaDataPrimeiraParcela = 14,
        [AmbientValue("15"), Description("Forneca o numero de parcelas")]
        FornecaNumeroParcelas = 15,
        [AmbientValue("16"), Description("Forneca o numero do cartao")]
        FornecaNumeroCartao = 16,
        [AmbientValue("17"), Description("Quantos tipos?")]
        QuantosTipos = 17
    }
}
