' Builds a promoter credits report from the Produto and Funcionários tables for a date range and a
' set of stores. On load the form sets both dates to today, fills the store grid when
' Licenca_Multilojas is set, applies the MarcarTodos flag to every store row and configures the
' columns. The filter button validates the period, turns the checked stores into an OR clause and
' loads credit totals per store and promoter into GridControl2. Focusing a row in GridView1, by
' click or by navigation keys, runs a second query that loads that promoter's product totals into
' GridControl1. The queries write SQL-formatted dates into the shared arzDataUmRelatorio and
' arzDataDoisRelatorio, while the two print routines overwrite them with the raw date text before
' building a preview.
Imports DevExpress.Utils
Imports System.Data.OleDb
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraPrinting.BrickGraphics
Imports FuncoesDados.FuncoesDados

Partial Public Class FRM_Relatorio_Creditos_Promoter
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' If PageLoad returns False, which happens whenever its setup throws, the form closes before
    ''' it is shown.
    ''' </summary>
    Private Sub FRM_RelatorioComissoes_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            If PageLoad() = False Then
                Me.Close()
                Exit Sub
            End If

            System.Windows.Forms.Application.DoEvents()

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Returns True only when every setup step finished. The date fields stay disabled while the
    ''' stores are loading and are enabled again afterwards. On an exception the message goes to
    ''' UsarCLS.MontaMsgErro and MontaInsertErro, the result stays False and the cursor is restored
    ''' in Finally.
    ''' </summary>
    Private Function PageLoad() As Boolean
        PageLoad = False
        UsarCLS.RotinaErro = "PageLoad"

        Try

            UsarCLS.FormularioProgramaErro = "Relatorio Comissoes"
            UsarCLS.ExeProgramaErro = "Mister Chef Office"

            LimpaCampos()

            Me.Cursor = System.Windows.Forms.Cursors.WaitCursor

            txtDataFim.Enabled = False
            txtDataInicio.Enabled = False

            ' Without the multi-store licence the store panel is hidden and both queries fall back
            ' to UsarCLS.ConfigLoja instead of reading GridView5.
            If Licenca_Multilojas = True Then
                'Carrega Loja
                CarregaLojasRelatorios(GridControlLojas)
            Else
                OutlookPanelLojas.Visible = False
            End If

            txtDataFim.Enabled = True
            txtDataInicio.Enabled = True

            ' ClickGradeLoja writes the current MarcarTodos value into every store row and then
            ' flips the flag, so the row marks and the button caption start out matching.
            ClickGradeLoja()

            ' CarregandoTela is cleared only after the store grid has been filled and marked.
            CarregandoTela = False
            ConfiguraColunas()

            Me.Cursor = System.Windows.Forms.Cursors.Default

            Return True

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message(), True)
            UsarCLS.MontaInsertErro(ex.Message())
        Finally
            Me.Cursor = System.Windows.Forms.Cursors.Default
        End Try
    End Function

    Private Sub LimpaCampos()
        Try

            ' Converting the short date string back to a DateTime drops the time of day, so both
            ' fields start at midnight today.
            txtDataInicio.DateTime = Now.ToShortDateString()
            txtDataFim.DateTime = Now.ToShortDateString()

        Catch ex As Exception

        End Try
    End Sub

    Private Sub btFiltrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btFiltrar.Click
        Try
            CarregaRelatorio()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Returns True when the query ran, even if it found no rows. It returns False when the period
    ''' is invalid, no store is checked, the grid load fails or an exception is raised.
    ''' </summary>
    Private Function CarregaRelatorio() As Boolean
        CarregaRelatorio = False
        Dim Sql As String
        Dim Loops As Integer
        UsarCLS.RotinaErro = "ModoCarregamentoGrade"

        Try

            If UsarCLS.VerificaPeriodoValido(txtDataInicio.Text, txtDataFim.Text) = False Then
                txtDataInicio.Focus()
                Exit Function
            End If

            ConfiguraColunas()

            ' Both selection strings are cleared so stores from an earlier run are not carried
            ' into this one. Only SelecaoLojasC feeds this query.
            SelecaoLojas = ""
            SelecaoLojasC = ""

            If Licenca_Multilojas = False Then
                SelecaoLojasC = "(P.Loja = " + UsarCLS.ConfigLoja
            Else
                ' Worked example: with stores 1 and 3 marked, the loop builds "(P.Loja = 1 OR
                ' P.Loja = 3". The closing parenthesis is added further down, only after at least
                ' one store has been found. A row counts as marked only when its display text is
                ' exactly "Checked".
                For Loops = 0 To GridView5.DataRowCount - 1
                    'seleciona loja ou lojas
                    If GridView5.GetRowCellDisplayText(Loops, "Marcar") = "Checked" Then
                        If SelecaoLojasC = "" Then
                            SelecaoLojasC = "(P.Loja = " + GridView5.GetRowCellDisplayText(Loops, "Código Loja")
                        Else
                            SelecaoLojasC = SelecaoLojasC + " OR P.Loja = " + GridView5.GetRowCellDisplayText(Loops, "Código Loja")
                        End If
                    End If
                Next
            End If

            ' An empty string can only come from the multi-store branch when no row is marked,
            ' because the single-store branch always fills it.
            If SelecaoLojasC = "" Then
                MontaMsgBox("Escolha alguma loja !", 2, UsarCLS.paf_nome)
                GridControlLojas.Focus()
                Exit Function
            End If

            ' The parentheses keep the OR chain from binding with the ANDs around it in the WHERE
            ' clause.
            SelecaoLojasC = SelecaoLojasC + ")"

            lblAguarde.Visible = True
            Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
            System.Windows.Forms.Application.DoEvents()

            ' The formatted dates are pasted straight into the SQL text, so Formata_Data_Dados_ST
            ' must return a literal the database accepts.
            arzDataUmRelatorio = Formata_Data_Dados_ST(txtDataInicio.Text)
            arzDataDoisRelatorio = Formata_Data_Dados_ST(txtDataFim.Text)

            Sql = "SELECT "
            Sql = Sql + "    P.Loja, "
            Sql = Sql + "    P.Promotor, "
            Sql = Sql + "	F.[Nome Funcionário], "
            Sql = Sql + "	SUM(P.[Créditos]) 'Créditos' "

            ' Período is added to both the select list and the GROUP BY further down, and the two
            ' checks must stay paired. Without the box there is one row per store and promoter.
            ' With it there is one row per store, promoter and period.
            If chkPeriodo.Checked = True Then
                Sql = Sql + ", P.Período "
            End If

            Sql = Sql + "FROM "
            Sql = Sql + "	Produto P "
            ' The outer join keeps credit rows whose promoter has no employee record in the same
            ' store; those rows show an empty name. The join matches on code and store together.
            Sql = Sql + "		LEFT OUTER JOIN Funcionários F "
            Sql = Sql + "			ON P.Promotor = F.[Código Funcionário] AND P.Loja = F.Loja "
            Sql = Sql + "WHERE "
            ' Both date bounds are inclusive, and rows without a promoter are left out.
            Sql = Sql + "    P.[Data Caixa] >= " + arzDataUmRelatorio + " AND P.[Data Caixa] <= " + arzDataDoisRelatorio + " AND " + SelecaoLojasC + " AND P.Promotor IS NOT NULL "
            Sql = Sql + "GROUP BY "
            Sql = Sql + "	P.Loja, "
            Sql = Sql + "	P.Promotor, "
            Sql = Sql + "	F.[Nome Funcionário] "

            If chkPeriodo.Checked = True Then
                Sql = Sql + ", P.Período "
            End If

            Sql = Sql + "ORDER BY "
            Sql = Sql + "	P.Promotor"


            ' The finished SQL text and a fixed path are passed to GravaArquivoTexto before the
            ' query runs.
            GravaArquivoTexto("C:\Ms\Misterchefnet\Comando.txt", Sql)

            ' On a failed load the method exits with a message; Finally still hides the waiting
            ' label and resets the cursor.
            If CarregaGridTotalLocal(UsarCLS.ConexaoDados, GridControl2, Sql, UsarCLS.TemWEB) = False Then
                MontaMsgBox("Erro ao carregar grade !", 2, UsarCLS.paf_nome)
                Exit Function
            End If

            Me.Cursor = System.Windows.Forms.Cursors.Default
            lblAguarde.Visible = False

            ' An empty result is not treated as an error. The user gets a message, LimpaeFoco is
            ' called on the start date, and the method still returns True.
            If GridView1.DataRowCount = 0 Then
                MontaMsgBox("Nenhum registro encontrado !", 1, UsarCLS.paf_nome)

                LimpaeFoco(txtDataInicio, False)
            End If

            Return True

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message(), True)
            UsarCLS.MontaInsertErro(ex.Message())
        Finally
            lblAguarde.Visible = False
            Me.Cursor = System.Windows.Forms.Cursors.Default
        End Try
    End Function

    ''' <summary>
    ''' Escape closes the form through CloseFRM.
    ''' </summary>
    Private Sub FRM_Bloqueio2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            If e.KeyCode = Keys.Escape Then
                CloseFRM()
                e.Handled = False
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

    ''' <summary>
    ''' Expands every group as soon as grouping ends, so no rows stay hidden under collapsed
    ''' headers.
    ''' </summary>
    Private Sub GridView1_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView1.EndGrouping
        Try
            GridView1.ExpandAllGroups()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' A click reloads the product detail for the row that now has focus in GridView1.
    ''' </summary>
    Private Sub GridView1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView1.Click
        Try
            CarregaProdutos(True, False)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Handling KeyUp rather than KeyDown means the grid has already moved focus, so the detail
    ''' query uses the newly focused row.
    ''' </summary>
    Private Sub GridView1_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridView1.KeyUp
        Try
            If e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.Up Or e.KeyCode = Keys.PageDown Or e.KeyCode = Keys.PageUp Then
                CarregaProdutos(True, False)
                e.Handled = False
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' With Atendente True, the detail is filtered to the focused promoter and store. With False,
    ''' it covers every promoter in the checked stores. Both callers here pass True and False.
    ''' </summary>
    Private Function CarregaProdutos(ByVal Atendente As Boolean, ByVal SoProdutos As Boolean) As Boolean
        CarregaProdutos = False
        Dim Sql As String
        Dim CodPromoter As String
        Dim CodLoja As String
        Dim SelecaoLojas As String
        Dim Loops As Integer

        UsarCLS.RotinaErro = "CarregaProdutos"

        Try

            If Atendente = True Then

                ' These guards run only in Atendente mode, before the focused row's promoter and
                ' store are read.
                If GridView1.DataRowCount = 0 Then
                    MontaMsgBox("Sem dados de atendentes !", 2, UsarCLS.paf_nome)
                    Exit Function
                End If

                If GridView1.FocusedRowHandle < 0 Then
                    MontaMsgBox("Selecione um atendente !", 2, UsarCLS.paf_nome)
                    Exit Function
                End If

            End If

            ' The display text of the focused row is passed through Formata_Numerico_Dados and
            ' then concatenated into the WHERE clause.
            CodPromoter = (Formata_Numerico_Dados(GridView1.GetRowCellDisplayText(GridView1.FocusedRowHandle, "Promotor")))
            CodLoja = (Formata_Numerico_Dados(GridView1.GetRowCellDisplayText(GridView1.FocusedRowHandle, "Loja")))

            ' Builds the same store clause as CarregaRelatorio, but into the local SelecaoLojas,
            ' which hides the form-level variable of the same name. Even in Atendente mode an
            ' empty store selection stops the query with a message.
            If Licenca_Multilojas = False Then
                SelecaoLojas = "(P.Loja = " + UsarCLS.ConfigLoja
            Else
                For Loops = 0 To GridView5.DataRowCount - 1
                    'seleciona loja ou lojas
                    If GridView5.GetRowCellDisplayText(Loops, "Marcar") = "Checked" Then
                        If SelecaoLojas = "" Then
                            SelecaoLojas = "(P.Loja = " + GridView5.GetRowCellDisplayText(Loops, "Código Loja")
                        Else
                            SelecaoLojas = SelecaoLojas + " OR P.Loja = " + GridView5.GetRowCellDisplayText(Loops, "Código Loja")
                        End If
                    End If
                Next
            End If

            If SelecaoLojas = "" Then
                MontaMsgBox("Escolha alguma loja !", 2, UsarCLS.paf_nome)
                LimpaeFoco(GridControlLojas, False)
                Exit Function
            End If

            SelecaoLojas = SelecaoLojas + ")"

            ' The dates are re-read from the text fields, so changing them after filtering changes
            ' the detail without refreshing the totals grid.
            arzDataUmRelatorio = Formata_Data_Dados_ST(txtDataInicio.Text)
            arzDataDoisRelatorio = Formata_Data_Dados_ST(txtDataFim.Text)

            Sql = "SELECT "
            Sql = Sql + "	P.[Código Produto], "
            Sql = Sql + "	P.[Nome Produto], "
            Sql = Sql + "	P.Promotor, "
            Sql = Sql + "	F.[Nome Funcionário], "
            Sql = Sql + "	SUM(P.Quantidade) 'Quantidade', "
            ' Valor sums quantity times price row by row. For example, 2 units at 5.00 plus 1 unit
            ' at 5.00 gives 15.00.
            Sql = Sql + "	SUM(P.Quantidade * P.Preço) 'Valor', "
            Sql = Sql + "    SUM(P.Créditos) 'Credito', "
            Sql = Sql + "	P.Unidade, "

            ' Each optional column ends in a comma because P.Loja always closes both the select
            ' list and the GROUP BY. With only chkGrupo checked, the select list ends in
            ' "P.Unidade, P.Grupo, P.Loja".
            If chkGrupo.Checked = True Then
                Sql = Sql + "P.Grupo, "
            End If

            If chkSubgrupo.Checked = True Then
                Sql = Sql + "P.Subgrupo, "
            End If

            If chkPeriodo.Checked = True Then
                Sql = Sql + "P.Período, "
            End If

            Sql = Sql + "	P.Loja "
            Sql = Sql + "FROM "
            Sql = Sql + "	[Produto] P "
            Sql = Sql + "		LEFT OUTER JOIN [Funcionários] F "
            Sql = Sql + "			ON P.Promotor = F.[Código Funcionário] AND P.Loja = F.Loja "
            Sql = Sql + "WHERE "
            Sql = Sql + "    P.[Data Caixa] >= " + arzDataUmRelatorio + " AND P.[Data Caixa] <= " + arzDataDoisRelatorio

            ' Atendente mode filters by the single promoter and store taken from the focused row.
            ' Otherwise the clause falls back to non-null promoters in the checked stores.
            If Atendente = True Then
                Sql = Sql + " AND P.Promotor = " + CodPromoter
                Sql = Sql + " AND P.Loja = " + CodLoja
            Else
                Sql = Sql + " AND P.Promotor IS NOT NULL"
                Sql = Sql + " AND " + SelecaoLojas
            End If

            Sql = Sql + " GROUP BY "
            Sql = Sql + "	P.[Código Produto], "
            Sql = Sql + "	P.[Nome Produto], "
            Sql = Sql + "	P.Promotor, "
            Sql = Sql + "	F.[Nome Funcionário], "
            Sql = Sql + "	P.Unidade, "

            ' These checks must match the ones above, or a selected column would be missing from
            ' the grouping.
            If chkGrupo.Checked = True Then
                Sql = Sql + "P.Grupo, "
            End If

            If chkSubgrupo.Checked = True Then
                Sql = Sql + "P.Subgrupo, "
            End If

            If chkPeriodo.Checked = True Then
                Sql = Sql + "P.Período, "
            End If

            Sql = Sql + "	P.Loja "

            GravaArquivoTexto("C:\Ms\Misterchefnet\Comando.txt", Sql)

            ' A failed load returns False without a message of its own.
            If CarregaGridTotalLocal(UsarCLS.ConexaoDados, GridControl1, Sql, UsarCLS.TemWEB) = False Then
                CarregaProdutos = False
                Exit Function
            End If

            Return True

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message(), True)
            UsarCLS.MontaInsertErro(ex.Message())
        Finally
            Me.Cursor = System.Windows.Forms.Cursors.Default
        End Try
    End Function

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

    ''' <summary>
    ''' Stops with a message when GridView2 has no rows. Otherwise it builds a preview of
    ''' GridControl1 titled for promoter products.
    ''' </summary>
    Private Function PrintProduto80Col() As Boolean
        PrintProduto80Col = False
        UsarCLS.RotinaErro = "PrintProduto80Col"

        Try

            If GridView2.DataRowCount = 0 Then
                MontaMsgBox("Lista sem dados !", 1, UsarCLS.paf_nome)
                Exit Function
            End If

            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor

            Dim printableLink As New DevExpress.XtraPrinting.PrintableComponentLink(New DevExpress.XtraPrinting.PrintingSystem())
            printableLink.Component = GridControl1

            TituloRelatorio = "Produtos de Promoter"
            ' The raw date text replaces the SQL-formatted values left by the queries. These
            ' values, TituloRelatorio and Figura are all assigned before CreateDocument, which
            ' builds the header area.
            arzDataUmRelatorio = txtDataInicio.Text
            arzDataDoisRelatorio = txtDataFim.Text

            AddHandler printableLink.CreatePageHeaderArea, AddressOf Link_CreateInnerPageHeaderArea

            Dim pageFooterArea1 As DevExpress.XtraPrinting.PageFooterArea
            pageFooterArea1 = New DevExpress.XtraPrinting.PageFooterArea()

            ' The printing system replaces [Page #] and [Pages #] with the current page number and
            ' the page count.
            pageFooterArea1.Content.Add("Página [Page #] of [Pages #]")
            pageFooterArea1.LineAlignment = DevExpress.XtraPrinting.BrickAlignment.Near

            ' Passing Nothing for the header leaves the page header to the CreatePageHeaderArea
            ' handler added above.
            Dim pageHdrFtr As New DevExpress.XtraPrinting.PageHeaderFooter(Nothing, pageFooterArea1)
            Figura = PictureBox1.Image
            printableLink.PageHeaderFooter = pageHdrFtr

            printableLink.Margins.Bottom = 70
            ' The top margin here is 110, while the credits printout uses 100.
            printableLink.Margins.Top = 110
            printableLink.CreateDocument()

            printableLink.ShowPreviewDialog()

            Return True

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message(), True)
            UsarCLS.MontaInsertErro(ex.Message())
        Finally
            Me.Cursor = System.Windows.Forms.Cursors.Default
        End Try
    End Function

    ''' <summary>
    ''' Stops with a message when GridView1 has no rows. Otherwise it previews GridControl2 under
    ''' the credits title, using the same header, footer and date handling as PrintProduto80Col.
    ''' </summary>
    Private Function PrintComissao80Col() As Boolean
        PrintComissao80Col = False
        UsarCLS.RotinaErro = "PrintComissao80Col"

        Try

            If GridView1.DataRowCount = 0 Then
                MontaMsgBox("Lista sem dados !", 1, UsarCLS.paf_nome)
                Exit Function
            End If

            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor

            Dim printableLink As New DevExpress.XtraPrinting.PrintableComponentLink(New DevExpress.XtraPrinting.PrintingSystem())
            printableLink.Component = GridControl2

            TituloRelatorio = "Creditos de Promoter"
            arzDataUmRelatorio = txtDataInicio.Text
            arzDataDoisRelatorio = txtDataFim.Text

            AddHandler printableLink.CreatePageHeaderArea, AddressOf Link_CreateInnerPageHeaderArea

            Dim pageFooterArea1 As DevExpress.XtraPrinting.PageFooterArea
            pageFooterArea1 = New DevExpress.XtraPrinting.PageFooterArea()

            pageFooterArea1.Content.Add("Página [Page #] of [Pages #]")
            pageFooterArea1.LineAlignment = DevExpress.XtraPrinting.BrickAlignment.Near

            Dim pageHdrFtr As New DevExpress.XtraPrinting.PageHeaderFooter(Nothing, pageFooterArea1)
            Figura = PictureBox1.Image
            printableLink.PageHeaderFooter = pageHdrFtr

            printableLink.Margins.Bottom = 70
            printableLink.Margins.Top = 100
            printableLink.CreateDocument()

            printableLink.ShowPreviewDialog()

            Return True

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message(), True)
            UsarCLS.MontaInsertErro(ex.Message())
        Finally
            Me.Cursor = System.Windows.Forms.Cursors.Default
        End Try
    End Function

    ''' <summary>
    ''' The handler removes itself, so focus moves to the start date only on the first paint.
    ''' </summary>
    Private Sub FRM_RelatorioComissoes_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        Try
            RemoveHandler Me.Paint, AddressOf FRM_RelatorioComissoes_Paint
            txtDataInicio.Focus()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btMarcarTodos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btMarcarTodos.Click
        Try
            ClickGradeLoja()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Each call applies the current MarcarTodos value to every store row and then inverts it. The
    ''' button caption always names the action the next click will perform.
    ''' </summary>
    Private Sub ClickGradeLoja()
        Dim Loops As Integer

        Try
            For Loops = 0 To GridView5.DataRowCount - 1
                GridView5.SetRowCellValue(Loops, "Marcar", MarcarTodos)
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
    ''' ExpandirLojas tracks the last state set by a right-click, so each right-click switches
    ''' between collapsing and expanding all groups.
    ''' </summary>
    Private Sub GridView5_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GridView5.MouseDown
        Try
            '-- clique com o botao direito expande ou recolhe todas as lojas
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
            '-- ha casos onde nao existe grid
        End Try
    End Sub

End Class
