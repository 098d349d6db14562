' Builds a sold-products report. On load, the form resets the dates, prepares the store selector
' when the multi-store licence is set, and lays out the result grid. Pressing the filter button
' checks the period, sale types and store choice, then builds a grouped SELECT over Produto and
' loads the result into GridControl1; the query's extra columns follow the same checkboxes that
' ConfiguraColunas turns into grid groups. The shared CarregandoTela flag keeps ConfiguraColunas
' idle until PageLoad clears it, and every checkbox change empties the grid so layout and data are
' rebuilt together on the next filter. Loaded rows can then be previewed for printing or exported
' to Excel, text or HTML.
Imports DevExpress.XtraPrinting
Imports System.Windows.Forms

Partial Public Class FRM_RelatorioProdutosVendidos
    Inherits DevExpress.XtraEditors.XtraForm


#Region "Sub Rotinas e Funcoes"

    ''' <summary>
    ''' Closes the form when PageLoad reports failure; DoEvents lets pending window messages run
    ''' after the setup.
    ''' </summary>
    Private Sub FRM_RelatorioProdutosVendidos_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            If PageLoad() = False Then
                Me.Close()
                Exit Sub
            End If

            System.Windows.Forms.Application.DoEvents()

        Catch Ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Returns True only when every setup step completes; any exception is shown and logged and
    ''' leaves False, so the Load handler closes the form.
    ''' </summary>
    Private Function PageLoad() As Boolean

        Dim retorno As Boolean = False

        ' The error context fields are filled before the work so that MontaMsgErro and
        ' MontaInsertErro in the Catch report this routine.
        UsarCLS.RotinaErro = "PageLoad"

        Try

            UsarCLS.FormularioProgramaErro = "Relatorio Comissoes"
            UsarCLS.ExeProgramaErro = "TalraRel"

            LimpaCampos()

            Me.Cursor = Cursors.WaitCursor

            ' The date editors stay disabled while stores and checkboxes are set up and are
            ' enabled again once that finishes.
            txtDataFim.Enabled = False
            txtDataInicio.Enabled = False

            ' With the multi-store licence the store grid is filled, ToNaLoja is applied to its
            ' view, and chkLoja starts checked so results group by store. Without it the store
            ' panel is hidden and the query later uses only the configured store.
            If Licenca_Multilojas = True Then
                chkLoja.Visible = True
                chkLoja.Checked = True
                CarregaLojasRelatorios(GridControlLojas)
                ToNaLoja(GridView5)
            Else
                chkLoja.Visible = False
                chkLoja.Checked = False
                OutlookPanelLojas.Visible = False
            End If

            ' Setting these checkboxes raises their CheckedChanged handler; ConfiguraColunas does
            ' nothing while CarregandoTela is True, so the layout is built once at the end
            ' instead.
            chkGrupo.Checked = True
            chkSubgrupo.Checked = True

            txtDataFim.Enabled = True
            txtDataInicio.Enabled = True

            ' The courtesy checkbox is only offered when the exclusive-courtesy configuration is
            ' on.
            If UsarCLS.Config_Vendas_Cortesia_Exclusiva = False Then
                ChkCortesias.Visible = False
            End If

            ' Clearing the flag before the call lets ConfiguraColunas actually rebuild the
            ' grouping.
            CarregandoTela = False

            ConfiguraColunas()

            Me.Cursor = Cursors.Default

            retorno = True

        Catch Ex As Exception
            UsarCLS.MontaMsgErro(Ex.Message, True)
            UsarCLS.MontaInsertErro(Ex.Message)

        Finally
            Me.Cursor = Cursors.Default
        End Try

        Return retorno

    End Function

    ''' <summary>
    ''' The short date string is converted back to a date, so both editors start at today with no
    ''' time part.
    ''' </summary>
    Private Sub LimpaCampos()
        Try
            txtDataInicio.DateTime = Now.ToShortDateString()
            txtDataFim.DateTime = Now.ToShortDateString()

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
    ''' Returns True once the query ran and the grid was loaded, even when no rows came back; any
    ''' validation failure leaves the Try early with False.
    ''' </summary>
    Private Function CarregaRelatorio() As Boolean
        Dim retorno As Boolean = False

        Dim selComand As String

        UsarCLS.RotinaErro = "ModoCarregamentoGrade1"

        Try

            ' An invalid period moves focus to the start date and stops before anything is built.
            If UsarCLS.VerificaPeriodoValido(txtDataInicio.Text, txtDataFim.Text) = False Then
                txtDataInicio.Focus()
                Exit Try
            End If

            ' Having all three sale types unchecked is rejected; each unchecked type later becomes
            ' an exclusion filter in the WHERE clause.
            If chkPED.Checked = False And chkCNFM.Checked = False And chkECF.Checked = False Then
                MsgBox("Ao menos uma das opções de venda deve permanecer marcado (ECF, PED, CNFM)", 64, UsarCLS.paf_nome)
                Exit Try
            End If

            ' Both store filters are form-level fields, so they are reset here and rebuilt from
            ' scratch on each run.
            SelecaoLojasC = ""
            SelecaoLojas = ""


            If Licenca_Multilojas Then
                Dim i As Integer
                ' Each row whose Marcar cell displays exactly "Checked" adds its store code as an
                ' OR term. With stores 1 and 3 checked, the text becomes "(C.Loja =1 or C.Loja =3"
                ' before the closing parenthesis is appended.
                For i = 0 To GridView5.DataRowCount - 1
                    If GridView5.GetRowCellDisplayText(i, "Marcar") = "Checked" Then
                        If SelecaoLojasC = "" Then
                            SelecaoLojasC = "(C.Loja =" & GridView5.GetRowCellDisplayText(i, "Código Loja")
                        Else
                            SelecaoLojasC = SelecaoLojasC + " or C.Loja =" & GridView5.GetRowCellDisplayText(i, "Código Loja")
                        End If
                    End If
                Next
            Else
                ' Without the multi-store licence the filter always holds the single configured
                ' store, so it is never empty here.
                SelecaoLojasC = "(C.Loja =" & UsarCLS.ConfigLoja
            End If

            ' An empty filter means no store row was checked in multi-store mode, so the user is
            ' sent back to the store grid.
            If SelecaoLojasC = "" Then
                MontaMsgBox("Escolha alguma loja !", 2, UsarCLS.paf_nome)
                GridControlLojas.Focus()
                Exit Try
            Else
                SelecaoLojasC = SelecaoLojasC + ")"
                ' Replace, starting at position 1, removes every "C." prefix, so the example
                ' becomes "(Loja =1 or Loja =3)". That is the form used in the WHERE clause below.
                SelecaoLojas = Replace(SelecaoLojasC, "C.", "", 1)
            End If

            PbAguarde.Visible = True

            Me.Cursor = Cursors.WaitCursor

            Application.DoEvents()

            ' The typed dates are reformatted by Formata_Data_Dados_ST and then concatenated
            ' directly into the SQL text, so its output must already be a usable SQL literal.
            arzDataUmRelatorio = Formata_Data_Dados_ST(txtDataInicio.Text)
            arzDataDoisRelatorio = Formata_Data_Dados_ST(txtDataFim.Text)

            ' The SELECT list always holds code, name, summed quantity, summed quantity times
            ' price, and unit. Each checked grouping box appends its column here and the same
            ' column to the GROUP BY further down. The two lists must stay in step, or a selected
            ' column would not be grouped and the query would fail.
            selComand = "SELECT"
            selComand = selComand + "    [Código Produto]," & vbNewLine
            selComand = selComand + "    [Nome Produto], " & vbNewLine
            selComand = selComand + "    SUM(Quantidade) 'Quantidade'," & vbNewLine
            selComand = selComand + "    SUM(Quantidade * Preço) 'Valor'," & vbNewLine
            selComand = selComand + "    Unidade"
            If chkGrupo.Checked Then
                selComand = selComand + "," & vbNewLine
                selComand = selComand + "    Grupo"
            End If
            If chkSubgrupo.Checked Then
                selComand = selComand + "," & vbNewLine
                selComand = selComand + "    Subgrupo"
            End If
            If ChkFornecedor.Checked Then
                selComand = selComand + "," & vbNewLine
                selComand = selComand + "     Fornecedor"
            End If
            If ChkSetor.Checked Then
                selComand = selComand + "," & vbNewLine
                selComand = selComand + "    Setor"
            End If
            If chkPeriodo.Checked Then
                selComand = selComand + "," & vbNewLine
                selComand = selComand + "    Período"
            End If
            If chkLoja.Checked Then
                selComand = selComand + "," & vbNewLine
                selComand = selComand + " Loja"
            End If
            selComand = selComand + vbNewLine
            selComand = selComand + " FROM " & vbNewLine
            selComand = selComand + "    Produto" & vbNewLine
            selComand = selComand + " WHERE" & vbNewLine
            ' Only rows with Composição = 0 are counted; a checked Cortesias box also drops rows
            ' whose Cortesia is not 0.
            selComand = selComand + "    Composição = 0" & vbNewLine
            If ChkCortesias.Checked Then
                selComand = selComand + " AND Cortesia = 0 " & vbNewLine
            End If

            ' Each unchecked sale type adds a filter that keeps only rows whose document number
            ' for that type is empty or null. For example, with only PED checked, rows must have
            ' an empty COO and an empty Nº NF. When all three are checked no filter is added.
            If (Not chkECF.Checked) Or (Not chkPED.Checked) Or (Not chkCNFM.Checked) Then  'Se algum dos 3 nao estiver marcado executa este script, caso contrario, pula para a proxima instrução
                If chkECF.Checked = False Then
                    selComand = selComand + " AND   ([COO] = '' or [COO] is null)" & vbNewLine
                End If

                If chkPED.Checked = False Then
                    selComand = selComand + " AND   ([Nº NFD] = '' or [Nº NFD] IS NULL)" & vbNewLine
                End If

                If chkCNFM.Checked = False Then
                    selComand = selComand + "  AND  ([Nº NF]= '' or [Nº NF] IS NULL)" & vbNewLine
                End If
            End If

            ' Both date bounds are inclusive. SelecaoLojas is already wrapped in parentheses, so
            ' its OR terms do not bind with the preceding ANDs.
            selComand = selComand + " AND [Data Caixa] >= " & arzDataUmRelatorio & " AND [Data Caixa] <= " & arzDataDoisRelatorio & " AND " & SelecaoLojas
            selComand = selComand + " GROUP BY [Código Produto], [Nome Produto], Unidade"

            If chkGrupo.Checked Then
                selComand = selComand + ", Grupo"
            End If
            If chkSubgrupo.Checked Then
                selComand = selComand + ", Subgrupo"
            End If
            If ChkFornecedor.Checked Then
                selComand = selComand + ", Fornecedor"
            End If
            If ChkSetor.Checked Then
                selComand = selComand + ", Setor"
            End If
            If chkPeriodo.Checked Then
                selComand = selComand + ", Período"
            End If
            If chkLoja.Checked Then
                selComand = selComand + ", Loja"
            End If

            ' The final command text is saved to a file through GravaArquivoTexto before it is
            ' run.
            UsarCLS.GravaArquivoTexto("C:\Ms\Misterchefnet\Comando.txt", selComand)

            ' A False result from CarregaGridTotalLocal shows an error and returns False without
            ' reaching the empty-result message.
            If CarregaGridTotalLocal(ConexaoFuncoesDados, GridControl1, selComand, UsarCLS.TemWEB) = False Then
                MontaMsgBox("Erro ao carregar grade !", 2, UsarCLS.paf_nome)
                Exit Try
            End If

            Me.Cursor = Cursors.Default

            PbAguarde.Visible = False
            ' An empty result still counts as success; the user is only told that nothing matched.
            If GridView2.DataRowCount = 0 Then
                MontaMsgBox("Nenhum registro encontrado !", 1, UsarCLS.paf_nome)
                txtDataInicio.Focus()
            End If

            retorno = True

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        Finally
            PbAguarde.Visible = False
            Me.Cursor = Cursors.Default
        End Try

        Return retorno

    End Function

    ''' <summary>
    ''' Escape closes the form; the handler then stops without further processing.
    ''' </summary>
    Private Sub FRM_Bloqueio2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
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

    Private Sub PbMenuImprimeProdutos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuImprimeProdutos.Click
        Try
            PrintRelatorio()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub PbMenuImprimeProdutos40Col_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuImprimeProdutos40Col.Click
        Try
            ' The 40-column print passes a fixed section name, the configuration file path and
            ' this terminal's number to PrintProdutoVendido. Unlike the other menu actions, it
            ' does not check here for loaded rows.
            PrintProdutoVendido("CAIXA", "C:\Ms\Misterchefnet\Misterchefnet.ini", UsarCLS.TerminalNumero)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub PbMenuExportarExcel_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles PbMenuExportaExcel.Click
        Try
            ' Each of the three export actions refuses to run on an empty grid. Otherwise it hands
            ' the grid, a fixed folder, a file name and a dialog filter to the shared export
            ' routine.
            If GridView2.DataRowCount = 0 Then
                MontaMsgBox("Lista sem dados !", 1, UsarCLS.paf_nome)
                Exit Sub
            End If

            ExportaRelatoriosExcel(GridControl1, "C:\Ms\MisterChefNet\Relatorios\", "RelatoriosVendaProdutos.xls", "Arquivos Excel (*.xls)|*.xls")

        Catch ex As Exception
        End Try
    End Sub

    Private Sub PbMenuExportarTXT_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles PbMenuExportaTXT.Click
        Try
            If GridView2.DataRowCount = 0 Then
                MontaMsgBox("Lista sem dados !", 1, UsarCLS.paf_nome)
                Exit Sub
            End If

            ExportaRelatoriosTXT(GridView2, "C:\Ms\MisterChefNet\Relatorios\", "RelatoriosVendaProdutos.txt", "Arquivos Texto (*.txt)|*.txt", "", True)

        Catch ex As Exception
        End Try
    End Sub

    Private Sub PbMenuExportarHtml_Click(ByVal sender As Object, ByVal e As EventArgs) Handles PbMenuExportaHTML.Click
        Try
            If GridView2.DataRowCount = 0 Then
                MontaMsgBox("Lista sem dados !", 1, UsarCLS.paf_nome)
                Exit Sub
            End If


            ExportaRelatoriosHTML(GridView2, "C:\Ms\MisterChefNet\Relatorios\", "RelatoriosVendaProdutos.html", "Arquivos Texto (*.html)|*.html")

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Groups are expanded whenever grouping changes, so the report shows fully expanded after
    ''' ConfiguraColunas regroups the columns.
    ''' </summary>
    Private Sub GridView2_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView2.EndGrouping
        Try
            GridView2.ExpandAllGroups()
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
    ''' Returns True after the preview dialog closes; an empty grid shows a message and returns
    ''' False.
    ''' </summary>
    Private Function PrintRelatorio() As Boolean
        Dim retorno As Boolean = False

        UsarCLS.RotinaErro = "PrintRelatorio"

        Try

            If GridView2.DataRowCount = 0 Then
                MontaMsgBox("Lista sem dados !", 1, UsarCLS.paf_nome)
                Exit Try
            End If

            Cursor.Current = Cursors.WaitCursor

            ' The link prints GridControl1 as currently laid out, including its grouping, through
            ' its own PrintingSystem, which is disposed after the preview.
            Dim Link As New PrintableComponentLink(New PrintingSystem())
            Link.Component = GridControl1

            ' TituloRelatorio, the two date fields and Figura are assigned before CreateDocument,
            ' which raises CreatePageHeaderArea and so runs the shared header handler with these
            ' values. The dates here are the text as typed, replacing the formatted values
            ' CarregaRelatorio stored.
            TituloRelatorio = "Venda de Produtos"

            arzDataUmRelatorio = txtDataInicio.Text
            arzDataDoisRelatorio = txtDataFim.Text

            AddHandler Link.CreatePageHeaderArea, AddressOf FuncoesDados.Link_CreatePageHeaderArea

            Dim pageHeaderArea As PageHeaderArea = Nothing
            Dim pageFooterArea As New PageFooterArea(), pageHF As PageHeaderFooter

            ' [Page #] and [Pages #] are filled with the current page and the total page count.
            pageFooterArea.Content.Add("Página [Page #] of [Pages #]")
            pageFooterArea.LineAlignment = BrickAlignment.Near
            pageHF = New PageHeaderFooter(pageHeaderArea, pageFooterArea)

            Figura = PictureBox1.Image

            Link.PageHeaderFooter = pageHF
            Link.Margins.Bottom = 70
            Link.Margins.Top = 110

            Link.CreateDocument()

            ' ShowPreviewDialog is modal, so the printing system and link are disposed only after
            ' the user closes the preview.
            Link.ShowPreviewDialog()
            Link.PrintingSystem.Dispose()
            Link.Dispose()

            retorno = True

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        Finally
            Me.Cursor = Cursors.Default
        End Try

        Return retorno

    End Function

    ''' <summary>
    ''' The handler detaches itself on the first paint, so focus moves to the start date only once,
    ''' after the form is first drawn.
    ''' </summary>
    Private Sub FRM_RelatorioProdutosVendidos_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        Try
            RemoveHandler Me.Paint, AddressOf FRM_RelatorioProdutosVendidos_Paint
            txtDataInicio.Focus()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' A right click toggles the store groups between all collapsed and all expanded; ExpandirLojas
    ''' remembers which state was applied last.
    ''' </summary>
    Private Sub GridView5_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GridView5.MouseDown
        Try
            If e.Button = (Windows.Forms.MouseButtons.Right) Then
                If ExpandirLojas Then
                    Me.GridView5.CollapseAllGroups()
                    ExpandirLojas = False
                Else
                    Me.GridView5.ExpandAllGroups()
                    ExpandirLojas = True
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Any grouping or courtesy checkbox change reruns ConfiguraColunas. That also clears the
    ''' loaded data, so the filter must be pressed again to see results.
    ''' </summary>
    Private Sub ChkFornecedor_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkFornecedor.CheckedChanged, ChkCortesias.CheckedChanged, chkPeriodo.CheckedChanged, chkLoja.CheckedChanged, chkGrupo.CheckedChanged, chkSubgrupo.CheckedChanged, ChkSetor.CheckedChanged
        Try
            ConfiguraColunas()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds the grid grouping from the checkboxes in the fixed order store, sector, period,
    ''' supplier, group, subgroup, regardless of the order columns appear in the query. Each checked
    ''' column gets the next group index: with only store and group checked, ColLoja gets 0 and
    ''' ColGrupo gets 1.
    ''' </summary>
    Private Sub ConfiguraColunas()
        Try

            If CarregandoTela = False Then

                PbAguarde.Visible = True
                Me.Cursor = Cursors.WaitCursor
                Application.DoEvents()

                ' The data source is removed and the old grouping cleared first, so the grid stays
                ' empty after every layout change until the report is loaded again.
                GridControl1.DataSource = Nothing
                GridView2.ClearGrouping()

                Dim NumberGroup As Integer = 0

                Dim NumberVisibleIndex As Integer = 0

                ' Loja
                If chkLoja.Checked = True Then
                    ' The column is visible only while it is being grouped and is then hidden, so
                    ' it appears as group rows rather than as a data column.
                    ColLoja.Visible = True
                    ColLoja.GroupIndex = NumberGroup
                    ColLoja.Group()
                    ColLoja.Visible = False
                    NumberGroup += 1
                Else
                    ColLoja.Visible = False
                End If

                ' Setor
                If ChkSetor.Checked = True Then
                    ColSetor.Visible = True
                    ColSetor.GroupIndex = NumberGroup
                    ColSetor.Group()
                    ColSetor.Visible = False
                    NumberGroup += 1
                Else
                    ColSetor.Visible = False
                End If

                ' Período
                If chkPeriodo.Checked = True Then
                    ColPeriodo.Visible = True
                    ColPeriodo.GroupIndex = NumberGroup
                    ColPeriodo.Group()
                    ColPeriodo.Visible = False
                    NumberGroup += 1
                Else
                    ColPeriodo.Visible = False
                End If

                ' Fornecedor
                If ChkFornecedor.Checked = True Then
                    ColFornecedor.Visible = True
                    ColFornecedor.GroupIndex = NumberGroup
                    ColFornecedor.Group()
                    ColFornecedor.Visible = False
                    NumberGroup += 1
                Else
                    ColFornecedor.Visible = False
                End If

                'Grupo
                If chkGrupo.Checked = True Then
                    ColGrupo.Visible = True
                    ColGrupo.GroupIndex = NumberGroup
                    ColGrupo.Group()
                    ColGrupo.Visible = False
                    NumberGroup += 1
                Else
                    ColGrupo.Visible = False
                End If

                ' Subgrupo
                If chkSubgrupo.Checked = True Then
                    ColSubgrupo.Visible = True
                    ColSubgrupo.GroupIndex = NumberGroup
                    ColSubgrupo.Group()
                    ColSubgrupo.Visible = False
                    NumberGroup += 1
                Else
                    ColSubgrupo.Visible = False
                End If

                ' The five detail columns always take visible positions 0 to 4 in this order,
                ' whatever grouping is active.
                ColCodigo.VisibleIndex = NumberVisibleIndex
                NumberVisibleIndex += 1
                ColProduto.VisibleIndex = NumberVisibleIndex
                NumberVisibleIndex += 1
                ColQuantidade.VisibleIndex = NumberVisibleIndex
                NumberVisibleIndex += 1
                ColUnidade.VisibleIndex = NumberVisibleIndex
                NumberVisibleIndex += 1
                ColValor.VisibleIndex = NumberVisibleIndex
                NumberVisibleIndex += 1

                ' Hiding grouped columns keeps the group fields out of the detail rows.
                Me.GridView2.OptionsView.ShowGroupedColumns = False
                GridView2.RefreshData()
                Application.DoEvents()

            End If


        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        Finally
            PbAguarde.Visible = False
            Me.Cursor = Cursors.Default
        End Try
    End Sub

#End Region
End Class
