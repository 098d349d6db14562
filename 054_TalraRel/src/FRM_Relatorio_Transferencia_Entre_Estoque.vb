' Builds an on-screen report of stock transfers between stock locations, grouped by whichever
' attributes the user ticks. Load runs PageLoad to set defaults and fill the store grid, then each
' option checkbox rebuilds the grid layout through ConfiguraColuna. The filter button runs
' Filtrar, which turns the marked stores and dates into a stored-procedure call and loads the
' result grid. Filtrar also sets ArmazenaDataExporta and ArmazenaLojaExporta, which the print and
' export commands later use for the title and file name. CarregandoTela, ArmazenaMarcado and
' ArmazenaExpandeLoja are shared state that these handlers read and flip.
Imports ClassesMisterChefNet.ClasseFuncoesGerais
Imports ClassesMisterChefNet.Configuracoes

Partial Public Class FRM_Relatorio_Transferencia_Entre_Estoque
    Inherits DevExpress.XtraEditors.XtraForm


#Region "Formulario Load"
    ''' <summary>
    ''' Load handler for the form; if PageLoad reports failure the form is closed before it is
    ''' shown, and any other exception is swallowed.
    ''' </summary>
    Private Sub FRM_RelatorioProdutosCMV_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Registers the custom skin assembly so the skin manager can use its skins on this
            ' form and its controls.
            DevExpress.Skins.SkinManager.Default.RegisterAssembly(GetType(DevExpress.UserSkins.FcamaraMisterChefSkindefault).Assembly)
            If PageLoad() = False Then
                Me.Close()
                Exit Sub
            End If

            ' Lets pending paint and layout messages run after the setup work in PageLoad.
            Application.DoEvents()

        Catch ex As Exception

        End Try
    End Sub

#End Region

#Region "Procedimentos Usados no Form Load"

#Region "PageLoad"

    ''' <summary>
    ''' Returns True only when every setup step ran; the default of False stays in place if an
    ''' exception jumps to the Catch block, which makes the Load handler close the form.
    ''' </summary>
    Private Function PageLoad() As Boolean
        PageLoad = False

        Try
            ' These two globals are set first, so an error raised later during loading is reported
            ' under this report's name and program.
            FormularioProgramaErro = "Relatorio de Transferencia entre Estoques"
            ExeProgramaErro = "Mister Chef Office"

            Call LimpaTxtTela()

            Me.Cursor = Cursors.WaitCursor

            ' The date fields are disabled while the defaults below are applied, and they are
            ' re-enabled once every option is in place.
            txtDataFim.Enabled = False
            txtDataInicio.Enabled = False

            ' With the multi-store license the store column option and the store grid are offered
            ' and filled; without it both are hidden, and Filtrar then uses ConfigLoja as the
            ' single store.
            If FuncoesDados.Licenca_Multilojas = True Then
                chkLoja.Visible = True
                chkLoja.Checked = True

                CarregaLojasRelatorios(GridControlLojas)
            Else
                chkLoja.Visible = False
                chkLoja.Checked = False

                OutlookPanelLojas.Visible = False
            End If

            ' Default layout: origin, destination, date and transfer code are grouped, and unit
            ' price is shown, while operator, group, subgroup and the two totals start off.
            chkOrigem.Checked = True
            chkDestino.Checked = True
            chkData.Checked = True
            chkOperador.Checked = False
            chkTransferencia.Checked = True
            chkGrupo.Checked = False
            chkSubgrupo.Checked = False
            chkPrecoUn.Checked = True
            chkTotalizadorQtde.Checked = False
            chkTotalizadorValor.Checked = False

            txtDataFim.Enabled = True
            txtDataInicio.Enabled = True

            ' The first call marks every store row with the current ArmazenaMarcado value and
            ' flips the flag and the button caption.
            MarcandoGradeLoja()

            ' ConfiguraColuna exits early while CarregandoTela is True, so the flag is cleared
            ' first to let this one call build the initial grouping from the defaults set above.
            CarregandoTela = False
            ConfiguraColuna()

            Me.Cursor = Cursors.Default

            PageLoad = True

        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        Finally
            ' Cleared again here so the checkbox handlers can rebuild the layout even when loading
            ' failed partway.
            CarregandoTela = False
        End Try

    End Function

