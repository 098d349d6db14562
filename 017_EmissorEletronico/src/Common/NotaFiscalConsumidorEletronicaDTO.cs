/*
 * Closes the generic electronic-document type over consumer-note data and the basic recipient
 * type, and adds only a status.
 */
using EmissorEletronico.Extensions;
using EmissorEletronico.Enum;


namespace EmissorEletronico.Common
{
    public class NotaFiscalConsumidorEletronicaDTO : DocumentoEletronicoDTO<DadosNotaFiscalConsumidorEletronicaDTO, BaseDestinatarioRemetenteDTO>
    {        
        public StatusNFCe Status { get; set; }
    }
}
