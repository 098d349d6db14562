// Stand-in for Bematech.TerminalServices (the Windows Terminal Services session list): reports this
// machine's own login sessions from the utmp file. A login from another host is a client session
// and is named like Windows names one ("RDP-Tcp#n"); a local login (no host, or a local display
// such as ":0") is "Console".
using System;
using System.Collections.Generic;
using System.IO;
using System.Text;

namespace Bematech.TerminalServices
{
    public class TerminalServicesManager
    {
        public TerminalServer GetServer()
        {
            return new TerminalServer();
        }
    }

    public class TerminalServicesSession
    {
        public string WindowStationName { get; internal set; }
    }

    public class TerminalServer : IDisposable
    {
        private const string ArquivoUtmp = "/var/run/utmp";
        private const int TamanhoRegistro = 384, UserProcess = 7;
        private List<TerminalServicesSession> sessoes;

        public void Open()
        {
            sessoes = new List<TerminalServicesSession>();
            if (!File.Exists(ArquivoUtmp)) return;
            byte[] dados = File.ReadAllBytes(ArquivoUtmp);
            int remotas = 0;
            for (int i = 0; i + TamanhoRegistro <= dados.Length; i += TamanhoRegistro)
            {
                if (BitConverter.ToInt32(dados, i) != UserProcess) continue;
                string host = Encoding.ASCII.GetString(dados, i + 76, 256).TrimEnd('\0');
                sessoes.Add(new TerminalServicesSession { WindowStationName = host.Length > 0 && host[0] != ':' ? "RDP-Tcp#" + remotas++ : "Console" });
            }
        }

        public IList<TerminalServicesSession> GetSessions()
        {
            if (sessoes == null) Open();
            return sessoes;
        }

        public void Close()
        {
            sessoes = null;
        }

        public void Dispose()
        {
            Close();
        }
    }
}
