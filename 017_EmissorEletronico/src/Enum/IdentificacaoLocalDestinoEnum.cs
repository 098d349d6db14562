/*
 * Three destination scopes numbered 1 to 3, so the default 0 matches no member.
 */
namespace EmissorEletronico.Enum
{
    public enum IdentificacaoLocalDestinoEnum
    {
        OperacaoInterna = 1,
        OperacaoInterestadual = 2,
        OperacaoComExterior = 3
    }
}
