Imports System.IO
Imports System.Reflection
Imports System.Runtime.Serialization
Imports ClassesMisterChefNet
Imports Xunit

''' <summary>
''' The RF hub host (FrmPrincipal, FuncoesComandas, Funcoesx64): requests the hub stand-in
''' (stubs/native riocom.c) reads from RioCom.txt in the working folder take their path through
''' the program's polling (LeituraTerminais), and what it sends back to the terminals is in
''' RioCom.log. The module is set up as Load and a passed licence check leave it (Licenca_RF).
''' </summary>
Public Class TerminaisTests
    Private Const Terminal As Integer = 5
    Private Const Mesa As Integer = 9241
    Private Const Produto As Integer = 9101

    Public Sub New()
        Ambiente.Prepara()
        Directory.CreateDirectory(Path.Combine(Ambiente.Pasta, "C:/Ms/Comandas/Setores"))
        File.WriteAllText(Path.Combine(Ambiente.Pasta, "C:/Ms/Comandas/Setores/Setor1.ini"), "")
    End Sub

    Private Shared ReadOnly Property Modulo As Type
        Get
            Return Assembly.Load("X64").GetType("X64.FuncoesComandas")
        End Get
    End Property

    Private Shared Function Campo(ByVal nome As String) As FieldInfo
        Return Modulo.GetField(nome, BindingFlags.Static Or BindingFlags.Public Or BindingFlags.NonPublic)
    End Function

    Private Shared Function Chama(ByVal nome As String, ParamArray argumentos As Object()) As Object
        Return Modulo.GetMethod(nome, BindingFlags.Static Or BindingFlags.Public Or BindingFlags.NonPublic).Invoke(Nothing, argumentos)
    End Function

    ' what Load (PageLoad) leaves: settings, the hub started on the port RF.ini names, the list
    ' of orders; the licence check passed with Licenca_RF terminals
    Private Shared Function Inicia() As ClasseFuncoesGerais
        Dim comCls = CType(Campo("ComCLS").GetValue(Nothing), ClasseFuncoesGerais)
        Assert.True(comCls.ConfiguracaoMrCHEF(False, False))
        Campo("Licenca_RF").SetValue(Nothing, 5)
        Campo("ConfigModeloTerminal").SetValue(Nothing, "X64")
        comCls.FrmVenda = "MESA"
        comCls.ConfigTipo = "Mesa"
        Campo("ConfigCanaisInicial").SetValue(Nothing, 1L)
        Campo("ConfigCanaisFinal").SetValue(Nothing, 5L)
        Assert.True(CBool(Chama("IniciaTerminais", CShort(1), 30000L)))
        Dim lista As New DataSet
        lista.Tables.Add()
        For Each coluna In {"Coletor", "Mesa", "Itens", "Msg"}
            lista.Tables(0).Columns.Add(coluna, GetType(Decimal))
        Next
        Campo("DataSET_Comandas").SetValue(Nothing, lista)
        Return comCls
    End Function

    ' one pass of the timer for each request in the hub's queue
    Private Shared Function AtendePedidos(ByVal ParamArray pedidos As String()) As String
        Dim log = Path.Combine(Ambiente.Pasta, "RioCom.log")
        File.Delete(log)
        File.WriteAllLines(Path.Combine(Ambiente.Pasta, "RioCom.txt"), pedidos)
        Dim mensagens = Ambiente.FechandoMensagens(Sub()
                                                       For Each pedido In pedidos
                                                           Chama("LeituraTerminais")
                                                       Next
                                                   End Sub)
        Assert.True(mensagens.Count = 0, String.Join(vbLf, mensagens))
        Assert.Equal("", File.ReadAllText(Path.Combine(Ambiente.Pasta, "RioCom.txt")).Trim())
        Return File.ReadAllText(log)
    End Function

    ' the licence check: a licence record that is not this machine's is refused
    <Fact>
    Public Sub LicencaDeOutraMaquinaRecusada()
        Dim aceita As Boolean = True
        Dim mensagens = Ambiente.FechandoMensagens(Sub() aceita = CBool(Chama("AtribuiLicencas", New String(" "c, 2000))))
        Assert.False(aceita)
        Assert.Contains(mensagens, Function(m) m.Contains("chave de segurança 1"))
    End Sub

    ' A waiter signs in on a terminal, then an order for a
    ' table lands in [Movimentação]
    <Fact>
    Public Sub PedidoDoTerminalGravaMovimentacao()
        Dim comCls = Inicia()
        comCls.ComPrint = False
        Dim cripto As New ClasseSegurancaInterna
        Ambiente.Consulta("UPDATE [Funcionários] SET [Senha] = '" & cripto.CriptografaMisterChef("4660", True) & "' WHERE [Código Funcionário] = 1")
        Ambiente.Consulta("DELETE FROM [Coletores] WHERE [Coletor] = '" & Terminal & "'")
        Ambiente.Consulta("DELETE FROM [Movimentação] WHERE [Mesa] = " & Mesa)
        Ambiente.Consulta("DELETE FROM [Estoque] WHERE [Código Produto] = " & Produto)
        Ambiente.Consulta("INSERT INTO [Estoque] ([Código Produto], [Nome Produto], [Preço Venda], [Loja], [Imposto], [Tributo], [Cobrar Serviço], [Cobrar Consumação], [Quantidade Estoque], [Produto Composto], [Processado], [Estoque OnLine], [Quantidade Venda], [Menor de Idade], [Pesável], [Permitir Venda Fracionada], [Unidade], [Créditos], [Pontos]) " &
                          "VALUES (" & Produto & ", 'CHOPP RF', 9.5, 1, 0, 'F', 1, 0, 0, 0, 0, 0, 0, 0, 0, 0, 'UN', 0, 0)")
        Ambiente.Consulta("DELETE FROM [Funcionários Acesso] WHERE [Código Funcionário] = 1 AND [Tela] = 'LANÇAMENTO'")
        Ambiente.Consulta("INSERT INTO [Funcionários Acesso] ([Código Funcionário], [Loja], [Modulo], [Tela], [Incluir], [Visualizar]) VALUES (1, 1, 'PDV', 'LANÇAMENTO', 1, 1)")
        Try
            Dim log = AtendePedidos("80 " & Terminal & " 0 1:4660 9998:1", "80 " & Terminal & " " & Mesa & " 0 " & Produto & ":2")
            Assert.True(log.Contains("Habilitado"), log)
            Dim itens = Ambiente.Consulta("SELECT [Código Produto], [Quantidade], [Encerrado], [Garçom] FROM [Movimentação] WHERE [Mesa] = " & Mesa)
            Assert.True(itens.Rows.Count = 1, log)
            Assert.Equal(Produto, CInt(itens.Rows(0)(0)))
            Assert.Equal(2D, CDec(itens.Rows(0)(1)))
            ' sent: closed for the waiter signed in on the terminal
            Assert.True(CBool(itens.Rows(0)(2)))
            Assert.Equal(1, CInt(itens.Rows(0)(3)))
            Assert.True(log.Contains("Pedido enviado"), log)
        Finally
            Ambiente.Consulta("DELETE FROM [Coletores] WHERE [Coletor] = '" & Terminal & "'")
            Ambiente.Consulta("DELETE FROM [Movimentação] WHERE [Mesa] = " & Mesa)
            Ambiente.Consulta("DELETE FROM [Estoque] WHERE [Código Produto] = " & Produto)
            Ambiente.Consulta("DELETE FROM [Funcionários Acesso] WHERE [Código Funcionário] = 1 AND [Tela] = 'LANÇAMENTO'")
        End Try
    End Sub
    ' After the order, the terminal moves the table's items to another table
    <Fact>
    Public Sub TransferenciaDeMesa()
        Dim comCls = Inicia()
        comCls.ComPrint = False
        Const Destino As Integer = 9242
        Dim cripto As New ClasseSegurancaInterna
        Ambiente.Consulta("UPDATE [Funcionários] SET [Senha] = '" & cripto.CriptografaMisterChef("4660", True) & "' WHERE [Código Funcionário] = 1")
        Ambiente.Consulta("DELETE FROM [Coletores] WHERE [Coletor] = '" & Terminal & "'")
        Ambiente.Consulta("DELETE FROM [Movimentação] WHERE [Mesa] IN (" & Mesa & ", " & Destino & ")")
        Ambiente.Consulta("DELETE FROM [Estoque] WHERE [Código Produto] = " & Produto)
        Ambiente.Consulta("INSERT INTO [Estoque] ([Código Produto], [Nome Produto], [Preço Venda], [Loja], [Imposto], [Tributo], [Cobrar Serviço], [Cobrar Consumação], [Quantidade Estoque], [Produto Composto], [Processado], [Estoque OnLine], [Quantidade Venda], [Menor de Idade], [Pesável], [Permitir Venda Fracionada], [Unidade], [Créditos], [Pontos]) " &
                          "VALUES (" & Produto & ", 'CHOPP RF', 9.5, 1, 0, 'F', 1, 0, 0, 0, 0, 0, 0, 0, 0, 0, 'UN', 0, 0)")
        Ambiente.Consulta("DELETE FROM [Funcionários Acesso] WHERE [Código Funcionário] = 1 AND [Tela] IN ('LANÇAMENTO', 'TRANSFERÊNCIA')")
        Ambiente.Consulta("INSERT INTO [Funcionários Acesso] ([Código Funcionário], [Loja], [Modulo], [Tela], [Incluir], [Gravar], [Excluir], [Visualizar]) VALUES (1, 1, 'PDV', 'LANÇAMENTO', 1, 1, 1, 1), (1, 1, 'PDV', 'TRANSFERÊNCIA', 1, 1, 1, 1)")
        Try
            Dim log = AtendePedidos("80 " & Terminal & " 0 1:4660 9998:1", "80 " & Terminal & " " & Mesa & " 0 " & Produto & ":2", "84 " & Terminal & " " & Mesa & " " & Destino)
            Assert.True(log.Contains("Transf. OK"), log)
            Assert.Equal(0, Ambiente.Consulta("SELECT * FROM [Movimentação] WHERE [Mesa] = " & Mesa).Rows.Count)
            Assert.Equal(1, Ambiente.Consulta("SELECT * FROM [Movimentação] WHERE [Mesa] = " & Destino & " AND [Código Produto] = " & Produto).Rows.Count)
        Finally
            Ambiente.Consulta("DELETE FROM [Coletores] WHERE [Coletor] = '" & Terminal & "'")
            Ambiente.Consulta("DELETE FROM [Movimentação] WHERE [Mesa] IN (" & Mesa & ", " & Destino & ")")
            Ambiente.Consulta("DELETE FROM [Estoque] WHERE [Código Produto] = " & Produto)
            Ambiente.Consulta("DELETE FROM [Funcionários Acesso] WHERE [Código Funcionário] = 1 AND [Tela] IN ('LANÇAMENTO', 'TRANSFERÊNCIA')")
        End Try
    End Sub
    ' After the order, the terminal asks for the table's bill check and is sent the table's total
    <Fact>
    Public Sub ConferenciaEnviaConsumoAoTerminal()
        Dim comCls = Inicia()
        comCls.ComPrint = False
        Const Destino As Integer = 9242
        Dim cripto As New ClasseSegurancaInterna
        Ambiente.Consulta("UPDATE [Funcionários] SET [Senha] = '" & cripto.CriptografaMisterChef("4660", True) & "' WHERE [Código Funcionário] = 1")
        Ambiente.Consulta("DELETE FROM [Coletores] WHERE [Coletor] = '" & Terminal & "'")
        Ambiente.Consulta("DELETE FROM [Movimentação] WHERE [Mesa] IN (" & Mesa & ", " & Destino & ")")
        Ambiente.Consulta("DELETE FROM [Estoque] WHERE [Código Produto] = " & Produto)
        Ambiente.Consulta("INSERT INTO [Estoque] ([Código Produto], [Nome Produto], [Preço Venda], [Loja], [Imposto], [Tributo], [Cobrar Serviço], [Cobrar Consumação], [Quantidade Estoque], [Produto Composto], [Processado], [Estoque OnLine], [Quantidade Venda], [Menor de Idade], [Pesável], [Permitir Venda Fracionada], [Unidade], [Créditos], [Pontos]) " &
                          "VALUES (" & Produto & ", 'CHOPP RF', 9.5, 1, 0, 'F', 1, 0, 0, 0, 0, 0, 0, 0, 0, 0, 'UN', 0, 0)")
        Ambiente.Consulta("DELETE FROM [Funcionários Acesso] WHERE [Código Funcionário] = 1 AND [Tela] IN ('LANÇAMENTO', 'TRANSFERÊNCIA')")
        Ambiente.Consulta("INSERT INTO [Funcionários Acesso] ([Código Funcionário], [Loja], [Modulo], [Tela], [Incluir], [Gravar], [Excluir], [Visualizar]) VALUES (1, 1, 'PDV', 'LANÇAMENTO', 1, 1, 1, 1), (1, 1, 'PDV', 'TRANSFERÊNCIA', 1, 1, 1, 1)")
        Try
            Dim log = AtendePedidos("80 " & Terminal & " 0 1:4660 9998:1", "80 " & Terminal & " " & Mesa & " 0 " & Produto & ":2", "83 " & Terminal & " " & Mesa)
            Dim conferencia = log.Substring(log.IndexOf("funcao 83"))
            Assert.True(conferencia.Contains("MESA:" & Mesa) AndAlso conferencia.Contains("Total:19,00"), log)
        Finally
            Ambiente.Consulta("DELETE FROM [Coletores] WHERE [Coletor] = '" & Terminal & "'")
            Ambiente.Consulta("DELETE FROM [Movimentação] WHERE [Mesa] IN (" & Mesa & ", " & Destino & ")")
            Ambiente.Consulta("DELETE FROM [Estoque] WHERE [Código Produto] = " & Produto)
            Ambiente.Consulta("DELETE FROM [Funcionários Acesso] WHERE [Código Funcionário] = 1 AND [Tela] IN ('LANÇAMENTO', 'TRANSFERÊNCIA')")
        End Try
    End Sub
    ' After the order, the terminal sends a cancellation of the item for the table (its
    ' cancellation slip goes to the item's production point) and is told it was sent
    <Fact>
    Public Sub CancelamentoEnviadoPeloTerminal()
        Dim comCls = Inicia()
        comCls.ComPrint = False
        Const Destino As Integer = 9242
        Dim cripto As New ClasseSegurancaInterna
        Ambiente.Consulta("UPDATE [Funcionários] SET [Senha] = '" & cripto.CriptografaMisterChef("4660", True) & "' WHERE [Código Funcionário] = 1")
        Ambiente.Consulta("DELETE FROM [Coletores] WHERE [Coletor] = '" & Terminal & "'")
        Ambiente.Consulta("DELETE FROM [Movimentação] WHERE [Mesa] IN (" & Mesa & ", " & Destino & ")")
        Ambiente.Consulta("DELETE FROM [Estoque] WHERE [Código Produto] = " & Produto)
        Ambiente.Consulta("INSERT INTO [Estoque] ([Código Produto], [Nome Produto], [Preço Venda], [Loja], [Imposto], [Tributo], [Cobrar Serviço], [Cobrar Consumação], [Quantidade Estoque], [Produto Composto], [Processado], [Estoque OnLine], [Quantidade Venda], [Menor de Idade], [Pesável], [Permitir Venda Fracionada], [Unidade], [Créditos], [Pontos]) " &
                          "VALUES (" & Produto & ", 'CHOPP RF', 9.5, 1, 0, 'F', 1, 0, 0, 0, 0, 0, 0, 0, 0, 0, 'UN', 0, 0)")
        Ambiente.Consulta("DELETE FROM [Funcionários Acesso] WHERE [Código Funcionário] = 1 AND [Tela] IN ('LANÇAMENTO', 'TRANSFERÊNCIA')")
        Ambiente.Consulta("INSERT INTO [Funcionários Acesso] ([Código Funcionário], [Loja], [Modulo], [Tela], [Incluir], [Gravar], [Excluir], [Visualizar]) VALUES (1, 1, 'PDV', 'LANÇAMENTO', 1, 1, 1, 1), (1, 1, 'PDV', 'TRANSFERÊNCIA', 1, 1, 1, 1)")
        Try
            Dim log = AtendePedidos("80 " & Terminal & " 0 1:4660 9998:1", "80 " & Terminal & " " & Mesa & " 0 " & Produto & ":2", "65 " & Terminal & " " & Mesa & " 0 " & Produto & ":2")
            Dim cancelamento = log.Substring(log.IndexOf("funcao 65"))
            Assert.True(cancelamento.Contains("Cancel enviado !MESA:" & Mesa), log)
        Finally
            Ambiente.Consulta("DELETE FROM [Coletores] WHERE [Coletor] = '" & Terminal & "'")
            Ambiente.Consulta("DELETE FROM [Movimentação] WHERE [Mesa] IN (" & Mesa & ", " & Destino & ")")
            Ambiente.Consulta("DELETE FROM [Estoque] WHERE [Código Produto] = " & Produto)
            Ambiente.Consulta("DELETE FROM [Funcionários Acesso] WHERE [Código Funcionário] = 1 AND [Tela] IN ('LANÇAMENTO', 'TRANSFERÊNCIA')")
        End Try
    End Sub
    ' After the order, the terminal asks for the table's bill: its account is closed; a second
    ' request for the closed table is told so, and the terminal does not leave the table held
    <Fact>
    Public Sub ContaSolicitadaFechaAMesa()
        Dim comCls = Inicia()
        comCls.ComPrint = False
        Const Destino As Integer = 9242
        Dim cripto As New ClasseSegurancaInterna
        Ambiente.Consulta("UPDATE [Funcionários] SET [Senha] = '" & cripto.CriptografaMisterChef("4660", True) & "' WHERE [Código Funcionário] = 1")
        Ambiente.Consulta("DELETE FROM [Coletores] WHERE [Coletor] = '" & Terminal & "'")
        Ambiente.Consulta("DELETE FROM [Movimentação] WHERE [Mesa] IN (" & Mesa & ", " & Destino & ")")
        Ambiente.Consulta("DELETE FROM [Estoque] WHERE [Código Produto] = " & Produto)
        Ambiente.Consulta("INSERT INTO [Estoque] ([Código Produto], [Nome Produto], [Preço Venda], [Loja], [Imposto], [Tributo], [Cobrar Serviço], [Cobrar Consumação], [Quantidade Estoque], [Produto Composto], [Processado], [Estoque OnLine], [Quantidade Venda], [Menor de Idade], [Pesável], [Permitir Venda Fracionada], [Unidade], [Créditos], [Pontos]) " &
                          "VALUES (" & Produto & ", 'CHOPP RF', 9.5, 1, 0, 'F', 1, 0, 0, 0, 0, 0, 0, 0, 0, 0, 'UN', 0, 0)")
        Ambiente.Consulta("DELETE FROM [Funcionários Acesso] WHERE [Código Funcionário] = 1 AND [Tela] IN ('LANÇAMENTO', 'FECHAMENTO')")
        Ambiente.Consulta("INSERT INTO [Funcionários Acesso] ([Código Funcionário], [Loja], [Modulo], [Tela], [Incluir], [Gravar], [Excluir], [Visualizar]) VALUES (1, 1, 'PDV', 'LANÇAMENTO', 1, 1, 1, 1), (1, 1, 'PDV', 'FECHAMENTO', 1, 1, 1, 1)")
        Try
            Dim log = AtendePedidos("80 " & Terminal & " 0 1:4660 9998:1", "80 " & Terminal & " " & Mesa & " 0 " & Produto & ":2", "67 " & Terminal & " " & Mesa & " 2", "67 " & Terminal & " " & Mesa & " 2")
            Assert.True(Ambiente.Consulta("SELECT * FROM [Contas Fechadas] WHERE [Mesa] = " & Mesa).Rows.Count = 1, log)
            Assert.True(log.Substring(log.LastIndexOf("funcao 67")).Contains("Conta Fechada"), log)
            Assert.Equal(0, Ambiente.Consulta("SELECT * FROM [Status Mesa] WHERE [arz Numero] = " & Mesa).Rows.Count)
        Finally
            Ambiente.Consulta("DELETE FROM [Coletores] WHERE [Coletor] = '" & Terminal & "'")
            Ambiente.Consulta("DELETE FROM [Movimentação] WHERE [Mesa] IN (" & Mesa & ", " & Destino & ")")
            Ambiente.Consulta("DELETE FROM [Contas Fechadas] WHERE [Mesa] = " & Mesa)
            Ambiente.Consulta("DELETE FROM [Status Mesa] WHERE [arz Numero] = " & Mesa)
            Ambiente.Consulta("DELETE FROM [Estoque] WHERE [Código Produto] = " & Produto)
            Ambiente.Consulta("DELETE FROM [Funcionários Acesso] WHERE [Código Funcionário] = 1 AND [Tela] IN ('LANÇAMENTO', 'FECHAMENTO')")
        End Try
    End Sub
    ' A prepaid card's balance asked from a terminal (code 71): its credit less what it
    ' has consumed (50,00 - 2 x 8,50)
    <Fact>
    Public Sub SaldoDoCartaoPrePago()
        Inicia()
        Const Cartao As Integer = 9251
        Dim prePago = Configuracoes.Config.Config_Cartao_Pre_Pago, servico = Configuracoes.Config.Config_Vendas_Cobrar_Servico
        Configuracoes.Config.Config_Cartao_Pre_Pago = True
        Configuracoes.Config.Config_Vendas_Cobrar_Servico = False
        Ambiente.Consulta("DELETE FROM [Cartoes Gerados] WHERE [Cartão] = " & Cartao)
        Ambiente.Consulta("DELETE FROM [Conta Corrente Assinada] WHERE [Código Cliente] = " & Cartao)
        Ambiente.Consulta("DELETE FROM [Movimentação] WHERE [Mesa] = " & Cartao)
        Ambiente.Consulta("INSERT INTO [Cartoes Gerados] ([Cartão], [Nome Cliente], [Código Cliente], [Loja Cliente]) VALUES (" & Cartao & ", 'CLIENTE RF', " & Cartao & ", 1)")
        Ambiente.Consulta("INSERT INTO [Conta Corrente Assinada] ([Código Cliente], [Loja], [Entrada], [Saida], [Deletado]) VALUES (" & Cartao & ", 1, 50, 0, 0)")
        Ambiente.Consulta("INSERT INTO [Movimentação] ([Mesa], [Encerrado], [Código Produto], [Nome Produto], [Quantidade], [Preço], [Contador Inteiros]) VALUES (" & Cartao & ", 1, '101', 'CHOPP 300ML', 2, 8.5, 1)")
        Try
            Dim log = AtendePedidos("71 " & Terminal & " " & Cartao)
            Assert.True(log.Contains("Saldo: 33,00"), log)
        Finally
            Configuracoes.Config.Config_Cartao_Pre_Pago = prePago
            Configuracoes.Config.Config_Vendas_Cobrar_Servico = servico
            Ambiente.Consulta("DELETE FROM [Cartoes Gerados] WHERE [Cartão] = " & Cartao)
            Ambiente.Consulta("DELETE FROM [Conta Corrente Assinada] WHERE [Código Cliente] = " & Cartao)
            Ambiente.Consulta("DELETE FROM [Movimentação] WHERE [Mesa] = " & Cartao)
        End Try
    End Sub

    ' "Cardápio" sends the products to the terminals as entries (product code + 32),
    ' the store these tests give the terminals' menu
    Private Const LojaPropria As Integer = 928

    ' after the code ranges are confirmed, and lists them in the window's grid
    <Fact>
    Public Sub CardapioEnviadoAosTerminais()
        Inicia()
        Const Prato As Integer = 795
        ' a store of the test's own, so that products other tests leave in store 1 stay out
        Dim loja = ClassesMisterChefNet.ClasseFuncoesGerais.ConfigLoja
        ClassesMisterChefNet.ClasseFuncoesGerais.ConfigLoja = CStr(LojaPropria)
        Ambiente.Consulta("DELETE FROM [Estoque] WHERE [Código Produto] = " & Prato)
        Ambiente.Consulta("INSERT INTO [Estoque] ([Código Produto], [Nome Produto], [Loja], [Não Exibir no Cardápio]) VALUES (" & Prato & ", 'PRATO RF', " & LojaPropria & ", 0)")
        Dim tela = NovaTela()
        Try
            Dim log = Botao(tela, "BtCardapio")
            Assert.True(log.Contains("entrada " & (Prato + 32) & ": PRATO RF") AndAlso log.Contains("envia entradas 10 a 3079"), log)
            Dim grade = CType(Membro(tela, "GridControl3").DataSource, DataTable)
            Assert.Contains(grade.Rows.Cast(Of DataRow), Function(r) CInt(r("Posicao")) = Prato + 32)
        Finally
            ClassesMisterChefNet.ClasseFuncoesGerais.ConfigLoja = loja
            tela.Dispose()
            Ambiente.Consulta("DELETE FROM [Estoque] WHERE [Código Produto] = " & Prato)
        End Try
    End Sub

    ' "Menus" sends the function menu (3072 to 3087, Saldo with prepaid cards); with
    ' RF.ini's Arvore=1 the menu goes as a tree, with the observations in their own folder
    <Fact>
    Public Sub MenusEArvoreDeObservacoes()
        Inicia()
        Const Observacao As Integer = 899
        Dim prePago = Configuracoes.Config.Config_Cartao_Pre_Pago
        Configuracoes.Config.Config_Cartao_Pre_Pago = True
        ' a store of the test's own with one product of a subgroup, so that products other tests
        ' leave in store 1 stay out of the tree
        Dim loja = ClassesMisterChefNet.ClasseFuncoesGerais.ConfigLoja
        ClassesMisterChefNet.ClasseFuncoesGerais.ConfigLoja = CStr(LojaPropria)
        Ambiente.Consulta("DELETE FROM [Estoque] WHERE [Código Produto] = 796")
        Ambiente.Consulta("INSERT INTO [Estoque] ([Código Produto], [Nome Produto], [Loja], [Subgrupo], [Não Exibir no Cardápio]) VALUES (796, 'PRATO ARVORE', " & LojaPropria & ", 'PRATOS', 0)")
        Dim rf = Path.Combine(Ambiente.Pasta, "C:/Ms/MisterChefNet/RF.ini")
        Ambiente.Consulta("DELETE FROM [Observações] WHERE [Código Observação] = " & Observacao)
        Ambiente.Consulta("INSERT INTO [Observações] ([Código Observação], [Observação]) VALUES (" & Observacao & ", 'SEM CEBOLA')")
        Dim tela = NovaTela()
        Try
            Dim log = Botao(tela, "BtMenus")
            Assert.True(log.Contains("entrada 3072: Pedido") AndAlso log.Contains("entrada 3077: Saldo") AndAlso log.Contains("envia entradas 3072 a 3087"), log)
            File.WriteAllLines(rf, {"[CONFIGURACOES GERAIS]", "Arvore=1"})
            log = Botao(tela, "BtCardapio")
            Dim arvore = log.Substring(log.IndexOf("arvore: abre #OBSERVACOES"))
            Assert.True(arvore.Contains("arvore: item " & Observacao & " SEM CEBOLA") AndAlso log.Contains("arvore: envia"), log)
        Finally
            ClassesMisterChefNet.ClasseFuncoesGerais.ConfigLoja = loja
            Ambiente.Consulta("DELETE FROM [Estoque] WHERE [Código Produto] = 796")
            Configuracoes.Config.Config_Cartao_Pre_Pago = prePago
            File.Delete(rf)
            tela.Dispose()
            Ambiente.Consulta("DELETE FROM [Observações] WHERE [Código Observação] = " & Observacao)
        End Try
    End Sub

    ' A waiter signed in on a terminal shows in the grid of connected
    ' terminals (Timer2's refresh) and his order in the list of orders, as Timer1's tick adds it
    ' (which then checks the licence again: not run here); "Desconectar", confirmed, signs all
    ' waiters out and empties the grid
    <Fact>
    Public Sub GradesEDesconectarAtendentes()
        Dim comCls = Inicia()
        comCls.ComPrint = False
        Dim cripto As New ClasseSegurancaInterna
        Ambiente.Consulta("UPDATE [Funcionários] SET [Senha] = '" & cripto.CriptografaMisterChef("4660", True) & "' WHERE [Código Funcionário] = 1")
        Ambiente.Consulta("DELETE FROM [Coletores]")
        Ambiente.Consulta("DELETE FROM [Movimentação] WHERE [Mesa] = " & Mesa)
        Ambiente.Consulta("DELETE FROM [Estoque] WHERE [Código Produto] = " & Produto)
        Ambiente.Consulta("INSERT INTO [Estoque] ([Código Produto], [Nome Produto], [Preço Venda], [Loja], [Imposto], [Tributo], [Cobrar Serviço], [Cobrar Consumação], [Quantidade Estoque], [Produto Composto], [Processado], [Estoque OnLine], [Quantidade Venda], [Menor de Idade], [Pesável], [Permitir Venda Fracionada], [Unidade], [Créditos], [Pontos]) " &
                          "VALUES (" & Produto & ", 'CHOPP RF', 9.5, 1, 0, 'F', 1, 0, 0, 0, 0, 0, 0, 0, 0, 0, 'UN', 0, 0)")
        Ambiente.Consulta("DELETE FROM [Funcionários Acesso] WHERE [Código Funcionário] = 1 AND [Tela] = 'LANÇAMENTO'")
        Ambiente.Consulta("INSERT INTO [Funcionários Acesso] ([Código Funcionário], [Loja], [Modulo], [Tela], [Incluir], [Visualizar]) VALUES (1, 1, 'PDV', 'LANÇAMENTO', 1, 1)")
        Dim tela = NovaTela()
        Try
            Dim tipo = tela.GetType()
            tipo.GetMethod("PreparaDataset", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(tela, Nothing)
            AtendePedidos("80 " & Terminal & " 0 1:4660 9998:1", "80 " & Terminal & " " & Mesa & " 0 " & Produto & ":2")
            Assert.True(CBool(Campo("AdicionarLista").GetValue(Nothing)))
            tipo.GetMethod("AdicionaItemLista", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(tela, {"ColetorAdiciona", "SetorAdiciona", "MesaCartaoAdiciona", "OperacaoAdiciona", "AtendenteAdiciona", "ItensAdiciona"}.Select(Function(n) CStr(Campo(n).GetValue(Nothing))).ToArray())
            Dim pedidos = Membro(tela, "GridView1")
            Assert.Equal(1, CInt(pedidos.DataRowCount))
            Assert.Equal(CDec(Mesa), CDec(pedidos.GetRowCellValue(0, "Mesa")))
            tipo.GetMethod("Timer2_Tick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(tela, {Nothing, EventArgs.Empty})
            Dim terminais = Membro(tela, "GridView2")
            Assert.Equal(1, CInt(terminais.DataRowCount))
            Assert.Equal(CStr(Terminal), CStr(terminais.GetRowCellValue(0, "Terminal")))
            Assert.Equal("ADMINISTRADOR", CStr(terminais.GetRowCellValue(0, "Nome Atendente")))
            Botao(tela, "BtAtendentes")
            Assert.Equal(0, Ambiente.Consulta("SELECT * FROM [Coletores]").Rows.Count)
            Assert.Equal(0, CInt(Membro(tela, "GridView2").DataRowCount))
        Finally
            tela.Dispose()
            Ambiente.Consulta("DELETE FROM [Coletores]")
            Ambiente.Consulta("DELETE FROM [Movimentação] WHERE [Mesa] = " & Mesa)
            Ambiente.Consulta("DELETE FROM [Estoque] WHERE [Código Produto] = " & Produto)
            Ambiente.Consulta("DELETE FROM [Funcionários Acesso] WHERE [Código Funcionário] = 1 AND [Tela] = 'LANÇAMENTO'")
        End Try
    End Sub

    ' the window as its constructor builds it (the constructor itself stops at the licence check)
    Private Shared Function NovaTela() As Windows.Forms.Form
        Dim tela = CType(FormatterServices.GetUninitializedObject(Assembly.Load("X64").GetType("X64.FrmPrincipal")), Windows.Forms.Form)
        GetType(Windows.Forms.Form).GetConstructor(Type.EmptyTypes).Invoke(tela, Nothing)
        tela.GetType().GetMethod("InitializeComponent", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(tela, Nothing)
        Return tela
    End Function

    Private Shared Function Membro(ByVal tela As Windows.Forms.Form, ByVal nome As String) As Object
        Return tela.GetType().GetProperty(nome, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public).GetValue(tela)
    End Function

    ' clicks a button of the window, answering Yes or OK to its questions; returns what went to the hub
    Private Shared Function Botao(ByVal tela As Windows.Forms.Form, ByVal nome As String) As String
        Dim log = Path.Combine(Ambiente.Pasta, "RioCom.log")
        File.Delete(log)
        Dim relogio As New Windows.Forms.Timer With {.Interval = 100}
        AddHandler relogio.Tick, Sub()
                                     For Each caixa In Windows.Forms.Application.OpenForms.Cast(Of Windows.Forms.Form)().Where(Function(f) f.GetType().Name = "MessageBoxForm").ToList()
                                         caixa.Controls.OfType(Of Windows.Forms.Button)().First(Function(b) b.Text.Replace("&", "") = "Yes" OrElse b.Text.Replace("&", "") = "OK").PerformClick()
                                     Next
                                 End Sub
        relogio.Start()
        Try
            GetType(Windows.Forms.Control).GetMethod("OnClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(Membro(tela, nome), {EventArgs.Empty})
        Finally
            relogio.Dispose()
        End Try
        Return If(File.Exists(log), File.ReadAllText(log), "")
    End Function
End Class
