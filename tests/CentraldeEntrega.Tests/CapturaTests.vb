Imports System.IO
Imports System.Reflection
Imports System.Runtime.Serialization
Imports ClassesMisterChefNet
Imports ClassesMisterChefNet.Configuracoes
Imports Xunit

''' <summary>
''' The store side of the delivery centre (FRM_Principal's capture pass): new orders are read from
''' the central database through its web service (the Servico2 stand-in, stubs/Servico2, at the
''' address misterchefnet.ini [Webservice] URL names), here the stand-in's SELLERIONET database,
''' and sold on the store's delivery table. The form is made as its constructor leaves it after
''' the licence check, the operator's sign-in and the cash check (terminal 5 + 100, table -105).
''' </summary>
Public Class CapturaTests
    Private Const Central As String = "SELLERIONET"
    Private Const Cupom As Integer = 92671
    Private Const Produto As Integer = 9301
    Private Shared servico As Net.HttpListener

    Public Sub New()
        Ambiente.Prepara()
        ' the delivery fee product (997) a delivery table's sale needs, where the store lacks it
        Ambiente.Consulta("IF NOT EXISTS (SELECT 1 FROM [Estoque] WHERE [Código Produto] = 997 AND [Loja] = 1) INSERT INTO [Estoque] ([Código Produto], [Nome Produto], [Preço Venda], [Loja], [Tributo], [Unidade]) VALUES (997, 'TESTE TAXA', 1, 1, 'F', 'UN')")
        If servico Is Nothing Then
            servico = Global.Servico2.Servico.Iniciar("http://127.0.0.1:8732/misterchefnetwebservice/", "localhost", Central, "1", "4321")
            File.AppendAllLines(Path.Combine(Ambiente.Pasta, "C:/Ms/MisterChefNet/Misterchefnet.ini"), {"[Webservice]", "URL=http://127.0.0.1:8732/misterchefnetwebservice/Servico2.asmx"})
        End If
    End Sub

    Private Shared Function ConsultaCentral(ByVal sql As String) As DataTable
        Dim tabela As New DataTable
        Using cn As New SqlClient.SqlConnection("data source=localhost;database=" & Central & "; UID=sa; pwd=;Pooling = false")
            Using da As New SqlClient.SqlDataAdapter(sql, cn)
                da.Fill(tabela)
            End Using
        End Using
        Return tabela
    End Function

    Private Shared Function ConsultaLocal(ByVal sql As String) As DataTable
        Dim tabela As New DataTable
        Using cn As New SqlClient.SqlConnection("data source=localhost;database=MISTERCHEFNET; UID=sa; pwd=;Pooling = false")
            Using da As New SqlClient.SqlDataAdapter(sql, cn)
                da.Fill(tabela)
            End Using
        End Using
        Return tabela
    End Function

    ' the form after its constructor: settings, the operator signed in (his code and password
    ' are the web service's user), terminal 105 and its delivery table
    Private Shared Function Principal() As Central_de_Entrega.FRM_Principal
        Dim modulo = GetType(Central_de_Entrega.FRM_Principal).Assembly.GetType("Central_de_Entrega.Modulo")
        Dim comCls = CType(modulo.GetField("ComCLS").GetValue(Nothing), ClasseFuncoesGerais)
        Assert.True(comCls.ConfiguracaoMrCHEF(True, False))
        Config.ConfigUserWEB = "1"
        Config.ConfigSenhaWEB = "4321"
        Config.ConfigLojaWEB = ClasseFuncoesGerais.ConfigLoja
        Config.TerminalNumero = "105"
        Dim tela = CType(FormatterServices.GetUninitializedObject(GetType(Central_de_Entrega.FRM_Principal)), Central_de_Entrega.FRM_Principal)
        GetType(Central_de_Entrega.FRM_Principal).BaseType.GetConstructor(Type.EmptyTypes).Invoke(tela, Nothing)
        GetType(Central_de_Entrega.FRM_Principal).GetMethod("InitializeComponent", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(tela, Nothing)
        GetType(Central_de_Entrega.FRM_Principal).GetField("NumeroMesa", BindingFlags.Instance Or BindingFlags.NonPublic).SetValue(tela, "-105")
        Return tela
    End Function

    ' the licence check: a licence record that is not this machine's is refused
    <Fact>
    Public Sub LicencaDeOutraMaquinaRecusada()
        Dim modulo = GetType(Central_de_Entrega.FRM_Principal).Assembly.GetType("Central_de_Entrega.Modulo")
        Dim aceita As Boolean = True
        Dim mensagens = Ambiente.FechandoMensagens(Sub() aceita = CBool(modulo.GetMethod("AtribuiLicenca").Invoke(Nothing, {New String(" "c, 2000), Nothing})))
        Assert.False(aceita)
        Assert.Contains(mensagens, Function(m) m.Contains("chave de segurança 1"))
    End Sub

    ' The capture pass's first step reads the orders waiting at the
    ' central for this store through the central's web service; a seeded order is among them
    ' with its item, and an order already captured is not
    <Fact>
    Public Sub PedidoDaCentralLidoPeloServico()
        ConsultaCentral("DELETE FROM [Movimentação] WHERE [Nº Cupom Entrega] IN (" & Cupom & ", " & Cupom + 1 & ")")
        ConsultaCentral("INSERT INTO [Movimentação] ([MESA], [Nº Cupom Entrega], [Código Produto], [Nome Produto], [Quantidade], [Preço], [Situação], [Capturado], [Loja Destino Pedido], [Encerrado], [Código Cliente], [Loja Cliente], [Contador Inteiros]) VALUES " &
                 "(-1, " & Cupom & ", " & Produto & ", 'PIZZA ENTREGA', 1, 42.5, 'ENTREGA ABERTA', 0, 1, 1, " & Cupom & ", 1, 1), " &
                 "(-1, " & Cupom + 1 & ", " & Produto & ", 'PIZZA ENTREGA', 2, 42.5, 'ENTREGA ABERTA', 1, 1, 1, " & Cupom & ", 1, 1)")
        Dim tela = Principal()
        Try
            Dim tipo = GetType(Central_de_Entrega.FRM_Principal)
            Dim consulta = CStr(tipo.GetMethod("FrmQuery", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(tela, {1}))
            Dim argumentos As Object() = {Nothing, "", consulta, True}
            Assert.True(CBool(tipo.GetMethod("RetornaConsulta", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(tela, argumentos)))
            Dim pedidos = CType(argumentos(0), DataSet).Tables(0).Select("[Nº Cupom Entrega] IN (" & Cupom & ", " & Cupom + 1 & ")")
            Assert.Equal(1, pedidos.Length)
            Assert.Equal(Cupom, CInt(pedidos(0)("Nº Cupom Entrega")))
            Assert.Equal(Produto, CInt(pedidos(0)("Código Produto")))
            Assert.Equal("PIZZA ENTREGA", CStr(pedidos(0)("Nome Produto")))
        Finally
            tela.Dispose()
            ConsultaCentral("DELETE FROM [Movimentação] WHERE [Nº Cupom Entrega] IN (" & Cupom & ", " & Cupom + 1 & ")")
        End Try
    End Sub

    ' a central order (one item, its customer) waiting for this store; the store's rows of it cleared
    Private Shared Sub SemeiaPedido()
        LimpaPedido()
        ConsultaCentral("INSERT INTO [Clientes] ([Código Cliente], [Loja], [Nome Cliente], [Telefone], [Endereço], [Numero], [Bairro]) VALUES (" & Cupom & ", 1, 'MARIA ENTREGA', '32220000', 'RUA A', 10, 'CENTRO')")
        ConsultaCentral("INSERT INTO [Movimentação] ([MESA], [Nº Cupom Entrega], [Código Produto], [Nome Produto], [Quantidade], [Preço], [Situação], [Capturado], [Loja Destino Pedido], [Encerrado], [Código Cliente], [Loja Cliente], [Contador Inteiros], [Entrega Dinheiro]) VALUES " &
                 "(-1, " & Cupom & ", " & Produto & ", 'PIZZA ENTREGA', 1, 42.5, 'ENTREGA ABERTA', 0, 1, 1, " & Cupom & ", 1, 1, 42.5)")
        ConsultaLocal("INSERT INTO [Estoque] ([Código Produto], [Nome Produto], [Preço Venda], [Loja], [Imposto], [Tributo], [Cobrar Serviço], [Cobrar Consumação], [Quantidade Estoque], [Produto Composto], [Processado], [Estoque OnLine], [Quantidade Venda], [Menor de Idade], [Pesável], [Permitir Venda Fracionada], [Unidade], [Créditos], [Pontos]) " &
               "VALUES (" & Produto & ", 'PIZZA ENTREGA', 42.5, 1, 0, 'F', 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 'UN', 0, 0)")
    End Sub

    Private Shared Sub LimpaPedido()
        ConsultaCentral("DELETE FROM [Movimentação] WHERE [Nº Cupom Entrega] = " & Cupom)
        ConsultaCentral("DELETE FROM [Clientes] WHERE [Código Cliente] = " & Cupom & " AND [Loja] = 1")
        ConsultaCentral("DELETE FROM [Pedidos Cancelados Central Entrega] WHERE [Cupom] = " & Cupom)
        ConsultaCentral("DELETE FROM [Operacao Central de Entrega] WHERE [Nº Cupom] = " & Cupom)
        ConsultaLocal("DELETE FROM [Movimentação] WHERE [MESA] = -105 OR [Nº Cupom Entrega central] = " & Cupom)
        ConsultaLocal("DELETE FROM [Contas Fechadas] WHERE [Mesa] = -105 OR [Nº Cupom Central] = " & Cupom)
        ConsultaLocal("DELETE FROM [Clientes] WHERE [Nome Cliente] = 'MARIA ENTREGA'")
        ConsultaLocal("DELETE FROM [Estoque] WHERE [Código Produto] = " & Produto)
        ConsultaLocal("DELETE FROM [Contas Canceladas] WHERE [Mesa] = -105")
        ConsultaLocal("DELETE FROM [Operacao Central de Entrega] WHERE [Loja Destino] = 1 AND [Saida de Motoqueiro] = 1")
    End Sub

    ' runs one step of the capture pass (PedidoCarrega, PedidoDelete ...) on the form, closing its messages
    Private Shared Sub Passo(ByVal tela As Central_de_Entrega.FRM_Principal, ByVal nome As String)
        Dim ok As Boolean
        Dim mensagens = Ambiente.FechandoMensagens(Sub() ok = CBool(GetType(Central_de_Entrega.FRM_Principal).GetMethod(nome, BindingFlags.Instance Or BindingFlags.NonPublic, Nothing, Type.EmptyTypes, Nothing).Invoke(tela, Nothing)))
        Assert.True(ok, nome & ": " & String.Join(" | ", mensagens))
    End Sub

    ' The capture pass's load step reads a seeded order and its customer from the central,
    ' sells its item on the store's delivery table, records the customer, closes the account and
    ' sends the order out for delivery (table -8888); the central marks it captured
    <Fact>
    Public Sub PedidoDaCentralVendidoNaMesaDeEntrega()
        SemeiaPedido()
        Dim tela = Principal()
        Try
            Passo(tela, "PedidoCarrega")
            Assert.Equal(1, ConsultaLocal("SELECT * FROM [Clientes] WHERE [Nome Cliente] = 'MARIA ENTREGA' AND [Telefone] = '32220000'").Rows.Count)
            Dim vendidos = ConsultaLocal("SELECT * FROM [Movimentação] WHERE [Nº Cupom Entrega central] = " & Cupom & " AND [Código Produto] = " & Produto)
            Assert.Equal(1, vendidos.Rows.Count)
            Assert.Equal(-8888, CInt(vendidos.Rows(0)("MESA")))
            Assert.Equal(1, ConsultaLocal("SELECT * FROM [Contas Fechadas] WHERE [Nº Cupom Central] = " & Cupom & " AND [Mesa] = -8888").Rows.Count)
            Assert.Equal(1, ConsultaCentral("SELECT * FROM [Movimentação] WHERE [Nº Cupom Entrega] = " & Cupom & " AND [Capturado] = 1").Rows.Count)
        Finally
            tela.Dispose()
            LimpaPedido()
        End Try
    End Sub

    ' An item of 2 sold at the central with an ingredient left out (054's delivery sale records
    ' that as a special sale of -2: the row's -1 for each of the 2) reaches the store's table
    ' with the same special sale
    <Fact>
    Public Sub IngredienteRetiradoCapturadoComAQuantidadeDaCentral()
        SemeiaPedido()
        ConsultaCentral("UPDATE [Movimentação] SET [Quantidade] = 2, [Terminal] = 5 WHERE [Nº Cupom Entrega] = " & Cupom)
        ConsultaCentral("INSERT INTO [Vendas Especiais] ([Mesa], [Terminal], [ContadorUnicoMovimentacao], [Quantidade], [Cupom Entrega], [Código Produto], [Contador Inteiros], [Encerrado]) " &
                 "SELECT -1, 5, [Contador Unico], -2, '" & Cupom & "', " & Produto + 1 & ", 1, 0 FROM [Movimentação] WHERE [Nº Cupom Entrega] = " & Cupom)
        Dim tela = Principal()
        Try
            Passo(tela, "PedidoCarrega")
            Dim especiais = ConsultaLocal("SELECT [Quantidade] FROM [Vendas Especiais] WHERE [Código Produto] = " & Produto + 1 & " AND [Cupom Balcão] = '" & Cupom & "'")
            Assert.Equal(1, especiais.Rows.Count)
            Assert.Equal(-2D, CDec(especiais.Rows(0)(0)))
        Finally
            tela.Dispose()
            ConsultaCentral("DELETE FROM [Vendas Especiais] WHERE [Cupom Entrega] = '" & Cupom & "'")
            ConsultaLocal("DELETE FROM [Vendas Especiais] WHERE [Cupom Balcão] = '" & Cupom & "'")
            LimpaPedido()
        End Try
    End Sub

    ' Payments changed at the central for captured orders (flag PagamentoAlteradoCentralEntrega)
    ' are brought to the store; an order flagged there that the store never captured waits, and
    ' the orders after it are still brought over
    <Fact>
    Public Sub PagamentoAlteradoNaCentralMesmoAposPedidoNaoCapturado()
        ConsultaCentral("DELETE FROM [Movimentação] WHERE [Nº Cupom Entrega] = " & Cupom + 1)
        ConsultaCentral("INSERT INTO [Movimentação] ([MESA], [Nº Cupom Entrega], [Código Produto], [Nome Produto], [Quantidade], [Preço], [Situação], [Capturado], [Loja Destino Pedido], [Encerrado], [Código Cliente], [Loja Cliente], [Contador Inteiros], [PagamentoAlteradoCentralEntrega]) VALUES " &
                 "(-1, " & Cupom + 1 & ", " & Produto & ", 'PIZZA ENTREGA', 1, 42.5, 'ENTREGA ABERTA', 1, 1, 1, " & Cupom & ", 1, 1, 1)")
        SemeiaPedido()
        ConsultaCentral("INSERT INTO [Contas Fechadas] ([Nº Cupom], [Valor Desconto]) VALUES (" & Cupom & ", 0)")
        Dim tela = Principal()
        Try
            Passo(tela, "PedidoCarrega")
            ConsultaCentral("UPDATE [Movimentação] SET [PagamentoAlteradoCentralEntrega] = 1 WHERE [Nº Cupom Entrega] = " & Cupom)
            Passo(tela, "AtualizaPedidoRecebimentoLoja")
            Assert.False(CBool(ConsultaCentral("SELECT [PagamentoAlteradoCentralEntrega] FROM [Movimentação] WHERE [Nº Cupom Entrega] = " & Cupom).Rows(0)(0)))
            Assert.True(CBool(ConsultaCentral("SELECT [PagamentoAlteradoCentralEntrega] FROM [Movimentação] WHERE [Nº Cupom Entrega] = " & Cupom + 1).Rows(0)(0)))
        Finally
            tela.Dispose()
            ConsultaCentral("DELETE FROM [Contas Fechadas] WHERE [Nº Cupom] = " & Cupom)
            ConsultaCentral("DELETE FROM [Movimentação] WHERE [Nº Cupom Entrega] = " & Cupom + 1)
            LimpaPedido()
        End Try
    End Sub

    ' Two captured orders whose payments changed at the central: the second, paid in no cash,
    ' gets no cash at the store from the first
    <Fact>
    Public Sub PagamentoAlteradoNaCentralSemDinheiroDoPedidoAnterior()
        SemeiaPedido()
        ConsultaCentral("DELETE FROM [Movimentação] WHERE [Nº Cupom Entrega] = " & Cupom + 1)
        ConsultaCentral("INSERT INTO [Movimentação] ([MESA], [Nº Cupom Entrega], [Código Produto], [Nome Produto], [Quantidade], [Preço], [Situação], [Capturado], [Loja Destino Pedido], [Encerrado], [Código Cliente], [Loja Cliente], [Contador Inteiros], [Entrega Cartao]) VALUES " &
                 "(-1, " & Cupom + 1 & ", " & Produto & ", 'PIZZA ENTREGA', 1, 42.5, 'ENTREGA ABERTA', 0, 1, 1, " & Cupom & ", 1, 1, 42.5)")
        ConsultaCentral("INSERT INTO [Contas Fechadas] ([Nº Cupom], [Valor Desconto]) VALUES (" & Cupom & ", 0), (" & Cupom + 1 & ", 0)")
        Dim tela = Principal()
        Try
            Passo(tela, "PedidoCarrega")
            ConsultaCentral("UPDATE [Movimentação] SET [PagamentoAlteradoCentralEntrega] = 1 WHERE [Nº Cupom Entrega] IN (" & Cupom & ", " & Cupom + 1 & ")")
            Passo(tela, "AtualizaPedidoRecebimentoLoja")
            Dim segundo = ConsultaLocal("SELECT [Entrega Dinheiro], [Entrega Cartao] FROM [Movimentação] WHERE [Nº Cupom Entrega central] = " & Cupom + 1)
            Assert.Equal(1, segundo.Rows.Count)
            Assert.Equal(0D, CDec(segundo.Rows(0)("Entrega Dinheiro")))
            Assert.Equal(42.5D, CDec(segundo.Rows(0)("Entrega Cartao")))
        Finally
            tela.Dispose()
            ConsultaCentral("DELETE FROM [Contas Fechadas] WHERE [Nº Cupom] IN (" & Cupom & ", " & Cupom + 1 & ")")
            ConsultaCentral("DELETE FROM [Movimentação] WHERE [Nº Cupom Entrega] = " & Cupom + 1)
            ConsultaLocal("DELETE FROM [Movimentação] WHERE [Nº Cupom Entrega central] = " & Cupom + 1)
            ConsultaLocal("DELETE FROM [Contas Fechadas] WHERE [Nº Cupom Central] = " & Cupom + 1)
            LimpaPedido()
        End Try
    End Sub

    ' An order the central cancelled whole (its rows gone there, a cancellation row for
    ' this store left) loses its items and its account at the store; the cancellation row is removed
    <Fact>
    Public Sub PedidoCanceladoNaCentralCanceladoNaLoja()
        SemeiaPedido()
        Dim tela = Principal()
        Try
            Passo(tela, "PedidoCarrega")
            ConsultaCentral("DELETE FROM [Movimentação] WHERE [Nº Cupom Entrega] = " & Cupom)
            ConsultaCentral("INSERT INTO [Pedidos Cancelados Central Entrega] ([Cupom], [Loja Destino], [Contador Inteiro], [Motivo], [Operador], [Data/Hora Exclusao]) VALUES (" & Cupom & ", 1, 1, 'CLIENTE DESISTIU', '1', GETDATE())")
            Passo(tela, "PedidoDelete")
            Assert.Equal(0, ConsultaLocal("SELECT * FROM [Movimentação] WHERE [Nº Cupom Entrega central] = " & Cupom & " AND [MESA] IN (-105, -8888)").Rows.Count)
            Assert.Equal(0, ConsultaLocal("SELECT * FROM [Contas Fechadas] WHERE [Nº Cupom Central] = " & Cupom).Rows.Count)
            Assert.Equal(1, ConsultaLocal("SELECT * FROM [Contas Canceladas] WHERE [Mesa] = -105 AND [Motivo] = 'CLIENTE DESISTIU'").Rows.Count)
            Assert.Equal(0, ConsultaCentral("SELECT * FROM [Pedidos Cancelados Central Entrega] WHERE [Cupom] = " & Cupom).Rows.Count)
        Finally
            tela.Dispose()
            LimpaPedido()
        End Try
    End Sub

    ' The central asks to block a captured order (an operator edits it there): the store
    ' takes the customer's lock, answers that the order is blocked and removes the request
    <Fact>
    Public Sub PedidoBloqueadoAPedidoDaCentral()
        SemeiaPedido()
        Dim tela = Principal()
        Try
            Passo(tela, "PedidoCarrega")
            ConsultaCentral("INSERT INTO [Operacao Central de Entrega] ([Nº Cupom], [Loja Destino], [Bloqueio do Pedido], [Desbloqueio do Pedido]) VALUES (" & Cupom & ", 1, 1, 0)")
            Passo(tela, "PedidoBloqueia")
            Dim operacoes = ConsultaCentral("SELECT * FROM [Operacao Central de Entrega] WHERE [Nº Cupom] = " & Cupom)
            Assert.Equal(1, operacoes.Rows.Count)
            Assert.True(CBool(operacoes.Rows(0)("Pedido Bloqueado")))
            Assert.False(CBool(operacoes.Rows(0)("Bloqueio do Pedido")))
        Finally
            tela.Dispose()
            LimpaPedido()
        End Try
    End Sub

    ' A captured order leaves the store with its delivery person: the dispatch recorded at
    ' the store reaches the central's order (delivery person, trip estimate) and the store's record goes
    <Fact>
    Public Sub SaidaDoEntregadorEnviadaACentral()
        SemeiaPedido()
        Dim tela = Principal()
        Try
            Passo(tela, "PedidoCarrega")
            Dim local = CInt(ConsultaLocal("SELECT [Nº Cupom Entrega] FROM [Movimentação] WHERE [Nº Cupom Entrega central] = " & Cupom).Rows(0)(0))
            ConsultaLocal("UPDATE [Movimentação] SET [Garçom] = 7, [Horário Saída] = GETDATE(), [Tempo Viagem] = 25 WHERE [Nº Cupom Entrega] = " & local)
            ConsultaLocal("INSERT INTO [Operacao Central de Entrega] ([Nº Cupom], [Loja Destino], [Saida de Motoqueiro]) VALUES (" & local & ", 1, 1)")
            Passo(tela, "PedidoOperacao")
            Dim central = ConsultaCentral("SELECT [Nome Funcionário], [Tempo Viagem] FROM [Movimentação] WHERE [Nº Cupom Entrega] = " & Cupom)
            Assert.Equal("7", CStr(central.Rows(0)("Nome Funcionário")))
            Assert.Equal(25, CInt(central.Rows(0)("Tempo Viagem")))
            Assert.Equal(0, ConsultaLocal("SELECT * FROM [Operacao Central de Entrega] WHERE [Nº Cupom] = " & local).Rows.Count)
        Finally
            tela.Dispose()
            LimpaPedido()
        End Try
    End Sub

    ' The status pass records this store's status at the central and at the store
    <Fact>
    Public Sub StatusDaLojaGravadoNaCentralENaLoja()
        ConsultaCentral("DELETE FROM [Status CE] WHERE [Config Loja] = 1")
        ConsultaLocal("DELETE FROM [Status CE] WHERE [Config Loja] = 1")
        Dim tela = Principal()
        Try
            Passo(tela, "PedidoStatus")
            Assert.Equal(1, ConsultaCentral("SELECT * FROM [Status CE] WHERE [Config Loja] = 1").Rows.Count)
            Assert.Equal(1, ConsultaLocal("SELECT * FROM [Status CE] WHERE [Config Loja] = 1").Rows.Count)
        Finally
            tela.Dispose()
            ConsultaCentral("DELETE FROM [Status CE] WHERE [Config Loja] = 1")
            ConsultaLocal("DELETE FROM [Status CE] WHERE [Config Loja] = 1")
        End Try
    End Sub

    ' The cash check at start takes the register already open: its day and period become
    ' the program's
    <Fact>
    Public Sub CaixaAbertoAdotadoNoInicio()
        ConsultaLocal("DELETE FROM [Abertura Caixa] WHERE [Operador Abertura] = 'CAIXA CE'")
        ConsultaLocal("INSERT INTO [Abertura Caixa] ([Data/Hora Abertura], [Troco], [Operador Abertura], [Período Abertura], [Nº Caixa]) VALUES (DATEADD(day, 1, GETDATE()), 10, 'CAIXA CE', '3', 105)")
        Dim tela = Principal()
        Try
            Config.ConfigPeriodo = "1"
            Passo(tela, "ValidaCaixa")
            Assert.Equal("3", Config.ConfigPeriodo)
            Assert.Equal(Today.AddDays(1).ToShortDateString, Config.ConfigDataCaixa)
            Assert.Equal("105", CStr(Config.ConfigCxUnificado))
        Finally
            tela.Dispose()
            ConsultaLocal("DELETE FROM [Abertura Caixa] WHERE [Operador Abertura] = 'CAIXA CE'")
        End Try
    End Sub
    ' An order captured from the central and received at the store (054's delivery receipt
    ' leaves it in [Pedidos Recebidos Central Entrega]) is reconciled by the capture pass: at the
    ' central it goes to the store's table with the customer's last order recorded, and the store's
    ' row goes
    <Fact>
    Public Sub PedidoRecebidoNaLojaCompensadoNaCentral()
        SemeiaPedido()
        ConsultaCentral("DELETE FROM [Entrega Ultimo Pedido] WHERE [Código Cliente] = " & Cupom)
        Dim tela = Principal()
        Try
            Passo(tela, "PedidoCarrega")
            Dim local = CStr(ConsultaLocal("SELECT [Nº Cupom] FROM [Contas Fechadas] WHERE [Nº Cupom Central] = " & Cupom).Rows(0)(0))
            Dim comCls = CType(GetType(Central_de_Entrega.FRM_Principal).Assembly.GetType("Central_de_Entrega.Modulo").GetField("ComCLS").GetValue(Nothing), ClasseFuncoesGerais)
            Assert.True(comCls.PedidoRecediboCEInsert(Config.ConexaoDados, local, False, ""))
            Passo(tela, "PedidoCompensa")
            Assert.Equal(-105, CInt(ConsultaCentral("SELECT [MESA] FROM [Movimentação] WHERE [Nº Cupom Entrega] = " & Cupom).Rows(0)(0)))
            Assert.Equal(Produto, CInt(ConsultaCentral("SELECT [Código Produto] FROM [Entrega Ultimo Pedido] WHERE [Código Cliente] = " & Cupom).Rows(0)(0)))
            Assert.Equal(0, ConsultaLocal("SELECT * FROM [Pedidos Recebidos Central Entrega] WHERE [Nº Cupom Central] = " & Cupom).Rows.Count)
        Finally
            tela.Dispose()
            ConsultaCentral("DELETE FROM [Entrega Ultimo Pedido] WHERE [Código Cliente] = " & Cupom)
            ConsultaLocal("DELETE FROM [Pedidos Recebidos Central Entrega] WHERE [Nº Cupom Central] = " & Cupom)
            LimpaPedido()
        End Try
    End Sub

    ' Signed in as 9999 the screen offers Capturar, which runs the capture pass (the
    ' central's order sold at the store); Fim closes it once an operator with the right to it gives
    ' his password on the keypad
    <Fact>
    Public Sub CapturarDo9999EFimComSenha()
        SemeiaPedido()
        Dim cripto As New ClasseSegurancaInterna
        ConsultaLocal("UPDATE [Funcionários] SET [Senha] = '" & cripto.CriptografaMisterChef("4321", True) & "' WHERE [Código Funcionário] = 1")
        ConsultaLocal("DELETE FROM [Funcionários Acesso] WHERE [Código Funcionário] = 1 AND [Tela] = 'CENTRAL DE ENTREGAS'")
        ConsultaLocal("INSERT INTO [Funcionários Acesso] ([Código Funcionário], [Loja], [Modulo], [Tela], [Excluir], [Visualizar]) VALUES (1, 1, 'RETAGUARDA', 'CENTRAL DE ENTREGAS', 1, 0)")
        Dim modulo = GetType(Central_de_Entrega.FRM_Principal).Assembly.GetType("Central_de_Entrega.Modulo")
        modulo.GetField("ConfigUsuarioCodigo").SetValue(Nothing, "9999")
        Dim tela = Principal()
        Dim membro = Function(o As Object, nome As String) o.GetType().GetProperty(nome, BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(o)
        ' the password screen, answered on its keypad: operator 1, then his password (a refusal's
        ' message closed and, after a few, the screen given up)
        Dim relogio As New Windows.Forms.Timer With {.Interval = 200}
        Dim mensagens As New List(Of String)
        AddHandler relogio.Tick, Sub()
                                     For Each f In Windows.Forms.Application.OpenForms.Cast(Of Windows.Forms.Form)().Where(Function(x) x.GetType().Name = "MessageBoxForm").ToList()
                                         mensagens.Add(String.Join("|", f.GetType().GetFields(BindingFlags.Instance Or BindingFlags.NonPublic).Where(Function(x) x.FieldType Is GetType(String)).Select(Function(x) CStr(x.GetValue(f)))))
                                         f.Close()
                                     Next
                                     If mensagens.Count > 2 Then Windows.Forms.Application.OpenForms.OfType(Of Central_de_Entrega.FRM_Password)().ToList().ForEach(Sub(f) f.Close())
                                     For Each f In Windows.Forms.Application.OpenForms.OfType(Of Central_de_Entrega.FRM_Password)().Where(Function(x) x.Visible).ToList()
                                         Dim teclado = membro(f, "ControleTeclado1")
                                         For Each texto In {"1", "4321"}
                                             CType(membro(teclado, "txtDisplay"), Windows.Forms.Control).Text = texto
                                             teclado.GetType().GetMethod("btEnter", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(teclado, Nothing)
                                         Next
                                     Next
                                 End Sub
        ' the form's own Load and Closing handlers, which its constructor joins, and its field that
        ' lets it close
        Dim tipo = GetType(Central_de_Entrega.FRM_Principal)
        tipo.GetField("AllowClose", BindingFlags.Instance Or BindingFlags.NonPublic).SetValue(tela, True)
        AddHandler tela.Load, CType([Delegate].CreateDelegate(GetType(EventHandler), tela, tipo.GetMethod("FRM_Principal_Load", BindingFlags.Instance Or BindingFlags.NonPublic)), EventHandler)
        AddHandler tela.Closing, CType([Delegate].CreateDelegate(GetType(ComponentModel.CancelEventHandler), tela, tipo.GetMethod("FRM_Importacao_Caixas_Closing", BindingFlags.Instance Or BindingFlags.NonPublic)), ComponentModel.CancelEventHandler)
        Try
            tela.Show()
            CType(membro(tela, "Timer1"), Windows.Forms.Timer).Enabled = False
            Dim capturar = CType(membro(tela, "spbCapturar"), DevExpress.XtraEditors.SimpleButton)
            Assert.True(capturar.Enabled, "Capturar")
            Ambiente.FechandoMensagens(Sub() capturar.PerformClick())
            Assert.Equal(1, ConsultaLocal("SELECT * FROM [Movimentação] WHERE [Nº Cupom Entrega central] = " & Cupom).Rows.Count)
            relogio.Start()
            CType(membro(tela, "btnFim"), DevExpress.XtraEditors.SimpleButton).PerformClick()
            Assert.True(tela.IsDisposed OrElse Not tela.Visible, String.Join(" / ", mensagens))
        Finally
            relogio.Dispose()
            tela.Dispose()
            modulo.GetField("ConfigUsuarioCodigo").SetValue(Nothing, Nothing)
            ConsultaLocal("DELETE FROM [Funcionários Acesso] WHERE [Código Funcionário] = 1 AND [Tela] = 'CENTRAL DE ENTREGAS'")
            LimpaPedido()
        End Try
    End Sub
End Class
