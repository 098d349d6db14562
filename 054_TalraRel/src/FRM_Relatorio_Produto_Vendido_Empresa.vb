' Shows a report of quantities sold per product, grouped by client company and optionally by
' store, for a date range and a chosen set of stores. On load the form fills the store list when
' multi-store licensing is on, clears every store's tick and enables column setup. Filtering
' validates the dates, builds a store condition from the ticked rows and runs a stored procedure
' into the main grid. The filter also records the dates and store codes that the print title and
' the export file names use later. Layout changes clear the grid, so the user must filter again.
Imports DevExpress.Skins
Imports DevExpress.UserSkins
Imports ClassesMisterChefNet
Imports ClassesMisterChefNet.Configuracoes

Public Class FRM_Relatorio_Produto_Vendido_Empresa

    ''' <summary>
    ''' Value the next "mark all" click writes into every store's "Marcar" cell; TickMarcadoOuNao
    ''' flips it after each use.
    ''' </summary>
    Dim ArmazenaMarcado As Boolean = False
    ''' <summary>
    ''' Tracks whether the store grid's groups are expanded, so a right click can toggle them.
    ''' </summary>
    Dim ArmazenaExpandeLoja As Boolean = True
    ''' <summary>
    ''' Store condition sent to the procedure, such as "(P.Loja = 3 OR P.Loja = 12)".
    ''' </summary>
    Dim SelecaoLojaC As String = ""
    Dim SelecaoLoja As String = ""
    ''' <summary>
    ''' While True, ConfiguraColuna does nothing, so checkbox events raised during loading do not
    ''' rebuild the grid.
    ''' </summary>
    Dim CarregandoTela As Boolean = True
    ''' <summary>
    ''' Date and store tags from the last filter, appended to export file names.
    ''' </summary>
    Dim ArmazenaDataExporta As String
    Dim ArmazenaLojaExporta As String
    ''' <summary>
    ''' Dates of the last filter run, reused as the print header dates even if the date boxes have
    ''' changed since.
    ''' </summary>
    Dim DataInicioFiltro As String
    Dim DataFimFiltro As String
    Dim FocoInicialDefinido As Boolean = False

    Private Sub FRM_RelatorioProdutosVendidos_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            SkinManager.Default.RegisterAssembly(GetType(DevExpress.UserSkins.FcamaraMisterChefSkindefault).Assembly)
            ' PageLoad returns False only when an exception occurred, and then the form closes
            ' instead of showing half-initialised.
            If PageLoad() Then
                System.Windows.Forms.Application.DoEvents()
            Else
                Me.Close()
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Function PageLoad() As Boolean
        PageLoad = False
        Try

            ' Context read by the shared error-reporting helpers used in the Catch blocks.
            ClasseFuncoesGerais.FormularioProgramaErro = "Relatorio Total Refeicao por Empresa"
            ClasseFuncoesGerais.ExeProgramaErro = "TalraRel"

            Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
            Call LimpaTxtTela()

            If System.IO.File.Exists(Config.Config_Geral_Logo_Caminho) = True Then
                PictureBox1.Image = Image.FromFile(Config.Config_Geral_Logo_Caminho)
            End If

            ' The date boxes stay disabled while the store list loads and are re-enabled
            ' afterwards.
            txtDataFim.Enabled = False
            txtDataInicio.Enabled = False
            ' Without the multi-store license the store panel is hidden, and CarregaRelatorio
            ' filters on the configured store alone.
            If Licenca_Multilojas = True Then
                CarregaLojasRelatorios(GridControlLojas)
            Else
                OutlookPanelLojas.Visible = False
            End If

            txtDataFim.Enabled = True
            txtDataInicio.Enabled = True

            ' ArmazenaMarcado starts False, so this first call clears every tick, sets the button
            ' to "Marca Todas" and arms the next click to tick all.
            Call TickMarcadoOuNao()

            ' Must be cleared before ConfiguraColuna, which exits while loading is flagged.
            CarregandoTela = False

            Call ConfiguraColuna()

            Me.Cursor = System.Windows.Forms.Cursors.Default

            PageLoad = True

        Catch Exc As Exception
            ClasseFuncoesGerais.MontaMsgErro(Exc.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(Exc.Message)
        Finally
            Me.Cursor = System.Windows.Forms.Cursors.Default
        End Try

        Return PageLoad

    End Function

    Private Sub LimpaTxtTela()
        Try
            txtDataInicio.DateTime = Now.ToShortDateString
            txtDataFim.DateTime = Now.ToShortDateString
        Catch Exc As Exception
        End Try
    End Sub

    Private Sub btFiltrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btFiltrar.Click
        Try
            Call CarregaRelatorio()
        Catch ex As Exception
        End Try
    End Sub

    Private Function CarregaRelatorio() As Boolean
        CarregaRelatorio = False
        Try

            ' An invalid period stops the filter and returns focus to the start date.
            If ComCLS.VerificaPeriodoValido(txtDataInicio.Text, txtDataFim.Text) = False Then
                LimpaeFoco(txtDataInicio, False)
                Exit Function
            End If

            ' Reset on every run, so stores unticked since the last filter drop out of the
            ' condition.
            SelecaoLojaC = ""
            SelecaoLoja = ""

            Dim p As Integer

            If Licenca_Multilojas = False Then
                SelecaoLojaC = "(P.Loja = " & ClasseFuncoesGerais.ConfigLoja
                ArmazenaLojaExporta = "LJ" & CDbl(ClasseFuncoesGerais.ConfigLoja).ToString("00")
            Else
                ' Each ticked row adds its code to the condition and to the export tag. With codes
                ' 3 and 12 ticked, the condition becomes "(P.Loja = 3 OR P.Loja = 12" and the tag
                ' becomes "LJ03-12".
                For p = 0 To GridView5.DataRowCount - 1
                    If GridView5.GetRowCellDisplayText(p, "Marcar") = "Checked" Then
                        If SelecaoLojaC = "" Then
                            SelecaoLojaC = "(P.Loja = " & GridView5.GetRowCellDisplayText(p, "Código Loja")
                            ArmazenaLojaExporta = "LJ" & CDbl(GridView5.GetRowCellDisplayText(p, "Código Loja")).ToString("00")
                        Else
                            SelecaoLojaC = SelecaoLojaC & " OR P.Loja = " & GridView5.GetRowCellDisplayText(p, "Código Loja")
                            ArmazenaLojaExporta = ArmazenaLojaExporta & "-" & CDbl(GridView5.GetRowCellDisplayText(p, "Código Loja")).ToString("00")
                        End If
                    End If
                Next p
            End If
            ' No ticked store leaves the condition empty, so the user is told to choose one and
            ' the query never runs.
            If SelecaoLojaC = "" Then
                ComCLS.MontaMsgBox("Escolha alguma loja !", "2", Config.paf_nome)
                LimpaeFoco(GridControlLojas, False)
                Exit Function
            End If

            ' Closes the parenthesis opened with the first store.
            SelecaoLojaC = SelecaoLojaC & ")"

            arzDataUmRelatorio = txtDataInicio.Text
            arzDataDoisRelatorio = txtDataFim.Text
            DataInicioFiltro = txtDataInicio.Text
            DataFimFiltro = txtDataFim.Text

            ' Every "/" is removed from both date texts, giving "DT" + start digits + "a" + end
            ' digits for export names.
            ArmazenaDataExporta = "DT" & Replace(txtDataInicio.Text, "/", "", 1) & "a" & Replace(txtDataFim.Text, "/", "", 1)

            SelecaoLoja = Replace(SelecaoLojaC, "P.", "", 1)

            lblAguarde.Visible = True
            Me.Cursor = System.Windows.Forms.Cursors.WaitCursor

            ' Lets the "please wait" label and wait cursor paint before the query blocks the UI
            ' thread.
            System.Windows.Forms.Application.DoEvents()

            Dim dt1 As String
            Dim dt2 As String
            Dim Conn As String

            ' Start is padded to 00:00:00 and end to 23:59:59, so both end days are included
            ' whole.
            dt1 = Util.Conversoes.Converters.Formata_DataRelatorios_Dados_ST(txtDataInicio.Text, "00:00:00")
            dt2 = Util.Conversoes.Converters.Formata_DataRelatorios_Dados_ST(txtDataFim.Text, "23:59:59")

            Conn = "SELECT "
            Conn = Conn & "	L.[Nome Loja], "
            Conn = Conn & "    C.[Nome Empresa], "
            Conn = Conn & "    P.[Código Produto], "
            Conn = Conn & "    P.[Nome Produto], "
            Conn = Conn & "    SUM(P.Quantidade) 'Quantidade' "
            Conn = Conn & "FROM "
            Conn = Conn & "    [Produto] P INNER JOIN"
            Conn = Conn & "		Clientes C ON P.[Código Cliente] = C.[Código Cliente] AND P.[Loja Cliente] = C.[Loja] "
            Conn = Conn & "	LEFT OUTER JOIN "
            Conn = Conn & "		Lojas L ON P.[Loja] = L.[Código Loja] "
            Conn = Conn & "WHERE "
            Conn = Conn & "    P.[Data/Hora Venda] >= " & dt1 & " AND P.[Data/Hora Venda] <= " & dt2 & " AND " & SelecaoLojaC & " AND P.[Composição] = 0 "
            Conn = Conn & "GROUP BY "
            Conn = Conn & "	L.[Nome Loja], "
            Conn = Conn & "    C.[Nome Empresa], "
            Conn = Conn & "    P.[Código Produto], "
            Conn = Conn & "    P.[Nome Produto]"

            ' The command actually executed: the procedure receives both dates and the store
            ' condition as a quoted text argument.
            Conn = "EXEC [Proc_Rel_62_TotalRefeicao] " & dt1 & "," & dt2 & ",'" & SelecaoLojaC & "'"

            ' Writes the final command text to a fixed file.
            Util.FileIO.GravaArquivoTexto("C:\Ms\Misterchefnet\Comando.txt", Conn)

            If CarregaGridTotalLocal(Config.ConexaoDados, GridControl1, Conn, Config.TemWEB) = False Then
                ComCLS.MontaMsgBox("Erro ao carregar grade !", "2", Config.paf_nome)
                Exit Function
            End If

            Me.Cursor = System.Windows.Forms.Cursors.Default
            lblAguarde.Visible = False

            ' An empty result is reported but still counts as success, and focus goes back to the
            ' start date.
            If GridView2.DataRowCount = 0 Then
                ComCLS.MontaMsgBox("Nenhum registro encontrado !", "1", Config.paf_nome)
                LimpaeFoco(txtDataInicio, False)
            End If

            CarregaRelatorio = True

        Catch Exc As Exception
            ClasseFuncoesGerais.MontaMsgErro(Exc.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(Exc.Message)
        Finally
            lblAguarde.Visible = False
            Me.Cursor = System.Windows.Forms.Cursors.Default
        End Try

        Return CarregaRelatorio

    End Function

    ''' <summary>
    ''' Escape closes the form.
    ''' </summary>
    Private Sub FRM_Bloqueio2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            If e.KeyCode = Keys.Escape Then
                Call CloseFRM()
                e.Handled = False
                Exit Try
            End If
        Catch Exc As Exception
        End Try
    End Sub

    Private Sub CloseFRM()
        Try
            Me.Close()
        Catch Exc As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Keeps report groups expanded whenever grouping is rebuilt, for example by ConfiguraColuna.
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
    ''' Prints a preview of the report grid, with a page-number footer and 5-unit margins, and
    ''' refuses when the grid is empty. The title, dates and logo are assigned to shared values
    ''' before CreateDocument, and the header handler is attached before it too. Both the printing
    ''' system and the link are disposed after the preview closes.
    ''' </summary>
    Private Function PrintRelatorioFRM() As Boolean
        PrintRelatorioFRM = False
        Try

            If GridView2.DataRowCount = 0 Then
                ComCLS.MontaMsgBox("Lista sem dados !", "1", Config.paf_nome)
                Exit Try
            End If

            Me.Cursor = System.Windows.Forms.Cursors.WaitCursor

            Dim Link As New DevExpress.XtraPrinting.PrintableComponentLink(New DevExpress.XtraPrinting.PrintingSystem())
            Dim myfooter As DevExpress.XtraPrinting.PageFooterArea
            Dim PageHeaderFooter As DevExpress.XtraPrinting.PageHeaderFooter

            Link.Component = GridControl1

            If Licenca_Multilojas = False Then
                TituloRelatorio = "Total Refeicao por Empresa"
            Else
                ' Turns the export tag into title text: "LJ03-12" gives " Loja:03-12".
                TituloRelatorio = "Total Refeicao por Empresa" & Replace(ArmazenaLojaExporta, "LJ", " Loja:")
            End If
            arzDataUmRelatorio = DataInicioFiltro
            arzDataDoisRelatorio = DataFimFiltro

            AddHandler Link.CreateMarginalHeaderArea, AddressOf Link_CreateInnerPageHeaderArea

            myfooter = New DevExpress.XtraPrinting.PageFooterArea()
            myfooter.Content.Add("Página [Page #] of [Pages #]")
            myfooter.LineAlignment = DevExpress.XtraPrinting.BrickAlignment.Near
            PageHeaderFooter = New DevExpress.XtraPrinting.PageHeaderFooter(Nothing, myfooter)

            Figura = PictureBox1.Image
            Link.PageHeaderFooter = PageHeaderFooter
            Link.Margins.Bottom = 5
            Link.Margins.Top = 5
            Link.Margins.Right = 5
            Link.Margins.Left = 5
            Link.CreateDocument()
            Link.ShowPreviewDialog()
            Link.PrintingSystem.Dispose()
            Link.Dispose()

            PrintRelatorioFRM = True

        Catch Exc As Exception
            ClasseFuncoesGerais.MontaMsgErro(Exc.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(Exc.Message)
        Finally
            Me.Cursor = System.Windows.Forms.Cursors.Default
        End Try
    End Function

    Private Sub FRM_RelatorioProdutosVendidos_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        Try
            If FocoInicialDefinido = False Then
                FocoInicialDefinido = True
                LimpaeFoco(txtDataInicio, False)
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btMarcarTodos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btMarcarTodos.Click
        Try
            Call TickMarcadoOuNao()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Applies ArmazenaMarcado to every store row, then flips the flag and the button caption, so
    ''' repeated clicks alternate between ticking all and clearing all.
    ''' </summary>
    Private Sub TickMarcadoOuNao()
        Try
            Dim ir As Integer
            For ir = 0 To GridView5.DataRowCount - 1
                GridView5.SetRowCellValue(ir, "Marcar", ArmazenaMarcado)
            Next ir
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

    ''' <summary>
    ''' A right click toggles collapse or expand of all store groups, using ArmazenaExpandeLoja as
    ''' the current state.
    ''' </summary>
    Private Sub GridView5_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GridView5.MouseDown
        Try
            If e.Button = MouseButtons.Right Then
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
    ''' Toggling the store checkbox rebuilds the grouping layout.
    ''' </summary>
    Private Sub ChkFornecedor_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkLoja.CheckedChanged
        Try
            Call ConfiguraColuna()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds the report grid's grouping and column order. With chkLoja ticked, store name is
    ''' group level 0 and company is level 1; otherwise company is level 0. Code, product and
    ''' quantity take visible positions 0, 1 and 2. The data source is cleared first, so rows must
    ''' be reloaded with the filter.
    ''' </summary>
    Private Sub ConfiguraColuna()
        Try

            If CarregandoTela = True Then Exit Sub

            lblAguarde.Visible = True
            Me.Cursor = Cursors.WaitCursor
            System.Windows.Forms.Application.DoEvents()

            GridControl1.DataSource = Nothing
            GridView2.ClearGrouping()

            Dim ColDoGrupo As Integer = 0
            Dim ColVisible As Integer = 0

            If chkLoja.Checked = True Then
                ' Each group column is made visible only long enough to call Group, then hidden;
                ' ShowGroupedColumns False keeps it out of the rows.
                ColNomeLoja.Visible = True
                ColNomeLoja.GroupIndex = ColDoGrupo
                ColNomeLoja.Group()
                ColNomeLoja.Visible = False
                ColDoGrupo = ColDoGrupo + 1
            Else
                ColNomeLoja.Visible = False
            End If

            ColNomeEmpresa.Visible = True
            ColNomeEmpresa.GroupIndex = ColDoGrupo
            ColNomeEmpresa.Group()
            ColNomeEmpresa.Visible = False
            ColDoGrupo = ColDoGrupo + 1

            ColCodigo.VisibleIndex = ColVisible
            ColVisible = ColVisible + 1

            ColProduto.VisibleIndex = ColVisible
            ColVisible = ColVisible + 1

            ColQuantidade.VisibleIndex = ColVisible
            ColVisible = ColVisible + 1

            GridView2.OptionsView.ShowGroupedColumns = False

            GridView2.RefreshData()

            System.Windows.Forms.Application.DoEvents()

        Catch Exc As Exception
            ClasseFuncoesGerais.MontaMsgErro(Exc.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(Exc.Message)
        Finally
            lblAguarde.Visible = False
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub btnFim_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFim.ItemClick
        Try
            Call CloseFRM()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnMenuImprime_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuImprime.ItemClick
        Try
            Call PrintRelatorioFRM()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Exports only when rows exist. The name combines the date and store tags of the last filter,
    ''' such as "RLTTotalRefeicaoEmpresa" + "DT…a…" + "LJ03-12" + ".xls".
    ''' </summary>
    Private Sub btnMenuExportaExcel_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportaExcel.ItemClick
        Try
            If GridView2.DataRowCount > 0 Then
                ExportaRelatoriosExcel(GridControl1, "C:\Ms\MisterChefNet\Relatorios\", "RLTTotalRefeicaoEmpresa" & ArmazenaDataExporta & ArmazenaLojaExporta & ".xls", "Arquivos Excel (*.xls)|*.xls")
            Else
                ComCLS.MontaMsgBox("Lista sem dados !", "1", Config.paf_nome)
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Same guard and file naming as the Excel export, written from the view as HTML.
    ''' </summary>
    Private Sub btnMenuExportaHtml_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportaHtml.ItemClick
        Try
            If GridView2.DataRowCount > 0 Then
                ExportaRelatoriosHTML(GridView2, "C:\Ms\MisterChefNet\Relatorios\", "RLTTotalRefeicaoEmpresa" & ArmazenaDataExporta & ArmazenaLojaExporta & ".html", "Arquivos Texto (*.html)|*.html")
            Else
                ComCLS.MontaMsgBox("Lista sem dados !", "1", Config.paf_nome)
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Same guard and file naming, written from the view as text.
    ''' </summary>
    Private Sub btnMenuExportaTxt_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportaTxt.ItemClick
        Try
            If GridView2.DataRowCount > 0 Then
                ExportaRelatoriosTXT(GridView2, "C:\Ms\MisterChefNet\Relatorios\", "RLTTotalRefeicaoEmpresa" & ArmazenaDataExporta & ArmazenaLojaExporta & ".txt", "Arquivos Texto (*.txt)|*.txt", "", True)
            Else
                ComCLS.MontaMsgBox("Lista sem dados !", "1", Config.paf_nome)
            End If
        Catch ex As Exception
        End Try
    End Sub

End Class
