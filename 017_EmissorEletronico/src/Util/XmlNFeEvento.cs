/*
 * Builds the XML messages for NF-e events and queries, using the directories, environment,
 * namespace, encoding and signing settings inherited from XmlBase. Cancellation and inutilização
 * requests are written to disk. Each public GerarXML picks a temporary and a final name, and the
 * shared gerarXML writes the temporary file, removes any file under the final name, moves the new
 * one there and returns that path. Queries, download and receipt confirmation are instead written
 * to a MemoryStream and returned as an XmlDocument. CriarXMLLoteEvento wraps such a document's
 * evento element in an envEvento batch.
 */
using System.IO;
using System.Xml;
using EmissorEletronico.Common.Evento;
using EmissorEletronico.Enum;
using EmissorEletronico.Extensions;
using RenroNex.Extensions;

namespace EmissorEletronico.Util
{
    public class XmlNFeEvento : XmlBase
    {
        #region Constantes

        /// <summary>
        /// Used for the version attribute of envEvento, evento, detEvento and downloadNFe.
        /// Inutilização and the protocol query use their own 3.10 constants, and the recipient
        /// query uses 1.01.
        /// </summary>
        private const string VERSAO_XML = "1.00";
        private const string VERSAO_XML_INUTILIZACAO = "3.10";

        private const string VERSAO_EVENTO = "1.00";
        private const string VERSAO_XML_CONSULTA_NFE_DESTINATARIO = "1.01";
        private const string VERSAO_XML_CONSULTA_PROTOCOLO = "3.10";

        // 110111 - Cancelamento.
        private const string ID_INFO_CANCELAMENTO = "ID110111{0}01";

        /// <summary>
        /// {0} is the numeric confirmation type and {1} the access key. The fixed 01 suffix, like
        /// the one in ID_INFO_CANCELAMENTO, matches NUMERO_SEQUENCIAL_EVENTO written as two digits.
        /// CriarXML rebuilds this same string with a leading # as the signature reference, so these
        /// must change together.
        /// </summary>
        private const string ID_INFO_EVENTO = "ID{0}{1}01"; 

        // Parametros - CodigoIBGEUF + AnoAtual + CNPJ + CodigoModelo + Série + NumeroNota + NumeroNota 
        private const string ID_INFO_INUTILIZACAO = "ID{0}{1}{2}{3}{4}{5}{6}"; 

        /// <summary>
        /// Written both as idLote and as nSeqEvento. The Id formats hard-code 01, so changing this
        /// value alone would put the Id and nSeqEvento out of step.
        /// </summary>
        private const int NUMERO_SEQUENCIAL_EVENTO = 1;
        private const string CODIGO_SERVICO_INUTILIZACAO = "INUTILIZAR";
        private const string NOME_SERVICO_CONSULTA_NFE_DESTINATARIO = "CONSULTAR NFE DEST";
        private const string NOME_SERVICO_DOWNLOAD_NFE = "DOWNLOAD NFE";
        private const string NOME_SERVICO_CONSULTA_PROTOCOLO = "CONSULTAR";

        #endregion

        #region Métodos Públicos

        /// <summary>
        /// Gerar o Xml do Pedido de Cancelamento
        /// </summary> 
        /// <returns>XML Gerado</returns>
        public string GerarXML(CancelamentoDTO cancelamento)
        {
            // The name depends only on the access key. Generating the same cancellation again
            // reuses the name, and gerarXML deletes the earlier saved file before moving the new
            // one in.
            var nomeArquivoTemporario = string.Format("{0}can{1}.XML", DiretorioTemporario, cancelamento.ChaveAcessoCancelamento);
            var nomeArquivoGerado = string.Format("{0}can{1}.XML", DiretorioSalvar, cancelamento.ChaveAcessoCancelamento);

            return gerarXML(cancelamento, nomeArquivoTemporario, nomeArquivoGerado);
        }

