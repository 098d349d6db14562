/*
 * Emitter filter where 0 covers all emitters and 1 covers only those whose CNPJ base differs from
 * the recipient's.
 */
using System.ComponentModel;

namespace EmissorEletronico.Enum
{
    public enum IndicadorDoEmissorDaNFeEnum
    {
        [Description("Todos os Emitentes e Remetentes")]
        TodosEmitentes = 0,
        [Description("Somente com CNPJ-Base diferente do destinatário")]
        SomenteCNPJBaseDiferenteDoDestinatario = 1 
    }
}
