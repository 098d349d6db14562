' Runs a sales report of add-ons sold with products, filtered by a date range, by one or more
' stores and optionally by groups and subgroups, and shown in a grid grouped by the dimensions the
' user ticks. Loading resets the filters and builds the grid grouping. The filter button then
' turns the ticked stores and groups into SQL condition text and runs a stored procedure into
' gcRelatorio. Fields set during a filter run (expData, expLoja) are later read by the print title
' and the export file names, so a filter run must happen before these produce meaningful text.
' Ticking any grouping checkbox rebuilds the grid's group layout through frmColuna.
Imports DevExpress.Skins
Imports DevExpress.UserSkins
Imports DevExpress.XtraPrinting
Imports ClassesMisterChefNet
Imports ClassesMisterChefNet.Configuracoes
Imports RenroNex

Partial Public Class FRM_Relatorio_Vendas_Produtos_e_Adicionais
    Inherits DevExpress.XtraEditors.XtraForm

#Region "FORMULARIO"

    ''' <summary>
    ''' Load do Form
    ''' </summary>
    Private Sub FRM_RelatorioFaturamento_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try

            ' The skin assembly is registered before frmLoad so the form's controls can use it; if
            ' frmLoad reports failure the form closes at once.
            SkinManager.Default.RegisterAssembly(GetType(TaldaviaMisterChefSkindefault).Assembly)
            If frmLoad() = False Then Me.Close()

        Catch ex As Exception

        End Try
    End Sub

    Private Function frmLoad() As Boolean
        ' Returns False unless every step below finishes. Its own errors are shown in a message
        ' box instead of being raised, so the caller only sees the False result.
        frmLoad = False

        Try
            '--LIMPA O FORMULÁRIO
            Call frmClear()
            ' The wait cursor is put back in the Finally block, on success and on error alike.
            Cursor = Cursors.WaitCursor

            ' The date boxes stay disabled while stores are loaded and are enabled again once
            ' setup is done.
            txtDataFim.Enabled = False
            txtDataInicio.Enabled = False


            '--VERIFICA AS LOJAS
            If Licenca_Multilojas = False Then
                ' Without the multi-store licence, store picking is hidden, and frmCarrega filters
                ' on ClasseFuncoesGerais.ConfigLoja instead of on ticked grid rows.
                chkLoja.Visible = False
                chkLoja.Checked = False
                gcLojas.Visible = False
            Else
                chkLoja.Visible = True
                ' Every store starts ticked as a grouping dimension; gcLojas is filled so the user
                ' can mark which stores to include.
                chkLoja.Checked = True
                CarregaLojasRelatorios(gcLojas)
                ToNaLoja(GridView5)
            End If

            txtDataFim.Enabled = True
            txtDataInicio.Enabled = True

            ' Each of these assignments fires chkLoja_CheckedChanged when the value actually
            ' changes, so frmColuna may run here as well as in the explicit call below.
            chkDataCaixa.Checked = False
            chkCaixa.Checked = False

            chkGrupo.Checked = False
            chkSubgrupo.Checked = True

            ' frmColuna rebuilds the grid only when frmOpen evaluates false, so it is cleared just
            ' before the call.
            frmOpen = Nothing

            Call frmColuna()

            frmLoad = True

        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            Cursor = Cursors.Default
        End Try
    End Function

    Private Sub frmClear()
        Try
            ' Both ends of the period default to today, so a first filter covers a single day.
            txtDataInicio.DateTime = Now.Date
            txtDataFim.DateTime = Now.Date
        Catch ex As Exception

        End Try

    End Sub

#End Region

#Region "FILTRA"

    ''' <summary>
    ''' Click para Filtrar
    ''' </summary>
    Private Sub btFiltrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btFiltrar.Click
        Try

            Call frmCarrega()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Função Principal de Filtro
    ''' </summary>
    Private Function frmCarrega() As Boolean
        ' Stays False when the period check fails, when no store is picked or when the grid load
        ' fails. It becomes True once data is loaded, even if no rows come back.
        frmCarrega = False

        Try

            '---------------------------------------------------------------------
            ' Valida período / Obrigatoriedade Lookups
            '---------------------------------------------------------------------
            If Not ComCLS.VerificaPeriodoValido(txtDataInicio.Text, txtDataFim.Text) Then
                ' An invalid period puts focus back on the start date and stops before any query
                ' is built.
                LimpaeFoco(txtDataInicio)
                Exit Function
            End If

            ' Both store conditions are rebuilt from scratch on each run, so stores ticked on an
            ' earlier run do not carry over.
            queryLoja = ""
            queryLojaC = ""

            '----------------------------------------
            '---VERIFICA LOJA SELECIONADA           --
            '----------------------------------------
            Cursor = Cursors.WaitCursor

            If Licenca_Multilojas = False Then
                queryLojaC = "(P.[Loja] = " & ClasseFuncoesGerais.ConfigLoja
                expLoja = "LJ" & C_dblCampo(ClasseFuncoesGerais.ConfigLoja).ToString("00")
            Else

                ' Walks the store grid and chains an OR for each row whose Marcar column shows
                ' "Checked". For example, with stores 1 and 3 ticked, queryLojaC becomes
                ' "(P.[Loja] = 1 OR P.[Loja] = 3" (closed below) and expLoja becomes "LJ01-03".
                For intloja = 0 To GridView5.DataRowCount - 1
                    If GridView5.GetRowCellDisplayText(intloja, "Marcar") = "Checked" Then
                        If queryLojaC = "" Then
                            queryLojaC = "(P.[Loja] = " & GridView5.GetRowCellDisplayText(intloja, "Código Loja")
                            expLoja = "LJ" & C_dblCampo(GridView5.GetRowCellDisplayText(intloja, "Código Loja")).ToString("00")
                        Else
                            queryLojaC = queryLojaC & " OR P.[Loja] = " & GridView5.GetRowCellDisplayText(intloja, "Código Loja")
                            expLoja = expLoja & "-" & C_dblCampo(GridView5.GetRowCellDisplayText(intloja, "Código Loja")).ToString("00")
                        End If
                    End If
                Next
            End If

            ' An empty condition means no store row was ticked. The user is sent back to the store
            ' grid.
            If queryLojaC = "" Then
                MsgBox("Escolha alguma loja !", MsgBoxStyle.Exclamation, Config.paf_nome)
                LimpaeFoco(gcLojas)
                Exit Function
            End If
            ' Closes the parenthesis opened by the first store. Both branches above leave it open.
            queryLojaC = queryLojaC & ")"

            arzDataUmRelatorio = txtDataInicio.Text
            arzDataDoisRelatorio = txtDataFim.Text
            ' Tags the export file names with the period, with slashes removed so the text can sit
            ' in a file name: "DT", the start digits, "a", the end digits.
            expData = "DT" & Replace(txtDataInicio.Text, "/", "") & "a" & Replace(txtDataFim.Text, "/", "")
            ' The same store condition without the P. table alias. With stores 1 and 3 it is
            ' "([Loja] = 1 OR [Loja] = 3)".
            queryLoja = Replace(queryLojaC, "P.", "")

            ' Clears the old result and shows the waiting label; the Finally block hides the label
            ' again whatever happens.
            gcRelatorio.DataSource = Nothing
            lblAguarde.Visible = True
            Cursor = Cursors.WaitCursor

            FrmEvento()

            Dim infoGrupos As String = String.Empty
            '---------------------------------------------------------------------
            '-- Atualiza query do Grid
            '---------------------------------------------------------------------
            Dim QueryGrid As String = ""

            QueryGrid &= "SELECT "

            ' Optional leading columns follow the grouping checkboxes in the same order frmColuna
            ' uses. The GROUP BY below repeats these checks so every selected non-aggregate column
            ' is grouped.
            If chkLoja.Checked Then QueryGrid &= "CAST(P.[Loja] as NVARCHAR) + '-' + L.[Nome Loja] as [Loja], "
            If chkDataCaixa.Checked Then QueryGrid &= "P.[Data Caixa], "
            If chkCaixa.Checked Then QueryGrid &= "P.[Nº Caixa], "
            If chkGrupo.Checked Then QueryGrid &= "E.[Grupo], "
            If chkSubgrupo.Checked Then QueryGrid &= "E.[Subgrupo], "

            QueryGrid &= vbTab & "E.[Código Produto] as [Código Produto], "
            QueryGrid &= vbTab & "E.[Nome Produto] as [Produto], "
            QueryGrid &= vbTab & "P.[Código Produto] as [Código Adicional], "
            QueryGrid &= vbTab & "P.[Nome Produto] as [Adicional], "
            QueryGrid &= vbTab & "SUM(P.[Quantidade]) as [Quantidade], "
            QueryGrid &= vbTab & "SUM(P.[Quantidade] * P.[Preço]) as [Valor] "
            QueryGrid &= "FROM "
            QueryGrid &= vbTab & "[Produto] P (nolock) "
            QueryGrid &= "INNER JOIN "
            QueryGrid &= vbTab & "[Estoque] E (nolock) "
            QueryGrid &= "ON "
            ' Add-on rows in Produto are matched to their stock item through Código Adicional
            ' within the same store. The stock side supplies the product name, group and subgroup.
            QueryGrid &= vbTab & "P.[Código Adicional] = E.[Código Produto] AND P.[Loja] = E.[Loja] "
            QueryGrid &= "INNER JOIN "
            QueryGrid &= vbTab & "[Lojas] L (nolock)"
            QueryGrid &= "ON "
            QueryGrid &= vbTab & "L.[Código Loja] = P.[Loja] "
            QueryGrid &= "WHERE "
            ' Only add-on lines (Código Adicional not zero) in the period and the chosen stores
            ' are kept.
            QueryGrid &= vbTab & "P.[Data Caixa] >= " & C_dateCampo(txtDataInicio.Text) & " AND P.[Data Caixa] <= " & C_dateCampo(txtDataFim.Text) & " AND P.[Código Adicional] <> 0 AND " & queryLojaC


            Dim grupo As Boolean = False
            Dim subGroup As Boolean = False
            Dim iCount As Integer

            ' Builds an extra condition from ticked groups. The first ticked group opens " AND ("
            ' and each later one is joined with " OR ".
            If (Me.chkGrupoSelect.Checked) Then
                For iCount = 0 To Me.GridViewGrupos.DataRowCount - 1
                    If (Me.GridViewGrupos.GetRowCellValue(iCount, "Marcado") = True) Then

                        If (grupo) Then
                            infoGrupos &= " OR "
                        Else
                            infoGrupos &= " AND ("
                        End If

                        infoGrupos &= "E.[Grupo] = " + C_strCampo(Me.GridViewGrupos.GetRowCellDisplayText(iCount, "Grupo"), False, 1, False)

                        grupo = True

                    End If

                Next
            End If

            If (Me.chkSubgrupoSelect.Checked) Then
                For iCount = 0 To Me.GridViewSubgrupos.DataRowCount - 1
                    If (Me.GridViewSubgrupos.GetRowCellValue(iCount, "Marcado") = True) Then
                        ' Subgroups continue the same parenthesis when a group was already added,
                        ' so groups and subgroups form one OR list. With group A and subgroup S
                        ' ticked, the fragment reads " AND (E.[Grupo] = <A> OR E.[Subgrupo] =
                        ' <S>)", each value as formatted by C_strCampo.
                        If (grupo = True Or subGroup = True) Then
                            infoGrupos &= " OR "
                        Else
                            infoGrupos &= " AND ("
                        End If

                        infoGrupos &= "E.[Subgrupo] = " + C_strCampo(Me.GridViewSubgrupos.GetRowCellDisplayText(iCount, "Subgrupo"), False, 1, False)

                        subGroup = True

                    End If

                Next
            End If

            ' The parenthesis is closed only if one was opened. With nothing ticked, infoGrupos
            ' stays empty and adds no condition.
            If (grupo = True Or subGroup = True) Then
                infoGrupos &= ")"

            End If

            QueryGrid += infoGrupos

            ' Rows with Composição = 0 only.
            QueryGrid &= " AND P.[Composição] = 0 "

            QueryGrid &= "GROUP BY "

            If chkLoja.Checked Then
                QueryGrid &= "P.[Loja], "
                QueryGrid &= "L.[Nome Loja], "
            End If

            If chkDataCaixa.Checked Then QueryGrid &= "P.[Data Caixa], "
            If chkCaixa.Checked Then QueryGrid &= "P.[Nº Caixa], "
            If chkGrupo.Checked Then QueryGrid &= "E.[Grupo], "
            If chkSubgrupo.Checked Then QueryGrid &= "E.[Subgrupo], "

            QueryGrid &= vbTab & "E.[Código Produto], "
            QueryGrid &= vbTab & "E.[Nome Produto], "
            QueryGrid &= vbTab & "P.[Código Produto], "
            QueryGrid &= vbTab & "P.[Nome Produto]"


            ' The text sent to GridLoadModulo calls Proc_Rel_74_VendaProdutoAdicional with the two
            ' dates, the five grouping flags, the group fragment and the store condition. The last
            ' two travel as quoted string literals, so single quotes inside infoGrupos are
            ' doubled.
            QueryGrid = "EXEC [Proc_Rel_74_VendaProdutoAdicional] " & _
                        C_dateCampo(txtDataInicio.Text) & "," & _
                        C_dateCampo(txtDataFim.Text) & "," & _
                        crtBooleano(chkLoja.Checked) & "," & _
                        crtBooleano(chkDataCaixa.Checked) & "," & _
                        crtBooleano(chkCaixa.Checked) & "," & _
                        crtBooleano(chkGrupo.Checked) & "," & _
                        crtBooleano(chkSubgrupo.Checked) & ",'" & _
                        Replace(infoGrupos, "'", "''") & "','" & queryLojaC & "'"



            If Not GridLoadModulo(Config.ConexaoDados, gcRelatorio, QueryGrid, Config.TemWEB) Then
                MsgBox("Erro ao carregar o relatório !", MsgBoxStyle.Critical, Config.paf_nome)
                Exit Function
            End If

            Cursor = Cursors.Default
            lblAguarde.Visible = False

            ' FrmEvento runs again only when rows came back; an empty result warns the user and
            ' puts focus on the start date.
            If GridView2.DataRowCount <> 0 Then
                FrmEvento()
                frmCarrega = True
                Exit Function
            Else
                MsgBox("Nenhum registro encontrado !", MsgBoxStyle.Exclamation, Config.paf_nome)
                LimpaeFoco(txtDataInicio)
                frmCarrega = True
                Exit Function
            End If


        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            Cursor = Cursors.Default
            lblAguarde.Visible = False
        End Try
    End Function

#End Region

#Region "FECHA"
    ''' <summary>
    ''' Click para Fechar Formulário
    ''' </summary>
    Private Sub btnFim_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFim.ItemClick
        Try
            ' Both the close button and the Escape key go through frmClose.
            frmClose()
        Catch ex As Exception

        End Try
    End Sub
    Private Sub FRM_Bloqueio2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            If e.KeyCode = Keys.Escape Then
                Call frmClose()
                e.Handled = False
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub frmClose()
        Try
            Me.Close()
        Catch ex As Exception

        End Try
    End Sub
