namespace NFe.Business
{
    using System;
    using System.Collections.Generic;
    using System.Linq;
    using System.Text.RegularExpressions;
    
    using EmissorEletronico.Business;
    using EmissorEletronico.Common;

    using EmissorEletronico.Common.Tributos;
    using EmissorEletronico.Enum;
    using EmissorEletronico.Util;

    using NFe.Enum;
    using NFe.Util;
    using ClassesMisterChefNet;

    public class NotaFiscalEletronica : EmissorEletronico.Business.NotaFiscalEletronica
    {
        private Estoque m_serviceEstoque;

        public Data.CadastroData m_serviceCadastroData;

        public Data.NotaFiscalEletronicaData m_serviceData;

        /// <summary>
        /// Object reference do serviço de configuração.
        /// </summary>
        private Configuracao ServiceConfiguracao { get; set; }

        public NotaFiscalEletronica()
        {
            this.ServiceConfiguracao = new Configuracao();
            this.m_serviceEstoque = new Estoque();
            this.m_serviceCadastroData = new NFe.Data.CadastroData();
            this.m_serviceData = new NFe.Data.NotaFiscalEletronicaData();

            base.XmlUtil = new XmlNFe();
        }

        /// <summary>
        /// Validar os dados da nota fiscal com os parametros de configuração do sistema.
        /// </summary>
        /// <typeparam name="TDadosNotaFiscal">O tipo que representa os dados de identificação da nota fiscal eletronica e parâmetros de transporte.</typeparam>
        /// <typeparam name="TDestinatario">O tipo que representa o recipiente que recebe a mercadoria.</typeparam>
        /// <param name="nota">O objeto <see cref="IDocumentoEletronicoDTO{T}"/> que representa o documento eletronico.</param>
        /// <returns>Dados para controle da validação e lista de erros para tratamento.</returns>
        public override ValidacaoNFe Validar<TDadosNotaFiscal, TDestinatario>(IDocumentoEletronicoDTO<TDadosNotaFiscal, TDestinatario> nota)
        {
            // Base validation runs first; configuration errors are appended to its list, so Valido
            // ends up false if either step reports an error.
            ValidacaoNFe result = base.Validar(nota);

            // A direct cast throws InvalidCastException for any other DTO type. nfe is null only
            // when nota itself is null.
            var nfe = (NotaFiscalEletronicaDTO)nota;

            if (nfe != null)
            {
                //Realizar a validação dos parâmetros de configuração (para emissão de acordo com o tipo da nota e regras de tributação)
                result.Erros.AddRange(ServiceConfiguracao.Validar(nfe));
            }

            // Any error in the list forces Valido to false, even if the base validation had set it
            // to true.
            if (result.Erros.Count > 0)
            {
                result.Valido = false;
            }

            return result;
        }

