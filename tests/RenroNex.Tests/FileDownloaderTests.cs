using System;
using System.IO;
using System.Linq;
using System.Net;
using RenroNex.Web;
using Xunit;

namespace RenroNex.Tests
{
    public class FileDownloaderTests : IDisposable
    {
        private readonly byte[] _conteudo = Enumerable.Range(0, 3000).Select(i => (byte)(i % 251)).ToArray();
        private readonly string _pasta = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString());

        public FileDownloaderTests()
        {
            Directory.CreateDirectory(_pasta);
        }

        public void Dispose()
        {
            Directory.Delete(_pasta, true);
        }

        // An HTTP download resumed from its partial file, with progress and its error event
        [Fact]
        public void DownloadHttpContinuaDoArquivoParcialEAvisaErro()
        {
            using (var servidor = new ServidorHttp(ctx =>
            {
                if (ctx.Request.Url.AbsolutePath != "/pacote/setup.zip")
                {
                    ctx.Response.StatusCode = 404;
                    return;
                }
                // Range: bytes=N- pede o resto do arquivo a partir de N
                int inicio = int.Parse(ctx.Request.Headers["Range"].Substring(6).TrimEnd('-'));
                ctx.Response.StatusCode = 206;
                ctx.Response.ContentLength64 = _conteudo.Length - inicio;
                ctx.Response.OutputStream.Write(_conteudo, inicio, _conteudo.Length - inicio);
            }))
            {
                File.WriteAllBytes(Path.Combine(_pasta, "setup.zip.download"), _conteudo.Take(1000).ToArray());
                var downloader = new FileDownloader();
                long porcentagem = 0;
                string concluido = null;
                Exception erro = null;
                downloader.ProgressChanged += p => porcentagem = p.PorcentagemAtual;
                downloader.DownloadCompleted += f => concluido = f;
                downloader.DownloadError += e => erro = e;

                downloader.HttpDownload(servidor.Endereco + "pacote/setup.zip", _pasta);

                Assert.Null(erro);
                Assert.Equal(Path.Combine(_pasta, "setup.zip"), concluido);
                Assert.Equal(_conteudo, File.ReadAllBytes(concluido));
                Assert.Equal(100, porcentagem);
                Assert.False(File.Exists(concluido + ".download"));

                downloader.HttpDownload(servidor.Endereco + "pacote/outro.zip", _pasta);
                Assert.IsType<WebException>(erro);
                Assert.False(File.Exists(Path.Combine(_pasta, "outro.zip")));
            }
        }

        // A server that ignores the range sends the whole file, which replaces the partial one
        [Fact]
        public void DownloadHttpSemRangeNaoEmendaNoArquivoParcial()
        {
            using (var servidor = new ServidorHttp(ctx =>
            {
                ctx.Response.ContentLength64 = _conteudo.Length;
                ctx.Response.OutputStream.Write(_conteudo, 0, _conteudo.Length);
            }))
            {
                File.WriteAllBytes(Path.Combine(_pasta, "setup.zip.download"), _conteudo.Take(1000).ToArray());
                var downloader = new FileDownloader();
                string concluido = null;
                downloader.DownloadCompleted += f => concluido = f;

                downloader.HttpDownload(servidor.Endereco + "pacote/setup.zip", _pasta);

                Assert.Equal(_conteudo, File.ReadAllBytes(concluido));
            }
        }

        // An FTP download, the folder's list and a file deleted
        [Fact]
        public void FtpBaixaListaEApaga()
        {
            using (var servidor = new ServidorFtp())
            {
                servidor.Arquivos["carga.txt"] = _conteudo;
                servidor.Arquivos["velho.txt"] = new byte[] { 1 };
                string endereco = "ftp://127.0.0.1:" + servidor.Porta + "/";
                var downloader = new FileDownloader();
                string concluido = null;
                Exception erro = null;
                downloader.DownloadCompleted += f => concluido = f;
                downloader.DownloadError += e => erro = e;

                downloader.FtpDownload(endereco + "carga.txt", _pasta, "loja", "senha");

                Assert.Null(erro);
                Assert.Equal(_conteudo, File.ReadAllBytes(concluido));

                Assert.Equal(new[] { "carga.txt", "velho.txt" }, downloader.FtpGetFiles(endereco, "loja", "senha").OrderBy(a => a));
                downloader.FtpDeleteFile(endereco + "velho.txt", "loja", "senha");
                Assert.Equal(new[] { "carga.txt" }, servidor.Arquivos.Keys);
            }
        }
    }
}
