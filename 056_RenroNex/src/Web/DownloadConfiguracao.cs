/*
 * Holds the paths of one download, as filled in by FileDownloader.configurar. These are the source
 * URL, the file name taken from the URL's last segment, and the destination folder. They also
 * include the final path that joins folder and name, and the temporary path the bytes are written
 * to before the rename.
 */
namespace RenroNex.Web
{
    public class DownloadConfiguracao
    {
        private string m_origem;
        public string Origem
        {
            get
            {
                return m_origem;
            }
            set
            {
                m_origem = value;
            }
        }

        private string m_nomeArquivo;
        public string NomeArquivo
        {
            get
            {
                return m_nomeArquivo;
            }
            set
            {
                m_nomeArquivo = value;
            }
        }

        private string m_caminhoDestino;
        public string CaminhoDestino
        {
            get
            {
                return m_caminhoDestino;
            }
            set
            {
                m_caminhoDestino = value;
            }
        }

        /// <summary>
        /// Folder plus file name; the finished file is moved here, replacing any older copy.
        /// </summary>
        private string m_caminhoDestinoCompleto;
        public string CaminhoDestinoCompleto
        {
            get
            {
                return m_caminhoDestinoCompleto;
            }
            set
            {
                m_caminhoDestinoCompleto = value;
            }
        }

        /// <summary>
        /// Final path with ".download" appended; the length of this file on disk is the offset a
        /// later download resumes from.
        /// </summary>
        private string m_caminhoArquivoTemporario;
        public string CaminhoArquivoTemporario
        {
            get
            {
                return m_caminhoArquivoTemporario;
            }
            set
            {
                m_caminhoArquivoTemporario = value;
            }
        }
    }
}
