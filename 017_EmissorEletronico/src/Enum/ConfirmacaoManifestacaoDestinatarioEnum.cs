/*
 * Four recipient responses, each with a fixed six-digit value, an accented Description and an
 * unaccented AmbientValue text.
 */
using System.ComponentModel;

namespace EmissorEletronico.Enum
{
    public enum ConfirmacaoManifestacaoDestinatarioEnum
    {
        [Description("Confirmacao da Operação")]
        [AmbientValue("Confirmacao da Operacao")]
        ConfirmacaoDaOperacao = 210200,
        [Description("Ciência da Operação")]
        [AmbientValue("Ciencia da Operacao")]
        CienciaDaOperacao = 210210,
        [Description("Deconhecimento da operação")]
        [AmbientValue("Desconhecimento da Operacao")]
        DeconhecimentoDaOperacao = 210220,
        [Description("Operação não Realizada")]
        [AmbientValue("Operacao nao Realizada")]
        OperacaoNaoRealizada = 210240
    }
}
