Namespace ClassesMisterChefNet
''' <summary>
''' Default value 0 means item 8 is blocked; SemBloqueio is 3.
''' </summary>
Public Enum BloqueioPaf
    RequisitoXXVIII_Item8_Bloqueado = 0
    RequisitoXXVIII_Item7_Bloqueado = 1
    RequisitoXXVIII_Item7_Item8_Bloqueados = 2
    SemBloqueio = 3
    ' The states the sale screens test (PAF subscription and ECF). VerificaBloqueioPafRequisitoXXVIII
    ' reports none of them, so a test for one of them is never passed.
    NaoBloqueado = 4
    Liberado = 5
    SomenteRequesitoXXVIII = 6
    LancaLeituras = 7
    BloqueioPaf763 = 8
    FatorVencido = 9
    EcfDesligado = 10
    Bloqueio_Paf_Vencimento_Renovacao = 11
    PDV_Cliente_Nao_Bloqueiado_Modo_Consulta = 12
    PDV_Cliente_Bloqueiado_Ultrapassagem_Assinatura_Modo_Consultas_OU_Devolucao = 13
    PDV_Assinatura_Expirada_E_PAF_Registrado_Critico = 14
End Enum
End Namespace
