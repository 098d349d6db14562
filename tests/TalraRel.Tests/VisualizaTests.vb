Imports System.Reflection
Imports System.Windows.Forms
Imports Xunit

''' <summary>
''' The cashier's views: what the registers sold, shown from the rows the test seeds.
''' </summary>
Public Class VisualizaTests
    Implements IDisposable

    Public Sub New()
        Ambiente.Prepara()
        Assert.True(Config.DefineModoSistema({"MisterChefNet.exe", "RETAGUARDA"}))
        Assert.True(ComCLS.ConfiguracaoMrCHEF(True, False))
        Licenca_Office = True
        ClassesMisterChefNet.ClasseFuncoesGerais.ConfigLoja = "1"
        Config.ConfigUsuarioCodigo = "1"
        Limpa()
        ' a product sold at 14:20 on register 7
        Ambiente.Consulta("INSERT INTO [Produto Local] ([Código Produto], [Nome Produto], [Preço], [Quantidade], [Nº Caixa], [Loja], [Composição], [Grupo], [Subgrupo], [Data/Hora Venda]) VALUES (999001, 'TESTE HORA', 2.5, 3, 7, 1, 0, 'TESTE', 'TESTE', '2026-12-15 14:20:00')")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Limpa()
        Licenca_Office = False
    End Sub

    Private Shared Sub Limpa()
        Ambiente.Consulta("DELETE FROM [Produto Local] WHERE [Código Produto] = 999001; DELETE FROM [Caixas em Uso] WHERE [Numero Caixa] = 929; DELETE FROM [Caixa Local] WHERE [Nº Cupom] = 99929")
    End Sub

    ' The products sold by hour show the seeded sale under its hour only
    <Fact>
    Public Sub ProdutoPorHoraMostraAHoraDaVenda()
        Dim colunas As List(Of String) = Nothing
        Dim quantidade As Object = Nothing
        Dim relogio As New Timer With {.Interval = 300}
        AddHandler relogio.Tick, Sub()
                                     For Each tela In Application.OpenForms.OfType(Of FRM_Visualiza_Produto_Por_Hora)().ToList()
                                         Dim grade = CType(Membro(tela, "GridView2"), DevExpress.XtraGrid.Views.Grid.GridView)
                                         If grade.DataRowCount = 0 Then Continue For
                                         Dim linha = Enumerable.Range(0, grade.DataRowCount).First(Function(i) CStr(grade.GetRowCellValue(i, "Nome Produto")) = "TESTE HORA")
                                         quantidade = grade.GetRowCellValue(linha, "14")
                                         colunas = grade.Columns.Cast(Of DevExpress.XtraGrid.Columns.GridColumn)().Where(Function(c) c.Visible AndAlso c.FieldName.Length = 2).Select(Function(c) c.FieldName).ToList()
                                         relogio.Stop()
                                         tela.Close()
                                     Next
                                 End Sub
        relogio.Start()
        Assert.True(TelaVisualizaProdutoHora(False))
        relogio.Dispose()
        Assert.Equal(3D, CDec(quantidade))
        Assert.Contains("14", colunas)
        Assert.DoesNotContain("13", colunas)
    End Sub

    ' The receipts of each register in use, read from the register's own database: its cash
    ' sum as the register holds it
    <Fact>
    Public Sub RecebimentosPorCaixaMostraODinheiro()
        Ambiente.Consulta("INSERT INTO [Caixas em Uso] ([Nome Caixa], [Numero Caixa], [Loja], [Data Caixa]) VALUES ('localhost', 929, 1, GETDATE())")
        Ambiente.Consulta("INSERT INTO [Caixa Local] ([Nº Cupom], [tipo pagamento], [valor total], [sangria], [nº caixa], [Loja], [Operador]) VALUES (99929, 'DINHEIRO', 37.5, 0, '929', 1, 'TESTE VISUALIZA')")
        Dim dinheiro As Object = Nothing
        Dim mensagens = Tela.Abre(Of FRM_Visualiza_Caixas)(Sub() TelaVisualizaCaixas(False),
            Sub(t)
                ' the screen reads the registers from its timer, once shown
                Dim grade = GradeComLinhas(t)
                For i = 0 To grade.DataRowCount - 1
                    If CStr(grade.GetRowCellValue(i, "Caixa")) = "localhost" Then dinheiro = grade.GetRowCellValue(i, "Dinheiro")
                Next
            End Sub)
        Dim soma = CDec(Ambiente.Consulta("SELECT SUM([valor total]) FROM [Caixa Local] WHERE [tipo pagamento] = 'DINHEIRO' AND ISNULL([sangria], 0) = 0").Rows(0)(0))
        Assert.True(dinheiro IsNot Nothing, String.Join(" / ", mensagens))
        Assert.Equal(soma, CDec(dinheiro))
    End Sub

    ' The movement summary gathers each register's receipts into [Visualiza Resumo] and
    ' shows the takings (every register in use here is this machine, each read from its database)
    <Fact>
    Public Sub ResumoMostraFaturamentoDoCaixa()
        Ambiente.Consulta("INSERT INTO [Caixas em Uso] ([Nome Caixa], [Numero Caixa], [Loja], [Data Caixa]) VALUES ('localhost', 929, 1, GETDATE())")
        Ambiente.Consulta("INSERT INTO [Caixa Local] ([Nº Cupom], [tipo pagamento], [valor total], [sangria], [repique], [crédito pendura], [nº caixa], [Loja], [Setor], [Número Pessoas]) VALUES (99929, 'DINHEIRO', 37.5, 0, 0, 0, '929', 1, 'SALAO', 2)")
        Dim faturamento As Object = Nothing
        Dim mensagens = Tela.Abre(Of FRM_Visualiza_Resumo)(Sub() TelaVisualizaResumo(False),
            Sub(t)
                Dim grade = GradeComLinhas(t)
                If grade.DataRowCount = 1 Then faturamento = grade.GetRowCellValue(0, "Faturamento")
            End Sub)
        Dim soma = CDec(Ambiente.Consulta("SELECT SUM([valor total]) FROM [Caixa Local] WHERE [sangria] = 0 AND [repique] = 0 AND [crédito pendura] = 0").Rows(0)(0)) *
                   CInt(Ambiente.Consulta("SELECT COUNT(*) FROM [Caixas em Uso] WHERE UPPER([Nome Caixa]) = 'LOCALHOST'").Rows(0)(0))
        Assert.True(faturamento IsNot Nothing, String.Join(" / ", mensagens))
        Assert.Equal(soma, CDec(faturamento))
    End Sub

    ' With the ticket average counted by product, a sector's guests are the flagged products'
    ' quantities, each counted once though its lines are split by [Gravar em Moviment]
    <Fact>
    Public Sub ResumoContaAsPessoasUmaVez()
        Ambiente.Consulta("INSERT INTO [Caixas em Uso] ([Nome Caixa], [Numero Caixa], [Loja], [Data Caixa]) VALUES ('localhost', 929, 1, GETDATE())")
        Ambiente.Consulta("INSERT INTO [Produto Local] ([Código Produto], [Nome Produto], [Preço], [Quantidade], [Nº Caixa], [Loja], [Composição], [Setor], [Gravar em Moviment]) VALUES (999001, 'TESTE PESSOAS', 10, 2, 7, 1, 0, 'TESTEPESSOAS', 0), (999001, 'TESTE PESSOAS', 10, 3, 7, 1, 0, 'TESTEPESSOAS', 1)")
        Ambiente.Consulta("INSERT INTO [Estoque] ([Loja], [Código Produto], [Contabilizar_Ticket_medio]) VALUES (1, 999001, 1)")
        Config.Config_Controle_Contabilizar_Ticket_Medio_Produto = True
        Dim pessoas As Object = Nothing
        Try
            Dim mensagens = Tela.Abre(Of FRM_Visualiza_Resumo)(Sub() TelaVisualizaResumo(False),
                Sub(t)
                    Dim grade = GradeComLinhas(t)
                    For i = 0 To grade.DataRowCount - 1
                        If Convert.ToString(grade.GetRowCellValue(i, "Setor")) = "TESTEPESSOAS" Then pessoas = grade.GetRowCellValue(i, "Pessoas")
                    Next
                End Sub)
            Assert.True(pessoas IsNot Nothing, String.Join(" / ", mensagens))
        Finally
            Config.Config_Controle_Contabilizar_Ticket_Medio_Produto = False
            Ambiente.Consulta("DELETE FROM [Estoque] WHERE [Código Produto] = 999001 AND [Loja] = 1")
        End Try
        Dim caixas = CInt(Ambiente.Consulta("SELECT COUNT(*) FROM [Caixas em Uso] WHERE UPPER([Nome Caixa]) = 'LOCALHOST'").Rows(0)(0))
        Assert.Equal(5D * caixas, CDec(pessoas))
    End Sub

    ' Online sales: when the last open sale has ended, the rebuilt terminal list is empty and
    ' the next refresh clears the terminal still chosen and its total
    <Fact>
    Public Sub VendasOnLineLimpaAVendaEncerrada()
        Dim antes = ComCLS.FrmVenda
        ComCLS.FrmVenda = "Balcão"
        Dim terminal As String = Nothing, total As String = Nothing
        Try
            Dim mensagens = Tela.Abre(Of FRM_Visualiza_Vendas_OnLine)(
                Sub()
                    Dim f As New FRM_Visualiza_Vendas_OnLine
                    f.ShowDialog()
                End Sub,
                Sub(t)
                    CType(Membro(t, "Timer1"), Timer).Enabled = False
                    CType(Membro(t, "ListViewMapaTerminais"), ListView).Items.Clear()
                    CType(Membro(t, "txtTerminal"), Control).Text = "57"
                    CType(Membro(t, "txtTotalProdutos"), Control).Text = "12,50"
                    t.GetType().GetMethod("Timer2_Tick", Flags).Invoke(t, {Nothing, EventArgs.Empty})
                    terminal = CType(Membro(t, "txtTerminal"), Control).Text
                    total = CType(Membro(t, "txtTotalProdutos"), Control).Text
                End Sub)
            Assert.True(terminal = "", terminal & ": " & String.Join(" / ", mensagens))
            Assert.NotEqual("12,50", total)
        Finally
            ComCLS.FrmVenda = antes
        End Try
    End Sub

    ' the screen's grid once it has rows, or after 20 s
    Private Shared Function GradeComLinhas(ByVal t As Object) As DevExpress.XtraGrid.Views.Grid.GridView
        Dim grade = CType(Membro(t, "GridView1"), DevExpress.XtraGrid.Views.Grid.GridView)
        Dim ate = Date.Now.AddSeconds(20)
        While grade.DataRowCount = 0 AndAlso Date.Now < ate
            Application.DoEvents()
            Threading.Thread.Sleep(50)
        End While
        Return grade
    End Function

    Private Shared Function Membro(ByVal o As Object, ByVal nome As String) As Object
        Return o.GetType().GetProperty(nome, BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(o)
    End Function

End Class
