// Stands in for the AxIOLib ActiveX control (AxIO, the serial/parallel I/O control that drives a
// cash drawer or a printer on COM/LPT): a plain hidden control. Its port is a file in the working
// folder, AxIO_<port>.txt, to which it appends what is written while the port is open; the port's
// status is that of a ready printer. Closing with no port open raises an error, as the control does.
using System;
using System.ComponentModel;
using System.IO;
using System.Text;
using System.Threading;
using System.Windows.Forms;

namespace AxIOLib
{
    public class _DIOEvents_IOQueueEventEvent : EventArgs { }
    public class _DIOEvents_IOStatusEventEvent : EventArgs { }
    public class _DIOEvents_IOCompleteEventEvent : EventArgs { }

    public delegate void _DIOEvents_IOStatusEventEventHandler(object sender, _DIOEvents_IOStatusEventEvent e);

    public class AxIO : Control, ISupportInitialize
    {
        // a ready printer: serial CTS, DSR and RLSD high, ring low; parallel selected and acknowledged
        private const int StatusSerialPronta = 0x10000 | 0x20000 | 0x80000;
        private const int StatusParalelaPronta = 128;

        private string _porta;

        public AxHost.State OcxState { get; set; }

        public event _DIOEvents_IOStatusEventEventHandler IOStatusEvent;

        public void BeginInit() { }
        public void EndInit() { }

        // 1 when the port opened, 0 when it could not
        public short Open(string porta, string configuracao)
        {
            if (string.IsNullOrEmpty(porta) || porta.IndexOfAny(Path.GetInvalidFileNameChars()) >= 0) return 0;
            _porta = porta;
            return 1;
        }

        public void Close()
        {
            if (_porta == null) throw new InvalidOperationException("Porta não está aberta");
            _porta = null;
        }

        public void SetHandshaking(int handshaking) { }

        // writes the text's characters as bytes (Latin-1, as the control sends them) and answers how many
        public short WriteData(object dados, int tamanho = -1)
        {
            if (_porta == null) throw new InvalidOperationException("Porta não está aberta");
            string texto = Convert.ToString(dados);
            if (tamanho >= 0 && tamanho < texto.Length) texto = texto.Substring(0, tamanho);
            byte[] bytes = Encoding.GetEncoding(28591).GetBytes(texto);
            using (FileStream arquivo = new FileStream("AxIO_" + _porta + ".txt", FileMode.Append, FileAccess.Write))
                arquivo.Write(bytes, 0, bytes.Length);
            return (short)bytes.Length;
        }

        // -1 when no port is open, as the control answers
        public int SerialStatus
        {
            get
            {
                int status = _porta == null ? -1 : StatusSerialPronta;
                if (IOStatusEvent != null) IOStatusEvent(this, new _DIOEvents_IOStatusEventEvent());
                return status;
            }
        }

        public int ParallelStatus()
        {
            return _porta == null ? -1 : StatusParalelaPronta;
        }

        public void Sleep(int milissegundos)
        {
            Thread.Sleep(milissegundos);
        }
    }
}
