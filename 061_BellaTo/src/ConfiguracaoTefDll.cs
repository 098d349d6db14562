/*
 * Plain settings holder with no logic; its fields mirror the arguments of the configure and
 * client-start calls declared in DeclaracoesTef. Resultado is a StringBuilder like the output
 * buffer the iniciaClientCTF call fills.
 */
using System.Text;

namespace BellaTo
{
    public class ConfiguracaoTefDll
    {
        public System.Text.StringBuilder Resultado { get; set; }

        public string EnderecoServidor { get; set; }

        public string PortaServidor { get; set; }

        public string ProtocoloServidor { get; set; }

        public string CodigoEstabelecimento { get; set; }

        public string CodigoTerminal { get; set; }

        public int Reservado { get; set; }

        public string VersaoAplicativo { get; set; }

        public string NomeAplicativo { get; set; }

        public string NumeroIps { get; set; }

        public string ListaIps { get; set; }

        public string Criptografia { get; set; }

        public string Log { get; set; }

        public string Interativo { get; set; }

        public string Parametros { get; set; }

        public bool HabilitarCieloPremia { get; set; }
    }
}
