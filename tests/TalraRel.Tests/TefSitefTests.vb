Imports System.IO
Imports System.Data
Imports System.Windows.Forms
Imports Xunit

''' <summary>
''' TEF by DLL with SiTef chosen in the TEF settings (061's Sitef), against the client library's
''' stand-in (stubs/native clisitef.c), whose transactions are CliSiTef.txt in the working folder.
''' The settings and the card types are set as the start leaves them; 061's screens are answered as
''' the operator answers them.
''' </summary>
Public Class TefSitefTests
    Implements IDisposable

    Private ReadOnly tefAntes As ClassesMisterChefNet.ConfiguracoesTefDll
    Private ReadOnly bandeirasAntes As DataTable

    Public Sub New()
        Tela.Retaguarda()
        tefAntes = Config.ConfiguracaoTefDll
        bandeirasAntes = Config.DtBandeirasCartao
        Configura("localhost")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Config.ConfiguracaoTefDll = tefAntes
        Config.DtBandeirasCartao = bandeirasAntes
        Tela.Fim()
    End Sub

    ''' <summary>SiTef on the server given, and its credit card type (3) among the store's card types.</summary>
    Friend Shared Sub Configura(ByVal servidor As String)
        Config.ConfiguracaoTefDll = New ClassesMisterChefNet.ConfiguracoesTefDll With {.NomeTef = "SiTef", .Servidor = servidor, .CodigoLoja = "00000000", .NumeroTerminal = "SE000001", .Porta = "4096", .Protocolo = "", .Estabelecimento = "", .NumeroVias = 2}
        Dim bandeiras As New DataTable
        bandeiras.Columns.Add("CodigoBandeira")
        bandeiras.Columns.Add("Descricao")
        bandeiras.Columns.Add("Tipo", GetType(Integer))
        bandeiras.Rows.Add("3", "CREDITO TEF", 2)
        Config.DtBandeirasCartao = bandeiras
    End Sub

    ''' <summary>
    ''' Runs the action and answers what it shows: the password screen (with senhas), the card type and option
    ''' menus (by the digit), the typed fields (on the display, then Confirma) with the answers in
    ''' order, the amount screen with the amount it offers, and each message box with its first
    ''' button (OK / Yes), whose texts are returned.
    ''' </summary>
    Friend Shared Function Conduz(ByVal acao As Action, ByVal respostas As Queue(Of String), Optional ByVal senhas As Queue(Of String) = Nothing) As List(Of String)
        Dim textos As New List(Of String)
        Dim feitas As New HashSet(Of Form)
        Dim relogio As New Timer With {.Interval = 150}
        AddHandler relogio.Tick, Sub()
                                     For Each f In Application.OpenForms.Cast(Of Form)().Where(Function(x) x.Visible AndAlso Not feitas.Contains(x)).ToList()
                                         Select Case f.GetType().Name
                                             Case "MessageBoxForm"
                                                 feitas.Add(f)
                                                 textos.Add(CStr(Tela.Membro(f, "msgbox_text")))
                                                 CType(Tela.Membro(f, "buttons"), Button())(0).PerformClick()
                                             Case "frmValorPagamento"
                                                 feitas.Add(f)
                                                 CType(Tela.Membro(f, "btnContinua"), Button).PerformClick()
                                             Case "frmSelecionaGenerica"
                                                 feitas.Add(f)
                                                 f.GetType().GetMethod("OnKeyDown", Tela.Flags).Invoke(f, {New KeyEventArgs(CType(Keys.D0 + CInt(respostas.Dequeue()), Keys))})
                                             Case "frmOperacaoGenerica"
                                                 feitas.Add(f)
                                                 CType(Tela.Membro(f, "txtDisplay"), Control).Text = respostas.Dequeue()
                                                 CType(Tela.Membro(f, "btnConfirma"), Button).PerformClick()
                                             Case "FRM_Senha"
                                                 ' the same screen takes the operator's code, then the password
                                                 If senhas IsNot Nothing AndAlso senhas.Count > 0 Then Tela.Digita(f, senhas.Dequeue())
                                         End Select
                                     Next
                                 End Sub
        relogio.Start()
        Try
            acao()
        Finally
            relogio.Dispose()
        End Try
        Return textos
    End Function

    ''' <summary>
    ''' The delivery payment's card payment by TEF (FuncoesDados.ProcessarTefViaDll, as the delivery
    ''' payment screen's TEF item calls it) of the amount on sale document coo, paid by credit card
    ''' whose last digits are typed; returns whether it was paid and the boxes shown.
    ''' </summary>
    Friend Shared Function PagaNoCredito(ByVal venda As Guid, ByVal coo As String, ByVal valor As Decimal) As Tuple(Of Boolean, List(Of String))
        Dim pago As Boolean
        Dim textos As List(Of String)
        Using tela As New Form
            textos = Conduz(Sub() pago = FuncoesDados.ProcessarTefViaDll(coo, venda, 0D, 0D, valor, tela, False, ""), New Queue(Of String)({"2", "4321"}))
        End Using
        Return Tuple.Create(pago, textos)
    End Function

    ''' <summary>The stand-in's line of the transaction with this NSU: NSU;OPERACAO;VALOR;SITUACAO;DOCUMENTO;ORIGINAL.</summary>
    Friend Shared Function Transacao(ByVal nsu As String) As String()
        Return File.ReadAllLines("CliSiTef.txt").Select(Function(l) l.Split(";"c)).Single(Function(c) c(0) = nsu)
    End Function

    ' J-061-1, J-061-2, J-061-4 and 054's card payment by DLL: a delivery sale of 25,00 paid by
    ' credit card through SiTef: communication opened on the settings' server, the amount offered
    ' and the credit card chosen, the pinpad found, the card's last digits typed in the library's
    ' dialogue; the approved payment is stored for the sale with the library's NSU and slips, and
    ' the close of the delivery confirms it at the library
    <Fact>
    Public Sub PagamentoNoCreditoAprovadoEConfirmado()
        Dim venda = Guid.NewGuid()
        Dim pago As Tuple(Of Boolean, List(Of String))
        Dim linha As DataRow
        Try
            pago = PagaNoCredito(venda, "4701", 25D)
            linha = Ambiente.Consulta("SELECT * FROM [PagamentoTefDll] WHERE [GuidVenda] = '" & venda.ToString() & "'").Rows(0)
            Using tela As New Form
                FuncoesDados.ConfirmarTransacaoTefViaDll(True, "", "4701", tela)
            End Using
        Finally
            Ambiente.Consulta("DELETE FROM [PagamentoTefDll] WHERE [GuidVenda] = '" & venda.ToString() & "'")
        End Try
        Assert.True(pago.Item1, String.Join(" / ", pago.Item2))
        Dim nsu = CStr(linha("NsuHost"))
        Assert.Equal({nsu, "CREDITO", "25,00", "CONFIRMADA", "4701", ""}, Transacao(nsu))
        Assert.Equal(25D, CDec(linha("ValorPago")))
        Assert.Equal("CREDITO TEF", linha("BandeiraCartao"))
        Assert.Equal(CInt(BellaTo.Enumerator.FormaPagamentoEnum.CartaoCreditoSitef), CInt(linha("FormaPagamento")))
        For Each via In {"ComprovanteCliente", "ComprovanteEstabelecimento"}
            Assert.Contains("VALOR R$ 25,00", CStr(linha(via)))
            Assert.Contains("NSU " & nsu, CStr(linha(via)))
            Assert.Contains("************4321", CStr(linha(via)))
        Next
    End Sub

    ' J-061-1's error path: the settings name no server: the library refuses the communication, the
    ' operator is told so and nothing is charged
    <Fact>
    Public Sub ServidorEmBrancoRecusado()
        Configura("")
        Dim antes = If(File.Exists("CliSiTef.txt"), File.ReadAllText("CliSiTef.txt"), "")
        Dim pago As Tuple(Of Boolean, List(Of String)) = PagaNoCredito(Guid.NewGuid(), "4702", 25D)
        Assert.False(pago.Item1)
        Assert.Equal({"Endereço IP inválido ou não resolvido."}, pago.Item2)
        Assert.Equal(antes, If(File.Exists("CliSiTef.txt"), File.ReadAllText("CliSiTef.txt"), ""))
    End Sub

End Class
