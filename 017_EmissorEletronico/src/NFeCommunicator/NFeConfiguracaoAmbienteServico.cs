/*
 * Holds one service endpoint: a URL tied to a state's IBGE code and an environment.
 */
using EmissorEletronico.Enum;

namespace EmissorEletronico.NFeCommunicator
{
    public class NFeConfiguracaoAmbienteServico
    {
        public NFeConfiguracaoAmbienteServico(int codigoIBGEUF, AmbienteEnum ambiente, string url)
        {
            CodigoIBGEUF = codigoIBGEUF;
            Ambiente = ambiente;
            Url = url;
        }

        public int CodigoIBGEUF { get; set; }
        public AmbienteEnum Ambiente { get; set; }
        /// <summary>
        /// Not set by the constructor, so it stays null until assigned.
        /// </summary>
        public string Servico { get; set; }
        public string Url { get; set; }
    }
}