        /// <summary>
        /// Emitir uma nota fiscal eletrônica (NFe).
        /// </summary>
        /// <typeparam name="TDadosNotaFiscal">O tipo que representa os dados de identificação da NFe e dados de transporte.</typeparam>
        /// <typeparam name="TDestinatario">Tipo que representa a pessoa destinatária da mercadoria ou serviço prestado.</typeparam>
        /// <param name="nota">Objeto que representa a NFe.</param>
        /// <returns>Retorna o status da NF</returns>
        public override ValidacaoNFe Emitir<TDadosNotaFiscal, TDestinatario>(IDocumentoEletronicoDTO<TDadosNotaFiscal, TDestinatario> nota)
        {
            // Atualizar os dados de identificação para, local de destino da mercadoria
            var notaDTO = this.configurarIdentificacaoLocalDestino(nota as NotaFiscalEletronicaDTO);
            // result stays unassigned only when an exception is rethrown, so the return always
            // sees a value.
            ValidacaoNFe result;
            string complementoOriginal = null;
            var complementoCarimbado = false;
            try
            {
                //Validar dependências do SEFAZ e parametrizações
                result = this.Validar(notaDTO);

                // When validation fails, nothing is saved or sent, and the caller receives the
                // errors in result.
                if (result.Valido)
                {
                    //Busca o texto do Lei (Olho no Imposto)
                    var textoOlhoNoImposto = "";
                    // The transparency text is built only when the option is explicitly true.
                    // Otherwise an empty string is passed, and the stamp ends with "Info:<text> "
                    // plus nothing after it.
                    if (Util.SessionMisterChef.ConfiguracaoEmissaoNFe.ApresentarTextoLeiOlhoNoImposto_NFe == true)
                    {
                        // Tax source and key come from the first item only. This throws if the
                        // note has no items, and the catch below then rolls back. Decimal commas
                        // are turned into dots, so "12,50" becomes "12.50".
                        textoOlhoNoImposto = NFe.Util.SessionMisterChef.ComCLS.TextoComplementarOlhoNoImposto(
                            notaDTO.Totais.ValorTributosFederais.ToString(),
                            notaDTO.Totais.ValorTributosEstaduais.ToString(),
                            notaDTO.Totais.ValorTributosMunicipais.ToString(),
                            notaDTO.Itens.First().Produto.FonteOlhoNoImposto,
                            notaDTO.Itens.First().Produto.ChaveOlhoNoImposto,
                            false)
                            .Replace(",", ".");
                    }

                    //Carimbar hash MD5 e a informacao da Lei do OLHO_NO_IMPOSTO para controle em cada NFe
                    complementoOriginal = notaDTO.InformacaoAdicional != null ? notaDTO.InformacaoAdicional.InformacoesComplementares : null;
                    notaDTO.InformacaoAdicional = this.carimbarMD5(notaDTO.InformacaoAdicional, textoOlhoNoImposto);
                    complementoCarimbado = true;

                    //Verificar preenchimento de valores necessários e padrões que não foram fornecidos
                    this.preencheValoresPadrao(notaDTO);

                    //Salvar os dados fiscais (garantir a integridade conforme norma)
                    m_serviceData.SalvarDadosFiscais(notaDTO);

                    // Stock moves only after the fiscal data is saved. EstoqueMovimentado is set
                    // right after the move, so the rollback reverses stock only when this step
                    // finished.
                    if (false != notaDTO.Configuracao.MovimentarEstoque)
                    {
                        this.movimentarEstoque(notaDTO.Itens, notaDTO.DadosNotaFiscalEletronica.TipoDocumento.Value);
                        notaDTO.EstoqueMovimentado = true;
                    }

                    //Atribuir nova configuração para geração de XML de envio para o SEFAZ
                    this.XmlUtil = this.criarGeradorXML();

                    //Realizar emissão de NFe
                    base.Emitir(notaDTO);

                    //Atualizar numero da Nota Fiscal
                    this.m_serviceData.AtualizaNumeroUltimaNF();
                }
            }
            catch (Exception)
            {
                // On any failure the stamp, the saved record and any stock move are undone. The
                // original exception is then rethrown unchanged.
                this.rollbackDados(notaDTO);
                if (complementoCarimbado && notaDTO.InformacaoAdicional != null)
                {
                    notaDTO.InformacaoAdicional.InformacoesComplementares = complementoOriginal;
                }
                throw;
            }

            return result;
        }

        /// <summary>
        /// The emission type is always forced to normal. Items missing PIS or COFINS get a default
        /// CST "01" percentage group, so XML generation never meets a null tax group.
        /// </summary>
        private void preencheValoresPadrao(NotaFiscalEletronicaDTO nfe)
        {
            if (nfe.DadosNotaFiscalEletronica != null)
            {
                nfe.DadosNotaFiscalEletronica.TipoEmissao = TipoEmissaoNota.EmissaoNormal;
            }

            //Preencher aliquotas de PIS/COFINS para evitar erros
            foreach (var item in nfe.Itens)
            {
                if (item.PIS == null)
                {
                    item.PIS = new PisDTO { CST = new PisCofinsCstDTO { Codigo = "01", Grupo = GrupoPisCofinsEnum.Outros }, TipoCalculo = TipoCalculoEnum.Percentual };
                }
                if (item.COFINS == null)
                {
                    item.COFINS = new CofinsDTO { CST = new PisCofinsCstDTO { Codigo = "01", Grupo = GrupoPisCofinsEnum.Outros }, TipoCalculo = TipoCalculoEnum.Percentual };
                }
            }
        }

        /// <summary>
        /// An Nfe document moves stock out (Saida). Every other document type moves stock in
        /// (Entrada). rollbackDados applies the opposite mapping.
        /// </summary>
        private void movimentarEstoque(List<ItemNotaFiscalEletronicaDTO> itens, TipoDocumentoEnum tipoDocumento)
        {
            TipoMovimentacaoEstoque tipo = tipoDocumento == TipoDocumentoEnum.Saida ?
                TipoMovimentacaoEstoque.Saida : TipoMovimentacaoEstoque.Entrada;

            m_serviceEstoque.MovimentarEstoque(itens, tipo);
        }

