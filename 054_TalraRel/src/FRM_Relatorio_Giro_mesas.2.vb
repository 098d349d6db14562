' Builds a table-turnover report (visit count, revenue total and average revenue per table) for a
' date range and then prints or exports it. At load the form clears the dates and, under a
' multi-store licence, fills the store grid (GridView5) and checks every row. CarregaRelatorio
' turns the checked stores and the three grouping checkboxes into a stored-procedure call and
' loads the result into GridControl2. ConfiguraColunas rebuilds the grouping in GridView1 to match
' the same flags. It does nothing while CarregandoTela is True, so PageLoad clears that flag
' before its first call. Printing and every export check that GridView1 has rows first, then hand
' the grid to shared helpers.
Imports System.Data.SqlClient
Imports Util.FileIO
Imports GalreVia
Imports ClassesMisterChefNet.ClasseFuncoesGerais
Imports ClassesMisterChefNet
Imports DevExpress.XtraPrinting

Partial Public Class FRM_Relatorio_Giro_Mesas
    Inherits DevExpress.XtraEditors.XtraForm

#Region " Carrega Tela "

    ''' <summary>
    ''' Registers the skin assembly before any other setup, then runs PageLoad. PageLoad returns
    ''' False only when its own Try catches an exception, so after an error has been shown and
    ''' logged the form closes instead of staying half set up.
    ''' </summary>
    Private Sub FRM_RelatorioComissoes_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try

            DevExpress.Skins.SkinManager.Default.RegisterAssembly(GetType(DevExpress.UserSkins.TaldaviaMisterChefSkindefault).Assembly)

            If PageLoad() = False Then

                Me.Close()
                Return

            End If

            ' Lets pending window messages, such as the first paint, run before the load event
            ' ends.
            Application.DoEvents()

        Catch Erro As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The order of steps matters: fields are cleared, the store grid is filled, every store is
    ''' checked, and only then is CarregandoTela cleared and the grouping built. Returns True on
    ''' success; the Finally block restores the cursor on every path.
    ''' </summary>
    Private Function PageLoad() As Boolean

        PageLoad = False

        Try

            ClasseFuncoesGerais.FormularioProgramaErro = "Relatorio de Giro de Mesas"
            ClasseFuncoesGerais.ExeProgramaErro = "Mister Chef Office"

            Call LimpaCampos()

            Cursor = Cursors.WaitCursor

            ' The date editors stay disabled while the store grid loads and are enabled again once
            ' it is filled.
            txtDataFim.Enabled = 0
            txtDataInicio.Enabled = 0

            If Licenca_Multilojas = True Then
                Call CarregaLojasRelatorios(GridControlLojas)
            Else
                OutlookPanelLojas.Visible = 0
            End If

            txtDataFim.Enabled = 1
            txtDataInicio.Enabled = 1

            ' ClickGradeLoja writes the current MarcarTodos value into every store row and then
            ' flips the flag, so the button text matches the next action.
            Call ClickGradeLoja()

            ' ConfiguraColunas does nothing while CarregandoTela is True, so the flag must be
            ' cleared before this call or the grid would never get its grouping.
            CarregandoTela = False
            Call ConfiguraColunas()


            Cursor = Cursors.Default

            Return True

        Catch Errorsistema As Exception
            ClasseFuncoesGerais.MontaMsgErro(Errorsistema.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(Errorsistema.Message)
        Finally
            Cursor = Cursors.Default
        End Try

    End Function

    Private Sub LimpaCampos()
        Try
            ' The short date string converts back to a Date with no time part, so both editors
            ' start at midnight today.
            txtDataInicio.DateTime = Now.ToShortDateString
            txtDataFim.DateTime = Now.ToShortDateString
        Catch Errorsistema As Exception

        End Try
    End Sub

#End Region

#Region " Carrega Mesas "

    Private Sub btFiltrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btFiltrar.Click
        Try
            CarregaRelatorio()
        Catch Erro As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Returns True once the grid is loaded, even if no rows came back. It returns False, having
    ''' already told the user why, when the period is invalid, no store is checked, the grid load
    ''' fails or an exception is caught.
    ''' </summary>
    Private Function CarregaRelatorio() As Boolean

        Dim SQL As String
        Dim Contador As Integer

        CarregaRelatorio = False

        Try


            If ComCLS.VerificaPeriodoValido(txtDataInicio.Text, txtDataFim.Text) = False Then
                txtDataInicio.Focus()
                Exit Function
            End If

            ' The grouping is rebuilt first so that the new data arrives in a grid whose groups
            ' match the current checkboxes.
            Call ConfiguraColunas()
            SelecaoLojas = ""
            SelecaoLojasC = ""

            If Licenca_Multilojas = False Then
                SelecaoLojasC = "(G.Loja = " & ClasseFuncoesGerais.ConfigLoja
            Else

                For Contador = 0 To GridView5.DataRowCount - 1
                    If GridView5.GetRowCellDisplayText(Contador, "Marcar") = "Checked" Then
                        If SelecaoLojasC = "" Then
                            SelecaoLojasC = "(G.Loja = " & GridView5.GetRowCellDisplayText(Contador, "Código Loja")
                        Else
                            SelecaoLojasC = SelecaoLojasC & " OR G.Loja = " & GridView5.GetRowCellDisplayText(Contador, "Código Loja")
                        End If
                    End If
                Next
            End If

            ' Only the multi-store branch can leave the filter empty, because the single-store
            ' branch always writes its prefix.
            If SelecaoLojasC = "" Then

                Call MontaMsgBox("Escolha alguma loja !", 2, Configuracoes.Config.paf_nome)
                GridControlLojas.Focus()

                Exit Function
            Else
                SelecaoLojasC = SelecaoLojasC & ")"
            End If


            Me.lblAguarde.Visible = True
            Cursor = Cursors.WaitCursor
            Application.DoEvents()

            ' The converted dates go into shared fields. PrintRelatorio80Coluna later overwrites
            ' them with the raw editor text, so each run recomputes them here.
            arzDataUmRelatorio = Formata_Data_Dados_ST(txtDataInicio.Text, "-", False)
            arzDataDoisRelatorio = Formata_Data_Dados_ST(txtDataFim.Text, "-", False)

            SQL = "SELECT "
            If Licenca_Multilojas = True Then
                SQL = SQL & "G.Loja, "
            End If
            If chkDataCaixa.Checked = True Then
                SQL = SQL & "G.[Data Caixa], "
            End If
            If chkPeriodo.Checked = True Then
                SQL = SQL & "G.[Período], "
            End If
            If chkCaixa.Checked = True Then
                SQL = SQL & "G.[Nº Caixa], "
            End If
            SQL = SQL & vbTab & "G.Mesa, "
            SQL = SQL & vbTab & "COUNT(G.Mesa) 'Giro', "
            SQL = SQL & vbTab & "SUM(G.[Faturamento]) 'Faturamento', "
            SQL = SQL & vbTab & "SUM(G.[Faturamento]) / COUNT(G.Mesa) 'Faturamento Medio' "
            SQL = SQL & "FROM "
            SQL = SQL & vbTab & "[Giro de Mesas] G "
            SQL = SQL & "WHERE "
            SQL = SQL & vbTab & "G.[Data Caixa] >= " & arzDataUmRelatorio & " AND G.[Data Caixa] <= " & arzDataDoisRelatorio & " "
            SQL = SQL & "    AND " & SelecaoLojasC & " "
            SQL = SQL & "GROUP BY "
            If Licenca_Multilojas = True Then
                SQL = SQL & "G.Loja, "
            End If
            If chkDataCaixa.Checked = True Then
                SQL = SQL & "G.[Data Caixa], "
            End If
            If chkPeriodo.Checked = True Then
                SQL = SQL & "G.[Período], "
            End If
            If chkCaixa.Checked = True Then
                SQL = SQL & "G.[Nº Caixa], "
            End If

            SQL = SQL & vbTab & "G.Mesa"

            ' The parameters are start, end and four flags: multi-store, cash date, period and
            ' cash number. These flags match the Loja, DataCaixa, Periodo and Caixa grouping
            ' columns in ConfiguraColunas. Single quotes in the store filter are doubled so the
            ' whole filter stays inside one string literal.
            SQL = "EXEC [Proc_Rel_48_GiroMesa] " & arzDataUmRelatorio & "," & arzDataDoisRelatorio & "," & crtBooleano(Licenca_Multilojas) & "," & _
                                                    crtBooleano(chkDataCaixa.Checked) & "," & _
                                                    crtBooleano(chkPeriodo.Checked) & "," & _
                                                    crtBooleano(chkCaixa.Checked) & ",'" & SelecaoLojasC.Replace("'", "''") & "'"

            ' Writes the exact command text to a fixed file before running it.
            Call GravaArquivoTexto("C:\Ms\Misterchefnet\Comando.txt", SQL)

            ' On failure the function exits early. The Finally block still hides the wait label
            ' and resets the cursor.
            If CarregaGridTotalLocal(Configuracoes.Config.ConexaoDados, GridControl2, SQL, Configuracoes.Config.TemWEB) = False Then

                Call MontaMsgBox("Erro ao carregar grade !", 2, Configuracoes.Config.paf_nome)


                Exit Function

            End If

            Cursor = Cursors.Default
            Me.lblAguarde.Visible = False

            ' An empty result is not an error: the user is told and focus goes back to the start
            ' date, but the function still returns True.
            If GridView1.DataRowCount = 0 Then

                Call MontaMsgBox("Nenhum registro encontrado !", 1, Configuracoes.Config.paf_nome)
                Call LimpaeFoco(txtDataInicio, False)

            End If


            Return True

        Catch Errorsistema As Exception
            ClasseFuncoesGerais.MontaMsgErro(Errorsistema.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(Errorsistema.Message)
        Finally
            Me.lblAguarde.Visible = False
            Cursor = Cursors.Default
        End Try

    End Function

#End Region

#Region " Outros Metodos "

    Private Sub FRM_Bloqueio2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            ' Escape closes the form through CloseFRM, the same path as the footer exit button.
            If e.KeyCode = Keys.Escape Then
                CloseFRM()
                e.Handled = False
                Exit Sub
            End If
        Catch Errorsistema As Exception

        End Try
    End Sub

    Private Sub CloseFRM()
        Try
            Me.Close()
        Catch Errorsistema As Exception

        End Try
    End Sub

    Private Sub GridView1_EndGrouping(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GridView1.EndGrouping
        Try
            ' Expands every group after grouping changes, so rows are not hidden under collapsed
            ' group headers.
            GridView1.ExpandAllGroups()
        Catch Errorsistema As Exception

        End Try
    End Sub

    Private Sub GridView5_EndGrouping(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GridView5.EndGrouping
        Try
            GridView5.ExpandAllGroups()
        Catch Errorsistema As Exception

        End Try
    End Sub

#End Region

#Region " Impressao "

    ''' <summary>
    ''' Prints a preview of GridControl2 exactly as currently grouped. Returns False when the list
    ''' is empty or an exception is caught.
    ''' </summary>
    Private Function PrintRelatorio80Coluna() As Boolean

        PrintRelatorio80Coluna = False

        Try

            If GridView1.DataRowCount = 0 Then

                Call MontaMsgBox("Lista sem dados !", 1, Configuracoes.Config.paf_nome)

                Exit Function

            End If

            Cursor.Current = Cursors.WaitCursor

            Dim link = New DevExpress.XtraPrinting.PrintableComponentLink(New PrintingSystem())

            link.Component = GridControl2

            ' The title, the two dates as typed and the picture are stored in shared fields before
            ' CreateDocument. CreateDocument raises CreateMarginalHeaderArea, which runs
            ' Link_CreateInnerPageHeaderArea.
            TituloRelatorio = "Giro de Mesas"

            arzDataUmRelatorio = txtDataInicio.Text
            arzDataDoisRelatorio = txtDataFim.Text

            AddHandler link.CreateMarginalHeaderArea, AddressOf Link_CreateInnerPageHeaderArea

            Dim footer = New PageFooterArea()

            ' XtraPrinting fills [Page #] with the page number and [Pages #] with the page count.
            footer.Content.Add("Página [Page #] of [Pages #]")
            footer.LineAlignment = BrickAlignment.Near

            ' Passing Nothing as the header leaves the page header to the marginal-header handler;
            ' only the footer text is fixed here.
            Dim headerFooter As PageHeaderFooter = New PageHeaderFooter(Nothing, footer)

            Figura = Me.PictureBox1.Image

            link.PageHeaderFooter = headerFooter

            link.Margins.Bottom = 5
            link.Margins.Top = 5
            link.Margins.Left = 5
            link.Margins.Right = 5


            ' ShowPreviewDialog is modal, so the printing system and the link are disposed only
            ' after the user closes the preview.
            link.CreateDocument()
            link.ShowPreviewDialog()
            link.PrintingSystem.Dispose()
            link.Dispose()

            Return True

        Catch Errorsistema As Exception
            ClasseFuncoesGerais.MontaMsgErro(Errorsistema.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(Errorsistema.Message)
        Finally
            Cursor = Cursors.Default
        End Try

    End Function

#End Region

#Region " Marcar Todos "

    ''' <summary>
    ''' The first paint of the form moves focus to the start date.
    ''' </summary>
    Private Sub FRM_RelatorioComissoes_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        Try
            RemoveHandler Me.Paint, AddressOf FRM_RelatorioComissoes_Paint
            txtDataInicio.Focus()
        Catch Errorsistema As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Each click flips between checking and unchecking every store. The button text always names
    ''' the action the next click will perform.
    ''' </summary>
    Private Sub btMarcarTodos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btMarcarTodos.Click
        Try
            Call ClickGradeLoja()
        Catch Errorsistema As Exception

        End Try
    End Sub

    Private Sub ClickGradeLoja()

        Try
            For I As Integer = 0 To GridView5.DataRowCount - 1
                GridView5.SetRowCellValue(I, "Marcar", MarcarTodos)
            Next
            If MarcarTodos = True Then
                btMarcarTodos.Text = "Desmarcar todos"
                MarcarTodos = False
            Else
                btMarcarTodos.Text = "Marcar todos"
                MarcarTodos = True
            End If
        Catch Ex As Exception
        End Try

    End Sub

    Private Sub GridView5_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GridView5.MouseDown
        Try
            ' A right click toggles the store groups between all collapsed and all expanded.
            ' ExpandirLojas remembers which state the next click should reverse.
            If e.Button = MouseButtons.Right Then
                If ExpandirLojas = True Then
                    GridView5.CollapseAllGroups()
                    ExpandirLojas = False
                Else
                    GridView5.ExpandAllGroups()
                    ExpandirLojas = True
                End If
            End If
        Catch Errorsistema As Exception

        End Try
    End Sub


#End Region

#Region " Carga Dos Dados "

    ''' <summary>
    ''' Any of the three grouping checkboxes rebuilds the grid layout. Because that also empties the
    ''' grid, the user must filter again to see data grouped the new way.
    ''' </summary>
    Private Sub chkDataCaixa_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPeriodo.CheckedChanged, chkDataCaixa.CheckedChanged, chkCaixa.CheckedChanged
        Try
            Call ConfiguraColunas()
        Catch Errorsistema As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Group levels are assigned in a fixed order: Loja, Data Caixa, Período, Caixa. Only the
    ''' levels switched on get an index, counting up from 0. Example: multi-store with Período and
    ''' Caixa checked gives Loja 0, Período 1, Caixa 2. Each grouped column is made visible,
    ''' grouped, then hidden, and ShowGroupedColumns is off, so it shows only as a group row.
    ''' </summary>
    Private Sub ConfiguraColunas()

        Dim qtdGroupIndex As Integer
        Dim PosicaoDados As Integer
        Dim contador As Integer

        Dim QtdLojasSelecionadas As Integer

        Try

            If CarregandoTela = False Then

                Me.lblAguarde.Visible = True

                Cursor = Cursors.WaitCursor
                Application.DoEvents()

                QtdLojasSelecionadas = 0

                If Licenca_Multilojas = True Then
                    For contador = 0 To GridView5.DataRowCount - 1
                        If GridView5.GetRowCellDisplayText(contador, "Marcar") = "Checked" Then
                            QtdLojasSelecionadas = QtdLojasSelecionadas + 1
                        End If
                    Next
                End If

                ' Results from an earlier run came from the procedure with the old flags, so they
                ' are dropped rather than regrouped.
                GridControl2.DataSource = Nothing

                ' Clearing grouping and summaries first means only the columns checked now end up
                ' grouped; without this, a column unchecked since the last run would stay grouped.
                GridView1.ClearGrouping()
                GridView1.GroupSummary.Clear()

                qtdGroupIndex = 0
                PosicaoDados = 0

                If Licenca_Multilojas = True Then

                    ColLoja.Visible = True
                    ColLoja.GroupIndex = qtdGroupIndex

                    Call ColLoja.Group()

                    ColLoja.Visible = False

                    qtdGroupIndex = qtdGroupIndex + 1

                Else

                    ColLoja.Visible = False

                End If

                If chkDataCaixa.Checked = True Then

                    ColDataCaixa.Visible = True
                    ColDataCaixa.GroupIndex = qtdGroupIndex

                    Call ColDataCaixa.Group()

                    ColDataCaixa.Visible = False

                    qtdGroupIndex = qtdGroupIndex + 1

                Else

                    ColDataCaixa.Visible = False

                End If

                If chkPeriodo.Checked = True Then

                    ColPeriodo.Visible = True
                    ColPeriodo.GroupIndex = qtdGroupIndex

                    Call ColPeriodo.Group()

                    ColPeriodo.Visible = False

                    qtdGroupIndex = qtdGroupIndex + 1

                Else

                    ColPeriodo.Visible = False

                End If

                If chkCaixa.Checked = True Then

                    ColCaixa.Visible = True
                    ColCaixa.GroupIndex = qtdGroupIndex

                    Call ColCaixa.Group()

                    ColCaixa.Visible = False

                    qtdGroupIndex = qtdGroupIndex + 1

                Else

                    ColCaixa.Visible = False

                End If

                ' The four data columns always take visible positions 0 to 3, in the order Mesa,
                ' Giro, Faturamento, Faturamento Medio.
                ColMesa.VisibleIndex = PosicaoDados
                PosicaoDados = PosicaoDados + 1
                ColGiro.VisibleIndex = PosicaoDados
                PosicaoDados = PosicaoDados + 1
                ColFaturamento.VisibleIndex = PosicaoDados
                PosicaoDados = PosicaoDados + 1
                ColFaturamentoMedio.VisibleIndex = PosicaoDados
                PosicaoDados = PosicaoDados + 1

                GridView1.OptionsView.ShowGroupedColumns = False

                GridView1.RefreshData()
                GridView1.BestFitColumns()

                Application.DoEvents()
            End If

        Catch Errorsistema As Exception
            ClasseFuncoesGerais.MontaMsgErro(Errorsistema.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(Errorsistema.Message)
        Finally
            Me.lblAguarde.Visible = False
            Cursor = Cursors.Default
        End Try

    End Sub

#End Region

#Region " Botoes de Rodape "

    Private Sub btnFim_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFim.ItemClick
        Try
            CloseFRM()
        Catch Erro As Exception

        End Try

    End Sub

    Private Sub btnMenuImprime_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuImprime.ItemClick
        Try
            PrintRelatorio80Coluna()
        Catch Erro As Exception

        End Try
    End Sub

    Private Sub btnMenuExportarExcelComissoes_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportarExcelComissoes.ItemClick
        Try

            ' Every export refuses an empty list. The helper receives a default folder, a file
            ' name and a file-dialog filter.
            If GridView1.DataRowCount = 0 Then

                Call MontaMsgBox("Lista sem dados !", 1, Configuracoes.Config.paf_nome)

                Exit Sub

            End If

            ' The Excel export takes the grid control, while the HTML and text exports below take
            ' GridView1.
            Call ExportaRelatoriosExcel(GridControl2, "C:\Ms\MisterChefNet\Relatorios\", "RelatoriosCreditosPromoter.xls", "Arquivos Excel (*.xls)|*.xls")
        Catch Erro As Exception

        End Try
    End Sub

    Private Sub btnMenuExportarExcelProdutos_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportarExcelProdutos.ItemClick
    End Sub

    Private Sub btnMenuExportarHtmlComissoes_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportarHtmlComissoes.ItemClick
        Try

            If GridView1.DataRowCount = 0 Then

                Call MontaMsgBox("Lista sem dados !", 1, Configuracoes.Config.paf_nome)

                Exit Sub

            End If

            Call ExportaRelatoriosHTML(GridView1, "C:\Ms\MisterChefNet\Relatorios\", "RelatoriosCreditosPromoter.html", _
                                       "Arquivos html (*.html)|*.html")
        Catch Erro As Exception

        End Try
    End Sub

    Private Sub btnMenuExportarHtmlProdutos_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportarHtmlProdutos.ItemClick
    End Sub

    Private Sub btnMenuExportarTXTComissoes_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportarTXTComissoes.ItemClick
        Try

            If GridView1.DataRowCount = 0 Then

                Call MontaMsgBox("Lista sem dados !", 1, Configuracoes.Config.paf_nome)

                Exit Sub

            End If

            Call ExportaRelatoriosTXT(GridView1, "C:\Ms\MisterChefNet\Relatorios\", "RelatoriosCreditosPromoter.txt", _
                                      "Arquivos Texto (*.txt)|*.txt", "", True)
        Catch Erro As Exception

        End Try
    End Sub

    Private Sub btnMenuExportarTXTProdutos_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportarTXTProdutos.ItemClick
    End Sub

#End Region

End Class
