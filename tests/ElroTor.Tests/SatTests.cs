using System.IO;
using System.Linq;
using System.Text;
using System.Xml.Linq;
using ElroTor.Exceptions;
using ElroTor.Helper;
using ElroTor.XML.Cancelamento;
using ElroTor.XML.Venda;
using Xunit;

namespace ElroTor.Tests
{
    public class SatTests : IClassFixture<AmbienteSat>
    {
        private readonly AmbienteSat _ambiente;
        private readonly ConfiguracaoSat _configuracao;

        public SatTests(AmbienteSat ambiente)
        {
            _ambiente = ambiente;
            _configuracao = ambiente.Configuracao();
        }

        private CFe Autorizado(RetornoEnvioDadosVenda retorno)
        {
            Directory.CreateDirectory("SAT/Retorno");
            string arquivo = "SAT/Retorno/AD" + retorno.Chave.Substring(3) + ".xml";
            File.WriteAllText(arquivo, Encoding.UTF8.GetString(System.Convert.FromBase64String(retorno.ArquivoSatAssinado)));
            return XmlHelper.DeserializarXml<CFe>(arquivo);
        }

        private CFeCanc Cancelamento(string chave)
        {
            var cancelamento = new CFeCanc(_configuracao);
            cancelamento.InfCFe.ChaveCancelamento = chave;
            cancelamento.InfCFe.Ide.CNPJ = "16716114000172";
            cancelamento.InfCFe.Ide.AssinaturaAplicativoComercial = "SGR-SAT SISTEMA DE GESTAO E RETAGUARDA DO SAT";
            cancelamento.InfCFe.Ide.NumeroCaixa = "001";
            cancelamento.InfCFe.Destinatario.CPF = "12345678909";
            return cancelamento;
        }

        private RetornoCancelamentoUltimaVenda Cancelar(string chave)
        {
            return new SatGenerico(AmbienteSat.Dll).CancelarUltimaVenda(new CancelamentoUltimaVenda
            {
                CodigoAtivacao = AmbienteSat.CodigoAtivacao,
                NumeroSessao = _configuracao.ObterNumeroSessao(AmbienteSat.Conexao),
                Chave = chave,
                DadosCancelamentoXML = File.ReadAllText(Cancelamento(chave).GerarXmlCancelamentoVenda())
            });
        }

        [Fact]
        public void VendaAutorizadaPeloSatECancelada()
        {
            var venda = _ambiente.Vender(_configuracao);

            Assert.Equal("06000", venda.CodigoRetorno);
            var cfe = Autorizado(venda);
            Assert.Equal(venda.Chave, cfe.InfCFe.Id);
            Assert.Equal(44, venda.Chave.Length - 3);
            Assert.Equal("10.00", venda.ValorTotal);
            Assert.Equal(10m, cfe.InfCFe.Total.ValorTotalCFe);
            Assert.Equal(10m, cfe.InfCFe.Detalhes[0].Produto.ValorLiquidoItem);
            Assert.Equal(10m, cfe.InfCFe.Pgto.ValorTroco);
            Assert.Equal("Refrigerante lata", cfe.InfCFe.Detalhes[0].Produto.DescricaoProduto);
            Assert.Equal(cfe.InfCFe.Ide.AssinaturaQRCode, venda.AssinaturaQRCode);

            var cancelamento = Cancelar(venda.Chave);

            Assert.Equal("07000", cancelamento.CodigoRetorno);
            File.WriteAllText("ADC.xml", Encoding.UTF8.GetString(System.Convert.FromBase64String(cancelamento.ArquivoCancelamentoSatAssinado)));
            var cfeCanc = XmlHelper.DeserializarXml<CFeCanc>("ADC.xml");
            Assert.Equal(venda.Chave, cfeCanc.InfCFe.ChaveCancelamento);
            Assert.Equal("10.00", cfeCanc.InfCFe.Total.ValorTotalCFe);
            Assert.NotEqual(venda.Chave, cancelamento.Chave);
        }

        [Fact]
        public void MenuSatConsultaOSatESuasSessoes()
        {
            var menu = new MenuSat.MenuSat(_configuracao);
            var venda = _ambiente.Vender(_configuracao);

            Assert.Contains("Código de Retorno: 08000", menu.ConsultarSat());
            var sessao = menu.ConsultarNumeroSessao(venda.NumeroSessao);
            Assert.Equal("06000", sessao.CodigoRetorno);
            Assert.Equal(venda.Chave, new RetornoEnvioDadosVenda(sessao.Retorno).Chave);
            Assert.Equal("11003", menu.ConsultarNumeroSessao("777777").CodigoRetorno);

            RetornoConsultaStatusOperacional status = null;
            Assert.Contains("Código de Retorno: 10000", menu.ConsultarStatusOperacional(ref status));
            Assert.Equal("900000001", status.NumeroSerieSat);
            Assert.Equal(venda.Chave, status.UltimoCfeEmitido);
            Assert.Contains("Código de Retorno: 16000", menu.BloquearSat());
            menu.ConsultarStatusOperacional(ref status);
            Assert.Equal(Enumerator.EstadoOperacaoEnum.BloqueioContribuinte, status.EstadoOperacao);
            Assert.Contains("Código de Retorno: 17000", menu.DesbloquearSat());

            string log = "";
            menu.ExtrairLogs(ref log);
            Assert.Contains("|06000|", File.ReadAllText(log));
        }

