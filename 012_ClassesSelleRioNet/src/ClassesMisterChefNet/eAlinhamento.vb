Namespace ClassesMisterChefNet
    ''' <summary>Alinhamento do texto de largura fixa (Util.Conversoes.Formata_Texto_Fixo).</summary>
    Public Enum eAlinhamento
        Esquerda = 1
        Centralizado = 2
        Direita = 3
    End Enum
End Namespace