#End Region

#Region "PRINT"

    Private Sub GridView2_EndGrouping(sender As Object, e As EventArgs) Handles GridView2.EndGrouping
        Try
            ' New groupings open fully expanded, so report rows are visible without clicking each
            ' group.
            GridView2.ExpandAllGroups()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub GridView5_EndGrouping(sender As Object, e As EventArgs) Handles GridView5.EndGrouping
        Try
            GridView5.ExpandAllGroups()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnMenuImprime_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuImprime.ItemClick
        Try
            frmPrint()
        Catch ex As Exception

        End Try
    End Sub

    Private Function frmPrint() As Boolean
        frmPrint = False
        Try
            ' Printing needs loaded rows; otherwise the user gets the empty-list warning.
            If GridView2.DataRowCount = 0 Then
                MsgBox("Lista sem dados !", MsgBoxStyle.Exclamation, Config.paf_nome)
                Exit Function
            End If
            Cursor = Cursors.WaitCursor

            Dim _link As New PrintableComponentLink(New PrintingSystem())
            _link.Component = Me.gcRelatorio

            If Licenca_Multilojas = False Then
                TituloRelatorio = "Produtos e Adicionais"
            Else
                ' The store part of the title comes from expLoja. For example, "LJ01-03" turns
                ' into " Loja:01-03", giving "Produtos e Adicionais Loja:01-03".
                TituloRelatorio = "Produtos e Adicionais" & Replace(expLoja, "LJ", " Loja:")
            End If

            ' The inner header is drawn by Link_CreateInnerPageHeaderArea when the document is
            ' created. The footer built below carries only the page numbering.
            AddHandler _link.CreateMarginalHeaderArea, AddressOf Link_CreateInnerPageHeaderArea
            Dim footerArea As PageFooterArea = New PageFooterArea()
            ' [Page #] is replaced with the current page number and [Pages #] with the page count.
            footerArea.Content.Add("Página [Page #] of [Pages #]")

            footerArea.LineAlignment = BrickAlignment.Near
            Dim header As PageHeaderFooter = New PageHeaderFooter(Nothing, footerArea)

            ' The form's picture is handed to FuncoesDados.Figura before CreateDocument runs.
            FuncoesDados.Figura = Me.PictureBox1.Image

            ' Assign the header to the PageHeaderFooter property.
            _link.PageHeaderFooter = header

            ' Small margins, landscape and a suppressed margins warning let the wide grid fit the
            ' page without a prompt.
            _link.Margins.Bottom = 5
            _link.Margins.Top = 5
            _link.Margins.Right = 5
            _link.Margins.Left = 5
            _link.Landscape = True

            _link.PrintingSystem.ShowMarginsWarning = False

            _link.CreateDocument()
            _link.ShowPreviewDialog()

            frmPrint = True
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            Cursor = Cursors.Default
        End Try
    End Function

