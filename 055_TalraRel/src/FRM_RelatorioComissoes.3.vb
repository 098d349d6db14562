' Prints, exports and regroups the commission report and exports the product report. The
' commission rows are read and checked through GridView1 and output through GridControl2. The
' product exports check GridView2 and write from GridView2 or GridControl1. PrintComissao80Col
' previews GridControl2 through a DevExpress PrintableComponentLink. PrintComissao40Col builds a
' 40-column text slip from GridView1's display text and either writes it to a spool file or prints
' it on the ECF. ConfiguraColunas reads form-level state (CarregandoTela, Licenca_Multilojas, the
' store marks in GridView5 and the filter checkboxes), empties GridControl2, calls
' ConfiguraColunas2 and then rebuilds GridView1's grouping, column order and group summaries.
Imports DevExpress.Data
Imports DevExpress.XtraEditors
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Columns
Imports System.Drawing.Printing

Partial Public Class FRM_RelatorioComissoes
    Inherits DevExpress.XtraEditors.XtraForm

#Region " Rotinas para imprimir"

    ''' <summary>
    ''' Returns True only when the preview dialog opened and closed without an exception. An empty
    ''' GridView1 shows a message and returns False.
    ''' </summary>
    Private Function PrintComissao80Col() As Boolean

        Dim MyPS As DevExpress.XtraPrinting.PrintingSystem
        Dim MyLink As DevExpress.XtraPrinting.PrintableComponentLink
        Dim objHdr As PageHeaderFooter
        Dim PageHeaderArea, headerText As PageFooterArea
        Dim brickGraph As BrickGraphics
        Dim Imprimiu As Boolean = False
        ' RotinaErro is set before the Try, so it already names this routine if MontaMsgErro or
        ' MontaInsertErro run in the Catch.
        UsarCLS.RotinaErro = "PrintComissao80Col"
        Try

            ' Exit Try jumps to the Finally block, so the cursor is still reset and Imprimiu stays
            ' False.
            If GridView1.DataRowCount = 0 Then
                MontaMsgBox("Lista sem dados !", 1, UsarCLS.paf_nome)
                Exit Try
            End If

            System.Windows.Forms.Cursor.Current = Cursors.WaitCursor

            MyPS = New DevExpress.XtraPrinting.PrintingSystem
            MyLink = New DevExpress.XtraPrinting.PrintableComponentLink(MyPS)
            MyLink.Component = Me.GridControl2

            ' TituloRelatorio and the two date fields are form-level values set before
            ' CreateDocument, which is when the link raises CreatePageHeaderArea. The checkbox
            ' handlers keep Entrega and Salao exclusive, so at most one suffix is added; with
            ' neither checked the title is just "Comissoes por Período".
            TituloRelatorio = "Comissoes por Período"
            If ChkEntrega.Checked = True Then
                TituloRelatorio = TituloRelatorio + " - Entregas"
            ElseIf ChkSalao.Checked = True Then
                TituloRelatorio = TituloRelatorio + " - Salao"
            End If
            arzDataUmRelatorio = txtDataInicio.Text
            arzDataDoisRelatorio = txtDataFim.Text
            ' The link is created fresh on every call, so this handler is attached once per
            ' document.
            AddHandler MyLink.CreatePageHeaderArea, AddressOf Link_CreatePageHeaderArea

            ' The page text is passed as the second argument of PageHeaderFooter, with Nothing as
            ' the first, so it prints in the page footer. DevExpress fills [Page #] and [Pages #]
            ' for each page.
            headerText = New PageFooterArea()
            headerText.Content.Add("Página [Page #] of [Pages #]")
            headerText.LineAlignment = BrickAlignment.Near

            objHdr = New PageHeaderFooter(Nothing, headerText)
            ' Figura is a form-level field filled before the document is built. If PictureBox1
            ' holds an image that is not a Bitmap, CType throws and control goes to the Catch.
            Figura = CType(PictureBox1.Image, Bitmap)

            MyLink.PageHeaderFooter = objHdr
            ' Margins use hundredths of an inch, giving 1 inch at the top and 0.7 inch at the
            ' bottom.
            MyLink.Margins.Bottom = 70
            MyLink.Margins.Top = 100
            MyLink.CreateDocument()
            ' ShowPreviewDialog is modal, so the disposals below run only after the user closes
            ' the preview.
            MyLink.ShowPreviewDialog()
            MyPS.Dispose()
            MyLink.Dispose()

            Imprimiu = True

        Catch ex As Exception
            ' The error is shown and logged, and the function returns False.
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        Finally
            Me.Cursor = Cursors.Default
        End Try

        Return Imprimiu

    End Function

