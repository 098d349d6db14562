/*
 * Turns raw reply text into properties by mapping positions of the string array that
 * SatExceptionHelper.ValidarRetorno returns. With twelve or more entries it fills the six header
 * values and six more, from ArquivoCancelamentoSatAssinado to AssinaturaQRCode; with exactly six
 * it fills only the header. Index 2 here is CodigoAlertaRejeicao, so DescricaoMensagem shifts to
 * index 3, unlike the five-field reply classes. Each DisplayName holds the reply field's label and
 * every Description is empty.
 */
using System.ComponentModel;
using ElroTor.Helper;

namespace ElroTor
{
    public class RetornoCancelamentoUltimaVenda : RetornoSatBase
    {
        /// <summary>
        /// Backing fields for the extra properties; each stays null until a branch that sets it
        /// runs, and only the alert code is set by both branches.
        /// </summary>
        private string _codigoAlertaRejeicao;
        private string _arquivoCancelamentoSatAssinado;
        private string _dataHoraEmissao;
        private string _chave;
        private string _valorTotal;
        private string _numeroCpfCnpjAdquirente;
        private string _assinaturaQRCode;

        [DisplayName("CCCC")]
        [Description("")]
        public string CodigoAlertaRejeicao
        {
            get { return _codigoAlertaRejeicao; }
            set { _codigoAlertaRejeicao = value; }
        }

        [Description("")]
        [DisplayName("arquivoCFeBase64")]
        public string ArquivoCancelamentoSatAssinado
        {
            get { return _arquivoCancelamentoSatAssinado; }
            set { _arquivoCancelamentoSatAssinado = value; }
        }

        [Description("")]
        [DisplayName("timeStamp")]
        public string DataHoraEmissao
        {
            get { return _dataHoraEmissao; }
            set { _dataHoraEmissao = value; }
        }

        [DisplayName("chaveConsulta")]
        [Description("")]
        public string Chave
        {
            get { return _chave; }
            set { _chave = value; }
        }

        [Description("")]
        [DisplayName("valorTotalCFe")]
        public string ValorTotal
        {
            get { return _valorTotal; }
            set { _valorTotal = value; }
        }

        [DisplayName("CPFCNPJValue")]
        [Description("")]
        public string NumeroCpfCnpjAdquirente
        {
            get { return _numeroCpfCnpjAdquirente; }
            set { _numeroCpfCnpjAdquirente = value; }
        }

        [DisplayName("assinaturaQRCODE")]
        [Description("")]
        public string AssinaturaQRCode
        {
            get { return _assinaturaQRCode; }
            set { _assinaturaQRCode = value; }
        }

        public RetornoCancelamentoUltimaVenda(string retorno)
        {
            var campos = SatExceptionHelper.ValidarRetorno(retorno, 6);

            // Entries past index 11 are ignored, and every value is stored as raw text, so
            // ValorTotal and DataHoraEmissao are not parsed here.
            if (campos.Length >= 12)
            {
                NumeroSessao = campos[0];
                CodigoRetorno = campos[1];
                CodigoAlertaRejeicao = campos[2];
                DescricaoMensagem = campos[3];
                CodigoReferenciaSefaz = campos[4];
                DescricaoMensagemSefaz = campos[5];
                ArquivoCancelamentoSatAssinado = campos[6];
                DataHoraEmissao = campos[7];
                Chave = campos[8];
                ValorTotal = campos[9];
                NumeroCpfCnpjAdquirente = campos[10];
                AssinaturaQRCode = campos[11];
            }
            else if (campos.Length == 6)
            {
                // Exactly six entries fill only the header; a count of 7 to 11, or under 6,
                // matches neither branch and leaves every property unset.
                NumeroSessao = campos[0];
                CodigoRetorno = campos[1];
                CodigoAlertaRejeicao = campos[2];
                DescricaoMensagem = campos[3];
                CodigoReferenciaSefaz = campos[4];
                DescricaoMensagemSefaz = campos[5];
            }
        }
    }
}
