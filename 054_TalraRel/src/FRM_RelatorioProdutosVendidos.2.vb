' Runs a sold-products report: the user picks a date range, the sale types (ECF, PED, CNFM), the
' grouping options and, under a multi-store license, the stores, and the matching rows are loaded
' into GridControl1 through GridView2. Load calls PageLoad, which sets the defaults and then lays
' out the grid once through ConfiguraColunas. After that, each grouping checkbox rebuilds the
' grid's grouping and clears the loaded rows. btFiltrar runs CarregaRelatorio, which checks the
' inputs, builds a store filter and executes a stored procedure. The loaded grid can then be
' printed or exported, and printing passes its title, dates and image through shared FuncoesDados
' fields.
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views
Imports DevExpress.XtraBars
Imports Util.FileIO
Imports Util.Texto
Imports System.Data.SqlClient
Imports ClassesMisterChefNet
Imports ClassesMisterChefNet.Configuracoes
Partial Public Class FRM_RelatorioProdutosVendidos
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Registers the custom skin assembly before any setup. If PageLoad reports failure, the form
    ''' closes at once. Any exception in this handler is swallowed, so the form stays open in
    ''' whatever state it reached.
    ''' </summary>
    Private Sub FRM_RelatorioProdutosVendidos_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            DevExpress.Skins.SkinManager.Default.RegisterAssembly(GetType(DevExpress.UserSkins.TaldaviaMisterChefSkindefault).Assembly)
            If Not PageLoad() Then
                Me.Close()
                Exit Sub
            Else
                Application.DoEvents()
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Returns True only when every setup step completes. Any exception is shown and logged in the
    ''' Catch and leaves the result False, which makes the Load handler close the form.
    ''' </summary>
    Private Function PageLoad() As Boolean
        PageLoad = False
        Try
            ClasseFuncoesGerais.FormularioProgramaErro = "Relatorio Comissoes"
            ClasseFuncoesGerais.ExeProgramaErro = "TalraRel"
            LimpaCampos()
            Me.Cursor = Cursors.WaitCursor
            txtDataFim.Enabled = False
            txtDataInicio.Enabled = False
            ' With a multi-store license the store list is loaded into GridControlLojas and the
            ' store checkbox starts checked, so the report groups by store. Without the license,
            ' the panel is hidden and CarregaRelatorio filters on ClasseFuncoesGerais.ConfigLoja
            ' instead.
            If FuncoesDados.Licenca_Multilojas Then
                chkLoja.Visible = True
                chkLoja.Checked = True
                FuncoesDados.CarregaLojasRelatorios(GridControlLojas)
                FuncoesDados.ToNaLoja(GridView5)
            Else
                chkLoja.Visible = False
                chkLoja.Checked = False
                OutlookPanelLojas.Visible = False
            End If
            ' Setting these checkboxes raises their CheckedChanged handler, which calls
            ' ConfiguraColunas. That method returns immediately while CarregandoTela is True, so
            ' the layout is built once, by the explicit call below.
            chkGrupo.Checked = True
            chkSubgrupo.Checked = True
            txtDataFim.Enabled = True
            txtDataInicio.Enabled = True
            ' Courtesy filtering is offered only when the configuration enables exclusive courtesy
            ' sales.
            If Not Config.Config_Vendas_Cortesia_Exclusiva Then ChkCortesias.Visible = False
            CarregandoTela = False
            ConfiguraColunas()
            Me.Cursor = Cursors.Default
            PageLoad = True
            Exit Function
        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Function
    ''' <summary>
    ''' Sets both dates to today. The short-date string is converted back into a DateTime, which
    ''' drops the time of day and leaves midnight.
    ''' </summary>
    Private Sub LimpaCampos()
        Try
            txtDataInicio.DateTime = (Now.ToShortDateString())
            txtDataFim.DateTime = (Now.ToShortDateString())
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' The Boolean result of CarregaRelatorio is ignored, because its own failure paths already
    ''' show their messages.
    ''' </summary>
    Private Sub btFiltrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btFiltrar.Click
        Try
            CarregaRelatorio()

        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Returns True once the grid is loaded, even when the result has no rows. Every validation
    ''' failure exits early with False, and the outer Finally resets the wait label and the cursor
    ''' on every path.
    ''' </summary>
    Private Function CarregaRelatorio() As Boolean
        CarregaRelatorio = False
        Try
            Dim Seleciona As String
            Dim ExibirVendaLiquida As Integer

            Try
                'Validações de Data Menor que...
                If Not FuncoesDados.ComCLS.VerificaPeriodoValido(txtDataInicio.Text, txtDataFim.Text) Then
                    txtDataInicio.Focus()
                    Exit Function
                End If
                ' At least one sale type must stay checked. Otherwise the report would match
                ' nothing, so it stops here with a message.
                If chkPED.Checked = False And chkCNFM.Checked = False And chkECF.Checked = False Then
                    MsgBox("Ao menos uma das opções de venda deve permanecer marcado (ECF, PED, CNFM)", MsgBoxStyle.Information, Config.paf_nome)
                    Exit Function
                End If
                Dim i As Integer
                SelecaoLojasC = ""
                SelecaoLojas = ""
                If FuncoesDados.Licenca_Multilojas Then
                    ' Collects each store row whose Marcar cell displays as "Checked". For
                    ' example, stores 1 and 3 checked give "(C.Loja =1 or C.Loja =3", and the
                    ' closing parenthesis is added below.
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
                    SelecaoLojasC = "(C.Loja =" & ClasseFuncoesGerais.ConfigLoja
                End If
                ' The filter can only be empty here in the multi-store path, when no store row is
                ' checked.
                If SelecaoLojasC = "" Then
                    FuncoesDados.MontaMsgBox("Escolha alguma loja !", 2, Config.paf_nome)
                    GridControlLojas.Focus()
                    Exit Function
                End If
                SelecaoLojasC += ")"
                ' Removes the "C." alias prefix, so "(C.Loja =1 or C.Loja =3)" becomes "(Loja =1
                ' or Loja =3)". Replace removes every occurrence of "C." in the text.
                SelecaoLojas = Replace(SelecaoLojasC, "C.", "")

                lblAguarde.Visible = True
                Me.Cursor = Cursors.WaitCursor
                Application.DoEvents()
                FuncoesDados.arzDataUmRelatorio = FuncoesDados.Formata_Data_Dados_ST(txtDataInicio.Text, "-", False)
                FuncoesDados.arzDataDoisRelatorio = FuncoesDados.Formata_Data_Dados_ST(txtDataFim.Text, "-", False)
                Seleciona = "SELECT"
                Seleciona = Seleciona & "    [Código Produto]," & vbCrLf
                Seleciona = Seleciona & "    [Nome Produto], " & vbCrLf
                Seleciona = Seleciona & "    SUM(Quantidade) 'Quantidade'," & vbCrLf
                Seleciona = Seleciona & "    SUM(Quantidade * Preço) 'Valor'," & vbCrLf
                Seleciona = Seleciona & "    Unidade"
                If chkGrupo.Checked Then
                    Seleciona = Seleciona & "," & vbCrLf
                    Seleciona = Seleciona & "    Grupo"
                End If
                If chkSubgrupo.Checked Then
                    Seleciona = Seleciona & "," & vbCrLf
                    Seleciona = Seleciona & "    Subgrupo"
                End If
                If ChkFornecedor.Checked Then
                    Seleciona = Seleciona & "," & vbCrLf
                    Seleciona = Seleciona & "     Fornecedor"
                End If
                If ChkSetor.Checked Then
                    Seleciona = Seleciona & "," & vbCrLf
                    Seleciona = Seleciona & "    Setor"
                End If
                If chkPeriodo.Checked Then
                    Seleciona = Seleciona & "," & vbCrLf
                    Seleciona = Seleciona & "    Período"
                End If
                If chkLoja.Checked Then
                    Seleciona = Seleciona & "," & vbCrLf
                    Seleciona = Seleciona & " Loja"
                End If
                Seleciona = Seleciona & vbCrLf
                Seleciona = Seleciona & " FROM " & vbCrLf
                Seleciona = Seleciona & "    Produto (nolock)" & vbCrLf
                Seleciona = Seleciona & " WHERE" & vbCrLf
                Seleciona = Seleciona & "    Composição = 0" & vbCrLf
                If ChkCortesias.Checked Then Seleciona = Seleciona & " AND Cortesia = 0 " & vbCrLf
                If chkECF.Checked = False Or chkPED.Checked = False Or chkCNFM.Checked = False Then
                    If chkECF.Checked = False Then
                        Seleciona = Seleciona & " AND   ([COO] = '' or [COO] is null)" & vbCrLf
                    End If
                    If chkPED.Checked = False Then
                        Seleciona = Seleciona & " AND   ([Nº NFD] = '' or [Nº NFD] IS NULL)" & vbCrLf
                    End If
                    If chkCNFM.Checked = False Then
                        Seleciona = Seleciona & "  AND  ([Nº NF]= '' or [Nº NF] IS NULL)" & vbCrLf
                    End If
                End If
                Seleciona = Seleciona & " AND [Data Caixa] >= " & FuncoesDados.arzDataUmRelatorio & " AND [Data Caixa] <= " & FuncoesDados.arzDataDoisRelatorio & " AND " & SelecaoLojas
                Seleciona = Seleciona & " GROUP BY [Código Produto], [Nome Produto], Unidade"
                If chkGrupo.Checked Then
                    Seleciona = Seleciona & ", Grupo"
                End If
                If chkSubgrupo.Checked Then
                    Seleciona = Seleciona & ", Subgrupo"
                End If
                If ChkFornecedor.Checked Then
                    Seleciona = Seleciona & ", Fornecedor"
                End If
                If ChkSetor.Checked Then
                    Seleciona = Seleciona & ", Setor"
                End If
                If chkPeriodo.Checked Then
                    Seleciona = Seleciona & ", Período"
                End If
                If chkLoja.Checked Then
                    Seleciona = Seleciona & ", Loja"
                End If

                ' Reads ExibirVendaLiquida from the RELATORIO section of the INI file, with "0" as
                ' the default. Zero hides the net-value column and any other number shows it, and
                ' the same number is also passed to the stored procedure as its last argument.
                ExibirVendaLiquida = FuncoesDados.ComCLS.CampoRetornoINI("RELATORIO", "ExibirVendaLiquida", "0", "C:\Ms\Misterchefnet\Misterchefnet.ini")
                If ExibirVendaLiquida = 0 Then
                    ColValorLiquido.Visible = False
                Else
                    ColValorLiquido.Visible = True
                End If

                ' The arguments are positional and must match the procedure's parameter order:
                ' start date, end date, then ten flags (group, subgroup, supplier, sector, period,
                ' store, courtesies, ECF, PED, CNFM), then the store filter, then the net-value
                ' setting. The filter is sent as a quoted string with any single quotes doubled.
                ' For example, '(Loja =1 or Loja =3)'.
                Seleciona = "EXEC [Proc_Rel_1_VendasProdutos] " & FuncoesDados.Formata_Data_Dados_ST(txtDataInicio.Text, "-", False) & "," & FuncoesDados.Formata_Data_Dados_ST(txtDataFim.Text, "-", False) & "," & FuncoesDados.crtBooleano(chkGrupo.Checked) & "," & FuncoesDados.crtBooleano(chkSubgrupo.Checked) & "," & FuncoesDados.crtBooleano(ChkFornecedor.Checked) & "," & FuncoesDados.crtBooleano(ChkSetor.Checked) & "," & FuncoesDados.crtBooleano(chkPeriodo.Checked) & "," & FuncoesDados.crtBooleano(chkLoja.Checked) & "," & FuncoesDados.crtBooleano(ChkCortesias.Checked) & "," & FuncoesDados.crtBooleano(chkECF.Checked) & "," & FuncoesDados.crtBooleano(chkPED.Checked) & "," & FuncoesDados.crtBooleano(chkCNFM.Checked) & ",'" & Replace(SelecaoLojas, "'", "''") & "'," & ExibirVendaLiquida
                ' The exact command text is written to Comando.txt before it runs.
                Util.FileIO.GravaArquivoTexto("C:\Ms\Misterchefnet\Comando.txt", Seleciona)
                ' If the grid cannot be loaded, the method shows an error and exits with False.
                ' The Finally block still clears the wait label and resets the cursor.
                If Not FuncoesDados.CarregaGridTotalLocal(FuncoesDados.ConexaoFuncoesDados, GridControl1, Seleciona, Config.TemWEB) Then
                    FuncoesDados.MontaMsgBox("Erro ao carregar grade !", 2, Config.paf_nome)
                    Exit Function
                End If
                Me.Cursor = Cursors.Default
                lblAguarde.Visible = False

                ' An empty result is reported to the user but still counts as success, and focus
                ' goes back to the start date.
                If GridView2.DataRowCount = 0 Then
                    FuncoesDados.MontaMsgBox("Nenhum registro encontrado !", 1, Config.paf_nome)
                    txtDataInicio.Focus()
                End If
                CarregaRelatorio = True
            Catch ex As Exception
                ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
                ClasseFuncoesGerais.MontaInsertErro(ex.Message)
            End Try
        Finally
            lblAguarde.Visible = False
            Me.Cursor = Cursors.Default
        End Try
    End Function
    ''' <summary>
    ''' Escape closes the form through CloseFRM. The remaining keys are left untouched.
    ''' </summary>
    Private Sub FRM_Bloqueio2_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            'Verifica Tecla ESC para Fechar o Formulario...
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

    Private Sub btnMenuImprimeProdutos_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuImprimeProdutos.ItemClick
        Try
            PrintRelatorio()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Passes the "CAIXA" section name, the INI path and the terminal number to PrintProdutoVendido
    ''' for the 40-column print.
    ''' </summary>
    Private Sub btnMenuImprimeProdutos40Col_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuImprimeProdutos40Col.ItemClick
        Try
            PrintProdutoVendido("CAIXA", "C:\Ms\Misterchefnet\Misterchefnet.ini", Config.TerminalNumero)
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' The Excel, TXT and HTML exports each refuse an empty grid first. They then hand the grid or
    ''' view to FuncoesDados with the Relatorios folder, a default file name and a file-type filter.
    ''' </summary>
    Private Sub btnMenuExportarExcel_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportaExcel.ItemClick
        Try
            If GridView2.DataRowCount = 0 Then
                FuncoesDados.MontaMsgBox("Lista sem dados !", 1, Config.paf_nome)
                Exit Sub
            End If
            FuncoesDados.ExportaRelatoriosExcel(GridControl1, "C:\Ms\MisterChefNet\Relatorios\", "RelatoriosVendaProdutos.xls", "Arquivos Excel (*.xls)|*.xls")
        Catch ex As Exception
        End Try
    End Sub
    Private Sub btnMenuExportarTXT_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportaTXT.ItemClick
        Try
            If GridView2.DataRowCount = 0 Then
                FuncoesDados.MontaMsgBox("Lista sem dados !", 1, Config.paf_nome)
                Exit Sub
            End If
            FuncoesDados.ExportaRelatoriosTXT(GridView2, "C:\Ms\MisterChefNet\Relatorios\", "RelatoriosVendaProdutos.txt", "Arquivos Texto (*.txt)|*.txt", "", True)
        Catch ex As Exception
        End Try
    End Sub
    Private Sub btnMenuExportaHtml_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportaHtml.ItemClick
        Try
            If GridView2.DataRowCount = 0 Then
                FuncoesDados.MontaMsgBox("Lista sem dados !", 1, Config.paf_nome)
                Exit Sub
            End If
            FuncoesDados.ExportaRelatoriosHTML(GridView2, "C:\Ms\MisterChefNet\Relatorios\", "RelatoriosVendaProdutos.html", "Arquivos Texto (*.html)|*.html")
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Expands every group after grouping changes, so the report rows show without manual
    ''' expansion.
    ''' </summary>
    Private Sub GridView2_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView2.EndGrouping
        Try
            GridView2.ExpandAllGroups()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Opens the store groups whenever grouping changes. A right-click in GridView5_MouseDown can
    ''' collapse them again.
    ''' </summary>
    Private Sub GridView5_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView5.EndGrouping
        Try
            GridView5.ExpandAllGroups()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Returns False for an empty grid or on an exception. Otherwise it builds a printable document
    ''' from GridControl1 and shows it in a modal preview.
    ''' </summary>
    Private Function PrintRelatorio() As Boolean
        PrintRelatorio = False
        Try

            If GridView2.DataRowCount = 0 Then
                FuncoesDados.MontaMsgBox("Lista sem dados !", 1, Config.paf_nome)
                Exit Function
            End If

            Cursor.Current = Cursors.WaitCursor

            Dim PCL As PrintableComponentLink
            Dim PHF As PageHeaderFooter
            Dim PFA As PageFooterArea

            PCL = New PrintableComponentLink(New PrintingSystem)

            PCL.Component = GridControl1

            ' These shared FuncoesDados fields are filled just before the header handler is
            ' attached and the document is built. CarregaRelatorio stored formatted dates in the
            ' same two date fields, and here they are replaced with the raw text of the date
            ' boxes.
            FuncoesDados.TituloRelatorio = "Venda de Produtos"
            FuncoesDados.arzDataUmRelatorio = txtDataInicio.Text
            FuncoesDados.arzDataDoisRelatorio = txtDataFim.Text

            AddHandler PCL.CreateMarginalHeaderArea, AddressOf FuncoesDados.Link_CreateInnerPageHeaderArea

            PFA = New PageFooterArea()
            ' The bracketed tokens are page-number placeholders that the printing system fills in,
            ' giving text such as "Página 2 of 5".
            PFA.Content.Add("Página [Page #] of [Pages #]")
            PFA.LineAlignment = BrickAlignment.Near
            PHF = New PageHeaderFooter(Nothing, PFA)

            FuncoesDados.Figura = PictureBox1.Image
            PCL.PageHeaderFooter = PHF
            PCL.Margins.Bottom = 5
            PCL.Margins.Top = 5
            PCL.Margins.Left = 5
            PCL.Margins.Right = 5
            PCL.CreateDocument()
            ' ShowPreviewDialog blocks until the preview closes. Only then are the printing system
            ' and the link disposed.
            PCL.ShowPreviewDialog()
            PCL.PrintingSystem.Dispose()
            PCL.Dispose()

            PrintRelatorio = True
        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Function
    ''' <summary>
    ''' The first paint of the form moves focus to the start date.
    ''' </summary>
    Private Sub FRM_RelatorioProdutosVendidos_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint
        Try
            ' Detaching the handler first makes this run only once. Without it, every later
            ' repaint would pull focus back to the start date.
            RemoveHandler Me.Paint, AddressOf FRM_RelatorioProdutosVendidos_Paint
            txtDataInicio.Focus()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' A right-click toggles the store groups between all collapsed and all expanded. ExpandirLojas
    ''' holds the current state, so each right-click flips it.
    ''' </summary>
    Private Sub GridView5_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GridView5.MouseDown
        Try
            If e.Button = Windows.Forms.MouseButtons.Right Then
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

    ''' <summary>
    ''' One handler serves all seven option checkboxes. Each change clears the loaded data and
    ''' rebuilds the grouping, so the user has to filter again.
    ''' </summary>
    Private Sub ChkFornecedor_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPeriodo.CheckedChanged, ChkSetor.CheckedChanged, chkSubgrupo.CheckedChanged, chkLoja.CheckedChanged, chkGrupo.CheckedChanged, ChkFornecedor.CheckedChanged, ChkCortesias.CheckedChanged
        Try
            ConfiguraColunas()
        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' Rebuilds the grouping from the checked options in a fixed order: store, sector, period,
    ''' supplier, group, then subgroup. Each checked column gets the next group level. For example,
    ''' with only store and group checked, ColLoja gets level 0 and ColGrupo level 1. Returns at
    ''' once while CarregandoTela is True.
    ''' </summary>
    Private Sub ConfiguraColunas()
        Try
            If CarregandoTela Then Exit Sub
            lblAguarde.Visible = True
            Me.Cursor = Cursors.WaitCursor
            Application.DoEvents()

            ' The data source is dropped and the old grouping cleared first, so no rows stay on
            ' screen under a layout that no longer matches them.
            GridControl1.DataSource = Nothing
            GridView2.ClearGrouping()
            Dim grupo As Integer = 0
            Dim coluna As Integer = 0

            If chkLoja.Checked Then
                ' Each grouped column is made visible while its group level is set and grouping is
                ' applied, then hidden again. Grouped columns are also kept out of the data
                ' columns by ShowGroupedColumns below.
                ColLoja.Visible = True
                ColLoja.GroupIndex = grupo
                ColLoja.Group()
                ColLoja.Visible = False
                grupo += 1
            Else
                ColLoja.Visible = False
            End If

            If ChkSetor.Checked Then
                ColSetor.Visible = True
                ColSetor.GroupIndex = grupo
                ColSetor.Group()
                ColSetor.Visible = False
                grupo += 1
            Else
                ColSetor.Visible = False
            End If

            If chkPeriodo.Checked Then
                ColPeriodo.Visible = True
                ColPeriodo.GroupIndex = grupo
                ColPeriodo.Group()
                ColPeriodo.Visible = False
                grupo += 1
            Else
                ColPeriodo.Visible = False
            End If

            If ChkFornecedor.Checked Then
                ColFornecedor.Visible = True
                ColFornecedor.GroupIndex = grupo
                ColFornecedor.Group()
                ColFornecedor.Visible = False
                grupo += 1
            Else
                ColFornecedor.Visible = False
            End If

            If chkGrupo.Checked Then
                ColGrupo.Visible = True
                ColGrupo.GroupIndex = grupo
                ColGrupo.Group()
                ColGrupo.Visible = False
                grupo += 1
            Else
                ColGrupo.Visible = False
            End If

            If chkSubgrupo.Checked Then
                ColSubgrupo.Visible = True
                ColSubgrupo.GroupIndex = grupo
                ColSubgrupo.Group()
                ColSubgrupo.Visible = False
                grupo += 1
            Else
                ColSubgrupo.Visible = False
            End If

            ' The five detail columns always take positions 0 to 4 in this order, whatever
            ' grouping is chosen.
            ColCodigo.VisibleIndex = coluna
            coluna += 1
            ColProduto.VisibleIndex = coluna
            coluna += 1

            ColQuantidade.VisibleIndex = coluna
            coluna += 1
            ColUnidade.VisibleIndex = coluna
            coluna += 1
            ColValor.VisibleIndex = coluna
            coluna += 1

            GridView2.OptionsView.ShowGroupedColumns = False
            GridView2.RefreshData()
            Application.DoEvents()
        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        Finally
            lblAguarde.Visible = False
            Me.Cursor = Cursors.Default
        End Try
    End Sub

End Class
