''' <summary>
''' Os códigos de ícone e botões de MontaMsgBoxLocal pelo nome (2 = aviso com OK).
''' </summary>
Public Enum TipoMsgBox
    ExclamacaoOK = 2
End Enum
