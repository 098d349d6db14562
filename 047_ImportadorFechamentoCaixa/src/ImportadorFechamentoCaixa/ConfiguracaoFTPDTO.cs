/*
 * Plain holder for FTP connection data; DadosGerais.carregarConfiguracaoFTP is what fills it.
 */
namespace ImportadorFechamentoCaixa
{
    public class ConfiguracaoFTPDTO
    {
        public string Site
        {
            get;
            set;
        }

        public string Usuario
        {
            get;
            set;
        }

        public string Senha
        {
            get;
            set;
        }

        public string Diretorio
        {
            get;
            set;
        }

        /// <summary>
        /// True only when the loader fell back to its built-in connection values.
        /// </summary>
        public bool Padrao
        {
            get;
            set;
        }

        /// <summary>
        /// Kept as text; only the database source fills it.
        /// </summary>
        public string Porta
        {
            get;
            set;
        }
    }
}
