/*
 * Carries the fields of a note query result as settable properties, with an empty constructor and
 * no methods. The cancelado, contingencia and impressa flags are Int32 rather than bool, and
 * dataRecibo is a string, so callers must convert them themselves.
 */
using System;
using EmissorEletronico.Enum;

namespace EmissorEletronico.NFCeCommunicator
{
    public class ConsultaNotaFiscalManager
    {
        public ConsultaNotaFiscalManager() { }
        public String recibo { get; set; }
        public Int32 ccf { get; set; }
        public String vEcfSerial { get; set; }
        public Int32 nfeSerie { get; set; }
        public String chaveAcesso { get; set; }
        public String status { get; set; }
        public String motivo { get; set; }
        public Int32 cancelado { get; set; }
        public Int32 contingencia { get; set; }
        public Int32 impressa { get; set; }
        public String dataRecibo { get; set; }
        public String retMotivo { get; set; }
    }
}
