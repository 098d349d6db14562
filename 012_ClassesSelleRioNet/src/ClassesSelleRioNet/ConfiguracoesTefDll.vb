Namespace ClassesMisterChefNet
    ''' <summary>
    ''' Uma linha de Configuracoes_Tef_Seleciona: o TEF por DLL (SiTef, Auttar ...) e seus dados de conexão.
    ''' </summary>
    Public Class ConfiguracoesTefDll
        Public Property Id As Integer
        Public Property NomeTef As String
        Public Property CodigoLoja As String
        Public Property Servidor As String
        Public Property NumeroTerminal As String
        Public Property NumeroVias As Integer
        Public Property TefSelecionado As Boolean
        Public Property Porta As String
        Public Property Estabelecimento As String
        Public Property Protocolo As String
        Public Property HabilitarCieloPremia As Boolean
        Public Property PermitirCreditoParcelado As Boolean

        ' A lista de TEFs das configurações mostra o nome.
        Public Overrides Function ToString() As String
            Return NomeTef
        End Function
    End Class
End Namespace
