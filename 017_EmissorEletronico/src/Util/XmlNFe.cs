using System;
using EmissorEletronico.Enum;
using System.Text;
using System.Linq;
using System.Xml;
using RenroNex.Extensions;
using System.IO;
using EmissorEletronico.Extensions;
using EmissorEletronico.Common;
using EmissorEletronico.Common.Tributos;
using System.Collections.Generic;

namespace EmissorEletronico.Util
{
    public class XmlNFe : XmlBase
    {
        private const int FORMA_PAGAMENTO_A_VISTA = 0;
        private const int FINALIDADE_NFE_NORMAL = 1;
        private const int PROCESSO_EMISSAO_APLICATIVO_CONTRIBUINTE = 0;
        private const string PAIS_EMITENTE = "BRASIL";
        private const int CODIGO_BRASIL_TABELA_BACEN = 1058;
        private const int VALOR_ITEM_COMPOE_VALOR_TOTAL_NFE = 1;
        private const string MODELO_NF_REFERENCIADA = "01";
        private const string MODELO_NF_PRODUTO_REFERENCIADA = "04";
        private const string CODIGO_EAN = "";
        private const string TRIBUTO_EAN = "";
        private const int MODALIDADE_BC_ICMS = 3;
        private const string VERSAO_XML = "3.10";
        private const string NOME_PADRAO_DESTINATARIO_HOMOLOGACAO = @"NF-E EMITIDA EM AMBIENTE DE HOMOLOGACAO - SEM VALOR FISCAL";
        private const string FORMATO_DATA_HORA = "yyyy-MM-ddTHH:mm:sszzz";
        private const string FORMATO_DATA = "yyyy-MM-dd";
        private const string FORMATO_HORA = "THH:mm:sszzz";
        private const string DIFERIMENTO_CST51 = "100.00";

        public XmlNFe()
        {
            this.ModeloDocumento = ModeloDocumentoEnum.NFe;
        }

        #region Propriedades

        public String CodigoNumericoNFe { get; set; }

        public String ChaveAcesso { get; set; }

        public int DigitoVerificador { get; set; }

        /// <summary>
        /// The consumer model prints as NFCe; every other model prints portrait.
        /// </summary>
        public TipoImpressaoEnum TipoImpressaoDocumento
        {
            get
            {
                return this.ModeloDocumento == ModeloDocumentoEnum.NFCe ? TipoImpressaoEnum.NFCe : TipoImpressaoEnum.Retrato;
            }
        }

        #endregion

        /// <summary>
        /// Writes the invoice to a temporary file named after the access key, optionally signs it,
        /// and moves it to DiretorioSalvar. It returns the final path. A numeric code or key that
        /// is already set is kept, so calling this again for the same note reuses them.
        /// </summary>
        public string GerarXML<TDadosNotaFiscal, TDestinatario>(IDocumentoEletronicoDTO<TDadosNotaFiscal, TDestinatario> nfe)
            where TDadosNotaFiscal : BaseDadosNotaFiscalEletronicaDTO
            where TDestinatario : BaseDestinatarioRemetenteDTO
        {
            var nomeArquivo = string.Empty;
            var destinoArquivo = string.Empty;

            try
            {
                // The numeric code must exist before the key is generated, because it is part of
                // the key.
                if (string.IsNullOrWhiteSpace(this.CodigoNumericoNFe))
                {
                    this.CodigoNumericoNFe = this.GerarCodigoNumericoNFe();
                }

                if (string.IsNullOrWhiteSpace(this.ChaveAcesso))
                {
                    this.ChaveAcesso = this.GerarChaveAcesso(nfe);
                }

                //gerar arquivo XML
                nomeArquivo = string.Format("{0}{1}.XML", this.DiretorioTemporario, this.ChaveAcesso);
                this.CriarDiretorios();
                this.gerarXML(nomeArquivo, nfe);
                // Signing happens on the temporary file, before the move, so only a finished file
                // reaches the output folder.
                if (this.AssinarXML)
                {
                    this.assinarXML(nomeArquivo, this.NomeCertificado);
                }

                //mover arquivo para diretorio correto
                destinoArquivo = string.Format("{0}{1}.XML", this.DiretorioSalvar, this.ChaveAcesso);
                // File.Move fails if the destination already exists, and then the catch removes
                // the temporary file.
                File.Move(nomeArquivo, destinoArquivo);
            }
            catch (Exception ex)
            {
                // On any failure the partial temporary file is removed, so no half-written XML
                // stays behind.
                if (File.Exists(nomeArquivo))
                {
                    File.Delete(nomeArquivo);
                }

                throw ex;
            }

            return destinoArquivo;
        }

        /// <summary>
        /// Builds the access key from fixed-width parts in this order: UF code padded to 2, year
        /// and month of issue as yyMM, issuer CNPJ without separators, document model number,
        /// series padded to 3, invoice number padded to 9, emission type, numeric code, and finally
        /// the check digit. Changing the order or a width changes the key and the check digit.
        /// </summary>
        public string GerarChaveAcesso<TDadosNotaFiscal, TDestinatario>(IDocumentoEletronicoDTO<TDadosNotaFiscal, TDestinatario> nfe)
            where TDadosNotaFiscal : BaseDadosNotaFiscalEletronicaDTO
            where TDestinatario : BaseDestinatarioRemetenteDTO
        {
            var chaveAcesso = new StringBuilder();
            chaveAcesso.Append(nfe.Emitente.Endereco.UFNumeroIBGE.ToString().PadLeft(2, '0'));
            // DataEmissao must have a value here; it is read with .Value.
            chaveAcesso.Append(nfe.DadosNotaFiscalEletronica.DataEmissao.Value.ToString("yyMM"));
            chaveAcesso.Append(nfe.Emitente.CNPJ.RemoverSeparadoresDocumento());
            chaveAcesso.Append((int)this.ModeloDocumento);
            chaveAcesso.Append(nfe.DadosNotaFiscalEletronica.Serie.PadLeft(3, '0'));
            chaveAcesso.Append(nfe.DadosNotaFiscalEletronica.NumeroNotaFiscalEletronica.ToString().PadLeft(9, '0'));
            chaveAcesso.Append((int)nfe.DadosNotaFiscalEletronica.TipoEmissao);
            // CodigoNumericoNFe must already be set before this call, because the check digit is
            // computed over the key including it. GerarXML sets it first.
            chaveAcesso.Append(this.CodigoNumericoNFe);

            // The digit is also stored on the instance, because the "ide" group writes it as cDV.
            // The key must be built before the XML is written.
            this.DigitoVerificador = this.gerarDigitoVerificador(chaveAcesso.ToString());
            chaveAcesso.Append(this.DigitoVerificador);

            return chaveAcesso.ToString();
        }

