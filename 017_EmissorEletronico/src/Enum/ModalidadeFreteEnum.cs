/*
 * Freight party with values 0 to 2 and 9 for no freight, and Description texts shorter than the
 * member names.
 */
using System.ComponentModel;
namespace EmissorEletronico.Enum
{
    public enum ModalidadeFreteEnum
    {
        [Description("Emitente")]
        PorContaDoEmitente = 0,
        [Description("Destinatário")]
        PorContaDoDestinatarioRemetente = 1,
        [Description("Terceiros")]
        PorContaDeTerceiros = 2,
        [Description("Sem frete")]
        SemFrete = 9
    }
}