        [Fact]
        public void XmlDaVendaNoLeiauteDoCFe()
        {
            var xml = XDocument.Load(_ambiente.Venda(_configuracao).GerarXmlEnvioVenda());

            var inf = xml.Root.Element("infCFe");
            Assert.Equal("CFe", xml.Root.Name.LocalName);
            Assert.Null(inf.Attribute("Id"));
            Assert.Equal("0.07", inf.Attribute("versaoDadosEnt").Value);
            Assert.Equal(new[] { "ide", "emit", "dest", "det", "total", "pgto" }, inf.Elements().Select(e => e.Name.LocalName));
            Assert.Equal(new[] { "CNPJ", "signAC", "numeroCaixa" }, inf.Element("ide").Elements().Select(e => e.Name.LocalName));
            var det = inf.Element("det");
            Assert.Equal("1", det.Attribute("nItem").Value);
            Assert.Equal("0.076", det.Element("imposto").Element("COFINS").Element("COFINSAliq").Element("pCOFINS").Value);
            Assert.Equal("18", det.Element("imposto").Element("ICMS").Element("ICMS00").Element("pICMS").Value);
            Assert.Equal("01", inf.Element("pgto").Element("MP").Element("cMP").Value);
            Assert.Null(inf.Element("pgto").Element("vTroco"));
        }

        [Theory]
        [InlineData("BEMATECH 4200 TH", "MP2032_COM7.txt")]
        [InlineData("DARUMA DR700", "DarumaDual_COM7.txt")]
        public void ExtratoImpressoNaMiniImpressora(string modelo, string arquivoImpressora)
        {
            _configuracao.Impressora.ModeloImpressora = modelo;
            _configuracao.Impressora.ImprimeQrCodeNativo = true;
            var venda = _ambiente.Vender(_configuracao);
            var cfe = Autorizado(venda);

            new CFe(_configuracao).GerarExtratoImpressao(cfe, false);

            string impresso = File.ReadAllText(arquivoImpressora);
            Assert.Contains("TOTAL R$ 10,00", impresso);
            Assert.Contains("Refrigerante lata", impresso);
            Assert.Contains(venda.Chave.Substring(3) + "|" + venda.DataHoraEmissao + "|10.00|12345678909|" + venda.AssinaturaQRCode, impresso);
        }

        // The QR code as an image goes straight to the Daruma, after the receipt text queued before it
        [Fact]
        public void QrCodeEmImagemSaiDepoisDoTextoNaDaruma()
        {
            _configuracao.Impressora.ModeloImpressora = "DARUMA DR700";
            _configuracao.Impressora.ImprimeQrCodeNativo = false;
            var venda = _ambiente.Vender(_configuracao);
            var cfe = Autorizado(venda);
            int inicio = File.Exists("DarumaDual_COM7.txt") ? File.ReadAllBytes("DarumaDual_COM7.txt").Length : 0;

            new CFe(_configuracao).GerarExtratoImpressao(cfe, false);

            byte[] arquivo = File.ReadAllBytes("DarumaDual_COM7.txt");
            string impresso = Encoding.UTF8.GetString(arquivo, inicio, arquivo.Length - inicio);
            int total = impresso.IndexOf("TOTAL R$ 10,00");
            Assert.True(total >= 0);
            Assert.True(impresso.IndexOf("QRCode" + venda.Chave.Substring(3)) > total);
        }

        [Fact]
        public void RetornoDoSatComErroTrazAMensagemDaTabelaEFicaNoLog()
        {
            var venda = _ambiente.Vender(_configuracao);
            var outra = _ambiente.Vender(_configuracao);

            var erro = Assert.Throws<SatException>(() => Cancelar(venda.Chave));

            Assert.Equal("07002", erro.CodigoRetorno);
            Assert.Equal("Cupom não pode ser cancelado", erro.Mensagem);
            Assert.Equal("Só a última venda pode ser cancelada", erro.Observacao);
            Assert.Contains("|07002|", File.ReadAllText("C:/Ms/Misterchefnet/SAT/LogOperacao/LogErroSat.log"));
            Assert.Equal("07000", Cancelar(outra.Chave).CodigoRetorno);
            Assert.Throws<SatException>(() => Cancelar(outra.Chave));
        }

        // A wrong activation code gets a reply of the five header fields only
        [Fact]
        public void RespostaSoDeCabecalhoAoCodigoDeAtivacaoErrado()
        {
            var sat = new SatGenerico(AmbienteSat.Dll);

            var associacao = sat.AssociarAssinatura(new AssociacaoAssinatura { CodigoAtivacao = "87654321", NumeroSessao = _configuracao.ObterNumeroSessao(AmbienteSat.Conexao),
                CnpjDesenvolvedoraECliente = "1671611400017211222333000181", AssinaturaCnpj = "assinatura" });
            var log = sat.ExtrairLogs(new ExtracaoLog { CodigoAtivacao = "87654321", NumeroSessao = _configuracao.ObterNumeroSessao(AmbienteSat.Conexao) });
            var teste = sat.TesteFimAFim(new TesteEnvioDadosVenda { CodigoAtivacao = "87654321", NumeroSessao = _configuracao.ObterNumeroSessao(AmbienteSat.Conexao), DadosVendaXML = "" });
            var status = sat.ConsultarStatusOperacional(new ConsultaStatusOperacional { CodigoAtivacao = "87654321", NumeroSessao = _configuracao.ObterNumeroSessao(AmbienteSat.Conexao) });

            Assert.Equal("13001", associacao.CodigoRetorno);
            Assert.Equal("15001", log.CodigoRetorno);
            Assert.Null(log.ArquivoRegistroOperacaoSat);
            Assert.Equal("09001", teste.CodigoRetorno);
            Assert.Null(teste.Chave);
            Assert.Equal("10001", status.CodigoRetorno);
            Assert.Equal("Código de ativação inválido.", status.DescricaoMensagem);
            Assert.Null(status.NumeroSerieSat);
        }
    }
}