        /// <summary>
        /// Returns a random number from 9 to 9999998, left-padded to 8 characters. For example, 42
        /// becomes "00000042".
        /// </summary>
        public string GerarCodigoNumericoNFe()
        {
            Random random = new Random();
            string codigo = random.Next(9, 9999999).ToString().PadLeft(8, '0');

            return codigo;
        }


        /// <summary>
        /// Opens the root element. A consumer-sale DTO is wrapped in an enviNFe batch element with
        /// idLote 0 and the synchronous flag. Any other DTO starts directly at NFe.
        /// </summary>
        private void gerarXML<TDadosNotaFiscal, TDestinatario>(String nomeArquivo, IDocumentoEletronicoDTO<TDadosNotaFiscal, TDestinatario> nfe)
            where TDadosNotaFiscal : BaseDadosNotaFiscalEletronicaDTO
            where TDestinatario : BaseDestinatarioRemetenteDTO
        {
            XmlTextWriter xml = null;
            try
            {
                // gravação do arquivo XML
                xml = new XmlTextWriter(nomeArquivo, UTF8_WITHOUT_BOM);
                xml.WriteStartDocument();

                // Grava a TAG NFe
                if (nfe is NotaFiscalConsumidorEletronicaDTO)
                {
                    xml.WriteStartElement("enviNFe");
                    xml.WriteAttributeString("xmlns", XMLNS);
                    // The NF-e model takes the configured layout version; other models always use
                    // VERSAO_XML.
                    if (this.ModeloDocumento == ModeloDocumentoEnum.NFe)
                    {
                        xml.WriteAttributeString("versao", this.VersaoLayout);
                    }
                    else
                    {
                        xml.WriteAttributeString("versao", VERSAO_XML);
                    }
                    xml.WriteElement("idLote", 0);
                    xml.WriteElement("indSinc", this.ProcessamentoSincrono);
                    xml.WriteStartElement("NFe");
                }
                else
                {
                    xml.WriteStartElement("NFe");
                    xml.WriteAttributeString("xmlns", XMLNS);
                }

                this.gerarElemento(xml, nfe);

                // Closes the extra NFe element that was opened inside enviNFe for the consumer
                // model, before the outer element is closed.
                if (this.ModeloDocumento == ModeloDocumentoEnum.NFCe)
                {
                    xml.WriteEndElement();
                }

                xml.WriteEndElement();
                xml.WriteEndDocument();
            }
            catch (Exception ex)
            {
                throw ex;
            }
            finally
            {
                if (xml != null)
                {
                    xml.Close();
                }
            }
        }

        /// <summary>
        /// Writes infNFe. Its Id attribute is "NFe" followed by the key, and assinarXML signs that
        /// same reference. The child groups are written in the order the layout expects: ide, emit,
        /// dest, det items, total, transp, pag for the consumer model only, and infAdic.
        /// </summary>
        private XmlTextWriter gerarElemento<TDadosNotaFiscal, TDestinatario>(XmlTextWriter xml, IDocumentoEletronicoDTO<TDadosNotaFiscal, TDestinatario> nfe)
            where TDadosNotaFiscal : BaseDadosNotaFiscalEletronicaDTO
            where TDestinatario : BaseDestinatarioRemetenteDTO
        {
            if (nfe == null)
            {
                return xml;
            }

            xml.WriteStartElement("infNFe");
            xml.WriteAttributeString("Id", String.Format("NFe{0}", this.ChaveAcesso));
            if (this.ModeloDocumento == ModeloDocumentoEnum.NFe)
            {
                xml.WriteAttributeString("versao", this.VersaoLayout);
            }
            else
            {
                xml.WriteAttributeString("versao", VERSAO_XML);
            }

            List<IDocumentoReferenciadoDTO> documentos = new List<IDocumentoReferenciadoDTO>();
            // Referenced documents exist only on NotaFiscalEletronicaDTO. Other DTOs pass an empty
            // list, so no NFref is written.
            if (nfe is NotaFiscalEletronicaDTO)
            {
                documentos = ((NotaFiscalEletronicaDTO)(object)nfe).DocumentosReferenciado;
            }
            this.gerarElemento(xml, nfe.DadosNotaFiscalEletronica, nfe.Emitente, documentos);
            // Regime must have a value; it is read with .Value and becomes CRT.
            this.gerarElemento(xml, nfe.Emitente, nfe.DadosNotaFiscalEletronica.Regime.Value);
            this.gerarElemento(xml, nfe.DestinatarioRemetente);
            this.gerarElemento(xml, nfe.Itens);
            this.gerarElemento(xml, nfe.Totais);
            this.gerarElemento(xml, nfe.Transporte);
            if (this.ModeloDocumento == ModeloDocumentoEnum.NFCe)
            {
                this.gerarElemento(xml, nfe.Pagamentos);
            }
            this.gerarElemento(xml, nfe.InformacaoAdicional);


            xml.WriteEndElement();
            return xml;
        }

