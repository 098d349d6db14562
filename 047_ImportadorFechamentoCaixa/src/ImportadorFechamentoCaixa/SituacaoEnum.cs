/*
 * Processing states, with fixed numeric values from zero to three.
 */
namespace ImportadorFechamentoCaixa
{
    public enum SituacaoEnum { Pendente = 0, Concluido = 1, Erro = 2, Bloqueado = 3}
}
