using RenroNex.Extensions;
using EmissorEletronico.Enum;
using EmissorEletronico.Extensions;
using System.Collections.Generic;

namespace EmissorEletronico.Common
{
    /// <summary>
    /// Classe representativa de um Nota Fiscal Eletrônica, do modelo 55
    /// </summary>
    public class NotaFiscalEletronicaDTO : DocumentoEletronicoDTO<DadosNotaFiscalEletronicaDTO, DestinatarioRemetenteCompletoDTO>
    {
        /// <summary>
        /// Lista que pode conter NFReferencia, NFeReferencia e CupomFiscalReferenciado
        /// </summary>
        public List<IDocumentoReferenciadoDTO> DocumentosReferenciado { get; set; }
        /// <summary>
        /// Dados da configuração do equipamento de emissão da NF
        /// </summary>
        public ConfiguracaoDTO Configuracao { get; set; }
    }
}
