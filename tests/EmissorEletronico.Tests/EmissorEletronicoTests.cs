using System;
using System.Collections.Generic;
using System.IO;
using System.Linq;
using System.Net;
using System.Net.Sockets;
using System.Security.Cryptography;
using System.Security.Cryptography.X509Certificates;
using System.Security.Cryptography.Xml;
using System.ServiceModel;
using System.ServiceModel.Channels;
using System.Text;
using System.Xml;
using EmissorEletronico.Business;
using EmissorEletronico.Common;
using EmissorEletronico.Common.Evento;
using EmissorEletronico.Common.Tributos;
using EmissorEletronico.Enum;
using EmissorEletronico.NFCeCommunicator;
using EmissorEletronico.NFeCommunicator;
using EmissorEletronico.NFeRecepcaoEvento;
using EmissorEletronico.Util;
using Sefaz;
using Tests.Shared;
using Xunit;

namespace EmissorEletronico.Tests
{
    public class EmissorEletronicoTests : IDisposable
    {
        const string CNPJ_EMITENTE = "11222333000181";
        readonly string pasta = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N"));

        public EmissorEletronicoTests()
        {
            Directory.CreateDirectory(pasta);
        }

        public void Dispose()
        {
            Directory.Delete(pasta, true);
        }

        static ItemNotaFiscalEletronicaDTO Item(string codigo, decimal preco, decimal quantidade)
        {
            var item = new ItemNotaFiscalEletronicaDTO
            {
                Quantidade = quantidade,
                Produto = new ProdutoDTO { Codigo = codigo, Descricao = "Produto " + codigo, Unidade = "UN", NCM = "21069090", PrecoUnitario = preco, Tributo = TributacaoEnum.Tributado, CFOP = new CfopDTO { Codigo = "5102" } }
            };
            return new ItemNotaFiscalEletronica().CalcularValorTotalItem(item);
        }

        static NotaFiscalConsumidorEletronicaDTO Nota(string documentoDestinatario, int numero = 1)
        {
            var itens = new List<ItemNotaFiscalEletronicaDTO> { Item("1", 10.00m, 3), Item("2", 5.55m, 2), Item("3", 2.30m, 1) };
            var totais = new ItemNotaFiscalEletronica().CalcularTotais(itens);
            return new NotaFiscalConsumidorEletronicaDTO
            {
                Emitente = new EmitenteDTO
                {
                    CNPJ = CNPJ_EMITENTE, RazaoSocial = "Restaurante Teste Ltda", InscricaoEstadual = "12345678",
                    Endereco = new EnderecoDTO { Logradouro = "Rua A", Numero = 10, Bairro = "Centro", Municipio = "Rio de Janeiro", MunicipioNumeroIBGE = 3304557, UF = "RJ", UFNumeroIBGE = 33, CEP = "20000000", DDD = "21", Telefone = "22223333" }
                },
                DadosNotaFiscalEletronica = new DadosNotaFiscalConsumidorEletronicaDTO
                {
                    TipoEmissao = TipoEmissaoNota.EmissaoNormal, Regime = RegimeEnum.SimplesNacional, NaturezaOperacao = "VENDA", DataEmissao = DateTime.Now, Serie = "1",
                    NumeroNotaFiscalEletronica = numero, TipoDocumento = TipoDocumentoEnum.Saida, VersaoProduto = "1.0", IdentificacaoLocalDestino = IdentificacaoLocalDestinoEnum.OperacaoInterna,
                    IndicadorPresencial = IndicadorPresencialEnum.OperacaoPresencial, IndicadorOperacaoCosumidorFinal = IndicadorOperacaoCosumidorFinalEnum.ConsumidorFinal, Finalidade = FinalidadeEnum.NFeNormal
                },
                DestinatarioRemetente = new DestinatarioRemetenteDTO { CpfCnpj = documentoDestinatario, IndicadorInscricaoEstadualDestinatario = IndicadorInscricaoEstadualDestinatarioEnum.NaoContribuinte },
                Itens = itens,
                Totais = totais,
                Transporte = new TransporteDTO { ModalidadeFrete = ModalidadeFreteEnum.SemFrete },
                Pagamentos = new List<FormaPagamentoDTO> { new FormaPagamentoDTO { Tipo = TipoFormaPagamentoEnum.Dinheiro, Valor = totais.TotalNota } }
            };
        }

