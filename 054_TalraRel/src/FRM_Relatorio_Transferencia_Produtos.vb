' Windows Forms report screen for product transfers: the user picks a date range and, under a
' multi-store licence, stores from a checkbox grid, then runs a stored procedure whose rows fill a
' grouped grid. Loading registers the skin and fills the store list, and failure closes the form.
' Filtrar checks the period and store choice, builds a store filter, lets FrmLayout reset the
' grouping, then runs the query. The report dates and title are module-level values shared with
' the print header, which PrintRelatorio fills before building its landscape preview; export
' handlers act only when the grid has rows.
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid.Views
Imports ClassesMisterChefNet.Configuracoes
Imports ClassesMisterChefNet.ClasseFuncoesGerais
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraGrid.Columns

Public Class FRM_Relatorio_Transferencia_Produtos
    Private ArmazenaMarcado As Boolean = False
    ''' <summary>
    ''' Tracks whether the store grid's groups are currently open, so a right click can toggle them;
    ''' it starts True to match the expanded state.
    ''' </summary>
    Private ExpandirLojas As Boolean = True
    ''' <summary>
    ''' Store filter built by Filtrar with the "C." alias, such as "(C.Loja =3 or C.Loja =7)";
    ''' SelecaoLojas holds the same text with the alias removed.
    ''' </summary>
    Private SelecaoLojasC As String = ""
    Private SelecaoLojas As String = ""

    '****************************************
    '* Eventos do formulário                *
    '****************************************

    Private Sub FRM_RelatorioProdutosCancelados_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' aplicando o paint na aplicação interira 
        Try
            ' The skin assembly is registered before PageLoad runs, so the controls it touches are
            ' drawn with that skin. Any exception here is swallowed and the form stays open.
            DevExpress.Skins.SkinManager.Default.RegisterAssembly(GetType(DevExpress.UserSkins.FcamaraMisterChefSkindefault).Assembly)

            ' A False result from PageLoad means an exception was shown to the user, so the form
            ' is closed instead of being left half initialised.
            If PageLoad() = False Then
                Me.Close()
                Exit Sub
            End If

            FrmEvento()
        Catch ex As Exception

        End Try

    End Sub

    '**********************************
    '* Inicialização da página        *
    '**********************************
    Private Function PageLoad() As Boolean
        ' Defaults to False so that an exception caught below makes the Load handler close the
        ' form.
        PageLoad = False
        Try
            ClassesMisterChefNet.ClasseFuncoesGerais.FormularioProgramaErro = "Relatorio Transferencia de Produtos"
            ClassesMisterChefNet.ClasseFuncoesGerais.ExeProgramaErro = "TalraRel"
            LimpaTxtTela()
            Me.Cursor = Cursors.WaitCursor
            ' The date editors stay disabled while the store list loads and are enabled again only
            ' if loading gets that far without an exception.
            Me.txtDataFim.Enabled = False
            Me.txtDataInicio.Enabled = False

            ' Without the multi-store licence the store panel is hidden and the select-all box
            ' disabled; Filtrar then filters on the configured store alone.
            If Licenca_Multilojas = False Then
                Me.OutlookLojas.Visible = False
                Me.CheckEdit1.Enabled = False
            Else
                Me.GridControlLojas.Visible = True
                Me.CheckEdit1.Enabled = True
                CarregaLojasRelatorios(GridControlLojas)
                ToNaLoja(GridView5)

            End If

            Me.txtDataFim.Enabled = True
            Me.txtDataInicio.Enabled = True
            PageLoad = True
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Function
    Private Sub LimpaTxtTela()
        Try

            ' The short date string is turned back into a Date, so both editors hold today with no
            ' time part.
            txtDataInicio.DateTime = Now.ToShortDateString()
            txtDataFim.DateTime = Now.ToShortDateString()

        Catch ex As Exception
        End Try

    End Sub

    Private Function Filtrar() As Boolean
        Filtrar = False
        Try
            Dim arSQL As String
            ' data de inicio fim 
            If ComCLS.VerificaPeriodoValido(txtDataInicio.Text, txtDataFim.Text) = False Then
                LimpaeFoco(txtDataInicio, False)
                Exit Function
            End If
            ' Both filters are cleared on each run so stores ticked in an earlier run are never
            ' carried over.
            SelecaoLojas = ""
            SelecaoLojasC = ""
            Me.Cursor = Cursors.WaitCursor

            Dim i As Integer
            If Licenca_Multilojas = False Then
                ' With a single-store licence the filter is opened with the configured store only,
                ' for example "(C.Loja =5", and closed below.
                SelecaoLojasC = "(C.Loja =" & ClassesMisterChefNet.ClasseFuncoesGerais.ConfigLoja
            Else
                For i = 0 To GridView5.DataRowCount - 1
                    ' The cell's display text is compared with "Checked", so a row counts as
                    ' selected only when its Marcar cell displays exactly that text.
                    If GridView5.GetRowCellDisplayText(i, "Marcar") = "Checked" Then
                        If SelecaoLojasC = "" Then
                            SelecaoLojasC = "(C.Loja =" & GridView5.GetRowCellDisplayText(i, "Código Loja")
                        Else
                            SelecaoLojasC = SelecaoLojasC & " or C.Loja =" & GridView5.GetRowCellDisplayText(i, "Código Loja")
                        End If
                    End If
                Next
            End If

            ' An empty filter means no store was ticked; the user is told and focus moves to the
            ' store grid before any query runs.
            If SelecaoLojasC = "" Then
                MsgBox("Escolha uma loja !", MsgBoxStyle.Exclamation, Config.paf_nome)
                LimpaeFoco(GridControlLojas, False)
                Exit Function
            Else
                ' Closing the parenthesis turns "(C.Loja =3 or C.Loja =7" into "(C.Loja =3 or
                ' C.Loja =7)", and SelecaoLojas becomes "(Loja =3 or Loja =7)".
                SelecaoLojasC = SelecaoLojasC & ")"
                SelecaoLojas = Replace(SelecaoLojasC, "C.", "")
            End If

            Me.Cursor = Cursors.WaitCursor
            lblAguarde.Visible = True
            FrmEvento()
            ' The shared report dates are set here in the form Formata_Data_Dados_ST returns for
            ' the query text; PrintRelatorio later overwrites them with the editors' plain text.
            arzDataUmRelatorio = Formata_Data_Dados_ST(txtDataInicio.Text, "-", False)
            arzDataDoisRelatorio = Formata_Data_Dados_ST(txtDataFim.Text, "-", False)

            ' The layout is rebuilt before the query, so the old data source is dropped and the
            ' grouping is in place when new rows arrive.
            If FrmLayout() = False Then
                MsgBox("Erro ao formatar o relatório ! ", MsgBoxStyle.Critical, Config.paf_nome)
                Exit Function
            End If

            ' Every "C" in the filter becomes "T" and single quotes are doubled so the filter fits
            ' inside one quoted argument, for example dates then '(T.Loja =3 or T.Loja =7)'.
            arSQL = "EXEC [Proc_Rel_69_TransferenciaProdutos] " & arzDataUmRelatorio & "," & arzDataDoisRelatorio & ",'" & Replace(Replace(SelecaoLojasC, "C", "T"), "'", "''") & "'"

            ' The full command text is written to a file before it is executed.
            ComCLS.WriteFileIO("C:\Ms\Misterchefnet\Comando.txt", arSQL, True)

            ' A failed grid load returns False at once; the Finally block still restores the
            ' cursor and hides the waiting label.
            If GridLoadModulo(Config.ConexaoDados, GridControl1, arSQL, Config.TemWEB) = False Then
                Filtrar = False
                Exit Function
            End If

            Me.Cursor = Cursors.Default
            lblAguarde.Visible = False

            ' An empty result is still a successful run: the user is warned, focus returns to the
            ' start date and the function returns True.
            If GridView2.DataRowCount = 0 Then
                MsgBox("Nenhum registro encontrado !", MsgBoxStyle.Exclamation, ClassesMisterChefNet.Configuracoes.Config.paf_nome)
                LimpaeFoco(txtDataInicio, False)
            End If

            Filtrar = True

        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            Me.Cursor = Cursors.Default
            lblAguarde.Visible = False
        End Try
    End Function

    Private Sub btnFim_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFim.ItemClick
        Try

            FechaTela()

        Catch ex As Exception
        End Try
    End Sub

    Private Sub FRM_Bloqueio2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Try

            ' Escape closes the form through the same path as the exit button, resetting the dates
            ' first.
            If e.KeyCode = Keys.Escape Then
                FechaTela()
                e.Handled = False
            End If

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Resets the date editors before closing; errors from either step are ignored.
    ''' </summary>
    Private Sub FechaTela()

        Try

            LimpaTxtTela()
            Me.Close()

        Catch ex As Exception
        End Try

    End Sub

#Region "DevExpress.XtraGrid.Views.Grid.GridView : GridView2"

    Private Sub GridView2_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView2.EndGrouping
        Try


            ' Every change of grouping leaves all groups expanded, including the grouping
            ' FrmLayout builds before each query.
            GridView2.ExpandAllGroups()

        Catch ex As Exception
        End Try
    End Sub

#End Region

    Private Sub btFiltrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btFiltrar.Click
        Try

            Filtrar()

        Catch ex As Exception
        End Try
    End Sub

    Private Sub GridView5_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView5.EndGrouping
        Try


            GridView5.ExpandAllGroups()

        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnMenuImprime_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuImprime.ItemClick
        Try


            PrintRelatorio()

        Catch ex As Exception
        End Try
    End Sub

    Private Function PrintRelatorio() As Boolean
        Try
            ' Set inside the Try, so the early exit on an empty grid and any exception both leave
            ' the result False.
            PrintRelatorio = False
            If GridView2.DataRowCount = 0 Then
                MontaMsgBox("Lista sem dados !", 2, Config.paf_nome)
                Exit Function
            End If
            System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
            ' Each preview gets its own PrintingSystem, which is disposed together with the link
            ' once the preview dialog closes.
            Dim printableComponentLink1 As PrintableComponentLink = New PrintableComponentLink(New PrintingSystem())
            printableComponentLink1.Component = Me.GridControl1
            ' Title, dates and the PictureBox1 image are placed in shared values before
            ' CreateDocument, which raises CreateMarginalHeaderArea and runs
            ' Link_CreateInnerPageHeaderArea.
            TituloRelatorio = "Transferencia de Produtos"
            arzDataUmRelatorio = txtDataInicio.Text
            arzDataDoisRelatorio = txtDataFim.Text
            AddHandler printableComponentLink1.CreateMarginalHeaderArea, AddressOf Link_CreateInnerPageHeaderArea
            Dim pageFooterArea2 As PageFooterArea = New PageFooterArea()
            ' [Page #] is the current page and [Pages #] the total page count.
            pageFooterArea2.Content.Add("Página [Page #] of [Pages #]")
            pageFooterArea2.LineAlignment = BrickAlignment.Near
            ' Only the footer area is supplied; the header area is Nothing, so the page header
            ' comes from the CreateMarginalHeaderArea handler.
            Dim phf1 As New PageHeaderFooter(Nothing, pageFooterArea2)
            Figura = PictureBox1.Image
            printableComponentLink1.PageHeaderFooter = phf1

            printableComponentLink1.Margins.Bottom = 5
            printableComponentLink1.Margins.Top = 5
            printableComponentLink1.Margins.Right = 5
            printableComponentLink1.Margins.Left = 5

            printableComponentLink1.Landscape = True
            printableComponentLink1.CreateDocument()
            ' The preview dialog is modal, so the handler removal and disposal below run only
            ' after the user closes it.
            printableComponentLink1.ShowPreviewDialog()
            RemoveHandler printableComponentLink1.CreateMarginalHeaderArea, AddressOf Link_CreateInnerPageHeaderArea
            printableComponentLink1.PrintingSystem.Dispose()
            printableComponentLink1.Dispose()
            PrintRelatorio = True
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        Finally
            System.Windows.Forms.Cursor.Current = Cursors.Default
        End Try
    End Function

    Private Sub FRM_RelatorioProdutosCancelados_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        Try

            ' This runs on the first repaint only, so focus starts on the start date and later
            ' redraws leave it where it is.
            RemoveHandler Me.Paint, AddressOf FRM_RelatorioProdutosCancelados_Paint
            txtDataInicio.Focus()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Sets the Marcar cell of every store row to the given value; with no rows loaded the loop
    ''' body never runs.
    ''' </summary>
    Private Sub ClickadoLoja(ByVal Value As Boolean)
        Try
            Dim Count As Integer
            For Count = 0 To GridView5.DataRowCount - 1
                GridView5.SetRowCellValue(Count, "Marcar", Value)
            Next
        Catch ex As Exception
        End Try
    End Sub

    Private Sub GridView5_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GridView5.MouseDown
        Try
            ' A right click on the store grid flips between collapsing and expanding all groups,
            ' using ExpandirLojas to know which was done last.
            If e.Button = MouseButtons.Right Then
                If ExpandirLojas Then
                    GridView5.CollapseAllGroups()
                    ExpandirLojas = False
                Else
                    GridView5.ExpandAllGroups()
                    ExpandirLojas = True
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnMenuExportaExcel_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportaExcel.ItemClick

        Try
            ' The Excel export receives the whole GridControl1, while the HTML and TXT exports
            ' below receive GridView2; each runs only when the view has rows.
            If GridView2.DataRowCount > 0 Then
                ExportaRelatoriosExcel(GridControl1, "C:\Ms\MisterChefNet\Relatorios\", "RelatorioContasCanceladas.xls", "Arquivos Excel (*.xls)|*.xls")
            Else
                MontaMsgBox("Lista sem dados !", 2, Config.paf_nome)
            End If

        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnMenuExportaHtml_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportaHtml.ItemClick

        Try
            If GridView2.DataRowCount > 0 Then
                ExportaRelatoriosHTML(GridView2, "C:\Ms\MisterChefNet\Relatorios\", "RelatorioContasCanceladas.html", "Arquivos Texto (*.html)|*.html")
            Else
                MontaMsgBox("Lista sem dados !", 2, Config.paf_nome)
            End If

        Catch ex As Exception

        End Try


    End Sub

    Private Sub btnMenuExportaTXT_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportaTXT.ItemClick

        Try
            If GridView2.DataRowCount > 0 Then
                ExportaRelatoriosTXT(GridView2, "C:\Ms\MisterChefNet\Relatorios\", "RelatorioContasCanceladas.txt", "Arquivos Texto (*.txt)|*.txt", "", True)
            Else
                MontaMsgBox("Lista sem dados !", 2, Config.paf_nome)
            End If

        Catch ex As Exception

        End Try

    End Sub

    Private Sub CheckEdit1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckEdit1.CheckedChanged
        Try


            ' Ticking or clearing the box sets every store row to the same state, overwriting any
            ' individual choices.
            If CheckEdit1.Checked = True Then
                ClickadoLoja(True)
            Else
                ClickadoLoja(False)
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Function FrmLayout() As Boolean
        Try
            FrmLayout = False
            ' The grid's data source is dropped first, so the grouping is rebuilt on an empty grid
            ' and the next query fills it afresh.
            ClearDataSourceGrade()
            Application.DoEvents()

            GridView2.ClearGrouping()
            Dim Colunas As Integer

            ' Colunas is the next free group level; each chosen column takes it and raises it by
            ' one, so the order of the blocks below sets the nesting.
            Colunas = 0
            If ChkLoja.Checked = True Then
                ' A column is made visible just long enough to receive its GroupIndex and be
                ' grouped, then hidden, so it appears only as a group row.
                ColLoja.Visible = True
                ColLoja.GroupIndex = Colunas
                ColLoja.Group()
                ColLoja.Visible = False
                Colunas += 1
            Else
                ColLoja.Visible = False
            End If

            If ChkDtCaixa.Checked = True Then
                ColDataCaixa.Visible = True
                ColDataCaixa.GroupIndex = Colunas
                ColDataCaixa.Group()
                ColDataCaixa.Visible = False
                Colunas += 1
            Else
                ColDataCaixa.Visible = False
            End If


            If ChkNumeroCaixa.Checked = True Then
                ColNumeroCaixa.Visible = True
                ColNumeroCaixa.GroupIndex = Colunas
                ColNumeroCaixa.Group()
                ColNumeroCaixa.Visible = False
                Colunas += 1
            Else
                ColNumeroCaixa.Visible = False
            End If

            If ChkPeriodo.Checked = True Then
                ColPeriodo.Visible = True
                ColPeriodo.GroupIndex = Colunas
                ColPeriodo.Group()
                ColPeriodo.Visible = False
                Colunas += 1
            Else
                ColPeriodo.Visible = False
            End If

            If Chkoperador.Checked = True Then
                ColOperador.Visible = True
                ColOperador.GroupIndex = Colunas
                ColOperador.Group()
                ColOperador.Visible = False
                Colunas += 1
            Else
                ColOperador.Visible = False
            End If

            If Chkoperador.Checked = True Then
                ColOperador.Visible = True
                ColOperador.GroupIndex = Colunas
                ColOperador.Group()
                ColOperador.Visible = False
                Colunas += 1
            Else
                ColOperador.Visible = False
            End If

            ' Origin and destination table are always grouped last. For example, with only store
            ' and period ticked, store takes level 0, period 1, origin table 2 and destination
            ' table 3.
            ColMesaOrigem.Visible = True
            ColMesaOrigem.GroupIndex = Colunas
            ColMesaOrigem.Group()
            ColMesaOrigem.Visible = False
            Colunas += 1

            ColMesaDestino.Visible = True
            ColMesaDestino.GroupIndex = Colunas
            ColMesaDestino.Group()
            ColMesaDestino.Visible = False
            Colunas += 1

            ' Grouped columns are kept out of the data area so their values show only in the group
            ' rows.
            GridView2.OptionsView.ShowGroupedColumns = False
            GridView2.RefreshData()
            GridView2.BestFitColumns()

            Application.DoEvents()
            FrmLayout = True

        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Function

    ''' <summary>
    ''' Errors while clearing the data source are ignored, so FrmLayout carries on with the grouping
    ''' either way.
    ''' </summary>
    Private Sub ClearDataSourceGrade()
        Try

            GridControl1.DataSource = Nothing

        Catch ex As Exception

        End Try
    End Sub

End Class
