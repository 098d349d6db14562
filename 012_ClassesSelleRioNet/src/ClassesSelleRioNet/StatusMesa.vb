' Table states. Only the first is numbered, so the others take the values 1 to 4.
Namespace ClassesMisterChefNet
Public Enum StatusMesa
    EmLancamento=0
    JaLancada
    Fechada
    NaoExiste
    CaixaNaoFoiAberto
End Enum
End Namespace