        XmlNFe Gerador(bool assinar = false, string certificado = null)
        {
            return new XmlNFe
            {
                ModeloDocumento = ModeloDocumentoEnum.NFCe, Ambiente = AmbienteEnum.Homologacao, AssinarXML = assinar, NomeCertificado = certificado,
                DiretorioTemporario = Path.Combine(pasta, "Temp") + "/", DiretorioSalvar = Path.Combine(pasta, "Enviar") + "/"
            };
        }

        static XmlDocument Carregar(string arquivo)
        {
            var documento = new XmlDocument { PreserveWhitespace = true };
            documento.Load(arquivo);
            return documento;
        }

        static int Porta()
        {
            var escuta = new TcpListener(IPAddress.Loopback, 0);
            escuta.Start();
            int porta = ((IPEndPoint)escuta.LocalEndpoint).Port;
            escuta.Stop();
            return porta;
        }

        /// <summary>
        /// The test's certificate in the user's store, where the code picks it by name. Mono's store
        /// keeps only the certificate and finds its private key in the key container named after the
        /// hash of the certificate's signed part, so the key is put there first. Mono's BTLS
        /// certificates lose some keys (about one in twenty) on the way out of the store: such a
        /// certificate is made again.
        /// </summary>
        static X509Certificate2 CertificadoNoRepositorio()
        {
            for (int tentativa = 0; ; tentativa++)
            {
                X509Certificate2 certificado = TestCertificate.Make("Loja Teste " + Guid.NewGuid().ToString("N"));
                var chave = new RSACryptoServiceProvider(new CspParameters { KeyContainerName = ContainerDaChave(certificado) });
                chave.ImportParameters(((RSA)certificado.PrivateKey).ExportParameters(true));
                chave.PersistKeyInCsp = true;
                var store = new X509Store(StoreName.My, StoreLocation.CurrentUser);
                store.Open(OpenFlags.ReadWrite);
                store.Add(certificado);
                store.Close();
                if (RenroNex.Helpers.X509StoreHelper.ObterCertificado(certificado.SubjectName.Name).PrivateKey != null || tentativa == 5) return certificado;
                RemoverDoRepositorio(certificado);
            }
        }

        static void RemoverDoRepositorio(X509Certificate2 certificado)
        {
            var store = new X509Store(StoreName.My, StoreLocation.CurrentUser);
            store.Open(OpenFlags.ReadWrite);
            store.Remove(certificado);
            store.Close();
            new RSACryptoServiceProvider(new CspParameters { KeyContainerName = ContainerDaChave(certificado) }) { PersistKeyInCsp = false }.Clear();
        }

        static string ContainerDaChave(X509Certificate2 certificado)
        {
            // the DER certificate is SEQUENCE { tbsCertificate, ... }: skip the outer header, take the first element
            byte[] der = certificado.RawData;
            int i = 1;
            Comprimento(der, ref i);
            int inicio = i++;
            int tamanho = Comprimento(der, ref i);
            byte[] tbs = der.Skip(inicio).Take(i - inicio + tamanho).ToArray();
            return BitConverter.ToString(SHA256.Create().ComputeHash(tbs)).Replace("-", "");
        }

        static int Comprimento(byte[] der, ref int i)
        {
            int b = der[i++], n = 0;
            if (b < 0x80) return b;
            for (int k = 0; k < (b & 0x7F); k++) n = n * 256 + der[i++];
            return n;
        }

        // The note's data validated (Validar): a recipient without CPF/CNPJ is refused
        [Fact]
        public void ValidacaoRecusaNotaSemDocumentoDoDestinatario()
        {
            var validador = new NotaFiscalConsumidorEletronica();
            Assert.DoesNotContain(validador.Validar(Nota("111.444.777-35")).Erros, e => e.Modulo == ModuloNFeEnum.Destinatario);

            ValidacaoNFe resultado = validador.Validar(Nota(""));
            Assert.False(resultado.Valido);
            Assert.Contains(resultado.Erros, e => e.Modulo == ModuloNFeEnum.Destinatario && e.Campo == CamposNFeEnum.CPF_CNPJ && e.Descricao == "Campo obrigatório.");
        }

