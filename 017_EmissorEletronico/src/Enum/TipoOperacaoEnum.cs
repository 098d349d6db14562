using System.ComponentModel;
namespace EmissorEletronico.Enum
{
    public enum TipoOperacaoEnum
    {
        [Description("Todos")]
        Todos = -1,
        [Description("Entrada")]
        Entrada = 0,
        [Description("Saída")]
        Saida = 1
    }
}
