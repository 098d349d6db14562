/*
 * Downloads one file over HTTP or FTP into a "<name>.download" file beside the destination, then
 * renames it to the final name when the stream ends. configurar runs first and replaces the shared
 * downloadConfiguracao and progressInfo. The request methods then read the bytes already on disk
 * from progressInfo and ask the server only for the rest. saveBuffer appends to the temporary
 * file, raises ProgressChanged per chunk and blocks while paused. Download failures go to
 * DownloadError instead of being thrown, and the async variants open the response on the caller's
 * thread before copying it on a task.
 */
using System;
using System.Collections.Generic;
using System.IO;
using System.Linq;
using System.Net;
using System.Threading;
using System.Threading.Tasks;

namespace RenroNex.Web
{
    /// <summary>
    /// Fazer dowload de arquivo através HTTP/FTP
    /// </summary>
    public class FileDownloader
    {
        /// <summary>
        /// Receives the shared ProgressInfo instance, which keeps changing after the handler
        /// returns.
        /// </summary>
        public delegate void ProgressEventHandle(ProgressInfo progressInfo);

        /// <summary>
        /// Receives the full path of the renamed, finished file.
        /// </summary>
        public delegate void DownloadCompletedEventHandle(string fileName);

        public delegate void DownloadErrorEventHandle(Exception ex);
        //
        // Sumário:
        //     notificadore evento de progresso do dowload
        public event ProgressEventHandle ProgressChanged;

        //
        // Sumário:
        //     notificador do evento de conclusão do dowload
        public event DownloadCompletedEventHandle DownloadCompleted;

        //
        // Sumário:
        //     notificador do evento de erro do dowload
        public event DownloadErrorEventHandle DownloadError;

        /// <summary>
        /// Replaced by configurar on each download; its TotalBaixado drives both the resume offset
        /// and the progress figures.
        /// </summary>
        private ProgressInfo m_progressInfo;

        /// <summary>
        ///     Controle de pausa do Download
        /// </summary>
        private ManualResetEvent m_PauseDownloadControl;

        private bool m_isPause;

        /// <summary>
        ///     Tamanho do Buffer para gravar no arquivo
        /// </summary>
        private const int BUFFER_SIZE = 1024000;

        private ProgressInfo progressInfo
        {
            get
            {
                return m_progressInfo;
            }
            set
            {
                m_progressInfo = value;
            }
        }

        private DownloadConfiguracao m_downloadConfiguracao;
        public DownloadConfiguracao downloadConfiguracao
        {
            get
            {
                return m_downloadConfiguracao;
            }
            set
            {
                m_downloadConfiguracao = value;
            }
        }

        public void HttpDownload(string sourceURL, string destinationPath)
        {
            httpDownload(sourceURL, destinationPath, false);
        }

        public void FtpDownload(string sourceURL, string destinationPath, string userName, string password)
        {
            ftpDownload(sourceURL, destinationPath, userName, password, false);
        }

        public void HttpDownloadAsync(string sourceURL, string destinationPath)
        {
            httpDownload(sourceURL, destinationPath, true);
        }

        public void FtpDownloadAsync(string sourceURL, string destinationPath, string userName, string password)
        {
            ftpDownload(sourceURL, destinationPath, userName, password, true);
        }

        public List<string> FtpGetFiles(string sourceURL, string userName, string password)
        {
            return ftpGetFiles(sourceURL, userName, password);
        }

        public void FtpDeleteFile(string sourceURL, string userName, string password)
        {
            ftpDeleteFile(sourceURL, userName, password);
        }

        /// <summary>
        ///     status do Download se ele esta pausado ou não
        /// </summary>
        private bool isPause
        {
            get
            {
                return m_isPause;
            }
            set
            {
                // The event is reset before the flag turns true, and the flag is cleared before
                // the event is set. This way the copy loop, once it sees isPause as true, never
                // finds the event still signaled from an earlier resume.
                if (value)
                {
                    m_PauseDownloadControl.Reset();
                    m_isPause = value;
                }
                else
                {
                    m_isPause = value;
                    m_PauseDownloadControl.Set();
                }
            }
        }

        public FileDownloader()
        {
            // Starting non-signaled does not block anything, because the copy loop waits only
            // while isPause is true.
            m_PauseDownloadControl = new ManualResetEvent(initialState: false);
        }

        /// <summary>
        ///     pausa o controle do Download
        /// </summary>
        public void Pause()
        {
            // Calling Pause again while already paused changes nothing.
            if (!isPause)
            {
                isPause = true;
            }
        }