        /// <summary>
        /// Writes the "ide" group. Layout "2.00" for the NF-e model uses date-only dEmi and
        /// dSaiEnt. Every other combination uses dhEmi and dhSaiEnt with a time zone offset, plus
        /// idDest, indFinal and indPres.
        /// </summary>
        private XmlTextWriter gerarElemento(XmlTextWriter xml, BaseDadosNotaFiscalEletronicaDTO dadosNFe, EmitenteDTO emitente, List<IDocumentoReferenciadoDTO> documentos)
        {
            if (dadosNFe == null)
            {
                return xml;
            }

            var dadosNotaFiscalEletronica = dadosNFe as DadosNotaFiscalEletronicaDTO;
            var nfConsumidor = dadosNFe as DadosNotaFiscalConsumidorEletronicaDTO;

            xml.WriteStartElement("ide");
            if (emitente != null && emitente.Endereco != null)
            {
                xml.WriteElement("cUF", emitente.Endereco.UFNumeroIBGE);
            }
            xml.WriteElement("cNF", this.CodigoNumericoNFe);
            xml.WriteElement("natOp", dadosNFe.NaturezaOperacao);
            xml.WriteElement("indPag", XmlNFe.FORMA_PAGAMENTO_A_VISTA);
            // ModeloDocumento, TipoImpressaoDocumento, TipoEmissao and Ambiente are written
            // through the WriteElement overloads of the helper extensions, not as plain ints here.
            xml.WriteElement("mod", this.ModeloDocumento);
            xml.WriteElement("serie", dadosNFe.Serie);
            xml.WriteElement("nNF", dadosNFe.NumeroNotaFiscalEletronica);

            if (this.VersaoLayout == "2.00" && (this.ModeloDocumento == ModeloDocumentoEnum.NFe))
            {
                if (dadosNFe.DataEmissao.HasValue)
                {
                    xml.WriteElement("dEmi", dadosNFe.DataEmissao.Value, XmlNFe.FORMATO_DATA);
                }

                if (dadosNotaFiscalEletronica != null)
                {
                    if (dadosNotaFiscalEletronica.DataSaidaEntrada.HasValue)
                    {
                        xml.WriteElement("dSaiEnt", dadosNotaFiscalEletronica.DataSaidaEntrada, XmlNFe.FORMATO_DATA);
                    }
                }
            }
            else
            {
                if (dadosNFe.DataEmissao.HasValue)
                {
                    xml.WriteElement("dhEmi", dadosNFe.DataEmissao, XmlNFe.FORMATO_DATA_HORA);
                }

                if (dadosNotaFiscalEletronica != null)
                {
                    if (dadosNotaFiscalEletronica.DataSaidaEntrada.HasValue)
                    {
                        xml.WriteElement("dhSaiEnt", dadosNotaFiscalEletronica.DataSaidaEntrada, XmlNFe.FORMATO_DATA_HORA);
                    }
                }
            }

            xml.WriteElement("tpNF", dadosNFe.TipoDocumento.Value);

            if (this.VersaoLayout != "2.00" || this.ModeloDocumento != ModeloDocumentoEnum.NFe)
                xml.WriteElement("idDest", dadosNFe.IdentificacaoLocalDestino);

            if (emitente != null && emitente.Endereco != null)
            {
                xml.WriteElement("cMunFG", emitente.Endereco.MunicipioNumeroIBGE);
            }
            xml.WriteElement("tpImp", this.TipoImpressaoDocumento);
            xml.WriteElement("tpEmis", dadosNFe.TipoEmissao);
            xml.WriteElement("cDV", this.DigitoVerificador);
            xml.WriteElement("tpAmb", this.Ambiente);
            xml.WriteElement("finNFe", dadosNFe.Finalidade);

            if (this.VersaoLayout != "2.00" || this.ModeloDocumento != ModeloDocumentoEnum.NFe)
            {
                xml.WriteElement("indFinal", dadosNFe.IndicadorOperacaoCosumidorFinal);
                xml.WriteElement("indPres", dadosNFe.IndicadorPresencial);
            }

            xml.WriteElement("procEmi", XmlNFe.PROCESSO_EMISSAO_APLICATIVO_CONTRIBUINTE);
            xml.WriteElement("verProc", dadosNFe.VersaoProduto);

            // The NFref groups sit inside "ide", after verProc, and before the contingency fields.
            this.gerarElemento(xml, documentos);

            // dhCont and xJust apply only to consumer-sale data, and only when a contingency entry
            // date or reason is present.
            if (nfConsumidor != null)
            {
                if (nfConsumidor.DataEntradaContigencia.HasValue)
                {
                    xml.WriteElement("dhCont", nfConsumidor.DataEntradaContigencia.Value, FORMATO_DATA_HORA);
                }
                xml.WriteOptionalElement("xJust", nfConsumidor.MotivoContigencia);
            }

            xml.WriteEndElement();
            return xml;
        }

        private XmlTextWriter gerarElemento(XmlTextWriter xml, EmitenteDTO emitente, RegimeEnum regime)
        {
            if (emitente == null)
            {
                return xml;
            }

            xml.WriteStartElement("emit");
            xml.WriteElement("CNPJ", emitente.CNPJ.RemoverSeparadoresDocumento());
            xml.WriteElement("xNome", emitente.RazaoSocial);
            xml.WriteOptionalElement("xFant", emitente.NomeFantasia);

            this.gerarElemento(xml, emitente.Endereco, "enderEmit");

            xml.WriteElement("IE", emitente.InscricaoEstadual.RemoverSeparadoresDocumento());
            xml.WriteOptionalElement("IM", emitente.InscricaoMunicipal.RemoverSeparadoresDocumento());
            xml.WriteOptionalElement("CNAE", emitente.CNAE.RemoverSeparadoresDocumento());
            xml.WriteElement("CRT", regime);
            xml.WriteEndElement();
            return xml;
        }

        /// <summary>
        /// Writes an address under the given group name. The street is limited to 60 characters by
        /// the helper overload. The country is always Brazil, and the phone is the DDD followed by
        /// the number without separators.
        /// </summary>
        private XmlTextWriter gerarElemento(XmlTextWriter xml, EnderecoDTO endereco, string groupName)
        {
            if (endereco == null)
            {
                return xml;
            }
            xml.WriteStartElement(groupName);
            xml.WriteElement("xLgr", endereco.Logradouro, 60);
            xml.WriteElement("nro", endereco.Numero);
            xml.WriteOptionalElement("xCpl", endereco.Complemento);
            xml.WriteElement("xBairro", endereco.Bairro);
            xml.WriteElement("cMun", endereco.MunicipioNumeroIBGE);
            xml.WriteElement("xMun", endereco.Municipio);
            xml.WriteElement("UF", endereco.UF);
            xml.WriteOptionalElement("CEP", endereco.CEP.RemoverSeparadoresDocumento());
            xml.WriteElement("cPais", XmlNFe.CODIGO_BRASIL_TABELA_BACEN);
            xml.WriteElement("xPais", XmlNFe.PAIS_EMITENTE);
            xml.WriteOptionalElement("fone", String.Format("{0}{1}", endereco.DDD, endereco.Telefone.RemoverSeparadoresDocumento()));
            xml.WriteEndElement();
            return xml;
        }

