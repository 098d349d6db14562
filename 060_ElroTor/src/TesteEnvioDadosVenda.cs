/*
 * Carries sale XML text for a test send; it derives from SatBase and parses no reply.
 */
using System.ComponentModel;

namespace ElroTor
{
    public class TesteEnvioDadosVenda : SatBase
    {
        private string _dadosVendaXML;

        [Description("")]
        [DisplayName("dadosVenda")]
        public string DadosVendaXML
        {
            get { return _dadosVendaXML; }
            set { _dadosVendaXML = value; }
        }
    }
}