        /// <summary>
        ///     Continua o controle do Download
        /// </summary>
        public void Resume()
        {
            if (isPause)
            {
                isPause = false;
            }
        }

        private void httpDownload(string sourceURL, string destinationPath, bool async)
        {
            try
            {
                configurar(sourceURL, destinationPath);

                // httpRequest must run after configurar, because it reads the resume offset that
                // configurar takes from the temporary file.
                download(httpRequest(sourceURL), this.downloadConfiguracao, async);

            }
            catch (Exception ex)
            {
                // Catches failures before the copy starts in both modes, such as an invalid URL or
                // a failed request. Failures during the copy are reported by saveBuffer.
                if (DownloadError != null)
                {
                    DownloadError(ex);
                }
            }
        }

        private void ftpDownload(string sourceURL, string destinationPath, string userName, string password, bool async)
        {
            try
            {

                configurar(sourceURL, destinationPath);

                download(ftpRequest(sourceURL, userName, password), this.downloadConfiguracao, async);

            }
            catch (Exception ex)
            {
                if (DownloadError != null)
                {
                    DownloadError(ex);
                }
            }
        }

        private void download(WebResponse response, DownloadConfiguracao configuracao, bool async)
        {
            Action action = () =>
            {
                // The response and its stream are disposed when the copy ends, on the task's
                // thread in async mode.
                using (response)
                using (var responseStream = response.GetResponseStream())
                {
                    saveBuffer(responseStream, configuracao);
                }
            };

            if (async)
            {
                // The task is neither returned nor awaited; completion and failure are known only
                // through the events.
                Task.Factory.StartNew(action);
            }
            else
            {
                action();
            }
        }

        private ProgressInfo configurar(string sourceURL, string destinationPath)
        {
            this.downloadConfiguracao = new DownloadConfiguracao();

            var uri = new Uri(sourceURL);
            this.downloadConfiguracao.Origem = sourceURL;
            this.downloadConfiguracao.CaminhoDestino = destinationPath;
            // Example: a URL path ending in /files/a.zip with destination C:\dl gives the name
            // a.zip, final path C:\dl\a.zip and temporary path C:\dl\a.zip.download.
            this.downloadConfiguracao.NomeArquivo = uri.Segments.Last();
            this.downloadConfiguracao.CaminhoDestinoCompleto = Path.Combine(this.downloadConfiguracao.CaminhoDestino, this.downloadConfiguracao.NomeArquivo);
            this.downloadConfiguracao.CaminhoArquivoTemporario = this.downloadConfiguracao.CaminhoDestinoCompleto + ".download";
            this.progressInfo = new ProgressInfo();

            // A leftover temporary file means an earlier attempt stopped midway; its length
            // becomes the offset the request resumes from.
            if (File.Exists(this.downloadConfiguracao.CaminhoArquivoTemporario))
            {
                var fileInfo = new FileInfo(this.downloadConfiguracao.CaminhoArquivoTemporario);
                this.progressInfo.TotalBaixado = fileInfo.Length;
            }

            return this.progressInfo;
        }

        private WebResponse ftpRequest(string sourceURL, string userName, string password)
        {
            var ftpWebRequest = (FtpWebRequest)WebRequest.Create(sourceURL);
            ftpWebRequest.ContentOffset = this.progressInfo.TotalBaixado;
            ftpWebRequest.Credentials = new NetworkCredential(userName, password);
            // This first request only obtains the total file length and is closed right away, so
            // here the total is the whole file.
            ftpWebRequest.Method = "SIZE";

            var response = ftpWebRequest.GetResponse();
            this.progressInfo.TamanhoTotalArquivo = response.ContentLength;
            response.Close();

            ftpWebRequest = (FtpWebRequest)WebRequest.Create(sourceURL);
            ftpWebRequest.ContentOffset = this.progressInfo.TotalBaixado;
            ftpWebRequest.Credentials = new NetworkCredential(userName, password);
            // A second request downloads from ContentOffset, so only the bytes missing from the
            // temporary file arrive.
            ftpWebRequest.Method = "RETR";

            return ftpWebRequest.GetResponse();
        }

