/*
 * Holds the byte counts and percentage that FileDownloader reports while it copies one file.
 */
namespace RenroNex.Web
{
    /// <summary>
    /// Descreve o situação da progresso do dowload do arquivo
    /// </summary>
    public class ProgressInfo
    {
        /// <summary>
        /// Bytes in the temporary file, including those left there by an earlier attempt.
        /// </summary>
        private long m_totalBaixado;
        public long TotalBaixado
        {
            get
            {
                return m_totalBaixado;
            }
            set
            {
                m_totalBaixado = value;
            }
        }

        /// <summary>
        /// Total file size in bytes; while it is zero or less, no percentage is computed.
        /// </summary>
        private long m_tamanhoTotalArquivo;
        public long TamanhoTotalArquivo
        {
            get
            {
                return m_tamanhoTotalArquivo;
            }
            set
            {
                m_tamanhoTotalArquivo = value;
            }
        }

        /// <summary>
        /// Percentage as a whole number, truncated toward zero.
        /// </summary>
        private long m_porcentagemAtual;
        public long PorcentagemAtual
        {
            get
            {
                return m_porcentagemAtual;
            }
            set
            {
                m_porcentagemAtual = value;
            }
        }
    }
}
