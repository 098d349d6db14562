' Builds and shows a report of products sold, broken down by hour of the day. On load the form
' sets its defaults: today's dates, a store list when the licence allows several stores, all
' subgroups marked, and product as the only grouping. The filter button picks whether quantity or
' value is summed, then calls CarregaRelatorio3. That method joins dynamic SQL from the checked
' grouping options: one correlated subquery per hour, a total subquery, then the joined FROM,
' WHERE, GROUP BY and ORDER BY. It loads the result into GridControl1 and also fills form-level
' values such as SelecaoLoja, ArmazenaLojaExporta and ArmazenaDataExporta.
Imports ClassesMisterChefNet.ClasseFuncoesGerais
Imports ClassesMisterChefNet.Configuracoes
Imports Util
Imports Util.Conversoes

Partial Public Class FRM_Relatorio_Produto_Por_Hora
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Eventos"

    ''' <summary>
    ''' The skin assembly is registered before setup so the custom skin can be found. When FrmLoad
    ''' fails it has already shown the error, so the form just closes. Any exception here is
    ''' swallowed without a message.
    ''' </summary>
    Private Sub FRM_RelatorioProdutosVendidos_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            DevExpress.Skins.SkinManager.Default.RegisterAssembly(GetType(DevExpress.UserSkins.TaldaviaMisterChefSkindefault).Assembly)

            If FrmLoad() Then
                FrmEvento()
            Else
                Me.Close()
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Picks the measure that goes inside SUM and the matching format. For 2.5 units at a price of
    ''' 4, quantity mode shows 2.500 and value mode sums 2.5 * 4 and shows 10.00. Columns are set up
    ''' before the report is loaded.
    ''' </summary>
    Private Sub btnFiltrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFiltrar.Click
        Try
            If chkPorQuantidade.Checked Then
                'Exibo somente Quantidade 
                ConfiguraColunas("{0:n3}")

                'Carrega Relatorio
                CarregaRelatorio3("[Quantidade]", "{0:n3}")

            Else
                'Exibo somente Total em Valor
                ConfiguraColunas("{0:n2}")

                'Carrega Relatorio
                CarregaRelatorio3("[Quantidade] * [Preço]", "{0:n2}")

            End If

        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnFim_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFim.ItemClick
        Try
            CloseFRM()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' A form-level KeyDown sees keys typed into child controls only when KeyPreview is on, as
    ''' standard WinForms behaviour. Escape closes the form the same way as the exit button.
    ''' </summary>
    Private Sub FRM_Bloqueio2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            If e.KeyCode = Keys.Escape Then
                CloseFRM()
                e.Handled = False
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Expands every group after the user regroups the result grid, so detail rows stay visible.
    ''' </summary>
    Private Sub GridView2_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView2.EndGrouping
        Try
            GridView2.ExpandAllGroups()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Expands every group of the store grid.
    ''' </summary>
    Private Sub GridView5_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            Me.GridViewLojas.ExpandAllGroups()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnMenuImprime_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuImprime.ItemClick
        Try
            PrintRelatorioFRM()
        Catch ex As Exception
        End Try
    End Sub

#End Region

