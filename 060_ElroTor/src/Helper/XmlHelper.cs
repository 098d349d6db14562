/*
 * Builds XML documents step by step with LINQ to XML, reads values back from them, and moves
 * objects to and from XML files. The two fill methods grow one XDocument call by call. Each call
 * finds the last matching element and appends a new child under it, or creates the document and a
 * first child when nothing matches. Callers must therefore add parents before children and pass
 * the returned document into the next call. The reader converts an XmlDocument and returns either
 * an element's text or an attribute's value, while two static generic methods serialize an object
 * to a UTF-8 file and deserialize it back with XmlSerializer.
 */
using System;
using System.Xml.Linq;
using System.Xml;
using System.IO;
using System.Linq;
using RenroNex.Extensions;
using System.Xml.Serialization;

namespace ElroTor.Helper
{
    public class XmlHelper
    {



        public ConfiguracaoSat Configuracao { get => _configuracao; set => _configuracao = value; }
        private ConfiguracaoSat _configuracao;

        public XmlHelper(ConfiguracaoSat configuracao)
        {
            Configuracao = configuracao;
        }


        /// <summary>
        /// Returns null for null input; otherwise it trims first and then replaces &amp; with E and
        /// deletes º, ª, ¨ and ?, so " A &amp; B? " becomes "A &amp; B?", then "A E B?", then "A E
        /// B".
        /// </summary>
        private string substituirCaracteresReservados(string str)
        {
            if (str == null)
            {
                return null;
            }
            else
            {
                return str.Trim().Replace("&", "E").Replace("ºª","").Replace("ª", "").Replace("º", "").Replace("¨", "").Replace("?", "");
            }
        }

        /// <summary>
        /// Preenche o xml da venda sat
        /// </summary>
        /// <param name="_xmlVendaSAT">xml de retorno</param>
        /// <param name="secaoAnterior">Nome do item desejado</param>
        /// <param name="secaoAtual">Nome do item inferior desejado</param>
        /// <param name="_xAttribute">Atributo do novo item</param>
        /// <param name="secaoRaiz">Nome do item inferior desejado nas mesma categoria</param>
        public XDocument PreencherXMLVendaSAT(XDocument _xmlVendaSAT, string secaoAnterior, string secaoAtual, string valor, XAttribute _xAttribute, XAttribute identificadorXAttribute, string secaoRaiz, string secaoSubRaiz1, string secaoSubRaiz2, bool limparCaracter=true)
        {            

            try
            {
                // When cleanup is on, valor first goes through the extension's accent stripping
                // and then through the reserved-character replacement above.
                if (limparCaracter)
                    valor = substituirCaracteresReservados(valor.GetStringNoAccents(false));

                // A null document starts a new one whose root is named secaoAnterior, so the first
                // call of a sequence decides the root name.
                if (_xmlVendaSAT == null)
                    _xmlVendaSAT = new XDocument(new XElement(secaoAnterior));

                XElement itemAnterior;

                // Elements().Descendants() searches below the root only, never the root itself,
                // and LastOrDefault takes the most recently added match, so new children attach to
                // the latest section of that name; with secaoRaiz set, the search looks for the
                // secaoRaiz element whose identifier attribute carries the given value.
                if (identificadorXAttribute == null)
                    itemAnterior = _xmlVendaSAT.Elements().Descendants().LastOrDefault(x => x.Name == secaoAnterior);
                else
                {
                    if (secaoRaiz == null)
                        itemAnterior = _xmlVendaSAT.Elements().Descendants().LastOrDefault(x => x.Name == secaoAnterior && x.Attribute(identificadorXAttribute.Name).Value == identificadorXAttribute.Value);
                    else
                        itemAnterior = _xmlVendaSAT.Elements().Descendants().LastOrDefault(x => x.Name == secaoRaiz && x.Attribute(identificadorXAttribute.Name).Value == identificadorXAttribute.Value);
                }
                    

                //Caso o item anterior não exista, é criado e adicionado na raiz do xml
                if (itemAnterior == null)
                {
                    // In this branch valor is not written, so the element gets only the attribute;
                    // Element(secaoAnterior) requires the root to be named secaoAnterior. Example:
                    // on a fresh document with secaoAnterior "A" and secaoAtual "B", the root <A/>
                    // has no descendants, so the result is <A><B/></A>.
                    itemAnterior = new XElement(secaoAtual);

                    if (_xAttribute != null)
                        itemAnterior.Add(_xAttribute);

                    _xmlVendaSAT.Element(secaoAnterior).Add(itemAnterior);
                }
                else
                {
                    #region preenche novo elemento seguindo regras
                    // Continuing the example, a second call with secaoAnterior "B", secaoAtual "C"
                    // and valor "1" finds that B and yields <A><B><C>1</C></B></A>.
                    var Element = new XElement(secaoAtual, valor);

                    if (_xAttribute != null)
                        Element.Add(_xAttribute);

                    if (secaoRaiz == null)
                    {
                        itemAnterior.Add(Element);
                    }
                    else
                    {
                        // Element() takes the first child of each name, walking from the found
                        // secaoRaiz through secaoSubRaiz1 and secaoSubRaiz2, when given, down to
                        // secaoAnterior; if any step is missing the Add fails and the error is
                        // rethrown below.
                        if (secaoSubRaiz1 == null)
                        {
                            itemAnterior.Element(secaoAnterior).Add(Element);
                        }
                        else
                        {
                            if (secaoSubRaiz2 == null)
                                itemAnterior.Element(secaoSubRaiz1).Element(secaoAnterior).Add(Element);
                            else
                                itemAnterior.Element(secaoSubRaiz1).Element(secaoSubRaiz2).Element(secaoAnterior).Add(Element);
                        }
                    }
                    #endregion
                }

                //retorna o xml da venda
                return _xmlVendaSAT;
            }
            catch (Exception ex)
            {
                // The new exception keeps only the original message text behind the fixed prefix.
                throw new Exception("Erro ao gerar XML da venda SAT. Erro: " + ex.Message);
            }
        }

