Imports System.Data
Imports System.Reflection
Imports System.Windows.Forms
Imports Xunit

''' <summary>
''' Sales: a quote (DAV), a table's tab, a counter sale, on a seeded customer and
''' two seeded products of store 1.
''' </summary>
Public Class VendasTests
    Implements IDisposable

    Private Const Cliente As Integer = 99281
    Private Const Produto1 As Integer = 992801
    Private Const Produto2 As Integer = 992802
    Private Const Mesa As Integer = 928

    Public Sub New()
        Tela.Retaguarda()
        Limpa()
        Ambiente.Consulta("INSERT INTO [Clientes] ([Código Cliente], [Loja], [Telefone], [Nome Cliente], [Endereço], [Numero], [Bairro], [Taxa Entrega]) VALUES (" & Cliente & ", 1, '1133992801', 'TESTE VENDAS', 'RUA TESTE', 10, 'TESTE BAIRRO', 0)")
        ' the delivery fee product (997) the quote and delivery screens need, where the store lacks it
        Ambiente.Consulta("IF NOT EXISTS (SELECT 1 FROM [Estoque] WHERE [Código Produto] = 997 AND [Loja] = 1) INSERT INTO [Estoque] ([Código Produto], [Nome Produto], [Preço Venda], [Loja], [Tributo], [Unidade]) VALUES (997, 'TESTE TAXA', 1, 1, 'F', 'UN')")
        ' and the service product (999) of the table and card screens
        Ambiente.Consulta("IF NOT EXISTS (SELECT 1 FROM [Estoque] WHERE [Código Produto] = 999 AND [Loja] = 1) INSERT INTO [Estoque] ([Código Produto], [Nome Produto], [Preço Venda], [Loja], [Tributo], [Unidade]) VALUES (999, 'TESTE SERVICO', 10, 1, 'F', 'UN')")
        For Each p In {Produto1, Produto2}
            Ambiente.Consulta("INSERT INTO [Estoque] ([Código Produto], [Nome Produto], [Preço Venda], [Loja], [Imposto], [Tributo], [Cobrar Serviço], [Cobrar Consumação], [Quantidade Estoque], [Produto Composto], [Processado], [Estoque OnLine], [Quantidade Venda], [Menor de Idade], [Pesável], [Permitir Venda Fracionada], [Unidade], [Créditos], [Pontos]) " &
                              "VALUES (" & p & ", 'TESTE PRODUTO " & p & "', " & If(p = Produto1, "10", "2.5") & ", 1, 0, 'F', 1, 0, 100, 0, 0, 0, 0, 0, 0, 0, 'UN', 0, 0)")
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Limpa()
        Licenca_Office = False
        ComCLS.FrmVenda = Nothing
    End Sub

    Private Shared Sub Limpa()
        Ambiente.Consulta("DELETE FROM [ITEM_ORCAMENTO] WHERE [ID_ORCAMENTO] IN (SELECT [ID_ORCAMENTO] FROM [ORCAMENTO] WHERE [Código Cliente] = " & Cliente & "); " &
                          "DELETE FROM [DAV_EMITIDOS] WHERE [ID_REFERENCIA] IN (SELECT [ID_ORCAMENTO] FROM [ORCAMENTO] WHERE [Código Cliente] = " & Cliente & "); " &
                          "DELETE FROM [ORCAMENTO] WHERE [Código Cliente] = " & Cliente & "; " &
                          "DELETE FROM [Movimentação] WHERE [MESA] = " & Mesa & "; DELETE FROM [Contas Fechadas] WHERE [Mesa] = " & Mesa & "; DELETE FROM [Controle Acesso] WHERE [Terminal] = " & Config.TerminalNumero & "; " &
                          "DELETE FROM [Clientes] WHERE [Código Cliente] = " & Cliente & "; " &
                          "DELETE FROM [Estoque] WHERE [Código Produto] IN (" & Produto1 & "," & Produto2 & ") OR [Nome Produto] IN ('TESTE TAXA', 'TESTE SERVICO')")
    End Sub

    ' the prompt's Enter, as the operator presses it on the sale screen
    Private Shared Sub Digita(ByVal tela As Form, ByVal texto As String)
        If texto IsNot Nothing Then CType(Membro(tela, "txtInputDado"), Control).Text = texto
        tela.GetType().GetMethod("AnalisaEnter", Flags).Invoke(tela, Nothing)
        Application.DoEvents()
    End Sub

    ' A quote for a customer found by phone, two items, saved (the screen cleared) and
    ' found again by its number with its items and total
    <Fact>
    Public Sub OrcamentoGravadoEReencontrado()
        Dim numero As String = ""
        Dim itens As Integer
        Dim total As String = ""
        ' the sales selector's choice "Orçamento"
        ComCLS.FrmVenda = "Orcamento"
        Dim mensagens = Tela.Abre(Of FRM_Orcamento)(Sub() FuncoesDados.FrmOrcamento(Nothing),
            Sub(t)
                Try
                    Digita(t, "1133992801")
                    For Each p In {Produto1, Produto2}
                        Digita(t, CStr(p))      ' code
                        Digita(t, Nothing)      ' note type: Venda
                        Digita(t, Nothing)      ' the registered price
                        Digita(t, "2")          ' quantity
                    Next
                    numero = CType(Membro(t, "lblNumPedido"), Control).Text
                    Tela.Clica(t, "btnMenuGravaOrcamento")
                    Assert.Equal(0, CType(Membro(t, "lstProduto"), ListView).Items.Count)
                    ' Nº Orçamento: the quote comes back
                    t.GetType().GetMethod("PesquisaOrcamento", Flags).Invoke(t, {CDbl(numero), False})
                    itens = CType(Membro(t, "lstProduto"), ListView).Items.Count
                    total = CType(Membro(t, "txtTotal"), Control).Text
                    ' the screen closes only through Fim, with no quote on it
                    Tela.Clica(t, "btnMenuGravaOrcamento")
                    Tela.Clica(t, "btnFim")
                Catch
                    ' the screen refuses any other close: let the failed test's close through
                    t.GetType().GetField("AllowClose", Flags).SetValue(t, True)
                    Throw
                End Try
            End Sub)
        Assert.True(numero <> "", String.Join(" / ", mensagens))
        Assert.True(itens = 2, itens & ": " & String.Join(" / ", mensagens))
        Assert.Contains("25,00", total)
        Dim linhas = Ambiente.Consulta("SELECT O.[TOTAL], O.[ID_DAV] FROM [ORCAMENTO] O WHERE O.[Código Cliente] = " & Cliente)
        Assert.Equal(1, linhas.Rows.Count)
        Assert.Equal(25D, CDec(linhas.Rows(0)("TOTAL")))
        Assert.False(IsDBNull(linhas.Rows(0)("ID_DAV")))
    End Sub

    ' a quantity of 0 is refused with its own message and the item stays off the quote
    <Fact>
    Public Sub OrcamentoRecusaQuantidadeZero()
        ComCLS.FrmVenda = "Orcamento"
        Dim itens As Integer = -1
        Dim mensagens = Tela.Abre(Of FRM_Orcamento)(Sub() FuncoesDados.FrmOrcamento(Nothing),
            Sub(t)
                Try
                    Digita(t, "1133992801")
                    Digita(t, CStr(Produto1))
                    Digita(t, Nothing)
                    Digita(t, Nothing)
                    Digita(t, "0")
                    itens = CType(Membro(t, "lstProduto"), ListView).Items.Count
                Finally
                    t.GetType().GetField("AllowClose", Flags).SetValue(t, True)
                End Try
            End Sub)
        Assert.Contains("Quantidade inválida!", mensagens)
        Assert.Equal(0, itens)
        Assert.Equal(0, Ambiente.Consulta("SELECT 1 FROM [ORCAMENTO] WHERE [Código Cliente] = " & Cliente).Rows.Count)
    End Sub

    ' the table screen as the sales selector's "Mesa" opens it on a signed-in terminal: a plain
    ' licence (no terminal server), the configuration's terminal number and the operator's
    ' session row, which the screen checks (and ends the program without)
    Private Shared Function MesaAbre(ByVal passos As Action(Of FRM_Vendas_Cartao_Consumo, Action(Of String))) As List(Of String)
        ComCLS.FrmVenda = "Mesa"
        Licenca_TerminalServer = "0"
        Assert.True(ComCLS.ConfiguracaoMrCHEF(True, False))
        Tela.Sessao()
        Return Tela.Abre(Of FRM_Vendas_Cartao_Consumo)(Sub() FuncoesDados.FrmVendaCartao(Nothing, False),
            Sub(t)
                Dim digita = Sub(texto As String)
                                 If texto IsNot Nothing Then CType(Membro(t, "txtInputDado"), Control).Text = texto
                                 t.AnalisaEnter(False)
                                 Application.DoEvents()
                             End Sub
                Try
                    ' the screen is shown while its load still runs: wait for the table prompt
                    Dim ate = Date.Now.AddSeconds(20)
                    While CType(Membro(t, "lblOperacoes"), Control).Text <> "Mesa" AndAlso Date.Now < ate
                        Application.DoEvents()
                        Threading.Thread.Sleep(50)
                    End While
                    ' table number, code, quantity 1 (empty Enter), an empty Enter ends the order
                    digita(CStr(Mesa))
                    digita(CStr(Produto1))
                    digita(Nothing)
                    digita(CStr(Produto2))
                    digita(Nothing)
                    digita(Nothing)
                    passos(t, digita)
                Finally
                    t.GetType().GetField("AllowClose", Flags).SetValue(t, True)
                End Try
            End Sub)
    End Function

    ' A table opened with two items at the table screen: the items are the table's in
    ' [Movimentação] and the screen is back at the table prompt
    <Fact>
    Public Sub MesaAbertaComItens()
        Dim prompt As String = ""
        Dim mensagens = MesaAbre(Sub(t, digita) prompt = CType(Membro(t, "lblOperacoes"), Control).Text)
        Dim itens = Ambiente.Consulta("SELECT [Código Produto], [Quantidade], [Preço] FROM [Movimentação] WHERE [MESA] = " & Mesa & " ORDER BY [Código Produto]")
        Assert.True(itens.Rows.Count = 2, String.Join(" / ", mensagens))
        Assert.Equal(CDbl(Produto1), CDbl(itens.Rows(0)("Código Produto")))
        Assert.Equal(10D, CDec(itens.Rows(0)("Preço")))
        Assert.Equal(2.5D, CDec(itens.Rows(1)("Preço")))
        Assert.Equal("Mesa", prompt)
    End Sub

    ' A product with a per-table maximum of 2 (its sale quantity): with 1 already on the
    ' table, 2 more are refused with the maximum's warning, as the table would hold 3
    <Fact>
    Public Sub MesaRecusaQuantidadeAcimaDaMaximaDaMesa()
        Ambiente.Consulta("UPDATE [Estoque] SET [Quantidade Venda] = 2 WHERE [Código Produto] = " & Produto1)
        Dim mensagens = MesaAbre(Sub(t, digita)
                                     digita(CStr(Mesa))
                                     digita(CStr(Produto1))
                                     digita("2")
                                 End Sub)
        Dim quantidade = Ambiente.Consulta("SELECT SUM([Quantidade]) FROM [Movimentação] WHERE [MESA] = " & Mesa & " AND [Código Produto] = " & Produto1).Rows(0)(0)
        Assert.True(mensagens.Any(Function(m) m.Contains("Quantidade lançada supera a quantidade máxima permitida.")), String.Join(" / ", mensagens))
        Assert.Equal(1D, CDec(quantidade))
    End Sub

    ' The table's check (F4, the people count, Enter) printed on the till printer (its
    ' spool file, which the print manager sends to the printer) and the table closed
    <Fact>
    Public Sub MesaContaImpressaEFechada()
        Dim spool = IO.Path.Combine(Ambiente.Pasta, "C:/Ms/Spool")
        Dim antes = IO.Directory.GetFiles(spool)
        ' reports and checks on the till printer, as the store's peripherals settings say
        Ambiente.Consulta("UPDATE [Configurações Periféricos] SET [ImprimirRelatoriosImpressoraCaixa] = 1")
        ' the check with its amounts and each person's share, as the bill settings say
        Ambiente.Consulta("UPDATE [Configurações Conta] SET [Imprimir Divisão Conta] = 'True', [ImprimirValoresConferenciaConta] = 1")
        ' and the 10% service the sales settings charge
        Dim servico = Ambiente.Consulta("SELECT [Cobrar Serviço], [Valor Serviço] FROM [Configurações Vendas]").Rows(0)
        Ambiente.Consulta("UPDATE [Configurações Vendas] SET [Cobrar Serviço] = 1, [Valor Serviço] = 10")
        ' the PAF-ECF requirements a passed licence check leaves (its file's profile and items),
        ' none of them (LII) keeping reports off the till printer
        Dim requisitos = Config.dsPafRequisitos
        Config.dsPafRequisitos = New DataSet()
        Config.dsPafRequisitos.Tables.Add().Columns.AddRange({New DataColumn("Perfil"), New DataColumn("DscItem")})
        Dim mensagens As List(Of String)
        Try
            mensagens = MesaAbre(Sub(t, digita)
                                     CType(Membro(t, "txtInputDado"), Control).Text = CStr(Mesa)
                                     Tela.Clica(t, "btnMenuFechamento_Conta")
                                     Assert.Equal("Nº Pessoas", CType(Membro(t, "lblOperacoes"), Control).Text)
                                     CType(Membro(t, "txtInputDado"), Control).Text = "2"
                                     Tela.Clica(t, "btnMenuFechamento_Conta")
                                 End Sub)
        Finally
            Config.dsPafRequisitos = requisitos
            Ambiente.Consulta("UPDATE [Configurações Periféricos] SET [ImprimirRelatoriosImpressoraCaixa] = 0")
            Ambiente.Consulta("UPDATE [Configurações Conta] SET [Imprimir Divisão Conta] = NULL, [ImprimirValoresConferenciaConta] = 0")
            Ambiente.Consulta("UPDATE [Configurações Vendas] SET [Cobrar Serviço] = " & If(IsDBNull(servico(0)), "NULL", If(CBool(servico(0)), "1", "0")) & ", [Valor Serviço] = " & If(IsDBNull(servico(1)), "NULL", CDec(servico(1)).ToString(Globalization.CultureInfo.InvariantCulture)))
        End Try
        Dim impressos = IO.Directory.GetFiles(spool).Except(antes).ToList()
        Assert.True(impressos.Count = 1, String.Join(" / ", mensagens))
        Dim texto = IO.File.ReadAllText(impressos(0), Text.Encoding.Default)
        ' the table, its two items (names cut to the column) and each of two people's share of
        ' 12,50 plus the 10% service
        Assert.True(texto.Contains("Mesa: " & Mesa), texto)
        Assert.Equal(2, Text.RegularExpressions.Regex.Matches(texto, "TESTE PRODUT +1").Count)
        Assert.True(texto.Contains("TOTAL P/ PESSOA  6,88"), texto)
        Dim conta = Ambiente.Consulta("SELECT [Nº Pessoas] FROM [Contas Fechadas] WHERE [Mesa] = " & Mesa)
        Assert.True(conta.Rows.Count = 1, String.Join(" / ", mensagens))
        Assert.Equal(2, CInt(conta.Rows(0)(0)))
    End Sub

    ' An item's row on a sale screen without touch (both builders): its line total is found by the
    ' value column's name, and the fraction difference's name finds the difference (none here)
    <Fact>
    Public Sub LinhaDaListaTotalEDiferencaPorNome()
        ComCLS.UsandoTouch = False
        Dim lista As New ListView
        Assert.True(FuncoesDados.ProdutoListaADD(lista, CStr(Produto1), "TESTE PRODUTO", "2", "10", "ADMINISTRADOR", "1", "", "", "", 0, False, 0, "", False, "UN"))
        Dim linha = FuncoesDados.ProdutoListaADD(CStr(Produto1), "TESTE PRODUTO", "2", "10", "ADMINISTRADOR", "1", "", "", "", 0, False, 0, "", False, "UN")
        For Each item In {lista.Items(0), linha}
            Assert.Equal(FuncoesDados.FormataPreco("20"), item.SubItems(ColunasLista.Col_Valor)?.Text)
            Assert.Equal("", item.SubItems(ColunasLista.Col_DiferencaFracionado).Text)
        Next
    End Sub

    ' The table map (Vendas ▸ Mapa de Vendas) lists an open table with the open icon,
    ' and the open amount counts its items
    <Fact>
    Public Sub MapaMostraMesaAberta()
        Ambiente.Consulta("INSERT INTO [Movimentação] ([MESA], [Código Produto], [Nome Produto], [Quantidade], [Preço], [Situação], [Encerrado], [Data/Hora], [Terminal]) VALUES " &
                          "(" & Mesa & ", " & Produto1 & ", 'TESTE PRODUTO', 2, 10, 'MESA ABERTA', 0, GETDATE(), 1)")
        ' the menu item's steps: FrmVenda "Mesa", PageLoad, then the screen
        ComCLS.FrmVenda = "Mesa"
        Dim mapa As New FRM_Vendas_Mapa_Mesas
        Dim icone As Integer = -1
        Dim aberto As String = ""
        Dim mensagens = Tela.Abre(Of FRM_Vendas_Mapa_Mesas)(Sub()
                                                                mapa.PageLoad()
                                                                mapa.ShowDialog()
                                                            End Sub,
            Sub(t)
                Dim item = CType(Membro(t, "lstMapa"), ListView).Items.Cast(Of ListViewItem)().FirstOrDefault(Function(i) i.Text = CStr(Mesa))
                If item IsNot Nothing Then icone = item.ImageIndex
                aberto = CType(Membro(t, "txtEmAberto"), Control).Text
            End Sub)
        Assert.True(icone = 0, String.Join(" / ", mensagens))
        Assert.True(CDec(aberto) >= 20D, aberto)
    End Sub

End Class
