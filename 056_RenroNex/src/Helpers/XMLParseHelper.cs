/*
 * Converts between objects and XML in two ways: through the framework serializers, and through a
 * reflection mapper used by the "Safe" methods. The mapper starts from a new T and walks the root
 * element's children and then its attributes. For each one it looks up a writable property by name
 * through ReflectionHelper and builds the value in createInstanceTypeNode. Simple types come from
 * the node text, converted with a fixed en-US culture. Nested objects recurse back into
 * converterNodeSafe, and list properties get one item per child element. Base64 inputs are decoded
 * to bytes and loaded as a document first.
 */
using RenroNex.Extensions;
using System;
using System.Collections;
using System.Collections.Generic;
using System.Globalization;
using System.IO;
using System.Reflection;
using System.Runtime.Serialization;
using System.Text;
using System.Xml;
using System.Xml.Serialization;

namespace RenroNex.Helpers
{
    public static class XMLParseHelper
    {
        public static string ConverterObjectParaXML<T>(T obj)
        {
            XmlSerializer xmlSerializer = new XmlSerializer(typeof(T));

            using (MemoryStream memoryStream = new MemoryStream())
            {
                // UTF8Encoding(false) writes no byte-order mark, so the returned string does not
                // start with an invisible U+FEFF character.
                XmlWriterSettings xmlWriterSettings = new XmlWriterSettings
                {
                    Encoding = new UTF8Encoding(false),
                    Indent = true,
                    IndentChars = "\t",
                    NewLineChars = Environment.NewLine,
                    ConformanceLevel = ConformanceLevel.Document
                };

                using (XmlWriter xmlWriter = XmlWriter.Create(memoryStream, xmlWriterSettings))
                {
                    xmlSerializer.Serialize(xmlWriter, obj);
                }

                // The writer's using block has already ended here, so its buffered output is
                // flushed into the stream before ToArray copies it.
                string xml = Encoding.UTF8.GetString(memoryStream.ToArray());

                return xml;
            }
        }

        public static string ConverterObjXmlDtC(object objeto)
        {
            var objXmlp = new StringWriter();
            // Arguments: no known types, no limit on object-graph size (int.MaxValue), extension
            // data ignored, object references not preserved, and no surrogate.
            var serializer = new DataContractSerializer(objeto.GetType(), null, int.MaxValue, true, false, null);

            using (var xmlWriter = new XmlTextWriter(objXmlp))
            {
                serializer.WriteObject(xmlWriter, objeto);
            }
            // Read only after the writer's using block, which flushes everything into the
            // StringWriter.
            return objXmlp.ToString();
        }

        public static T ConverterXMLParaObject<T>(Stream xml)
        {
            XmlSerializer _xmlSerializer = new XmlSerializer(typeof(T));

            // Deserializes from the stream's current position.
            return (T)_xmlSerializer.Deserialize(xml);
        }

        public static T ConverterXMLBase64ParaObject<T>(string xml)
        {
            XmlSerializer _xmlSerializer = new XmlSerializer(typeof(T));

            // Throws FormatException when the text is not valid Base64.
            byte[] byteArray = Convert.FromBase64String(xml);
            MemoryStream _memoryStream = new MemoryStream(byteArray);

            return (T)_xmlSerializer.Deserialize(_memoryStream);
        }

        public static XmlDocument ConverterXMLBase64ParaXmlDocument(string xml)
        {
            byte[] byteArray = Convert.FromBase64String(xml);
            MemoryStream _memoryStream = new MemoryStream(byteArray);
            XmlDocument xmlDocument = new XmlDocument();
            xmlDocument.Load(_memoryStream);

            return xmlDocument;
        }

        /// <summary>
        /// Depth-first, pre-order search below node. Each child's name is tested before its
        /// descendants, so the first match in document order wins, and node itself is never tested.
        /// Returns null when nothing matches.
        /// </summary>
        public static XmlNode FindNodeByName(XmlNode node, string nodeName)
        {
            XmlNode retorno = null;

            foreach (XmlNode child in node.ChildNodes)
            {
                if (child.Name == nodeName)
                {
                    return child;
                }

                if (child.HasChildNodes)
                {
                    retorno = FindNodeByName(child, nodeName);
                    if (retorno != null)
                    {
                        return retorno;
                    }
                }
            }

            return retorno;
        }

