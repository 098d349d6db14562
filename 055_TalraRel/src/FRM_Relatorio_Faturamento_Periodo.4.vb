' Builds a 40-column text report of billing per day from the rows of GridView2 and writes it as a
' spool file for the print terminal. PrintFaturamento40Col joins three parts in order: a header
' from UsarCLS, a body built from the grid rows and the column footer summaries, and a trailer of
' control lines. A paper-cut line is added only when the print settings say to cut and a cut
' character is found for the printer model. The file goes to a local spool folder when the
' configured destination is this computer, and to a network share otherwise.
Imports System.Threading
Partial Public Class FRM_Relatorio_Faturamento_Periodo
    Inherits DevExpress.XtraEditors.XtraForm

#Region " Windows Form Designer generated code "

#End Region

    Private Function PrintFaturamento40Col(ByVal PontoProducao As String, ByVal ArquivoIni As String, ByVal Terminal As String) As Boolean

        Dim strDestinoArquivoSaida As String
        Dim strNumero, strCorte, strMODELO_ECF As String
        Dim strLinha, strArquivoTexto, strArquivoTextoTotal, strAvanco As String
        ' Every early exit leaves the result False; only reaching the end of the Try sets True.
        PrintFaturamento40Col = False
        UsarCLS.RotinaErro = "PrintFaturamento40Col"
        Try
            ' An empty grid only shows a warning; no file is written.
            If GridView2.DataRowCount = 0 Then
                MontaMsgBox("Lista sem dados !", 2, UsarCLS.paf_nome)
                Exit Function
            End If

            Cursor = Cursors.WaitCursor

            UsarCLS.CarregaFonteImpressao(UsarCLS.ConexaoDadosLocal, PontoProducao, ArquivoIni, UsarCLS.TerminalNumero)

            'Carrega o cabecalho
            strArquivoTextoTotal = UsarCLS.MontaCabecalhoArquivoImpressao(ArquivoIni, PontoProducao, Terminal)

            ' Normal lines are padded to 40 characters and Expandido lines to 20, so both kinds
            ' fill the same 40-column line.
            strArquivoTexto = UsarCLS.Normal & "========================================" & UsarCLS.PulaLinhaImpressao
            strArquivoTexto = strArquivoTexto & UsarCLS.Expandido & "    FATURAMENTO     " & UsarCLS.PulaLinhaImpressao
            strArquivoTexto = strArquivoTexto & UsarCLS.Normal & "========================================" & UsarCLS.PulaLinhaImpressao
            strArquivoTexto = strArquivoTexto & UsarCLS.Normal & "Periodo: " & txtDataInicio.Text & " a " & txtDataFim.Text & UsarCLS.PulaLinhaImpressao
            strArquivoTexto = strArquivoTexto & UsarCLS.Normal & "========================================" & UsarCLS.PulaLinhaImpressao
            For intCont As Integer = 0 To GridView2.DataRowCount - 1
                strArquivoTexto = strArquivoTexto & UsarCLS.Normal & UsarCLS.PulaLinhaImpressao
                If chkLoja.Checked Then
                    ' The Loja and Caixa lines appear only when their check boxes are ticked, so
                    ' the length of each row block varies.
                    strArquivoTexto = strArquivoTexto & UsarCLS.Normal & UsarCLS.Formata_Texto_Fixo("Loja: " & GridView2.GetRowCellDisplayText(intCont, "Loja"), 40, 1) & UsarCLS.PulaLinhaImpressao
                End If
                strArquivoTexto = strArquivoTexto & UsarCLS.Expandido & UsarCLS.Formata_Texto_Fixo("Dia: " & GridView2.GetRowCellDisplayText(intCont, "Data Caixa"), 20, 1) & UsarCLS.PulaLinhaImpressao
                If ChkCaixa.Checked Then
                    strArquivoTexto = strArquivoTexto & UsarCLS.Normal & UsarCLS.Formata_Texto_Fixo("  Caixa: " & GridView2.GetRowCellDisplayText(intCont, "Nº Caixa"), 40, 1) & UsarCLS.PulaLinhaImpressao
                End If
                ' Cells "1", "2" and "3" hold the morning, afternoon and evening values. The
                ' 14-character label plus the 10-character field gives 24 characters per line.
                strArquivoTexto = strArquivoTexto & UsarCLS.Normal & "       Manha: " & UsarCLS.Formata_Texto_Fixo(GridView2.GetRowCellDisplayText(intCont, "1"), 10, 3) & UsarCLS.PulaLinhaImpressao
                strArquivoTexto = strArquivoTexto & UsarCLS.Normal & "       Tarde: " & UsarCLS.Formata_Texto_Fixo(GridView2.GetRowCellDisplayText(intCont, "2"), 10, 3) & UsarCLS.PulaLinhaImpressao
                strArquivoTexto = strArquivoTexto & UsarCLS.Normal & "       Noite: " & UsarCLS.Formata_Texto_Fixo(GridView2.GetRowCellDisplayText(intCont, "3"), 10, 3) & UsarCLS.PulaLinhaImpressao
                strArquivoTexto = strArquivoTexto & UsarCLS.Normal & "       Total: " & UsarCLS.Formata_Texto_Fixo(GridView2.GetRowCellDisplayText(intCont, "Total"), 10, 3) & UsarCLS.PulaLinhaImpressao
                strArquivoTexto = strArquivoTexto & UsarCLS.Normal & "----------------------------------------" & UsarCLS.PulaLinhaImpressao
            Next

            strArquivoTexto = strArquivoTexto & UsarCLS.Normal & UsarCLS.PulaLinhaImpressao
            strArquivoTexto = strArquivoTexto & UsarCLS.Expandido & UsarCLS.Formata_Texto_Fixo("Totalizado", 20, 1) & UsarCLS.PulaLinhaImpressao
            ' Totals are taken from each column's footer summary text rather than summed here. The
            ' 9-character label plus 11 characters gives 20, the Expandido width.
            strArquivoTexto = strArquivoTexto & UsarCLS.Expandido & "  Manha: " & UsarCLS.Formata_Texto_Fixo(ColManha.SummaryText, 11, 3) & UsarCLS.PulaLinhaImpressao
            strArquivoTexto = strArquivoTexto & UsarCLS.Expandido & "  Tarde: " & UsarCLS.Formata_Texto_Fixo(ColTarde.SummaryText, 11, 3) & UsarCLS.PulaLinhaImpressao
            strArquivoTexto = strArquivoTexto & UsarCLS.Expandido & "  Noite: " & UsarCLS.Formata_Texto_Fixo(ColNoite.SummaryText, 11, 3) & UsarCLS.PulaLinhaImpressao

            strArquivoTexto = strArquivoTexto & UsarCLS.Expandido & "  Geral: " & UsarCLS.Formata_Texto_Fixo(ColTotal.SummaryText, 11, 3) & UsarCLS.PulaLinhaImpressao
            strArquivoTexto = strArquivoTexto & UsarCLS.Normal & UsarCLS.PulaLinhaImpressao

            strArquivoTexto = strArquivoTexto & UsarCLS.Normal & "========================================" & UsarCLS.PulaLinhaImpressao
            strArquivoTexto = strArquivoTexto & UsarCLS.Normal & "        SISTEMA SELLERIO.net         " & UsarCLS.PulaLinhaImpressao
            strArquivoTexto = strArquivoTexto & UsarCLS.Normal & "=============================V." & UsarCLS.ConfigVersao & "." & UsarCLS.ConfigRelease & "====" & UsarCLS.PulaLinhaImpressao

            ' The codes 997, 998 and 999 start the trailer lines in fixed order: feed, optional
            ' cut, then the closing 999.
            strAvanco = "997" & UsarCLS.MontaAvancoArquivoImpressao(ArquivoIni, PontoProducao, Terminal) & UsarCLS.PulaLinhaImpressao

            '=================================================================================================================
            'Corta o papel
            '=================================================================================================================
            strCorte = UsarCLS.MontaCorteArquivoImpressao(ArquivoIni, PontoProducao, Terminal)
            ' strCorte is reused: it first holds the cut setting, and then the cut character for
            ' the model.
            If strCorte = "1" Then

                ' Rotina responsável por devolver o caracter de corte
                strMODELO_ECF = UsarCLS.MontaModeloArquivoImpressao(ArquivoIni, PontoProducao, Terminal)
                ' If the cut character can't be found, the function stops before any file is
                ' written.
                If Not UsarCLS.ProcuraCampos1("Corte Parcial", UsarCLS.ConexaoDados, "ImpressoraCaracteres " & FuncoesDados.Formata_Texto_Dados(strMODELO_ECF), False) Then
                    MontaMsgBox("Erro ao carregar o caracter de corte!", 3, UsarCLS.paf_nome)
                    Exit Function
                End If
                strCorte = UsarCLS.Retorno1

                strAvanco = strAvanco & "998" & strCorte & UsarCLS.PulaLinhaImpressao
            End If
            '=================================================================================================================

            strAvanco = strAvanco & "999"

            Dim strNomePC As String = UsarCLS.ConsultaNomePC()
            strDestinoArquivoSaida = UsarCLS.MontaDestinoArquivoImpressao(ArquivoIni, PontoProducao, Terminal)
            ' The file name is the PC name followed by the returned number. For example, PC name
            ' CAIXA1 and number 15 give CAIXA115.txt.
            strNumero = UsarCLS.ControleImpressaoRetornaNumero(strNomePC)
            ' The destination is trimmed and upper-cased before the comparison, but the PC name is
            ' compared as it is returned. A match selects the local C:\Ms\Spool folder.
            If Trim(UCase(strDestinoArquivoSaida)) = UsarCLS.ConsultaNomePC() Then
                strLinha = "C:\Ms\Spool\" & strNomePC & strNumero & ".txt"
            Else
                strLinha = "\\" & strDestinoArquivoSaida & "\Spool\" & strNomePC & strNumero & ".txt"
            End If

            ' The header, body and trailer are written as one text in that order.
            If UsarCLS.GravaArquivoTexto(strLinha, strArquivoTextoTotal & strArquivoTexto & strAvanco) Then
                ' The two-second pause runs on the form's thread, so the wait cursor stays on
                ' while it lasts.
                Thread.Sleep(2000)
            Else
                ' A write failure shows the destination and MENSAGEM_ERRO, then returns False.
                MontaMsgBox("Erro ao tentar imprimir no computador: " & strDestinoArquivoSaida & vbCr & MENSAGEM_ERRO, 3, UsarCLS.paf_nome)
                Exit Function
            End If

            MontaMsgBox("Impresso OK !", 1, UsarCLS.paf_nome)

            PrintFaturamento40Col = True
        Catch ex As Exception
            ' Exceptions are shown and also recorded through MontaInsertErro, and the result stays
            ' False.
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        Finally
            ' The cursor is reset on every exit, including the early Exit Function paths inside
            ' the Try.
            Cursor = Cursors.Default
        End Try

    End Function
End Class
