Imports System.Data
Imports System.Windows.Forms
Imports Xunit

''' <summary>
''' Sales: the touch counter sale and the happy-hour bonus items of a table,
''' on products of store 1 the tests seed, behind the licence check of a till with NFC-e.
''' </summary>
Public Class Vendas5Tests
    Implements IDisposable

    Private Const Produto1 As Integer = 992851
    Private Const Produto2 As Integer = 992852
    Private Const Caixa As String = "57"
    Private Const Mesa As Integer = 957
    Private Const ContadorPai As Integer = 9570001

    Public Sub New()
        Tela.Retaguarda()
        ComCLS.FrmVenda = ""
        Limpa()
        For Each p In {Produto1, Produto2}
            Ambiente.Consulta("INSERT INTO [Estoque] ([Código Produto], [Nome Produto], [Preço Venda], [Loja], [Imposto], [Tributo], [Cobrar Serviço], [Cobrar Consumação], [Quantidade Estoque], [Produto Composto], [Processado], [Estoque OnLine], [Quantidade Venda], [Menor de Idade], [Pesável], [Permitir Venda Fracionada], [Unidade], [Créditos], [Pontos], [Subgrupo], [Não exibir no cardápio], [ExibirComoAdicional]) " &
                              "VALUES (" & p & ", 'TESTE VENDAS5 " & p & "', " & If(p = Produto1, "8", "3.5") & ", 1, 0, 'F', 0, 0, 100, 0, 0, 0, 0, 0, 0, 0, 'UN', 0, 0, 'TESTE SUB57', 0, 0)")
        Next
    End Sub

    Private Shared Sub Limpa()
        Ambiente.Consulta("DELETE FROM [Movimentação] WHERE [Código Produto] IN (" & Produto1 & "," & Produto2 & ") OR [MESA] = " & Mesa & "; " &
                          "DELETE FROM [itenshappyhour] WHERE [MESA] = " & Mesa & "; DELETE FROM [Contas Fechadas] WHERE [Mesa] = " & Mesa & "; " &
                          "DELETE FROM [Controle Acesso] WHERE [Terminal] = " & Config.TerminalNumero & "; " &
                          "DELETE FROM [Abertura Caixa] WHERE [Nº Caixa] = " & Caixa & "; " &
                          "DELETE FROM [Estoque] WHERE [Código Produto] IN (" & Produto1 & "," & Produto2 & ") OR [Nome Produto] = 'TESTE VENDAS5 SERVICO'")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Limpa()
        Config.Licenca_NFCe = False
        Config.CaixaNumero = "1"
        Config.DefineModoSistema({"MisterChefNet.exe", "RETAGUARDA"})
        ComCLS.FrmVenda = Nothing
        ComCLS.UsandoECF = False
        ComCLS.UsandoTouch = False
        Tela.Fim()
    End Sub

    ' The selector's "Balcão Touch" opens the touch screen; two product buttons pressed
    ' put both products on the counter sale of this terminal
    <Fact>
    Public Sub BalcaoTouchVendeProdutos()
        Tela.Pdv(Caixa)
        ComCLS.FrmVenda = "Balcão Touch"
        ComCLS.UsandoTouch = True
        Dim itens As Integer = -1
        Dim mensagens = Tela.Abre(Of Frm_Balcao_Touch)(Sub() FuncoesDados.FrmVendaScreen(Nothing),
            Sub(t)
                Try
                    For Each p In {Produto1, Produto2}
                        Dim botao = CType(Membro(t, "btnProduto1"), Control)
                        botao.Tag = CStr(p)
                        t.GetType().GetMethod("btnProduto1_Click", Flags).Invoke(t, {botao, EventArgs.Empty})
                        Application.DoEvents()
                    Next
                    itens = CType(Membro(t, "lstProduto"), ListView).Items.Count
                Finally
                    t.GetType().GetField("AllowClose2", Flags).SetValue(t, True)
                End Try
            End Sub)
        Assert.True(itens = 2, itens & ": " & String.Join(" / ", mensagens))
        Dim linhas = Ambiente.Consulta("SELECT [Código Produto] FROM [Movimentação] WHERE [Código Produto] IN (" & Produto1 & "," & Produto2 & ") AND [MESA] = " & -CInt(Config.TerminalNumero) & " ORDER BY [Código Produto]")
        Assert.Equal({CDbl(Produto1), CDbl(Produto2)}, linhas.Rows.Cast(Of DataRow)().Select(Function(r) CDbl(r(0))))
    End Sub

    ' In fraction mode, with half a product sold, the keypad's Cancela (btnGrupo12's Click)
    ' deletes the last fractional entry; when its cancellation password is refused (the
    ' password screen closed) the half stays on the order and so does the fraction in progress
    <Fact>
    Public Sub BalcaoTouchCancelaFracaoRecusadaMantemFracao()
        Ambiente.Consulta("UPDATE [Estoque] SET [Permitir Venda Fracionada] = 1 WHERE [Código Produto] = " & Produto1)
        Tela.Pdv(Caixa)
        ComCLS.FrmVenda = "Balcão Touch"
        ComCLS.UsandoTouch = True
        Dim parte As Double = -1, itens As Integer = -1, senhaVista As Boolean = False
        ' the cancellation's password screen, closed by the operator
        Dim senhas As New Timer With {.Interval = 200}
        AddHandler senhas.Tick, Sub()
                                    For Each f In Application.OpenForms.OfType(Of FRM_Senha)().Where(Function(x) x.Visible).ToList()
                                        senhaVista = True
                                        f.Close()
                                    Next
                                End Sub
        Dim mensagens As List(Of String)
        Try
            mensagens = Tela.Abre(Of Frm_Balcao_Touch)(Sub() FuncoesDados.FrmVendaScreen(Nothing),
                Sub(t)
                    Try
                        CType(Membro(t, "txtSubgrupoSelect"), Control).Text = "TESTE SUB57"
                        t.GetType().GetMethod("btnMais2_Click", Flags).Invoke(t, {Nothing, EventArgs.Empty})
                        Dim botao = CType(Membro(t, "btnProduto1"), Control)
                        botao.Tag = CStr(Produto1)
                        t.GetType().GetMethod("btnProduto1_Click", Flags).Invoke(t, {botao, EventArgs.Empty})
                        Application.DoEvents()
                        Config.Config_Balcao_Pedir_Senha_Cancelamento_F9 = True
                        senhas.Start()
                        t.GetType().GetMethod("btnGrupo12_Click", Flags).Invoke(t, {Membro(t, "btnGrupo12"), EventArgs.Empty})
                        Application.DoEvents()
                        parte = CDbl(Membro(t, "arzParteFracao"))
                        itens = CType(Membro(t, "lstProduto"), ListView).Items.Count
                    Finally
                        senhas.Stop()
                        Config.Config_Balcao_Pedir_Senha_Cancelamento_F9 = False
                        t.GetType().GetField("AllowClose2", Flags).SetValue(t, True)
                    End Try
                End Sub)
        Finally
            senhas.Dispose()
        End Try
        Dim diag = String.Join(" / ", mensagens)
        Assert.True(senhaVista AndAlso itens = 1, itens & ": " & diag)
        Assert.True(parte = 0.5, parte & ": " & diag)
    End Sub

    ' Laid out for an 800x600 display, the touch screen's keypad reads 7, 8, 9 from left to right
    <Fact>
    Public Sub BalcaoTouchTeclado800x600()
        Tela.Pdv(Caixa)
        ComCLS.FrmVenda = "Balcão Touch"
        ComCLS.UsandoTouch = True
        Dim colunas As Integer() = Nothing
        Dim mensagens = Tela.Abre(Of Frm_Balcao_Touch)(Sub() FuncoesDados.FrmVendaScreen(Nothing),
            Sub(t)
                Try
                    t.GetType().GetMethod("IniciarTela800x600", Flags).Invoke(t, Nothing)
                    colunas = {"btnNumero7", "btnNumero8", "btnNumero9"}.Select(Function(b) CType(Membro(t, b), Control).Left).ToArray()
                Finally
                    t.GetType().GetField("AllowClose2", Flags).SetValue(t, True)
                End Try
            End Sub)
        Assert.True(colunas IsNot Nothing AndAlso colunas(0) < colunas(1) AndAlso colunas(1) < colunas(2), String.Join(" / ", mensagens))
    End Sub

    ' A table whose item earned two happy-hour bonus items (ItensHappyHour): entering
    ' the table shows them (FRM_SelecionarHappyHour), and OK delivers both on the table, which
    ' leaves none to deliver
    <Fact>
    Public Sub HappyHourEntregueNaMesa()
        ' the service product (999) of the table screen, where the store lacks it
        Ambiente.Consulta("IF NOT EXISTS (SELECT 1 FROM [Estoque] WHERE [Código Produto] = 999 AND [Loja] = 1) INSERT INTO [Estoque] ([Código Produto], [Nome Produto], [Preço Venda], [Loja], [Tributo], [Unidade]) VALUES (999, 'TESTE VENDAS5 SERVICO', 10, 1, 'F', 'UN')")
        Ambiente.Consulta("INSERT INTO [itenshappyhour] ([ContadorUnico], [MESA], [CodProdutoHappyHour], [QTDDISPONIVEL], [QtdOriginal], [codloja], [CodProdutoPai]) VALUES (" & ContadorPai & ", " & Mesa & ", " & Produto2 & ", 2, 2, 1, " & Produto1 & ")")
        ComCLS.FrmVenda = "Mesa"
        Licenca_TerminalServer = "0"
        Assert.True(ComCLS.ConfiguracaoMrCHEF(True, False))
        Tela.Sessao()
        Dim listados As New List(Of String)
        ' the bonus window, answered with OK as the operator does
        Dim bonus As New Timer With {.Interval = 200}
        AddHandler bonus.Tick, Sub()
                                   Dim f = Application.OpenForms.OfType(Of FRM_SelecionarHappyHour)().FirstOrDefault()
                                   If f Is Nothing OrElse Not f.Visible OrElse Not CBool(GetType(Form).GetField("shown_raised", Flags).GetValue(f)) Then Return
                                   bonus.Stop()
                                   Dim grade = CType(Membro(f, "gvItens"), DevExpress.XtraGrid.Views.Grid.GridView)
                                   For i = 0 To grade.DataRowCount - 1
                                       listados.Add(CType(grade.GetRow(i), ItensHappyHour).NomeProduto)
                                   Next
                                   CType(Membro(f, "btnOK"), DevExpress.XtraEditors.SimpleButton).PerformClick()
                               End Sub
        bonus.Start()
        Dim mensagens As List(Of String)
        Try
            mensagens = Tela.Abre(Of FRM_Vendas_Cartao_Consumo)(Sub() FuncoesDados.FrmVendaCartao(Nothing, False),
                Sub(t)
                    Try
                        ' the screen is shown while its load still runs: wait for the table prompt
                        Dim ate = Date.Now.AddSeconds(20)
                        While CType(Membro(t, "lblOperacoes"), Control).Text <> "Mesa" AndAlso Date.Now < ate
                            Application.DoEvents()
                            Threading.Thread.Sleep(50)
                        End While
                        CType(Membro(t, "txtInputDado"), Control).Text = CStr(Mesa)
                        t.AnalisaEnter(False)
                        Application.DoEvents()
                        ' an empty Enter ends the order
                        t.AnalisaEnter(False)
                        Application.DoEvents()
                    Finally
                        t.GetType().GetField("AllowClose", Flags).SetValue(t, True)
                    End Try
                End Sub)
        Finally
            bonus.Dispose()
        End Try
        Assert.True(listados.SequenceEqual({"TESTE VENDAS5 " & Produto2}), String.Join(", ", listados) & ": " & String.Join(" / ", mensagens))
        Dim itens = Ambiente.Consulta("SELECT [Código Produto], [Quantidade] FROM [Movimentação] WHERE [MESA] = " & Mesa & " AND [Código Produto] = " & Produto2)
        Assert.True(itens.Rows.Count = 1, String.Join(" / ", mensagens))
        Assert.Equal(2D, CDec(itens.Rows(0)("Quantidade")))
        Assert.Equal(0D, CDec(Ambiente.Consulta("SELECT [QTDDISPONIVEL] FROM [itenshappyhour] WHERE [MESA] = " & Mesa).Rows(0)(0)))
    End Sub

End Class