        /// <summary>
        /// Gerar o Xml do Pedido de Inutilização
        /// </summary> 
        /// <returns>XML Gerado</returns>
        public string GerarXML(InutilizacaoDTO inutilizacao)
        {
            var nomeArquivoGerado = string.Empty;
            var nomeArquivoTemporario = string.Empty;

            // A timestamp to the millisecond keeps two requests for the same series and range from
            // sharing a name. With Serie "1" and range 10 to 20, the name ends in _1_10_20.XML.
            var CHAVE_ARQUIVO_SALVAR = System.DateTime.Now.ToString("yyyyMMdd_HHmmssfff");

            nomeArquivoTemporario = string.Format("{0}inut{1}_{2}_{3}_{4}.XML",
                                        DiretorioTemporario, CHAVE_ARQUIVO_SALVAR,
                                        inutilizacao.Serie, inutilizacao.NumeroNotaInicial, inutilizacao.NumeroNotaFinal);

            nomeArquivoGerado = string.Format("{0}inut{1}_{2}_{3}_{4}.XML",
                                    DiretorioSalvar, CHAVE_ARQUIVO_SALVAR,
                                    inutilizacao.Serie, inutilizacao.NumeroNotaInicial, inutilizacao.NumeroNotaFinal);

            return gerarXML(inutilizacao, nomeArquivoTemporario, nomeArquivoGerado);
        }

        /// <summary>
        /// Criar o Xml do lote de evento a ser Enviado
        /// </summary>
        /// <param name="evento">Xml gerado pelo GerarXml</param>
        /// <returns>Xml do evento a ser Enviado</returns>
        public XmlDocument CriarXMLLoteEvento(XmlDocument evento)
        {
            // A null input returns null, not an empty batch.
            if (evento == null) return null;

            using (var stream = new MemoryStream())
            {
                var xml = new XmlTextWriter(stream, UTF8_WITHOUT_BOM);
                xml.WriteStartDocument();

                xml.WriteStartElement("envEvento");

                xml.WriteAttributeString("xmlns", XMLNS);
                xml.WriteAttributeString("versao", VERSAO_XML);

                xml.WriteElement("idLote", NUMERO_SEQUENCIAL_EVENTO);

                // Takes only the first element named evento and copies its markup unchanged with
                // WriteRaw. If the document has no such element, the indexer yields null and
                // reading OuterXml throws.
                xml.WriteRaw(evento.GetElementsByTagName("evento")[0].OuterXml);

                xml.WriteEndElement();

                xml.WriteEndDocument();

                // The writer buffers its output, so it is flushed and the stream rewound to 0
                // before Load. Without the rewind, Load would start reading at the end of the
                // stream.
                xml.Flush();
                stream.Flush();
                stream.Position = 0;

                var documento = new XmlDocument();
                documento.Load(stream);

                return documento;
            }
        }

        /// <summary>
        /// Criar o Xml Para Consula da NFe do Cliente
        /// </summary>
        /// <param name="consulta">Dados para Consulta da Nfe</param>
        /// <returns>Xml do evento a ser Enviado</returns>
        public XmlDocument CriarXML(ConsultaNFeDestinatarioDTO consulta)
        {
            using (var stream = new MemoryStream())
            {
                var xml = new XmlTextWriter(stream, UTF8_WITHOUT_BOM);
                xml.WriteStartDocument();

                // gerarElemento returns the same writer it was given, so this reassignment does
                // not change the reference.
                xml = gerarElemento(xml, consulta);

                xml.WriteEndDocument();

                xml.Flush();
                stream.Flush();
                stream.Position = 0;

                var documento = new XmlDocument();
                documento.Load(stream);

                return documento;
            }
        }

        /// <summary>
        /// Criar o Xml Para Download da NFe
        /// </summary>
        /// <param name="notaDownload">Dados da nota para Download</param>
        /// <returns>Xml do evento a ser Enviado</returns>
        public XmlDocument CriarXML(DownloadNFeDTO notaDownload)
        {
            using (var stream = new MemoryStream())
            {
                var xml = new XmlTextWriter(stream, UTF8_WITHOUT_BOM);
                xml.WriteStartDocument();

                xml = gerarElemento(xml, notaDownload);

                xml.WriteEndDocument();

                xml.Flush();
                stream.Flush();
                stream.Position = 0;

                var documento = new XmlDocument();
                documento.Load(stream);

                return documento;
            }
        }

        /// <summary>
        /// Criar o Xml Para Consula da NFe do Cliente pelo Protocolo
        /// </summary>
        /// <param name="consulta">Dados para Consulta da Nfe</param>
        /// <returns>Xml do evento a ser Enviado</returns>
        public XmlDocument CriarXML(ConsultaProtocoloDTO consulta)
        {
            using (var stream = new MemoryStream())
            {
                var xml = new XmlTextWriter(stream, UTF8_WITHOUT_BOM);
                xml.WriteStartDocument();

                xml = gerarElemento(xml, consulta);

                xml.WriteEndDocument();

                xml.Flush();
                stream.Flush();
                stream.Position = 0;

                var documento = new XmlDocument();
                documento.Load(stream);

                return documento;
            }
        }

