' Shows an automatic-debit report in a grid. On load the form resets the dates, fills the store
' grid (only under a multi-store licence) and the account grid, and the filter button turns the
' user's choices into a stored-procedure call whose table becomes the grid's source. Validacoes
' must run before the query, because it fills the shared SelecaoLojas and SelecaoContas strings
' that Filtrar reads. The grouping check boxes rebuild the result grid's groups, and the print and
' export menu items act on that grid only when it holds rows. The flags MarcarTodos and
' MarcarTodos2 persist between clicks and decide whether the next "mark all" click checks or
' unchecks.
Imports ClassesMisterChefNet
Imports ClassesMisterChefNet.ClasseFuncoesGerais
Imports ClassesMisterChefNet.Configuracoes

Partial Public Class FRM_RelatorioDebitoAutomatico
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Returns True only when every step finishes without an exception; the Load handler closes the
    ''' form when it gets False, so any failure here keeps the form from opening.
    ''' </summary>
    Private Function PageLoad() As Boolean
        PageLoad = False

        Try
            ' These error-context globals are assigned before any other work, so every failure
            ' later in the load happens with them already set.
            ClasseFuncoesGerais.FormularioProgramaErro = "Fluxo de caixa"
            ClasseFuncoesGerais.ExeProgramaErro = "Mister Chef Principal"

            ' LimpaCampos runs before and after the grids are loaded, so loading ends with an
            ' empty result grid and both dates set to today.
            Call LimpaCampos()

            Me.Cursor = Cursors.WaitCursor

            ' Without the multi-store licence the store panel is hidden, and Validacoes then uses
            ' the default store instead of reading this grid.
            If Licenca_Multilojas = True Then
                Call CarregaLojasRelatorios(Me.GridControlLojas)
            Else
                Me.OutlookPanelLojas.Visible = False
            End If

            ' The account list is loaded for the default store whether or not the multi-store
            ' licence is active.
            Call CarregaContasRelatorios(Me.GridControlContas, ComCLS.ConfigLojaPadrao)

            Call LimpaCampos()

            Me.Cursor = Cursors.Default

            PageLoad = True
            ' InicioTela is set only on the success path, after PageLoad has already become True.
            InicioTela = True

        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            ' Insere o Erro no sistema
            MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Clears the previous result and puts both date editors back to today; ToShortDateString is
    ''' converted back to a date, so the time of day is dropped.
    ''' </summary>
    Private Sub LimpaCampos()
        Try
            Me.GridDados.DataSource = Nothing

            Me.txtDataFim.Enabled = True
            Me.txtDataInicio.Enabled = True
            Me.txtDataInicio.DateTime = Now.ToShortDateString
            Me.txtDataFim.DateTime = Now.ToShortDateString

            Me.txtDataInicio.Focus()
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            ' Insere o Erro no sistema
            MontaInsertErro(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Any exception while clearing or closing is swallowed, so the form stays open if Close fails.
    ''' </summary>
    Private Sub FechaTela()
        Try
            LimpaCampos()
            Me.Close()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub FRM_Fluxo_Caixa_Load(ByVal sender As System.Object, _
    ByVal e As System.EventArgs) Handles MyBase.Load

        DevExpress.Skins.SkinManager.Default.RegisterAssembly(GetType(DevExpress.UserSkins.TaldaviaMisterChefSkindefault).Assembly)
        ' A failed PageLoad closes the form before DoEvents runs.
        If Not PageLoad() Then
            Me.Close()
            Exit Sub
        End If
        Application.DoEvents()
    End Sub

    Private Sub GridView2_EndGrouping(ByVal sender As Object, _
    ByVal e As System.EventArgs)
        gvDados.ExpandAllGroups()
    End Sub

    Private Sub gvLojas_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs)
        gvLojas.ExpandAllGroups()
    End Sub

    ''' <summary>
    ''' With no rows it only shows a message. Otherwise it builds a printable link over GridDados
    ''' with a page-number footer and a header drawn by Link_CreateInnerPageHeaderArea.
    ''' </summary>
    Public Sub ImprimeFluxo(ByVal Impresso As Boolean, ByVal Titulo As String)
        Dim Grafico As DevExpress.XtraPrinting.BrickGraphics

        If gvDados.DataRowCount = 0 Then
            MsgBox("Não existem dados !", MsgBoxStyle.Information, Config.paf_nome)
            Exit Sub
        End If

        Cursor.Current = Cursors.WaitCursor

        Try

            Dim Link As New DevExpress.XtraPrinting.PrintableComponentLink(New DevExpress.XtraPrinting.PrintingSystem)

            Link.Component = GridDados

            ' The title, both date texts and the logo image go into shared variables before
            ' CreateDocument, which is when the header handler is raised.
            TituloRelatorio = Titulo


            arzDataUmRelatorio = txtDataInicio.Text
            arzDataDoisRelatorio = txtDataFim.Text
            AddHandler Link.CreateMarginalHeaderArea, AddressOf Link_CreateInnerPageHeaderArea

            Dim footerArea As New DevExpress.XtraPrinting.PageFooterArea()

            ' The printing system fills in the [Page #] and [Pages #] placeholders on each page.
            footerArea.Content.Add("Página [Page #] of [Pages #]")
            footerArea.LineAlignment = DevExpress.XtraPrinting.BrickAlignment.Near

            ' The header area is Nothing, so only the footer comes from this object; the header
            ' comes from the event handler.
            Dim footer As New DevExpress.XtraPrinting.PageHeaderFooter(Nothing, footerArea)

            Figura = PictureBox1.Image

            Link.PageHeaderFooter = footer
            Link.Margins.Bottom = 5
            Link.Margins.Top = 5
            Link.Margins.Left = 10
            Link.Margins.Right = 10
            Link.Landscape = False

            ' Disables the margins warning message
            Link.PrintingSystem.ShowMarginsWarning = False

            Link.CreateDocument()

            ' A print dialog opens only when Impresso is True and a printer name is set; every
            ' other case shows the preview. The menu item passes False, so it always previews.
            If Impresso = True Then
                If ImpressoraEscolhida <> "" Then
                    Link.PrintDlg()
                Else
                    Link.ShowPreviewDialog()
                End If
            Else
                Link.ShowPreviewDialog()
            End If

            ' The handler is removed and the link and its printing system are disposed only after
            ' the dialog closes.
            RemoveHandler Link.CreateMarginalHeaderArea, AddressOf Link_CreateInnerPageHeaderArea
            Link.PrintingSystem.Dispose()
            Link.Dispose()

        Catch ex As Exception
            MsgBox("Erro: " & ex.Message)
        End Try

        Cursor.Current = Cursors.Default
    End Sub

    Private Sub btMarcarTodos_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Call MarcaDesmarca()
    End Sub

    ''' <summary>
    ''' Writes the current flag into every store row's Marcar cell, then flips the flag and the
    ''' button caption, so the flag always holds the value the next call will apply. When the store
    ''' panel is visible it also adds result columns for the checked stores.
    ''' </summary>
    Public Sub MarcaDesmarca()
        Dim cont As Integer

        For cont = 0 To gvLojas.DataRowCount - 1
            gvLojas.SetRowCellValue(cont, "Marcar", MarcarTodos)
        Next
        If MarcarTodos = True Then
            btMarcarTodasLoja.Text = "Desmarcar todos"
            MarcarTodos = False
            If Me.OutlookPanelLojas.Visible = True Then Call AdicionaColunasLojas()
        Else
            btMarcarTodasLoja.Text = "Marcar todos"
            MarcarTodos = True
            If Me.OutlookPanelLojas.Visible = True Then Call AdicionaColunasLojas()
        End If
    End Sub

    Private Sub StiButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        AdicionaColunasLojas()
    End Sub

    ''' <summary>
    ''' Adds one result column per checked store row. For example, with stores 3 and 8 checked, the
    ''' column "Loja3" gets VisibleIndex 2 and "Loja8" gets 3. Later assignments win, so the header
    ''' ends left-aligned (Near) and the column ends editable, because ReadOnly is reset to False.
    ''' </summary>
    Public Sub AdicionaColunasLojas()
        Dim cont As Integer
        Dim i As Integer
        Dim column As DevExpress.XtraGrid.Columns.GridColumn

        cont = 0
        i = 1

        For cont = 0 To gvLojas.DataRowCount - 1
            ' A row counts as chosen only when the Marcar cell's display text is exactly
            ' "Checked"; Validacoes uses the same test.
            If gvLojas.GetRowCellDisplayText(cont, "Marcar") = "Checked" Then
                column = gvDados.Columns.Add()
                column.FieldName = "Loja" & gvLojas.GetRowCellDisplayText(cont, "Código Loja")
                column.Name = "Loja" & gvLojas.GetRowCellDisplayText(cont, "Código Loja")
                column.Caption = gvLojas.GetRowCellDisplayText(cont, "Código Loja")
                column.AppearanceCell.Options.UseTextOptions = True
                column.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
                column.AppearanceHeader.Options.UseTextOptions = True
                column.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far

                column.AppearanceCell.Font = New System.Drawing.Font("Arial", 6.75)
                column.AppearanceCell.Options.UseFont = True

                column.AppearanceCell.Options.UseTextOptions = True


                column.AppearanceHeader.Options.UseTextOptions = True
                column.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
                column.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap

                column.OptionsColumn.ReadOnly = True

                column.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
                column.OptionsColumn.AllowIncrementalSearch = False
                column.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
                column.OptionsColumn.AllowMove = True
                column.OptionsColumn.AllowEdit = True
                column.OptionsColumn.ReadOnly = False


                column.Visible = True
                column.Width = 45
                column.VisibleIndex = 1 + i
                i = i + 1
            End If
        Next
        ' SelecionouLojas becomes True even when no row was checked and no column was added.
        SelecionouLojas = True
    End Sub

    ''' <summary>
    ''' This is the toggle wired to the store button. It does the same flip as MarcaDesmarca but
    ''' adds no columns, and uses "Todas" captions.
    ''' </summary>
    Private Sub btMarcarTodos_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btMarcarTodasLoja.Click
        Dim cont As Integer

        For cont = 0 To gvLojas.DataRowCount - 1
            gvLojas.SetRowCellValue(cont, "Marcar", MarcarTodos)
        Next

        If MarcarTodos = True Then
            Me.btMarcarTodasLoja.Text = "Desmarcar Todas"
            MarcarTodos = False
        Else
            MarcarTodos = True
            Me.btMarcarTodasLoja.Text = "Marcar Todas"
        End If

    End Sub

    ''' <summary>
    ''' The account grid keeps its own flag, MarcarTodos2, so toggling stores and accounts do not
    ''' affect each other.
    ''' </summary>
    Private Sub btnMarcarTodasContas_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMarcarTodasContas.Click
        Dim cont As Integer

        For cont = 0 To gvContas.DataRowCount - 1
            gvContas.SetRowCellValue(cont, "Marcar", MarcarTodos2)
        Next

        If MarcarTodos2 = True Then
            Me.btnMarcarTodasContas.Text = "Desmarcar Todas"
            MarcarTodos2 = False
        Else
            MarcarTodos2 = True
            Me.btnMarcarTodasContas.Text = "Marcar Todas"
        End If

    End Sub

    ''' <summary>
    ''' A right click collapses or expands every store group, and ExpandirLojas remembers which
    ''' state was applied last.
    ''' </summary>
    Private Sub gvLojas_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Try
            If e.Button = Windows.Forms.MouseButtons.Right Then
                If ExpandirLojas Then
                    gvLojas.CollapseAllGroups()
                    ExpandirLojas = False
                Else
                    gvLojas.ExpandAllGroups()
                    ExpandirLojas = True
                End If
            End If
        Catch ex As Exception
        End Try

    End Sub

    Private Sub btnFim_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFim.ItemClick
        Try
            ' Answering No leaves the form open and untouched.
            If MsgBox("Encerrar esta tela?", MsgBoxStyle.Information + MsgBoxStyle.YesNo, Config.paf_nome) = MsgBoxResult.No Then Exit Sub

            FechaTela()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnMenuImprimefluxo_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuImprime.ItemClick
        Try
            ImprimeFluxo(False, "Débito Automático")

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Exports go to a fixed folder and file name; Excel receives the GridDados control, while the
    ''' HTML and TXT exports receive the gvDados view.
    ''' </summary>
    Private Sub btnMenuExportaExcel_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportaExcel.ItemClick
        Try
            If gvDados.DataRowCount = 0 Then
                MsgBox("Não existem dados !", MsgBoxStyle.Information, Config.paf_nome)
                Exit Sub
            End If

            ExportaRelatoriosExcel(GridDados, "C:\Ms\MisterChefNet\Relatorios\", "RelatoriosVendaProdutos.xls", "Arquivos Excel (*.xls)|*.xls")

        Catch ex As Exception
            Me.Cursor = Cursors.Default
            MontaMsgErro(ex.Message, True)
        End Try
    End Sub

    Private Sub btnMenuExportaHtml_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportaHtml.ItemClick

        If gvDados.DataRowCount = 0 Then
            MsgBox("Não existem dados !", MsgBoxStyle.Information, Config.paf_nome)
            Exit Sub
        End If

        Try
            ExportaRelatoriosHTML(gvDados, "C:\Ms\MisterChefNet\Relatorios\", "RelatoriosVendaProdutos.html", "Arquivos Texto (*.html)|*.html")

        Catch ex As Exception
            Me.Cursor = Cursors.Default
            MontaMsgErro(ex.Message, True)

        End Try
    End Sub

    Private Sub btnMenuExportaTXT_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportaTxt.ItemClick

        If gvDados.DataRowCount = 0 Then
            MsgBox("Não existem dados !", MsgBoxStyle.Information, Config.paf_nome)
            Exit Sub
        End If

        Try
            ExportaRelatoriosTXT(gvDados, "C:\Ms\MisterChefNet\Relatorios\", "RelatoriosVendaProdutos.txt", "Arquivos Texto (*.txt)|*.txt", "", True)

        Catch ex As Exception
            Me.Cursor = Cursors.Default
            MontaMsgErro(ex.Message, True)

        End Try

    End Sub

    Private Sub btFiltrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btFiltrar.Click
        Call Filtrar()
    End Sub

    ''' <summary>
    ''' Runs the checks, then formats nine positional arguments into the EXEC text. Their order must
    ''' match the procedure's parameter order. For example, stores "1, 4" and account "7" are the
    ''' first two arguments and the default store is the third.
    ''' </summary>
    Private Sub Filtrar()
        Try
            If Not Validacoes() Then
                Exit Sub
            End If

            Dim Sql As String = _
            "EXEC Proc_Rel_87_DebitoAutomatico {0}, {1}, {2}, {3}, {4}, {5}, {6}, {7}, {8}"

            Sql = String.Format(Sql, _
                                Util.Conversoes.Converters.C_strCampo(SelecaoLojas, False, 1, False), _
                                Util.Conversoes.Converters.C_strCampo(SelecaoContas, False, 1, False), _
                                ComCLS.ConfigLojaPadrao, _
                                Util.Data.banco(txtDataInicio.Text, False), _
                                Util.Data.banco(txtDataFim.Text, False), _
                                Util.Booleano.banco(chkDataRemessa.Checked), _
                                Util.Booleano.banco(chkDataVencimento.Checked), _
                                Util.Booleano.banco(chkConciliado.Checked), _
                                Util.Booleano.banco(chkNaoConciliado.Checked) _
                                )

            Dim dt As DataTable = ComCLS.GetDataTable(Configuracoes.Config.ConexaoDados, Sql, True)

            ' The table is bound before the row check, so an empty result still replaces any
            ' previous rows and then shows the "no record" message.
            Me.GridDados.DataSource = dt

            If dt.Rows.Count = 0 Then
                MessageBox.Show(Me, "Nenhum Registro Encontrado!", Config.paf_nome, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return
            End If

        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            ' Insere o Erro no sistema
            MontaInsertErro(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Checks run in order and stop at the first failure, showing its message and returning False.
    ''' An end date equal to the start date is accepted; only an earlier end date is rejected.
    ''' </summary>
    Private Function Validacoes() As Boolean
        Dim cont As Integer

        If C_Date(Me.txtDataFim.Text) < C_Date(txtDataInicio.Text) Then
            MessageBox.Show(Me, "A Data Fim não pode ser menor que a Data Inicio.", Config.paf_nome, MessageBoxButtons.OK, MessageBoxIcon.Information)

            Return False
        End If

        ' The date-type handlers below make these two boxes exclusive, so this only catches the
        ' case where both are unchecked.
        If chkDataRemessa.Checked = False And chkDataVencimento.Checked = False Then
            MessageBox.Show(Me, "Selecione ao menos um tipo de filtro: " & vbNewLine & "DATA REMESSA ou DATA VALIDADE", Config.paf_nome, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return False
        End If

        If chkConciliado.Checked = False And chkNaoConciliado.Checked = False Then
            MessageBox.Show(Me, "Selecione ao menos um tipo de filtro: " & vbNewLine & "CONCILIADO ou NÃO CONCILIADO", Config.paf_nome, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return False
        End If

        ' The selection strings are rebuilt from scratch on every call, so rows left over from an
        ' earlier filter are not carried into the new query.
        SelecaoLojas = String.Empty
        SelecaoAgencias = String.Empty
        SelecaoContas = String.Empty

        If Licenca_Multilojas = True Then
            ' Builds a ", "-separated list of checked store codes; checked codes 10 and 12 give
            ' "10, 12".
            For cont = 0 To gvLojas.DataRowCount - 1
                If gvLojas.GetRowCellDisplayText(cont, "Marcar") = "Checked" Then
                    If SelecaoLojas = "" Then
                        SelecaoLojas = gvLojas.GetRowCellDisplayText(cont, "Código Loja")
                    Else
                        SelecaoLojas = SelecaoLojas & ", " & gvLojas.GetRowCellDisplayText(cont, "Código Loja")
                    End If
                End If
            Next
        Else
            ' Single-store installations always query the default store.
            SelecaoLojas = ComCLS.ConfigLojaPadrao
        End If

        ' Reached with an empty list only when the multi-store grid has nothing checked.
        If SelecaoLojas = "" Then
            MsgBox("Escolha alguma loja !", MsgBoxStyle.Exclamation, Config.paf_nome)
            Me.GridControlLojas.Focus()
            Me.lblAguarde.Visible = False
            Me.Cursor = Cursors.Default
            Application.DoEvents()
            Return False
        End If

        'seleciona contas ()
        For cont = 0 To gvContas.DataRowCount - 1
            If gvContas.GetRowCellDisplayText(cont, "Marcar") = "Checked" Then
                If SelecaoContas = "" Then
                    SelecaoContas = gvContas.GetRowCellDisplayText(cont, "Código")
                Else
                    SelecaoContas = SelecaoContas & ", " & gvContas.GetRowCellDisplayText(cont, "Código")
                End If
            End If
        Next
        'fim-para

        If SelecaoContas = "" Then
            MsgBox("Escolha alguma conta financeira !", MsgBoxStyle.Exclamation, Config.paf_nome)
            Me.GridControlContas.Focus()
            Me.lblAguarde.Visible = False
            Me.Cursor = Cursors.Default
            Application.DoEvents()
            Return False
        End If

        Return True
    End Function
    ''' <summary>
    ''' Checking one date type unchecks the other. Unchecking does not check the other one back, so
    ''' both can end unchecked, which Validacoes then rejects.
    ''' </summary>
    Private Sub chkDataRemessa_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkDataRemessa.CheckedChanged
        If chkDataRemessa.Checked = True Then
            chkDataVencimento.Checked = False
        End If
    End Sub


    Private Sub chkDataVencimento_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkDataVencimento.CheckedChanged
        If chkDataVencimento.Checked = True Then
            chkDataRemessa.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Clears all grouping and rebuilds it, always with UF first and city second, followed by
    ''' store, remittance NSA and return NSA in that order when their boxes are checked. Group
    ''' indexes stay consecutive; with only the return-NSA box checked, the indexes are UF 0, city
    ''' 1, return NSA 2.
    ''' </summary>
    Private Sub FrmColunaAgrupamento()
        Try
            Me.lblAguarde.Visible = True
            Me.Cursor = Cursors.WaitCursor
            Application.DoEvents()

            Me.gvDados.ClearGrouping()

            Dim positionGrid1 As Integer = 0
            Dim positionGrid2 As Integer = 0

            ' Each column is made visible before it is grouped and hidden again afterwards; with
            ' ShowGroupedColumns False, grouped columns show only as group rows.
            Me.ColUF.Visible = True
            Me.ColUF.GroupIndex = positionGrid1
            Me.ColUF.Group()
            Me.ColUF.Visible = False
            positionGrid1 += 1

            Me.ColCidade.Visible = True
            Me.ColCidade.GroupIndex = positionGrid1
            Me.ColCidade.Group()
            Me.ColCidade.Visible = False
            positionGrid1 += 1

            If chkAgrupamentoLoja.Checked Then
                Me.ColLoja.Visible = True
                Me.ColLoja.GroupIndex = positionGrid1
                Me.ColLoja.Group()
                Me.ColLoja.Visible = False
                positionGrid1 += 1
            End If

            If chkAgrupamentoNSARemessa.Checked Then
                Me.ColNSARemessa.Visible = True
                Me.ColNSARemessa.GroupIndex = positionGrid1
                Me.ColNSARemessa.Group()
                Me.ColNSARemessa.Visible = False
                positionGrid1 += 1
            End If

            If chkAgrupamentoNSARetorno.Checked Then
                Me.ColNSARetorno.Visible = True
                Me.ColNSARetorno.GroupIndex = positionGrid1
                Me.ColNSARetorno.Group()
                Me.ColNSARetorno.Visible = False
                positionGrid1 += 1
            End If

            Me.gvDados.OptionsView.ShowGroupedColumns = False
            Me.gvDados.RefreshData()
            Application.DoEvents()
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            ' Runs on success and on failure, so the wait label and the cursor are always
            ' restored.
            Me.lblAguarde.Visible = False
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Each grouping box rebuilds the whole grouping, so toggling one box never leaves stale groups
    ''' behind.
    ''' </summary>
    Private Sub chkAgrupamentoLoja_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAgrupamentoLoja.CheckedChanged
        FrmColunaAgrupamento()
    End Sub

    Private Sub chkAgrupamentoNSARemessa_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkAgrupamentoNSARemessa.CheckedChanged
        FrmColunaAgrupamento()
    End Sub

    Private Sub chkAgrupamentoNSARetorno_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkAgrupamentoNSARetorno.CheckedChanged
        FrmColunaAgrupamento()
    End Sub

End Class
