/*
 * Plain data holder for licence and registration details, where each public property reads and
 * writes one private field directly, with no validation, conversion or change notification. An
 * instance comes back from IExportContract.ValidaLicenca and is passed to InsereLojaPadrao, and
 * one can be kept process-wide in Parametros._licencaMisterChef.
 */
using System;

namespace Classes
{
    public class LicencaMisterChef
    {
        /// <summary>
        /// String fields stay null until assigned, so readers should handle null as well as empty
        /// values.
        /// </summary>
        private string _configLicenca;
        private string _configTerminal;
        private string _licenca_Multilojas_Lojas;
        private bool _licenca_Promo;
        private string _cnpj;
        private string _licenca;
        private string _razaoSocial;
        private string _nomeFantasia;
        private string _endereco;
        private string _numero;
        private string _complemento;
        private string _cidade;
        private string _estado;
        private string _cep;
        private string _telefone;
        private string _fax;
        private string _ie;
        /// <summary>
        /// A value type, so an unset date reads as DateTime.MinValue rather than null; test against
        /// that to tell whether it was ever filled.
        /// </summary>
        private DateTime _dataAtualizacao;
        private string _versaoCardapio;
        private string _versaoPCMisterChef;
        private string _tempoProcesso;

        #region Properties

        /// <summary>
        /// Setters store the value as given, with no trimming or format check, so any formatting of
        /// cnpj, cep, telefone and similar values is up to the caller.
        /// </summary>
        public string configLicenca
        {
            get { return _configLicenca; }
            set { _configLicenca = value; }
        }
        
        public string configTerminal
        {
            get { return _configTerminal; }
            set { _configTerminal = value; }
        }
        
        public string licenca_Multilojas_Lojas
        {
            get { return _licenca_Multilojas_Lojas; }
            set { _licenca_Multilojas_Lojas = value; }
        }
        
        /// <summary>
        /// The only bool member; unlike the string properties it can never be null and reads false
        /// until assigned.
        /// </summary>
        public bool licenca_Promo
        {
            get { return _licenca_Promo; }
            set { _licenca_Promo = value; }
        }

        public string cnpj
        {
            get { return _cnpj; }
            set { _cnpj = value; }
        }

        public string licenca
        {
            get { return _licenca; }
            set { _licenca = value; }
        }

        public string razaoSocial
        {
            get { return _razaoSocial; }
            set { _razaoSocial = value; }
        }

        public string nomeFantasia
        {
            get { return _nomeFantasia; }
            set { _nomeFantasia = value; }
        }

        public string endereco
        {
            get { return _endereco; }
            set { _endereco = value; }
        }

        public string numero
        {
            get { return _numero; }
            set { _numero = value; }
        }

        public string complemento
        {
            get { return _complemento; }
            set { _complemento = value; }
        }

        public string cidade
        {
            get { return _cidade; }
            set { _cidade = value; }
        }

        public string estado
        {
            get { return _estado; }
            set { _estado = value; }
        }

        public string cep
        {
            get { return _cep; }
            set { _cep = value; }
        }

        public string telefone
        {
            get { return _telefone; }
            set { _telefone = value; }
        }

        public string fax
        {
            get { return _fax; }
            set { _fax = value; }
        }

        public string ie
        {
            get { return _ie; }
            set { _ie = value; }
        }

        public DateTime dataAtualizacao
        {
            get { return _dataAtualizacao; }
            set { _dataAtualizacao = value; }
        }

        /// <summary>
        /// Version values are kept as strings, so any comparison between them is by text unless the
        /// caller parses them first.
        /// </summary>
        public string versaoCardapio
        {
            get { return _versaoCardapio; }
            set { _versaoCardapio = value; }
        }

        public string versaoPCMisterChef
        {
            get { return _versaoPCMisterChef; }
            set { _versaoPCMisterChef = value; }
        }

        /// <summary>
        /// Held as a string rather than a TimeSpan, so whoever fills it chooses the text format and
        /// any later reader must parse it.
        /// </summary>
        public string tempoProcesso
        {
            get { return _tempoProcesso; }
            set { _tempoProcesso = value; }
        }

        #endregion


    }
}
