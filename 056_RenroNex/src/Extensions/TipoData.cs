/*
 * Date/time kinds, where Data shares ApenasData's value as an alias.
 */
namespace RenroNex.Extensions
{
    public enum TipoData { ApenasData = 0, ApenasHoras = 1, DataHora = 2, Data = ApenasData }
}
