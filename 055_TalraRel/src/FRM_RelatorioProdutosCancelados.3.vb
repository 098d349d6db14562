' Shows cancelled order items for a date range and for the stores chosen in a checkbox grid, then
' lets the user print or export them. On load, both dates are set to today. With the multi-store
' licence the store grid is filled; without it the store panel is hidden. Filtrar builds a SQL
' query from the checked stores and the two dates and loads the result into GridControl1. The
' print and export handlers then work from that loaded grid. Shared fields carry state between
' calls: MarcarTodos alternates the check-all action, ExpandirLojas tracks whether the store
' groups are collapsed, and arzDataUmRelatorio/arzDataDoisRelatorio hold SQL-formatted dates in
' Filtrar but plain text for printing.
Imports System.Data.SqlClient
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports System.Runtime.Interopservices

Partial Public Class FRM_RelatorioProdutosCancelados
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Page Load"
    ''' <summary>
    ''' PageLoad only returns False when an exception was caught, so the form closes itself instead
    ''' of showing a half-initialised screen.
    ''' </summary>
    Private Sub FRM_RelatorioProdutosCancelados_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            'Testa o Carregamento do Formulario
            If PageLoad() = False Then
                Me.Close()
                Exit Sub
            End If
            'Aguarda processos do windows
            Application.DoEvents()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Sets the error-context fields on UsarCLS first, so any error raised later while loading is
    ''' logged under this form and program.
    ''' </summary>
    Private Function PageLoad() As Boolean
        Dim Ret As Boolean = False
        UsarCLS.RotinaErro = "PageLoad1"
        Try
            UsarCLS.FormularioProgramaErro = "Relatorio Produtos Cancelados"
            UsarCLS.ExeProgramaErro = "TalraRel"

            ' Limpa Campos
            LimpaCampos()

            Me.Cursor = Cursors.WaitCursor


            ' The date editors are disabled while the store grid is being filled and re-enabled
            ' afterwards.
            txtDataFim.Enabled = False
            txtDataInicio.Enabled = False

            If Licenca_Multilojas = True Then
                CarregaLojasRelatorios(GridControlLojas)
            Else
                OutlookPanelLojas.Visible = False
            End If
            txtDataFim.Enabled = True
            txtDataInicio.Enabled = True
            ' Applies the current MarcarTodos value to every store row and flips the flag, so the
            ' button label matches the next click.
            MarcaDesmarca()

            Me.Cursor = Cursors.Default


            Ret = True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
        Return Ret
    End Function

    ''' <summary>
    ''' Each date is set from a short-date string, which converts back to today at midnight, so no
    ''' time of day is kept.
    ''' </summary>
    Private Sub LimpaCampos()
        Try
            ' Iniciar datetime com valores padrões
            txtDataInicio.DateTime = Now().ToShortDateString()
            txtDataFim.DateTime = Now().ToShortDateString()

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Returns True only when the query ran and the grid loaded, including when it loaded zero
    ''' rows. Every early exit goes through Sair, and leaving the Try by GoTo still runs Finally,
    ''' which restores the cursor and hides the wait picture.
    ''' </summary>
    Private Function Filtrar() As Boolean
        Dim Ret As Boolean = False
        Dim comandoSQL As String
        UsarCLS.RotinaErro = "Filtrar"
        Try
            Me.Cursor = Cursors.WaitCursor

            'Verifica o periodo informado
            If UsarCLS.VerificaPeriodoValido(txtDataInicio.Text, txtDataFim.Text) = False Then
                txtDataInicio.Focus()
                GoTo Sair
            End If

            ' Loja
            Dim Linha As Integer
            ' Both selection strings are reset on each call, so stores checked in an earlier
            ' filter do not carry over.
            SelecaoLojasC = ""
            SelecaoLojas = ""
            If Licenca_Multilojas = True Then
                ' The condition is built from the text shown in the grid: only rows whose Marcar
                ' cell displays "Checked" are included. For example, checked stores 1 and 3 give
                ' "(C.Loja =1 or C.Loja =3".
                For Linha = 0 To (GridView5.DataRowCount - 1)
                    If GridView5.GetRowCellDisplayText(Linha, "Marcar") = "Checked" Then
                        If SelecaoLojasC = "" Then
                            SelecaoLojasC = "(C.Loja =" & GridView5.GetRowCellDisplayText(Linha, "Código Loja")
                        Else
                            SelecaoLojasC = SelecaoLojasC & " or C.Loja =" & GridView5.GetRowCellDisplayText(Linha, "Código Loja")
                        End If
                    End If
                Next
            Else
                ' Without the multi-store licence, only the configured store is used and the grid
                ' is ignored.
                SelecaoLojasC = "(C.Loja =" & UsarCLS.ConfigLoja
            End If

            ' An empty string here means no row was checked, so the query is never run without a
            ' store condition.
            If SelecaoLojasC = "" Then
                MontaMsgBox("Escolha uma loja !", 2, UsarCLS.paf_nome)
                GridControlLojas.Focus()
                GoTo Sair
            End If

            ' Closes the parenthesis and switches the alias, so "(C.Loja =1 or C.Loja =3" becomes
            ' "(P.Loja =1 or P.Loja =3)". Replace changes every "C." in the string, not just the
            ' first.
            SelecaoLojasC = SelecaoLojasC & ")"
            SelecaoLojas = Replace(SelecaoLojasC, "C.", "P.")

            Me.Cursor = Cursors.WaitCursor
            PbAguarde.Visible = True
            Application.DoEvents()

            'Formata Datas para salvar no banco - ServerTime
            arzDataUmRelatorio = Formata_Data_Dados_ST(txtDataInicio.Text)
            ' Both dates are formatted by Formata_Data_Dados_ST and placed directly into the query
            ' text. The range is inclusive on both ends of Data Caixa.
            arzDataDoisRelatorio = Formata_Data_Dados_ST(txtDataFim.Text)

            ' Filtra Data
            comandoSQL = comandoSQL & "SELECT "
            ' comandoSQL starts as Nothing, and VB concatenation treats that as an empty string,
            ' so the first piece starts the query. Total is computed per row as Quantidade times
            ' Preço.
            comandoSQL = comandoSQL & "	P.Mesa, "
            comandoSQL = comandoSQL & "	P.Garçom, "
            comandoSQL = comandoSQL & "	P.[Código Produto], "
            comandoSQL = comandoSQL & "	P.[Nome Produto],"
            comandoSQL = comandoSQL & "	P.Quantidade, "
            comandoSQL = comandoSQL & "	P.Situação, "
            comandoSQL = comandoSQL & "	P.Operador, "
            comandoSQL = comandoSQL & "	P.Motivo,"
            comandoSQL = comandoSQL & "	P.[Data/Hora Exclusão], "
            comandoSQL = comandoSQL & "	P.[Data Caixa], "
            comandoSQL = comandoSQL & "	P.[Numero Sequencia], "
            comandoSQL = comandoSQL & "	P.Período, "
            comandoSQL = comandoSQL & "	P.[Nº Cupom], "
            comandoSQL = comandoSQL & "	F.[Nome Funcionário] 'Atendente', "
            comandoSQL = comandoSQL & "	P.[Preço], "
            comandoSQL = comandoSQL & "	P.Quantidade * P.[Preço] 'Total' "
            comandoSQL = comandoSQL & "FROM "
            ' The LEFT OUTER JOIN keeps cancellations whose waiter has no matching employee in the
            ' same store; Atendente is then null.
            comandoSQL = comandoSQL & "	[Pedidos Cancelados] P LEFT OUTER JOIN "
            comandoSQL = comandoSQL & "		Funcionários F ON P.Garçom = F.[Código Funcionário] AND P.Loja = F.Loja "
            comandoSQL = comandoSQL & "WHERE "
            comandoSQL = comandoSQL & "	P.[Data Caixa] >= " & arzDataUmRelatorio & " AND P.[Data Caixa] <= " & arzDataDoisRelatorio & " AND " & SelecaoLojas & " "
            comandoSQL = comandoSQL & "ORDER BY "
            comandoSQL = comandoSQL & "	P.[Data Caixa], "
            comandoSQL = comandoSQL & "	P.[Data/Hora Exclusão]"
            '**** Rotina usada para gerar arquivo texto com os comandos sql, para serem usados no SQL SERVER - Só usar para fazer manutenção ***
            UsarCLS.GravaArquivoTexto("C:\Ms\Sellerionet\Comando.txt", comandoSQL)

            ' On a load failure the user is told and the function returns False, without checking
            ' the row count.
            If CarregaGridTotalLocal(ConexaoFuncoesDados, GridControl1, comandoSQL, UsarCLS.TemWEB) = False Then
                MontaMsgBox("Erro ao carregar a grade !", 2, UsarCLS.paf_nome)
                GoTo Sair
            End If

            Me.Cursor = Cursors.Default
            PbAguarde.Visible = False
            Application.DoEvents()
            ' An empty result is reported to the user but still counts as success.
            If GridView2.DataRowCount = 0 Then
                MontaMsgBox("Nenhum registro encontrado !", 2, UsarCLS.paf_nome)
                txtDataInicio.Focus()
            End If

            Ret = True
            GoTo Sair


        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
            GoTo Sair
        Finally
            Me.Cursor = Cursors.Default
            PbAguarde.Visible = False
        End Try
Sair:
        Return Ret
    End Function

#End Region

#Region "Botões do Menu Relatorios"

    Private Sub PbMenuFim_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuFim.Click
        Try
            FechaTela()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Key code 27 is Keys.Escape, so Escape closes the form through the same path as the exit
    ''' button.
    ''' </summary>
    Private Sub FRM_Bloqueio2_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            If e.KeyCode = 27 Then
                FechaTela()
                e.Handled = False
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Resets the dates to today before closing.
    ''' </summary>
    Private Sub FechaTela()
        Try
            LimpaCampos()
            Me.Close()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Expands every group each time grouping ends, so regrouping the result never hides rows
    ''' inside collapsed groups.
    ''' </summary>
    Private Sub GridView2_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView2.EndGrouping
        Try
            GridView2.ExpandAllGroups()
        Catch ex As Exception
        End Try
    End Sub

