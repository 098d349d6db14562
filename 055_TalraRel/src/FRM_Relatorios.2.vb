' Builds the form's catalogue of reports as an in-memory table of group, report number and title,
' binds it to GridControl1, and keeps every group in GridView2 expanded. The load handler fills
' the table before it focuses the grid and picks the first row. CarregaRelatorios decides which
' reports are listed from the user code, the licence flags and the general configuration, and adds
' each row through AdicionaValorColuna. In the grid, every key press calls AtualizaAjuda, and
' Enter calls SelecionaRelatorio.
Imports System.Drawing.Printing
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Math
Imports Fidelidade

Partial Public Class FRM_Relatorios
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

#End Region

    ''' <summary>
    ''' Expanding after each grouping pass shows every category's reports instead of collapsed group
    ''' headers; any grid error here is ignored.
    ''' </summary>
    Private Sub GridView2_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView2.EndGrouping
        Try
            GridView2.ExpandAllGroups()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' The grid is bound before it gets focus and a first row, and the row-count check stops a
    ''' focused handle being set on an empty view.
    ''' </summary>
    Private Sub FRM_Relatorios_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try

            CarregaRelatorios()

            GridControl1.Focus()

            If GridView2.RowCount <> 0 Then GridView2.FocusedRowHandle = 0
        Catch ex As Exception

        End Try
    End Sub

    Private Sub CarregaRelatorios()
        Try
            ' Tables.Add throws if the table already belongs to the set, so the set is cleared
            ' before DataTable_Relatorios is added again below.
            DataSet_Relatorios.Tables.Clear()

            ' These columns get no DataType, so all three hold strings and report numbers compare
            ' as text, e.g. "11" before "9".
            Dim Coluna_Grupo As New DataColumn
            Dim Coluna_Numero_Relatorio As New DataColumn
            Dim Coluna_Relatorio As New DataColumn

            ' The table is named here before it joins the data set.
            DataTable_Relatorios.TableName = "Tabela"

            Coluna_Grupo.ColumnName = "Grupo"
            DataTable_Relatorios.Columns.Add(Coluna_Grupo)

            Coluna_Numero_Relatorio.ColumnName = "Numero Relatorio"
            DataTable_Relatorios.Columns.Add(Coluna_Numero_Relatorio)

            Coluna_Relatorio.ColumnName = "Relatorio"
            DataTable_Relatorios.Columns.Add(Coluna_Relatorio)

            DataSet_Relatorios.Tables.Add(DataTable_Relatorios)

            'Insere os relatórios no DataTable

            AdicionaValorColuna("Vendas", "1", "Venda de Produtos (Grupo, Subgrupo e Fornecedor)")
            ' Each call appends one row, with the group caption first, which is the value the grid
            ' groups by.
            AdicionaValorColuna("Comissões", "2", "Comissoes de Atendentes")
            AdicionaValorColuna("Faturamento", "3", "Faturamento por Tipo de Pagamento")
            AdicionaValorColuna("Faturamento", "4", "Resumo de Movimento")
            AdicionaValorColuna("Faturamento", "5", "Balancete")
            AdicionaValorColuna("Historicos", "9", "Produtos Cancelados")
            AdicionaValorColuna("Historicos", "38", "Pedidos Reimpressos")
            AdicionaValorColuna("Historicos", "39", "Contas Canceladas")

            ' The error report is listed only for user code "9999"; any other user never sees
            ' report 11.
            If UsarCLS.ConfigUsuarioCodigo = "9999" Then
                AdicionaValorColuna("Manutenção", "11", "Relatorio de Erros")
            End If
            AdicionaValorColuna("Clientes", "27", "Cortesias")
            AdicionaValorColuna("Clientes", "28", "Assinadas")

            'Relatorios do Receita
            If Licenca_Office Then
                ' Reports in this block are listed only when Licenca_Office is true, and add to
                ' the reports listed for every licence.
                AdicionaValorColuna("Financeiros", "6", "Fluxo de Caixa")
                AdicionaValorColuna("Vendas", "7", "Venda de Produtos (Grupo e Subgrupo) por Terminal")
                AdicionaValorColuna("Vendas", "12", "CMV")
                AdicionaValorColuna("Vendas", "13", "Gastos com Insumos Vendidos")
                AdicionaValorColuna("Vendas", "14", "Acompanhamento Geral da Casa")
                AdicionaValorColuna("Vendas", "30", "Produtos por Setor")
                AdicionaValorColuna("Vendas", "45", "Analise de CMV Realizado")
                AdicionaValorColuna("Compras", "15", "Compras de Produtos")
                AdicionaValorColuna("Compras", "16", "Compras de Produtos Diarias")
                AdicionaValorColuna("Compras", "17", "Preco Medio")
                AdicionaValorColuna("Compras", "18", "Compras Mensais de Fornecedores")
                AdicionaValorColuna("Compras", "19", "Compras Mensais de Produtos")
                AdicionaValorColuna("Compras", "20", "Pedidos Entregues por Data")

                AdicionaValorColuna("Contas a Pagar", "21", "Contas a Pagar")
                AdicionaValorColuna("Contas a Pagar", "22", "Contas a Pagar Mensal")
                AdicionaValorColuna("Contas a Pagar", "37", "Comparativo de Contas")
                AdicionaValorColuna("Estoque", "25", "Produtos Compostos e Processados")
                AdicionaValorColuna("Clientes", "29", "Consumo de Clientes")
                AdicionaValorColuna("Clientes", "33", "Consumo de Clientes por Produto")
                AdicionaValorColuna("Financeiros", "10", "Movimentacao Financeira")
                AdicionaValorColuna("Financeiros", "31", "Descontos")
                AdicionaValorColuna("Comissões", "36", "Tempos de Entregas")

                ' Report 42 comes from either branch, never both. With Licenca_Multilojas false
                ' and Licenca_Webservice "1", it is listed once through the ElseIf; with
                ' Licenca_Multilojas true, the webservice value is not checked.
                If Licenca_Multilojas Then
                    AdicionaValorColuna("Vendas", "8", "Venda de Produtos e Taxas de Franquia por Loja")
                    AdicionaValorColuna("Franquias", "34", "Listagem de Pontos por Franquia")
                    AdicionaValorColuna("Estoque", "42", "Listagem de Transferência entre Lojas")
                ElseIf Licenca_Webservice = "1" Then
                    AdicionaValorColuna("Estoque", "42", "Listagem de Transferência entre Lojas")
                End If

                ' These entries depend only on Licenca_Office, whatever the multi-store or
                ' webservice flags hold.
                AdicionaValorColuna("Estoque", "40", "Saidas de Almoxarifado")
                AdicionaValorColuna("Estoque", "41", "Listagem de Inventário")
                AdicionaValorColuna("Estoque", "43", "Listagem de Transferência entre Estoques")
                AdicionaValorColuna("Estoque", "47", "Estoque Auxiliar de Produtos")
                AdicionaValorColuna("Clientes", "51", "Listagem de Pontos de Clientes")
                AdicionaValorColuna("Estoque", "53", "Produção / Perdas de Produtos ")

                AdicionaValorColuna("Vendas", "54", "Produtos por Operador")
                AdicionaValorColuna("Historicos", "55", "Análise de Produtos")

                AdicionaValorColuna("Contas a Pagar", "57", "Listagem de Plano de Contas")
                AdicionaValorColuna("Estoque", "58", "Listagem de Fornecedores")
                AdicionaValorColuna("Historicos", "59", "Listagem de Motivos de Cancelamento")

                AdicionaValorColuna("Vendas", "66", "Venda de Produtos por Hora")
                AdicionaValorColuna("Vendas", "74", "Venda de Produtos e Adicionais")

            End If

            'Relatórios mostrados em qualquer racional
            AdicionaValorColuna("Financeiros", "32", "Sangrias")
            ' This run of reports has no licence condition and is listed for every user.
            AdicionaValorColuna("Estoque", "23", "Estoque de Produtos")
            AdicionaValorColuna("Estoque", "24", "Lista de Produtos")
            AdicionaValorColuna("Estoque", "26", "Lista de Observações")
            AdicionaValorColuna("Financeiros", "44", "Diferencas de Caixa")
            AdicionaValorColuna("Fiscal", "35", "Sintegra")
            AdicionaValorColuna("Comissões", "46", "Creditos de Promoter")
            AdicionaValorColuna("Faturamento", "48", "Giro de Mesas")
            AdicionaValorColuna("Faturamento", "49", "Faturamento por Periodo")
            AdicionaValorColuna("Historicos", "50", "Fechamentos Recebidos por FTP")
            AdicionaValorColuna("Financeiros", "52", "Listagem de Cheques Recebidos")

            AdicionaValorColuna("Funcionários", "60", "Listagem de Funcionários")

            ' The four "Corporation" reports appear only when Config_Geral_Sodexho is set.
            If UsarCLS.Config_Geral_Sodexho Then
                AdicionaValorColuna("Corporation", "61", "Refeição Empregados por Data")
                AdicionaValorColuna("Corporation", "62", "Refeição por Empresa")
                AdicionaValorColuna("Corporation", "63", "Consumo de Funcionários por Empresa")
                AdicionaValorColuna("Corporation", "64", "Fluxo de Pessoas de 1/2 em 1/2 Hora")
            End If

            AdicionaValorColuna("Historicos", "65", "Cupons ECF / PED / CNFM")
            AdicionaValorColuna("Fiscal", "67", "MRE")
            AdicionaValorColuna("Financeiros", "68", "Movimentação de Cofre")
            AdicionaValorColuna("Historicos", "69", "Transferencia de Produtos")

            AdicionaValorColuna("Financeiros", "70", "Demonstrativo de Resultados")
            AdicionaValorColuna("Clientes", "71", "Produtos por Cliente")
            AdicionaValorColuna("Historicos", "72", "Reduções Z")
            ' UCase makes the match case-insensitive, so a value such as "talnelix" also lists
            ' report 73.
            If UCase(Licenca_Grupo_Multiloja) = "TALNELIX" Then
                AdicionaValorColuna("Franquias", "73", "Royalties YF")
            End If

            ' Tables(0) is the table built above, because the set was cleared before it was added.
            GridControl1.DataSource = DataSet_Relatorios.Tables(0)
        Catch ex As Exception
            ' Any error ends the build early; rows already added stay in the table and the grid
            ' keeps its previous binding.
            MsgBox(ex.Message)
        End Try

        ' Selecting the first row has its own Try, so a failure here shows no message and does not
        ' undo the binding.
        Try
            GridView2.SelectRow(0)
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Creates a row from the three values and appends it to the first table of the set. An error
    ''' while adding is ignored, so that report is left out and the next calls continue. Callers
    ''' never use the return value.
    ''' </summary>
    Private Function AdicionaValorColuna(ByVal Grupo As String, ByVal Numero As String, ByVal Relatorio As String) As Object
        Try
            ' DataRow is a form-level field that is overwritten on every call; only the row
            ' created in this call is added.
            DataRow = DataSet_Relatorios.Tables(0).NewRow

            DataRow.Item("Grupo") = Grupo
            DataRow.Item("Numero Relatorio") = Numero
            DataRow.Item("Relatorio") = Relatorio

            DataSet_Relatorios.Tables(0).Rows.Add(DataRow)

        Catch ex As Exception
        End Try
    End Function

    ''' <summary>
    ''' Closing the form ends the report menu; any error during close is ignored.
    ''' </summary>
    Private Sub PbMenuFim_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuFim.Click
        Try
            Me.Close()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Help is refreshed for every key before Enter is checked, so navigation keys update it too.
    ''' </summary>
    Private Sub GridView2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridView2.KeyDown
        Try
            AtualizaAjuda()
            ' Enter opens the focused report, and Exit Sub skips any further key handling.
            If e.KeyCode = Keys.Enter Then
                SelecionaRelatorio()
                Exit Sub
            End If
        Catch ex As Exception
        End Try
    End Sub


End Class
