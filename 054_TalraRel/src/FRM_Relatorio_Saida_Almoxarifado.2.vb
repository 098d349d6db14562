' Builds a report of stock-transfer rows flagged Almoxarifado. The user picks a date range, the
' stores to include and the fields to break totals down by, and the results load into a grouped
' grid that can be previewed, printed or exported. PageLoad sets the defaults and the store list,
' and ConfiguraColuna then turns the option checkboxes into grid grouping, column order and group
' totals; each option change reruns it and empties the grid. Filtrar checks the period, builds a
' store filter from the ticked store rows, sends a stored procedure call with one flag per option
' and fills GridControl1. It also records the date and store tags that the print title and export
' file names reuse.
Imports DevExpress.XtraGrid.Columns
Imports System.Data.SqlClient
Imports DevExpress.XtraPrinting
Imports ClassesMisterChefNet
Imports ClassesMisterChefNet.Configuracoes

Partial Public Class FRM_Relatorio_Saida_Almoxarifado
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Makes the Paint handler set the initial focus only on the first paint, not on every repaint.
    ''' </summary>
    Private FocoInicialAplicado As Boolean = False

    ''' <summary>
    ''' The skin assembly is registered before PageLoad builds the screen. If PageLoad reports
    ''' failure, the form closes at once.
    ''' </summary>
    Private Sub FRM_RelatorioProdutosCMV_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        Try
            DevExpress.Skins.SkinManager.Default.RegisterAssembly(GetType(DevExpress.UserSkins.TaldaviaMisterChefSkindefault).Assembly)
            If PageLoad() = False Then
                Me.Close()
                Exit Sub
            End If

            System.Windows.Forms.Application.DoEvents()

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Returns True only when every setup step finishes. Errors are shown and logged through
    ''' ClasseFuncoesGerais, leave the result False, and then the Load handler closes the form.
    ''' </summary>
    Private Function PageLoad() As Boolean
        PageLoad = False
        Try

            ' Sets the form and program names held in ClasseFuncoesGerais before any step that can
            ' fail.
            ClasseFuncoesGerais.FormularioProgramaErro = "Relatorio de Saida Almoxarifado"
            ClasseFuncoesGerais.ExeProgramaErro = "TalraRel"

            LimpaTxtTela()
            Cursor = System.Windows.Forms.Cursors.WaitCursor
            ' The date fields stay disabled while defaults are applied and are enabled again near
            ' the end.
            txtDataFim.Enabled = False
            txtDataInicio.Enabled = False


            ' Store selection only exists with the multi-store licence. Without it, the store
            ' checkbox and panel are hidden, and Filtrar uses ClasseFuncoesGerais.ConfigLoja
            ' instead.
            If Licenca_Multilojas = True Then

                chkLoja.Visible = True
                chkLoja.Checked = True

                CarregaLojasRelatorios(GridControlLojas)

            Else

                chkLoja.Visible = False
                chkLoja.Checked = False
                OutlookPanelLojas.Visible = False

            End If

            ' Setting these Checked values raises chkLoja_CheckedChanged, which reaches
            ' ConfiguraColuna. That method does nothing while CarregandoTela is True.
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
            ' Applies the current ArmazenaMarcado value to every store row and flips the flag.
            ' This makes the store grid's initial state match the button text.
            MarcandoGradeLoja()
            ' CarregandoTela is cleared just before the explicit ConfiguraColuna call, so the grid
            ' layout is built after every default checkbox value is in place.
            CarregandoTela = False
            ConfiguraColuna()
            Cursor = System.Windows.Forms.Cursors.Default

            PageLoad = True

        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
            Exit Function
        Finally
            ' Clears CarregandoTela even if setup fails, so later checkbox changes still
            ' reconfigure the grid.
            CarregandoTela = False
        End Try
    End Function


    Private Sub LimpaTxtTela()
        Try
            ' ToShortDateString drops the time and the string is converted back to a date, so both
            ' fields hold today at midnight.
            txtDataInicio.DateTime = Now.ToShortDateString
            txtDataFim.DateTime = Now.ToShortDateString
        Catch ex As Exception
        End Try
    End Sub


    ''' <summary>
    ''' Returns True once the grid has loaded, including when the query finds no rows. It returns
    ''' False for an invalid period, no store selected, a grid load failure or an exception.
    ''' </summary>
    Private Function Filtrar() As Boolean
        Filtrar = False
        Dim TxtSQL As String
        Dim iDataInicio As String
        Dim iDataFim As String
        Dim Loja As Integer

        Try

            ' An invalid start/end pair stops the run before any shared state is changed, and
            ' focus returns to the start date.
            If ComCLS.VerificaPeriodoValido(txtDataInicio.Text, txtDataFim.Text) = False Then
                LimpaeFoco(txtDataInicio, False)
                Exit Function
            End If

            ' Both store filters are reset, so stores from a previous run never carry over.
            SelecaoLoja = ""
            SelecaoLojaC = ""

            Cursor = System.Windows.Forms.Cursors.WaitCursor

            ' With one store, the filter becomes "(T.Loja = n" and the export tag becomes LJ plus
            ' the store number padded to two digits. For example, store 5 gives LJ05.
            If Licenca_Multilojas = False Then
                SelecaoLojaC = "(T.Loja = " & ClasseFuncoesGerais.ConfigLoja
                ArmazenaLojaExporta = "LJ" & CDbl(ClasseFuncoesGerais.ConfigLoja).ToString("00")
            Else
                ' Each row whose Marcar cell displays "Checked" adds its store to an OR chain. For
                ' stores 1 and 3 this gives "(T.Loja = 1 OR T.Loja = 3" and the export tag
                ' LJ01-03.
                For Loja = 0 To GridView5.DataRowCount - 1
                    If GridView5.GetRowCellDisplayText(Loja, "Marcar") = "Checked" Then
                        If SelecaoLojaC = "" Then

                            SelecaoLojaC = "(T.Loja = " & GridView5.GetRowCellDisplayText(Loja, "Código Loja")
                            ArmazenaLojaExporta = "LJ" & CDbl(GridView5.GetRowCellDisplayText(Loja, "Código Loja")).ToString("00")

                        Else

                            SelecaoLojaC = SelecaoLojaC & " OR T.Loja = " & GridView5.GetRowCellDisplayText(Loja, "Código Loja")
                            ArmazenaLojaExporta = ArmazenaLojaExporta & "-" & CDbl(GridView5.GetRowCellDisplayText(Loja, "Código Loja")).ToString("00")

                        End If
                    End If
                Next
            End If

            ' An empty filter means no store row was ticked, so the run stops before the closing
            ' parenthesis is added.
            If SelecaoLojaC = "" Then
                MontaMsgBox("Escolha alguma loja !", 2, Config.paf_nome)
                LimpaeFoco(GridControlLojas, False)
                Exit Function
            End If
            SelecaoLojaC = SelecaoLojaC & ")"

            ' These values feed the print header and the export file names. They change only when
            ' a run passes the period and store checks.
            arzDataUmRelatorio = txtDataInicio.Text
            arzDataDoisRelatorio = txtDataFim.Text
            ' Slashes are removed from both date texts, and the results are joined as DT start a
            ' end to form the date part of the export file names.
            ArmazenaDataExporta = "DT" & Replace(txtDataInicio.Text, "/", "") & "a" & Replace(txtDataFim.Text, "/", "")

            ' SelecaoLoja is the same filter without the T. alias, giving "(Loja = 1 OR Loja = 3)"
            ' for the example above.
            SelecaoLoja = Replace(SelecaoLojaC, "T.", "")


            lblAguarde.Visible = True
            Cursor = System.Windows.Forms.Cursors.WaitCursor
            System.Windows.Forms.Application.DoEvents()

            ' The dates are converted with Formata_Data_Dados_ST before being placed into the
            ' command text.
            iDataInicio = Formata_Data_Dados_ST(txtDataInicio.Text, "-", False)
            iDataFim = Formata_Data_Dados_ST(txtDataFim.Text, "-", False)

            ' Each optional field appears in both the SELECT list and the GROUP BY list, under the
            ' same checkbox and in the same order. Quantity and value are summed per combination
            ' of the chosen fields and the product.
            TxtSQL = "SELECT "

            If chkLoja.Checked = True Then
                TxtSQL = TxtSQL & "T.Loja, "
            End If
            If chkSaida.Checked = True Then
                TxtSQL = TxtSQL & "T.[Código Transferencia], "
            End If
            If chkOperador.Checked = True Then
                TxtSQL = TxtSQL & "T.Operador, "
            End If
            If chkGrupo.Checked = True Then
                TxtSQL = TxtSQL & "E.Grupo, "
            End If
            If chkSubgrupo.Checked = True Then
                TxtSQL = TxtSQL & "E.Subgrupo, "
            End If
            If chkMotivo.Checked = True Then
                TxtSQL = TxtSQL & "T.Motivo, "
            End If
            If chkData.Checked = True Then
                TxtSQL = TxtSQL & "T.Data, "
            End If
            If chkPrecoUn.Checked = True Then
                TxtSQL = TxtSQL & "T.Preço, "
            End If

            TxtSQL = TxtSQL & "T.[Código Produto], E.[Nome Produto], E.[Unidade], "
            TxtSQL = TxtSQL & "SUM(T.Quantidade) 'Quantidade', "
            TxtSQL = TxtSQL & "SUM(T.Valor) 'Valor' "

            TxtSQL = TxtSQL & "FROM [Transferencia Estoques] T LEFT OUTER JOIN "
            TxtSQL = TxtSQL & "Estoque E ON T.[Código Produto] = E.[Código Produto] AND T.Loja = E.Loja "
            TxtSQL = TxtSQL & "WHERE T.Data >= " & iDataInicio & " AND T.Data <= " & iDataFim & " AND " & SelecaoLojaC
            ' When composite products are excluded, only rows with Almoxarifado = 1 are included.
            ' When they are included, composite parts are left out and rows flagged Almoxarifado
            ' Composto are added.
            If chkProdutoComposto.Checked = False Then
                TxtSQL = TxtSQL & " AND T.Almoxarifado = 1"
            Else
                TxtSQL = TxtSQL & " AND ((T.Almoxarifado = 1 AND T.[Parte Composto] = 0) OR T.[Almoxarifado Composto] = 1) "
            End If
            TxtSQL = TxtSQL & "GROUP BY "
            If chkLoja.Checked = True Then
                TxtSQL = TxtSQL & "T.Loja, "
            End If
            If chkSaida.Checked = True Then
                TxtSQL = TxtSQL & "T.[Código Transferencia], "
            End If
            If chkOperador.Checked = True Then
                TxtSQL = TxtSQL & "T.Operador, "
            End If
            If chkGrupo.Checked = True Then
                TxtSQL = TxtSQL & "E.Grupo, "
            End If
            If chkSubgrupo.Checked = True Then
                TxtSQL = TxtSQL & "E.Subgrupo, "
            End If
            If chkMotivo.Checked = True Then
                TxtSQL = TxtSQL & "T.Motivo, "
            End If
            If chkData.Checked = True Then
                TxtSQL = TxtSQL & "T.Data, "
            End If
            If chkPrecoUn.Checked = True Then
                TxtSQL = TxtSQL & "T.Preço, "
            End If
            TxtSQL = TxtSQL & "T.[Código Produto], E.[Nome Produto], E.[Unidade]"

            ' The grid is filled from a call to Proc_Rel_40_SaidaAlmoxarifado. It receives both
            ' dates, then the crtBooleano result of each option checkbox in a fixed order, and
            ' last the store filter in quotes. The checkbox order here must match the procedure's
            ' parameter order.
            TxtSQL = "EXEC [Proc_Rel_40_SaidaAlmoxarifado]" & iDataInicio & "," & iDataFim & "," & crtBooleano(chkLoja.Checked) & "," & _
                crtBooleano(chkSaida.Checked) & "," & _
                crtBooleano(chkOperador.Checked) & "," & _
                crtBooleano(chkGrupo.Checked) & "," & _
                crtBooleano(chkSubgrupo.Checked) & "," & _
                crtBooleano(chkMotivo.Checked) & "," & _
                crtBooleano(chkData.Checked) & "," & _
                crtBooleano(chkPrecoUn.Checked) & "," & _
                crtBooleano(chkProdutoComposto.Checked) & ",'" & SelecaoLojaC & "'"

            ' The final command text is written to a file before it is executed.
            Util.FileIO.GravaArquivoTexto("C:\Ms\Misterchefnet\Comando.txt", TxtSQL)

            ' If the grid load reports failure, the method returns early. The Finally block still
            ' hides the wait label and restores the cursor.
            If CarregaGridTotalLocal(ConexaoFuncoesDados, GridControl1, TxtSQL, Config.TemWEB) = False Then
                MontaMsgBox("Erro ao carregar grade !", 2, Config.paf_nome)
                Exit Function
            End If

            lblAguarde.Visible = False
            Cursor = System.Windows.Forms.Cursors.Default

            ' Column widths are refitted to the newly loaded data.
            GridView2.BestFitColumns()

            System.Windows.Forms.Application.DoEvents()  '--> Atualiza o LabelControl

            ' An empty result is reported and focus returns to the start date, but the method
            ' still counts the run as a success.
            If GridView2.DataRowCount = 0 Then
                MontaMsgBox("Nenhum registro foi encontrado!", 1, Config.paf_nome)
                LimpaeFoco(txtDataInicio, False)
            End If

            Return True

        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
            Exit Function
        Finally
            lblAguarde.Visible = False
            Cursor = System.Windows.Forms.Cursors.Default
        End Try

    End Function

    ''' <summary>
    ''' Escape closes the form through CloseFRM.
    ''' </summary>
    Private Sub FRM_Bloqueio2_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            If e.KeyCode = Windows.Forms.Keys.Escape Then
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

    Private Sub GridView2_EndGrouping(sender As Object, e As System.EventArgs)
        Try
            GridView2.ExpandAllGroups()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btFiltrar_Click(sender As Object, e As System.EventArgs) Handles btFiltrar.Click
        Try
            Filtrar()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Any regrouping of the store grid leaves all of its groups expanded.
    ''' </summary>
    Private Sub GridView5_EndGrouping(sender As Object, e As System.EventArgs) Handles GridView5.EndGrouping
        Try
            GridView5.ExpandAllGroups()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Returns True only after the preview window has been shown. An empty grid shows a message and
    ''' returns False without building a document.
    ''' </summary>
    Private Function PrintRelatorio() As Boolean
        PrintRelatorio = False
        Try
            If GridView2.DataRowCount = 0 Then
                MontaMsgBox("Lista sem dados!", 1, Config.paf_nome)
                Exit Function
            End If
            Cursor.Current = System.Windows.Forms.Cursors.WaitCursor

            ' A DevExpress link is built over GridControl1, so the printout follows the grid's
            ' current grouping, column order and summaries.
            Dim rptLink As PrintableComponentLink
            Dim HeaderFooter As PageHeaderFooter
            Dim BricksPageFooter As PageFooterArea


            ' Create a link that will print a grid.
            rptLink = New PrintableComponentLink(New PrintingSystem())
            rptLink.Component = GridControl1


            ' With several stores, the LJ tag from the last Filtrar run becomes part of the title.
            ' For example, LJ01-03 gives "Saida de Almoxarifado Loja:01-03".
            If Licenca_Multilojas = False Then
                TituloRelatorio = "Saida de Almoxarifado"
            Else
                TituloRelatorio = "Saida de Almoxarifado" & Replace(ArmazenaLojaExporta, "LJ", " Loja:")
            End If
            ' Subscribe to the CreateInnerPageHeaderArea event.
            AddHandler rptLink.CreateInnerPageHeaderArea, AddressOf Link_CreateInnerPageHeaderArea
            ' Create and customize a footer area.
            BricksPageFooter = New PageFooterArea()
            ' The footer shows the page number and page count. The header slot of PageHeaderFooter
            ' is left empty because the inner page header is supplied by the event handler
            ' subscribed above.
            BricksPageFooter.Content.Add("Página [Page #] of [Pages #]")
            BricksPageFooter.LineAlignment = BrickAlignment.Near

            ' Create a header-footer object, and supply only the footer object to it. This will create an empty header.
            HeaderFooter = New PageHeaderFooter(Nothing, BricksPageFooter)
            Figura = PictureBox1.Image
            rptLink.PageHeaderFooter = HeaderFooter


            rptLink.Margins.Bottom = 5
            rptLink.Margins.Top = 5
            rptLink.Margins.Left = 10
            rptLink.Margins.Right = 10

            ' The report prints landscape with narrow margins, leaving the most space for the
            ' grid's variable column set.
            rptLink.Landscape = True
            rptLink.CreateDocument()
            ' ShowPreviewDialog is modal, so the link and its PrintingSystem are disposed only
            ' after the user closes the preview.
            rptLink.ShowPreviewDialog()

            Dim rptSistema As PrintingSystem = rptLink.PrintingSystem
            rptLink.Dispose()
            If rptSistema IsNot Nothing Then rptSistema.Dispose()


            PrintRelatorio = True

        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
            Exit Function
        Finally
            Cursor.Current = System.Windows.Forms.Cursors.Default
        End Try
    End Function
    ''' <summary>
    ''' Focus is set in the first Paint rather than in Load, because the date field can only take
    ''' focus once the form is displayed.
    ''' </summary>
    Private Sub FRM_RelatorioProdutosCMV_Paint(sender As Object, e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        Try
            If Not FocoInicialAplicado Then
                FocoInicialAplicado = True
                LimpaeFoco(txtDataInicio, False)
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' The same button alternately ticks and clears every store row. MarcandoGradeLoja flips its
    ''' caption to match.
    ''' </summary>
    Private Sub btMarcarTodos_Click(sender As Object, e As System.EventArgs) Handles btMarcarTodos.Click
        Try
            MarcandoGradeLoja()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Writes ArmazenaMarcado into every store row's Marcar cell, then inverts the flag. For
    ''' example, when it is True, all rows are ticked, the button reads "Desmarca Todas", and the
    ''' next click writes False.
    ''' </summary>
    Private Sub MarcandoGradeLoja()
        Try
            Dim Loja As Integer
            For Loja = 0 To GridView5.DataRowCount - 1
                GridView5.SetRowCellValue(Loja, "Marcar", ArmazenaMarcado)
            Next
            If ArmazenaMarcado Then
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
    ''' A right click toggles between collapsing and expanding every store group.
    ''' ArmazenaExpandeLoja holds the state the next click will reverse.
    ''' </summary>
    Private Sub GridView5_MouseDown(sender As Object, e As Windows.Forms.MouseEventArgs) Handles GridView5.MouseDown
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
    ''' Every option checkbox that affects grouping, columns or totals is routed here. Each change
    ''' rebuilds the layout and empties the grid, so the user must filter again.
    ''' </summary>
    Private Sub chkLoja_CheckedChanged(sender As Object, e As System.EventArgs) Handles chkLoja.CheckedChanged, chkGrupo.CheckedChanged, chkSubgrupo.CheckedChanged, _
    chkMotivo.CheckedChanged, chkOperador.CheckedChanged, chkSaida.CheckedChanged, chkData.CheckedChanged, chkPrecoUn.CheckedChanged, chkTotalizadorValor.CheckedChanged, _
     chkTotalizadorQtde.CheckedChanged
        Try
            ConfiguraColuna()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Does nothing while CarregandoTela is True. Otherwise it clears the grid data, groups and
    ''' group summaries, then rebuilds them from the checkboxes.
    ''' </summary>
    Private Sub ConfiguraColuna()
        Try
            Dim intIndex As Integer
            Dim TotalIndice As Integer
            Dim indObjeto As Integer
            Dim Lojas As Integer

            If CarregandoTela = False Then

                lblAguarde.Visible = True

                Cursor = System.Windows.Forms.Cursors.WaitCursor

                System.Windows.Forms.Application.DoEvents()

                GridControl1.DataSource = Nothing

                GridView2.ClearGrouping()
                GridView2.GroupSummary.Clear()


                TotalIndice = 0
                ' Counts the ticked store rows when store selection is shown.
                If chkLoja.Visible = True Then
                    For Lojas = 0 To GridView5.DataRowCount - 1
                        If GridView5.GetRowCellDisplayText(Lojas, "Marcar") = "Checked" Then
                            TotalIndice = TotalIndice + 1
                        End If
                    Next
                End If
                ' intIndex numbers the grouping levels and indObjeto numbers the visible data
                ' columns. Both start at zero and increase by one for each checked option, in the
                ' order they appear below.
                intIndex = 0
                indObjeto = 0

                ' Each grouped column is made visible, given the next group index, grouped, then
                ' hidden again. ShowGroupedColumns is turned off later, so grouped fields appear
                ' only as group rows. With Loja and Grupo checked, Loja becomes level 0 and Grupo
                ' level 1.
                If chkLoja.Checked = True Then
                    ColLoja.Visible = True
                    ColLoja.GroupIndex = intIndex
                    ColLoja.Group()
                    ColLoja.Visible = False
                    intIndex = intIndex + 1
                Else
                    ColLoja.Visible = False
                End If

                If chkData.Checked = True Then
                    ColData.Visible = True
                    ColData.GroupIndex = intIndex
                    ColData.Group()
                    ColData.Visible = False
                    intIndex = intIndex + 1
                Else
                    ColData.Visible = False
                End If

                If chkOperador.Checked = True Then
                    ColOperador.Visible = True
                    ColOperador.GroupIndex = intIndex
                    ColOperador.Group()
                    ColOperador.Visible = False
                    intIndex = intIndex + 1
                Else
                    ColOperador.Visible = False
                End If


                If chkSaida.Checked = True Then
                    ColSaida.Visible = True
                    ColSaida.GroupIndex = intIndex
                    ColSaida.Group()
                    ColSaida.Visible = False
                    intIndex = intIndex + 1
                Else
                    ColSaida.Visible = False
                End If

                If chkGrupo.Checked = True Then
                    ColGrupo.Visible = True
                    ColGrupo.GroupIndex = intIndex
                    ColGrupo.Group()
                    ColGrupo.Visible = False
                    intIndex = intIndex + 1
                Else
                    ColGrupo.Visible = False
                End If

                If chkSubgrupo.Checked = True Then
                    ColSubgrupo.Visible = True
                    ColSubgrupo.GroupIndex = intIndex
                    ColSubgrupo.Group()
                    ColSubgrupo.Visible = False
                    intIndex = intIndex + 1
                Else
                    ColSubgrupo.Visible = False
                End If

                ' Code, product, quantity and unit always take positions 0 to 3. The price column
                ' takes 4 when checked, so Valor lands at 4 or 5 and Motivo after it.
                ColCodigo.VisibleIndex = indObjeto
                indObjeto = indObjeto + 1
                ColProduto.VisibleIndex = indObjeto
                indObjeto = indObjeto + 1
                ColQtdeSaida.VisibleIndex = indObjeto
                indObjeto = indObjeto + 1
                ColUnidade.VisibleIndex = indObjeto
                indObjeto = indObjeto + 1


                If chkPrecoUn.Checked = True Then
                    ColPreço.Visible = True
                    ColPreço.VisibleIndex = indObjeto
                    indObjeto = indObjeto + 1
                Else
                    ColPreço.Visible = False
                End If

                ColValor.VisibleIndex = indObjeto
                indObjeto = indObjeto + 1

                If chkMotivo.Checked = True Then
                    ColMotivo.Visible = True
                    ColMotivo.VisibleIndex = indObjeto

                Else
                    ColMotivo.Visible = False

                End If

                ' The group totals use three decimals for quantity and two for value. They appear
                ' in every group row because they are added as group summaries.
                If chkTotalizadorQtde.Checked Then
                    GridView2.GroupSummary.Add(DevExpress.Data.SummaryItemType.Sum, "Quantidade", GridView2.Columns("Quantidade"), "{0:n3}")
                End If

                If chkTotalizadorValor.Checked Then
                    GridView2.GroupSummary.Add(DevExpress.Data.SummaryItemType.Sum, "Valor", GridView2.Columns("Valor"), "{0:n2}")
                End If

                GridView2.OptionsView.ShowGroupedColumns = False

                ' RefreshData and BestFitColumns apply the new layout even though the data source
                ' is empty until the next Filtrar run.
                GridView2.RefreshData()

                GridView2.BestFitColumns()

                System.Windows.Forms.Application.DoEvents()  '--> Atualiza o LabelControl

            End If

        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
            Exit Sub
        Finally
            ' The wait label and cursor are restored even when the method skipped its work or
            ' raised an error.
            lblAguarde.Visible = False
            Cursor = System.Windows.Forms.Cursors.Default
        End Try
    End Sub

    Private Sub btnFim_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFim.ItemClick
        Try
            CloseFRM()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnMenuImprime_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuImprime.ItemClick
        Try
            PrintRelatorio()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' The file name combines the DT date tag and LJ store tag from the last Filtrar run. For
    ''' example, stores 1 and 3 give RLTSaidaAlmoxarifado followed by the DT tag and LJ01-03.
    ''' </summary>
    Private Sub btnMenuExportaExcel_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportaExcel.ItemClick
        Try

            If GridView2.DataRowCount > 0 Then
                ExportaRelatoriosExcel(GridControl1, "C:\Ms\MisterChefNet\Relatorios\", "RLTSaidaAlmoxarifado" & ArmazenaDataExporta & ArmazenaLojaExporta & ".xls", "Arquivos Excel (*.xls)|*.xls")
            Else
                MontaMsgBox("Lista sem dados !", 1, Config.paf_nome)
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' The HTML and text exports are built from GridView2 and the Excel export from GridControl1.
    ''' Both use the same name pattern and the same empty-grid guard.
    ''' </summary>
    Private Sub btnMenuExportaHtml_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportaHtml.ItemClick
        Try
            If GridView2.DataRowCount > 0 Then
                ExportaRelatoriosHTML(GridView2, "C:\Ms\MisterChefNet\Relatorios\", "RLTSaidaAlmoxarifado" & ArmazenaDataExporta & ArmazenaLojaExporta & ".html", "Arquivos Texto (*.html)|*.html")
            Else
                MontaMsgBox("Lista sem dados !", 1, Config.paf_nome)
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnMenuExportaTxt_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportaTxt.ItemClick
        Try
            If GridView2.DataRowCount > 0 Then
                ExportaRelatoriosTXT(GridView2, "C:\Ms\MisterChefNet\Relatorios\", "RLTSaidaAlmoxarifado" & ArmazenaDataExporta & ArmazenaLojaExporta & ".txt", "Arquivos Texto (*.txt)|*.txt", "", True)
            Else
                MontaMsgBox("Lista sem dados !", 1, Config.paf_nome)
            End If
        Catch ex As Exception
        End Try
    End Sub



End Class
