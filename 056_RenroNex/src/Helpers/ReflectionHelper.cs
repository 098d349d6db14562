using System.Linq;
using System.Reflection;
using System.Xml.Serialization;

namespace RenroNex.Helpers
{
    /// <summary>
    /// Finds a property of an object by its name or by the XML name XmlSerializer gives it.
    /// </summary>
    public static class ReflectionHelper
    {
        public static PropertyInfo GetPropertyInfo(object obj, string nome)
        {
            return obj.GetType().GetProperty(nome);
        }

        /// <summary>
        /// The property marked [XmlElement] with that element name (or with none, under its own name).
        /// </summary>
        public static PropertyInfo GetPropertyInfoByElementName(object obj, string nome)
        {
            return obj.GetType().GetProperties().FirstOrDefault(p => p.GetCustomAttributes(typeof(XmlElementAttribute), true)
                .Cast<XmlElementAttribute>().Any(a => (string.IsNullOrEmpty(a.ElementName) ? p.Name : a.ElementName) == nome));
        }

        /// <summary>
        /// The property marked [XmlAttribute] with that attribute name (or with none, under its own name).
        /// </summary>
        public static PropertyInfo GetPropertyInfoByAttributeName(object obj, string nome)
        {
            return obj.GetType().GetProperties().FirstOrDefault(p => p.GetCustomAttributes(typeof(XmlAttributeAttribute), true)
                .Cast<XmlAttributeAttribute>().Any(a => (string.IsNullOrEmpty(a.AttributeName) ? p.Name : a.AttributeName) == nome));
        }

        /// <summary>
        /// Sets the property when the object has it and it can be written.
        /// </summary>
        public static void SetValueSafe(object obj, string nomePropriedade, object valor)
        {
            PropertyInfo propriedade = GetPropertyInfo(obj, nomePropriedade);

            if (propriedade != null && propriedade.CanWrite)
                propriedade.SetValue(obj, valor, null);
        }
    }
}