        /// <summary>
        /// Preenche o xml da venda sat com varios atributos
        /// </summary>
        /// <param name="_xmlVendaSAT">xml de retorno</param>
        /// <param name="secaoAnterior">Nome do item desejado</param>
        /// <param name="secaoAtual">Nome do item inferior desejado</param>
        /// <param name="_xAttributes">Atributos do novo item</param>
        /// <param name="secaoRaiz">Nome do item inferior desejado nas mesma categoria</param>
        public XDocument PreencherXMLVendaSATAtributos(XDocument _xmlVendaSAT, string secaoAnterior, string secaoAtual, string valor, XAttribute[] _xAttributes, XAttribute identificadorXAttribute, string secaoRaiz, string secaoSubRaiz1, string secaoSubRaiz2)
        {
            // This uses the same lookup and placement as PreencherXMLVendaSAT, but valor goes in
            // unchanged with no accent or character cleanup, and the whole attribute array is
            // added to the new element.
            try
            {
                if (_xmlVendaSAT == null)
                    _xmlVendaSAT = new XDocument(new XElement(secaoAnterior));

                XElement itemAnterior;

                if (identificadorXAttribute == null)
                    itemAnterior = _xmlVendaSAT.Elements().Descendants().LastOrDefault(x => x.Name == secaoAnterior);
                else
                {
                    if (secaoRaiz == null)
                        itemAnterior = _xmlVendaSAT.Elements().Descendants().LastOrDefault(x => x.Name == secaoAnterior && x.Attribute(identificadorXAttribute.Name).Value == identificadorXAttribute.Value);
                    else
                        itemAnterior = _xmlVendaSAT.Elements().Descendants().LastOrDefault(x => x.Name == secaoRaiz && x.Attribute(identificadorXAttribute.Name).Value == identificadorXAttribute.Value);
                }



                //Caso o item anterior não exista, é criado e adicionado na raiz do xml
                if (itemAnterior == null)
                {
                    // As in the single-attribute method, a first element created here gets the
                    // attributes but no text.
                    itemAnterior = new XElement(secaoAtual);

                    if (_xAttributes != null)
                        itemAnterior.Add(_xAttributes);

                    _xmlVendaSAT.Element(secaoAnterior).Add(itemAnterior);
                }
                else
                {
                    #region preenche novo elemento seguindo regras
                    var Element = new XElement(secaoAtual, valor);

                    if (_xAttributes != null)
                        Element.Add(_xAttributes);

                    if (secaoRaiz == null)
                    {
                        itemAnterior.Add(Element);
                    }
                    else
                    {
                        if (secaoSubRaiz1 == null)
                        {
                            itemAnterior.Element(secaoAnterior).Add(Element);
                        }
                        else
                        {
                            if (secaoSubRaiz2 == null)
                                itemAnterior.Element(secaoSubRaiz1).Element(secaoAnterior).Add(Element);
                            else
                                itemAnterior.Element(secaoSubRaiz1).Element(secaoSubRaiz2).Element(secaoAnterior).Add(Element);
                        }
                    }
                    #endregion
                }

                //retorna o xml da venda
                return _xmlVendaSAT;
            }
            catch (Exception ex)
            {
                throw new Exception("Erro ao gerar XML da venda SAT. Erro: " + ex.Message);
            }
        }

