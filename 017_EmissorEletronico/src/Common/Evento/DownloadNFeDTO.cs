using System;

namespace EmissorEletronico.Common.Evento
{
    /// <summary>
    /// Entidade que pode ser utilizada na função "DistribuicaoDFeInteresse".
    /// </summary>
    public class DownloadNFeDTO
    {
        /// <summary>
        /// Código do IBGE do estado do emitente
        /// </summary>
        public int CodigoIBGEUF { get; set; }

        /// <summary>
        /// Número do CNPJ do destinatario
        /// </summary>
        public String CNPJ { get; set; }

        /// <summary>
        /// A chave de acesso é obtida através da tag "protNFe/infProt/chNFe" de uma das respostas do método ConsultaNFeDestinatario
        /// </summary>
        public String ChaveAcesso { get; set; }
    }
}
