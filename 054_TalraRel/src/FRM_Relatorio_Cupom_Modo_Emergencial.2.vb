' Lists fiscal coupons for a date range and set of stores, showing either ECF coupons (with a
' COO), emergency-mode fiscal notes (Ordem Nota Fiscal above zero) or both, each with its summed
' value, in GridControl2 grouped by store, cash date, period and register as the checkboxes ask.
' Load runs PageLoad, which resets the dates, loads and marks the store grid when multi-store is
' licensed, clears CarregandoTela and then lays out the grid through ConfiguraColuna. The filter
' button runs CarregaRelatorio, which builds and executes the SQL and also records
' ArmazenaDataExporta and ArmazenaLojaExporta. Print and the three exports act on the rows of the
' last filter and use those two values for the title and file names. Any change to grouping or
' coupon type clears the grid, so a new filter is needed.
Imports ProcPAF
Imports ClassesMisterChefNet
Imports ClassesMisterChefNet.Configuracoes
Imports Util

Partial Public Class FRM_Relatorio_Cupom_Modo_Emergencial
    Inherits DevExpress.XtraEditors.XtraForm

#Region "   V A R I A V E I S   "

#End Region 'Fim Variaveis

#Region "   S U B R O U T I N E S   "

    ''' <summary>
    ''' Registers the custom skin assembly, then closes the form at once if PageLoad reports
    ''' failure; PageLoad has already shown and logged its own error, and anything thrown here is
    ''' swallowed.
    ''' </summary>
    Private Sub FRM_RelatorioComissoes_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            DevExpress.Skins.SkinManager.Default.RegisterAssembly(GetType(DevExpress.UserSkins.FcamaraMisterChefSkindefault).Assembly)

            If PageLoad() = False Then
                Me.Close()
                Exit Sub
            End If

            Application.DoEvents()

        Catch ex As Exception

        End Try
    End Sub


#End Region 'Fim Subroutines

#Region "   F U N C T I O N S   "

    ''' <summary>
    ''' Returns True only when every setup step ran; an exception is shown and logged, leaves the
    ''' result False so Load closes the form, and the cursor is restored in Finally either way.
    ''' </summary>
    Private Function PageLoad() As Boolean
        PageLoad = False
        Try

            ClassesMisterChefNet.ClasseFuncoesGerais.FormularioProgramaErro = "Relatorio de Cupons Modo Emergencial"
            ClassesMisterChefNet.ClasseFuncoesGerais.ExeProgramaErro = "Mister Chef Office"

            Call LimpaTxtTela()

            Me.Cursor = Cursors.WaitCursor

            ' The date editors are disabled only while the store grid loads and are enabled again
            ' right after.
            txtDataFim.Enabled = False
            txtDataInicio.Enabled = False

            ' Without the multi-store licence the store panel is hidden and CarregaRelatorio takes
            ' the store from ConfigLoja instead of the grid.
            If Licenca_Multilojas = True Then
                Call CarregaLojasRelatorios(GridControlLojas)
            Else
                OutlookPanelLojas.Visible = False
            End If

            txtDataFim.Enabled = True
            txtDataInicio.Enabled = True

            ' MarcandoGradeLoja flips ArmazenaMarcado, so whether the stores start checked depends
            ' on its value here, and the button then names the opposite action.
            Call MarcandoGradeLoja()
            ' ConfiguraColuna exits while CarregandoTela is True, so it is cleared just before the
            ' first layout call.
            CarregandoTela = False

            Call ConfiguraColuna()

            Me.Cursor = Cursors.Default
            PageLoad = True

        Catch ex As Exception
            Call ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            Call ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Function

    Private Sub LimpaTxtTela()
        Try
            ' The short date string is converted back to a date, which drops the time of day, so
            ' both editors start at today's midnight; the conversion uses the current culture.
            txtDataInicio.DateTime = Now.ToShortDateString
            txtDataFim.DateTime = Now.ToShortDateString
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' The result is ignored because CarregaRelatorio reports its own errors and messages.
    ''' </summary>
    Private Sub btFiltrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btFiltrar.Click
        Try
            Call CarregaRelatorio()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Returns True once the query has filled the grid, even with zero rows; it returns False on an
    ''' invalid period, no store chosen, a failed grid load or an exception.
    ''' </summary>
    Private Function CarregaRelatorio() As Boolean
        CarregaRelatorio = False
        Dim Sql As String
        Dim SQLDataInicio As String
        Dim SQLDataFim As String
        Dim I As Integer

        Try
            ' An invalid period stops here with focus sent back to the start date, before any
            ' selection state is touched.
            If ComCLS.VerificaPeriodoValido(txtDataInicio.Text, txtDataFim.Text) = False Then
                LimpaeFoco(txtDataInicio, False)
                Exit Function
            End If

            SelecaoLoja = ""
            SelecaoLojaC = ""
            'Verifica se o sistema NÃO eh multilojas para pegar a loja pela configuração
            If Licenca_Multilojas = False Then
                ' The parenthesis opened here is closed after the store checks; with ConfigLoja 3
                ' the export tag becomes "LJ03".
                SelecaoLojaC = "(C.Loja = " & ClasseFuncoesGerais.ConfigLoja
                Me.ArmazenaLojaExporta = "LJ" & CDbl(ClasseFuncoesGerais.ConfigLoja).ToString("00")
            Else

                'Verifica se o sistema é multilojas  - Carrega o SelecaoLojaC com a seleção de lojas marcadas no grid de lojas.
                For I = 0 To GridView5.DataRowCount - 1
                    ' The checkbox state is read through its display text, so only rows displaying
                    ' "Checked" count as selected.
                    If GridView5.GetRowCellDisplayText(I, "Marcar") = "Checked" Then
                        If SelecaoLojaC = "" Then
                            ' With stores 1 and 12 checked this yields "(C.Loja = 1 OR C.Loja =
                            ' 12" before the closing parenthesis, and the export tag "LJ01-12";
                            ' codes are placed into the SQL as displayed.
                            SelecaoLojaC = "(C.Loja = " & GridView5.GetRowCellDisplayText(I, "Código Loja")
                            Me.ArmazenaLojaExporta = "LJ" & CDbl(GridView5.GetRowCellDisplayText(I, "Código Loja")).ToString("00")
                        Else
                            SelecaoLojaC &= " OR C.Loja = " & GridView5.GetRowCellDisplayText(I, "Código Loja")
                            Me.ArmazenaLojaExporta &= "-" & CDbl(GridView5.GetRowCellDisplayText(I, "Código Loja")).ToString("00")
                        End If
                    End If
                Next
            End If

            ' No checked store leaves the filter empty, so the query is not run and focus goes to
            ' the store grid.
            If SelecaoLojaC = "" Then
                MontaMsgBox("Escolha alguma loja !", 2, Config.paf_nome)
                LimpaeFoco(GridControlLojas, False)
                Exit Function
            End If
            SelecaoLojaC &= ")"

            arzDataUmRelatorio = txtDataInicio.Text
            arzDataDoisRelatorio = txtDataFim.Text
            ' Slashes are stripped from both date texts, so the tag is "DT", the start digits,
            ' "a", then the end digits.
            ArmazenaDataExporta = "DT" & Replace(txtDataInicio.Text, "/", "") & "a" & Replace(txtDataFim.Text, "/", "")

            ' Same store filter without the alias, for example "(Loja = 1 OR Loja = 12)"; every
            ' "C." in the text is removed.
            SelecaoLoja = Replace(SelecaoLojaC, "C.", "")

            'Atualiza a tela
            lblAguarde.Visible = True
            Me.Cursor = Cursors.WaitCursor
            ' DoEvents lets the waiting label and cursor paint before the query blocks the UI
            ' thread.
            Application.DoEvents()

            ' These values are placed unquoted into the WHERE clause, so any quoting the database
            ' needs must already be in them.
            SQLDataInicio = Formata_Data_Dados_ST(txtDataInicio.Text, "-", False)
            SQLDataFim = Formata_Data_Dados_ST(txtDataFim.Text, "-", False)

            Sql = "SELECT "


            ' Store, cash date, period and register are selected only when they are grouping
            ' levels; the GROUP BY below always lists them all, so each row stays one coupon
            ' whatever is selected.
            If Licenca_Multilojas = True Then
                Sql = Sql & "C.Loja, "
            End If

            If chkDataCaixa.Checked = True Then
                Sql = Sql & "C.[Data Caixa], "
            End If
            If chkPeriodo.Checked = True Then
                Sql = Sql & "C.[Período], "
            End If
            If chkCaixa.Checked = True Then
                Sql = Sql & "C.[Nº Caixa], "
            End If

            Sql = Sql & "	C.[Nº Cupom], "
            Sql = Sql & "	C.[COO], "
            Sql = Sql & "	C.[Ordem Nota Fiscal], "
            Sql = Sql & "	C.[Serie Nota Fiscal], "
            Sql = Sql & "	C.[Subserie Nota Fiscal], "
            ' The coupon's Caixa values are summed and the Saida of matching Conta Corrente
            ' Assinada rows is added, with COALESCE giving 0 when there are none; Caixa rows of 10
            ' and 15 plus a Saida of 5 give 30.
            Sql = Sql & "	SUM(C.[Valor Total]) + COALESCE((SELECT SUM([Saida]) FROM [Conta Corrente Assinada] WHERE [Loja] = C.[Loja] AND [Data Caixa] = C.[Data Caixa] AND [Período] = C.[Período] AND [Nº Caixa] = C.[Nº Caixa] AND [Nº Cupom] = C.[Nº Cupom]), 0) As [Valor Total] "
            Sql = Sql & "FROM "
            Sql = Sql & "	[Caixa] C "
            Sql = Sql & "WHERE "
            ' Sangria and Repique rows are excluded, so only sale rows count toward the totals.
            Sql = Sql & "    C.[Data Caixa] >= " & SQLDataInicio & " AND C.[Data Caixa] <= " & SQLDataFim & " AND " & SelecaoLojaC & " AND C.[Sangria] = 0 AND C.Repique = 0 "
            ' Rows need a COO or a positive fiscal note order; the checks below narrow this to one
            ' kind, and with neither box checked both kinds remain.
            Sql = Sql & "    AND (C.COO is not null Or [Ordem Nota Fiscal] >0) "
            If chkECF.Checked = True Then
                Sql = Sql & "AND [COO] > 0 "
            ElseIf chkModoEmergencial.Checked = True Then
                Sql = Sql & "AND [Ordem Nota Fiscal]>0 "
            End If
            ' Grouping by every key column keeps the correlated subquery valid, because it refers
            ' to store, date, period and register even when those columns are not selected.
            Sql = Sql & "GROUP BY "
            Sql = Sql & "    C.Loja, "
            Sql = Sql & "    C.[Data Caixa], "
            Sql = Sql & "    C.[Período], "
            Sql = Sql & "    C.[Nº Caixa], "
            Sql = Sql & "	C.[Nº Cupom], "
            Sql = Sql & "	C.[COO], "
            Sql = Sql & "	C.[Ordem Nota Fiscal], "
            Sql = Sql & "	C.[Serie Nota Fiscal], "
            Sql = Sql & "	C.[Subserie Nota Fiscal]"

            ' The finished command text is written to a fixed path before it runs.
            GravaArquivoTexto("C:\Ms\Misterchefnet\Comando.txt", Sql)

            ' On failure the message is shown and the function returns False; Finally still hides
            ' the waiting label.
            If CarregaGridTotalLocal(Config.ConexaoDados, GridControl2, Sql, Config.TemWEB) = False Then
                MontaMsgBox("Erro ao carregar grade !", 2, Config.paf_nome)
                Exit Function
            End If

            Me.Cursor = Cursors.Default

            lblAguarde.Visible = False

            ' An empty result is reported to the user but the function still returns True.
            If GridView1.DataRowCount = 0 Then
                MontaMsgBox("Nenhum registro encontrado !", 1, Config.paf_nome)
                LimpaeFoco(txtDataInicio, False)
            End If

            CarregaRelatorio = True

        Catch ex As Exception
            Call ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            Call ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        Finally
            lblAguarde.Visible = False
            Me.Cursor = Cursors.Default
        End Try

    End Function

    Private Sub FRM_Bloqueio2_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            ' Escape closes the form through CloseFRM.
            If e.KeyCode = Keys.Escape Then
                Call CloseFRM()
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
    ''' Each regrouping expands every group, so detail rows are visible without clicking.
    ''' </summary>
    Private Sub GridView1_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView1.EndGrouping
        Try
            GridView1.ExpandAllGroups()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub GridView5_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView5.EndGrouping
        Try
            GridView5.ExpandAllGroups()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Builds a print document around GridControl2 with a title, a header from
    ''' Link_CreateInnerPageHeaderArea, a page-number footer and 5-unit margins, shows a modal
    ''' preview, and returns True only when the preview was shown.
    ''' </summary>
    Private Function PrintRelatorioFRM() As Boolean
        PrintRelatorioFRM = False
        Try

            ' An empty grid stops here, before the wait cursor is set.
            If GridView1.DataRowCount = 0 Then
                MontaMsgBox("Lista sem dados !", 1, Config.paf_nome)
                Exit Function
            End If

            Me.Cursor = Cursors.WaitCursor

            Dim printableComponentLink1 As DevExpress.XtraPrinting.PrintableComponentLink = New DevExpress.XtraPrinting.PrintableComponentLink(New DevExpress.XtraPrinting.PrintingSystem())
            Dim pageHeaderFooter1A As DevExpress.XtraPrinting.PageHeaderFooter
            Dim pageFooterArea1 As DevExpress.XtraPrinting.PageFooterArea

            printableComponentLink1.Component = GridControl2

            If Licenca_Multilojas = False Then
                TituloRelatorio = ArmazenaRelatorio
            Else
                ' The export tag "LJ01-12" becomes " Loja:01-12" in the title, so the title lists
                ' the stores of the last filter run.
                TituloRelatorio = ArmazenaRelatorio & Replace(ArmazenaLojaExporta, "LJ", " Loja:")
            End If

            AddHandler printableComponentLink1.CreateMarginalHeaderArea, AddressOf Link_CreateInnerPageHeaderArea

            pageFooterArea1 = New DevExpress.XtraPrinting.PageFooterArea()
            ' [Page #] is the current page and [Pages #] the page count.
            pageFooterArea1.Content.Add("Página [Page #] of [Pages #]")
            pageFooterArea1.LineAlignment = DevExpress.XtraPrinting.BrickAlignment.Near
            pageHeaderFooter1A = New DevExpress.XtraPrinting.PageHeaderFooter(Nothing, pageFooterArea1)

            ' Figura is set before CreateDocument, which is when the header handler is raised.
            Figura = PictureBox1.Image
            printableComponentLink1.PageHeaderFooter = pageHeaderFooter1A

            printableComponentLink1.Margins.Bottom = 5
            printableComponentLink1.Margins.Top = 5
            printableComponentLink1.Margins.Left = 5
            printableComponentLink1.Margins.Right = 5


            printableComponentLink1.CreateDocument()
            printableComponentLink1.ShowPreviewDialog()
            ' The printing system and link are disposed only after the modal preview closes.
            printableComponentLink1.PrintingSystem.Dispose()
            printableComponentLink1.Dispose()

            PrintRelatorioFRM = True

        Catch ex As Exception

            Call ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            Call ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)

        Finally
            Me.Cursor = Cursors.Default

        End Try

    End Function

    ''' <summary>
    ''' Set on the first Paint so the initial focus is given only once.
    ''' </summary>
    Private FocoInicialDado As Boolean = False

    ''' <summary>
    ''' Paint fires on every repaint; the flag limits the focus call to the first one, after the
    ''' form is shown.
    ''' </summary>
    Private Sub FRM_RelatorioComissoes_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        Try
            If FocoInicialDado Then Exit Sub
            FocoInicialDado = True
            LimpaeFoco(txtDataInicio, False)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btMarcarTodos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btMarcarTodos.Click
        Try
            Call MarcandoGradeLoja()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Sets every store row's Marcar to ArmazenaMarcado and then inverts the flag: with True all
    ''' rows are checked, the button reads "Desmarca Todas" and the next click unchecks them.
    ''' </summary>
    Private Sub MarcandoGradeLoja()
        Try
            Dim I As Integer
            'Marca todos com o Desmarca marcado

            For I = 0 To GridView5.DataRowCount - 1
                GridView5.SetRowCellValue(I, "Marcar", ArmazenaMarcado)
            Next

            If ArmazenaMarcado = True Then
                'Mudar o texto do botao
                btMarcarTodos.Text = "Desmarca Todas"
                'Armazena o proximo procedimento ao clicar
                ArmazenaMarcado = False
            Else
                btMarcarTodos.Text = "Marca Todas"
                ArmazenaMarcado = True
            End If

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' A right click toggles between collapsing and expanding all store groups, with
    ''' ArmazenaExpandeLoja keeping the current state.
    ''' </summary>
    Private Sub GridView5_MouseDown(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles GridView5.MouseDown
        Try
            If e.Button = Windows.Forms.MouseButtons.Right Then
                If ArmazenaExpandeLoja = True Then
                    GridView5.CollapseAllGroups()
                    ArmazenaExpandeLoja = False
                Else
                    GridView5.ExpandAllGroups()
                    ArmazenaExpandeLoja = True
                End If
            End If

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Any of the three grouping checkboxes rebuilds the grid layout.
    ''' </summary>
    Private Sub chkDataCaixa_CheckedChanged(sender As System.Object, e As System.EventArgs) _
                                            Handles chkPeriodo.CheckedChanged, chkDataCaixa.CheckedChanged, chkCaixa.CheckedChanged
        Try
            ConfiguraColuna()

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds grouping in the fixed order store, cash date, period, register, with CntGroup
    ''' numbering only the active levels: multi-store with only period checked gives store level 0
    ''' and period level 1.
    ''' </summary>
    Private Sub ConfiguraColuna()
        Try
            If CarregandoTela = True Then
                Exit Sub
            End If

            lblAguarde.Visible = True
            Me.Cursor = Cursors.WaitCursor
            Application.DoEvents()

            ' Old results are dropped so they never appear under a new layout; the user must
            ' filter again.
            GridControl2.DataSource = Nothing
            ' ClearGrouping removes earlier levels, so a column whose checkbox is now off is not
            ' left grouped.
            GridView1.ClearGrouping()
            GridView1.GroupSummary.Clear()

            Dim CntGroup As Integer = 0
            Dim CntVisible As Integer = 0

            ' The column is made visible for the Group call and hidden afterwards, so it appears
            ' only as a group level.
            If Licenca_Multilojas = True Then
                ColLoja.Visible = True
                ColLoja.GroupIndex = CntGroup
                ColLoja.Group()
                ColLoja.Visible = False
                CntGroup += 1
            Else
                ColLoja.Visible = False
            End If

            If chkDataCaixa.Checked = True Then
                ColDataCaixa.Visible = True
                ColDataCaixa.GroupIndex = CntGroup
                ColDataCaixa.Group()
                ColDataCaixa.Visible = False

                CntGroup += 1

            Else
                ColDataCaixa.Visible = False
            End If

            If chkPeriodo.Checked = True Then
                ColPeriodo.Visible = True
                ColPeriodo.GroupIndex = CntGroup
                ColPeriodo.Group()
                ColPeriodo.Visible = False

                CntGroup += 1

            Else
                ColPeriodo.Visible = False
            End If


            If chkCaixa.Checked = True Then
                ColCaixa.Visible = True
                ColCaixa.GroupIndex = CntGroup
                ColCaixa.Group()
                ColCaixa.Visible = False

                CntGroup += 1

            Else
                ColCaixa.Visible = False
            End If

            ' The six detail columns always take visible positions 0 to 5 in this order.
            ColCupom.VisibleIndex = CntVisible
            CntVisible += 1

            ColCOO.VisibleIndex = CntVisible
            CntVisible += 1

            ColOrdemNotaFiscal.VisibleIndex = CntVisible
            CntVisible += 1

            ColSerieNotaFiscal.VisibleIndex = CntVisible
            CntVisible += 1

            ColSubserieNotaFiscal.VisibleIndex = CntVisible
            CntVisible += 1

            ColValorTotal.VisibleIndex = CntVisible
            CntVisible += 1

            ' Grupos
            GridView1.GroupSummary.Clear()
            ' Each group shows the sum of Valor Total with two decimals.
            GridView1.GroupSummary.Add(DevExpress.Data.SummaryItemType.Sum, "Valor Total", GridView1.Columns("Valor Total"), "{0:n2}")
            GridView1.OptionsView.ShowGroupedColumns = False

            GridView1.RefreshData()

            Application.DoEvents()
        Catch ex As Exception
            Call ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            Call ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        Finally
            lblAguarde.Visible = False
            Me.Cursor = Cursors.Default
        End Try

    End Sub

    Private Sub chkECF_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkECF.CheckedChanged
        Try
            ' Checking ECF unchecks emergency mode (the reverse is handled below), keeping the
            ' coupon filters exclusive while still allowing both to be off.
            If chkECF.Checked = True Then
                chkModoEmergencial.Checked = False
            End If

            ' Clearing the grid forces a new filter so the rows match the chosen coupon type.
            GridControl2.DataSource = Nothing

        Catch ex As Exception

        End Try
    End Sub

    Private Sub chkModoEmergencial_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkModoEmergencial.CheckedChanged
        Try
            If chkModoEmergencial.Checked = True Then
                chkECF.Checked = False
            End If
            GridControl2.DataSource = Nothing

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' The close item leaves through CloseFRM, like the Escape key.
    ''' </summary>
    Private Sub btnFim_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFim.ItemClick
        Try
            Call CloseFRM()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnMenuImprime_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuImprime.ItemClick
        Try
            ' Printing reports its own errors; the result is not used.
            Call PrintRelatorioFRM()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnMenuExportaExcel_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportaExcel.ItemClick
        Try
            If GridView1.DataRowCount > 0 Then
                ' The file name joins the prefix, date tag and store tag from the last filter; the
                ' Excel export receives the grid control, while HTML and TXT receive the view.
                ExportaRelatoriosExcel(Me.GridControl2, "C:\Ms\MisterChefNet\Relatorios\", "RLTCuponsModoEmergencial" & Me.ArmazenaDataExporta & Me.ArmazenaLojaExporta & ".xls", "Arquivos Excel (*.xls)|*.xls")
            Else
                MontaMsgBox("Lista sem dados !", 2, Config.paf_nome)
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnMenuExportaHtml_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportaHtml.ItemClick
        Try
            If GridView1.DataRowCount > 0 Then
                ' Same naming as the Excel export, with the .html extension.
                ExportaRelatoriosHTML(Me.GridView1, "C:\Ms\MisterChefNet\Relatorios\", "RLTCuponsModoEmergencial" & Me.ArmazenaDataExporta & Me.ArmazenaLojaExporta & ".html", "Arquivos Texto (*.html)|*.html")
            Else
                MontaMsgBox("Lista sem dados !", 2, Config.paf_nome)
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnMenuExportaTXT_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportaTXT.ItemClick
        Try
            If GridView1.DataRowCount > 0 Then
                ' Same naming as the other exports, with the .txt extension.
                ExportaRelatoriosTXT(Me.GridView1, "C:\Ms\MisterChefNet\Relatorios\", "RLTCuponsModoEmergencial" & Me.ArmazenaDataExporta & Me.ArmazenaLojaExporta & ".txt", "Arquivos Texto (*.txt)|*.txt", "", True)
            Else
                MontaMsgBox("Lista sem dados !", 2, Config.paf_nome)
            End If

        Catch ex As Exception

        End Try
    End Sub
#End Region 'Fim Functions

End Class
