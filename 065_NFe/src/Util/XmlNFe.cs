/*
 * Builds an NF-e XML document from a NotaFiscalEletronicaDTO, optionally signs it, and leaves it
 * as a file named after the access key in the send directory. GerarXML is the entry point. It
 * fills CodigoNumericoNFe and ChaveAcesso when they are blank, writes the file in a temporary
 * directory through a chain of gerarElemento overloads, signs it when AssinarXML is set, then
 * moves it. The overloads share one XmlTextWriter and each writes one group and its children in a
 * fixed order, returning the writer untouched when its input is null. Instance state links the
 * steps: gerarChaveAcesso reads CodigoNumericoNFe and sets DigitoVerificador, and both the ide
 * group and the signature reference read these properties, so the key must exist before writing
 * starts.
 */
using System;
using System.Collections.Generic;
using System.IO;
using System.Linq;
using System.Text;
using System.Xml;
using ClassesSelleRioNet.Configuracoes;
using NFe.Common;
using NFe.Common.Tributos;
using NFe.Enum;
using NFe.Extensions;

namespace NFe.Util
{
    /// <summary>
    /// Holds per-note state in its properties, so an instance keeps the code, key and check digit
    /// of the last note it generated. GerarXML only fills blank values, so reusing an instance for
    /// another note keeps the old values unless they are cleared first.
    /// </summary>
    public class XmlNFe
    {
        /// <summary>
        /// Working directory. The XML is written and signed here under the key's name, then moved
        /// to DIRETORIO_NFE, and a failure deletes it from here.
        /// </summary>
        private const string DIRETORIO_TEMPORARIO = @"C:\Ms\Misterchefnet\NF-e\Temp\";
        private const string DIRETORIO_NFE = @"C:\Ms\Misterchefnet\NF-e\Enviar\";
        /// <summary>
        /// Default namespace written on the root NFe element.
        /// </summary>
        private const string XMLNS = "http://www.portalfiscal.inf.br/nfe";
        private const string VERSAO_XML = "2.00";
        private const int FORMA_PAGAMENTO_A_VISTA = 0;
        private const int MODELO_DOCUMENTO = 55;
        private const int TIPO_EMISSAO_NORMAL = 1;
        private const int TIPO_IMPRESSAO_RETRATO = 1;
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

        #region Properies

        /// <summary>
        /// Written as the tpAmb element of ide.
        /// </summary>
        public AmbienteEnum Ambiente { get; set; }

        /// <summary>
        /// When true, GerarXML signs the temporary file before moving it.
        /// </summary>
        public bool AssinarXML { get; set; }

        /// <summary>
        /// Passed as is to SignXML.SignXml, and only when AssinarXML is true.
        /// </summary>
        public string NomeCertificado { get; set; }

        /// <summary>
        /// Written as cNF and appended to the access key. GerarXML generates it only when it is
        /// blank, and it must be set before gerarChaveAcesso runs.
        /// </summary>
        public string CodigoNumericoNFe { get; set; }

        /// <summary>
        /// Used as the file name, inside the infNFe Id attribute as "NFe" plus the key, and in the
        /// signature reference. GerarXML computes it only when it is blank.
        /// </summary>
        public string ChaveAcesso { get; set; }

        /// <summary>
        /// Written as cDV. It is set as a side effect of gerarChaveAcesso, so a key supplied from
        /// outside leaves it at whatever value it already had.
        /// </summary>
        public int DigitoVerificador { get; set; }

        #endregion

        /// <summary>
        /// Random.Next excludes its upper bound, so the value runs from 9 to 9999998. It is
        /// left-padded with zeros to eight characters, e.g. 12345 gives "00012345".
        /// </summary>
        public string gerarCodigoNumericoNFe()
        {
            return new Random().Next(9, 9999999).ToString().PadLeft(8, '0');
        }

