using RenroNex;
using System.Xml.Serialization;

namespace ElroTor.XML.Venda
{
    /// <summary>
    /// Dados do cofins nao tributado
    /// </summary>
    public class CofinsNaoTributado : CofinsBase
    {
    }
}
