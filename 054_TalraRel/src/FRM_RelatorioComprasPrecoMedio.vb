' Windows form that reports the average purchase price of delivered products over a date range,
' optionally split by supplier and limited to bonus items, for the stores the user selects. On
' load it fills the store grid when the multi-store license is on, sets the starting state of the
' check-all toggle and applies the grouping of the result grid. Filtrar then validates the period,
' turns the checked stores into a filter expression, runs a stored procedure and loads
' GridControl1. Changing either checkbox regroups GridView2 and clears the results, so Filtrar
' must run again. Printing and the three exports work on what GridView2 currently holds and stop
' when it has no rows.
Imports System.Windows.Forms
Imports System.Drawing.Printing
Imports System.Runtime.InteropServices
Imports System.ComponentModel
Imports System.ServiceModel
Imports DevExpress.Skins
Imports ClassesMisterChefNet
Imports DevExpress.XtraCharts
Imports RenroNex
Public Class FRM_RelatorioComprasPrecoMedio

    ''' <summary>
    ''' Value that the next MarcaDesmarca call writes into every store row before flipping it.
    ''' Starting at False means the call made during PageLoad leaves all stores unchecked and sets
    ''' the flag to True for the first button click.
    ''' </summary>
    Dim MarcarTodos As Boolean = False
    ''' <summary>
    ''' Tracks whether the store groups are expanded, so each right click in GridView5 does the
    ''' opposite of the last one. Starting at True means the first right click collapses them.
    ''' </summary>
    Dim ExpandirLojas As Boolean = True
    Dim PodeFechar As Boolean
    ''' <summary>
    ''' Store filter written with the "C." alias, built by Filtrar and then copied into SelecaoLojas
    ''' with the full table name.
    ''' </summary>
    Dim SelecaoLojasC As String = ""
    Dim SelecaoLojas As String = ""

#Region "Funções"
    ''' <summary>
    ''' Returns True only when every step finishes. Any exception is reported, leaves the result
    ''' False, and the Load handler then closes the form.
    ''' </summary>
    Private Function PageLoad() As Boolean
        PageLoad = False
        Try
            FormularioProgramaErro = "Relatorio Compras Produtos"
            ExeProgramaErro = "Mister Chef Office"

            Call LimpaCampos()

            Me.Cursor = Cursors.WaitCursor
            ' The date fields stay disabled while the store grid loads and are enabled again
            ' afterwards.
            txtDataFim.Enabled = False
            txtDataInicio.Enabled = False

            ' Without the multi-store license the store panel is hidden, and Filtrar later uses
            ' ConfigLoja in place of grid selections.
            If FuncoesDados.Licenca_Multilojas = True Then
                Call FuncoesDados.CarregaLojasRelatorios(GridControlLojas)
            Else
                OutlookPanelLojas.Visible = False   'Sem multilojas ,guia desativada
            End If
            txtDataFim.Enabled = True
            txtDataInicio.Enabled = True
            Call MarcaDesmarca()

            ' Applies the grouping for the current supplier checkbox state before any data is
            ' loaded.
            Call ConfiguraFornecedor()


            Me.Cursor = Cursors.Default
            PageLoad = True
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)

        End Try
    End Function

    ''' <summary>
    ''' Converting the short date string back into DateTime puts today's date into both fields with
    ''' the time at midnight.
    ''' </summary>
    Private Sub LimpaCampos()
        Try
            txtDataInicio.DateTime = Now.ToShortDateString
            txtDataFim.DateTime = Now.ToShortDateString

        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Returns False when the period check fails, when no store is chosen, when the grid load fails
    ''' or when an exception is caught. It returns True even if the query finds no rows.
    ''' </summary>
    Private Function Filtrar() As Boolean

        Filtrar = False

        Try
            Me.Cursor = Cursors.WaitCursor


            ' On an invalid period the focus goes back to the start date and nothing is queried.
            If ComCLS.VerificaPeriodoValido(txtDataInicio.Text, txtDataFim.Text) = False Then
                Me.Cursor = Cursors.Default
                txtDataInicio.Focus()
                Exit Function
            End If

            'Verifica as lojas selecionadas no relatorio

            SelecaoLojasC = ""
            SelecaoLojas = ""

            If FuncoesDados.Licenca_Multilojas = True Then
                Dim index As Integer = 0

                For index = 0 To GridView5.DataRowCount - 1


                    ' Only rows whose "Marcar" cell displays as "Checked" are used. Example:
                    ' stores 1 and 3 checked give "(C.Loja =1 or C.Loja =3" here, and the closing
                    ' parenthesis is added after the loop.
                    If GridView5.GetRowCellDisplayText(index, "Marcar") = "Checked" Then
                        If SelecaoLojasC = "" Then
                            SelecaoLojasC = "(C.Loja =" & GridView5.GetRowCellDisplayText(index, "Código Loja")
                        Else
                            SelecaoLojasC = SelecaoLojasC & " or " & "C.Loja =" & GridView5.GetRowCellDisplayText(index, "Código Loja")
                        End If

                    End If

                Next

            Else    ' Se for monoloja
                ' With a single store the filter always has exactly one term taken from
                ' ConfigLoja, so the empty check below only stops multi-store runs.
                SelecaoLojasC = "(C.Loja =" & ConfigLoja
            End If

            If SelecaoLojasC = "" Then
                Me.Cursor = Cursors.Default
                MsgBox("Escolha alguma loja !", MsgBoxStyle.Exclamation, Config.paf_nome)
                GridControlLojas.Focus()
                Exit Function
            End If

            ' Closes the parenthesis opened by the first term, so the or-chain stays grouped when
            ' it is joined to other conditions.
            SelecaoLojasC = SelecaoLojasC & ")"
            ' Replace swaps every "C." occurrence, so "(C.Loja =1 or C.Loja =3)" becomes
            ' "([Pedidos Compras Entregues].Loja =1 or [Pedidos Compras Entregues].Loja =3)".
            SelecaoLojas = Replace(SelecaoLojasC, "C.", "[Pedidos Compras Entregues].")

            lblAguarde.Visible = True
            Me.Cursor = Cursors.WaitCursor
            ' Lets the wait label and cursor paint before the query blocks the UI thread.
            Application.DoEvents()

            ' The start date gets midnight and the end date gets 23:59:59, so deliveries at any
            ' time on either boundary day fall inside the range. These values are kept in shared
            ' variables.
            arzDataUmRelatorio = Formata_DataRelatorios_Dados_ST(txtDataInicio.Text, " 00:00:00")
            arzDataDoisRelatorio = Formata_DataRelatorios_Dados_ST(txtDataFim.Text, " 23:59:59")
            Dim Campos As String
            Dim GroupBy As String
            If ChkFornecedor.Checked Then
                Campos = "[Pedidos Compras Entregues].[Código Produto],[Nome Produto],[Unidade Compra],[Pedidos Compras Entregues].Grupo,[Pedidos Compras Entregues].Subgrupo,[Pedidos Compras Entregues].Fornecedor,avg(preço) 'Valor' "
                GroupBy = "[Pedidos Compras Entregues].[Código Produto],[Nome Produto],[Unidade Compra],[Pedidos Compras Entregues].Grupo,[Pedidos Compras Entregues].Subgrupo,[Pedidos Compras Entregues].Fornecedor"
            Else
                Campos = "[Pedidos Compras Entregues].[Código Produto],[Nome Produto],[Unidade Compra],[Pedidos Compras Entregues].Grupo,[Pedidos Compras Entregues].Subgrupo,avg(preço) 'Valor' "
                GroupBy = "[Pedidos Compras Entregues].[Código Produto],[Nome Produto],[Unidade Compra],[Pedidos Compras Entregues].Grupo,[Pedidos Compras Entregues].Subgrupo"
            End If

            Dim SQL As String = ""
            SQL += "select  " & Campos
            SQL += " From [Pedidos Compras Entregues] "
            SQL += " INNER Join"
            SQL += " Estoque ON [Pedidos Compras Entregues].[Código Produto] = Estoque.[Código Produto] AND [Pedidos Compras Entregues].Loja = Estoque.Loja"
            SQL += " Where "
            If ChkBonificados.Checked Then
                SQL += " Bonificado=1  and "
            End If
            SQL += "  Deletado=0 and [Data Entrega]>= (convert(DATETIME," & arzDataUmRelatorio & ",102)) AND [Data Entrega]<= (convert(DATETIME," & arzDataDoisRelatorio & ",102)) and " & SelecaoLojas
            SQL += " group by " & GroupBy


            ' The command sent to the database is this stored procedure call. It passes the two
            ' dates, the supplier and bonus checkbox states through crtBooleano, and the expanded
            ' store filter wrapped in single quotes as one text argument.
            SQL = "EXEC [Proc_Rel_17_PrecoMedio] " & Formata_Data_Dados_ST(txtDataInicio.Text, "-", False) & "," & Formata_Data_Dados_ST(txtDataFim.Text, "-", False) & "," & crtBooleano(ChkFornecedor.Checked) & "," & crtBooleano(ChkBonificados.Checked) & ",'" & SelecaoLojas & "'"


            ' Writes the final command text to a local file before it runs.
            Grava_Arquivo_Texto("c:\ms\misterchefnet\comando.txt", SQL)

            ' On a failed load the method exits with False and hides the wait label; the grid
            ' keeps whatever the loader left in it.
            If FuncoesDados.CarregaGridTotalLocal(ConexaoFuncoesDados, GridControl1, SQL, Config.TemWEB) = False Then
                Me.Cursor = Cursors.Default
                lblAguarde.Visible = False
                'Deu erro
                Exit Function
            End If

            Me.Cursor = Cursors.Default
            ' An empty result is reported to the user but still counts as a successful run.
            If GridView2.DataRowCount = 0 Then
                MsgBox("Nenhum registro foi encontrado.", MsgBoxStyle.Information, Config.paf_nome)
                txtDataInicio.Focus()

            End If
            Filtrar = True
            lblAguarde.Visible = False
            Me.Cursor = Cursors.Default
            Application.DoEvents()
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try


    End Function

    Private Sub FRM_Bloqueio2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown

        Try
            ' Escape resets the dates and closes the form through FechaTela.
            If e.KeyCode = Keys.Escape Then
                FechaTela()
                e.Handled = False

            End If

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Resets the date fields before closing; exceptions during the close are ignored.
    ''' </summary>
    Private Sub FechaTela()
        Try
            Call LimpaCampos()
            Me.Close()
        Catch ex As Exception
        End Try
    End Sub