        private WebResponse httpRequest(string sourceURL)
        {
            var httpWebRequest = (HttpWebRequest)WebRequest.Create(sourceURL);
            // Asks for the bytes from the offset to the end of the file; with offset 0 this covers
            // the whole file.
            httpWebRequest.AddRange(this.progressInfo.TotalBaixado);

            var response = httpWebRequest.GetResponse();

            // A server that ignores the range sends the whole file without 206 Partial Content.
            // Appending that to the partial file would duplicate data, so the file is deleted and
            // counting restarts at zero.
            if (this.progressInfo.TotalBaixado > 0 && ((HttpWebResponse)response).StatusCode != HttpStatusCode.PartialContent)
            {
                File.Delete(this.downloadConfiguracao.CaminhoArquivoTemporario);
                this.progressInfo.TotalBaixado = 0;
            }

            // ContentLength covers only the part still to come, so 400 bytes on disk and 600 sent
            // give a total of 1000.
            this.progressInfo.TamanhoTotalArquivo = this.progressInfo.TotalBaixado + response.ContentLength;

            return response;
        }

        private void saveBuffer(Stream responseStream, DownloadConfiguracao configuracao)
        {
            try
            {
                int bytesSize;
                var buffer = new byte[BUFFER_SIZE];



                // Append mode continues an existing partial file or creates a new one.
                using (var fileStream = new FileStream(configuracao.CaminhoArquivoTemporario, FileMode.Append, FileAccess.Write, FileShare.ReadWrite))
                {

                    // Each pass handles at most BUFFER_SIZE bytes; Read returns 0 only at the end
                    // of the stream.
                    while ((bytesSize = responseStream.Read(buffer, 0, buffer.Length)) > 0)
                    {
                        fileStream.Write(buffer, 0, bytesSize);

                        progressChanged(bytesSize);

                        // A pause takes effect only after the current chunk is written and
                        // reported, and the thread then blocks here with no timeout until Resume.
                        if (isPause)
                        {
                            m_PauseDownloadControl.WaitOne(-1);
                        }
                    }

                    // Closed before the move so this handle no longer holds the temporary file.
                    fileStream.Close();

                    // File.Move fails when the target exists, so an older copy is removed first.
                    if (File.Exists(configuracao.CaminhoDestinoCompleto))
                    {
                        File.Delete(configuracao.CaminhoDestinoCompleto);
                    }

                    File.Move(configuracao.CaminhoArquivoTemporario, configuracao.CaminhoDestinoCompleto);


                    if (DownloadCompleted != null)
                    {
                        DownloadCompleted(configuracao.CaminhoDestinoCompleto);
                    }
                }


            }
            catch (Exception ex)
            {
                // On failure the temporary file stays in place, so a later call with the same
                // source and destination resumes from its length.
                if (DownloadError != null)
                {
                    DownloadError(ex);
                }
            }
        }

        private void progressChanged(long bytesAtual)
        {
            // TotalBaixado only advances while a ProgressChanged handler is attached.
            if (ProgressChanged != null)
            {
                progressInfo.TotalBaixado += bytesAtual;
                if (progressInfo.TamanhoTotalArquivo > 0)
                {
                    // Whole-number percentage, so 250 of 1000 bytes gives 25; it is skipped while
                    // the total is zero or less.
                    progressInfo.PorcentagemAtual = (progressInfo.TotalBaixado * 100) / progressInfo.TamanhoTotalArquivo;
                }

                ProgressChanged(progressInfo);
            }
        }

        private List<string> ftpGetFiles(string sourceURL, string userName, string password)
        {

            var ftpWebRequest = (FtpWebRequest)WebRequest.Create(sourceURL);
            ftpWebRequest.Credentials = new NetworkCredential(userName, password);
            // NLST asks the server for bare names, one per line.
            ftpWebRequest.Method = "NLST";
            var response = (FtpWebResponse)ftpWebRequest.GetResponse();
            var reader = new StreamReader(response.GetResponseStream());

            var files = new List<string>();
            string item = reader.ReadLine();

            // Reading stops at the end of the listing or at the first empty line.
            while (!string.IsNullOrEmpty(item))
            {
                files.Add(item);
                item = reader.ReadLine();
            }
            reader.Close();

            return files;
        }

        private void ftpDeleteFile(string sourceURL, string userName, string password)
        {
            var ftpWebRequest = (FtpWebRequest)WebRequest.Create(sourceURL);
            ftpWebRequest.Credentials = new NetworkCredential(userName, password);
            // DELE removes the file named by the URL; the response carries no data and is closed
            // at once.
            ftpWebRequest.Method = "DELE";
            var response = (FtpWebResponse)ftpWebRequest.GetResponse();
            response.Close();
        }
    }
}
