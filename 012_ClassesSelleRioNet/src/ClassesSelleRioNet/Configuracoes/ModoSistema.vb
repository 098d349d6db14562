Namespace ClassesMisterChefNet.Configuracoes
    ''' <summary>
    ''' Numbering starts at 1, so an uninitialized value of 0 matches no mode.
    ''' </summary>
    Public Enum ModoSistema
        Pdv = 1
        Retaguarda = 2
        PED = 3
        NFe = 4
        NFCe = 5
        Comanda = 6
        Terminais = 7
        X64 = 8
        RecebimentoTefComanda = 9
        PedidoCaptura = 10
        SAT = 11
    End Enum


End Namespace
