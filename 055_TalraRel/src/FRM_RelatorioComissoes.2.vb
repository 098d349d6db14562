' Builds a commission report for sellers over a date range and a drill-down list of the products
' they sold. On load it resets the dates, fills a checkable store grid when the multi-store
' license is active, and sets up columns. The filter button builds one grouped SQL query over
' Comissões and loads it into GridControl2. Selecting a seller row in GridView1 by double-click or
' the navigation keys, or using the all-sellers menu, runs a second query over Produto into
' GridControl1. Both queries re-read the date, sector, shift and store controls on each call, so
' the product list matches the summary only while those controls are unchanged. The print menu
' previews the product grid using header values held in shared fields.
Imports System.Windows.Forms
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors.Repository
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraPrinting
Imports FuncoesDados.UsarCLS
Imports FuncoesDados
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraGrid.Views.Card

Partial Public Class FRM_RelatorioComissoes
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' If PageLoad returns False the form closes before it is shown, and any exception here is
    ''' swallowed.
    ''' </summary>
    Private Sub FRM_RelatorioComissoes_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            If PageLoad() = False Then
                Me.Close()
                Exit Sub
            End If
            Application.DoEvents()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The result stays False unless every step finishes, which makes the Load handler close the
    ''' form. On an exception the message is shown and logged through UsarCLS. The routine and form
    ''' names are stored first so they are already set when the Catch block reports.
    ''' </summary>
    Private Function PageLoad() As Boolean
        PageLoad = False

        UsarCLS.RotinaErro = "PageLoad"

        Try

            UsarCLS.FormularioProgramaErro = "Relatorio Comissoes"
            UsarCLS.ExeProgramaErro = "SelleRio Office"

            LimpaCampos()

            Me.Cursor = Cursors.WaitCursor

            ' The date editors stay disabled while the store list loads and are enabled again once
            ' it is done.
            txtDataFim.Enabled = False
            txtDataInicio.Enabled = False

            ' With the multi-store license the store grid is filled and ToNaLoja is run on
            ' GridView5. Otherwise the panel is hidden and every query filters on ConfigLoja
            ' alone.
            If Licenca_Multilojas = True Then
                CarregaLojasRelatorios(GridControlLojas)
                ToNaLoja(GridView5)
            Else
                OutlookPanelLojas.Visible = False
            End If

            txtDataFim.Enabled = True
            txtDataInicio.Enabled = True

            CarregandoTela = False

            ConfiguraColunas()

            Me.Cursor = Cursors.Default

            PageLoad = True
            Exit Function

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        Finally
            ' The cursor is restored here on the success path and on the error path.
            Me.Cursor = Cursors.Default
        End Try
    End Function

    ''' <summary>
    ''' Both dates default to today, so the first filter covers a single day; the short-date string
    ''' converts back to a date at midnight.
    ''' </summary>
    Private Sub LimpaCampos()
        Try
            txtDataInicio.DateTime = Now.ToShortDateString
            txtDataFim.DateTime = Now.ToShortDateString
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btFiltrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btFiltrar.Click
        Try
            CarregaRelatorio()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Returns False when the period check fails, no store is checked, the grid load fails or an
    ''' exception occurs. Otherwise it returns True, even when no rows come back.
    ''' </summary>
    Private Function CarregaRelatorio() As Boolean
        CarregaRelatorio = False
        UsarCLS.RotinaErro = "ModoCarregamentoGrade"

        Try
            If VerificaPeriodoValido(txtDataInicio.Text, txtDataFim.Text) = False Then
                txtDataInicio.Focus()
                Exit Function
            End If

            Dim arzDataUm As String : Dim arzDataDois As String
            Dim SQL As String : Dim SQLData As String
            Dim i As Integer : Dim arzPeriodo As String : Dim arzGrade As String

            ConfiguraColunas()

            ' Two store filters are kept. SelecaoLojasC restricts the outer query on alias C.
            ' SelecaoLojas is the correlation "Loja = C.Loja", so each subquery only sums the
            ' store of the current outer row.
            SelecaoLojasC = ""
            SelecaoLojas = ""

            ' Each checked row in GridView5 adds an OR term, compared against the cell's display
            ' text "Checked". Checking stores 1 and 3 gives "(C.Loja =1 or C.Loja =3", and the
            ' closing parenthesis is added below.
            If Licenca_Multilojas = True Then
                For i = 0 To GridView5.DataRowCount - 1
                    If GridView5.GetRowCellDisplayText(i, "Marcar") = "Checked" Then
                        If SelecaoLojasC = "" Then
                            SelecaoLojasC = "(C.Loja =" & GridView5.GetRowCellDisplayText(i, "Código Loja")
                        Else
                            SelecaoLojasC = SelecaoLojasC & " or C.Loja =" & GridView5.GetRowCellDisplayText(i, "Código Loja")
                        End If
                    End If
                Next
            Else
                SelecaoLojasC = "(C.Loja =" & ConfigLoja
            End If

            ' This can only be reached in multi-store mode with no store checked.
            If SelecaoLojasC = "" Then
                MontaMsgBox("Escolha alguma loja !", 2, paf_nome)
                GridControlLojas.Focus()
                Exit Function
            End If
            SelecaoLojasC = SelecaoLojasC & ")"
            SelecaoLojas = "Loja = C.Loja"

            PbAguarde.Visible = True
            Me.Cursor = Cursors.WaitCursor
            Application.DoEvents()

            arzDataUmRelatorio = Formata_Data_Dados_ST(txtDataInicio.Text)
            arzDataDoisRelatorio = Formata_Data_Dados_ST(txtDataFim.Text)

            ' SetorComissao is unqualified for the subqueries and arzPeriodo is qualified with C.
            ' for the outer WHERE. Salão takes precedence when both boxes are checked. With
            ' neither checked no sector condition is added, because an unassigned String
            ' concatenates as empty.
            arzDataUm = ""
            SetorComissao = ""
            If ChkSalao.Checked = True Then
                SetorComissao = "Entrega = 0 AND Balcão = 0 AND "
                arzPeriodo = "C.Entrega = 0 AND C.Balcão = 0 AND "
            ElseIf ChkEntrega.Checked = True Then
                SetorComissao = "Entrega = 1 AND "
                arzPeriodo = "C.Entrega = 1 AND "
            End If

            SQL = "SELECT C.[Código Vendedor], "

            ' With ChkData checked, the cash date is added to the output and the grouping, and
            ' arzDataUm ties each subquery to the row's date. Otherwise each subquery spans the
            ' whole range. arzGrade does the same for Período below.
            If ChkData.Checked = True Then
                SQL = SQL & "C.[Data Caixa], "
                arzDataUm = "[Data Caixa]=C.[Data Caixa] And "
            Else
                arzDataUm = ""
            End If

            SQL = SQL & "[Nome Funcionário] 'Atendente', C.Loja, "

            If chkPeriodo.Checked = False Then
                arzGrade = ""
            Else
                SQL = SQL & "C.Período, "
                arzGrade = " AND Período = C.Período"
            End If

            ' Atendimentos counts the seller's non-tip (Repique = 0) coupons in the range under
            ' the same store, sector, date and shift correlations.
            SQL = SQL & "(SELECT COUNT([Nº Cupom]) FROM [Comissões] WHERE " & arzDataUm & SetorComissao & "[Código Vendedor] = C.[Código Vendedor] AND Repique = 0 AND [Data Caixa] >= " & arzDataUmRelatorio & " AND [Data Caixa] <= " & arzDataDoisRelatorio & " AND " & SelecaoLojas & arzGrade & ") 'Atendimentos', "

            ' Esperado is 10% of quantity times price for the seller's products with Cobrar
            ' Serviço = 1, matched through Garçom. For example, items totalling 250.00 give 25.00.
            SQL = SQL & "(SELECT SUM(Quantidade * Preço) * .1 FROM [Produto] WHERE " & arzDataUm & SetorComissao & "Garçom = C.[Código Vendedor] AND [Cobrar Serviço] = 1 AND [Data Caixa] >= " & arzDataUmRelatorio & " AND [Data Caixa] <= " & arzDataDoisRelatorio & " AND " & SelecaoLojas & arzGrade & ") 'Esperado', "
            ' Realizado, Repique and Total sum Valor for Repique = 0, Repique = 1 and both
            ' respectively; a seller with no matching rows gets NULL rather than 0.
            SQL = SQL & "(SELECT SUM(Valor) FROM [Comissões] L WHERE " & arzDataUm & SetorComissao & "[Código Vendedor] = C.[Código Vendedor] AND L.[Repique] = 0 AND [Data Caixa]>= " & arzDataUmRelatorio & " AND [Data Caixa] <= " & arzDataDoisRelatorio & " AND " & SelecaoLojas & arzGrade & ") 'Realizado', "
            SQL = SQL & "(SELECT SUM(Valor) FROM [Comissões] L WHERE " & arzDataUm & SetorComissao & "[Código Vendedor] = C.[Código Vendedor] AND L.[Repique] = 1 AND [Data Caixa]>= " & arzDataUmRelatorio & " AND [Data Caixa] <= " & arzDataDoisRelatorio & " AND " & SelecaoLojas & arzGrade & ") 'Repique', "
            SQL = SQL & "(SELECT SUM(Valor) FROM [Comissões] L WHERE " & arzDataUm & SetorComissao & "[Código Vendedor] = C.[Código Vendedor] AND [Data Caixa] >= " & arzDataUmRelatorio & " AND [Data Caixa] <= " & arzDataDoisRelatorio & " AND " & SelecaoLojas & arzGrade & ") 'Total', "
            ' Receber is Realizado × F.Comissão/100 plus Repique × F.Repique/100, and ISNULL turns
            ' each half into 0 when it is NULL. For example, 200 at 10% plus 50 at 5% gives 20 +
            ' 2.50 = 22.50. A seller without an employee record gets 0.
            SQL = SQL & "ISNULL((SELECT SUM(Valor) FROM [Comissões] L WHERE " & arzDataUm & SetorComissao & "[Código Vendedor] = C.[Código Vendedor] AND L.[Repique] = 0 AND [Data Caixa] >= " & arzDataUmRelatorio & " AND [Data Caixa] <= " & arzDataDoisRelatorio & " AND " & SelecaoLojas & arzGrade & ") * (F.[Comissão]/100), 0) + "
            SQL = SQL & "ISNULL((SELECT SUM(Valor) FROM [Comissões] L WHERE " & arzDataUm & SetorComissao & "[Código Vendedor] = C.[Código Vendedor] AND L.[Repique] = 1 AND [Data Caixa] >= " & arzDataUmRelatorio & " AND [Data Caixa] <= " & arzDataDoisRelatorio & " AND " & SelecaoLojas & arzGrade & ") * (F.[Repique]/100), 0) 'Receber', "
            SQL = SQL & "F.[Comissão], "
            SQL = SQL & "F.[Repique] 'Percentual Repique' "
            SQL = SQL & "FROM [Comissões] C "
            ' The LEFT OUTER JOIN keeps commission rows whose seller has no Funcionários record in
            ' the same store; those rows show empty name and percentage columns.
            SQL = SQL & "LEFT OUTER JOIN [Funcionários] F "
            SQL = SQL & "ON C.[Código Vendedor] = F.[Código Funcionário] AND C.[Loja] = F.[Loja] "
            SQL = SQL & "WHERE "
            SQL = SQL & arzPeriodo
            ' The outer rows are limited to the range and the checked stores, and rows with
            ' Retirada Balcão = 1 are excluded.
            SQL = SQL & "C.[Data Caixa] >= " & arzDataUmRelatorio & " AND C.[Data Caixa] <= " & arzDataDoisRelatorio & " AND " & SelecaoLojasC & " And C.[Retirada Balcão] = 0 "
            ' The GROUP BY must list the same optional columns as the SELECT (Data Caixa,
            ' Período), so adding an option means changing both places.
            SQL = SQL & "GROUP BY C.[Código Vendedor], "
            If ChkData.Checked = True Then
                SQL = SQL & " [Data Caixa], "
            End If
            SQL = SQL & " [Nome Funcionário], F.[Comissão], C.[Loja], F.[Repique]"
            If chkPeriodo.Checked = True Then
                SQL = SQL & ", C.Período"
            End If

            ' The final SQL text is written to a file before it is run.
            GravaArquivoTexto("C:\Ms\Sellerionet\Comando.txt", SQL)

            If CarregaGridTotalLocal(ConexaoDados, GridControl2, SQL, TemWEB) = False Then
                MontaMsgBox("Erro ao carregar grade !", 2, paf_nome)
                Exit Function
            End If

            Me.Cursor = Cursors.Default
            PbAguarde.Visible = False

            ' An empty result is not a failure: the user is told, focus returns to the start date,
            ' and the function still returns True.
            If GridView1.DataRowCount = 0 Then
                MontaMsgBox("Nenhum registro encontrado !", 1, paf_nome)
                txtDataInicio.Focus()
            End If
            CarregaRelatorio = True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        Finally
            PbAguarde.Visible = False
            Me.Cursor = Cursors.Default
        End Try
    End Function

''' <summary>
''' Escape (key code 27) closes the form.
''' </summary>
Private Sub FRM_Bloqueio2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            If e.KeyCode = 27 Then
                CloseFRM()
                e.Handled = False
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub CloseFRM()
        Try
            Me.Close()
        Catch ex As Exception
        End Try
    End Sub

