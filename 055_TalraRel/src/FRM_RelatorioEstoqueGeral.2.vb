' Drives a stock report form. On load it prepares the store list and the grid grouping. Filtrar
' then builds a SELECT over the Estoque table from the option checkboxes and the marked store, and
' loads the result into GridControl1; GridView2 is then checked by printing and by the three
' exports. Only one row may be marked in the store grid GridView5: VerificaUmaLojaSelecionada runs
' on each click there and again at the start of Filtrar. Checkbox handlers keep the options
' consistent and switch column visibility, while toggling ChkFornecedor regroups the grid and
' discards any loaded rows, so the report must be filtered again.
Imports System.Drawing.Printing
Imports System.Data.Odbc
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraGrid.Views.Grid

Partial Public Class FRM_RelatorioEstoqueGeral
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Returns True only when every step ran without an exception, and the Load handler closes the
    ''' form otherwise. RotinaErro and the program fields are set before any step that can throw,
    ''' ahead of the error calls in the Catch block.
    ''' </summary>
    Private Function PageLoad() As Boolean
        PageLoad = False

        UsarCLS.RotinaErro = "PageLoad1"

        Try
            UsarCLS.FormularioProgramaErro = "Relatorio Comissoes" : UsarCLS.ExeProgramaErro = "Mister Chef Offide"

            LimpaCampos()

            Cursor = Cursors.WaitCursor
            ' With the multi-store licence the store grid is filled and ToNaLoja is applied to
            ' GridView5. Without it the store panel is hidden and Filtrar falls back to the
            ' configured store.
            If Licenca_Multilojas Then
                CarregaLojasRelatorios(GridControlLojas)
                ToNaLoja(GridView5)
            Else
                OutlookPanelLojas.Visible = False
            End If

            ' Applies the initial grouping for the current ChkFornecedor state before any data is
            ' loaded.
            ConfiguraFornecedor()

            Cursor = Cursors.Default

            PageLoad = True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True) : UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function

    ' Limpa campos da tela #####################################################
    Private Sub LimpaCampos()
        Try
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True) : UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Sub

    ' Sr. usuario quer procura alguma coisa...
    Private Function Filtrar() As Boolean
        ' Returns True once the grid load succeeded, even when it brought zero rows. Any early
        ' exit or exception leaves it False.
        Filtrar = False

        UsarCLS.RotinaErro = "ModoCarregamentoGrade1"

        Dim SQLString As String

        Try
            '/////////////////////////// Aqui também se verifica se tem mais de uma loja Selecionada
            If Not VerificaUmaLojaSelecionada() Then Exit Function
            '------------------------------------------------
            ' Carrega o grid com os dados
            '------------------------------------------------
            Cursor = Cursors.WaitCursor
            ' Both selection strings are shared fields rebuilt from scratch on each run, so a
            ' previous store choice never leaks into the next query.
            SelecaoLojasC = ""
            SelecaoLojas = ""


            If Licenca_Multilojas Then
                ' A row counts as selected when its Marcar cell displays "Checked". The store code
                ' is concatenated directly from the display text of its cell, and each further row
                ' adds an "or C.Loja =" term.
                For I = 0 To GridView5.DataRowCount - 1
                    If GridView5.GetRowCellDisplayText(I, "Marcar") = "Checked" Then
                        If SelecaoLojasC = "" Then
                            SelecaoLojasC = "(C.Loja =" & GridView5.GetRowCellDisplayText(I, "Código Loja")
                        Else
                            SelecaoLojasC = SelecaoLojasC & " or C.Loja =" & GridView5.GetRowCellDisplayText(I, "Código Loja")
                        End If
                    End If
                Next
            Else
                SelecaoLojasC = "(C.Loja =" & UsarCLS.ConfigLoja
            End If

            ' Empty only in multi-store mode with no marked row. The user is sent back to the
            ' store grid and the function returns False.
            If SelecaoLojasC = "" Then
                Cursor = Cursors.Default
                MsgBox("Escolha alguma loja !", vbOKOnly + vbExclamation, UsarCLS.paf_nome)
                GridControlLojas.Focus()
                Exit Function
            End If
            ' The closing parenthesis is added only after the empty check. Removing every "C."
            ' then turns "(C.Loja =3)" into "(Loja =3)", the form used against the unaliased
            ' Estoque table below; stores 1 and 3 would give "(Loja =1 or Loja =3)".
            SelecaoLojasC = SelecaoLojasC & ")"

            SelecaoLojas = Replace(SelecaoLojasC, "C.", "")


            ' DoEvents lets the progress picture and wait cursor repaint before the blocking query
            ' runs.
            PbAguarde.Visible = True
            Cursor = Cursors.WaitCursor
            Application.DoEvents()

            Dim Campos As String
            ' There are four column lists. Inventory mode shows [Fator] under the Quantidade
            ' Estoque name, and supplier mode appends [Fornecedor] for the grouping set up in
            ' ConfiguraFornecedor. In every list Quantidade Compra is stock divided by [Dividido
            ' por], and Valor is that times the purchase price, still based on the stored stock
            ' rather than [Fator]. Stock 12, divisor 6 and price 10 give 2 and 20.
            If ChkFornecedor.Checked Then
                If chkInventario.Checked Then
                    Campos = "[Código Produto], [Nome Produto], Grupo, Subgrupo, [Preço Compra], [Preço Venda], [Unidade Compra], Unidade, [Fator] as 'Quantidade Estoque', [Quantidade Estoque] / [Dividido por] AS 'Quantidade Compra', [Quantidade Mínima], [Dividido por],([Quantidade Estoque] / [Dividido por] )*[Preço Compra] 'Valor',[Fornecedor]"
                Else
                    Campos = "[Código Produto], [Nome Produto], Grupo, Subgrupo, [Preço Compra], [Preço Venda], [Unidade Compra], Unidade, [Quantidade Estoque], [Quantidade Estoque] / [Dividido por] AS 'Quantidade Compra', [Quantidade Mínima], [Dividido por],([Quantidade Estoque] / [Dividido por] )*[Preço Compra] 'Valor',[Fornecedor]"
                End If
            Else
                If chkInventario.Checked Then
                    Campos = "[Código Produto], [Nome Produto], Grupo, Subgrupo, [Preço Compra], [Preço Venda], [Unidade Compra], Unidade, [Fator] as 'Quantidade Estoque', [Quantidade Estoque] / [Dividido por] AS 'Quantidade Compra', [Quantidade Mínima], [Dividido por],([Quantidade Estoque] / [Dividido por] )*[Preço Compra] 'Valor'"
                Else
                    Campos = "[Código Produto], [Nome Produto], Grupo, Subgrupo, [Preço Compra], [Preço Venda], [Unidade Compra], Unidade, [Quantidade Estoque], [Quantidade Estoque] / [Dividido por] AS 'Quantidade Compra', [Quantidade Mínima], [Dividido por],([Quantidade Estoque] / [Dividido por] )*[Preço Compra] 'Valor'"
                End If
            End If


            SQLString = ""
            SQLString = SQLString & "select  " & Campos
            SQLString = SQLString & " From Estoque "
            ' Each optional filter ends in "and", so the store condition appended last completes
            ' the WHERE clause. With only Inventário checked the tail reads "[Produto Composto]=0
            ' and (Loja =1)"; with no option checked it is just "Where (Loja =1)".
            SQLString = SQLString & "Where "
            If chkInventario.Checked Then
                SQLString = SQLString & " [Produto Composto]=0  and "
            End If
            If ChkInsumos.Checked Then
                SQLString = SQLString & " [Não Exibir no Cardápio]=1  and "
            End If

            If ChkProcessados.Checked Then
                SQLString = SQLString & " [Processado]=1  and "
            End If

            If chkEstoqueMaiorZero.Checked Then
                SQLString = SQLString & " [Quantidade Estoque]>0  and "
            End If

            SQLString = SQLString & SelecaoLojas

            ' The finished SQL text goes to Grava_Arquivo_Texto before execution. If
            ' CarregaGridTotalLocal reports failure, the progress picture is hidden and Filtrar
            ' returns False.
            Grava_Arquivo_Texto("c:\ms\misterchefnet\comando.txt", SQLString)
            If Not CarregaGridTotalLocal(ConexaoFuncoesDados, GridControl1, SQLString, UsarCLS.TemWEB) Then
                PbAguarde.Visible = False
                Cursor = Cursors.Default
                Exit Function
            End If
            Cursor = Cursors.Default

            ' An empty result only informs the user. The run still counts as successful.
            If GridView2.DataRowCount = 0 Then
                MsgBox("Nenhum registro foi encontrado.", vbOKOnly + vbInformation, UsarCLS.paf_nome)
            End If

            ' The wait indicator is hidden here, on the failed-load exit above and in the error
            ' handler. The early exits above reset the cursor.
            Filtrar = True
            PbAguarde.Visible = False
            Cursor = Cursors.Default
            Application.DoEvents()
        Catch ex As Exception
            PbAguarde.Visible = False
            UsarCLS.MontaMsgErro(ex.Message, True) : UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function

    Private Sub PbMenuFim_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuFim.Click
        Try
            ' The menu button and the Escape key both close the form through FechaTela.
            FechaTela()
        Catch ex As Exception
        End Try
    End Sub
    ' Teclas do sistema ----------------------------------------------------------
    Private Sub FRM_Bloqueio2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            ' Only Escape is handled here. Other keys pass through untouched.
            If e.KeyCode = Keys.Escape Then
                FechaTela()
                e.Handled = False
            End If
        Catch ex As Exception
        End Try
    End Sub
    '------------------------------------------------------------------------------

    ' Fecha tela
    Private Sub FechaTela()
        Try
            ' LimpaCampos runs before Close, keeping the same cleanup path for every way of
            ' leaving the form.
            LimpaCampos()
            Me.Close()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub PbMenuOperacoes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub FRM_RelatorioEstoqueGeral_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Closing from Load when PageLoad returns False keeps the form from staying open after a
        ' failed preparation.
        If Not PageLoad() Then
            Me.Close() : Exit Sub
        End If

        Application.DoEvents()
    End Sub


    Private Sub PanelControl1_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PanelControl1.Paint
    End Sub
    Private Sub GridControl2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Public Sub LimpaProdutos()

        ' Drops the loaded rows. The grouping set on GridView2 is left as it is.
        GridControl1.DataSource = Nothing

    End Sub
    Private Sub GridView1_RowUpdated(ByVal sender As System.Object, ByVal e As DevExpress.XtraGrid.Views.Base.RowObjectEventArgs)
    End Sub


    Private Sub GridView2_EndGrouping(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GridView2.EndGrouping
        ' Whenever grouping finishes, as after ConfiguraFornecedor, every group is expanded so the
        ' product rows stay visible.
        GridView2.ExpandAllGroups()
    End Sub

    Private Sub GridView5_EndGrouping(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GridView5.EndGrouping
        ' The store grid is expanded the same way after grouping. Right clicks later collapse or
        ' expand it through ExpandirLojas.
        GridView5.ExpandAllGroups()
    End Sub

    Public Sub ImprimeProdutos()
        ' Nothing is built or previewed for an empty grid; the user only gets a message.
        If (GridView2.DataRowCount = 0) Then
            MsgBox("Não existem dados !", vbOKOnly + vbInformation, UsarCLS.paf_nome)
            Exit Sub
        End If

        Cursor.Current = Cursors.WaitCursor

        Try


            ' The link prints GridControl1 as it is currently laid out, so groups, hidden columns
            ' and ChkPreco and Inventário choices carry into the printout.
            Dim link1 As New PrintableComponentLink(New PrintingSystem)
            link1.Component = Me.GridControl1

            ' These shared fields are assigned before CreateDocument, which raises
            ' CreatePageHeaderArea. Link_CreatePageHeaderArea therefore runs while they hold this
            ' report's title, blank dates and the picture from PictureBox1.
            TituloRelatorio = "Estoque"
            arzDataUmRelatorio = ""
            arzDataDoisRelatorio = ""

            AddHandler link1.CreatePageHeaderArea, AddressOf Link_CreatePageHeaderArea
            Dim footerArea As New PageFooterArea()
            ' [Page #] and [Pages #] are DevExpress placeholders filled per page. The header slot
            ' of PageHeaderFooter is Nothing because the header is drawn by the event handler
            ' instead.
            footerArea.Content.Add("Página [Page #] of [Pages #]")
            footerArea.LineAlignment = BrickAlignment.Far
            Dim hfs As New PageHeaderFooter(Nothing, footerArea)
            Figura = CType(PictureBox1.Image, System.Drawing.Bitmap)
            link1.PageHeaderFooter = hfs

            ' The larger top margin leaves room for that custom header area above the grid.
            link1.Margins.Bottom = 70
            link1.Margins.Top = 110
            link1.CreateDocument()

            ' The preview dialog is modal, so the printing system and the link are disposed only
            ' after the user closes it.
            link1.ShowPreviewDialog()
            link1.PrintingSystem.Dispose()
            link1.Dispose()


        Catch ex As Exception
            MsgBox("Erro: " & ex.Message)
        End Try
        Cursor.Current = Cursors.Default
    End Sub

    Private Sub FRM_RelatorioEstoqueGeral_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        Try
        Catch ex As Exception
        End Try
    End Sub

    Public Sub ConfiguraFornecedor()
        ' Loaded rows are cleared first: only the supplier query returns the Fornecedor column, so
        ' a result loaded for one grouping is never shown under the other.
        PbAguarde.Visible = True
        Cursor = Cursors.WaitCursor
        Application.DoEvents()

        GridControl1.DataSource = Nothing



        ' With suppliers the groups nest Fornecedor, then Grupo, then Subgrupo. Without them they
        ' nest Grupo, then Subgrupo. ClearGrouping runs before the GroupIndex values are set, so
        ' the indexes always start again from 0.
        If ChkFornecedor.Checked Then
            ColFornecedor.Visible = True
            GridView2.ClearGrouping()
            ColFornecedor.GroupIndex = 0
            ColFornecedor.Group()


            ColGrupo.GroupIndex = 1
            ColGrupo.Group()

            ColSubgrupo.GroupIndex = 2
            ColSubgrupo.Group()
            ' Fornecedor and Subgrupo are hidden. ShowGroupedColumns set to False keeps grouped
            ' columns out of the row area. The code, product, quantity and purchase price columns
            ' are locked in place, and the purchase price cannot be filtered.
            ColFornecedor.Visible = False
            ColSubgrupo.Visible = False
            ColCodigo.OptionsColumn.AllowMove = False
            ColProduto.OptionsColumn.AllowMove = False
            ColQuantidade.OptionsColumn.AllowMove = False
            ColPrecoCompra.OptionsColumn.AllowMove = False
            ColPrecoCompra.OptionsFilter.AllowFilter = False


            GridView2.OptionsView.ShowGroupedColumns = False
            GridView2.RefreshData()
        Else
            ' Fornecedor is ungrouped and hidden before ClearGrouping. Grupo then takes level 0,
            ' so the report starts at product groups.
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
            ColQuantidade.OptionsColumn.AllowMove = False
            ColPrecoCompra.OptionsColumn.AllowMove = False
            ColPrecoCompra.OptionsFilter.AllowFilter = False

            GridView2.OptionsView.ShowGroupedColumns = False
            GridView2.RefreshData()
        End If

        PbAguarde.Visible = False
        Cursor = Cursors.Default
        Application.DoEvents()
    End Sub

    Private Sub GridView5_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GridView5.MouseDown

        Try
            ' ExpandirLojas remembers the last right-click direction. Each right click flips it
            ' and collapses or expands all store groups to match.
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
    Public Function VerificaUmaLojaSelecionada() As Boolean
        ' Counts marked rows by their display text. With two or more it clears MarcarTodos,
        ' unmarks every row through ClickadoLoja, warns the user and drops the loaded report,
        ' returning False. Zero or one marked row returns True, leaving the empty case to Filtrar.
        Dim Lojas As Integer
        Lojas = 0
        VerificaUmaLojaSelecionada = False

        For I = 0 To GridView5.DataRowCount - 1
            If GridView5.GetRowCellDisplayText(I, "Marcar") = "Checked" Then
                Lojas = Lojas + 1
            End If
        Next
        If Lojas >= 2 Then
            MarcarTodos = False
            Call ClickadoLoja(False)
            MsgBox("É permitido apenas uma loja por vez.", vbOKOnly + vbInformation, UsarCLS.paf_nome)
            GridControl1.DataSource = Nothing
        Else
            VerificaUmaLojaSelecionada = True
        End If
    End Function
    Private Sub GridView5_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView5.Click
        ' Runs on every click in the store grid, so a second marked store is rejected straight
        ' away.
        VerificaUmaLojaSelecionada()
    End Sub

    Private Sub chkMarcado_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkMarcado.CheckedChanged
        Try
            ' Marks or unmarks every store. With two or more stores, a full marking is undone by
            ' the next grid click or Filtrar run through VerificaUmaLojaSelecionada.
            If chkMarcado.Checked Then
                Call ClickadoLoja(True)
            Else
                Call ClickadoLoja(False)
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub ClickadoLoja(ByVal Value As Boolean)
        Try
            ' Writes the value into the Marcar cell of every data row. Any exception is swallowed.
            For I = 0 To GridView5.DataRowCount - 1
                GridView5.SetRowCellValue(I, "Marcar", Value)
            Next
        Catch ex As Exception
        End Try
    End Sub

    Private Sub ChkFornecedor_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkFornecedor.CheckedChanged
        ' Regrouping clears the loaded rows, so Filtrar must run again after this box changes.
        ConfiguraFornecedor()
    End Sub

    Private Sub ChkProcessados_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkProcessados.CheckedChanged
        ' Processados and Insumos exclude each other. Checking either one also clears ChkPreco,
        ' whose handler shows the price columns again.
        If ChkProcessados.Checked Then
            ChkInsumos.Checked = False
            ChkPreco.Checked = False
        End If
    End Sub

    Private Sub ChkInsumos_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkInsumos.CheckedChanged
        If ChkInsumos.Checked Then
            ChkProcessados.Checked = False
            ChkPreco.Checked = False
        End If
    End Sub

    Private Sub ChkPreco_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkPreco.CheckedChanged
        ' Hides or shows the sale price, purchase price and Valor columns together. Nothing is
        ' re-queried.
        If ChkPreco.Checked Then
            ColPrecoVenda.Visible = False
            ColPrecoCompra.Visible = False
            ColValor.Visible = False
        Else
            ColPrecoVenda.Visible = True
            ColPrecoCompra.Visible = True
            ColValor.Visible = True
        End If
    End Sub

    Private Sub chkInventario_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkInventario.CheckedChanged
        ' ChkPreco is cleared first because its handler makes the price columns visible, and the
        ' hiding below has to come after it to take effect. Unchecking restores the columns but
        ' keeps purchase price and Valor hidden while ChkPreco is checked.
        If chkInventario.Checked Then
            ChkPreco.Checked = False
            ColPrecoVenda.Visible = False
            ColPrecoCompra.Visible = False
            ColQtdeMinima.Visible = False
            ColQtdeCompra.Visible = False
            ColValor.Visible = False
        Else
            ColPrecoVenda.Visible = True
            ColPrecoCompra.Visible = Not ChkPreco.Checked
            ColValor.Visible = Not ChkPreco.Checked
            ColQtdeCompra.Visible = True
            ColQtdeMinima.Visible = True
        End If
    End Sub

    Private Sub btFiltrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btFiltrar.Click
        ' The return value is ignored. Messages and cursor handling happen inside Filtrar.
        Filtrar()
    End Sub

    ' Exporta relatorio para Excel
    Private Sub PbMenuExportaExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuExportaExcel.Click
        Try
            ' Every export first refuses an empty grid.
            If GridView2.DataRowCount = 0 Then
                MsgBox("Não existem dados !", vbOKOnly + vbInformation, UsarCLS.paf_nome)
                Exit Sub
            End If
            ' The Excel export receives the grid control, while the HTML and TXT exports below
            ' receive the view. On a failure the cursor is only reset.
            ExportaRelatoriosExcel(GridControl1, "C:\Ms\MisterChefNet\Relatorios\", "RelatoriosEstoque.xls", "Arquivos Excel (*.xls)|*.xls")
        Catch ex As Exception
            Cursor = Cursors.Default
        End Try
    End Sub

    ' Exporta relatorio para Pagina WEB (Html)
    Private Sub PbMenuExportaHTML_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuExportaHTML.Click
        If GridView2.DataRowCount = 0 Then
            MsgBox("Não existem dados !", vbOKOnly + vbInformation, UsarCLS.paf_nome)
            Exit Sub
        End If

        Try
            ExportaRelatoriosHTML(GridView2, "C:\Ms\MisterChefNet\Relatorios\", "RelatoriosEstoque.html", "Arquivos Texto (*.html)|*.html")
        Catch ex As Exception
            Cursor = Cursors.Default
        End Try
    End Sub

    ' Exporta relatorio para TXT (Bloco de notas)
    Private Sub PbMenuExportaTXT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuExportaTXT.Click
        If GridView2.DataRowCount = 0 Then
            MsgBox("Não existem dados !", vbOKOnly + vbInformation, UsarCLS.paf_nome)
            Exit Sub
        End If

        Try
            ExportaRelatoriosTXT(GridView2, "C:\Ms\MisterChefNet\Relatorios\", "RelatoriosEstoque.txt", "Arquivos Texto (*.txt)|*.txt", "", True)
        Catch ex As Exception
            Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub PbMenuImprime_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuImprime.Click
        ' Printing uses the same rows and layout the user sees in the grid.
        ImprimeProdutos()
    End Sub

End Class
