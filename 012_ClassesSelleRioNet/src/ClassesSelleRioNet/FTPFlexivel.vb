' Shared state used elsewhere: ComCLS, a single ClasseFuncoesGerais instance, and two SQL Server
' connection strings with pooling turned off. Both strings are built once from
' Configuracoes.Config when the class is first used, so later setting changes are not reflected.
Namespace ClassesMisterChefNet
Public Class FTPFlexivel

#Region "Componentes"

    Public Shared ComCLS As New ClasseFuncoesGerais()
    Public Shared redeConfigSemTimeout As String = ("data source=" & Configuracoes.Config.ServidorDadosLocal & ";DataBase=" & Configuracoes.Config.BancoDadosLocal & ";UID=" & Configuracoes.Config.UsuarioDadosLocal & "; pwd=" & Configuracoes.Config.SenhaDadosLocal & ";Pooling = false;")
    Public Shared redeConfigTimeout As String = ("data source=" & Configuracoes.Config.ServidorDados & ";DataBase=" & Configuracoes.Config.BancoDados & ";UID=" & Configuracoes.Config.UsuarioDados & "; pwd=" & Configuracoes.Config.SenhaDados & ";Pooling = false;")
    Public Shared acessoOk As Boolean
    Public Shared ExisteRegistro As Boolean

#End Region

End Class
End Namespace