''' <summary>
''' After every regrouping all groups are expanded, so each seller row stays visible.
''' </summary>
Private Sub GridView1_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView1.EndGrouping
        Try
            GridView1.ExpandAllGroups()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' A double-click reloads the product list for the focused seller row.
    ''' </summary>
    Private Sub GridView1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView1.DoubleClick
        Try
            CarregaProdutos(True, False)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Enter, Down, Up, PageDown and PageUp (13, 40, 38, 34, 33) are handled on KeyUp, so the focus
    ''' has already moved to the new row.
    ''' </summary>
    Private Sub GridView1_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridView1.KeyUp
        Try
            If e.KeyCode = 13 Or e.KeyCode = 40 Or e.KeyCode = 38 Or e.KeyCode = 34 Or e.KeyCode = 33 Then
                CarregaProdutos(True, False)
                e.Handled = False
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' With Atendente False the row checks and the seller filter are skipped, and products of every
    ''' seller in the checked stores are listed.
    ''' </summary>
    Private Sub PbMenuSelecionaProdutosTodosAtendentes_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuSelecionaProdutosTodosAtendentes.Click
        Try
            CarregaProdutos(False, True)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' With Atendente True it needs data in GridView1 and a focused data row, and it filters by
    ''' that row's seller and store. Returns True only after the grid loads.
    ''' </summary>
    Private Function CarregaProdutos(ByVal Atendente As Boolean, ByVal SoProdutos As Boolean) As Boolean
        CarregaProdutos = False

        UsarCLS.RotinaErro = "CarregaProdutos"

        Try
            If Atendente = True Then
                If GridView1.DataRowCount = 0 Then
                    MsgBox("Sem dados de atendentes !", vbInformation, paf_nome)
                    CarregaProdutos = False
                    Exit Function
                End If

                If GridView1.FocusedRowHandle < 0 Then
                    CarregaProdutos = False
                    Exit Function
                End If
            End If

            Dim arzAtendente As String : Dim arzLoja As String : Dim arzDia As String
            ' Seller, store and, when ChkData is checked, the cash date come from the focused row.
            ' The date is read from it even when Atendente is False.
            arzAtendente = Formata_Numerico_Dados(GridView1.GetRowCellDisplayText(GridView1.FocusedRowHandle, "Código Vendedor"))
            arzLoja = Formata_Numerico_Dados(GridView1.GetRowCellDisplayText(GridView1.FocusedRowHandle, "Loja"))
            arzDia = ""
            If ChkData.Checked = True Then
                arzDia = crtData(GridView1.GetRowCellDisplayText(GridView1.FocusedRowHandle, "Data Caixa"))
            End If

            Dim arzLojas As String
            Dim t As Integer

            ' This builds the same store list as CarregaRelatorio, for the all-sellers case.
            If Licenca_Multilojas = True Then
                For t = 0 To GridView5.DataRowCount - 1
                    If GridView5.GetRowCellDisplayText(t, "Marcar") = "Checked" Then
                        If arzLojas = "" Then
                            arzLojas = "(C.Loja =" & GridView5.GetRowCellDisplayText(t, "Código Loja")
                        Else
                            arzLojas = arzLojas & " or C.Loja =" & GridView5.GetRowCellDisplayText(t, "Código Loja")
                        End If
                    End If
                Next
            Else
                arzLojas = "(C.Loja =" & ConfigLoja
            End If

            If arzLojas = "" Then
                MontaMsgBox("Escolha alguma loja !", 2, paf_nome)
                GridControlLojas.Focus()
                Exit Function
            End If
            arzLojas = arzLojas & ")"

            Dim arzComando As String
            ' Products are totalled per product, seller, store and unit. Grupo, Subgrupo and
            ' Período are added to both the SELECT and the GROUP BY when their boxes are checked.
            arzComando = "SELECT C.[Código Produto], C.[Nome Produto], C.Garçom, [Nome Funcionário], SUM(C.Quantidade) 'Quantidade', SUM(C.Quantidade * C.Preço) 'Valor', C.Unidade, "

            ' The dates are taken again from the editors, so a range changed after the summary
            ' query applies to this list.
            arzDataUmRelatorio = Formata_Data_Dados_ST(txtDataInicio.Text)
            arzDataDoisRelatorio = Formata_Data_Dados_ST(txtDataFim.Text)

            If chkGrupo.Checked = True Then
                arzComando = arzComando & "C.Grupo, "
            End If
            If chkSubgrupo.Checked = True Then
                arzComando = arzComando & "C.Subgrupo, "
            End If
            If chkPeriodo.Checked = True Then
                arzComando = arzComando & "C.Período, "
            End If

            arzComando = arzComando & "C.Loja "
            arzComando = arzComando & "FROM [Produto] C "
            arzComando = arzComando & "LEFT OUTER JOIN [Funcionários] "
            arzComando = arzComando & "ON C.Garçom = [Código Funcionário] AND C.Loja = Funcionários.Loja "
            arzComando = arzComando & "WHERE "

            If Atendente = True Then
                arzComando = arzComando & "C.Garçom = " & arzAtendente & " AND "
            End If
            ' This question is asked on every call, including each navigation keypress in
            ' GridView1. Answering Yes drops the Cobrar Serviço filter. With ChkData checked the
            ' single row date replaces the range.
            If MsgBox("Incluir produtos sem serviço ?", vbYesNo + vbQuestion, paf_nome) = vbYes Then
                If ChkData.Checked = True Then
                    arzComando = arzComando & " C.[Data Caixa] = " & arzDia
                Else
                    arzComando = arzComando & " C.[Data Caixa] >= " & arzDataUmRelatorio & " AND C.[Data Caixa] <= " & arzDataDoisRelatorio
                End If
            Else
                arzComando = arzComando & "C.[Cobrar Serviço] = 1 "
                If ChkData.Checked = True Then
                    arzComando = arzComando & "AND C.[Data Caixa] = " & arzDia
                Else
                    arzComando = arzComando & "AND C.[Data Caixa] >= " & arzDataUmRelatorio & " AND C.[Data Caixa] <= " & arzDataDoisRelatorio
                End If
            End If

            ' In seller mode only the focused row's store is used; otherwise the checked-store
            ' list applies.
            If Atendente = True Then
                arzComando = arzComando & " AND C.Loja = " & arzLoja
            Else
                arzComando = arzComando & " AND " & arzLojas
            End If

            arzComando = arzComando & " GROUP BY "
            arzComando = arzComando & "C.[Código Produto], C.[Nome Produto], C.Garçom, [Nome Funcionário], C.Loja, C.Unidade"
            If chkPeriodo.Checked = True Then
                arzComando = arzComando & ", C.Período"
            End If

            If chkGrupo.Checked = True Then
                arzComando = arzComando & ", C.Grupo"
            End If
            If chkSubgrupo.Checked = True Then
                arzComando = arzComando & ", C.Subgrupo"
            End If

            GravaArquivoTexto("C:\Ms\Sellerionet\Comando.txt", arzComando)

            PbAguarde.Visible = True
            Me.Cursor = Cursors.WaitCursor
            Application.DoEvents()

            ' On failure the wait indicator and cursor are cleared here, because this exit skips
            ' the later cleanup.
            If CarregaGridTotalLocal(ConexaoDados, GridControl1, arzComando, TemWEB) = False Then
                CarregaProdutos = False
                PbAguarde.Visible = False
                Me.Cursor = Cursors.Default
                Application.DoEvents()
                Exit Function
            End If

            PbAguarde.Visible = False
            Me.Cursor = Cursors.Default
            Application.DoEvents()

            CarregaProdutos = True
            Exit Function

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Function

    ''' <summary>
    ''' This grid collapses its groups after regrouping, while GridView1 and GridView5 expand
    ''' theirs.
    ''' </summary>
    Private Sub GridView2_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView2.EndGrouping
        Try
            GridView2.CollapseAllGroups()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub GridView5_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView5.EndGrouping
        Try
            GridView5.ExpandAllGroups()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub PbMenuImprimeProdutos_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuImprimeProdutos.Click
        Try
            PrintProduto80Col()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Previews the product grid (GridControl1) with a title, page header and page-count footer.
    ''' Returns False when the list is empty or an exception occurs.
    ''' </summary>
    Private Function PrintProduto80Col() As Boolean
        PrintProduto80Col = False

        UsarCLS.RotinaErro = "PrintProduto80Col"

        Try
            If GridView2.DataRowCount = 0 Then
                MontaMsgBox("Lista sem dados !", 1, paf_nome)
                Exit Function
            End If

            Cursor.Current = Cursors.WaitCursor

            Dim printableComponentLink As New PrintableComponentLink(New PrintingSystem())
            printableComponentLink.Component = GridControl1

            ' The title gains a sector suffix, with Entrega taking precedence over Salão.
            TituloRelatorio = "Produtos por Atendente"
            If ChkEntrega.Checked = True Then
                TituloRelatorio = TituloRelatorio & " - Entregas"
            ElseIf ChkSalao.Checked = True Then
                TituloRelatorio = TituloRelatorio & " - Salao"
            End If

            ' These shared fields now hold the editors' display text for the header. Both query
            ' routines set them again from the editors before use.
            arzDataUmRelatorio = txtDataInicio.Text
            arzDataDoisRelatorio = txtDataFim.Text

            ' TituloRelatorio, the dates and Figura are all set before CreateDocument, which is
            ' when the link raises CreatePageHeaderArea.
            AddHandler printableComponentLink.CreatePageHeaderArea, AddressOf Link_CreatePageHeaderArea
            Dim pageFooterArea As New PageFooterArea()
            ' XtraPrinting fills [Page #] with the page number and [Pages #] with the page count.
            pageFooterArea.Content.Add("Página [Page #] of [Pages #]")
            pageFooterArea.LineAlignment = BrickAlignment.Near
            Dim pfha As New PageHeaderFooter(Nothing, pageFooterArea)

            Figura = PictureBox1.Image

            printableComponentLink.PageHeaderFooter = pfha
            ' XtraPrinting margins are in hundredths of an inch by default, so the top margin is
            ' larger to leave room for the page header.
            printableComponentLink.Margins.Bottom = 70
            printableComponentLink.Margins.Top = 110

            ' ShowPreviewDialog is modal, so the printing system and link are disposed only after
            ' the preview closes.
            printableComponentLink.CreateDocument()
            printableComponentLink.ShowPreviewDialog()
            printableComponentLink.PrintingSystem.Dispose()
            printableComponentLink.Dispose()

            PrintProduto80Col = True
            Exit Function

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Function

    ''' <summary>
    ''' The commission print menu item calls PrintComissao80Col, and any exception from it is
    ''' swallowed.
    ''' </summary>
    Private Sub PbMenuImprimeComissoes_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuImprimeComissoes.Click
        Try
            PrintComissao80Col()
        Catch ex As Exception
        End Try
    End Sub

End Class
