Imports System.Net
Imports Newtonsoft.Json
Imports ClassesMisterChefNet.Configuracoes

Namespace ClassesMisterChefNet.FidelidadeWebClasses

''' <summary>
''' One line of the customer's points statement on the loyalty service.
''' </summary>
Public Class ItensExtrato
    Public NumeroDocumentoVenda As String
    Public Cpf As String
    Public DataVenda As Date
    Public PontosConcedidos As Integer
    Public PontosUtilizados As Integer
    Public PontosCancelados As Integer
End Class

''' <summary>
''' Calls of the loyalty web service (Config_Fidelidade_EnderecoServico) made by the back-office screens.
''' </summary>
Public Class FidelidadeWebMetodos

    Private ComCLS As ClasseFuncoesGerais

    Public Sub New(ByVal ComCLS As ClasseFuncoesGerais)
        Me.ComCLS = ComCLS
    End Sub

    ''' <summary>
    ''' The store's statement between the two dates of Datas (start, end), posted as JSON to the service's ConsultarExtrato.
    ''' </summary>
    Public Function ConsultarExtrato(ByVal Datas As List(Of String)) As List(Of ItensExtrato)
        Dim dados As New DadosClienteDTO
        dados.Cpf = ""
        dados.DominioId = Config.Config_Fidelidade_DominioId
        dados.LojaId = Config.Config_Fidelidade_LojaId
        dados.Token = Config.Config_Fidelidade_TokenServico
        dados.dataInicio = CDate(Datas(0))
        dados.dataFim = CDate(Datas(1))
        Using cliente As New WebClient
            cliente.Headers(HttpRequestHeader.ContentType) = "application/json"
            Dim resposta As String = cliente.UploadString(Config.Config_Fidelidade_EnderecoServico.TrimEnd("/"c) & "/ConsultarExtrato", JsonConvert.SerializeObject(dados))
            Return JsonConvert.DeserializeObject(Of List(Of ItensExtrato))(resposta)
        End Using
    End Function

End Class
End Namespace
