// Stands in for the AxIOLib ActiveX control (AxIO, the serial I/O control that drives a cash
// drawer): a plain hidden control with no port behind it. It keeps which port is open and
// accepts what is written to it; closing with no port open raises an error, as the control does.
using System;
using System.ComponentModel;
using System.Windows.Forms;

namespace AxIOLib
{
    public class AxIO : Control, ISupportInitialize
    {
        private string _porta;

        public AxHost.State OcxState { get; set; }

        public void BeginInit() { }
        public void EndInit() { }

        public void Open(string porta, string configuracao)
        {
            _porta = porta;
        }

        public void Close()
        {
            if (_porta == null) throw new InvalidOperationException("Porta não está aberta");
            _porta = null;
        }

        public void SetHandshaking(int handshaking) { }

        public void WriteData(object dados, int tamanho)
        {
            if (_porta == null) throw new InvalidOperationException("Porta não está aberta");
        }
    }
}
