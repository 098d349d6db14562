using System;
using System.Globalization;
using System.IO;
using System.Xml.Serialization;
using ElroTor.Helper;
using ElroTor.XML.Venda;

namespace ElroTor.XML.Cancelamento
{
    /// <summary>
    /// CF-e of cancellation of the last sale. The caller fills the key of the cancelled CF-e and
    /// the identification and writes the XML the device takes (GerarXmlCancelamentoVenda); the
    /// CF-e of cancellation the device returns is read back and printed (GerarExtratoImpressao).
    /// </summary>
    [XmlRoot("CFeCanc")]
    public class CFeCanc
    {
        private ConfiguracaoSat _configuracao;

        public CFeCanc()
        {
        }

        public CFeCanc(ConfiguracaoSat configuracao)
        {
            _configuracao = configuracao;
            InfCFe = new InformacoesCFeCancelamento();
        }

        [XmlElement("infCFe")]
        public InformacoesCFeCancelamento InfCFe { get; set; }

        /// <summary>
        /// Writes the cancellation to a new file in the extract backup folder and returns its path.
        /// </summary>
        public string GerarXmlCancelamentoVenda()
        {
            Directory.CreateDirectory(_configuracao.CaminhoBackupExtratos);
            string arquivo = _configuracao.CaminhoBackupExtratos + "CFeCanc" + DateTime.Now.ToString("yyyyMMddHHmmssfff") + ".xml";
            XmlHelper.SerializarXml(this, arquivo);
            return arquivo;
        }

        /// <summary>
        /// Prints the extract of a CF-e of cancellation: the data of the cancelled CF-e, then those
        /// of the cancellation with its QR code.
        /// </summary>
        public void GerarExtratoImpressao(CFeCanc cfeCanc)
        {
            var info = cfeCanc.InfCFe;
            var extrato = new ExtratoHelper(_configuracao);
            extrato.Cabecalho(info.Emitente);
            extrato.Titulo("Extrato No. " + info.Ide.NumeroCFe, "CUPOM FISCAL ELETRÔNICO - SAT", "CANCELAMENTO");
            extrato.Linha("DADOS DO CUPOM FISCAL ELETRÔNICO CANCELADO");
            string documento = ExtratoHelper.Documento(info.Destinatario);
            if (documento != "")
                extrato.Linha("CPF/CNPJ do Consumidor: " + documento);
            decimal total = decimal.Parse(info.Total.ValorTotalCFe ?? "0", CultureInfo.InvariantCulture);
            extrato.Total(total);
            extrato.Rodape(new IdentificacaoCFe { NumeroSerieSat = info.Ide.NumeroSerieSat, DataEmissao = info.DataEmissao, HoraEmissao = info.HoraEmissao },
                info.ChaveCancelamento, null);

            string qrCode = string.Join("|", info.Id.Substring(3), info.Ide.DataEmissao + info.Ide.HoraEmissao,
                total.ToString("0.00", CultureInfo.InvariantCulture), documento, info.Ide.AssinaturaQRCode);
            extrato.Separador().Linha("DADOS DO CUPOM FISCAL ELETRÔNICO DE CANCELAMENTO");
            extrato.Rodape(info.Ide, info.Id, qrCode);
            extrato.Finalizar();
        }
    }

    /// <summary>
    /// Content of the CF-e of cancellation (infCFe): chCanc names the cancelled CF-e; the device
    /// adds its key (Id) and the date and time of the cancelled sale.
    /// </summary>
    public class InformacoesCFeCancelamento
    {
        public InformacoesCFeCancelamento()
        {
            Ide = new IdentificacaoCFe();
            Emitente = new IdentificacaoEmitente();
            Destinatario = new IdentificacaoDestinatario();
            Total = new TotalCancelamento();
            InfAdic = new InformacoesAdicionais();
        }

        [XmlAttribute("Id")]
        public string Id { get; set; }
        [XmlAttribute("chCanc")]
        public string ChaveCancelamento { get; set; }
        [XmlElement("dEmi")]
        public string DataEmissao { get; set; }
        [XmlElement("hEmi")]
        public string HoraEmissao { get; set; }
        [XmlElement("ide")]
        public IdentificacaoCFe Ide { get; set; }
        [XmlElement("emit")]
        public IdentificacaoEmitente Emitente { get; set; }
        [XmlElement("dest")]
        public IdentificacaoDestinatario Destinatario { get; set; }
        [XmlElement("total")]
        public TotalCancelamento Total { get; set; }
        [XmlElement("infAdic")]
        public InformacoesAdicionais InfAdic { get; set; }
    }

    /// <summary>
    /// Total of the cancelled CF-e (vCFe), given by the device; the cancellation sends it empty.
    /// </summary>
    public class TotalCancelamento
    {
        [XmlElement("vCFe")]
        public string ValorTotalCFe { get; set; }
    }
}
