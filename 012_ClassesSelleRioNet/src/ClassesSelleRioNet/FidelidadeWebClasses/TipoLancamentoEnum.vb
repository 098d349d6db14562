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
    ' the queued entries under the names the sale screens give them
    EstornarPonto = Estorno
    Controle_Estornar_Ponto = Estorno
    CupomEstornar = Estorno
    CancelarPontos = Cancelado
End Enum
End Namespace