        public void GerarXML(NotaFiscalEletronicaDTO nfe)
        {
            var nomeArquivo = String.Empty;
            try
            {
                // The code is generated before the key because gerarChaveAcesso appends it to the
                // key digits.
                if (string.IsNullOrWhiteSpace(CodigoNumericoNFe))
                {
                    CodigoNumericoNFe = gerarCodigoNumericoNFe();
                }

                if (string.IsNullOrWhiteSpace(ChaveAcesso))
                {
                    ChaveAcesso = gerarChaveAcesso(nfe);
                }

                // The temporary file name depends on the key, which is why the key is computed
                // before any writing.
                nomeArquivo = string.Format("{0}{1}.xml", DIRETORIO_TEMPORARIO, ChaveAcesso);
                if (!Directory.Exists(DIRETORIO_TEMPORARIO))
                    Directory.CreateDirectory(DIRETORIO_TEMPORARIO);

                if (!Directory.Exists(DIRETORIO_NFE))
                    Directory.CreateDirectory(DIRETORIO_NFE);


                gerarXML(nomeArquivo, nfe);

                if (AssinarXML)
                    assinarXML(nomeArquivo, NomeCertificado);

                // The file is moved only after writing and signing, so the send directory receives
                // a finished file. File.Move throws if a file with this key already exists there,
                // and that failure also lands in the catch below.
                File.Move(nomeArquivo, string.Format("{0}{1}.xml", DIRETORIO_NFE, ChaveAcesso));

            }
            catch (Exception)
            {
                // On any failure, including a failed move, the temporary file is removed and the
                // exception is rethrown with its original stack trace.
                if (File.Exists(nomeArquivo))
                    File.Delete(nomeArquivo);

                throw;
            }
        }

        /// <summary>
        /// Writes the root NFe element, carrying the portal namespace, and the infNFe tree into
        /// nomeArquivo as indented UTF-8.
        /// </summary>
        private void gerarXML(string nomeArquivo, NotaFiscalEletronicaDTO nfe)
        {
            var xmlWriter = new XmlTextWriter(nomeArquivo, Encoding.UTF8);
            try
            {
                xmlWriter.Formatting = Formatting.Indented;

                xmlWriter.WriteStartDocument();
                xmlWriter.WriteStartElement("NFe");
                xmlWriter.WriteAttributeString("xmlns", XMLNS);

                gerarElemento(xmlWriter, nfe);

                xmlWriter.WriteEndElement();

                xmlWriter.WriteEndDocument();
            }
            finally
            {
                // Closing in finally releases the file even when a group throws, which lets
                // GerarXML delete it afterwards.
                xmlWriter.Close();
            }
        }

        /// <summary>
        /// Writes infNFe with its version and Id. The order of the child groups is fixed by these
        /// calls, and any section whose DTO is null is omitted.
        /// </summary>
        private XmlTextWriter gerarElemento(XmlTextWriter xml, NotaFiscalEletronicaDTO nfe)
        {
            if (nfe == null)
                return xml;

            xml.WriteStartElement("infNFe");
            xml.WriteAttributeString("versao", VERSAO_XML);
            xml.WriteAttributeString("Id", String.Format("NFe{0}", ChaveAcesso));

            gerarElemento(xml, nfe.DadosNotaFiscalEletronica, nfe.Emitente, nfe.DocumentosReferenciado);
            // Regime.Value throws when DadosNotaFiscalEletronica or its Regime is null. Both are
            // therefore required here, even though the ide overload tolerates null data.
            gerarElemento(xml, nfe.Emitente, nfe.DadosNotaFiscalEletronica.Regime.Value);
            gerarElemento(xml, nfe.DestinatarioRemetente);
            gerarElemento(xml, nfe.Itens);
            gerarElemento(xml, nfe.Totais);
            gerarElemento(xml, nfe.Transporte);
            gerarElemento(xml, nfe.InformacaoAdicional);

            xml.WriteEndElement();

            return xml;
        }