        // The NFC-e XML 3.10 written with its access key and numeric code
        [Fact]
        public void XmlGeradoTemChaveComDigitoVerificadorCerto()
        {
            XmlDocument xml = Carregar(Gerador().GerarXML(Nota("11144477735", 123)));
            var ns = new XmlNamespaceManager(xml.NameTable);
            ns.AddNamespace("n", "http://www.portalfiscal.inf.br/nfe");
            string chave = xml.SelectSingleNode("//n:infNFe/@Id", ns).Value.Substring(3);

            Assert.Equal(44, chave.Length);
            Assert.StartsWith("33" + DateTime.Now.ToString("yyMM") + CNPJ_EMITENTE + "65001000000123" + "1", chave);
            int soma = chave.Substring(0, 43).Reverse().Select((c, i) => (c - '0') * (i % 8 + 2)).Sum();
            Assert.Equal(soma % 11 < 2 ? 0 : 11 - soma % 11, chave[43] - '0');
            Assert.Equal(chave.Substring(43), xml.SelectSingleNode("//n:ide/n:cDV", ns).InnerText);
            Assert.Equal(chave.Substring(35, 8), xml.SelectSingleNode("//n:ide/n:cNF", ns).InnerText);
        }

        // The XML signed (SignXML) with the certificate picked by name from the store
        [Fact]
        public void XmlAssinadoConfereComOCertificadoEFalhaDepoisDeAlterado()
        {
            X509Certificate2 certificado = CertificadoNoRepositorio();
            try
            {
                XmlDocument xml = Carregar(Gerador(true, certificado.SubjectName.Name).GerarXML(Nota("11144477735")));
                var assinatura = new SignedXml(xml);
                assinatura.LoadXml((XmlElement)xml.GetElementsByTagName("Signature", SignedXml.XmlDsigNamespaceUrl)[0]);
                Assert.True(assinatura.CheckSignature(certificado, true));

                xml.GetElementsByTagName("vNF")[0].InnerText = "1.00";
                Assert.False(assinatura.CheckSignature(certificado, true));
            }
            finally
            {
                RemoverDoRepositorio(certificado);
            }
        }

        // An NFC-e and its cancel sent through FiscalManager, SEFAZ's answers waited for
        [Fact]
        public void NFCeEnviadaAoFiscalManagerVoltaAutorizadaECancelada()
        {
            X509Certificate2 certificado = CertificadoNoRepositorio();
            string diretorioAtual = Environment.CurrentDirectory;
            int porta = Porta();
            try
            {
                // the communicator watches C:\NFCE\NEW\ under the working folder
                Environment.CurrentDirectory = pasta;
                using (new FiscalManager.FiscalManager(Path.Combine(pasta, "C:/NFCE/NEW"), "http://127.0.0.1:" + porta + "/", new NotasSefaz(Path.Combine(pasta, "Sefaz"))))
                {
                    var comunicador = new FiscalManagerCommunicator
                    {
                        UrlServicoFiscalManager = "http://127.0.0.1:" + porta, Ambiente = AmbienteEnum.Homologacao, AssinarXML = true, NomeCertificado = certificado.SubjectName.Name,
                        DiretorioNFCE = "C:/NFCE/NEW/", DiretorioTemporario = "Temp/", DiretorioNFCeBackup = "Backup/XML/", DiretorioNFCeBackupRET = "Backup/RET/"
                    };
                    comunicador.ConfigurarComunicaoFiscalManager();

                    ResultadoEmissaoNFCe emissao = comunicador.EnviarNota(Nota("11144477735"), false);
                    Assert.True(emissao.DadosSefaz.Sucesso, emissao.DadosSefaz.MensagemErro);
                    Assert.Equal("100", emissao.DadosSefaz.CodigoRetornoSefaz);
                    Assert.Equal(15, emissao.DadosSefaz.ProtocoloSefaz.Length);

                    ResultadoEventoNFCe cancelamento = comunicador.EnviarNota(new CancelamentoDTO
                    {
                        CodigoIBGEUF = 33, CNPJ = CNPJ_EMITENTE, ChaveAcessoCancelamento = emissao.ChaveAcesso, DataEmissao = DateTime.Now, TipoEvento = 110111,
                        Detalhes = new DetalheEventoDTO { Descricao = "Cancelamento", Protocolo = emissao.DadosSefaz.ProtocoloSefaz, Justificativa = "Cliente desistiu da compra" }
                    });
                    Assert.True(cancelamento.DadosSefaz.Sucesso);
                    Assert.Equal("135", cancelamento.DadosSefaz.CodigoRetornoSefaz);
                }
            }
            finally
            {
                Environment.CurrentDirectory = diretorioAtual;
                RemoverDoRepositorio(certificado);
            }
        }

