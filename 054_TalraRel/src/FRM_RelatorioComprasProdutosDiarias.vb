' Builds a daily product-purchase report screen. On load it sets both date editors to today, fills
' the store grid when the multi-store license is on (or hides that panel), and unchecks every
' store. Filtrar validates the period and turns the checked store codes into a Loja condition. It
' then builds a stored-procedure call from the dates, the two bonus checkboxes and that condition,
' and loads the result into GridControl1. Printing and the Excel, HTML and text exports refuse to
' run when no rows are loaded. Changing ChkFornecedor or ChkBonificados clears the result grid, so
' the report must be filtered again.
Imports RenroNex.Funcoes
Imports DevExpress.XtraPrinting
Imports ClassesMisterChefNet
Imports Util
Imports RenroNex

Public Class FRM_RelatorioComprasProdutosDiarias

#Region "Funções Inicializadoras"

    ''' <summary>
    ''' Value that the next MarcaDesmarca call writes to every store row. It flips after each call,
    ''' so the first call (from PageLoad) unchecks all stores.
    ''' </summary>
    Private MarcarTodos As Boolean = False
    ''' <summary>
    ''' Tracks whether the store groups are shown expanded and is toggled by right-clicking
    ''' GridView5. It starts True, so the first right-click collapses them.
    ''' </summary>
    Private ExpandirLojas As Boolean = True
    Private PodeFechar As Boolean
    ''' <summary>
    ''' Store condition using the alias C, e.g. "(C.Loja =1 or C.Loja =3)". It is rebuilt on each
    ''' Filtrar and converted into SelecaoLojas.
    ''' </summary>
    Private SelecaoLojasC As String = ""
    ''' <summary>
    ''' Returns True only when every step ran. Any exception is shown and logged and leaves False,
    ''' which makes the Load handler close the form.
    ''' </summary>
    Private Function PageLoad() As Boolean

        PageLoad = False
        Try

            ClassesMisterChefNet.ClasseFuncoesGerais.FormularioProgramaErro = "Relatorio Compras Produtos"
            ClassesMisterChefNet.ClasseFuncoesGerais.ExeProgramaErro = "Mister Chef Office"
            LimpaCampos()
            Me.Cursor = Cursors.WaitCursor

            ' The date editors stay disabled while the store grid loads and are enabled again
            ' below.
            txtDataFim.Enabled = False
            txtDataInicio.Enabled = False
            If FuncoesDados.Licenca_Multilojas Then
                'carrega grid lojas:
                FuncoesDados.CarregaLojasRelatorios(GridControlLojas)
            Else
                OutlookPanelLojas.Visible = False
            End If

            txtDataFim.Enabled = True
            txtDataInicio.Enabled = True

            ' With MarcarTodos still False, this sets every store row to unchecked and arms the
            ' button to check all stores on its first click.
            MarcaDesmarca()
            ' Starts the screen with an empty result grid.
            ConfiguraFornecedor()

            Me.Cursor = Cursors.Default

            PageLoad = True

        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try

    End Function

    Private Sub LimpaCampos()

        Try
            ' Round-tripping Now through its short date string drops the time, so 14:30 today
            ' becomes today at 00:00 in both editors.
            txtDataInicio.DateTime = CDate(Now.ToShortDateString)
            txtDataFim.DateTime = CDate(Now.ToShortDateString)


        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Returns True once the grid was loaded, even when it holds no rows. Returns False when the
    ''' period is invalid, no store is checked, loading fails or an exception is caught.
    ''' </summary>
    Private Function Filtrar() As Boolean

        Filtrar = False

        Try

            Me.Cursor = Cursors.WaitCursor


            If Not FuncoesDados.ComCLS.VerificaPeriodoValido(txtDataInicio.Text, txtDataFim.Text) Then

                Me.Cursor = Cursors.Default
                txtDataInicio.Focus()
                Exit Function

            End If


            Dim i As Integer
            ' Both store conditions are reset so a previous run's stores never carry into this
            ' one.
            SelecaoLojasC = ""
            SelecaoLojas = ""
            If FuncoesDados.Licenca_Multilojas Then

                For i = 0 To GridView5.DataRowCount - 1
                    ' A row counts as selected when its Marcar cell displays "Checked". Each
                    ' selected code is OR-ed after the open parenthesis, e.g. codes 1 and 3 give
                    ' "(C.Loja =1 or C.Loja =3".
                    If GridView5.GetRowCellDisplayText(i, "Marcar") = "Checked" Then

                        If SelecaoLojasC = "" Then
                            SelecaoLojasC = "(C.Loja =" & GridView5.GetRowCellDisplayText(i, "Código Loja")
                        Else
                            SelecaoLojasC = SelecaoLojasC & " or C.Loja =" & GridView5.GetRowCellDisplayText(i, "Código Loja")
                        End If
                    End If
                Next

            Else
                ' Without the multi-store license only the configured store is used, so the empty
                ' check below cannot trigger on this path.
                SelecaoLojasC = "(C.Loja =" & ClassesMisterChefNet.ClasseFuncoesGerais.ConfigLoja

            End If

            If SelecaoLojasC = "" Then
                Me.Cursor = Cursors.Default
                MsgBox("Escolha alguma loja !", MsgBoxStyle.Exclamation, ClassesMisterChefNet.Configuracoes.Config.paf_nome)
                GridControlLojas.Focus()
                Exit Function

            End If

            ' The closing parenthesis is added once, after the empty check. Replace then swaps the
            ' C. alias for the table name, giving "([Pedidos Compras Entregues].Loja =1 or
            ' [Pedidos Compras Entregues].Loja =3)".
            SelecaoLojasC = SelecaoLojasC & ")"
            SelecaoLojas = Replace(SelecaoLojasC, "C.", "[Pedidos Compras Entregues].")

            lblAguarde.Visible = True
            Me.Cursor = Cursors.WaitCursor
            ' DoEvents lets the wait label paint before the query blocks the UI thread.
            Application.DoEvents()

            'caso deseje filtro por período
            FuncoesDados.arzDataUmRelatorio = FuncoesDados.Formata_Data_Dados_ST(txtDataInicio.Text, "-", False)
            FuncoesDados.arzDataDoisRelatorio = FuncoesDados.Formata_Data_Dados_ST(txtDataFim.Text, "-", False)


            Dim StrFields As String = "[Pedidos Compras Entregues].[Data Entrega],[Pedidos Compras Entregues].[Código Produto],ISNULL([Nome Produto], 'PRODUTO DELETADO') [Nome Produto],[Unidade Compra],[Pedidos Compras Entregues].Grupo,[Pedidos Compras Entregues].Subgrupo,[Pedidos Compras Entregues].Fornecedor,([Quantidade Entregue]) 'Quantidade',([Quantidade Entregue]*preço) 'Valor' "
            Dim strFrom As String = ""
            Dim Seleciona As String = ""


            Seleciona &= "select " & _
                        " " & StrFields

            Seleciona &= " From [Pedidos Compras Entregues] "

            Seleciona &= " LEFT OUTER JOIN" & _
                        " Estoque ON [Pedidos Compras Entregues].[Código Produto] = Estoque.[Código Produto] AND [Pedidos Compras Entregues].Loja = Estoque.Loja"

            Seleciona &= " Where Deletado = 0 AND "


            ' A Bonificado condition is added only when exactly one of the two boxes is checked.
            ' Both checked or neither checked adds no condition.
            If ChkBonificados.Checked = True And ChkNaoBonificados.Checked = False Then
                Seleciona &= " Bonificado=1 and "
            ElseIf ChkBonificados.Checked = False And ChkNaoBonificados.Checked = True Then
                Seleciona &= " Bonificado=0 and "
            End If

            Seleciona &= "" & _
                        "  Deletado=0 and [Data Entrega] >= " & FuncoesDados.arzDataUmRelatorio & " AND [Data Entrega] <= " & FuncoesDados.arzDataDoisRelatorio & " and " & SelecaoLojas


            ' This assignment replaces the SELECT text built above. The command actually run is
            ' the stored procedure with start date, end date, the two checkbox flags and
            ' SelecaoLojas passed as a quoted string.
            Seleciona = "EXEC [Proc_Rel_16_CompraProdutosDiaria] " & FuncoesDados.Formata_Data_Dados_ST(txtDataInicio.Text, "-", False) & "," & FuncoesDados.Formata_Data_Dados_ST(txtDataFim.Text, "-", False) & "," & FuncoesDados.crtBooleano(ChkBonificados.Checked) & "," & FuncoesDados.crtBooleano(ChkNaoBonificados.Checked) & ",'" & SelecaoLojas & "'"


            ' The final command text is passed to Grava_Arquivo_Texto with this fixed path before
            ' the grid is loaded.
            FuncoesDados.Grava_Arquivo_Texto("c:\ms\misterchefnet\comando.txt", Seleciona)

            ' On a failed load, the wait label and cursor are restored here, because the early
            ' exit skips the cleanup at the end.
            If Not FuncoesDados.CarregaGridTotalLocal(FuncoesDados.ConexaoFuncoesDados, GridControl1, Seleciona, ClassesMisterChefNet.Configuracoes.Config.TemWEB) Then
                lblAguarde.Visible = False
                Me.Cursor = Cursors.Default
                Exit Function

            End If

            Me.Cursor = Cursors.Default

            ' An empty result is reported to the user but still counts as success.
            If GridView2.DataRowCount = 0 Then
                MsgBox("Nenhum registro foi encontrado.", MsgBoxStyle.Information, ClassesMisterChefNet.Configuracoes.Config.paf_nome)
                txtDataInicio.Focus()

            End If

            Filtrar = True
            lblAguarde.Visible = False
            Me.Cursor = Cursors.Default
            Application.DoEvents()

        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Escape closes the form through FechaTela. Exceptions are swallowed, so a key press never
    ''' shows an error.
    ''' </summary>
    Private Sub FRM_Bloqueio2_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            If e.KeyCode = Keys.Escape Then

                FechaTela()
                e.Handled = False
                Exit Sub
            End If

        Catch ex As Exception
            'OK
        End Try
    End Sub
    ''' <summary>
    ''' The dates are reset to today before the form closes.
    ''' </summary>
    Private Sub FechaTela()
        Try

            LimpaCampos()

            Me.Close()
        Catch ex As Exception
            'OK
        End Try
    End Sub
    Private Sub PbMenuOperacoes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        'OK
    End Sub


#End Region
    ''' <summary>
    ''' Holds the same store condition as SelecaoLojasC, but qualified with the [Pedidos Compras
    ''' Entregues] table name. This is the form passed to the procedure.
    ''' </summary>
    Private SelecaoLojas As String = ""
    Private Sub FRM_RelatorioComprasProdutosDiarias_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        DevExpress.Skins.SkinManager.Default.RegisterAssembly(GetType(DevExpress.UserSkins.TaldaviaMisterChefSkindefault).Assembly)
        ' A False result from PageLoad closes the form at once, since its setup did not finish.
        If Not PageLoad() Then
            Me.Close() 'Page Load com erro!!!
            Exit Sub
        End If
        Application.DoEvents()
    End Sub

    Private Sub PanelControl1_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PanelControl1.Paint

    End Sub

    Private Sub GridControl2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
    Public Sub LimpaProdutos()
        GridControl1.DataSource = Nothing
    End Sub

    ''' <summary>
    ''' Any regrouping leaves all result groups expanded.
    ''' </summary>
    Private Sub GridView2_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView2.EndGrouping
        GridView2.ExpandAllGroups()
    End Sub
    'mosta relatorio pronto
    Private Sub btFiltrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btFiltrar.Click
        Filtrar()
    End Sub


    Private Sub GridView5_EndGrouping(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GridView5.EndGrouping
        GridView5.ExpandAllGroups()
    End Sub

#Region "Funções Excel"


    ''' <summary>
    ''' Builds a print preview of GridControl1 with a shared header handler and a page-number
    ''' footer. The title, dates and image are set on FuncoesDados before the document is created.
    ''' </summary>
    Public Sub ImprimeProdutos()

        ' Stops with a message when no rows are loaded, before the wait cursor is set.
        If GridView2.DataRowCount = 0 Then
            MsgBox("Não existem dados !", MsgBoxStyle.Information, ClassesMisterChefNet.Configuracoes.Config.paf_nome)
            Exit Sub

        End If

        System.Windows.Forms.Cursor.Current = Cursors.WaitCursor

        Try

            ' Instantiate a PrintableComponentLink 
            Dim printableComponentLink1 As New PrintableComponentLink(New DevExpress.XtraPrinting.PrintingSystem())

            ' Assign a control to the PrintableComponentLink.
            printableComponentLink1.Component = Me.GridControl1


            'caso deseje imprimir o titulo da tela, como cabecalho do relatorio
            FuncoesDados.TituloRelatorio = "Compra de produtos dárias"

            'caso deseje filtro por período
            FuncoesDados.arzDataUmRelatorio = txtDataInicio.Text
            ' These overwrite the database-formatted dates that Filtrar stored with the editors'
            ' display text.
            FuncoesDados.arzDataDoisRelatorio = txtDataFim.Text

            AddHandler printableComponentLink1.CreateMarginalHeaderArea, AddressOf FuncoesDados.Link_CreateInnerPageHeaderArea

            Dim pageFooterArea1 As DevExpress.XtraPrinting.PageFooterArea = New DevExpress.XtraPrinting.PageFooterArea()

            ' "[Page #]" and "[Pages #]" are DevExpress placeholders that are filled with the
            ' current page number and the page count.
            pageFooterArea1.Content.Add("Página [Page #] of [Pages #]")
            pageFooterArea1.LineAlignment = BrickAlignment.Near

            ' Passing Nothing means no page header area. The header comes from the
            ' CreateMarginalHeaderArea handler attached above.
            Dim pageHeaderFooter As New PageHeaderFooter(Nothing, pageFooterArea1)

            FuncoesDados.Figura = PictureBox1.Image
            'make them smaller
            printableComponentLink1.PageHeaderFooter = pageHeaderFooter
            printableComponentLink1.Margins.Bottom = 5
            printableComponentLink1.Margins.Top = 5
            printableComponentLink1.Margins.Left = 5
            printableComponentLink1.Margins.Right = 5

            ' Invoke the Report's CreateDocument method to populate the document.
            printableComponentLink1.CreateDocument()
            ' ShowPreviewDialog is modal, so the printing system and the link are disposed only
            ' after the preview closes.
            printableComponentLink1.ShowPreviewDialog()
            printableComponentLink1.PrintingSystem.Dispose()
            printableComponentLink1.Dispose()

        Catch ex As Exception
            MsgBox("Erro: " & ex.Message)
        End Try

        ' Reached both on success and after a caught error, so the cursor is reset either way.
        System.Windows.Forms.Cursor.Current = Cursors.Default


    End Sub

#End Region

    Private Sub FRM_RelatorioComprasProdutosDiarias_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint

        Try

            ' Static keeps the flag across Paint calls, so focus moves to the start date only on
            ' the first paint, once the form is visible.
            Static FocoInicialFeito As Boolean = False
            If Not FocoInicialFeito Then
                FocoInicialFeito = True
                txtDataInicio.Focus()
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btMarcarTodos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btMarcarTodos.Click
        MarcaDesmarca()
    End Sub
    Public Sub MarcaDesmarca()

        Dim i As Integer
        For i = 0 To GridView5.DataRowCount - 1
            GridView5.SetRowCellValue(i, "Marcar", MarcarTodos)
        Next

        If MarcarTodos Then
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
    ''' Only clears the result grid, showing the wait label and cursor briefly. The DoEvents calls
    ''' let both changes paint.
    ''' </summary>
    Public Sub ConfiguraFornecedor()
        lblAguarde.Visible = True
        Me.Cursor = Cursors.WaitCursor
        Application.DoEvents()

        GridControl1.DataSource = Nothing
        lblAguarde.Visible = False
        Me.Cursor = Cursors.Default
        Application.DoEvents()
    End Sub
    Private Sub ChkBonificados_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkBonificados.CheckedChanged
        ConfiguraFornecedor()
    End Sub
    Private Sub GridControlLojas_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GridControlLojas.Click

    End Sub

    Private Sub GridView5_MasterRowCollapsed(ByVal sender As System.Object, ByVal e As DevExpress.XtraGrid.Views.Grid.CustomMasterRowEventArgs) Handles GridView5.MasterRowCollapsed

    End Sub
    ''' <summary>
    ''' A right-click toggles all store groups between collapsed and expanded. Other mouse buttons
    ''' are ignored.
    ''' </summary>
    Private Sub GridView5_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GridView5.MouseDown
        Try

            If e.Button = Windows.Forms.MouseButtons.Right Then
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
    Private Sub btnFim_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFim.ItemClick
        Try
            FechaTela()
        Catch ex As Exception
            'OK
        End Try
    End Sub

    Private Sub btnMenuImprimeProdutos_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuImprimeProdutos.ItemClick
        ImprimeProdutos()
    End Sub


    ''' <summary>
    ''' The Excel export receives GridControl1, while the HTML and text exports receive GridView2.
    ''' Each export passes a default folder, file name and save-dialog filter.
    ''' </summary>
    Private Sub btnMenuExportarExcel_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportarExcel.ItemClick
        Try
            ' The empty check runs inside the Try here, unlike in the HTML and text exports.
            If GridView2.DataRowCount = 0 Then
                MsgBox("Não existem dados !", MsgBoxStyle.Information, ClassesMisterChefNet.Configuracoes.Config.paf_nome)
                Exit Sub

            End If

            FuncoesDados.ExportaRelatoriosExcel(GridControl1, "C:\Ms\MisterChefNet\Relatorios\", "RelatoriosCompraProdutos.xls", "Arquivos Excel (*.xls)|*.xls")

        Catch ex As Exception
            ' The cursor is reset before the error is shown and logged.
            Me.Cursor = Cursors.Default
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Stops with a message when no rows are loaded, before the Try block.
    ''' </summary>
    Private Sub btnMenuExportarHtml_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportarHtml.ItemClick
        If GridView2.DataRowCount = 0 Then
            MsgBox("Não existem dados !", MsgBoxStyle.Information, ClassesMisterChefNet.Configuracoes.Config.paf_nome)
            Exit Sub

        End If


        Try

            FuncoesDados.ExportaRelatoriosHTML(GridView2, "C:\Ms\MisterChefNet\Relatorios\", "RelatoriosCompraProdutos.html", "Arquivos Texto (*.html)|*.html")

        Catch ex As Exception
            Me.Cursor = Cursors.Default
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try

    End Sub

    Private Sub btnMenuExportarTXT_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportarTXT.ItemClick

        ' The same empty-data check as the other exports, so no text file is requested for an
        ' empty report.
        If GridView2.DataRowCount = 0 Then
            MsgBox("Não existem dados !", MsgBoxStyle.Information, ClassesMisterChefNet.Configuracoes.Config.paf_nome)
            Exit Sub

        End If


        Try

            FuncoesDados.ExportaRelatoriosTXT(GridView2, "C:\Ms\MisterChefNet\Relatorios\", "RelatoriosCompraProdutos.txt", "Arquivos Texto (*.txt)|*.txt", "", True)

        Catch ex As Exception
            Me.Cursor = Cursors.Default
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try

    End Sub

End Class