        /// <summary>
        /// Writes ide. cUF and cMunFG come from the emitter address and are left out when it is
        /// missing. indPag, mod, tpImp, tpEmis, finNFe and procEmi are fixed constants.
        /// </summary>
        private XmlTextWriter gerarElemento(XmlTextWriter xml, DadosNotaFiscalEletronicaDTO dadosNFe, EmitenteDTO emitente, List<IDocumentoReferenciadoDTO> documentos)
        {
            if (dadosNFe == null)
                return xml;

            xml.WriteStartElement("ide");

            if (emitente != null && emitente.Endereco != null)
                xml.WriteElement("cUF", emitente.Endereco.UFNumeroIBGE);

            xml.WriteElement("cNF", CodigoNumericoNFe);
            xml.WriteElement("natOp", dadosNFe.NaturezaOperacao);
            xml.WriteElement("indPag", FORMA_PAGAMENTO_A_VISTA);
            xml.WriteElement("mod", MODELO_DOCUMENTO);
            xml.WriteElement("serie", dadosNFe.Serie);
            xml.WriteElement("nNF", dadosNFe.NumeroNotaFiscalEletronica);
            if (dadosNFe.DataEmissao != null) xml.WriteElement("dEmi", dadosNFe.DataEmissao);
            if (dadosNFe.DataSaidaEntrada != null) xml.WriteElement("dSaiEnt", dadosNFe.DataSaidaEntrada);
            // TipoDocumento must have a value, since .Value throws otherwise.
            xml.WriteElement("tpNF", dadosNFe.TipoDocumento.Value);
            if (emitente != null && emitente.Endereco != null)
                xml.WriteElement("cMunFG", emitente.Endereco.MunicipioNumeroIBGE);

            // Referenced documents are placed inside ide, between cMunFG and tpImp.
            gerarElemento(xml, documentos);

            xml.WriteElement("tpImp", (int)TIPO_IMPRESSAO_RETRATO);
            xml.WriteElement("tpEmis", (int)TIPO_EMISSAO_NORMAL);
            // This check digit only matches the key when gerarChaveAcesso produced ChaveAcesso in
            // this instance.
            xml.WriteElement("cDV", (int)DigitoVerificador);
            xml.WriteElement("tpAmb", Ambiente);
            xml.WriteElement("finNFe", (int)FINALIDADE_NFE_NORMAL);
            xml.WriteElement("procEmi", (int)PROCESSO_EMISSAO_APLICATIVO_CONTRIBUINTE);
            // verProc joins the configured version and release with a dot, e.g. 3 and 12 give
            // "3.12".
            xml.WriteElement("verProc", String.Format("{0}.{1}", Config.ConfigVersao, Config.ConfigRelease));

            xml.WriteEndElement();

            return xml;
        }

        /// <summary>
        /// Writes emit. CNPJ, IE, IM and CNAE are stripped of '.', '-' and '/' before writing. The
        /// address goes in enderEmit, and CRT is the regime taken from the note data.
        /// </summary>
        private XmlTextWriter gerarElemento(XmlTextWriter xml, EmitenteDTO emitente, RegimeEnum regime)
        {
            if (emitente == null)
                return xml;

            xml.WriteStartElement("emit");
            xml.WriteElement("CNPJ", removerSeparadores(emitente.CNPJ));
            xml.WriteElement("xNome", emitente.RazaoSocial);
            xml.WriteOptionalElement("xFant", emitente.NomeFantasia);

            gerarElemento(xml, emitente.Endereco, "enderEmit");

            xml.WriteElement("IE", removerSeparadores(emitente.InscricaoEstadual));
            xml.WriteOptionalElement("IM", removerSeparadores(emitente.InscricaoMunicipal));
            xml.WriteOptionalElement("CNAE", removerSeparadores(emitente.CNAE));

            xml.WriteElement("CRT", regime);

            xml.WriteEndElement();

            return xml;
        }

        /// <summary>
        /// Shared by emitter and recipient, with groupName choosing enderEmit or enderDest. The
        /// country is always written as code 1058 and the name BRASIL, whatever the address holds.
        /// </summary>
        private XmlTextWriter gerarElemento(XmlTextWriter xml, EnderecoDTO endereco, string groupName)
        {
            if (endereco == null)
                return xml;

            xml.WriteStartElement(groupName);
            xml.WriteElement("xLgr", endereco.Logradouro);
            xml.WriteElement("nro", endereco.Numero);

            xml.WriteOptionalElement("xCpl", endereco.Complemento);
            xml.WriteElement("xBairro", endereco.Bairro);
            xml.WriteElement("cMun", endereco.MunicipioNumeroIBGE);
            xml.WriteElement("xMun", endereco.Municipio);
            xml.WriteElement("UF", endereco.UF);
            xml.WriteOptionalElement("CEP", removerSeparadores(endereco.CEP));
            xml.WriteElement("cPais", CODIGO_BRASIL_TABELA_BACEN);
            xml.WriteElement("xPais", PAIS_EMITENTE);
            // The phone is the DDD followed by the stripped number, e.g. DDD 21 and "2222-3333"
            // give "2122223333".
            xml.WriteOptionalElement("fone", String.Format("{0}{1}", endereco.DDD, removerSeparadores(endereco.Telefone)));

            xml.WriteEndElement();

            return xml;
        }

        /// <summary>
        /// Writes dest: a CPF or CNPJ chosen by length, then the name, address, stripped IE and the
        /// e-mail stored on the address.
        /// </summary>
        private XmlTextWriter gerarElemento(XmlTextWriter xml, DestinatarioRemetenteDTO destinario)
        {
            if (destinario == null)
                return xml;

            xml.WriteStartElement("dest");

            gerarTagCpfCnpj(xml, destinario.CpfCnpj);

            xml.WriteElement("xNome", destinario.RazaoSocial);

            gerarElemento(xml, destinario.Endereco, "enderDest");

            xml.WriteElement("IE", removerSeparadores(destinario.InscricaoEstadual));

            if (destinario.Endereco != null)
                xml.WriteOptionalElement("email", destinario.Endereco.EMail);

            xml.WriteEndElement();

            return xml;
        }

