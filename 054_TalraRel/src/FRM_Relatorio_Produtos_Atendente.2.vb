' Runs a sold-products-by-operator report inside a DevExpress form: the user picks a date range,
' which stores to include, and which optional breakdowns (store, sector, cash date, period, cash
' register, group, subgroup) to group by. On load, PageLoad resets the dates, loads the store grid
' when the multi-store license is on, and calls AjustaColuna to build the result grid's grouping.
' Any checkbox change calls AjustaColuna again, which clears the grid's data. The grid stays empty
' until btFiltrar runs CarregaRelatorio, which builds the store filter and export-name fields and
' fills GridControl1 from a stored procedure. Print and the Excel, HTML and TXT exports all work
' on that loaded grid and reuse the date and store tags that CarregaRelatorio stored.
Imports RenroNex
Imports RalreTix

Imports ClassesMisterChefNet.Configuracoes
Imports ClassesMisterChefNet.FuncoesDados
Imports ClassesMisterChefNet.ClasseFuncoesGerais
Imports ElroTor.Fiscal
Imports ElroTor.CFeFuncoes
Imports Util.FileIO

Partial Public Class FRM_Relatorio_Produtos_Atendente
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Inicia Formulário"

    ''' <summary>
    ''' Registers the skin assembly before PageLoad runs. If PageLoad reports failure, the form
    ''' closes, and any exception here is swallowed.
    ''' </summary>
    Private Sub FRM_RelatorioFaturamento_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            DevExpress.Skins.SkinManager.Default.RegisterAssembly(GetType(DevExpress.UserSkins.TaldaviaMisterChefSkindefault).Assembly)
            If PageLoad() = False Then
                Me.Close()
            End If
        Catch EX As Exception
        End Try
    End Sub

    Private Function PageLoad() As Boolean
        Dim r As Boolean = False
        Try
            ' Sets the shared error-context fields before anything else can fail, so any error
            ' raised during loading is reported under this report's name.
            ClassesMisterChefNet.ClasseFuncoesGerais.FormularioProgramaErro = "Relatorio de Produtos Vendidos por Operador"
            ClassesMisterChefNet.ClasseFuncoesGerais.ExeProgramaErro = "Mister Chef Office"

            'Limpa Txt
            LimpaTxtTela()
            Me.Cursor = Cursors.WaitCursor
            Me.txtDataFim.Enabled = False
            Me.txtDataInicio.Enabled = False
            '---------------------------------------------
            If FuncoesDados.Licenca_Multilojas Then
                Me.chkLoja.Visible = True
                Me.chkLoja.Checked = True
                CarregaLojasRelatorios(Me.GridControlLojas)
            Else
                Me.chkLoja.Visible = False
                Me.chkLoja.Checked = False
                Me.OutlookPanelLojas.Visible = False
            End If
            Me.txtDataFim.Enabled = True
            Me.txtDataInicio.Enabled = True

            Me.chkSetor.Checked = False
            Me.chkDataCaixa.Checked = False
            Me.ChkPeriodo.Checked = False
            Me.chkCaixa.Checked = False
            Me.chkGrupo.Checked = True
            Me.chkSubgrupo.Checked = True

            ' Clearing CarregandoTela lets this AjustaColuna call build the grouping. While the
            ' flag is True, AjustaColuna returns right after BeginUpdate, so CheckedChanged events
            ' fired by the assignments above do nothing.
            CarregandoTela = False
            AjustaColuna()
            ' Applies the current ArmazenaMarcado value to every store row and then flips it, so
            ' the initial all-marked or all-unmarked state depends on that field's starting value.
            MarcandoGradeLoja()
            Me.Cursor = Cursors.Default
            r = True
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
        Return r
    End Function

    Private Sub LimpaTxtTela()
        Try
            ' ToShortDateString produces a string that is converted back to a DateTime, so both
            ' editors hold today's date at midnight.
            Me.txtDataInicio.DateTime = Now.ToShortDateString
            Me.txtDataFim.DateTime = Now.ToShortDateString
        Catch ex As Exception
        End Try
    End Sub

#End Region

