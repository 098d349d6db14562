Namespace ClassesMisterChefNet.FidelidadeWebClasses
''' <summary>
''' Numbering starts at 1; 0 is not a valid entry type.
''' </summary>
Public Enum TipoLancamentoEnum
    Compra = 1
    Resgate = 2
    Estorno = 3
    Expirado = 4
    Cancelado = 5
    AjusteResgate = 6
End Enum
End Namespace