#End Region

#Region "MENU & COLUNA"
    Private Sub FRM_RelatorioFaturamento_Paint(sender As Object, e As PaintEventArgs) Handles Me.Paint
        Try
            ' Runs on the first repaint only, so later redraws leave focus where the user put it.
            RemoveHandler Me.Paint, AddressOf FRM_RelatorioFaturamento_Paint
            LimpaeFoco(txtDataInicio)
        Catch ex As Exception

        End Try
    End Sub


    Private Sub frmColuna()
        Try
            ' Regroups the report grid from the checkboxes. Each ticked dimension takes the next
            ' GroupIndex in fixed order: store, cash date, cash number, group, subgroup, and then
            ' product always last. For example, with store and subgroup ticked, store is level 0,
            ' subgroup level 1 and product level 2.
            If Not frmOpen Then


                lblAguarde.Visible = True
                Cursor = Cursors.WaitCursor
                FrmEvento()
                ' The old data source and groupings are dropped so grouping levels from an earlier
                ' layout do not stack with the new ones.
                gcRelatorio.DataSource = Nothing
                GridView2.ClearGrouping()

                Dim intGroup As Integer = 0
                Dim intVisible As Integer = 0

                '--Loja
                If chkLoja.Checked Then
                    ' Each grouped column is made visible before Group() and hidden afterwards, so
                    ' it appears only as a group row and not as a data column.
                    ColLoja.Visible = True
                    ColLoja.GroupIndex = intGroup
                    ColLoja.Group()
                    ColLoja.Visible = False
                    intGroup = intGroup + 1
                Else
                    ColLoja.Visible = False
                End If

                '--Data Caixa
                If chkDataCaixa.Checked Then
                    ColDataCaixa.Visible = True
                    ColDataCaixa.GroupIndex = intGroup
                    ColDataCaixa.Group()
                    ColDataCaixa.Visible = False
                    intGroup = intGroup + 1
                Else
                    ColDataCaixa.Visible = False
                End If
                '--Caixa
                If chkCaixa.Checked Then
                    ColCaixa.Visible = True
                    ColCaixa.GroupIndex = intGroup
                    ColCaixa.Group()
                    ColCaixa.Visible = False
                    intGroup = intGroup + 1
                Else
                    ColCaixa.Visible = False
                End If

                '--Grupo
                If chkGrupo.Checked Then
                    ColGrupo.Visible = True
                    ColGrupo.GroupIndex = intGroup
                    ColGrupo.Group()
                    ColGrupo.Visible = False
                    intGroup = intGroup + 1
                Else
                    ColGrupo.Visible = False
                End If
                '--Subgrupo
                If chkSubgrupo.Checked Then
                    ColSubgrupo.Visible = True
                    ColSubgrupo.GroupIndex = intGroup
                    ColSubgrupo.Group()
                    ColSubgrupo.Visible = False
                    intGroup = intGroup + 1
                Else
                    ColSubgrupo.Visible = False
                End If

                ' The product code column never shows. The product name is always the innermost
                ' group, so add-ons are listed under the product they were sold with.
                ColCodigoProduto.Visible = False
                ColProduto.Visible = True
                ColProduto.GroupIndex = intGroup
                ColProduto.Group()
                ColProduto.Visible = False
                intGroup = intGroup + 1

                '--
                ColCodigoAdicional.VisibleIndex = intVisible
                intVisible = intVisible + 1
                ColAdicional.VisibleIndex = intVisible
                intVisible = intVisible + 1

                '--
                ColQuantidade.VisibleIndex = intVisible
                intVisible = intVisible + 1
                ColValor.VisibleIndex = intVisible
                intVisible = intVisible + 1

                ' Grouped columns are also kept out of the data area, matching the hiding done
                ' above.
                GridView2.OptionsView.ShowGroupedColumns = False
                GridView2.RefreshData()

                lblAguarde.Visible = False
                Cursor = Cursors.Default
                FrmEvento()
            Else
                Exit Sub
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            gcRelatorio.EndUpdate()

        End Try

    End Sub

    Private Sub GridView5_MouseDown(sender As Object, e As MouseEventArgs) Handles GridView5.MouseDown
        Try
            ' A right click on the store grid switches between collapsing and expanding all its
            ' groups. The expande field remembers which way the last click went.
            If e.Button = System.Windows.Forms.MouseButtons.Right Then

                If expande = True Then
                    GridView5.CollapseAllGroups()
                    expande = False
                Else
                    GridView5.ExpandAllGroups()
                    expande = True
                End If
                Exit Sub
            End If
        Catch ex As Exception

        End Try
    End Sub


    Private Sub btnMenuExportaExcel_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportaExcel.ItemClick
        Try
            If GridView2.DataRowCount > 0 Then
                ' Export file names join the prefix with expData and expLoja from the last filter
                ' run, e.g. RLTProdutosAdicionais, then the period tag, then "LJ01-03", then the
                ' extension. Excel export takes the grid control, while the HTML and text exports
                ' below take GridView2.
                ExportaRelatoriosExcel(gcRelatorio, "C:\Ms\MisterChefNet\Relatorios\", "RLTProdutosAdicionais" & expData & expLoja & ".xls", "Arquivos Excel (*.xls)|*.xls")
            Else
                MsgBox("Lista sem dados !", MsgBoxStyle.Exclamation, Config.paf_nome)
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnMenuExportaHtml_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportaHtml.ItemClick
        Try
            If GridView2.DataRowCount > 0 Then
                ExportaRelatoriosHTML(GridView2, "C:\Ms\MisterChefNet\Relatorios\", "RLTProdutosAdicionais" & expData & expLoja & ".html", "Arquivos Texto (*.html)|*.html")
            Else
                MsgBox("Lista sem dados !", MsgBoxStyle.Exclamation, Config.paf_nome)
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnMenuExportaTXT_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportaTXT.ItemClick
        Try
            If GridView2.DataRowCount > 0 Then
                ExportaRelatoriosTXT(GridView2, "C:\Ms\MisterChefNet\Relatorios\", "RLTProdutosAdicionais" & expData & expLoja & ".txt", "Arquivos Texto (*.txt)|*.txt", "", True)
            Else
                MsgBox("Lista sem dados !", MsgBoxStyle.Exclamation, Config.paf_nome)
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Any of the five grouping checkboxes rebuilds the grid layout at once. Data is reloaded only
    ''' on the next filter.
    ''' </summary>
    Private Sub chkLoja_CheckedChanged(sender As Object, e As EventArgs) Handles chkLoja.CheckedChanged, chkDataCaixa.CheckedChanged, chkCaixa.CheckedChanged, chkGrupo.CheckedChanged, chkSubgrupo.CheckedChanged
        Try
            frmColuna()
        Catch ex As Exception

        End Try
    End Sub


    Private Sub chkMarcado_CheckedChanged(sender As Object, e As EventArgs) Handles chkMarcado.CheckedChanged
        Try
            ' The header checkbox sets Marcar on every store row to match its own state, ticking
            ' or unticking all stores together.
            If chkMarcado.Checked Then
                CampoClique(True)
            Else
                CampoClique(False)
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub CampoClique(Value As Boolean)
        Try
            Dim intloja As Integer
            ' Only the rows the store view currently counts in DataRowCount are changed.
            For intloja = 0 To GridView5.DataRowCount - 1
                GridView5.SetRowCellValue(intloja, "Marcar", Value)
            Next
        Catch ex As Exception

        End Try
    End Sub

    Private Sub chkGrupoSelect_CheckedChanged(sender As Object, e As EventArgs) Handles chkGrupoSelect.CheckedChanged
        Try
            ' Turning group selection on or off reloads the group list through GrupoCarrega.
            GrupoCarrega()
        Catch ex As Exception

        End Try
    End Sub

#End Region


End Class