#Region "Methods"

    ''' <summary>
    ''' Returns True only when every setup step finishes. On an exception it shows the message and
    ''' returns False, which makes the Load handler close the form. The Finally block puts the
    ''' cursor back in both cases.
    ''' </summary>
    Private Function FrmLoad() As Boolean
        Dim tem As Boolean = False
        Try
            FormularioProgramaErro = "Relatorio Produtos por Hora"
            ExeProgramaErro = "TalraRel"
            Cursor = Cursors.WaitCursor

            'Configura form
            FrmErase()

            ' The logo loads only when the configured file exists. A missing file leaves the
            ' picture box unchanged instead of throwing into the Catch, which would close the
            ' form.
            If System.IO.File.Exists(Config.Config_Geral_Logo_Caminho) Then
                PictureBox1.Image = Image.FromFile(Config.Config_Geral_Logo_Caminho)
            End If

            ' The date editors stay disabled while the rest of setup runs and are enabled again
            ' once the checkbox defaults are in place.
            txtDataFim.Enabled = False
            txtDataInicio.Enabled = False

            ' With a single-store licence the store grouping and panel are hidden, and
            ' CarregaRelatorio3 later filters by ConfigLoja. With several stores, grouping by
            ' store is on by default and the store grid is loaded and pre-marked.
            If Not Licenca_Multilojas Then
                chkLoja.Visible = False
                chkLoja.Checked = False
                OutlookPanelLojas.Visible = False
            Else
                chkLoja.Visible = True
                chkLoja.Checked = True

                'Carrega Lojas
                CarregaLojasRelatorios(GridControlLojas)

                'Marca Lojas
                ToNaLoja(GridViewLojas)
            End If

            'Carrega Subgrupos
            CarregaSubgrupos(True)

            ' By default only product grouping is on, covering both product code and name, so a
            ' first run gives one row per product.
            chkData.Checked = False
            chkCaixa.Checked = False
            chkPeriodo.Checked = False
            chkFornecedor.Checked = False
            chkGrupo.Checked = False
            chkSubgrupo.Checked = False
            chkProduto.Checked = True
            chkTotalizadorParcial.Checked = True
            txtDataFim.Enabled = True
            txtDataInicio.Enabled = True
            ' Cleared only after every default above has been set.
            CarregandoTela = False

            'Configura Colunas
            FrmColuna()

            tem = True

        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            Cursor = Cursors.Default
        End Try
        Return tem
    End Function

    ''' <summary>
    ''' Reloads the subgroup grid and rebuilds arraySelectedRows with one entry per grid row, all
    ''' set to marcados. For 5 rows with marcados True it holds five True entries. The button then
    ''' offers the opposite action ("Desmarcar"), and RefreshData redraws the grid from the new
    ''' array.
    ''' </summary>
    Public Sub CarregaSubgrupos(ByVal marcados As Boolean)
        Call CarregaSubgruposRelatorios(GridControlSubgrupos)

        arraySelectedRows.Clear()
        Dim i As Integer = 0
        For i = 0 To GridViewSubgrupos.RowCount - 1
            Me.arraySelectedRows.Insert(i, marcados)
        Next
        btnTodosSubgrupos = marcados

        If btnTodosSubgrupos Then
            StiButton1.Text = "[ ] Desmarcar"
        Else
            StiButton1.Text = "[x] Marcar"
        End If


        GridViewSubgrupos.RefreshData()
    End Sub

    Private Sub FrmErase()
        Try
            ' Both dates start at today's date with no time part, so a first run covers one day.
            txtDataInicio.DateTime = Now.ToShortDateString
            txtDataFim.DateTime = Now.ToShortDateString
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' FieldBD is the SQL expression placed inside every SUM, and Display is the .NET format string
    ''' for the value columns. The function returns False on every validation exit, on a grid load
    ''' failure and on an exception, and True once the grid has been loaded, even with zero rows.
    ''' </summary>
    Private Function CarregaRelatorio3(ByVal FieldBD As String, ByVal Display As String) As Boolean

        Dim Tem As Boolean = False

        Try
            Dim sql, CampoData As String
            Dim SelecionaData As String
            Dim i As Integer


            '****************VERIFICO SE DATA FINAL É MENOR QUE INICIAL*************
            If Not ComCLS.VerificaPeriodoValido(txtDataInicio.Text, txtDataFim.Text) Then
                ' An invalid period stops the run before any filter state is touched.
                LimpaeFoco(txtDataInicio, False)
                Exit Function
            End If
            '****************VERIFICO SE DATA FINAL É MENOR QUE INICIAL*************

            ' * ****************VERIFICO SE ALGUMA LOJA FOI SELECIONADA **********
            SelecaoLoja = VazioTxt
            ' Both store filters are reset on every run so a previous selection cannot leak into
            ' the new query.
            SelecaoLojaC = VazioTxt

            ' At least one grouping option must be checked, otherwise SELECT would have no
            ' grouping columns.
            If chkLoja.Checked = False And chkData.Checked = False And chkCaixa.Checked = False And
               chkPeriodo.Checked = False And chkFornecedor.Checked = False And chkGrupo.Checked = False And
               chkSubgrupo.Checked = False And chkProduto.Checked = False Then

                MsgBox("Escolha pelo menos uma das opções !", MsgBoxStyle.Exclamation, Config.paf_nome)
                LimpaeFoco(chkLoja, False)
                Exit Function
            End If

            ' Builds the store condition without its closing parenthesis. Checked stores 1 and 3
            ' give "(P.Loja = 1 OR P.Loja = 3" and the export tag "LJ01-03", each code padded to
            ' two digits.
            If Licenca_Multilojas = False Then
                SelecaoLojaC = "(P.Loja = " & ConfigLoja
                ArmazenaLojaExporta = "LJ" & CDbl(ConfigLoja).ToString("00")
            Else
                Dim j As Integer = 0
                For i = j To GridViewLojas.DataRowCount - 1
                    ' A row counts as marked only when the display text of its "Marcar" cell is
                    ' exactly "Checked".
                    If GridViewLojas.GetRowCellDisplayText(i, "Marcar") = "Checked" Then
                        If SelecaoLojaC = "" Then
                            SelecaoLojaC = "(P.Loja = " & GridViewLojas.GetRowCellDisplayText(i, "Código Loja")
                            ArmazenaLojaExporta = "LJ" & CDbl(GridViewLojas.GetRowCellDisplayText(i, "Código Loja")).ToString("00")
                        Else
                            SelecaoLojaC &= " OR P.Loja = " & GridViewLojas.GetRowCellDisplayText(i, "Código Loja")
                            ArmazenaLojaExporta &= "-" & CDbl(GridViewLojas.GetRowCellDisplayText(i, "Código Loja")).ToString("00")
                        End If
                    End If
                Next
            End If

            ' An empty store selection is allowed only for the general report. In that case no
            ' closing parenthesis is added and no store condition goes into the subqueries.
            If SelecaoLojaC = "" And Not chkGeral.Checked Then
                MsgBox("Escolha alguma loja !", MsgBoxStyle.Exclamation, Config.paf_nome)
                LimpaeFoco(GridControlLojas, False)
                Exit Function
            End If

            If Not chkGeral.Checked Then
                SelecaoLojaC &= ")"
            End If
            '**************** FIM VERIFICO SE ALGUMA LOJA FOI SELECIONADA *************

            'Preparo Datas para relatorio
            arzDataUmRelatorio = txtDataInicio.Text
            ' The export tag is "DT" plus the start date text without slashes, "a", and the end
            ' date text without slashes.
            arzDataDoisRelatorio = txtDataFim.Text

            'Preparo datas para exportação
            ArmazenaDataExporta = "DT" & Replace(txtDataInicio.Text, "/", "", ) & "a" & Replace(txtDataFim.Text, "/", "", )


            ' The same condition without the "P." alias, for the subqueries that read Produto
            ' unaliased, e.g. "(Loja = 1 OR Loja = 3)".
            SelecaoLoja = Replace(SelecaoLojaC, "P.", "", )

            lblAguarde.Visible = True
            Cursor = Cursors.WaitCursor
            FrmEvento()

            'Configura Totalizador
            If Not chkInibirHoras.Checked Then

                Col00.DisplayFormat.FormatString = Display
                Col00.SummaryItem.DisplayFormat = Display
                Col01.DisplayFormat.FormatString = Display
                Col01.SummaryItem.DisplayFormat = Display
                Col02.DisplayFormat.FormatString = Display
                Col02.SummaryItem.DisplayFormat = Display
                Col03.DisplayFormat.FormatString = Display
                Col03.SummaryItem.DisplayFormat = Display
                Col04.DisplayFormat.FormatString = Display
                Col04.SummaryItem.DisplayFormat = Display
                Col05.DisplayFormat.FormatString = Display
                Col05.SummaryItem.DisplayFormat = Display
                Col06.DisplayFormat.FormatString = Display
                Col06.SummaryItem.DisplayFormat = Display
                Col07.DisplayFormat.FormatString = Display
                Col07.SummaryItem.DisplayFormat = Display
                Col08.DisplayFormat.FormatString = Display
                Col08.SummaryItem.DisplayFormat = Display
                Col09.DisplayFormat.FormatString = Display
                Col09.SummaryItem.DisplayFormat = Display
                Col10.DisplayFormat.FormatString = Display
                Col10.SummaryItem.DisplayFormat = Display
                Col11.DisplayFormat.FormatString = Display
                Col11.SummaryItem.DisplayFormat = Display
                Col12.DisplayFormat.FormatString = Display
                Col12.SummaryItem.DisplayFormat = Display
                Col13.DisplayFormat.FormatString = Display
                Col13.SummaryItem.DisplayFormat = Display
                Col14.DisplayFormat.FormatString = Display
                Col14.SummaryItem.DisplayFormat = Display
                Col15.DisplayFormat.FormatString = Display
                Col15.SummaryItem.DisplayFormat = Display
                Col16.DisplayFormat.FormatString = Display
                Col16.SummaryItem.DisplayFormat = Display
                Col17.DisplayFormat.FormatString = Display
                Col17.SummaryItem.DisplayFormat = Display
                Col18.DisplayFormat.FormatString = Display
                Col18.SummaryItem.DisplayFormat = Display
                Col19.DisplayFormat.FormatString = Display
                Col19.SummaryItem.DisplayFormat = Display
                Col20.DisplayFormat.FormatString = Display
                Col20.SummaryItem.DisplayFormat = Display
                Col21.DisplayFormat.FormatString = Display
                Col21.SummaryItem.DisplayFormat = Display
                Col22.DisplayFormat.FormatString = Display
                Col22.SummaryItem.DisplayFormat = Display
                Col23.DisplayFormat.FormatString = Display
                Col23.SummaryItem.DisplayFormat = Display
            End If

            ColTotalDia.DisplayFormat.FormatString = Display
            ColTotalDia.SummaryItem.DisplayFormat = Display

            'Define qual Campo de Data a ser usado
            If chkPorDataCaixa.Checked Then
                CampoData = "Data Caixa"
            Else
                CampoData = "Data Venda"
            End If

            'Comando SQL
            sql = "SELECT  "

            'Loja
            If chkLoja.Checked Then
                sql &= "P.[Loja], "
            End If

            'Data
            If chkData.Checked Then
                sql &= "P.[" & CampoData & "], "
            End If

            'Caixa
            If chkCaixa.Checked Then
                sql &= "P.[Nº Caixa], "
            End If

            'Periodo
            If chkPeriodo.Checked Then
                sql &= "P.[Período], "
            End If

            'Fornecedor
            If chkFornecedor.Checked Then
                sql &= "F.[Nome Fornecedor] 'Fornecedor', "
            End If

            'Grupo
            If chkGrupo.Checked Then
                sql &= "P.[Grupo], "
            End If

            'Subgrupo
            If chkSubgrupo.Checked Then
                sql &= "P.[Subgrupo], "
            End If

            'Produto
            If chkProduto.Checked Then
                sql &= "P.[Código Produto], "
            End If

            'Produto
            If chkProduto.Checked Then
                sql &= "P.[Nome Produto], "
            End If

            'Só insere totalizadores se não estiver marcado inibir horas
            If Not chkInibirHoras.Checked Then
                ' Adds one correlated subquery per hour, aliased '00' to '23'. For i = 9 it
                ' filters [Hora] = 09 and names the column '09'. ISNULL turns an hour with no
                ' sales into 0 instead of NULL.
                For i = 0 To 23

                    sql &= "ISNULL((SELECT SUM(" & FieldBD & ") " &
                           "FROM [Produto] WHERE [Hora] = " & CDbl2(i).ToString("00") & Space(1)


                    'Inserindo Lojas, se não for pra relatório geral
                    If Not chkGeral.Checked Then
                        ' When grouping by store, the sum is tied to the outer row's store.
                        ' Otherwise the whole store selection applies.
                        If chkLoja.Checked Then
                            sql &= "AND [Loja] = P.[Loja] "
                        Else
                            sql &= "AND " & SelecaoLoja & Space(1)
                        End If
                    End If

                    'Inserindo Datas
                    If chkData.Checked Then
                        ' When grouping by date, the sum is tied to the outer row's date.
                        ' Otherwise it covers the full selected range.
                        SelecionaData = "AND [" & CampoData & "] = P.[" & CampoData & "] "
                    Else
                        SelecionaData = "AND [" & CampoData & "] >= " & crtData(txtDataInicio.Text) & " AND " &
                                            "[" & CampoData & "] <= " & crtData(txtDataFim.Text) & Space(1)
                    End If

                    'Inserindo Totalizadores Selecionados
                    sql &= SelecionaData

                    'Caixa
                    If chkCaixa.Checked Then
                        sql &= "AND [Nº Caixa] = P.[Nº Caixa] "
                    End If

                    'Periodo
                    If chkPeriodo.Checked Then
                        sql &= "AND [Período] = P.[Período] "
                    End If

                    'Fornecedor
                    If chkFornecedor.Checked Then
                        sql &= "AND [Fornecedor] = P.[Fornecedor] "
                    End If

                    'Grupo
                    If chkGrupo.Checked Then
                        sql &= "AND [Grupo] = P.[Grupo] "
                    End If

                    'Subgrupo
                    If chkSubgrupo.Checked Then
                        sql &= "AND [Subgrupo] = P.[Subgrupo] "
                    End If

                    'Produto
                    If chkProduto.Checked Then
                        sql &= "AND [Código Produto] = P.[Código Produto] "
                    End If

                    'Produto
                    If chkProduto.Checked Then
                        sql &= "AND [Nome Produto] = P.[Nome Produto] "
                    End If

                    ' Composição = 0 keeps the subqueries on the same non-composition rows that
                    ' the outer WHERE keeps.
                    sql &= "AND [Composição] = 0), 0) '" & CDbl2(i).ToString("00") & "', "

                Next
            End If

            '--- TOTAIS ------------------------------------------------------------------
            sql &= "ISNULL((SELECT SUM(" & FieldBD & ") " &
                       "FROM [Produto] WHERE [Hora] IS NOT NULL "

            'Inserindo Lojas, se não for pra relatório geral
            If Not chkGeral.Checked Then
                If chkLoja.Checked Then
                    sql &= "AND [Loja] = P.[Loja] "
                Else
                    sql &= "AND " & SelecaoLoja & Space(1)
                End If
            End If

            'Inserindo Datas
            If chkData.Checked Then
                SelecionaData = "AND [" & CampoData & "] = P.[" & CampoData & "] "
            Else
                SelecionaData = "AND [" & CampoData & "] >= " & crtData(txtDataInicio.Text) & " AND " &
                                    "[" & CampoData & "] <= " & crtData(txtDataFim.Text) & Space(1)
            End If

            'Inserindo Totalizadores Selecionados
            sql &= SelecionaData

            'Caixa
            If chkCaixa.Checked Then
                sql &= "AND [Nº Caixa] = P.[Nº Caixa] "
            End If

            'Periodo
            If chkPeriodo.Checked Then
                sql &= "AND [Período] = P.[Período] "
            End If

            'Fornecedor
            If chkFornecedor.Checked Then
                sql &= "AND [Fornecedor] = P.[Fornecedor] "
            End If

            'Grupo
            If chkGrupo.Checked Then
                sql &= "AND [Grupo] = P.[Grupo] "
            End If

            'Subgrupo
            If chkSubgrupo.Checked Then
                sql &= "AND [Subgrupo] = P.[Subgrupo] "
            End If

            'Produto
            If chkProduto.Checked Then
                sql &= "AND [Código Produto] = P.[Código Produto] "
            End If

            'Produto
            If chkProduto.Checked Then
                sql &= "AND [Nome Produto] = P.[Nome Produto] "
            End If

            sql &= "AND [Composição] = 0), 0) 'Total' "
            '--- FIM TOTAIS ----------------------------------------------------

            sql &= "FROM " &
               vbTab & "[Produto] P " &
               "LEFT JOIN [Estoque] E " &
               "ON E.[Código Produto] = P.[Código Produto] " &
               "LEFT JOIN [FORNECEDORES] F " &
               "ON E.[Cod_Fornecedor_ST] = F.[Código Fornecedor] " &
               "WHERE " &
               vbTab & "P.[" & CampoData & "] >= " & crtData(txtDataInicio.Text) & " AND P.[" & CampoData & "] <= " & crtData(txtDataFim.Text)

            ' The outer query filters by store only when grouping by store. Otherwise the store
            ' selection acts only inside the subqueries.
            If chkLoja.Checked Then
                sql &= " AND " & SelecaoLojaC
            End If

            'Somente ITENS, não composições deverão aparecer neste relatório
            sql &= " AND P.[Composição] = 0 "

            ' Only subgroups returned by RecuperaSubgrupos are reported.
            sql &= " AND P.[Subgrupo] IN (" & RecuperaSubgrupos() & ") "

            sql &= "GROUP BY "

            If chkLoja.Checked Then
                sql &= "P.[Loja], "
            End If

            If chkData.Checked Then
                sql &= "P.[" & CampoData & "], "
            End If

            If chkCaixa.Checked Then
                sql &= "P.[Nº Caixa], "
            End If

            If chkPeriodo.Checked Then
                sql &= "P.[Período], "
            End If

            ' P.[Fornecedor] is grouped as well as the name because the subqueries correlate on
            ' it, and SQL needs outer columns used there to be grouped.
            If chkFornecedor.Checked Then
                sql &= "P.[Fornecedor], "
                sql &= "F.[Nome Fornecedor], "
            End If

            If chkGrupo.Checked Then
                sql &= "P.[Grupo], "
            End If

            If chkSubgrupo.Checked Then
                sql &= "P.[Subgrupo], "
            End If

            If chkProduto.Checked Then
                sql &= "P.[Código Produto], "
            End If

            If chkProduto.Checked Then
                sql &= "P.[Nome Produto] "
            End If

            ' Every fragment ends in ", ", so the character before the last one is tested. "GROUP
            ' BY P.[Loja], " becomes "GROUP BY P.[Loja] ", keeping a space before ORDER BY. When
            ' product is checked the last fragment has no comma and nothing is trimmed.
            If Mid(sql, Len(sql) - 1, 1) = "," Then
                sql = Mid(sql, 1, Len(sql) - 2) & Space(1)
            End If

            sql &= "ORDER BY "

            If chkLoja.Checked Then
                sql &= "P.[Loja], "
            End If

            If chkData.Checked Then
                sql &= "P.[" & CampoData & "], "
            End If

            If chkCaixa.Checked Then
                sql &= "P.[Nº Caixa], "
            End If

            If chkPeriodo.Checked Then
                sql &= "P.[Período], "
            End If

            If chkFornecedor.Checked Then
                sql &= "F.[Nome Fornecedor], "
            End If

            If chkGrupo.Checked Then
                sql &= "P.[Grupo], "
            End If

            If chkSubgrupo.Checked Then
                sql &= "P.[Subgrupo], "
            End If

            If chkProduto.Checked Then
                sql &= "P.[Código Produto], "
            End If

            If chkProduto.Checked Then
                sql &= "P.[Nome Produto]"
            End If

            ' Same trim for ORDER BY, with no trailing space since nothing follows.
            If Mid(sql, Len(sql) - 1, 1) = "," Then
                sql = Mid(sql, 1, Len(sql) - 2)
            End If

            'Comando apra testesw 
            ComCLS.WriteFileIO("C:\Ms\Misterchefnet\Comando.txt", sql, True)

            ' A load failure ends the run with False and leaves the grid as it was.
            If Not GridLoadModulo(Config.ConexaoDados, GridControl1, sql, Config.TemWEB) Then
                MsgBox("Erro ao carregar grade !", MsgBoxStyle.Exclamation, Config.paf_nome)
                Exit Function
            End If

            ' Any non-zero row count counts as True. Zero columns are hidden only when there are
            ' hour columns to hide. With no rows the user is told and focus goes back to the start
            ' date, yet the function still returns True.
            If GridView2.DataRowCount Then
                'Esconde colunas zeradas
                If chkEsconderColunasZeradas.Checked And Not chkInibirHoras.Checked Then
                    ZeradoEsconde()
                End If
            Else
                MsgBox("Nenhum registro encontrado !", MsgBoxStyle.Information, Config.paf_nome)
                LimpaeFoco(txtDataInicio, False)
            End If

            Cursor = Cursors.Default
            lblAguarde.Visible = False
            ' Column widths are fitted only after the data is loaded, so they match the new
            ' content.
            GridView2.BestFitColumns()
            FrmEvento()
            Tem = True

        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            lblAguarde.Visible = False
            Cursor = Cursors.Default
        End Try

        Return Tem
    End Function
    ''' <summary>
    ''' Used by both the exit button and the Escape key. Errors while closing are ignored.
    ''' </summary>
    Private Sub CloseFRM()

        Try
            Me.Close()
        Catch ex As Exception
        End Try

    End Sub

#End Region

End Class
