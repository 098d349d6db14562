/*
 * Writes a cancellation request for one NFC-e as a small BncData XML file and returns the path
 * where it was saved. GerarXML writes the file in the temporary directory inherited from XmlBase
 * and then moves it into the save directory, so a partly written file never sits under the final
 * name. On any failure the temporary file is deleted and the exception is rethrown. gerarXML owns
 * the writer and closes it in a finally block, and gerarElemento writes the fields in a fixed
 * order.
 */
using System.IO;
using System.Text;
using System.Xml;
using EmissorEletronico.Common.Evento;
using EmissorEletronico.Extensions;

namespace EmissorEletronico.Util
{
    public class BNCCancelamento : XmlBase
    {
        private const string VERSAO_XML = "1";

        private const string PROTOCOLO_CANCELAMENTO = "";

        /// <summary>
        /// Gerar o Xml do Pedido de Cancelamento NFCe
        /// </summary> 
        /// <returns>XML Gerado</returns>
        public string GerarXML(CancelamentoBNCDTO cancelamento)
        {
            var nomeArquivoGerado = string.Empty;
            var nomeArquivoTemporario = string.Empty;
            try
            {
                CriarDiretorios();

                // Both names come from the access key. For a key K the file is "canK.BNC" in each
                // directory. CriarDiretorios has to run first so that both directories exist.
                nomeArquivoTemporario = string.Format("{0}can{1}.BNC", DiretorioTemporario, cancelamento.ChaveAcesso);
                gerarXML(nomeArquivoTemporario, cancelamento);

                nomeArquivoGerado = string.Format("{0}can{1}.BNC", DiretorioSalvar, cancelamento.ChaveAcesso);
                // File.Move does not overwrite. If a file for the same key is already saved, the
                // move throws and the catch removes the temporary copy.
                File.Move(nomeArquivoTemporario, nomeArquivoGerado);
            }
            catch (System.Exception ex)
            {
                if (File.Exists(nomeArquivoTemporario))
                {
                    File.Delete(nomeArquivoTemporario);
                }
                throw ex;
            }

            return nomeArquivoGerado;
        }

        /// <summary>
        /// Gera o XML com base nos parametros passados
        /// </summary>
        /// <param name="nomeArquivo">Nome do arquivo</param>
        /// <param name="cancelamento">Cancelamento do BNC.</param>
        private void gerarXML(string nomeArquivo, CancelamentoBNCDTO cancelamento)
        {
            // The file is encoded as Windows code page 1252, not UTF-8.
            var xml = new XmlTextWriter(nomeArquivo, Encoding.GetEncoding(1252));
            try
            {
                xml.WriteStartDocument();

                gerarElemento(xml, cancelamento);

                xml.WriteEndDocument();
            }
            finally
            {
                xml.Close();
            }
        }

        private XmlTextWriter gerarElemento(XmlTextWriter xml, CancelamentoBNCDTO cancelamento)
        {
            if (cancelamento == null) return xml;

            xml.WriteStartElement("BncData");

            xml.WriteElement("versao", VERSAO_XML);
            xml.WriteElement("nNFCe", cancelamento.NumeroNFCe);
            xml.WriteElement("idCanc", cancelamento.ChaveAcesso);
            xml.WriteElement("nProt", PROTOCOLO_CANCELAMENTO);
            xml.WriteElement("cOrgao", cancelamento.UFCodigoIBGE);
            xml.WriteElement("cnpj", cancelamento.CNPJ);
            // The zzz specifier adds the UTC offset with a colon, such as -03:00, after the
            // seconds.
            xml.WriteElement("dhEvento", cancelamento.DataCancelamento, "yyyy-MM-ddTHH:mm:sszzz");
            xml.WriteElement("xJust", cancelamento.Motivo);
            xml.WriteElement("tpAmb", Ambiente);

            xml.WriteEndElement();

            return xml;
        }
    }
}
