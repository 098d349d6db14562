' Builds a yearly report of purchase values per supplier, with one column per month plus a total,
' in a DevExpress form. On load, PageLoad fills the store grid when the multi-store license is on
' (otherwise it hides that panel) and applies the current mark-all state through MarcaDesmarca.
' The filter button runs AdicionaDadosBalancete, which turns the checked stores, the year and the
' two bonus checkboxes into a stored-procedure call and loads the result into GridControl2.
' Printing and the Excel, HTML and TXT exports all read that grid and do nothing but show a
' message while it has no rows. Form-level flags such as MarcarTodos and ExpandirLojas carry
' toggle state from one click to the next.
#Region "Bibliotecas"

Imports ClassesDraveDex.Configuracoes
Imports ClassesDraveDex.SellerioCriptografia
Imports ClassesDraveDex.ClasseSqlServer
Imports ClassesDraveDex.Constantes
Imports ClassesDraveDex.ClasseFuncoesGerais
Imports System.Data.SqlClient
Imports System
Imports System.Transactions
Imports ClassesDraveDex.Entidades.MovimentoComanda
Imports ClassesDraveDex.Entidades.Produto
Imports ClassesDraveDex.Entidades.Pagar
Imports ClassesDraveDex.Entidades.TabelasAuxiliares
Imports Util.Conversoes.Converters

#End Region


Partial Public Class FRM_RelatorioComprasFornecedoresMensal
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Controles"
#End Region

#Region "variaveis"
#End Region

#Region "Tabela balancete"

#End Region ' locais...