        public static T ConverterXMLParaObjectSafe<T>(XmlNode xml) where T : new()
        {
            if (xml == null)
            {
                return default(T);
            }

            XmlDocument xmlDocument = new XmlDocument();
            // Reloading OuterXml makes this node the root of a fresh document, so the overload
            // below maps its children and attributes into T.
            xmlDocument.LoadXml(xml.OuterXml);

            return ConverterXMLParaObjectSafe<T>(xmlDocument);
        }

        public static T ConverterXMLParaObjectSafe<T>(XmlDocument doc) where T : new()
        {
            if (doc == null)
            {
                return default(T);
            }

            T retorno = new T();
            // The root element is not matched to a property itself; only its child elements and
            // attributes fill the new T.
            retorno = converterNodeSafe(retorno, doc.DocumentElement);
            return retorno;
        }

        public static T ConverterXMLBase64ParaObjectSafe<T>(string xml) where T : new()
        {
            // Null, empty or blank text gives default(T) instead of a decoding error.
            if (string.IsNullOrWhiteSpace(xml))
            {
                return default(T);
            }

            byte[] byteArray = Convert.FromBase64String(xml);
            MemoryStream _memoryStream = new MemoryStream(byteArray);
            XmlDocument xmlDocument = new XmlDocument();
            xmlDocument.Load(_memoryStream);

            return ConverterXMLParaObjectSafe<T>(xmlDocument);
        }

        private static T converterNodeSafe<T>(T obj, XmlNode node)
        {
            if (obj == null || node == null)
            {
                return default(T);
            }

            // Children are applied before attributes, so when both map to the same property the
            // attribute's value is the one kept.
            if (node.HasChildNodes)
            {
                tratarChildren(obj, node.ChildNodes);
            }

            if (node.Attributes != null)
            {
                tratarAtrributes(obj, node.Attributes);
            }

            return obj;
        }

        private static T tratarChildren<T>(T obj, XmlNodeList filhos)
        {
            if (obj == null || filhos == null)
            {
                return default(T);
            }

            foreach (XmlNode node in filhos)
            {
                // Looks up the property by its declared element name first, then by the property
                // name itself. Unmatched or read-only properties are skipped, so unknown elements
                // are ignored.
                PropertyInfo propTemporario = ReflectionHelper.GetPropertyInfoByElementName(obj, node.Name) ?? ReflectionHelper.GetPropertyInfo(obj, node.Name);
                if (propTemporario != null && propTemporario.CanWrite)
                {
                    tratarProperty(obj, propTemporario, node);
                }
            }

            return obj;
        }

        private static T tratarAtrributes<T>(T obj, XmlAttributeCollection attributes)
        {
            if (obj == null || attributes == null)
            {
                return default(T);
            }

            foreach (XmlAttribute attribute in attributes)
            {
                // A null result is passed on as is; tratarProperty returns at once for a null
                // PropertyInfo, which drops unmatched attributes.
                PropertyInfo propTemporario = ReflectionHelper.GetPropertyInfoByAttributeName(obj, attribute.Name);

                tratarProperty(obj, propTemporario, attribute);
            }

            return obj;
        }

        private static T tratarProperty<T>(T obj, PropertyInfo info, XmlNode node)
        {
            if (obj == null || info == null)
            {
                return default(T);
            }

            object valueTemporario = null;

            // For enumerable properties, an existing list is reused or a new one is created, and
            // each child element becomes one item of the element type. Items are appended, so
            // entries already in the list stay.
            if (info.PropertyType.ImplementsGenericType<IEnumerable>())
            {
                var lista = info.GetValue(obj, null) ?? Activator.CreateInstance(info.PropertyType);
                var tipoItem = info.PropertyType.GetEnumerableType();

                if (node.HasChildNodes)
                {
                    foreach (XmlNode nodeItem in node.ChildNodes)
                    {
                        (lista as IList).Add(createInstanceTypeNode(tipoItem, nodeItem));
                    }
                }

                valueTemporario = lista;
            }
            else
            {
                valueTemporario = createInstanceTypeNode(info.PropertyType, node);
            }

            // atribuição propersafe do valor
            ReflectionHelper.SetValueSafe(obj, info.Name, valueTemporario);

            return obj;
        }

