using System;
using System.Collections.Generic;
using System.Globalization;
using System.IO;
using System.Xml.Serialization;
using ElroTor.Helper;

namespace ElroTor.XML.Venda
{
    /// <summary>
    /// CF-e of a sale. The caller fills it and writes it as the XML the device takes
    /// (GerarXmlEnvioVenda); the authorised CF-e the device returns is read back into it and
    /// printed as the extract (GerarExtratoImpressao).
    /// </summary>
    [XmlRoot("CFe")]
    public class CFe
    {
        private ConfiguracaoSat _configuracao;

        public CFe()
        {
        }

        public CFe(ConfiguracaoSat configuracao)
        {
            _configuracao = configuracao;
        }

        [XmlElement("infCFe")]
        public InformacoesCFe InfCFe { get; set; }

        /// <summary>
        /// Writes the sale to a new file in the extract backup folder and returns its path.
        /// </summary>
        public string GerarXmlEnvioVenda()
        {
            Directory.CreateDirectory(_configuracao.CaminhoBackupExtratos);
            string arquivo = _configuracao.CaminhoBackupExtratos + "CFe" + DateTime.Now.ToString("yyyyMMddHHmmssfff") + ".xml";
            XmlHelper.SerializarXml(this, arquivo);
            return arquivo;
        }

        /// <summary>
        /// Prints the extract of an authorised CF-e on the configured receipt printer; the reduced
        /// extract leaves out the items.
        /// </summary>
        public void GerarExtratoImpressao(CFe cfe, bool impressoReduzido)
        {
            var info = cfe.InfCFe;
            var extrato = new ExtratoHelper(_configuracao);
            extrato.Cabecalho(info.Emitente);
            extrato.Titulo("Extrato No. " + info.Ide.NumeroCFe, "CUPOM FISCAL ELETRÔNICO - SAT");
            string documento = ExtratoHelper.Documento(info.Destinatario);
            if (documento != "")
                extrato.Linha("CPF/CNPJ do Consumidor: " + documento).Separador();

            if (!impressoReduzido)
            {
                extrato.Linha("# | COD | DESC | QTD | UN | VL UN R$ | VL ITEM R$");
                foreach (var det in info.Detalhes ?? new List<DetalhamentoProduto>())
                {
                    var p = det.Produto;
                    extrato.Linha(det.NumeroItem.ToString("000") + " " + p.CodigoProduto + " " + p.DescricaoProduto);
                    extrato.Linha(p.QuantidadeComercial.ToString("0.###", ExtratoHelper.Cultura) + " " + p.UnidadeComercial + " X " +
                        ExtratoHelper.Valor(p.ValorUnitarioComercializacao), ExtratoHelper.Valor(p.ValorLiquidoItem));
                    if (p.ValorDescontoSobreItem > 0)
                        extrato.Linha("   desconto sobre item", "-" + ExtratoHelper.Valor(p.ValorDescontoSobreItem));
                    if (p.ValorAcrescimoSobreItem > 0)
                        extrato.Linha("   acréscimo sobre item", "+" + ExtratoHelper.Valor(p.ValorAcrescimoSobreItem));
                }
                extrato.Separador();
            }

            extrato.Total(info.Total.ValorTotalCFe);
            foreach (var meio in info.Pgto.MeiosPagamentos ?? new List<MeioPagamento>())
                extrato.Linha(meio.ObterDescricaoMeioPagamentoPorCodigo(meio.CodigoMeioPagamento), ExtratoHelper.Valor(meio.ValorMeioPagamento));
            if (info.Pgto.ValorTroco > 0)
                extrato.Linha("Troco R$", ExtratoHelper.Valor(info.Pgto.ValorTroco));

            if (info.InfAdic != null && !string.IsNullOrEmpty(info.InfAdic.InformacoesComplementares))
            {
                extrato.Separador().Linha("OBSERVAÇÕES DO CONTRIBUINTE");
                foreach (var linha in info.InfAdic.InformacoesComplementares.Split(new[] { "|", "\r\n", "\n" }, StringSplitOptions.None))
                    extrato.Linha(linha);
            }

            string qrCode = string.Join("|", info.Id.Substring(3), info.Ide.DataEmissao + info.Ide.HoraEmissao,
                info.Total.ValorTotalCFe.ToString("0.00", CultureInfo.InvariantCulture), documento, info.Ide.AssinaturaQRCode);
            extrato.Separador().Rodape(info.Ide, info.Id, qrCode);
            extrato.Finalizar();
        }
    }

    /// <summary>
    /// Content of the CF-e (infCFe). The key (Id) is given by the device; the sale sends the
    /// version of its data layout.
    /// </summary>
    public class InformacoesCFe
    {
        public InformacoesCFe()
        {
            Ide = new IdentificacaoCFe();
        }

        [XmlAttribute("Id")]
        public string Id { get; set; }
        [XmlAttribute("versaoDadosEnt")]
        public string VersaoDadosEnt { get; set; }
        [XmlElement("ide")]
        public IdentificacaoCFe Ide { get; set; }
        [XmlElement("emit")]
        public IdentificacaoEmitente Emitente { get; set; }
        [XmlElement("dest")]
        public IdentificacaoDestinatario Destinatario { get; set; }
        [XmlElement("entrega")]
        public IdentificacaoLocalEntrega Entrega { get; set; }
        [XmlElement("det")]
        public List<DetalhamentoProduto> Detalhes { get; set; }
        [XmlElement("total")]
        public ValoresTotaisCFe Total { get; set; }
        [XmlElement("pgto")]
        public InformacoesPagamentos Pgto { get; set; }
        [XmlElement("infAdic")]
        public InformacoesAdicionais InfAdic { get; set; }
    }

    /// <summary>
    /// Identification (ide). The sale sends the software house CNPJ, the AC signature and the
    /// till number; the device adds its serial number, the CF-e number, date, time and the QR
    /// code signature.
    /// </summary>
    public class IdentificacaoCFe
    {
        [XmlElement("nserieSAT")]
        public string NumeroSerieSat { get; set; }
        [XmlElement("nCFe")]
        public string NumeroCFe { get; set; }
        [XmlElement("dEmi")]
        public string DataEmissao { get; set; }
        [XmlElement("hEmi")]
        public string HoraEmissao { get; set; }
        [XmlElement("CNPJ")]
        public string CNPJ { get; set; }
        [XmlElement("signAC")]
        public string AssinaturaAplicativoComercial { get; set; }
        [XmlElement("assinaturaQRCODE")]
        public string AssinaturaQRCode { get; set; }
        [XmlElement("numeroCaixa")]
        public string NumeroCaixa { get; set; }
    }
}
