' Turns the rows of GridView2 into a 40-column text report of takings per day, with optional store
' and cash-register lines, and writes it as a print file into a spool folder on this machine or on
' another computer's share. The header, body and trailer are built as one string from ComCLS
' format codes and the form's date boxes, checkboxes and column summaries, then saved in a single
' write. The menu handlers call that printer, close the form, or export the same grid to Excel,
' HTML or plain text under a name built from the period dates.
Imports DevExpress.LookAndFeel
Imports DevExpress.XtraGrid.Views.Grid
Imports ClassesMisterChefNet.Configuracoes
Imports ClassesMisterChefNet.ClasseFuncoesGerais
Imports Util.Conversoes.Converters
Imports Util.FileIO

Partial Public Class FRM_Relatorio_Faturamento_Periodo
    Inherits DevExpress.XtraEditors.XtraForm

    Private Function PrintFaturamento40Col(ByVal PontoProducao As String, ByVal ArquivoIni As String, ByVal Terminal As String) As Boolean

        ' The result stays False on every early exit and on any exception; it becomes True only
        ' after the file is written and the success message is shown.
        PrintFaturamento40Col = False

        Try
            Dim MensagemTotal, _Terminal, _Corte, _caracteresDeCorte, _Avanco As String

            Dim dir, _NomeArquivo, Numeroarquivo, destino As String
            Dim i As Integer

            ' An empty grid stops here, before the cursor changes or any ComCLS setup runs.
            If GridView2.DataRowCount = 0 Then
                MontaMsgBox("Lista sem dados !", 2, Config.paf_nome)
                Exit Function
            End If

            ' The Finally block puts the default cursor back on every exit path, including the
            ' early Exit Function calls inside the Try.
            Cursor = Cursors.WaitCursor

            ' The printer font is loaded before ComCLS.Normal, Expandido and PulaLinhaImpressao
            ' are first read below.
            ComCLS.CarregaFonteImpressao(Config.ConexaoDadosLocal, PontoProducao, ArquivoIni, Config.TerminalNumero)

            _Terminal = ComCLS.MontaCabecalhoArquivoImpressao(ArquivoIni, PontoProducao, Terminal)


            MensagemTotal = ComCLS.Normal & "========================================" & ComCLS.PulaLinhaImpressao
            ' Expanded lines carry 20 characters of text where normal lines carry 40; the title is
            ' four spaces, eleven letters and five spaces, which makes 20.
            MensagemTotal = MensagemTotal & ComCLS.Expandido & "    FATURAMENTO     " & ComCLS.PulaLinhaImpressao
            MensagemTotal = MensagemTotal & ComCLS.Normal & "========================================" & ComCLS.PulaLinhaImpressao

            MensagemTotal = MensagemTotal & ComCLS.Normal & "Periodo: " & txtDataInicio.Text & " a " & txtDataFim.Text & ComCLS.PulaLinhaImpressao
            MensagemTotal = MensagemTotal & ComCLS.Normal & "========================================" & ComCLS.PulaLinhaImpressao

            ' Each grid row becomes one block: a blank line, an optional store line, the day in
            ' expanded print, an optional register line, the three period values, the total and a
            ' dashed rule.
            For i = 0 To GridView2.DataRowCount - 1

                MensagemTotal = MensagemTotal & ComCLS.Normal & ComCLS.PulaLinhaImpressao
                If chkLoja.Checked = True Then
                    MensagemTotal = MensagemTotal & ComCLS.Normal & Formata_Texto_Fixo("Loja: " & GridView2.GetRowCellDisplayText(i, "Loja"), 40, 1) & ComCLS.PulaLinhaImpressao
                End If

                MensagemTotal = MensagemTotal & ComCLS.Expandido & Formata_Texto_Fixo("Dia: " & GridView2.GetRowCellDisplayText(i, "Data Caixa"), 20, 1) & ComCLS.PulaLinhaImpressao

                If ChkCaixa.Checked = True Then
                    MensagemTotal = MensagemTotal & ComCLS.Normal & Formata_Texto_Fixo("  Caixa: " & GridView2.GetRowCellDisplayText(i, "Nº Caixa"), 40, 1) & ComCLS.PulaLinhaImpressao
                End If

                ' The label takes 14 characters (seven spaces plus "Manha: ") and the value gets a
                ' width argument of 10, so each line uses 24 of the 40 columns. The values come
                ' from columns named "1", "2" and "3".
                MensagemTotal = MensagemTotal & ComCLS.Normal & "       Manha: " & Formata_Texto_Fixo(GridView2.GetRowCellDisplayText(i, "1"), 10, 3) & ComCLS.PulaLinhaImpressao
                MensagemTotal = MensagemTotal & ComCLS.Normal & "       Tarde: " & Formata_Texto_Fixo(GridView2.GetRowCellDisplayText(i, "2"), 10, 3) & ComCLS.PulaLinhaImpressao
                MensagemTotal = MensagemTotal & ComCLS.Normal & "       Noite: " & Formata_Texto_Fixo(GridView2.GetRowCellDisplayText(i, "3"), 10, 3) & ComCLS.PulaLinhaImpressao
                MensagemTotal = MensagemTotal & ComCLS.Normal & "       Total: " & Formata_Texto_Fixo(GridView2.GetRowCellDisplayText(i, "Total"), 10, 3) & ComCLS.PulaLinhaImpressao

                MensagemTotal = MensagemTotal & ComCLS.Normal & "----------------------------------------" & ComCLS.PulaLinhaImpressao

            Next

            MensagemTotal = MensagemTotal & ComCLS.Normal & ComCLS.PulaLinhaImpressao

            MensagemTotal = MensagemTotal & ComCLS.Expandido & Formata_Texto_Fixo("Totalizado", 20, 1) & ComCLS.PulaLinhaImpressao

            ' The totals are read from each column's footer SummaryText, so they show whatever the
            ' grid summary displays and are not recomputed from the rows. Each label is 9
            ' characters plus a width of 11, giving 20 for expanded print.
            MensagemTotal = MensagemTotal & ComCLS.Expandido & "  Manha: " & Formata_Texto_Fixo(ColManha.SummaryText, 11, 3) & ComCLS.PulaLinhaImpressao
            MensagemTotal = MensagemTotal & ComCLS.Expandido & "  Tarde: " & Formata_Texto_Fixo(ColTarde.SummaryText, 11, 3) & ComCLS.PulaLinhaImpressao
            MensagemTotal = MensagemTotal & ComCLS.Expandido & "  Noite: " & Formata_Texto_Fixo(ColNoite.SummaryText, 11, 3) & ComCLS.PulaLinhaImpressao
            MensagemTotal = MensagemTotal & ComCLS.Expandido & "  Geral: " & Formata_Texto_Fixo(ColTotal.SummaryText, 11, 3) & ComCLS.PulaLinhaImpressao



            MensagemTotal = MensagemTotal & ComCLS.Normal & ComCLS.PulaLinhaImpressao

            MensagemTotal = MensagemTotal & ComCLS.Normal & "========================================" & ComCLS.PulaLinhaImpressao

            MensagemTotal = MensagemTotal & ComCLS.Normal & "        SISTEMA PRIRIRO MISTERCHEF         " & ComCLS.PulaLinhaImpressao
            MensagemTotal = MensagemTotal & ComCLS.Normal & "=========================V." & Config.ConfigTextoVersao & "====" & ComCLS.PulaLinhaImpressao


            '*********************************************************************************************
            'Avanco de Linhas
            '*********************************************************************************************
            _Avanco = "997" & ComCLS.MontaAvancoArquivoImpressao(ArquivoIni, PontoProducao, Terminal) & ComCLS.PulaLinhaImpressao

            '*********************************************************************************************
            'Cortar Papel
            '*********************************************************************************************
            _Corte = ComCLS.MontaCorteArquivoImpressao(ArquivoIni, PontoProducao, Terminal)

            ' A cut code is looked up only when the cut setting is "1"; the lookup uses the
            ' printer model in the ImpressoraCaracteres table. If it fails, the function returns
            ' False before any file is written.
            If _Corte = "1" Then

                If ComCLS.ProcuraCampos1("Corte Parcial", Config.ConexaoDados, "ImpressoraCaracteres " & Formata_Texto_Dados(ComCLS.MontaModeloArquivoImpressao(ArquivoIni, PontoProducao, Terminal)), False) <> True Then
                    MontaMsgBox("Erro ao carregar o caracter de corte!", 3, Config.paf_nome)
                    Exit Function
                End If

                _caracteresDeCorte = ComCLS.Retorno1

                ' The trailer is 997 followed by the line advance, then 998 with the cut
                ' characters only when cutting is on, and it always ends with 999.
                _Avanco = _Avanco & "998" & _caracteresDeCorte & ComCLS.PulaLinhaImpressao

            End If

            _Avanco = _Avanco & "999"


            ' The file name is the PC name followed by the number from
            ' ControleImpressaoRetornaNumero, so each print from the same PC gets its own file.
            _NomeArquivo = Config.ConsultaNomePC()

            destino = ComCLS.MontaDestinoArquivoImpressao(ArquivoIni, PontoProducao, Terminal)

            Numeroarquivo = ComCLS.ControleImpressaoRetornaNumero(_NomeArquivo)

            ' The destination is trimmed and upper-cased, then compared with the PC name. A match
            ' writes to the local spool folder; anything else writes to the Spool share on the
            ' destination computer.
            If Trim(UCase(destino)) = Config.ConsultaNomePC Then
                dir = "C:\Ms\Spool\" & _NomeArquivo & Numeroarquivo & ".txt"
            Else
                dir = "\\" & destino & "\Spool\" & _NomeArquivo & Numeroarquivo & ".txt"
            End If

            ' The file holds the terminal header, the report body and the trailer, in that order.
            ' After a successful write the code waits two seconds before it reports success.
            If GravaArquivoTexto(dir, _Terminal & MensagemTotal & _Avanco) = True Then
                System.Threading.Thread.Sleep(2000)
            Else
                MontaMsgBox("Erro ao tentar imprimir no computador: " & destino & Chr(13) & MENSAGEM_ERRO, 3, Config.paf_nome)
                Exit Function
            End If

            MontaMsgBox("Impresso OK !", 1, Config.paf_nome)

            PrintFaturamento40Col = True


        Catch ex As Exception
            ' The exception is shown and also logged, and the function returns False.
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        Finally
            Cursor = Cursors.Default
        End Try

    End Function

    Private Sub btnFim_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFim.ItemClick

        Try
            CloseFRM()

        Catch ex As Exception

        End Try

    End Sub

    Private Sub btnMenuImprimeFaturamento_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuImprimeFaturamento.ItemClick
        Try

            PrintFaturamento()

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The production point is fixed as "CAIXA" and the ini path is fixed. The Boolean result is
    ''' not used here.
    ''' </summary>
    Private Sub btnMenuImprimeFaturamento40Col_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuImprimeFaturamento40Col.ItemClick
        Try

            PrintFaturamento40Col("CAIXA", "C:\Ms\Misterchefnet\Misterchefnet.ini", Config.TerminalNumero)

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The period dates lose their slashes to form the file name, so "dd/mm/yyyy" becomes
    ''' "ddmmyyyy" in RelatoriosFaturamentoPeriodo&lt;start&gt;a&lt;end&gt;.xls.
    ''' </summary>
    Private Sub btnMenuExportaExcel_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportaExcel.ItemClick
        Try

            If GridView2.DataRowCount > 0 Then
                ' The Excel export takes the GridControl, while the HTML and TXT exports below
                ' take GridView2.
                ExportaRelatoriosExcel(GridControl1, "C:\Ms\MisterChefNet\Relatorios\", "RelatoriosFaturamentoPeriodo" & Replace(txtDataInicio.Text, "/", "") & "a" & Replace(txtDataFim.Text, "/", "") & ".xls", "Arquivos Excel (*.xls)|*.xls")
            Else
                MontaMsgBox("Lista sem dados !", 2, Config.paf_nome)
            End If

        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnMenuExportarHtml_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportarHtml.ItemClick
        Try
            If GridView2.DataRowCount > 0 Then
                ExportaRelatoriosHTML(GridView2, "C:\Ms\MisterChefNet\Relatorios\", "RelatoriosFaturamentoPeriodo" & Replace(txtDataInicio.Text, "/", "") & "a" & Replace(txtDataFim.Text, "/", "") & ".html", "Arquivos Texto (*.html)|*.html")
            Else
                MontaMsgBox("Lista sem dados !", 2, Config.paf_nome)
            End If

        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnMenuExportarTXT_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportarTXT.ItemClick
        Try
            If GridView2.DataRowCount > 0 Then
                ' This uses the same dated name pattern as the Excel and HTML exports, with the
                ' .txt extension.
                ExportaRelatoriosTXT(GridView2, "C:\Ms\MisterChefNet\Relatorios\", "RelatoriosFaturamentoPeriodo" & Replace(txtDataInicio.Text, "/", "") & "a" & Replace(txtDataFim.Text, "/", "") & ".txt", "Arquivos Texto (*.txt)|*.txt", "", True)
            Else
                MontaMsgBox("Lista sem dados !", 2, Config.paf_nome)
            End If

        Catch ex As Exception

        End Try
    End Sub

End Class