        /// <summary>
        /// Writes the "dest" group. In the homologation environment a non-empty recipient name is
        /// replaced by the fixed test name. An empty name stays empty, and the optional writer then
        /// leaves it out.
        /// </summary>
        private XmlTextWriter gerarElemento(XmlTextWriter xml, BaseDestinatarioRemetenteDTO destinario)
        {
            if (destinario == null)
            {
                return xml;
            }

            xml.WriteStartElement("dest");
            this.gerarTagCpfCnpj(xml, destinario.CpfCnpj);
            if (this.Ambiente == AmbienteEnum.Homologacao && !string.IsNullOrWhiteSpace(destinario.RazaoSocial))
            {
                xml.WriteElement("xNome", XmlNFe.NOME_PADRAO_DESTINATARIO_HOMOLOGACAO, false);
            }
            else
            {
                xml.WriteOptionalElement("xNome", destinario.RazaoSocial);
            }

            // Only the complete recipient DTO carries an address, IE and email. The short form
            // writes indIEDest only, and only outside layout "2.00" NF-e.
            if (destinario is DestinatarioRemetenteCompletoDTO)
            {
                this.gerarElemento(xml, (DestinatarioRemetenteCompletoDTO)destinario);
            }
            else
            {
                if (this.VersaoLayout != "2.00" || this.ModeloDocumento != ModeloDocumentoEnum.NFe)
                    xml.WriteElement("indIEDest", destinario.IndicadorInscricaoEstadualDestinatario);
            }
            xml.WriteEndElement();
            return xml;
        }

        private XmlTextWriter gerarElemento(XmlTextWriter xml, DestinatarioRemetenteCompletoDTO destinario)
        {
            if (destinario == null)
            {
                return xml;
            }

            this.gerarElemento(xml, destinario.Endereco, "enderDest");

            // Under layout "2.00" NF-e a blank state registration is sent as "ISENTO". Later
            // layouts send indIEDest and an optional IE instead.
            if (this.VersaoLayout == "2.00" && (this.ModeloDocumento == ModeloDocumentoEnum.NFe))
            {
                var ieDestinatario = destinario.InscricaoEstadual.RemoverSeparadoresDocumento().Trim();
                xml.WriteOptionalElement("IE", string.IsNullOrEmpty(ieDestinatario) ? "ISENTO" : ieDestinatario);
            }
            else
            {
                xml.WriteElement("indIEDest", destinario.IndicadorInscricaoEstadualDestinatario);
                xml.WriteOptionalElement("IE", destinario.InscricaoEstadual.RemoverSeparadoresDocumento());
            }

            if (destinario.Endereco != null)
                xml.WriteOptionalElement("email", destinario.Endereco.EMail);

            return xml;
        }

        private XmlTextWriter gerarElemento(XmlTextWriter xml, TransporteDTO transporte)
        {
            if (transporte == null)
            {
                return xml;
            }

            xml.WriteStartElement("transp");
            xml.WriteElement("modFrete", transporte.ModalidadeFrete);
            this.gerarElemento(xml, transporte.Transportador);
            this.gerarElemento(xml, transporte.Veiculo);
            this.gerarElemento(xml, transporte.Volume);
            xml.WriteEndElement();
            return xml;
        }

        private XmlTextWriter gerarElemento(XmlTextWriter xml, TransportadorDTO transportador)
        {
            if (transportador == null)
            {
                return xml;
            }
            xml.WriteStartElement("transporta");

            gerarTagCpfCnpj(xml, transportador.CpfCnpj);

            xml.WriteElement("xNome", transportador.RazaoSocial);
            xml.WriteElement("IE", transportador.InscricaoEstadual.RemoverSeparadoresDocumento());
            if (transportador.Endereco != null)
            {
                // The carrier address is joined as "street, number - complement" and limited to 60
                // characters. An empty complement still leaves the trailing " - ".
                xml.WriteElement("xEnder", String.Format("{0}, {1} - {2}", transportador.Endereco.Logradouro, transportador.Endereco.Numero, transportador.Endereco.Complemento), 60);
                xml.WriteElement("xMun", transportador.Endereco.Municipio);
                xml.WriteElement("UF", transportador.Endereco.UF);
            }

            xml.WriteEndElement();
            return xml;
        }

        private XmlTextWriter gerarElemento(XmlTextWriter xml, VeiculoDTO veiculo)
        {
            if (veiculo == null)
            {
                return xml;
            }

            xml.WriteStartElement("veicTransp");
            xml.WriteOptionalElement("placa", veiculo.Placa);
            xml.WriteOptionalElement("UF", veiculo.UF);
            xml.WriteOptionalElement("RNTC", veiculo.RNTC);
            xml.WriteEndElement();
            return xml;
        }

        private XmlTextWriter gerarElemento(XmlTextWriter xml, VolumeDTO volume)
        {
            if (volume == null)
            {
                return xml;
            }

            xml.WriteStartElement("vol");
            xml.WriteElement("qVol", volume.Quantidade);
            xml.WriteOptionalElement("esp", volume.Especie);
            xml.WriteOptionalElement("marca", volume.Marca);
            xml.WriteOptionalElement("nVol", volume.Numeracao);
            xml.WriteElement("pesoL", volume.PesoLiquido);
            xml.WriteElement("pesoB", volume.PesoBruto);
            xml.WriteEndElement();
            return xml;
        }

        /// <summary>
        /// Writes one "pag" group per payment. An empty or null list writes nothing.
        /// </summary>
        private XmlTextWriter gerarElemento(XmlTextWriter xml, List<FormaPagamentoDTO> pagamentos)
        {
            if (pagamentos == null || pagamentos.Count == 0)
            {
                return xml;
            }
            foreach (var pagamento in pagamentos)
            {
                this.gerarElemento(xml, pagamento);
            }
            return xml;
        }

        private XmlTextWriter gerarElemento(XmlTextWriter xml, FormaPagamentoDTO pagamento)
        {
            if (pagamento == null)
            {
                return xml;
            }
            xml.WriteStartElement("pag");
            // tPag takes the string mapped to the enum by the helper, not the enum name.
            xml.WriteElement("tPag", pagamento.Tipo.GetEnumAmbientValue<string>());
            xml.WriteElement("vPag", pagamento.Valor, 2);
            xml.WriteEndElement();
            return xml;
        }

        private XmlTextWriter gerarElemento(XmlTextWriter xml, InformacaoAdicionalDTO infAdicional)
        {
            if (infAdicional == null)
            {
                return xml;
            }
            xml.WriteStartElement("infAdic");
            xml.WriteOptionalElement("infAdFisco", infAdicional.InformacoesAdicionaisFisco);
            xml.WriteOptionalElement("infCpl", infAdicional.InformacoesComplementares);
            this.gerarElemento(xml, infAdicional.CamposExtras);
            xml.WriteEndElement();
            return xml;
        }