        /// <summary>
        /// Writes transp: modFrete, then the optional vehicle group and a single volume group.
        /// </summary>
        private XmlTextWriter gerarElemento(XmlTextWriter xml, TransporteDTO transporte)
        {
            if (transporte == null)
                return xml;

            xml.WriteStartElement("transp");

            xml.WriteElement("modFrete", transporte.ModalidadeFrete);
            gerarElemento(xml, transporte.Veiculo);
            gerarElemento(xml, transporte.Volume);

            xml.WriteEndElement();

            return xml;
        }

        private XmlTextWriter gerarElemento(XmlTextWriter xml, VeiculoDTO veiculo)
        {
            if (veiculo == null)
                return xml;

            xml.WriteStartElement("veicTransp");

            xml.WriteOptionalElement("placa", veiculo.Placa);
            xml.WriteOptionalElement("UF", veiculo.UF);
            xml.WriteOptionalElement("RNTC", veiculo.RNTC);

            xml.WriteEndElement();

            return xml;
        }

        /// <summary>
        /// qVol and both weights are always written, while species, brand and numbering are
        /// optional.
        /// </summary>
        private XmlTextWriter gerarElemento(XmlTextWriter xml, VolumeDTO volume)
        {
            if (volume == null)
                return xml;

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
        /// Writes infAdic with the optional fiscal and complementary texts.
        /// </summary>
        private XmlTextWriter gerarElemento(XmlTextWriter xml, InformacaoAdicionalDTO infAdicional)
        {
            if (infAdicional == null)
                return xml;

            xml.WriteStartElement("infAdic");

            xml.WriteOptionalElement("infAdFisco", infAdicional.InformacoesAdicionaisFisco);
            xml.WriteOptionalElement("infCpl", infAdicional.InformacoesComplementares);

            xml.WriteEndElement();

            return xml;
        }

        /// <summary>
        /// Each item becomes a det element numbered from 1 in list order. A null entry still
        /// produces an empty det carrying its number.
        /// </summary>
        private XmlTextWriter gerarElemento(XmlTextWriter xml, List<ItemNotaFiscalEletronicaDTO> itens)
        {
            if (itens == null)
                return xml;

            for (int i = 0; i < itens.Count; i++)
            {
                xml.WriteStartElement("det");
                xml.WriteAttributeString("nItem", (i + 1).ToString());

                gerarElemento(xml, itens[i]);

                xml.WriteEndElement();
            }

            return xml;
        }

        /// <summary>
        /// Writes prod with the product fields and optional per-item charges and closes it. It then
        /// writes imposto as a sibling inside the same det.
        /// </summary>
        private XmlTextWriter gerarElemento(XmlTextWriter xml, ItemNotaFiscalEletronicaDTO item)
        {
            if (item == null)
                return xml;

            xml.WriteStartElement("prod");

            gerarElemento(xml, item.Produto, item.Quantidade);
            xml.WriteOptionalElement("vFrete", item.Frete, 2);
            xml.WriteOptionalElement("vSeg", item.Seguro, 2);
            xml.WriteOptionalElement("vDesc", item.Desconto, 2);
            xml.WriteOptionalElement("vOutro", item.Acrescimo, 2);
            // Every item is marked with indTot 1.
            xml.WriteElement("indTot", VALOR_ITEM_COMPOE_VALOR_TOTAL_NFE);

            xml.WriteEndElement();

            gerarElemento(xml, item.ICMSRegimeNormal, item.ICMSSimplesNacional, item.PIS, item.COFINS, item.TotalTributos);

            return xml;
        }

        /// <summary>
        /// imposto always holds vTotTrib. ICMS is left out only when both of its variants are null,
        /// while PIS and COFINS are always written.
        /// </summary>
        private XmlTextWriter gerarElemento(XmlTextWriter xml, ICMSRegimeNormalDTO icmsNormal, ICMSSimplesNacionalDTO icmsSN, PisDTO pis, CofinsDTO cofins, decimal totalTributos)
        {
            xml.WriteStartElement("imposto");

            xml.WriteElement("vTotTrib",totalTributos,2);
            gerarElemento(xml, icmsNormal, icmsSN);
            // A null PisDTO or CofinsDTO is replaced by one in the Aliquota group with percentage
            // calculation, whose base, rate and value stay unset.
            gerarElemento(xml, pis ?? new PisDTO() { CST = new PisCofinsCstDTO() { Codigo = MODELO_NF_REFERENCIADA, Grupo = GrupoPisCofinsEnum.Aliquota }, TipoCalculo = TipoCalculoEnum.Percentual });
            gerarElemento(xml, cofins ?? new CofinsDTO() { CST = new PisCofinsCstDTO() { Codigo = MODELO_NF_REFERENCIADA, Grupo = GrupoPisCofinsEnum.Aliquota }, TipoCalculo = TipoCalculoEnum.Percentual});

            xml.WriteEndElement();

            return xml;
        }

        /// <summary>
        /// When both ICMS variants are present, only the Simples Nacional group is written, because
        /// the normal group is used only when icmsSN is null. The unconditional second call returns
        /// at once when icmsSN is null.
        /// </summary>
        private XmlTextWriter gerarElemento(XmlTextWriter xml, ICMSRegimeNormalDTO icmsNormal, ICMSSimplesNacionalDTO icmsSN)
        {
            if (icmsNormal == null && icmsSN == null)
                return xml;

            xml.WriteStartElement("ICMS");

            if (icmsSN == null)
                gerarElemento(xml, icmsNormal);

            gerarElemento(xml, icmsSN);

            xml.WriteEndElement();

            return xml;
        }

        /// <summary>
        /// Writes the product fields directly into the open prod element, and CFOP is omitted when
        /// it is null. uCom, qCom and vUnCom repeat as uTrib, qTrib and vUnTrib. vProd is price
        /// times quantity, e.g. 2.50 × 3 = 7.50.
        /// </summary>
        private XmlTextWriter gerarElemento(XmlTextWriter xml, ProdutoDTO produto, decimal quantidade)
        {
            if (produto == null)
                return xml;

            xml.WriteElement("cProd", produto.Codigo);
            xml.WriteElement("cEAN", CODIGO_EAN);
            xml.WriteElement("xProd", produto.Descricao);
            xml.WriteElement("NCM", produto.NCM);

            if (produto.CFOP != null)
                xml.WriteElement("CFOP", produto.CFOP.Codigo);

            xml.WriteElement("uCom", produto.Unidade);
            xml.WriteElement("qCom", quantidade, 4);
            xml.WriteElement("vUnCom", produto.PrecoUnitario);
            xml.WriteElement("vProd", produto.PrecoUnitario * quantidade, 2);
            xml.WriteElement("cEANTrib", CODIGO_EAN);
            xml.WriteElement("uTrib", produto.Unidade);
            xml.WriteElement("qTrib", quantidade, 4);
            xml.WriteElement("vUnTrib", produto.PrecoUnitario);

            return xml;
        }

        /// <summary>
        /// The element name joins ICMS with the CST group. modBC is written only when a final base
        /// exists.
        /// </summary>
        private XmlTextWriter gerarElemento(XmlTextWriter xml, ICMSRegimeNormalDTO icms)
        {
            if (icms == null)
                return xml;

            xml.WriteStartElement(string.Format("ICMS{0}", icms.CST.Grupo));

            xml.WriteElement("orig", icms.CST.Origem);
            xml.WriteElement("CST", icms.CST.DigitoCST);
            if (icms.BaseCalculoFinal.HasValue)
                xml.WriteElement("modBC", MODALIDADE_BC_ICMS);

            // The CST's OrdemTagXML decides whether pRedBC comes before or after vBC. pRedBC
            // appears only for a reduction above zero, with null counting as zero.
            if (icms.CST.OrdemTagXML == OrdemTagXMLEnum.PrimeiroReducaoBaseCalculo)
            {
                if ((icms.ReducaoBaseCalculo ?? 0) > 0)
                    xml.WriteElement("pRedBC", icms.ReducaoBaseCalculo, 2);

                xml.WriteElement("vBC", icms.BaseCalculoFinal, 2);
            }
            else
            {
                xml.WriteElement("vBC", icms.BaseCalculoFinal, 2);

                if ((icms.ReducaoBaseCalculo ?? 0) > 0)
                    xml.WriteElement("pRedBC", icms.ReducaoBaseCalculo, 2);
            }


            xml.WriteElement("pICMS", icms.Aliquota, 2);
            xml.WriteElement("vICMS", icms.ValorTotal, 2);

            xml.WriteEndElement();

            return xml;
        }

        /// <summary>
        /// The element is ICMSSN plus the CSOSN group, with the origin fixed at "0". pICMS and
        /// vICMS appear only for an ICMS rate above zero, and pCredSN and vCredICMSSN always
        /// follow.
        /// </summary>
        private XmlTextWriter gerarElemento(XmlTextWriter xml, ICMSSimplesNacionalDTO icms)
        {
            if (icms == null)
                return xml;

            xml.WriteStartElement(string.Format("ICMSSN{0}", icms.CSOSN.Grupo));

            xml.WriteElement("orig", "0");
            xml.WriteElement("CSOSN", icms.CSOSN.Codigo);

            if (icms.BaseCalculoFinal != null)
                xml.WriteElement("modBC", MODALIDADE_BC_ICMS);

            xml.WriteElement("vBC", icms.BaseCalculoFinal, 2);

            if ((icms.ReducaoBaseCalculo ?? 0) > 0)
                xml.WriteElement("pRedBC", icms.ReducaoBaseCalculo, 2);

            if ((icms.AliquotaICMS ?? 0) > 0)
            {
                xml.WriteElement("pICMS", icms.AliquotaICMS, 2);
                xml.WriteElement("vICMS", icms.ValorTotal, 2);
            }

            xml.WriteElement("pCredSN", icms.Aliquota, 2);
            xml.WriteElement("vCredICMSSN", icms.Credito, 2);

            xml.WriteEndElement();

            return xml;
        }

        /// <summary>
        /// Opens PIS plus an inner group chosen by the CST group, and the two end calls at the
        /// bottom close both elements.
        /// </summary>
        private XmlTextWriter gerarElemento(XmlTextWriter xml, PisDTO pis)
        {
            if (pis == null)
                return xml;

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

            // The non-taxed group carries only the CST. Otherwise the calculation type chooses
            // between a value base with a percentage rate and a quantity base with a per-unit
            // rate, and both are followed by vPIS.
            if (pis.CST.Grupo == GrupoPisCofinsEnum.NaoTributado)
            {
                xml.WriteElement("CST", pis.CST.Codigo);
            }
            else
            {
                if (pis.TipoCalculo == TipoCalculoEnum.Percentual)
                {
                    xml.WriteElement("CST", pis.CST.Codigo);
                    xml.WriteElement("vBC", pis.BaseCalculo, 2);
                    xml.WriteElement("pPIS", pis.Aliquota, 2);
                }
                else
                {
                    xml.WriteElement("CST", pis.CST.Codigo);
                    xml.WriteElement("qBCProd", pis.BaseCalculo, 4);
                    xml.WriteElement("vAliqProd", pis.Aliquota, 4);
                }

                xml.WriteElement("vPIS", pis.ValorTotal, 2);
            }

            xml.WriteEndElement();
            xml.WriteEndElement();

            return xml;
        }

        /// <summary>
        /// Same layout as the PIS overload, under COFINS element names.
        /// </summary>
        private XmlTextWriter gerarElemento(XmlTextWriter xml, CofinsDTO cofins)
        {
            if (cofins == null)
                return xml;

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
                    xml.WriteElement("pCOFINS", cofins.Aliquota, 2);
                }
                else
                {
                    xml.WriteElement("CST", cofins.CST.Codigo);
                    xml.WriteElement("qBCProd", cofins.BaseCalculo, 4);
                    xml.WriteElement("vAliqProd", cofins.Aliquota, 4);
                }

                xml.WriteElement("vCOFINS", cofins.ValorTotal, 2);
            }