#End Region

#Region "Exportar Planilha para windows"


    ''' <summary>
    ''' This runs on the first repaint only, so focus goes to the start date when the form is
    ''' first drawn. Errors are ignored.
    ''' </summary>
    Private Sub FRM_RelatorioComissoes_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        Try
            RemoveHandler Me.Paint, AddressOf FRM_RelatorioComissoes_Paint
            Me.txtDataInicio.Focus()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' The Excel export is given the grid control, while the HTML and text exports below are given
    ''' GridView1. All three write to the same folder and base name, differing only by extension.
    ''' Any exception is discarded.
    ''' </summary>
    Private Sub PbMenuExportaExcelComissoes_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuExportaExcelComissoes.Click
        Try
            If GridView1.DataRowCount = 0 Then
                MontaMsgBox("Lista sem dados !", 1, UsarCLS.paf_nome)
                Exit Try
            End If
            ExportaRelatoriosExcel(GridControl2, "C:\Ms\MisterChefNet\Relatorios\", "RelatoriosComissaoAtendente.xls", "Arquivos Excel (*.xls)|*.xls")
        Catch ex As Exception
        End Try
    End Sub

    Private Sub PbMenuExportaHTMLComissoes_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuExportaHTMLComissoes.Click
        Try
            If GridView1.DataRowCount = 0 Then
                MontaMsgBox("Lista sem dados !", 1, UsarCLS.paf_nome)
                Exit Try
            End If
            ExportaRelatoriosHTML(GridView1, "C:\Ms\MisterChefNet\Relatorios\", "RelatoriosComissaoAtendente.html", "Arquivos html (*.html)|*.html")
        Catch ex As Exception
        End Try
    End Sub

    Private Sub PbMenuExportaTXTComissoes_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuExportaTXTComissoes.Click
        Try
            If GridView1.DataRowCount = 0 Then
                MontaMsgBox("Lista sem dados !", 1, UsarCLS.paf_nome)
                Exit Try
            End If
            ExportaRelatoriosTXT(GridView1, "C:\Ms\MisterChefNet\Relatorios\", "RelatoriosComissaoAtendente.txt", "Arquivos Texto (*.txt)|*.txt", "", True)
        Catch ex As Exception
        End Try
    End Sub


    ''' <summary>
    ''' Mirrors the commission exports for the product list: it checks GridView2 for rows and passes
    ''' GridControl1 to the Excel export.
    ''' </summary>
    Private Sub PbMenuExportaExcelProdutos_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuExportaExcelprodutos.Click
        Try
            If GridView2.DataRowCount = 0 Then
                MontaMsgBox("Lista sem dados !", 1, UsarCLS.paf_nome)
                Exit Try
            End If
            ExportaRelatoriosExcel(GridControl1, "C:\Ms\MisterChefNet\Relatorios\", "RelatoriosProdutosAtendente.xls", "Arquivos Excel (*.xls)|*.xls")
        Catch ex As Exception
        End Try
    End Sub

    Private Sub PbMenuExportaHtmlProdutos_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuExportaHTMLProdutos.Click
        Try
            If GridView2.DataRowCount = 0 Then
                MontaMsgBox("Lista sem dados !", 1, UsarCLS.paf_nome)
                Exit Try
            End If
            ExportaRelatoriosHTML(GridView2, "C:\Ms\MisterChefNet\Relatorios\", "RelatoriosProdutosAtendente.html", "Arquivos Texto (*.html)|*.html")
        Catch ex As Exception
        End Try
    End Sub

    Private Sub PbMenuExportaTXTProdutos_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuExportaTXTProdutos.Click
        Try
            If GridView2.DataRowCount = 0 Then
                MontaMsgBox("Lista sem dados !", 1, UsarCLS.paf_nome)
                Exit Try
            End If
            ExportaRelatoriosTXT(GridView2, "C:\Ms\MisterChefNet\Relatorios\", "RelatoriosProdutosAtendente.txt", "Arquivos Texto (*.txt)|*.txt", "", True)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' A right-click toggles between collapsing and expanding every group in GridView5. The
    ''' form-level ExpandirLojas flag remembers the last action, so if it starts False the first
    ''' right-click expands.
    ''' </summary>
    Private Sub GridView5_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GridView5.MouseDown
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
        Catch Ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' The Boolean result is ignored. PrintComissao40Col catches and reports its own errors.
    ''' </summary>
    Private Sub PbMenuImprimeComissao40Colunas_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuImprimeComissao40Colunas.Click
        Try
            PrintComissao40Col()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Builds a plain-text slip for the printer named "CAIXA" using the UsarCLS Normal, Expandido
    ''' and PulaLinhaImpressao codes. The slip goes either to a spool file or to the ECF. Returns
    ''' True only after output succeeded and "Impresso OK!" was shown; every Exit Try leaves it
    ''' False.
    ''' </summary>
    Private Function PrintComissao40Col() As Boolean
        Dim ArquivoIni, Corte, CaracterCorte, Destino, NomePC, Impressora, Rodape, Terminal, Cabecalho, Texto, Versao As String
        Dim I As Integer
        Dim NomeArquivo, NumeroArquivo As String
        Dim Imprimiu As Boolean = False
        UsarCLS.RotinaErro = "PrintComissao40Col"
        Try
            If GridView1.DataRowCount = 0 Then
                MontaMsgBox("Lista sem dados para ser impresso!", 2, UsarCLS.paf_nome)
                Exit Try
            End If

            Me.Cursor = Cursors.WaitCursor

            Impressora = "CAIXA"
            Terminal = UsarCLS.TerminalNumero
            ArquivoIni = "C:\Ms\Misterchefnet\Misterchefnet.ini"
            ' Printer settings for CAIXA and this terminal are loaded from the ini file before any
            ' of the UsarCLS print codes are joined into the text below.
            UsarCLS.CarregaFonteImpressao(ConexaoFuncoesDadosLocal, Impressora, ArquivoIni, UsarCLS.TerminalNumero)
            Cabecalho = UsarCLS.MontaCabecalhoArquivoImpressao(ArquivoIni, Impressora, Terminal)

            Texto = UsarCLS.Normal & "========================================" & UsarCLS.PulaLinhaImpressao
            Texto = Texto & UsarCLS.Expandido & "      COMISSOES     " & UsarCLS.PulaLinhaImpressao
            Texto = Texto & UsarCLS.Normal & "========================================" & UsarCLS.PulaLinhaImpressao
            ' The time appended is the moment of printing, not a value taken from the report data.
            Texto = Texto & UsarCLS.Normal & "Data: " & txtDataInicio.Text & " A " & txtDataFim.Text & " " & Now.ToShortTimeString() & UsarCLS.PulaLinhaImpressao
            Texto = Texto & UsarCLS.Normal & UsarCLS.PulaLinhaImpressao

            ' Each GridView1 row becomes a block. The store line appears only with the multi-store
            ' licence, and the period line only when chkPeriodo is checked. The attendant name is
            ' cut to 20 characters, so a 25-character name prints its first 20, while a shorter
            ' name prints whole.
            For I = 0 To GridView1.DataRowCount - 1
                If Licenca_Multilojas = True Then
                    Texto = Texto & UsarCLS.Normal & "Loja: " & GridView1.GetRowCellDisplayText(I, "Loja") & UsarCLS.PulaLinhaImpressao
                End If
                If chkPeriodo.Checked = True Then
                    Texto = Texto & UsarCLS.Normal & "Periodo: " & GridView1.GetRowCellDisplayText(I, "Período") & UsarCLS.PulaLinhaImpressao
                End If
                Texto = Texto & UsarCLS.Expandido & Mid(GridView1.GetRowCellDisplayText(I, "Atendente"), 1, 20) & UsarCLS.PulaLinhaImpressao
                Texto = Texto & UsarCLS.Normal & "========================================" & UsarCLS.PulaLinhaImpressao
                ' A value line is skipped when its display text is blank. Otherwise a 20-wide
                ' label plus a 20-wide value make a 40-character line, the same width as the
                ' separator rows.
                If GridView1.GetRowCellDisplayText(I, "Esperado") <> "" Then
                    Texto = Texto & UsarCLS.Normal & UsarCLS.Formata_Texto_Fixo("Esperado", 20, 1) & UsarCLS.Formata_Texto_Fixo(GridView1.GetRowCellDisplayText(I, "Esperado"), 20, 3) & UsarCLS.PulaLinhaImpressao
                End If
                If GridView1.GetRowCellDisplayText(I, "Realizado") <> "" Then
                    Texto = Texto & UsarCLS.Normal & UsarCLS.Formata_Texto_Fixo("Realizado", 20, 1) & UsarCLS.Formata_Texto_Fixo(GridView1.GetRowCellDisplayText(I, "Realizado"), 20, 3) & UsarCLS.PulaLinhaImpressao
                End If
                If GridView1.GetRowCellDisplayText(I, "Repique") <> "" Then
                    Texto = Texto & UsarCLS.Normal & UsarCLS.Formata_Texto_Fixo("Repique", 20, 1) & UsarCLS.Formata_Texto_Fixo(GridView1.GetRowCellDisplayText(I, "Repique"), 20, 3) & UsarCLS.PulaLinhaImpressao
                End If
                If GridView1.GetRowCellDisplayText(I, "Total") <> "" Then
                    Texto = Texto & UsarCLS.Normal & UsarCLS.Formata_Texto_Fixo("Total", 20, 1) & UsarCLS.Formata_Texto_Fixo(GridView1.GetRowCellDisplayText(I, "Total"), 20, 3) & UsarCLS.PulaLinhaImpressao
                End If
                If GridView1.GetRowCellDisplayText(I, "Receber") <> "" Then
                    Texto = Texto & UsarCLS.Normal & UsarCLS.Formata_Texto_Fixo("Receber", 20, 1) & UsarCLS.Formata_Texto_Fixo(GridView1.GetRowCellDisplayText(I, "Receber"), 20, 3) & UsarCLS.PulaLinhaImpressao
                End If
                Texto = Texto & UsarCLS.Normal & "========================================" & UsarCLS.PulaLinhaImpressao
                Texto = Texto & UsarCLS.Normal & " " & UsarCLS.PulaLinhaImpressao
            Next

            ' The closing banner carries the version built from ConfigVersao and ConfigRelease.
            Versao = "V." & UsarCLS.ConfigVersao & "." & UsarCLS.ConfigRelease
            Texto = Texto & UsarCLS.Normal & "===MISTER CHEF.net===========" & Versao & "====" & UsarCLS.PulaLinhaImpressao

            ' The footer is built as segments in a fixed order: "997" with the paper-advance text,
            ' then "998" with the cut character only when cutting is configured as "1", and always
            ' a final "999".
            Rodape = "997" & UsarCLS.MontaAvancoArquivoImpressao(ArquivoIni, Impressora, Terminal) & UsarCLS.PulaLinhaImpressao
            Corte = UsarCLS.MontaCorteArquivoImpressao(ArquivoIni, Impressora, Terminal)
            If Corte = "1" Then
                ' The cut character is looked up by the printer model under "Corte Parcial". If
                ' the lookup fails, nothing has been printed yet and the function returns False.
                ' On success the character is read from UsarCLS.Retorno1.
                If Not UsarCLS.ProcuraCampos1("Corte Parcial", UsarCLS.ConexaoDados, "ImpressoraCaracteres " & Formata_Texto_Dados(UsarCLS.MontaModeloArquivoImpressao(ArquivoIni, Impressora, Terminal)), False) Then
                    MontaMsgBox("Erro ao carregar o caracter de corte!", 3, UsarCLS.paf_nome)
                    Exit Try
                End If
                CaracterCorte = UsarCLS.Retorno1
                Rodape = Rodape & "998" & CaracterCorte & UsarCLS.PulaLinhaImpressao
            End If
            Rodape = Rodape & "999"

            ' Cabecalho and Rodape are sent only on the spool-file route. The ECF route prints
            ' just the body text with a leading blank line.
            If Not UsarCLS.VerificaImprimirECF() Then
                NomePC = UsarCLS.ConsultaNomePC()
                Destino = UsarCLS.MontaDestinoArquivoImpressao(ArquivoIni, Impressora, Terminal)
                NumeroArquivo = UsarCLS.ControleImpressaoRetornaNumero(NomePC)
                ' Only Destino is trimmed and upper-cased before the comparison. For example, with
                ' PC name "CX01", file number "15" and Destino " cx01", the file is
                ' C:\Ms\Spool\CX0115.txt. With Destino "SRV", it becomes \\SRV\Spool\CX0115.txt.
                If Trim(UCase(Destino)) = UsarCLS.ConsultaNomePC() Then
                    NomeArquivo = "C:\Ms\Spool\" & NomePC & NumeroArquivo & ".txt"
                Else
                    NomeArquivo = "\\" & Destino & "\Spool\" & NomePC & NumeroArquivo & ".txt"
                End If
                If Not UsarCLS.GravaArquivoTexto(NomeArquivo, Cabecalho & Texto & Rodape) Then
                    MontaMsgBox("Erro ao tentar imprimir no computador: " & Destino & vbCr & MENSAGEM_ERRO, 3, UsarCLS.paf_nome)
                    Exit Try
                End If
            Else
                ' The text is first converted by ExpandidoECF for the configured ECF model. It is
                ' then printed as a management report labelled "GERAL".
                Texto = UsarCLS.ExpandidoECF(UsarCLS.Config_Perifericos_Modelo_ECF, Texto, UsarCLS.Expandido, UsarCLS.Normal)
                If Not UsarECF.ImprimeRelatorioGerencialECF(UsarCLS.Config_Perifericos_Modelo_ECF, " " & UsarCLS.PulaLinhaImpressao & Texto, "GERAL", UsarCLS.ConfigEstado, UsarCLS.ComPAF, UsarCLS.Config_Perifericos_Serie_ECF, UsarCLS.ConexaoDadosLocal, UsarCLS.Config_Data_Movimento_ECF, UsarCLS.CaixaNumero, UsarCLS.ConfigLoja, UsarCLS.Config_Perifericos_Numero_ECF, True) Then
                    MontaMsgBox("Erro ao imprimir no ECF!", 3, "ECF")
                    Exit Try
                End If
            End If

            ' This blocks the UI thread for 2 seconds before the confirmation message.
            System.Threading.Thread.Sleep(2000)
            MontaMsgBox("Impresso OK!", 1, UsarCLS.paf_nome)
            Imprimiu = True

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        Finally
            Me.Cursor = Cursors.Default
        End Try

        Return Imprimiu

    End Function

    ''' <summary>
    ''' Checking Salao unchecks Entrega, which raises Entrega's handler. That handler runs
    ''' ConfiguraColunas, and this handler then runs it again, so one click can rebuild the grid
    ''' twice.
    ''' </summary>
    Private Sub ChkSalao_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChkSalao.CheckedChanged
        Try
            If ChkSalao.Checked = True Then
                ChkEntrega.Checked = False
            End If
            Call ConfiguraColunas()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Same exclusion as the Salao handler in reverse. Hiding the Esperado column in
    ''' ConfiguraColunas depends on this checkbox.
    ''' </summary>
    Private Sub ChkEntrega_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChkEntrega.CheckedChanged
        Try
            If ChkEntrega.Checked = True Then
                ChkSalao.Checked = False
            End If
            Call ConfiguraColunas()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Wired to chkPeriodo, because both the period grouping and the group summaries depend on it.
    ''' </summary>
    Private Sub chkLoja_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkPeriodo.CheckedChanged
        Try
            Call ConfiguraColunas()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds GridView1's layout from the current checkboxes. It is skipped while CarregandoTela
    ''' is True. Errors are shown and logged, and the wait picture and cursor are always reset in
    ''' Finally.
    ''' </summary>
    Private Sub ConfiguraColunas()
        Dim IndGroup As Integer
        Dim Indice As Integer
        Dim I As Integer
        Dim TotalLojasMarcadas As Integer
        Try
            If CarregandoTela = True Then Exit Sub
            PbAguarde.Visible = True
            Cursor = Cursors.WaitCursor
            ' DoEvents lets the wait picture and cursor paint before the heavier work starts.
            System.Windows.Forms.Application.DoEvents()

            TotalLojasMarcadas = 0
            If Licenca_Multilojas = True Then
                ' Counts the stores whose "Marcar" cell displays "Checked". Without the
                ' multi-store licence the count stays 0.
                For I = 0 To GridView5.DataRowCount - 1
                    If GridView5.GetRowCellDisplayText(I, "Marcar") = "Checked" Then
                        TotalLojasMarcadas = TotalLojasMarcadas + 1
                    End If
                Next
            End If

            ' GridControl2 is emptied and ConfiguraColunas2 runs before the grouping and summaries
            ' are rebuilt.
            GridControl2.DataSource = Nothing
            ConfiguraColunas2()

            ' Clearing first keeps repeated calls from stacking group levels or duplicate
            ' summaries.
            GridView1.ClearGrouping()
            GridView1.GroupSummary.Clear()

            IndGroup = 0
            Indice = 0
            ' Group levels are assigned in the order store, cash date, period, each taking the
            ' next IndGroup. For example, multi-store with ChkData and chkPeriodo gives indices 0,
            ' 1 and 2, while chkPeriodo alone gives 0. Each column is shown, grouped, then hidden
            ' again.
            If Licenca_Multilojas = True Then
                ColLoja.Visible = True
                ColLoja.GroupIndex = IndGroup
                ColLoja.Group()
                ColLoja.Visible = False
                IndGroup = IndGroup + 1
            Else
                ColLoja.Visible = False
            End If

            If ChkData.Checked = True Then
                ColDataCaixa.Visible = True
                ColDataCaixa.GroupIndex = IndGroup
                ColDataCaixa.Group()
                ColDataCaixa.Visible = False
                IndGroup = IndGroup + 1
            End If

            If chkPeriodo.Checked = True Then
                ColPeriodo.Visible = True
                ColPeriodo.GroupIndex = IndGroup
                ColPeriodo.Group()
                ColPeriodo.Visible = False
                IndGroup = IndGroup + 1
            Else
                ColPeriodo.Visible = False
            End If

            ' Visible positions are handed out in sequence. Code is 0, attendant 1 and attendance
            ' count 2. Esperado takes 3 unless ChkEntrega hides it, which shifts every later
            ' column down one, so PercentualRepique ends at 7 instead of 8.
            ColCod.VisibleIndex = Indice
            Indice = Indice + 1
            ColAtendente.VisibleIndex = Indice
            Indice = Indice + 1
            ColNumeroAtendimentos.VisibleIndex = Indice
            Indice = Indice + 1

            If ChkEntrega.Checked = True Then
                ColEsperado.Visible = False
            Else
                ColEsperado.VisibleIndex = Indice
                ColEsperado.Visible = True
                Indice = Indice + 1
            End If

            ColRealizado.VisibleIndex = Indice
            Indice = Indice + 1
            ColRepique.VisibleIndex = Indice
            Indice = Indice + 1
            ColTotal.VisibleIndex = Indice
            Indice = Indice + 1
            ColReceber.VisibleIndex = Indice
            Indice = Indice + 1
            ColPercentual.VisibleIndex = Indice
            Indice = Indice + 1
            ColPercentualRepique.VisibleIndex = Indice
            Indice = Indice + 1

            ' Group sums are added only when more than one store is marked or the period grouping
            ' is on. A single store with only date grouping gets no group summaries.
            If TotalLojasMarcadas > 1 Or chkPeriodo.Checked = True Then
                GridView1.GroupSummary.Add(SummaryItemType.Sum, "Atendimentos", GridView1.Columns("Atendimentos"), "{0:n0}")
                GridView1.GroupSummary.Add(SummaryItemType.Sum, "Esperado", GridView1.Columns("Esperado"), "{0:n2}")
                GridView1.GroupSummary.Add(SummaryItemType.Sum, "Realizado", GridView1.Columns("Realizado"), "{0:n2}")
                GridView1.GroupSummary.Add(SummaryItemType.Sum, "Repique", GridView1.Columns("Repique"), "{0:n2}")
                GridView1.GroupSummary.Add(SummaryItemType.Sum, "Total", GridView1.Columns("Total"), "{0:n2}")
                GridView1.GroupSummary.Add(SummaryItemType.Sum, "Receber", GridView1.Columns("Receber"), "{0:n2}")
            End If

            ' Grouped columns stay out of the data area, even though they were set visible while
            ' being grouped.
            GridView1.OptionsView.ShowGroupedColumns = False

            ' RefreshData applies the new grouping and summaries, and DoEvents lets the grid
            ' repaint before the wait picture is hidden in Finally.
            GridView1.RefreshData()
            System.Windows.Forms.Application.DoEvents()

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        Finally
            PbAguarde.Visible = False
            Cursor = Cursors.Default

        End Try
    End Sub

    ''' <summary>
    ''' Both the group and subgroup checkboxes rebuild through ConfiguraColunas2 alone. Any
    ''' exception is discarded.
    ''' </summary>
    Private Sub chkGrupo_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkGrupo.CheckedChanged, chkSubgrupo.CheckedChanged
        Try
            Call ConfiguraColunas2()
        Catch ex As Exception
        End Try
    End Sub

#End Region

End Class