        // An event whose XML never reaches FiscalManager (no file, no service) ends in its time
        // limit instead of waiting forever
        [Fact]
        public void EventoSemRetornoDoFiscalManagerTerminaNoTempoLimite()
        {
            var comunicador = new FiscalManagerCommunicator { DiretorioNFCE = Path.Combine(pasta, "NEW") + "/", DiretorioNFCeBackupRET = Path.Combine(pasta, "RET") + "/" };
            comunicador.ConfigurarComunicaoFiscalManager();
            var envio = System.Threading.Tasks.Task.Run(() => comunicador.EnviarNota(Path.Combine(pasta, "inut_sem_arquivo.XML")));
            Assert.True(envio.Wait(120000));
            Assert.False(envio.Result.Sucesso);
            Assert.StartsWith("Tempo limite para resposta do FiscalManager esgotou.", envio.Result.MensagemErro);
        }

        // The event and query XMLs (consSitNFe, downloadNFe, envEvento)
        [Fact]
        public void XmlsDeEventoEConsulta()
        {
            string chave = "33" + DateTime.Now.ToString("yyMM") + CNPJ_EMITENTE + "650010000001231000000428";
            var evento = new XmlNFeEvento { Ambiente = AmbienteEnum.Homologacao };

            XmlDocument consulta = evento.CriarXML(new ConsultaProtocoloDTO { CodigoIBGEUF = 33, ChaveAcesso = chave });
            Assert.Equal("<consSitNFe xmlns=\"http://www.portalfiscal.inf.br/nfe\" versao=\"3.10\"><tpAmb>2</tpAmb><xServ>CONSULTAR</xServ><chNFe>" + chave + "</chNFe></consSitNFe>", consulta.DocumentElement.OuterXml);

            XmlDocument download = evento.CriarXML(new DownloadNFeDTO { CNPJ = "11.222.333/0001-81", ChaveAcesso = chave });
            Assert.Equal(CNPJ_EMITENTE, download.GetElementsByTagName("CNPJ")[0].InnerText);
            Assert.Equal("DOWNLOAD NFE", download.GetElementsByTagName("xServ")[0].InnerText);

            XmlDocument lote = evento.CriarXMLLoteEvento(evento.CriarXML(new ConfirmacaoRecebimentoNFeDTO
            {
                CodigoIBGEUF = 91, CNPJ = CNPJ_EMITENTE, ChaveAcesso = chave, DataEvento = DateTime.Now, Confirmacao = ConfirmacaoManifestacaoDestinatarioEnum.CienciaDaOperacao
            }));
            Assert.Equal("envEvento", lote.DocumentElement.Name);
            Assert.Equal("1", lote.GetElementsByTagName("idLote")[0].InnerText);
            Assert.Equal("ID210210" + chave + "01", ((XmlElement)lote.GetElementsByTagName("infEvento")[0]).GetAttribute("Id"));
            Assert.Equal("Ciencia da Operacao", lote.GetElementsByTagName("descEvento")[0].InnerText);
        }

        // An NFC-e cancel written in the BNC layout (.BNC, cp1252)
        [Fact]
        public void CancelamentoNoLayoutBNC()
        {
            var bnc = new BNCCancelamento { Ambiente = AmbienteEnum.Producao, DiretorioTemporario = Path.Combine(pasta, "Temp") + "/", DiretorioSalvar = Path.Combine(pasta, "BNC") + "/" };
            var cancelamento = new CancelamentoBNCDTO { NumeroNFCe = 77, ChaveAcesso = "3315", UFCodigoIBGE = 33, CNPJ = CNPJ_EMITENTE, DataCancelamento = new DateTime(2015, 3, 4, 10, 20, 30), Motivo = "Venda cancelada à pedido" };

            string arquivo = bnc.GerarXML(cancelamento);
            Assert.Equal(Path.Combine(pasta, "BNC", "can3315.BNC"), arquivo);
            string texto = File.ReadAllText(arquivo, Encoding.GetEncoding(1252));
            Assert.Contains("<BncData><versao>1</versao><nNFCe>77</nNFCe><idCanc>3315</idCanc><nProt /><cOrgao>33</cOrgao><cnpj>" + CNPJ_EMITENTE + "</cnpj><dhEvento>2015-03-04T10:20:30", texto);
            Assert.StartsWith("<?xml version=\"1.0\" encoding=\"Windows-1252\"?>", texto);
            Assert.Contains("<xJust>Venda cancelada a pedido</xJust><tpAmb>1</tpAmb></BncData>", texto);
            // a second cancel of the same key is refused and leaves no temporary file
            Assert.ThrowsAny<IOException>(() => bnc.GerarXML(cancelamento));
            Assert.Empty(Directory.GetFiles(Path.Combine(pasta, "Temp")));
        }

