' Builds a daily report of delivered purchase items for a date range and a set of stores, and
' shows it in a grid that can be printed or exported. On load the date fields are reset to today
' and the store list is loaded (multi-store licence only). The store checkboxes are then reset
' through MarcaDesmarca. Filtrar checks the period, turns the checked stores into a SQL condition
' and builds a query over delivered purchase orders left-joined with stock. It loads the result
' into GridControl1. Print and export act only when GridView2 has rows, and changing some filter
' checkboxes clears the previous result.
#Region "Opçoes"
Option Strict Off
Option Explicit On
#End Region

Partial Public Class FRM_RelatorioComprasProdutosDiarias
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Returns True only when every step finishes without an exception; the Load handler closes the
    ''' form when this returns False, so any failure here aborts opening the form.
    ''' </summary>
    Private Function PageLoad() As Boolean
        Dim Retorno As Boolean = False
        UsarCLS.RotinaErro = "PageLoad1"
        Try
            UsarCLS.FormularioProgramaErro = "Relatorio Compras Produtos"
            UsarCLS.ExeProgramaErro = "SelleRio Office"
            LimpaCampos()
            Me.Cursor = Cursors.WaitCursor
            ' The date fields stay disabled while the store grid is being filled and are
            ' re-enabled afterwards, so the period cannot be edited mid-load.
            txtDataFim.Enabled = False
            txtDataInicio.Enabled = False
            If Licenca_Multilojas = True Then
                CarregaLojasRelatorios(GridControlLojas)
            Else
                ' With a single-store licence the store panel is hidden, and Filtrar falls back to
                ' UsarCLS.ConfigLoja instead of reading GridView5.
                OutlookPanelLojas.Visible = False
            End If
            txtDataFim.Enabled = True
            txtDataInicio.Enabled = True
            ' Called once at load, so every store row gets the current MarcarTodos value and the
            ' flag and button caption flip for the next click.
            MarcaDesmarca()
            ConfiguraFornecedor()
            Me.Cursor = Cursors.Default
            Retorno = True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
        Return Retorno
    End Function

    Private Sub LimpaCampos()
        Try
            ' With Option Strict Off the short date string is converted back to a DateTime, so the
            ' field holds today with no time part.
            txtDataInicio.DateTime = Now.ToShortDateString
            txtDataFim.DateTime = Now.ToShortDateString
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Returns True whenever the query ran, even with zero rows; returns False on an invalid
    ''' period, no store selected, a failed grid load or an exception.
    ''' </summary>
    Private Function Filtrar() As Boolean
        Dim Retorno As Boolean = False
        UsarCLS.RotinaErro = "ModoCarregamentoGrade1"
        Dim Linha As Integer
        Dim Cabeca As String
        Dim Corpo As String
        Dim Comando As String
        Try
            Me.Cursor = Cursors.WaitCursor
            If UsarCLS.VerificaPeriodoValido(txtDataInicio.Text, Me.txtDataFim.Text) = False Then
                Me.Cursor = Cursors.Default
                txtDataInicio.Focus()
                ' Exit Function here leaves Retorno False and skips the wait indicator, which is
                ' not yet shown.
                Exit Function
            End If

            SelecaoLojasC = ""
            SelecaoLojas = ""
            If Licenca_Multilojas = True Then
                ' A row counts as selected only when the display text of its Marcar cell is
                ' exactly "Checked".
                For Linha = 0 To GridView5.DataRowCount - 1
                    If GridView5.GetRowCellDisplayText(Linha, "Marcar") = "Checked" Then
                        If SelecaoLojasC = "" Then
                            SelecaoLojasC = "(C.Loja =" & GridView5.GetRowCellDisplayText(Linha, "Código Loja")
                        Else
                            SelecaoLojasC &= " or C.Loja =" & GridView5.GetRowCellDisplayText(Linha, "Código Loja")
                        End If
                    End If
                Next Linha
            Else
                SelecaoLojasC = "(C.Loja =" & UsarCLS.ConfigLoja
            End If
            ' The selection can be empty only in multi-store mode when no row is checked, because
            ' the single-store branch always writes a condition.
            If SelecaoLojasC = "" Then
                Me.Cursor = Cursors.Default
                MsgBox("Escolha alguma loja !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                GridControlLojas.Focus()
                Exit Function
            End If
            ' The closing parenthesis is added only after the empty check. For example, stores 1
            ' and 3 checked give "(C.Loja =1 or C.Loja =3)".
            SelecaoLojasC &= ")"
            ' The query never aliases the table as C, so the prefix is rewritten to the full table
            ' name. The example becomes "([Pedidos Compras Entregues].Loja =1 or [Pedidos Compras
            ' Entregues].Loja =3)". Qualifying the column is needed because Estoque also has a
            ' Loja column.
            SelecaoLojas = Replace(SelecaoLojasC, "C.", "[Pedidos Compras Entregues].")

            PbAguarde.Visible = True
            Me.Cursor = Cursors.WaitCursor
            ' DoEvents lets the wait picture and cursor paint before the query blocks the UI
            ' thread.
            Application.DoEvents()

            arzDataUmRelatorio = Formata_Data_Dados_ST(txtDataInicio.Text)
            arzDataDoisRelatorio = Formata_Data_Dados_ST(txtDataFim.Text)

            ' The left join keeps delivered items that have no stock row for that product and
            ' store; their name then shows as PRODUTO DELETADO. Valor is delivered quantity times
            ' price, e.g. 4 units at 2.50 gives 10.00.
            Cabeca = "[Pedidos Compras Entregues].[Data Entrega]," & _
                     "[Pedidos Compras Entregues].[Código Produto]," & _
                     "ISNULL([Nome Produto], 'PRODUTO DELETADO') [Nome Produto]," & _
                     "[Unidade Compra]," & _
                     "[Pedidos Compras Entregues].Grupo," & _
                     "[Pedidos Compras Entregues].Subgrupo," & _
                     "[Pedidos Compras Entregues].Fornecedor," & _
                     "([Quantidade Entregue]) 'Quantidade',([Quantidade Entregue]*preço) 'Valor' "
            Corpo = ""
            Comando = ""
            Comando &= "select  " & Cabeca

            Comando &= " From [Pedidos Compras Entregues] "
            Comando &= " LEFT OUTER JOIN"
            Comando &= " Estoque ON [Pedidos Compras Entregues].[Código Produto] = Estoque.[Código Produto] AND [Pedidos Compras Entregues].Loja = Estoque.Loja"
            Comando &= " Where Deletado = 0 AND "
            ' A bonus filter is added only when exactly one of the two boxes is checked; both
            ' checked or both unchecked add no condition. Each fragment ends with "and" so the
            ' next one can be appended.
            If ChkBonificados.Checked = True And _
               ChkNaoBonificados.Checked = False Then
                Comando &= " Bonificado=1 and "
            ElseIf ChkBonificados.Checked = False And ChkNaoBonificados.Checked = True Then
                Comando &= " Bonificado=0 and "
            End If
            ' Both date bounds are inclusive and are pasted in as the text returned by
            ' Formata_Data_Dados_ST; the store condition is appended last, with no trailing "and".
            Comando &= "  Deletado=0 and [Data Entrega] >= " & arzDataUmRelatorio & " AND [Data Entrega] <= " & arzDataDoisRelatorio & " and " & SelecaoLojas

            ' The full query text is written to a file before it runs.
            Grava_Arquivo_Texto("c:\ms\sellerionet\comando.txt", Comando)

            ' On a failed load the wait indicator is hidden here, because the lines after this
            ' branch are skipped.
            If CarregaGridTotalLocal(ConexaoFuncoesDados, GridControl1, Comando, UsarCLS.TemWEB) = False Then
                PbAguarde.Visible = False
                Me.Cursor = Cursors.Default
                Exit Function
            End If

            Me.Cursor = Cursors.Default

            ' GridView2 is the view used for row counts throughout this form; an empty result only
            ' shows a message and still returns True.
            If GridView2.DataRowCount = 0 Then
                MsgBox("Nenhum registro foi encontrado.", MsgBoxStyle.Information, UsarCLS.paf_nome)
                txtDataInicio.Focus()
            End If

            Retorno = True
            PbAguarde.Visible = False
            Me.Cursor = Cursors.Default
            Application.DoEvents()

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
        Return Retorno
    End Function

    Private Sub PbMenuFim_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuFim.Click
        Try
            FechaTela()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Escape anywhere on the form closes it through FechaTela.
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
    ''' Resets the dates before closing; any exception from either step is silently ignored.
    ''' </summary>
    Private Sub FechaTela()
        Try
            LimpaCampos()
            Me.Close()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub PbMenuOperacoes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuOperacoes.Click

    End Sub

    ''' <summary>
    ''' A False from PageLoad closes the form straight away instead of leaving a half-initialised
    ''' screen open.
    ''' </summary>
    Private Sub FRM_RelatorioComprasProdutosDiarias_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If PageLoad() = False Then
            Me.Close()
            Exit Sub
        End If
        Application.DoEvents()
    End Sub

    Private Sub PanelControl1_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PanelControl1.Paint

    End Sub

    Private Sub GridControl2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Clears only the result grid; the store selection and dates are kept.
    ''' </summary>
    Public Sub LimpaProdutos()
        GridControl1.DataSource = Nothing
    End Sub

    ''' <summary>
    ''' Regrouping the result view always re-expands every group, so no rows stay hidden after the
    ''' user changes grouping.
    ''' </summary>
    Private Sub GridView2_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView2.EndGrouping
        GridView2.ExpandAllGroups()
    End Sub

    Private Sub btFiltrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btFiltrar.Click
        Filtrar()
    End Sub

    Private Sub GridView5_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView5.EndGrouping
        GridView5.ExpandAllGroups()
    End Sub

    ''' <summary>
    ''' Refuses to print an empty result. Otherwise it builds a preview from GridControl1 with a
    ''' page-number footer, and sets the shared title, dates and picture before the document is
    ''' created.
    ''' </summary>
    Public Sub ImprimeProdutos()
        If GridView2.DataRowCount = 0 Then
            MsgBox("Não existem dados !", MsgBoxStyle.Information, UsarCLS.paf_nome)
            Exit Sub
        End If

        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
        Try
            Dim compositeLink As New DevExpress.XtraPrinting.PrintableComponentLink(New DevExpress.XtraPrinting.PrintingSystem())
            compositeLink.Component = GridControl1
            TituloRelatorio = "Compra de produtos dárias"
            ' This overwrites the SQL-formatted dates set by Filtrar with the raw field text;
            ' Filtrar reformats them on each run, so the order of the two calls does not matter.
            arzDataUmRelatorio = txtDataInicio.Text
            arzDataDoisRelatorio = txtDataFim.Text
            AddHandler compositeLink.CreatePageHeaderArea, AddressOf Link_CreatePageHeaderArea
            Dim pageFooterArea1 As New DevExpress.XtraPrinting.PageFooterArea()
            ' [Page #] is replaced with the page number and [Pages #] with the total page count.
            pageFooterArea1.Content.Add("Página [Page #] of [Pages #]")
            pageFooterArea1.LineAlignment = DevExpress.XtraPrinting.BrickAlignment.Near
            Dim phfBuilt As New DevExpress.XtraPrinting.PageHeaderFooter(Nothing, pageFooterArea1)
            Figura = PictureBox1.Image
            compositeLink.PageHeaderFooter = phfBuilt
            compositeLink.Margins.Bottom = 70
            compositeLink.Margins.Top = 110
            compositeLink.CreateDocument()
            compositeLink.ShowPreviewDialog()
            ' ShowPreviewDialog is modal, so the printing system and link are disposed only after
            ' the preview window closes.
            compositeLink.PrintingSystem.Dispose()
            compositeLink.Dispose()
        Catch ex As Exception
            MsgBox("Erro: " & ex.Message)
        End Try
        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
    End Sub

    Private Sub FRM_RelatorioComprasProdutosDiarias_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        Try
            ' This acts on the first paint only, so focus starts on the start date.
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

    Sub MarcaDesmarca()
        Dim Contar As Integer
        For Contar = 0 To GridView5.DataRowCount - 1
            GridView5.SetRowCellValue(Contar, "Marcar", MarcarTodos)
        Next Contar
        If MarcarTodos = True Then
            btMarcarTodos.Text = "Desmarcar todos"
            MarcarTodos = False
        Else
            btMarcarTodos.Text = "Marcar todos"
            MarcarTodos = True
        End If
    End Sub

    Private Sub PbMenuImprimeProdutos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuImprimeProdutos.Click
        ImprimeProdutos()
    End Sub

    Private Sub txtDataInicio_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub PowerButton7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PowerButton7.Click

    End Sub

    Private Sub ChkPeriodo_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub ChkFornecedor_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkFornecedor.CheckedChanged
        ConfiguraFornecedor()
    End Sub

    ''' <summary>
    ''' Only clears the result grid, so a changed filter cannot leave stale rows on screen; the user
    ''' must run Filtrar again.
    ''' </summary>
    Sub ConfiguraFornecedor()
        PbAguarde.Visible = True
        Me.Cursor = Cursors.WaitCursor
        Application.DoEvents()
        GridControl1.DataSource = Nothing

        PbAguarde.Visible = False
        Me.Cursor = Cursors.Default
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' The Excel export receives the grid control, while the TXT and HTML exports below receive
    ''' GridView2; all three refuse to run on an empty result.
    ''' </summary>
    Private Sub PbMenuExportarExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuExportarExcel.Click
        Try
            If GridView2.DataRowCount = 0 Then
                MsgBox("Não existem dados !", MsgBoxStyle.Information, UsarCLS.paf_nome)
                Exit Sub
            End If
            ExportaRelatoriosExcel(GridControl1, "C:\Ms\SelleRioNet\Relatorios\", "RelatoriosCompraProdutos.xls", "Arquivos Excel (*.xls)|*.xls")
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Sub

    Private Sub PbMenuExportarTXT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuExportarTXT.Click
        If GridView2.DataRowCount = 0 Then
            MsgBox("Não existem dados !", MsgBoxStyle.Information, UsarCLS.paf_nome)
            Exit Sub
        End If
        Try
            ExportaRelatoriosTXT(GridView2, "C:\Ms\SelleRioNet\Relatorios\", "RelatoriosCompraProdutos.txt", "Arquivos Texto (*.txt)|*.txt", "", True)
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Sub

    Private Sub PbMenuExportarHtml_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuExportarHtml.Click
        If GridView2.DataRowCount = 0 Then
            MsgBox("Não existem dados !", MsgBoxStyle.Information, UsarCLS.paf_nome)
            Exit Sub
        End If
        Try
            ExportaRelatoriosHTML(GridView2, "C:\Ms\SelleRioNet\Relatorios\", "RelatoriosCompraProdutos.html", "Arquivos Texto (*.html)|*.html")
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Sub


    Private Sub ChkBonificados_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkBonificados.CheckedChanged
        ConfiguraFornecedor()
    End Sub

    Private Sub GridControlLojas_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GridControlLojas.Click

    End Sub

    Private Sub GridView5_MasterRowCollapsed(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.CustomMasterRowEventArgs) Handles GridView5.MasterRowCollapsed

    End Sub

    ''' <summary>
    ''' A right click toggles all store groups between collapsed and expanded, with ExpandirLojas
    ''' remembering the last state.
    ''' </summary>
    Private Sub GridView5_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GridView5.MouseDown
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

End Class
