' Abstract base for dedicated TEF communicators that only forwards its constructor arguments to
' TEFCommunicatorBase.
Imports ClassesSelleRioNet.Extensoes

Namespace ClassesMisterChefNet
Public MustInherit Class TEFDedicadoCommunicator
    Inherits TEFCommunicatorBase

    Protected Sub New(ComCLS As ClasseFuncoesGerais, configuracao As ConfiguracaoTEF)
        MyBase.New(ComCLS, configuracao)
    End Sub
End Class
End Namespace