#Region "Seleciona Relatório"
    Private Sub btFiltrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btFiltrar.Click
        Try
            CarregaRelatorio()
        Catch ex As Exception
        End Try
    End Sub

    Private Function CarregaRelatorio() As Boolean
        Dim r As Boolean = False
        Try
            ''Verifica Período Válido
            If FuncoesDados.ComCLS.VerificaPeriodoValido(Me.txtDataInicio.Text, Me.txtDataFim.Text) = False Then
                FuncoesDados.LimpaeFoco(txtDataInicio, False)
                Exit Function
            End If

            'CapuraDados Grid
            Dim i As Integer
            Dim Comando As String
            Dim DataInicio As String
            Dim DataFim As String
            SelecaoLoja = ""
            SelecaoLojaC = ""
            Me.Cursor = Cursors.WaitCursor

            ' Builds SelecaoLojaC as an OR list of store conditions and ArmazenaLojaExporta as a
            ' store tag for file names. For example, with stores 1 and 3 marked, the results are
            ' "(C.Loja = 1 OR C.Loja = 3" (closed below) and "LJ01-03". A single-store install
            ' gives "(C.Loja = 5" and "LJ05" for ConfigLoja 5.
            If FuncoesDados.Licenca_Multilojas = False Then
                SelecaoLojaC = "(C.Loja = " + ClassesMisterChefNet.ClasseFuncoesGerais.ConfigLoja
                ArmazenaLojaExporta = "LJ" + CDbl(ClassesMisterChefNet.ClasseFuncoesGerais.ConfigLoja).ToString("00")
            Else
                'MULTILOJA
                For i = 0 To Me.GridView5.DataRowCount - 1
                    ' A row counts only when its Marcar cell's display text is exactly "Checked".
                    If Me.GridView5.GetRowCellDisplayText(i, "Marcar") = "Checked" Then
                        If SelecaoLojaC = "" Then
                            SelecaoLojaC = "(C.Loja = " + Me.GridView5.GetRowCellDisplayText(i, "Código Loja")
                            ArmazenaLojaExporta = "LJ" + CDbl(Me.GridView5.GetRowCellDisplayText(i, "Código Loja")).ToString("00")
                        Else
                            SelecaoLojaC += " OR C.Loja = " + Me.GridView5.GetRowCellDisplayText(i, "Código Loja")
                            ArmazenaLojaExporta += "-" + CDbl(Me.GridView5.GetRowCellDisplayText(i, "Código Loja")).ToString("00")
                        End If
                    End If
                Next
            End If

            ' If no store is marked, the list is still empty. The user is told to choose one,
            ' focus moves to the store grid, and the function returns False.
            If SelecaoLojaC = "" Then
                FuncoesDados.MontaMsgBox("Escolha alguma loja !", 2, Config.paf_nome)
                FuncoesDados.LimpaeFoco(Me.GridControlLojas, False)
                Exit Function
            End If
            SelecaoLojaC += ")"
            ' Stores the period text in shared FuncoesDados fields. ArmazenaDataExporta strips the
            ' slashes for file names: dates shown as dd/mm/yyyy become "DTddmmyyyyaddmmyyyy".
            FuncoesDados.arzDataUmRelatorio = txtDataInicio.Text
            FuncoesDados.arzDataDoisRelatorio = txtDataFim.Text
            ArmazenaDataExporta = "DT" + Replace(txtDataInicio.Text, "/", "") + "a" + Replace(txtDataFim.Text, "/", "")

            ' Produces the same store condition without the "C." alias, for example "(Loja = 1 OR
            ' Loja = 3)".
            SelecaoLoja = Replace(SelecaoLojaC, "C.", "")
            Me.lblAguarde.Visible = True
            Me.Cursor = Cursors.WaitCursor
            ' Lets the waiting label and cursor repaint before the query blocks the UI thread.
            System.Windows.Forms.Application.DoEvents()

            DataInicio = FuncoesDados.Formata_Data_Dados_ST(txtDataInicio.Text, "-", False)
            DataFim = FuncoesDados.Formata_Data_Dados_ST(txtDataFim.Text, "-", False)

            Comando = "SELECT "
            Comando += "	C.[Operador Venda], "
            If Me.chkLoja.Checked = True Then
                Comando += "	C.[Loja], "
            End If
            If Me.chkSetor.Checked = True Then
                Comando += "	C.[Setor], "
            End If
            If Me.chkDataCaixa.Checked = True Then
                Comando += "	C.[Data Caixa], "
            End If
            If Me.ChkPeriodo.Checked = True Then
                Comando += "	C.[Período], "
            End If
            If Me.chkCaixa.Checked = True Then
                Comando += "	C.[Nº Caixa], "
            End If

            If Me.chkGrupo.Checked = True Then
                Comando += "	C.[Grupo], "
            End If
            If Me.chkSubgrupo.Checked = True Then
                Comando += "	C.[Subgrupo], "
            End If
            Comando += "	C.[Código Produto], "
            Comando += "	C.[Nome Produto], "
            Comando += "	SUM(C.[Quantidade]) 'Quantidade', "
            Comando += "	SUM(C.[Quantidade] * C.[Preço]) 'Valor', "
            Comando += "	C.[Unidade] "
            Comando += "FROM "
            Comando += "	[Produto] C "
            Comando += "WHERE "
            Comando += "	C.[Data Caixa] >= " + DataInicio + " AND C.[Data Caixa] <= " + DataFim + " AND " + SelecaoLojaC + " AND Composição = 0 "

            Comando += "GROUP BY "
            Comando += "	C.[Operador Venda], "
            If Me.chkLoja.Checked = True Then
                Comando += "	C.[Loja], "
            End If
            If Me.chkSetor.Checked = True Then
                Comando += "	C.[Setor], "
            End If
            If Me.chkDataCaixa.Checked = True Then
                Comando += "	C.[Data Caixa], "
            End If
            If Me.ChkPeriodo.Checked = True Then
                Comando += "	C.[Período], "
            End If
            If Me.chkCaixa.Checked = True Then
                Comando += "	C.[Nº Caixa], "
            End If

            If Me.chkGrupo.Checked = True Then
                Comando += "	C.[Grupo], "
            End If
            If Me.chkSubgrupo.Checked = True Then
                Comando += "	C.[Subgrupo], "
            End If
            Comando += "	C.[Código Produto], "
            Comando += "	C.[Nome Produto], "
            Comando += "	C.[Unidade]"

            ' Builds the procedure call that is actually executed. It passes the two formatted
            ' dates, then seven flags in the order store, sector, cash date, period, cash
            ' register, group, subgroup, then the store condition as a quoted string. The flag
            ' order must match the procedure's parameter order.
            Comando = "EXEC [Proc_Rel_54_ProdutoOperador] " & DataInicio & "," & DataFim & "," & crtBooleano(Me.chkLoja.Checked) & "," & crtBooleano(Me.chkSetor.Checked) & "," & crtBooleano(Me.chkDataCaixa.Checked) & "," & crtBooleano(Me.ChkPeriodo.Checked) & "," & crtBooleano(Me.chkCaixa.Checked) & "," & crtBooleano(Me.chkGrupo.Checked) & "," & crtBooleano(Me.chkSubgrupo.Checked) & ",'" & SelecaoLojaC & "'"
            ' Writes the exact command text to a file before it runs.
            Call GravaArquivoTexto("C:\Ms\Misterchefnet\Comando.txt", Comando)

            ' Fills GridControl1 with the procedure result. On failure the user sees a message,
            ' and the Finally block still restores the cursor and the label.
            If FuncoesDados.CarregaGridTotalLocal(Config.ConexaoDados, GridControl1, Comando, Config.TemWEB) = False Then
                MontaMsgBox("Erro ao carregar a Grade!", 3, Config.paf_nome)
                Exit Function
            End If

            Me.Cursor = Cursors.Default
            Me.lblAguarde.Visible = False

            ' An empty result is reported and focus returns to the start date, but the function
            ' still returns True because the query itself succeeded.
            If Me.GridView2.DataRowCount = 0 Then
                MontaMsgBox("Nenhum registro encontrado !", 2, Config.paf_nome)
                LimpaeFoco(Me.txtDataInicio, False)
            End If
            r = True
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        Finally
            ' Runs on every path, including the early Exit Function returns, so the wait cursor
            ' and the label are never left on.
            Me.Cursor = Cursors.Default
            Me.lblAguarde.Visible = False
        End Try
        Return r
    End Function

