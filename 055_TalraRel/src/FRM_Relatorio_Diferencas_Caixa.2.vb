' Builds a cash-difference report: the user picks a date range, the stores (when multi-store
' licensing is on) and the fields to break totals down by, and the form queries the differences
' table joined to the reconciliation table, summing system, counted and difference values for each
' combination. The same checkboxes drive two things that must stay in step: the SELECT and GROUP
' BY lists built in Filtrar, and the grid grouping set by ConfiguraColunas, which makes each
' checked field a group level of GridView2 in the same fixed order. Load runs PageLoad, which
' resets the dates, loads the stores, sets the default checkboxes and then lays out the grid once
' CarregandoTela is cleared. Results can then be previewed for printing or exported to Excel, text
' or HTML, and each of these refuses an empty grid.
Partial Public Class FRM_Relatorio_Diferencas_Caixa
    Inherits DevExpress.XtraEditors.XtraForm

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' Filtrar and ConfiguraColunas read the store choices through the "Marcar" and "Código Loja"
    ''' cells of GridView5, while GridView2 holds the report rows that ConfiguraColunas groups and
    ''' that the print and export handlers check before running.
    ''' </summary>
    Friend WithEvents OutlookPanelLojas As Stimulsoft.Controls.StiOutlookPanel, btMarcarTodos As Stimulsoft.Controls.StiButton, GridControlLojas As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView5 As DevExpress.XtraGrid.Views.Grid.GridView, PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents txtDataInicio As DevExpress.XtraEditors.DateEdit, txtDataFim As DevExpress.XtraEditors.DateEdit, PbAguarde As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents chkLoja As DevExpress.XtraEditors.CheckEdit, GridControl1 As DevExpress.XtraGrid.GridControl, GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ColLoja As DevExpress.XtraGrid.Columns.GridColumn, chkOperador As DevExpress.XtraEditors.CheckEdit, ColOperador As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColCaixa As DevExpress.XtraGrid.Columns.GridColumn, ColNFechamento As DevExpress.XtraGrid.Columns.GridColumn, ColPeriodo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColDataCaixa As DevExpress.XtraGrid.Columns.GridColumn, ColTipoPagamento As DevExpress.XtraGrid.Columns.GridColumn, ColDiferenca As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents chkTotalizadorDiferenca As DevExpress.XtraEditors.CheckEdit, chkDataCaixa As DevExpress.XtraEditors.CheckEdit, chkCaixa As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkPeriodo As DevExpress.XtraEditors.CheckEdit, chkFechamento As DevExpress.XtraEditors.CheckEdit, chkTipoPgto As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ColVlrSistema As DevExpress.XtraGrid.Columns.GridColumn, ColVlrApurado As DevExpress.XtraGrid.Columns.GridColumn
#End Region


    ''' <summary>
    ''' If PageLoad reports failure, the form closes before it is shown, so a half-configured screen
    ''' never reaches the user.
    ''' </summary>
    Private Sub FRM_RelatorioProdutosCMV_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Parar execução caso pageload retorne "False"
            If PageLoad() = False Then
                Close()
                Exit Sub
            End If
            ' Processação de Eventos do So
            Application.DoEvents()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Returns True only when every setup step finishes; any exception is shown and logged through
    ''' UsarCLS and leaves the result False, which makes the Load handler close the form.
    ''' </summary>
    Private Function PageLoad() As Boolean
        Dim RBoolean As Boolean = False

        UsarCLS.RotinaErro = "PageLoad1"
        Try
            UsarCLS.FormularioProgramaErro = "Relatorio de Diferenca de Caixa"
            UsarCLS.ExeProgramaErro = "SelleRio Office"

            ' Limpar Campos
            LimpaCampos()

            ' Abrindo tela aguarde
            Cursor = Cursors.WaitCursor

            ' Desabilitar Datas
            txtDataFim.Enabled = False
            txtDataInicio.Enabled = False

            ' Verifica se o relatorio deve ser exibido para todas a lojas ou apenas para uma 
            If Licenca_Multilojas = True Then
                chkLoja.Visible = True
                chkLoja.Checked = True
                ' Carrega lojas no grid
                CarregaLojasRelatorios(GridControlLojas)
            Else
                chkLoja.Visible = False
                chkLoja.Checked = False
                OutlookPanelLojas.Visible = False
            End If

            ' Carregando as Confguraçãoes Default da Tela
            chkDataCaixa.Checked = True
            chkPeriodo.Checked = True
            chkCaixa.Checked = False
            chkOperador.Checked = True
            chkFechamento.Checked = False
            chkTipoPgto.Checked = True
            chkTotalizadorDiferenca.Checked = False

            ' Habilitar Datas
            txtDataFim.Enabled = True
            txtDataInicio.Enabled = True

            ' Called here once, this marks every loaded store when MarcarTodos starts True and
            ' switches the button to its unmark label.
            MarcaDesmarca()

            ' ConfiguraColunas does nothing while CarregandoTela is True, so the flag must be
            ' cleared before the call below for the initial grid layout to be applied.
            CarregandoTela = False

            ConfiguraColunas()

            ' Restaurando cursor
            Cursor = Cursors.Default

            RBoolean = True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        Finally
            ' Clearing the flag again in Finally means that even after a failed load the checkbox
            ' handlers can still lay out the grid.
            CarregandoTela = False
        End Try

        Return RBoolean

    End Function

    ''' <summary>
    ''' Passing Now through ToShortDateString and back to a date removes the time of day, so both
    ''' editors hold today at midnight.
    ''' </summary>
    Private Sub LimpaCampos()
        Try
            ' Atualiza dados do formulario
            txtDataInicio.DateTime = CDate(Now.ToShortDateString())
            txtDataFim.DateTime = CDate(Now.ToShortDateString())

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Returns True once the query has run and loaded the grid, even when it finds no rows; an
    ''' invalid period, no selected store, a failed grid load or an exception all return False.
    ''' </summary>
    Private Function Filtrar() As Boolean
        Dim Rboolean As Boolean = False

        UsarCLS.RotinaErro = "Filtrar"

        Try
            Dim select_sql As String
            Dim group_sql As String

            ' Configura comportamento
            Cursor = Cursors.WaitCursor

            ' Verificar se o intervalo de Datas é valido
            If UsarCLS.VerificaPeriodoValido(txtDataInicio.Text, txtDataFim.Text) = False Then
                txtDataInicio.Focus()
                Exit Function
            End If

            SelecaoLojasC = ""
            SelecaoLojas = ""

            ' Obter quais são as Lojas disponiveis
            If Licenca_Multilojas = True Then
                For I As Integer = 0 To GridView5.DataRowCount - 1
                    If GridView5.GetRowCellDisplayText(I, "Marcar") = "Checked" Then
                        If SelecaoLojasC = "" Then
                            SelecaoLojasC = "(D.Loja = " & GridView5.GetRowCellDisplayText(I, "Código Loja")
                        Else
                            SelecaoLojasC = SelecaoLojasC & " OR D.Loja = " & GridView5.GetRowCellDisplayText(I, "Código Loja")
                        End If
                    End If
                Next
            Else
                SelecaoLojasC = "(D.Loja =" & UsarCLS.ConfigLoja
            End If

            ' This can only be empty on the multi-store path, when no row is checked, because the
            ' single-store branch always writes a condition.
            If SelecaoLojasC = "" Then
                MontaMsgBox("Escolha alguma loja!", 2, UsarCLS.paf_nome)
                GridControlLojas.Focus()
                Exit Function
            End If

            SelecaoLojasC = SelecaoLojasC & ")"

            ' The same condition without the table alias; for the example above this gives "(Loja
            ' = 1 OR Loja = 3)", held for queries that do not use the D alias.
            SelecaoLojas = Replace(SelecaoLojasC, "D.", "")

            PbAguarde.Visible = True
            Cursor = Cursors.WaitCursor
            Application.DoEvents()

            ' Criar formato para as Data 
            arzDataUmRelatorio = Formata_Data_Dados_ST(txtDataInicio.Text)
            arzDataDoisRelatorio = Formata_Data_Dados_ST(txtDataFim.Text)

            ' Carregar SQL do Grid1
            select_sql = "SELECT "

            ' Verificar a loja
            If chkLoja.Checked = True Then
                select_sql = select_sql & "D.Loja, "
            End If
            ' Verificar Data do Caixa
            If chkDataCaixa.Checked = True Then
                select_sql = select_sql & "D.[Data Caixa], "
            End If
            ' Período
            If chkPeriodo.Checked = True Then
                select_sql = select_sql & "D.Período, "
            End If
            ' Verificar se checou para obter o Nº Caixa
            If chkCaixa.Checked = True Then
                select_sql = select_sql & "D.[Nº Caixa], "
            End If
            ' Verificar se checou para obter o Usuário
            If chkOperador.Checked = True Then
                select_sql = select_sql & "D.Operador, "
            End If
            ' Verificar se checou para obter o Nº Fechamento
            If chkFechamento.Checked = True Then
                select_sql = select_sql & "D.[Nº Fechamento], "
            End If
            ' Pagamento
            If chkTipoPgto.Checked = True Then
                select_sql = select_sql & "D.[Tipo Pagamento], "
            End If

            ' Monta Valores Diferenca
            select_sql = select_sql & "SUM(C.[Valor Banco Dados]) 'VlrSistema', "
            select_sql = select_sql & "SUM(C.[Valor Apurado]) 'VlrApurado', "
            select_sql = select_sql & "SUM(D.Diferença) 'Diferença' "
            ' Differences and reconciliation rows are paired on store, register, payment type,
            ' closing number and period, so each difference is summed with the system and counted
            ' values of its own closing.
            select_sql = select_sql & "FROM [Diferenças de Caixa] D, [Conciliação de Caixa] C "
            select_sql = select_sql & "WHERE D.[Data Caixa] >= " & arzDataUmRelatorio & " AND D.[Data Caixa] <= " & arzDataDoisRelatorio & " AND " & SelecaoLojasC & " "
            select_sql = select_sql & "AND (C.Loja = D.Loja) AND (C.[Nº Caixa] = D.[Nº Caixa]) AND (C.[Tipo Pagamento] = D.[Tipo Pagamento]) AND (C.[Nº Fechamento] = D.[Nº Fechamento]) AND (C.Período = D.Período) "

            ' Montar Group by
            If chkLoja.Checked = True Then
                group_sql = group_sql & "GROUP BY D.Loja"
            End If
            If chkDataCaixa.Checked = True Then
                If group_sql = "" Then
                    group_sql = "GROUP BY D.[Data Caixa]"
                Else
                    group_sql = group_sql & ", D.[Data Caixa]"
                End If
            End If
            If chkPeriodo.Checked = True Then
                If group_sql = "" Then
                    group_sql = "GROUP BY D.Período"
                Else
                    group_sql = group_sql & ", D.Período"
                End If
            End If
            If chkCaixa.Checked = True Then
                If group_sql = "" Then
                    group_sql = "GROUP BY D.[Nº Caixa]"
                Else
                    group_sql = group_sql & ", D.[Nº Caixa]"
                End If
            End If
            If chkOperador.Checked = True Then
                If group_sql = "" Then
                    group_sql = "GROUP BY D.Operador"
                Else
                    group_sql = group_sql & ", D.Operador"
                End If
            End If
            If chkFechamento.Checked = True Then
                If group_sql = "" Then
                    group_sql = "GROUP BY D.[Nº Fechamento]"
                Else
                    group_sql = group_sql & ", D.[Nº Fechamento]"
                End If
            End If
            If chkTipoPgto.Checked = True Then
                If group_sql = "" Then
                    group_sql = "GROUP BY D.[Tipo Pagamento]"
                Else
                    group_sql = group_sql & ", D.[Tipo Pagamento]"
                End If
            End If

            ' Monta grid 1
            Grava_Arquivo_Texto("C:\Ms\Sellerionet\Comando.txt", select_sql & group_sql)
            If CarregaGridTotalLocal(ConexaoFuncoesDados, GridControl1, select_sql & group_sql, UsarCLS.TemWEB) = False Then
                MontaMsgBox("Erro ao carregar grade!", 2, UsarCLS.paf_nome)
                Exit Function
            End If

            ' Fechando tela aguarde
            Cursor = Cursors.Default
            PbAguarde.Visible = False

            GridView2.BestFitColumns()

            Application.DoEvents()

            ' An empty result is only reported to the user; the function still returns True
            ' because the query itself succeeded.
            If GridView2.DataRowCount = 0 Then
                MontaMsgBox("Nenhum registro foi encontrado!", 1, UsarCLS.paf_nome)
                txtDataInicio.Focus()
            End If

            Rboolean = True

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        Finally
            PbAguarde.Visible = False
            ' Fechando tela aguarde
            Cursor = Cursors.Default
        End Try

        Return Rboolean
    End Function

    ''' <summary>
    ''' The menu exit button and the Escape key both go through FechaTela, so closing always resets
    ''' the dates first.
    ''' </summary>
    Private Sub PbMenuFim_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuFim.Click
        Try
            FechaTela()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub FRM_Bloqueio2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            If e.KeyCode = Keys.Escape Then ' Teclou ESC
                ' Fecha tela
                FechaTela()
                e.Handled = False
                Exit Sub
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub FechaTela()
        Try
            LimpaCampos()
            ' Fecha tela
            Close()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub LimpaProdutos()
        Try
            ' Atualiza dados do formulario
            GridControl1.DataSource = Nothing
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' When grouping finishes, every group of the report grid is expanded, so the result rows are
    ''' visible without opening each level by hand.
    ''' </summary>
    Private Sub GridView2_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            GridView2.ExpandAllGroups()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btFiltrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btFiltrar.Click
        Try
            ' Filtrar grid
            Filtrar()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Re-expands the store list whenever its grouping changes, so no store hides inside a
    ''' collapsed group.
    ''' </summary>
    Private Sub GridView5_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView5.EndGrouping
        Try
            GridView5.ExpandAllGroups()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub PbMenuImprimeProdutos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuImprimeProdutos.Click
        Try
            PrintRelatorio()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Prints the report grid through a DevExpress printable link with a page header handler and a
    ''' "page of pages" footer; returns False when the grid is empty or any step throws.
    ''' </summary>
    Private Function PrintRelatorio() As Boolean
        Dim RBoolean As Boolean = False

        UsarCLS.RotinaErro = "ImprimeDiferencaCaixa"
        Try
            If GridView2.DataRowCount = 0 Then
                MontaMsgBox("Lista sem dados!", 1, UsarCLS.paf_nome)
                Exit Function
            End If
            Dim PrintableComponentLink1 As New DevExpress.XtraPrinting.PrintableComponentLink(New DevExpress.XtraPrinting.PrintingSystem())
            Dim pageHeaderFooter1 As DevExpress.XtraPrinting.PageHeaderFooter
            Dim pageFooterArea1 As DevExpress.XtraPrinting.PageFooterArea
            Dim ImageControl1 As DevExpress.XtraPrinting.BrickGraphics

            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor

            PrintableComponentLink1.Component = GridControl1
            TituloRelatorio = "Diferenças de Caixa"
            ' These shared fields now take the dates as typed in the editors rather than the
            ' database format Filtrar stored in them, and together with TituloRelatorio and Figura
            ' they are set before CreateDocument builds the pages.
            arzDataUmRelatorio = txtDataInicio.Text
            arzDataDoisRelatorio = txtDataFim.Text


            AddHandler PrintableComponentLink1.CreatePageHeaderArea, AddressOf Link_CreatePageHeaderArea

            pageFooterArea1 = New DevExpress.XtraPrinting.PageFooterArea()
            ' [Page #] and [Pages #] are filled with the current page number and the page count.
            pageFooterArea1.Content.Add("Página [Page #] of [Pages #]")
            pageFooterArea1.LineAlignment = DevExpress.XtraPrinting.BrickAlignment.Near
            pageHeaderFooter1 = New DevExpress.XtraPrinting.PageHeaderFooter(Nothing, pageFooterArea1)
            Figura = PictureBox1.Image
            PrintableComponentLink1.PageHeaderFooter = pageHeaderFooter1
            PrintableComponentLink1.Margins.Bottom = 70
            PrintableComponentLink1.Margins.Top = 110
            PrintableComponentLink1.Margins.Left = 10
            PrintableComponentLink1.Margins.Right = 10

            PrintableComponentLink1.Landscape = False

            ' ShowPreviewDialog is modal, so the printing system and link are disposed only after
            ' the user closes the preview.
            PrintableComponentLink1.CreateDocument()
            PrintableComponentLink1.ShowPreviewDialog()
            PrintableComponentLink1.PrintingSystem.Dispose()
            PrintableComponentLink1.Dispose()

            RBoolean = True

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        Finally
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
        End Try

        Return RBoolean
    End Function

    ''' <summary>
    ''' The handler detaches itself on its first run, so focus moves to the start date once, when
    ''' the form first paints, and not on every repaint.
    ''' </summary>
    Private Sub FRM_RelatorioProdutosCMV_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        Try
            RemoveHandler Me.Paint, AddressOf FRM_RelatorioProdutosCMV_Paint
            txtDataInicio.Focus()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btMarcarTodos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btMarcarTodos.Click
        Try
            MarcaDesmarca()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub MarcaDesmarca()
        Dim I As Integer
        Try
            For I = 0 To GridView5.DataRowCount - 1
                GridView5.SetRowCellValue(I, "Marcar", MarcarTodos)
            Next
            If MarcarTodos = True Then
                btMarcarTodos.Text = "Desmarcar Todos"
                MarcarTodos = False
            Else
                btMarcarTodos.Text = "Marcar Todos"
                MarcarTodos = True
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Excel export takes the grid control, while the text and HTML exports below take GridView2;
    ''' all three propose a fixed folder and file name.
    ''' </summary>
    Private Sub PbMenuExportarExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuExportarExcel.Click
        Try
            If GridView2.DataRowCount = 0 Then
                MontaMsgBox("Não existem dados!", 1, UsarCLS.paf_nome)
                Exit Sub
            End If
            ExportaRelatoriosExcel(GridControl1, "C:\Ms\SelleRioNet\Relatorios\", "DiferencaCaixa.xls", "Arquivos Excel (*.xls)|*.xls")
        Catch ex As Exception
        End Try
    End Sub

    Private Sub PbMenuExportarTXT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuExportarTXT.Click
        Try
            If GridView2.DataRowCount = 0 Then
                MontaMsgBox("Não existem dados!", 1, UsarCLS.paf_nome)
                Exit Sub
            End If
            ExportaRelatoriosTXT(GridView2, "C:\Ms\SelleRioNet\Relatorios\", "DiferencaCaixa.txt", "Arquivos Texto (*.txt)|*.txt", "", True)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub PbMenuExportarHtml_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuExportarHtml.Click
        Try
            If GridView2.DataRowCount = 0 Then
                MontaMsgBox("Não existem dados!", 1, UsarCLS.paf_nome)
                Exit Sub
            End If
            ExportaRelatoriosHTML(GridView2, "C:\Ms\SelleRioNet\Relatorios\", "DiferencaCaixa.html", "Arquivos Texto (*.html)|*.html")
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' A right click on the store list toggles between collapsing and expanding all its groups,
    ''' with ExpandirLojas recording which of the two was done last.
    ''' </summary>
    Private Sub GridView5_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GridView5.MouseDown
        Try
            If e.Button = MouseButtons.Right Then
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

#Region " Eventos "
    ''' <summary>
    ''' Any change to a grouping option or to the subtotal option rebuilds the grid layout at once;
    ''' the old rows are dropped, so the user has to filter again.
    ''' </summary>
    Private Sub chkLoja_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkLoja.CheckedChanged, chkOperador.CheckedChanged, chkTotalizadorDiferenca.CheckedChanged, chkDataCaixa.CheckedChanged, chkCaixa.CheckedChanged, chkPeriodo.CheckedChanged, chkFechamento.CheckedChanged, chkTipoPgto.CheckedChanged
        Try
            ConfiguraColunas()
        Catch ex As Exception
        End Try
    End Sub
#End Region

    ''' <summary>
    ''' Changes no data: it only reshapes GridView2 to match the checkboxes, and it returns at once
    ''' while CarregandoTela is True.
    ''' </summary>
    Private Sub ConfiguraColunas()
        Dim Grupos As Integer, QtdeLojas As Integer, Colunas As Integer, I As Integer
        Try

            If CarregandoTela = True Then Exit Sub

            ' Abrindo tela aguarde
            PbAguarde.Visible = True
            Cursor = Cursors.WaitCursor
            Application.DoEvents()

            ' Limpando a grade
            GridControl1.DataSource = Nothing

            ' Zerando qualquer agrupamento
            GridView2.ClearGrouping()
            GridView2.GroupSummary.Clear()

            ' Pegando qtde de lojas selecionadas para gerar o relatório
            QtdeLojas = 0
            If chkLoja.Visible = True Then
                For I = 0 To GridView5.DataRowCount - 1
                    If GridView5.GetRowCellDisplayText(I, "Marcar") = "Checked" Then
                        QtdeLojas = QtdeLojas + 1
                    End If
                Next
            End If

            ' Configurando quais são as Colunas/Cabeçalhos
            Grupos = 0
            Colunas = 0

            ' Verificar a loja
            If chkLoja.Checked = True Then
                ColLoja.Visible = True
                ColLoja.GroupIndex = Grupos
                ColLoja.Group()
                ColLoja.Visible = False
                Grupos = Grupos + 1
            Else
                ColLoja.Visible = False
            End If
            ' Verificar Data do Caixa
            If chkDataCaixa.Checked = True Then
                ColDataCaixa.Visible = True
                ColDataCaixa.GroupIndex = Grupos
                ColDataCaixa.Group()
                ColDataCaixa.Visible = False
                Grupos = Grupos + 1
            Else
                ColDataCaixa.Visible = False
            End If
            ' Período
            If chkPeriodo.Checked = True Then
                ColPeriodo.Visible = True
                ColPeriodo.GroupIndex = Grupos
                ColPeriodo.Group()
                ColPeriodo.Visible = False
                Grupos = Grupos + 1
            Else
                ColPeriodo.Visible = False
            End If
            ' Verificar se checou para obter o Nº Caixa
            If chkCaixa.Checked = True Then
                ColCaixa.Visible = True
                ColCaixa.GroupIndex = Grupos
                ColCaixa.Group()
                ColCaixa.Visible = False
                Grupos = Grupos + 1
            Else
                ColCaixa.Visible = False
            End If
            ' Verificar se checou para obter o Usuário
            If chkOperador.Checked = True Then
                ColOperador.Visible = True
                ColOperador.GroupIndex = Grupos
                ColOperador.Group()
                ColOperador.Visible = False
                Grupos = Grupos + 1
            Else
                ColOperador.Visible = False
            End If
            ' Verificar se checou para obter o Nº Fechamento
            If chkFechamento.Checked = True Then
                ColNFechamento.Visible = True
                ColNFechamento.GroupIndex = Grupos
                ColNFechamento.Group()
                ColNFechamento.Visible = False
                Grupos = Grupos + 1
            Else
                ColNFechamento.Visible = False
            End If
            ' Tipo Pagamento
            If chkTipoPgto.Checked = True Then
                ColTipoPagamento.VisibleIndex = Colunas
                Colunas = Colunas + 1
            Else
                ColTipoPagamento.Visible = False
            End If
            ' Monta valor Sistema
            ColVlrSistema.VisibleIndex = Colunas
            Colunas = Colunas + 1
            ' Monta valor Apurado
            ColVlrApurado.VisibleIndex = Colunas
            Colunas = Colunas + 1
            ' Monta valor Diferenca
            ColDiferenca.VisibleIndex = Colunas
            Colunas = Colunas + 1
            ' Configurando o Totalizador 
            If chkTotalizadorDiferenca.Checked = True Then
                GridView2.GroupSummary.Add(DevExpress.Data.SummaryItemType.Sum, "Diferença", GridView2.Columns.Item("Diferença"), "{0:n2}")
            End If

            GridView2.OptionsView.ShowGroupedColumns = False
            GridView2.RefreshData()

            GridView2.BestFitColumns()

            Application.DoEvents()

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        Finally
            PbAguarde.Visible = False
            Cursor = Cursors.Default
        End Try
    End Sub

End Class
