/*
 * Four groups numbered from 1, so the default value 0 names none.
 */
namespace EmissorEletronico.Enum
{
    public enum GrupoPisCofinsEnum
    {
        NaoTributado = 1,
        Quantidade = 2,
        Aliquota = 3,
        Outros = 4
    }
}
