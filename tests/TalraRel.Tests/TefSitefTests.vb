Imports System.IO
Imports System.Data
Imports System.Windows.Forms
Imports Xunit

''' <summary>
''' TEF by DLL with SiTef chosen in the TEF settings (061's Sitef), against the client library's
''' stand-in (stubs/native clisitef.c), whose transactions are CliSiTef.txt in the working folder.
''' The settings and the card brands are in their tables and loaded as the start loads them; 061's
''' screens are answered as the operator answers them.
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
        Restaura()
        Config.ConfiguracaoTefDll = tefAntes
        Config.DtBandeirasCartao = bandeirasAntes
        Tela.Fim()
    End Sub

    ''' <summary>
    ''' SiTef chosen in the TEF settings, on the server given, with its credit card brand (3) among
    ''' its card brands, loaded as the start loads them (LerConfiguracoesTefDll).
    ''' </summary>
    Friend Shared Sub Configura(ByVal servidor As String)
        Ambiente.Consulta("UPDATE [ConfiguracoesTef] SET [TefSelecionado] = CASE WHEN [NomeTef] = 'SITEF' THEN 1 ELSE 0 END; " &
                          "UPDATE [ConfiguracoesTef] SET [Servidor] = '" & servidor & "', [CodigoLoja] = 1, [NumeroTerminal] = 1, [Porta] = 4096 WHERE [NomeTef] = 'SITEF'; " &
                          "DELETE FROM [BandeirasCartao]; INSERT INTO [BandeirasCartao] ([Tef], [CodigoBandeira], [Descricao], [Tipo]) SELECT [Id], 3, 'CREDITO TEF', 2 FROM [ConfiguracoesTef] WHERE [NomeTef] = 'SITEF'")
        ComCLS.LerConfiguracoesTefDll(Config.ConexaoDados)
    End Sub

    ''' <summary>The TEF settings as the database's setup leaves them: the traditional TEF chosen, no card brands.</summary>
    Friend Shared Sub Restaura()
        Ambiente.Consulta("UPDATE [ConfiguracoesTef] SET [TefSelecionado] = CASE WHEN [NomeTef] = 'Outros' THEN 1 ELSE 0 END; " &
                          "UPDATE [ConfiguracoesTef] SET [Servidor] = NULL, [CodigoLoja] = 0, [NumeroTerminal] = 0, [Porta] = 0 WHERE [NomeTef] = 'SITEF'; DELETE FROM [BandeirasCartao]")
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

    ' And 054's card payment by DLL: a delivery sale of 25,00 paid by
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

    ' 054's card payment by DLL: NFCeBalcaoTests' counter sale of 11,50 paid on the payment screen's
    ' TEF item (F11) with SiTef chosen: the amount offered and the credit card chosen, the card's last
    ' digits typed in the library's dialogue; the note is authorised, the slip naming the library's
    ' NSU goes to the till's printer, the library holds the 11,50 confirmed, and the sale ends paid by
    ' card with no payment left pending
    <Fact>
    Public Sub BalcaoPagoNoCreditoPelaDll()
        Dim antes = If(File.Exists("CliSiTef.txt"), File.ReadAllLines("CliSiTef.txt"), {})
        Dim spool = If(Directory.Exists("C:/Ms/Spool"), Directory.GetFiles("C:/Ms/Spool"), {})
        Dim mensagens, textos As New List(Of String)
        Dim certificado = "LOJA DLL " & Guid.NewGuid().ToString("N").Substring(0, 8).ToUpper()
        Using New NFCeBalcaoTests()
            Tela.Pdv("128")
            CertificadoDeTeste.PoeNaLoja(certificado)
            Try
                Ambiente.Consulta("UPDATE [Lojas] SET [NOMECERTIFICADO] = 'CN=" & certificado & "' WHERE [Código Loja] = 1; " &
                                  "INSERT INTO [Cartões Crédito] ([Código Cartão], [Nome Cartão], [Loja], [Tipo Cartão], [No Dias], [Desconto], [Fechar Data Caixa], [OperadoraCartao]) VALUES (993, 'CREDITO TEF', 1, 'CRÉDITO', 30, 0, 0, '3')")
                mensagens = NFCeBalcaoTests.VendeEPaga(400, Sub(f) f.BeginInvoke(New Action(Sub() textos = Conduz(Sub() f.GetType().GetMethod("btnMenuTEFPadrao_ItemClick", Tela.Flags).Invoke(f, {Nothing, Nothing}), New Queue(Of String)({"2", "4321"})))))
            Finally
                CertificadoDeTeste.Remove("CN=" & certificado)
                Ambiente.Consulta("DELETE FROM [Cartões Crédito] WHERE [Código Cartão] = 993")
            End Try
            Dim diag = String.Join(" / ", mensagens.Concat(textos))
            Dim transacao = Assert.Single(File.ReadAllLines("CliSiTef.txt").Except(antes)).Split(";"c)
            Assert.True({"CREDITO", "11,50", "CONFIRMADA"}.SequenceEqual(transacao.Skip(1).Take(3)), String.Join(";", transacao) & ": " & diag)
            Assert.Contains(Directory.GetFiles("C:/Ms/Spool").Except(spool), Function(a) File.ReadAllText(a).Contains("NSU " & transacao(0)))
            ' the sale left the open table, paid by card in the register, with no card payment left pending
            Assert.Equal(0, Ambiente.Consulta("SELECT 1 FROM [Movimentação] WHERE [Código Produto] IN (992831, 992832)").Rows.Count)
            Assert.Equal(11.5D, CDec(Ambiente.Consulta("SELECT [Valor Total] FROM [Recebimentos] WHERE [Nº Caixa] = 128 AND [Cartão] = 1").Rows(0)(0)))
            Assert.Equal(0, Ambiente.Consulta("SELECT 1 FROM [PagamentoTefDll] WHERE [GuidVenda] IN (SELECT [GuidVenda] FROM [Produto] WHERE [Nº Caixa] = 128)").Rows.Count)
        End Using
    End Sub

    ' The error path: the settings name no server: the library refuses the communication, the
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