#End Region

#Region "Fecha Formulário"

    Private Sub btnFim_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFim.ItemClick
        Try
            CloseFRM()
        Catch ex As Exception
        End Try
    End Sub


    ''' <summary>
    ''' Escape closes the form from any control, because the form's key events feed this handler.
    ''' </summary>
    Private Sub FRM_Bloqueio2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            If e.KeyCode = Keys.Escape Then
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

#End Region

#Region "Grid"

    ''' <summary>
    ''' Every time the result grid's grouping changes, all groups are expanded so the rows stay
    ''' visible.
    ''' </summary>
    Private Sub GridView2_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView2.EndGrouping
        Try
            Me.GridView2.ExpandAllGroups()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Expands the store grid's groups after regrouping. A right-click in that grid later toggles
    ''' this.
    ''' </summary>
    Private Sub GridView5_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView5.EndGrouping
        Try
            Me.GridView5.ExpandAllGroups()
        Catch ex As Exception
        End Try
    End Sub

#End Region

#Region "Imprime"
    Private Sub btnMenuImprime_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuImprime.ItemClick
        Try
            PrintRelatorioFRM()
        Catch ex As Exception
        End Try
    End Sub

    Private Function PrintRelatorioFRM() As Boolean
        Dim r As Boolean = False
        Try
            ' Printing needs loaded rows; an empty grid only shows a message and returns False.
            If Me.GridView2.DataRowCount = 0 Then
                FuncoesDados.MontaMsgBox("Lista sem dados !", 2, Config.paf_nome)
                Exit Function
            End If
            Me.Cursor = Cursors.WaitCursor

            ' Prints GridControl1 through a temporary printing system that is disposed after the
            ' preview closes.
            Dim link As New DevExpress.XtraPrinting.PrintableComponentLink(New DevExpress.XtraPrinting.PrintingSystem())
            Link.Component = GridControl1
            ' In multi-store mode the title carries the store tag, for example "LJ01-03" becomes
            ' "Produtos por Operador Loja:01-03".
            If FuncoesDados.Licenca_Multilojas = False Then
                FuncoesDados.TituloRelatorio = "Produtos por Operador"
            Else
                FuncoesDados.TituloRelatorio = "Produtos por Operador" + Replace(ArmazenaLojaExporta, "LJ", " Loja:")
            End If
            ' The shared header routine draws the top margin. TituloRelatorio and Figura are
            ' assigned before CreateDocument, which is when that header is produced.
            AddHandler Link.CreateMarginalHeaderArea, AddressOf FuncoesDados.Link_CreateInnerPageHeaderArea

            'Definir Rodapé
            Dim MarginalFooterArea1 As New DevExpress.XtraPrinting.PageFooterArea()
            ' [Page #] and [Pages #] are filled by the printing system with the page number and page count.
            MarginalFooterArea1.Content.Add(("Página [Page #] of [Pages #]"))
            MarginalFooterArea1.LineAlignment = DevExpress.XtraPrinting.BrickAlignment.Near
            Dim headerFooter As New DevExpress.XtraPrinting.PageHeaderFooter(Nothing, MarginalFooterArea1)
            '-----------------------------------------------------------------

            FuncoesDados.Figura = Me.PictureBox1.Image

            Link.PageHeaderFooter = headerFooter
            Link.Margins.Bottom = 5
            Link.Margins.Top = 5
            Link.Margins.Left = 5
            Link.Margins.Right = 5
            ' The page is landscape with 5-unit margins, and the margin warning is turned off so
            ' the narrow margins don't prompt the user.
            Link.Landscape = True
            Link.PrintingSystem.ShowMarginsWarning = False
            Link.CreateDocument()
            ' The preview is modal, so the disposal below only runs after the user closes it.
            Link.ShowPreviewDialog()
            Link.PrintingSystem.Dispose()
            Link.Dispose()
            r = True
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        Finally
            Me.Cursor = Cursors.Default
        End Try
        Return r
    End Function

#End Region

#Region "BtMarcarTodos"

    ''' <summary>
    ''' The handler detaches itself on first run, so the start date gets focus once, after the form
    ''' first paints, and not on every repaint.
    ''' </summary>
    Private Sub FRM_RelatorioFaturamento_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        Try
            RemoveHandler Me.Paint, AddressOf FRM_RelatorioFaturamento_Paint
            FuncoesDados.LimpaeFoco(Me.txtDataInicio, False)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btMarcarTodos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btMarcarTodos.Click
        Try
            Call MarcandoGradeLoja()
        Catch EX As Exception
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Each call writes the current ArmazenaMarcado value into every store row's Marcar cell, then
    ''' flips the flag and the button caption, so repeated clicks alternate between marking and
    ''' unmarking all stores.
    ''' </summary>
    Private Sub MarcandoGradeLoja()
        Try
            Dim i As Integer
            For i = 0 To GridView5.DataRowCount - 1
                GridView5.SetRowCellValue(i, "Marcar", ArmazenaMarcado)
            Next
            If ArmazenaMarcado = True Then
                btMarcarTodos.Text = "Desmarca Todas"
                ArmazenaMarcado = False
            Else
                btMarcarTodos.Text = "Marca Todas"
                ArmazenaMarcado = True
            End If
        Catch ex As Exception
        End Try
    End Sub

