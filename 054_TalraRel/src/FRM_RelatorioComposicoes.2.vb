' Lists composite products for the stores the user checks, and shows the components of a chosen
' composite with a cost per component line. PageLoad runs from the Load handler: it fills the
' store grid when the multistore licence is on and hides that panel otherwise. It then sets the
' initial check state through MarcaDesmarca. Filtrar turns the checked stores into a filter string
' kept in the shared SelecaoLojasC/SelecaoLojas fields and loads the composites into GridControl2.
' Clicking or arrowing through the composites calls CarregaProdutos, which fills GridControl1 with
' components for one store. Print and export handlers hand a single grid to shared FuncoesDados
' helpers.
Imports Util
Imports System.Reflection
Imports System.ComponentModel
Imports System.Data.Sql
Imports Microsoft.SqlServer
Imports System.Data.SqlClient
Imports Microsoft.VisualBasic
Imports DevExpress.XtraPrinting
Imports DevExpress.Skins
Imports DevExpress.LookAndFeel
Imports DevExpress.XtraBars.Helpers
Imports ClassesMisterChefNet


Partial Public Class FRM_RelatorioComposicoes
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Returns True only when every step completes. An exception is reported and logged, and the
    ''' function then falls out with the default False, which makes the Load handler close the form.
    ''' </summary>
    Private Function PageLoad() As Boolean
        Try
            ' Tags any error logged later through ClasseFuncoesGerais with this screen and
            ' executable, so these are set before anything that can fail.
            ClasseFuncoesGerais.FormularioProgramaErro = "Produtos Compostos"
            ClasseFuncoesGerais.ExeProgramaErro = "TalraRel"
            LimpaCampos()
            Me.Cursor = Cursors.WaitCursor
            ' The visibility chosen here is checked again by CarregaProdutos to decide whether the
            ' store comes from the grid or from ClasseFuncoesGerais.ConfigLoja.
            If FuncoesDados.Licenca_Multilojas Then
                FuncoesDados.CarregaLojasRelatorios(GridControlLojas)
            Else
                OutlookPanelLojas.Visible = False
            End If
            ' Writes the current MarcarTodos value into every store row and flips the flag, so the
            ' button caption describes the next click.
            MarcaDesmarca()
            Me.Cursor = Cursors.Default
            Return True
        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function
    Private Sub LimpaCampos()
        Try

        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Builds an OR list from the checked store rows. Stores 1 and 3 give "(C.Loja =1 or C.Loja
    ''' =3)", and removing "C." turns it into "(Loja =1 or Loja =3)". That text goes to the stored
    ''' procedure together with the processed-only flag. The early exits return False, and True is
    ''' returned once the grid load succeeds, even when it finds no rows.
    ''' </summary>
    Private Function Filtrar() As Boolean
        Try
            Dim Com As String
            Dim Item As Integer
            Me.Cursor = Cursors.WaitCursor
            If Not FuncoesDados.VerificaUmaLojaSelecionada(GridView5) Then
                MarcarTodos = False
                MarcaDesmarca()
                Me.Cursor = Cursors.Default
                Exit Function
            End If
            lblAguarde.Visible = True
            Me.Cursor = Cursors.WaitCursor
            ' Lets the wait label repaint before the query blocks the UI thread.
            Application.DoEvents()
            ' Unbinds the component grid so components from an earlier selection are not shown
            ' beside the new composite list.
            LimpaProdutos()
            SelecaoLojasC = ""
            SelecaoLojas = ""
            If FuncoesDados.Licenca_Multilojas Then
                For Item = 0 To GridView5.DataRowCount - 1
                    ' A row counts as selected by the display text of its Marcar cell, not by a
                    ' typed Boolean value.
                    If GridView5.GetRowCellDisplayText(Item, "Marcar") = "Checked" Then
                        If SelecaoLojasC = "" Then
                            ' The store code goes through CLng and back to a string. Text such as
                            ' "001" becomes "1", and non-numeric text throws and ends in the Catch
                            ' block.
                            SelecaoLojasC = "(C.Loja =" & CStr(CLng(GridView5.GetRowCellDisplayText(Item, "Código Loja"))) & ""
                        Else
                            SelecaoLojasC = SelecaoLojasC & " or C.Loja =" & CStr(CLng(GridView5.GetRowCellDisplayText(Item, "Código Loja"))) & ""
                        End If
                    End If
                Next
            Else
                ' In single-store mode the filter opens with the configured store only. The
                ' closing parenthesis is added below for both branches.
                SelecaoLojasC = "(C.Loja =" & ClasseFuncoesGerais.ConfigLoja
            End If
            ' Only reachable as empty in multistore mode, when no store row is checked.
            If SelecaoLojasC = "" Then
                lblAguarde.Visible = False
                Me.Cursor = Cursors.Default
                Application.DoEvents()
                MsgBox("Escolha alguma loja !", MsgBoxStyle.Exclamation, Configuracoes.Config.paf_nome)
                GridControlLojas.Focus()
                Exit Function
            End If
            ' Both branches leave the parenthesis open, so it is closed exactly once here, e.g.
            ' "(C.Loja =2" becomes "(C.Loja =2)".
            SelecaoLojasC += ")"
            SelecaoLojas = Replace(SelecaoLojasC, "C.", "")


            ' Clears the shared report date values in FuncoesDados before this report loads.
            FuncoesDados.arzDataUmRelatorio = ""
            FuncoesDados.arzDataDoisRelatorio = ""

            Com = ""
            Com += " select  [Código Produto],[Nome Produto],Grupo,Subgrupo,Unidade,[Preço Compra],[Processado],[Preço Venda] From Estoque"
            Com += " Where "
            If ChkProcessados.Checked Then
                Com += " [Processado]= 1 and "
            End If
            Com += " [Produto Composto]= 1 and " & SelecaoLojas

            ' The command actually run: the processed-only checkbox converted by crtBooleano, and
            ' the store filter as a quoted string argument, e.g. EXEC ... <flag>,'(Loja =1 or Loja
            ' =3)'.
            Com = "EXEC [Proc_Rel_25_ProdutoCompostoProcessado] " & FuncoesDados.crtBooleano(ChkProcessados.Checked) & ",'" & SelecaoLojas & "'"

            ' Writes the command text to a fixed file before running it, so the last statement can
            ' be inspected outside the program.
            FuncoesDados.Grava_Arquivo_Texto("c:\ms\misterchefnet\comando.txt", Com)
            ' Binds the procedure result to GridControl2. On failure the wait state is undone and
            ' the function returns False.
            If Not FuncoesDados.CarregaGridTotalLocal(FuncoesDados.ConexaoFuncoesDados, GridControl2, Com, Configuracoes.Config.TemWEB) Then
                lblAguarde.Visible = False
                Me.Cursor = Cursors.Default
                Application.DoEvents()
                Exit Function
            End If
            Me.Cursor = Cursors.Default

            ' An empty result is reported but still counts as success.
            If GridView1.DataRowCount = 0 Then
                MsgBox("Nenhum registro foi encontrado.", MsgBoxStyle.Information, Configuracoes.Config.paf_nome)
            End If

            lblAguarde.Visible = False
            Me.Cursor = Cursors.Default
            Application.DoEvents()
            Return True
        Catch ex As Exception
            lblAguarde.Visible = False
            Me.Cursor = Cursors.Default
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function


    ''' <summary>
    ''' Escape closes the form through FechaTela, and any error during closing is ignored.
    ''' </summary>
    Private Sub FRM_Bloqueio2_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Me.KeyDown

        Try
            If e.KeyCode = Keys.Escape Then
                FechaTela()
                e.Handled = False
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Runs the shared reset before closing. Exceptions are swallowed, so closing never shows an
    ''' error dialog.
    ''' </summary>
    Private Sub FechaTela()
        Try
            LimpaCampos()
            Me.Close()
        Catch ex As Exception
        End Try
    End Sub


    ''' <summary>
    ''' Expands every group each time the user regroups, so all rows stay visible without opening
    ''' groups one by one.
    ''' </summary>
    Private Sub GridView1_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView1.EndGrouping
        GridView1.ExpandAllGroups()
    End Sub

    Private Sub PbMenuOperacoes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub
    ''' <summary>
    ''' The skin assembly is registered before PageLoad so the skin is available for the controls. A
    ''' False from PageLoad closes the form at once.
    ''' </summary>
    Private Sub FRM_RelatorioComposicoes_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        SkinManager.Default.RegisterAssembly(GetType(DevExpress.UserSkins.TaldaviaMisterChefSkindefault).Assembly)
        If PageLoad() = False Then
            Me.Close()
            Exit Sub
        End If

        Application.DoEvents()
    End Sub

    Private Sub PanelControl1_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PanelControl1.Paint

    End Sub

    Private Sub GridControl2_Click(ByVal sender As Object, ByVal e As EventArgs) Handles GridControl2.Click

    End Sub


    ''' <summary>
    ''' Any key on an empty grid shows a message. Down and Up move focus first and mark the key
    ''' handled, so the grid does not move a second time, and then the components of the newly
    ''' focused row are loaded. Pressing Down on row 2 moves to row 3 and loads the components of
    ''' row 3.
    ''' </summary>
    Private Sub GridView1_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridView1.KeyDown


        If GridView1.DataRowCount = 0 Then
            MsgBox("Não existem dados !", MsgBoxStyle.Information, Configuracoes.Config.paf_nome)
            Exit Sub
        End If

        If e.KeyCode = Keys.Return Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.Up Then
            ' In a single-line If, every statement after Then, e.Handled included, runs only when
            ' the condition is true.
            If e.KeyCode = Keys.Down Then GridView1.MoveNext() : e.Handled = True
            If e.KeyCode = Keys.Up Then GridView1.MovePrev() : e.Handled = True
            CarregaProdutos(True)
        End If
    End Sub
    ''' <summary>
    ''' Unbinds the component grid. Filtrar calls this before loading a new composite list.
    ''' </summary>
    Sub LimpaProdutos()
        GridControl1.DataSource = Nothing

    End Sub
    ''' <summary>
    ''' Individual True loads the components of the composite focused in GridView1, and False loads
    ''' every composition of the store. The store is ClasseFuncoesGerais.ConfigLoja when the store
    ''' panel is hidden, otherwise the first checked row, so with several stores checked only the
    ''' first one is used.
    ''' </summary>
    Private Sub CarregaProdutos(ByVal Individual As Boolean)
        Try
            Dim Loja As String
            Dim Comando As String
            Dim Item As Integer

            ' Qualifies the shared filter once. "(Loja =1)" becomes "(Produto.Loja =1)", and the
            ' InStr guard stops repeated calls from producing "Produto.Produto.Loja". Filtrar
            ' rebuilds the unqualified form on its next run.
            If InStr(SelecaoLojas, "Produto.Loja") = 0 Then
                SelecaoLojas = Replace(SelecaoLojas, "Loja", "Produto.Loja")
            End If
            If OutlookPanelLojas.Visible = False Then
                Loja = ClasseFuncoesGerais.ConfigLoja
            Else
                For Item = 0 To GridView5.DataRowCount - 1
                    If GridView5.GetRowCellDisplayText(Item, "Marcar") = "Checked" Then
                        Loja = CStr(CLng(GridView5.GetRowCellDisplayText(Item, "Código Loja")))
                        Exit For
                    End If
                Next
            End If
            ' Reached when the panel is visible but no store row is checked.
            If Loja = "" Then
                MsgBox("Escolha alguma loja !", MsgBoxStyle.Exclamation, Configuracoes.Config.paf_nome)
                Exit Sub
            End If
            ' Individual loads repeat the store check against GridView5 before building the query.
            If Individual Then
                ' Same reset as in Filtrar.
                If Not FuncoesDados.VerificaUmaLojaSelecionada(GridView5) Then
                    MarcarTodos = False
                    MarcaDesmarca()
                    Exit Sub
                End If
                ' Composto joins the composite name with its code cast to char(15). Valor is
                ' Quantidade × (Preço Compra / Dividido por): a quantity of 0.2 at 10.00 divided
                ' by 2 gives 0.2 × 5.00 = 1.00. The LEFT JOINs keep a composition row even when
                ' its product is missing from Estoque for that store, leaving name and price NULL.
                Comando += " SELECT     Estoque_2.[Nome Produto] + ' - ' + Cast(Composições.[Código Composto] as char(15)) 'Composto', Composições.[Código Composição], "
                Comando += " Estoque_1.[Nome Produto] , Composições.Quantidade, Estoque_1.[Unidade],Estoque_1.[Preço Compra] , Composições.Quantidade * (Estoque_1.[Preço Compra] / Estoque_1.[Dividido por]) 'Valor'"
                Comando += " FROM         Composições LEFT OUTER JOIN"
                Comando += " Estoque Estoque_1 ON Composições.[Código Composição] = Estoque_1.[Código Produto] AND Composições.Loja = Estoque_1.Loja LEFT OUTER JOIN"
                Comando += " Estoque Estoque_2 ON Composições.[Código Composto] = Estoque_2.[Código Produto] AND Composições.Loja = Estoque_2.Loja"
                ' Restricts the rows to the code in the focused GridView1 row, passed through
                ' Formata_Numerico_Dados before being placed in the SQL text.
                Comando += " WHERE     (Composições.[Código Composto] = " & Util.Conversoes.Converters.Formata_Numerico_Dados(GridView1.GetRowCellDisplayText(GridView1.FocusedRowHandle, "Código Produto")) & ")"
                Comando += " AND (Composições.Loja = " & Loja & ")"
            Else
                ' Same select and joins as the individual branch, limited only by store.
                Comando += " SELECT     Estoque_2.[Nome Produto] + ' - ' + Cast(Composições.[Código Composto] as char(15)) 'Composto', Composições.[Código Composição], "
                Comando += " Estoque_1.[Nome Produto] , Composições.Quantidade, Estoque_1.[Unidade],Estoque_1.[Preço Compra] , Composições.Quantidade * (Estoque_1.[Preço Compra] / Estoque_1.[Dividido por]) 'Valor'"
                Comando += " FROM         Composições LEFT OUTER JOIN"
                Comando += " Estoque Estoque_1 ON Composições.[Código Composição] = Estoque_1.[Código Produto] AND Composições.Loja = Estoque_1.Loja LEFT OUTER JOIN"
                Comando += " Estoque Estoque_2 ON Composições.[Código Composto] = Estoque_2.[Código Produto] AND Composições.Loja = Estoque_2.Loja"
                Comando += " WHERE     (Composições.Loja = " & Loja & ")"
            End If
            ' Written to the same command file as in Filtrar before the query runs.
            FuncoesDados.Grava_Arquivo_Texto("c:\ms\misterchefnet\comando.txt", Comando)
            ' Binds the components to GridControl1. A load failure simply ends the method.
            If Not FuncoesDados.CarregaGridTotalLocal(FuncoesDados.ConexaoFuncoesDados, GridControl1, Comando, Configuracoes.Config.TemWEB) Then
                Exit Sub
            End If
        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Sub

    Private Sub GridView1_RowUpdated(ByVal sender As System.Object, ByVal e As DevExpress.XtraGrid.Views.Base.RowObjectEventArgs) Handles GridView1.RowUpdated

    End Sub

    ''' <summary>
    ''' A click on a non-empty list reloads the components of whichever row is focused after the
    ''' click.
    ''' </summary>
    Private Sub GridView1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles GridView1.Click
        If GridView1.DataRowCount = 0 Then
            MsgBox("Não existem dados !", MsgBoxStyle.Information, Configuracoes.Config.paf_nome)
            Exit Sub
        End If

        CarregaProdutos(True)
    End Sub

    ''' <summary>
    ''' Keeps every group expanded after regrouping, as with the other grids.
    ''' </summary>
    Private Sub GridView2_EndGrouping(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GridView2.EndGrouping
        GridView2.ExpandAllGroups()
    End Sub

    Private Sub btFiltrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btFiltrar.Click
        Filtrar()
    End Sub

    ''' <summary>
    ''' Expands store groups after regrouping. The right-click toggle below tracks its own state
    ''' separately.
    ''' </summary>
    Private Sub GridView5_EndGrouping(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GridView5.EndGrouping
        GridView5.ExpandAllGroups()
    End Sub
    ''' <summary>
    ''' Builds a DevExpress print link around GridControl1 after checking GridView2's row count. The
    ''' title and logo are stored in FuncoesDados fields, which the registered header handler reads
    ''' while CreateDocument runs, so they are set first. ShowPreviewDialog is modal, so the
    ''' printing system is disposed only after the preview closes.
    ''' </summary>
    Public Sub ImprimeProdutos()
        If GridView2.DataRowCount = 0 Then
            MsgBox("Não existem dados !", MsgBoxStyle.Information, Configuracoes.Config.paf_nome)
            Exit Sub
        End If
        Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
        Dim phf As PageHeaderFooter
        Dim pfa As PageFooterArea
        Try
            Dim PCL As PrintableComponentLink = New PrintableComponentLink(New PrintingSystem())
            PCL.Component = GridControl1
            FuncoesDados.TituloRelatorio = "Composições"
            AddHandler PCL.CreateMarginalHeaderArea, AddressOf FuncoesDados.Link_CreateInnerPageHeaderArea
            pfa = New PageFooterArea
            ' [Page #] and [Pages #] are placeholders that the printing system replaces with the
            ' current page and the page count.
            pfa.Content.Add("Página [Page #] of [Pages #]")
            pfa.LineAlignment = BrickAlignment.Near
            phf = New PageHeaderFooter(Nothing, pfa)
            FuncoesDados.Figura = PictureBox1.Image
            PCL.PageHeaderFooter = phf
            PCL.Margins.Bottom = 5
            PCL.Margins.Top = 5
            PCL.Margins.Left = 5
            PCL.Margins.Right = 5
            PCL.CreateDocument()
            PCL.ShowPreviewDialog()
            PCL.PrintingSystem.Dispose()
            PCL.Dispose()
        Catch ex As Exception
            MsgBox("Erro: " & ex.Message)
        End Try

        Cursor.Current = System.Windows.Forms.Cursors.Default
    End Sub
    ''' <summary>
    ''' Same print setup as ImprimeProdutos, applied to GridControl2 with its own title. The empty
    ''' check uses GridView1.
    ''' </summary>
    Public Sub ImprimeCompostos()
        If GridView1.DataRowCount = 0 Then
            MsgBox("Não existem dados !", MsgBoxStyle.Information, Configuracoes.Config.paf_nome)
            Exit Sub
        End If
        Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
        Dim phf As PageHeaderFooter
        Dim pfa As PageFooterArea
        Try
            Dim PCL As PrintableComponentLink = New PrintableComponentLink(New PrintingSystem())
            PCL.Component = GridControl2
            FuncoesDados.TituloRelatorio = "Produtos Compostos"
            AddHandler PCL.CreateMarginalHeaderArea, AddressOf FuncoesDados.Link_CreateInnerPageHeaderArea
            pfa = New PageFooterArea
            pfa.Content.Add("Página [Page #] of [Pages #]")
            pfa.LineAlignment = BrickAlignment.Near
            phf = New PageHeaderFooter(Nothing, pfa)
            FuncoesDados.Figura = PictureBox1.Image
            PCL.PageHeaderFooter = phf
            PCL.Margins.Bottom = 5
            PCL.Margins.Top = 5
            PCL.Margins.Left = 5
            PCL.Margins.Right = 5
            PCL.CreateDocument()
            PCL.ShowPreviewDialog()
            PCL.PrintingSystem.Dispose()
            PCL.Dispose()
        Catch ex As Exception
            MsgBox("Erro: " & ex.Message)
        End Try

        Cursor.Current = System.Windows.Forms.Cursors.Default
    End Sub

    Private Sub btMarcarTodos_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btMarcarTodos.Click
        MarcaDesmarca()
    End Sub
    Sub MarcaDesmarca()
        Dim Item As Integer
        For Item = 0 To GridView5.DataRowCount - 1
            GridView5.SetRowCellValue(Item, "Marcar", MarcarTodos)
        Next
        If MarcarTodos Then
            btMarcarTodos.Text = "Desmarcar todos"
            MarcarTodos = False
            Exit Sub
        End If
        btMarcarTodos.Text = "Marcar todos"
        MarcarTodos = True
    End Sub

    Private Sub PowerButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub PbMenuExportarExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub txtDataInicio_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub PowerButton7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    ''' <summary>
    ''' A right-click alternates between collapsing and expanding all store groups. ExpandirLojas
    ''' records which one ran last.
    ''' </summary>
    Private Sub GridView5_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GridView5.MouseDown
        Try
            If e.Button = System.Windows.Forms.MouseButtons.Right Then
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
    ''' Closing from the menu follows the same path as Escape.
    ''' </summary>
    Private Sub btnFim_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFim.ItemClick
        Try
            FechaTela()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnMenuImprimeCompostos_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuImprimeCompostos.ItemClick
        ImprimeCompostos()
    End Sub

    Private Sub btnMenuImprimeProdutos_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuImprimeProdutos.ItemClick
        ImprimeProdutos()
    End Sub

    ''' <summary>
    ''' Loads every composition of the store, not only those of the focused composite.
    ''' </summary>
    Private Sub btnMenuSelecionaProdutosTodosAtendentes_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuSelecionaProdutosTodosAtendentes.ItemClick

        CarregaProdutos(False)
    End Sub

    ''' <summary>
    ''' Exports GridControl2 to an .xls file, offering the fixed reports folder and default name
    ''' through the given file filter. An export error only resets the cursor.
    ''' </summary>
    Private Sub btnMenuExportaExcelComissoes_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportaExcelComissoes.ItemClick
        If GridView1.DataRowCount = 0 Then
            MsgBox("Não existem dados !", MsgBoxStyle.Information, Configuracoes.Config.paf_nome)
            Exit Sub
        End If

        Try
            FuncoesDados.ExportaRelatoriosExcel(GridControl2, "C:\Ms\MisterChefNet\Relatorios\", "RelatoriosProdutosComposicoes.xls", "Arquivos Excel (*.xls)|*.xls")
        Catch ex As Exception
            Me.Cursor = Cursors.Default
        End Try

    End Sub


    ''' <summary>
    ''' Exports the component grid, GridControl1, under its own default file name.
    ''' </summary>
    Private Sub btnMenuExportaExcelProdutos_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportaExcelProdutos.ItemClick
        Try
            FuncoesDados.ExportaRelatoriosExcel(GridControl1, "C:\Ms\MisterChefNet\Relatorios\", "RelatoriosProdutosCompostos.xls", "Arquivos Excel (*.xls)|*.xls")
        Catch ex As Exception
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' HTML export of GridView1, guarded by that view's row count.
    ''' </summary>
    Private Sub btnMenuExportaHtmlComissoes_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportaHtmlComissoes.ItemClick
        If GridView1.DataRowCount = 0 Then
            MsgBox("Não existem dados !", MsgBoxStyle.Information, Configuracoes.Config.paf_nome)
            Exit Sub
        End If

        Try
            FuncoesDados.ExportaRelatoriosHTML(GridView1, "C:\Ms\MisterChefNet\Relatorios\", "RelatoriosProdutosCompostos.html", "Arquivos html (*.html)|*.html")
        Catch ex As Exception
            Me.Cursor = Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' HTML export of GridView2, guarded by that view's own row count.
    ''' </summary>
    Private Sub btnMenuExportaHtmlProdutos_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportaHtmlProdutos.ItemClick

        If GridView2.DataRowCount = 0 Then
            MsgBox("Não existem dados !", MsgBoxStyle.Information, Configuracoes.Config.paf_nome)
            Exit Sub
        End If

        Try
            FuncoesDados.ExportaRelatoriosHTML(GridView2, "C:\Ms\MisterChefNet\Relatorios\", "RelatoriosProdutosComposicoes.html", "Arquivos Texto (*.html)|*.html")
        Catch ex As Exception
            Me.Cursor = Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' Text export of GridView1. The last two arguments are passed straight through to
    ''' ExportaRelatoriosTXT.
    ''' </summary>
    Private Sub btnMenuExportaTXTComissoes_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportaTXTComissoes.ItemClick
        If GridView1.DataRowCount = 0 Then
            MsgBox("Não existem dados !", MsgBoxStyle.Information, Configuracoes.Config.paf_nome)
            Exit Sub
        End If

        Try
            FuncoesDados.ExportaRelatoriosTXT(GridView1, "C:\Ms\MisterChefNet\Relatorios\", "RelatoriosProdutosCompostos.txt", "Arquivos Texto (*.txt)|*.txt", "", True)
        Catch ex As Exception
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Text export of GridView2, with the same extra arguments as the GridView1 export.
    ''' </summary>
    Private Sub btnMenuExportaTXTProdutos_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportaTXTProdutos.ItemClick
        If GridView2.DataRowCount = 0 Then
            MsgBox("Não existem dados !", MsgBoxStyle.Information, Configuracoes.Config.paf_nome)
            Exit Sub
        End If

        Try
            FuncoesDados.ExportaRelatoriosTXT(GridView2, "C:\Ms\MisterChefNet\Relatorios\", "RelatoriosProdutosComposicoes.txt", "Arquivos Texto (*.txt)|*.txt", "", True)
        Catch ex As Exception
            Me.Cursor = Cursors.Default
        End Try
    End Sub



End Class
