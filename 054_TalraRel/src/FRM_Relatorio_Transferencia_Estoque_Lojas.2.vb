' Shows a report of stock transfers between stores over a date range, grouped by whichever
' dimensions the user ticks. On load, PageLoad fills the store list when the multi-store licence
' is on, applies default options, ticks every store and calls ConfiguraColuna to build the
' grouping on the result grid. ConfiguraColuna returns at once while CarregandoTela is True, and
' PageLoad clears that flag just before its own call. Filtrar checks the period, turns the ticked
' stores into a filter expression and an export name fragment, calls a stored procedure with one
' flag per option and loads GridControl1. Printing and the Excel, HTML and text exports work on
' the loaded grid and reuse the date and store fragments that Filtrar stored.
Imports System.Windows.Forms
Imports System.Media
Imports System.Data.SqlClient
Imports FcamaraMisterChefSkindefault
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports ClassesMisterChefNet.ClasseFuncoesGerais
Imports ClassesMisterChefNet.Configuracoes
Imports ClassesMisterChefNet.Configuracoes.Config
Imports DevExpress.XtraPrinting
Imports System.Drawing
Imports System.Drawing.Printing
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.Skins
Imports DevExpress.XtraBars
Imports Util
Imports System.Web


Partial Public Class FRM_Relatorio_Transferencia_Estoque_Lojas
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Handles the form's Load event: registers the custom skin, then runs PageLoad and closes the
    ''' form when PageLoad reports failure.
    ''' </summary>
    Private Sub FRM_RelatorioProdutosCMV_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        Try

            ' Registers the assembly that holds the custom skin so the DevExpress skin manager can
            ' find it.
            SkinManager.Default.RegisterAssembly(GetType(DevExpress.UserSkins.FcamaraMisterChefSkindefault).Assembly)

            ' PageLoad returns False when any of its steps throws, after it has shown and logged
            ' the error, so the form closes instead of staying half set up.
            If PageLoad() = False Then
                Me.Close()
                Exit Sub
            End If

            Application.DoEvents()

        Catch ex As Exception

        End Try


    End Sub
    ''' <summary>
    ''' Returns True only if every step runs without an exception; errors are shown and logged
    ''' through MontaMsgErro and MontaInsertErro and leave the result False. The Finally block
    ''' always clears CarregandoTela, so column rebuilding is enabled even after a failure.
    ''' </summary>
    Private Function PageLoad() As Boolean

        PageLoad = False

        Try

            FormularioProgramaErro = "Relatorio de Transferencia de Estoque entre Lojas"
            ExeProgramaErro = "Mister Chef Office"

            LimpaTxtTela()

            Me.Cursor = System.Windows.Forms.Cursors.WaitCursor

            txtDataFim.Enabled = False
            txtDataInicio.Enabled = False


            ' Without the multi-store licence the store list is hidden, and Filtrar later filters
            ' on ConfigLoja alone.
            If Licenca_Multilojas = True Then
                CarregaLojasRelatorios(GridControlLojas)
            Else
                OutlookPanelLojas.Visible = False
            End If


            ' Default layout: group by origin, destination, date and transfer code, show the unit
            ' price, and show no group totals. Each change raises chkLoja_CheckedChanged, which
            ' calls ConfiguraColuna; those calls exit at once while CarregandoTela is True.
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

            ' MarcandoGradeLoja writes the current ArmazenaMarcado value to every store row and
            ' then flips it, so what this call does depends on that flag's value at this point.
            MarcandoGradeLoja()

            ' Cleared here so that the ConfiguraColuna call below builds the grouping once, after
            ' all checkbox defaults are in place.
            CarregandoTela = False

            ConfiguraColuna()

            Me.Cursor = System.Windows.Forms.Cursors.Default

            PageLoad = True

        Catch gEx As Exception
            MontaMsgErro(gEx.Message, True)
            MontaInsertErro(gEx.Message)
        Finally
            CarregandoTela = False
        End Try

    End Function
    ''' <summary>
    ''' ToShortDateString gives a date-only text that is converted back to a DateTime, so both boxes
    ''' hold today with no time of day.
    ''' </summary>
    Private Sub LimpaTxtTela()
        Try
            txtDataInicio.DateTime = Now.ToShortDateString
            txtDataFim.DateTime = Now.ToShortDateString
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Returns True once the grid has loaded, even with zero rows. It returns False if the period
    ''' is invalid, if no store is ticked, if the grid load fails or if anything throws. It sets the
    ''' shared fields SelecaoLoja, SelecaoLojaC, ArmazenaLojaExporta, ArmazenaDataExporta,
    ''' arzDataUmRelatorio and arzDataDoisRelatorio, which the print and export handlers read later.
    ''' </summary>
    Private Function Filtrar() As Boolean
        Filtrar = False
        Try
            If ComCLS.VerificaPeriodoValido(txtDataInicio.Text, txtDataFim.Text) = False Then
                txtDataInicio.Focus()
                Exit Function
            End If
            SelecaoLoja = ""
            SelecaoLojaC = ""
            Me.Cursor = System.Windows.Forms.Cursors.WaitCursor

            Dim i As Integer
            Dim u As Integer
            ' With ticked stores 1 and 3, SelecaoLojaC becomes "(T.Loja = 1 OR T.Loja = 3)" once
            ' the closing parenthesis is added, and ArmazenaLojaExporta becomes "LJ01-03". The
            ' code is parsed with CDbl and padded to two digits only for the file name; the filter
            ' keeps the raw display text.
            If Licenca_Multilojas = False Then
                SelecaoLojaC = "(" & "T.Loja = " & ConfigLoja
                ArmazenaLojaExporta = "LJ" & CDbl(ConfigLoja).ToString("00")
            Else
                u = GridView5.DataRowCount - 1
                For i = 0 To u
                    ' A row counts as ticked only when the display text of its Marcar cell is
                    ' exactly "Checked".
                    If GridView5.GetRowCellDisplayText(i, "Marcar") = "Checked" Then
                        If SelecaoLojaC = "" Then
                            SelecaoLojaC = "(" & "T.Loja = " & GridView5.GetRowCellDisplayText(i, "Código Loja")
                            ArmazenaLojaExporta = "LJ" & CDbl(GridView5.GetRowCellDisplayText(i, "Código Loja")).ToString("00")
                        Else
                            SelecaoLojaC = SelecaoLojaC & " OR " & "T.Loja = " & GridView5.GetRowCellDisplayText(i, "Código Loja")
                            ArmazenaLojaExporta = ArmazenaLojaExporta & "-" & CDbl(GridView5.GetRowCellDisplayText(i, "Código Loja")).ToString("00")
                        End If
                    End If
                Next
            End If

            ' SelecaoLojaC can be empty only when the multi-store licence is on and no row is
            ' ticked. In that case the user is warned and focus moves to the store grid.
            If SelecaoLojaC = "" Then
                MontaMsgBox("Escolha alguma loja!", 2, paf_nome)
                LimpaeFoco(GridControlLojas, False)
                Exit Function
            Else
                SelecaoLojaC = SelecaoLojaC & ")"
            End If

            arzDataUmRelatorio = txtDataInicio.Text
            arzDataDoisRelatorio = txtDataFim.Text
            ' Slashes are removed from each date text, and the two results are joined with "a"
            ' after the prefix "DT" to form part of the export file name.
            ArmazenaDataExporta = "DT" & Replace(txtDataInicio.Text, "/", "") & "a" & Replace(txtDataFim.Text, "/", "")

            ' Gives the same filter without the alias, for example "(Loja = 1 OR Loja = 3)".
            SelecaoLoja = Replace(SelecaoLojaC, "T.", "")

            lblAguarde.Visible = True
            Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
            Application.DoEvents()

            Dim strsqlcxopen As String
            Dim strdataFim As String
            Dim StrDataInicio As String

            ' The two converted dates are placed in the command text without any further quoting,
            ' so Formata_Data_Dados_ST must return text the database accepts as it is.
            StrDataInicio = Formata_Data_Dados_ST(txtDataInicio.Text, "-", False)
            strdataFim = Formata_Data_Dados_ST(txtDataFim.Text, "-", False)


            strsqlcxopen = "SELECT "

            If chkOrigem.Checked = True Then
                strsqlcxopen = strsqlcxopen & "T.Loja, "
            End If
            If chkDestino.Checked = True Then
                strsqlcxopen = strsqlcxopen & "T.[Loja Destino], "
            End If
            If chkData.Checked = True Then
                strsqlcxopen = strsqlcxopen & "T.Data, "
            End If
            If chkOperador.Checked = True Then
                strsqlcxopen = strsqlcxopen & "T.Operador, "
            End If
            If chkTransferencia.Checked = True Then
                strsqlcxopen = strsqlcxopen & "T.[Código Transferencia], "
            End If

            If chkGrupo.Checked = True Then
                strsqlcxopen = strsqlcxopen & "E.Grupo, "
            End If
            If chkSubgrupo.Checked = True Then
                strsqlcxopen = strsqlcxopen & "E.Subgrupo, "
            End If

            If chkPrecoUn.Checked = True Then
                strsqlcxopen = strsqlcxopen & "T.Preço, "
            End If

            strsqlcxopen = strsqlcxopen & "T.[Código Produto], E.[Nome Produto], E.[Unidade], "

            strsqlcxopen = strsqlcxopen & "SUM(T.Quantidade) 'Quantidade', "
            strsqlcxopen = strsqlcxopen & "SUM(T.Valor) 'Valor' "

            'tabelas e condição
            strsqlcxopen = strsqlcxopen & "FROM [Transferencia Estoques] T LEFT OUTER JOIN " & _
             "Estoque E ON T.[Código Produto] = E.[Código Produto] AND T.Loja = E.Loja " & _
             "WHERE T.Data >= " & StrDataInicio & " AND T.Data <= " & strdataFim & " AND " & SelecaoLojaC & " AND T.[Transferência Loja] = 1 "

            'agrupamento
            strsqlcxopen = strsqlcxopen & "GROUP BY "

            If chkOrigem.Checked = True Then
                strsqlcxopen = strsqlcxopen & "T.Loja, "
            End If
            If chkDestino.Checked = True Then
                strsqlcxopen = strsqlcxopen & "T.[Loja Destino], "
            End If
            If chkData.Checked = True Then
                strsqlcxopen = strsqlcxopen & "T.Data, "
            End If
            If chkOperador.Checked = True Then
                strsqlcxopen = strsqlcxopen & "T.Operador, "
            End If
            If chkTransferencia.Checked = True Then
                strsqlcxopen = strsqlcxopen & "T.[Código Transferencia], "
            End If
            If chkGrupo.Checked = True Then
                strsqlcxopen = strsqlcxopen & "E.Grupo, "
            End If
            If chkSubgrupo.Checked = True Then
                strsqlcxopen = strsqlcxopen & "E.Subgrupo, "
            End If

            If chkPrecoUn.Checked = True Then
                strsqlcxopen = strsqlcxopen & "T.Preço, "
            End If

            strsqlcxopen = strsqlcxopen & "T.[Código Produto], E.[Nome Produto], E.[Unidade]"

            ' The command sent to the database is this stored procedure call. Its arguments are
            ' the two dates, one crtBooleano flag per option in the order origin, destination,
            ' date, operator, transfer code, group, subgroup and unit price, and then the store
            ' filter as a quoted string. The total checkboxes are not passed; they only change the
            ' grid summaries.
            strsqlcxopen = "EXEC [Proc_Rel_42_TransferenciaEstoqueLoja] " & StrDataInicio & "," & strdataFim & "," & crtBooleano(chkOrigem.Checked) & "," & crtBooleano(chkDestino.Checked) & "," & crtBooleano(chkData.Checked) & "," & crtBooleano(chkOperador.Checked) & "," & crtBooleano(chkTransferencia.Checked) & "," & crtBooleano(chkGrupo.Checked) & "," & crtBooleano(chkSubgrupo.Checked) & "," & crtBooleano(chkPrecoUn.Checked) & ",'" & SelecaoLojaC & "'"

            ' Writes the final command text to a fixed local file before it runs.
            Util.FileIO.GravaArquivoTexto("C:\Ms\Misterchefnet\Comando.txt", strsqlcxopen)

            ' CarregaGridTotalLocal runs the command on ConexaoFuncoesDados and binds the result
            ' to GridControl1. On False the user is warned and Filtrar returns False; the Finally
            ' block still hides the wait label and resets the cursor.
            If CarregaGridTotalLocal(ConexaoFuncoesDados, GridControl1, strsqlcxopen, TemWEB) = False Then
                MontaMsgBox("Erro ao carregar grade!", 2, paf_nome)
                Exit Function
            End If

            Me.Cursor = System.Windows.Forms.Cursors.Default
            lblAguarde.Visible = False

            ' Zero rows still counts as success: the user is told, and focus goes back to the
            ' start date.
            If GridView2.DataRowCount = 0 Then
                MontaMsgBox("Nenhum registro encontrado!", 1, paf_nome)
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
            Me.Cursor = System.Windows.Forms.Cursors.Default
        End Try

    End Function
    ''' <summary>
    ''' Escape closes the form; every other key is ignored here.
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
    Private Sub GridView2_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            GridView2.ExpandAllGroups()
        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' The Boolean result of Filtrar is not checked here, because Filtrar shows its own messages.
    ''' </summary>
    Private Sub btFiltrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btFiltrar.Click
        Try
            Filtrar()
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Expands every store group each time the grouping of GridView5 changes.
    ''' </summary>
    Private Sub GridView5_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView5.EndGrouping
        Try
            GridView5.ExpandAllGroups()
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Builds a print link over GridControl1: landscape, small margins, a marginal header drawn by
    ''' Link_CreateInnerPageHeaderArea and a page-number footer. It shows the preview and then
    ''' disposes the printing objects. Returns False if the grid is empty or if anything throws.
    ''' </summary>
    Private Function PrintRelatorio() As Boolean
        PrintRelatorio = False
        Try
            'testando se grid esta vazia
            If GridView2.DataRowCount = 0 Then
                MontaMsgBox("Lista sem dados !", 1, paf_nome)
                Exit Function
            End If
            Cursor.Current = Cursors.WaitCursor

            'criando componente de impressao
            Dim pcs As New DevExpress.XtraPrinting.PrintingSystem
            Dim report As New DevExpress.XtraPrinting.PrintableComponentLink(pcs)

            report.Component = Me.GridControl1

            ' With multiple stores the store fragment is appended to the title; for example
            ' "LJ01-03" becomes " Loja:01-03".
            If Licenca_Multilojas = False Then
                TituloRelatorio = "Transferêcia de Estoque entre Lojas"
            Else
                TituloRelatorio = "Transferêcia de Estoque entre Lojas" & Replace(ArmazenaLojaExporta, "LJ", " Loja:")
            End If

            ' TituloRelatorio and Figura are shared fields, and both are assigned before
            ' CreateDocument raises this header event.
            AddHandler report.CreateMarginalHeaderArea, AddressOf Link_CreateInnerPageHeaderArea

            'formatando o rodape da pagina
            Dim pageFooterArea1 As PageFooterArea = New PageFooterArea()
            ' [Page #] and [Pages #] are filled by the printing system with the page number and the page
            ' count.
            pageFooterArea1.Content.Add("Página [Page #] of [Pages #]")
            pageFooterArea1.LineAlignment = BrickAlignment.Near

            'formatando a pagina
            Dim phf As PageHeaderFooter = New PageHeaderFooter(Nothing, pageFooterArea1)

            ' The picture is cast to Bitmap. A non-Bitmap image makes the cast throw, which is
            ' caught below, and no preview is shown.
            Figura = CType(PictureBox1.Image, System.Drawing.Bitmap)

            report.PageHeaderFooter = phf

            'formatando pagina
            report.Margins.Bottom = 5
            report.Margins.Top = 5
            report.Margins.Left = 10
            report.Margins.Right = 10
            report.Landscape = True

            ' The document must exist before the preview. ShowPreviewDialog is modal, so the
            ' disposal that follows runs only after the user closes the preview.
            report.CreateDocument()
            report.ShowPreviewDialog()
            pcs.Dispose()
            report.Dispose()

            PrintRelatorio = True

        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        Finally
            System.Windows.Forms.Cursor.Current = Cursors.Default
        End Try
    End Function
    ''' <summary>
    ''' The first paint of the form moves focus to the start date.
    ''' </summary>
    Private Sub FRM_RelatorioProdutosCMV_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        Try
            ' The handler detaches itself first, so focus moves to the start date only on the
            ' first paint and not on every repaint.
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
    ''' Works as a toggle. It writes ArmazenaMarcado to the Marcar cell of every row, flips the flag
    ''' and sets the button caption to the next action. For example, with True all rows are ticked,
    ''' the caption becomes "Desmarca Todas" and the flag becomes False, so the next click unticks
    ''' all rows.
    ''' </summary>
    Private Sub MarcandoGradeLoja()

        Try
            Dim i As Integer
            Dim u As Integer
            u = GridView5.DataRowCount - 1
            For i = 0 To u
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
    ''' A right click anywhere on the store grid collapses or expands all groups in turn;
    ''' ArmazenaExpandeLoja tracks which state comes next.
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

    'botoes de checagem do relatorio
    Private Sub chkLoja_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkGrupo.CheckedChanged, chkSubgrupo.CheckedChanged, chkOperador.CheckedChanged, chkData.CheckedChanged, chkPrecoUn.CheckedChanged, chkOrigem.CheckedChanged, chkDestino.CheckedChanged, chkTransferencia.CheckedChanged, chkTotalizadorQtde.CheckedChanged, chkTotalizadorValor.CheckedChanged
        ' Any of the ten option checkboxes rebuilds the grid layout. Because ConfiguraColuna
        ' unbinds the data, the user has to run the filter again after changing an option.
        Try
            ConfiguraColuna()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Unbinds the data and clears the grouping and group summaries. It then groups by each ticked
    ''' dimension in the fixed order origin, destination, date, operator, transfer code, group and
    ''' subgroup, places the item columns, and adds the optional group totals. Nothing happens while
    ''' CarregandoTela is True.
    ''' </summary>
    Private Sub ConfiguraColuna()

        Try

            If CarregandoTela = True Then
                Exit Sub
            End If

            lblAguarde.Visible = True
            Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
            Application.DoEvents()

            ' Unbinding here means that any option change discards the results currently shown.
            GridControl1.DataSource = Nothing
            GridView2.ClearGrouping()
            GridView2.GroupSummary.Clear()

            Dim numColuna As Integer
            Dim numColunaItem As Integer
            Dim numLojasMarcadas As Integer

            Dim i As Integer
            Dim u As Integer

            numLojasMarcadas = 0
            If chkOrigem.Visible = True Then
                u = GridView5.DataRowCount - 1
                For i = 0 To u
                    If GridView5.GetRowCellDisplayText(i, "Marcar") = "Checked" Then
                        numLojasMarcadas = numLojasMarcadas + 1
                    End If
                Next
            End If

            numColuna = 0
            numColunaItem = 0

            'agrupamento
            If chkOrigem.Checked = True Then
                ' Each ticked dimension is made visible, given the next GroupIndex, grouped and
                ' then hidden again; numColuna keeps the group levels consecutive. For example,
                ' with origin off and destination and date on, destination is level 0 and date is
                ' level 1.
                ColOrigem.Visible = True
                ColOrigem.GroupIndex = numColuna
                ColOrigem.Group()
                ColOrigem.Visible = False
                numColuna = numColuna + 1
            Else
                ColOrigem.Visible = False
            End If
            If chkDestino.Checked = True Then
                ColDestino.Visible = True
                ColDestino.GroupIndex = numColuna
                ColDestino.Group()
                ColDestino.Visible = False
                numColuna = numColuna + 1
            Else
                ColDestino.Visible = False
            End If

            If chkData.Checked = True Then
                ColData.Visible = True
                ColData.GroupIndex = numColuna
                ColData.Group()
                ColData.Visible = False
                numColuna = numColuna + 1
            Else
                ColData.Visible = False
            End If

            If chkOperador.Checked = True Then
                ColOperador.Visible = True
                ColOperador.GroupIndex = numColuna
                ColOperador.Group()
                ColOperador.Visible = False
                numColuna = numColuna + 1
            Else
                ColOperador.Visible = False
            End If
            If chkTransferencia.Checked = True Then
                ColTransferencia.Visible = True
                ColTransferencia.GroupIndex = numColuna
                ColTransferencia.Group()
                ColTransferencia.Visible = False
                numColuna = numColuna + 1
            Else
                ColTransferencia.Visible = False
            End If

            If chkGrupo.Checked = True Then
                ColGrupo.Visible = True
                ColGrupo.GroupIndex = numColuna
                ColGrupo.Group()
                ColGrupo.Visible = False
                numColuna = numColuna + 1
            Else
                ColGrupo.Visible = False
            End If
            If chkSubgrupo.Checked = True Then
                ColSubgrupo.Visible = True
                ColSubgrupo.GroupIndex = numColuna
                ColSubgrupo.Group()
                ColSubgrupo.Visible = False
                numColuna = numColuna + 1
            Else
                ColSubgrupo.Visible = False
            End If

            ' Item columns are placed left to right as code, product name, transferred quantity,
            ' unit, optional unit price and value. With the price off, ColValor gets VisibleIndex
            ' 4.
            ColCodigo.VisibleIndex = numColunaItem
            numColunaItem = numColunaItem + 1

            'nome produto
            ColProduto.VisibleIndex = numColunaItem
            numColunaItem = numColunaItem + 1
            ColQtdeTransferida.VisibleIndex = numColunaItem
            numColunaItem = numColunaItem + 1
            'unidade
            ColUnidade.VisibleIndex = numColunaItem
            numColunaItem = numColunaItem + 1

            If chkPrecoUn.Checked = True Then
                ColPreço.Visible = True
                ColPreço.VisibleIndex = numColunaItem
                numColunaItem = numColunaItem + 1
            Else
                ColPreço.Visible = False
            End If

            'valor
            ColValor.VisibleIndex = numColunaItem
            numColunaItem = numColunaItem + 1

            'totalizador grupos
            If chkTotalizadorQtde.Checked = True Then
                ' Group sums show three decimals for quantity and two for value. They rely on
                ' GridView2 having columns named Quantidade and Valor.
                GridView2.GroupSummary.Add(DevExpress.Data.SummaryItemType.Sum, "Quantidade", GridView2.Columns("Quantidade"), "{0:n3}")
            End If

            If chkTotalizadorValor.Checked = True Then
                GridView2.GroupSummary.Add(DevExpress.Data.SummaryItemType.Sum, "Valor", GridView2.Columns("Valor"), "{0:n2}")
            End If

            ' Grouped columns are left out of the data rows because their values already appear in
            ' the group rows.
            GridView2.OptionsView.ShowGroupedColumns = False

            GridView2.RefreshData()
            GridView2.BestFitColumns()
            Application.DoEvents()

        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        Finally
            lblAguarde.Visible = False
            Me.Cursor = System.Windows.Forms.Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Closes the form through the same path as the Escape key.
    ''' </summary>
    Private Sub btnFim_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFim.ItemClick
        Try
            CloseFRM()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Ignores the result of PrintRelatorio, because it shows its own messages for an empty grid or
    ''' an error.
    ''' </summary>
    Private Sub btnMenuImprime_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuImprime.ItemClick
        Try
            PrintRelatorio()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Exports to the default folder under a name built from the fragments Filtrar stored, for
    ''' example "RLTTransferenciaEstoqueLojas", then the "DT…a…" fragment, then "LJ01-03", then
    ''' ".xls". The name reflects the last Filtrar call that got past the store check. The Excel
    ''' export takes the GridControl, while the HTML and text exports take the GridView.
    ''' </summary>
    Private Sub btnMenuExportaExcel_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportaExcel.ItemClick
        Try
            If GridView2.DataRowCount > 0 Then

                ExportaRelatoriosExcel(GridControl1, "C:\Ms\MisterChefNet\Relatorios\", "RLTTransferenciaEstoqueLojas" & ArmazenaDataExporta & ArmazenaLojaExporta & ".xls", "Arquivos Excel (*.xls)|*.xls")

            Else
                MontaMsgBox("Lista sem dados !", 1, paf_nome)
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Uses the same name scheme as the Excel export with the .html extension, and shows the same
    ''' message when the grid is empty.
    ''' </summary>
    Private Sub btnMenuExportaHtml_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportaHtml.ItemClick
        Try
            If GridView2.DataRowCount > 0 Then

                ExportaRelatoriosHTML(GridView2, "C:\Ms\MisterChefNet\Relatorios\", "RLTTransferenciaEstoqueLojas" & ArmazenaDataExporta & ArmazenaLojaExporta & ".html", "Arquivos Texto (*.html)|*.html")

            Else
                MontaMsgBox("Lista sem dados !", 1, paf_nome)
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Uses the same name scheme with the .txt extension; the last two arguments are extra options
    ''' that ExportaRelatoriosTXT accepts.
    ''' </summary>
    Private Sub btnMenuExportaTxt_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportaTxt.ItemClick
        Try
            If GridView2.DataRowCount > 0 Then

                ExportaRelatoriosTXT(GridView2, "C:\Ms\MisterChefNet\Relatorios\", "RLTTransferenciaEstoqueLojas" & ArmazenaDataExporta & ArmazenaLojaExporta & ".txt", "Arquivos Texto (*.txt)|*.txt", "", True)

            Else
                MontaMsgBox("Lista sem dados !", 1, paf_nome)
            End If
        Catch ex As Exception

        End Try
    End Sub

End Class