#End Region

#Region "Escolhe Grupo Mensal e Semanal"

    ''' <summary>
    ''' Rebuilds the result grid's grouping from the checkboxes. The fixed order is store, sector,
    ''' cash date, period, cash register, operator (always grouped), group, subgroup, and each
    ''' checked level takes the next GroupIndex. For example, with only store and group checked:
    ''' store = 0, operator = 1, group = 2.
    ''' </summary>
    Private Sub AjustaColuna()

        Try
            Me.GridControl1.BeginUpdate()
            ' The early exit sits inside the Try, so the Finally block still calls EndUpdate and
            ' keeps BeginUpdate and EndUpdate paired.
            If Me.CarregandoTela = True Then Exit Sub
            Me.lblAguarde.Visible = True
            Me.Cursor = Cursors.WaitCursor
            System.Windows.Forms.Application.DoEvents()
            ' Dropping the data source means any option change empties the grid until Filtrar
            ' loads it again with the matching procedure flags.
            Me.GridControl1.DataSource = Nothing
            Me.GridView2.ClearGrouping()
            Dim IndexGrid As Integer = 0
            Dim VisibleIndex As Integer = 0
            If Me.chkLoja.Checked = True Then
                ' Each grouped column is made visible, given its GroupIndex, grouped, and then
                ' hidden again. With ShowGroupedColumns off, it appears only as a group level.
                Me.ColLoja.Visible = True
                Me.ColLoja.GroupIndex = IndexGrid
                Me.ColLoja.Group()
                Me.ColLoja.Visible = False
                IndexGrid += 1
            Else
                Me.ColLoja.Visible = False
            End If

            If Me.chkSetor.Checked = True Then
                Me.ColSetor.Visible = True
                Me.ColSetor.GroupIndex = IndexGrid
                Me.ColSetor.Group()
                Me.ColSetor.Visible = False
                IndexGrid += 1
            Else
                Me.ColSetor.Visible = False
            End If

            If Me.chkDataCaixa.Checked = True Then
                Me.ColDataCaixa.Visible = True
                Me.ColDataCaixa.GroupIndex = IndexGrid
                Me.ColDataCaixa.Group()
                Me.ColDataCaixa.Visible = False
                IndexGrid += 1
            Else
                Me.ColDataCaixa.Visible = False
            End If

            If Me.ChkPeriodo.Checked = True Then
                Me.ColPeriodo.Visible = True
                Me.ColPeriodo.GroupIndex = IndexGrid
                Me.ColPeriodo.Group()
                Me.ColPeriodo.Visible = False
                IndexGrid += 1
            Else
                Me.ColPeriodo.Visible = False
            End If

            If Me.chkCaixa.Checked = True Then
                Me.ColCaixa.Visible = True
                Me.ColCaixa.GroupIndex = IndexGrid
                Me.ColCaixa.Group()
                Me.ColCaixa.Visible = False
                IndexGrid += 1
            Else
                Me.ColCaixa.Visible = False
            End If


            Me.ColOperador.Visible = True
            Me.ColOperador.GroupIndex = IndexGrid
            Me.ColOperador.Group()
            Me.ColOperador.Visible = False
            IndexGrid += 1

            If Me.chkGrupo.Checked = True Then
                Me.ColGrupo.Visible = True
                Me.ColGrupo.GroupIndex = IndexGrid
                Me.ColGrupo.Group()
                Me.ColGrupo.Visible = False
                IndexGrid += 1
            Else
                Me.ColGrupo.Visible = False
            End If

            If Me.chkSubgrupo.Checked = True Then
                Me.ColSubgrupo.Visible = True
                Me.ColSubgrupo.GroupIndex = IndexGrid
                Me.ColSubgrupo.Group()
                Me.ColSubgrupo.Visible = False
                IndexGrid += 1
            Else
                Me.ColSubgrupo.Visible = False
            End If

            ' The five detail columns always get positions 0 to 4 among the visible columns: code,
            ' product, quantity, value, unit.
            Me.ColCodigo.VisibleIndex = VisibleIndex : VisibleIndex += 1
            Me.ColProduto.VisibleIndex = VisibleIndex : VisibleIndex += 1
            Me.ColQuantidade.VisibleIndex = VisibleIndex : VisibleIndex += 1
            Me.ColValor.VisibleIndex = VisibleIndex : VisibleIndex += 1
            Me.ColUnidade.VisibleIndex = VisibleIndex : VisibleIndex += 1

            Me.GridView2.OptionsView.ShowGroupedColumns = False
            Me.GridView2.RefreshData()
            Me.lblAguarde.Visible = False
            Me.Cursor = Cursors.Default
            System.Windows.Forms.Application.DoEvents()
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
            Exit Sub
        Finally
            Me.GridControl1.EndUpdate()
        End Try

    End Sub

    ''' <summary>
    ''' A right-click in the store grid switches between collapsing and expanding all groups, and
    ''' ArmazenaExpandeLoja records which one happened last.
    ''' </summary>
    Private Sub GridView5_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GridView5.MouseDown
        Try
            If e.Button = Windows.Forms.MouseButtons.Right Then
                If ArmazenaExpandeLoja = True Then
                    Me.GridView5.CollapseAllGroups()
                    ArmazenaExpandeLoja = False
                Else
                    Me.GridView5.ExpandAllGroups()
                    ArmazenaExpandeLoja = True
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

