#region USINGS
using System.IO;
using System.Net;
#endregion USINGS

namespace FTP
{
    /// <summary>
    /// Sends and fetches files in one folder of an FTP server, given as "ftp://host[:port]/folder/";
    /// each file keeps its name on both sides.
    /// </summary>
    public class FTPHelper
    {
        private readonly string _caminho;
        private readonly NetworkCredential _credencial;
        private readonly bool _modoPassivo;

        public FTPHelper(string caminho, string usuario, string senha, bool modoPassivo)
        {
            _caminho = caminho;
            _credencial = new NetworkCredential(usuario, senha);
            _modoPassivo = modoPassivo;
        }

        /// <summary>
        /// Fetches the folder's file of the same name into arquivoLocal.
        /// </summary>
        public void Download(string arquivoLocal)
        {
            using (FtpWebResponse resposta = (FtpWebResponse)Requisicao(arquivoLocal, WebRequestMethods.Ftp.DownloadFile).GetResponse())
            using (Stream origem = resposta.GetResponseStream())
            using (FileStream destino = File.Create(arquivoLocal))
            {
                origem.CopyTo(destino);
            }
        }

        public void Upload(string arquivoLocal)
        {
            FtpWebRequest requisicao = Requisicao(arquivoLocal, WebRequestMethods.Ftp.UploadFile);
            using (FileStream origem = File.OpenRead(arquivoLocal))
            using (Stream destino = requisicao.GetRequestStream())
            {
                origem.CopyTo(destino);
            }
            requisicao.GetResponse().Close();
        }

        private FtpWebRequest Requisicao(string arquivoLocal, string metodo)
        {
            // The name is cut at either separator, as the local paths are Windows paths.
            string nome = arquivoLocal.Substring(arquivoLocal.LastIndexOfAny(new[] { '\\', '/' }) + 1);
            FtpWebRequest requisicao = (FtpWebRequest)WebRequest.Create(_caminho.TrimEnd('/') + "/" + nome);
            requisicao.Method = metodo;
            requisicao.Credentials = _credencial;
            requisicao.UsePassive = _modoPassivo;
            requisicao.UseBinary = true;
            return requisicao;
        }
    }
}
