' Filters and previews an inventory sheet report for one or more stores. Load runs PageLoad, which
' resets the dates, fills the store grid when the multi-store license is on, and clears the
' product code range. The filter button runs CarregaRelatorio. It checks the period and the marked
' stores, builds an EXECUTE command for the Folha_Inventario_filtra_relatorio procedure, and loads
' the result into GridControl2 with optional group totals. PrintRelatorioFRM previews that grid.
' Its title uses ArmazenaLojaExporta, which CarregaRelatorio sets, so a filter must run before
' printing. The group and subgroup checkboxes load selectable lists from Estoque.
Imports System.Windows.Forms
Imports Util
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports ClassesDraveDex
Imports ClassesDraveDex.Configuracoes
Imports System.Drawing
Imports DevExpress.XtraGrid.Views.Grid
Partial Public Class FRM_Relatorio_Folha_de_Inventario
    Inherits DevExpress.XtraEditors.XtraForm



    ''' <summary>
    ''' Registers the custom skin assembly before anything else. If PageLoad reports failure, the
    ''' form closes at once, so a setup error never leaves a half-initialised screen open.
    ''' </summary>
    Private Sub FRM_RelatorioBalancete_Load(ByVal sender As System.Object, _
                                            ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            DevExpress.Skins.SkinManager.Default.RegisterAssembly(GetType(DevExpress.UserSkins.TaldaviaSelleRioSkindefault).Assembly)

            If Not PageLoad() Then
                CloseFRM()
                Exit Sub
            End If


        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Returns True only when every setup step finishes. Any exception is shown and logged, and the
    ''' False result makes the Load handler close the form.
    ''' </summary>
    Private Function PageLoad() As Boolean
        PageLoad = False
        Try
            ClasseFuncoesGerais.FormularioProgramaErro = "Relatorio de Folha de Inventário"
            ClasseFuncoesGerais.ExeProgramaErro = "SelleRio Office"
            Me.Cursor = Cursors.WaitCursor

            'Limpa Text Box
            LimpaTxtTela()

            ' The date editors stay disabled while the store grid loads. They are enabled again
            ' further down, once loading ends without an error.
            txtDataFim.Enabled = False
            txtDataInicio.Enabled = False

            ' A single-store license hides the store panel. CarregaRelatorio then takes the store
            ' from ClasseFuncoesGerais.ConfigLoja instead of from the grid.
            If Not FuncoesDados.Licenca_Multilojas Then
                OutlookPanelLojas.Visible = False
            Else

                'Atualiza Loja
                FuncoesDados.CarregaLojasRelatorios(GridControlLojas)

                'para loja
                FuncoesDados.ToNaLoja(Me.GridView1)

            End If


            txtDataFim.Enabled = True
            txtDataInicio.Enabled = True

            CarregandoTela = False

            ' The code range starts unchecked and read-only with both boxes set to
            ' FuncoesDados.Nullo. This matches what chkIntervaloCodigos_CheckedChanged does when
            ' the box is unchecked.
            chkIntervaloCodigos.CheckState = CheckState.Unchecked
            txtCodigoInicio.ReadOnly = True
            txtCodigoInicio.Text = FuncoesDados.Nullo
            txtCodigoFim.ReadOnly = True
            txtCodigoFim.Text = FuncoesDados.Nullo

            Me.Cursor = Cursors.Default

            PageLoad = True
        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)

            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        Finally

            Me.Cursor = Cursors.Default

        End Try
    End Function

    ''' <summary>
    ''' Sets both dates to today. The short date string turns back into a DateTime at midnight, so
    ''' no time of day is kept.
    ''' </summary>
    Private Sub LimpaTxtTela()
        Try

            txtDataInicio.DateTime = Now.ToShortDateString
            txtDataFim.DateTime = Now.ToShortDateString

        Catch ex As Exception
        End Try

    End Sub


    Private Sub ClearDataSourceGrade()
        Try
            GridControl2.DataSource = Nothing
        Catch ex As Exception
        End Try

    End Sub

    Private Sub FRM_Bloqueio2_KeyDown(ByVal sender As Object, _
                                      ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            ' Escape closes the form from anywhere the form receives the key.
            If e.KeyCode = Keys.Escape Then
                CloseFRM()
                e.Handled = False
                Exit Sub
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
    ''' Builds a landscape print preview of GridControl2. It returns False without printing when the
    ''' grid has no rows or when an exception occurs.
    ''' </summary>
    Private Function PrintRelatorioFRM() As Boolean
        PrintRelatorioFRM = False
        Try
            If GridView2.DataRowCount = 0 Then
                FuncoesDados.MontaMsgBox("Lista sem dados !", 2, Config.paf_nome)
                Exit Function
            End If

            Me.Cursor = Cursors.WaitCursor

            'Cabeçalho do Relatorio
            Dim ps As New PrintingSystem()

            Dim pcl As New PrintableComponentLink(ps)


            pcl.Component = GridControl2


            ' In multi-store mode the title gets the exported store code, with "LJ" turned into "
            ' Loja:". For example, ArmazenaLojaExporta "LJ03" gives "Folha de Inventário Loja:03".
            If Not FuncoesDados.Licenca_Multilojas Then
                FuncoesDados.TituloRelatorio = "Folha de Inventário"
            Else
                FuncoesDados.TituloRelatorio = "Folha de Inventário" & Replace(ArmazenaLojaExporta, "LJ", " Loja:")
            End If
            ' The header area comes from FuncoesDados.Link_CreateInnerPageHeaderArea. That handler
            ' reads the shared TituloRelatorio and Figura values, so both are set before
            ' CreateDocument runs.
            AddHandler pcl.CreateMarginalHeaderArea, AddressOf FuncoesDados.Link_CreateInnerPageHeaderArea

            Dim pageFooter As PageFooterArea = New PageFooterArea()
            ' [Page #] is the current page and [Pages #] is the total page count.
            pageFooter.Content.Add("Página [Page #] of [Pages #]")
            pageFooter.LineAlignment = BrickAlignment.Near
            Dim pageHeaderFooter As PageHeaderFooter = New PageHeaderFooter(Nothing, pageFooter)
            FuncoesDados.Figura = PictureBox1.Image
            pcl.PageHeaderFooter = pageHeaderFooter
            pcl.Margins.Bottom = 5
            pcl.Margins.Top = 5
            pcl.Margins.Left = 10
            pcl.Margins.Right = 10
            pcl.Landscape = True
            pcl.PrintingSystem.ShowMarginsWarning = False
            ' CreateDocument must run after all header, footer and margin settings, because the
            ' document is built from them at this point.
            pcl.CreateDocument()

            ' The preview is modal, so the link and the printing system are disposed only after
            ' the user closes it.
            pcl.ShowPreviewDialog()
            pcl.Dispose()
            ps.Dispose()


            PrintRelatorioFRM = True
        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Function

    ''' <summary>
    ''' Stays False until the first Paint event and is never reset. Initial focus is therefore given
    ''' once per form instance.
    ''' </summary>
    Private FocoInicialDado As Boolean = False

    Private Sub FRM_Relatorio_Folha_de_Inventario_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        Try
            ' Acts on the first paint only, so focus starts on the start date when the form opens.
            If FocoInicialDado Then Exit Sub
            FocoInicialDado = True
            txtDataInicio.Focus()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btFiltrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btFiltrar.Click
        Try

            'Filtra Relatorio
            CarregaRelatorio()

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Returns True only when the grid loads without an exception. An invalid period, no marked
    ''' store, or a failed grid load all exit early with False. The cursor and the waiting label are
    ''' always restored in Finally.
    ''' </summary>
    Public Function CarregaRelatorio() As Boolean
        CarregaRelatorio = False
        Dim strSQL As String
        Dim Loja As String

        Try
            Me.Cursor = Cursors.WaitCursor

            'Verifica Periodo
            If Not FuncoesDados.ComCLS.VerificaPeriodoValido(txtDataInicio.Text, txtDataFim.Text) Then
                FuncoesDados.LimpaeFoco(txtDataInicio)
                Exit Function
            End If

            ' Both store filters are cleared first, so a failed run does not leave the previous
            ' run's selection behind.
            SelecaoLoja = ""
            SelecaoLojaC = ""
            ' When no store is marked, MarcarTodos is set to False and MarcaDesmarca is called
            ' before leaving.
            If Not FuncoesDados.VerificaUmaLojaSelecionada(GridView1) Then
                MarcarTodos = False
                MarcaDesmarca()
                Exit Function
            End If

            If FuncoesDados.Licenca_Multilojas Then


                'Pesquisa Todas as Lojas Marcadas
                Dim x As Integer = 0
                For x = 0 To GridView1.DataRowCount - 1
                    ' A row counts as selected when the "Marcar" check column shows the text
                    ' "Checked". The first match opens the condition with "(C.Loja =", and each
                    ' later match adds " or C.Loja =".
                    If GridView1.GetRowCellDisplayText(x, "Marcar") = "Checked" Then

                        If SelecaoLojaC = "" Then
                            SelecaoLojaC = "(C.Loja =" & GridView1.GetRowCellDisplayText(x, "Código Loja")
                        Else
                            SelecaoLojaC = SelecaoLojaC & " or C.Loja =" & GridView1.GetRowCellDisplayText(x, "Código Loja")
                        End If
                    End If
                Next

            Else
                SelecaoLojaC = "(C.Loja =" & ClasseFuncoesGerais.ConfigLoja
            End If


            ' SelecaoLojaC stays empty only when the multi-store loop found no checked row. The
            ' user is told and the store grid gets focus.
            If SelecaoLojaC = "" Then
                lblAguarde.Visible = False
                Me.Cursor = System.Windows.Forms.Cursors.Default

                ' DoEvents lets the hidden waiting label and the restored cursor repaint before
                ' the modal message box blocks the UI.
                Application.DoEvents()
                MsgBox("Escolha alguma loja !", MsgBoxStyle.Exclamation, Config.paf_nome)
                GridControlLojas.Focus()
                Exit Function
            End If

            ' For a single store 3, SelecaoLojaC "(C.Loja =3" gives Loja "3". It then becomes
            ' "(C.Loja =3)", SelecaoLoja becomes "(Loja =3)", and ArmazenaLojaExporta becomes
            ' "LJ03".
            Loja = Replace(SelecaoLojaC, "(C.Loja =", "")
            SelecaoLojaC = SelecaoLojaC & ")"
            SelecaoLoja = Replace(SelecaoLojaC, "C.", "")

            'Monta Loja para exportar
            ArmazenaLojaExporta = "LJ" & CDbl(Loja).ToString("00")

            'guarda intervalo Data
            FuncoesDados.arzDataUmRelatorio = txtDataInicio.Text
            ' The period is kept in FuncoesDados for other report code to read.
            ' ArmazenaDataExporta is "DT" plus the start date without slashes, then "a", then the
            ' end date without slashes.
            FuncoesDados.arzDataDoisRelatorio = txtDataFim.Text
            ArmazenaDataExporta = "DT" & Replace(txtDataInicio.Text, "/", "") & "a" & Replace(txtDataFim.Text, "/", "")
            lblAguarde.Visible = True
            ' DoEvents shows the waiting label before the long grid load starts.
            System.Windows.Forms.Application.DoEvents()

            'Monta String 
            strSQL = "EXECUTE Folha_Inventario_filtra_relatorio "

            'Pesquisa
            strSQL = strSQL & Data.banco(txtDataInicio.Text) & ","
            ' If the end date is after today, today is sent instead, so the procedure never gets a
            ' future end date. The two dates are compared through Util.Data.formato.
            If Util.Data.formato(txtDataFim.Text) > Util.Data.formato(CStr(Now.Date)) Then
                strSQL = strSQL & Data.banco(CStr(Now.Date))
            Else
                strSQL = strSQL & Data.banco(txtDataFim.Text)
            End If
            ' The procedure gets five arguments in this order: start date, end date, store number,
            ' average-price flag, and detail-by-date flag. Each is formatted by the Util banco
            ' helpers.
            strSQL = strSQL & "," & Numero.banco(Loja)


            'Preço Medio / ultimo
            strSQL = strSQL & "," & Booleano.banco(chkPrecoMedio.Checked)

            'Detalha por Data
            strSQL = strSQL & "," & Booleano.banco(chk_Detalhe_Data.Checked)

            ' The finished command text is written to a text file before it runs.
            Util.FileIO.GravaArquivoTexto("C:\Ms\Dravedex\Comando.txt", strSQL)

            'Preenche Grade
            If Not FuncoesDados.CarregaGridTotalLocal(Config.ConexaoDados, GridControl2, strSQL, Config.TemWEB) Then
                FuncoesDados.MontaMsgBox("Erro ao carregar grade !", 2, Config.paf_nome)
                Exit Function
            End If

            'Verifica totalizador
            VerificaTotalizadorParcial()


            lblAguarde.Visible = False

            ' An empty result shows a message and moves focus to the filter button. Otherwise the
            ' column widths are fitted to the data.
            If GridView2.DataRowCount = 0 Then
                FuncoesDados.MontaMsgBox("Nenhum registro encontrado !", 1, Config.paf_nome)
                FuncoesDados.LimpaeFoco(Me.btFiltrar)
            Else
                GridView2.BestFitColumns()
            End If

            CarregaRelatorio = True
        Catch exp As Exception
            ClasseFuncoesGerais.MontaMsgErro(exp.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(exp.Message)
        Finally
            lblAguarde.Visible = False
            Me.Cursor = Cursors.Default
        End Try

    End Function

    ''' <summary>
    ''' Every group stays expanded whenever the store grid is grouped again.
    ''' </summary>
    Private Sub GridView1_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView1.EndGrouping
        Try
            GridView1.ExpandAllGroups()
        Catch ex As Exception

        End Try
    End Sub


    Private Sub chkTotalizadoParcial_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkTotalizadoParcial.CheckedChanged
        Try
            'Habilita Totalizador Parcial

            VerificaTotalizadorParcial()

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Rebuilds GridView2's group summaries from the checkbox state. The list is cleared first in
    ''' both branches, so repeated calls never duplicate items. Quantity columns show three decimals
    ''' and custo_desvio shows two.
    ''' </summary>
    Private Sub VerificaTotalizadorParcial()
        Try
            If chkTotalizadoParcial.CheckState = CheckState.Checked Then
                GridView2.GroupSummary.Clear()

                GridView2.GroupSummary.Add(DevExpress.Data.SummaryItemType.Sum, "venda", GridView2.Columns("venda"), "{0:n3}")
                GridView2.GroupSummary.Add(DevExpress.Data.SummaryItemType.Sum, "entrada", GridView2.Columns("entrada"), "{0:n3}")
                GridView2.GroupSummary.Add(DevExpress.Data.SummaryItemType.Sum, "saida_almoxarifado", GridView2.Columns("saida_almoxarifado"), "{0:n3}")
                GridView2.GroupSummary.Add(DevExpress.Data.SummaryItemType.Sum, "saida_transferencia_loja", GridView2.Columns("saida_transferencia_loja"), "{0:n3}")
                GridView2.GroupSummary.Add(DevExpress.Data.SummaryItemType.Sum, "entrada_transferencia_loja", GridView2.Columns("entrada_transferencia_loja"), "{0:n3}")
                GridView2.GroupSummary.Add(DevExpress.Data.SummaryItemType.Sum, "desperdicio", GridView2.Columns("desperdicio"), "{0:n3}")
                GridView2.GroupSummary.Add(DevExpress.Data.SummaryItemType.Sum, "ajuste", GridView2.Columns("ajuste"), "{0:n3}")
                GridView2.GroupSummary.Add(DevExpress.Data.SummaryItemType.Sum, "inventario", GridView2.Columns("inventario"), "{0:n3}")
                GridView2.GroupSummary.Add(DevExpress.Data.SummaryItemType.Sum, "custo_desvio", GridView2.Columns("custo_desvio"), "{0:n2}")


            Else
                GridView2.GroupSummary.Clear()
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    Private Sub chkIntervaloCodigos_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkIntervaloCodigos.CheckedChanged
        Try
            ' Checking the box makes both code boxes editable. Unchecking locks them and resets
            ' them to FuncoesDados.Nullo, matching the state PageLoad sets up.
            If chkIntervaloCodigos.CheckState = CheckState.Checked Then
                txtCodigoInicio.ReadOnly = False
                txtCodigoFim.ReadOnly = False
            Else
                txtCodigoInicio.ReadOnly = True
                txtCodigoFim.ReadOnly = True
                txtCodigoInicio.Text = FuncoesDados.Nullo
                txtCodigoFim.Text = FuncoesDados.Nullo
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' This handler and chkPrecoUltimo_CheckedChanged keep exactly one price option checked.
    ''' Unchecking Medio checks Ultimo, whose handler then sets Medio to False. Medio is already
    ''' False, so the chain stops there.
    ''' </summary>
    Private Sub chkPrecoMedio_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkPrecoMedio.CheckedChanged
        Try
            If chkPrecoMedio.Checked = False Then
                chkPrecoUltimo.Checked = True
            Else
                chkPrecoUltimo.Checked = False
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub chkPrecoUltimo_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkPrecoUltimo.CheckedChanged
        Try
            If chkPrecoUltimo.Checked = False Then
                chkPrecoMedio.Checked = True
            Else
                chkPrecoMedio.Checked = False
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' F7 opens the product lookup only while the code range is editable. A non-Nullo code is then
    ''' copied into the start box.
    ''' </summary>
    Private Sub txtCodigoInicio_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCodigoInicio.KeyDown
        Try
            If txtCodigoInicio.ReadOnly Then
                Exit Sub
            End If

            If e.KeyCode = Keys.F7 Then
                AbreCardapio()

                If CodigoCardapio <> FuncoesDados.Nullo Then
                    txtCodigoInicio.Text = CodigoCardapio
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Opens the product lookup screen with fixed arguments. CodigoCardapio changes only when the
    ''' lookup returns a non-empty code; otherwise it keeps the value it held before.
    ''' </summary>
    Private Sub AbreCardapio()
        Try
            FuncoesDados.TelaCardapio(1, "Compras", True, Config.TemWEB, "", False, "", 0, False)

            If FuncoesDados.ArmazenaCodigoCardapio <> "" Then
                CodigoCardapio = FuncoesDados.ArmazenaCodigoCardapio
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub txtCodigoFim_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCodigoFim.KeyDown
        Try
            If txtCodigoFim.ReadOnly Then
                Exit Sub
            End If

            If e.KeyCode = Keys.F7 Then
                AbreCardapio()

                If CodigoCardapio <> FuncoesDados.Nullo Then
                    txtCodigoFim.Text = CodigoCardapio
                End If
            End If

            ' Enter moves focus to the filter button only once an end code has been typed.
            If e.KeyCode = Keys.Enter Then
                If txtCodigoFim.Text <> FuncoesDados.Nullo Then
                    btFiltrar.Focus()
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Unchecking clears the group list and locks "select all". Checking it loads the distinct
    ''' non-empty groups of the configured store from Estoque. Composite products are included only
    ''' when processed, and each row starts with Marcado False.
    ''' </summary>
    Private Sub chkGrupoSelect_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkGrupoSelect.CheckedChanged
        Try
            If chkGrupoSelect.Checked = False Then
                GrdCtrlGrupo.DataSource = Nothing
                chkGrupoTodo.Checked = False
                chkGrupoTodo.Properties.ReadOnly = True
            Else
                'Carrega Grupo
                FuncoesDados.GridLoadModulo(Config.ConexaoDados, GrdCtrlGrupo, "SELECT DISTINCT [Grupo], CAST (0 as Bit) as [Marcado] FROM Estoque where (([Produto Composto] = 0) or ([Produto Composto] = 1 and [Processado] = 1)) and  [Grupo] <> '' and [Loja] = " & FuncoesDados.crtNumero(ClasseFuncoesGerais.ConfigLoja), Config.TemWEB)
                chkGrupoTodo.Properties.ReadOnly = False
                ' When no groups come back, the checkbox is unchecked again. That re-enters this
                ' handler through the False branch and clears the grid.
                If Me.GridViewGrupos.RowCount = 0 Then
                    MsgBox("Nenhum grupo encontrado !", MsgBoxStyle.Information, Config.paf_nome)
                    chkGrupoSelect.Checked = False
                    chkGrupoTodo.Checked = False
                    chkGrupoTodo.Properties.ReadOnly = True
                    Exit Sub
                End If
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub chkGrupoTodo_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkGrupoTodo.CheckedChanged
        Try
            If chkGrupoTodo.Checked = True Then
                GrupoTodo(True)
            Else
                GrupoTodo(False)
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Writes Value into the Marcado cell of every data row, so "select all" marks or unmarks the
    ''' whole group list at once.
    ''' </summary>
    Private Sub GrupoTodo(ByVal Value As Boolean)
        Try
            Dim x As Integer = 0

            For x = 0 To Me.GridViewGrupos.DataRowCount - 1
                Me.GridViewGrupos.SetRowCellValue(x, "Marcado", Value)
            Next

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Works the same way as the group checkbox, but loads distinct non-empty Subgrupo values of
    ''' the configured store into GrdCtrlSubgrupo.
    ''' </summary>
    Private Sub chkSubgrupoSelect_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkSubgrupoSelect.CheckedChanged
        Try
            If chkSubgrupoSelect.Checked = False Then
                GrdCtrlSubgrupo.DataSource = Nothing
                chkSubgrupoTodo.Checked = False
                chkSubgrupoTodo.Properties.ReadOnly = True
            Else
                'Carrega subGrupo
                FuncoesDados.GridLoadModulo(Config.ConexaoDados, GrdCtrlSubgrupo, "SELECT DISTINCT [Subgrupo], CAST (0 as Bit) as [Marcado] FROM Estoque where (([Produto Composto] = 0) or ([Produto Composto] = 1 and [Processado] = 1)) and  [Subgrupo] <> '' and [Loja] = " & FuncoesDados.crtNumero(ClasseFuncoesGerais.ConfigLoja), Config.TemWEB)
                chkSubgrupoTodo.Properties.ReadOnly = False
                ' With no subgroups, unchecking the box re-enters this handler, which clears the
                ' grid and locks "select all".
                If Me.GridViewSubgrupos.RowCount = 0 Then
                    MsgBox("Nenhum subgrupo encontrado !", MsgBoxStyle.Information, Config.paf_nome)
                    chkSubgrupoSelect.Checked = False
                    chkSubgrupoTodo.Checked = False
                    chkSubgrupoTodo.Properties.ReadOnly = True
                    Exit Sub
                End If
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub chkSubgrupoTodo_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkSubgrupoTodo.CheckedChanged
        Try
            If chkSubgrupoTodo.Checked = True Then
                SubgrupoTodo(True)
            Else
                SubgrupoTodo(False)
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Sets Marcado to Value on every subgroup data row. An empty grid leaves the loop with nothing
    ''' to do.
    ''' </summary>
    Private Sub SubgrupoTodo(ByVal Value As Boolean)
        Try
            Dim x As Integer = 0

            For x = 0 To Me.GridViewSubgrupos.DataRowCount - 1
                Me.GridViewSubgrupos.SetRowCellValue(x, "Marcado", Value)
            Next

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

End Class
