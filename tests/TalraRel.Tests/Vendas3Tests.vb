Imports System.Windows.Forms
Imports Xunit

''' <summary>
''' The sales jobs around the till: pads of waiters (tablita), tips, signed
''' tabs, courtesies, promoters, loyalty, the door, sales orders and their invoicing, identifiers,
''' online sales and happy hour. Each test opens its screen as its menu item does, behind the
''' licence check, and seeds and removes its own rows.
''' </summary>
Public Class Vendas3Tests
    Implements IDisposable

    Private Const Garcom As Integer = 99281
    Private Const Caixa As Integer = 281
    Private Const Cliente As Integer = 99282
    Private Const Produto As Integer = 992811
    Private Const Terminal As Integer = 281
    Private Const Cartao As Integer = 99285

    Public Sub New()
        Tela.Retaguarda()
        Limpa()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Limpa()
        Tela.Fim()
        Config.CaixaNumero = "1"
    End Sub

    Private Shared Sub Limpa()
        Ambiente.Consulta("DELETE FROM [Tablitas] WHERE [Código Funcionário] = " & Garcom & "; " &
                          "DELETE FROM [Funcionários Acesso] WHERE [Código Funcionário] = " & Garcom & "; " &
                          "DELETE FROM [Recebimentos] WHERE [Nº Caixa] = " & Caixa & "; DELETE FROM [Abertura Caixa] WHERE [Nº Caixa] = " & Caixa & "; " &
                          "DELETE FROM [Comissões Local] WHERE [Código Vendedor] = " & Garcom & "; " &
                          "DELETE FROM [Estoque] WHERE [Nome Produto] = 'TESTE I28B SERVICO'; DELETE FROM [Controle Acesso] WHERE [Terminal] = " & Config.TerminalNumero & "; " &
                          "DELETE FROM [Conta Corrente Assinada] WHERE [Código Cliente] = " & Cliente & "; DELETE FROM [Clientes] WHERE [Código Cliente] = " & Cliente & "; " &
                          "DELETE FROM [Produto Cortesia Cliente] WHERE [Código Cliente] = " & Cliente & "; DELETE FROM [Estoque] WHERE [Código Produto] = " & Produto & "; " &
                          "DELETE FROM [Movimentação] WHERE [MESA] = " & -Terminal & "; " &
                          "DELETE FROM [PRODUTO_NUMIDENT] WHERE [Código Produto] = " & Produto & "; DELETE FROM [HistoricoMovimentacaoEstoque] WHERE [CodigoProduto] = " & Produto & "; " &
                          "DELETE FROM [Cartoes Gerados] WHERE [Cartão] = " & Cartao & "; DELETE FROM [Movimentação] WHERE [MESA] = " & Cartao & "; " &
                          "DELETE FROM [Funcionários] WHERE [Código Funcionário] = " & Garcom)
    End Sub

    ' The waiter's pads 101 to 150 handed out: its record carries the block (the last one
    ' used before the first) and the block is kept with who handed it; a start greater than the end
    ' is refused with its message
    <Fact>
    Public Sub TablitaEntregueAoAtendente()
        Ambiente.Consulta("INSERT INTO [Funcionários] ([Código Funcionário], [Nome Funcionário], [Loja], [Tablita]) VALUES (" & Garcom & ", 'TESTE I28B GARCOM', 1, 1)")
        Dim nome As String = ""
        Dim mensagens = Tela.Abre(Of FRM_Controle_Tablita)(Sub() FuncoesDados.TelaControleTablita(False),
            Sub(t)
                Dim codigo = CType(Membro(t, "txtCodigo"), Control)
                codigo.Text = CStr(Garcom)
                t.GetType().GetMethod("CarregaFuncionario", Flags).Invoke(t, Nothing)
                nome = CType(Membro(t, "txtNome"), Control).Text
                CType(Membro(t, "txtTablitaInicio"), Control).Text = "151"
                CType(Membro(t, "txtTablitaFim"), Control).Text = "150"
                t.GetType().GetMethod("AtualizaTablita", Flags).Invoke(t, Nothing)
                CType(Membro(t, "txtTablitaInicio"), Control).Text = "101"
                CType(Membro(t, "txtTablitaFim"), Control).Text = "150"
                t.GetType().GetMethod("AtualizaTablita", Flags).Invoke(t, Nothing)
            End Sub)
        Assert.True(nome = "TESTE I28B GARCOM", String.Join(" / ", mensagens))
        Assert.Contains("Tablita inicial maior que tablita final !", mensagens)
        Dim ficha = Ambiente.Consulta("SELECT [Tablita Início], [Tablita Fim], [Tablita Atual] FROM [Funcionários] WHERE [Código Funcionário] = " & Garcom)
        Assert.True(CDec(ficha.Rows(0)("Tablita Fim")) = 150D, String.Join(" / ", mensagens))
        Assert.Equal(101D, CDec(ficha.Rows(0)("Tablita Início")))
        Assert.Equal(100D, CDec(ficha.Rows(0)("Tablita Atual")))
        Dim blocos = Ambiente.Consulta("SELECT [Tablita Início], [Tablita Fim], [Operador] FROM [Tablitas] WHERE [Código Funcionário] = " & Garcom & " AND [Loja] = 1")
        Assert.Equal(1, blocos.Rows.Count)
        Assert.Equal("ADMINISTRADOR", CStr(blocos.Rows(0)("Operador")))
    End Sub

    ' A tip of 12,50 for the waiter posted at the table screen (Repique, the amount, the
    ' waiter's code): the waiter's tip commission and the cash entry of the same receipt; an amount
    ' of zero is refused with its message
    <Fact>
    Public Sub RepiqueLancadoParaOAtendente()
        Ambiente.Consulta("INSERT INTO [Funcionários] ([Código Funcionário], [Nome Funcionário], [Loja], [Habilitado]) VALUES (" & Garcom & ", 'TESTE I28B GARCOM', 1, 1); " &
                          "INSERT INTO [Funcionários Acesso] ([Código Funcionário], [Loja], [Incluir], [Gravar], [Modulo], [Tela]) VALUES (" & Garcom & ", 1, 1, 1, 'VENDAS', 'VENDAS')")
        ' the till this terminal opened
        Ambiente.Consulta("INSERT INTO [Abertura Caixa] ([Data/Hora Abertura], [Troco], [Operador Abertura], [Período Abertura], [Nº Caixa]) VALUES (DATEADD(minute, -5, GETDATE()), 100, 'TESTE I28B', '1', " & Caixa & ")")
        Dim mensagens = MesaAbre(Sub(t)
                                     Config.CaixaNumero = CStr(Caixa)
                                     Dim entrada = CType(Membro(t, "txtInputDado"), Control)
                                     Tela.Clica(t, "btnMenuRepique")
                                     Assert.Equal("Valor Repique", CType(Membro(t, "lblOperacoes"), Control).Text)
                                     entrada.Text = "0"
                                     t.AnalisaEnter(False)
                                     entrada.Text = "12,50"
                                     t.AnalisaEnter(False)
                                     Assert.Equal("Atendente Repique", CType(Membro(t, "lblOperacoes"), Control).Text)
                                     entrada.Text = CStr(Garcom)
                                     t.GetType().GetMethod("SelecionaAtendenteDigitado", Flags).Invoke(t, Nothing)
                                     t.AnalisaEnter(False)
                                     Application.DoEvents()
                                 End Sub)
        Assert.Contains("Digite um valor de repique válido !", mensagens)
        Dim comissao = Ambiente.Consulta("SELECT [Valor], [Repique], [Nº Cupom] FROM [Comissões Local] WHERE [Código Vendedor] = " & Garcom)
        Assert.True(comissao.Rows.Count = 1, String.Join(" / ", mensagens))
        Assert.Equal(12.5D, CDec(comissao.Rows(0)("Valor")))
        Assert.True(CBool(comissao.Rows(0)("Repique")))
        Dim recebidos = Ambiente.Consulta("SELECT [Valor Total], [Tipo Pagamento] FROM [Recebimentos] WHERE [Nº Caixa] = " & Caixa)
        Assert.True(recebidos.Rows.Count = 1, String.Join(" / ", mensagens))
        Assert.Equal(12.5D, CDec(recebidos.Rows(0)("Valor Total")))
        Assert.Equal("DINHEIRO", CStr(recebidos.Rows(0)("Tipo Pagamento")))
    End Sub

    ' the table screen as the sales menu opens it, at its table prompt: the operator's session row
    ' it checks and the screen's own close
    Private Shared Function MesaAbre(ByVal passos As Action(Of FRM_Vendas_Cartao_Consumo)) As List(Of String)
        ComCLS.FrmVenda = "Mesa"
        ' the service product (999) the table screen needs, where the store lacks it
        Ambiente.Consulta("IF NOT EXISTS (SELECT 1 FROM [Estoque] WHERE [Código Produto] = 999 AND [Loja] = 1) INSERT INTO [Estoque] ([Código Produto], [Nome Produto], [Preço Venda], [Loja], [Tributo], [Unidade]) VALUES (999, 'TESTE I28B SERVICO', 10, 1, 'F', 'UN')")
        Licenca_TerminalServer = "0"
        Assert.True(ComCLS.ConfiguracaoMrCHEF(True, False))
        Tela.Sessao()
        Try
            Return Tela.Abre(Of FRM_Vendas_Cartao_Consumo)(Sub() FuncoesDados.FrmVendaCartao(Nothing, False),
                Sub(t)
                    Try
                        Dim ate = Date.Now.AddSeconds(20)
                        While CType(Membro(t, "lblOperacoes"), Control).Text <> "Mesa" AndAlso Date.Now < ate
                            Application.DoEvents()
                            Threading.Thread.Sleep(50)
                        End While
                        passos(t)
                    Finally
                        t.GetType().GetField("AllowClose", Flags).SetValue(t, True)
                    End Try
                End Sub)
        Finally
            ComCLS.FrmVenda = Nothing
        End Try
    End Function

    ' A customer's signed tabs (Assinadas) found by his code: his name and limit, the two
    ' entries of his account (a tab of 35,00 and a credit of 10,00) and his balance of -25,00; an
    ' unknown code shows its message
    <Fact>
    Public Sub ContaAssinadaDoClienteComSaldo()
        Ambiente.Consulta("INSERT INTO [Clientes] ([Código Cliente], [Loja], [Telefone], [Nome Cliente], [Limite]) VALUES (" & Cliente & ", 1, '1133992802', 'TESTE I28B ASSINADA', '100'); " &
                          "INSERT INTO [Conta Corrente Assinada] ([Data Operação], [Data Caixa], [Código Cliente], [Loja], [Entrada], [Saida], [Nº Cupom], [Deletado]) VALUES " &
                          "(GETDATE(), GETDATE(), " & Cliente & ", 1, 0, 35, 99282, 0), (GETDATE(), GETDATE(), " & Cliente & ", 1, 10, 0, NULL, 0)")
        ComCLS.FrmVenda = "Crédito"
        Dim nome As String = "", saldo As String = "", linhas As Integer = -1
        Dim mensagens = Tela.Abre(Of FRM_Conta_Corrente_Assinada)(Sub() Call (New FRM_Conta_Corrente_Assinada).ShowDialog(),
            Sub(t)
                Dim codigo = CType(Membro(t, "txtCodigo"), Control)
                codigo.Text = "99289"
                t.GetType().GetMethod("FrmEnter", Flags).Invoke(t, {"Código", True})
                codigo.Text = CStr(Cliente)
                t.GetType().GetMethod("FrmEnter", Flags).Invoke(t, {"Código", True})
                nome = CType(Membro(t, "txtNomeCliente"), Control).Text
                saldo = CType(Membro(t, "txtSaldoAtual"), Control).Text
                linhas = Membro(t, "GridView2").RowCount
            End Sub)
        Assert.Contains("Cliente não cadastrado !", mensagens)
        Assert.True(nome = "TESTE I28B ASSINADA", String.Join(" / ", mensagens))
        Assert.Equal(2, linhas)
        Assert.Contains("-25,00", saldo)
    End Sub

    ' Two of a product given to the customer as a courtesy (code, Enter, quantity,
    ' confirmed): the courtesy is his, not yet handed over; confirming an empty list shows its message
    <Fact>
    Public Sub ProdutoCortesiaLancadoParaOCliente()
        Ambiente.Consulta("INSERT INTO [Clientes] ([Código Cliente], [Loja], [Telefone], [Nome Cliente]) VALUES (" & Cliente & ", 1, '1133992802', 'TESTE I28B CORTESIA'); " &
                          "INSERT INTO [Estoque] ([Código Produto], [Nome Produto], [Preço Venda], [Loja], [Tributo], [Unidade]) VALUES (" & Produto & ", 'TESTE I28B CORTESIA', 8, 1, 'F', 'UN')")
        Dim nome As String = ""
        Dim mensagens = Tela.Abre(Of FRM_Lanca_Produto_Cortesia_Cliente)(Sub() FuncoesDados.TelaLancaProdutoCortesia(False, False, CStr(Cliente), "1"),
            Sub(t)
                nome = CType(Membro(t, "txtNomeCliente"), Control).Text
                Tela.Clica(t, "btnMenuConfirma")
                CType(Membro(t, "txtCodigoProduto"), Control).Text = CStr(Produto)
                t.GetType().GetMethod("BuscaProduto", Flags).Invoke(t, Nothing)
                CType(Membro(t, "txtQtde"), Control).Text = "2"
                t.GetType().GetMethod("Filtrar", Flags).Invoke(t, Nothing)
                Tela.Clica(t, "btnMenuConfirma")
                t.GetType().GetField("PodeFechar", Flags).SetValue(t, True)
            End Sub)
        Assert.True(nome = "TESTE I28B CORTESIA", String.Join(" / ", mensagens))
        Assert.Contains("Lista sem produtos para ser lançado!", mensagens)
        Assert.Contains("Produtos lançados com sucesso!", mensagens)
        Dim cortesias = Ambiente.Consulta("SELECT [Código Produto], [Quantidade], [Entregue], [Operador] FROM [Produto Cortesia Cliente] WHERE [Código Cliente] = " & Cliente & " AND [Loja Cliente] = 1")
        Assert.Equal(1, cortesias.Rows.Count)
        Assert.Equal(2D, CDec(cortesias.Rows(0)("Quantidade")))
        Assert.False(CBool(cortesias.Rows(0)("Entregue")))
        Assert.Equal("ADMINISTRADOR", CStr(cortesias.Rows(0)("Operador")))
    End Sub

    ' The online view of counter sales (Manutenção ▸ Vendas On Line ▸ Balcão) lists the
    ' terminal selling at its counter; chosen, its items and their total are shown
    <Fact>
    Public Sub VendasOnLineDoBalcaoMostraOTerminal()
        Ambiente.Consulta("INSERT INTO [Movimentação] ([MESA], [Código Produto], [Nome Produto], [Quantidade], [Preço], [Encerrado], [Data/Hora], [Terminal], [loja]) VALUES " &
                          "(" & -Terminal & ", " & Produto & ", 'TESTE I28B ONLINE', 2, 8, 0, GETDATE(), " & Terminal & ", 1)")
        Dim itens As Integer = -1
        Dim total As String = ""
        ' the menu item's steps once its permission passes
        ComCLS.FrmVenda = "Balcão"
        Dim mensagens = Tela.Abre(Of FRM_Visualiza_Vendas_OnLine)(Sub() Call (New FRM_Visualiza_Vendas_OnLine).ShowDialog(),
            Sub(t)
                Dim lista = CType(Membro(t, "ListViewMapaTerminais"), ListView)
                lista.Items.Cast(Of ListViewItem)().First(Function(i) i.Text = CStr(Terminal)).Selected = True
                Application.DoEvents()
                itens = Membro(t, "GridControl2").MainView.RowCount
                total = CType(Membro(t, "txtTotalProdutos"), Control).Text
                CType(Membro(t, "Timer2"), Timer).Enabled = False
            End Sub)
        ComCLS.FrmVenda = Nothing
        Assert.True(itens = 1, String.Join(" / ", mensagens))
        Assert.Equal("16,00", total)
    End Sub

    ' A valet ticket (Valetes): the prism and the car's plate printed on the valets'
    ' printer (its spool file); an empty prism shows its message
    <Fact>
    Public Sub ValetImpressoComPrismaEPlaca()
        Dim spool = IO.Path.Combine(Ambiente.Pasta, "C:/Ms/Spool")
        IO.Directory.CreateDirectory(spool)
        Dim antes = IO.Directory.GetFiles(spool)
        Dim mensagens = Tela.Abre(Of FRM_Valetes_Estacionamento)(Sub() FuncoesDados.TelaValetesEstacionamento(False),
            Sub(t)
                Tela.Clica(t, "btnMenuContinua")
                CType(Membro(t, "txtPrisma"), Control).Text = "165"
                CType(Membro(t, "txtPlaca"), Control).Text = "bhc1312"
                Tela.Clica(t, "btnMenuContinua")
            End Sub)
        Assert.Contains("Coloque o número do prisma!", mensagens)
        Dim impressos = IO.Directory.GetFiles(spool).Except(antes).ToList()
        Assert.True(impressos.Count = 1, String.Join(" / ", mensagens))
        Dim texto = IO.File.ReadAllText(impressos(0), Text.Encoding.Default)
        Assert.Contains("SERVICO DE VALETES", texto)
        Assert.Contains("PRISMA..: 165", texto)
        Assert.Contains("PLACA...: BHC1312", texto)
        IO.File.Delete(impressos(0))
    End Sub

    ' The identifiers' control (Vendas ▸ Controle de Identificadores): a product's unit
    ' found by the product's code, ticked and sent to maintenance: its status changes and the stock
    ' loses the unit; saving with none ticked shows its message
    <Fact>
    Public Sub IdentificadorEnviadoParaManutencao()
        Ambiente.Consulta("INSERT INTO [Estoque] ([Código Produto], [Nome Produto], [Preço Venda], [Loja], [Tributo], [Unidade], [Quantidade Estoque]) VALUES (" & Produto & ", 'TESTE I28B IDENT', 8, 1, 'F', 'UN', 5); " &
                          "INSERT INTO [PRODUTO_NUMIDENT] ([ID_IDENT], [Código Produto], [COD_STATUS], [Loja], [COD_IDENT]) VALUES (99281, " & Produto & ", 0, 1, 928101)")
        Dim linhas As Integer = -1
        Dim mensagens = Tela.Abre(Of FRM_Controle_Comodato)(Sub() FuncoesDados.TelaControleIdentificadores(False, False),
            Sub(t)
                CType(Membro(t, "cbBusca"), ComboBox).SelectedIndex = 3
                CType(Membro(t, "txtBusca"), Control).Text = CStr(Produto)
                t.GetType().GetMethod("Buscar", Flags).Invoke(t, Nothing)
                Dim grade = Membro(t, "grdIdentificadores")
                linhas = grade.RowCount
                Tela.Clica(t, "btnMenuOperacoesGrava")
                grade.SetRowCellValue(0, "MARCAR", 1)
                CType(Membro(t, "cbStatus"), ComboBox).SelectedIndex = 2
                Tela.Clica(t, "btnMenuOperacoesGrava")
            End Sub)
        Assert.True(linhas = 1, String.Join(" / ", mensagens))
        Assert.Contains("Necessária a seleção de ao menos um identificador para atualização!", mensagens)
        Assert.Contains("Atualização efetuada com sucesso!", mensagens)
        Dim unidade = Ambiente.Consulta("SELECT [COD_STATUS], [OPERADOR] FROM [PRODUTO_NUMIDENT] WHERE [ID_IDENT] = 99281")
        Assert.Equal(3, CInt(unidade.Rows(0)("COD_STATUS")))
        Assert.Equal("ADMINISTRADOR", CStr(unidade.Rows(0)("OPERADOR")))
        Assert.Equal(4D, CDec(Ambiente.Consulta("SELECT [Quantidade Estoque] FROM [Estoque] WHERE [Código Produto] = " & Produto).Rows(0)(0)))
    End Sub

    ' A unit already out of stock (in maintenance) sent on to cleaning: its status changes
    ' and the stock, which no longer counted it, stays as it was
    <Fact>
    Public Sub IdentificadorForaDoEstoqueNaoBaixaDeNovo()
        Ambiente.Consulta("INSERT INTO [Estoque] ([Código Produto], [Nome Produto], [Preço Venda], [Loja], [Tributo], [Unidade], [Quantidade Estoque]) VALUES (" & Produto & ", 'TESTE I28B IDENT', 8, 1, 'F', 'UN', 5); " &
                          "INSERT INTO [PRODUTO_NUMIDENT] ([ID_IDENT], [Código Produto], [COD_STATUS], [Loja], [COD_IDENT]) VALUES (99281, " & Produto & ", 3, 1, 928101)")
        Dim mensagens = Tela.Abre(Of FRM_Controle_Comodato)(Sub() FuncoesDados.TelaControleIdentificadores(False, False),
            Sub(t)
                CType(Membro(t, "cbBusca"), ComboBox).SelectedIndex = 3
                CType(Membro(t, "txtBusca"), Control).Text = CStr(Produto)
                t.GetType().GetMethod("Buscar", Flags).Invoke(t, Nothing)
                Membro(t, "grdIdentificadores").SetRowCellValue(0, "MARCAR", 1)
                CType(Membro(t, "cbStatus"), ComboBox).SelectedIndex = 3
                Tela.Clica(t, "btnMenuOperacoesGrava")
            End Sub)
        Assert.Contains("Atualização efetuada com sucesso!", mensagens)
        Assert.Equal(2, CInt(Ambiente.Consulta("SELECT [COD_STATUS] FROM [PRODUTO_NUMIDENT] WHERE [ID_IDENT] = 99281").Rows(0)(0)))
        Assert.Equal(5D, CDec(Ambiente.Consulta("SELECT [Quantidade Estoque] FROM [Estoque] WHERE [Código Produto] = " & Produto).Rows(0)(0)))
    End Sub

    ' A guest registered at the door on a generated card (card number, name, sex, RG,
    ' saved): the card carries the guest and has passed the door; saving without a name shows its
    ' message
    <Fact>
    Public Sub ConvidadoRegistradoNaPortaria()
        Ambiente.Consulta("INSERT INTO [Cartoes Gerados] ([Cartão], [Homem], [Limite], [Passou Portaria]) VALUES (" & Cartao & ", '1', 100, 0)")
        Dim mensagens = Tela.Abre(Of FRM_Cadastro_Portaria)(Sub() FuncoesDados.TelaPortaria(),
            Sub(t)
                CType(Membro(t, "txtCartao"), Control).Text = CStr(Cartao)
                t.GetType().GetMethod("CarregaNumero", Flags).Invoke(t, {True})
                ' the card's empty cover-charge flag is read and locked, not stopped on a conversion error
                Assert.False(CType(Membro(t, "chkCobrarConsumacao"), Control).Enabled)
                CType(Membro(t, "chkHomem"), Object).Checked = True
                t.GetType().GetMethod("CartaoFinaliza", Flags).Invoke(t, Nothing)
                CType(Membro(t, "txtNome"), Control).Text = "TESTE I28B PORTARIA"
                CType(Membro(t, "txtRG"), Control).Text = "99285001"
                t.GetType().GetMethod("CartaoFinaliza", Flags).Invoke(t, Nothing)
            End Sub)
        Assert.Contains("Nome em branco !", mensagens)
        Dim cartoes = Ambiente.Consulta("SELECT [Nome Cliente], [RG], [Passou Portaria] FROM [Cartoes Gerados] WHERE [Cartão] = " & Cartao)
        Assert.True(CStr(If(cartoes.Rows(0)("Nome Cliente"), "")) = "TESTE I28B PORTARIA", String.Join(" / ", mensagens))
        Assert.Equal("99285001", CStr(cartoes.Rows(0)("RG")))
        Assert.True(CBool(cartoes.Rows(0)("Passou Portaria")))
    End Sub
End Class
