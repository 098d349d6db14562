' Builds a grouped report of stock-out records from [Transferencia Estoques] joined to Estoque for
' a date range and a set of stores, then shows it in GridControl1 for printing or export. Load
' runs PageLoad, which fills the store grid (GridView5) and sets the default options before
' ConfiguraColuna arranges GridView2. Filtrar builds the SQL from the same check boxes and loads
' the grid. It also stores the store and date tags that the print title and export file names read
' later. Any option change runs ConfiguraColuna, which regroups the columns and empties the grid,
' so the user has to filter again.
Imports DevExpress.XtraPrinting


Partial Public Class FRM_Relatorio_Saida_Almoxarifado
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Closes the form at once when PageLoad reports failure, so a half-initialised form never
    ''' stays open.
    ''' </summary>
    Private Sub FRM_RelatorioProdutosCMV_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            If Not PageLoad() Then
                Me.Close()
                Exit Sub
            End If


            Application.DoEvents()
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Returns True only when every setup step finishes; an exception is shown and logged through
    ''' UsarCLS and leaves the result False.
    ''' </summary>
    Private Function PageLoad() As Boolean
        PageLoad = False
        ' RotinaErro, FormularioProgramaErro and ExeProgramaErro are set before any work so that
        ' MontaMsgErro and MontaInsertErro can tag errors with this routine and form.
        UsarCLS.RotinaErro = "PageLoad1"
        Try

            UsarCLS.FormularioProgramaErro = "Relatorio de Saida Almoxarifado"
            UsarCLS.ExeProgramaErro = "TalraRel"

            LimpaTxtTela()

            Me.Cursor = Cursors.WaitCursor

            ' The date editors stay disabled while the options are set up and are enabled again
            ' once the defaults are in place.
            txtDataFim.Enabled = False
            txtDataInicio.Enabled = False

            ' With a multi-store license, the store column starts checked and the store list is
            ' loaded into GridControlLojas. Otherwise the store option and its panel are hidden,
            ' and Filtrar uses UsarCLS.ConfigLoja alone.
            If Licenca_Multilojas = True Then
                chkLoja.Visible = True
                chkLoja.Checked = True
                CarregaLojasRelatorios(GridControlLojas)
            Else
                chkLoja.Visible = False
                chkLoja.Checked = False
                OutlookPanelLojas.Visible = False
            End If

            ' These defaults decide the first grouping: Data, Grupo and Subgrupo are grouped, and
            ' unit price is shown.
            chkData.Checked = True
            chkOperador.Checked = False
            chkSaida.Checked = False
            chkGrupo.Checked = True
            chkSubgrupo.Checked = True
            chkPrecoUn.Checked = True
            chkMotivo.Checked = False
            chkTotalizadorQtde.Checked = False
            chkTotalizadorValor.Checked = False

            txtDataFim.Enabled = True
            txtDataInicio.Enabled = True

            ' Sets every store row's Marcar cell to the current ArmazenaMarcado value and flips
            ' that flag, which also sets the toggle button caption.
            MarcandoGradeLoja()

            ' ConfiguraColuna returns at once while CarregandoTela is True, so the flag must be
            ' cleared before this call or the grid is never arranged. The Finally clears it again
            ' when an exception occurs.
            CarregandoTela = False
            ConfiguraColuna()

            Me.Cursor = Cursors.Default


            PageLoad = True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        Finally
            CarregandoTela = False
        End Try

    End Function

    Private Sub LimpaTxtTela()
        Try
            ' Both ends of the period start at today. Passing through ToShortDateString keeps only
            ' the date part, so the time is midnight.
            txtDataInicio.DateTime = Now.ToShortDateString
            txtDataFim.DateTime = Now.ToShortDateString
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Returns False when the period is invalid, no store is chosen, the grid fails to load or an
    ''' exception occurs. An empty result still returns True after a notice. PbAguarde and the
    ''' cursor are reset in Finally on every exit.
    ''' </summary>
    Private Function Filtrar() As Boolean

        Filtrar = False
        UsarCLS.RotinaErro = "Filtrar"

        Try
            ' An invalid period stops the run before any state is touched, and focus goes back to
            ' the start date.
            If Not UsarCLS.VerificaPeriodoValido(txtDataInicio.Text, txtDataFim.Text) Then
                LimpaeFoco(txtDataInicio, False)
                Exit Function
            End If

            ' Both store filters are rebuilt from scratch on each run so that a previous selection
            ' cannot leak into this query.
            SelecaoLoja = ""
            SelecaoLojaC = ""

            Me.Cursor = Cursors.WaitCursor


            If Licenca_Multilojas = False Then
                SelecaoLojaC = "(T.Loja = " & UsarCLS.ConfigLoja
                ' The export tag pads the store code to two digits: ConfigLoja "3" gives "LJ03".
                ArmazenaLojaExporta = "LJ" & CDbl(UsarCLS.ConfigLoja).ToString("00")
            Else
                Dim X As Int32

                ' Each checked store adds an OR term and a tag part. With stores 1 and 3 checked,
                ' SelecaoLojaC becomes "(T.Loja = 1 OR T.Loja = 3" and ArmazenaLojaExporta becomes
                ' "LJ01-03".
                For X = 0 To GridView5.DataRowCount - 1

                    ' A row counts as selected only when the display text of its Marcar cell is
                    ' exactly "Checked".
                    If GridView5.GetRowCellDisplayText(X, "Marcar") = "Checked" Then
                        If SelecaoLojaC = "" Then
                            SelecaoLojaC = "(T.Loja = " & GridView5.GetRowCellDisplayText(X, "Código Loja")
                            ArmazenaLojaExporta = "LJ" & CDbl(GridView5.GetRowCellDisplayText(X, "Código Loja")).ToString("00")
                        Else
                            SelecaoLojaC = SelecaoLojaC & " OR T.Loja = " & GridView5.GetRowCellDisplayText(X, "Código Loja")
                            ArmazenaLojaExporta = ArmazenaLojaExporta & "-" & CDbl(GridView5.GetRowCellDisplayText(X, "Código Loja")).ToString("00")
                        End If
                    End If


                Next X

            End If


            ' An empty SelecaoLojaC means no row was checked, so the user is told to choose a
            ' store and focus moves to the store grid. Otherwise the closing parenthesis of the OR
            ' group is added here.
            If SelecaoLojaC = "" Then
                MontaMsgBox("Escolha alguma loja !", 2, UsarCLS.paf_nome)
                LimpaeFoco(GridControlLojas, False)
                Exit Function
            Else
                SelecaoLojaC = SelecaoLojaC & ")"
            End If

            arzDataUmRelatorio = txtDataInicio.Text
            arzDataDoisRelatorio = txtDataFim.Text

            ' The date tag strips the slashes from both dates, so "dd/mm/yyyy" to "dd/mm/yyyy"
            ' becomes "DTddmmyyyyaddmmyyyy" in the export file names.
            ArmazenaDataExporta = "DT" & Replace(txtDataInicio.Text, "/", "") & "a" & Replace(txtDataFim.Text, "/", "")


            ' SelecaoLoja holds the same predicate without the "T." alias, for example "(Loja = 1
            ' OR Loja = 3)".
            SelecaoLoja = Replace(SelecaoLojaC, "T.", "")


            PbAguarde.Visible = True
            Me.Cursor = Cursors.WaitCursor
            Application.DoEvents()

            Dim DataInicio As String
            Dim DataFim As String
            Dim Comando As String

            ' The formatted dates are joined into the SQL text as they are, with no quoting added
            ' here, so Formata_Data_Dados_ST must return a literal the database accepts.
            DataInicio = Formata_Data_Dados_ST(txtDataInicio.Text)
            DataFim = Formata_Data_Dados_ST(txtDataFim.Text)

            ' Each optional field is added here and again in the GROUP BY below under the same
            ' check box. Adding or removing a field in one list without the other makes the
            ' grouping query invalid.
            Comando = "SELECT "
            If chkLoja.Checked = True Then
                Comando = Comando & "T.Loja, "
            End If

            If chkSaida.Checked = True Then
                Comando = Comando & "T.[Código Transferencia], "
            End If

            If chkOperador.Checked = True Then
                Comando = Comando & "T.Operador, "
            End If

            If chkGrupo.Checked = True Then
                Comando = Comando & "E.Grupo, "
            End If

            If chkSubgrupo.Checked = True Then
                Comando = Comando & "E.Subgrupo, "
            End If

            If chkMotivo.Checked = True Then
                Comando = Comando & "T.Motivo, "
            End If

            If chkData.Checked = True Then
                Comando = Comando & "T.Data, "
            End If


            If chkPrecoUn.Checked = True Then
                Comando = Comando & "T.Preço, "
            End If

            ' Product code, name and unit are always selected, and the two SUMs add up quantity
            ' and value for each combination of the grouped fields.
            Comando = Comando & "T.[Código Produto], E.[Nome Produto], E.[Unidade], "


            Comando = Comando & "SUM(T.Quantidade) 'Quantidade', "
            Comando = Comando & "SUM(T.Valor) 'Valor' "


            Comando = Comando & "FROM [Transferencia Estoques] T LEFT OUTER JOIN "
            ' The LEFT OUTER JOIN keeps transfer rows even when the store has no matching Estoque
            ' record; Grupo, Subgrupo, name and unit then come back empty.
            Comando = Comando & "Estoque E ON T.[Código Produto] = E.[Código Produto] AND T.Loja = E.Loja " _
           & "WHERE T.Data >= " & DataInicio & " AND T.Data <= " & DataFim & " AND " & SelecaoLojaC

            ' Unchecked, only rows with Almoxarifado = 1 are counted. Checked, rows from the
            ' composite-product flow are allowed too, but parts of a composite (Parte Composto =
            ' 1) are left out.
            If chkProdutoComposto.Checked = False Then
                Comando = Comando & " AND T.Almoxarifado = 1"
            Else
                Comando = Comando & " AND ((T.Almoxarifado = 1 AND T.[Parte Composto] = 0) OR T.[Almoxarifado Composto] = 1) "
            End If



            Comando = Comando & "GROUP BY "


            If chkLoja.Checked = True Then
                Comando = Comando & "T.Loja, "
            End If

            If chkSaida.Checked = True Then
                Comando = Comando & "T.[Código Transferencia], "
            End If

            If chkOperador.Checked = True Then
                Comando = Comando & "T.Operador, "
            End If


            If chkGrupo.Checked = True Then
                Comando = Comando & "E.Grupo, "
            End If

            If chkSubgrupo.Checked = True Then
                Comando = Comando & "E.Subgrupo, "
            End If

            If chkMotivo.Checked = True Then
                Comando = Comando & "T.Motivo, "
            End If

            If chkData.Checked = True Then
                Comando = Comando & "T.Data, "
            End If

            If chkPrecoUn.Checked = True Then
                Comando = Comando & "T.Preço, "
            End If

            Comando = Comando & "T.[Código Produto], E.[Nome Produto], E.[Unidade]"

            ' The final SQL text is written to a text file on every run, overwriting what was
            ' there.
            UsarCLS.GravaArquivoTexto("C:\Ms\Misterchefnet\Comando.txt", Comando)

            ' CarregaGridTotalLocal runs the command on ConexaoFuncoesDados and binds the result
            ' to GridControl1. A False result ends Filtrar with an error message.
            If Not CarregaGridTotalLocal(ConexaoFuncoesDados, GridControl1, Comando, UsarCLS.TemWEB) Then
                MontaMsgBox("Erro ao carregar grade !", 2, UsarCLS.paf_nome)
                Exit Function
            End If

            PbAguarde.Visible = False
            Me.Cursor = Cursors.Default

            GridView2.BestFitColumns()

            Application.DoEvents()

            ' Zero rows is reported as a notice rather than an error, and the function still
            ' returns True.
            If GridView2.DataRowCount = 0 Then
                MontaMsgBox("Nenhum registro foi encontrado!", 1, UsarCLS.paf_nome)
                LimpaeFoco(txtDataInicio, False)

            End If

            Filtrar = True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        Finally
            PbAguarde.Visible = False
            Me.Cursor = Cursors.Default
        End Try


    End Function

    Private Sub PbMenuFim_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuFim.Click
        Try
            CloseFRM()
        Catch ex As Exception
        End Try

    End Sub


    ''' <summary>
    ''' Escape closes the form through the same path as the exit button.
    ''' </summary>
    Private Sub FRM_Bloqueio2_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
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


    Private Sub LimpaProdutos()
        Try

            GridControl1.DataSource = Nothing


        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Expands every group once grouping finishes, so report rows are not hidden under collapsed
    ''' groups.
    ''' </summary>
    Private Sub GridView2_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs)

        Try

            GridView2.ExpandAllGroups()

        Catch ex As Exception
        End Try

    End Sub

    Private Sub btFiltrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btFiltrar.Click
        Try
            Filtrar()
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Expands every group of the store grid after it is regrouped, so every store row stays
    ''' visible and can be checked.
    ''' </summary>
    Private Sub GridView5_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView5.EndGrouping
        Try
            GridView5.ExpandAllGroups()
        Catch ex As Exception
        End Try

    End Sub

    Private Sub PbMenuImprime_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuImprime.Click
        Try

            PrintRelatorio()

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Refuses to print an empty grid. Otherwise it builds a preview of GridControl1 with a header
    ''' drawn by Link_CreatePageHeaderArea and a page-number footer.
    ''' </summary>
    Private Function PrintRelatorio() As Boolean

        PrintRelatorio = False
        UsarCLS.RotinaErro = "ImprimeProdutos"
        Try

            If GridView2.DataRowCount = 0 Then
                MontaMsgBox("Lista sem dados!", 1, UsarCLS.paf_nome)
                Exit Function
            End If

            Cursor.Current = Cursors.WaitCursor

            ' A new PrintingSystem is created on each call, so each preview is built from the
            ' grid's current contents.
            Dim printableComponentLink1 As New PrintableComponentLink(New PrintingSystem())
            printableComponentLink1.Component = GridControl1


            If Licenca_Multilojas = False Then
                TituloRelatorio = "Saida de Almoxarifado"
            Else
                ' The title shows the stores from the last filter: "LJ01-03" becomes "Saida de
                ' Almoxarifado Loja:01-03".
                TituloRelatorio = "Saida de Almoxarifado" & Replace(ArmazenaLojaExporta, "LJ", " Loja:")
            End If

            AddHandler printableComponentLink1.CreatePageHeaderArea, AddressOf Link_CreatePageHeaderArea

            Dim pageFooterArea1 As PageFooterArea = New PageFooterArea()
            ' The footer uses DevExpress page placeholders, so each page shows its own number and
            ' the total page count.
            pageFooterArea1.Content.Add("Página [Page #] of [Pages #]")
            pageFooterArea1.LineAlignment = BrickAlignment.Near

            Dim pfgh As PageHeaderFooter = New PageHeaderFooter(Nothing, pageFooterArea1)

            ' Figura is set before CreateDocument, so anything that reads it while the header is
            ' drawn gets this form's PictureBox1 image.
            Figura = PictureBox1.Image

            printableComponentLink1.PageHeaderFooter = pfgh

            ' The larger top margin leaves room for the custom header area, and landscape gives
            ' the grouped columns more width.
            printableComponentLink1.Margins.Bottom = 70
            printableComponentLink1.Margins.Top = 110
            printableComponentLink1.Margins.Left = 10
            printableComponentLink1.Margins.Right = 10
            printableComponentLink1.Landscape = True

            printableComponentLink1.CreateDocument()
            printableComponentLink1.ShowPreviewDialog()

            PrintRelatorio = True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        Finally
            Cursor.Current = Cursors.Default
        End Try

    End Function


    ''' <summary>
    ''' The handler removes itself on the first paint, so focus moves to the start date only once
    ''' and later repaints leave focus alone.
    ''' </summary>
    Private Sub FRM_RelatorioProdutosCMV_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        Try
            RemoveHandler Me.Paint, AddressOf FRM_RelatorioProdutosCMV_Paint
            LimpaeFoco(txtDataInicio, False)
        Catch ex As Exception
        End Try

    End Sub

    Private Sub btMarcarTodos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btMarcarTodos.Click

        Try
            MarcandoGradeLoja()
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Works as a toggle: all store rows take the current ArmazenaMarcado value, then the flag
    ''' flips and the caption names the next action. With the flag True, all rows are checked and
    ''' the button then reads "Desmarca Todas".
    ''' </summary>
    Private Sub MarcandoGradeLoja()

        Dim X As Int32

        Try

            For X = 0 To GridView5.DataRowCount - 1
                GridView5.SetRowCellValue(X, "Marcar", ArmazenaMarcado)
            Next X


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
    ''' A right click toggles between collapsing and expanding every group in the store grid, and
    ''' ArmazenaExpandeLoja records the current state.
    ''' </summary>
    Private Sub GridView5_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GridView5.MouseDown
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
    ''' Every option that affects grouping, columns or totals rebuilds the layout through
    ''' ConfiguraColuna.
    ''' </summary>
    Private Sub chkLoja_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSubgrupo.CheckedChanged, chkGrupo.CheckedChanged, chkLoja.CheckedChanged _
        , chkData.CheckedChanged, chkMotivo.CheckedChanged, chkOperador.CheckedChanged _
        , chkPrecoUn.CheckedChanged, chkSaida.CheckedChanged, chkTotalizadorQtde.CheckedChanged, chkTotalizadorValor.CheckedChanged
        Try
            ConfiguraColuna()
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Rebuilds the GridView2 layout from the check boxes. The checked dimensions become nested
    ''' groups in a fixed order, the detail columns are placed left to right, and the optional group
    ''' totals are added.
    ''' </summary>
    Private Sub ConfiguraColuna()

        Dim ColOrdem As Int32
        Dim TotalLinhaMarcada As Int32
        Dim X As Int32
        Dim Z As Int32

        Try
            ' Skipped while the form is still loading, because setting the default check boxes
            ' fires this handler many times.
            If CarregandoTela = True Then Exit Sub

            PbAguarde.Visible = True
            Me.Cursor = Cursors.WaitCursor
            Application.DoEvents()

            ' The data source is cleared, so any option change discards the current results until
            ' Filtrar runs again.
            GridControl1.DataSource = Nothing

            ' Grouping and group summaries are reset before they are rebuilt, so switching an
            ' option on and off never adds a grouping level or a total twice.
            GridView2.ClearGrouping()
            GridView2.GroupSummary.Clear()


            TotalLinhaMarcada = 0

            If chkLoja.Visible = True Then

                For X = 0 To GridView5.DataRowCount - 1

                    If GridView5.GetRowCellDisplayText(X, "Marcar") = "Checked" Then
                        TotalLinhaMarcada = TotalLinhaMarcada + 1
                    End If

                Next X
            End If
            ' ColOrdem is the next group level and Z the next visible position. With Loja, Data
            ' and Grupo checked, they become group levels 0, 1 and 2.
            ColOrdem = 0
            Z = 0

            ' Each grouped column is shown, grouped at the next level and then hidden, so it
            ' appears only as a group header.
            If chkLoja.Checked = True Then
                ColLoja.Visible = True
                ColLoja.GroupIndex = ColOrdem
                ColLoja.Group()
                ColLoja.Visible = False
                ColOrdem = ColOrdem + 1
            Else
                ColLoja.Visible = False
            End If


            If chkData.Checked = True Then
                ColData.Visible = True
                ColData.GroupIndex = ColOrdem
                ColData.Group()
                ColData.Visible = False
                ColOrdem = ColOrdem + 1

            Else
                ColData.Visible = False
            End If

            If chkOperador.Checked = True Then
                ColOperador.Visible = True
                ColOperador.GroupIndex = ColOrdem
                ColOperador.Group()
                ColOperador.Visible = False
                ColOrdem = ColOrdem + 1
            Else
                ColOperador.Visible = False
            End If

            If chkSaida.Checked = True Then
                ColSaida.Visible = True
                ColSaida.GroupIndex = ColOrdem
                ColSaida.Group()
                ColSaida.Visible = False
                ColOrdem = ColOrdem + 1
            Else
                ColSaida.Visible = False
            End If

            If chkGrupo.Checked = True Then
                ColGrupo.Visible = True
                ColGrupo.GroupIndex = ColOrdem
                ColGrupo.Group()
                ColGrupo.Visible = False
                ColOrdem = ColOrdem + 1
            Else
                ColGrupo.Visible = False
            End If


            If chkSubgrupo.Checked = True Then
                ColSubgrupo.Visible = True
                ColSubgrupo.GroupIndex = ColOrdem
                ColSubgrupo.Group()
                ColSubgrupo.Visible = False
                ColOrdem = ColOrdem + 1
            Else
                ColSubgrupo.Visible = False
            End If


            ' Code, product, quantity and unit always take positions 0 to 3. Price takes 4 when
            ' shown, which moves Valor from 4 to 5.
            ColCodigo.VisibleIndex = Z
            Z = Z + 1
            ColProduto.VisibleIndex = Z
            Z = Z + 1
            ColQtdeSaida.VisibleIndex = Z
            Z = Z + 1
            ColUnidade.VisibleIndex = Z
            Z = Z + 1

            If chkPrecoUn.Checked = True Then
                ColPreço.Visible = True
                ColPreço.VisibleIndex = Z
                Z = Z + 1
            Else
                ColPreço.Visible = False
            End If

            ColValor.VisibleIndex = Z
            Z = Z + 1

            ' Motivo goes after Valor. Z is not advanced here because no column follows it.
            If chkMotivo.Checked = True Then
                ColMotivo.Visible = True
                ColMotivo.VisibleIndex = Z
            Else
                ColMotivo.Visible = False
            End If

            ' Group totals add the Quantidade column with three decimals and the Valor column with
            ' two decimals, under each group header.
            If chkTotalizadorQtde.Checked = True Then
                GridView2.GroupSummary.Add(DevExpress.Data.SummaryItemType.Sum, "Quantidade", GridView2.Columns("Quantidade"), "{0:n3}")

            End If

            If chkTotalizadorValor.Checked = True Then

                GridView2.GroupSummary.Add(DevExpress.Data.SummaryItemType.Sum, "Valor", GridView2.Columns("Valor"), "{0:n2}")

            End If

            ' Grouped columns are kept out of the detail rows, so each grouped value appears only
            ' in its group header.
            GridView2.OptionsView.ShowGroupedColumns = False

            GridView2.RefreshData()

            GridView2.BestFitColumns()

            Application.DoEvents()

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        Finally
            PbAguarde.Visible = False
            Me.Cursor = Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' The file name joins the date and store tags from the last Filtrar, for example
    ''' "RLTSaidaAlmoxarifadoDTddmmyyyyaddmmyyyyLJ01-03.xls". An empty grid is rejected with a
    ''' notice.
    ''' </summary>
    Private Sub PbMenuExportaExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuExportaExcel.Click
        Try
            If GridView2.DataRowCount > 0 Then
                ExportaRelatoriosExcel(GridControl1, "C:\Ms\MisterChefNet\Relatorios\", "RLTSaidaAlmoxarifado" & ArmazenaDataExporta & ArmazenaLojaExporta & ".xls", "Arquivos Excel (*.xls)|*.xls")
            Else
                MontaMsgBox("Lista sem dados !", 1, UsarCLS.paf_nome)
            End If
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Exports GridView2 as HTML using the same naming rule and empty-grid check as the Excel
    ''' export.
    ''' </summary>
    Private Sub PbMenuExportaHTML_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuExportaHTML.Click
        Try
            If GridView2.DataRowCount > 0 Then
                ExportaRelatoriosHTML(GridView2, "C:\Ms\MisterChefNet\Relatorios\", "RLTSaidaAlmoxarifado" & ArmazenaDataExporta & ArmazenaLojaExporta & ".html", "Arquivos Texto (*.html)|*.html")
            Else
                MontaMsgBox("Lista sem dados !", 1, UsarCLS.paf_nome)
            End If
        Catch ex As Exception
        End Try


    End Sub

    ''' <summary>
    ''' Exports GridView2 as text using the same naming rule and empty-grid check. The last two
    ''' arguments are passed to ExportaRelatoriosTXT as "" and True.
    ''' </summary>
    Private Sub PbMenuExportaTXT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuExportaTXT.Click
        Try
            If GridView2.DataRowCount > 0 Then
                ExportaRelatoriosTXT(GridView2, "C:\Ms\MisterChefNet\Relatorios\", "RLTSaidaAlmoxarifado" & ArmazenaDataExporta & ArmazenaLojaExporta & ".txt", "Arquivos Texto (*.txt)|*.txt", "", True)
            Else
                MontaMsgBox("Lista sem dados !", 1, UsarCLS.paf_nome)
            End If
        Catch ex As Exception
        End Try

    End Sub

End Class