        /// <summary>
        /// Criar o Xml do evento de confirmação de recebimento a ser Enviado
        /// </summary>
        /// <param name="confirmacao">Dados da confirmação</param>
        /// <returns>Xml do evento a ser Enviado</returns>
        public XmlDocument CriarXML(ConfirmacaoRecebimentoNFeDTO confirmacao)
        {
            using (var stream = new MemoryStream())
            {
                var xml = new XmlTextWriter(stream, UTF8_WITHOUT_BOM);
                xml.WriteStartDocument();

                xml = gerarElemento(xml, confirmacao);

                xml.WriteEndDocument();

                xml.Flush();
                stream.Flush();
                stream.Position = 0;

                var documento = new XmlDocument();
                documento.Load(stream);

                // Signing is applied to the loaded document, after all elements are written. Its
                // reference is built exactly like the Id attribute from ID_INFO_EVENTO, with a
                // leading #.
                if (AssinarXML)
                    SignXML.SignXml(documento, string.Format("#ID{0}{1}01", System.Convert.ToInt32(confirmacao.Confirmacao), confirmacao.ChaveAcesso), NomeCertificado, "evento");

                return documento;
            }
        }

        #endregion

        #region Métodos privados

        /// <summary>
        /// Gera o XML com base nos parametros passados
        /// </summary>
        /// <param name="evento">Dados do Evento.</param>
        /// <param name="nomeArquivoTemporario">Nome do arquivo temporario.</param>
        /// <param name="nomeArquivoGerado">Nome do arquivo gerado.</param>
        private string gerarXML(EventoDTO evento, string nomeArquivoTemporario, string nomeArquivoGerado)
        {
            try
            {
                // Creates the temporary and save directories before any file is opened.
                CriarDiretorios();
                gerarXML(nomeArquivoTemporario, evento);

                // File.Move does not overwrite, so a file already saved under the final name is
                // deleted first.
                if (File.Exists(nomeArquivoGerado))
                    File.Delete(nomeArquivoGerado);

                File.Move(nomeArquivoTemporario, nomeArquivoGerado);
            }
            catch (System.Exception ex)
            {
                // On any failure the partly written temporary file is removed before the exception
                // reaches the caller.
                if (File.Exists(nomeArquivoTemporario))
                    File.Delete(nomeArquivoTemporario);

                throw ex;
            }

            return nomeArquivoGerado;
        }

        /// <summary>
        /// Gera o XML com base nos parametros passados
        /// </summary>
        /// <param name="nomeArquivo">Nome do arquivo</param>
        /// <param name="evento">Dados do evento.</param>
        private void gerarXML(string nomeArquivo, EventoDTO evento)
        {
            // The writer is closed in finally, so the file handle is released even when writing
            // fails. The caller needs that before it can delete or move the file.
            var xml = new XmlTextWriter(nomeArquivo, UTF8_WITHOUT_BOM);
            try
            {
                xml.WriteStartDocument();

                // The runtime type picks the overload. Only CancelamentoDTO and InutilizacaoDTO
                // get an element written between the start and end of the document.
                if (evento is CancelamentoDTO) gerarElemento(xml, (CancelamentoDTO)evento);

                else if (evento is InutilizacaoDTO) gerarElemento(xml, (InutilizacaoDTO)evento);

                xml.WriteEndDocument();
            }
            finally
            {
                xml.Close();
            }
        }