#End Region

#Region "Filtro Relatorios"

    Private Sub btFiltrar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btFiltrar.Click
        Try
            Filtrar()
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

#Region "Imprimir Relatorio - Produtos Cancelados"

    Private Sub PbMenuImprimeProdutos_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuImprimeProdutos.Click
        Try
            PrintRelatorioCancelamento()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Returns False when the grid is empty or an error is caught. The preview is built from
    ''' GridControl1 as it is currently shown.
    ''' </summary>
    Private Function PrintRelatorioCancelamento() As Boolean
        Dim Ret As Boolean = False
        Try
            If GridView2.DataRowCount = 0 Then
                MontaMsgBox("Lista sem dados !", 2, UsarCLS.paf_nome)
                GoTo Sair
            End If

            Cursor.Current = Cursors.WaitCursor

            ' Para imprimir um gridcontrol, usar PrintableComponentLink.
            Dim pcl As PrintableComponentLink = New PrintableComponentLink(New PrintingSystem)
            pcl.Component = GridControl1

            ' Titulo do relatório 
            TituloRelatorio = "Cancelamentos de Produtos"

            ' Overwrites the SQL-formatted dates from Filtrar with the raw editor text before the
            ' document is built and the page-header handler is attached.
            arzDataUmRelatorio = txtDataInicio.Text
            arzDataDoisRelatorio = txtDataFim.Text

            ' Cabeçalho personalizado
            AddHandler pcl.CreatePageHeaderArea, AddressOf Link_CreatePageHeaderArea

            ' Cria um rodapé com as páginas 
            Dim pfaFooterArea As PageFooterArea = New PageFooterArea()
            ' [Page #] is the current page and [Pages #] is the total page count.
            pfaFooterArea.Content.Add("Página [Page #] of [Pages #]")
            pfaFooterArea.LineAlignment = BrickAlignment.Near

            ' Only a footer area is passed here; the header is produced through the
            ' CreatePageHeaderArea event instead.
            Dim phfHeaderFooter As PageHeaderFooter = New PageHeaderFooter(Nothing, pfaFooterArea)

            'Recolhe o logotipo do formulário.
            Figura = PictureBox1.Image

            pcl.PageHeaderFooter = phfHeaderFooter
            pcl.Margins.Bottom = 70
            pcl.Margins.Top = 110
            pcl.Landscape = True
            ' CreateDocument must run before ShowPreviewDialog. The printing system and link are
            ' disposed only after the modal preview closes.
            pcl.CreateDocument()
            pcl.ShowPreviewDialog()
            pcl.PrintingSystem.Dispose()
            pcl.Dispose()

            Ret = True
            GoTo Sair
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
            GoTo Sair
        Finally
            Cursor.Current = Cursors.Default
        End Try

