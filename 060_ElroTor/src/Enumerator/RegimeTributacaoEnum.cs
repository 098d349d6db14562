/*
 * Tax regime options, pinned explicitly to values 0 and 1.
 */
namespace ElroTor.Enumerator
{
    public enum RegimeTributacaoEnum
    {
       SimplesNacional = 0,
       RegimeNormal = 1
    }
}