#End Region

#Region "Exporta Relatórios"
    ''' <summary>
    ''' Exports only when rows exist. The file name combines the date and store tags from the last
    ''' CarregaRelatorio run, for example "RLTProdutosOperador" + "DT…a…" + "LJ01-03" + ".xls".
    ''' </summary>
    Private Sub btnMenuExportaExcel_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportaExcel.ItemClick
        Try
            If Me.GridView2.DataRowCount > 0 Then
                FuncoesDados.ExportaRelatoriosExcel(Me.GridControl1, "C:\Ms\MisterChefNet\Relatorios\", "RLTProdutosOperador" + ArmazenaDataExporta + ArmazenaLojaExporta + ".xls", "Arquivos Excel (*.xls)|*.xls")
            Else
                FuncoesDados.MontaMsgBox("Lista sem dados !", 2, Config.paf_nome)
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' The HTML export takes the view GridView2 instead of the control, and uses the same name
    ''' pattern with ".html".
    ''' </summary>
    Private Sub btnMenuExportaHtml_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportaHtml.ItemClick
        Try
            If Me.GridView2.DataRowCount > 0 Then
                FuncoesDados.ExportaRelatoriosHTML(Me.GridView2, "C:\Ms\MisterChefNet\Relatorios\", "RLTProdutosOperador" + ArmazenaDataExporta + ArmazenaLojaExporta + ".html", "Arquivos Texto (*.html)|*.html")
            Else
                FuncoesDados.MontaMsgBox("Lista sem dados !", 2, Config.paf_nome)
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' The TXT export follows the same name pattern and passes an empty string and True as extra
    ''' options to the shared export routine.
    ''' </summary>
    Private Sub btnMenuExportaTXT_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportaTXT.ItemClick
        Try
            If Me.GridView2.DataRowCount > 0 Then
                FuncoesDados.ExportaRelatoriosTXT(Me.GridView2, "C:\Ms\MisterChefNet\Relatorios\", "RLTProdutosOperador" + ArmazenaDataExporta + ArmazenaLojaExporta + ".txt", "Arquivos Texto (*.txt)|*.txt", "", True)
            Else
                FuncoesDados.MontaMsgBox("Lista sem dados !", 2, Config.paf_nome)
            End If
        Catch ex As Exception
        End Try
    End Sub

#End Region

    ''' <summary>
    ''' One handler serves all seven option checkboxes. Every change rebuilds the grouping through
    ''' AjustaColuna and clears the loaded rows.
    ''' </summary>
    Private Sub chkLoja_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChkPeriodo.CheckedChanged, chkLoja.CheckedChanged, chkSetor.CheckedChanged, chkGrupo.CheckedChanged, chkSubgrupo.CheckedChanged, chkDataCaixa.CheckedChanged, chkCaixa.CheckedChanged
        Try
            Call AjustaColuna()
        Catch EX As Exception
            Exit Sub
        End Try
    End Sub

End Class
