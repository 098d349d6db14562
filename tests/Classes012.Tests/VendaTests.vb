Imports ClassesMisterChefNet
Imports ClassesMisterChefNet.Configuracoes
Imports Xunit

Public Class VendaTests

    <Fact>
    Public Sub ItemVendidoNaMesa()
        Ambiente.Prepara()
        Ambiente.Consulta("DELETE FROM [Estoque] WHERE [Código Produto] = 601; DELETE FROM [Movimentação] WHERE [Mesa] = 12; " &
                          "INSERT INTO [Estoque] ([Código Produto], [Nome Produto], [Produto], [Loja], [Preço Venda], [Quantidade Estoque], [Local Impressão], [Cobrar Serviço], [Produto Composto]) " &
                          "VALUES (601, 'PIZZA MUSSARELA', 'PIZZA MUSSARELA', 1, 25, 10, 'COZINHA', 1, 0); " &
                          "INSERT INTO [Movimentação] ([MESA], [Mesa Original], [Código Produto], [Nome Produto], [Quantidade], [Preço], [Contador Inteiros], [Numero Sequencia], [Situação], [Loja Cliente]) " &
                          "VALUES (12, '12', 600, 'AGUA', 1, 3, 1, 77, 'MESA ABERTA', 1)") ' table 12 already open with one item
        ClasseFuncoesGerais.ConfigLoja = "1" ' the store the program loads at start
        Dim cls As New ClasseFuncoesGerais With {.FrmVenda = "Mesa"} ' the table screen sells
        Dim vendeu As Boolean
        Dim mensagens = Ambiente.FechandoMensagens(Sub() vendeu = cls.VendeProdutoMovimento(Config.ConexaoDados, False, "12", "1", "601", "2", "25,00", "0", "MESA ABERTA", "", "1", "", "", "", "", "MARIA", "32",
                                                                                          False, "1", "", "", "0", False, "", "", "", "0", "0", False, "", True, "", "1", False, "", False, False,
                                                                                          "14/12/2026", False, False, False, False, "", False, "", ""))
        Assert.True(mensagens.Count = 0, String.Join(";", mensagens))
        Assert.True(vendeu)
        Dim item As DataRow = Ambiente.Consulta("SELECT * FROM [Movimentação] WHERE [Mesa] = 12 AND [Código Produto] = 601").Rows(0)
        Assert.Equal(2D, CDec(item("Quantidade")))
        Assert.Equal("PIZZA MUSSARELA", item("Nome Produto"))
    End Sub

    <Fact>
    Public Sub ComissaoDaEntregaComOClienteDoPedido()
        Ambiente.Prepara()
        Ambiente.Consulta("DELETE FROM [Movimentação] WHERE [Mesa] = 13; DELETE FROM [Comissões Local] WHERE [Nº Cupom] = 88001; " &
                          "INSERT INTO [Movimentação] ([MESA], [Mesa Original], [Código Produto], [Nome Produto], [Quantidade], [Preço], [Situação], [Data/Hora], [Código Cliente], [Loja Cliente]) " &
                          "VALUES (13, '13', 600, 'AGUA', 1, 3, 'MESA ABERTA', '2026-12-14 20:00:00', 4321, 1)") ' delivery order 13 of customer 4321 of store 1
        ClasseFuncoesGerais.ConfigLoja = "1"
        Config.CaixaNumero = "7"
        Config.ConfigDataCaixa = "14/12/2026"
        Try
            Dim cls As New ClasseFuncoesGerais
            Dim gravou As Boolean
            Dim mensagens = Ambiente.FechandoMensagens(Sub() gravou = cls.ComissaoPagamentoInsert(Config.ConexaoDados, "Entrega", "9901", "14/12/2026 20:30:00", "88001", "5,00", "MARIA", False, "13", False))
            Assert.True(mensagens.Count = 0, String.Join(";", mensagens))
            Assert.True(gravou)
            Dim comissao As DataRow = Ambiente.Consulta("SELECT * FROM [Comissões Local] WHERE [Nº Cupom] = 88001").Rows(0)
            Assert.Equal(4321, CInt(comissao("Código Cliente")))
            Assert.Equal(1, CInt(comissao("Loja Cliente")))
        Finally
            Ambiente.Consulta("DELETE FROM [Movimentação] WHERE [Mesa] = 13; DELETE FROM [Comissões Local] WHERE [Nº Cupom] = 88001")
        End Try
    End Sub

    <Fact>
    Public Sub ItemDaMesaGuardaSuaMesaOriginalComOutraMesaAgrupada()
        Ambiente.Prepara()
        ' elsewhere in the store table 31 was grouped into table 32, which holds a happy-hour item from 31
        Ambiente.Consulta("DELETE FROM [Estoque] WHERE [Código Produto] = 604; DELETE FROM [Movimentação] WHERE [Mesa] IN (13, 31, 32); DELETE FROM [itenshappyhour] WHERE [MESA] = 32; " &
                          "INSERT INTO [Estoque] ([Código Produto], [Nome Produto], [Produto], [Loja], [Preço Venda], [Quantidade Estoque], [Local Impressão], [Cobrar Serviço], [Produto Composto]) " &
                          "VALUES (604, 'SUCO', 'SUCO', 1, 6, 10, 'COZINHA', 1, 0); " &
                          "INSERT INTO [Movimentação] ([MESA], [Mesa Original], [Código Produto], [Nome Produto], [Quantidade], [Preço], [Contador Inteiros], [Numero Sequencia], [Situação], [Loja Cliente], [GuidAdicional]) VALUES " &
                          "(13, '13', 600, 'AGUA', 1, 3, 1, 79, 'MESA ABERTA', 1, NULL), " & ' table 13 open with one item
                          "(31, '31', 0, 'MESA AGRUPADA', 0, 0, 1, 80, 'MESA AGRUPADA', 1, '" & Guid.Empty.ToString() & "'), (32, '31', 600, 'AGUA', 1, 3, 1, 80, 'MESA ABERTA', 1, '" & Guid.Empty.ToString() & "'); " &
                          "INSERT INTO [itenshappyhour] ([ContadorUnico], [MESA], [codloja]) SELECT [Contador Unico], 32, 1 FROM [Movimentação] WHERE [Mesa] = 32")
        ClasseFuncoesGerais.ConfigLoja = "1"
        Dim cls As New ClasseFuncoesGerais With {.FrmVenda = "Mesa"}
        Dim vendeu As Boolean
        ' an item sold on table 13, which no grouping touches
        Dim mensagens = Ambiente.FechandoMensagens(Sub() vendeu = cls.VendeProdutoMovimento(Config.ConexaoDados, False, "13", "1", "604", "1", "6,00", "0", "MESA ABERTA", "", "1", "", "", "", "", "MARIA", "32",
                                                                                          False, "1", "", "", "0", False, "", "", "", "0", "0", False, "", True, "", "1", False, "", False, False,
                                                                                          "14/12/2026", False, False, False, False, "", False, "", ""))
        Assert.True(mensagens.Count = 0, String.Join(";", mensagens))
        Assert.True(vendeu)
        Assert.Equal("13", CStr(Ambiente.Consulta("SELECT [Mesa Original] FROM [Movimentação] WHERE [Mesa] = 13 AND [Código Produto] = 604").Rows(0)(0)))
    End Sub

    ' the touch contingency screen locks an order number in the counter status and frees it again
    <Fact>
    Public Sub PedidoDaContingenciaTouchLiberado()
        Ambiente.Prepara()
        Ambiente.Consulta("DELETE FROM [Status Balcao] WHERE [arz Numero] = 4711")
        Dim cls As New ClasseFuncoesGerais
        Assert.True(cls.ValidaStatusNumero(Config.ConexaoDados, "4711", "1", "CONTINGÊNCIA TOUCH", False, False))
        Dim liberou As Boolean
        Dim mensagens = Ambiente.FechandoMensagens(Sub() liberou = cls.StatusNumeroDelete(Config.ConexaoDados, "4711", "1", "CONTINGÊNCIA TOUCH"))
        Assert.True(mensagens.Count = 0, String.Join(";", mensagens))
        Assert.True(liberou)
        Assert.Equal(0, Ambiente.Consulta("SELECT 1 FROM [Status Balcao] WHERE [arz Numero] = 4711").Rows.Count)
    End Sub

    ' a table's unprinted items for the kitchen and for no printing point (NENHUM): the slip lists the kitchen alone
    <Fact>
    Public Sub PontosDeImpressaoSemEntradaDoNenhum()
        Ambiente.Prepara()
        Ambiente.Consulta("DELETE FROM [Movimentação] WHERE [Mesa] = 14; " &
                          "INSERT INTO [Movimentação] ([MESA], [Mesa Original], [Terminal], [Código Produto], [Nome Produto], [Quantidade], [Preço], [Situação], [Loja Cliente], [Local Impressão]) VALUES " &
                          "(14, '14', 1, 601, 'PIZZA MUSSARELA', 1, 25, 'MESA ABERTA', 1, 'COZINHA'), (14, '14', 1, 600, 'AGUA', 1, 3, 'MESA ABERTA', 1, 'NENHUM')")
        Try
            Dim cls As New ClasseFuncoesGerais
            Assert.Equal("CZ", cls.VerificaQuaisImpressorasUsar(Config.ConexaoDados, "14", "1", "COZINHA", "NENHUM", "", "", "", False, "", "", "", "", "", "", "", Nothing))
        Finally
            Ambiente.Consulta("DELETE FROM [Movimentação] WHERE [Mesa] = 14")
        End Try
    End Sub

End Class
