namespace RalreTix.Models
{
    /// <summary>
    /// Where Logger.GerarLog writes: the log file, the Windows event log, or both.
    /// </summary>
    public enum TipoLog { Arquivo, EventoWindows, Ambos }
}