        // The SEFAZ SOAP proxies (NfeConsulta2, NfeDownloadNF, RecepcaoEvento)
        [Fact]
        public void ServicosDaSefazConsultamBaixamERegistramEvento()
        {
            X509Certificate2 certificado = CertificadoNoRepositorio();
            int porta = Porta();
            try
            {
                const string DESTINATARIO = "11444777000161";
                var notas = new NotasSefaz(Path.Combine(pasta, "Sefaz"));
                XmlDocument nfe = Carregar(Gerador(true, certificado.SubjectName.Name).GerarXML(Nota(DESTINATARIO)));
                Sefaz.Retorno autorizada = notas.Autorizar(nfe);
                Assert.Equal("100", autorizada.cStat);

                using (new ServicoSefaz("http://127.0.0.1:" + porta + "/", notas))
                {
                    var sefaz = new NFeWSCommunicator(certificado.SubjectName.Name)
                    {
                        Ambiente = AmbienteEnum.Homologacao,
                        ConfiguracaoAmbiente = new List<NFeConfiguracaoAmbienteServico> { new NFeConfiguracaoAmbienteServico(33, AmbienteEnum.Homologacao, "http://127.0.0.1:" + porta + "/ws") }
                    };
                    Assert.Equal(100, sefaz.ConsultaProtocolo(new ConsultaProtocoloDTO { CodigoIBGEUF = 33, ChaveAcesso = autorizada.chNFe }).CodigoStatus);
                    Assert.Equal(217, sefaz.ConsultaProtocolo(new ConsultaProtocoloDTO { CodigoIBGEUF = 33, ChaveAcesso = autorizada.chNFe.Substring(0, 43) + (autorizada.chNFe[43] == '0' ? "1" : "0") }).CodigoStatus);
                    Assert.Throws<EndpointNotFoundException>(() => sefaz.ConsultaProtocolo(new ConsultaProtocoloDTO { CodigoIBGEUF = 35, ChaveAcesso = autorizada.chNFe }));

                    RetornoDownload baixada = sefaz.DownloadNFe(new DownloadNFeDTO { CodigoIBGEUF = 33, CNPJ = DESTINATARIO, ChaveAcesso = autorizada.chNFe });
                    Assert.Equal(139, baixada.CodigoStatus);
                    Assert.Equal(autorizada.chNFe, baixada.NFeDownload.ChaveAcesso);
                    Assert.Equal("nfeProc", baixada.NFeDownload.Nota.DocumentElement.Name);
                    Assert.Null(sefaz.DownloadNFe(new DownloadNFeDTO { CodigoIBGEUF = 33, CNPJ = CNPJ_EMITENTE, ChaveAcesso = autorizada.chNFe }).NFeDownload.Nota);

                    var gerador = new XmlNFeEvento { Ambiente = AmbienteEnum.Homologacao };
                    XmlDocument lote = gerador.CriarXMLLoteEvento(gerador.CriarXML(new ConfirmacaoRecebimentoNFeDTO
                    {
                        CodigoIBGEUF = 91, CNPJ = DESTINATARIO, ChaveAcesso = autorizada.chNFe, DataEvento = DateTime.Now, Confirmacao = ConfirmacaoManifestacaoDestinatarioEnum.ConfirmacaoDaOperacao
                    }));
                    var binding = new CustomBinding(new TextMessageEncodingBindingElement(MessageVersion.Soap12, Encoding.UTF8), new HttpTransportBindingElement());
                    var cliente = new RecepcaoEventoSoap12Client(binding, new EndpointAddress("http://127.0.0.1:" + porta + "/ws/RecepcaoEvento.asmx"));
                    XmlNode retorno = cliente.nfeRecepcaoEvento(new EmissorEletronico.NFeRecepcaoEvento.nfeCabecMsg { cUF = "91", versaoDados = "1.00" }, lote.DocumentElement);
                    Assert.Contains("<cStat>128</cStat>", retorno.OuterXml);
                    Assert.Contains("<cStat>135</cStat><xMotivo>Evento registrado e vinculado a NF-e</xMotivo>", retorno.OuterXml);
                }
            }
            finally
            {
                RemoverDoRepositorio(certificado);
            }
        }

