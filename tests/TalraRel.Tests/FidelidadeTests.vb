Imports System.Data
Imports System.Reflection
Imports System.Windows.Forms
Imports Xunit

''' <summary>
''' Promoters and commissions, local loyalty points and Fidelidade Web
''', each from its sale screen's menu item behind the licence check, and the rules they
''' rest on through the routines those screens call, on rows the test seeds: a register in use on
''' this computer (its sales read through the linked server, as the screens read each register's),
''' promoters and waiters of store 1, loyalty customers.
''' </summary>
Public Class FidelidadeTests
    Implements IDisposable

    Private Const Caixa As Integer = 964
    Private Const Produto As Integer = 996401
    Private Const Promotor As Integer = 99641
    Private Const Garcom As Integer = 99642
    Private Const LojaFidelidade As Integer = 964
    Private Const Cpf As String = "52998224725"
    Private Const Token As String = "TOKEN-LOJA-964"
    ' the test's own loyalty service (start runs the program's on 8751); nothing listens on the next
    Private Const Porta As Integer = 8756
    Private Const Cliente As Integer = 99643
    Private Const ProdutoBalcao As Integer = 996402

    ' operator 1's password and the store's loyalty control as the tests found them
    Private ReadOnly senha As Object
    Private controleFidelidade As Object
    Private configuracaoWeb As DataRow
    Private ReadOnly pasta As String = IO.Path.Combine(IO.Path.GetTempPath(), "fidelidade-web-" & Guid.NewGuid().ToString("N"))

    Public Sub New()
        Tela.Retaguarda()
        senha = Ambiente.Consulta("SELECT [Senha] FROM [Funcionários] WHERE [Código Funcionário] = 1").Rows(0)(0)
        Ambiente.Consulta("UPDATE [Funcionários] SET [Senha] = '" & ComSEG.CriptografaMisterChef("4321", True) & "' WHERE [Código Funcionário] = 1")
        Limpa()
        ' the service product (999) the table screen needs, where the store lacks it
        Ambiente.Consulta("IF NOT EXISTS (SELECT 1 FROM [Estoque] WHERE [Código Produto] = 999 AND [Loja] = 1) INSERT INTO [Estoque] ([Código Produto], [Nome Produto], [Preço Venda], [Loja], [Tributo], [Unidade]) VALUES (999, 'TESTE SERVICO', 10, 1, 'F', 'UN')")
        ' the register in use on this computer, whose own database the screens read
        Ambiente.Consulta("INSERT INTO [Caixas em Uso] ([Nome Caixa], [Numero Caixa], [Loja], [Data Caixa], [Em Processo]) VALUES ('localhost', " & Caixa & ", 1, GETDATE(), 0)")
        ' opened today, as the sale screens ask
        Ambiente.Consulta("INSERT INTO [Abertura Caixa] ([Data/Hora Abertura], [Troco], [Operador Abertura], [Período Abertura], [Nº Caixa]) VALUES (DATEADD(minute, -10, GETDATE()), 50, 'ADMINISTRADOR', '1', " & Caixa & ")")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Limpa()
        Ambiente.Consulta("UPDATE [Funcionários] SET [Senha] = " & If(IsDBNull(senha), "NULL", "'" & CStr(senha).Replace("'", "''") & "'") & " WHERE [Código Funcionário] = 1")
        If configuracaoWeb IsNot Nothing Then
            Dim valor = Function(c As String) If(IsDBNull(configuracaoWeb(c)), "NULL", "'" & Convert.ToString(configuracaoWeb(c), Globalization.CultureInfo.InvariantCulture).Replace("'", "''") & "'")
            Ambiente.Consulta("UPDATE [ConfiguracoesFidelidadeWEB] SET [TokenServico] = " & valor("TokenServico") & ", [LojaIdFidelidade] = " & valor("LojaIdFidelidade") & ", [EnderecoServico] = " & valor("EnderecoServico") &
                              ", [ExpiracaoPonto] = " & valor("ExpiracaoPonto") & ", [FatorConversaoPontoCompra] = " & valor("FatorConversaoPontoCompra") & ", [FidelidadeWeb] = " & If(CBool(configuracaoWeb("FidelidadeWeb")), "1", "0") & ", [ImprimirSaldo] = " & If(CBool(configuracaoWeb("ImprimirSaldo")), "1", "0"))
        End If
        If controleFidelidade IsNot Nothing Then Ambiente.Consulta("UPDATE [Configurações Controles] SET [Controle de Fidelidade] = " & If(IsDBNull(controleFidelidade), "NULL", CStr(CInt(controleFidelidade))))
        Config.Licenca_FidelidadeWeb = False
        Config.Config_Fidelidade_FidelidadeWeb = False
        Config.Config_Fidelidade_EnderecoServico = ""
        FuncoesDados.ClienteEcfNfe.CPF = ""
        ComCLS.FrmVenda = Nothing
        Config.Licenca_NFCe = False
        Licenca_Fidelidade = False
        Config.CaixaNumero = "1"
        Config.DefineModoSistema({"MisterChefNet.exe", "RETAGUARDA"})
        Tela.Fim()
        If IO.Directory.Exists(pasta) Then IO.Directory.Delete(pasta, True)
    End Sub

    Private Shared Sub Limpa()
        Ambiente.Consulta("DELETE FROM [Caixas em Uso] WHERE [Numero Caixa] = " & Caixa & "; " &
                          "DELETE FROM [Produto Local] WHERE [Código Produto] = " & Produto & "; " &
                          "DELETE FROM [Comissões Local] WHERE [Código Vendedor] = " & Garcom & "; " &
                          "DELETE FROM [Funcionários] WHERE [Código Funcionário] IN (" & Promotor & ", " & Garcom & "); " &
                          "DELETE FROM [FidelidadeWebFilaReenvio] WHERE [LojaId] = " & LojaFidelidade & "; " &
                          "DELETE FROM [Estoque] WHERE [Código Produto] = 999 AND [Nome Produto] = 'TESTE SERVICO'; " &
                          "DELETE FROM [Movimentação] WHERE [Código Produto] = " & ProdutoBalcao & "; DELETE FROM [Estoque] WHERE [Código Produto] = " & ProdutoBalcao & "; " &
                          "DELETE FROM [Clientes] WHERE [Código Cliente] IN (" & Cliente & ", " & (Cliente + 1) & "); DELETE FROM [Produto Local] WHERE [Código Produto] = " & ProdutoBalcao & "; " &
                          "DELETE FROM [Abertura Caixa] WHERE [Nº Caixa] = " & Caixa & "; DELETE FROM [Caixa] WHERE [Nº Caixa] = " & Caixa & "; DELETE FROM [Recebimentos] WHERE [Nº Caixa] = " & Caixa & "; " &
                          "DELETE FROM [Controle Acesso] WHERE [Terminal] = " & Config.TerminalNumero)
    End Sub

    ''' <summary>
    ''' The table screen as the sales selector's "Mesa" opens it on a signed-in terminal; at its
    ''' table prompt the menu item is clicked, the operator's password typed on the keypad where
    ''' the item asks for it, and the steps run on the screen T it opens, which is then closed.
    ''' </summary>
    Private Shared Function MenuDaMesa(Of T As Form)(ByVal item As String, ByVal passos As Action(Of T)) As List(Of String)
        ComCLS.FrmVenda = "Mesa"
        Licenca_TerminalServer = "0"
        Assert.True(ComCLS.ConfiguracaoMrCHEF(True, False))
        Tela.Sessao()
        Dim falha As Exception = Nothing
        Dim aberta As Boolean = False
        ' the operator's code and password on the sign-in keypad, Enter after each
        Dim senhas As New Timer With {.Interval = 200}
        AddHandler senhas.Tick, Sub()
                                    For Each f In Application.OpenForms.OfType(Of FRM_Senha)().Where(Function(x) x.Visible).ToList()
                                        If Not vistas.Contains(f) Then vistas.Add(f)
                                        For Each digitado In {"1", "4321"}
                                            Tela.Digita(f, digitado)
                                        Next
                                    Next
                                End Sub
        ' the screen the item opens, once shown and loaded (its timer reads the registers)
        Dim janela As New Timer With {.Interval = 300}
        AddHandler janela.Tick, Sub()
                                  Dim f = Application.OpenForms.OfType(Of T)().FirstOrDefault(Function(x) x.Visible)
                                  If f Is Nothing OrElse Not CBool(GetType(Form).GetField("shown_raised", Flags).GetValue(f)) Then Return
                                  Dim carga = TryCast(f.GetType().GetField("_Timer1", Flags)?.GetValue(f), Timer)
                                  Dim aguarde = TryCast(f.GetType().GetField("_lblAguarde", Flags)?.GetValue(f), Control)
                                  If (carga IsNot Nothing AndAlso carga.Enabled) OrElse (aguarde IsNot Nothing AndAlso aguarde.Visible) Then Return
                                  janela.Stop()
                                  vistas.Add(f)
                                  aberta = True
                                  Try
                                      passos(f)
                                  Catch ex As Exception
                                      falha = ex
                                  Finally
                                      f.Close()
                                  End Try
                              End Sub
        Dim mensagens = Tela.Abre(Of FRM_Vendas_Cartao_Consumo)(Sub() FuncoesDados.FrmVendaCartao(Nothing, False),
            Sub(m)
                Try
                    ' the screen is shown while its load still runs: wait for the table prompt
                    Dim ate = Date.Now.AddSeconds(20)
                    While CType(Membro(m, "lblOperacoes"), Control).Text <> "Mesa" AndAlso Date.Now < ate
                        Application.DoEvents()
                        Threading.Thread.Sleep(50)
                    End While
                    senhas.Start()
                    janela.Start()
                    Tela.Clica(m, item)
                Finally
                    senhas.Dispose()
                    janela.Dispose()
                    m.GetType().GetField("AllowClose", Flags).SetValue(m, True)
                End Try
            End Sub)
        Descarta()
        If falha IsNot Nothing Then Throw New Exception(falha.Message & " (mensagens: " & String.Join(" / ", mensagens) & ")", falha)
        Assert.True(aberta, GetType(T).Name & " did not open: " & String.Join(" / ", mensagens))
        Return mensagens
    End Function

    ' the screens the program opened modal and left undisposed, disposed here on this thread and
    ' not by Mono's finalizer thread; but not the consumer's identification (FuncoesDados.FRM_CPF_CNPJ),
    ' the one copy the program keeps and shows again at each sale: disposed, the next sale's
    ' ShowDialog of it fails and leaves that sale's screen unable to close
    Private Shared ReadOnly vistas As New List(Of Form)

    Private Shared Sub Descarta()
        For Each f In vistas
            If Not f.IsDisposed AndAlso f IsNot FuncoesDados.FRM_CPF_CNPJ Then f.Dispose()
        Next
        vistas.Clear()
    End Sub

    Private Shared Function Grade(ByVal tela As Form, ByVal nome As String) As DevExpress.XtraGrid.Views.Grid.GridView
        Return CType(Membro(tela, nome), DevExpress.XtraGrid.Views.Grid.GridView)
    End Function

    ' Controle de Promoters at the table screen: the promoter of store 1 with the credits
    ' of what he sold on the register in use, and the products he sold; F2 prints the credits on
    ' the till printer (its spool file)
    <Fact>
    Public Sub PromotoresMostraCreditosDoPromotor()
        Ambiente.Consulta("INSERT INTO [Funcionários] ([Código Funcionário], [Nome Funcionário], [Loja]) VALUES (" & Promotor & ", 'TESTE PROMOTER', 1)")
        Ambiente.Consulta("INSERT INTO [Produto Local] ([Código Produto], [Nome Produto], [Preço], [Quantidade], [Nº Caixa], [Loja], [Composição], [Grupo], [Subgrupo], [Garçom], [Promotor], [Créditos]) " &
                          "VALUES (" & Produto & ", 'TESTE PROMO', 10, 2, " & Caixa & ", 1, 0, 'TESTE', 'TESTE', '" & Promotor & "', " & Promotor & ", 5)")
        Dim creditos As String = Nothing
        Dim produtos As New List(Of String)
        Dim spool = IO.Path.Combine(Ambiente.Pasta, "C:/Ms/Spool")
        IO.Directory.CreateDirectory(spool)
        Dim antes = IO.Directory.GetFiles(spool)
        Dim mensagens = MenuDaMesa(Of FRM_Visualiza_Promotores)("btnMenuControle_Promoters",
            Sub(t)
                Dim promotores = Grade(t, "GridView2")
                For i = 0 To promotores.DataRowCount - 1
                    If CStr(promotores.GetRowCellValue(i, "Nome Funcionário")) = "TESTE PROMOTER" Then
                        creditos = promotores.GetRowCellDisplayText(i, "Créditos")
                        promotores.FocusedRowHandle = i
                        t.GetType().GetMethod("SelecionaProdutos", Flags).Invoke(t, Nothing)
                    End If
                Next
                Dim vendidos = Grade(t, "GridView1")
                For i = 0 To vendidos.DataRowCount - 1
                    produtos.Add(CStr(vendidos.GetRowCellValue(i, "Nome Produto")) & " " & CDec(vendidos.GetRowCellValue(i, "Quantidade")).ToString("0.000"))
                Next
                Tela.Clica(t, "btnMenuImprime")
            End Sub)
        Assert.True(creditos = "5,00", creditos & ": " & String.Join(" / ", mensagens))
        Assert.Equal({"TESTE PROMO 2,000"}, produtos)
        Assert.Contains("Impresso OK!", mensagens)
        Dim impresso = IO.Directory.GetFiles(spool).Except(antes).Select(Function(f) IO.File.ReadAllText(f, Text.Encoding.Default)).FirstOrDefault(Function(x) x.Contains("PROMOTERS"))
        Assert.True(impresso IsNot Nothing, String.Join(" / ", mensagens))
        Assert.Matches("TESTE PROMOTER +5,00", impresso)
    End Sub

    ' Controle de Comissões at the table screen: the waiter's sales and commissions on
    ' the register in use; what he receives is his 10 % of the commission (200) plus his 50 % of
    ' the tips (50)
    <Fact>
    Public Sub ComissoesMostraOQueOAtendenteRecebe()
        Ambiente.Consulta("INSERT INTO [Funcionários] ([Código Funcionário], [Nome Funcionário], [Loja], [Comissão], [Repique]) VALUES (" & Garcom & ", 'TESTE GARCOM', 1, 10, 50)")
        Ambiente.Consulta("INSERT INTO [Produto Local] ([Código Produto], [Nome Produto], [Preço], [Quantidade], [Nº Caixa], [Loja], [Composição], [Grupo], [Subgrupo], [Garçom], [Cobrar Serviço]) " &
                          "VALUES (" & Produto & ", 'TESTE COMISSAO', 100, 2, " & Caixa & ", 1, 0, 'TESTE', 'TESTE', '" & Garcom & "', 1)")
        Ambiente.Consulta("INSERT INTO [Comissões Local] ([Código Vendedor], [Valor], [Repique]) VALUES (" & Garcom & ", 200, 0), (" & Garcom & ", 50, 1)")
        Dim linha As New Dictionary(Of String, String)
        Dim vendedores As String = ""
        Dim servico As Object = Nothing
        Dim mensagens = MenuDaMesa(Of FRM_Visualiza_Comissoes_Pendentes)("btnMenuControle_Comissoes",
            Sub(t)
                Dim comissoes = Grade(t, "GridView1")
                vendedores = comissoes.DataRowCount & ": " & String.Join(",", Enumerable.Range(0, comissoes.DataRowCount).Select(Function(i) CStr(comissoes.GetRowCellValue(i, "Nome Vendedor"))))
                For i = 0 To comissoes.DataRowCount - 1
                    If CStr(comissoes.GetRowCellValue(i, "Nome Vendedor")) = "TESTE GARCOM" Then
                        For Each campo In {"Total Produtos", "Realizado", "Repique", "Total", "Receber"}
                            linha(campo) = comissoes.GetRowCellDisplayText(i, campo)
                        Next
                        ' his products, the service charged on them
                        comissoes.FocusedRowHandle = i
                        t.GetType().GetMethod("SelecionaProdutos", Flags).Invoke(t, Nothing)
                        Dim produtos = Grade(t, "GridView2")
                        For p = 0 To produtos.DataRowCount - 1
                            If CStr(produtos.GetRowCellValue(p, "Nome Produto")) = "TESTE COMISSAO" Then servico = produtos.GetRowCellValue(p, "Cobrar Serviço")
                        Next
                    End If
                Next
            End Sub)
        Assert.True(linha.Count = 5, vendedores & ": " & String.Join(" / ", mensagens))
        Assert.Equal("200,00", linha("Total Produtos"))
        Assert.Equal("200,00", linha("Realizado"))
        Assert.Equal("50,00", linha("Repique"))
        Assert.Equal("250,00", linha("Total"))
        Assert.Equal("45,00", linha("Receber"))
        Assert.True(servico IsNot Nothing AndAlso CBool(servico), "Cobrar Serviço: " & Convert.ToString(servico))
    End Sub

    ' A loyalty customer with 40 points pays a counter sale at the till (PDV with NFC-e):
    ' the payment's Fidelidade, the customer chosen by his code, "liquidar pontos" answered yes,
    ' the operator's password and 15 points: the customer is left with 25, as the program says
    ' and his record keeps; 50 points, more than he has, are refused with their message
    <Fact>
    Public Sub FidelidadePontosLiquidadosNoPagamento()
        Ambiente.Consulta("INSERT INTO [Clientes] ([Código Cliente], [Loja], [Telefone], [Nome Cliente], [Fidelidade], [Pontos], [Desconto]) VALUES (" & Cliente & ", 1, '1133996430', 'TESTE FIDELIDADE', 1, '40', 0)")
        Ambiente.Consulta("INSERT INTO [Estoque] ([Código Produto], [Nome Produto], [Preço Venda], [Loja], [Imposto], [Tributo], [Cobrar Serviço], [Cobrar Consumação], [Quantidade Estoque], [Produto Composto], [Processado], [Estoque OnLine], [Quantidade Venda], [Menor de Idade], [Pesável], [Permitir Venda Fracionada], [Unidade], [Créditos], [Pontos], [Subgrupo], [Não exibir no cardápio], [ExibirComoAdicional]) " &
                          "VALUES (" & ProdutoBalcao & ", 'TESTE FIDELIDADE', 8, 1, 0, 'F', 0, 0, 100, 0, 0, 0, 0, 0, 0, 0, 'UN', 0, 2, 'TESTE SUB964', 0, 0)")
        ' the till as a passed licence check with NFC-e starts it, on register 964 opened today,
        ' with the operator's session on this terminal and the store's loyalty control on
        controleFidelidade = Ambiente.Consulta("SELECT [Controle de Fidelidade] FROM [Configurações Controles]").Rows(0)(0)
        Ambiente.Consulta("UPDATE [Configurações Controles] SET [Controle de Fidelidade] = 1")
        ' customers searched by code as the sales settings' default
        Ambiente.Consulta("UPDATE [Configurações Vendas] SET [Busca Padrão Pendura] = '0'")
        Tela.Pdv(CStr(Caixa))
        Licenca_Fidelidade = True
        ComCLS.FrmVenda = "Balcão"
        Dim pontos As New Queue(Of String)({"50", "15"})
        Dim pagamentoAberto As Boolean = False
        ' the payment: Fidelidade twice (the first time asking more points than the customer has)
        Dim pagamento As New Timer With {.Interval = 300}
        AddHandler pagamento.Tick, Sub()
                                       For Each f In Application.OpenForms.OfType(Of FRM_Pagamento)().Where(Function(x) x.Visible).ToList()
                                           If Not vistas.Contains(f) Then vistas.Add(f)
                                           pagamento.Stop()
                                           pagamentoAberto = True
                                           Try
                                               Tela.Clica(f, "btnMenuFidelidade")
                                               Tela.Clica(f, "btnMenuFidelidade")
                                           Finally
                                               f.GetType().GetField("AllowClose", Flags).SetValue(f, True)
                                               f.Close()
                                           End Try
                                       Next
                                   End Sub
        ' the customer by his code (Continua searches, then takes him), the password, the points
        Dim telas As New Timer With {.Interval = 200}
        AddHandler telas.Tick, Sub()
                                   For Each f In Application.OpenForms.OfType(Of FRM_Pagamento_Escolha_Cliente)().Where(Function(x) x.Visible AndAlso CBool(GetType(Form).GetField("shown_raised", Flags).GetValue(x))).ToList()
                                       If Not vistas.Contains(f) Then vistas.Add(f)
                                       CType(Membro(f, "txtBusca"), Control).Text = CStr(Cliente)
                                       Tela.Clica(f, "btnMenuContinua")
                                       If f.Visible Then Tela.Clica(f, "btnMenuContinua")
                                   Next
                                   For Each f In Application.OpenForms.OfType(Of FRM_Senha)().Where(Function(x) x.Visible).ToList()
                                       If Not vistas.Contains(f) Then vistas.Add(f)
                                       For Each digitado In {"1", "4321"}
                                           Tela.Digita(f, digitado)
                                       Next
                                   Next
                                   For Each f In Application.OpenForms.OfType(Of FRM_InputDados_Padrao)().Where(Function(x) x.Visible AndAlso CBool(GetType(Form).GetField("shown_raised", Flags).GetValue(x))).ToList()
                                       If Not vistas.Contains(f) Then vistas.Add(f)
                                       If pontos.Count = 0 Then Return
                                       CType(Membro(f, "txtInput"), Control).Text = pontos.Dequeue()
                                       f.GetType().GetMethod("EnterInput", Flags).Invoke(f, Nothing)
                                   Next
                               End Sub
        Tela.Respostas("Deseja liquidar pontos agora") = 0
        Dim mensagens = Tela.Abre(Of FRM_Vendas_Balcao)(Sub() FuncoesDados.FrmVendaBalcao(Nothing, False),
            Sub(t)
                Dim digita = Sub(texto As String)
                                 If texto IsNot Nothing Then CType(Membro(t, "txtInputDado"), Control).Text = texto
                                 If texto <> "" AndAlso CType(Membro(t, "lblOperacoes"), Control).Text = "Código" Then t.GetType().GetMethod("SelecionaProdutoDigitado", Flags).Invoke(t, Nothing)
                                 t.AnalisaEnter(False)
                                 Application.DoEvents()
                             End Sub
                Try
                    digita(CStr(ProdutoBalcao))
                    digita(Nothing)
                    telas.Start()
                    pagamento.Start()
                    digita("")
                Finally
                    pagamento.Dispose()
                    telas.Dispose()
                    t.GetType().GetField("AllowClose", Flags).SetValue(t, True)
                End Try
            End Sub)
        Descarta()
        Assert.True(pagamentoAberto, String.Join(" / ", mensagens))
        Assert.Contains("O cliente nao possui essa quantidade de pontos !", mensagens)
        ' the balance as the customer's record keeps it (25.0000)
        Assert.True(mensagens.Any(Function(m) Text.RegularExpressions.Regex.IsMatch(m, "^O cliente ficou com 25([.,]0+)? pontos\.$")), String.Join(" / ", mensagens))
        Assert.Equal(25D, CDec(Ambiente.Consulta("SELECT CAST([Pontos] AS decimal(18,4)) FROM [Clientes] WHERE [Código Cliente] = " & Cliente).Rows(0)(0)))
    End Sub

    ' The payment's customer chooser (Fidelidade), adding with Enter turned off: the customer's
    ' code and Enter in the search box show him, and a second Enter there takes him
    <Fact>
    Public Sub FidelidadeClienteTomadoNoSegundoEnter()
        Ambiente.Consulta("INSERT INTO [Clientes] ([Código Cliente], [Loja], [Telefone], [Nome Cliente], [Fidelidade], [Pontos], [Desconto]) VALUES (" & Cliente & ", 1, '1133996430', 'TESTE FIDELIDADE', 1, '40', 0)")
        Config.Config_Controle_Adicionar_Cliente_Assinada_com_Tecla_Enter = False
        FuncoesDados.ModuloClienteCodigo = ""
        Dim tomado As Boolean
        Dim mensagens = Tela.Abre(Of FRM_Pagamento_Escolha_Cliente)(Sub() tomado = FuncoesDados.TelaSelecionaClientePagamento("Fidelidade", "10,00"),
            Sub(t)
                Dim busca = CType(Membro(t, "txtBusca"), TextBox)
                CType(Membro(t, "cboPesquisa"), DevExpress.XtraEditors.ComboBoxEdit).SelectedIndex = 0
                busca.Text = CStr(Cliente)
                busca.Focus()
                For Each vez In {1, 2}
                    ' Enter reaches the search box only while it is enabled and has the focus
                    Application.DoEvents()
                    If busca.Enabled AndAlso busca.Focused Then t.GetType().GetMethod("txtBusca_KeyDown", Flags).Invoke(t, {busca, New KeyEventArgs(Keys.Enter)})
                Next
                ' the chooser closes only on a customer taken: let the test's close through
                t.GetType().GetField("CloseAllowFRM", Flags).SetValue(t, True)
            End Sub)
        Assert.True(tomado, String.Join(" / ", mensagens))
        Assert.Equal(CStr(Cliente), FuncoesDados.ModuloClienteCodigo)
    End Sub

    ' A closed receipt's points (its items' points times their quantities) credited to
    ' its loyalty customer, as the end of a payment does (054's driver's receipt calls it so); a
    ' customer not in the loyalty programme gets none
    <Fact>
    Public Sub FidelidadePontosDaVendaCreditados()
        Ambiente.Consulta("INSERT INTO [Clientes] ([Código Cliente], [Loja], [Nome Cliente], [Fidelidade], [Pontos]) VALUES (" & Cliente & ", 1, 'TESTE FIDELIDADE', '1', '40'), (" & (Cliente + 1) & ", 1, 'TESTE SEM FIDELIDADE', '0', '40')")
        Ambiente.Consulta("INSERT INTO [Produto Local] ([Código Produto], [Nome Produto], [Preço], [Quantidade], [Nº Cupom], [Nº Caixa], [Loja], [Composição], [Código Cliente], [Loja Cliente], [Pontos]) VALUES " &
                          "(" & ProdutoBalcao & ", 'TESTE FIDELIDADE', 8, 3, 99643, " & Caixa & ", 1, 0, " & Cliente & ", 1, 2), " &
                          "(" & ProdutoBalcao & ", 'TESTE FIDELIDADE', 8, 1, 99643, " & Caixa & ", 1, 0, " & (Cliente + 1) & ", 1, 5)")
        Config.Config_Controle_Fidelidade = True
        Try
            Assert.True(ComCLS.PontoColocaCliente(Config.ConexaoDadosLocal, Config.ConexaoDados, "99643", CStr(Caixa), Config.ConfigDataCaixa, "1", True, True, Config.ServidorDados, False, True))
        Finally
            Config.Config_Controle_Fidelidade = False
        End Try
        Dim pontos = Ambiente.Consulta("SELECT CAST([Pontos] AS decimal(18,4)) FROM [Clientes] WHERE [Código Cliente] IN (" & Cliente & ", " & (Cliente + 1) & ") ORDER BY [Código Cliente]")
        Assert.Equal(46D, CDec(pontos.Rows(0)(0)))
        Assert.Equal(40D, CDec(pontos.Rows(1)(0)))
    End Sub

    ' the store's Fidelidade Web settings ([ConfiguracoesFidelidadeWEB], its row as the schema seeds
    ' it) turned on with the service at this machine's port, half a point a real, points valid 90
    ' days; read as the program reads them,
    ' with the module's licence flag a passed check leaves
    Private Sub FidelidadeWebConfigurada(ByVal porta As Integer)
        configuracaoWeb = Ambiente.Consulta("SELECT TOP 1 * FROM [ConfiguracoesFidelidadeWEB]").Rows(0)
        Ambiente.Consulta("UPDATE [ConfiguracoesFidelidadeWEB] SET [TokenServico] = '" & Token & "', [LojaIdFidelidade] = " & LojaFidelidade & ", [EnderecoServico] = 'http://127.0.0.1:" & porta & "/Fidelidade.svc', " &
                          "[ExpiracaoPonto] = 90, [FatorConversaoPontoCompra] = 0.5, [FidelidadeWeb] = 1, [ImprimirSaldo] = 1")
        Assert.True(ComCLS.ConfiguracaoMrCHEF(True, False))
        Config.Licenca_FidelidadeWeb = True
        FuncoesDados.ClienteEcfNfe.CPF = ""
    End Sub

    ' the points of a sale of 30,00 for the identified consumer, as a sale's end sends them
    Private Shared Sub EnviaPontosDaVenda(ByVal venda As Guid)
        FuncoesDados.ClienteEcfNfe.CPF = Cpf
        FuncoesDados.ClienteEcfNfe.PontosFidelidade = True
        TalraRel.FidelidadeWeb.CalcularPontosGanhos(30D)
        TalraRel.FidelidadeWeb.TrataPontoFidelidade("000964", venda, Now)
        FuncoesDados.ClienteEcfNfe.CPF = ""
    End Sub

    ' the consumer's CPF on the identification screen, as the operator types it and continues
    Private Shared Sub IdentificaConsumidor(ByVal f As FRM_Cadastro_Cliente_ECFNFD)
        CType(Membro(f, "txtCPF"), Control).Text = Cpf
        f.GetType().GetMethod("btnMenu_Continua_ItemClick", Flags).Invoke(f, {Nothing, Nothing})
    End Sub

    ' Mono's web-service client now and then hands the end of a call to the synchronization context
    ' of the thread that waits for it: with WinForms' context there (the screens' thread) the call
    ' waits out its 60 s timeout. The calls to the test's service are made without that context.
    Private Shared Function SemContextoDoWinForms() As Threading.SynchronizationContext
        Dim contexto = Threading.SynchronizationContext.Current
        WindowsFormsSynchronizationContext.AutoInstall = False
        Threading.SynchronizationContext.SetSynchronizationContext(Nothing)
        Return contexto
    End Function

    Private Shared Sub ComContextoDoWinForms(ByVal contexto As Threading.SynchronizationContext)
        WindowsFormsSynchronizationContext.AutoInstall = True
        Threading.SynchronizationContext.SetSynchronizationContext(contexto)
    End Sub

    ' A sale's points sent to Fidelidade Web (15 for 30,00), then Imprimir Saldo
    ' Fidelidade at the table screen: the consumer identified by CPF and the balance the service
    ' keeps for him shown
    <Fact>
    Public Sub FidelidadeWebPontosEnviadosESaldoMostrado()
        Dim servico = Global.FidelidadeWeb.Servico.Iniciar("http://127.0.0.1:" & Porta & "/", Token, pasta)
        Dim contexto = SemContextoDoWinForms()
        Try
            FidelidadeWebConfigurada(Porta)
            EnviaPontosDaVenda(Guid.NewGuid())
            Dim mensagens = MenuDaMesa(Of FRM_Cadastro_Cliente_ECFNFD)("btnMenuImprimirSaldoFidelidade", AddressOf IdentificaConsumidor)
            Assert.Contains("CPF: " & Cpf & vbCrLf & "Saldo de Pontos: 15", mensagens)
        Finally
            servico.Close()
            ComContextoDoWinForms(contexto)
        End Try
        Assert.Equal(0, Ambiente.Consulta("SELECT 1 FROM [FidelidadeWebFilaReenvio] WHERE [LojaId] = " & LojaFidelidade).Rows.Count)
    End Sub

    ' A cancelled sale's points reversed on Fidelidade Web (the balance back to 0); a
    ' second reversal finds no points left to reverse; with the service out of reach the answer
    ' sends the sale to the resend queue (as its callers queue it)
    <Fact>
    Public Sub FidelidadeWebEstornoDosPontos()
        Dim venda = Guid.NewGuid()
        Dim servico = Global.FidelidadeWeb.Servico.Iniciar("http://127.0.0.1:" & Porta & "/", Token, pasta)
        Dim contexto = SemContextoDoWinForms()
        Try
            FidelidadeWebConfigurada(Porta)
            EnviaPontosDaVenda(venda)
            Assert.Equal(FidelidadeWebClasses.TipoRetornoEnum.EstornarLancamento_Sucesso, TalraRel.FidelidadeWeb.EstornoPontoFidelidade(venda, Cpf))
            TalraRel.FidelidadeWeb.CarregarPontoFidelidade(Cpf, False)
            Assert.Equal(0, TalraRel.FidelidadeWeb.saldoCliente.ConsultarSaldoResult.Objeto.Ponto.PontosAtuais)
            Assert.Equal(FidelidadeWebClasses.TipoRetornoEnum.EstornarLancamento_Falha_NaoPossuiPontosLancados, TalraRel.FidelidadeWeb.EstornoPontoFidelidade(venda, Cpf))
        Finally
            servico.Close()
            ComContextoDoWinForms(contexto)
        End Try
        Assert.Equal(FidelidadeWebClasses.TipoRetornoEnum.ResgatarPontoFalha_VendaMigradaFilaEnvio, TalraRel.FidelidadeWeb.EstornoPontoFidelidade(venda, Cpf))
    End Sub

    ' With the service out of reach a sale's points wait in the resend queue, and the
    ' table screen's pending-send list shows this register with the one sale waiting
    <Fact>
    Public Sub FidelidadeWebForDoArFicaPendente()
        ' nothing listens on the port the settings name
        FidelidadeWebConfigurada(Porta + 1)
        EnviaPontosDaVenda(Guid.NewGuid())
        Dim fila = Ambiente.Consulta("SELECT [Identificacao], [Pontos] FROM [FidelidadeWebFilaReenvio] WHERE [LojaId] = " & LojaFidelidade)
        Assert.Equal(1, fila.Rows.Count)
        Assert.Equal(15, CInt(fila.Rows(0)("Pontos")))
        Dim pendentes As New List(Of String)
        Dim mensagens = MenuDaMesa(Of FRM_Visualiza_Pendencia_Ponto_FidelidadeWeb)("btnMenuVisualizaEnvioPontoPendente",
            Sub(t)
                Dim grade = CType(Membro(t, "GridView1"), DevExpress.XtraGrid.Views.Grid.GridView)
                For i = 0 To grade.DataRowCount - 1
                    pendentes.Add(CStr(grade.GetRowCellValue(i, "Caixa")) & " " & CStr(grade.GetRowCellValue(i, "QuantidadePendente")))
                Next
            End Sub)
        Assert.True(pendentes.Contains("localhost 1"), String.Join(", ", pendentes) & ": " & String.Join(" / ", mensagens))
    End Sub

    ' Controle de Entregadores, the commissions screen in delivery mode, keeps the product
    ' total column hidden
    <Fact>
    Public Sub ComissoesDeEntregadoresSemTotalProdutos()
        ComCLS.FrmVenda = "Entrega"
        Using t As New FRM_Visualiza_Comissoes_Pendentes()
            Assert.Equal("Controle de Entregadores", t.Text)
            Assert.False(CType(Membro(t, "ColTotalProdutos"), DevExpress.XtraGrid.Columns.GridColumn).Visible)
        End Using
    End Sub

End Class
