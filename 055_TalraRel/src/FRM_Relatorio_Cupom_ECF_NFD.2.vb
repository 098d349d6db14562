' A report form that lists sale coupons from the Caixa table for a date range and a set of stores,
' with one row per coupon showing its COO, invoice order/series/subseries, NFD number, customer
' CPF or CNPJ and total value. On load, the form fills and marks the store grid and sets the grid
' layout. Filtering builds a SQL text from the checkboxes and loads it into GridControl2. Printing
' wraps that grid in a DevExpress print link with a header and a page-number footer. Module-level
' fields carry state between these steps: the store selection, export labels, the mark-all toggle
' and CarregandoTela, which blocks ConfiguraColuna until loading has finished.
Imports ClassesSelleRioNet.ClDiversos
Imports FuncoesDados
Imports System.Math
Imports DevExpress.XtraPrinting
Imports System.Drawing.Printing
Imports System.Drawing.Bitmap
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress
Imports TalraRel.FuncoesDados.ModuleSql
Imports TalraRel.FuncoesDados.UsarCLS
Imports DevExpress.XtraGrid.Columns
Imports System.Data.SqlClient
Imports DevExpress.XtraGrid
Imports PrintDialog = System.Windows.Forms.PrintDialog
Imports TalraRel.FuncoesDados
Imports ImpClasses

