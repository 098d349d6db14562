/*
 * Reads a device status reply into properties: indexes 0 to 4 give the shared header, and a longer
 * reply gives 23 more fields covering serial number, network settings, battery, working memory,
 * software and layout versions, stored document range, SEFAZ contact times, certificate dates and
 * operating state. Most values are kept as raw text; five date fields are reformatted through
 * ToDateTimeFomatted and the state text is parsed into EstadoOperacaoEnum. Each DisplayName holds
 * the reply field's label.
 */
using System;
using System.ComponentModel;
using RenroNex.Extensions;
using ElroTor.Enumerator;
using ElroTor.Helper;

namespace ElroTor
{
    public class RetornoConsultaStatusOperacional : RetornoSatBase
    {
        /// <summary>
        /// Backing fields, one per property; all are strings except _estadoOperacao, so a short
        /// reply leaves each string null.
        /// </summary>
        private string _numeroSerieSat;
        private string _tipoLan;
        private string _lanIP;
        private string _lanMac;
        private string _lanMask;
        private string _lanGateway;
        private string _lanDns1;
        private string _lanDns2;
        private string _statusLan;
        private string _nivelBateria;
        private string _memoriaTrabalhoTotal;
        private string _memoriaTrabalhoUsada;
        private string _dataHoraAtual;
        private string _versaoSoftwareBasico;
        private string _versaoLayout;
        private string _ultimoCfeEmitido;
        private string _primeiroCfeArmazenado;
        private string _ultimoCfeArmazenado;
        private string _dataHoraUltimaTransmissaoSefaz;
        private string _dataHoraUltimaComunicacaoSefaz;
        private string _dataEmissaoCertificadoInstalado;
        private string _dataVencimentoCertificadoInstalado;
        /// <summary>
        /// Defaults to 0, which is Desbloqueado, so an error reply reads as Desbloqueado rather
        /// than as absent.
        /// </summary>
        private EstadoOperacaoEnum _estadoOperacao;

        /// <summary>
        /// DisplayName carries the reply's field label, here NSERIE; Description is left empty on
        /// every property.
        /// </summary>
        [DisplayName("NSERIE")]
        [Description("")]
        public string NumeroSerieSat
        {
            get { return _numeroSerieSat; }
            set { _numeroSerieSat = value; }
        }

        [Description("")]
        [DisplayName("TIPO_LAN")]
        public string TipoLan
        {
            get { return _tipoLan; }
            set { _tipoLan = value; }
        }

        [DisplayName("LAN_IP")]
        [Description("")]
        public string LanIP
        {
            get { return _lanIP; }
            set { _lanIP = value; }
        }

        [Description("")]
        [DisplayName("LAN_MAC")]
        public string LanMac
        {
            get { return _lanMac; }
            set { _lanMac = value; }
        }

        [DisplayName("LAN_MASK")]
        [Description("")]
        public string LanMask
        {
            get { return _lanMask; }
            set { _lanMask = value; }
        }

        [Description("")]
        [DisplayName("LAN_GW")]
        public string LanGateway
        {
            get { return _lanGateway; }
            set { _lanGateway = value; }
        }

        [Description("")]
        [DisplayName("LAN_DNS_1")]
        public string LanDns1
        {
            get { return _lanDns1; }
            set { _lanDns1 = value; }
        }

        [Description("")]
        [DisplayName("LAN_DNS_2")]
        public string LanDns2
        {
            get { return _lanDns2; }
            set { _lanDns2 = value; }
        }

        [DisplayName("STATUS_LAN")]
        [Description("")]
        public string StatusLan
        {
            get { return _statusLan; }
            set { _statusLan = value; }
        }

        [DisplayName("NIVEL_BATERIA")]
        [Description("")]
        public string NivelBateria
        {
            get { return _nivelBateria; }
            set { _nivelBateria = value; }
        }

        [Description("")]
        [DisplayName("MT_TOTAL")]
        public string MemoriaTrabalhoTotal
        {
            get { return _memoriaTrabalhoTotal; }
            set { _memoriaTrabalhoTotal = value; }
        }

        [DisplayName("MT_USADA")]
        [Description("")]
        public string MemoriaTrabalhoUsada
        {
            get { return _memoriaTrabalhoUsada; }
            set { _memoriaTrabalhoUsada = value; }
        }

        [DisplayName("DH_ATUAL")]
        [Description("")]
        public string DataHoraAtual
        {
            get { return _dataHoraAtual; }
            set { _dataHoraAtual = value; }
        }

        [Description("")]
        [DisplayName("VER_SB")]
        public string VersaoSoftwareBasico
        {
            get { return _versaoSoftwareBasico; }
            set { _versaoSoftwareBasico = value; }
        }

        [Description("")]
        [DisplayName("VER_LAYOUT")]
        public string VersaoLayout
        {
            get { return _versaoLayout; }
            set { _versaoLayout = value; }
        }

        [DisplayName("ULTIMO_CF-E-SAT")]
        [Description("")]
        public string UltimoCfeEmitido
        {
            get { return _ultimoCfeEmitido; }
            set { _ultimoCfeEmitido = value; }
        }

