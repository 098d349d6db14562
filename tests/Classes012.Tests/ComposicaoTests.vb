Imports ClassesMisterChefNet
Imports ClassesMisterChefNet.Configuracoes
Imports Xunit

Public Class ComposicaoTests

    <Fact>
    Public Sub ItemVendidoGravaSuaComposicao()
        Ambiente.Prepara()
        Dim guidVenda As String = Guid.NewGuid().ToString()
        ' a burger made of a bun and 0,15 kg of meat
        Ambiente.Consulta("DELETE FROM [Estoque] WHERE [Código Produto] IN (620, 621, 622); DELETE FROM [Composições] WHERE [Código Composto] = 620; " &
                          "INSERT INTO [Estoque] ([Código Produto], [Nome Produto], [Loja], [Preço Venda], [Quantidade Estoque], [Produto Composto], [Processado], [Estoque Online], [Unidade], [Grupo]) VALUES " &
                          "(620, 'X-BURGUER', 1, 22, 0, 1, 0, 0, 'UN', 'LANCHES'), (621, 'PAO DE HAMBURGUER', 1, 1, 50, 0, 0, 0, 'UN', 'INSUMOS'), (622, 'CARNE MOIDA', 1, 40, 8, 0, 0, 0, 'KG', 'INSUMOS'); " &
                          "INSERT INTO [Composições] ([Código Composto], [Código Composição], [Quantidade], [LOJA]) VALUES (620, 621, 1, 1), (620, 622, 0.15, 1)")
        Try
            Dim cls As New ClasseFuncoesGerais
            Dim vendeu As Boolean
            Dim mensagens = Ambiente.FechandoMensagens(Sub() vendeu = cls.VerificaVendaComposicao(Config.ConexaoDados, Config.ConexaoDados, "620", "2", "7", "NOITE", "14/12/2026", "1", False, False, True, guidVenda))
            Assert.True(mensagens.Count = 0, String.Join(";", mensagens))
            Assert.True(vendeu)
            ' two burgers sold at the till (TbProduto False, as the register closing expands them): each
            ' component as a composition row of the till's own sales, quantity multiplied
            Dim linhas As DataTable = Ambiente.Consulta("SELECT * FROM [Produto Local] WHERE [GuidVenda] = '" & guidVenda & "' ORDER BY [Código Produto]")
            Assert.Equal(2, linhas.Rows.Count)
            Assert.Equal("PAO DE HAMBURGUER", linhas.Rows(0)("Nome Produto"))
            Assert.Equal(2D, CDec(linhas.Rows(0)("Quantidade")))
            Assert.Equal(0.3D, CDec(linhas.Rows(1)("Quantidade")))
            Assert.Equal("KG", linhas.Rows(1)("Unidade"))
            Assert.True(CBool(linhas.Rows(1)("Composição")))
            Assert.Equal(7, CInt(linhas.Rows(1)("Contador Inteiros")))
            Assert.Equal(New Date(2026, 12, 14), linhas.Rows(1)("Data Caixa"))
        Finally
            Ambiente.Consulta("DELETE FROM [Produto Local] WHERE [GuidVenda] = '" & guidVenda & "'; DELETE FROM [Estoque] WHERE [Código Produto] IN (620, 621, 622); DELETE FROM [Composições] WHERE [Código Composto] = 620")
        End Try
    End Sub

    <Fact>
    Public Sub ComponenteSemEstoqueNaoParaOsSeguintes()
        Ambiente.Prepara()
        Dim guidVenda As String = Guid.NewGuid().ToString()
        ' a combo of a side with no stock row in this store (618) and a bun (621)
        Ambiente.Consulta("DELETE FROM [Estoque] WHERE [Código Produto] IN (618, 620, 621); DELETE FROM [Composições] WHERE [Código Composto] = 620; " &
                          "INSERT INTO [Estoque] ([Código Produto], [Nome Produto], [Loja], [Preço Venda], [Quantidade Estoque], [Produto Composto], [Processado], [Estoque Online], [Unidade], [Grupo]) VALUES " &
                          "(620, 'COMBO', 1, 30, 0, 1, 0, 0, 'UN', 'LANCHES'), (621, 'PAO DE HAMBURGUER', 1, 1, 50, 0, 0, 0, 'UN', 'INSUMOS'); " &
                          "INSERT INTO [Composições] ([Código Composto], [Código Composição], [Quantidade], [LOJA]) VALUES (620, 618, 1, 1), (620, 621, 1, 1)")
        Try
            Dim cls As New ClasseFuncoesGerais
            Dim vendeu As Boolean
            Dim mensagens = Ambiente.FechandoMensagens(Sub() vendeu = cls.VerificaVendaComposicao(Config.ConexaoDados, Config.ConexaoDados, "620", "2", "7", "NOITE", "14/12/2026", "1", False, False, True, guidVenda))
            Assert.True(mensagens.Count = 0, String.Join(";", mensagens))
            Assert.True(vendeu)
            ' the component without stock is passed over, the bun after it is still sold
            Dim linhas As DataTable = Ambiente.Consulta("SELECT * FROM [Produto Local] WHERE [GuidVenda] = '" & guidVenda & "'")
            Assert.Equal(1, linhas.Rows.Count)
            Assert.Equal("PAO DE HAMBURGUER", linhas.Rows(0)("Nome Produto"))
            Assert.Equal(2D, CDec(linhas.Rows(0)("Quantidade")))
        Finally
            Ambiente.Consulta("DELETE FROM [Produto Local] WHERE [GuidVenda] = '" & guidVenda & "'; DELETE FROM [Estoque] WHERE [Código Produto] IN (618, 620, 621); DELETE FROM [Composições] WHERE [Código Composto] = 620")
        End Try
    End Sub

End Class
