' A module-level variable shares the currently selected sector across the application.
Imports System.Windows.Forms

Namespace ClassesMisterChefNet
Public Module GlobaisSetores

    Public SetorSelecionado As SetorTO

End Module
End Namespace
