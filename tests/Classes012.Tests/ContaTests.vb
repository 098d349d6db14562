Imports ClassesMisterChefNet
Imports ClassesMisterChefNet.Configuracoes
Imports Xunit

Public Class ContaTests

    <Fact>
    Public Sub ContaDaMesaTransferidaEFechada()
        Ambiente.Prepara()
        ClasseFuncoesGerais.ConfigLoja = "1" ' the store the program loads at start
        Ambiente.Consulta("DELETE FROM [Movimentação] WHERE [Mesa] IN (21, 22); DELETE FROM [Contas Fechadas] WHERE [Mesa] IN (21, 22); " &
                          "INSERT INTO [Movimentação] ([MESA], [Mesa Original], [Código Produto], [Nome Produto], [Quantidade], [Preço], [Contador Inteiros], [Numero Sequencia], [Situação], [Loja Cliente]) " &
                          "VALUES (21, '21', 600, 'AGUA', 2, 3, 1, 78, 'MESA ABERTA', 1)") ' table 21 open with its account
        Dim cls As New ClasseFuncoesGerais With {.FrmVenda = "Mesa"}
        Dim transferiu As Boolean
        Dim mensagens = Ambiente.FechandoMensagens(Sub() transferiu = cls.TransfereNumeroMC("21", "22", Config.ConexaoDados, False, "1", "MARIA", "1", "14/12/2026", "7",
                                                                                           "14/12/2026 20:00:00", False, "SP", "Mesa", Config.ConexaoDadosLocal, False, Nothing))
        Assert.True(mensagens.Count = 0, String.Join(";", mensagens))
        Assert.True(transferiu)
        Assert.Equal(0, Ambiente.Consulta("SELECT * FROM [Movimentação] WHERE [Mesa] = 21").Rows.Count)
        Assert.Equal(2D, CDec(Ambiente.Consulta("SELECT [Quantidade] FROM [Movimentação] WHERE [Mesa] = 22").Rows(0)(0)))

        ' the account is closed for 2 people, without printing: a receipt number and the closed
        ' account's row, and the table's items marked with the closing situation
        Dim fechou As Boolean
        mensagens = Ambiente.FechandoMensagens(Sub() fechou = cls.NumeroContaInsert(Config.ConexaoDados, "22", "2", "0", False, "", "0", "", False, False, "Rot: 1",
                                                                                     "C:\Ms\Misterchefnet\Misterchefnet.ini", "", "", "MARIA", "", "CONTA FECHADA", "0", "32", "", "SP",
                                                                                     False, False, "", "", "", "", "", "", False, False, False, "", ""))
        Assert.True(mensagens.Count = 0, String.Join(";", mensagens))
        Assert.True(fechou)
        Dim conta As DataRow = Ambiente.Consulta("SELECT * FROM [Contas Fechadas] WHERE [Mesa] = 22").Rows(0)
        Assert.Equal(2, CInt(conta("Nº Pessoas")))
        Assert.Equal(78, CInt(conta("Numero Sequencia")))
        Assert.Equal(Config.CupomPgto, CStr(conta("Nº Cupom")))
        Assert.Equal("CONTA FECHADA", Ambiente.Consulta("SELECT [Situação] FROM [Movimentação] WHERE [Mesa] = 22").Rows(0)(0))
    End Sub

    <Fact>
    Public Sub SubtotalDaMesaComPizzaEmMetadesSemIdDeFracao()
        Ambiente.Prepara()
        ' table 24: a pizza in two halves (one counter, no fraction id) and two waters
        Ambiente.Consulta("DELETE FROM [Movimentação] WHERE [Mesa] = 24; " &
                          "INSERT INTO [Movimentação] ([MESA], [Código Produto], [Nome Produto], [Quantidade], [Preço], [Contador Inteiros], [1/3], [Situação]) VALUES " &
                          "(24, 700, 'PIZZA CALABRESA', 0.5, 40, 1, 1, 'MESA ABERTA'), (24, 701, 'PIZZA MUSSARELA', 0.5, 40, 1, 1, 'MESA ABERTA'), (24, 600, 'AGUA', 2, 3, 2, 0, 'MESA ABERTA')")
        Dim cls As New ClasseFuncoesGerais
        ' fractions charged at the higher price: the pizza once at 40.00, with the waters 46.00
        Dim somou As Boolean
        Dim mensagens As List(Of String)
        Try
            mensagens = Ambiente.FechandoMensagens(Sub() somou = cls.SubtotalNumeroRetorno("24", True))
        Finally
            Ambiente.Consulta("DELETE FROM [Movimentação] WHERE [Mesa] = 24")
        End Try
        Assert.True(mensagens.Count = 0, String.Join(";", mensagens))
        Assert.True(somou)
        Assert.Equal(46D, CDec(cls.Retorno1))
    End Sub

    <Fact>
    Public Sub ServicoDaMeiaPizzaComDesconto()
        Ambiente.Prepara()
        ClasseFuncoesGerais.ConfigLoja = "1"
        ' table 26: half a 40,00 pizza with 4,00 off each unit, which charges service
        Ambiente.Consulta("DELETE FROM [Movimentação] WHERE [Mesa] = 26; " &
                          "INSERT INTO [Movimentação] ([MESA], [Mesa Original], [Código Produto], [Nome Produto], [Quantidade], [Preço], [Valor Desconto], [Contador Inteiros], [1/3], [Cobrar Serviço], [Cobrar Consumação], [Adicional], [Código Adicional], [Impresso], [CodProdutoPai], [Situação], [Loja Cliente]) " &
                          "VALUES (26, '26', 700, 'PIZZA CALABRESA', 0.5, 40, 4, 1, 1, 1, 0, 0, 0, 0, 0, 'MESA ABERTA', 1)")
        ' 10% service, fractions not charged at the higher price
        Dim antes = {Config.Config_Vendas_Cobrar_Servico, Config.Config_Vendas_Cobrar_Fracoes_Pelo_Preco_Maior}
        Dim taxa = Config.Config_Vendas_Valor_Servico
        Config.Config_Vendas_Cobrar_Servico = True : Config.Config_Vendas_Cobrar_Fracoes_Pelo_Preco_Maior = False
        Config.Config_Vendas_Valor_Servico = "0,1"
        Dim cls As New ClasseFuncoesGerais
        Dim conta As New RalreTix.Models.Conta
        Dim fechou As Boolean
        Try
            Dim mensagens = Ambiente.FechandoMensagens(Sub() fechou = cls.ContaNumeroImprime(Config.ConexaoDados, "26", "Mesa", "CAIXA", "C:\Ms\Misterchefnet\Misterchefnet.ini", "Rot: 2", "0", "", "MARIA", "0", "1", "", "SP", False, False,
                                                                                             "", "", "", "", "", False, conta:=conta))
            Assert.True(mensagens.Count = 0, String.Join(";", mensagens))
        Finally
            Config.Config_Vendas_Cobrar_Servico = antes(0) : Config.Config_Vendas_Cobrar_Fracoes_Pelo_Preco_Maior = antes(1)
            Config.Config_Vendas_Valor_Servico = taxa
            Ambiente.Consulta("DELETE FROM [Movimentação] WHERE [Mesa] = 26")
        End Try
        Assert.True(fechou)
        ' 0,5 x 36,00 = 18,00, and its 10% service 1,80
        Assert.Equal(18D, conta.ValorSubtotal)
        Assert.Equal(1.8D, conta.ValorServico)
    End Sub

    <Fact>
    Public Sub ConsumacaoDeCartoesAgrupadosSemConsumoSomaOMinimoDeCada()
        Ambiente.Prepara()
        ' card 9421 (a man, minimum 50) grouped with card 9422 (a woman, minimum 30), nothing consumed
        Ambiente.Consulta("DELETE FROM [Cartoes Gerados] WHERE [Cartão] IN (9421, 9422); DELETE FROM [Mesas Agrupadas] WHERE [Mesa Principal] = 9421; DELETE FROM [Movimentação] WHERE [Mesa] IN (9421, 9422); " &
                          "INSERT INTO [Cartoes Gerados] ([Cartão], [Homem], [Valor Consumação Homem], [Valor Consumação Mulher], [consumação], [Valor Consumação]) VALUES (9421, 1, 50, 30, 1, 0), (9422, 0, 50, 30, 1, 0); " &
                          "INSERT INTO [Mesas Agrupadas] ([Mesa Principal], [Mesa Agrupada]) VALUES (9421, '9422')")
        Dim cls As New ClasseFuncoesGerais With {.FrmVenda = "Cartão"}
        Dim devido As Decimal
        ' as the card screen closes it: grouped minimum, no happy hour now, card without consumption
        Dim mensagens = Ambiente.FechandoMensagens(Sub() devido = cls.CalculaDIFF_CONSUMO(True, "Cartão", "00:00", "00:00", False, "9421", False, "0", Config.ConexaoDados, 0, 0, True, False, "", True,
                                                                                            cls.VerificaCartaoComConsumacao("9421"), "fechaConta"))
        Assert.True(mensagens.Count = 0, String.Join(";", mensagens))
        Assert.Equal(80D, devido)
    End Sub

    <Fact>
    Public Sub ServicoDoCartaoAbaixoDoMinimoCobradoSobreOMinimo()
        Ambiente.Prepara()
        ' card 9431 (a man, minimum 50) has consumed 20.00, all of it within the minimum and with service
        Ambiente.Consulta("DELETE FROM [Cartoes Gerados] WHERE [Cartão] = 9431; DELETE FROM [Movimentação] WHERE [Mesa] = 9431; DELETE FROM [Contas Fechadas] WHERE [Mesa] = 9431; " &
                          "INSERT INTO [Cartoes Gerados] ([Cartão], [Homem], [Valor Consumação Homem], [Valor Consumação Mulher], [consumação], [Valor Consumação]) VALUES (9431, 1, 50, 30, 1, 0); " &
                          "INSERT INTO [Movimentação] ([MESA], [Mesa Original], [Código Produto], [Nome Produto], [Quantidade], [Preço], [Contador Inteiros], [Situação], [Loja Cliente], [Cobrar Serviço], [Cobrar Consumação]) " &
                          "VALUES (9431, '9431', 600, 'AGUA', 1, 20, 1, 'MESA ABERTA', 1, 1, 1)")
        Dim cls As New ClasseFuncoesGerais With {.FrmVenda = "Cartão"}
        Dim taxa = Config.Config_Vendas_Valor_Servico
        Dim cobrar = Config.Config_Cartao_Cobrar_Consumacao, individual = Config.Config_Cartao_Consumacao_Individual_Por_Cartao
        Dim naoAbaixo = Config.Config_Cartao_Nao_Cobrar_Servico_Abaixo_Da_Consumacao, sobreMinimo = Config.Config_Cartao_Cobrar_Servico_Sobre_Consumacao_Minima
        ' one shared minimum, with the service taken on the minimum when the card stays below it
        Config.Config_Vendas_Valor_Servico = "0,1"
        Config.Config_Cartao_Cobrar_Consumacao = True
        Config.Config_Cartao_Consumacao_Individual_Por_Cartao = False
        Config.Config_Cartao_Nao_Cobrar_Servico_Abaixo_Da_Consumacao = False
        Config.Config_Cartao_Cobrar_Servico_Sobre_Consumacao_Minima = True
        Dim taxas As TaxasConsumacao = Nothing
        Try
            taxas = cls.CalculaTaxaServicoConsumacao(20, 20, 0, 9431, "9431", 1)
        Finally
            Config.Config_Vendas_Valor_Servico = taxa
            Config.Config_Cartao_Cobrar_Consumacao = cobrar
            Config.Config_Cartao_Consumacao_Individual_Por_Cartao = individual
            Config.Config_Cartao_Nao_Cobrar_Servico_Abaixo_Da_Consumacao = naoAbaixo
            Config.Config_Cartao_Cobrar_Servico_Sobre_Consumacao_Minima = sobreMinimo
            Ambiente.Consulta("DELETE FROM [Cartoes Gerados] WHERE [Cartão] = 9431; DELETE FROM [Movimentação] WHERE [Mesa] = 9431")
        End Try
        Assert.Equal(50D, taxas.ValorConsumacao)
        Assert.Equal(5D, taxas.TaxaServico) ' 10% of the 50.00 minimum
    End Sub

End Class