#End Region

#Region "LimpaTxtTela"

    ''' <summary>
    ''' Resets both date fields to today; passing the short date string back to the DateTime
    ''' property drops the time part, so each field holds midnight.
    ''' </summary>
    Private Sub LimpaTxtTela()
        Try
            txtDataInicio.DateTime = Now.ToShortDateString
            txtDataFim.DateTime = Now.ToShortDateString

        Catch ex As Exception

        End Try
    End Sub

#End Region

#Region "Filtrar"
    ''' <summary>
    ''' Returns True once the grid has been loaded, even when no rows came back; it returns False on
    ''' an invalid period, when no store is marked, when the grid load fails, or on an exception.
    ''' </summary>
    Private Function Filtrar() As Boolean
        Dim strSQL As String
        Dim strDataInicio As String
        Dim strDataFim As String
        Dim vIContador As Integer

        Filtrar = False

        Try
            ' An invalid period leaves the previous results untouched and sends focus back to the
            ' start date.
            If ComCLS.VerificaPeriodoValido(txtDataInicio.Text, txtDataFim.Text) = False Then
                txtDataInicio.Focus()
                Exit Function
            End If

            SelecaoLoja = ""
            SelecaoLojaC = ""

            Me.Cursor = Cursors.WaitCursor

            ' Builds an open store filter and an export tag in step. For example, ConfigLoja 3
            ' gives "(T.Loja = 3" and "LJ03".
            If FuncoesDados.Licenca_Multilojas = False Then
                SelecaoLojaC = "(T.Loja = " & ConfigLoja
                ArmazenaLojaExporta = "LJ" & CDbl(ConfigLoja).ToString("00")
            Else
                ' Only rows whose Marcar cell displays "Checked" count. With stores 1 and 12
                ' marked, the filter becomes "(T.Loja = 1 OR T.Loja = 12" and the tag becomes
                ' "LJ01-12".
                For vIContador = 0 To GridView5.DataRowCount - 1
                    If GridView5.GetRowCellDisplayText(vIContador, "Marcar") = "Checked" Then
                        If SelecaoLojaC = "" Then
                            SelecaoLojaC = "(T.Loja = " & GridView5.GetRowCellDisplayText(vIContador, "Código Loja")
                            ArmazenaLojaExporta = "LJ" & CDbl(GridView5.GetRowCellDisplayText(vIContador, "Código Loja")).ToString("00")
                        Else
                            SelecaoLojaC = SelecaoLojaC & " OR T.Loja = " & GridView5.GetRowCellDisplayText(vIContador, "Código Loja")
                            ArmazenaLojaExporta = ArmazenaLojaExporta & "-" & CDbl(GridView5.GetRowCellDisplayText(vIContador, "Código Loja")).ToString("00")
                        End If

                    End If

                Next

            End If

            ' An empty filter means no store was marked, so the query is never built and focus
            ' goes to the store grid.
            If SelecaoLojaC = "" Then
                MontaMsgBox("Escolha alguma loja!", 2, Config.paf_nome)
                GridControlLojas.Focus()
                Exit Function
            End If

            ' Closes the parenthesis opened above, so the OR chain stays a single condition when
            ' it is combined with AND.
            SelecaoLojaC = SelecaoLojaC & ")"

            arzDataUmRelatorio = txtDataInicio.Text
            arzDataDoisRelatorio = txtDataFim.Text

            ' Export tag for the period: the slashes are removed from both date texts, which are
            ' then joined by "a" after the "DT" prefix.
            ArmazenaDataExporta = "DT" & Replace(txtDataInicio.Text, "/", "") & "a" & Replace(txtDataFim.Text, "/", "")

            ' The same filter without the table alias, e.g. "(Loja = 1 OR Loja = 12)".
            SelecaoLoja = Replace(SelecaoLojaC, "T.", "")

            lblAguarde.Visible = True

            Me.Cursor = Cursors.WaitCursor

            Application.DoEvents()

            ' Both dates are converted by Formata_Data_Dados_ST into the text form placed directly
            ' into the command below.
            strDataInicio = Formata_Data_Dados_ST(txtDataInicio.Text, "-", False)
            strDataFim = Formata_Data_Dados_ST(txtDataFim.Text, "-", False)

            strSQL = "SELECT "

            If chkLoja.Checked Then
                strSQL = strSQL & "T.Loja, "
            End If

            If chkOrigem.Checked Then
                strSQL = strSQL & "CAST(T.[Código Estoque Origem] AS nvarchar) + ' - ' + ISNULL(EO.[Nome Estoque],'ESTOQUE CENTRAL') 'Estoque Origem', "
            End If

            If chkDestino.Checked Then
                strSQL = strSQL & "CAST(T.[Código Estoque Destino] AS nvarchar) + ' - ' + ED.[Nome Estoque] 'Estoque Destino', "
            End If

            If chkData.Checked Then
                strSQL = strSQL & "T.Data, "
            End If

            If chkOperador.Checked Then
                strSQL = strSQL & "T.Operador, "
            End If

            If chkTransferencia.Checked Then
                strSQL = strSQL & "T.[Código Transferencia], "
            End If

            If chkGrupo.Checked Then
                strSQL = strSQL & "E.Grupo, "
            End If

            If chkSubgrupo.Checked Then
                strSQL = strSQL & "E.Subgrupo, "
            End If

            If chkPrecoUn.Checked Then
                strSQL = strSQL & "T.Preço, "
            End If

            strSQL = strSQL & "T.[Código Produto], E.[Nome Produto], E.[Unidade], "

            strSQL = strSQL & "SUM(T.Quantidade) 'Quantidade', "

            strSQL = strSQL & "SUM(T.Valor) 'Valor' "


            strSQL = strSQL & "FROM [Transferencia Estoques] T LEFT OUTER JOIN Estoque E " & _
                "ON T.[Código Produto] = E.[Código Produto] AND T.Loja = E.Loja "

            strSQL = strSQL & "LEFT OUTER JOIN [Estoque Cadastro] EO " & _
                "ON T.[Código Estoque Origem] = EO.[Código Estoque] AND T.Loja = EO.Loja "

            strSQL = strSQL & "LEFT OUTER JOIN [Estoque Cadastro] ED " & _
                "ON T.[Código Estoque Destino] = ED.[Código Estoque] AND T.Loja = ED.Loja "

            strSQL = strSQL & "WHERE T.Data >= " & strDataInicio & " AND T.Data <= " & strDataFim & _
                " AND " & SelecaoLojaC & " AND T.Transferência = 1 "

            strSQL = strSQL & "GROUP BY "

            If chkLoja.Checked Then
                strSQL = strSQL & "T.Loja, "
            End If

            If chkOrigem.Checked Then
                strSQL = strSQL & "T.[Código Estoque Origem], EO.[Nome Estoque], "
            End If

            If chkDestino.Checked Then
                strSQL = strSQL & "T.[Código Estoque Destino], ED.[Nome Estoque], "
            End If

            If chkData.Checked Then
                strSQL = strSQL & "T.Data, "
            End If

            If chkOperador.Checked Then
                strSQL = strSQL & "T.Operador, "
            End If

            If chkTransferencia.Checked Then
                strSQL = strSQL & "T.[Código Transferencia], "
            End If

            If chkGrupo.Checked Then
                strSQL = strSQL & "E.Grupo, "
            End If

            If chkSubgrupo.Checked Then
                strSQL = strSQL & "E.Subgrupo, "
            End If

            If chkPrecoUn.Checked Then
                strSQL = strSQL & "T.Preço, "
            End If

            strSQL = strSQL & "T.[Código Produto], E.[Nome Produto], E.[Unidade]"
            ' The command sent to the grid loader is this procedure call. It passes the two dates,
            ' the converted state of each option checkbox in a fixed order matching the
            ' procedure's parameters, and the store filter as a quoted string.
            strSQL = "EXEC [Proc_Rel_43_TransferenciaEstoque] " & strDataInicio & "," & strDataFim & "," & crtBooleano(chkLoja.Checked) & "," & _
                crtBooleano(chkOrigem.Checked) & "," & crtBooleano(chkDestino.Checked) & "," & crtBooleano(chkData.Checked) & "," & _
                crtBooleano(chkOperador.Checked) & "," & crtBooleano(chkTransferencia.Checked) & "," & _
                crtBooleano(chkGrupo.Checked) & "," & crtBooleano(chkSubgrupo.Checked) & "," & crtBooleano(chkPrecoUn.Checked) & ",'" & SelecaoLojaC & "'"

            ' Writes the final command text to a file on the local disk before it runs.
            Util.FileIO.GravaArquivoTexto("C:\Ms\Misterchefnet\Comando.txt", strSQL)

        ' On a failed load the method returns False right away; the Finally block still hides the
        ' waiting label and restores the cursor.
        If CarregaGridTotalLocal(ConexaoFuncoesDados, GridControl1, strSQL, Config.TemWEB) = False Then
                MontaMsgBox("Erro ao carregar grade !", 2, Config.paf_nome)
                Exit Function
            End If

            lblAguarde.Visible = False

            Me.Cursor = Cursors.Default

        ' An empty result is reported and focus returns to the start date; otherwise the columns
        ' are sized to their new content.
        If GridView2.DataRowCount = 0 Then
            MontaMsgBox("Nenhum registro encontrado !", 1, Config.paf_nome)
            LimpaeFoco(txtDataInicio, False)
        Else
            GridView2.BestFitColumns()

            Application.DoEvents()
        End If

        Filtrar = True

    Catch ex As Exception
        MontaMsgErro(ex.Message, True)
        MontaInsertErro(ex.Message)
    Finally
        lblAguarde.Visible = False

        Me.Cursor = Cursors.Default

    End Try

    End Function
