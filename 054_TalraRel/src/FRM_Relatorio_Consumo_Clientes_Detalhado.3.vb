' Builds a detailed consumption report per customer, shown in three linked grids: a customer list,
' the receipts of the focused customer, and the products of the focused receipt. On load the form
' fills the store and note-type selection grids and lays out the report columns. The filter button
' checks the period and turns the checked stores and note types into comma-separated lists. It
' then runs the main procedure and calls CarregaCupons and CarregaProdutos, which drill down from
' the focused rows. The period, note types and cupom flag of the last run are kept in
' arzDataUmRelatorio, arzDataDoisRelatorio, tipoNotasEscolhido and exibirCupomFiscal, so the
' drill-down queries use the same criteria as the customer list.
Imports ClassesDraveDex.Configuracoes
Imports ClassesDraveDex.ClasseFuncoesGerais
Imports Controles

Imports DevExpress.XtraLayout
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views

Imports Util
Imports System.Linq

Imports CalendarioDraveDex
Imports RenbeTia

Partial Public Class FRM_Relatorio_Consumo_Clientes_Detalhado
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Load"
    ''' <summary>
    ''' Runs the setup in PageLoad; when it reports failure the form closes at once instead of
    ''' showing a half-filled screen.
    ''' </summary>
    Private Sub FRM_RelatorioConsumoClientes_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try

            ' The custom skin assembly is registered before any control is filled, so skinned
            ' controls can resolve it.
            DevExpress.Skins.SkinManager.Default.RegisterAssembly(GetType(DevExpress.UserSkins.TaldaviaSelleRioSkindefault).Assembly)

            If PageLoad() Then
                Application.DoEvents()
            Else
                Me.Close()
                Exit Sub
            End If
            Exit Sub

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Returns True only after every setup step has run without an exception; any error is shown,
    ''' logged, and leaves the result False.
    ''' </summary>
    Private Function PageLoad() As Boolean
        PageLoad = False
        Try

            ' These values tag the messages and error records written by MontaMsgErro and
            ' MontaInsertErro while this form is active.
            FormularioProgramaErro = "Relatorio Consumo Clientes"
            ExeProgramaErro = "TalraRel"

            LimpaTxtTela()
            Me.Cursor = Cursors.WaitCursor

            ' The period boxes stay disabled while the store and note-type grids are loading, and
            ' are enabled again afterwards.
            txtDataFim.Enabled = False
            txtDataInicio.Enabled = False

            '--- Para Sistema MultiLojas
            If Licenca_Multilojas Then
                ' With the multi-store license the user picks stores in GridControlLojas; without
                ' it the panel is hidden and CarregaRelatorio uses ConfigLoja alone.
                CarregaLojasRelatorios(Me.GridControlLojas)
            Else
                OutlookPanelLojas.Visible = False
            End If
            CarregaTiposNotaRelatorios()

            txtDataFim.Enabled = True
            txtDataInicio.Enabled = True

            ' chkBairro is unchecked before ConfiguraColuna runs, so the first layout groups by
            ' ColTipo only.
            chkBairro.Checked = False


            ' CarregandoTela must be False before ConfiguraColuna, which returns without doing
            ' anything while the flag is set.
            CarregandoTela = False

            ConfiguraColuna()
            ' Applies the current ArmazenaMarcado value to every store row and flips the flag, so
            ' the button caption matches the next action.
            MarcandoGradeLoja()

            PageLoad = True

        Catch ex As Exception
            MontaMsgErro(ex.Message)
            MontaInsertErro(ex.Message)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Function

    ''' <summary>
    ''' Loads the note types into gcTiposNota with an extra Marcar column, so they can be ticked on
    ''' screen and read back by CarregaRelatorio.
    ''' </summary>
    Public Function CarregaTiposNotaRelatorios() As Boolean
        CarregaTiposNotaRelatorios = False
        Try
            Dim comando As String = "TipoNota_Carrega_Grade"
            Dim dsTipoNota As DataSet = ComCLS.RetornaDataSet(Config.ConexaoDados, comando, Config.TemWEB, True)
            ' A null result or one with no tables leaves the grid unbound; CarregaRelatorio then
            ' sends an empty note-type list.
            If dsTipoNota Is Nothing OrElse dsTipoNota.Tables.Count = 0 Then
                Exit Function
            End If
            Dim campoMarcar As New DataColumn("Marcar", GetType(Boolean))
            ' Adding a column with a DefaultValue fills the rows already in the table, so every
            ' note type starts checked.
            campoMarcar.DefaultValue = True
            dsTipoNota.Tables(0).Columns.Add(campoMarcar)
            gcTiposNota.DataSource = dsTipoNota.Tables(0)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Resets the period to today and empties the three result grids and the minimum-value box.
    ''' </summary>
    Private Sub LimpaTxtTela()
        Try
            ' Passing the date through its short-date text drops the time part, so both boxes hold
            ' today at midnight.
            txtDataInicio.DateTime = CDate(Now.ToShortDateString)
            txtDataFim.DateTime = CDate(Now.ToShortDateString)

            GridControl3.DataSource = Nothing
            GridControl1.DataSource = Nothing

            txtValorConsumo.Text = Nothing
        Catch ex As Exception

        End Try
    End Sub

#End Region

#Region "Carrega Relatorio"

    ''' <summary>
    ''' Runs the customer-level query, then refreshes receipts and products for the focused rows. It
    ''' returns True only when all three steps ran without an exception.
    ''' </summary>
    Private Function CarregaRelatorio() As Boolean

        CarregaRelatorio = False

        Try
            If Not ComCLS.VerificaPeriodoValido(txtDataInicio.Text, txtDataFim.Text) Then
                LimpaeFoco(txtDataInicio)
                Exit Function
            End If

            ' Setting SelecaoLojaC to Nothing works with the = "" tests below, because VB string
            ' comparison treats Nothing as equal to "".
            SelecaoLojaC = Nothing

            lblAguarde.Visible = True
            Me.Cursor = Cursors.WaitCursor : Application.DoEvents()

            If Not Licenca_Multilojas Then
                SelecaoLojaC = ConfigLoja
                ' ArmazenaLojaExporta tags exports with the stores; store 3 gives "LJ03".
                ArmazenaLojaExporta = "LJ" & CDbl(ConfigLoja).ToString("00")
            Else

                Dim cont As Integer = 0
                ' Each checked store is appended. With stores 1 and 12 checked, SelecaoLojaC
                ' becomes "1,12" and ArmazenaLojaExporta becomes "LJ01-12".
                For cont = 0 To GridView5.DataRowCount - 1

                    ' The check depends on the check column's display text being exactly
                    ' "Checked".
                    If GridView5.GetRowCellDisplayText(cont, "Marcar") = "Checked" Then
                        If SelecaoLojaC = "" Then
                            SelecaoLojaC = GridView5.GetRowCellDisplayText(cont, "Código Loja")
                            ArmazenaLojaExporta = "LJ" & CDbl(GridView5.GetRowCellDisplayText(cont, "Código Loja")).ToString("00")
                        Else
                            SelecaoLojaC &= "," & GridView5.GetRowCellDisplayText(cont, "Código Loja")
                            ArmazenaLojaExporta &= "-" & CDbl(GridView5.GetRowCellDisplayText(cont, "Código Loja")).ToString("00")
                        End If
                    End If

                Next
            End If

            ' Stops the run when no store is checked.
            If SelecaoLojaC = "" Then
                MontaMsgBox("Escolha alguma loja !", 2, [Configuracoes].Config.paf_nome)
                LimpaeFoco(GridControlLojas)
                Exit Function
            End If

            arzDataUmRelatorio = txtDataInicio.Text
            arzDataDoisRelatorio = txtDataFim.Text
            ' The export tag removes the slashes from both dates: "DT", the start date digits,
            ' "a", then the end date digits.
            ArmazenaDataExporta = "DT" & Replace(txtDataInicio.Text, "/", "") & "a" & Replace(txtDataFim.Text, "/", "")

            GridControl3.DataSource = Nothing

            Dim PeriodoInicio As String = Formata_Data_Dados_ST(txtDataInicio.Text, "-")
            Dim PeriodoFim As String = Formata_Data_Dados_ST(txtDataFim.Text, "-")

            '--- Limpa Filtro para não pegar filtro da sessão anterior
            GridView1.ClearColumnsFilter()
            Dim valor As String = txtValorConsumo.Text
            If valor <> "" Then
                ' A minimum value becomes a custom column filter [Valor] >= value on GridView1.
                ' The filters were cleared just above, so an empty box leaves all rows visible.
                GridView1.Columns("Valor").FilterInfo = New DevExpress.XtraGrid.Columns.ColumnFilterInfo(DevExpress.XtraGrid.Columns.ColumnFilterType.Custom, _
                                                                                                          Nothing, "[Valor]>=" & Conversoes.Converters.Formata_Numerico_Dados(txtValorConsumo.Text), "")
            End If


            ' Each checked note type adds a comma and its code, so codes 1 and 5 give ",1,5" with
            ' a leading comma. When none is checked the procedure receives an empty string.
            Dim TipoNotasComando As String = ""
            Dim tiposNota As DataTable = gcTiposNota.DataSource
            If tiposNota IsNot Nothing Then
                For Each tipoNota As DataRow In tiposNota.Rows
                    If Convert.ToBoolean(tipoNota("marcar")) Then
                        TipoNotasComando &= "," & tipoNota("Codigo").ToString
                    End If
                Next
            End If
            ' These choices are kept so CarregaCupons filters receipts the same way as the
            ' customer list.
            Me.tipoNotasEscolhido = TipoNotasComando
            Me.exibirCupomFiscal = chkCupomFiscal.Checked

            Dim comando As String = "EXEC [Proc_Rel_92_ConsumoClientesDetalhado] " & PeriodoInicio & "," & PeriodoFim & ",'" &
                                             SelecaoLojaC & "','" & TipoNotasComando & "'," & Booleano.banco(chkCupomFiscal.Checked)

            ' The command text is written to a text file before it runs.
            Util.FileIO.GravaArquivoTexto("C:\Ms\Dravedex\Comando.txt", comando)

            ' The result is loaded into GridControl2 and then read through GridView1. An empty
            ' result only shows a message; receipts and products are still loaded afterwards.
            If Not CarregaGridTotalLocal(ConexaoFuncoesDados, GridControl2, comando, [Configuracoes].Config.TemWEB) Then
                MontaMsgBox("Erro ao carregar a Grade !", 3, [Configuracoes].Config.paf_nome)
                Exit Function
            Else
                Me.Cursor = Cursors.Default
                lblAguarde.Visible = False
                If GridView1.DataRowCount = 0 Then
                    MontaMsgBox("Nenhum registro encontrado !", 2, [Configuracoes].Config.paf_nome)
                    LimpaeFoco(txtDataInicio)

                End If
            End If

            ' Receipts depend on the focused customer row and products on the focused receipt row,
            ' so this order must be kept.
            CarregaCupons()
            CarregaProdutos()

            CarregaRelatorio = True

        Catch ex As Exception
            MontaMsgErro(ex.Message)
            MontaInsertErro(ex.Message)
        Finally
            Me.Cursor = Cursors.Default
            lblAguarde.Visible = False
        End Try
    End Function

    ''' <summary>
    ''' Escape clears the screen and closes the form through CloseFRM.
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
            LimpaTxtTela()
            Me.Close()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Keeps the customer groups (by type and, when enabled, neighbourhood) expanded after every
    ''' regrouping.
    ''' </summary>
    Private Sub GridView1_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView1.EndGrouping
        Try
            GridView1.ExpandAllGroups()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub GridView1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridView1.KeyDown
        Try
            ' Pressing any key on an empty customer list only shows a notice.
            If GridView1.DataRowCount = 0 Then
                MontaMsgBox("Lista sem dados !", 1, [Configuracoes].Config.paf_nome) : Exit Sub
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Loads the receipts for the customer focused in GridView1, using that row's ColCod and
    ''' ColLoja. The period, note types and cupom flag come from the last CarregaRelatorio run.
    ''' </summary>
    Private Sub CarregaCupons()
        Dim comando_select As String
        Try
            GridControl3.DataSource = Nothing
            ' The product grid is emptied too, so no products from a previous receipt remain while
            ' the new receipts load.
            GridControl1.DataSource = Nothing

            comando_select = " Proc_Rel_92_ConsumoClientesDetalhado_Cupons " & Formata_Data_Dados_ST(arzDataUmRelatorio, "-")
            comando_select &= "," & Formata_Data_Dados_ST(arzDataDoisRelatorio, "-")
            comando_select &= "," & Formata_Numerico_Dados(GridView1.GetRowCellDisplayText(GridView1.FocusedRowHandle, ColCod))
            comando_select &= "," & Formata_Numerico_Dados(GridView1.GetRowCellDisplayText(GridView1.FocusedRowHandle, ColLoja))
            ' The note-type list is passed quoted, in the same leading-comma form that
            ' CarregaRelatorio built.
            comando_select &= ",'" & tipoNotasEscolhido & "',"
            comando_select &= Booleano.banco(exibirCupomFiscal)

            Util.FileIO.GravaArquivoTexto("C:\Ms\Dravedex\Comando.txt", comando_select)

            If Not CarregaGridTotalLocal(ConexaoFuncoesDados, GridControl3, comando_select, [Configuracoes].Config.TemWEB) Then
                MontaMsgBox("Erro ao carregar a grade de cupons !", 3, [Configuracoes].Config.paf_nome)
                Exit Sub
            End If

        Catch ex As Exception
            MontaMsgErro(ex.Message)
            MontaInsertErro(ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' Clicking the receipt grid only gives feedback when it is empty.
    ''' </summary>
    Private Sub GridView7_Click(ByVal sender As Object, ByVal e As EventArgs) Handles GridView7.Click
        Try
            If GridView7.DataRowCount > 0 Then
                Exit Sub
            Else
                MontaMsgBox("Lista sem dados !", 2, [Configuracoes].Config.paf_nome)
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Loads the products of the receipt focused in GridView7. Its dates and receipt number are
    ''' combined with the customer code and store from the row focused in GridView1.
    ''' </summary>
    Private Sub CarregaProdutos()
        Dim comando_select As String
        Dim guidNFe As String
        Try

            GridControl1.DataSource = Nothing

            comando_select = "Proc_Rel_92_ConsumoClientesDetalhado_Produtos " & Formata_Data_Dados_ST(GridView7.GetRowCellDisplayText(GridView7.FocusedRowHandle, "Data Caixa"), "-")
            comando_select &= ", " & Formata_Data_Dados_ST(GridView7.GetRowCellDisplayText(GridView7.FocusedRowHandle, ColDataVisita), "-")
            comando_select &= ", " & Conversoes.Converters.Formata_Numerico_Dados(GridView1.GetRowCellDisplayText(GridView1.FocusedRowHandle, ColCod))
            comando_select &= ", " & Conversoes.Converters.Formata_Numerico_Dados(GridView1.GetRowCellDisplayText(GridView1.FocusedRowHandle, ColLoja))
            comando_select &= ", " & Conversoes.Converters.Formata_Numerico_Dados(GridView7.GetRowCellDisplayText(GridView7.FocusedRowHandle, ColCupomVisita))

            guidNFe = GridView7.GetRowCellDisplayText(GridView7.FocusedRowHandle, ColGuidNFe)
            ' A receipt without an NFe GUID sends NULL for both the note number and the GUID.
            ' Otherwise the note number is formatted as a number and then quoted as text, next to
            ' the quoted GUID.
            If String.IsNullOrWhiteSpace(guidNFe) Then
                comando_select &= ", NULL, NULL"
            Else
                comando_select &= ", " & Conversoes.Converters.Formata_Texto_Dados(Conversoes.Converters.Formata_Numerico_Dados(GridView7.GetRowCellDisplayText(GridView7.FocusedRowHandle, ColNumeroNota)))
                comando_select &= ", " & Conversoes.Converters.Formata_Texto_Dados(guidNFe)
            End If

            Util.FileIO.GravaArquivoTexto("C:\Ms\Dravedex\Comando.txt", comando_select)

            ' On a failed load the message is shown and the grid stays empty, because it was
            ' cleared at the start.
            If Not CarregaGridTotalLocal(ConexaoFuncoesDados, GridControl1, comando_select, [Configuracoes].Config.TemWEB) Then
                MontaMsgBox("Erro ao carregar a grade de produtos !", 3, [Configuracoes].Config.paf_nome)
                Exit Sub
            End If

        Catch ex As Exception
            MontaMsgErro(ex.Message)
            MontaInsertErro(ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' Clicking the customer grid only warns when the list is empty.
    ''' </summary>
    Private Sub GridView1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles GridView1.Click
        Try
            If GridView1.DataRowCount > 0 Then
                Exit Sub
            Else
                MontaMsgBox("Lista sem dados !", 2, [Configuracoes].Config.paf_nome)
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Keeps the product groups expanded after each regrouping.
    ''' </summary>
    Private Sub GridView2_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView2.EndGrouping
        Try
            GridView2.ExpandAllGroups()
        Catch ex As Exception

        End Try
    End Sub

#End Region

    ''' <summary>
    ''' The filter button is the entry point of each report run.
    ''' </summary>
    Private Sub btFiltrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btFiltrar.Click
        Try
            CarregaRelatorio()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Shared by the store and note-type views; the sender tells which view has just been
    ''' regrouped.
    ''' </summary>
    Private Sub GridView5_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView5.EndGrouping, GridView9.EndGrouping
        Try
            DirectCast(sender, DevExpress.XtraGrid.Views.Grid.GridView).ExpandAllGroups()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Makes sure the initial focus is applied once, on the first paint, and not on every repaint.
    ''' </summary>
    Private focoInicialAplicado As Boolean = False

    Private Sub FRM_RelatorioConsumoClientes_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        Try
            If focoInicialAplicado Then Exit Sub
            focoInicialAplicado = True
            LimpaeFoco(txtDataInicio)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Checks or clears every store, alternating on each click.
    ''' </summary>
    Private Sub btMarcarTodos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btMarcarTodos.Click
        Try
            MarcandoGradeLoja()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Writes the current ArmazenaMarcado value to every store row, then inverts it and updates the
    ''' caption. After checking all stores the button reads "Desmarca Todas" and the next click
    ''' clears them.
    ''' </summary>
    Private Sub MarcandoGradeLoja()
        Try
            For x As Integer = 0 To GridView5.DataRowCount - 1
                GridView5.SetRowCellValue(x, "Marcar", ArmazenaMarcado)
            Next

            If ArmazenaMarcado Then
                Me.btMarcarTodos.Text = "Desmarca Todas"
                ArmazenaMarcado = False
            Else
                Me.btMarcarTodos.Text = "Marca Todas"
                ArmazenaMarcado = True
            End If

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Reloads the receipts for the currently focused customer without running the main query
    ''' again.
    ''' </summary>
    Private Sub PbMenuSelecionaProdutosTodosAtendentes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try

            CarregaCupons()

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' A right click toggles all groups of the clicked view (stores or note types) between expanded
    ''' and collapsed. The state is kept in ArmazenaExpandeLoja, not read from the grid.
    ''' </summary>
    Private Sub GridView5_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GridView5.MouseDown, GridView9.MouseDown
        Try
            If e.Button = System.Windows.Forms.MouseButtons.Right Then
                ' A single flag serves both views, so a right click on one view acts on what the
                ' last right click did on either of them.
                If ArmazenaExpandeLoja Then
                    DirectCast(sender, DevExpress.XtraGrid.Views.Grid.GridView).CollapseAllGroups() : ArmazenaExpandeLoja = False
                Else
                    DirectCast(sender, DevExpress.XtraGrid.Views.Grid.GridView).ExpandAllGroups() : ArmazenaExpandeLoja = True
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Sets grouping, group summary, visibility and column order for the customer, receipt and
    ''' product views from the option checkboxes.
    ''' </summary>
    Private Sub ConfiguraColuna()
        Try
            If CarregandoTela Then
                Exit Sub
            End If

            lblAguarde.Visible = True
            Me.Cursor = Cursors.WaitCursor
            Application.DoEvents()

            ' Earlier grouping and group sums are removed first, so repeated calls do not stack
            ' levels.
            GridView1.ClearGrouping()
            GridView1.GroupSummary.Clear()

            Dim totLoja As Integer = 0
            If Licenca_Multilojas Then
                For i As Integer = 0 To GridView5.DataRowCount - 1
                    If GridView5.GetRowCellDisplayText(i, "Marcar") = "Checked" Then
                        totLoja += 1
                    End If

                Next
            End If

            ' p is the next grouping level and c the next visible position. ColTipo is always
            ' level 0, and ColBairro becomes level 1 only when chkBairro is checked.
            Dim p As Integer = 0
            Dim c As Integer = 0
            ColTipo.Visible = True
            ColTipo.GroupIndex = p
            ColTipo.Group()
            ColTipo.Visible = False
            p += 1

            If chkBairro.Checked Then
                ColBairro.Visible = True
                ColBairro.GroupIndex = p
                ColBairro.Group()
                ColBairro.Visible = False
                p += 1

                ' The per-group sum of Valor, shown with two decimals, is added only when grouping
                ' by neighbourhood.
                GridView1.GroupSummary.Add(DevExpress.Data.SummaryItemType.Sum, "Valor", GridView1.Columns("Valor"), "{0:n2}")

            Else
                ColBairro.Visible = False
            End If

            ' Positions are given in sequence. With chkValorLiquido unchecked, Visitas is at 5 and
            ' Pontos at 6; checking it puts ColValorLiquidoConsumo at 5 and moves them to 6 and 7.
            ColCod.VisibleIndex = c : c += 1
            ColCliente.VisibleIndex = c : c += 1

            ColTelefone.VisibleIndex = c : c += 1

            ColValorConsumo.VisibleIndex = c : c += 1
            ColValorComDesconto.VisibleIndex = c : c += 1
            If chkValorLiquido.Checked Then
                ColValorLiquidoConsumo.Visible = True
                ColValorLiquidoConsumo.VisibleIndex = c : c += 1
            Else
                ColValorLiquidoConsumo.Visible = False
            End If
            ' ColLoja stays hidden but still holds the store that CarregaCupons and
            ' CarregaProdutos read from the focused row.
            ColLoja.Visible = False
            ColVisitas.VisibleIndex = c : c += 1
            ColPontos.VisibleIndex = c : c += 1

            ' Grouped columns are left out of the data rows, so type and neighbourhood appear only
            ' in the group rows.
            GridView1.OptionsView.ShowGroupedColumns = False
            GridView1.RefreshData()
            GridView1.BestFitColumns()
            Application.DoEvents()

            ' The counter restarts for the receipt columns. The optional date, sale type and store
            ' columns come first when checked and shift the fixed columns to the right.
            c = 0

            If chkData.Checked Then
                ColDataVisita.Visible = True
                ColDataVisita.VisibleIndex = c : c += 1
            Else
                ColDataVisita.Visible = False
            End If
            If chkTipoVenda.Checked Then
                ColTipoVenda.Visible = True
                ColTipoVenda.VisibleIndex = c : c += 1
            Else
                ColTipoVenda.Visible = False
            End If
            If chkLoja.Checked Then
                ColLojaCupons.Visible = True
                ColLojaCupons.VisibleIndex = c : c += 1
            Else
                ColLojaCupons.Visible = False
            End If


            ColCupomVisita.VisibleIndex = c : c += 1
            ColSerieNota.VisibleIndex = c : c += 1
            ColNumeroNota.VisibleIndex = c : c += 1
            ColValorVisita.VisibleIndex = c : c += 1
            If chkFrete.Checked Then
                ColFrete.Visible = True
                ColFrete.VisibleIndex = c : c += 1
            Else
                ColFrete.Visible = False
            End If
            If chkValorLiquido.Checked Then
                ColValorLiquidoVisita.Visible = True
                ColValorLiquidoVisita.VisibleIndex = c : c += 1
            Else
                ColValorLiquidoVisita.Visible = False
            End If

            ' The product columns are numbered from zero again. The net value column is added
            ' last, and only when chkValorLiquido is checked.
            c = 0
            ColCodigo.VisibleIndex = c : c += 1
            ColProduto.VisibleIndex = c : c += 1
            ColQuantidade.VisibleIndex = c : c += 1
            ColValor.VisibleIndex = c : c += 1
            ColDesconto.VisibleIndex = c : c += 1
            If chkValorLiquido.Checked Then
                ColValorLiquido.Visible = True
                ColValorLiquido.VisibleIndex = c : c += 1
            Else
                ColValorLiquido.Visible = False
            End If


            ' The receipt and product views are refreshed so the new visibility and order take
            ' effect.
            GridView7.RefreshData()
            GridView2.RefreshData()

        Catch ex As Exception
            MontaMsgErro(ex.Message)
            MontaInsertErro(ex.Message)
        Finally
            lblAguarde.Visible = False
            Me.Cursor = Cursors.Default
        End Try
    End Sub

End Class
