/*
 * Defines the request and reply types exchanged with the SAT device. Requests derive from SatBase,
 * which carries the session number and activation code that every command needs, and add the
 * fields of one command. Replies derive from RetornoSatBase and fill themselves in their
 * constructor from the raw reply string, which SatExceptionHelper.ValidarRetorno turns into an
 * array read by fixed index. DisplayName attributes give each property a second name such as
 * numeroSessao or EEEEE, while every Description is empty.
 */
using System.ComponentModel;

namespace ElroTor
{
    /// <summary>
    /// Base of every request; MenuSat sets both values on each request before sending it.
    /// </summary>
    public class SatBase
    {
        [Description("")]
        [DisplayName("numeroSessao")]
        public string NumeroSessao { get; set; }

        [Description("")]
        [DisplayName("codigoDeAtivacao")]
        public string CodigoAtivacao { get; set; }
    }

    public class AlteracaoCodigoAtivacao : SatBase
    {
        [Description("")]
        [DisplayName("opcao")]
        public int Opcao { get; set; }

        [Description("")]
        [DisplayName("novoCodigo")]
        public string NovoCodigo { get; set; }

        [Description("")]
        [DisplayName("confNovoCodigo")]
        public string ConfirmacaoCodigo { get; set; }
    }

    public class AssociacaoAssinatura : SatBase
    {
        [Description("")]
        [DisplayName("CNPJvalue")]
        public string CnpjDesenvolvedoraECliente { get; set; }

        [Description("")]
        [DisplayName("assinaturaCNPJs")]
        public string AssinaturaCnpj { get; set; }

    }

    public class Ativacao : SatBase
    {
        [Description("")]
        [DisplayName("subComando")]
        public int SubComando { get; set; }

        [Description("")]
        [DisplayName("CNPJ")]
        public string CnpjContribuinte { get; set; }

        [Description("")]
        [DisplayName("cUF")]
        public int UF { get; set; }

    }

    /// <summary>
    /// Adds nothing to SatBase; like Bloqueio, ConsultaSat, ConsultaStatusOperacional, Desbloqueio
    /// and ExtracaoLog, only its type tells it apart from the other requests.
    /// </summary>
    public class AtualizacaoSoftware : SatBase
    {

    }
    public class Bloqueio : SatBase
    {

    }
    public class CancelamentoUltimaVenda : SatBase
    {
        [Description("")]
        [DisplayName("chave")]
        public string Chave { get; set; }

        [Description("")]
        [DisplayName("dadosCancelamento")]
        public string DadosCancelamentoXML { get; set; }
    }
    public class ComunicacaoCertificado : SatBase
    {
        [Description("")]
        [DisplayName("certificado")]
        public string Certificado { get; set; }
    }
    public class ConfiguracaoInterfaceRede : SatBase
    {
        [Description("")]
        [DisplayName("dadosConfiguracao")]
        public string DadosConfiguracaoXML { get; set; }
    }
    /// <summary>
    /// NumeroSessaoConsulta is separate from the inherited NumeroSessao: MenuSat fills this one
    /// with the session being looked up and the inherited one with a new number.
    /// </summary>
    public class ConsultaNumeroSessao : SatBase
    {
        [Description("")]
        [DisplayName("cNumeroDeSessao")]
        public string NumeroSessaoConsulta { get; set; }
    }
    public class ConsultaSat : SatBase
    {
    }
    public class ConsultaStatusOperacional : SatBase
    {
    }
    public class Desbloqueio : SatBase
    {
    }
    public class EnvioDadosVenda : SatBase
    {
        [Description("")]
        [DisplayName("dadosVenda")]
        public string DadosVendaXML { get; set; }
    }

    public class ExtracaoLog : SatBase
    {
    }
    /// <summary>
    /// Base of every reply; the constructors shown read these five fields from the first positions
    /// of the split reply, in this order unless a reply inserts an extra field.
    /// </summary>
    public class RetornoSatBase
    {
        [Description("")]
        [DisplayName("numeroSessao")]
        public string NumeroSessao { get; set; }

        [Description("")]
        [DisplayName("EEEEE")]
        public string CodigoRetorno { get; set; }

        [Description("")]
        [DisplayName("mensagem")]
        public string DescricaoMensagem { get; set; }

        [Description("")]
        [DisplayName("cod")]
        public string CodigoReferenciaSefaz { get; set; }