            xml.WriteEndElement();
            xml.WriteEndElement();

            return xml;
        }

        /// <summary>
        /// Writes total and ICMSTot from TotalDTO. The substitution-tax, import-tax and IPI totals
        /// are always written as zero.
        /// </summary>
        private XmlTextWriter gerarElemento(XmlTextWriter xml, TotalDTO totais)
        {
            if (totais == null)
                return xml;

            xml.WriteStartElement("total");
            xml.WriteStartElement("ICMSTot");

            xml.WriteElement("vBC", totais.BaseCalculoIcmsNFe, 2);
            xml.WriteElement("vICMS", totais.IcmsNFe, 2);
            xml.WriteElement("vBCST", 0.0m, 2);
            xml.WriteElement("vST", 0.0m, 2);
            xml.WriteElement("vProd", totais.SubTotalNota, 2);
            xml.WriteElement("vFrete", totais.Frete, 2);
            xml.WriteElement("vSeg", totais.Seguro, 2);
            xml.WriteElement("vDesc", totais.Desconto, 2);
            xml.WriteElement("vII", 0.0m, 2);
            xml.WriteElement("vIPI", 0.0m, 2);
            xml.WriteElement("vPIS", totais.PIS, 2);
            xml.WriteElement("vCOFINS", totais.COFINS, 2);
            xml.WriteElement("vOutro", totais.Acrescimo, 2);
            xml.WriteElement("vNF", totais.TotalNota, 2);
            xml.WriteElement("vTotTrib", totais.Tributos, 2);


            xml.WriteEndElement();
            xml.WriteEndElement();

            return xml;
        }

