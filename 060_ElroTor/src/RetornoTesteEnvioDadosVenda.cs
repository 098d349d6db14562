/*
 * Reads a test-sale reply: five header fields in the same order as the plain five-field replies,
 * then ArquivoSatAssinado, DataHoraEmissao, NumeroCupomFiscal and Chave at indexes 5 to 8.
 */
using System.ComponentModel;
using ElroTor.Helper;

namespace ElroTor
{
    public class RetornoTesteEnvioDadosVenda : RetornoSatBase
    {
        private string _arquivoSatAssinado;
        private string _dataHoraEmissao;
        private string _numoCupomFiscal;
        private string _chave;

        [DisplayName("arquivoCFeBase64")]
        [Description("")]
        public string ArquivoSatAssinado
        {
            get { return _arquivoSatAssinado; }
            set { _arquivoSatAssinado = value; }
        }

        [Description("")]
        [DisplayName("timeStamp")]
        public string DataHoraEmissao
        {
            get { return _dataHoraEmissao; }
            set { _dataHoraEmissao = value; }
        }

        [Description("")]
        [DisplayName("numDocFiscal")]
        public string NumeroCupomFiscal
        {
            get { return _numoCupomFiscal; }
            set { _numoCupomFiscal = value; }
        }

        [DisplayName("chaveConsulta")]
        [Description("")]
        public string Chave
        {
            get { return _chave; }
            set { _chave = value; }
        }

        public RetornoTesteEnvioDadosVenda(string retorno)
        {
            // Indexes 5-8 are read only when the reply carries all nine fields; a rejected
            // reply holds just the five header fields.
            var campos = SatExceptionHelper.ValidarRetorno(retorno, 5);

            // There is no alert code at index 2 here, unlike the sale and cancel replies, so
            // DescricaoMensagem comes from index 2.
            NumeroSessao = campos[0];
            CodigoRetorno = campos[1];
            DescricaoMensagem = campos[2];
            CodigoReferenciaSefaz = campos[3];
            DescricaoMensagemSefaz = campos[4];
            // Entries beyond index 8 are ignored; DataHoraEmissao is kept as raw text, unlike the
            // reformatted dates of the status reply.
            if (campos.Length > 8)
            {
                ArquivoSatAssinado = campos[5];
                DataHoraEmissao = campos[6];
                NumeroCupomFiscal = campos[7];
                Chave = campos[8];
            }
        }
    }
}