#Region "faz dataset dia a dia"
    ''' <summary>
    ''' Creates a new DataTable named "Tabela" with untyped columns Tipo, Descrição, Mês, Total and
    ''' then Jan through Dez, in that order, plus a new DataSet; the table is not placed in
    ''' DS_Balancete here.
    ''' </summary>
    Sub PreparaDataset()
        lblAguarde.Visible = True
        Me.Cursor = Cursors.WaitCursor
        ' DoEvents lets the waiting label and cursor repaint before the work continues on the UI
        ' thread.
        Application.DoEvents()
        DataTable_Balancete = New DataTable
        DS_Balancete = New DataSet
        Dim colunaJan As DataColumn
        Dim colunaFev As DataColumn
        Dim colunaMar As DataColumn
        Dim colunaAbr As DataColumn
        Dim colunaMai As DataColumn
        Dim colunaJun As DataColumn
        Dim colunaJul As DataColumn
        Dim colunaAgo As DataColumn
        Dim colunaSet As DataColumn
        Dim colunaOut As DataColumn
        Dim colunaNov As DataColumn
        Dim colunaDez As DataColumn

        Dim ColunaTipo As DataColumn
        Dim ColunaTotal As DataColumn
        Dim ColunaDescricao As DataColumn
        Dim ColunaMes As DataColumn
        DS_Balancete.Tables.Clear()

        DataTable_Balancete.TableName = "Tabela"
        'cria cabeçalho
        ColunaTipo = New DataColumn
        ColunaTipo.ColumnName = "Tipo"
        DataTable_Balancete.Columns.Add(ColunaTipo)

        ColunaDescricao = New DataColumn
        ColunaDescricao.ColumnName = "Descrição"
        DataTable_Balancete.Columns.Add(ColunaDescricao)

        ColunaMes = New DataColumn
        ColunaMes.ColumnName = "Mês"
        DataTable_Balancete.Columns.Add(ColunaMes)

        ColunaTotal = New DataColumn
        ColunaTotal.ColumnName = "Total"
        DataTable_Balancete.Columns.Add(ColunaTotal)


        colunaJan = New DataColumn
        colunaJan.ColumnName = "Jan"
        DataTable_Balancete.Columns.Add(colunaJan)

        colunaFev = New DataColumn
        colunaFev.ColumnName = "Fev"
        DataTable_Balancete.Columns.Add(colunaFev)

        colunaMar = New DataColumn
        colunaMar.ColumnName = "Mar"
        DataTable_Balancete.Columns.Add(colunaMar)

        colunaAbr = New DataColumn
        colunaAbr.ColumnName = "Abr"
        DataTable_Balancete.Columns.Add(colunaAbr)

        colunaMai = New DataColumn
        colunaMai.ColumnName = "Mai"
        DataTable_Balancete.Columns.Add(colunaMai)

        colunaJun = New DataColumn
        colunaJun.ColumnName = "Jun"
        DataTable_Balancete.Columns.Add(colunaJun)

        colunaJul = New DataColumn
        colunaJul.ColumnName = "Jul"
        DataTable_Balancete.Columns.Add(colunaJul)

        colunaAgo = New DataColumn
        colunaAgo.ColumnName = "Ago"
        DataTable_Balancete.Columns.Add(colunaAgo)

        colunaSet = New DataColumn
        colunaSet.ColumnName = "Set"
        DataTable_Balancete.Columns.Add(colunaSet)

        colunaOut = New DataColumn
        colunaOut.ColumnName = "Out"
        DataTable_Balancete.Columns.Add(colunaOut)

        colunaNov = New DataColumn
        colunaNov.ColumnName = "Nov"
        DataTable_Balancete.Columns.Add(colunaNov)

        colunaDez = New DataColumn
        colunaDez.ColumnName = "Dez"
        DataTable_Balancete.Columns.Add(colunaDez)
        lblAguarde.Visible = False
        Me.Cursor = Cursors.Default
        Application.DoEvents()
    End Sub
#End Region
#Region "Page Load"
    ''' <summary>
    ''' Returns True only when every step finishes without an exception; the Load handler closes the
    ''' form on False.
    ''' </summary>
    Private Function PageLoad() As Boolean
        Dim ret As Boolean = False

        Try

            FormularioProgramaErro = "Relatorio Comissoes"
            ExeProgramaErro = "TalraRel"

            LimpaCampos()

            Me.Cursor = Cursors.WaitCursor
            ' The date boxes stay disabled while the store grid loads. If loading throws, the
            ' catch block leaves them disabled and the wait cursor on, and the False result then
            ' closes the form.
            txtDataFim.Enabled = False
            txtDataInicio.Enabled = False


            ' Without the multi-store license the store panel is hidden, and
            ' AdicionaDadosBalancete later filters on ConfigLoja alone.
            If Licenca_Multilojas Then
                CarregaLojasRelatorios(GridControlLojas)
            Else
                OutlookPanelLojas.Visible = False
            End If
            txtDataFim.Enabled = True
            txtDataInicio.Enabled = True


            ' Sets every store row's "Marcar" cell to the current MarcarTodos value and then flips
            ' the flag, so the button next offers the opposite action.
            MarcaDesmarca()
            Me.Cursor = Cursors.Default
            ret = True
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try

        Return ret

    End Function
#End Region
#Region "Limpa Campos"
    ''' <summary>
    ''' Resets the start-date box through AjustaAno and hides the waiting label; errors are shown
    ''' and recorded, not rethrown.
    ''' </summary>
    Private Sub LimpaCampos()
        Try
            AjustaAno(txtDataInicio)
            lblAguarde.Visible = False
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Sub
#End Region
#Region "Funções Formulário"
    ''' <summary>
    ''' Escape closes the form through FechaTela; any other key is ignored and exceptions are
    ''' swallowed.
    ''' </summary>
    Private Sub FRM_Bloqueio2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            If e.KeyCode = Keys.Escape Then
                FechaTela()
                e.Handled = False
                Exit Sub
            End If

        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Resets the fields before closing; an exception in either step is swallowed, so the form may
    ''' stay open.
    ''' </summary>
    Private Sub FechaTela()
        Try
            LimpaCampos()
            Me.Close()
        Catch ex As Exception

        End Try
    End Sub
    Private Sub PbMenuOperacoes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub
    Private Sub FRM_RelatorioComprasFornecedoresMensal_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The skin assembly is registered before PageLoad runs, so the skin it provides can be
        ' used when the controls are drawn.
        DevExpress.Skins.SkinManager.Default.RegisterAssembly(GetType(DevExpress.UserSkins.TaldaviaSelleRioSkindefault).Assembly)
        If PageLoad() = False Then
            Me.Close()
            Exit Sub
        End If
        Application.DoEvents()

    End Sub
    Private Sub PanelControl1_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PanelControl1.Paint

    End Sub
    ''' <summary>
    ''' Each click rebuilds the selection and reloads GridControl2 from the database; nothing is
    ''' cached between clicks.
    ''' </summary>
    Private Sub btFiltrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btFiltrar.Click
        AdicionaDadosBalancete()

    End Sub
    ''' <summary>
    ''' After any grouping change every store group is expanded again, so each store's checkbox
    ''' stays visible.
    ''' </summary>
    Private Sub GridView5_EndGrouping(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GridView5.EndGrouping
        GridView5.ExpandAllGroups()
    End Sub
#End Region
#Region "Imprime Relatorio Compras"

    Public Sub ImprimeCompras()
        ' Printing needs at least one loaded row; with none, a message is shown and no printing
        ' system is created.
        If GridView2.DataRowCount = 0 Then
            MsgBox("Não existem dados !", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, Config.paf_nome)
            Exit Sub
        End If

        Cursor.Current = Cursors.WaitCursor
        Dim brick As DevExpress.XtraPrinting.BrickGraphics = Nothing
        Try
            Dim link As New DevExpress.XtraPrinting.PrintableComponentLink(New DevExpress.XtraPrinting.PrintingSystem())
            link.Component = GridControl2
            ' The title and both date texts are stored in shared variables before CreateDocument,
            ' because the marginal-header event handled by Link_CreateInnerPageHeaderArea fires
            ' while the document is being built.
            TituloRelatorio = "Compras por Fornecedor"

            arzDataUmRelatorio = txtDataInicio.Text
            arzDataDoisRelatorio = txtDataFim.Text
            AddHandler link.CreateMarginalHeaderArea, AddressOf Link_CreateInnerPageHeaderArea
            Dim pageFooterAreaTop As New DevExpress.XtraPrinting.PageFooterArea()
            ' [Page #] is the current page number and [Pages #] is the page count.
            pageFooterAreaTop.Content.Add("Página [Page #] of [Pages #]")
            pageFooterAreaTop.LineAlignment = DevExpress.XtraPrinting.BrickAlignment.Near
            ' The header part is Nothing, so the link's own page header/footer only adds the
            ' page-number footer.
            Dim headerFooterTop As New DevExpress.XtraPrinting.PageHeaderFooter(Nothing, pageFooterAreaTop)
            ' Figura takes the image from PictureBox1 before the document is built, like the title
            ' and dates.
            Figura = PictureBox1.Image
            link.PageHeaderFooter = headerFooterTop
            link.Margins.Bottom = 5
            link.Margins.Top = 5
            link.Margins.Left = 5
            link.Margins.Right = 5
            link.Landscape = True
            link.PrintingSystem.ShowMarginsWarning = False
            ' ShowPreviewDialog is modal, so the printing system and link are disposed only after
            ' the user closes the preview.
            link.CreateDocument()
            link.ShowPreviewDialog()
            link.PrintingSystem.Dispose()
            link.Dispose()

        Catch ex As Exception
            MsgBox("Erro: " + ex.Message)
        End Try
        ' The cursor is reset outside the Try, so it returns to normal after an error as well.
        Cursor.Current = Cursors.Default
    End Sub


    Private Sub FRM_RelatorioComprasFornecedoresMensal_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        Try
            ' The handler removes itself on the first paint, so focus moves to the start-date box
            ' once and later repaints leave focus alone.
            RemoveHandler Me.Paint, AddressOf FRM_RelatorioComprasFornecedoresMensal_Paint
            txtDataInicio.Focus()

        Catch ex As Exception

        End Try
    End Sub

    Private Sub btMarcarTodos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btMarcarTodos.Click
        MarcaDesmarca()
    End Sub
    Public Sub MarcaDesmarca()
        Dim linha As Integer = 0
        For linha = 0 To GridView5.DataRowCount - 1 Step 1
            GridView5.SetRowCellValue(linha, "Marcar", MarcarTodos)
        Next

        If MarcarTodos = True Then
            btMarcarTodos.Text = "Desmarcar todos"
            MarcarTodos = False
        Else
            btMarcarTodos.Text = "Marcar todos"
            MarcarTodos = True
        End If
    End Sub
#End Region
#Region "Filtro automático "
    Private Sub txtDataInicio_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub
#End Region
#Region "Mudou Pergunta , refazer arquivos"
    Private Sub PowerButton7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub
#End Region
#Region "Checked Changed Periodo , refazer arquivos"
    Private Sub ChkPeriodo_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub
#End Region

    ''' <summary>
    ''' Builds the store condition, validates it, runs the report procedure into GridControl2 and
    ''' manages the waiting label and cursor on each exit path.
    ''' </summary>
    Public Function AdicionaDadosBalancete()
        Dim Ano As String
        Dim DataParametro As String
        Dim tabelasql As String

        ' Both selection strings are cleared first, so a store chosen in an earlier run cannot
        ' carry over.
        SelecaoLojasC = ""
        SelecaoLojas = ""

        If Licenca_Multilojas Then
            Dim linha As Integer = 0

            For linha = 0 To GridView5.DataRowCount - 1 Step 1
                ' A row counts as selected only when its "Marcar" display text is exactly
                ' "Checked". Example: stores 1 and 3 checked give " R.Loja IN (1,3" before the
                ' closing parenthesis is added.
                If GridView5.GetRowCellDisplayText(linha, "Marcar") = "Checked" Then
                    If SelecaoLojasC = "" Then
                        SelecaoLojasC = "" & " R.Loja IN (" & GridView5.GetRowCellDisplayText(linha, "Código Loja")
                    Else
                        SelecaoLojasC = SelecaoLojasC & "," & GridView5.GetRowCellDisplayText(linha, "Código Loja")
                    End If
                End If
            Next
        Else
            ' Single-store case: "(R.Loja =" plus ConfigLoja. This string is never empty, so the
            ' check below can only stop the multi-store path.
            SelecaoLojasC = "(" & "R.Loja =" & ConfigLoja
        End If

        ' Reached only when no store row is checked; the user is sent back to the store grid and
        ' no query runs.
        If SelecaoLojasC = "" Then
            lblAguarde.Visible = False
            Me.Cursor = Cursors.Default
            Application.DoEvents()
            MsgBox("Escolha alguma loja !", MsgBoxStyle.Exclamation, Config.paf_nome)

            GridControlLojas.Focus()
            Exit Function
        End If

        ' The closing parenthesis completes both forms, for example " R.Loja IN (1,3)" or "(R.Loja
        ' =5)". SelecaoLojas is the same text without the "R." alias, such as " Loja IN (1,3)".
        SelecaoLojasC = SelecaoLojasC & ")"
        SelecaoLojas = Replace(SelecaoLojasC, "R.", "")

        lblAguarde.Visible = True
        Me.Cursor = Cursors.WaitCursor
        Application.DoEvents()

        ' The year is the start-date box text as typed. It is concatenated unquoted into the
        ' command, so it must be a plain number.
        Ano = txtDataInicio.Text
        DataParametro = "11"
        tabelasql = ""
        Dim Filtra As String = ""

        ' Only bonus items when just ChkBonificados is checked, only non-bonus items when just
        ' ChkNaoBonificados is checked; both checked or both clear keep every non-deleted row.
        If ChkBonificados.Checked = True And ChkNaoBonificados.Checked = False Then
            Filtra = "Bonificado=1 and Deletado=0 and "
        ElseIf ChkBonificados.Checked = False And ChkNaoBonificados.Checked = True Then
            Filtra = "Bonificado=0 and Deletado=0 and "
        Else
            Filtra = "Deletado=0 and "
        End If

        tabelasql = "Select R.[Fornecedor],"
        tabelasql = tabelasql & "(Select COALESCE(sum([Valor]),0) from [Pedidos Compras Entregues] Where " & Filtra & " [Valor]>0 and year([Data Entrega])=" & Ano & " and month([Data Entrega])=1 and [Fornecedor]=R.[Fornecedor] and " & SelecaoLojas & ") 'Jan',"
        tabelasql = tabelasql & "(Select COALESCE(sum([Valor]),0) from [Pedidos Compras Entregues] Where " & Filtra & " [Valor]>0 and year([Data Entrega])=" & Ano & " and month([Data Entrega])=2 and [Fornecedor]=R.[Fornecedor] and " & SelecaoLojas & ") 'Fev',"
        tabelasql = tabelasql & "(Select COALESCE(sum([Valor]),0) from [Pedidos Compras Entregues] Where " & Filtra & " [Valor]>0 and year([Data Entrega])=" & Ano & " and month([Data Entrega])=3 and [Fornecedor]=R.[Fornecedor] and " & SelecaoLojas & ") 'Mar',"
        tabelasql = tabelasql & "(Select COALESCE(sum([Valor]),0) from [Pedidos Compras Entregues] Where " & Filtra & " [Valor]>0 and year([Data Entrega])=" & Ano & " and month([Data Entrega])=4 and [Fornecedor]=R.[Fornecedor] and " & SelecaoLojas & ") 'Abr',"
        tabelasql = tabelasql & "(Select COALESCE(sum([Valor]),0) from [Pedidos Compras Entregues] Where " & Filtra & " [Valor]>0 and year([Data Entrega])=" & Ano & " and month([Data Entrega])=5 and [Fornecedor]=R.[Fornecedor] and " & SelecaoLojas & ") 'Mai',"
        tabelasql = tabelasql & "(Select COALESCE(sum([Valor]),0) from [Pedidos Compras Entregues] Where " & Filtra & " [Valor]>0 and year([Data Entrega])=" & Ano & " and month([Data Entrega])=6 and [Fornecedor]=R.[Fornecedor] and " & SelecaoLojas & ") 'Jun',"
        tabelasql = tabelasql & "(Select COALESCE(sum([Valor]),0) from [Pedidos Compras Entregues] Where " & Filtra & " [Valor]>0 and year([Data Entrega])=" & Ano & " and month([Data Entrega])=7 and [Fornecedor]=R.[Fornecedor] and " & SelecaoLojas & ") 'Jul',"
        tabelasql = tabelasql & "(Select COALESCE(sum([Valor]),0) from [Pedidos Compras Entregues] Where " & Filtra & " [Valor]>0 and year([Data Entrega])=" & Ano & " and month([Data Entrega])=8 and [Fornecedor]=R.[Fornecedor] and " & SelecaoLojas & ") 'Ago',"
        tabelasql = tabelasql & "(Select COALESCE(sum([Valor]),0) from [Pedidos Compras Entregues] Where " & Filtra & " [Valor]>0 and year([Data Entrega])=" & Ano & " and month([Data Entrega])=9 and [Fornecedor]=R.[Fornecedor] and " & SelecaoLojas & ") 'Set',"
        tabelasql = tabelasql & "(Select COALESCE(sum([Valor]),0) from [Pedidos Compras Entregues] Where " & Filtra & " [Valor]>0 and year([Data Entrega])=" & Ano & " and month([Data Entrega])=10 and [Fornecedor]=R.[Fornecedor] and " & SelecaoLojas & ")'Out',"
        tabelasql = tabelasql & "(Select COALESCE(sum([Valor]),0) from [Pedidos Compras Entregues] Where " & Filtra & " [Valor]>0 and year([Data Entrega])=" & Ano & " and month([Data Entrega])=11 and [Fornecedor]=R.[Fornecedor] and " & SelecaoLojas & ")'Nov',"
        tabelasql = tabelasql & "(Select COALESCE(sum([Valor]),0) from [Pedidos Compras Entregues] Where " & Filtra & " [Valor]>0 and year([Data Entrega])=" & Ano & " and month([Data Entrega])=12 and [Fornecedor]=R.[Fornecedor] and " & SelecaoLojas & ")'Dez',"
        tabelasql = tabelasql & "(Select COALESCE(sum([Valor]),0) from [Pedidos Compras Entregues] Where " & Filtra & " [Valor]>0 and year([Data Entrega])=" & Ano & " and [Fornecedor]=R.[Fornecedor] and " & SelecaoLojas & ")'Total' "
        tabelasql = tabelasql & " from [Pedidos Compras Entregues] R Where R." & Filtra & " R.[Valor]>0 and year(R.[Data Entrega])=" & Ano & "  and " & SelecaoLojasC & ""

        tabelasql = tabelasql & " GROUP BY R.[Fornecedor] "

        ' The command run is an EXEC of the report procedure with the two checkbox states
        ' converted by crtBooleano, the year, and the store condition as a string literal. Single
        ' quotes inside the condition are doubled so it stays one literal.
        tabelasql = "EXEC [Proc_Rel_18_CompraMensalFornecedor] " & crtBooleano(ChkBonificados.Checked) & "," & crtBooleano(ChkNaoBonificados.Checked) & "," & Ano & ",'" & Replace(SelecaoLojasC, "'", "''") & "'"

        ' The exact command text is written to a file on disk before execution.
        Grava_Arquivo_Texto("c:\ms\dravedex\comando.txt", tabelasql)

        ' When loading fails, the label and cursor are reset and the method stops without the "no
        ' records" message.
        If CarregaGridTotalLocal(ConexaoFuncoesDados, GridControl2, tabelasql, Config.TemWEB) = False Then
            lblAguarde.Visible = False
            Me.Cursor = Cursors.Default
            Exit Function
        End If


        Me.Cursor = Cursors.Default
        ' A successful query with no rows only shows a message and returns focus to the year box;
        ' the empty grid remains.
        If GridView2.DataRowCount = 0 Then
            MsgBox("Nenhum registro foi encontrado.", MsgBoxStyle.Information, Config.paf_nome)
            txtDataInicio.Focus()
        End If

        lblAguarde.Visible = False
        Me.Cursor = Cursors.Default
        Application.DoEvents()
        lblAguarde.Visible = False
    End Function
    Private Sub GridControl2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GridControl2.Click

    End Sub

    Private Sub GridView2_EndGrouping(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GridView2.EndGrouping
        GridView2.ExpandAllGroups()
    End Sub

    ''' <summary>
    ''' Only month footers are checked: a month whose summary text parses below zero gets the
    ''' footerApp appearance. The Total footer is never recolored.
    ''' </summary>
    Private Sub GridView2_CustomDrawFooterCell(ByVal sender As System.Object, ByVal e As DevExpress.XtraGrid.Views.Grid.FooterCellCustomDrawEventArgs) Handles GridView2.CustomDrawFooterCell
        Dim campo As String = e.Column.FieldName
        Dim Valor As Double

        Select Case campo
            Case "Jan", "Fev", "Mar", "Abr", "Mai", "Jun", "Jul", "Ago", "Set", "Out", "Nov", "Dez"

                Valor = CDblMister(e.Column.SummaryText)
                If Valor < 0 Then
                    DevExpress.Utils.AppearanceHelper.Apply(e.Appearance, footerApp)

                End If
        End Select

    End Sub

    ''' <summary>
    ''' A right click toggles between collapsing and expanding all store groups, with ExpandirLojas
    ''' remembering which came last.
    ''' </summary>
    Private Sub GridControlLojas_MouseDown(sender As Object, e As MouseEventArgs) Handles GridControlLojas.MouseDown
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
    ''' Closes through FechaTela, the same path as Escape.
    ''' </summary>
    Private Sub btnFim_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFim.ItemClick
        Try
            FechaTela()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnMenuImprimeCompras_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuImprimeCompras.ItemClick
        ImprimeCompras()
    End Sub


    ''' <summary>
    ''' Excel export reads GridControl2; an error only resets the cursor and shows nothing to the
    ''' user.
    ''' </summary>
    Private Sub btnMenuExportarExcel_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportarExcel.ItemClick
        Try
            If GridView2.DataRowCount = 0 Then
                MsgBox("Não existem dados !", MsgBoxStyle.Information, Config.paf_nome)
                Exit Sub
            End If
            ExportaRelatoriosExcel(GridControl2, "C:\Ms\DraveDex\Relatorios\", "RelatoriosVendaProdutos.xls", "Arquivos Excel (*.xls)|*.xls")
        Catch ex As Exception
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' HTML and TXT exports read GridView2 instead of the control. The row check runs before the
    ''' Try, and errors inside only reset the cursor.
    ''' </summary>
    Private Sub btnMenuExportarHtml_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportarHtml.ItemClick
        If GridView2.DataRowCount = 0 Then
            MsgBox("Não existem dados !", MsgBoxStyle.Information, Config.paf_nome)
            Exit Sub
        End If
        Try
            ExportaRelatoriosHTML(GridView2, "C:\Ms\DraveDex\Relatorios\", "RelatoriosVendaProdutos.html", "Arquivos Texto (*.html)|*.html")

        Catch ex As Exception
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub btnMenuExportarTXT_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportarTXT.ItemClick
        If GridView2.DataRowCount = 0 Then
            MsgBox("Não existem dados !", MsgBoxStyle.Information, Config.paf_nome)
            Exit Sub
        End If
        Try
            ExportaRelatoriosTXT(GridView2, "C:\Ms\DraveDex\Relatorios\", "RelatoriosVendaProdutos.txt", "Arquivos Texto (*.txt)|*.txt", "", True)

        Catch ex As Exception
            Me.Cursor = Cursors.Default
        End Try
    End Sub
End Class