        private XmlTextWriter gerarElemento(XmlTextWriter xml, InutilizacaoDTO inutilizacao)
        {
            // A null input writes nothing and returns the writer unchanged, the same convention
            // every gerarElemento overload in this class follows.
            if (inutilizacao == null) return xml;

            xml.WriteStartElement("inutNFe");

            xml.WriteAttributeString("xmlns", XMLNS);
            xml.WriteAttributeString("versao", VERSAO_XML_INUTILIZACAO);

            xml.WriteStartElement("infInut");

            // The Id joins seven parts with no separators: UF code, year, CNPJ, model number,
            // series padded to three digits, and start and end numbers each padded to nine. For
            // example, Serie "1" gives 001 and start number 45 gives 000000045.
            xml.WriteAttributeString("Id", string.Format(ID_INFO_INUTILIZACAO, 
                                                       inutilizacao.CodigoIBGEUF, 
                                                       inutilizacao.Ano.ToString("##"), 
                                                       inutilizacao.CNPJ, 
                                                       (int)ModeloDocumentoEnum.NFCe,
                                                       inutilizacao.Serie.PadLeft(3, '0'), 
                                                       inutilizacao.NumeroNotaInicial.ToString().PadLeft(9, '0'), 
                                                       inutilizacao.NumeroNotaFinal.ToString().PadLeft(9, '0')));

            xml.WriteElement("tpAmb", Ambiente);
            xml.WriteElement("xServ", CODIGO_SERVICO_INUTILIZACAO);
            xml.WriteElement("cUF", inutilizacao.CodigoIBGEUF);
            xml.WriteElement("ano", inutilizacao.Ano.ToString("00"));
            xml.WriteElement("CNPJ", inutilizacao.CNPJ);
            // The model written here and in the Id is always NFCe; no other model can be requested
            // through this method.
            xml.WriteElement("mod", ModeloDocumentoEnum.NFCe);
            xml.WriteElement("serie", inutilizacao.Serie);
            xml.WriteElement("nNFIni", inutilizacao.NumeroNotaInicial);
            xml.WriteElement("nNFFin", inutilizacao.NumeroNotaFinal);
            xml.WriteElement("xJust", inutilizacao.Justificativa);

            // The two end calls close infInut and then inutNFe.
            xml.WriteEndElement();
            xml.WriteEndElement();

            return xml;
        }

        private XmlTextWriter gerarElemento(XmlTextWriter xml, CancelamentoDTO cancelamento)
        {
            if (cancelamento == null) return xml;

            // The cancellation file already contains the envEvento batch with idLote. The
            // confirmation, by contrast, produces a bare evento for CriarXMLLoteEvento to wrap.
            xml.WriteStartElement("envEvento");

            xml.WriteAttributeString("xmlns", XMLNS);
            xml.WriteAttributeString("versao", VERSAO_XML);

            xml.WriteElement("idLote", NUMERO_SEQUENCIAL_EVENTO);
            
            xml.WriteStartElement("evento");

            xml.WriteAttributeString("versao", VERSAO_XML);

            xml.WriteStartElement("infEvento");

            // The Id is ID110111, then the same access key written in chNFe, then 01.
            xml.WriteAttributeString("Id", string.Format(ID_INFO_CANCELAMENTO, cancelamento.ChaveAcessoCancelamento));
            
            xml.WriteElement("cOrgao", cancelamento.CodigoIBGEUF);
            xml.WriteElement("tpAmb", Ambiente);
            xml.WriteElement("CNPJ", cancelamento.CNPJ);
            xml.WriteElement("chNFe", cancelamento.ChaveAcessoCancelamento);
            // dhEvento is taken from DataEmissao.
            xml.WriteElement("dhEvento", cancelamento.DataEmissao, "yyyy-MM-ddTHH:mm:sszzz");
            xml.WriteElement("tpEvento", cancelamento.TipoEvento);
            xml.WriteElement("nSeqEvento", NUMERO_SEQUENCIAL_EVENTO);
            xml.WriteElement("verEvento", VERSAO_EVENTO);

            // detEvento is nested inside infEvento. A null Detalhes leaves it out.
            xml = gerarElemento(xml, cancelamento.Detalhes);

            // Closes infEvento, evento and envEvento, in that order.
            xml.WriteEndElement();
            xml.WriteEndElement();
            xml.WriteEndElement();

            return xml;
        }

        private XmlTextWriter gerarElemento(XmlTextWriter xml, DetalheEventoDTO detalhe)
        {
            if (detalhe == null) return xml;

            xml.WriteStartElement("detEvento");

            xml.WriteAttributeString("versao", VERSAO_XML);

            xml.WriteElement("descEvento", detalhe.Descricao);
            xml.WriteElement("nProt", detalhe.Protocolo);
            xml.WriteElement("xJust", detalhe.Justificativa);

            xml.WriteEndElement();

            return xml;
        }

        /// <summary>
        /// Gera o XML com base nos parametros passados
        /// </summary>
        /// <param name="xml">Dados do Xml.</param>
        /// <param name="consulta">Dados da Consulta.</param>
        private XmlTextWriter gerarElemento(XmlTextWriter xml, ConsultaNFeDestinatarioDTO consulta)
        {
            if (consulta == null) return xml;

            xml.WriteStartElement("consNFeDest");

            xml.WriteAttributeString("xmlns", XMLNS);
            xml.WriteAttributeString("versao", VERSAO_XML_CONSULTA_NFE_DESTINATARIO);

            // tpAmb comes from the inherited Ambiente, as in every request this class writes.
            xml.WriteElement("tpAmb", Ambiente);
            xml.WriteElement("xServ", NOME_SERVICO_CONSULTA_NFE_DESTINATARIO);
            xml.WriteElement("CNPJ", consulta.CNPJ);
            xml.WriteElement("indNFe", consulta.IndicadorNFeConsultada);
            xml.WriteElement("indEmi", consulta.IndicadorDoEmissorDaNFe);
            xml.WriteElement("ultNSU", consulta.UltimoNSU);

            xml.WriteEndElement();

            return xml;
        }

