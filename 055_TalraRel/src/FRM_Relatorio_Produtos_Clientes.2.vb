' Builds a products-per-customer sales report from a date range, a store selection and a set of
' checkboxes that add optional columns. CarregaRelatorio checks the inputs and builds the store
' filter. It then assembles a grouped SQL query whose SELECT and GROUP BY follow the checkboxes,
' and loads the result into GridControl1. FrmColuna rebuilds GridView2's grouping to match the
' same checkboxes; it runs at load and whenever any of them changes. Printing and the Excel, HTML
' and text exports all work from the loaded grid. They also reuse the expData and expLoja strings
' left by the last successful filter.
Imports DevExpress.XtraPrinting

Partial Public Class FRM_Relatorio_Produtos_Clientes
    Inherits DevExpress.XtraEditors.XtraForm

    ' Variaveis Padrões

    ' Controle de abertura do Screen

    ' Rotina de Load
    Private Sub FRM_RelatorioFaturamento_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' If FrmLoad reports failure, the form closes before it is ever shown; any exception here
        ' is swallowed.
        Try
            If FrmLoad() = False Then
                Me.Close()
                Exit Sub
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Function FrmLoad() As Boolean
        ' The result stays False unless every step below completes. An exception shows its
        ' message, and the Finally block restores the cursor either way.
        FrmLoad = False
        Try
            ' Both date fields start at the current date before the rest of the setup.
            FrmClear()
            Me.Cursor = Cursors.WaitCursor
            txtDataFim.Enabled = False
            txtDataInicio.Enabled = False
            ' Without the multi-store licence, the store picker is hidden and CarregaRelatorio
            ' filters only by UsarCLS.ConfigLoja.
            If Licenca_Multilojas = False Then
                chkLoja.Visible = False
                OutlookPanelLojas.Visible = False
            Else
                chkLoja.Visible = True
                ' GridView5's rows are read later by CarregaRelatorio, which looks for a "Marcar"
                ' cell showing "Checked" to build the store filter.
                CarregaLojasRelatorios(GridControlLojas)
                ToNaLoja(GridView5)
            End If
            ' Only Grupo and Subgrupo start checked, so the first layout groups by Nome Cliente,
            ' then Grupo, then Subgrupo.
            chkLoja.Checked = False
            txtDataFim.Enabled = True
            txtDataInicio.Enabled = True
            chkSetor.Checked = False
            chkDataCaixa.Checked = False
            ChkPeriodo.Checked = False
            chkCaixa.Checked = False
            chkGrupo.Checked = True
            chkSubgrupo.Checked = True
            chkTelefone.Checked = False
            chkVisitas.Checked = False
            chkUltimaVisita.Checked = False
            chkPontos.Checked = False
            ' FrmColuna does nothing while FrmOpen is True, so the flag is cleared before the
            ' explicit call that builds the initial grouping.
            FrmOpen = False
            FrmColuna()
            FrmLoad = True
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Function

    Private Sub FrmClear()
        Try
            ' Any failure converting the current date is ignored, and the fields keep their
            ' previous values.
            txtDataInicio.DateTime = CDate2(CStr(Now))
            txtDataFim.DateTime = CDate2(CStr(Now))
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
    ''' Returns False when the period is invalid, no store is chosen, the grid load fails or an
    ''' exception occurs. It returns True both when rows are found and when the result is empty.
    ''' </summary>
    Private Function CarregaRelatorio() As Boolean
        CarregaRelatorio = False
        Try

            Dim rs As String
            Dim n As Integer

            ' An invalid period leaves before any shared filter variable is touched, so the
            ' previous report's expData and expLoja survive.
            If UsarCLS.VerificaPeriodoValido(txtDataInicio.Text, txtDataFim.Text) = False Then
                LimpaeFoco(txtDataInicio, False)
                Exit Function
            End If

            ' Both filters are reset so stores from an earlier run are not carried into this one.
            SelecaoLoja = ""
            SelecaoLojaC = ""
            Me.Cursor = Cursors.WaitCursor
            If Licenca_Multilojas = False Then
                ' The filter is left with an open parenthesis that is closed further down. For
                ' example, ConfigLoja 3 gives "(C.[Loja] = 3" and expLoja "LJ03".
                SelecaoLojaC = "(C.[Loja] = " & UsarCLS.ConfigLoja
                expLoja = "LJ" & CDbl(UsarCLS.ConfigLoja).ToString("00")
            Else
                ' Each checked store is ORed into the filter in grid order. For example, stores 1
                ' and 12 give "(C.[Loja] = 1 OR C.[Loja] = 12" and expLoja "LJ01-12".
                For n = 0 To GridView5.DataRowCount - 1
                    If GridView5.GetRowCellDisplayText(n, "Marcar") = "Checked" Then
                        If SelecaoLojaC = "" Then
                            SelecaoLojaC = "(C.[Loja] = " & GridView5.GetRowCellDisplayText(n, "Código Loja")
                            expLoja = "LJ" & CDbl(GridView5.GetRowCellDisplayText(n, "Código Loja")).ToString("00")
                        Else
                            SelecaoLojaC = SelecaoLojaC & " OR C.[Loja] = " & GridView5.GetRowCellDisplayText(n, "Código Loja")
                            expLoja = expLoja & "-" & CDbl(GridView5.GetRowCellDisplayText(n, "Código Loja")).ToString("00")
                        End If
                    End If
                Next
            End If

            ' An empty filter can only happen in multi-store mode with no row checked, because the
            ' single-store branch always sets it.
            If SelecaoLojaC = "" Then
                MsgBox("Escolha alguma loja !", vbOKOnly + vbExclamation, UsarCLS.paf_nome)
                LimpaeFoco(GridControlLojas, False)
                Exit Function
            Else
                ' The closing parenthesis keeps the OR chain together, so it cannot bind with the
                ' ANDs around it in the WHERE clause.
                SelecaoLojaC = SelecaoLojaC & ")"
            End If

            arzDataUmRelatorio = txtDataInicio.Text
            arzDataDoisRelatorio = txtDataFim.Text
            ' The export file name part is "DT", then the start text without slashes, then "a",
            ' then the end text without slashes.
            expData = "DT" & Replace(txtDataInicio.Text, "/", "") & "a" & Replace(txtDataFim.Text, "/", "")
            ' The same filter is stored without the "C." alias. For example, "(C.[Loja] = 1 OR
            ' C.[Loja] = 12)" becomes "([Loja] = 1 OR [Loja] = 12)".
            SelecaoLoja = Replace(SelecaoLojaC, "C.", "")

            PbAguarde.Visible = True
            Me.Cursor = Cursors.WaitCursor
            FrmEvento()

            ' Carrega o Gride Todo
            rs = "SELECT " + vbCrLf
            ' Optional columns sit between the fixed customer columns and the fixed product
            ' columns, in checkbox order. Every column added here must also be added to the GROUP
            ' BY below, or the query will mix grouped and ungrouped columns.
            rs = rs & vbTab & "C.[Código Cliente], " + vbCrLf
            rs = rs & vbTab & "L.[Nome Cliente], " + vbCrLf
            rs = rs & vbTab & "C.[Loja Cliente], " + vbCrLf
            If chkTelefone.Checked = True Then
                rs = rs & " L.[Telefone], " + vbCrLf
            End If
            If chkVisitas.Checked = True Then
                rs = rs & " L.[Visitas], " + vbCrLf
            End If
            If chkUltimaVisita.Checked = True Then
                rs = rs & " L.[Última Visita], " + vbCrLf
            End If
            If chkPontos.Checked = True Then
                rs = rs & " L.[Pontos], " + vbCrLf
            End If
            If chkLoja.Checked = True Then
                rs = rs & " C.[Loja], " + vbCrLf
            End If
            If chkSetor.Checked = True Then
                rs = rs & " C.[Setor], " + vbCrLf
            End If
            If chkDataCaixa.Checked = True Then
                rs = rs & " C.[Data Caixa], " + vbCrLf
            End If
            If ChkPeriodo.Checked = True Then
                rs = rs & " C.[Período], " + vbCrLf
            End If
            If chkCaixa.Checked = True Then
                rs = rs & " C.[Nº Caixa], " + vbCrLf
            End If
            If chkGrupo.Checked = True Then
                rs = rs & " C.[Grupo], " + vbCrLf
            End If
            If chkSubgrupo.Checked = True Then
                rs = rs & " C.[Subgrupo], " + vbCrLf
            End If
            rs = rs & vbTab & "C.[Código Produto], " + vbCrLf
            rs = rs & vbTab & "C.[Nome Produto], " + vbCrLf
            ' Quantity and value are summed per group. For example, rows of 2 and 3 units at 5.00
            ' each give Quantidade 5 and Valor 25.00.
            rs = rs & vbTab & "SUM(C.[Quantidade]) as [Quantidade], " + vbCrLf
            rs = rs & vbTab & "SUM(C.[Quantidade] * C.[Preço]) as [Valor], " + vbCrLf
            rs = rs & vbTab & "C.[Unidade] " + vbCrLf
            rs = rs & "FROM " + vbCrLf
            ' The two tables are joined in the WHERE clause on customer code plus the customer's
            ' store, so a code that exists in several stores matches only its own store.
            rs = rs & vbTab & "[Produto] C, [Clientes] L " + vbCrLf
            rs = rs & "WHERE " + vbCrLf
            ' Both date bounds are inclusive, and the values come through crtData. Only rows with
            ' Composição = 0 are counted, and the store filter is ANDed in as one parenthesised
            ' term.
            rs = rs & vbTab & "C.[Código Cliente] = L.[Código Cliente] AND C.[Loja Cliente] = L.[Loja] AND C.[Data Caixa] >= " & crtData(txtDataInicio.Text) & " AND C.[Data Caixa] <= " & crtData(txtDataFim.Text) & " AND " & SelecaoLojaC & " AND C.[Composição] = 0 " + vbCrLf
            ' GROUP BY repeats every non-aggregated SELECT column, with the same checkbox
            ' conditions in the same order.
            rs = rs & "GROUP BY " + vbCrLf
            rs = rs & vbTab & "C.[Código Cliente], " + vbCrLf
            rs = rs & vbTab & "L.[Nome Cliente], " + vbCrLf
            rs = rs & vbTab & "C.[Loja Cliente], " + vbCrLf
            If chkTelefone.Checked = True Then
                rs = rs & " L.[Telefone], " + vbCrLf
            End If
            If chkVisitas.Checked = True Then
                rs = rs & " L.[Visitas], " + vbCrLf
            End If
            If chkUltimaVisita.Checked = True Then
                rs = rs & " L.[Última Visita], " + vbCrLf
            End If
            If chkPontos.Checked = True Then
                rs = rs & " L.[Pontos], " + vbCrLf
            End If
            If chkLoja.Checked = True Then
                rs = rs & " C.[Loja], " + vbCrLf
            End If
            If chkSetor.Checked = True Then
                rs = rs & " C.[Setor], " + vbCrLf
            End If
            If chkDataCaixa.Checked = True Then
                rs = rs & " C.[Data Caixa], " + vbCrLf
            End If
            If ChkPeriodo.Checked = True Then
                rs = rs & " C.[Período], " + vbCrLf
            End If
            If chkCaixa.Checked = True Then
                rs = rs & " C.[Nº Caixa], " + vbCrLf
            End If
            If chkGrupo.Checked = True Then
                rs = rs & " C.[Grupo], " + vbCrLf
            End If
            If chkSubgrupo.Checked = True Then
                rs = rs & " C.[Subgrupo], " + vbCrLf
            End If
            rs = rs & vbTab & "C.[Código Produto], " + vbCrLf
            rs = rs & vbTab & "C.[Nome Produto], " + vbCrLf
            ' The last column has no trailing comma, matching the SELECT list where Unidade is
            ' also last.
            rs = rs & vbTab & "C.[Unidade]"
            ' The finished command text is passed to UsarCLS.WriteFileIO with a fixed path before
            ' the query runs.
            UsarCLS.WriteFileIO("C:\Ms\Sellerionet\Comando.txt", rs, True)
            ' When GridLoadModulo reports failure, the method leaves with False, and the Finally
            ' block still hides PbAguarde and resets the cursor.
            If GridLoadModulo(UsarCLS.ConexaoDados, GridControl1, rs, UsarCLS.TemWEB) = False Then
                MsgBox("Erro ao carregar o relatório !", vbOKOnly + vbCritical, UsarCLS.paf_nome)
                Exit Function
            End If

            Me.Cursor = Cursors.Default
            PbAguarde.Visible = False

            ' BestFit sizes the two code columns to their content, then 20 is added to each width
            ' as padding.
            If GridView2.DataRowCount <> 0 Then
                ColCodigoCliente.BestFit()
                ColCodigoCliente.Width = ColCodigoCliente.Width + 20
                ColCodigo.BestFit()
                ColCodigo.Width = ColCodigo.Width + 20
                FrmEvento()
                CarregaRelatorio = True
            Else
                MsgBox("Nenhum registro encontrado !", vbOKOnly + vbExclamation, UsarCLS.paf_nome)
                LimpaeFoco(txtDataInicio, False)
                ' An empty result still returns True; the user only gets the message and focus
                ' goes back to the start date.
                CarregaRelatorio = True
            End If

        Catch ex As Exception
            MsgBox(ex.Message)

        Finally
            Me.Cursor = Cursors.Default
            PbAguarde.Visible = False

        End Try

    End Function


    Private Sub PbMenuFim_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuFim.Click
        Try
            FrmClose()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub FRM_Bloqueio2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            ' Escape closes the form through the same path as the close menu button.
            If e.KeyCode = Keys.Escape Then
                FrmClose()
                e.Handled = False
                Exit Sub
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub FrmClose()
        Try
            Me.Close()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Every time GridView2's grouping is rebuilt, all groups are expanded so the rows stay
    ''' visible.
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

    Private Sub PbMenuImprime_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuImprime.Click
        Try
            FrmImprime()
        Catch ex As Exception
        End Try
    End Sub


    Private Function FrmImprime() As Boolean
        Dim header As BrickGraphics
        FrmImprime = False
        Try
            ' The print preview is only built when the grid has rows.
            If GridView2.DataRowCount = 0 Then
                MsgBox("Lista sem dados !", vbOKOnly + vbExclamation, UsarCLS.paf_nome)
                Exit Function
            End If
            Me.Cursor = Cursors.WaitCursor
            Dim link1 As PrintableComponentLink = New PrintableComponentLink(New PrintingSystem())
            link1.Component = GridControl1
            If Licenca_Multilojas = False Then
                TituloRelatorio = "Produtos por Cliente"
            Else
                ' With multiple stores, the title carries the selected store codes. For example,
                ' expLoja "LJ01-12" gives "Produtos por Cliente Loja:01-12".
                TituloRelatorio = "Produtos por Cliente" & Replace(expLoja, "LJ", " Loja:")
            End If
            ' TituloRelatorio and Figura are both assigned before CreateDocument builds the pages.
            AddHandler link1.CreatePageHeaderArea, AddressOf Link_CreatePageHeaderArea
            Dim pfHF As DevExpress.XtraPrinting.PageFooterArea = New PageFooterArea()
            ' [Page #] is the current page and [Pages #] the page count.
            pfHF.Content.Add("Página [Page #] of [Pages #]")
            pfHF.LineAlignment = BrickAlignment.Near

            ' No page header content is given here; the footer holds only the page count text.
            Dim hf As PageHeaderFooter = New PageHeaderFooter(Nothing, pfHF)
            Figura = CType(PictureBox1.Image, System.Drawing.Bitmap)
            link1.PageHeaderFooter = hf
            link1.Margins.Bottom = 70
            ' The top margin is larger than the bottom one, leaving room above the grid for the
            ' header area.
            link1.Margins.Top = 110
            link1.Landscape = True
            link1.PrintingSystem.ShowMarginsWarning = False
            link1.CreateDocument()
            ' The preview dialog is modal, so the printing system and the link are disposed only
            ' after the user closes it.
            link1.ShowPreviewDialog()
            link1.PrintingSystem.Dispose()
            link1.Dispose()
            FrmImprime = True

        Catch ex As Exception
            MsgBox(ex.Message)

        Finally
            Me.Cursor = Cursors.Default

        End Try
    End Function

    Private Sub FRM_RelatorioFaturamento_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        Try
            ' The handler removes itself on the first paint, so focus moves to the start date only
            ' once, after the form is drawn.
            RemoveHandler Me.Paint, AddressOf FRM_RelatorioFaturamento_Paint
            LimpaeFoco(txtDataInicio, False)
        Catch ex As Exception
        End Try
    End Sub


    Private Sub FrmColuna()
        Try

            ' The whole rebuild is skipped while FrmOpen is True.
            If FrmOpen = False Then

                PbAguarde.Visible = True
                Me.Cursor = Cursors.WaitCursor
                FrmEvento()
                ' The data source is cleared because the query's columns depend on the same
                ' checkboxes. Data for the new layout appears only after Filtrar runs again.
                GridControl1.DataSource = Nothing

                GridView2.ClearGrouping()

                ' colFeito is the next group level. For example, with Telefone and Grupo checked
                ' and the rest unchecked, Nome Cliente is 0, Telefone 1 and Grupo 2.
                Dim colFeito As Integer = 0
                Dim colVisible As Integer = 0

                ' Each grouped column is made visible long enough to take its GroupIndex and be
                ' grouped, then hidden. ShowGroupedColumns is turned off below, so grouped fields
                ' appear only as group rows.
                ColNomeCliente.Visible = True
                ColNomeCliente.GroupIndex = colFeito
                ColNomeCliente.Group()
                ColNomeCliente.Visible = False
                colFeito = colFeito + 1

                If chkTelefone.Checked = True Then
                    ColTelefone.Visible = True
                    ColTelefone.GroupIndex = colFeito
                    ColTelefone.Group()
                    ColTelefone.Visible = False
                    colFeito = colFeito + 1
                Else
                    ' An unchecked option only hides its column; its GroupIndex is not touched
                    ' here, because ClearGrouping above has already removed it.
                    ColTelefone.Visible = False
                End If

                If chkVisitas.Checked = True Then
                    ColVisitas.Visible = True
                    ColVisitas.GroupIndex = colFeito
                    ColVisitas.Group()
                    ColVisitas.Visible = False
                    colFeito = colFeito + 1
                Else
                    ColVisitas.Visible = False
                End If

                If chkUltimaVisita.Checked = True Then
                    ColUltimaVisita.Visible = True
                    ColUltimaVisita.GroupIndex = colFeito
                    ColUltimaVisita.Group()
                    ColUltimaVisita.Visible = False
                    colFeito = colFeito + 1
                Else
                    ColUltimaVisita.Visible = False
                End If

                If chkPontos.Checked = True Then
                    ColPontos.Visible = True
                    ColPontos.GroupIndex = colFeito
                    ColPontos.Group()
                    ColPontos.Visible = False
                    colFeito = colFeito + 1
                Else
                    ColPontos.Visible = False
                End If

                If chkLoja.Checked = True Then
                    ColLoja.Visible = True
                    ColLoja.GroupIndex = colFeito
                    ColLoja.Group()
                    ColLoja.Visible = False
                    colFeito = colFeito + 1
                Else
                    ColLoja.Visible = False
                End If

                If chkSetor.Checked = True Then
                    ColSetor.Visible = True
                    ColSetor.GroupIndex = colFeito
                    ColSetor.Group()
                    ColSetor.Visible = False
                    colFeito = colFeito + 1
                Else
                    ColSetor.Visible = False
                End If

                If chkDataCaixa.Checked = True Then
                    ColDataCaixa.Visible = True
                    ColDataCaixa.GroupIndex = colFeito
                    ColDataCaixa.Group()
                    ColDataCaixa.Visible = False
                    colFeito = colFeito + 1
                Else
                    ColDataCaixa.Visible = False
                End If

                If ChkPeriodo.Checked = True Then
                    ColPeriodo.Visible = True
                    ColPeriodo.GroupIndex = colFeito
                    ColPeriodo.Group()
                    ColPeriodo.Visible = False
                    colFeito = colFeito + 1
                Else
                    ColPeriodo.Visible = False
                End If

                If chkCaixa.Checked = True Then
                    ColCaixa.Visible = True
                    ColCaixa.GroupIndex = colFeito
                    ColCaixa.Group()
                    ColCaixa.Visible = False
                    colFeito = colFeito + 1
                Else
                    ColCaixa.Visible = False
                End If

                If chkGrupo.Checked = True Then
                    ColGrupo.Visible = True
                    ColGrupo.GroupIndex = colFeito
                    ColGrupo.Group()
                    ColGrupo.Visible = False
                    colFeito = colFeito + 1
                Else
                    ColGrupo.Visible = False
                End If

                If chkSubgrupo.Checked = True Then
                    ColSubgrupo.Visible = True
                    ColSubgrupo.GroupIndex = colFeito
                    ColSubgrupo.Group()
                    ColSubgrupo.Visible = False
                    colFeito = colFeito + 1
                Else
                    ColSubgrupo.Visible = False
                End If

                ' The six data columns always appear in this fixed left-to-right order, whatever
                ' grouping is chosen.
                ColCodigoCliente.VisibleIndex = colVisible
                colVisible = colVisible + 1

                ColCodigo.VisibleIndex = colVisible
                colVisible = colVisible + 1

                ColProduto.VisibleIndex = colVisible
                colVisible = colVisible + 1

                ColQuantidade.VisibleIndex = colVisible
                colVisible = colVisible + 1

                ColValor.VisibleIndex = colVisible
                colVisible = colVisible + 1

                ColUnidade.VisibleIndex = colVisible
                colVisible = colVisible + 1

                GridView2.OptionsView.ShowGroupedColumns = False

                GridView2.RefreshData()
                PbAguarde.Visible = False
                Me.Cursor = Cursors.Default
                FrmEvento()
            End If

        Catch ex As Exception
            MsgBox(ex.Message)

        Finally
            GridControl1.EndUpdate()

        End Try

    End Sub

    Private Sub GridView5_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GridView5.MouseDown
        Try
            If e.Button = Windows.Forms.MouseButtons.Right Then

                ' Each right click in the store grid toggles between collapsing and expanding all
                ' groups. ExpandirLojas records the last state applied.
                If ExpandirLojas = True Then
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

    Private Sub PbMenuExportaExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuExportaExcel.Click
        Try
            If GridView2.DataRowCount > 0 Then
                ' The default file name joins the expData and expLoja left by the last
                ' CarregaRelatorio. The HTML and text exports below build theirs the same way.
                ExportaRelatoriosExcel(GridControl1, "C:\Ms\SelleRioNet\Relatorios\", "RLTProdutosClientes" + expData + expLoja + ".xls", "Arquivos Excel (*.xls)|*.xls")
            Else
                MsgBox("Lista sem dados !", vbOKOnly + vbExclamation, UsarCLS.paf_nome)
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub PbMenuExportaHTML_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuExportaHTML.Click
        Try
            If GridView2.DataRowCount > 0 Then
                ExportaRelatoriosHTML(GridView2, "C:\Ms\SelleRioNet\Relatorios\", "RLTProdutosClientes" + expData + expLoja + ".html", "Arquivos Texto (*.html)|*.html")
            Else
                MsgBox("Lista sem dados !", vbOKOnly + vbExclamation, UsarCLS.paf_nome)
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub PbMenuExportaTXT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuExportaTXT.Click
        Try
            If GridView2.DataRowCount > 0 Then
                ExportaRelatoriosTXT(GridView2, "C:\Ms\SelleRioNet\Relatorios\", "RLTProdutosClientes" + expData + expLoja + ".txt", "Arquivos Texto (*.txt)|*.txt", "", True)
            Else
                MsgBox("Lista sem dados !", vbOKOnly + vbExclamation, UsarCLS.paf_nome)
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' All eleven option checkboxes share this handler, so any change rebuilds the grouping through
    ''' FrmColuna.
    ''' </summary>
    Private Sub chkLoja_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkPeriodo.CheckedChanged, chkLoja.CheckedChanged, chkSetor.CheckedChanged, chkGrupo.CheckedChanged, chkSubgrupo.CheckedChanged, chkDataCaixa.CheckedChanged, chkCaixa.CheckedChanged, chkTelefone.CheckedChanged, chkVisitas.CheckedChanged, chkUltimaVisita.CheckedChanged, chkPontos.CheckedChanged
        Try
            FrmColuna()
        Catch ex As Exception
        End Try
    End Sub


    Private Sub chkMarcado_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkMarcado.CheckedChanged
        Try
            If chkMarcado.Checked = True Then
                ' The checkbox's state is copied to every store row's "Marcar" cell.
                CampoClique(True)
            Else
                CampoClique(False)
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub CampoClique(ByVal Value As Boolean)
        Dim n As Integer
        Try
            ' The loop runs over data row handles 0 to DataRowCount - 1, so group rows in the
            ' store grid are not touched.
            For n = 0 To GridView5.DataRowCount - 1
                GridView5.SetRowCellValue(n, "Marcar", Value)
            Next
        Catch ex As Exception
        End Try
    End Sub

End Class
