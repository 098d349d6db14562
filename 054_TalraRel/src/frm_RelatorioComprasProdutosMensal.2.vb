' Builds a monthly purchases-per-product report. The year editor, and under a multi-store license
' a checkable store grid (GridView5), define the filter. The Filtrar button turns that filter into
' a stored-procedure call whose rows fill GridControl2. Form-level flags shared across handlers
' track the mark-all toggle (MarcarTodos) and the store-group expansion (ExpandirLojas). Load runs
' PageLoad, which resets the year, loads or hides the store list and applies the first mark-all
' pass; if it returns False, the form closes. Once rows exist, the menu items print a landscape
' preview of the grid or export it to Excel, HTML or text, and each of them refuses to run on an
' empty grid.
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors
Imports System.Data.OleDb
Imports DevExpress.XtraPrinting
Imports System.Drawing.Printing
Imports System.Windows.Forms
Imports System.Drawing
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Columns
Imports System.Data.SqlClient
Imports ClassesMisterChefNet.Configuracoes
Imports ClassesMisterChefNet.ClasseFuncoesGerais
Imports DevExpress.Utils
Imports DevExpress.LookAndFeel
Imports DevExpress.XtraCharts
Imports System.ComponentModel
Imports Util.Conversoes.Converters

Partial Public Class FRM_RelatorioComprasProdutosMensal
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Recreates DataTable_Balancete as a table named "Tabela" with sixteen columns: Tipo,
    ''' Descrição, Mês and Total, then the twelve month abbreviations Jan through Dez. No column
    ''' gets a DataType, so every column holds strings. The wait label and cursor are shown first
    ''' and restored at the end; DoEvents lets both changes repaint immediately.
    ''' </summary>
    Sub PreparaDataset()
        lblAguarde.Visible = True
        Cursor = Cursors.WaitCursor
        Application.DoEvents()
        Dim Coluna As DataColumn
        DataTable_Balancete = New DataTable
        ' DS_Balancete is a new, empty DataSet here, so the Clear below has nothing to remove; the
        ' table is not added to it within this method.
        DS_Balancete = New DataSet
        Coluna = New DataColumn
        Dim Coluna2 As DataColumn = New DataColumn
        Dim Coluna3 As DataColumn = New DataColumn
        Dim Coluna4 As DataColumn = New DataColumn
        Dim Coluna5 As DataColumn = New DataColumn
        Dim Coluna6 As DataColumn = New DataColumn
        Dim Coluna7 As DataColumn = New DataColumn
        Dim Coluna8 As DataColumn = New DataColumn
        Dim Coluna9 As DataColumn = New DataColumn
        Dim Coluna10 As DataColumn = New DataColumn
        Dim Coluna11 As DataColumn = New DataColumn
        Dim Coluna12 As DataColumn = New DataColumn
        Dim Coluna13 As DataColumn = New DataColumn
        Dim Coluna14 As DataColumn = New DataColumn
        Dim Coluna15 As DataColumn = New DataColumn
        Dim Coluna16 As DataColumn = New DataColumn
        DS_Balancete.Tables.Clear()
        DataTable_Balancete.TableName = "Tabela"
        Coluna.ColumnName = "Tipo"
        DataTable_Balancete.Columns.Add(Coluna)
        Coluna2.ColumnName = "Descrição"
        DataTable_Balancete.Columns.Add(Coluna2)
        Coluna3.ColumnName = "Mês"
        DataTable_Balancete.Columns.Add(Coluna3)
        Coluna4.ColumnName = "Total"
        DataTable_Balancete.Columns.Add(Coluna4)
        Coluna5.ColumnName = "Jan"
        DataTable_Balancete.Columns.Add(Coluna5)
        Coluna6.ColumnName = "Fev"
        DataTable_Balancete.Columns.Add(Coluna6)
        Coluna7.ColumnName = "Mar"
        DataTable_Balancete.Columns.Add(Coluna7)
        Coluna8.ColumnName = "Abr"
        DataTable_Balancete.Columns.Add(Coluna8)
        Coluna9.ColumnName = "Mai"
        DataTable_Balancete.Columns.Add(Coluna9)
        Coluna10.ColumnName = "Jun"
        DataTable_Balancete.Columns.Add(Coluna10)
        Coluna11.ColumnName = "Jul"
        DataTable_Balancete.Columns.Add(Coluna11)
        Coluna12.ColumnName = "Ago"
        DataTable_Balancete.Columns.Add(Coluna12)
        Coluna13.ColumnName = "Set"
        DataTable_Balancete.Columns.Add(Coluna13)
        Coluna14.ColumnName = "Out"
        DataTable_Balancete.Columns.Add(Coluna14)
        Coluna15.ColumnName = "Nov"
        DataTable_Balancete.Columns.Add(Coluna15)
        Coluna16.ColumnName = "Dez"
        DataTable_Balancete.Columns.Add(Coluna16)

        lblAguarde.Visible = False
        Cursor = Cursors.Default
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Returns True only when every step succeeds. Any exception is shown and logged, and the
    ''' function then keeps its initial False, which makes the Load handler close the form.
    ''' </summary>
    Private Function PageLoad() As Boolean
        PageLoad = False
        Try
            ' Sets the shared ClasseFuncoesGerais form and program names before any other work, so
            ' they are already assigned when the catch block below calls MontaMsgErro and
            ' MontaInsertErro.
            ClassesMisterChefNet.ClasseFuncoesGerais.FormularioProgramaErro = "Relatorio Comissoes"
            ClassesMisterChefNet.ClasseFuncoesGerais.ExeProgramaErro = "TalraRel"
            LimpaCampos()
            Me.Cursor = Cursors.WaitCursor

            ' The date editors stay disabled while the store list loads and are re-enabled once it
            ' is done.
            txtDataFim.Enabled = False

            txtDataInicio.Enabled = False
            ' Only a multi-store license shows the store grid. Otherwise the panel is hidden, and
            ' AdicionaDadosBalancete filters on ConfigLoja alone.
            If Licenca_Multilojas = True Then
                CarregaLojasRelatorios(GridControlLojas)
            Else
                Me.OutlookPanelLojas.Visible = False
            End If
            txtDataFim.Enabled = True
            txtDataInicio.Enabled = True
            ' The first mark-all pass writes the current MarcarTodos value into every loaded store
            ' row and flips the flag and the button caption.
            MarcaDesmarca()
            Me.Cursor = Cursors.Default
            Return True
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Resets the year editor through AjustaAno and hides the wait label. Errors are reported and
    ''' logged instead of thrown, so FechaTela and PageLoad carry on afterwards.
    ''' </summary>
    Private Sub LimpaCampos()
        Try
            AjustaAno(txtDataInicio)

            lblAguarde.Visible = False
            Exit Sub
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try

        Exit Sub

    End Sub


    ''' <summary>
    ''' Escape closes the form through FechaTela. Any exception raised while closing is swallowed.
    ''' </summary>
    Private Sub FRM_Bloqueio2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            If (e.KeyCode = Keys.Escape) Then
                FechaTela()
                e.Handled = False
                Exit Sub
            End If
        Catch ex As Exception
        End Try
    End Sub


    ''' <summary>
    ''' Clears the fields before closing; exceptions from either step are ignored.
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


    Private Sub FRM_RelatorioComprasProdutosMensal_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The custom skin assembly is registered before PageLoad, so the skin is known before the
        ' form's controls are prepared.
        DevExpress.Skins.SkinManager.Default.RegisterAssembly(GetType(DevExpress.UserSkins.FcamaraMisterChefSkindefault).Assembly)
        If PageLoad() = False Then
            Me.Close()
            Exit Sub
        End If

        Application.DoEvents()
    End Sub

    Private Sub PanelControl1_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PanelControl1.Paint
    End Sub

    Private Sub btFiltrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btFiltrar.Click
        AdicionaDadosBalancete()
    End Sub

    ''' <summary>
    ''' Regrouping the store grid would otherwise leave groups collapsed and hide the store check
    ''' boxes; expanding all groups keeps every store visible.
    ''' </summary>
    Private Sub GridView5_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView5.EndGrouping
        GridView5.ExpandAllGroups()
    End Sub

    'Relatorios 

    Sub ImprimeCompras()
        ' An empty result grid stops printing with a message, so no blank document is built.
        If GridView2.DataRowCount = 0 Then
            MsgBox("Não existem dados !", MsgBoxStyle.Information, Config.paf_nome)
            Exit Sub
        End If
        Cursor.Current = Cursors.WaitCursor
        Try

            Dim printableComponentLink1 As New PrintableComponentLink(New PrintingSystem())
            printableComponentLink1.Component = GridControl2
            ' The title, the two date texts and Figura are form-level values assigned before
            ' CreateDocument. CreateDocument raises CreateMarginalHeaderArea, and
            ' Link_CreateInnerPageHeaderArea handles that event.
            TituloRelatorio = "Compras Mensal de Produtos"
            arzDataUmRelatorio = txtDataInicio.Text
            arzDataDoisRelatorio = txtDataFim.Text
            AddHandler printableComponentLink1.CreateMarginalHeaderArea, AddressOf Link_CreateInnerPageHeaderArea
            ' Creates the page footer.
            Dim pageFooterArea1 As New PageFooterArea()
            ' [Page #] and [Pages #] are DevExpress placeholders that the printing system replaces
            ' with the current page number and the page count.
            pageFooterArea1.Content.Add("Página [Page #] of [Pages #]")
            pageFooterArea1.LineAlignment = BrickAlignment.Near
            Dim hfi As New PageHeaderFooter(Nothing, pageFooterArea1)

            Figura = PictureBox1.Image

            printableComponentLink1.PageHeaderFooter = hfi
            ' All four margins are 5 and the margins warning is turned off, so the wide
            ' twelve-month grid can use nearly the full landscape page.
            printableComponentLink1.Margins.Bottom = 5
            printableComponentLink1.Margins.Top = 5

            printableComponentLink1.Margins.Left = 5
            printableComponentLink1.Margins.Right = 5

            printableComponentLink1.Landscape = True
            printableComponentLink1.PrintingSystem.ShowMarginsWarning = False
            printableComponentLink1.CreateDocument()
            ' ShowPreviewDialog is modal, so the printing system and the link are disposed only
            ' after the user closes the preview.
            printableComponentLink1.ShowPreviewDialog()
            printableComponentLink1.PrintingSystem.Dispose()
            printableComponentLink1.Dispose()
        Catch ex As Exception
            MsgBox("Erro: " + ex.Message)
        End Try
        Cursor.Current = Cursors.Default
    End Sub
    ''' <summary>
    ''' Moves focus to the year editor on the first paint. The handler detaches itself at once, so
    ''' later repaints leave focus alone.
    ''' </summary>
    Private Sub FRM_RelatorioComprasProdutosMensal_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        Try
            RemoveHandler Me.Paint, AddressOf FRM_RelatorioComprasProdutosMensal_Paint
            txtDataInicio.Focus()
        Catch ex As Exception

        End Try

    End Sub


    Private Sub btMarcarTodos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btMarcarTodos.Click
        MarcaDesmarca()
    End Sub

    Sub MarcaDesmarca()
        Dim X As Integer

        For X = 0 To GridView5.DataRowCount - 1
            GridView5.SetRowCellValue(X, "Marcar", MarcarTodos)
        Next

        If MarcarTodos = True Then
            btMarcarTodos.Text = "Desmarcar todos"
            MarcarTodos = False
        Else
            btMarcarTodos.Text = "Marcar todos"
            MarcarTodos = True
        End If
    End Sub

    Private Sub txtDataInicio_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub


    Private Sub PowerButton7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub


    Private Sub ChkPeriodo_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    ''' <summary>
    ''' Runs the report and fills GridControl2. It returns no value; every exit is a plain Exit
    ''' Function or the end of the body.
    ''' </summary>
    Function AdicionaDadosBalancete()
        SelecaoLojasC = ""
        SelecaoLojas = ""
        Dim Ano As String
        Dim SQL As String
        ' Builds an OR chain of store conditions from the checked rows. For example, with stores 3
        ' and 7 checked, SelecaoLojasC becomes "(R.Loja =3 or R.Loja =7" before its closing
        ' parenthesis is added.
        If Licenca_Multilojas = True Then
            Dim Y As Integer

            For Y = 0 To GridView5.DataRowCount - 1
                ' A row counts as selected only when the displayed text of its Marcar cell is
                ' "Checked", not when its raw value is tested.
                If GridView5.GetRowCellDisplayText(Y, "Marcar") = "Checked" Then
                    If SelecaoLojasC = "" Then
                        SelecaoLojasC = "(R.Loja =" + CodigoLojaLinha(Y)
                    Else
                        SelecaoLojasC = SelecaoLojasC + " or R.Loja =" + CodigoLojaLinha(Y)
                    End If
                End If
            Next
        Else
            SelecaoLojasC = "(R.Loja =" + ConfigLoja
        End If

        ' If no store is checked, the chain stays empty, so the method stops with a warning before
        ' running any query and returns focus to the store grid.
        If SelecaoLojasC = "" Then
            lblAguarde.Visible = False
            Cursor = Cursors.Default
            Application.DoEvents()
            MsgBox("Escolha alguma loja !", vbExclamation, Config.paf_nome)
            GridControlLojas.Focus()
            Exit Function
        End If

        SelecaoLojasC += ")"

        ' Replace removes every "R." in the text, so "(R.Loja =3 or R.Loja =7)" becomes "(Loja =3
        ' or Loja =7)" for conditions written without the table alias.
        SelecaoLojas = Replace(SelecaoLojasC, "R.", "")

        lblAguarde.Visible = True
        Cursor = Cursors.WaitCursor
        Application.DoEvents()

        ' CInt followed by an invariant-culture ToString yields plain digits with no group
        ' separator, so the year can be placed directly into SQL text.
        Ano = CInt(Me.txtDataInicio.Value).ToString(System.Globalization.CultureInfo.InvariantCulture)
        Dim Mes As String = "11"
        Dim CondicaoBalanco As String = ""

        Dim Condicao3 As String = ""
        If Me.ChkBonificados.Checked = True And Me.ChkNaoBonificados.Checked = False Then
            Condicao3 = "Bonificado=1 and Deletado=0 and "
        ElseIf Me.ChkBonificados.Checked = False And Me.ChkNaoBonificados.Checked = True Then
            Condicao3 = "Bonificado=0 and Deletado=0 and "
        Else
            Condicao3 = "Deletado=0 and "
        End If

        SQL = "Select R.Loja, R.[Código Produto],[Nome Produto],R.Grupo,R.Subgrupo,"

        SQL = SQL + "(Select COALESCE(sum([Valor]),0) from [Pedidos Compras Entregues] Where " + Condicao3 + " [Valor]>0 and year([Data Entrega])=" + Ano + " and month([Data Entrega])=1 and [Código Produto]=R.[Código Produto] and " + SelecaoLojas + " And Loja = R.Loja AND Grupo=R.Grupo AND Subgrupo=R.Subgrupo) 'Jan',"
        SQL = SQL + "(Select COALESCE(sum([Valor]),0) from [Pedidos Compras Entregues] Where " + Condicao3 + " [Valor]>0 and year([Data Entrega])=" + Ano + " and month([Data Entrega])=2 and [Código Produto]=R.[Código Produto] and " + SelecaoLojas + " And Loja = R.Loja AND Grupo=R.Grupo AND  Subgrupo=R.Subgrupo) 'Fev',"
        SQL = SQL + "(Select COALESCE(sum([Valor]),0) from [Pedidos Compras Entregues] Where " + Condicao3 + " [Valor]>0 and year([Data Entrega])=" + Ano + " and month([Data Entrega])=3 and [Código Produto]=R.[Código Produto] and " + SelecaoLojas + " And Loja = R.Loja AND Grupo=R.Grupo AND  Subgrupo=R.Subgrupo) 'Mar',"
        SQL = SQL + "(Select COALESCE(sum([Valor]),0) from [Pedidos Compras Entregues] Where " + Condicao3 + " [Valor]>0 and year([Data Entrega])=" + Ano + " and month([Data Entrega])=4 and [Código Produto]=R.[Código Produto] and " + SelecaoLojas + " And Loja = R.Loja AND Grupo=R.Grupo AND  Subgrupo=R.Subgrupo) 'Abr',"
        SQL = SQL + "(Select COALESCE(sum([Valor]),0) from [Pedidos Compras Entregues] Where " + Condicao3 + " [Valor]>0 and year([Data Entrega])=" + Ano + " and month([Data Entrega])=5 and [Código Produto]=R.[Código Produto] and " + SelecaoLojas + " And Loja = R.Loja AND Grupo=R.Grupo AND  Subgrupo=R.Subgrupo) 'Mai',"
        SQL = SQL + "(Select COALESCE(sum([Valor]),0) from [Pedidos Compras Entregues] Where " + Condicao3 + " [Valor]>0 and year([Data Entrega])=" + Ano + " and month([Data Entrega])=6 and [Código Produto]=R.[Código Produto] and " + SelecaoLojas + " And Loja = R.Loja AND Grupo=R.Grupo AND  Subgrupo=R.Subgrupo) 'Jun',"
        SQL = SQL + "(Select COALESCE(sum([Valor]),0) from [Pedidos Compras Entregues] Where " + Condicao3 + " [Valor]>0 and year([Data Entrega])=" + Ano + " and month([Data Entrega])=7 and [Código Produto]=R.[Código Produto] and " + SelecaoLojas + " And Loja = R.Loja AND Grupo=R.Grupo AND  Subgrupo=R.Subgrupo) 'Jul',"
        SQL = SQL + "(Select COALESCE(sum([Valor]),0) from [Pedidos Compras Entregues] Where " + Condicao3 + " [Valor]>0 and year([Data Entrega])=" + Ano + " and month([Data Entrega])=8 and [Código Produto]=R.[Código Produto] and " + SelecaoLojas + " And Loja = R.Loja AND Grupo=R.Grupo AND  Subgrupo=R.Subgrupo) 'Ago',"
        SQL = SQL + "(Select COALESCE(sum([Valor]),0) from [Pedidos Compras Entregues] Where " + Condicao3 + " [Valor]>0 and year([Data Entrega])=" + Ano + " and month([Data Entrega])=9 and [Código Produto]=R.[Código Produto] and " + SelecaoLojas + " And Loja = R.Loja AND Grupo=R.Grupo AND  Subgrupo=R.Subgrupo) 'Set',"
        SQL = SQL + "(Select COALESCE(sum([Valor]),0) from [Pedidos Compras Entregues] Where " + Condicao3 + " [Valor]>0 and year([Data Entrega])=" + Ano + " and month([Data Entrega])=10 and [Código Produto]=R.[Código Produto] and " + SelecaoLojas + " And Loja = R.Loja AND Grupo=R.Grupo AND  Subgrupo=R.Subgrupo)'Out',"
        SQL = SQL + "(Select COALESCE(sum([Valor]),0) from [Pedidos Compras Entregues] Where " + Condicao3 + " [Valor]>0 and year([Data Entrega])=" + Ano + " and month([Data Entrega])=11 and [Código Produto]=R.[Código Produto] and " + SelecaoLojas + " And Loja = R.Loja AND Grupo=R.Grupo AND  Subgrupo=R.Subgrupo)'Nov',"
        SQL = SQL + "(Select COALESCE(sum([Valor]),0) from [Pedidos Compras Entregues] Where " + Condicao3 + " [Valor]>0 and year([Data Entrega])=" + Ano + " and month([Data Entrega])=12 and [Código Produto]=R.[Código Produto] and " + SelecaoLojas + " And Loja = R.Loja AND Grupo=R.Grupo AND  Subgrupo=R.Subgrupo)'Dez',"
        SQL = SQL + "(Select COALESCE(sum([Valor]),0) from [Pedidos Compras Entregues] Where " + Condicao3 + " [Valor]>0 and year([Data Entrega])=" + Ano + " and [Código Produto]=R.[Código Produto] and " + SelecaoLojas + " And Loja = R.Loja AND Grupo=R.Grupo AND  Subgrupo=R.Subgrupo)'Total' "

        SQL = SQL + " from [Pedidos Compras Entregues] R "
        SQL = SQL + " LEFT OUTER JOIN Estoque ON R.[Código Produto] = Estoque.[Código Produto] AND R.Loja = Estoque.Loja "
        SQL = SQL + " Where R." + Condicao3 + " R.[Valor]>0 and year(R.[Data Entrega])=" + Ano + " " + " and " + SelecaoLojasC + ""

        SQL = SQL + " GROUP BY R.Loja, R.[Código Produto],[Nome Produto],R.Grupo,R.Subgrupo "

        ' The command sent to the database is this EXEC. It passes the two bonus check boxes
        ' through crtBooleano, the year, and the store chain, alias included, as a single-quoted
        ' string literal. For example, with stores 3 and 7 selected, the last argument is '(R.Loja
        ' =3 or R.Loja =7)'.
        SQL = "EXEC [Proc_Rel_19_ComprasMensaisFornecedores] " & crtBooleano(Me.ChkBonificados.Checked) & "," & crtBooleano(Me.ChkNaoBonificados.Checked) & "," & Ano & ",'" & SelecaoLojasC & "'"

        ' The final command text is handed to Grava_Arquivo_Texto together with the fixed path
        ' c:\ms\misterchefnet\comando.txt.
        Grava_Arquivo_Texto("c:\ms\misterchefnet\comando.txt", SQL)

        ' A False result from CarregaGridTotalLocal ends the method after the wait indicator is
        ' cleared, and the empty-result message is skipped.
        If CarregaGridTotalLocal(ConexaoFuncoesDados, Me.GridControl2, SQL, Config.TemWEB) = False Then
            lblAguarde.Visible = False
            Cursor = Cursors.Default
            Exit Function
        End If

        Cursor = Cursors.Default

        ' A successful load with zero rows still counts as a run. The user is told that nothing
        ' was found, and focus returns to the year editor.
        If Me.GridView2.DataRowCount = 0 Then
            MsgBox("Nenhum registro foi encontrado.", MsgBoxStyle.Information, Config.paf_nome)
            txtDataInicio.Focus()
        End If
        lblAguarde.Visible = False
        Cursor = Cursors.Default
        Application.DoEvents()
        lblAguarde.Visible = False
    End Function

    ''' <summary>
    ''' Reads the store code from the given visible row and converts it through CLng and an
    ''' invariant ToString, which gives plain digits for the SQL text. A DBNull cell makes CLng
    ''' throw.
    ''' </summary>
    Private Function CodigoLojaLinha(ByVal Linha As Integer) As String
        Return CLng(GridView5.GetRowCellValue(Linha, "Código Loja")).ToString(System.Globalization.CultureInfo.InvariantCulture)
    End Function

    Private Sub GridControl2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GridControl2.Click

    End Sub

    Private Sub GridView2_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView2.EndGrouping
        Me.GridView2.ExpandAllGroups()
    End Sub
    ''' <summary>
    ''' Footer sums of the month columns are restyled with footerApp when their text parses as a
    ''' negative number. Total is not in the list, so its footer always keeps the default look.
    ''' </summary>
    Private Sub GridView2_CustomDrawFooterCell(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.FooterCellCustomDrawEventArgs) Handles GridView2.CustomDrawFooterCell
        Select Case (e.Column.FieldName)
            Case "Jan", "Fev", "Mar", "Abr", "Mai", "Jun", "Jul", "Ago", "Set", "Out", "Nov", "Dez"
                If CDblMister(e.Column.SummaryText) < 0 Then
                    DevExpress.Utils.AppearanceHelper.Apply(e.Appearance, footerApp)
                End If
        End Select
    End Sub

    ''' <summary>
    ''' A right click toggles between collapsing and expanding all store groups. ExpandirLojas
    ''' records the state the last click produced.
    ''' </summary>
    Private Sub GridControlLojas_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GridControlLojas.MouseDown
        Try
            If e.Button = MouseButtons.Right Then
                If ExpandirLojas Then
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
    ''' Closes the form from the toolbar; exceptions raised while closing are swallowed.
    ''' </summary>
    Private Sub btnFim_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFim.ItemClick
        Try
            FechaTela()
        Catch ex As Exception

        End Try
        Exit Sub
    End Sub

    ''' <summary>
    ''' Printing runs only from this menu item; ImprimeCompras checks for an empty grid itself.
    ''' </summary>
    Private Sub btnMenuImprimeCompras_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuImprimeCompras.ItemClick
        ImprimeCompras()
    End Sub

    ''' <summary>
    ''' Exports the result grid to Excel, proposing the fixed folder and file name shown. Exceptions
    ''' only reset the cursor, so a failed export gives no message.
    ''' </summary>
    Private Sub btnMenuExportarExcel_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportarExcel.ItemClick
        Try

            If GridView2.DataRowCount = 0 Then
                MsgBox("Não existem dados !", MsgBoxStyle.Information, Config.paf_nome)
                Exit Sub
            End If

            ExportaRelatoriosExcel(GridControl2, "C:\Ms\MisterChefNet\Relatorios\", "RelatoriosVendaProdutos.xls", "Arquivos Excel (*.xls)|*.xls")
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            Exit Sub
        End Try

    End Sub

    ''' <summary>
    ''' Same empty-grid check and fixed folder as the Excel export, but this one passes the grid
    ''' view rather than the grid control.
    ''' </summary>
    Private Sub btnMenuExportarHtml_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportarHtml.ItemClick
        If GridView2.DataRowCount = 0 Then
            MsgBox("Não existem dados !", MsgBoxStyle.Information, Config.paf_nome)
            Exit Sub
        End If

        Try
            ExportaRelatoriosHTML(GridView2, "C:\Ms\MisterChefNet\Relatorios\", "RelatoriosVendaProdutos.html", "Arquivos Texto (*.html)|*.html")
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Text export with the same fixed folder; the last two arguments, an empty string and True,
    ''' are passed to ExportaRelatoriosTXT.
    ''' </summary>
    Private Sub btnMenuExportarTXT_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportarTXT.ItemClick
        If GridView2.DataRowCount = 0 Then
            MsgBox("Não existem dados !", MsgBoxStyle.Information, Config.paf_nome)
            Exit Sub
        End If

        Try
            ExportaRelatoriosTXT(GridView2, "C:\Ms\MisterChefNet\Relatorios\", "RelatoriosVendaProdutos.txt", "Arquivos Texto (*.txt)|*.txt", "", True)
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            Exit Sub
        End Try
    End Sub


End Class