        private XmlTextWriter gerarElemento(XmlTextWriter xml, List<InformacaoAdicionalCampoExtraDTO> infoAdicionaisCamposExtras)
        {
            if (infoAdicionaisCamposExtras == null || infoAdicionaisCamposExtras.Count == 0)
            {
                return xml;
            }

            foreach (var campoExtra in infoAdicionaisCamposExtras)
            {
                gerarElemento(xml, campoExtra);
            }
            return xml;
        }

        /// <summary>
        /// The field name goes in the xCampo attribute, and the text goes in the xTexto child.
        /// </summary>
        private XmlTextWriter gerarElemento(XmlTextWriter xml, InformacaoAdicionalCampoExtraDTO campoExtra)
        {
            if (campoExtra == null)
            {
                return xml;
            }

            xml.WriteStartElement("obsCont");
            xml.WriteAttributeString("xCampo", campoExtra.Campo);
            xml.WriteElement("xTexto", campoExtra.Texto);
            xml.WriteEndElement();

            return xml;
        }

        /// <summary>
        /// Items are numbered nItem from 1 in list order. A null item still gets an empty det
        /// element.
        /// </summary>
        private XmlTextWriter gerarElemento(XmlTextWriter xml, List<ItemNotaFiscalEletronicaDTO> itens)
        {
            if (itens == null)
            {
                return xml;
            }

            for (int i = 0; i < itens.Count; i++)
            {
                xml.WriteStartElement("det");
                xml.WriteAttributeString("nItem", (i + 1).ToString());
                this.gerarElemento(xml, itens[i]);
                xml.WriteEndElement();
            }

            return xml;
        }

        private XmlTextWriter gerarElemento(XmlTextWriter xml, ItemNotaFiscalEletronicaDTO item)
        {
            if (item == null)
            {
                return xml;
            }

            xml.WriteStartElement("prod");

            this.gerarElemento(xml, item.Produto, item.Quantidade);
            xml.WriteOptionalElement("vFrete", item.Frete, 2);
            xml.WriteOptionalElement("vSeg", item.Seguro, 2);
            // The item discount and the apportioned note discount are added into one vDesc. Extra
            // charges are combined the same way into vOutro.
            xml.WriteOptionalElement("vDesc", item.Desconto + item.DescontoRateio, 2);
            xml.WriteOptionalElement("vOutro", item.Acrescimo + item.AcrescimoRateio, 2);
            xml.WriteElement("indTot", XmlNFe.VALOR_ITEM_COMPOE_VALOR_TOTAL_NFE);

            xml.WriteEndElement();


            // The taxes are written after "prod" closes, as a sibling "imposto" group inside
            // "det".
            this.gerarElemento(xml, item.ICMS, item.ISSQN, item.PIS, item.COFINS, item.TotalTributos);

            return xml;
        }

        /// <summary>
        /// The order inside imposto is vTotTrib, ICMS, PIS, COFINS, then ISSQN. Each null tax is
        /// skipped.
        /// </summary>
        private XmlTextWriter gerarElemento(XmlTextWriter xml, IcmsDTO icms, ISSQNDTO issqn, PisDTO pis, CofinsDTO cofins, decimal totalTributos)
        {
            xml.WriteStartElement("imposto");
            xml.WriteElement("vTotTrib", totalTributos, 2);
            this.gerarElemento(xml, icms);
            this.gerarElemento(xml, pis);
            this.gerarElemento(xml, cofins);
            this.gerarElemento(xml, issqn);
            xml.WriteEndElement();
            return xml;
        }
        /// <summary>
        /// Only one of the two casts is non-null, so exactly one of ICMS (normal regime) or ICMSSN
        /// (simplified regime) is written inside ICMS.
        /// </summary>
        private XmlTextWriter gerarElemento(XmlTextWriter xml, IcmsDTO icms)
        {
            if (icms == null)
            {
                return xml;
            }

            xml.WriteStartElement("ICMS");
            this.gerarElemento(xml, icms as ICMSRegimeNormalDTO);
            this.gerarElemento(xml, icms as ICMSSimplesNacionalDTO);
            xml.WriteEndElement();

            return xml;
        }

        /// <summary>
        /// Writes the product fields inside "prod". The commercial and taxable unit, quantity and
        /// unit price are the same values, and both EAN fields are written from constants.
        /// </summary>
        private XmlTextWriter gerarElemento(XmlTextWriter xml, ProdutoDTO produto, decimal quantidade)
        {
            if (produto == null)
            {
                return xml;
            }

            xml.WriteElement("cProd", produto.Codigo);
            xml.WriteElement("cEAN", XmlNFe.CODIGO_EAN);
            xml.WriteElement("xProd", produto.Descricao);
            xml.WriteElement("NCM", produto.NCM);
            if (produto.CFOP != null)
            {
                xml.WriteElement("CFOP", produto.CFOP.Codigo);
            }
            xml.WriteElement("uCom", produto.Unidade);
            // Quantity goes out with 3 decimals in both qCom and qTrib.
            xml.WriteElement("qCom", quantidade, 3);
            xml.WriteElement("vUnCom", produto.PrecoUnitario);
            // The product value is truncated, not rounded, to 2 decimals. For example, 3.333 × 3 =
            // 9.999 is written as 9.99. Totals computed elsewhere must use the same rule to match.
            xml.WriteElement("vProd", (produto.PrecoUnitario * quantidade).TruncateDigits(2), 2);
            xml.WriteElement("cEANTrib", XmlNFe.TRIBUTO_EAN);
            xml.WriteElement("uTrib", produto.Unidade);
            xml.WriteElement("qTrib", quantidade, 3);
            xml.WriteElement("vUnTrib", produto.PrecoUnitario);
            return xml;
        }