#End Region

    Private Sub PbMenuOperacoes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub FRM_RelatorioComprasPrecoMedio_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The custom skin assembly is registered before PageLoad so the controls can use that
        ' skin.
        SkinManager.Default.RegisterAssembly(GetType(DevExpress.UserSkins.FcamaraMisterChefSkindefault).Assembly)

        If PageLoad() = False Then
            Me.Close()
            Exit Sub
        End If

        Application.DoEvents()

    End Sub

    Private Sub PanelControl1_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PanelControl1.Paint

    End Sub

    Private Sub GridControl2_Click(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    Public Sub LimpaProdutos()
        GridControl1.DataSource = Nothing
    End Sub



    Private Sub GridView2_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView2.EndGrouping
        ' Every change of grouping, including the ones ConfiguraFornecedor makes, ends with all
        ' result groups expanded.
        GridView2.ExpandAllGroups()
    End Sub

    Private Sub btFiltrar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btFiltrar.Click
        Call Filtrar()
    End Sub

    Private Sub GridView5_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView5.EndGrouping
        GridView5.ExpandAllGroups()
    End Sub

    ''' <summary>
    ''' Builds a print preview of GridControl1 with the shared page header and a page-number footer.
    ''' It does nothing beyond a message when GridView2 has no rows.
    ''' </summary>
    Public Sub ImprimeProdutos()


        If GridView2.DataRowCount = 0 Then
            MsgBox("Não existem dados !", MsgBoxStyle.Information, Config.paf_nome)
            Exit Sub
        End If

        System.Windows.Forms.Cursor.Current = Cursors.WaitCursor

        Try
            Dim printingSystem As New DevExpress.XtraPrinting.PrintingSystem()
            Dim link As New DevExpress.XtraPrinting.PrintableComponentLink(printingSystem)

            link.Component = GridControl1

            ' These shared values are set before CreateDocument, which raises the header event.
            ' The dates are replaced here with the raw field text, overwriting the formatted
            ' values Filtrar stored.
            TituloRelatorio = "Compra de produtos"
            arzDataUmRelatorio = txtDataInicio.Text
            arzDataDoisRelatorio = txtDataFim.Text

            AddHandler link.CreateMarginalHeaderArea, _
            New DevExpress.XtraPrinting.CreateAreaEventHandler(AddressOf FuncoesDados.Link_CreateInnerPageHeaderArea)

            Dim pageFooterArea1 As New DevExpress.XtraPrinting.PageFooterArea
            ' The bracketed placeholders are filled in by the printing system with the current
            ' page and the page total.
            pageFooterArea1.Content.Add("Página [Page #] of [Pages #]")

            pageFooterArea1.LineAlignment = DevExpress.XtraPrinting.BrickAlignment.Near
            Dim Nada As DevExpress.XtraPrinting.PageHeaderFooter = New DevExpress.XtraPrinting.PageHeaderFooter(Nothing, pageFooterArea1)


            ' The form's picture is handed to FuncoesDados as a shared value, next to the title
            ' and dates.
            FuncoesDados.Figura = PictureBox1.Image

            link.PageHeaderFooter = Nada

            link.Margins.Bottom = 5
            link.Margins.Top = 5
            link.Margins.Right = 5
            link.Margins.Left = 5

            link.CreateDocument()

            ' The preview is modal, so the link and printing system are disposed only after the
            ' user closes it.
            link.ShowPreviewDialog()
            link.Dispose()
            printingSystem.Dispose()

        Catch ex As Exception
            MsgBox("Erro: " & ex.Message)


        End Try
        ' Placed after the Try block so the cursor is reset whether or not printing failed.
        System.Windows.Forms.Cursor.Current = Cursors.Default

    End Sub


    Private Sub FRM_RelatorioComprasPrecoMedio_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint
        Try
            ' Unhooks itself on the first paint, so the focus moves to the start date only once
            ' and later repaints do not steal focus.
            RemoveHandler Me.Paint, AddressOf FRM_RelatorioComprasPrecoMedio_Paint
            txtDataInicio.Focus()

        Catch ex As Exception

        End Try
    End Sub

    Private Sub btMarcarTodos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btMarcarTodos.Click

        Call MarcaDesmarca()
    End Sub

    Public Sub MarcaDesmarca()
        Dim Index2 As Integer
        For Index2 = 0 To GridView5.DataRowCount - 1

            GridView5.SetRowCellValue(Index2, "Marcar", MarcarTodos)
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

    Private Sub ChkFornecedor_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkFornecedor.CheckedChanged

        ConfiguraFornecedor()

    End Sub

    ''' <summary>
    ''' Clearing the data source first removes results built for the previous options, so Filtrar
    ''' has to be run again. The grouping is rebuilt from scratch each time.
    ''' </summary>
    Sub ConfiguraFornecedor()
        lblAguarde.Visible = True
        Me.Cursor = Cursors.WaitCursor
        Application.DoEvents()

        GridControl1.DataSource = Nothing
        If ChkFornecedor.Checked Then
            ColFornecedor.Visible = True
            ' Grouping is cleared before new indexes are set so that no old group level stays on.
            ' The supplier is the outer level, above group and subgroup.
            GridView2.ClearGrouping()
            ColFornecedor.GroupIndex = 0
            ColFornecedor.Group()

            ColGrupo.GroupIndex = 1
            ColGrupo.Group()

            ColSubgrupo.GroupIndex = 2
            ColSubgrupo.Group()

            ' With ShowGroupedColumns off, grouped columns appear only as group rows; supplier and
            ' subgroup are also hidden as columns.
            ColFornecedor.Visible = False
            ColSubgrupo.Visible = False


            ColCodigo.OptionsColumn.AllowMove = False
            ColProduto.OptionsColumn.AllowMove = False
            ColValor.OptionsColumn.AllowMove = False

            ColValor.OptionsFilter.AllowFilter = False
            GridView2.OptionsView.ShowGroupedColumns = False
            GridView2.RefreshData()

        Else

            ' Without a supplier split the grouping has two levels: group, then subgroup.
            ColFornecedor.UnGroup()
            ColFornecedor.Visible = False
            GridView2.ClearGrouping()
            ColGrupo.GroupIndex = 0
            ColGrupo.Group()

            ColSubgrupo.GroupIndex = 1
            ColSubgrupo.Group()


            ColSubgrupo.Visible = False

            ColCodigo.OptionsColumn.AllowMove = False
            ColProduto.OptionsColumn.AllowMove = False
            ColValor.OptionsColumn.AllowMove = False

            ColValor.OptionsFilter.AllowFilter = False
            GridView2.OptionsView.ShowGroupedColumns = False
            GridView2.RefreshData()


        End If

        lblAguarde.Visible = False
        Me.Cursor = Cursors.Default
        Application.DoEvents()
    End Sub

    Private Sub ChkBonificados_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkBonificados.CheckedChanged

        ' The bonus option reuses the same reset, so toggling it also clears the current results.
        Call ConfiguraFornecedor()
    End Sub

    Private Sub GridControlLojas_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridControlLojas.Click

    End Sub

    Private Sub GridView5_MasterRowCollapsed(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.CustomMasterRowEventArgs) Handles GridView5.MasterRowCollapsed

    End Sub

    Private Sub GridView5_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GridView5.MouseDown

        Try


            ' Only the right button toggles the store groups; left clicks keep their normal grid
            ' behaviour.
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

    Private Sub btnFim_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFim.ItemClick
        Try
            Call FechaTela()
        Catch ex As Exception

        End Try

    End Sub

    Private Sub btnMenuImprimeProdutos_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuImprimeProdutos.ItemClick
        Call ImprimeProdutos()

    End Sub

    Private Sub btnMenuExportarExcel_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportarExcel.ItemClick

        Try
            ' Export runs only when GridView2 has rows; the target folder, file name and
            ' file-dialog filter are passed to the shared exporter.
            If GridView2.DataRowCount = 0 Then
                MsgBox("Não existem dados !", MsgBoxStyle.Information, Config.paf_nome)
                Exit Sub
            End If
            FuncoesDados.ExportaRelatoriosExcel(GridControl1, "C:\Ms\MisterChefNet\Relatorios\", "RelatoriosCompraProdutos.xls", "Arquivos Excel (*.xls)|*.xls")

        Catch ex As Exception
            Me.Cursor = Cursors.Default
        End Try

    End Sub

    Private Sub btnMenuExportarHtml_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportarHtml.ItemClick
        If GridView2.DataRowCount = 0 Then
            MsgBox("Não existem dados !", MsgBoxStyle.Information, Config.paf_nome)
            Exit Sub
        End If

        Try
            ' The HTML and text exports take the view, not the control, so they follow the view's
            ' current grouping.
            FuncoesDados.ExportaRelatoriosHTML(GridView2, "C:\Ms\MisterChefNet\Relatorios\", "RelatoriosCompraProdutos.html", "Arquivos Texto (*.html)|*.html")

        Catch ex As Exception
            Me.Cursor = Cursors.Default
            MsgBox("Erro: " & ex.Message)
        End Try
    End Sub

    Private Sub btnMenuExportarTXT_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportarTXT.ItemClick
        If GridView2.DataRowCount = 0 Then
            MsgBox("Não existem dados !", MsgBoxStyle.Information, Config.paf_nome)
            Exit Sub
        End If

        Try
            FuncoesDados.ExportaRelatoriosTXT(GridView2, "C:\Ms\MisterChefNet\Relatorios\", "RelatoriosCompraProdutos.txt", "Arquivos Texto (*.txt)|*.txt", "", True)

        Catch ex As Exception
            Me.Cursor = Cursors.Default
            MsgBox("Erro: " & ex.Message)
        End Try
    End Sub

End Class
