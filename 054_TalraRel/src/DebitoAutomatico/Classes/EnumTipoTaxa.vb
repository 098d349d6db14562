Namespace DebitoAutomatico.Classes

''' <summary>
''' Fee type of a remittance record, as stored in TipoTaxa.
''' </summary>
Public Enum EnumTipoTaxa
    Franquia = 1
    Propaganda = 2
    CancelamentoFranquia = 3
    CancelamentoPropaganda = 4
End Enum

End Namespace
