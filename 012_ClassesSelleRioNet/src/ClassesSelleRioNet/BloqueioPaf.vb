Namespace ClassesMisterChefNet
''' <summary>
''' Default value 0 means item 8 is blocked; SemBloqueio is 3.
''' </summary>
Public Enum BloqueioPaf
    RequisitoXXVIII_Item8_Bloqueado = 0
    RequisitoXXVIII_Item7_Bloqueado = 1
    RequisitoXXVIII_Item7_Item8_Bloqueados = 2
    SemBloqueio = 3
End Enum
End Namespace