        /// <summary>
        /// Emits NFref entries grouped by kind: electronic keys first, then paper notes, then
        /// producer notes, then ECF coupons. List order is kept only within each kind, and entries
        /// of any other type are skipped.
        /// </summary>
        private XmlTextWriter gerarElemento(XmlTextWriter xml, List<IDocumentoReferenciadoDTO> documentos)
        {
            if (documentos == null || documentos.Count == 0)
                return xml;

            foreach (var nota in documentos.OfType<NFReferenciadaDTO>().Where(a => a.Tipo == TipoNfReferenciadaEnum.Nfe))
                gerarElemento(xml, nota);

            foreach (var nota in documentos.OfType<NFReferenciadaDTO>().Where(a => a.Tipo == TipoNfReferenciadaEnum.NotaFiscal))
                gerarElemento(xml, nota);

            foreach (var nota in documentos.OfType<NFReferenciadaDTO>().Where(a => a.Tipo == TipoNfReferenciadaEnum.NotaFiscalProdutor))
                gerarElemento(xml, nota);

            foreach (var cupom in documentos.OfType<CupomReferenciadoDTO>())
                gerarElemento(xml, cupom);

            return xml;
        }

        /// <summary>
        /// Each referenced note gets its own NFref. Paper and producer notes write a nested group
        /// with UF, issue month, CNPJ or CPF, model, series and number, and the producer variant
        /// adds IE. An electronic note writes only its key as refNFe.
        /// </summary>
        private XmlTextWriter gerarElemento(XmlTextWriter xml, NFReferenciadaDTO nfReferenciada)
        {
            if (nfReferenciada == null)
                return xml;

            xml.WriteStartElement("NFref");

            switch (nfReferenciada.Tipo)
            {
                case TipoNfReferenciadaEnum.NotaFiscal:
                    xml.WriteStartElement("refNF");

                    if (nfReferenciada.Emitente != null && nfReferenciada.Emitente.Endereco != null)
                        xml.WriteElement("cUF", nfReferenciada.Emitente.Endereco.UFNumeroIBGE);

                    // AAMM is the issue date as a two-digit year followed by a two-digit month.
                    xml.WriteElement("AAMM", nfReferenciada.DataEmissao, "yyMM");
                    if (nfReferenciada.Emitente != null)
                        gerarTagCpfCnpj(xml, nfReferenciada.Emitente.CNPJ);

                    xml.WriteElement("mod", MODELO_NF_REFERENCIADA);
                    xml.WriteElement("serie", nfReferenciada.Serie);
                    xml.WriteElement("nNF", nfReferenciada.Numero);

                    xml.WriteEndElement();
                    break;

                case TipoNfReferenciadaEnum.NotaFiscalProdutor:
                    xml.WriteStartElement("refNFP");

                    if (nfReferenciada.Emitente != null && nfReferenciada.Emitente.Endereco != null)
                        xml.WriteElement("cUF", nfReferenciada.Emitente.Endereco.UFNumeroIBGE);

                    xml.WriteElement("AAMM", nfReferenciada.DataEmissao, "yyMM");
                    if (nfReferenciada.Emitente != null)
                    {
                        gerarTagCpfCnpj(xml, nfReferenciada.Emitente.CNPJ);
                        xml.WriteElement("IE", nfReferenciada.Emitente.InscricaoEstadual);
                    }
                    xml.WriteElement("mod", MODELO_NF_PRODUTO_REFERENCIADA);
                    xml.WriteElement("serie", nfReferenciada.Serie);
                    xml.WriteElement("nNF", nfReferenciada.Numero);

                    xml.WriteEndElement();
                    break;

                case TipoNfReferenciadaEnum.Nfe:
                    xml.WriteElement("refNFe", nfReferenciada.ChaveAcesso);
                    break;
            }

            xml.WriteEndElement();

            return xml;
        }

