' Builds a report of delivered purchase-order items for a date range and a set of stores, shows it
' as a grouped grid, and prints or exports it. On load both dates are set to today and, depending
' on Licenca_Multilojas, the store grid is filled and checked or the store column and panel are
' hidden. Filtrar reads the period and the checked stores, stores date and store tags that the
' print title and export file names reuse, regroups the grid through AjustaGrid and runs a SELECT
' joining delivered items with stock rows of the same product and store. The print and export
' handlers stop while the result grid has no rows, so Filtrar has to run first, and toggling the
' bonus checkbox empties the result again.
Imports System.Data.SqlClient
Imports Pelvatra.PowerTouch
Imports FuncoesDados
Imports DevExpress.Utils
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraGrid.Views.Grid
Imports System.Drawing.Printing
Imports Stimulsoft.Report
Imports TalraRel.FuncoesEstoque
Imports FuncoesCompras

Partial Public Class FRM_RelatorioComprasProdutosPedidoEntregue
    Inherits DevExpress.XtraEditors.XtraForm

#Region " Windows Form Designer generated code "

#End Region

#Region "Variaveis"

#End Region

#Region "Page Load"
    ''' <summary>
    ''' Closes the form at once when PageLoad reports failure; any exception raised here is
    ''' swallowed.
    ''' </summary>
    Private Sub FRM_RelatorioComprasProdutosPedidoEntregue_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            If PageLoad() = False Then
                Me.Close()
                Exit Sub
            End If
            ' Lets queued window messages run before the load handler returns.
            System.Windows.Forms.Application.DoEvents()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Returns True only when every setup step completes; on an exception it shows and records the
    ''' message through UsarCLS and returns False, which makes the Load handler close the form.
    ''' </summary>
    Private Function PageLoad() As Boolean
        Dim Retorno As Boolean = False
        UsarCLS.RotinaErro = "PageLoad"
        Try
            UsarCLS.FormularioProgramaErro = "Relatorio de Pedidos Entregues"
            UsarCLS.ExeProgramaErro = "SelleRio Office"
            LimpaTxtTela()

            Cursor = Cursors.WaitCursor
            ' The date editors stay disabled while the store list is loaded and are enabled again
            ' once the store setup is done.
            txtDataFim.Enabled = False
            txtDataInicio.Enabled = False
            ' With the multi-store license the store column becomes the first grouping level and
            ' the store grid is filled; without it the grouping is removed, the store panel is
            ' hidden and Filtrar uses the configured store instead.
            If Licenca_Multilojas Then
                ColLoja.GroupIndex = 0
                ColLoja.Visible = True
                CarregaLojasRelatorios(GridControlLojas)
            Else
                ColLoja.GroupIndex = -1
                ColLoja.Visible = False
                OutlookPanelLojas.Visible = False

            End If
            txtDataFim.Enabled = True
            txtDataInicio.Enabled = True

            ' Applies the current ArmazenaMarcado value to every store row and then flips it, so
            ' the button's next click does the opposite.
            MarcandoGradeLoja()

            Cursor = Cursors.Default
            Retorno = True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
        Return Retorno
    End Function

    ''' <summary>
    ''' ToShortDateString turns today into text, and assigning that text back to DateTime drops the
    ''' time, so both editors start at midnight of today.
    ''' </summary>
    Private Sub LimpaTxtTela()
        Try
            txtDataInicio.DateTime = Now.ToShortDateString
            txtDataFim.DateTime = Now.ToShortDateString

        Catch ex As Exception

        End Try
    End Sub
#End Region