        /// <summary>
        /// Salvar dados da NFe realizando cálculos de validação
        /// </summary>
        /// <param name="nfe"></param>
        public void Salvar(NotaFiscalEletronicaDTO nfe)
        {
            //Atribuir codigo NFe
            nfe.CodigoNumericoNFe = XmlUtil.GerarCodigoNumericoNFe();

            // The note number is read for the selected store. The access key below is built from
            // the DTO, so the number and the numeric code must be set before GerarChaveAcesso.
            var numeroNotaFiscal = m_serviceCadastroData.ObterNumeroNfe(SessionMisterChef.CodigoLojaSelecionada);
            nfe.DadosNotaFiscalEletronica.NumeroNotaFiscalEletronica = numeroNotaFiscal;

            // XmlUtil keeps its own copy of the numeric code, and the key generation reads it.
            // DigitoVerificador is read afterwards from the same XmlUtil state.
            XmlUtil.CodigoNumericoNFe = nfe.CodigoNumericoNFe;

            //Atribuir Chave de Acesso
            nfe.ChaveNFe = XmlUtil.GerarChaveAcesso(nfe);

            //Atribuir dígito verificador para consulta
            nfe.DigitoVerificadorNFe = XmlUtil.DigitoVerificador;

            // Salva a nfe no banco de dados da NFe
            m_serviceData.Salvar(nfe);
        }

        /// <summary>
        /// Validar os valores informados e preencher nota fiscal com dados de Informação adicional e identificação da nota fiscal.
        /// </summary>
        /// <param name="nfe">Objeto da Nota Fiscal registrada pelo usuario via aplicação.</param>
        /// <param name="configuracao">Objeto com valores que serão acrescentados a nota fiscal para cada parametro de configuração na base de dados.</param>
        public NotaFiscalEletronicaDTO CarregarDadosConfiguracaoTipoNota(NotaFiscalEletronicaDTO nfe, ConfiguracaoTipoNotaDTO configuracao)
        {
            // A null note is returned as is. A null configuration falls back to receiving and
            // moving stock. The nullable flags below still turn any null into false.
            if (nfe == null)
            {
                return nfe;
            }

            if (configuracao == null)
            {
                configuracao = new ConfiguracaoTipoNotaDTO { RealizarRecebimento = true, MovimentarEstoque = true };
            }

            if (nfe.DadosNotaFiscalEletronica == null)
            {
                nfe.DadosNotaFiscalEletronica = new DadosNotaFiscalEletronicaDTO();
            }

            nfe.DadosNotaFiscalEletronica.NaturezaOperacao = configuracao.NaturezaOperacao;

            // Only TipoDoc 0 sets the document type. Other values leave whatever type the note
            // already had.
            if (configuracao.TipoDoc == 0)
                nfe.DadosNotaFiscalEletronica.TipoDocumento = TipoDocumentoEnum.Saida;

            nfe.DadosNotaFiscalEletronica.IndicadorPresencial = IndicadorPresencialEnum.OperacaoPresencial;
            nfe.DadosNotaFiscalEletronica.IndicadorOperacaoCosumidorFinal = IndicadorOperacaoCosumidorFinalEnum.ConsumidorFinal;

            // A zero or null purpose means a normal note. Any other value is cast straight to
            // FinalidadeEnum without a range check.
            if (configuracao.Finalidade == 0 || configuracao.Finalidade == null)
            {
                nfe.DadosNotaFiscalEletronica.Finalidade = FinalidadeEnum.NFeNormal;
            }
            else
            {
                nfe.DadosNotaFiscalEletronica.Finalidade = (FinalidadeEnum)configuracao.Finalidade;
            }

            if (nfe.InformacaoAdicional == null)
            {
                nfe.InformacaoAdicional = new InformacaoAdicionalDTO();
            }
            // These assignments overwrite existing additional info, including with null when the
            // configuration has none.
            nfe.InformacaoAdicional.InformacoesAdicionaisFisco = configuracao.InfoAdicionalFisco;
            nfe.InformacaoAdicional.InformacoesComplementares = configuracao.InfoAdicionalContribuinte;

            // nfe.Configuracao is assumed to exist, since only DadosNotaFiscalEletronica and
            // InformacaoAdicional are created when null.
            nfe.Configuracao.CancelarContasPagar = configuracao.CancelarContasPagar ?? false;
            nfe.Configuracao.EfetuarCreditoContaCliente = configuracao.EfetuarCreditoContaCliente ?? false;

            nfe.Configuracao.MovimentarEstoque = configuracao.MovimentarEstoque ?? false;
            nfe.Configuracao.RealizarRecebimento = configuracao.RealizarRecebimento ?? false;

            return nfe;
        }

        private InformacaoAdicionalDTO carimbarMD5(InformacaoAdicionalDTO informacaoAdicional, string textoOlhoNoImposto)
        {
            if (informacaoAdicional == null)
            {
                informacaoAdicional = new InformacaoAdicionalDTO();
            }

            // Layout: "MD5:<hash>Info:<complement> <transparency text>". removerMD5 relies on the
            // colon after "Info" to find the end of the prefix.
            informacaoAdicional.InformacoesComplementares = string.Format(
                "MD5:{0}Info:{1} {2}", ClasseFuncoesGerais.GeraMD5AnexoIII(), informacaoAdicional.InformacoesComplementares, textoOlhoNoImposto);

            return informacaoAdicional;
        }

