namespace IntegracaoSocioTorcedor
{
    /// <summary>
    /// The store's fan club settings (ConfiguracoesSocioTorcedorSeleciona). NomeArquivoAssociado and
    /// NomeArquivoProduto are today's local copies of the lists in CaminhoArquivo.
    /// </summary>
    public class ConfigSocioTorcedor
    {
        public ConfigSocioTorcedor(bool habilitado, bool gravarLog, string caminhoArquivo, string nomeArquivoAssociadoFTP, string nomeArquivoProdutoFTP,
            string servidorFTP, string portaFTP, string usuarioFTP, string senhaFTP, string caminhoSaidaArquivoSocioTorcedor,
            string diretorioParaBaixarArquivos, string diretorioParaSubirArquivos)
        {
            Habilitado = habilitado;
            GravarLog = gravarLog;
            CaminhoArquivo = caminhoArquivo;
            NomeArquivoAssociadoFTP = nomeArquivoAssociadoFTP;
            NomeArquivoProdutoFTP = nomeArquivoProdutoFTP;
            ServidorFTP = servidorFTP;
            PortaFTP = portaFTP;
            UsuarioFTP = usuarioFTP;
            SenhaFTP = senhaFTP;
            CaminhoSaidaArquivoSocioTorcedor = caminhoSaidaArquivoSocioTorcedor;
            DiretorioParaBaixarArquivos = diretorioParaBaixarArquivos;
            DiretorioParaSubirArquivos = diretorioParaSubirArquivos;
        }

        public bool Habilitado { get; private set; }
        public bool GravarLog { get; private set; }
        public string CaminhoArquivo { get; private set; }
        public string NomeArquivoAssociadoFTP { get; private set; }
        public string NomeArquivoProdutoFTP { get; private set; }
        public string ServidorFTP { get; private set; }
        public string PortaFTP { get; private set; }
        public string UsuarioFTP { get; private set; }
        public string SenhaFTP { get; private set; }
        public string CaminhoSaidaArquivoSocioTorcedor { get; private set; }
        public string DiretorioParaBaixarArquivos { get; private set; }
        public string DiretorioParaSubirArquivos { get; private set; }

        public string NomeArquivoAssociado { get { return SocioTorcedor.SetNomeArquivo(CaminhoArquivo, "AssociadosPelrizo", true); } }
        public string NomeArquivoProduto { get { return SocioTorcedor.SetNomeArquivo(CaminhoArquivo, "ProdutosPelrizo", true); } }
    }
}