        /// <summary>
        /// An ECF coupon writes its model as the enum's description text, then the ECF and COO
        /// numbers.
        /// </summary>
        private XmlTextWriter gerarElemento(XmlTextWriter xml, CupomReferenciadoDTO cupomReferenciado)
        {
            if (cupomReferenciado == null)
                return xml;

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
        /// Strips separators and writes CNPJ when more than 11 characters remain, otherwise CPF.
        /// For example, "111.222.333-44" becomes an 11-digit CPF, while a 14-digit value becomes a
        /// CNPJ. Blank input writes nothing.
        /// </summary>
        private XmlTextWriter gerarTagCpfCnpj(XmlTextWriter xml, string cpfCnpj)
        {
            if (string.IsNullOrWhiteSpace(cpfCnpj))
                return xml;

            var cpfCnpjSemFormatacao = removerSeparadores(cpfCnpj);

            if (cpfCnpjSemFormatacao.Length > 11)
                xml.WriteElement("CNPJ", cpfCnpjSemFormatacao);

            else
                xml.WriteElement("CPF", cpfCnpjSemFormatacao);

            return xml;
        }

        /// <summary>
        /// Trims, then removes only '.', '-' and '/'. Other characters, such as inner spaces, stay,
        /// and null is returned as null.
        /// </summary>
        private string removerSeparadores(string str)
        {
            if (str == null)
                return str;

            return str.Trim().Replace(".", string.Empty).Replace("-", string.Empty).Replace("/", string.Empty);
        }

        /// <summary>
        /// Builds the key body from: the UF code padded to 2, the issue yyMM, the stripped CNPJ,
        /// model 55, the series padded to 3, the number padded to 9, emission type 1 and the
        /// eight-character code. With a 14-digit CNPJ the body is 2+4+14+2+3+9+1+8 = 43 characters,
        /// and the check digit makes 44. The emitter address, issue date and CodigoNumericoNFe must
        /// be set.
        /// </summary>
        public string gerarChaveAcesso(NotaFiscalEletronicaDTO nfe)
        {
            var sb = new StringBuilder();

            sb.Append(nfe.Emitente.Endereco.UFNumeroIBGE.ToString().PadLeft(2, '0'));
            sb.Append(nfe.DadosNotaFiscalEletronica.DataEmissao.Value.ToString("yyMM"));
            sb.Append(removerSeparadores(nfe.Emitente.CNPJ));
            sb.Append(MODELO_DOCUMENTO);
            sb.Append(nfe.DadosNotaFiscalEletronica.Serie.PadLeft(3, '0'));
            sb.Append(nfe.DadosNotaFiscalEletronica.NumeroNotaFiscalEletronica.ToString().PadLeft(9, '0'));
            sb.Append(1); // TipoEmisso
            sb.Append(CodigoNumericoNFe);

            // Stored on the instance so that the cDV element in ide matches the key's last digit.
            DigitoVerificador = gerarDigitoVerificador(sb.ToString());

            sb.Append(DigitoVerificador);

            return sb.ToString();
        }

        /// <summary>
        /// Modulo-11 check. Digits are weighted 2, 3, …, 9 from right to left, and the weight then
        /// restarts at 2. Example "1234": 4×2 + 3×3 + 2×4 + 1×5 = 30, and 30 mod 11 = 8, so the
        /// digit is 11 − 8 = 3. A remainder of 0 or 1 gives 0.
        /// </summary>
        private int gerarDigitoVerificador(string chaveAcesso)
        {
            var digitos = chaveAcesso.Select(a => a.ToString().ToInt()).Reverse();
            var multiplicador = 2;
            var soma = 0;
            var resto = 0;

            foreach (var digito in digitos)
            {
                soma += digito * multiplicador;

                if (multiplicador == 9)
                    multiplicador = 2;
                else
                    multiplicador++;
            }

            resto = (soma % 11);

            if (resto < 2)
                return 0;

            return (11 - resto);
        }

        /// <summary>
        /// Reloads the written file and signs the element whose Id is "NFe" plus the key, which is
        /// the attribute written on infNFe. It then overwrites the same file before GerarXML moves
        /// it.
        /// </summary>
        private void assinarXML(string nomeArquivo, string nomeCertificado)
        {
            XmlDocument xml = new XmlDocument();
            // A null resolver keeps Load from fetching external resources such as DTDs.
            xml.XmlResolver = null;
            xml.Load(nomeArquivo);
            xml.PreserveWhitespace = true;

            SignXML.SignXml(xml, string.Format("#NFe{0}", ChaveAcesso), nomeCertificado);

            xml.Save(nomeArquivo);
        }
    }
}