        private InformacaoAdicionalDTO removerMD5(InformacaoAdicionalDTO informacaoAdicional)
        {
            if (informacaoAdicional == null)
            {
                return informacaoAdicional;
            }

            // The pattern matches from "MD5:" to the next colon. "MD5:abcInfo:texto x" becomes
            // "texto x". Only the hash prefix is removed, and the transparency text stays in the
            // complement.
            var regex = new Regex("MD5:[^:]+:");
            informacaoAdicional.InformacoesComplementares = regex.Replace(informacaoAdicional.InformacoesComplementares, string.Empty);

            return informacaoAdicional;
        }

        /// <summary>
        /// Carrega a configuração atual do sistema, para tipo de emissão, etc
        /// </summary>
        private XmlNFe criarGeradorXML()
        {
            // A fresh generator is built from the session settings on every emission, so changes
            // to the configuration take effect on the next note.
            return new XmlNFe
            {
                Ambiente = SessionMisterChef.ConfiguracaoEmissaoNFe.Ambiente,
                AssinarXML = SessionMisterChef.ConfiguracaoEmissaoNFe.AssinarXMLNFe,
                NomeCertificado = SessionMisterChef.ConfiguracaoEmissaoNFe.NomeCertificado,
                VersaoLayout = SessionMisterChef.ConfiguracaoEmissaoNFe.VersaoLayout,
                ApresentarTextoLeiOlhoNoImposto_NFe = SessionMisterChef.ConfiguracaoEmissaoNFe.ApresentarTextoLeiOlhoNoImposto_NFe
            };
        }

        /// <summary>
        /// Realizar rollback dos dados após ocorrência de algum erro de validação do SEFAZ
        /// </summary>
        /// <param name="nfe">Objeto NFe.</param>
        private void rollbackDados(NotaFiscalEletronicaDTO nfe)
        {
            //Removendo Hash da Informação complementar
            nfe.InformacaoAdicional = this.removerMD5(nfe.InformacaoAdicional);

            //Removendo dados na tabela NotaFiscal...
            m_serviceData.RemoverNFe(nfe.GuidNFe);

            //Caso tenha movimentado estoque; fazer o processo inverso para remover!
            if (nfe.Configuracao.MovimentarEstoque && nfe.EstoqueMovimentado)
            {
                // Reverses movimentarEstoque: an Nfe put stock back in, any other type takes it
                // out. The flag is cleared so a second rollback does not move stock again.
                var tipoDocumento = nfe.DadosNotaFiscalEletronica.TipoDocumento.Value == TipoDocumentoEnum.Saida ?
                    TipoMovimentacaoEstoque.Entrada : TipoMovimentacaoEstoque.Saida;

                m_serviceEstoque.MovimentarEstoque(nfe.Itens, tipoDocumento);
                nfe.EstoqueMovimentado = false;
            }
        }

        /// <summary>
        /// Configura os dados da identificacao do local destino da operação em relacao dados de CFOP.
        /// </summary>
        /// <param name="nota">Objeto de domínio que referência a nota fiscal DTO para alteração.</param>
        private NotaFiscalEletronicaDTO configurarIdentificacaoLocalDestino(NotaFiscalEletronicaDTO nota)
        {
            // Incomplete notes are returned untouched, and IdentificacaoLocalDestino keeps its
            // previous value.
            if (nota == null || nota.DadosNotaFiscalEletronica == null || nota.Itens == null || nota.Itens.Count == 0)
            {
                return nota; // existem dados da nota não preenchidos..
            }

            // The destination is taken from the first item's CFOP only. Other items are not
            // checked.
            var item = nota.Itens.First();

            if (item != null && item.Produto != null && item.Produto.CFOP != null)
            {
                // The first digit of the CFOP gives the scope: 1 or 5 is internal, 2 or 6
                // interstate, 3 or 7 abroad. Other digits leave the field unchanged. An empty code
                // throws here.
                switch (item.Produto.CFOP.Codigo.First())
                {
                    case '1':
                    case '5':
                        nota.DadosNotaFiscalEletronica.IdentificacaoLocalDestino = IdentificacaoLocalDestinoEnum.OperacaoInterna;
                        break;
                    case '2':
                    case '6':
                        nota.DadosNotaFiscalEletronica.IdentificacaoLocalDestino = IdentificacaoLocalDestinoEnum.OperacaoInterestadual;
                        break;
                    case '3':
                    case '7':
                        nota.DadosNotaFiscalEletronica.IdentificacaoLocalDestino = IdentificacaoLocalDestinoEnum.OperacaoComExterior;
                        break;
                    default:
                        break;
                }
            }

            return nota;
        }
    }
}