#End Region

#End Region

#Region "KeyDow Formulário"
    Private Sub FRM_Bloqueio2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            ' Escape closes the form. The form's KeyDown fires for keys typed into child controls
            ' only when KeyPreview is on.
            If e.KeyCode = Keys.Escape Then  ' ESC
                CloseFRM()
                e.Handled = False
                Exit Sub
            End If

        Catch ex As Exception

        End Try
    End Sub

#Region "CloseFRM"

    Private Sub CloseFRM()

        Try

            Me.Close()

        Catch ex As Exception

        End Try
    End Sub

#End Region

#Region "LimpaProdutos"

    ''' <summary>
    ''' Clears the result grid by removing its data source.
    ''' </summary>
    Private Sub LimpaProdutos()

        Try
            GridControl1.DataSource = Nothing
        Catch ex As Exception

        End Try
    End Sub

#End Region

#End Region

#Region "GridView5 - Procedimentos"

    ''' <summary>
    ''' Expands every group of the result grid so that grouped detail rows are not left collapsed.
    ''' </summary>
    Private Sub GridView2_EndGrouping(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            GridView2.ExpandAllGroups()

        Catch ex As Exception

        End Try
    End Sub

    Private Sub btFiltrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btFiltrar.Click
        Try

            ' The Boolean result is ignored; Filtrar shows its own messages for every failure
            ' path.
            Filtrar()

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Keeps the store grid fully expanded after grouping, so every store row can be seen and
    ''' marked.
    ''' </summary>
    Private Sub GridView5_EndGrouping(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GridView5.EndGrouping
        Try

            GridView5.ExpandAllGroups()

        Catch ex As Exception

        End Try
    End Sub

#End Region

#Region "Print Relatorio"

    ''' <summary>
    ''' Shows a landscape print preview of the result grid as currently grouped, with a page-number
    ''' footer; it returns False when the grid is empty or an exception occurs.
    ''' </summary>
    Private Function PrintRelatorio() As Boolean
        Dim link As DevExpress.XtraPrinting.PrintableComponentLink
        Dim pageHeaderFooter1 As DevExpress.XtraPrinting.PageHeaderFooter
        Dim objAreaPageFooter As DevExpress.XtraPrinting.PageFooterArea

        PrintRelatorio = False
        Try
            If GridView2.DataRowCount = 0 Then
                MontaMsgBox("Lista sem dados !", 1, Config.paf_nome)
                Exit Function
            End If

            Me.Cursor = Cursors.WaitCursor

            ' The link gets its own printing system, and both are disposed after the preview
            ' closes.
            link = New DevExpress.XtraPrinting.PrintableComponentLink(New DevExpress.XtraPrinting.PrintingSystem)

            link.Component = GridControl1

            ' In multi-store mode the store tag from the last filter is appended to the title,
            ' e.g. "LJ01-12" becomes " Loja:01-12".
            If FuncoesDados.Licenca_Multilojas = False Then
                TituloRelatorio = "Transferêcia entre Estoques"
            Else
                TituloRelatorio = "Transferêcia entre Estoques" & Replace(ArmazenaLojaExporta, "LJ", " Loja:")
            End If

            ' Link_CreateInnerPageHeaderArea is attached to the marginal header event, which fires
            ' while CreateDocument builds the pages.
            AddHandler link.CreateMarginalHeaderArea, New DevExpress.XtraPrinting.CreateAreaEventHandler(AddressOf Link_CreateInnerPageHeaderArea)

            objAreaPageFooter = New DevExpress.XtraPrinting.PageFooterArea
            ' The printing system fills [Page #] and [Pages #] with the current page and the page count.
            objAreaPageFooter.Content.Add("Página [Page #] of [Pages #]")
            objAreaPageFooter.LineAlignment = DevExpress.XtraPrinting.BrickAlignment.Near
            ' Passing Nothing as the header gives a footer-only page header/footer.
            pageHeaderFooter1 = New DevExpress.XtraPrinting.PageHeaderFooter(Nothing, objAreaPageFooter)

            ' The shared Figura value is set from the form's picture before the document is
            ' created.
            Figura = PictureBox1.Image

            link.PageHeaderFooter = pageHeaderFooter1

            link.Margins.Bottom = 5
            link.Margins.Top = 5
            link.Margins.Left = 10
            link.Margins.Right = 10

            link.Landscape = True

            ' The pages must be generated before the preview dialog can show them.
            link.CreateDocument()

            ' The preview is modal, so the disposal below runs only after the user closes it.
            link.ShowPreviewDialog()
            link.PrintingSystem.Dispose()
            link.Dispose()

            PrintRelatorio = True

        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Function

#End Region


#Region "FRM_Event_RelanzaGrid"
    Private Sub FRM_RelatorioProdutosCMV_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        Try
            ' Detaching itself makes this handler run only on the first paint, when the controls
            ' are visible and can take focus.
            RemoveHandler Me.Paint, AddressOf FRM_RelatorioProdutosCMV_Paint
            LimpaeFoco(txtDataInicio, False)
        Catch ex As Exception

        End Try
    End Sub
#End Region

#Region "WF Grade Loja"

    Private Sub btMarcarTodos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btMarcarTodos.Click
        Try
            MarcandoGradeLoja()

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Marks or unmarks every store row using the current ArmazenaMarcado value, then flips the
    ''' flag. For example, with the flag True every row is marked, the button reads "Desmarca
    ''' Todas", and the next click unmarks them all.
    ''' </summary>
    Private Sub MarcandoGradeLoja()
        Dim i As Integer

        Try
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

    ''' <summary>
    ''' A right click on the store grid toggles between collapsing and expanding all of its groups,
    ''' with ArmazenaExpandeLoja remembering which one was done last.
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
    ''' Every option checkbox, including the two total options, rebuilds the column and grouping
    ''' layout at once.
    ''' </summary>
    Private Sub chkLoja_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkLoja.CheckedChanged, chkGrupo.CheckedChanged, _
    chkSubgrupo.CheckedChanged, chkOperador.CheckedChanged, chkData.CheckedChanged, _
    chkPrecoUn.CheckedChanged, chkOrigem.CheckedChanged, chkDestino.CheckedChanged, chkTransferencia.CheckedChanged, _
    chkTotalizadorQtde.CheckedChanged, chkTotalizadorValor.CheckedChanged
        Try
            Call ConfiguraColuna()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds the result grid layout from the checkboxes. It clears the data and all grouping,
    ''' groups the ticked attribute columns in a fixed order, places the fixed columns, and adds
    ''' group totals.
    ''' </summary>
    Private Sub ConfiguraColuna()
        Dim vIContador As Integer
        Dim x As Integer
        Dim i As Integer

        Try
            ' Skipped while CarregandoTela is set, so checkbox changes made during loading do not
            ' rebuild the grid each time.
            If CarregandoTela = True Then Exit Sub

            lblAguarde.Visible = True
            Me.Cursor = Cursors.WaitCursor

            Application.DoEvents()

            ' Removendo os dados da grade para liberar as colunas
            GridControl1.DataSource = Nothing

            ' Cancela qualquer agrupamento feito na grade
            GridView2.ClearGrouping()

            ' Limpa qualquer calculo de totalização feita automaticamente pela grade
            GridView2.GroupSummary.Clear()

            ' contando quantas lojas foram marcadas
            x = 0

            If chkOrigem.Visible = True Then
                For vIContador = 0 To GridView5.DataRowCount - 1
                    If GridView5.GetRowCellDisplayText(vIContador, "Marcar") = "Checked" Then
                        x = x + 1
                    End If
                Next
            End If

            ' resetando o indexador dos agrupamentos
            i = 0

            ' indexador das colunas
            Dim vIColuna As Integer = 0

            ' coluna Loja
            If chkLoja.Checked = True Then
                ' Each ticked attribute is made visible, given the next group level and grouped,
                ' then hidden again because grouped columns are not shown. The counter i gives
                ' levels in the order store, origin, destination, date, operator, transfer, group,
                ' subgroup. For example, with only origin and date ticked, origin gets level 0 and
                ' date gets level 1.
                ColLoja.Visible = True
                ColLoja.GroupIndex = i
                ColLoja.Group()
                ColLoja.Visible = False
                i = i + 1
            Else
                ColLoja.Visible = False
            End If

            ' coluna Estoque de Origem
            If chkOrigem.Checked = True Then
                ColOrigem.Visible = True
                ColOrigem.GroupIndex = i
                ColOrigem.Group()
                ColOrigem.Visible = False
                i = i + 1
            Else
                ColOrigem.Visible = False
            End If

            ' coluna Estoque de Destino
            If chkDestino.Checked = True Then
                ColDestino.Visible = True
                ColDestino.GroupIndex = i
                ColDestino.Group()
                ColDestino.Visible = False
                i = i + 1
            Else
                ColDestino.Visible = False
            End If

            ' coluna Data
            If chkData.Checked = True Then
                ColData.Visible = True
                ColData.GroupIndex = i
                ColData.Group()
                ColData.Visible = False
                i = i + 1
            Else
                ColData.Visible = False
            End If

            ' coluna operador
            If chkOperador.Checked = True Then
                ColOperador.Visible = True
                ColOperador.GroupIndex = i
                ColOperador.Group()
                ColOperador.Visible = False
                i = i + 1
            Else
                ColOperador.Visible = False
            End If

            ' coluna Tranferencia
            If chkTransferencia.Checked = True Then
                ColTransferencia.Visible = True
                ColTransferencia.GroupIndex = i
                ColTransferencia.Group()
                ColTransferencia.Visible = False
                i = i + 1
            Else
                ColTransferencia.Visible = False
            End If

            ' coluna Grupo
            If chkGrupo.Checked = True Then
                ColGrupo.Visible = True
                ColGrupo.GroupIndex = i
                ColGrupo.Group()
                ColGrupo.Visible = False
                i = i + 1
            Else
                ColGrupo.Visible = False
            End If

            ' coluna SubGrupo
            If chkSubgrupo.Checked = True Then
                ColSubgrupo.Visible = True
                ColSubgrupo.GroupIndex = i
                ColSubgrupo.Group()
                ColSubgrupo.Visible = False
                i = i + 1
            Else
                ColSubgrupo.Visible = False
            End If

            ' coluna codigo
            ColCodigo.VisibleIndex = vIColuna
            ' The detail columns are always ordered code, product, quantity, unit, then the
            ' optional unit price, with value last. Value gets index 5 with the price column and
            ' index 4 without it.
            vIColuna = vIColuna + 1

            ' coluna produto
            ColProduto.VisibleIndex = vIColuna
            vIColuna = vIColuna + 1

            'coluna qtde Transferida
            ColQtdeTransferida.VisibleIndex = vIColuna
            vIColuna = vIColuna + 1

            'coluna unidade
            ColUnidade.VisibleIndex = vIColuna
            vIColuna = vIColuna + 1

            'coluna preco unitario
            If chkPrecoUn.Checked = True Then
                ColPreço.Visible = True
                ColPreço.VisibleIndex = vIColuna
                vIColuna = vIColuna + 1
            Else
                ColPreço.Visible = False
            End If

            'coluna valor
            ColValor.VisibleIndex = vIColuna
            vIColuna = vIColuna + 1

            ' criando uma linha de totalização automaticamente para a grade inteira

            ' quantidade
            If chkTotalizadorQtde.Checked = True Then
                ' These are group summaries, so each group row shows the sum of its own rows:
                ' quantity with three decimals and value with two.
                GridView2.GroupSummary.Add(DevExpress.Data.SummaryItemType.Sum, "Quantidade", GridView2.Columns("Quantidade"), "{0:n3}")
            End If

            ' valor
            If chkTotalizadorValor.Checked = True Then
                GridView2.GroupSummary.Add(DevExpress.Data.SummaryItemType.Sum, "Valor", GridView2.Columns("Valor"), "{0:n2}")
            End If

            ' Grouped columns stay out of the detail rows, since their value already appears on
            ' the group row.
            GridView2.OptionsView.ShowGroupedColumns = False

            ' reseta a grade
            GridView2.RefreshData()

            ' autoajusta
            GridView2.BestFitColumns()

            Application.DoEvents()


        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        Finally
            lblAguarde.Visible = False
            Me.Cursor = Cursors.Default
        End Try
    End Sub

#End Region

#Region "MenuInferior"

    Private Sub btnFim_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFim.ItemClick
        Try
            ' Closes the form the same way the Escape key does.
            CloseFRM()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnMenuImprime_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuImprime.ItemClick
        Try

            ' The result is ignored; PrintRelatorio shows its own message for an empty grid and
            ' for errors.
            PrintRelatorio()

        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnMenuExportaExcel_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportaExcel.ItemClick
        Try
            If GridView2.DataRowCount > 0 Then
                ' Rows exist only after a successful Filtrar, because ConfiguraColuna clears the
                ' data, so the file name uses that filter's period and store tags. For example,
                ' stores 1 and 12 give a name ending in "LJ01-12.xls".
                ExportaRelatoriosExcel(GridControl1, "C:\Ms\MisterChefNet\Relatorios\", "RLTTransferenciaEntreEstoques" & ArmazenaDataExporta & ArmazenaLojaExporta & ".xls", "Arquivos Excel (*.xls)|*.xls")
            Else
                MontaMsgBox("Lista sem dados !", 1, Config.paf_nome)
            End If

        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnMenuExportaHtml_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportaHtml.ItemClick
        Try

            If GridView2.DataRowCount > 0 Then
                ' The HTML export receives the grid view rather than the grid control, and its
                ' file name is built from the same period and store tags as the Excel export.
                ExportaRelatoriosHTML(GridView2, "C:\Ms\MisterChefNet\Relatorios\", "RLTTransferenciaEntreEstoques" & ArmazenaDataExporta & ArmazenaLojaExporta & ".html", "Arquivos Texto (*.html)|*.html")
            Else
                MontaMsgBox("Lista sem dados !", 1, Config.paf_nome)
            End If

        Catch ex As Exception

        End Try
    End Sub


#End Region

End Class