        /// <summary>
        /// The element name is "ICMS" followed by the CST group. The CST decides whether pRedBC
        /// comes before or after vBC. pRedBC is written only when it is greater than zero.
        /// </summary>
        private XmlTextWriter gerarElemento(XmlTextWriter xml, ICMSRegimeNormalDTO icms)
        {
            if (icms == null)
            {
                return xml;
            }

            xml.WriteStartElement(string.Format("ICMS{0}", icms.CST.Grupo));

            xml.WriteElement("orig", icms.CST.Origem);
            xml.WriteElement("CST", icms.CST.DigitoCST);

            // modBC is written only when a final calculation base exists.
            if (icms.BaseCalculoFinal.HasValue)
            {
                xml.WriteElement("modBC", XmlNFe.MODALIDADE_BC_ICMS);
            }

            if (icms.CST.OrdemTagXML == OrdemTagXMLEnum.PrimeiroReducaoBaseCalculo)
            {

                if (icms.ReducaoBaseCalculo > 0 && icms.ReducaoBaseCalculo.HasValue)
                {
                    xml.WriteElement("pRedBC", icms.ReducaoBaseCalculo, 2);
                }
                xml.WriteElement("vBC", icms.BaseCalculoFinal, 2);
            }
            else
            {
                xml.WriteElement("vBC", icms.BaseCalculoFinal, 2);
                if (icms.ReducaoBaseCalculo > 0 && icms.ReducaoBaseCalculo.HasValue)
                {
                    xml.WriteElement("pRedBC", icms.ReducaoBaseCalculo, 2);
                }

            }

            xml.WriteElement("pICMS", icms.Aliquota, 2);

            // For CST ending in 51 under layout VERSAO_XML NF-e, the deferral fields are added
            // with a fixed 100.00 percent and a deferred value of 0.
            if (this.VersaoLayout == VERSAO_XML && this.ModeloDocumento == ModeloDocumentoEnum.NFe && icms.CST.Codigo.Substring(1) == "51")
            {
                xml.WriteElement("vICMSOp", icms.ValorTotal, 2);
                xml.WriteElement("pDif", DIFERIMENTO_CST51);
                xml.WriteElement("vICMSDif", 0m, 2);
            }

            xml.WriteElement("vICMS", icms.ValorTotal, 2);

            xml.WriteEndElement();
            return xml;
        }

        /// <summary>
        /// The element name is "ICMSSN" followed by the CSOSN group. The origin is always written
        /// as "0".
        /// </summary>
        private XmlTextWriter gerarElemento(XmlTextWriter xml, ICMSSimplesNacionalDTO icms)
        {
            if (icms == null)
            {
                return xml;
            }

            xml.WriteStartElement(string.Format("ICMSSN{0}", icms.CSOSN.Grupo));
            xml.WriteElement("orig", "0");
            xml.WriteElement("CSOSN", icms.CSOSN.Codigo);

            if (icms.BaseCalculoFinal != null)
            {
                xml.WriteElement("modBC", XmlNFe.MODALIDADE_BC_ICMS);
            }

            xml.WriteElement("vBC", icms.BaseCalculoFinal, 2);
            if (icms.ReducaoBaseCalculo > 0 && icms.ReducaoBaseCalculo.HasValue)
            {
                xml.WriteElement("pRedBC", icms.ReducaoBaseCalculo, 2);
            }

            // pICMS and vICMS appear only with a positive rate.
            if (icms.AliquotaICMS > 0 && icms.AliquotaICMS.HasValue)
            {
                xml.WriteElement("pICMS", icms.AliquotaICMS, 2);
                xml.WriteElement("vICMS", icms.ValorTotal, 2);
            }

            // Groups 900 and 101 carry the credit rate and value, each defaulting to 0 when
            // absent.
            if (icms.CSOSN.Grupo == "900" || icms.CSOSN.Grupo == "101")
            {
                xml.WriteElement("pCredSN", icms.Aliquota.HasValue ? icms.Aliquota.Value : 0, 2);
                xml.WriteElement("vCredICMSSN", icms.Credito.HasValue ? icms.Credito.Value : 0, 2);
            }

            xml.WriteEndElement();
            return xml;
        }

        private XmlTextWriter gerarElemento(XmlTextWriter xml, ISSQNDTO issqn)
        {
            if (issqn == null)
            {
                return xml;
            }

            xml.WriteStartElement("ISSQN");
            xml.WriteElement("vBC", issqn.BaseCalculo, 2);
            xml.WriteElement("vAliq", issqn.Aliquota, 2);
            xml.WriteElement("vISSQN", issqn.ValorTotal, 2);
            xml.WriteElement("cMunFG", issqn.MunicipioNumeroIBGE);
            xml.WriteElement("cListServ", issqn.CodigoServicoABRASF);
            xml.WriteElement("indISS", issqn.IndicadorDaExigibilidadeDoISS);
            // The incentive indicator is 1 only when it is set to true; a null or false value
            // gives 2.
            xml.WriteElement("indIncentivo", (issqn.IndicadorIncentivoFiscal.HasValue && issqn.IndicadorIncentivoFiscal.Value) ? 1 : 2);
            xml.WriteEndElement();

            return xml;
        }

        /// <summary>
        /// Opens the PIS wrapper and one inner group chosen by the CST group, and closes both at
        /// the end. A group outside the switch cases would leave only the wrapper open, and the
        /// second close would then fall on the enclosing element.
        /// </summary>
        private XmlTextWriter gerarElemento(XmlTextWriter xml, PisDTO pis)
        {
            if (pis == null)
            {
                return xml;
            }

            xml.WriteStartElement("PIS");
            switch (pis.CST.Grupo)
            {
                case GrupoPisCofinsEnum.NaoTributado:
                    xml.WriteStartElement("PISNT");
                    break;
                case GrupoPisCofinsEnum.Quantidade:
                    xml.WriteStartElement("PISQtde");
                    break;
                case GrupoPisCofinsEnum.Aliquota:
                    xml.WriteStartElement("PISAliq");
                    break;
                case GrupoPisCofinsEnum.Outros:
                    xml.WriteStartElement("PISOutr");
                    break;
            }

            // The not-taxed group carries only the CST.
            if (pis.CST.Grupo == GrupoPisCofinsEnum.NaoTributado)
            {
                xml.WriteElement("CST", pis.CST.Codigo);
            }
            else
            {
                // A percentage calculation writes base and rate. Otherwise a quantity base and a
                // value per unit are written. Layout "2.00" NF-e uses 2 decimals, and the other
                // layouts use 4.
                if (pis.TipoCalculo == TipoCalculoEnum.Percentual)
                {
                    xml.WriteElement("CST", pis.CST.Codigo);
                    xml.WriteElement("vBC", pis.BaseCalculo, 2);
                    if (this.VersaoLayout == "2.00" && (this.ModeloDocumento == ModeloDocumentoEnum.NFe))
                    {
                        xml.WriteElement("pPIS", pis.Aliquota, 2);
                    }
                    else
                    {
                        xml.WriteElement("pPIS", pis.Aliquota, 4);
                    }
                }
                else
                {
                    xml.WriteElement("CST", pis.CST.Codigo);
                    if (this.VersaoLayout == "2.00" && (this.ModeloDocumento == ModeloDocumentoEnum.NFe))
                    {
                        xml.WriteElement("qBCProd", pis.BaseCalculo, 2);
                    }
                    else
                    {
                        xml.WriteElement("qBCProd", pis.BaseCalculo, 4);
                    }
                    if (this.VersaoLayout == "2.00" && (this.ModeloDocumento == ModeloDocumentoEnum.NFe))
                    {
                        xml.WriteElement("vAliqProd", pis.Aliquota, 2);
                    }
                    else
                    {
                        xml.WriteElement("vAliqProd", pis.Aliquota, 4);
                    }
                }

                xml.WriteElement("vPIS", pis.ValorTotal, 2);
            }

            xml.WriteEndElement();
            xml.WriteEndElement();

            return xml;
        }

