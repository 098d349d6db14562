Imports System.Reflection
Imports System.Threading.Tasks
Imports System.Windows.Forms
Imports Xunit

''' <summary>
''' The registers of the Cadastros ▸ Lojas menu, the note types' configuration, the cash book's
''' payment methods, the manual Z reductions and the product registers not in ProdutosTests
''' and their export and import,
''' each opened as its menu item (or the screen that starts it) opens it, behind the licence check,
''' on rows the test seeds.
''' </summary>
Public Class Cadastros2Tests
    Implements IDisposable

    Public Sub New()
        Tela.Retaguarda()
        Limpa()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Limpa()
        Tela.Fim()
    End Sub

    Private Shared Sub Limpa()
        Ambiente.Consulta("DELETE FROM [Area_Loja] WHERE [NOME_AREA] LIKE 'TESTE I27%'")
        Ambiente.Consulta("DELETE FROM [Modelo_Loja] WHERE [MODELOLOJA] LIKE 'TESTE I27%'")
        Ambiente.Consulta("DELETE FROM [Formas de Pagamento] WHERE [Nome Forma Pagamento] LIKE 'TESTE I27%'")
        Ambiente.Consulta("DELETE FROM [Tickets] WHERE [Nome Ticket] LIKE 'TESTE I27%'")
        Ambiente.Consulta("DELETE FROM [Contas Financeiras] WHERE [Nome Conta] LIKE 'TESTE I27%'")
        Ambiente.Consulta("DELETE FROM [Pontos Franquia] WHERE [Nome Motivo] LIKE 'TESTE I27%'")
        Ambiente.Consulta("DELETE FROM [Motivos Pontos Franquia] WHERE [Nome Motivo] LIKE 'TESTE I27%'")
        Ambiente.Consulta("DELETE FROM [TIPONF_CFOP] WHERE [CodigoTipoNota] = 99127")
        Ambiente.Consulta("DELETE FROM [TipoNota] WHERE [Codigo] = 99127")
        Ambiente.Consulta("DELETE FROM [PRODUTO_NUMIDENT] WHERE [Código Produto] BETWEEN 99127101 AND 99127109")
        Ambiente.Consulta("DELETE FROM [ProdutoHappyHour] WHERE [CodProdutoPai] BETWEEN 99127101 AND 99127109")
        Ambiente.Consulta("DELETE FROM [Mapa Resumo] WHERE [Nº Serie ECF] = 'TESTEI27ECF'")
        Ambiente.Consulta("DELETE FROM [Mapa Resumo Local] WHERE [Nº Serie ECF] = 'TESTEI27ECF'")
        Ambiente.Consulta("DELETE FROM [IntegracaoPedidosOnline] WHERE [NomeIntegracao] LIKE 'TESTE I27%'")
        Ambiente.Consulta("DELETE FROM [loja_usuario] WHERE [Loja] = 99127")
        Ambiente.Consulta("DELETE FROM [Lojas] WHERE [Código Loja] IN (99127, 99128)")
        Ambiente.Consulta("DELETE FROM [Adicionais] WHERE [Código Produto] BETWEEN 99127101 AND 99127109")
        Ambiente.Consulta("DELETE FROM [ComboEstoque] WHERE [CodigoEstoque] BETWEEN 99127101 AND 99127109")
        Ambiente.Consulta("DELETE FROM [ComboSubgrupo] WHERE [CODIGOCOMBO] IN (SELECT [codigo] FROM [Combo] WHERE [Descricao] LIKE 'TESTE I27%')")
        Ambiente.Consulta("DELETE FROM [Combo] WHERE [Descricao] LIKE 'TESTE I27%'")
        Ambiente.Consulta("DELETE FROM [MIX_MODELO_LOJA] WHERE [Código Produto] BETWEEN 99127101 AND 99127109")
        Ambiente.Consulta("DELETE FROM [Grupo Subgrupo] WHERE [Descrição] LIKE 'TESTE I27%'")
        Ambiente.Consulta("DELETE FROM [Composições] WHERE [Código Composto] BETWEEN 99127101 AND 99127109")
        Ambiente.Consulta("DELETE FROM [Modo Preparo] WHERE [Código Produto] BETWEEN 99127101 AND 99127109")
        Ambiente.Consulta("DELETE FROM [Estoque] WHERE [Código Produto] BETWEEN 99127101 AND 99127109")
    End Sub

    ''' <summary>A key pressed in a field of the screen, through the screen's own KeyDown handler.</summary>
    Friend Shared Sub Tecla(ByVal t As Form, ByVal manipulador As String, ByVal campo As String, ByVal tecla As Keys)
        t.GetType().GetMethod(manipulador, Tela.Flags).Invoke(t, {Tela.Membro(t, campo), New KeyEventArgs(tecla)})
        Application.DoEvents()
    End Sub

    Private Shared Function SemErro(ByVal mensagens As List(Of String)) As Boolean
        Return Not mensagens.Any(Function(m) m.Contains("inválid") OrElse m.Contains("Comando") OrElse m.Contains("Erro") OrElse m.Contains("negado"))
    End Function

    ' Cadastros ▸ Lojas ▸ Áreas: a new store area is saved with its description; a second
    ' one under the same name is refused with the screen's message
    <Fact>
    Public Sub AreaNovaGravadaSemRepetirNome()
        Dim nova = Sub(t As FRM_Cadastro_Area_Loja)
                       If Not CBool(Tela.Membro(t, "VariavelGravacao")) Then Tela.Clica(t, "btnMenuNovo")
                       CType(Tela.Membro(t, "txtNome"), Control).Text = "TESTE I27 AREA"
                       CType(Tela.Membro(t, "txtDesc"), Control).Text = "SHOPPING"
                       Tela.Clica(t, "btnMenuNovo")
                   End Sub
        Dim mensagens = Tela.Abre(Of FRM_Cadastro_Area_Loja)(Sub() FuncoesDados.TelaCadastroAreaLoja(False, False), nova)
        Assert.True(SemErro(mensagens), String.Join(" / ", mensagens))
        Assert.Equal("SHOPPING", CStr(Ambiente.Consulta("SELECT [Desc_Area] FROM [Area_Loja] WHERE [NOME_AREA] = 'TESTE I27 AREA'").Rows(0)(0)))
        Dim repetida = Tela.Abre(Of FRM_Cadastro_Area_Loja)(Sub() FuncoesDados.TelaCadastroAreaLoja(False, False), nova)
        Assert.Contains("Já existe uma região cadastrada com esse nome!", repetida)
        Assert.Equal(1, Ambiente.Consulta("SELECT * FROM [Area_Loja] WHERE [NOME_AREA] = 'TESTE I27 AREA'").Rows.Count)
    End Sub

    ' Cadastros ▸ Lojas ▸ Áreas: an area renamed to the name of another one is refused with the
    ' screen's message
    <Fact>
    Public Sub AreaRenomeadaComNomeDeOutraRecusada()
        Ambiente.Consulta("Execute Area_Loja_Inserir 'TESTE I27 AREA', 'SHOPPING', 'ADMINISTRADOR'")
        Ambiente.Consulta("Execute Area_Loja_Inserir 'TESTE I27 RUA', 'CENTRO', 'ADMINISTRADOR'")
        Dim codigo = CStr(Ambiente.Consulta("SELECT [Codigo_Area] FROM [Area_Loja] WHERE [NOME_AREA] = 'TESTE I27 RUA'").Rows(0)(0))
        Dim mensagens = Tela.Abre(Of FRM_Cadastro_Area_Loja)(
            Sub() FuncoesDados.TelaCadastroAreaLoja(False, False),
            Sub(t)
                GetType(FRM_Cadastro_Area_Loja).GetMethod("SelecionaRegistro", Tela.Flags).Invoke(t, {codigo, False})
                CType(Tela.Membro(t, "txtNome"), Control).Text = "TESTE I27 AREA"
                Tela.Clica(t, "btnMenuGravar")
            End Sub)
        Assert.Contains("Já existe uma área cadastrada com esse nome!", mensagens)
        Assert.Equal(1, Ambiente.Consulta("SELECT * FROM [Area_Loja] WHERE [NOME_AREA] = 'TESTE I27 AREA'").Rows.Count)
    End Sub

    ' Cadastros ▸ Lojas ▸ Modelos: a new store model is saved and shows in the list
    <Fact>
    Public Sub ModeloLojaNovoGravado()
        Dim mensagens = Tela.Abre(Of FRM_Cadastro_Modelo_Loja)(
            Sub() FuncoesDados.TelaCadastroModeloLoja(False, False),
            Sub(t)
                If Not CBool(Tela.Membro(t, "VariavelGravacao")) Then Tela.Clica(t, "BbMenuNovo")
                CType(Tela.Membro(t, "txtNome"), Control).Text = "TESTE I27 MODELO"
                CType(Tela.Membro(t, "txtDesc"), Control).Text = "QUIOSQUE"
                Tela.Clica(t, "BbMenuNovo")
                Dim grade = CType(Tela.Membro(t, "GridView2"), DevExpress.XtraGrid.Views.Grid.GridView)
                Assert.Contains("TESTE I27 MODELO", Enumerable.Range(0, grade.DataRowCount).Select(Function(i) Convert.ToString(grade.GetRowCellValue(i, "MODELOLOJA"))))
            End Sub)
        Assert.True(SemErro(mensagens), String.Join(" / ", mensagens))
        Assert.Equal("QUIOSQUE", CStr(Ambiente.Consulta("SELECT [Descricao] FROM [Modelo_Loja] WHERE [MODELOLOJA] = 'TESTE I27 MODELO'").Rows(0)(0)))
    End Sub

    ' Cadastros ▸ Lojas ▸ Modelos: a model just saved (no more records) and then changed is
    ' saved with the change
    <Fact>
    Public Sub ModeloLojaNovoAlteradoAposGravar()
        Tela.Respostas("Deseja cadastrar mais fichas") = 1
        Dim mensagens = Tela.Abre(Of FRM_Cadastro_Modelo_Loja)(
            Sub() FuncoesDados.TelaCadastroModeloLoja(False, False),
            Sub(t)
                If Not CBool(Tela.Membro(t, "VariavelGravacao")) Then Tela.Clica(t, "BbMenuNovo")
                CType(Tela.Membro(t, "txtNome"), Control).Text = "TESTE I27 MODELO"
                CType(Tela.Membro(t, "txtDesc"), Control).Text = "QUIOSQUE"
                Tela.Clica(t, "BbMenuNovo")
                CType(Tela.Membro(t, "txtDesc"), Control).Text = "SHOPPING"
                Tela.Clica(t, "BbGravar")
            End Sub)
        Assert.True(SemErro(mensagens), String.Join(" / ", mensagens))
        Assert.Equal("SHOPPING", CStr(Ambiente.Consulta("SELECT [Descricao] FROM [Modelo_Loja] WHERE [MODELOLOJA] = 'TESTE I27 MODELO'").Rows(0)(0)))
    End Sub

    ' Cadastros ▸ Lojas ▸ Modelos: a model renamed to another model's name is refused with the
    ' screen's message
    <Fact>
    Public Sub ModeloLojaRenomeadoComNomeDeOutroRecusado()
        Ambiente.Consulta("INSERT INTO [Modelo_Loja] ([Id_ModeloLoja], [Codigo], [MODELOLOJA], [Descricao]) VALUES ('99127', 99127, 'TESTE I27 QUIOSQUE', 'MODELO DO TESTE')")
        Ambiente.Consulta("INSERT INTO [Modelo_Loja] ([Id_ModeloLoja], [Codigo], [MODELOLOJA], [Descricao]) VALUES ('99128', 99128, 'TESTE I27 SHOPPING', 'MODELO DO TESTE')")
        Dim mensagens = Tela.Abre(Of FRM_Cadastro_Modelo_Loja)(
            Sub() FuncoesDados.TelaCadastroModeloLoja(False, False),
            Sub(t)
                t.GetType().GetMethod("SelecionaRegistro", Tela.Flags).Invoke(t, {"99127", False})
                CType(Tela.Membro(t, "txtNome"), Control).Text = "TESTE I27 SHOPPING"
                Tela.Clica(t, "BbGravar")
            End Sub)
        Assert.Contains("Já existe um modelo de loja cadastrado com esse nome!", mensagens)
        Assert.Equal("TESTE I27 QUIOSQUE", CStr(Ambiente.Consulta("SELECT [MODELOLOJA] FROM [Modelo_Loja] WHERE [Codigo] = 99127").Rows(0)(0)))
    End Sub

    ' Cadastros ▸ Lojas ▸ Lançamento de Pontos: the store and the reason typed by code
    ' (Enter) bring their names and points, and the posting is saved
    <Fact>
    Public Sub PontosLancadosParaLoja()
        Ambiente.Consulta("INSERT INTO [Motivos Pontos Franquia] ([Código Motivo], [Nome Motivo], [Quantidade Ponto]) VALUES (99127, 'TESTE I27 META', 25)")
        Dim mensagens = Tela.Abre(Of FRM_Lancamento_Pontos_Franquia)(
            Sub() FuncoesDados.TelaLancamentoPontosFranquias(False, False),
            Sub(t)
                CType(Tela.Membro(t, "txtCodigoLoja"), Control).Text = "1"
                Tecla(t, "txtCodigoLoja_KeyDown", "txtCodigoLoja", Keys.Enter)
                CType(Tela.Membro(t, "txtData"), Control).Text = Today.ToString("dd/MM/yyyy")
                CType(Tela.Membro(t, "txtCodigoMotivo"), Control).Text = "99127"
                Tecla(t, "txtCodigoMotivo_KeyDown", "txtCodigoMotivo", Keys.Enter)
                Assert.Equal(25D, Convert.ToDecimal(CType(Tela.Membro(t, "txtQtdePontos"), Control).Text))
                Tela.Clica(t, "btnMenuNovo")
            End Sub)
        Assert.True(SemErro(mensagens), String.Join(" / ", mensagens))
        Dim linha = Ambiente.Consulta("SELECT [Código Loja], [Quantidade Ponto], [Data Pontuação] FROM [Pontos Franquia] WHERE [Nome Motivo] = 'TESTE I27 META'")
        Assert.Equal(1, linha.Rows.Count)
        Assert.Equal(25D, CDec(linha.Rows(0)("Quantidade Ponto")))
        Assert.Equal(Today, CDate(linha.Rows(0)("Data Pontuação")).Date)
    End Sub

    ' Livro Caixa ▸ Formas de Pagamento: a store's ticket becomes a payment method with
    ' its deposit account and accounts plan
    <Fact>
    Public Sub FormaPagamentoNovaGravada()
        Ambiente.Consulta("INSERT INTO [Tickets] ([Código Ticket], [Nome Ticket], [Loja]) VALUES (99127, 'TESTE I27 VALE', 1)")
        Ambiente.Consulta("INSERT INTO [Contas Financeiras] ([Código Conta], [Nome Conta], [Loja]) VALUES (99127, 'TESTE I27 BANCO', 1)")
        Dim mensagens = Tela.Abre(Of FRM_Cadastro_Livro_Caixa_Formas_Pgto)(
            Sub() FuncoesDados.TelaCadastroFormasPagto(False, False),
            Sub(t)
                If Not CBool(Tela.Membro(t, "VariavelGravacao")) Then Tela.Clica(t, "btnMenuNovo")
                Dim pagamento = CType(Tela.Membro(t, "cbPagamento"), ComboBox)
                pagamento.SelectedIndex = pagamento.FindStringExact("TESTE I27 VALE")
                CType(Tela.Membro(t, "cbContaDeposito"), ComboBox).SelectedValue = 99127
                CType(Tela.Membro(t, "txtPlanoContas1"), Control).Text = "RECEITAS"
                CType(Tela.Membro(t, "txtPlanoContas2"), Control).Text = "VALES"
                Tela.Clica(t, "btnMenuNovo")
            End Sub)
        Assert.True(SemErro(mensagens), String.Join(" / ", mensagens))
        Dim linha = Ambiente.Consulta("SELECT [Conta p/ Depósito], [Plano de Contas 2], [Loja] FROM [Formas de Pagamento] WHERE [Nome Forma Pagamento] = 'TESTE I27 VALE'")
        Assert.Equal(1, linha.Rows.Count)
        Assert.Equal(99127, CInt(linha.Rows(0)(0)))
        Assert.Equal("VALES", CStr(linha.Rows(0)(1)))
    End Sub

    ' Livro Caixa ▸ Formas de Pagamento: a payment method without a deposit account, chosen
    ' after one showing an account and saved, does not take that account
    <Fact>
    Public Sub FormaPagamentoSemContaNaoHerdaConta()
        Ambiente.Consulta("INSERT INTO [Tickets] ([Código Ticket], [Nome Ticket], [Loja]) VALUES (99127, 'TESTE I27 VALE', 1), (99128, 'TESTE I27 CHEQUE', 1)")
        Ambiente.Consulta("INSERT INTO [Contas Financeiras] ([Código Conta], [Nome Conta], [Loja]) VALUES (99127, 'TESTE I27 BANCO', 1)")
        Ambiente.Consulta("INSERT INTO [Formas de Pagamento] ([Código Forma Pagamento], [Nome Forma Pagamento], [Loja], [Conta p/ Depósito]) VALUES (99127, 'TESTE I27 VALE', 1, 99127)")
        Ambiente.Consulta("INSERT INTO [Formas de Pagamento] ([Código Forma Pagamento], [Nome Forma Pagamento], [Loja]) VALUES (99128, 'TESTE I27 CHEQUE', 1)")
        Dim mensagens = Tela.Abre(Of FRM_Cadastro_Livro_Caixa_Formas_Pgto)(
            Sub() FuncoesDados.TelaCadastroFormasPagto(False, False),
            Sub(t)
                Dim seleciona = t.GetType().GetMethod("SelecionaRegistro", Tela.Flags)
                seleciona.Invoke(t, {"99127", False})
                CType(Tela.Membro(t, "cbContaDeposito"), ComboBox).SelectedValue = 99127
                seleciona.Invoke(t, {"99128", False})
                Tela.Clica(t, "btnMenuGravar")
            End Sub)
        Assert.True(SemErro(mensagens) AndAlso mensagens.Contains("Gravar esta ficha?"), String.Join(" / ", mensagens))
        Dim conta = Ambiente.Consulta("SELECT [Conta p/ Depósito] FROM [Formas de Pagamento] WHERE [Código Forma Pagamento] = 99128").Rows(0)(0)
        Assert.False(Not IsDBNull(conta) AndAlso CInt(conta) = 99127)
    End Sub

    ' Cadastros ▸ Tipo de Nota - Configurações: a note type gets its operation nature and
    ' taxed flag, saved in [TIPONF_CFOP]
    <Fact>
    Public Sub TipoNotaConfiguracaoGravada()
        Ambiente.Consulta("INSERT INTO [TipoNota] ([Codigo], [Descricao], [Saida]) VALUES (99127, 'TESTE I27 REMESSA', 1)")
        Dim mensagens = Tela.Abre(Of FRM_Cadastro_Tipo_Nota_CFOP)(
            Sub() FuncoesDados.TelaCadastroTipoNotaCFOP(False, False),
            Sub(t)
                Dim tipos = CType(Tela.Membro(t, "cBoxTipoNota"), ComboBox)
                tipos.SelectedIndex = Enumerable.Range(0, tipos.Items.Count).First(Function(i) Convert.ToString(Tela.Membro(tipos.Items(i), "DisplayMember")) = "99127 - TESTE I27 REMESSA")
                Application.DoEvents()
                CType(Tela.Membro(t, "chkTributado"), DevExpress.XtraEditors.CheckEdit).Checked = True
                CType(Tela.Membro(t, "txtNaturezaOp"), Control).Text = "REMESSA PARA CONSERTO"
                Tela.Clica(t, "btnMenuGravar")
            End Sub)
        Assert.True(SemErro(mensagens) AndAlso mensagens.Contains("Salvo com sucesso!"), String.Join(" / ", mensagens))
        Dim linha = Ambiente.Consulta("SELECT [NATUREZA_OPERACAO], [Tributado] FROM [TIPONF_CFOP] WHERE [CodigoTipoNota] = 99127")
        Assert.Equal("REMESSA PARA CONSERTO", CStr(linha.Rows(0)(0)))
        Assert.True(CBool(linha.Rows(0)(1)))
    End Sub

    ' Cadastros ▸ Tipo de Nota - Configurações: a note type configured without a taxed CFOP is
    ' shown whole when chosen (its operation nature loaded)
    <Fact>
    Public Sub TipoNotaSemCfopTributadoCarregada()
        Ambiente.Consulta("INSERT INTO [TipoNota] ([Codigo], [Descricao], [Saida]) VALUES (99127, 'TESTE I27 REMESSA', 1)")
        Ambiente.Consulta("INSERT INTO [TIPONF_CFOP] ([CodigoTipoNota], [ID_TIPO_NOTA], [NATUREZA_OPERACAO]) VALUES (99127, 99127, 'TESTE I27 CONSERTO')")
        Dim natureza As String = ""
        Dim mensagens = Tela.Abre(Of FRM_Cadastro_Tipo_Nota_CFOP)(
            Sub() FuncoesDados.TelaCadastroTipoNotaCFOP(False, False),
            Sub(t)
                Dim tipos = CType(Tela.Membro(t, "cBoxTipoNota"), ComboBox)
                tipos.SelectedIndex = Enumerable.Range(0, tipos.Items.Count).First(Function(i) Convert.ToString(Tela.Membro(tipos.Items(i), "DisplayMember")) = "99127 - TESTE I27 REMESSA")
                Application.DoEvents()
                natureza = CType(Tela.Membro(t, "txtNaturezaOp"), Control).Text
            End Sub)
        Assert.True(SemErro(mensagens), String.Join(" / ", mensagens))
        Assert.Equal("TESTE I27 CONSERTO", natureza)
    End Sub

    ''' <summary>A product of store 1 the test seeds.</summary>
    Private Shared Sub Produto(ByVal codigo As Long, ByVal nome As String, ByVal preco As String, Optional ByVal identificado As Boolean = False)
        Ambiente.Consulta("INSERT INTO [Estoque] ([Código Produto], [Nome Produto], [Grupo], [Subgrupo], [Unidade], [Preço Venda], [Loja], [PERMITE_NUMIDENTIFICACAO]) " &
                          "VALUES (" & codigo & ", '" & nome & "', 'TESTE I27 GRUPO', 'TESTE I27 SUBGRUPO', 'UN', " & preco & ", 1, " & If(identificado, 1, 0) & ")")
    End Sub

    ' Produtos ▸ Identificadores: a product that takes identifiers (typed by code, Enter)
    ' gets a unit's identifier; the same identifier again is refused with the screen's message
    <Fact>
    Public Sub IdentificadorIncluidoSemRepetir()
        Produto(99127101, "TESTE I27 BARRIL", "100", True)
        Dim inclui = Sub(t As FRM_Identificadores)
                         CType(Tela.Membro(t, "txtCodProd"), Control).Text = "99127101"
                         Tecla(t, "txtCodProd_KeyDown", "txtCodProd", Keys.Enter)
                         Assert.Equal("TESTE I27 BARRIL", CType(Tela.Membro(t, "txtNmProd"), Control).Text)
                         CType(Tela.Membro(t, "txtCodIdentificador"), Control).Text = "501"
                         CType(Tela.Membro(t, "btnAcao"), DevExpress.XtraEditors.SimpleButton).PerformClick()
                         Application.DoEvents()
                     End Sub
        Dim abre = Sub()
                       Dim identificadores As New FRM_Identificadores()
                       identificadores.FormChamada = "FRM_Abertura_Principal"
                       identificadores.ShowDialog()
                   End Sub
        Dim mensagens = Tela.Abre(Of FRM_Identificadores)(abre, inclui)
        Assert.Empty(mensagens)
        Dim linha = Ambiente.Consulta("SELECT [COD_STATUS], [Loja] FROM [PRODUTO_NUMIDENT] WHERE [Código Produto] = 99127101 AND [COD_IDENT] = 501")
        Assert.Equal(1, linha.Rows.Count)
        Assert.Equal(0, CInt(linha.Rows(0)("COD_STATUS")))
        Dim repetido = Tela.Abre(Of FRM_Identificadores)(abre, inclui)
        Assert.Equal({"Código informado já existente para o produto especificado!"}, repetido)
        Assert.Equal(1, Ambiente.Consulta("SELECT * FROM [PRODUTO_NUMIDENT] WHERE [Código Produto] = 99127101").Rows.Count)
    End Sub

    ' Happy Hour (from the product screen): a product of the menu is sold at a discount
    ' on Fridays from 18:00 to 20:00 with the parent product
    <Fact>
    Public Sub HappyHourGravado()
        Produto(99127102, "TESTE I27 CHOPP", "10")
        Produto(99127103, "TESTE I27 CHOPP HH", "10")
        Dim mensagens = Tela.Abre(Of FRM_HappyHour)(
            Sub() FuncoesDados.TelaCadastroHappyHour("99127102"),
            Sub(t)
                Assert.Equal("TESTE I27 CHOPP", CType(Tela.Membro(t, "txtNomeProdutoPai"), Control).Text)
                CType(Tela.Membro(t, "txtCodigoProduto"), Control).Text = "99127103"
                Tecla(t, "txtCodigoProduto_KeyDown", "txtCodigoProduto", Keys.Enter)
                CType(Tela.Membro(t, "txtDataInicio"), Control).Text = Today.ToString("dd/MM/yyyy")
                CType(Tela.Membro(t, "txtDataFim"), Control).Text = Today.AddDays(30).ToString("dd/MM/yyyy")
                CType(Tela.Membro(t, "txtHoraInicio"), Control).Text = "18:00"
                CType(Tela.Membro(t, "txtHoraFim"), Control).Text = "20:00"
                Tela.Membro(t, "ckbSexta").Checked = True
                CType(Tela.Membro(t, "txtPrecoDesconto"), Control).Text = "2,50"
                Tela.Clica(t, "btnMenuInserirFicha")
            End Sub)
        Assert.True(mensagens.SequenceEqual({"Deseja cadastrar mais fichas?"}), String.Join(" / ", mensagens))
        Dim linha = Ambiente.Consulta("SELECT * FROM [ProdutoHappyHour] WHERE [CodProdutoPai] = 99127102 AND [CodLoja] = 1")
        Assert.Equal(1, linha.Rows.Count)
    End Sub

    ' Produtos ▸ Composições: a composite product typed by code gets an ingredient with its
    ' quantity (Enter), which shows in its list, and its preparation method (Gravar)
    <Fact>
    Public Sub ComposicaoComModoPreparoGravada()
        Produto(99127104, "TESTE I27 CAIPIRINHA", "15")
        Ambiente.Consulta("UPDATE [Estoque] SET [Produto Composto] = 1 WHERE [Código Produto] = 99127104")
        Produto(99127105, "TESTE I27 LIMAO", "1")
        Dim mensagens = Tela.Abre(Of FRM_Composicoes)(
            Sub() FuncoesDados.TelaCadastroComposicoes(False, False),
            Sub(t)
                CType(Tela.Membro(t, "txtCodigoComposto"), Control).Text = "99127104"
                Tecla(t, "txtCodigoComposto_KeyDown", "txtCodigoComposto", Keys.Enter)
                Assert.Equal("TESTE I27 CAIPIRINHA", CType(Tela.Membro(t, "txtNomeComposto"), Control).Text)
                CType(Tela.Membro(t, "txtCodigoProduto"), Control).Text = "99127105"
                Tecla(t, "txtCodigoProduto_KeyDown", "txtCodigoProduto", Keys.Enter)
                CType(Tela.Membro(t, "txtQuantidadeProduto"), Control).Text = "0,500"
                Tecla(t, "txtQuantidadeProduto_KeyDown", "txtQuantidadeProduto", Keys.Enter)
                Dim grade = CType(Tela.Membro(t, "GridView1"), DevExpress.XtraGrid.Views.Grid.GridView)
                Assert.Contains("TESTE I27 LIMAO", Enumerable.Range(0, grade.DataRowCount).Select(Function(i) grade.GetRowCellDisplayText(i, "Nome Produto")))
                CType(Tela.Membro(t, "txtReceita"), Control).Text = "MACERAR O LIMAO"
                CType(Tela.Membro(t, "btnGravar"), DevExpress.XtraEditors.SimpleButton).PerformClick()
                Application.DoEvents()
            End Sub)
        Assert.True(SemErro(mensagens) AndAlso mensagens.Contains("Modo de preparo gravado !"), String.Join(" / ", mensagens))
        Dim linha = Ambiente.Consulta("SELECT [Código Composição], [Quantidade] FROM [Composições] WHERE [Código Composto] = 99127104 AND [Loja] = 1")
        Assert.Equal(1, linha.Rows.Count)
        Assert.Equal(99127105, CInt(linha.Rows(0)(0)))
        Assert.Equal(0.5D, CDec(linha.Rows(0)("Quantidade")))
        Assert.Equal("MACERAR O LIMAO", CStr(Ambiente.Consulta("SELECT [Modo Preparo] FROM [Modo Preparo] WHERE [Código Produto] = 99127104 AND [Loja] = 1").Rows(0)(0)))
    End Sub

    ''' <summary>
    ''' Picks the row of a list screen (FRM_Lista_de_Itens_Cadastrados, which TelaEscolheItem shows
    ''' modal) whose column holds the text, as a double click on it does, once the screen is up.
    ''' </summary>
    Private Shared Sub EscolheNaLista(ByVal coluna As String, ByVal texto As String)
        Dim relogio As New Timer With {.Interval = 200}
        AddHandler relogio.Tick, Sub()
                                     Dim lista = Application.OpenForms.OfType(Of FRM_Lista_de_Itens_Cadastrados)().FirstOrDefault(Function(f) f.Visible)
                                     If lista Is Nothing Then Return
                                     relogio.Stop()
                                     relogio.Dispose()
                                     Dim grade = CType(Tela.Membro(lista, "GridView2"), DevExpress.XtraGrid.Views.Grid.GridView)
                                     grade.FocusedRowHandle = Enumerable.Range(0, grade.DataRowCount).FirstOrDefault(Function(i) grade.GetRowCellDisplayText(i, coluna) = texto)
                                     lista.GetType().GetMethod("SelecionaLinhaGrid", Tela.Flags).Invoke(lista, Nothing)
                                 End Sub
        relogio.Start()
    End Sub

    ' Cadastros ▸ Lojas ▸ Mix ▸ Modelos: a group picked from the list joins the store
    ' model's mix with its products
    <Fact>
    Public Sub MixDoModeloRecebeGrupo()
        Produto(99127106, "TESTE I27 SUCO", "5")
        Ambiente.Consulta("INSERT INTO [Grupo Subgrupo] ([Descrição], [Grupo], [Loja]) VALUES ('TESTE I27 GRUPO', 'GRUPO', 1)")
        Ambiente.Consulta("INSERT INTO [Modelo_Loja] ([Id_ModeloLoja], [Codigo], [MODELOLOJA], [Descricao]) VALUES ('99127', 99127, 'TESTE I27 MIX', 'MODELO DO TESTE')")
        Dim mensagens = Tela.Abre(Of FRM_MIX_MODELO)(
            Sub() FuncoesDados.TelaCadastroMixModelo(False, False),
            Sub(t)
                Dim modelos = CType(Tela.Membro(t, "cbModelos"), ComboBox)
                modelos.SelectedValue = "99127"
                EscolheNaLista("Grupo", "TESTE I27 GRUPO")
                Tela.Clica(t, "BbMenuAddGrupo")
                Dim grade = CType(Tela.Membro(t, "grdMixModelo"), DevExpress.XtraGrid.Views.Grid.GridView)
                Assert.Contains("TESTE I27 SUCO", Enumerable.Range(0, grade.DataRowCount).Select(Function(i) Convert.ToString(grade.GetRowCellValue(i, "Nome Produto"))))
            End Sub)
        Assert.Empty(mensagens)
        Dim linha = Ambiente.Consulta("SELECT [GRUPO], [ID_MIX] FROM [MIX_MODELO_LOJA] WHERE [CODIGO_MODELO] = '99127' AND [Código Produto] = 99127106")
        Assert.Equal(1, linha.Rows.Count)
        Assert.Equal("TESTE I27 GRUPO", CStr(linha.Rows(0)("GRUPO")))
    End Sub

    ' Cadastros ▸ Lojas ▸ Mix ▸ Lojas: a store of a model (typed by code, Enter) gets a
    ' group picked from the list in its own mix, which the store then points at
    <Fact>
    Public Sub MixDaLojaRecebeGrupo()
        Produto(99127107, "TESTE I27 CHA", "4")
        Ambiente.Consulta("INSERT INTO [Grupo Subgrupo] ([Descrição], [Grupo], [Loja]) VALUES ('TESTE I27 GRUPO', 'GRUPO', 1)")
        Ambiente.Consulta("INSERT INTO [Modelo_Loja] ([Id_ModeloLoja], [Codigo], [MODELOLOJA], [Descricao]) VALUES ('99127', 99127, 'TESTE I27 MIX', 'MODELO DO TESTE')")
        Ambiente.Consulta("INSERT INTO [Lojas] ([Código Loja], [Nome Loja], [ID_MODELOLOJA]) VALUES (99127, 'TESTE I27 LOJA', '99127')")
        Dim mensagens = Tela.Abre(Of FRM_MIX_LOJA)(
            Sub() FuncoesDados.TelaCadastroMixLoja(False, False),
            Sub(t)
                CType(Tela.Membro(t, "txtLoja"), Control).Text = "99127"
                Tecla(t, "txtLoja_KeyDown", "txtLoja", Keys.Enter)
                Assert.Equal("TESTE I27 MIX", CType(Tela.Membro(t, "txtModelo"), Control).Text)
                EscolheNaLista("Grupo", "TESTE I27 GRUPO")
                Tela.Clica(t, "BbMenuAddGrupo")
                Dim grade = CType(Tela.Membro(t, "grdMixLoja"), DevExpress.XtraGrid.Views.Grid.GridView)
                Assert.Contains("TESTE I27 CHA", Enumerable.Range(0, grade.DataRowCount).Select(Function(i) Convert.ToString(grade.GetRowCellValue(i, "Nome Produto"))))
            End Sub)
        Assert.Empty(mensagens)
        Dim linha = Ambiente.Consulta("SELECT m.[GRUPO], m.[ID_MIX], l.[ID_MIX] FROM [MIX_MODELO_LOJA] m JOIN [Lojas] l ON l.[Código Loja] = m.[Código Loja] WHERE m.[Código Loja] = 99127 AND m.[Código Produto] = 99127107")
        Assert.Equal(1, linha.Rows.Count)
        Assert.Equal("TESTE I27 GRUPO", CStr(linha.Rows(0)(0)))
        Assert.Equal(CInt(linha.Rows(0)(1)), CInt(linha.Rows(0)(2)))
    End Sub

    ' Cadastros ▸ Lojas ▸ Mix ▸ Lojas: after a store with a mix is cancelled, a group added to
    ' a store without one goes to that store's own mix, not to the first store's
    <Fact>
    Public Sub MixDaLojaSemMixNaoUsaOMixDaAnterior()
        Produto(99127108, "TESTE I27 AGUA", "3")
        Ambiente.Consulta("INSERT INTO [Grupo Subgrupo] ([Descrição], [Grupo], [Loja]) VALUES ('TESTE I27 GRUPO', 'GRUPO', 1)")
        Ambiente.Consulta("INSERT INTO [Modelo_Loja] ([Id_ModeloLoja], [Codigo], [MODELOLOJA], [Descricao]) VALUES ('99127', 99127, 'TESTE I27 MIX', 'MODELO DO TESTE')")
        Ambiente.Consulta("INSERT INTO [Lojas] ([Código Loja], [Nome Loja], [ID_MODELOLOJA], [ID_MIX]) VALUES (99127, 'TESTE I27 LOJA', '99127', 99127)")
        Ambiente.Consulta("INSERT INTO [Lojas] ([Código Loja], [Nome Loja], [ID_MODELOLOJA]) VALUES (99128, 'TESTE I27 OUTRA', '99127')")
        Ambiente.Consulta("INSERT INTO [MIX_MODELO_LOJA] ([ID_MIX], [Código Loja], [GRUPO], [Código Produto]) VALUES (99127, 99127, 'TESTE I27 GRUPO', 99127109)")
        Dim mensagens = Tela.Abre(Of FRM_MIX_LOJA)(
            Sub() FuncoesDados.TelaCadastroMixLoja(False, False),
            Sub(t)
                CType(Tela.Membro(t, "txtLoja"), Control).Text = "99127"
                Tecla(t, "txtLoja_KeyDown", "txtLoja", Keys.Enter)
                Tela.Clica(t, "BbMenuCancelar")
                CType(Tela.Membro(t, "txtLoja"), Control).Text = "99128"
                Tecla(t, "txtLoja_KeyDown", "txtLoja", Keys.Enter)
                EscolheNaLista("Grupo", "TESTE I27 GRUPO")
                Tela.Clica(t, "BbMenuAddGrupo")
            End Sub)
        Assert.Empty(mensagens)
        Dim linha = Ambiente.Consulta("SELECT [Código Loja] FROM [MIX_MODELO_LOJA] WHERE [Código Produto] = 99127108")
        Assert.Equal(1, linha.Rows.Count)
        Assert.Equal(99128, CInt(linha.Rows(0)(0)))
    End Sub

    ' The loyalty offer's redemption (VerificaOfertaFidelidade)
    ' Produtos ▸ Fidelidade Web: an offer redeemed on a sale (a tenth off for 30 points) takes its
    ' percent of the sale's items less the combos' discount, and its points, as the sale screens ask
    <Fact>
    Public Sub ResgateDeOfertaDescontaDaVenda()
        Dim venda = Guid.NewGuid()
        Dim web = ClassesMisterChefNet.Configuracoes.Config.Config_Fidelidade_FidelidadeWeb
        Ambiente.Consulta("INSERT INTO [Movimentação] ([MESA], [Quantidade], [Preço], [guidVenda]) VALUES (99127, 2, 25, '" & venda.ToString() & "')")
        Ambiente.Consulta("INSERT INTO [FidelidadeOfertaResgate] ([GuidVenda], [IdOferta], [Contador], [PontoTroca], [DescontoTroca], [ValorTroca]) VALUES ('" & venda.ToString() & "', 'TESTE I27', 1, 30, 10, 0)")
        Try
            ClassesMisterChefNet.Configuracoes.Config.Config_Fidelidade_FidelidadeWeb = True
            FuncoesDados.ComCLS.VerificaOfertaFidelidade(venda, 10D)
            Assert.Equal(4D, FuncoesDados.ComCLS.DescontoTrocaFidelidade)
            Assert.Equal(30, FuncoesDados.ComCLS.PontosResgate)
        Finally
            ClassesMisterChefNet.Configuracoes.Config.Config_Fidelidade_FidelidadeWeb = web
            Ambiente.Consulta("DELETE FROM [Movimentação] WHERE [guidVenda] = '" & venda.ToString() & "'")
            Ambiente.Consulta("DELETE FROM [FidelidadeOfertaResgate] WHERE [GuidVenda] = '" & venda.ToString() & "'")
        End Try
    End Sub

    ' Produtos ▸ Combo: a combo with its discount and a subgroup of two items (all of its
    ' products) is saved in the store
    <Fact>
    Public Sub ComboComSubgrupoGravado()
        Produto(99127107, "TESTE I27 REFRI", "6")
        Ambiente.Consulta("INSERT INTO [Grupo Subgrupo] ([Descrição], [Grupo], [Loja]) VALUES ('TESTE I27 SUBGRUPO', 'SUBGRUPO', 1)")
        Dim mensagens = Tela.Abre(Of FRM_Cadastro_Combo)(
            Sub() FuncoesDados.TelaCadastroCombo(),
            Sub(t)
                If Not CBool(Tela.Membro(t, "VariavelGravacao")) Then Tela.Clica(t, "btnMenuNovo")
                CType(Tela.Membro(t, "txtDescricao"), Control).Text = "TESTE I27 COMBO"
                CType(Tela.Membro(t, "txtValorDesconto"), Control).Text = "3,00"
                CType(Tela.Membro(t, "txtSubgrupo"), Control).Text = "TESTE I27 SUBGRUPO"
                CType(Tela.Membro(t, "txtQtdItens"), Control).Text = "2"
                Tela.Membro(t, "btGravarSubGrupo").PerformClick()
                Tela.Clica(t, "btnMenuNovo")
            End Sub)
        Assert.True(SemErro(mensagens), String.Join(" / ", mensagens))
        Dim combo = Ambiente.Consulta("SELECT [codigo], [ValorDesconto] FROM [Combo] WHERE [Descricao] = 'TESTE I27 COMBO' AND [Código Loja] = 1")
        Assert.Equal(3D, CDec(combo.Rows(0)("ValorDesconto")))
        Dim codigo = CInt(combo.Rows(0)("codigo"))
        Assert.Equal(2D, CDec(Ambiente.Consulta("SELECT [QuantidadeItens] FROM [ComboSubgrupo] WHERE [CODIGOCOMBO] = " & codigo & " AND [CODIGOLOJA] = 1").Rows(0)(0)))
        Assert.Equal(1, Ambiente.Consulta("SELECT * FROM [ComboEstoque] WHERE [CODIGOCOMBO] = " & codigo & " AND [CODIGOLOJA] = 1 AND [CodigoEstoque] = 99127107").Rows.Count)
    End Sub

    ' Produtos ▸ Produtos Especiais: a product typed by code gets an add-on (its code, then
    ' Enter on its name), which shows in its list
    <Fact>
    Public Sub AdicionalGravado()
        Produto(99127108, "TESTE I27 PIZZA", "40")
        Produto(99127109, "TESTE I27 BORDA", "8")
        Dim mensagens = Tela.Abre(Of FRM_Adicional)(
            Sub() FuncoesDados.TelaCadastroEspecial(0),
            Sub(t)
                CType(Tela.Membro(t, "txtCodigoComposto"), Control).Text = "99127108"
                Tecla(t, "txtCodigoComposto_KeyDown", "txtCodigoComposto", Keys.Enter)
                CType(Tela.Membro(t, "txtCodigoProduto"), Control).Text = "99127109"
                Tecla(t, "txtCodigoProduto_KeyDown", "txtCodigoProduto", Keys.Enter)
                Assert.Equal("TESTE I27 BORDA", CType(Tela.Membro(t, "txtNomeProduto"), Control).Text)
                Tecla(t, "txtNomeProduto_KeyDown", "txtNomeProduto", Keys.Enter)
                Dim grade = CType(Tela.Membro(t, "GridView1"), DevExpress.XtraGrid.Views.Grid.GridView)
                Assert.Contains("TESTE I27 BORDA", Enumerable.Range(0, grade.DataRowCount).Select(Function(i) grade.GetRowCellDisplayText(i, "Nome Produto")))
            End Sub)
        Assert.True(SemErro(mensagens), String.Join(" / ", mensagens))
        Assert.Equal(1, Ambiente.Consulta("SELECT * FROM [Adicionais] WHERE [Código Produto] = 99127108 AND [Código Adicional] = 99127109 AND [Loja] = 1").Rows.Count)
    End Sub

    ' Produtos ▸ Ordenação de Produtos: a subgroup's products are put in alphabetical order
    ' of their touch-screen texts (the screen's "ordem alfabética", answered Yes)
    <Fact>
    Public Sub OrdenacaoAlfabeticaDoSubgrupo()
        Produto(99127101, "TESTE I27 B", "1")
        Produto(99127102, "TESTE I27 A", "1")
        Ambiente.Consulta("UPDATE [Estoque] SET [Texto Botão Touch] = [Nome Produto], [Não exibir no cardápio] = 0, [Ordem Touch] = NULL WHERE [Código Produto] IN (99127101, 99127102)")
        Tela.Respostas.Add("Tem certeza que deseja ordenar alfabeticamente", 0)
        Dim mensagens = Tela.Abre(Of Frm_Ordenacao_Produtos_Toch)(
            Sub() FuncoesDados.TelaOrdenacaoProdutos(False, False),
            Sub(t)
                CType(Tela.Membro(t, "txtSubgrupoSelect"), Control).Text = "TESTE I27 SUBGRUPO"
                CType(Tela.Membro(t, "btnOrdemAlfabetica"), DevExpress.XtraEditors.SimpleButton).PerformClick()
                Application.DoEvents()
            End Sub)
        Assert.Contains("Subgrupo (TESTE I27 SUBGRUPO) alterado com sucesso !", mensagens)
        Dim ordem = Ambiente.Consulta("SELECT [Nome Produto] FROM [Estoque] WHERE [Código Produto] IN (99127101, 99127102) AND [Loja] = 1 ORDER BY [Ordem Touch]")
        Assert.Equal({"TESTE I27 A", "TESTE I27 B"}, ordem.Rows.Cast(Of DataRow)().Select(Function(r) CStr(r(0))))
    End Sub

    ' Cadastros ▸ Dados de Redução Z: a Z reduction typed by hand (its ECF, counters and
    ' dates; the partial totals left blank become T) is saved in the store's map and shows in its list
    <Fact>
    Public Sub ReducaoZManualGravada()
        Dim campos As New Dictionary(Of String, String) From {
            {"txtDataMovimento", "01/12/2026"}, {"txtNumeroSerieECF", "TESTEI27ECF"}, {"txtNumeroECF", "1"}, {"txtCOO", "1500"},
            {"txtCRO", "2"}, {"txtCRZ", "127"}, {"txtDataEmissaoZ", "01/12/2026"}, {"txtHoraEmissaoZ", "23:50"},
            {"txtDataSoftwareBasico", "01/01/2020"}, {"txtHoraSoftwareBasico", "10:00"}, {"txtMarcaECF", "BEMATECH"},
            {"txtModeloECF", "MP-4000 TH FI"}, {"txtNumeroCaixa", "1"}, {"txtNumeroOrdemUsuario", "1"}, {"txtTipoECF", "ECF-IF"},
            {"txtVersaoSoftwareBasico", "01.00.01"}, {"txtVendaBruta", "1000,00"}, {"txtTotalizadorGeral", "50000,00"}, {"txtVendaLiquida", "1000,00"}}
        Dim mensagens = Tela.Abre(Of FRM_Cadastro_Ultima_Z)(
            Sub() FuncoesDados.TelaCadastroReducaoZ(False, False),
            Sub(t)
                If Not CBool(Tela.Membro(t, "ComGravacao")) Then Tela.Clica(t, "btnMenuNovo")
                For Each campo In campos
                    CType(Tela.Membro(t, campo.Key), Control).Text = campo.Value
                Next
                Tela.Clica(t, "btnMenuNovo")
            End Sub)
        Assert.True(SemErro(mensagens), String.Join(" / ", mensagens))
        Dim linha = Ambiente.Consulta("SELECT [CRZ], [COO] FROM [Mapa Resumo] WHERE [Nº Serie ECF] = 'TESTEI27ECF'")
        Assert.True(linha.Rows.Count = 1, String.Join(" / ", mensagens))
        Assert.Equal(1500, CInt(linha.Rows(0)("COO")))
    End Sub

    ' Cadastros ▸ Integração Pedidos Online: a new online-order channel of the store is
    ' saved under its code with its accounts plan and the commission its bills to pay are made with
    <Fact>
    Public Sub IntegracaoPedidosOnlineGravada()
        Dim mensagens = Tela.Abre(Of FRM_Cadastro_Integracao_PedidosOnline)(
            Sub() FuncoesDados.TelaCadastroIntegracaoPedidosOnline(False, False),
            Sub(t)
                If Not CBool(Tela.Membro(t, "VariavelGravacao")) Then Tela.Clica(t, "btnMenuNovo")
                CType(Tela.Membro(t, "txtCodigo"), Control).Text = "97"
                CType(Tela.Membro(t, "txtNomeIntegracao"), Control).Text = "TESTE I27 DELIVERY"
                CType(Tela.Membro(t, "txtPlano1"), Control).Text = "RECEITAS"
                CType(Tela.Membro(t, "txtPlano2"), Control).Text = "APLICATIVOS"
                CType(Tela.Membro(t, "chkGerarContasAPagar"), CheckBox).Checked = True
                Dim tipo = CType(Tela.Membro(t, "cboTipoComissao"), ComboBox)
                tipo.SelectedIndex = tipo.FindStringExact("PORCENTAGEM")
                CType(Tela.Membro(t, "txtComissao"), Control).Text = "12,5"
                For Each dia In {"cboDiaMesFechamentoFatura", "cboDiaMesVencimento"}
                    Dim caixa = CType(Tela.Membro(t, dia), ComboBox)
                    caixa.SelectedIndex = caixa.FindStringExact("10")
                Next
                Tela.Clica(t, "btnMenuNovo")
            End Sub)
        Assert.True(SemErro(mensagens), String.Join(" / ", mensagens))
        Dim linha = Ambiente.Consulta("SELECT [CodigoIntegracao], [Plano Contas 2], [Comissao], [DiaMesVencimento] FROM [IntegracaoPedidosOnline] WHERE [NomeIntegracao] = 'TESTE I27 DELIVERY'")
        Assert.Equal(97, CInt(linha.Rows(0)("CodigoIntegracao")))
        Assert.Equal(12.5D, CDec(linha.Rows(0)("Comissao")))
        Assert.Equal(10, CInt(linha.Rows(0)("DiaMesVencimento")))
        Assert.Equal("APLICATIVOS", CStr(linha.Rows(0)("Plano Contas 2")))
    End Sub

    ' Cadastros ▸ Integração Pedidos Online: with another channel listed, a new one saved with no
    ' more to add is the one the screen then shows
    <Fact>
    Public Sub IntegracaoPedidosOnlineGravadaFicaNaTela()
        Ambiente.Consulta("INSERT INTO [IntegracaoPedidosOnline] ([CodigoIntegracao], [NomeIntegracao], [Loja], [GerarContasAPagar]) VALUES (96, 'TESTE I27 BALCAO', 1, 0)")
        Tela.Respostas("Deseja cadastrar mais fichas?") = 1
        Dim nome As String = Nothing
        Dim mensagens = Tela.Abre(Of FRM_Cadastro_Integracao_PedidosOnline)(
            Sub() FuncoesDados.TelaCadastroIntegracaoPedidosOnline(False, False),
            Sub(t)
                If Not CBool(Tela.Membro(t, "VariavelGravacao")) Then Tela.Clica(t, "btnMenuNovo")
                CType(Tela.Membro(t, "txtCodigo"), Control).Text = "97"
                CType(Tela.Membro(t, "txtNomeIntegracao"), Control).Text = "TESTE I27 DELIVERY"
                CType(Tela.Membro(t, "txtPlano1"), Control).Text = "RECEITAS"
                CType(Tela.Membro(t, "txtPlano2"), Control).Text = "APLICATIVOS"
                CType(Tela.Membro(t, "chkGerarContasAPagar"), CheckBox).Checked = False
                Tela.Clica(t, "btnMenuNovo")
                nome = CType(Tela.Membro(t, "txtNomeIntegracao"), Control).Text
            End Sub)
        Assert.True(SemErro(mensagens), String.Join(" / ", mensagens))
        Assert.Equal("TESTE I27 DELIVERY", nome)
    End Sub

    ' Copy to the other stores (multi-store licence, copying registrations on): the
    ' composition just saved is copied, on "Todas" of the copy question, to the operator's other
    ' store that sells the product
    <Fact>
    Public Sub ComposicaoReplicadaNasOutrasLojas()
        Produto(99127104, "TESTE I27 CAIPIRINHA", "15")
        Ambiente.Consulta("UPDATE [Estoque] SET [Produto Composto] = 1 WHERE [Código Produto] = 99127104")
        Produto(99127105, "TESTE I27 LIMAO", "1")
        Ambiente.Consulta("INSERT INTO [Lojas] ([Código Loja], [Nome Loja]) VALUES (99127, 'TESTE I27 LOJA')")
        Ambiente.Consulta("INSERT INTO [loja_usuario] ([usuario], [Loja]) VALUES (1, 99127)")
        Ambiente.Consulta("INSERT INTO [Estoque] ([Código Produto], [Nome Produto], [Loja], [Produto Composto]) VALUES (99127104, 'TESTE I27 CAIPIRINHA', 99127, 1)")
        Dim guardados = {Licenca_Multilojas, Licenca_Multilojas_QTDE, Config.Config_MultiLojas_ReplicarCadastro}
        Licenca_Multilojas = True : Licenca_Multilojas_QTDE = 5 : Config.Config_MultiLojas_ReplicarCadastro = True
        Try
            Dim mensagens = Tela.Abre(Of FRM_Composicoes)(
                Sub() FuncoesDados.TelaCadastroComposicoes(False, False),
                Sub(t)
                    CType(Tela.Membro(t, "txtCodigoComposto"), Control).Text = "99127104"
                    Tecla(t, "txtCodigoComposto_KeyDown", "txtCodigoComposto", Keys.Enter)
                    CType(Tela.Membro(t, "txtCodigoProduto"), Control).Text = "99127105"
                    Tecla(t, "txtCodigoProduto_KeyDown", "txtCodigoProduto", Keys.Enter)
                    CType(Tela.Membro(t, "txtQuantidadeProduto"), Control).Text = "0,500"
                    QuandoAbrir(Of FRM_ReplicarCadastrosMultilojas)(Sub(r) CType(Tela.Membro(r, "btnTodas"), DevExpress.XtraEditors.SimpleButton).PerformClick())
                    Tecla(t, "txtQuantidadeProduto_KeyDown", "txtQuantidadeProduto", Keys.Enter)
                End Sub)
            Assert.True(SemErro(mensagens), String.Join(" / ", mensagens))
        Finally
            Licenca_Multilojas = CBool(guardados(0)) : Licenca_Multilojas_QTDE = CInt(guardados(1)) : Config.Config_MultiLojas_ReplicarCadastro = CBool(guardados(2))
        End Try
        Dim linha = Ambiente.Consulta("SELECT [Código Composição], [Quantidade] FROM [Composições] WHERE [Código Composto] = 99127104 AND [Loja] = 99127")
        Assert.Equal(1, linha.Rows.Count)
        Assert.Equal(99127105, CInt(linha.Rows(0)(0)))
        Assert.Equal(0.5D, CDec(linha.Rows(0)("Quantidade")))
    End Sub

    ''' <summary>Acts on a modal screen the step opens, once it is up.</summary>
    Private Shared Sub QuandoAbrir(Of F As Form)(ByVal acao As Action(Of F))
        Dim relogio As New Timer With {.Interval = 200}
        AddHandler relogio.Tick, Sub()
                                     Dim tela = Application.OpenForms.OfType(Of F)().FirstOrDefault(Function(x) x.Visible)
                                     If tela Is Nothing Then Return
                                     relogio.Stop()
                                     relogio.Dispose()
                                     acao(tela)
                                 End Sub
        relogio.Start()
    End Sub

    ''' <summary>Runs a job that shows no screen of its own to drive, answering its boxes with their default button; returns their texts.</summary>
    Private Shared Function Respondendo(ByVal acao As Action) As List(Of String)
        Dim mensagens As New List(Of String)
        Dim caixas As New Timer With {.Interval = 150}
        AddHandler caixas.Tick, Sub()
                                    For Each f In Application.OpenForms.Cast(Of Form)().Where(Function(x) x.GetType().Name = "MessageBoxForm" AndAlso x.Visible).ToList()
                                        mensagens.Add(CStr(Tela.Membro(f, "msgbox_text")))
                                        Dim botoes = CType(Tela.Membro(f, "buttons"), Button())
                                        Dim padrao = CInt(Tela.Membro(f, "msgbox_default")) \ 256
                                        If botoes IsNot Nothing AndAlso padrao < botoes.Length AndAlso botoes(padrao) IsNot Nothing Then botoes(padrao).PerformClick() Else f.Close()
                                    Next
                                End Sub
        caixas.Start()
        Try
            acao()
        Finally
            caixas.Dispose()
        End Try
        Return mensagens
    End Function

    ' Manutenção ▸ Importação ▸ Cadastro de Clientes: the store's customer file (a zip the
    ' head office left in the licence's folder on its FTP server) is fetched, taken off the server and
    ' unzipped; the Access file in it cannot be read here, which the job reports as its code does
    <Fact>
    Public Sub ImportacaoClientesBaixaDoFtp()
        Dim raiz = IO.Path.Combine(Ambiente.Pasta, "ftp27")
        ' the head office's server keeps the stores' folders under database/
        Dim pastaLoja = IO.Path.Combine(raiz, "database/TESTEI27/1/Clientes")
        IO.Directory.CreateDirectory(pastaLoja)
        Dim origem = IO.Path.Combine(raiz, "origem")
        IO.Directory.CreateDirectory(origem)
        IO.File.WriteAllBytes(IO.Path.Combine(origem, "LJ00000001Clientes.mdb"), Enumerable.Range(0, 4096).Select(Function(i) CByte(i Mod 251)).ToArray())
        Assert.True(ClassesMisterChefNet.ZipHelper.ZipaArquivo(pastaLoja & "/", "LJ00000001Clientes.zip", origem & "/", "LJ00000001Clientes.mdb", CStr(FuncoesDados.ConfigSenhaZip)))
        ' the received files go to this computer's share of registrations (\\<PC>\CadastrosMs), a folder of the working folder here
        Dim recebidos = IO.Path.Combine(Ambiente.Pasta, Environment.MachineName & "/CadastrosMs/Clientes/Recebidos/LJ00000001Clientes.mdb")
        If IO.File.Exists(recebidos) Then IO.File.Delete(recebidos)
        ' the head office's FTP server as the store's settings name it: this machine
        IO.File.AppendAllLines(IO.Path.Combine(Ambiente.Pasta, "C:/Ms/dravedex/dravedex.ini"), {"[FTP]", "Site=127.0.0.1", "Usuario=loja", "Senha=loja"})
        Dim diretorio = Licenca_DiretorioSite
        Licenca_DiretorioSite = "TESTEI27"
        ' started and stopped off this thread, whose WinForms context the server's tasks would wait on
        Dim ftp = Global.Ftp.Servidor.Iniciar(raiz, 21, "loja", "loja")
        Dim mensagens As List(Of String)
        Try
            mensagens = Respondendo(Sub() FuncoesDados.TelaImportaCliente(False))
        Finally
            ftp.StopAsync(Threading.CancellationToken.None).Wait()
            Licenca_DiretorioSite = diretorio
        End Try
        Assert.False(IO.File.Exists(IO.Path.Combine(pastaLoja, "LJ00000001Clientes.zip")), String.Join(" / ", mensagens))
        Assert.True(IO.File.Exists(recebidos), String.Join(" / ", mensagens))
        Assert.Equal(4096L, New IO.FileInfo(recebidos).Length)
        Assert.Contains("OleDb is not implemented", mensagens(0))
        Assert.Equal("Erro ao importar clientes!", mensagens.Last())
    End Sub

    ' Manutenção ▸ Importação ▸ Tabela de Produtos: the store's product file is fetched from
    ' the head office's FTP folder of the store and unzipped as the customers' is; unlike theirs, a
    ' file that cannot be linked is thrown away and a new export asked for, as its code does
    <Fact>
    Public Sub ImportacaoProdutosDescartaArquivoIlegivel()
        Dim raiz = IO.Path.Combine(Ambiente.Pasta, "ftp27p")
        Dim pastaLoja = IO.Path.Combine(raiz, "database/TESTEI27/1")
        IO.Directory.CreateDirectory(pastaLoja)
        Dim origem = IO.Path.Combine(raiz, "origem")
        IO.Directory.CreateDirectory(origem)
        IO.File.WriteAllBytes(IO.Path.Combine(origem, "LJ00000001.mdb"), Enumerable.Range(0, 4096).Select(Function(i) CByte(i Mod 251)).ToArray())
        Assert.True(ClassesMisterChefNet.ZipHelper.ZipaArquivo(pastaLoja & "/", "LJ00000001.zip", origem & "/", "LJ00000001.mdb", CStr(FuncoesDados.ConfigSenhaZip)))
        ' the share \\<PC>\CadastrosMs is C:\Ms\MisterChefNet\Dados\Cadastros, whose Recebidos the job makes first (./start links
        ' the two); here the share is a folder of the working folder, so its Recebidos is made as the job's own
        Dim recebidos = IO.Path.Combine(Ambiente.Pasta, Environment.MachineName & "/CadastrosMs/Recebidos")
        IO.Directory.CreateDirectory(recebidos)
        IO.File.AppendAllLines(IO.Path.Combine(Ambiente.Pasta, "C:/Ms/dravedex/dravedex.ini"), {"[FTP]", "Site=127.0.0.1", "Usuario=loja", "Senha=loja"})
        Dim diretorio = Licenca_DiretorioSite
        Licenca_DiretorioSite = "TESTEI27"
        Dim ftp = Global.Ftp.Servidor.Iniciar(raiz, 21, "loja", "loja")
        Dim mensagens As List(Of String)
        Try
            mensagens = Respondendo(Sub() FuncoesDados.TelaImportaProduto(False))
        Finally
            ftp.StopAsync(Threading.CancellationToken.None).Wait()
            Licenca_DiretorioSite = diretorio
        End Try
        Assert.False(IO.File.Exists(IO.Path.Combine(pastaLoja, "LJ00000001.zip")), String.Join(" / ", mensagens))
        Assert.False(IO.File.Exists(IO.Path.Combine(recebidos, "LJ00000001.zip")), String.Join(" / ", mensagens))
        Assert.False(IO.File.Exists(IO.Path.Combine(recebidos, "LJ00000001.mdb")), String.Join(" / ", mensagens))
        Assert.Equal("Ocorreu um erro com a importação dos produtos, solicite uma nova exportação a central !", mensagens.Last())
    End Sub

    ' Manutenção ▸ Exportação ▸ Cadastro de Clientes: the store is ticked and its customer
    ' file is started from the empty Access template; the template cannot be opened here, which ends
    ' the export as its code handles it
    <Fact>
    Public Sub ExportacaoClientesComecaPeloModelo()
        Dim modelo = IO.Path.Combine(Ambiente.Pasta, "C:/Ms/MisterChefNet/Retaguarda/Dados/Cadastros/EnvioClientes.mdb")
        IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(modelo))
        IO.File.WriteAllBytes(modelo, Enumerable.Range(0, 2048).Select(Function(i) CByte(i Mod 251)).ToArray())
        Dim mensagens = Tela.Abre(Of FRM_Exporta_Cadastro_Clientes)(
            Sub() FuncoesDados.TelaExportaCliente(),
            Sub(t)
                Tela.Clica(t, "btnMenuExportar")
                Tela.Clica(t, "btnFim")
            End Sub)
        IO.File.Delete(modelo)
        Assert.Equal(1, mensagens.Count)
        Assert.EndsWith("OleDb is not implemented.", mensagens(0))
    End Sub

End Class