        [Description("")]
        [DisplayName("LISTA_ INICIAL")]
        public string PrimeiroCfeArmazenado
        {
            get { return _primeiroCfeArmazenado; }
            set { _primeiroCfeArmazenado = value; }
        }

        [DisplayName("LISTA_ FINAL")]
        [Description("")]
        public string UltimoCfeArmazenado
        {
            get { return _ultimoCfeArmazenado; }
            set { _ultimoCfeArmazenado = value; }
        }

        [DisplayName("DH_CFe")]
        [Description("")]
        public string DataHoraUltimaTransmissaoSefaz
        {
            get { return _dataHoraUltimaTransmissaoSefaz; }
            set { _dataHoraUltimaTransmissaoSefaz = value; }
        }

        [Description("")]
        [DisplayName("DH_ULTIMA")]
        public string DataHoraUltimaComunicacaoSefaz
        {
            get { return _dataHoraUltimaComunicacaoSefaz; }
            set { _dataHoraUltimaComunicacaoSefaz = value; }
        }

        [DisplayName("CERT_EMISSAO")]
        [Description("")]
        public string DataEmissaoCertificadoInstalado
        {
            get { return _dataEmissaoCertificadoInstalado; }
            set { _dataEmissaoCertificadoInstalado = value; }
        }

        [DisplayName("CERT_VENCIMENTO")]
        [Description("")]
        public string DataVencimentoCertificadoInstalado
        {
            get { return _dataVencimentoCertificadoInstalado; }
            set { _dataVencimentoCertificadoInstalado = value; }
        }

        [Description("")]
        [DisplayName("ESTADO_OPERACAO")]
        public EstadoOperacaoEnum EstadoOperacao
        {
            get { return _estadoOperacao; }
            set { _estadoOperacao = value; }
        }

        public RetornoConsultaStatusOperacional(string retorno)
        {
            // The array must hold at least five entries, since indexes 0 to 4 are read without a
            // length check.
            var campos = SatExceptionHelper.ValidarRetorno(retorno, 5);

            // Header order matches the other five-field replies: session, return code, message,
            // SEFAZ reference code, SEFAZ message.
            NumeroSessao = campos[0];
            CodigoRetorno = campos[1];
            DescricaoMensagem = campos[2];
            CodigoReferenciaSefaz = campos[3];
            DescricaoMensagemSefaz = campos[4];
            // An error reply holds only the five header fields; the device data keeps its
            // defaults then.
            if (campos.Length > 5)
            {
                // Once more than five entries arrive, all 28 (indexes 0 to 27) are needed: a count
                // from 6 to 27 makes one of these reads throw IndexOutOfRangeException before the
                // rest are set.
                NumeroSerieSat = campos[5];
                // Line feeds are stripped from this field only; a value made of X followed by a
                // line feed is stored as X.
                TipoLan = campos[6].Replace("\n", "");
                LanIP = campos[7];
                LanMac = campos[8];
                LanMask = campos[9];
                LanGateway = campos[10];
                LanDns1 = campos[11];
                LanDns2 = campos[12];
                StatusLan = campos[13];
                NivelBateria = campos[14];
                // Memory and battery values stay as raw text; no numeric parsing or range check is
                // applied.
                MemoriaTrabalhoTotal = campos[15];
                MemoriaTrabalhoUsada = campos[16];
                // The pattern expects 14 digits: four for the year, then two each for month, day,
                // hour, minute and second; the converted string replaces the raw text.
                DataHoraAtual = campos[17].ToDateTimeFomatted("yyyyMMddHHmmss", TipoData.DataHora);
                VersaoSoftwareBasico = campos[18];
                VersaoLayout = campos[19];
                // Indexes 20 to 22 are kept as text, so any leading zeros survive.
                UltimoCfeEmitido = campos[20];
                PrimeiroCfeArmazenado = campos[21];
                UltimoCfeArmazenado = campos[22];
                // Both SEFAZ timestamps use the same 14-digit pattern and TipoData.DataHora as
                // DataHoraAtual.
                DataHoraUltimaTransmissaoSefaz = campos[23].ToDateTimeFomatted("yyyyMMddHHmmss", TipoData.DataHora);
                DataHoraUltimaComunicacaoSefaz = campos[24].ToDateTimeFomatted("yyyyMMddHHmmss", TipoData.DataHora);
                // Certificate dates carry eight digits, year, month and day, and are converted
                // with TipoData.Data instead of DataHora.
                DataEmissaoCertificadoInstalado = campos[25].ToDateTimeFomatted("yyyyMMdd", TipoData.Data);
                DataVencimentoCertificadoInstalado = campos[26].ToDateTimeFomatted("yyyyMMdd", TipoData.Data);
                // Enum.Parse accepts a member name or its number: "0" gives Desbloqueado and "4"
                // gives BloqueioParaAtivacao, since members count from 0 in declared order. An
                // unknown name or empty text throws ArgumentException, and name matching is
                // case-sensitive.
                EstadoOperacao = (EstadoOperacaoEnum)Enum.Parse(typeof(EstadoOperacaoEnum), campos[27]);
            }
        }
    }
}