Partial Public Class FRM_Relatorio_Cupom_ECF_NFD
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub FRM_RelatorioComissoes_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' If PageLoad reports failure, the form closes at once, so the user never gets a
            ' half-initialised screen.
            If PageLoad() Then
                System.Windows.Forms.Application.DoEvents()
            Else
                Me.Close()
                Exit Sub
            End If

        Catch ex As Exception
            Dim erro = ex
        End Try
    End Sub

    Private Function PageLoad() As Boolean
        ' The result stays False unless every setup step runs without an exception; the Catch
        ' shows and logs the error, and the False result makes the Load handler close the form.
        PageLoad = False
        UsarCLS.RotinaErro = "PageLoad"

        Try
            UsarCLS.FormularioProgramaErro = "Relatorio de Cupons ECF e NFD"
            UsarCLS.ExeProgramaErro = "SelleRio Office"

            LimpaTxtTela()

            Me.Cursor = Cursors.WaitCursor

            ' The date editors stay disabled while the store grid is filled and are re-enabled
            ' once loading is done.
            txtDataFim.Enabled = False
            txtDataInicio.Enabled = False

            ' Only multi-store licences get a store list; single-store installs hide the panel,
            ' and CarregaRelatorio then uses UsarCLS.ConfigLoja instead of the grid.
            If Licenca_Multilojas Then
                CarregaLojasRelatorios(Me.GridControlLojas)
            Else
                OutlookPanelLojas.Visible = False
            End If

            txtDataFim.Enabled = True
            txtDataInicio.Enabled = True

            MarcandoGradeLoja()
            ' CarregandoTela must be cleared before ConfiguraColuna runs, because ConfiguraColuna
            ' returns immediately while the flag is set; until this point, checkbox changes leave
            ' the grid layout untouched.
            CarregandoTela = False

            ConfiguraColuna()

            Me.Cursor = Cursors.Default

            PageLoad = True

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        Finally

            Me.Cursor = Cursors.Default

        End Try

    End Function

    Private Sub LimpaTxtTela()
        Try
            ' Both editors receive today's date as a short-date string, which converts back to
            ' today at midnight, so the default period is the current day.
            txtDataInicio.DateTime = Now.ToShortDateString
            txtDataFim.DateTime = Now.ToShortDateString

        Catch ex As Exception
            Dim erro = ex
        End Try

    End Sub

    Private Sub btFiltrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btFiltrar.Click
        Try
            CarregaRelatorio()
        Catch ex As Exception
            Dim erro = ex
        End Try
    End Sub

    ''' <summary>
    ''' Validates the period and the store selection, builds the SQL from the checkboxes, and loads
    ''' the result into GridControl2. It returns True only when the grid load succeeds; a grid with
    ''' no rows still counts as success and shows a notice.
    ''' </summary>
    Private Function CarregaRelatorio() As Boolean
        Dim SQL As String, j As Integer
        Dim temWhere As Boolean
        CarregaRelatorio = False

        UsarCLS.RotinaErro = "CarregaRelatorio"
        Try
            If Not UsarCLS.VerificaPeriodoValido(txtDataInicio.Text, txtDataFim.Text) Then
                FuncoesDados.LimpaeFoco(txtDataInicio, False)
                Exit Function
            End If

            ' Both selection strings are reset on each run, so stores chosen on a previous filter
            ' never carry over.
            SelecaoLoja = ""
            SelecaoLojaC = ""
            If Not Licenca_Multilojas Then
                SelecaoLojaC = "(C.[Loja] = " & UsarCLS.ConfigLoja
                ' The export label is "LJ" plus the store code as two digits, for example store 3
                ' gives "LJ03".
                ArmazenaLojaExporta = "LJ" & CDbl(UsarCLS.ConfigLoja).ToString("00")
            Else
                ' A row counts as selected when its Marcar cell displays "Checked". Stores 1 and 3
                ' give SelecaoLojaC "(C.[Loja] = 1 OR C.[Loja] = 3" and ArmazenaLojaExporta
                ' "LJ01-03"; the closing parenthesis is added after the loop.
                For j = 0 To GridView5.DataRowCount - 1
                    If GridView5.GetRowCellDisplayText(j, "Marcar") = "Checked" Then
                        If SelecaoLojaC = "" Then
                            SelecaoLojaC = "(C.[Loja] = " & GridView5.GetRowCellDisplayText(j, "Código Loja")
                            ArmazenaLojaExporta = "LJ" & CDbl(GridView5.GetRowCellDisplayText(j, "Código Loja")).ToString("00")
                        Else
                            SelecaoLojaC = SelecaoLojaC & " OR C.[Loja] = " & GridView5.GetRowCellDisplayText(j, "Código Loja")
                            ArmazenaLojaExporta = ArmazenaLojaExporta & "-" & CDbl(GridView5.GetRowCellDisplayText(j, "Código Loja")).ToString("00")
                        End If
                    End If
                Next
            End If

            ' An empty selection means no row was marked. The method stops here before any SQL is
            ' built, so the grid keeps its previous contents.
            If SelecaoLojaC = "" Then
                MsgBox("Escolha alguma loja !", 48, UsarCLS.paf_nome)
                FuncoesDados.LimpaeFoco(GridControlLojas, False)
                Exit Function
            End If

            SelecaoLojaC = SelecaoLojaC & ")"

            arzDataUmRelatorio = txtDataInicio.Text
            arzDataDoisRelatorio = txtDataFim.Text
            ' The export label is "DT" followed by the start and end dates with their slashes
            ' removed, joined by "a".
            ArmazenaDataExporta = "DT" & Replace(txtDataInicio.Text, "/", "") & "a" & Replace(txtDataFim.Text, "/", "")
            SelecaoLoja = Replace(SelecaoLojaC, "P.", "")
            ' The wait label and cursor set here are reset by the Finally block, including on the
            ' Exit Function paths below.
            lblAguarde.Visible = True
            Me.Cursor = Cursors.WaitCursor
            System.Windows.Forms.Application.DoEvents()

            ' This duplicates the guard in the checkbox handlers, so at least one document type is
            ' always requested.
            If (Not chkECF.Checked) And (Not chkPED.Checked) And (Not chkCNFM.Checked) Then
                MsgBox("Não é possível desmarcar todas as condições (ECF, PED e CNFM), deixe ao menos uma marcada !", 48, UsarCLS.paf_nome)
                Me.chkECF.Focus()
                Exit Function
            End If

            ' The outer SELECT reads from derived table TP. Its optional columns (Loja, Data
            ' Caixa, Período, Nº Caixa) are added under the same conditions as in the inner
            ' SELECT, so each column named here exists in TP.
            SQL += "SELECT " & vbNewLine
            If Licenca_Multilojas Then
                SQL += "TP.[Loja], " & vbNewLine
            End If
            If chkDataCaixa.Checked Then
                SQL += "TP.[Data Caixa], " & vbNewLine
            End If
            If chkPeriodo.Checked Then
                SQL += "TP.[Período], " & vbNewLine
            End If
            If chkCaixa.Checked Then
                SQL += "TP.[Nº Caixa], " & vbNewLine
            End If
            SQL += "	TP.[Nº Cupom], " & vbNewLine
            SQL += "	TP.[COO], " & vbNewLine
            SQL += "	TP.[Ordem Nota Fiscal], " & vbNewLine
            SQL += "	TP.[Serie Nota Fiscal], " & vbNewLine
            SQL += "	TP.[Subserie Nota Fiscal], " & vbNewLine
            SQL += "	TP.[Nº NFD], " & vbNewLine
            SQL += "	TP.[CPF ou CNPJ], " & vbNewLine
            SQL += "	TP.[Valor Total] " & vbNewLine
            SQL += "FROM " & vbNewLine
            SQL += "	( " & vbNewLine
            SQL += "SELECT " & vbNewLine
            If Licenca_Multilojas Then
                SQL += "C.[Loja], " & vbNewLine
            End If
            If chkDataCaixa.Checked Then
                SQL += "C.[Data Caixa], " & vbNewLine
            End If
            If chkPeriodo.Checked Then
                SQL += "C.[Período], " & vbNewLine
            End If
            If chkCaixa.Checked Then
                SQL += "C.[Nº Caixa], " & vbNewLine
            End If
            SQL += "	C.[Nº Cupom], " & vbNewLine
            SQL += "	C.[COO], " & vbNewLine
            SQL += "    C.[Ordem Nota Fiscal], " & vbNewLine
            SQL += "    C.[Serie Nota Fiscal], " & vbNewLine
            SQL += "    C.[Subserie Nota Fiscal], " & vbNewLine
            ' NFD number and CPF/CNPJ come from the Produto rows of the same store, date,
            ' register, period and coupon. Each scalar subquery must yield at most one distinct
            ' value per coupon, and it gives NULL when the coupon has no Produto rows.
            SQL += "   (SELECT DISTINCT(P.[Nº NFD]) FROM [Produto] P WHERE P.[Loja] = C.[Loja] AND P.[Data Caixa] = C.[Data Caixa] AND P.[Nº Caixa] = C.[Nº Caixa] AND P.[Período] = C.[Período] AND P.[Nº Cupom] = C.[Nº Cupom]) 'Nº NFD', " & vbNewLine
            SQL += "   (SELECT DISTINCT(P.[CPF ou CNPJ Consumidor]) FROM [Produto] P WHERE P.[Loja] = C.[Loja] AND P.[Data Caixa] = C.[Data Caixa] AND P.[Nº Caixa] = C.[Nº Caixa] AND P.[Período] = C.[Período] AND P.[Nº Cupom] = C.[Nº Cupom]) 'CPF ou CNPJ', " & vbNewLine
            ' The coupon total is the sum of its Caixa rows plus its signed-account outflow. For
            ' example, Caixa rows of 10 and 15 and a Saida sum of 5 give 30. With no matching
            ' account row, the LEFT JOIN yields NULL and COALESCE turns it into 0.
            SQL += "	SUM(C.[Valor Total]) + COALESCE(MAX(A.[Saida]), 0) 'Valor Total'  " & vbNewLine
            SQL += "FROM " & vbNewLine
            SQL += "	[Caixa] C " & vbNewLine
            SQL += "            LEFT OUTER JOIN " & vbNewLine
            ' Conta Corrente Assinada is summed per coupon before the join, so each Caixa row
            ' matches at most one A row. This keeps the Caixa sum from being multiplied, and MAX
            ' simply picks that single value for the group.
            SQL += "	    (SELECT [Loja], [Data Caixa], [Nº Caixa], [Período], [Nº Cupom], SUM([Saida]) 'Saida' FROM [Conta Corrente Assinada] GROUP BY [Loja], [Data Caixa], [Nº Caixa], [Período], [Nº Cupom]) A ON C.[Loja] = A.[Loja] AND C.[Data Caixa] = A.[Data Caixa] AND C.[Nº Caixa] = A.[Nº Caixa] AND C.[Período] = A.[Período] AND C.[Nº Cupom] = A.[Nº Cupom] " & vbNewLine
            SQL += "WHERE " & vbNewLine
            ' Only rows with Sangria and Repique both 0 are counted. The date bounds are
            ' inclusive, and the store condition is the parenthesised OR list built above.
            SQL += "    C.[Data Caixa] >= " & FuncoesDados.crtData(txtDataInicio.Text) & " AND C.[Data Caixa] <= " & FuncoesDados.crtData(txtDataFim.Text) & " AND " & SelecaoLojaC & " AND C.[Sangria] = 0 AND C.[Repique] = 0 " & vbNewLine
            ' Grouping always uses every coupon key, even when some of those columns are not
            ' selected, so TP always holds one row per coupon.
            SQL += "GROUP BY " & vbNewLine
            SQL += "    C.Loja, " & vbNewLine
            SQL += "    C.[Data Caixa], " & vbNewLine
            SQL += "    C.[Período], " & vbNewLine
            SQL += "    C.[Nº Caixa], " & vbNewLine
            SQL += "	C.[Nº Cupom], " & vbNewLine
            SQL += "	C.[COO], " & vbNewLine
            SQL += "    C.[Ordem Nota Fiscal], " & vbNewLine
            SQL += "    C.[Serie Nota Fiscal], " & vbNewLine
            SQL += "    C.[Subserie Nota Fiscal] " & vbNewLine
            SQL += "    ) " & vbNewLine
            SQL += " AS " & vbNewLine
            SQL += "    TP " & vbNewLine

            ' When all three boxes are checked, no outer filter is added. Each unchecked box keeps
            ' only coupons whose matching field is empty or NULL, and the conditions are ANDed
            ' together; for example, with only PED unchecked, the query returns just the coupons
            ' without an NFD number.
            If Not (chkECF.Checked And chkPED.Checked And chkCNFM.Checked) Then
                SQL += " WHERE " & vbNewLine
                temWhere = False

                If Not chkECF.Checked Then
                    SQL += "    (TP.[COO] = '' or TP.[COO] is null)" & vbNewLine
                    temWhere = True

                End If
                If Not chkPED.Checked Then
                    If temWhere = True Then SQL += " AND " & vbNewLine
                    SQL += "    (TP.[Nº NFD] = '' or TP.[Nº NFD] IS NULL)" & vbNewLine
                    temWhere = True

                End If
                If Not chkCNFM.Checked Then
                    If temWhere = True Then SQL += " AND " & vbNewLine
                    SQL += "    (TP.[Ordem Nota Fiscal]= '' or TP.[Ordem Nota Fiscal] IS NULL)" & vbNewLine
                    temWhere = True
                End If

            End If


            ' The final SQL text is written to a local text file before execution.
            GravaArquivoTexto("C:\Ms\Sellerionet\Comando.txt", SQL)

            ' A failed load shows a message and returns False. The Finally block still restores
            ' the cursor and hides the wait label.
            If Not CarregaGridTotalLocal(UsarCLS.ConexaoDados, GridControl2, SQL, UsarCLS.TemWEB) Then
                MsgBox("Erro ao carregar grade !", 48, UsarCLS.paf_nome)
                Exit Function
            End If

            Me.Cursor = Cursors.Default

            lblAguarde.Visible = False
            ' An empty result is not an error: the user is told and focus goes back to the start
            ' date.
            If Me.GridView1.DataRowCount = 0 Then
                MsgBox("Nenhum registro encontrado !", 64, UsarCLS.paf_nome)
                FuncoesDados.LimpaeFoco(txtDataInicio, False)
            End If

            CarregaRelatorio = True

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)

        Finally

            lblAguarde.Visible = False
            Me.Cursor = Cursors.Default

        End Try

    End Function

    Private Sub btnFim_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFim.ItemClick
        Try
            CloseFRM()
        Catch ex As Exception
            Dim erro = ex
        End Try
    End Sub

    ''' <summary>
    ''' Escape anywhere on the form closes it through CloseFRM.
    ''' </summary>
    Private Sub FRM_Bloqueio2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Try
            If e.KeyCode = System.Windows.Forms.Keys.Escape Then
                CloseFRM()
                e.Handled = False
                Exit Sub
            End If

        Catch ex As Exception
            Dim erro = ex
        End Try
    End Sub

    Private Sub CloseFRM()
        Try
            Me.Close()

        Catch ex As Exception
            Dim erro = ex

        End Try
    End Sub

    ''' <summary>
    ''' Every regrouping of the result grid leaves all groups expanded, including the groups
    ''' ConfiguraColuna creates.
    ''' </summary>
    Private Sub GridView1_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView1.EndGrouping
        Try
            GridView1.ExpandAllGroups()

        Catch ex As Exception
            Dim erro = ex

        End Try
    End Sub

    Private Sub GridView5_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView5.EndGrouping
        Try
            GridView5.ExpandAllGroups()

        Catch ex As Exception
            Dim erro = ex

        End Try
    End Sub

    Private Sub btnMenuImprime_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuImprime.ItemClick
        Try
            PrintRelatorioFRM()

        Catch ex As Exception
            Dim erro = ex

        End Try
    End Sub

    ''' <summary>
    ''' Opens a print preview of GridControl2 with a title header and a page-numbered footer. It
    ''' returns False without previewing when the grid is empty or an exception occurs.
    ''' </summary>
    Private Function PrintRelatorioFRM() As Boolean
        PrintRelatorioFRM = False
        UsarCLS.RotinaErro = "PrintRelatorio80Coluna"

        Dim link As PrintableComponentLink
        Dim pageHeaderFooter As PageHeaderFooter
        Dim Footer As PageFooterArea

        Try
            If Me.GridView1.DataRowCount = 0 Then
                MontaMsgBox("Lista sem dados !", 1, UsarCLS.paf_nome)
                Exit Function
            End If

            Me.Cursor = Cursors.WaitCursor

            ' A new PrintingSystem per call means each preview reflects the grid as it is now.
            link = New PrintableComponentLink(New PrintingSystem())
            link.Component = Me.GridControl2
            If Not Licenca_Multilojas Then
                FuncoesDados.TituloRelatorio = ArmazenaRelatorio
            Else
                ' In multi-store mode, the export label is appended with "LJ" replaced, so
                ' "LJ01-03" becomes " Loja:01-03" after the report title.
                FuncoesDados.TituloRelatorio = ArmazenaRelatorio & Replace(ArmazenaLojaExporta, "LJ", " Loja:")
            End If
            ' CreatePageHeaderArea is raised while CreateDocument builds the pages, so
            ' TituloRelatorio and Figura must be set before CreateDocument is called.
            AddHandler link.CreatePageHeaderArea, AddressOf Link_CreateInnerPageHeaderArea


            Footer = New PageFooterArea
            ' [Page #] and [Pages #] are filled with the page number and the page count.
            Footer.Content.Add("Página [Page #] of [Pages #]")
            Footer.LineAlignment = BrickAlignment.Near
            pageHeaderFooter = New PageHeaderFooter(Nothing, Footer)

            Figura = PictureBox1.Image
            'ESTE IMAGE DEVE SER O MESMO IMAGE DO LOGO TAMANHO CERTO

            link.PageHeaderFooter = pageHeaderFooter 'Cria Rodapé
            ' The 110 top margin leaves room for the header drawn by the page-header handler, and
            ' the 70 bottom margin leaves room for the footer.
            link.Margins.Bottom = 70
            link.Margins.Top = 110 'Cria Rodapé (não é startBy)
            link.CreateDocument()
            link.ShowPreviewDialog()

            PrintRelatorioFRM = True

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)

        Finally
            Me.Cursor = Cursors.Default

        End Try

    End Function

    ''' <summary>
    ''' The handler removes itself on its first run, so focus moves to the start date only after the
    ''' first paint, not on every repaint.
    ''' </summary>
    Private Sub FRM_RelatorioComissoes_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint
        Try
            RemoveHandler Me.Paint, AddressOf FRM_RelatorioComissoes_Paint
            FuncoesDados.LimpaeFoco(txtDataInicio, False)

        Catch ex As Exception
            Dim erro = ex
        End Try
    End Sub

    Private Sub btMarcarTodos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btMarcarTodos.Click
        Try
            MarcandoGradeLoja()

        Catch ex As Exception
            Dim erro = ex
        End Try
    End Sub

    ''' <summary>
    ''' Each call sets every store's Marcar cell to ArmazenaMarcado, then flips the flag and
    ''' relabels the button to show what the next click will do.
    ''' </summary>
    Private Sub MarcandoGradeLoja()

        Try
            For j As Integer = 0 To GridView5.DataRowCount - 1
                Me.GridView5.SetRowCellValue(j, "Marcar", ArmazenaMarcado)
            Next

            If ArmazenaMarcado Then
                btMarcarTodos.Text = "Desmarca Todas"
                ArmazenaMarcado = False
            Else
                btMarcarTodos.Text = "Marca Todas"
                ArmazenaMarcado = True
            End If

        Catch ex As Exception
            Dim erro = ex
        End Try
    End Sub

    Private Sub GridView5_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles _
 GridView5.MouseDown

        Try
            ' A right click on the store grid toggles between collapsing and expanding all groups,
            ' and ArmazenaExpandeLoja remembers the last action.
            If e.Button = MouseButtons.Right Then

                If ArmazenaExpandeLoja Then
                    GridView5.CollapseAllGroups()
                    ArmazenaExpandeLoja = False
                Else
                    GridView5.ExpandAllGroups()
                    ArmazenaExpandeLoja = True
                End If

                Exit Sub
            End If

        Catch ex As Exception
            Dim ert = ex
        End Try
    End Sub

    Private Sub chkDataCaixa_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
