using System.Collections.Generic;
using System.IO;
using System.Net;

namespace IntegracaoSocioTorcedor
{
    /// <summary>
    /// An FTP server given as "ftp://host": lists a folder's names and fetches a file by its
    /// path on the server (the tax table import reads its versions and script this way).
    /// </summary>
    public class FTP
    {
        private readonly string _host;
        private readonly NetworkCredential _credencial;

        public FTP(string host, string usuario, string senha)
        {
            _host = host.TrimEnd('/');
            _credencial = new NetworkCredential(usuario, senha);
        }

        /// <summary>
        /// The names in the folder, in the order the server lists them.
        /// </summary>
        public string[] directoryListSimple(string pasta)
        {
            var nomes = new List<string>();
            using (WebResponse resposta = Requisicao(pasta, WebRequestMethods.Ftp.ListDirectory).GetResponse())
            using (var leitor = new StreamReader(resposta.GetResponseStream()))
            {
                string linha;
                while ((linha = leitor.ReadLine()) != null)
                    if (linha.Trim() != "")
                        nomes.Add(linha.Trim());
            }
            return nomes.ToArray();
        }

        public void download(string arquivoRemoto, string arquivoLocal)
        {
            using (WebResponse resposta = Requisicao(arquivoRemoto, WebRequestMethods.Ftp.DownloadFile).GetResponse())
            using (Stream origem = resposta.GetResponseStream())
            using (FileStream destino = File.Create(arquivoLocal))
            {
                origem.CopyTo(destino);
            }
        }

        private FtpWebRequest Requisicao(string caminho, string metodo)
        {
            var requisicao = (FtpWebRequest)WebRequest.Create(_host + "/" + caminho.TrimStart('/'));
            requisicao.Method = metodo;
            requisicao.Credentials = _credencial;
            requisicao.UseBinary = true;
            return requisicao;
        }
    }
}
