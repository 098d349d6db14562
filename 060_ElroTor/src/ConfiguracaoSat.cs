/*
 * Holds SAT configuration settings, from device model and logo through network, proxy, issuer and
 * environment values, and reads the current session number from SQL Server. The constructor makes
 * Modelo and Impressora non-null and sets a default PathLogo. Every other property keeps its type
 * default until a caller sets it. ObterNumeroSessao uses none of the properties and takes its own
 * connection string.
 */
using System;
using System.Data;
using System.Data.SqlClient;

namespace ElroTor
{
    /// <summary>
    /// Informar os dados de configuração do SAT.
    /// </summary>
    public class ConfiguracaoSat
    {
        public ModeloSat Modelo { get; set; }
        public bool ExibeLogomarca { get; set; }
        public byte[] ImagemLogomarca { get; set; }
        public string CaminhoBackupExtratos { get; set; }
        public bool ApresentarTextoLeiOlhoNoImposto { get; set; }
        public string CodigoAtivacao { get; set; }
        public string AssinaturaDigitalCnpj { get; set; }
        public string TipoInterfaceRede { get; set; }
        public string NomeRedeSemFio { get; set; }
        public string Seguranca { get; set; }
        public string Senha { get; set; }
        public string TipoLAN { get; set; }
        public string IP { get; set; }
        public string Mascara { get; set; }
        public string Gateway { get; set; }
        public string Dns1 { get; set; }
        public string Dns2 { get; set; }
        public string ProxyIP { get; set; }
        public string ProxyPorta { get; set; }
        public string ProxyUsuario { get; set; }
        public string ProxySenha { get; set; }
        public string ProxyTipo { get; set; }
        public string NomeAplicacao { get; set; }
        public string StringConexao { get; set; }
        public bool PerguntarImpressoReduzido { get; set; }
        public string EmitenteCNPJ { get; set; }
        public string EmitenteIE { get; set; }
        public string CaminhoRetorno { get; set; }
        public string CnpjEmpresaDesenvolvedora { get; set; }
        public string CnpjEmpresaDesenvolvedoraHomologacao { get; set; }
        public TipoAmbienteEnum Ambiente { get; set; }
        public string VersaoLayout { get; set; }
        public string AssinaturaDigitalCnpjHomologacao { get; set; }
        public string PathLogo { get; set; }
        public ConfiguracaoImpressora Impressora { get; set; }

        public ConfiguracaoSat()
        {
            Modelo = new ModeloSat();
            Impressora = new ConfiguracaoImpressora();
            PathLogo = @"C:\Ms\Misterchefnet\Imagens\logo.bmp";
        }



        /// <summary>
        /// Returns the model's text, so a list of configurations shows whatever ModeloSat.ToString
        /// gives; it throws if Modelo was later set back to null.
        /// </summary>
        public override string ToString()
        {
            return Modelo.ToString();
        }



        /// <summary>
        /// Opens a new connection on each call, and the using blocks dispose the connection,
        /// command and reader even when a step throws.
        /// </summary>
        public string ObterNumeroSessao(string conexaoDados)
        {
            // Stays "000000" when the query returns no rows.
            var numeroSessao ="000000";

            using (var conexao = new SqlConnection(conexaoDados))
            {
                conexao.Open();

                using (var comand = new SqlCommand("[NumeroSessaoSat_Obter]", conexao))
                {
                    // The bracketed name is sent as plain command text, not with the stored
                    // procedure command type.
                    comand.CommandType = CommandType.Text;
                    using (var leitor = comand.ExecuteReader())
                    {

                        // If several rows come back, the last one wins. The 000000 format pads to
                        // six digits, so 42 becomes "000042", while 1234567 keeps all seven
                        // digits. A DBNull in NumeroSessao makes Convert.ToInt32 throw.
                        while (leitor.Read())
                        {
                            numeroSessao = Convert.ToInt32(leitor["NumeroSessao"]).ToString("000000");
                        }
                    }
                }
            }


            return numeroSessao;
        }
    }
}
