' Sales order print choice, valued 0 to 2: non-fiscal, A4, or none.
Namespace ClassesMisterChefNet
Public Enum TipoImpressaoPedidoVenda
    ImprimirNaoFiscal = 0
    ImprimirA4 = 1
    NaoImprimir = 2
End Enum
End Namespace