        /// <summary>
        /// Gera o XML com base nos parametros passados
        /// </summary>
        /// <param name="xml">Dados do Xml.</param>
        /// <param name="confirmacao">Dados da Confirmação.</param>
        private XmlTextWriter gerarElemento(XmlTextWriter xml, ConfirmacaoRecebimentoNFeDTO confirmacao)
        {
            if (confirmacao == null) return xml;

            // This evento root declares the namespace itself, unlike the evento nested in the
            // cancellation. Its markup therefore still carries the namespace when
            // CriarXMLLoteEvento copies it out on its own.
            xml.WriteStartElement("evento");

            xml.WriteAttributeString("xmlns", XMLNS);
            xml.WriteAttributeString("versao", VERSAO_XML);

            xml.WriteStartElement("infEvento");

            // Convert.ToInt32 turns Confirmacao into its numeric value, so the Id is ID, then that
            // number, then the access key, then 01.
            xml.WriteAttributeString("Id", string.Format(ID_INFO_EVENTO, System.Convert.ToInt32(confirmacao.Confirmacao), confirmacao.ChaveAcesso));

            xml.WriteElement("cOrgao", confirmacao.CodigoIBGEUF);
            xml.WriteElement("tpAmb", Ambiente);
            xml.WriteElement("CNPJ", confirmacao.CNPJ);
            xml.WriteElement("chNFe", confirmacao.ChaveAcesso);
            xml.WriteElement("dhEvento", confirmacao.DataEvento, "yyyy-MM-ddTHH:mm:sszzz");
            xml.WriteElement("tpEvento", confirmacao.Confirmacao); // Confirmação
            xml.WriteElement("nSeqEvento", NUMERO_SEQUENCIAL_EVENTO);
            xml.WriteElement("verEvento", VERSAO_EVENTO);

            xml.WriteStartElement("detEvento");

            xml.WriteAttributeString("versao", VERSAO_XML);

            // The descEvento text comes from the Confirmacao value through GetEnumAmbientValue.
            // tpEvento above is written from the same value.
            xml.WriteElement("descEvento", confirmacao.Confirmacao.GetEnumAmbientValue<string>());

            xml.WriteOptionalElement("xJust", confirmacao.Justificativa);

            // Closes detEvento; the next two calls close infEvento and evento.
            xml.WriteEndElement();

            xml.WriteEndElement();
            xml.WriteEndElement();

            return xml;
        }

        private XmlTextWriter gerarElemento(XmlTextWriter xml, DownloadNFeDTO notaDownload)
        {
            if (notaDownload == null) return xml;

            xml.WriteStartElement("downloadNFe");

            xml.WriteAttributeString("xmlns", XMLNS);
            xml.WriteAttributeString("versao", VERSAO_XML);

            xml.WriteElement("tpAmb", Ambiente);
            xml.WriteElement("xServ", NOME_SERVICO_DOWNLOAD_NFE);
            // Only the download request passes the CNPJ through RemoverSeparadoresDocumento. Every
            // other request in this class writes CNPJ exactly as received.
            xml.WriteElement("CNPJ", notaDownload.CNPJ.RemoverSeparadoresDocumento());
            xml.WriteElement("chNFe", notaDownload.ChaveAcesso);

            xml.WriteEndElement();

            return xml;
        }

        private XmlTextWriter gerarElemento(XmlTextWriter xml, ConsultaProtocoloDTO consulta)
        {
            if (consulta == null) return xml;

            // consSitNFe uses version 3.10 and identifies the note by access key alone, with no
            // CNPJ.
            xml.WriteStartElement("consSitNFe");

            xml.WriteAttributeString("xmlns", XMLNS);
            xml.WriteAttributeString("versao", VERSAO_XML_CONSULTA_PROTOCOLO);

            xml.WriteElement("tpAmb", Ambiente);
            xml.WriteElement("xServ", NOME_SERVICO_CONSULTA_PROTOCOLO);
            xml.WriteElement("chNFe", consulta.ChaveAcesso);

            xml.WriteEndElement();

            return xml;
        }

        #endregion
    }
}