        /// <summary>
        /// With no identifier it returns the text of the last element named secao; with one, it
        /// returns the value of that element's attribute named like the identifier, and the
        /// identifier's own value is not compared. When nothing matches it returns the empty
        /// string.
        /// </summary>
        public string carregarValorSecaoXMLVendaSAT(XmlDocument _xmlDocument, string secao, XAttribute identificadorXAttribute)
        {
            string resultado = string.Empty;

            try
            {
                XDocument _xmlVendaSAT;

                // XmlNodeReader lets XDocument.Load read the DOM tree, and MoveToContent skips any
                // leading declaration or whitespace so loading starts at the root element.
                using (var nodeReader = new XmlNodeReader(_xmlDocument))
                {
                    nodeReader.MoveToContent();
                    _xmlVendaSAT = XDocument.Load(nodeReader);
                }

                if (_xmlVendaSAT != null)
                {
                    XElement itemSecao = null;

                    if (identificadorXAttribute == null)
                        itemSecao = _xmlVendaSAT.Elements().Descendants().LastOrDefault(x => x.Name == secao);
                    else
                        itemSecao = _xmlVendaSAT.Elements().Descendants().LastOrDefault(x => x.Name == secao && x.Attribute(identificadorXAttribute.Name).Name == identificadorXAttribute.Name);

                    if (itemSecao != null)
                    {
                        if (identificadorXAttribute == null)
                        {
                            // XElement.Value joins all descendant text, so a section that has
                            // child elements returns their text run together.
                            resultado = itemSecao.Value;
                        }
                        else
                        {
                            //carrega o valor de acordo com o atributo! só soma significados para o xml de retorno da função de envio do cupom
                            foreach (var item in itemSecao.Attributes())
                            {
                                // Attribute names are unique within an element, so at most one
                                // attribute matches and the loop stops at it.
                                if (item.Name == identificadorXAttribute.Name)
                                {
                                    resultado = item.Value;
                                    break;
                                }
                            }
                        }
                    }
                }

            }
            catch (Exception ex)
            {
                throw new Exception("Erro ao carregar valor de XML da venda SAT. Erro: " + ex.Message);
            }

            return resultado;
        }

        /// <summary>
        /// Writes obj as XML in UTF-8, without namespace declarations, to the file at arquivoXml.
        /// </summary>
        public static void SerializarXml<T>(T obj, string arquivoXml)
        {
            var namespaces = new XmlSerializerNamespaces();
            // Mapping the empty prefix to the empty namespace stops XmlSerializer from writing its
            // default xsi and xsd declarations on the root.
            namespaces.Add("", "");

            // UTF8Encoding(false) writes no byte order mark, and XmlWriter.Create given a path
            // creates the file or overwrites an existing one.
            using (var writer = XmlWriter.Create(arquivoXml, new XmlWriterSettings { Encoding = new System.Text.UTF8Encoding(false) }))
            {
                new XmlSerializer(typeof(T)).Serialize(writer, obj, namespaces);
            }
        }

        /// <summary>
        /// The file's root element must match what XmlSerializer expects for T; otherwise
        /// Deserialize throws InvalidOperationException, and that exception is not wrapped here.
        /// </summary>
        public static T DeserializarXml<T>(string arquivoXml)
        {
            T result = default(T);

            var serializer = new XmlSerializer(typeof(T));

            // StreamReader picks the encoding from a byte order mark and otherwise reads UTF-8,
            // which matches the files SerializarXml writes.
            using (TextReader reader = new StreamReader(arquivoXml))
            {
                object obj = serializer.Deserialize(reader);
                result = (T)obj;

                reader.Close();
            }

            // A deserialized null is turned into an exception, so callers never receive null from
            // this method.
            if (result == null)
                throw new Exception("Não foi possível carregar o xml.");


            return result;
        }


    }
}