        private static object createInstanceTypeNode(Type tipo, XmlNode node)
        {
            if (tipo == null || node == null)
            {
                return null;
            }

            object valueTemporario = null;

            // These types keep the raw text here and are converted at the end: enums by
            // Enum.Parse, the others by Convert.ChangeType with en-US rules, so "12.50" becomes
            // 12.5.
            if (tipo == typeof(System.String) ||
                tipo == typeof(System.Decimal) ||
                tipo == typeof(System.Int32) ||
                tipo == typeof(System.Double) || 
                tipo.IsEnum
               )
            {
                valueTemporario = (node.InnerText);
            }
            else if (tipo == typeof(System.Boolean))
            {
                // When ToIntNullable yields a number, that int is converted, so zero becomes false
                // and any other value true. Otherwise the text itself is converted, which accepts
                // "true" or "false" in any letter case.
                valueTemporario = (object)node.InnerText.ToIntNullable() ?? node.InnerText;
            }
            else if (tipo == typeof(System.TimeSpan))
            {
                int hora;
                int minuto;
                int segundo;

                // Reads the first six characters as HHmmss, so "143005" gives 14:30:05. A
                // non-numeric pair returns null, and text shorter than six characters makes
                // Substring throw ArgumentOutOfRangeException.
                if (!int.TryParse(node.InnerText.ToString().Substring(0, 2), out hora) ||
                    !int.TryParse(node.InnerText.ToString().Substring(2, 2), out minuto) ||
                    !int.TryParse(node.InnerText.ToString().Substring(4, 2), out segundo)
                   )
                {
                    return null;
                }

                valueTemporario = (new TimeSpan(hora, minuto, segundo));
            }
            else if (tipo == typeof(System.DateTime))
            {
                // The full date-time form is read with the XML date rules, so fractional seconds
                // and a zone offset are accepted.
                if (System.Text.RegularExpressions.Regex.IsMatch(node.InnerText.ToString(), @"\d{4}-\d{2}-\d{2}T\d{2}:\d{2}:\d{2}"))
                {
                    valueTemporario = (XmlConvert.ToDateTime(node.InnerText.ToString(), XmlDateTimeSerializationMode.RoundtripKind));
                }
                else if (System.Text.RegularExpressions.Regex.IsMatch(node.InnerText.ToString(), @"\d{4}-\d{2}-\d{2}"))
                {
                    // The patterns are not anchored, so they only require such a date somewhere in
                    // the text. ParseExact still needs the whole text to be exactly in yyyy-MM-dd
                    // form.
                    valueTemporario = (DateTime.ParseExact(node.InnerText.ToString(), "yyyy-MM-dd", System.Threading.Thread.CurrentThread.CurrentCulture));
                }
                else
                {
                    // Text that matches neither form becomes DateTime.MinValue.
                    valueTemporario = (new DateTime());
                }
            }
            else if (tipo == typeof(System.Xml.XmlDocument))
            {
                // Only the element's first child is loaded, with whitespace kept; an element with
                // no children yields an empty document.
                XmlDocument xmlDoc = new XmlDocument();
                xmlDoc.PreserveWhitespace = true;
                if (node.FirstChild != null)
                {
                    xmlDoc.LoadXml(node.FirstChild.OuterXml);
                }
                valueTemporario = xmlDoc;
            }
            else
            {
                // Any other type needs a parameterless constructor and is filled recursively from
                // this node's children and attributes.
                var obj = Activator.CreateInstance(tipo);
                valueTemporario = converterNodeSafe(obj, node);
            }

            if (tipo.IsEnum)
            {
                return Enum.Parse(tipo, valueTemporario.ToString());
            }
            else
            {
                // Values that already have the target type, such as TimeSpan, XmlDocument or
                // nested objects, pass through unchanged. Strings are parsed with the en-US
                // culture.
                return Convert.ChangeType(valueTemporario, tipo, CULTURA_CONVERSAO);
            }
        }

        /// <summary>
        /// Fixed culture for the final ChangeType, so number parsing does not depend on the
        /// machine's regional settings.
        /// </summary>
        private static CultureInfo CULTURA_CONVERSAO = new CultureInfo("en-US");
    }
}