#Region "Filtro"
    Private Sub btFiltrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btFiltrar.Click
        Try
            Filtrar()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Returns True once the query has run, even when it finds no rows; an invalid period, no
    ''' checked store or a failed load all return False.
    ''' </summary>
    Private Function Filtrar() As Boolean
        Dim Retorno As Boolean = False
        UsarCLS.RotinaErro = "Filtrar"
        Try
            Dim sSql, DataInicio, DataFim As String
            Dim I As Integer

            ' An invalid period moves focus back to the start date and leaves the grid untouched.
            If UsarCLS.VerificaPeriodoValido(txtDataInicio.Text, txtDataFim.Text) = False Then
                FuncoesDados.LimpaeFoco(txtDataInicio, False)
                Exit Function
            End If

            ' Both store conditions are built by concatenation, so they are emptied first to keep
            ' a previous run's stores from being added again.
            SelecaoLojaC = ""
            SelecaoLoja = ""

            ' AjustaGrid clears the old data and rebuilds grouping and column layout before the
            ' query, so the current ChkDetalhado state is applied to the new result.
            AjustaGrid()
            Cursor = Cursors.WaitCursor

            ' Single store: the condition uses the configured store and the store tag is "LJ" plus
            ' a two-digit code, e.g. store 3 gives "LJ03".
            If Licenca_Multilojas = False Then
                SelecaoLojaC = "(C.Loja = " & UsarCLS.ConfigLoja
                ArmazenaLojaExporta = "LJ" & CDbl(UsarCLS.ConfigLoja).ToString("00")
            Else
                ' Every store row whose Marcar cell displays "Checked" is OR-ed into the
                ' condition; with stores 1 and 12 checked the result is "(C.Loja = 1 OR C.Loja =
                ' 12" and the tag "LJ01-12".
                For I = 0 To GridView5.DataRowCount - 1
                    If GridView5.GetRowCellDisplayText(I, "Marcar") = "Checked" Then
                        If SelecaoLojaC = "" Then
                            SelecaoLojaC = "(C.Loja = " & GridView5.GetRowCellDisplayText(I, "Código Loja")
                            ArmazenaLojaExporta = "LJ" & CDbl(GridView5.GetRowCellDisplayText(I, "Código Loja")).ToString("00")
                        Else
                            SelecaoLojaC = SelecaoLojaC & " OR C.Loja = " & GridView5.GetRowCellDisplayText(I, "Código Loja")
                            ArmazenaLojaExporta = ArmazenaLojaExporta & "-" & CDbl(GridView5.GetRowCellDisplayText(I, "Código Loja")).ToString("00")
                        End If
                    End If
                Next
            End If

            ' No checked store: the user is told to choose one and focus goes to the store grid.
            If SelecaoLojaC = "" Then
                MontaMsgBox("Escolha uma loja !", 2, UsarCLS.paf_nome)
                FuncoesDados.LimpaeFoco(GridControlLojas, False)
                Exit Function
            End If

            ' The closing parenthesis is only added once at least one store is known, completing
            ' e.g. "(C.Loja = 1 OR C.Loja = 12)".
            SelecaoLojaC = SelecaoLojaC & ")"

            ' The date texts are kept for later use; the date tag is "DT", the start date without
            ' slashes, "a", then the end date without slashes.
            arzDataUmRelatorio = txtDataInicio.Text
            arzDataDoisRelatorio = txtDataFim.Text
            ArmazenaDataExporta = "DT" & Replace(txtDataInicio.Text, "/", "") & "a" & Replace(txtDataFim.Text, "/", "")

            ' The query aliases the delivered-items table as P, so the "C." prefix is swapped for
            ' "P." while SelecaoLojaC keeps its own form.
            SelecaoLoja = Replace(SelecaoLojaC, "C.", "P.")

            Cursor = Cursors.WaitCursor
            PbAguarde.Visible = True
            System.Windows.Forms.Application.DoEvents()

            ' The date texts are converted by Formata_Data_Dados_ST into the form that is inserted
            ' directly into the WHERE clause.
            DataInicio = Formata_Data_Dados_ST(txtDataInicio.Text)
            DataFim = Formata_Data_Dados_ST(txtDataFim.Text)

            ' Delivered quantity and product total are renamed Quantidade and Valor; the product
            ' name and purchase unit come from the stock table.
            sSql = "SELECT " & vbCrLf
            sSql += vbTab & "P.[Loja]," & vbCrLf
            sSql += "    P.[Data Entrega]," & vbCrLf
            sSql += "    P.[Nº Pedido]," & vbCrLf
            sSql += "    P.[NF]," & vbCrLf
            sSql += "    P.[Fornecedor]," & vbCrLf
            sSql += "    P.[Código Produto]," & vbCrLf
            sSql += "    E.[Nome Produto]," & vbCrLf
            sSql += "    P.[Quantidade Entregue] 'Quantidade'," & vbCrLf
            sSql += "    E.[Unidade Compra]," & vbCrLf
            sSql += "    P.Preço," & vbCrLf
            sSql += "    P.[Valor Total Produtos] 'Valor'," & vbCrLf
            sSql += "    P.[CFOP]," & vbCrLf
            sSql += "    P.[CST]," & vbCrLf


            sSql += "    P.[Alíquota ICMS]," & vbCrLf
            sSql += "    P.[Tributo ICMS]," & vbCrLf

            sSql += "    P.[Base Calculo ICMS]," & vbCrLf
            sSql += " " & vbTab & "P.[Valor ICMS]," & vbCrLf

            sSql += " " & vbTab & "P.[Base Calculo ICMS ST]," & vbCrLf
            sSql += " " & vbTab & "P.[Valor ICMS ST]," & vbCrLf

            sSql += "    P.[Valor Frete]," & vbCrLf
            sSql += " " & vbTab & "P.[Valor Seguro]," & vbCrLf
            sSql += " " & vbTab & "P.[Valor Desconto]," & vbCrLf
            sSql += " " & vbTab & "P.[Valor Acrescimo]," & vbCrLf
            sSql += " " & vbTab & "P.[Valor IPI]," & vbCrLf
            sSql += " " & vbTab & "P.[Valor Total NF]," & vbCrLf

            sSql += " " & vbTab & "P.[Plano de Contas]," & vbCrLf
            sSql += " " & vbTab & "P.[Plano de Contas2] " & vbCrLf
            sSql += "FROM " & vbCrLf
            sSql += " " & vbTab & "[Pedidos Compras Entregues] P" & vbCrLf
            ' Inner join on product code and store, so a delivered item with no stock row for the
            ' same product in the same store is left out of the report.
            sSql += " INNER JOIN " & vbCrLf
            sSql += " " & vbTab & "Estoque E " & vbCrLf
            sSql += " ON " & vbCrLf
            sSql += " " & vbTab & "P.[Código Produto] = E.[Código Produto] AND " & vbCrLf
            sSql += " " & vbTab & "P.Loja = E.Loja " & vbCrLf
            sSql += " WHERE " & vbCrLf
            sSql += "    Deletado = 0 AND " & vbCrLf

            ' Checked, only bonus items are listed; unchecked, Bonificado is not filtered at all,
            ' so bonus and regular items both appear.
            If ChkBonificados.Checked Then
                sSql += "    Bonificado = 1  AND " & vbCrLf
            End If

            ' Both date bounds are inclusive; the store condition comes last, which is why each
            ' earlier condition line ends with AND.
            sSql += "    [Data Entrega] >= " & DataInicio & " AND " & vbCrLf
            sSql += "    [Data Entrega] <= " & DataFim & " AND " & vbCrLf
            sSql += "    " & SelecaoLoja & vbCrLf


            ' Writes the finished query text to a file before it is run.
            UsarCLS.GravaArquivoTexto("C:\Ms\Sellerionet\Comando.txt", sSql)

            ' Loads the result into GridControl1; on failure a message is shown and the function
            ' returns False, while Finally still restores the cursor and hides the wait indicator.
            If CarregaGridTotalLocal(ConexaoFuncoesDados, GridControl1, sSql, UsarCLS.TemWEB) = False Then
                MontaMsgBox("Erro ao carregar os dados do relatório !", 3, UsarCLS.paf_nome)
                Exit Function
            End If

            Cursor = Cursors.Default
            PbAguarde.Visible = False

            ' An empty result is reported and focus returns to the start date, but Retorno still
            ' becomes True.
            If GridView2.DataRowCount = 0 Then
                MontaMsgBox("Nenhum registro encontrado !", 2, UsarCLS.paf_nome)
                FuncoesDados.LimpaeFoco(txtDataInicio, False)
            End If

            GridView2.BestFitColumns()

            Retorno = True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        Finally

            ' Runs on every exit, including the early Exit Function paths, so the wait cursor and
            ' indicator never stay on.
            Cursor = Cursors.Default
            PbAguarde.Visible = False

        End Try
        Return Retorno

    End Function


