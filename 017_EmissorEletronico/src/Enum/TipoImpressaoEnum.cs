/*
 * Print layout from 0, meaning no DANFE, through 5; values 4 and 5 are the NFC-e layouts.
 */
namespace EmissorEletronico.Enum
{
    public enum TipoImpressaoEnum
    {
        SemGeracaoDANFE = 0,
        Retrato = 1,
        Paisagem = 2,
        Simplificado = 3,
        NFCe = 4,
        NFCeEmMensagemEletronica = 5
    }
}