        /// <summary>
        /// Mirrors the PIS writer for COFINS, with the same grouping, decimals and paired closes.
        /// </summary>
        private XmlTextWriter gerarElemento(XmlTextWriter xml, CofinsDTO cofins)
        {
            if (cofins == null)
            {
                return xml;
            }

            xml.WriteStartElement("COFINS");
            switch (cofins.CST.Grupo)
            {
                case GrupoPisCofinsEnum.NaoTributado:
                    xml.WriteStartElement("COFINSNT");
                    break;
                case GrupoPisCofinsEnum.Quantidade:
                    xml.WriteStartElement("COFINSQtde");
                    break;
                case GrupoPisCofinsEnum.Aliquota:
                    xml.WriteStartElement("COFINSAliq");
                    break;
                case GrupoPisCofinsEnum.Outros:
                    xml.WriteStartElement("COFINSOutr");
                    break;
            }

            if (cofins.CST.Grupo == GrupoPisCofinsEnum.NaoTributado)
            {
                xml.WriteElement("CST", cofins.CST.Codigo);
            }
            else
            {
                if (cofins.TipoCalculo == TipoCalculoEnum.Percentual)
                {
                    xml.WriteElement("CST", cofins.CST.Codigo);
                    xml.WriteElement("vBC", cofins.BaseCalculo, 2);
                    if (this.VersaoLayout == "2.00" && (this.ModeloDocumento == ModeloDocumentoEnum.NFe))
                    {
                        xml.WriteElement("pCOFINS", cofins.Aliquota, 2);
                    }
                    else
                    {
                        xml.WriteElement("pCOFINS", cofins.Aliquota, 4);
                    }
                }
                else
                {
                    xml.WriteElement("CST", cofins.CST.Codigo);
                    if (this.VersaoLayout == "2.00" && (this.ModeloDocumento == ModeloDocumentoEnum.NFe))
                    {
                        xml.WriteElement("qBCProd", cofins.BaseCalculo, 2);
                    }
                    else
                    {
                        xml.WriteElement("qBCProd", cofins.BaseCalculo, 4);
                    }
                    if (this.VersaoLayout == "2.00" && (this.ModeloDocumento == ModeloDocumentoEnum.NFe))
                    {
                        xml.WriteElement("vAliqProd", cofins.Aliquota, 2);
                    }
                    else
                    {
                        xml.WriteElement("vAliqProd", cofins.Aliquota, 4);
                    }
                }

                xml.WriteElement("vCOFINS", cofins.ValorTotal, 2);
            }

            xml.WriteEndElement();
            xml.WriteEndElement();

            return xml;
        }

        /// <summary>
        /// The ICMSTot fields must keep this order. vICMSDeson appears only outside layout "2.00"
        /// NF-e. ST, import tax and IPI are always zero here.
        /// </summary>
        private XmlTextWriter gerarElemento(XmlTextWriter xml, TotalDTO totais)
        {
            if (totais == null)
            {
                return xml;
            }

            xml.WriteStartElement("total");
            xml.WriteStartElement("ICMSTot");
            xml.WriteElement("vBC", totais.TotalICMS.BaseCalculoIcmsNFe, 2);
            xml.WriteElement("vICMS", totais.TotalICMS.IcmsNFe, 2);

            if (this.VersaoLayout != "2.00" || this.ModeloDocumento != ModeloDocumentoEnum.NFe)
                xml.WriteElement("vICMSDeson", 0m, 2);

            xml.WriteElement("vBCST", 0m, 2);
            xml.WriteElement("vST", 0m, 2);
            xml.WriteElement("vProd", totais.TotalICMS.TotalProdutos, 2);
            xml.WriteElement("vFrete", totais.Frete, 2);
            xml.WriteElement("vSeg", totais.Seguro, 2);
            xml.WriteElement("vDesc", totais.Desconto, 2);
            xml.WriteElement("vII", 0m, 2);
            xml.WriteElement("vIPI", 0m, 2);
            xml.WriteElement("vPIS", totais.PIS, 2);
            xml.WriteElement("vCOFINS", totais.COFINS, 2);
            xml.WriteElement("vOutro", totais.Acrescimo, 2);
            xml.WriteElement("vNF", totais.TotalNota, 2);
            xml.WriteElement("vTotTrib", totais.Tributos, 2);
            xml.WriteEndElement();
            this.gerarElemento(xml, totais.TotalISS);
            xml.WriteEndElement();

            return xml;
        }

        /// <summary>
        /// ISSQNtot is written after ICMSTot, inside total, only when ISS totals exist.
        /// </summary>
        private XmlTextWriter gerarElemento(XmlTextWriter xml, TotalIssDTO totais)
        {
            if (totais == null)
            {
                return xml;
            }

            xml.WriteStartElement("ISSQNtot");
            xml.WriteElement("vServ", totais.TotalServicos, 2);
            xml.WriteOptionalElement("vBC", totais.BaseCalculoISS, 2);
            xml.WriteOptionalElement("vISS", totais.ISS, 2);
            xml.WriteElement("dCompet", totais.DataPrestacaoServico, FORMATO_DATA);
            xml.WriteEndElement();

            return xml;
        }

        /// <summary>
        /// References are written grouped by kind, not in list order: NF-e keys first, then model
        /// 01 notes, then producer notes, then fiscal coupons.
        /// </summary>
        private XmlTextWriter gerarElemento(XmlTextWriter xml, List<IDocumentoReferenciadoDTO> documentos)
        {
            if (documentos == null || documentos.Count == 0)
            {
                return xml;
            }

            foreach (var nfeReferenciada in documentos.OfType<NFReferenciadaDTO>().Where(a => a.Tipo == TipoNfReferenciadaEnum.Nfe))
            {
                this.gerarElemento(xml, nfeReferenciada);
            }

            foreach (var nfReferenciada in documentos.OfType<NFReferenciadaDTO>().Where(a => a.Tipo == TipoNfReferenciadaEnum.NotaFiscal))
            {
                this.gerarElemento(xml, nfReferenciada);
            }

            foreach (var nfProdutorReferenciada in documentos.OfType<NFReferenciadaDTO>().Where(a => a.Tipo == TipoNfReferenciadaEnum.NotaFiscalProdutor))
            {
                this.gerarElemento(xml, nfProdutorReferenciada);
            }

            foreach (var cupomReferenciado in documentos.OfType<CupomReferenciadoDTO>())
            {
                this.gerarElemento(xml, cupomReferenciado);
            }

            return xml;
        }