#End Region

#Region "Botao Menu"
    Private Sub PbMenuFim_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuFim.Click
        Try
            CloseFRM()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Escape closes the form the same way as the exit button.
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
#End Region

#Region "Grid Events"
    ''' <summary>
    ''' After any regrouping all group rows are expanded, so every level of the report is shown
    ''' open.
    ''' </summary>
    Private Sub GridView2_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView2.EndGrouping
        Try
            GridView2.ExpandAllGroups()
        Catch ex As Exception

        End Try
    End Sub
    Private Sub GridView5_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView5.EndGrouping
        Try
            GridView5.ExpandAllGroups()
        Catch ex As Exception

        End Try
    End Sub
#End Region
#Region "Botao Impressao"
    Private Sub PbMenuImprime_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuImprime.Click
        Try
            PrintRelatorioFRM()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Prints only when the result grid has rows: wraps GridControl1 in a PrintableComponentLink,
    ''' lays it out in landscape with a page-number footer, shows the preview and then disposes the
    ''' printing system and the link.
    ''' </summary>
    Private Function PrintRelatorioFRM() As Boolean
        Dim Retorno As Boolean = False
        UsarCLS.RotinaErro = "PrintRelatorioFRM"
        Try
            If GridView2.DataRowCount = 0 Then
                MontaMsgBox("Lista sem dados !", 2, UsarCLS.paf_nome)
                Exit Function
            End If

            Cursor.Current = Cursors.WaitCursor

            Dim Link1 As New DevExpress.XtraPrinting.PrintableComponentLink(New DevExpress.XtraPrinting.PrintingSystem)
            Dim pageFooterArea1 As PageFooterArea
            Dim pageHeaderFooter1 As PageHeaderFooter


            Link1.Component = GridControl1

            'Linha 1
            If Licenca_Multilojas = False Then
                TituloRelatorio = "Pedidos Entregues por Data"
            Else
                ' In multi-store mode the store tag is appended to the title, e.g. "LJ01-12"
                ' becomes " Loja:01-12".
                TituloRelatorio = "Pedidos Entregues por Data" & Replace(ArmazenaLojaExporta, "LJ", " Loja:")

            End If

            ' The header is drawn by FuncoesDados.Link_CreatePageHeaderArea; TituloRelatorio and
            ' Figura are assigned before CreateDocument, which raises that event.
            AddHandler Link1.CreatePageHeaderArea, New DevExpress.XtraPrinting.CreateAreaEventHandler(AddressOf FuncoesDados.Link_CreatePageHeaderArea)

            'Linha 2
            pageFooterArea1 = New DevExpress.XtraPrinting.PageFooterArea()
            ' XtraPrinting fills [Page #] with the current page number and [Pages #] with the page total.
            pageFooterArea1.Content.Add("Página [Page #] of [Pages #]")
            pageFooterArea1.LineAlignment = DevExpress.XtraPrinting.BrickAlignment.Near
            ' No header content is passed, only the footer area.
            pageHeaderFooter1 = New DevExpress.XtraPrinting.PageHeaderFooter(Nothing, pageFooterArea1)

            Figura = PictureBox1.Image

            Link1.PageHeaderFooter = pageHeaderFooter1
            Link1.Margins.Bottom = 30
            Link1.Margins.Top = 50

            Link1.Landscape = True
            ' ShowPreviewDialog is modal, so the printing system and link are disposed only after
            ' the preview window is closed.
            Link1.CreateDocument()
            Link1.ShowPreviewDialog()
            Link1.PrintingSystem.Dispose()
            Link1.Dispose()
            Retorno = True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        Finally
            Cursor.Current = Cursors.Default
        End Try
        Return Retorno
    End Function
#End Region

#Region "Adicionais"

    ''' <summary>
    ''' The first paint of the form moves focus to the start date.
    ''' </summary>
    Private Sub FRM_RelatorioComprasProdutosPedidoEntregue_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        Try
            ' Removing the handler inside itself makes it run for the first paint only.
            RemoveHandler Me.Paint, AddressOf FRM_RelatorioComprasProdutosPedidoEntregue_Paint
            FuncoesDados.LimpaeFoco(txtDataInicio, False)
        Catch ex As Exception

        End Try
    End Sub
