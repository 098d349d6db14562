' Builds a yearly purchases-by-supplier report with one column per month. On load it resets the
' year field, fills the store grid (GridView5) when the multi-store license is on, and applies the
' mark-all toggle. The filter button turns the checked stores, or the configured store, into a SQL
' filter. It then builds a query with one correlated subquery per month plus a yearly total,
' grouped by supplier, and loads the result into GridControl2/GridView2. Printing and the Excel,
' TXT and HTML exports all read GridView2 and stop with a message when it has no rows.
' MarcarTodos, ExpandirLojas and the SelecaoLojas/SelecaoLojasC pair are shared state that
' persists between calls.
Option Strict Off
Option Explicit On

Imports DevExpress.XtraGrid.Views.Grid
Imports System.Drawing.Printing
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraGrid

Partial Public Class FRM_RelatorioComprasFornecedoresMensal
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Recreates DataTable_Balancete with a fixed column order: Tipo, Descrição, Mês and Total,
    ''' then the twelve month columns Jan to Dez. No DataType is set, so every column holds strings.
    ''' The table gets its name and columns here but is not added to the new DS_Balancete.
    ''' </summary>
    Public Sub PreparaDataset()

        ' SETA AGUARDE
        PbAguarde.Visible = True
        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
        ' DoEvents lets the wait picture and cursor repaint before the column setup runs on the UI
        ' thread.
        System.Windows.Forms.Application.DoEvents()

        DataTable_Balancete = New DataTable
        DS_Balancete = New DataSet

        Dim adataColumnTIPO As New DataColumn
        Dim adataColumnDESCRICAOA As New DataColumn
        Dim adataColumnMES As New DataColumn
        Dim adataColumnTOTAL As New DataColumn
        Dim adataColumnJAN As New DataColumn
        Dim adataColumnFEV As New DataColumn
        Dim adataColumnMAR As New DataColumn
        Dim adataColumnABR As New DataColumn
        Dim adataColumnMAI As New DataColumn
        Dim adataColumnJUN As New DataColumn
        Dim adataColumnJUL As New DataColumn
        Dim adataColumnAGO As New DataColumn
        Dim adataColumnSET As New DataColumn
        Dim adataColumnOUT As New DataColumn
        Dim adataColumnNOV As New DataColumn
        Dim adataColumnDEZ As New DataColumn

        DS_Balancete.Tables.Clear()

        DataTable_Balancete.TableName = "Tabela"

        adataColumnTIPO.ColumnName = "Tipo"
        DataTable_Balancete.Columns.Add(adataColumnTIPO)

        adataColumnDESCRICAOA.ColumnName = "Descrição"
        DataTable_Balancete.Columns.Add(adataColumnDESCRICAOA)

        adataColumnMES.ColumnName = "Mês"
        DataTable_Balancete.Columns.Add(adataColumnMES)

        adataColumnTOTAL.ColumnName = "Total"
        DataTable_Balancete.Columns.Add(adataColumnTOTAL)

        adataColumnJAN.ColumnName = "Jan"
        DataTable_Balancete.Columns.Add(adataColumnJAN)

        adataColumnFEV.ColumnName = "Fev"
        DataTable_Balancete.Columns.Add(adataColumnFEV)

        adataColumnMAR.ColumnName = "Mar"
        DataTable_Balancete.Columns.Add(adataColumnMAR)

        adataColumnABR.ColumnName = "Abr"
        DataTable_Balancete.Columns.Add(adataColumnABR)

        adataColumnMAI.ColumnName = "Mai"
        DataTable_Balancete.Columns.Add(adataColumnMAI)

        adataColumnJUN.ColumnName = "Jun"
        DataTable_Balancete.Columns.Add(adataColumnJUN)

        adataColumnJUL.ColumnName = "Jul"
        DataTable_Balancete.Columns.Add(adataColumnJUL)

        adataColumnAGO.ColumnName = "Ago"
        DataTable_Balancete.Columns.Add(adataColumnAGO)

        adataColumnSET.ColumnName = "Set"
        DataTable_Balancete.Columns.Add(adataColumnSET)

        adataColumnOUT.ColumnName = "Out"
        DataTable_Balancete.Columns.Add(adataColumnOUT)

        adataColumnNOV.ColumnName = "Nov"
        DataTable_Balancete.Columns.Add(adataColumnNOV)

        adataColumnDEZ.ColumnName = "Dez"
        DataTable_Balancete.Columns.Add(adataColumnDEZ)

        ' SET AGUARDE INVISIVEL
        PbAguarde.Visible = False
        Me.Cursor = System.Windows.Forms.Cursors.Default
        System.Windows.Forms.Application.DoEvents()

    End Sub

    ''' <summary>
    ''' Returns True only when every step finishes. Any exception is shown and logged, the result
    ''' stays False, and the Load handler then closes the form.
    ''' </summary>
    Private Function PageLoad() As Boolean

        PageLoad = False

        ' The routine, form and executable names are set before the Try, so MontaMsgErro and
        ' MontaInsertErro can tag any error raised during loading.
        UsarCLS.RotinaErro = "PageLoad1"
        Try
            UsarCLS.FormularioProgramaErro = "Relatorio Comissoes"
            UsarCLS.ExeProgramaErro = "TalraRel"

            ' LIMPA CAMPOS
            LimpaCampos()

            ' SETA AGUARDE
            Me.Cursor = System.Windows.Forms.Cursors.WaitCursor

            ' DESABILITA DATA DE FIM
            txtDataFim.Enabled = False
            ' Both date fields stay disabled while the store list loads and are enabled again at
            ' the end, so input cannot start mid-load.
            txtDataInicio.Enabled = False
            ' Without the multi-store license the store panel is hidden, and
            ' AdicionaDadosBalancete later filters by UsarCLS.ConfigLoja instead of the grid.
            If Licenca_Multilojas = True Then
                CarregaLojasRelatorios(GridControlLojas)
            Else
                OutlookPanelLojas.Visible = False
            End If


            ' HABILITA DATA DE FIM
            txtDataFim.Enabled = True
            txtDataInicio.Enabled = True

            ' DESMARCA CAIXA MARCA TODOS
            MarcaDesmarca()

            ' RESETA CURSOR
            Me.Cursor = System.Windows.Forms.Cursors.Default

            ' Reached only after the store list and the mark-all toggle have been applied. The
            ' toggle writes the current MarcarTodos value into every store row and then flips it.
            PageLoad = True

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Runs both at start-up and just before the form closes. Errors are shown and logged rather
    ''' than raised, so closing still continues.
    ''' </summary>
    Private Sub LimpaCampos()


        ' LIMPA CAMPOS NA INICIALIZAÇÃO

        Try
            ' Ajusta Ano Anterior
            AjustaAno(txtDataInicio)

            ' DESABILITA AGUARDE
            PbAguarde.Visible = False

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try

    End Sub

    Private Sub PbMenuFim_Click(sender As Object, e As EventArgs) Handles PbMenuFim.Click
        Try
            FechaTela()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub FRM_Bloqueio2_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        ' ROTINA DA TECLA DE FUNÇÃO
        Try
            ' FECHAR
            If e.KeyCode = Keys.Escape Then
                ' Escape closes the form through FechaTela, the same path as the close menu
                ' picture, so fields are reset before Close.
                Call FechaTela()
                e.Handled = False
                Exit Sub
            End If

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Exceptions are swallowed here, so a failure in LimpaCampos or Close gives no message.
    ''' </summary>
    Private Sub FechaTela()

        Try
            LimpaCampos()
            Me.Close()
        Catch ex As Exception
        End Try

    End Sub

    Private Sub PbMenuOperacoes_Click(sender As Object, e As EventArgs) Handles PbMenuOperacoes.Click

    End Sub

    Private Sub FRM_RelatorioComprasFornecedoresMensal_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' PAGE LOAD - INICIALIZA VARIAVEIS DA TELA
        If PageLoad() = False Then
            ' A failed PageLoad closes the form before it is shown, and DoEvents is skipped.
            Me.Close()
            Exit Sub
        End If

        System.Windows.Forms.Application.DoEvents()

    End Sub

    Private Sub PanelControl1_Paint(sender As Object, e As PaintEventArgs) Handles PanelControl1.Paint

    End Sub

    Private Sub btFiltrar_Click(sender As Object, e As EventArgs) Handles btFiltrar.Click

        ' EXECUTA O FILTRO
        AdicionaDadosBalancete() ' FUNÇÃO PARA CRIAR O BALACETE VENDA

    End Sub

    Private Sub GridView5_EndGrouping(sender As Object, e As EventArgs) Handles GridView5.EndGrouping
        ' Regrouping the store grid would otherwise leave new groups collapsed and hide their
        ' checkboxes.
        GridView5.ExpandAllGroups()
    End Sub

    ''' <summary>
    ''' Prints GridControl2 in landscape through a PrintableComponentLink and shows a modal preview.
    ''' </summary>
    Public Sub ImprimeCompras()
        Dim P As DevExpress.XtraPrinting.PrintableComponentLink
        Dim PS As DevExpress.XtraPrinting.PrintingSystem
        Dim header As DevExpress.XtraPrinting.PageHeaderFooter
        Dim footer As DevExpress.XtraPrinting.PageFooterArea
        Dim content As DevExpress.XtraPrinting.BrickGraphics

        ' MENSAGEM SE NÃO EXISTIRREM DADOS
        If GridView2.DataRowCount = 0 Then
            MsgBox("Não existem dados !", vbOKOnly + vbInformation, UsarCLS.paf_nome)
            Exit Sub
        End If

        ' IMPRIME
        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor

        Try

            PS = New DevExpress.XtraPrinting.PrintingSystem
            P = New PrintableComponentLink(PS)
            P.Component = GridControl2
            ' The title, the two date texts and the picture go into shared fields before
            ' CreateDocument. CreateDocument raises CreatePageHeaderArea, so the header handler
            ' runs after these are set.
            TituloRelatorio = "Compras por Fornecedor"
            arzDataUmRelatorio = txtDataInicio.Text
            arzDataDoisRelatorio = txtDataFim.Text
            AddHandler P.CreatePageHeaderArea, New CreateAreaEventHandler(AddressOf FuncoesDados.Link_CreatePageHeaderArea)
            footer = New PageFooterArea()
            ' The placeholders [Page #] and [Pages #] are filled with the current page number and the page
            ' count.
            footer.Content.Add("Página [Page #] of [Pages #]")
            footer.LineAlignment = BrickAlignment.Far
            ' The header object carries only the page-number footer. Its header part is Nothing,
            ' and the page header comes from the CreatePageHeaderArea handler.
            header = New PageHeaderFooter(Nothing, footer)
            Figura = PictureBox1.Image
            P.PageHeaderFooter = header

            P.Margins.Bottom = 70
            ' The top margin of 110 is larger than the bottom margin of 70, which leaves room for
            ' the page header area above the grid.
            P.Margins.Top = 110

            P.Margins.Left = 10
            P.Margins.Right = 10
            P.Landscape = True
            PS.ShowMarginsWarning = False
            P.CreateDocument()
            ' ShowPreviewDialog blocks until the preview closes, so the printing system and link
            ' are disposed only after the user is done. If an exception occurs earlier, disposal
            ' is skipped and a message is shown.
            P.ShowPreviewDialog()
            PS.Dispose()
            P.Dispose()
        Catch ex As Exception
            MsgBox("Erro: " & ex.Message)
        End Try
        ' Runs after the Try block in every case, so the wait cursor is always cleared.
        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default

    End Sub

    Private Sub FRM_RelatorioComprasFornecedoresMensal_Paint(sender As Object, e As PaintEventArgs) Handles Me.Paint

        Try
            ' This runs on the first paint only, so focus goes to the year field once.
            RemoveHandler Me.Paint, AddressOf FRM_RelatorioComprasFornecedoresMensal_Paint
            txtDataInicio.Focus()
        Catch ex As Exception
        End Try

    End Sub

    Private Sub btMarcarTodos_Click(sender As Object, e As EventArgs) Handles btMarcarTodos.Click
        MarcaDesmarca()
    End Sub

    Public Sub MarcaDesmarca()
        Dim Aux1 As Integer
        ' MARCA OU DESMARCA TODOS
        For Aux1 = 0 To GridView5.DataRowCount - 1
            GridView5.SetRowCellValue(Aux1, "Marcar", MarcarTodos)
        Next

        ' ALTERA TEXTO DO BOTÃO
        If MarcarTodos = True Then
            btMarcarTodos.Text = "Desmarcar todos"
            MarcarTodos = False
        Else
            btMarcarTodos.Text = "Marcar todos"
            MarcarTodos = True
        End If
    End Sub

    Private Sub PbMenuImprimeCompras_Click(sender As Object, e As EventArgs) Handles PbMenuImprimeCompras.Click
        ImprimeCompras()
    End Sub

    Private Sub txtDataInicio_TextChanged(sender As Object, e As EventArgs)
    End Sub

    Private Sub PowerButton7_Click(sender As Object, e As EventArgs) Handles PowerButton7.Click

    End Sub

    Private Sub ChkPeriodo_CheckedChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub PbMenuExportarExcel_Click(sender As Object, e As EventArgs) Handles PbMenuExportarExcel.Click
        Try

            ' MENSAGEM SE NÃO EXISTIRREM DADOS

            If GridView2.DataRowCount = 0 Then
                MsgBox("Não existem dados !", vbOKOnly + vbInformation, UsarCLS.paf_nome)
                Exit Sub
            End If

            ' An exception only resets the cursor, so a failed export gives no message here.
            ExportaRelatoriosExcel(GridControl2, "C:\Ms\MisterChefNet\Relatorios\", "RelatoriosVendaProdutos.xls", "Arquivos Excel (*.xls)|*.xls")

        Catch ex As Exception
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub PbMenuExportarTXT_Click(sender As Object, e As EventArgs) Handles PbMenuExportarTXT.Click
        ' MENSAGEM SE NÃO EXISTIRREM DADOS
        If GridView2.DataRowCount = 0 Then
            MsgBox("Não existem dados !", vbOKOnly + vbInformation, UsarCLS.paf_nome)
            Exit Sub
        End If

        Try

            ' Unlike the Excel export, the TXT export receives the view GridView2 rather than the
            ' control, with an empty string and True as extra arguments.
            ExportaRelatoriosTXT(GridView2, "C:\Ms\MisterChefNet\Relatorios\", "RelatoriosVendaProdutos.txt", "Arquivos Texto (*.txt)|*.txt", "", True)

        Catch ex As Exception
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub PbMenuExportarHtml_Click(sender As Object, e As EventArgs) Handles PbMenuExportarHtml.Click

        ' MENSAGEM SE NÃO EXISTIRREM DADOS
        If GridView2.DataRowCount = 0 Then
            MsgBox("Não existem dados !", vbOKOnly + vbInformation, UsarCLS.paf_nome)
            Exit Sub
        End If

        Try

            ExportaRelatoriosHTML(GridView2, "C:\Ms\MisterChefNet\Relatorios\", "RelatoriosVendaProdutos.html", "Arquivos Texto (*.html)|*.html")

        Catch ex As Exception
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Builds the store filter, the bonus filter and the monthly query, then loads the result into
    ''' GridControl2. It exits early when no store is selected or when the grid load reports
    ''' failure.
    ''' </summary>
    Public Function AdicionaDadosBalancete()
        Dim Aux1 As Integer

        ' SELECAO DE LOJA

        SelecaoLojasC = ""
        ' Both selection strings are cleared first, so stores marked in an earlier run cannot leak
        ' into this one.
        SelecaoLojas = ""

        If Licenca_Multilojas = True Then

            ' PREPARA MARCADORES DE LOJAS
            For Aux1 = 0 To GridView5.DataRowCount - 1
                ' A row counts only when its Marcar display text is exactly "Checked". For
                ' example, with stores 1 and 3 checked, SelecaoLojasC ends up as "(R.Loja =1 or
                ' R.Loja =3" and gets its closing parenthesis below.
                If GridView5.GetRowCellDisplayText(Aux1, "Marcar") = "Checked" Then
                    If SelecaoLojasC = "" Then
                        SelecaoLojasC = "(R.Loja =" & GridView5.GetRowCellDisplayText(Aux1, "Código Loja")
                    Else
                        SelecaoLojasC = SelecaoLojasC & " or R.Loja =" & GridView5.GetRowCellDisplayText(Aux1, "Código Loja")
                    End If
                End If
            Next

        Else
            ' CONFIGURACAO DA LOJA
            SelecaoLojasC = "(R.Loja =" & UsarCLS.ConfigLoja
        End If

        ' MENSAGEM SE NÃO HOUVER LOJAS SELECIONADAS
        If SelecaoLojasC = "" Then
            ' The string can be empty only in multi-store mode with no row checked, because the
            ' single-store branch always writes text. The wait state is cleared before the message
            ' so it does not stay on screen.
            PbAguarde.Visible = False
            Me.Cursor = System.Windows.Forms.Cursors.Default
            System.Windows.Forms.Application.DoEvents()
            MsgBox("Escolha alguma loja !", vbOKOnly + vbExclamation, UsarCLS.paf_nome)
            GridControlLojas.Focus()
            Exit Function
        Else
            ' COMPLEMENTA PARENTESES
            SelecaoLojasC = SelecaoLojasC + ")"
        End If

        ' PREPARA SELEÇÃO DE LOJAS
        SelecaoLojas = Replace(SelecaoLojasC, "R.", "")

        ' SETA AGUARDE
        PbAguarde.Visible = True
        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
        System.Windows.Forms.Application.DoEvents()

        Dim arzDataIni As String
        Dim arzDataMes As String
        Dim StrComando As String
        Dim StrDeletado As String

        ' The year is converted to integer text because it is placed unquoted into the year([Data
        ' Entrega]) comparisons. For example, 2024 gives year([Data Entrega])=2024.
        arzDataIni = CStr(CInt(txtDataInicio.Value))
        arzDataMes = "11"
        StrComando = ""

        StrDeletado = ""

        ' DIFERENCIAR BONIFICAÇÃO

        If ChkBonificados.Checked = True And ChkNaoBonificados.Checked = False Then
            ' Only bonus rows when just Bonificados is checked, and only non-bonus rows when just
            ' NaoBonificados is checked. Both checked or both unchecked drop the bonus test. Every
            ' variant ends in "and " because it prefixes the [Valor]>0 condition.
            StrDeletado = "Bonificado=1 and Deletado=0 and "
        Else
            If ChkBonificados.Checked = False And ChkNaoBonificados.Checked = True Then
                StrDeletado = "Bonificado=0 and Deletado=0 and "
            Else
                StrDeletado = "Deletado=0 and "
            End If

        End If

        ' MONTA OS COMANDOS SQL
        StrComando = "Select R.[Fornecedor],"

        ' jan
        StrComando = StrComando & "(Select COALESCE(sum([Valor]),0) from [Pedidos Compras Entregues] Where " & StrDeletado & " [Valor]>0 and year([Data Entrega])=" & arzDataIni & " and month([Data Entrega])=1 and [Fornecedor]=R.[Fornecedor] and " & SelecaoLojas & ") 'Jan',"
        ' Every month column repeats the same pattern: a sum of Valor for the outer row's
        ' supplier, year, month and stores. COALESCE turns a month with no deliveries into 0
        ' instead of NULL. The quoted alias names the column to match the Jan to Dez field names
        ' used by the footer drawing.
        StrComando = StrComando & "(Select COALESCE(sum([Valor]),0) from [Pedidos Compras Entregues] Where " & StrDeletado & " [Valor]>0 and year([Data Entrega])=" & arzDataIni & " and month([Data Entrega])=2 and [Fornecedor]=R.[Fornecedor] and " & SelecaoLojas & ") 'Fev',"
        StrComando = StrComando & "(Select COALESCE(sum([Valor]),0) from [Pedidos Compras Entregues] Where " & StrDeletado & " [Valor]>0 and year([Data Entrega])=" & arzDataIni & " and month([Data Entrega])=3 and [Fornecedor]=R.[Fornecedor] and " & SelecaoLojas & ") 'Mar',"
        StrComando = StrComando & "(Select COALESCE(sum([Valor]),0) from [Pedidos Compras Entregues] Where " & StrDeletado & " [Valor]>0 and year([Data Entrega])=" & arzDataIni & " and month([Data Entrega])=4 and [Fornecedor]=R.[Fornecedor] and " & SelecaoLojas & ") 'Abr',"
        StrComando = StrComando & "(Select COALESCE(sum([Valor]),0) from [Pedidos Compras Entregues] Where " & StrDeletado & " [Valor]>0 and year([Data Entrega])=" & arzDataIni & " and month([Data Entrega])=5 and [Fornecedor]=R.[Fornecedor] and " & SelecaoLojas & ") 'Mai',"
        StrComando = StrComando & "(Select COALESCE(sum([Valor]),0) from [Pedidos Compras Entregues] Where " & StrDeletado & " [Valor]>0 and year([Data Entrega])=" & arzDataIni & " and month([Data Entrega])=6 and [Fornecedor]=R.[Fornecedor] and " & SelecaoLojas & ") 'Jun',"
        StrComando = StrComando & "(Select COALESCE(sum([Valor]),0) from [Pedidos Compras Entregues] Where " & StrDeletado & " [Valor]>0 and year([Data Entrega])=" & arzDataIni & " and month([Data Entrega])=7 and [Fornecedor]=R.[Fornecedor] and " & SelecaoLojas & ") 'Jul',"
        StrComando = StrComando & "(Select COALESCE(sum([Valor]),0) from [Pedidos Compras Entregues] Where " & StrDeletado & " [Valor]>0 and year([Data Entrega])=" & arzDataIni & " and month([Data Entrega])=8 and [Fornecedor]=R.[Fornecedor] and " & SelecaoLojas & ") 'Ago',"
        StrComando = StrComando & "(Select COALESCE(sum([Valor]),0) from [Pedidos Compras Entregues] Where " & StrDeletado & " [Valor]>0 and year([Data Entrega])=" & arzDataIni & " and month([Data Entrega])=9 and [Fornecedor]=R.[Fornecedor] and " & SelecaoLojas & ") 'Set',"
        StrComando = StrComando & "(Select COALESCE(sum([Valor]),0) from [Pedidos Compras Entregues] Where " & StrDeletado & " [Valor]>0 and year([Data Entrega])=" & arzDataIni & " and month([Data Entrega])=10 and [Fornecedor]=R.[Fornecedor] and " & SelecaoLojas & ")'Out',"
        StrComando = StrComando & "(Select COALESCE(sum([Valor]),0) from [Pedidos Compras Entregues] Where " & StrDeletado & " [Valor]>0 and year([Data Entrega])=" & arzDataIni & " and month([Data Entrega])=11 and [Fornecedor]=R.[Fornecedor] and " & SelecaoLojas & ")'Nov',"
        StrComando = StrComando & "(Select COALESCE(sum([Valor]),0) from [Pedidos Compras Entregues] Where " & StrDeletado & " [Valor]>0 and year([Data Entrega])=" & arzDataIni & " and month([Data Entrega])=12 and [Fornecedor]=R.[Fornecedor] and " & SelecaoLojas & ")'Dez',"
        ' Total uses the same filters without the month condition, so it equals the sum of the
        ' twelve month columns for that supplier.
        StrComando = StrComando & "(Select COALESCE(sum([Valor]),0) from [Pedidos Compras Entregues] Where " & StrDeletado & " [Valor]>0 and year([Data Entrega])=" & arzDataIni & " and [Fornecedor]=R.[Fornecedor] and " & SelecaoLojas & ")'Total' "

        ' RELATORIO GERAL
        StrComando = StrComando & " from [Pedidos Compras Entregues] R Where R." & StrDeletado & " R.[Valor]>0 and year(R.[Data Entrega])=" & arzDataIni & "  and " & SelecaoLojasC & ""
        ' The outer query keeps only suppliers with at least one matching delivery in the year,
        ' and GROUP BY gives one row per supplier. Suppliers with no purchases that year do not
        ' appear at all.
        StrComando = StrComando & " GROUP BY R.[Fornecedor] "


        ' The full command text is written to a file before it runs, so the exact SQL of the last
        ' filter can be inspected.
        Grava_Arquivo_Texto("c:\ms\misterchefnet\comando.txt", StrComando)

        ' EXECUTA COMANDO

        If CarregaGridTotalLocal(ConexaoFuncoesDados, GridControl2, StrComando, UsarCLS.TemWEB) = False Then
            ' When CarregaGridTotalLocal reports failure, only the wait state is reset. No message
            ' is shown here.
            PbAguarde.Visible = False
            Me.Cursor = System.Windows.Forms.Cursors.Default
            Exit Function
        End If

        ' RESETA CURSOR
        Me.Cursor = System.Windows.Forms.Cursors.Default

        ' MENSAGEM SE NÃO EXISTIRREM DADOS
        If GridView2.DataRowCount = 0 Then
            ' An empty result is reported and focus goes back to the year field, so a new year can
            ' be typed straight away.
            MsgBox("Nenhum registro foi encontrado.", vbOKOnly + vbInformation, UsarCLS.paf_nome)
            txtDataInicio.Focus()
        End If

        PbAguarde.Visible = False
        Me.Cursor = System.Windows.Forms.Cursors.Default
        System.Windows.Forms.Application.DoEvents()
        ' The wait picture is hidden on both the empty and non-empty paths before the function
        ' ends.
        PbAguarde.Visible = False

    End Function

    Private Sub GridControl2_Click(sender As Object, e As EventArgs) Handles GridControl2.Click

    End Sub

    Private Sub GridView2_EndGrouping(sender As Object, e As EventArgs) Handles GridView2.EndGrouping
        ' Keeps supplier groups expanded whenever the user regroups the result grid.
        GridView2.ExpandAllGroups()
    End Sub

    Private Sub GridView2_CustomDrawFooterCell(sender As Object, e As FooterCellCustomDrawEventArgs) Handles GridView2.CustomDrawFooterCell

        ' TODOS
        Select Case e.Column.FieldName

            ' Only the twelve month footers are checked. The Total footer is never restyled. A
            ' month whose summary text parses, through CDblMister, to a negative number gets the
            ' footerApp appearance.
            Case "Jan", "Fev", "Mar", "Abr", "Mai", "Jun", "Jul", "Ago", "Set", "Out", "Nov", "Dez"
                ' compara se menor que zero
                If UsarCLS.CDblMister(e.Column.SummaryText) < 0 Then
                    DevExpress.Utils.AppearanceHelper.Apply(e.Appearance, footerApp)
                End If
        End Select

    End Sub

    Private Sub GridControlLojas_MouseDown(sender As Object, e As MouseEventArgs) Handles GridControlLojas.MouseDown

        ' EXPANDE OU RECOLHE TODOS OS GRUPOS VISIVEIS
        Try
            ' A right-click toggles between collapsing and expanding every store group.
            ' ExpandirLojas records which action ran last, so the next right-click does the
            ' opposite.
            If e.Button = Windows.Forms.MouseButtons.Right Then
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
End Class
