' Nests one two-member enumeration; implicitly Produto is 0 and Desconto is 1.
Imports Microsoft.VisualBasic

Public Class EnumFidelidadeWeb

    Public Enum eTipoOferta
        Produto
        Desconto
    End Enum

End Class