#End Region

#Region "Marcação"
    Private Sub btMarcarTodos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btMarcarTodos.Click
        Try
            MarcandoGradeLoja()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Sets the Marcar cell of every store row to ArmazenaMarcado, then flips the flag and shows
    ''' the opposite action on the button; with the flag True all rows are checked and the button
    ''' then reads "Desmarca Todas".
    ''' </summary>
    Private Sub MarcandoGradeLoja()
        Dim i As Integer
        Try
            For i = 0 To GridView5.DataRowCount - 1
                GridView5.SetRowCellValue(i, "Marcar", ArmazenaMarcado)
            Next
            If ArmazenaMarcado Then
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
    ''' Clearing the data source empties the result, so printing and exporting refuse to run until
    ''' the report is filtered again with the new bonus setting.
    ''' </summary>
    Private Sub ChkBonificados_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkBonificados.CheckedChanged
        Try
            GridControl1.DataSource = Nothing
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' A right click toggles between collapsing and expanding all store groups; ExpandirLojas
    ''' remembers which was done last.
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
#End Region

#Region " Menu Exportar "

    ''' <summary>
    ''' Export file names join "RLTPedidoEntregue", the date tag and the store tag set by the last
    ''' Filtrar; Excel export receives GridControl1 while the HTML and TXT exports receive
    ''' GridView2.
    ''' </summary>
    Private Sub PbMenuExportaExcel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuExportaExcel.Click
        Try
            If GridView2.DataRowCount > 0 Then
                ExportaRelatoriosExcel(GridControl1, "C:\Ms\SelleRioNet\Relatorios\", "RLTPedidoEntregue" & ArmazenaDataExporta & ArmazenaLojaExporta & ".xls", "Arquivos Excel (*.xls)|*.xls")
            Else
                MontaMsgBox("Lista sem dados !", 2, UsarCLS.paf_nome)
            End If

        Catch ex As Exception

        End Try
    End Sub

    Private Sub PbMenuExportaHTML_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuExportaHTML.Click
        Try
            If GridView2.DataRowCount > 0 Then
                ExportaRelatoriosHTML(GridView2, "C:\Ms\SelleRioNet\Relatorios\", "RLTPedidoEntregue" & ArmazenaDataExporta & ArmazenaLojaExporta & ".html", "Arquivos Texto (*.html)|*.html")
            Else
                MontaMsgBox("Lista sem dados !", 2, UsarCLS.paf_nome)
            End If

        Catch ex As Exception

        End Try
    End Sub

    Private Sub PbMenuExportaTXT_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuExportaTXT.Click
        Try
            If GridView2.DataRowCount > 0 Then
                ExportaRelatoriosTXT(GridView2, "C:\Ms\SelleRioNet\Relatorios\", "RLTPedidoEntregue" & ArmazenaDataExporta & ArmazenaLojaExporta & ".txt", "Arquivos Texto (*.txt)|*.txt", "", True)
            Else
                MontaMsgBox("Lista sem dados !", 2, UsarCLS.paf_nome)
            End If

        Catch ex As Exception

        End Try
    End Sub

#End Region

    ''' <summary>
    ''' Rebuilds the result layout: the data and old grouping are removed, five grouping levels are
    ''' set, then the item columns are placed in order, with the tax and value columns only when
    ''' ChkDetalhado is checked.
    ''' </summary>
    Private Sub AjustaGrid()
        Try
            PbAguarde.Visible = True
            Cursor = Cursors.WaitCursor
            FrmEvento()
            GridControl1.DataSource = Nothing
            GridView2.ClearGrouping()

            Dim I As Integer = 0
            Dim X As Integer = 0

            ' Each grouping column is shown, given the next GroupIndex and hidden again, so store,
            ' delivery date, order, invoice and supplier become group levels 0 to 4 without
            ' appearing as data columns.
            ColLoja.Visible = True
            ColLoja.GroupIndex = I
            ColLoja.Group()
            ColLoja.Visible = False
            I += 1

            ColDataEntrega.Visible = True
            ColDataEntrega.GroupIndex = I
            ColDataEntrega.Group()
            ColDataEntrega.Visible = False
            I += 1

            ColPedido.Visible = True
            ColPedido.GroupIndex = I
            ColPedido.Group()
            ColPedido.Visible = False
            I += 1

            ColNF.Visible = True
            ColNF.GroupIndex = I
            ColNF.Group()
            ColNF.Visible = False
            I += 1

            ColFornecedor.Visible = True
            ColFornecedor.GroupIndex = I
            ColFornecedor.Group()
            ColFornecedor.Visible = False
            I += 1

            ' X counts visible positions: the six item columns take 0 to 5 in the order code,
            ' name, quantity, unit, price, value.
            ColCodigo.VisibleIndex = X
            X += 1

            ColProduto.VisibleIndex = X
            X += 1

            ColQuantidade.VisibleIndex = X
            X += 1

            ColUn.VisibleIndex = X
            X += 1

            ColPreco.VisibleIndex = X
            X += 1

            ColValor.VisibleIndex = X
            X += 1

            ' Detailed mode shows the sixteen tax, freight and chart-of-accounts columns at
            ' positions 6 to 21; otherwise they are all hidden.
            If ChkDetalhado.Checked Then

                ColCFOP.Visible = True
                ColCFOP.VisibleIndex = X
                X += 1

                ColCST.Visible = True
                ColCST.VisibleIndex = X
                X += 1

                ColAliquotaCMS.Visible = True
                ColAliquotaCMS.VisibleIndex = X
                X += 1

                ColTributoICMS.Visible = True
                ColTributoICMS.VisibleIndex = X
                X += 1

                ColBaseICMS.Visible = True
                ColBaseICMS.VisibleIndex = X
                X += 1

                ColValorICMS.Visible = True
                ColValorICMS.VisibleIndex = X
                X += 1

                ColBaseICMSST.Visible = True
                ColBaseICMSST.VisibleIndex = X
                X += 1

                ColValorICMSST.Visible = True
                ColValorICMSST.VisibleIndex = X
                X += 1

                ColValorFrete.Visible = True
                ColValorFrete.VisibleIndex = X
                X += 1

                ColValorSeguro.Visible = True
                ColValorSeguro.VisibleIndex = X
                X += 1

                ColValorDesconto.Visible = True
                ColValorDesconto.VisibleIndex = X
                X += 1

                ColValorAcrescimo.Visible = True
                ColValorAcrescimo.VisibleIndex = X
                X += 1

                ColValorIPI.Visible = True
                ColValorIPI.VisibleIndex = X
                X += 1

                ColTotal.Visible = True
                ColTotal.VisibleIndex = X
                X += 1

                ColPlano1.Visible = True
                ColPlano1.VisibleIndex = X
                X += 1

                ColPlano2.Visible = True
                ColPlano2.VisibleIndex = X
                X += 1
            Else

                ColCFOP.Visible = False

                ColCST.Visible = False

                ColAliquotaCMS.Visible = False

                ColTributoICMS.Visible = False

                ColBaseICMS.Visible = False

                ColValorICMS.Visible = False

                ColBaseICMSST.Visible = False

                ColValorICMSST.Visible = False

                ColValorFrete.Visible = False

                ColValorSeguro.Visible = False

                ColValorDesconto.Visible = False

                ColValorAcrescimo.Visible = False

                ColValorIPI.Visible = False

                ColTotal.Visible = False

                ColPlano1.Visible = False

                ColPlano2.Visible = False


            End If

            ' Refreshes and fits the columns to the new layout before the query fills the grid.
            GridView2.RefreshData()
            GridView2.BestFitColumns()

            FrmEvento()

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        Finally
            PbAguarde.Visible = False
            Cursor = Cursors.Default
        End Try
    End Sub
End Class
