using EmissorEletronico.Enum;

namespace NFe.Util
{
    /// <summary>
    /// NF-e issuing settings of the store (P_OBTER_CONFIGURACOES_NFE and P_OBTER_CERTIFICADO_NFE).
    /// </summary>
    public class ConfiguracaoEmissao
    {
        public AmbienteEnum Ambiente { get; set; }
        public bool AssinarXMLNFe { get; set; }
        public string VersaoLayout { get; set; }
        public bool ApresentarTextoLeiOlhoNoImposto_NFe { get; set; }
        public string NomeCertificado { get; set; }
    }
}