        private XmlTextWriter gerarElemento(XmlTextWriter xml, NFReferenciadaDTO nfReferenciada)
        {
            if (nfReferenciada == null)
            {
                return xml;
            }

            xml.WriteStartElement("NFref");

            switch (nfReferenciada.Tipo)
            {
                case TipoNfReferenciadaEnum.NotaFiscal:
                    xml.WriteStartElement("refNF");
                    if (nfReferenciada.Emitente != null && nfReferenciada.Emitente.Endereco != null)
                    {
                        xml.WriteElement("cUF", nfReferenciada.Emitente.Endereco.UFNumeroIBGE);
                    }

                    // AAMM is year and month as yyMM.
                    xml.WriteElement("AAMM", nfReferenciada.DataEmissao, "yyMM");

                    if (nfReferenciada.Emitente != null)
                    {
                        this.gerarTagCpfCnpj(xml, nfReferenciada.Emitente.CNPJ);
                    }

                    xml.WriteElement("mod", XmlNFe.MODELO_NF_REFERENCIADA);
                    xml.WriteElement("serie", nfReferenciada.Serie);
                    xml.WriteElement("nNF", nfReferenciada.Numero);

                    xml.WriteEndElement();
                    break;
                case TipoNfReferenciadaEnum.NotaFiscalProdutor:
                    xml.WriteStartElement("refNFP");
                    if (nfReferenciada.Emitente != null && nfReferenciada.Emitente.Endereco != null)
                    {
                        xml.WriteElement("cUF", nfReferenciada.Emitente.Endereco.UFNumeroIBGE);
                    }

                    xml.WriteElement("AAMM", nfReferenciada.DataEmissao, "yyMM");

                    if (nfReferenciada.Emitente != null)
                    {
                        this.gerarTagCpfCnpj(xml, nfReferenciada.Emitente.CNPJ);
                        xml.WriteElement("IE", nfReferenciada.Emitente.InscricaoEstadual.RemoverSeparadoresDocumento());
                    }

                    xml.WriteElement("mod", XmlNFe.MODELO_NF_PRODUTO_REFERENCIADA);
                    xml.WriteElement("serie", nfReferenciada.Serie);
                    xml.WriteElement("nNF", nfReferenciada.Numero);

                    xml.WriteEndElement();
                    break;
                // An NF-e reference is only its access key, written directly in NFref.
                case TipoNfReferenciadaEnum.Nfe:
                    xml.WriteElement("refNFe", nfReferenciada.ChaveAcesso);
                    break;
            }

            xml.WriteEndElement();

            return xml;
        }

        private XmlTextWriter gerarElemento(XmlTextWriter xml, CupomReferenciadoDTO cupomReferenciado)
        {
            if (cupomReferenciado == null)
            {
                return xml;
            }

            xml.WriteStartElement("NFref");

            xml.WriteStartElement("refECF");
            xml.WriteElement("mod", cupomReferenciado.Modelo.GetEnumDescription());
            xml.WriteElement("nECF", cupomReferenciado.NumeroECF);
            xml.WriteElement("nCOO", cupomReferenciado.NumeroCOO);
            xml.WriteEndElement();

            xml.WriteEndElement();

            return xml;
        }

        /// <summary>
        /// Chooses the tag by length after separators are removed: more than 11 characters gives
        /// CNPJ, otherwise CPF. A null or blank value writes nothing.
        /// </summary>
        private XmlTextWriter gerarTagCpfCnpj(XmlTextWriter xml, string cpfCnpj)
        {
            if (string.IsNullOrWhiteSpace(cpfCnpj))
            {
                return xml;
            }

            var cpfCnpjTratado = cpfCnpj.RemoverSeparadoresDocumento();

            if (cpfCnpjTratado.Length > 11)
            {
                xml.WriteElement("CNPJ", cpfCnpjTratado);
            }
            else
            {
                xml.WriteElement("CPF", cpfCnpjTratado);
            }

            return xml;
        }

        /// <summary>
        /// Computes the modulo-11 check digit of the access key. Digits are read right to left with
        /// weights 2 to 9, and the weight returns to 2 after 9. For example, "123" is read as 3, 2,
        /// 1 with weights 2, 3, 4, giving 6 + 6 + 4 = 16. Then 16 % 11 = 5, so the digit is 11 - 5
        /// = 6.
        /// </summary>
        private int gerarDigitoVerificador(string chaveAcesso)
        {
            // Each character is turned into its integer value, so the key must hold only digits at
            // this point; separators must already be gone.
            IEnumerable<int> listaDigitosInvertida = chaveAcesso.Select(a => a.ToString().ToInt()).Reverse();
            int peso = 2;
            int soma = 0;
            int resto_divisao = 0;

            foreach (int digito in listaDigitosInvertida)
            {
                soma += (digito * peso);
                if (peso == 9)
                {
                    peso = 2;
                }
                else
                {
                    peso++;
                }

            }

            // A remainder of 0 or 1 would give 11 or 10, which do not fit in one digit, so both
            // become 0.
            resto_divisao = soma % 11;
            if (resto_divisao < 2)
            {
                return 0;
            }
            else
            {
                return 11 - resto_divisao;
            }
        }


        /// <summary>
        /// Reloads the file, signs the infNFe whose Id is "#NFe" plus the key with the named
        /// certificate, and rewrites the file in place as UTF-8 without BOM. XmlResolver is null,
        /// so no external resources are fetched while loading.
        /// </summary>
        private void assinarXML(String nomeArquivo, string nomeCertificado)
        {
            XmlDocument doc = new XmlDocument();
            doc.XmlResolver = null;
            doc.Load(nomeArquivo);
            doc.PreserveWhitespace = true;
            SignXML.SignXml(doc, string.Format("#NFe{0}", this.ChaveAcesso), nomeCertificado);

            using (TextWriter tr = new StreamWriter(nomeArquivo, false, UTF8_WITHOUT_BOM))
            {
                doc.Save(tr);
            }
        }
    }
}
