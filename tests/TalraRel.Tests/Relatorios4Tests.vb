Imports System.Windows.Forms
Imports DevExpress.XtraGrid.Views.Grid
Imports Xunit

''' <summary>
''' Reports 46 (promoter credits) and 63 (employee consumption by company) of
''' Relatórios ▸ Descritivos, opened from FRM_Relatorios by their number as Relatorios3Tests does,
''' behind the licence check, on rows each test seeds.
''' </summary>
Public Class Relatorios4Tests
    Implements IDisposable

    Private Const Dia As String = "2026-11-06"

    Public Sub New()
        Tela.Retaguarda()
        Licenca_Multilojas = False
        Limpa()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Licenca_Multilojas = False
        Configuracoes.Config.Config_Geral_Sodexho = False
        Limpa()
    End Sub

    Private Shared Sub Limpa()
        Ambiente.Consulta("DELETE FROM [Funcionários] WHERE [Nome Funcionário] LIKE 'TESTE REL4%'")
        Ambiente.Consulta("DELETE FROM [Produto] WHERE [Nome Produto] LIKE 'TESTE REL4%'")
        Ambiente.Consulta("DELETE FROM [Clientes] WHERE [Nome Cliente] LIKE 'TESTE REL4%'")
    End Sub

    ''' <summary>Opens report <paramref name="numero"/> from the list, sets the period and presses Filtrar.</summary>
    Private Shared Function AbreRelatorio(Of T As Form)(ByVal numero As String, ByVal passos As Action(Of T)) As List(Of String)
        Return Tela.Abre(Of T)(
            Sub()
                Dim lista As New FRM_Relatorios
                lista.Show()
                Try
                    Dim grade = CType(Tela.Membro(lista, "GridView2"), GridView)
                    grade.FocusedRowHandle = Enumerable.Range(0, grade.DataRowCount).First(Function(i) grade.GetRowCellDisplayText(i, "Numero Relatorio") = numero)
                    Tela.Clica(lista, "btnMenuOperacoesSeleciona")
                Finally
                    lista.Close()
                End Try
            End Sub,
            Sub(f As T)
                CType(Tela.Membro(f, "txtDataInicio"), DevExpress.XtraEditors.DateEdit).DateTime = CDate(Dia)
                CType(Tela.Membro(f, "txtDataFim"), DevExpress.XtraEditors.DateEdit).DateTime = CDate(Dia)
                Tela.Membro(f, "btFiltrar").GetType().GetMethod("PerformClick").Invoke(Tela.Membro(f, "btFiltrar"), Nothing)
                Application.DoEvents()
                passos(f)
            End Sub)
    End Function

    ''' <summary>The first row of the grid whose <paramref name="campo"/> is <paramref name="valor"/>, and that row's <paramref name="pedido"/>.</summary>
    Private Shared Function ValorDaLinha(ByVal t As Form, ByVal grade As String, ByVal campo As String, ByVal valor As String, ByVal pedido As String) As Object
        Dim vista = CType(Tela.Membro(t, grade), GridView)
        Dim l = Enumerable.Range(0, vista.DataRowCount).Where(Function(i) vista.GetRowCellDisplayText(i, campo) = valor).ToList()
        Assert.Single(l)
        Return vista.GetRowCellValue(l(0), pedido)
    End Function

    ' Report 46, Creditos de Promoter: the credits of the day's sales summed by promoter
    <Fact>
    Public Sub Relatorio46CreditosDePromoter()
        Ambiente.Consulta("INSERT INTO [Funcionários] ([Código Funcionário], [Nome Funcionário], [Loja]) VALUES (99446, 'TESTE REL4 PROMOTER', 1)")
        For Each credito In {"5", "7.5"}
            Ambiente.Consulta("INSERT INTO [Produto] ([Código Produto], [Nome Produto], [Loja], [Data Caixa], [Data/Hora Venda], [Composição], [Promotor], [Créditos], [Preço], [Quantidade]) VALUES (994446, 'TESTE REL4 INGRESSO', 1, '" & Dia & "', '" & Dia & " 22:00', 0, '99446', " & credito & ", 20, 1)")
        Next
        Dim mensagens = AbreRelatorio(Of FRM_Relatorio_Creditos_Promoter)("46",
            Sub(t) Assert.Equal(12.5D, CDec(ValorDaLinha(t, "GridView1", "Nome Funcionário", "TESTE REL4 PROMOTER", "Créditos"))))
        Assert.Empty(mensagens)
    End Sub

    ' Report 63, Consumo de Funcionários por Empresa (listed with the corporate-meals
    ' setting): what a company's employee consumed in the period, quantity and total by product
    <Fact>
    Public Sub Relatorio63ConsumoFuncionarioPorEmpresa()
        Configuracoes.Config.Config_Geral_Sodexho = True
        Ambiente.Consulta("INSERT INTO [Clientes] ([Código Cliente], [Loja], [Nome Cliente], [Nome Empresa]) VALUES (994463, 1, 'TESTE REL4 OPERARIA', 'TESTE REL4 TECELAGEM')")
        For Each quantidade In {"1", "2"}
            Ambiente.Consulta("INSERT INTO [Produto] ([Código Produto], [Nome Produto], [Loja], [Data Caixa], [Data/Hora Venda], [Composição], [Código Cliente], [Loja Cliente], [Preço], [Quantidade]) VALUES (994463, 'TESTE REL4 MARMITA', 1, '" & Dia & "', '" & Dia & " 12:00', 0, 994463, 1, 15, " & quantidade & ")")
        Next
        Dim mensagens = AbreRelatorio(Of FRM_Relatorio_Produto_Vendido_Funcionario_Empresa)("63",
            Sub(t)
                Assert.Equal(3D, CDec(ValorDaLinha(t, "GridView2", "Nome Cliente", "TESTE REL4 OPERARIA", "Quantidade")))
                Assert.Equal(45D, CDec(ValorDaLinha(t, "GridView2", "Nome Cliente", "TESTE REL4 OPERARIA", "Total")))
            End Sub)
        Assert.Empty(mensagens)
    End Sub
End Class
