namespace EmissorEletronico.Common.Evento
{
    /// <summary>
    /// Entidade que pode ser utilizada na função "ConsultaProtocolo".
    /// Com essa consulta eh possivel identificar o "Status" do documento eletronico na SEFAZ
    /// </summary>
    public class ConsultaProtocoloDTO
    {
        /// <summary>
        /// Código do IBGE do estado do emitente
        /// </summary>
        public int CodigoIBGEUF { get; set; }

        /// <summary>
        /// 44 Dígitos
        /// </summary>
        public string ChaveAcesso { get; set; }
    }
}
