using RenroNex;
using System.Xml.Serialization;

namespace ElroTor.XML.Venda
{
    /// <summary>
    /// Dados da cofins simples nacional
    /// </summary>
    public class CofinsSimplesNacional : CofinsBase
    {
    }
}
