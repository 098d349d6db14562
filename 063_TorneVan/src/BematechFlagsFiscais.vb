''' <summary>
''' Bit flags, each a distinct power of two from 1 to 128, so several combine in one Integer.
''' </summary>
<Flags()> Public Enum BematechFlagsFiscais As Integer
    CupomFiscalAberto = 1
    FechamentoDasFormasDePagamentoIniciado = 2
    HorarioDeVeraoHabilitado = 4
    JaHouveReducaoZNoDia = 8
    ValorNaoUtilizadoNosRetornos = 16
    PermiteCancelamentoDoCupomFiscal = 32
    ValorNaoUtilizadoNosRetornos1 = 64
    MemoriaFiscalSemEspaço = 128
End Enum
