' Builds a catalogue of available reports and shows it in a DevExpress grid whose groups are kept
' expanded. On load the form registers a skin assembly, then CarregaRelatorios rebuilds
' DataSet_Relatorios around one three-column table and fills it through AdicionaValorColuna, one
' row per report, with the user code, licence flags, configuration options and an ini setting
' deciding which rows appear. The table is bound to GridControl1 only after every row is added,
' and the first row is then selected and focused. Every key press in GridView2 calls
' AtualizaAjuda, and Enter also calls SelecionaRelatorio, while btnFim closes the form. Most
' handlers swallow exceptions silently, and only a failure while building the list is shown to the
' user.
Partial Public Class FRM_Relatorios
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs after every change of grouping so that all groups are opened again and every report row
    ''' stays visible. Any error from the expansion is ignored.
    ''' </summary>
    Private Sub GridView2_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView2.EndGrouping
        Try
            GridView2.ExpandAllGroups()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub FRM_Relatorios_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' The whole handler shares one Try, so a failure registering the skin assembly also
            ' skips building the list and focusing the grid, with no message.
            DevExpress.Skins.SkinManager.Default.RegisterAssembly(GetType(DevExpress.UserSkins.FcamaraMisterChefSkindefault).Assembly)

            CarregaRelatorios()

            ' The grid control gets focus before a row handle is set, so keyboard input such as
            ' Enter goes to GridView2 straight away.
            GridControl1.Focus()
            ' Skipped on an empty list so no row is focused when no report is
            ' available.
            If (GridView2.RowCount <> 0) Then
                GridView2.FocusedRowHandle = 0
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Within this form its only caller is the Load handler. The table is added to the dataset
    ''' before any rows, because AdicionaValorColuna reaches the table as Tables(0).
    ''' </summary>
    Private Sub CarregaRelatorios()
        Try
            ' Clearing the dataset's tables guarantees that DataTable_Relatorios, once added
            ' below, is the only table and therefore Tables(0).
            DataSet_Relatorios.Tables.Clear()
            ' None of these columns sets a DataType, so each holds strings. Sorting by "Numero
            ' Relatorio" is therefore textual, and "10" comes before "2".
            Dim dataColumn1 As System.Data.DataColumn = New System.Data.DataColumn
            Dim dataColumn2 As System.Data.DataColumn = New System.Data.DataColumn
            Dim dataColumn3 As System.Data.DataColumn = New System.Data.DataColumn

            DataTable_Relatorios.TableName = "Tabela"

            dataColumn1.ColumnName = "Grupo"
            DataTable_Relatorios.Columns.Add(dataColumn1)

            dataColumn2.ColumnName = "Numero Relatorio"
            DataTable_Relatorios.Columns.Add(dataColumn2)

            dataColumn3.ColumnName = "Relatorio"
            DataTable_Relatorios.Columns.Add(dataColumn3)

            DataSet_Relatorios.Tables.Add(DataTable_Relatorios)

            ' Rows are added in call order, and the report number is the value stored with each
            ' row. The group and title are the texts shown beside it.
            AdicionaValorColuna("Vendas", "1", "Venda de Produtos (Grupo, Subgrupo e Fornecedor)")
            AdicionaValorColuna("Comissões", "2", "Comissoes de Atendentes")
            AdicionaValorColuna("Faturamento", "3", "Faturamento por Tipo de Pagamento")
            AdicionaValorColuna("Faturamento", "4", "Resumo de Movimento")
            AdicionaValorColuna("Faturamento", "5", "Balancete")
            AdicionaValorColuna("Historicos", "9", "Produtos Cancelados")
            AdicionaValorColuna("Historicos", "38", "Pedidos Reimpressos")
            AdicionaValorColuna("Historicos", "39", "Contas Canceladas")
            ' Report 11 is listed only when the configured user code is exactly "9999".
            If ClassesMisterChefNet.Configuracoes.Config.ConfigUsuarioCodigo = "9999" Then
                AdicionaValorColuna("Manutenção", "11", "Relatorio de Erros")
            End If
            AdicionaValorColuna("Clientes", "27", "Cortesias")
            AdicionaValorColuna("Clientes", "28", "Assinadas")

            ' Everything up to the matching End If needs the Office licence. Without it, none of
            ' these reports, including the multi-store and stock transfer entries, is listed.
            If FuncoesDados.Licenca_Office Then
                AdicionaValorColuna("Financeiros", "6", "Fluxo de Caixa")
                AdicionaValorColuna("Vendas", "7", "Venda de Produtos (Grupo e Subgrupo) por Terminal")
                AdicionaValorColuna("Vendas", "12", "CMV")
                AdicionaValorColuna("Vendas", "13", "Gastos com Insumos Vendidos")
                AdicionaValorColuna("Vendas", "14", "Acompanhamento Geral da Casa")
                AdicionaValorColuna("Vendas", "30", "Produtos por Setor")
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


                ' The ElseIf means report 42 is added at most once. A multi-store licence lists it
                ' together with 8 and 34, and otherwise it appears only when Licenca_Webservice
                ' equals "1".
                If FuncoesDados.Licenca_Multilojas Then
                    AdicionaValorColuna("Vendas", "8", "Venda de Produtos e Taxas de Franquia por Loja")
                    AdicionaValorColuna("Franquias", "34", "Listagem de Pontos por Franquia")
                    AdicionaValorColuna("Estoque", "42", "Listagem de Transferência entre Lojas")
                ElseIf FuncoesDados.Licenca_Webservice = "1" Then
                    AdicionaValorColuna("Estoque", "42", "Listagem de Transferência entre Lojas")
                End If

                AdicionaValorColuna("Estoque", "40", "Saidas de Almoxarifado")
                AdicionaValorColuna("Estoque", "41", "Listagem de Inventário")
                AdicionaValorColuna("Estoque", "43", "Listagem de Transferência entre Estoques")
                AdicionaValorColuna("Estoque", "47", "Estoque Auxiliar de Produtos")
                AdicionaValorColuna("Estoque", "78", "Listagem de Itens com Número de Identificação")
                AdicionaValorColuna("Clientes", "79", "Listagem de Clientes com Devolução Atrasada")
                AdicionaValorColuna("Estoque", "80", "Listagem de Comodato/Consignação em Atraso")

                AdicionaValorColuna("Clientes", "51", "Listagem de Pontos de Clientes")
                AdicionaValorColuna("Estoque", "53", "Produção / Perdas de Produtos ")
                AdicionaValorColuna("Vendas", "54", "Produtos por Operador")
                AdicionaValorColuna("Historicos", "55", "Análise de Produtos")
                AdicionaValorColuna("Contas a Pagar", "57", "Listagem de Plano de Contas")
                AdicionaValorColuna("Estoque", "58", "Listagem de Fornecedores")
                AdicionaValorColuna("Historicos", "59", "Listagem de Motivos de Cancelamento")
                AdicionaValorColuna("Vendas", "66", "Venda de Produtos por Data/Hora")
                AdicionaValorColuna("Vendas", "74", "Venda de Produtos e Adicionais")
                AdicionaValorColuna("Vendas", "75", "Descida de Produtos")
                AdicionaValorColuna("Estoque", "76", "Folha de Inventário")
                AdicionaValorColuna("Vendas", "77", "Venda por Alíquota Efetiva")

            End If

            AdicionaValorColuna("Financeiros", "32", "Sangrias")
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
            If ClassesMisterChefNet.Configuracoes.Config.Config_Geral_Sodexho Then
                AdicionaValorColuna("Corporation", "61", "Refeição Empregados por Data")
                AdicionaValorColuna("Corporation", "62", "Refeição por Empresa")
                AdicionaValorColuna("Corporation", "63", "Consumo de Funcionários por Empresa")
                AdicionaValorColuna("Corporation", "64", "Fluxo de Pessoas de 1/2 em 1/2 Hora")
            End If
            AdicionaValorColuna("Historicos", "65", "Cupons ECF / PED / CNFM / NF-e / NFC-e / SAT")
            AdicionaValorColuna("Fiscal", "67", "MRE")
            AdicionaValorColuna("Financeiros", "68", "Movimentação de Cofre")
            AdicionaValorColuna("Historicos", "69", "Transferencia de Produtos")
            AdicionaValorColuna("Financeiros", "70", "Demonstrativo de Resultados")
            AdicionaValorColuna("Clientes", "71", "Produtos por Cliente")
            AdicionaValorColuna("Historicos", "72", "Reduções Z")

            ' UCase makes the test ignore letter case, so a group name stored as "talnelix" also
            ' adds report 73.
            If UCase(FuncoesDados.Licenca_Grupo_Multiloja) = "TALNELIX" Then
                AdicionaValorColuna("Franquias", "73", "Royalties YF")
            End If

            AdicionaValorColuna("Financeiros", "81", "Vendas Sintéticas")
            AdicionaValorColuna("Vendas", "82", "Vendas de Combos")
            AdicionaValorColuna("Vendas", "83", "Vendas Por Setor")
            AdicionaValorColuna("Vendas", "84", "Vendas Happy Hour Por Data/Hora")
            AdicionaValorColuna("Fiscal", "85", "SPED")
            AdicionaValorColuna("Fiscal", "86", "Pré SPED PIS COFINS")

            AdicionaValorColuna("Fiscal", "87", "Registro Analítico do Movimento Diário")

            ' Reads the value for "Homologando" and "PAF2.01" from the given ini file, passing "0"
            ' as the default. Report 88 is added only when the result equals 1.
            If ClassesMisterChefNet.Configuracoes.Config.LeDadoArquivoIni("Homologando", "PAF2.01", "0", "C:\Ms\Misterchefnet\Misterchefnet.ini") = 1 Then
                AdicionaValorColuna("Fiscal", "88", "Ato COTEPE/ICMS 35/2005")
            End If

            AdicionaValorColuna("Historicos", "89", "Consumo Fidelidade")


            If ClassesMisterChefNet.Configuracoes.Config.Licenca_Debito_Automatico Then
                AdicionaValorColuna("Financeiros", "90", "Débito Automático")
            End If


            AdicionaValorColuna("Vendas", "91", "Vendas de Pedidos Online")

            ' Or evaluates all three flags, and any one of them being true adds report 92.
            If ClassesMisterChefNet.Configuracoes.Config.Licenca_PedidoOrcamento Or FuncoesDados.Licenca_NFe Or FuncoesDados.Licenca_PED Then
                AdicionaValorColuna("Clientes", "92", "Consumo de Clientes Detalhado")
            End If

            ' Binding happens only after every row is added. If an earlier step throws, the Catch
            ' shows the message and the grid is left without this data source.
            GridControl1.DataSource = DataSet_Relatorios.Tables(0)
        Catch ex As Exception
            ' This is the only place in the form where an error is shown to the user rather than
            ' swallowed.
            MsgBox(ex.Message)
        End Try
        ' A separate Try ensures that a failure to select row 0, for example on an empty grid, is
        ' ignored even after a successful load.
        Try
            GridView2.SelectRow(0)
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Declared as a Function but it returns no value, and callers use it only as a statement. It
    ''' reuses the form-level DataRow field for each new row.
    ''' </summary>
    Private Function AdicionaValorColuna(ByVal Grupo As String, ByVal Numero As String, ByVal Relatorio As String)
        Try
            ' NewRow gives a row with the table's three columns. Its items are filled by column
            ' name, so the names must match those set in CarregaRelatorios exactly.
            DataRow = DataSet_Relatorios.Tables(0).NewRow()
            DataRow.Item("Grupo") = Grupo
            DataRow.Item("Numero Relatorio") = Numero
            DataRow.Item("Relatorio") = Relatorio
            ' Any error while building or adding the row is swallowed, so that report is simply
            ' missing from the list and no message appears.
            DataSet_Relatorios.Tables(0).Rows.Add(DataRow)
        Catch ex As Exception

        End Try
    End Function

    Private Sub btnFim_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFim.ItemClick
        Try
            Me.Close()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub GridView2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridView2.KeyDown
        Try

            ' Called for every key, before the Enter check, so the help update also runs when
            ' Enter opens a report.
            AtualizaAjuda()
            ' Only Enter acts on the focused report. All other keys just pass through after the
            ' help call.
            If e.KeyCode = Keys.Enter Then
                SelecionaRelatorio()
                Exit Sub
            End If

        Catch ex As Exception

        End Try
    End Sub

End Class