        // Surcharge and discount prorated over the items
        [Fact]
        public void RateioDeAcrescimoEDescontoSomaOTotal()
        {
            NotaFiscalConsumidorEletronicaDTO nota = Nota("11144477735");
            nota.AcrescimoNota = 10.00m;
            nota.DescontoNota = 7.77m;

            new NotaFiscalConsumidorEletronica().RatearAcrescimoDesconto(nota);

            Assert.Equal(10.00m, nota.Itens.Sum(i => i.AcrescimoRateio));
            Assert.Equal(7.77m, nota.Itens.Sum(i => i.DescontoRateio));
            Assert.All(nota.Itens, i => Assert.True(i.AcrescimoRateio > 0 && i.DescontoRateio > 0));
        }

        // a free item taxed apart from the others takes no share of the surcharge and discount
        [Fact]
        public void RateioComGrupoDeItensSemValor()
        {
            NotaFiscalConsumidorEletronicaDTO nota = Nota("11144477735");
            ItemNotaFiscalEletronicaDTO brinde = Item("4", 0m, 1);
            brinde.Produto.Tributo = TributacaoEnum.Isento;
            nota.Itens.Add(brinde);
            nota.AcrescimoNota = 10.00m;
            nota.DescontoNota = 7.77m;

            new NotaFiscalConsumidorEletronica().RatearAcrescimoDesconto(nota);

            Assert.Equal(10.00m, nota.Itens.Sum(i => i.AcrescimoRateio));
            Assert.Equal(7.77m, nota.Itens.Sum(i => i.DescontoRateio));
            Assert.Equal(0m, brinde.AcrescimoRateio + brinde.DescontoRateio);
        }

        // a company name with an ampersand is written in the XML as the name itself
        [Fact]
        public void XmlGuardaRazaoSocialComEComercial()
        {
            NotaFiscalConsumidorEletronicaDTO nota = Nota("11144477735");
            nota.Emitente.RazaoSocial = "Bar & Restaurante Teste Ltda";
            XmlDocument xml = Carregar(Gerador().GerarXML(nota));
            var ns = new XmlNamespaceManager(xml.NameTable);
            ns.AddNamespace("n", "http://www.portalfiscal.inf.br/nfe");

            Assert.Equal("Bar & Restaurante Teste Ltda", xml.SelectSingleNode("//n:emit/n:xNome", ns).InnerText);
        }

        // a home-delivery recipient whose postal code has its eight digits without a dash is valid
        [Fact]
        public void ValidacaoAceitaCepDeOitoDigitosNaEntrega()
        {
            NotaFiscalConsumidorEletronicaDTO nota = Nota("11144477735");
            nota.DadosNotaFiscalEletronica.IndicadorPresencial = IndicadorPresencialEnum.NFCeEmOperacaoComEntregaADomicilio;
            nota.DestinatarioRemetente = new DestinatarioRemetenteCompletoDTO
            {
                CpfCnpj = "11144477735", RazaoSocial = "Cliente Teste", IndicadorInscricaoEstadualDestinatario = IndicadorInscricaoEstadualDestinatarioEnum.NaoContribuinte,
                Endereco = new EnderecoDTO { Logradouro = "Rua B", Numero = 20, Bairro = "Centro", Municipio = "Rio de Janeiro", MunicipioNumeroIBGE = 3304557, UF = "RJ", UFNumeroIBGE = 33, CEP = "20040020", DDD = "21", Telefone = "22224444" }
            };

            Assert.DoesNotContain(new NotaFiscalConsumidorEletronica().Validar(nota).Erros, e => e.Modulo == ModuloNFeEnum.Destinatario);
        }

        // an item without product and one whose regular-regime ICMS has no CST are reported, not thrown
        [Fact]
        public void ValidacaoApontaItemSemProdutoEIcmsSemCst()
        {
            var semProduto = new ItemNotaFiscalEletronicaDTO { Quantidade = 1 };
            ItemNotaFiscalEletronicaDTO semCst = Item("5", 4.00m, 1);
            semCst.ICMS = new ICMSRegimeNormalDTO();

            List<DetalheErroNFe> erros = new ItemNotaConsumidorEletronica().Validar(new List<ItemNotaFiscalEletronicaDTO> { semProduto, semCst }, (DadosNotaFiscalConsumidorEletronicaDTO)null);

            Assert.Contains(erros, e => e.Campo == CamposNFeEnum.CodigoProduto);
            Assert.Contains(erros, e => e.Campo == CamposNFeEnum.CST);
        }
    }
}
