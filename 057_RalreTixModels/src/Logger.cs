/*
 * Writes an exception report to a log file, to the Windows event log, or to both, as chosen by the
 * TipoLog argument of GerarLog. GetTextoLog builds one text block from the exception, and that
 * same block goes to each chosen destination. The file path is fixed once, when the type is first
 * used, from the process's current directory, so later directory changes do not move the log.
 */
using System;
using System.Linq;
using System.Text;
using System.Diagnostics;
using System.IO;

namespace RalreTix.Models
{
    public class Logger
    {
        private static string _arquivoLog = Path.Combine(Environment.CurrentDirectory, "LogServicoIntegracao.log");
        /// <summary>
        /// Método de salvto do Log.
        /// </summary>
        /// <param name="tipoLog">Tipo de log que será salvo.</param>
        /// <param name="ex">Exception a ser gravada.</param>
        public static void GerarLog(TipoLog tipoLog, Exception ex)
        {
            var textoLog = GetTextoLog(ex);

            // Ambos passes both tests, so it writes the file first and then the event entry; any
            // other value selects at most one destination.
            if (tipoLog == TipoLog.Arquivo || tipoLog == TipoLog.Ambos)
            {
                EscreverArquivo(textoLog);
            }

            if (tipoLog == TipoLog.EventoWindows || tipoLog == TipoLog.Ambos)
            {
                string eventoDesc = ex.Source;
                string eventoNomeLog = "Application"; 
                string eventoTexto = textoLog;

                // The exception's Source becomes the event source name. It is registered under the
                // Application log the first time it is seen, so WriteEntry finds it.
                if (!EventLog.SourceExists(eventoDesc))
                    EventLog.CreateEventSource(eventoDesc, eventoNomeLog);

                EventLog.WriteEntry(eventoDesc, eventoTexto);
            }
        }

        private static string GetTextoLog(Exception ex)
        {
            var texto = new StringBuilder();

            texto.AppendLine("====================Log do ServioIntegracao====================");
            texto.AppendLine("Data e Hora........: " + DateTime.Now.ToString());
            texto.AppendLine("Aplicação..........: " + ex.Source);
            texto.AppendLine("Método.............: " + ex.TargetSite);
            texto.AppendLine("Mensagem...........: " + ex.Message);
            texto.AppendLine("---------------------------------------------------------------");
            texto.AppendLine("Texto Completo.....: " + ex.ToString());
            texto.AppendLine("---------------------------------------------------------------");
            // Only the first inner exception's message is written here; deeper inner exceptions
            // appear only inside the full ToString text above.
            texto.AppendLine("InnerException.....: " + (ex.InnerException != null ? ex.InnerException.Message : string.Empty));
            texto.AppendLine("===============================================================");

            return texto.ToString();
        }

        private static void EscreverArquivo(string texto)
        {
            // FileMode.Append creates the file if it is missing and starts writing at its end, so
            // each call adds one block after earlier ones. Append permits write access only.
            using (var fs = new FileStream(_arquivoLog, FileMode.Append, FileAccess.Write))
            {
                using (var sw = new StreamWriter(fs))
                {
                    sw.Write(texto);
                }
            }
        }
    }
}
