Imports System.IO
Imports System.Windows.Forms
Imports Xunit

''' <summary>
''' Card payments through TEF at the till in PDV mode with NFC-e, against the TEF manager's
''' stand-in (stubs/Tef) on the exchange folder of the default [TEF Padrao] settings (PayGo,
''' C:\TEF_DIAL\), started and stopped here. The counter sale is NFCeBalcaoTests' (its products, store
''' and note numbers, on its till), with TEF in the licence as a passed check leaves it.
''' </summary>
Public Class TefTests
    Implements IDisposable

    Private Const Caixa As String = "128"
    Private Const Raiz As String = "C:/TEF_DIAL"
    Private Const Cartao As Integer = 991

    Private ReadOnly balcao As New NFCeBalcaoTests()
    Private ReadOnly gerenciador As Tef.GerenciadorTef

    Public Sub New()
        If Directory.Exists(Raiz) Then Directory.Delete(Raiz, True)
        gerenciador = New Tef.GerenciadorTef(Raiz)
        Licenca_TEF = True
        ' the credit card as the cards' register keeps it (30 days, no fee)
        Ambiente.Consulta("DELETE FROM [Cartões Crédito] WHERE [Código Cartão] = " & Cartao & "; INSERT INTO [Cartões Crédito] ([Código Cartão], [Nome Cartão], [Loja], [Tipo Cartão], [No Dias], [Desconto], [Fechar Data Caixa]) VALUES (" & Cartao & ", 'CREDITO TEF', 1, 'CRÉDITO', 30, 0, 0)")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        gerenciador.Dispose()
        Licenca_TEF = False
        Ambiente.Consulta("DELETE FROM [Cartões Crédito] WHERE [Código Cartão] = " & Cartao)
        FuncoesDados.CartoesCredito = New List(Of CartaoCredito)
        balcao.Dispose()
    End Sub

    ''' <summary>
    ''' Sells both products at the counter and, on the payment screen, pays the 11,50 with a credit
    ''' card (as the card chooser leaves it) through the screen's TEF item (Click_TEF_Padrao); the
    ''' consumer screen takes the default consumer. Returns the boxes shown.
    ''' </summary>
    Private Shared Function VendeNoCartao() As List(Of String)
        Return NFCeBalcaoTests.VendeEPaga(400,
            Sub(f)
                CType(Membro(f, "txtCartao"), Control).Text = "11,50"
                FuncoesDados.CartoesCredito = New List(Of CartaoCredito) From {New CartaoCredito With {.CartaoCod = CStr(Cartao), .CartaoNome = "CREDITO TEF", .CartaoValor = "11,50", .Credito = "CRÉDITO"}}
                ' as Enter on the card field leaves the chosen card (Enter_Cartao)
                CType(f, FRM_Pagamento).EscolheuCartao = True
                CType(f, FRM_Pagamento).QuantosF2 = 1
                Application.DoEvents()
                f.BeginInvoke(New Action(Sub() f.GetType().GetMethod("Click_TEF_Padrao", Flags).Invoke(f, Nothing)))
            End Sub)
    End Function

    ' The counter sale of 11,50 paid by credit card through
    ' TEF is approved by the manager for the amount, its note authorised, the slip naming the
    ' manager's NSU goes to the till's printer (the CAIXA spool), the transaction is confirmed at the
    ' manager and the sale ends paid by card
    <Fact>
    Public Sub BalcaoPagoNoCartaoPeloTef()
        Tela.Pdv(Caixa)
        Dim certificado = "LOJA TEF " & Guid.NewGuid().ToString("N").Substring(0, 8).ToUpper()
        CertificadoDeTeste.PoeNaLoja(certificado)
        Dim mensagens As List(Of String)
        Dim antes = If(Directory.Exists("C:/Ms/Spool"), Directory.GetFiles("C:/Ms/Spool"), {})
        Try
            Ambiente.Consulta("UPDATE [Lojas] SET [NOMECERTIFICADO] = 'CN=" & certificado & "' WHERE [Código Loja] = 1")
            mensagens = VendeNoCartao()
        Finally
            CertificadoDeTeste.Remove("CN=" & certificado)
        End Try
        Dim diag = String.Join(" / ", mensagens)
        Dim transacao = Assert.Single(gerenciador.Transacoes())
        Assert.Equal("CRT", transacao.Operacao)
        Assert.Equal(1150L, transacao.Centavos)
        Assert.True(transacao.Situacao = "CONFIRMADA", transacao.Situacao & ": " & diag)
        ' the slip on the till's printer names the manager's NSU and amount
        Dim comprovantes = Directory.GetFiles("C:/Ms/Spool").Except(antes).Select(Function(a) File.ReadAllText(a)).Where(Function(x) x.Contains("COMPROVANTE NAO FISCAL")).ToList()
        Assert.True(comprovantes.Any(Function(x) x.Contains("NSU " & transacao.Nsu) AndAlso x.Contains("11,50")), diag)
        ' the sale left the open table and is paid by card in the register
        Assert.Equal(0, Ambiente.Consulta("SELECT 1 FROM [Movimentação] WHERE [Código Produto] IN (992831, 992832)").Rows.Count)
        Dim cartao = Ambiente.Consulta("SELECT [Valor Total] FROM [Recebimentos] WHERE [Nº Caixa] = " & Caixa & " AND [Cartão] = 1")
        Assert.Equal(11.5D, CDec(cartao.Rows(0)(0)))
    End Sub

    ' The cancellation of a card transaction the manager approved (the counter screen's TEF
    ' cancellation with the values its dialog takes) is approved by the manager, but its slip goes
    ' to the ECF only, whose check refuses here: the till undoes the cancellation at the manager
    ' (NCN) and the sale's transaction stays confirmed
    <Fact>
    Public Sub CancelamentoTefSemImpressaoNoEcfDesfeito()
        Tela.Pdv(Caixa)
        Dim tef = TEFFactory.GetInstance()
        Dim venda = tef.EfetuarPagamento(New TransacaoTEF With {.NumeroCupom = "6", .Operacao = "CRÉDITO", .ValorOperacao = 11.5D, .ValorConta = 11.5D})
        Assert.True(venda IsNot Nothing AndAlso venda.Sucesso)
        Assert.True(tef.ConcluirTransacaoPendente())
        Dim original = Assert.Single(gerenciador.Transacoes())
        Dim mensagens = Tela.Abre(Of FRM_Vendas_Balcao)(Sub() FuncoesDados.FrmVendaBalcao(Nothing, False),
            Sub(t)
                FuncoesDados.Cancela_Cupom_COO = "6"
                FuncoesDados.Cancela_Cupom_Valor = "11,50"
                FuncoesDados.Cancela_Cupom_ADM = "REDE TEF LOCAL"
                FuncoesDados.Cancela_Cupom_NSU = original.Nsu
                FuncoesDados.Cancela_Cupom_Data = original.Data
                FuncoesDados.Cancela_Cupom_Hora = original.Hora
                t.VerificaTEFCancelamento("GPDiscado")
                t.GetType().GetField("AllowClose", Flags).SetValue(t, True)
            End Sub)
        Dim transacoes = gerenciador.Transacoes()
        Assert.Equal(2, transacoes.Count)
        Assert.Equal("CNC", transacoes(1).Operacao)
        Assert.True(transacoes(1).Situacao = "DESFEITA", transacoes(1).Situacao & ": " & String.Join(" / ", mensagens))
        Assert.Equal("CONFIRMADA", transacoes(0).Situacao)
    End Sub

    ' TEF ADM: at an ECF till (PDV without NFC-e, a Bematech ECF), the counter's TEF ADM
    ' menu item sends the manager's administrative request; the numbered report's slip is printed
    ' on the ECF as a management report and the operation confirmed at the manager (with NFC-e the
    ' item is off; function 29 prints on the ECF only, so a till without one undoes the report)
    <Fact>
    Public Sub TefAdmDoBalcaoImpressoNoEcfEConfirmado()
        Tela.Pdv(Caixa)
        Dim sat = Config.Licenca_SAT, modelo = Config.Config_Perifericos_Modelo_ECF
        Config.Licenca_NFCe = False
        Config.Licenca_SAT = False
        Assert.True(Config.DefineModoSistema({"MisterChefNet.exe", "PDV"}))
        Config.Config_Perifericos_Modelo_ECF = "BEMATECH MP4200"
        ComCLS.UsandoECF = True
        Dim antes = If(File.Exists("BemaFI32.txt"), File.ReadAllText("BemaFI32.txt"), "")
        Dim mensagens As List(Of String)
        Try
            mensagens = Tela.Abre(Of FRM_Vendas_Balcao)(Sub() FuncoesDados.FrmVendaBalcao(Nothing, False),
                Sub(t)
                    Try
                        Tela.Clica(t, "btnMenuTEFADMGP")
                    Finally
                        t.GetType().GetField("AllowClose", Flags).SetValue(t, True)
                    End Try
                End Sub)
        Finally
            ComCLS.UsandoECF = False
            Config.Config_Perifericos_Modelo_ECF = modelo
            Config.Licenca_SAT = sat
        End Try
        Dim diag = String.Join(" / ", mensagens)
        Dim adm = Assert.Single(gerenciador.Transacoes())
        Assert.Equal("ADM", adm.Operacao)
        Assert.True(adm.Situacao = "CONFIRMADA", adm.Situacao & ": " & diag)
        Assert.Contains("RELATORIO DE TRANSACOES", If(File.Exists("BemaFI32.txt"), File.ReadAllText("BemaFI32.txt"), "").Substring(antes.Length))
    End Sub

    ' The pending TEF check: a card sale approved at the manager whose confirmation never
    ' came (the till died after the answer: the answer still in resp and in [Retorno TEF]) is found
    ' by the ECF till's start (the selector's ECF check, UsarTEF.Verifica_Pendencias with the
    ' manager's program in its folder), undone at the manager (NCN) and the operator told so
    <Fact>
    Public Sub PendenciaTefDesfeitaNaAbertura()
        Tela.Pdv(Caixa)
        Dim sat = Config.Licenca_SAT
        Config.Licenca_NFCe = False
        Config.Licenca_SAT = False
        Assert.True(Config.DefineModoSistema({"MisterChefNet.exe", "PDV"}))
        ComCLS.FrmVenda = "Balcão"
        File.Copy(GetType(Tef.GerenciadorTef).Assembly.Location, Raiz & "/tef_dial.exe", True)
        Dim venda = TEFFactory.GetInstance().EfetuarPagamento(New TransacaoTEF With {.NumeroCupom = "6", .Operacao = "CRÉDITO", .ValorOperacao = 11.5D, .ValorConta = 11.5D})
        Assert.True(venda IsNot Nothing AndAlso venda.Sucesso)
        Dim textos As New List(Of String)
        Dim caixas As New Timer With {.Interval = 150}
        AddHandler caixas.Tick, Sub()
                                    For Each f In Application.OpenForms.Cast(Of Form)().Where(Function(x) x.GetType().Name = "MessageBoxForm" AndAlso x.Visible).ToList()
                                        textos.Add(CStr(Membro(f, "msgbox_text")))
                                        CType(Membro(f, "buttons"), Button())(0).PerformClick()
                                    Next
                                End Sub
        caixas.Start()
        Try
            Using seletor As New FRM_Seletor_Tela_Vendas
                GetType(FRM_Seletor_Tela_Vendas).GetMethod("frmECF", Flags).Invoke(seletor, Nothing)
            End Using
        Finally
            caixas.Dispose()
            Config.Licenca_SAT = sat
            ' the check's marks (its ECF is off here: emergency mode taken), as a till that has not checked
            FuncoesDados.modoEmergencial = False
            FuncoesDados.TelaChecouECF = False
            FuncoesDados.ecf_TerminouChecagem = False
        End Try
        Dim transacao = Assert.Single(gerenciador.Transacoes())
        Assert.True(transacao.Situacao = "DESFEITA", transacao.Situacao & ": " & String.Join(" / ", textos))
        Assert.Contains(textos, Function(m) m.StartsWith("Cancelada a Transação") AndAlso m.Contains(transacao.Nsu) AndAlso m.Contains("11,50"))
    End Sub

End Class
