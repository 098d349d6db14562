Imports System.Reflection
Imports Xunit

''' <summary>
''' Delivery and cashier jobs resting on database/MISTERCHEFNET.Entregas3.sql: the accounts left
''' open before the business day that 066 settles, a driver's dispatch cancelled from the delivery
''' screen, and the register's drawer opening logged.
''' </summary>
Public Class Entregas3Tests
    Implements IDisposable

    Public Sub New()
        Ambiente.Prepara()
        Assert.True(Config.DefineModoSistema({"MisterChefNet.exe", "RETAGUARDA"}))
        Assert.True(ComCLS.ConfiguracaoMrCHEF(True, False))
        ClassesMisterChefNet.ClasseFuncoesGerais.ConfigLoja = "1"
        Limpa()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Limpa()
        Config.Config_Perifericos_Modelo_Gaveta = ""
    End Sub

    Private Shared Sub Limpa()
        Ambiente.Consulta("DELETE FROM [Movimentação] WHERE [MESA] IN (926802, 926803, 926804); DELETE FROM [Abertura Gaveta] WHERE [Operador] = 'TESTE GAVETA'")
    End Sub

    ' The pending-sales check's first step: the accounts still open from before the business day (a table's
    ' launched order among them) are listed for their screens, each with its total; one opened on
    ' the day itself is not (the settling then stops at the ECF's licence check, see README)
    <Fact>
    Public Sub ContasAntigasAbertasListadasPorTela()
        Dim ontem As String = Today.AddDays(-1).ToString("yyyy-MM-dd")
        Ambiente.Consulta("INSERT INTO [Movimentação] ([MESA], [Nº Cupom Entrega], [Código Produto], [Nome Produto], [Quantidade], [Preço], [Valor Desconto], [Formulario], [Forma Pagamento], [Data/Hora], [ItemCancelado], [Encerrado]) VALUES " &
                          "(926802, NULL, 601, 'PIZZA', 2, 10, 1, 'Mesa', NULL, '" & ontem & " 20:00', 0, 1), " &
                          "(926802, NULL, 602, 'SUCO', 1, 5, 0, 'Mesa', NULL, '" & ontem & " 20:05', 1, 1), " &
                          "(926803, 926813, 601, 'PIZZA', 1, 30, 0, 'Entrega', 'CHEQUE', '" & ontem & " 21:00', 0, 0), " &
                          "(926804, NULL, 601, 'PIZZA', 1, 30, 0, 'Mesa', NULL, GETDATE(), 0, 1)")
        Dim tipo As Type = GetType(RecebeVendasPendente.DadosPagamentoPendenteTo).Assembly.GetType("RecebeVendasPendente.PagamentoContaPendenteBo")
        Dim bo As Object = Activator.CreateInstance(tipo)
        Dim contas = CType(tipo.GetMethod("ListarContasPendentes").Invoke(bo, New Object() {1, Today.ToString("dd/MM/yyyy")}), List(Of RecebeVendasPendente.DadosPagamentoPendenteTo))

        Dim mesa = contas.Single(Function(c) c.NumConta = 926802)
        Assert.Equal("Mesa", mesa.TipoTela)
        ' the cancelled item is left out, the discount taken off
        Assert.Equal(20D, mesa.ValorSubtotal)
        Assert.Equal(19D, mesa.ValorTotal)
        ' a delivery is listed under its order number, which the delivery screen takes
        Dim entrega = contas.Single(Function(c) c.NumConta = 926813)
        Assert.Equal("Entrega", entrega.TipoTela)
        Assert.Equal("CHEQUE", entrega.TipoPagamento)
        Assert.Equal(30D, entrega.ValorTotal)
        Assert.DoesNotContain(contas, Function(c) c.NumConta = 926804)
    End Sub

    ' the delivery screen's "cancel the driver's dispatch": the order dispatched with a driver goes
    ' back to waiting, with no driver, departure or return
    <Fact>
    Public Sub SaidaEntregadorCancelada()
        Ambiente.Consulta("INSERT INTO [Movimentação] ([MESA], [Nº Cupom Entrega], [Código Produto], [Nome Produto], [Quantidade], [Preço], [Data/Hora]) VALUES (926803, 926803, 601, 'PIZZA', 1, 30, GETDATE())")
        Assert.True(ComCLS.EntregaRealizaSaida(Config.ConexaoDados, "926803", "MOTOQUEIRO TESTE", True, "25", CStr(Now)))
        Dim saiu = Ambiente.Consulta("SELECT [Nome Funcionário], [Horário Saída], [Tempo Viagem] FROM [Movimentação] WHERE [Nº Cupom Entrega] = 926803").Rows(0)
        Assert.Equal("MOTOQUEIRO TESTE", CStr(saiu("Nome Funcionário")))
        Assert.False(IsDBNull(saiu("Horário Saída")))

        Assert.True(ComCLS.EntregaCancelaSaidaOuRetirada(Config.ConexaoDados, "926803", False))
        Dim voltou = Ambiente.Consulta("SELECT [Nome Funcionário], [Horário Saída], [Hora Retorno], [Tempo Viagem] FROM [Movimentação] WHERE [Nº Cupom Entrega] = 926803").Rows(0)
        Assert.True(IsDBNull(voltou("Nome Funcionário")))
        Assert.True(IsDBNull(voltou("Horário Saída")))
        Assert.True(IsDBNull(voltou("Tempo Viagem")))
    End Sub

    ' the register's drawer opened from the sales screen (a fiscal printer's drawer) is logged with
    ' the store, the operator and the register
    <Fact>
    Public Sub AberturaGavetaRegistrada()
        Config.Config_Perifericos_Modelo_Gaveta = "BEMATECH FISCAL"
        Config.Config_Perifericos_Senha_Abertura_Gaveta = False
        Config.ConfigUsuarioNome = "TESTE GAVETA"
        Config.CaixaNumero = "26"
        Dim mensagens = Ambiente.FechandoMensagens(Sub() Assert.True(GavetaDinheito(True)))
        Assert.Empty(mensagens)
        Dim linha = Ambiente.Consulta("SELECT [Loja], [Nº Caixa], [Data/Hora] FROM [Abertura Gaveta] WHERE [Operador] = 'TESTE GAVETA'").Rows.Cast(Of DataRow).Single()
        Assert.Equal(1, CInt(linha("Loja")))
        Assert.Equal(26, CInt(linha("Nº Caixa")))
        Assert.True(Math.Abs((CDate(linha("Data/Hora")) - Now).TotalMinutes) < 5)
    End Sub

End Class
