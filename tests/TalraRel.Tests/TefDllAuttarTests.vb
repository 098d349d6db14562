Imports System.IO
Imports System.Windows.Forms
Imports Xunit

''' <summary>
''' Card payment through the DLL TEF Auttar (BellaTo) chosen in the TEF settings, against the
''' client library's stand-in (stubs/native/ctfclient.c), whose transactions are kept in
''' CTFClient.txt in the working folder; the store's card brands hold the stand-in's network.
''' </summary>
Public Class TefDllAuttarTests
    Implements IDisposable

    Private Const Transacoes As String = "CTFClient.txt"
    Private ReadOnly tefAntes As ClassesMisterChefNet.ConfiguracoesTefDll
    Private ReadOnly bandeirasAntes As Data.DataTable
    Private ReadOnly venda As Guid = Guid.NewGuid()

    Public Sub New()
        Tela.Retaguarda()
        tefAntes = Config.ConfiguracaoTefDll
        bandeirasAntes = Config.DtBandeirasCartao
        ' Auttar chosen in the TEF settings with the stand-in's network among its brands, loaded as
        ' the start loads them (LerConfiguracoesTefDll)
        Ambiente.Consulta("UPDATE [ConfiguracoesTef] SET [TefSelecionado] = CASE WHEN [NomeTef] = 'AUTTAR' THEN 1 ELSE 0 END; " &
                          "UPDATE [ConfiguracoesTef] SET [Servidor] = 'localhost', [CodigoLoja] = 1, [NumeroTerminal] = 1, [Porta] = 4096, [Estabelecimento] = 1 WHERE [NomeTef] = 'AUTTAR'; " &
                          "DELETE FROM [BandeirasCartaoAuttar] WHERE [COD_AUTRZ] = '999'; INSERT INTO [BandeirasCartaoAuttar] ([COD_BANDEIRA], [NOME_BANDEIRA], [COD_AUTRZ], [NOME_AUTRZ]) VALUES (31, 'CREDITO CTF', '999', 'REDE CTF LOCAL')")
        ComCLS.LerConfiguracoesTefDll(Config.ConexaoDados)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        TefSitefTests.Restaura()
        Ambiente.Consulta("UPDATE [ConfiguracoesTef] SET [Servidor] = NULL, [CodigoLoja] = 0, [NumeroTerminal] = 0, [Porta] = 0, [Estabelecimento] = NULL WHERE [NomeTef] = 'AUTTAR'")
        Config.ConfiguracaoTefDll = tefAntes
        Config.DtBandeirasCartao = bandeirasAntes
        Ambiente.Consulta("DELETE FROM [BandeirasCartaoAuttar] WHERE [COD_AUTRZ] = '999'")
        Ambiente.Consulta("DELETE FROM [PagamentoTefDll] WHERE [GuidVenda] = '" & venda.ToString() & "'")
        Tela.Fim()
    End Sub

    ' The delivery payment's TEF (Frm_Vendas_Entrega_Pagamento_2.ExecutarTEF)
    ' charges the 11,50 owed by credit card: the operator takes the amount offered and picks credit;
    ' the host approves it, the payment is stored with the host's NSU, brand and slip, and the
    ' delivery's closing confirms it at the host
    <Fact>
    Public Sub EntregaPagaNoCreditoAuttar()
        Dim antes = If(File.Exists(Transacoes), File.ReadAllLines(Transacoes).Length, 0)
        Dim textos As New List(Of String)
        Dim operador As New Timer With {.Interval = 200}
        AddHandler operador.Tick, Sub()
                                      For Each f In Application.OpenForms.Cast(Of Form)().Where(Function(x) x.Visible).ToList()
                                          If f.GetType().Name = "MessageBoxForm" Then
                                              textos.Add(CStr(Tela.Membro(f, "msgbox_text")))
                                              CType(Tela.Membro(f, "buttons"), Button())(0).PerformClick()
                                          ElseIf TypeOf f Is BellaTo.UI.frmValorPagamento Then
                                              ' the amount offered, as Continua takes it
                                              CType(Tela.Membro(f, "btnContinua"), Button).PerformClick()
                                          ElseIf TypeOf f Is BellaTo.UI.frmSelecionaGenerica Then
                                              ' 2 - CARTÃO DE CRÉDITO
                                              f.GetType().GetMethod("OnKeyDown", Tela.Flags).Invoke(f, {New KeyEventArgs(Keys.D2)})
                                          End If
                                      Next
                                  End Sub
        Dim total As Decimal = 11.5D
        Dim feito As Boolean
        operador.Start()
        Try
            Using tela As New Form
                feito = FuncoesDados.ProcessarTefViaDll("5120", venda, 0D, 0D, total, tela, False, "")
                FuncoesDados.ConfirmarTransacaoTefViaDll(True, "01", "5120", tela)
            End Using
        Finally
            operador.Dispose()
        End Try
        Dim diag = String.Join(" / ", textos)
        Assert.True(feito, diag)
        ' nsu;operation;cents;authorisation;date;time;number;document;state;cancelled nsu
        Dim transacao = Assert.Single(File.ReadAllLines(Transacoes).Skip(antes)).Split(";"c)
        Assert.Equal({"112", "1150", "01", "5120", "CONFIRMADA"}, {transacao(1), transacao(2), transacao(6), transacao(7), transacao(8)})
        Dim pagamento = Ambiente.Consulta("SELECT [ValorPago], [NsuHost], [CodigoBandeiraCartao], [BandeiraCartao], [ComprovanteCliente], [FormaPagamento] FROM [PagamentoTefDll] WHERE [GuidVenda] = '" & venda.ToString() & "'")
        Assert.Equal(1, pagamento.Rows.Count)
        Assert.Equal(11.5D, CDec(pagamento.Rows(0)("ValorPago")))
        Assert.Equal(transacao(0), CStr(pagamento.Rows(0)("NsuHost")))
        Assert.Equal({"31", "CREDITO CTF", "112"}, {CStr(pagamento.Rows(0)("CodigoBandeiraCartao")), CStr(pagamento.Rows(0)("BandeiraCartao")), CStr(pagamento.Rows(0)("FormaPagamento"))})
        Assert.Contains("NSU " & transacao(0), CStr(pagamento.Rows(0)("ComprovanteCliente")))
        Assert.Contains("VALOR R$ 11,50", CStr(pagamento.Rows(0)("ComprovanteCliente")))
    End Sub

    ' A card the host approves whose network is not among the store's brands: the payment is still
    ' stored with the host's NSU and confirmed at the host
    <Fact>
    Public Sub EntregaPagaNoCreditoAuttarDeRedeNaoCadastrada()
        Ambiente.Consulta("DELETE FROM [BandeirasCartaoAuttar] WHERE [COD_AUTRZ] = '999'")
        ComCLS.LerConfiguracoesTefDll(Config.ConexaoDados)
        Dim antes = If(File.Exists(Transacoes), File.ReadAllLines(Transacoes).Length, 0)
        Dim feito As Boolean
        Dim textos = TefSitefTests.Conduz(Sub()
                                              Using tela As New Form
                                                  feito = FuncoesDados.ProcessarTefViaDll("5121", venda, 0D, 0D, 11.5D, tela, False, "")
                                                  FuncoesDados.ConfirmarTransacaoTefViaDll(True, "01", "5121", tela)
                                              End Using
                                          End Sub, New Queue(Of String)({"2"}))
        Assert.True(feito, String.Join(" / ", textos))
        Dim transacao = Assert.Single(File.ReadAllLines(Transacoes).Skip(antes)).Split(";"c)
        Assert.Equal("CONFIRMADA", transacao(8))
        Dim pagamento = Ambiente.Consulta("SELECT [NsuHost] FROM [PagamentoTefDll] WHERE [GuidVenda] = '" & venda.ToString() & "'")
        Assert.Equal(transacao(0), CStr(Assert.Single(pagamento.Rows.Cast(Of Data.DataRow)())("NsuHost")))
    End Sub

End Class