Sair:
        Return Ret
    End Function

#End Region

    ''' <summary>
    ''' Runs on the first paint only, so focus goes to the start date when the form first shows.
    ''' </summary>
    Private Sub FRM_RelatorioProdutosCancelados_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        Try
            RemoveHandler Me.Paint, AddressOf FRM_RelatorioProdutosCancelados_Paint
            txtDataInicio.Focus()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Each click alternates between checking and unchecking all stores, because MarcaDesmarca
    ''' flips MarcarTodos after applying it.
    ''' </summary>
    Private Sub btMarcarTodos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btMarcarTodos.Click
        Try
            MarcaDesmarca()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub MarcaDesmarca()
        Try
            Dim Linha As Integer
            ' Writes the flag's current value to every row. With zero rows the loop does nothing,
            ' but the flag and button label still flip.
            For Linha = 0 To (GridView5.DataRowCount - 1)
                GridView5.SetRowCellValue(Linha, "Marcar", MarcarTodos)
            Next
            If MarcarTodos = True Then
                btMarcarTodos.Text = "Desmarcar todos"
                MarcarTodos = False
            Else
                btMarcarTodos.Text = "Marcar todos"
                MarcarTodos = True
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Each export handler refuses to run on an empty grid. Excel export receives the grid control,
    ''' while the text and HTML exports below receive the view.
    ''' </summary>
    Private Sub PbMenuExportarExcel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuExportarExcel.Click
        Try
            If GridView2.DataRowCount = 0 Then
                MontaMsgBox("Lista sem dados !", 2, UsarCLS.paf_nome)
                Exit Sub
            End If
            ExportaRelatoriosExcel(GridControl1, "C:\Ms\SelleRioNet\Relatorios\", "RelatorioCancelamentoProdutos.xls", "Arquivos Excel (*.xls)|*.xls")
        Catch ex As Exception

        End Try
    End Sub

    Private Sub PbMenuExportarTXT_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuExportarTXT.Click
        Try
            If GridView2.DataRowCount = 0 Then
                MontaMsgBox("Lista sem dados !", 2, UsarCLS.paf_nome)
                Exit Sub
            End If
            ExportaRelatoriosTXT(GridView2, "C:\Ms\SelleRioNet\Relatorios\", "RelatorioCancelamentoProdutos.txt", "Arquivos Texto (*.txt)|*.txt", "", True)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub PbMenuExportarHtml_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuExportarHtml.Click
        Try
            If GridView2.DataRowCount = 0 Then
                MontaMsgBox("Lista sem dados !", 2, UsarCLS.paf_nome)
                Exit Sub
            End If
            ExportaRelatoriosHTML(GridView2, "C:\Ms\SelleRioNet\Relatorios\", "RelatorioCancelamentoProdutos.html", "Arquivos Texto (*.html)|*.html")
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Only the right mouse button acts. ExpandirLojas records the last action, so successive
    ''' right-clicks alternate between collapsing and expanding all store groups.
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
End Class