chkPeriodo.CheckedChanged, chkDataCaixa.CheckedChanged, chkCaixa.CheckedChanged
        Try
            ConfiguraColuna()

        Catch ex As Exception
            Dim erro = ex
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds grouping and column order from the licence and the checkboxes. It is skipped while
    ''' CarregandoTela is set.
    ''' </summary>
    Private Sub ConfiguraColuna()
        Dim PosicaoAgrupamento, PosicaoColuna As Integer

        Try
            If CarregandoTela Then Exit Sub

            lblAguarde.Visible = True
            Me.Cursor = Cursors.WaitCursor
            System.Windows.Forms.Application.DoEvents()

            ' The data source is cleared because the SQL's columns depend on these same
            ' checkboxes, so the user must filter again after any layout change.
            Me.GridControl2.DataSource = Nothing
            Me.GridView1.ClearGrouping()
            Me.GridView1.GroupSummary.Clear()

            PosicaoAgrupamento = 0
            PosicaoColuna = 0
            ' Each column is made visible just long enough to take the next GroupIndex, then
            ' hidden. Groups therefore nest in this order: Loja, Data Caixa, Período, Nº Caixa.
            ' With date and register checked on a single-store licence, the date gets index 0 and
            ' the register gets index 1.
            If Licenca_Multilojas Then
                Me.ColLoja.Visible = True
                Me.ColLoja.GroupIndex = PosicaoAgrupamento
                Me.ColLoja.Group()
                Me.ColLoja.Visible = False
                PosicaoAgrupamento += 1
            Else
                Me.ColLoja.Visible = False
            End If

            If chkDataCaixa.Checked Then
                Me.ColDataCaixa.Visible = True
                Me.ColDataCaixa.GroupIndex = PosicaoAgrupamento
                Me.ColDataCaixa.Group()
                Me.ColDataCaixa.Visible = False
                PosicaoAgrupamento += 1
            Else
                Me.ColDataCaixa.Visible = False
            End If
            If chkPeriodo.Checked Then
                Me.ColPeriodo.Visible = True
                Me.ColPeriodo.GroupIndex = PosicaoAgrupamento
                Me.ColPeriodo.Group()
                Me.ColPeriodo.Visible = False
                PosicaoAgrupamento += 1
            Else
                Me.ColPeriodo.Visible = False
            End If
            If chkCaixa.Checked Then
                Me.ColCaixa.Visible = True
                Me.ColCaixa.GroupIndex = PosicaoAgrupamento
                Me.ColCaixa.Group()
                Me.ColCaixa.Visible = False
                PosicaoAgrupamento += 1
            Else
                Me.ColCaixa.Visible = False
            End If

            ' Data columns are numbered from 0 in order: coupon, then COO, NFD and the three
            ' invoice columns when their boxes are checked, then CPF/CNPJ and the value, which are
            ' always placed last.
            Me.ColCupom.Visible = True
            Me.ColCupom.VisibleIndex = PosicaoColuna
            PosicaoColuna += 1

            If chkECF.Checked Then
                Me.ColCOO.Visible = True
                Me.ColCOO.VisibleIndex = PosicaoColuna
                PosicaoColuna += 1
            Else
                Me.ColCOO.Visible = False
            End If

            If chkPED.Checked Then
                Me.ColNFD.Visible = True
                Me.ColNFD.VisibleIndex = PosicaoColuna
                PosicaoColuna += 1
            Else
                Me.ColNFD.Visible = False
            End If

            If chkCNFM.Checked Then
                Me.ColOrdemNotaFiscal.Visible = True
                Me.ColOrdemNotaFiscal.VisibleIndex = PosicaoColuna
                PosicaoColuna += 1
                Me.ColSerieNotaFiscal.Visible = True
                Me.ColSerieNotaFiscal.VisibleIndex = PosicaoColuna
                PosicaoColuna += 1
                Me.ColSubserieNotaFiscal.Visible = True
                Me.ColSubserieNotaFiscal.VisibleIndex = PosicaoColuna
                PosicaoColuna += 1
            Else
                Me.ColOrdemNotaFiscal.Visible = False
                Me.ColSerieNotaFiscal.Visible = False
                Me.ColSubserieNotaFiscal.Visible = False
            End If

            Me.ColCPFCNPJ.VisibleIndex = PosicaoColuna
            PosicaoColuna += 1
            Me.ColValorTotal.VisibleIndex = PosicaoColuna
            PosicaoColuna += 1

            Me.GridView1.GroupSummary.Clear()
            ' Each group shows the sum of Valor Total formatted with two decimals.
            Me.GridView1.GroupSummary.Add(DevExpress.Data.SummaryItemType.Sum, "Valor Total", Me.GridView1.Columns("Valor Total"), "{0:n2}")

            ' Grouped columns are not repeated inside the rows, since their values already appear
            ' in the group headers.
            Me.GridView1.OptionsView.ShowGroupedColumns = False

            Me.GridView1.RefreshData()

            System.Windows.Forms.Application.DoEvents()

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)

        Finally

            lblAguarde.Visible = False
            Me.Cursor = Cursors.Default

        End Try
    End Sub

    ''' <summary>
    ''' Unchecking the last remaining document-type box is undone. Setting Checked back to True
    ''' raises this event again, and that second pass goes to the Else branch, so the layout is
    ''' still refreshed.
    ''' </summary>
    Private Sub chkECF_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkECF.CheckedChanged
        Try
            If Not chkECF.Checked AndAlso (Not chkPED.Checked And Not chkCNFM.Checked) Then
                chkECF.Checked = True
                MsgBox("Não é possível desmarcar todas as condições (ECF, PED e CNFM), deixe ao menos uma marcada !", 48, UsarCLS.paf_nome)
            Else
                ConfiguraColuna()
            End If

        Catch ex As Exception
            Dim erro = ex
        End Try
    End Sub

    ''' <summary>
    ''' Same rule as the ECF handler: PED can be cleared only while ECF or CNFM is still checked.
    ''' </summary>
    Private Sub chkPED_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPED.CheckedChanged
        Try
            If Not chkPED.Checked AndAlso (Not chkECF.Checked And Not chkCNFM.Checked) Then
                chkPED.Checked = True
                MsgBox("Não é possível desmarcar todas as condições (ECF, PED e CNFM), deixe ao menos uma marcada !", 48, UsarCLS.paf_nome)
            Else
                ConfiguraColuna()
            End If

        Catch ex As Exception
            Dim erro = ex
        End Try
    End Sub

    ''' <summary>
    ''' Same rule for CNFM. The Return after re-checking only skips the rest of this pass, because
    ''' the re-raised event has already refreshed the columns.
    ''' </summary>
    Private Sub chkCNFM_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkCNFM.CheckedChanged
        Try
            If (chkCNFM.Checked = False) AndAlso ((chkECF.Checked = False) And (chkPED.Checked = False)) Then
                chkCNFM.Checked = True
                MsgBox("Não é possível desmarcar todas as condições (ECF, PED e CNFM), deixe ao menos uma marcada !", MsgBoxStyle.Exclamation, paf_nome)
                Return
            Else
                ConfiguraColuna()
            End If
        Catch ex As Exception

        End Try
    End Sub

End Class