        [Description("")]
        [DisplayName("mensagemSEFAZ")]
        public string DescricaoMensagemSefaz { get; set; }
    }

    public class RetornoAlteracaoCodigoAtivacao : RetornoSatBase
    {
        public RetornoAlteracaoCodigoAtivacao(string retorno)
        {
            // ValidarRetorno gets 5 here and in every constructor shown; the indexes read below
            // assume the array has at least five entries, as index 4 is read unconditionally.
            string[] retornoValidado = ElroTor.Helper.SatExceptionHelper.ValidarRetorno(retorno, 5);

            NumeroSessao = retornoValidado[0];
            CodigoRetorno = retornoValidado[1];
            DescricaoMensagem = retornoValidado[2];
            CodigoReferenciaSefaz = retornoValidado[3];
            DescricaoMensagemSefaz = retornoValidado[4];
        }
    }

    public class RetornoAssociacaoAssinatura : RetornoSatBase
    {
        [Description("")]
        [DisplayName("CCCC")]
        public string CodigoAlertaRejeicao { get; set; }

        /// <summary>
        /// This reply carries an extra alert or rejection code at index 2, pushing message and
        /// SEFAZ fields one place later; a reply of five fields, such as an error reply, has no
        /// index 5 and leaves DescricaoMensagemSefaz empty.
        /// </summary>
        public RetornoAssociacaoAssinatura(string retorno)
        {
            string[] retornoValidado = ElroTor.Helper.SatExceptionHelper.ValidarRetorno(retorno, 5);

            NumeroSessao = retornoValidado[0];
            CodigoRetorno = retornoValidado[1];
            CodigoAlertaRejeicao = retornoValidado[2];
            DescricaoMensagem = retornoValidado[3];
            CodigoReferenciaSefaz = retornoValidado[4];
            DescricaoMensagemSefaz = retornoValidado.Length > 5 ? retornoValidado[5] : null;

        }
    }
    public class RetornoAtivacao : RetornoSatBase
    {

        [Description("")]
        [DisplayName("CSR")]
        public string CSR { get; set; }


        /// <summary>
        /// Same five-field layout as RetornoAlteracaoCodigoAtivacao, plus an optional sixth field.
        /// </summary>
        public RetornoAtivacao(string retorno)
        {
            string[] retornoValidado = ElroTor.Helper.SatExceptionHelper.ValidarRetorno(retorno, 5);

            NumeroSessao = retornoValidado[0];
            CodigoRetorno = retornoValidado[1];
            DescricaoMensagem = retornoValidado[2];
            CodigoReferenciaSefaz = retornoValidado[3];
            DescricaoMensagemSefaz = retornoValidado[4];

            // A sixth field, when present, is kept as CSR; a reply of exactly five fields leaves
            // CSR null.
            if (retornoValidado.Length >= 6)
                CSR = retornoValidado[5];
        }

    }

    public class RetornoAtualizacaoSoftware : RetornoSatBase
    {
        /// <summary>
        /// Same five-field layout as RetornoAlteracaoCodigoAtivacao, read by the same fixed
        /// indexes.
        /// </summary>
        public RetornoAtualizacaoSoftware(string retorno)
        {
            string[] retornoValidado = ElroTor.Helper.SatExceptionHelper.ValidarRetorno(retorno, 5);

            NumeroSessao = retornoValidado[0];
            CodigoRetorno = retornoValidado[1];
            DescricaoMensagem = retornoValidado[2];
            CodigoReferenciaSefaz = retornoValidado[3];
            DescricaoMensagemSefaz = retornoValidado[4];
        }
    }
    public class RetornoBloqueio : RetornoSatBase
    {
        /// <summary>
        /// Same five-field layout as RetornoAlteracaoCodigoAtivacao; MenuSat's BloquearSat formats
        /// these fields into its text.
        /// </summary>
        public RetornoBloqueio(string retorno)
        {
            string[] retornoValidado = ElroTor.Helper.SatExceptionHelper.ValidarRetorno(retorno, 5);

            NumeroSessao = retornoValidado[0];
            CodigoRetorno = retornoValidado[1];
            DescricaoMensagem = retornoValidado[2];
            CodigoReferenciaSefaz = retornoValidado[3];
            DescricaoMensagemSefaz = retornoValidado[4];
        }
    }
}
