/*
 * Maps a reply of up to twelve positions onto properties, using the array that
 * SatExceptionHelper.ValidarRetorno returns. Twelve or more entries fill the six header values and
 * six results, ArquivoSatAssinado through AssinaturaQRCode; six to eleven entries fill only the
 * header. As with the cancel reply, index 2 is CodigoAlertaRejeicao and DescricaoMensagem comes
 * from index 3.
 */
using System.ComponentModel;
using ElroTor.Helper;

namespace ElroTor
{
    public class RetornoEnvioDadosVenda : RetornoSatBase
    {
        /// <summary>
        /// Backing fields; each stays null unless the branch that sets it runs.
        /// </summary>
        private string _codigoAlertaRejeicao;
        private string _arquivoSatAssinado;
        private string _dataHoraEmissao;
        private string _chave;
        private string _valorTotal;
        private string _numeroCpfCnpjAdquirente;
        private string _assinaturaQRCode;
        
        [Description("")]
        [DisplayName("CCCC")]
        public string CodigoAlertaRejeicao
        {
            get { return _codigoAlertaRejeicao; }
            set { _codigoAlertaRejeicao = value; }
        }

        /// <summary>
        /// The label marks this as base64 text; it is stored as received and not decoded here.
        /// </summary>
        [Description("")]
        [DisplayName("Arquivo CF-e-SAT em base64")]
        public string ArquivoSatAssinado
        {
            get { return _arquivoSatAssinado; }
            set { _arquivoSatAssinado = value; }
        }

        [DisplayName("timeStamp")]
        [Description("")]
        public string DataHoraEmissao
        {
            get { return _dataHoraEmissao; }
            set { _dataHoraEmissao = value; }
        }

        [Description("")]
        [DisplayName("chaveConsulta")]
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

        [Description("")]
        [DisplayName("CPFCNPJValue")]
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

        public RetornoEnvioDadosVenda(string retorno)
        {
            var campos = SatExceptionHelper.ValidarRetorno(retorno, 6);

            // Full reply: index 8 fills Chave and index 11 fills AssinaturaQRCode, for example;
            // entries beyond 11 are ignored.
            if (campos.Length >= 12)
            {
                NumeroSessao = campos[0];
                CodigoRetorno = campos[1];
                CodigoAlertaRejeicao = campos[2];
                DescricaoMensagem = campos[3];
                CodigoReferenciaSefaz = campos[4];
                DescricaoMensagemSefaz = campos[5];
                ArquivoSatAssinado = campos[6];
                DataHoraEmissao = campos[7];
                Chave = campos[8];
                ValorTotal = campos[9];
                NumeroCpfCnpjAdquirente = campos[10];
                AssinaturaQRCode = campos[11];
            }
            else if (campos.Length >= 6)
            {
                // Six to eleven entries take only the header, so positions 6 to 10 of a partial
                // reply are dropped; fewer than six entries set nothing.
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
