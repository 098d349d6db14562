Imports System.Data
Imports System.Windows.Forms
Imports Xunit

''' <summary>
''' The till's sales in PDV mode: a counter sale of two seeded products paid in
''' cash, on an open register of this terminal, with the operator's session as his sign-in leaves it.
''' </summary>
Public Class Vendas2Tests
    Implements IDisposable

    Private Const Produto1 As Integer = 992811
    Private Const Produto2 As Integer = 992812
    Private Const Caixa As String = "28"

    Public Sub New()
        Ambiente.Prepara()
        Limpa()
        For Each p In {Produto1, Produto2}
            Ambiente.Consulta("INSERT INTO [Estoque] ([Código Produto], [Nome Produto], [Preço Venda], [Loja], [Imposto], [Tributo], [Cobrar Serviço], [Cobrar Consumação], [Quantidade Estoque], [Produto Composto], [Processado], [Estoque OnLine], [Quantidade Venda], [Menor de Idade], [Pesável], [Permitir Venda Fracionada], [Unidade], [Créditos], [Pontos], [Subgrupo], [Não exibir no cardápio], [ExibirComoAdicional]) " &
                              "VALUES (" & p & ", 'TESTE BALCAO " & p & "', " & If(p = Produto1, "8", "3.5") & ", 1, 0, 'F', 0, 0, 100, 0, 0, 0, 0, 0, 0, 0, 'UN', 0, 0, 'TESTE SUB28', 0, 0)")
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Limpa()
        Licenca_Office = False
        Config.Licenca_NFCe = False
        Config.CaixaNumero = "1"
        Config.DefineModoSistema({"MisterChefNet.exe", "RETAGUARDA"})
        ComCLS.FrmVenda = Nothing
    End Sub

    Private Shared Sub Limpa()
        Ambiente.Consulta("DELETE FROM [Movimentação] WHERE [Código Produto] IN (" & Produto1 & "," & Produto2 & ") OR [MESA] = -928; " &
                          "DELETE FROM [Caixa] WHERE [Nº Caixa] = " & Caixa & "; DELETE FROM [Recebimentos] WHERE [Nº Caixa] = " & Caixa & "; " &
                          "DELETE FROM [Abertura Caixa] WHERE [Nº Caixa] = " & Caixa & "; " &
                          "DELETE FROM [Estoque] WHERE [Código Produto] IN (" & Produto1 & "," & Produto2 & ")")
    End Sub

    ' A counter sale at the till (PDV mode with NFC-e): each product's code (its name
    ' shown as it is typed) and quantity 1; both items are on the sale's list with their prices and
    ' the total, and in [Movimentação] as the counter's items
    <Fact>
    Public Sub BalcaoVendeDoisProdutos()
        Tela.Pdv(Caixa)
        ComCLS.FrmVenda = "Balcão"
        Dim nomes As New List(Of String)
        Dim itens As Integer
        Dim total As String = ""
        Dim mensagens = Tela.Abre(Of FRM_Vendas_Balcao)(Sub() FuncoesDados.FrmVendaBalcao(Nothing, False),
            Sub(t)
                Dim digita = Sub(texto As String)
                                 If texto IsNot Nothing Then CType(Membro(t, "txtInputDado"), Control).Text = texto
                                 ' a code's key release looks the product up, as typing it does
                                 If texto <> "" AndAlso CType(Membro(t, "lblOperacoes"), Control).Text = "Código" Then t.GetType().GetMethod("SelecionaProdutoDigitado", Flags).Invoke(t, Nothing)
                                 t.AnalisaEnter(False)
                                 Application.DoEvents()
                             End Sub
                Try
                    For Each p In {Produto1, Produto2}
                        digita(CStr(p))
                        nomes.Add(CType(Membro(t, "lblExibicao"), Control).Text)
                        digita(Nothing)
                    Next
                    itens = CType(Membro(t, "lstProduto"), ListView).Items.Cast(Of ListViewItem)().Count(Function(i) i.Text <> "")
                    total = CType(Membro(t, "txtTotal"), Control).Text
                Finally
                    ' the screen refuses any close but its own Fim
                    t.GetType().GetField("AllowClose", Flags).SetValue(t, True)
                End Try
            End Sub)
        Assert.Equal({"TESTE BALCAO " & Produto1, "TESTE BALCAO " & Produto2}, nomes)
        Assert.True(itens = 2, String.Join(" / ", mensagens))
        Assert.Contains("11,50", total)
        Dim movimento = Ambiente.Consulta("SELECT [Código Produto], [Preço], [MESA] FROM [Movimentação] WHERE [Código Produto] IN (" & Produto1 & "," & Produto2 & ") ORDER BY [Código Produto]")
        Assert.Equal(2, movimento.Rows.Count)
        Assert.Equal(3.5D, CDec(movimento.Rows(1)("Preço")))
    End Sub

    ' The counter sale's empty Enter opens its payment with the sale's total, and cash
    ' above it shows the change; Enter in the card field left empty passes on to the ticket field
    <Fact>
    Public Sub BalcaoAbrePagamentoComTroco()
        Tela.Pdv(Caixa)
        ComCLS.FrmVenda = "Balcão"
        Dim total As String = "não abriu"
        Dim troco As String = ""
        Dim foco As String = ""
        Dim relogio As New Timer With {.Interval = 300}
        AddHandler relogio.Tick, Sub()
                                     For Each f In Application.OpenForms.OfType(Of FRM_Pagamento)().Where(Function(x) x.Visible).ToList()
                                         relogio.Stop()
                                         total = f.txtTotal.Text
                                         CType(Membro(f, "txtDinheiro"), Control).Text = "20,00"
                                         Application.DoEvents()
                                         troco = f.txtTrocoDiferenca.Text
                                         CType(Membro(f, "txtCartao"), Control).Text = ""
                                         f.GetType().GetMethod("txtCartao_KeyDown", Flags).Invoke(f, {Nothing, New KeyEventArgs(Keys.Enter)})
                                         foco = CStr(Membro(f, "ObjFoco"))
                                         ' the screen closes through its Fim only: let the test's close through
                                         f.GetType().GetField("AllowClose", Flags).SetValue(f, True)
                                         f.Close()
                                     Next
                                 End Sub
        Dim mensagens = Tela.Abre(Of FRM_Vendas_Balcao)(Sub() FuncoesDados.FrmVendaBalcao(Nothing, False),
            Sub(t)
                Dim digita = Sub(texto As String)
                                 If texto IsNot Nothing Then CType(Membro(t, "txtInputDado"), Control).Text = texto
                                 If texto <> "" AndAlso CType(Membro(t, "lblOperacoes"), Control).Text = "Código" Then t.GetType().GetMethod("SelecionaProdutoDigitado", Flags).Invoke(t, Nothing)
                                 t.AnalisaEnter(False)
                                 Application.DoEvents()
                             End Sub
                Try
                    For Each p In {Produto1, Produto2}
                        digita(CStr(p))
                        digita(Nothing)
                    Next
                    relogio.Start()
                    digita("")
                Finally
                    relogio.Dispose()
                    t.GetType().GetField("AllowClose", Flags).SetValue(t, True)
                End Try
            End Sub)
        Assert.True(total.Contains("11,50"), total & ": " & String.Join(" / ", mensagens))
        Assert.Contains("8,50", troco)
        Assert.True(foco = "TICKET", foco & ": " & String.Join(" / ", mensagens))
    End Sub

    ' A cheque in instalments (Cheque on the payment with its number of instalments):
    ' 101,00 over eight cheques is shared out in cents, the instalments adding up to the total
    <Fact>
    Public Sub ChequeEmOitoParcelasSomaOTotal()
        Dim parcelas As New List(Of Decimal)
        Dim mensagens = Tela.Abre(Of FRM_Pagamento_Parcelas)(Sub() FuncoesDados.TelaParcelasPagamento("101,00", "8"),
            Sub(t)
                For i = 1 To 8
                    parcelas.Add(FuncoesDados.C_decCampo(CType(Membro(t, "txtValor" & i), Control).Text))
                Next
            End Sub)
        Assert.True(parcelas.Count = 8, String.Join(" / ", mensagens))
        Assert.Equal(101D, parcelas.Sum())
    End Sub

    ' Several cards (the payment's several-types option): 200,00 over three cards is shared out
    ' in cents, the shares adding up to the account, not one cent over it
    <Fact>
    Public Sub TresCartoesSomamOTotal()
        Dim valores As New List(Of Decimal)
        Dim mensagens = Tela.Abre(Of FRM_Pagamento_Mais_de_Um_Cartao_Ticket)(
            Sub()
                Dim divide As New FRM_Pagamento_Mais_de_Um_Cartao_Ticket
                divide.linhas = "3" : divide.tela = "Cartão" : divide.valorConta = "200,00" : divide.valorCupom = "200,00"
                divide.valorAcrescimo = "0" : divide.ValorDinheiro = "0"
                divide.ShowDialog()
            End Sub,
            Sub(t)
                Dim pagamentos = CType(Membro(t, "ds_Pagamento"), DataSet).Tables(0)
                valores.AddRange(pagamentos.Rows.Cast(Of DataRow)().Select(Function(r) CDec(r("Valor"))))
            End Sub)
        Assert.True(valores.Count = 3, String.Join(" / ", mensagens))
        Assert.Equal(200D, valores.Sum())
    End Sub

    ' The online sales view (Manutenção ▸ Vendas On Line ▸ Balcão) lists the terminal
    ' with a counter sale open and, chosen, its items' total
    <Fact>
    Public Sub VendasOnLineBalcaoMostraTerminal()
        Tela.Retaguarda()
        Ambiente.Consulta("INSERT INTO [Movimentação] ([MESA], [Código Produto], [Nome Produto], [Quantidade], [Preço], [Encerrado], [Data/Hora], [Terminal]) VALUES " &
                          "(-928, " & Produto1 & ", 'TESTE BALCAO', 3, 8, 0, GETDATE(), 928)")
        ComCLS.FrmVenda = "Balcão"
        Dim total As String = ""
        Dim terminais As New List(Of String)
        Dim mensagens = Tela.Abre(Of FRM_Visualiza_Vendas_OnLine)(Sub() Call New FRM_Visualiza_Vendas_OnLine().ShowDialog(),
            Sub(t)
                Dim lista = CType(Membro(t, "ListViewMapaTerminais"), ListView)
                terminais.AddRange(lista.Items.Cast(Of ListViewItem)().Select(Function(x) x.Text))
                Dim item = lista.Items.Cast(Of ListViewItem)().FirstOrDefault(Function(x) x.Text = "928")
                If item IsNot Nothing Then
                    ' the terminal chosen with Enter
                    item.Selected = True
                    t.GetType().GetMethod("SelecionaTerminal", Flags).Invoke(t, Nothing)
                    Application.DoEvents()
                    total = CType(Membro(t, "txtTotalProdutos"), Control).Text
                End If
            End Sub)
        Assert.True(terminais.Contains("928"), String.Join(",", terminais) & ": " & String.Join(" / ", mensagens))
        Assert.True(total.Contains("24,00"), total & ": " & String.Join(" / ", mensagens))
    End Sub

    ' A table left locked by another terminal (Manutenção ▸ Liberar Mesa e Cartão
    ' Travado): the operator's password on the keypad, the table's number on the number pad, and
    ' the table is free with the program's message
    <Fact>
    Public Sub MesaTravadaLiberada()
        Tela.Retaguarda()
        Ambiente.Consulta("UPDATE [Funcionários] SET [Senha] = '" & ComSEG.CriptografaMisterChef("4321", True) & "' WHERE [Código Funcionário] = 1")
        Ambiente.Consulta("DELETE FROM [Status Mesa] WHERE [arz Numero] = 928; Execute Status_Mesa_Insert 928, 77")
        ComCLS.FrmVenda = "Mesa"
        Dim mensagens As New List(Of String)
        Dim digitar As New Queue(Of String)({"1", "4321", "928"})
        ' the sign-in keypad (FRM_Senha) and the number pad take what is typed, Enter after each
        Dim teclas As New Timer With {.Interval = 200}
        AddHandler teclas.Tick, Sub()
                                    For Each f In Application.OpenForms.Cast(Of Form)().Where(Function(x) x.Visible AndAlso (TypeOf x Is FRM_Senha OrElse TypeOf x Is FRM_Teclado_Input_Padrao)).ToList()
                                        If digitar.Count = 0 Then Return
                                        Tela.Digita(f, digitar.Dequeue())
                                    Next
                                End Sub
        Dim caixas As New Timer With {.Interval = 200}
        AddHandler caixas.Tick, Sub()
                                    For Each f In Application.OpenForms.Cast(Of Form)().Where(Function(x) x.GetType().Name = "MessageBoxForm" AndAlso x.Visible).ToList()
                                        mensagens.Add(CStr(Membro(f, "msgbox_text")))
                                        f.Close()
                                    Next
                                End Sub
        teclas.Start()
        caixas.Start()
        Dim liberada As Boolean
        Try
            liberada = FuncoesDados.LiberaNumeroTravado()
        Finally
            teclas.Dispose()
            caixas.Dispose()
        End Try
        Assert.True(liberada, String.Join(" / ", mensagens))
        Assert.Contains("Mesa ou cartão destravado com sucesso !", mensagens)
        Assert.Equal(0, Ambiente.Consulta("SELECT 1 FROM [Status Mesa] WHERE [arz Numero] = 928").Rows.Count)
    End Sub

    ' The price lookup (Consulta de Produtos) lists the store's products with their
    ' prices, among them the two seeded ones
    <Fact>
    Public Sub ConsultaPrecosListaProdutos()
        Tela.Retaguarda()
        Dim precos As New Dictionary(Of String, String)
        Dim mensagens = Tela.Abre(Of FRM_Lista_Produtos)(Sub() FuncoesDados.TelaCardapio(0, "Cardápio", apenasConsulta:=True),
            Sub(t)
                Dim grade = CType(Membro(t, "GridView2"), DevExpress.XtraGrid.Views.Grid.GridView)
                ' the list opens on the subgroups: the seeded products' one, chosen (double click)
                grade.FocusedRowHandle = Enumerable.Range(0, grade.DataRowCount).First(Function(l) grade.GetRowCellValue(l, "Subgrupo").ToString() = "TESTE SUB28")
                t.GetType().GetMethod("SelecionaLinhaGrid", Flags).Invoke(t, {True})
                ' and its products in the list beside
                Dim produtos = CType(CType(Membro(t, "GridControl1"), DevExpress.XtraGrid.GridControl).MainView, DevExpress.XtraGrid.Views.Grid.GridView)
                For linha = 0 To produtos.DataRowCount - 1
                    Dim nome = produtos.GetRowCellValue(linha, "Nome Produto")?.ToString()
                    If nome IsNot Nothing AndAlso nome.StartsWith("TESTE BALCAO") Then precos(nome) = produtos.GetRowCellValue(linha, "Preço Venda").ToString()
                Next
            End Sub)
        Assert.True(precos.Count = 2, String.Join(" / ", mensagens))
        Assert.Contains("8", precos("TESTE BALCAO " & Produto1))
        Assert.Contains("3,5", precos("TESTE BALCAO " & Produto2))
    End Sub

End Class
