' Runs a "products per client" sales report over a date range and shows it in a grid grouped by
' client name, with more group levels taken from the optional column checkboxes. Loading the form
' resets the filters and builds the grid layout through FrmColuna, and any checkbox change
' rebuilds that layout and clears the grid. The filter button runs CarregaRelatorio, which checks
' the period, builds a store filter from the license mode or the store grid, and loads the grid
' from a stored-procedure call. It also fills shared values (expData, expLoja, SelecaoLoja, the
' report dates). The print and export handlers use expData and expLoja for titles and file names,
' so they assume a report has been loaded.
Imports DevExpress.XtraCharts
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Views.Grid
Imports System.Net.Mail
Imports DevExpress.XtraPrinting
Imports System.Data.OleDb
Imports ClassesMisterChefNet.ClasseFuncoesGerais
Imports ClassesMisterChefNet.Configuracoes

Partial Public Class FRM_Relatorio_Produtos_Clientes
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Set on the first Paint so the initial focus on the start date is applied once and not on
    ''' every repaint.
    ''' </summary>
    Private FocoInicialDefinido As Boolean = False


    ''' <summary>
    ''' Registers the custom skin assembly before the form is built. If FrmLoad reports failure, the
    ''' form closes at once instead of staying open half set up.
    ''' </summary>
    Private Sub FRM_RelatorioFaturamento_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            DevExpress.Skins.SkinManager.Default.RegisterAssembly(GetType(DevExpress.UserSkins.FcamaraMisterChefSkindefault).Assembly)
            If Not FrmLoad() Then
                Me.Close()
                Return
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Returns True only when every step ran, because an exception goes to the message box with
    ''' retorno still False. The Finally block restores the cursor on both paths.
    ''' </summary>
    Private Function FrmLoad() As Boolean
        Dim retorno As Boolean = False
        Try
            FrmClear()
            Me.Cursor = Cursors.WaitCursor

            txtDataFim.Enabled = False
            txtDataInicio.Enabled = False

            ' In single-store mode the store checkbox and store panel are hidden, and
            ' CarregaRelatorio filters by ConfigLoja. Otherwise the store grid is filled and
            ' ToNaLoja is applied to GridView5.
            If Licenca_Multilojas = False Then
                chkLoja.Visible = False
                OutlookPanelLojas.Visible = False
            Else
                chkLoja.Visible = True
                CarregaLojasRelatorios(GridControlLojas)
                ToNaLoja(GridView5)
            End If

            ' Each assignment below that changes a checkbox raises CheckedChanged, which calls
            ' FrmColuna. These defaults make client name, Grupo and Subgrupo the starting group
            ' levels.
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

            ' FrmColuna returns at once while FrmOpen is True, so FrmOpen is cleared first to make
            ' sure the layout is built with the defaults set above.
            FrmOpen = False
            FrmColuna()

            retorno = True
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            Me.Cursor = Cursors.Default
        End Try
        Return retorno
    End Function
    ''' <summary>
    ''' Both date boxes start at today's value as returned by CDate2, giving a one-day period by
    ''' default.
    ''' </summary>
    Private Sub FrmClear()
        Try
            txtDataInicio.DateTime = CDate2(Now)
            txtDataFim.DateTime = CDate2(Now)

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
    ''' Returns False on an invalid period, no store selected, a load failure or an exception.
    ''' Returns True when the query ran, even if no rows came back.
    ''' </summary>
    Private Function CarregaRelatorio() As Boolean
        Dim retorno As Boolean = False
        Try
            Dim cmdOrig As String

            ' An invalid start/end pair stops the report before any state is touched, and focus
            ' goes back to the start date.
            If ComCLS.VerificaPeriodoValido(txtDataInicio.Text, txtDataFim.Text) = False Then
                LimpaeFoco(txtDataInicio, False)
                Return False
            End If


            ' Both filter strings are cleared so no store list from an earlier run carries over
            ' into this one.
            SelecaoLoja = ""
            SelecaoLojaC = ""

            Me.Cursor = Cursors.WaitCursor


            ' Single-store mode filters only on ConfigLoja, e.g. store 3 gives "(C.[Loja] = 3"
            ' (closed below) and expLoja "LJ03".
            If Licenca_Multilojas = False Then
                SelecaoLojaC = "(C.[Loja] = " & ConfigLoja
                expLoja = "LJ" & CDbl(ConfigLoja).ToString("00")
            Else
                'selecao por lojas
                For i As Integer = 0 To GridView5.DataRowCount - 1
                    ' A store row counts as chosen when its Marcar cell shows the text "Checked".
                    ' Each chosen code is ORed into the filter and appended to expLoja as two
                    ' digits.
                    If GridView5.GetRowCellDisplayText(i, "Marcar").ToString = "Checked" Then
                        If SelecaoLojaC = "" Then
                            ' The first chosen store opens the parenthesised filter, and later
                            ' ones add OR terms. For stores 1 and 3 this gives "(C.[Loja] = 1 OR
                            ' C.[Loja] = 3" and expLoja "LJ01-03".
                            SelecaoLojaC = "(C.[Loja] = " & GridView5.GetRowCellDisplayText(i, "Código Loja")
                            expLoja = "LJ" & CDbl(GridView5.GetRowCellDisplayText(i, "Código Loja")).ToString("00")

                        Else
                            SelecaoLojaC = SelecaoLojaC & " OR C.[Loja] = " & GridView5.GetRowCellDisplayText(i, "Código Loja")
                            expLoja = expLoja & "-" & CDbl(GridView5.GetRowCellDisplayText(i, "Código Loja")).ToString("00")

                        End If

                    End If
                Next

            End If

            ' An empty filter means no store box was ticked, so the user is sent back to the store
            ' grid. Otherwise the parenthesis is closed.
            If SelecaoLojaC = "" Then
                MsgBox("Escolha alguma loja !", MsgBoxStyle.Exclamation, Config.paf_nome)
                LimpaeFoco(GridControlLojas, False)
                Return False
            Else
                SelecaoLojaC = SelecaoLojaC & ")"
            End If

            arzDataUmRelatorio = txtDataInicio.Text
            arzDataDoisRelatorio = txtDataFim.Text
            ' Builds the file-name fragment "DT" + start text without slashes + "a" + end text
            ' without slashes, which the export handlers use.
            expData = "DT" & Replace(txtDataInicio.Text, "/", "") & "a" & Replace(txtDataFim.Text, "/", "")
            ' SelecaoLoja holds the same store condition without the "C." alias, for use where the
            ' table is not aliased.
            SelecaoLoja = Replace(SelecaoLojaC, "C.", "")

            lblAguarde.Visible = True
            Me.Cursor = Cursors.WaitCursor
            FrmEvento()

            cmdOrig = "SELECT " & vbNewLine
            cmdOrig = cmdOrig & vbTab & "C.[Código Cliente], " & vbNewLine
            cmdOrig = cmdOrig & vbTab & "L.[Nome Cliente], " & vbNewLine
            cmdOrig = cmdOrig & vbTab & "C.[Loja Cliente], " & vbNewLine

            If chkTelefone.Checked = True Then
                cmdOrig = cmdOrig & " L.[Telefone], " & vbNewLine
            End If
            If chkVisitas.Checked = True Then
                cmdOrig = cmdOrig & " L.[Visitas], " & vbNewLine
            End If
            If chkUltimaVisita.Checked = True Then
                cmdOrig = cmdOrig & " L.[Última Visita], " & vbNewLine
            End If
            If chkPontos.Checked = True Then
                cmdOrig = cmdOrig & " L.[Pontos], " & vbNewLine
            End If

            If chkLoja.Checked = True Then
                cmdOrig = cmdOrig & " C.[Loja], " & vbNewLine
            End If
            If chkSetor.Checked = True Then
                cmdOrig = cmdOrig & " C.[Setor], " & vbNewLine
            End If

            If chkDataCaixa.Checked = True Then
                cmdOrig = cmdOrig & " C.[Data Caixa], " & vbNewLine
            End If

            If ChkPeriodo.Checked = True Then
                cmdOrig = cmdOrig & " C.[Período], " & vbNewLine
            End If

            If chkCaixa.Checked = True Then
                cmdOrig = cmdOrig & " C.[Nº Caixa], " & vbNewLine
            End If


            If chkGrupo.Checked = True Then
                cmdOrig = cmdOrig & " C.[Grupo], " & vbNewLine
            End If
            If chkSubgrupo.Checked = True Then
                cmdOrig = cmdOrig & " C.[Subgrupo], " & vbNewLine
            End If


            cmdOrig = cmdOrig & vbTab & "C.[Código Produto], " & vbNewLine
            cmdOrig = cmdOrig & vbTab & "C.[Nome Produto], " & vbNewLine
            cmdOrig = cmdOrig & vbTab & "SUM(C.[Quantidade]) as [Quantidade], " & vbNewLine
            cmdOrig = cmdOrig & vbTab & "SUM(C.[Quantidade] * C.[Preço]) as [Valor], " & vbNewLine
            cmdOrig = cmdOrig & vbTab & "C.[Unidade] " & vbNewLine

            cmdOrig = cmdOrig & "FROM " & vbNewLine
            cmdOrig = cmdOrig & vbTab & "[Produto] C, [Clientes] L " & vbNewLine
            cmdOrig = cmdOrig & "WHERE " & vbNewLine
            cmdOrig = cmdOrig & vbTab & "C.[Código Cliente] = L.[Código Cliente] AND C.[Loja Cliente] = L.[Loja] AND C.[Data Caixa] >= " & crtData(txtDataInicio.Text) & " AND C.[Data Caixa] <= " & crtData(txtDataFim.Text) & " AND " & SelecaoLojaC & " AND C.[Composição] = 0 " + vbNewLine
            cmdOrig = cmdOrig & "GROUP BY " & vbNewLine
            cmdOrig = cmdOrig & vbTab & "C.[Código Cliente], " & vbNewLine
            cmdOrig = cmdOrig & vbTab & "L.[Nome Cliente], " & vbNewLine
            cmdOrig = cmdOrig & vbTab & "C.[Loja Cliente], " & vbNewLine

            If chkTelefone.Checked = True Then
                cmdOrig = cmdOrig & " L.[Telefone], " & vbNewLine
            End If
            If chkVisitas.Checked = True Then
                cmdOrig = cmdOrig & " L.[Visitas], " & vbNewLine
            End If
            If chkUltimaVisita.Checked = True Then
                cmdOrig = cmdOrig & " L.[Última Visita], " & vbNewLine
            End If
            If chkPontos.Checked = True Then
                cmdOrig = cmdOrig & " L.[Pontos], " & vbNewLine
            End If

            If chkLoja.Checked = True Then
                cmdOrig = cmdOrig & " C.[Loja], " & vbNewLine
            End If
            If chkSetor.Checked = True Then
                cmdOrig = cmdOrig & " C.[Setor], " & vbNewLine
            End If

            If chkDataCaixa.Checked = True Then
                cmdOrig = cmdOrig & " C.[Data Caixa], " & vbNewLine
            End If

            If ChkPeriodo.Checked = True Then
                cmdOrig = cmdOrig & " C.[Período], " & vbNewLine
            End If

            If chkCaixa.Checked = True Then
                cmdOrig = cmdOrig & " C.[Nº Caixa], " & vbNewLine
            End If


            If chkGrupo.Checked = True Then
                cmdOrig = cmdOrig & " C.[Grupo], " & vbNewLine
            End If
            If chkSubgrupo.Checked = True Then
                cmdOrig = cmdOrig & " C.[Subgrupo], " & vbNewLine
            End If


            cmdOrig = cmdOrig & vbTab & "C.[Código Produto], " & vbNewLine
            cmdOrig = cmdOrig & vbTab & "C.[Nome Produto], " & vbNewLine
            cmdOrig = cmdOrig & vbTab & "C.[Unidade]"

            ' The command that is sent passes the two period bounds, then one boolean per optional
            ' column in this order: Telefone, Visitas, Última Visita, Pontos, Loja, Setor, Data
            ' Caixa, Período, Nº Caixa, Grupo, Subgrupo. The store condition comes last as a
            ' single-quoted string. The order must match the procedure's parameters.
            cmdOrig = "EXEC [Proc_Rel_71_ConsumoCliente] " & crtData(txtDataInicio.Text) & "," & crtData(txtDataFim.Text) & "," & crtBooleano(chkTelefone.Checked) & "," & crtBooleano(chkVisitas.Checked) & "," & crtBooleano(chkUltimaVisita.Checked) & "," & crtBooleano(chkPontos.Checked) & "," & crtBooleano(chkLoja.Checked) & "," & crtBooleano(chkSetor.Checked) & "," & crtBooleano(chkDataCaixa.Checked) & "," & crtBooleano(ChkPeriodo.Checked) & "," & crtBooleano(chkCaixa.Checked) & "," & crtBooleano(chkGrupo.Checked) & "," & crtBooleano(chkSubgrupo.Checked) & ",'" & SelecaoLojaC & "'"
            ' The exact command text is written to a text file before it runs, so the last query
            ' issued can be seen outside the program.
            ComCLS.WriteFileIO("C:\Ms\Misterchefnet\Comando.txt", cmdOrig, True)


            ' On a failed load the method returns False at once. The Finally block still resets
            ' the cursor and hides the wait label.
            If GridLoadModulo(Config.ConexaoDados, GridControl1, cmdOrig, Config.TemWEB) = False Then
                MsgBox("Erro ao carregar o relatório !", MsgBoxStyle.Critical, Config.paf_nome)
                Return False
            End If


            Me.Cursor = Cursors.Default
            lblAguarde.Visible = False
            ' When there are rows, the two code columns are fitted to their content plus 20 pixels
            ' of padding. When there are none, the user is told and focus returns to the start
            ' date.
            If GridView2.DataRowCount <> 0 Then
                ColCodigoCliente.BestFit()
                ColCodigoCliente.Width = ColCodigoCliente.Width + 20

                ColCodigo.BestFit()
                ColCodigo.Width = ColCodigo.Width + 20

                FrmEvento()

                Return True
            Else
                MsgBox("Nenhum registro encontrado !", MsgBoxStyle.Exclamation, Config.paf_nome)
                LimpaeFoco(txtDataInicio, False)
            End If

            Return True
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            Me.Cursor = Cursors.Default
            lblAguarde.Visible = False
        End Try
        Return retorno
    End Function


    ''' <summary>
    ''' Escape closes the form through FrmClose. Other keys pass through untouched.
    ''' </summary>
    Private Sub FRM_Bloqueio2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            If e.KeyCode = Keys.Escape Then
                FrmClose()
                e.Handled = False
                Return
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
    ''' Every time grouping finishes, all group rows are expanded, so the report opens showing every
    ''' product line under each client.
    ''' </summary>
    Private Sub GridView2_EndGrouping(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GridView2.EndGrouping
        Try
            GridView2.ExpandAllGroups()
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Same rule for the store grid, so stores grouped there start expanded.
    ''' </summary>
    Private Sub GridView5_EndGrouping(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GridView5.EndGrouping
        Try
            GridView5.ExpandAllGroups()
        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' Refuses to print an empty grid. Otherwise it builds a landscape print preview of
    ''' GridControl1 with 5-unit margins and a page-number footer.
    ''' </summary>
    Private Function FrmImprime() As Boolean
        Dim retorno As Boolean = False
        Try
            If GridView2.DataRowCount = 0 Then
                MsgBox("Lista sem dados !", MsgBoxStyle.Exclamation, Config.paf_nome)
                Return False
            End If

            Me.Cursor = Cursors.WaitCursor

            Dim ps As New PrintingSystem()
            Dim link1 As New PrintableComponentLink(ps)

            link1.Component = GridControl1

            ' With multiple stores the title gets the store list, because replacing "LJ" in
            ' "LJ01-03" gives "Produtos por Cliente Loja:01-03".
            If Licenca_Multilojas = False Then
                TituloRelatorio = "Produtos por Cliente"
            Else
                TituloRelatorio = "Produtos por Cliente" & Replace(expLoja, "LJ", " Loja:")
            End If

            ' The page header is drawn by Link_CreateInnerPageHeaderArea. Figura and
            ' TituloRelatorio are set in this method before CreateDocument runs.
            AddHandler link1.CreateMarginalHeaderArea, AddressOf Link_CreateInnerPageHeaderArea

            Dim footerArea As New PageFooterArea()
            ' [Page #] and [Pages #] are filled with the current page number and the page count.
            footerArea.Content.Add("Página [Page #] of [Pages #]")
            footerArea.LineAlignment = BrickAlignment.Near


            Dim phf As New PageHeaderFooter(Nothing, footerArea)

            Figura = PictureBox1.Image

            link1.PageHeaderFooter = phf

            link1.Margins.Bottom = 5
            link1.Margins.Top = 5
            link1.Margins.Right = 5
            link1.Margins.Left = 5
            link1.Landscape = True

            ps.ShowMarginsWarning = False
            link1.CreateDocument()

            ' ShowPreviewDialog is modal, so the link and printing system are disposed only after
            ' the user closes the preview.
            link1.ShowPreviewDialog()
            link1.Dispose()
            ps.Dispose()

            retorno = True
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            Me.Cursor = Cursors.Default
        End Try
        Return retorno
    End Function

    ''' <summary>
    ''' Focus is placed on the start date at the first paint rather than in Load, when the controls
    ''' have just been shown.
    ''' </summary>
    Private Sub FRM_RelatorioFaturamento_Paint(ByVal sender As Object, ByVal e As PaintEventArgs) Handles Me.Paint
        Try
            If Not FocoInicialDefinido Then
                FocoInicialDefinido = True
                LimpaeFoco(txtDataInicio, False)
            End If

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds the grid layout from the checkboxes. It unbinds the data and clears all grouping,
    ''' then regroups in a fixed order and places the data columns. Because the data source is
    ''' cleared, any change here means the report must be filtered again.
    ''' </summary>
    Private Sub FrmColuna()
        Try
            If FrmOpen = True Then
                Return
            End If
            lblAguarde.Visible = True
            Me.Cursor = Cursors.WaitCursor
            FrmEvento()

            GridControl1.DataSource = Nothing
            GridView2.ClearGrouping()

            ' OrderAux is the next group level and ColVisibleIndex the next data column position.
            ' Client name always takes level 0.
            Dim OrderAux As Integer = 0
            Dim ColVisibleIndex As Integer = 0
            ColNomeCliente.Visible = True
            ColNomeCliente.GroupIndex = OrderAux
            ColNomeCliente.Group()
            ' Each grouped column is hidden after Group(), and with ShowGroupedColumns off below,
            ' its value shows only in the group row.
            ColNomeCliente.Visible = False
            OrderAux = OrderAux + 1

            ' Each checked option takes the next free level in this fixed order, whatever order
            ' the boxes were clicked in. With Telefone and Grupo checked, the levels are client
            ' name 0, Telefone 1, Grupo 2. Unchecked columns stay hidden.
            If chkTelefone.Checked = True Then
                ColTelefone.Visible = True
                ColTelefone.GroupIndex = OrderAux
                ColTelefone.Group()
                ColTelefone.Visible = False
                OrderAux = OrderAux + 1
            Else
                ColTelefone.Visible = False
            End If

            If chkVisitas.Checked = True Then
                ColVisitas.Visible = True
                ColVisitas.GroupIndex = OrderAux
                ColVisitas.Group()
                ColVisitas.Visible = False
                OrderAux = OrderAux + 1
            Else
                ColVisitas.Visible = False
            End If

            If chkUltimaVisita.Checked = True Then
                ColUltimaVisita.Visible = True
                ColUltimaVisita.GroupIndex = OrderAux
                ColUltimaVisita.Group()
                ColUltimaVisita.Visible = False
                OrderAux = OrderAux + 1
            Else
                ColUltimaVisita.Visible = False
            End If

            If chkPontos.Checked = True Then
                ColPontos.Visible = True
                ColPontos.GroupIndex = OrderAux
                ColPontos.Group()
                ColPontos.Visible = False
                OrderAux = OrderAux + 1
            Else
                ColPontos.Visible = False
            End If


            If chkLoja.Checked = True Then
                ColLoja.Visible = True
                ColLoja.GroupIndex = OrderAux
                ColLoja.Group()
                ColLoja.Visible = False
                OrderAux = OrderAux + 1
            Else
                ColLoja.Visible = False
            End If

            If chkSetor.Checked = True Then
                ColSetor.Visible = True
                ColSetor.GroupIndex = OrderAux
                ColSetor.Group()
                ColSetor.Visible = False
                OrderAux = OrderAux + 1
            Else
                ColSetor.Visible = False
            End If

            If chkDataCaixa.Checked = True Then
                ColDataCaixa.Visible = True
                ColDataCaixa.GroupIndex = OrderAux
                ColDataCaixa.Group()
                ColDataCaixa.Visible = False
                OrderAux = OrderAux + 1
            Else
                ColDataCaixa.Visible = False

            End If

            If ChkPeriodo.Checked = True Then
                ColPeriodo.Visible = True
                ColPeriodo.GroupIndex = OrderAux
                ColPeriodo.Group()
                ColPeriodo.Visible = False
                OrderAux = OrderAux + 1
            Else
                ColPeriodo.Visible = False
            End If

            If chkCaixa.Checked = True Then
                ColCaixa.Visible = True
                ColCaixa.GroupIndex = OrderAux
                ColCaixa.Group()
                ColCaixa.Visible = False

                OrderAux = OrderAux + 1
            Else
                ColCaixa.Visible = False
            End If


            If chkGrupo.Checked = True Then
                ColGrupo.Visible = True
                ColGrupo.GroupIndex = OrderAux
                ColGrupo.Group()
                ColGrupo.Visible = False
                OrderAux = OrderAux + 1
            Else
                ColGrupo.Visible = False
            End If

            If chkSubgrupo.Checked = True Then
                ColSubgrupo.Visible = True
                ColSubgrupo.GroupIndex = OrderAux
                ColSubgrupo.Group()
                ColSubgrupo.Visible = False
                OrderAux = OrderAux + 1
            Else
                ColSubgrupo.Visible = False
            End If


            ' The data columns always come in the order client code, product code, product,
            ' quantity, value, and then unit.
            ColCodigoCliente.VisibleIndex = ColVisibleIndex
            ColVisibleIndex = ColVisibleIndex + 1

            ColCodigo.VisibleIndex = ColVisibleIndex
            ColVisibleIndex = ColVisibleIndex + 1

            ColProduto.VisibleIndex = ColVisibleIndex
            ColVisibleIndex = ColVisibleIndex + 1

            ColQuantidade.VisibleIndex = ColVisibleIndex
            ColVisibleIndex = ColVisibleIndex + 1

            ColValor.VisibleIndex = ColVisibleIndex
            ColVisibleIndex = ColVisibleIndex + 1

            Dim ExibeVendaLiquida As Integer

            ' The net value column appears only when ExibirVendaLiquida in the RELATORIO section
            ' of the INI is not 0, with "0" as the default. A non-numeric entry makes CInt throw,
            ' which the message box catches. Unit then takes position 6 instead of 5.
            ExibeVendaLiquida = CInt(ComCLS.CampoRetornoINI("RELATORIO", "ExibirVendaLiquida", "0", "C:\Ms\Misterchefnet\Misterchefnet.ini"))

            If ExibeVendaLiquida = 0 Then
                ColValorLiquido.Visible = False
            Else

                ColValorLiquido.Visible = True
                ColValorLiquido.VisibleIndex = ColVisibleIndex
                ColVisibleIndex = ColVisibleIndex + 1

            End If


            ColUnidade.VisibleIndex = ColVisibleIndex
            ColVisibleIndex = ColVisibleIndex + 1
            ' Grouped columns are kept out of the data area, so each value appears once in its
            ' group header.
            GridView2.OptionsView.ShowGroupedColumns = False
            GridView2.RefreshData()

            lblAguarde.Visible = False
            Me.Cursor = Cursors.Default
            FrmEvento()

        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            GridControl1.EndUpdate()

        End Try
    End Sub

    ''' <summary>
    ''' A right click on the store grid toggles between collapsing and expanding all store groups.
    ''' ExpandirLojas records the current state.
    ''' </summary>
    Private Sub GridView5_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GridView5.MouseDown
        Try
            If e.Button = System.Windows.Forms.MouseButtons.Right Then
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

    ''' <summary>
    ''' Shared by all eleven option checkboxes, so a change to any of them rebuilds the grouping and
    ''' column layout.
    ''' </summary>
    Private Sub chkLoja_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkPeriodo.CheckedChanged, chkLoja.CheckedChanged, chkSetor.CheckedChanged, chkGrupo.CheckedChanged, chkSubgrupo.CheckedChanged, chkDataCaixa.CheckedChanged, chkCaixa.CheckedChanged, chkTelefone.CheckedChanged, chkVisitas.CheckedChanged, chkUltimaVisita.CheckedChanged, chkPontos.CheckedChanged
        Try
            FrmColuna()


        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' The menu's close item uses the same path as the Escape key.
    ''' </summary>
    Private Sub btnFim_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFim.ItemClick
        Try
            FrmClose()

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The result of FrmImprime is not used. It already shows its own messages.
    ''' </summary>
    Private Sub btnMenuImprime_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuImprime.ItemClick
        Try
            FrmImprime()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Exports only when rows exist. The file name is built from expData and expLoja from the last
    ''' run, e.g. "RLTProdutosClientes" + date fragment + "LJ01-03" + ".xls".
    ''' </summary>
    Private Sub btnMenuExportaExcel_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportaExcel.ItemClick
        Try
            If GridView2.DataRowCount > 0 Then
                ExportaRelatoriosExcel(GridControl1, "C:\Ms\MisterChefNet\Relatorios\", "RLTProdutosClientes" & expData & expLoja & ".xls", "Arquivos Excel (*.xls)|*.xls")
            Else
                MsgBox("Lista sem dados !", MsgBoxStyle.Exclamation, Config.paf_nome)
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' HTML export passes the view rather than the control, with the same file name rule and the
    ''' .html extension.
    ''' </summary>
    Private Sub btnMenuExportaHTML_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportaHTML.ItemClick
        Try
            If GridView2.DataRowCount > 0 Then
                ExportaRelatoriosHTML(GridView2, "C:\Ms\MisterChefNet\Relatorios\", "RLTProdutosClientes" & expData & expLoja & ".html", "Arquivos Texto (*.html)|*.html")
            Else
                MsgBox("Lista sem dados !", MsgBoxStyle.Exclamation, Config.paf_nome)
            End If

        Catch ex As Exception

        End Try
    End Sub
End Class
