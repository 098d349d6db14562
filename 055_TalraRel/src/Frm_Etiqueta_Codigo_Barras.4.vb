' Builds printer command text for every product row in GridView2 and delivers it by writing a text
' file to a spool folder. ImprimirEtiquetas starts from a header produced by UsarCLS and appends
' one block per row in the layout chosen in cbEtiqueta. It then adds a fixed trailer and writes
' the result to a local or network Spool path; Formata_Texto_Barras quotes and escapes each
' printed value. While the job runs, BloqueiaMenus disables the menu buttons and entry fields, and
' DesbloqueiaMenus in the Finally block restores them with their shortcut keys whatever the
' outcome. The remaining handlers switch the form between single-product and range entry, using a
' button caption as the mode flag, and default the range line count to 1.
Partial Public Class FRM_Etiqueta_Codigo_Barras
    Inherits DevExpress.XtraEditors.XtraForm

#Region " Windows Form Designer generated code "

#End Region

    ''' <summary>
    ''' Returns True only after the complete command text has been written to the spool file; every
    ''' early exit and every caught exception leaves the False set below. Nothing is written until
    ''' all rows have been assembled in memory, so a failure partway through the grid produces no
    ''' partial file.
    ''' </summary>
    Private Function ImprimirEtiquetas(ByVal StrConn As String, ByVal PontoProducao As String, ByVal ArquivoINI As String, ByVal Terminal As String) As Boolean
        Dim strPrecoVenda As String
        ImprimirEtiquetas = False
        ' Set on entry so UsarCLS holds this routine's name during all the calls below, including
        ' the error reporting in the Catch.
        UsarCLS.RotinaErro = "ImprimirEtiquetas"
        Try
            Dim strDestinoImpressao As String
            Dim strNumeroToPrinter As String
            Dim strArquivoImpressao As String
            Dim strNomeComputador As String
            Dim intCont As Integer
            Dim strAux As String
            Dim strStringImpressao As String
            ' Checked before any work is done; the Exit Function still passes through Finally, so
            ' the menus are re-enabled and the cursor reset even though they were never blocked.
            If GridView2.DataRowCount = 0 Then
                MontaMsgBox("Nenhum produto na lista para ser impresso!", 2, UsarCLS.paf_nome)
                Exit Function
            End If
            ' The header built from the INI settings for this production point and terminal seeds
            ' the buffer; an empty result is treated as an unreadable file and stops before any
            ' row is processed.
            strStringImpressao = UsarCLS.MontaCabecalhoArquivoImpressao(ArquivoINI, PontoProducao, Terminal)
            If strStringImpressao = "" Then
                MontaMsgBox("Erro ao ler arquivo " & ArquivoINI & " de impressão do ponto: " & PontoProducao, 3, "Erro de impressora")
                Exit Function
            Else
                BloqueiaMenus()
                ' The price question is asked once, before the loop, so a single answer applies to
                ' every row. strPrecoVenda is only assigned for Modelo 10, which is also the only
                ' case that reads it, since both tests use the same cbEtiqueta text.
                If cbEtiqueta.Text = "Modelo 10" Then
                    strPrecoVenda = MontaMsgBox("Imprimir com preço?", 4, UsarCLS.paf_nome)
                End If
                Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
                ' Each grid row appends its own block: a line "N", then text ("A") and barcode
                ' ("B") lines whose numeric parameters fix the layout, each followed by a value
                ' quoted by Formata_Texto_Barras, and finally "P" with the row's Quantidade text
                ' unquoted. Values come from GetRowCellDisplayText, so they are the formatted text
                ' the grid shows, not the underlying data.
                For intCont = 0 To GridView2.DataRowCount - 1
                    Select Case cbEtiqueta.Text
                        Case "Modelo 1"
                            strStringImpressao = strStringImpressao & "N" & UsarCLS.PulaLinhaImpressao
                            ' Mid keeps at most the first 28 characters of the name; shorter
                            ' names, including empty ones, pass through unchanged.
                            strStringImpressao = strStringImpressao & "A400,10,0,1,1,1,N," & Formata_Texto_Barras(Mid(GridView2.GetRowCellDisplayText(intCont, "Nome Produto"), 1, 28)) & UsarCLS.PulaLinhaImpressao
                            ' FormatNumber gives two decimals with the other options at regional
                            ' defaults (-2 is TriState.UseDefault), e.g. a displayed 12,5 becomes
                            ' "R$ 12,50" under a comma-decimal culture. A price text that is not
                            ' numeric throws, which ends the whole job in the Catch with nothing
                            ' written.
                            strStringImpressao = strStringImpressao & "A400,40,0,1,1,1,N," & Formata_Texto_Barras("R$ " & FormatNumber(GridView2.GetRowCellDisplayText(intCont, "Preço Venda"), 2, -2, -2, -2)) & UsarCLS.PulaLinhaImpressao
                            strStringImpressao = strStringImpressao & "P" & GridView2.GetRowCellDisplayText(intCont, "Quantidade") & UsarCLS.PulaLinhaImpressao
                        Case "Modelo 2"
                            strStringImpressao = strStringImpressao & "N" & UsarCLS.PulaLinhaImpressao
                            strStringImpressao = strStringImpressao & "A100,10,0,2,4,2,N," & Formata_Texto_Barras(Mid(GridView2.GetRowCellDisplayText(intCont, "Nome Produto"), 1, 28)) & UsarCLS.PulaLinhaImpressao
                            strStringImpressao = strStringImpressao & "A100,40,0,4,4,2,N," & Formata_Texto_Barras("R$ " & FormatNumber(GridView2.GetRowCellDisplayText(intCont, "Preço Venda"), 2, -2, -2, -2)) & UsarCLS.PulaLinhaImpressao
                            strStringImpressao = strStringImpressao & "P" & GridView2.GetRowCellDisplayText(intCont, "Quantidade") & UsarCLS.PulaLinhaImpressao
                        Case "Modelo 3"
                            strStringImpressao = strStringImpressao & "N" & UsarCLS.PulaLinhaImpressao
                            strStringImpressao = strStringImpressao & "A100,10,0,2,2,1,N," & Formata_Texto_Barras(Mid(GridView2.GetRowCellDisplayText(intCont, "Nome Produto"), 1, 28)) & UsarCLS.PulaLinhaImpressao
                            strStringImpressao = strStringImpressao & "A100,50,0,4,4,4,N," & Formata_Texto_Barras("R$ " & FormatNumber(GridView2.GetRowCellDisplayText(intCont, "Preço Venda"), 2, -2, -2, -2)) & UsarCLS.PulaLinhaImpressao
                            ' The product code is quoted exactly as displayed, so leading zeros
                            ' are kept, unlike the Val-based layouts 5, 6 and 10.
                            strStringImpressao = strStringImpressao & "B110,85,0,2,2,2,50,B," & Formata_Texto_Barras(GridView2.GetRowCellDisplayText(intCont, "Código Produto")) & UsarCLS.PulaLinhaImpressao
                            strStringImpressao = strStringImpressao & "P" & GridView2.GetRowCellDisplayText(intCont, "Quantidade") & UsarCLS.PulaLinhaImpressao
                        Case "Modelo 4"
                            strStringImpressao = strStringImpressao & "N" & UsarCLS.PulaLinhaImpressao
                            strStringImpressao = strStringImpressao & "A100,10,0,2,4,2,N," & Formata_Texto_Barras(Mid(GridView2.GetRowCellDisplayText(intCont, "Nome Produto"), 1, 28)) & UsarCLS.PulaLinhaImpressao
                            strStringImpressao = strStringImpressao & "A100,50,0,4,4,2,N," & Formata_Texto_Barras("R$ " & FormatNumber(GridView2.GetRowCellDisplayText(intCont, "Preço Venda"), 2, -2, -2, -2)) & UsarCLS.PulaLinhaImpressao
                            strStringImpressao = strStringImpressao & "B110,90,0,2,2,2,50,N," & Formata_Texto_Barras(GridView2.GetRowCellDisplayText(intCont, "Código Produto")) & UsarCLS.PulaLinhaImpressao
                            strStringImpressao = strStringImpressao & "P" & GridView2.GetRowCellDisplayText(intCont, "Quantidade") & UsarCLS.PulaLinhaImpressao
                        Case "Modelo 5"
                            strStringImpressao = strStringImpressao & "N" & UsarCLS.PulaLinhaImpressao
                            ' Val turns the displayed code into a number before quoting, so
                            ' leading zeros and anything after the first non-numeric character are
                            ' dropped: "000123" prints as 123 and "12A" as 12. The same value
                            ' feeds the barcode and the text line below it.
                            strStringImpressao = strStringImpressao & "B400,1,0,1,2,0,30,N," & Formata_Texto_Barras(Val(GridView2.GetRowCellDisplayText(intCont, "Código Produto"))) & UsarCLS.PulaLinhaImpressao
                            strStringImpressao = strStringImpressao & "A400,40,0,1,1,1,N," & Formata_Texto_Barras(Val(GridView2.GetRowCellDisplayText(intCont, "Código Produto"))) & UsarCLS.PulaLinhaImpressao
                            strStringImpressao = strStringImpressao & "P" & GridView2.GetRowCellDisplayText(intCont, "Quantidade") & UsarCLS.PulaLinhaImpressao
                        ' Emits exactly the same commands as Modelo 5.
                        Case "Modelo 6"
                            strStringImpressao = strStringImpressao & "N" & UsarCLS.PulaLinhaImpressao
                            strStringImpressao = strStringImpressao & "B400,1,0,1,2,0,30,N," & Formata_Texto_Barras(Val(GridView2.GetRowCellDisplayText(intCont, "Código Produto"))) & UsarCLS.PulaLinhaImpressao
                            strStringImpressao = strStringImpressao & "A400,40,0,1,1,1,N," & Formata_Texto_Barras(Val(GridView2.GetRowCellDisplayText(intCont, "Código Produto"))) & UsarCLS.PulaLinhaImpressao
                            strStringImpressao = strStringImpressao & "P" & GridView2.GetRowCellDisplayText(intCont, "Quantidade") & UsarCLS.PulaLinhaImpressao
                        Case "Modelo 7"
                            strStringImpressao = strStringImpressao & "N" & UsarCLS.PulaLinhaImpressao
                            strStringImpressao = strStringImpressao & "A50,10,0,2,3,2,N," & Formata_Texto_Barras(Mid(GridView2.GetRowCellDisplayText(intCont, "Nome Produto"), 1, 28)) & UsarCLS.PulaLinhaImpressao
                            strStringImpressao = strStringImpressao & "A50,55,0,4,4,3,N," & Formata_Texto_Barras("R$ " & FormatNumber(GridView2.GetRowCellDisplayText(intCont, "Preço Venda"), 2, -2, -2, -2)) & UsarCLS.PulaLinhaImpressao
                            strStringImpressao = strStringImpressao & "B50,120,0,2,2,10,50,B," & Formata_Texto_Barras(GridView2.GetRowCellDisplayText(intCont, "Código Produto")) & UsarCLS.PulaLinhaImpressao
                            strStringImpressao = strStringImpressao & "P" & GridView2.GetRowCellDisplayText(intCont, "Quantidade") & UsarCLS.PulaLinhaImpressao
                        Case "Modelo 8"
                            strStringImpressao = strStringImpressao & "N" & UsarCLS.PulaLinhaImpressao
                            ' The name, cut to 22 characters, is repeated three times with only
                            ' the first numeric parameter changing (10, 295, 575); the price and
                            ' barcode lines below follow the same pattern, so one block carries
                            ' three copies of the same product.
                            strStringImpressao = strStringImpressao & "A10,10,0,2,1,2,N," & Formata_Texto_Barras(Mid(GridView2.GetRowCellDisplayText(intCont, "Nome Produto"), 1, 22)) & UsarCLS.PulaLinhaImpressao
                            strStringImpressao = strStringImpressao & "A295,10,0,2,1,2,N," & Formata_Texto_Barras(Mid(GridView2.GetRowCellDisplayText(intCont, "Nome Produto"), 1, 22)) & UsarCLS.PulaLinhaImpressao
                            strStringImpressao = strStringImpressao & "A575,10,0,2,1,2,N," & Formata_Texto_Barras(Mid(GridView2.GetRowCellDisplayText(intCont, "Nome Produto"), 1, 22)) & UsarCLS.PulaLinhaImpressao

                            strStringImpressao = strStringImpressao & "A10,55,0,2,1,3,N," & Formata_Texto_Barras("R$ " & FormatNumber(GridView2.GetRowCellDisplayText(intCont, "Preço Venda"), 2, -2, -2, -2)) & UsarCLS.PulaLinhaImpressao
                            strStringImpressao = strStringImpressao & "A295,55,0,2,1,3,N," & Formata_Texto_Barras("R$ " & FormatNumber(GridView2.GetRowCellDisplayText(intCont, "Preço Venda"), 2, -2, -2, -2)) & UsarCLS.PulaLinhaImpressao
                            strStringImpressao = strStringImpressao & "A575,55,0,2,1,3,N," & Formata_Texto_Barras("R$ " & FormatNumber(GridView2.GetRowCellDisplayText(intCont, "Preço Venda"), 2, -2, -2, -2)) & UsarCLS.PulaLinhaImpressao

                            strStringImpressao = strStringImpressao & "B15,120,0,2,2,4,40,B," & Formata_Texto_Barras(GridView2.GetRowCellDisplayText(intCont, "Código Produto")) & UsarCLS.PulaLinhaImpressao
                            strStringImpressao = strStringImpressao & "B295,120,0,2,2,4,40,B," & Formata_Texto_Barras(GridView2.GetRowCellDisplayText(intCont, "Código Produto")) & UsarCLS.PulaLinhaImpressao
                            strStringImpressao = strStringImpressao & "B575,120,0,2,2,4,40,B," & Formata_Texto_Barras(GridView2.GetRowCellDisplayText(intCont, "Código Produto")) & UsarCLS.PulaLinhaImpressao

                            strStringImpressao = strStringImpressao & "P" & GridView2.GetRowCellDisplayText(intCont, "Quantidade") & UsarCLS.PulaLinhaImpressao
                        Case "Modelo 9"
                            strStringImpressao = strStringImpressao & "N" & UsarCLS.PulaLinhaImpressao
                            ' Same three-copy pattern as Modelo 8 but without a price line, and
                            ' with the barcodes at 60 instead of 120 in the second parameter.
                            strStringImpressao = strStringImpressao & "A10,10,0,2,1,2,N," & Formata_Texto_Barras(Mid(GridView2.GetRowCellDisplayText(intCont, "Nome Produto"), 1, 22)) & UsarCLS.PulaLinhaImpressao
                            strStringImpressao = strStringImpressao & "A295,10,0,2,1,2,N," & Formata_Texto_Barras(Mid(GridView2.GetRowCellDisplayText(intCont, "Nome Produto"), 1, 22)) & UsarCLS.PulaLinhaImpressao
                            strStringImpressao = strStringImpressao & "A575,10,0,2,1,2,N," & Formata_Texto_Barras(Mid(GridView2.GetRowCellDisplayText(intCont, "Nome Produto"), 1, 22)) & UsarCLS.PulaLinhaImpressao
                            strStringImpressao = strStringImpressao & "B15,60,0,2,2,4,60,B," & Formata_Texto_Barras(GridView2.GetRowCellDisplayText(intCont, "Código Produto")) & UsarCLS.PulaLinhaImpressao
                            strStringImpressao = strStringImpressao & "B295,60,0,2,2,4,60,B," & Formata_Texto_Barras(GridView2.GetRowCellDisplayText(intCont, "Código Produto")) & UsarCLS.PulaLinhaImpressao
                            strStringImpressao = strStringImpressao & "B575,60,0,2,2,4,60,B," & Formata_Texto_Barras(GridView2.GetRowCellDisplayText(intCont, "Código Produto")) & UsarCLS.PulaLinhaImpressao
                            strStringImpressao = strStringImpressao & "P" & GridView2.GetRowCellDisplayText(intCont, "Quantidade") & UsarCLS.PulaLinhaImpressao
                        Case "Modelo 10"
                            strStringImpressao = strStringImpressao & "N" & UsarCLS.PulaLinhaImpressao
                            ' Only an answer from MontaMsgBox that converts to 6 adds the price;
                            ' any other numeric answer leaves a single space, so the code lines
                            ' below end in spaces only. A non-numeric answer would make CDbl throw
                            ' and abort the job.
                            If CDbl(strPrecoVenda) = 6 Then
                                strAux = "R$ " & FormatNumber(GridView2.GetRowCellDisplayText(intCont, "Preço Venda"), 2, -2, -2, -2)
                            Else
                                strAux = " "
                            End If
                            ' Names are cut to 15 characters here, shorter than in the other
                            ' layouts, and each value is again repeated at three offsets (80, 335,
                            ' 600).
                            strStringImpressao = strStringImpressao & "A80,10,0,2,1,1,N," & Formata_Texto_Barras(Mid(GridView2.GetRowCellDisplayText(intCont, "Nome Produto"), 1, 15)) & UsarCLS.PulaLinhaImpressao
                            strStringImpressao = strStringImpressao & "A335,10,0,2,1,1,N," & Formata_Texto_Barras(Mid(GridView2.GetRowCellDisplayText(intCont, "Nome Produto"), 1, 15)) & UsarCLS.PulaLinhaImpressao
                            strStringImpressao = strStringImpressao & "A600,10,0,2,1,1,N," & Formata_Texto_Barras(Mid(GridView2.GetRowCellDisplayText(intCont, "Nome Produto"), 1, 15)) & UsarCLS.PulaLinhaImpressao
                            strStringImpressao = strStringImpressao & "B80,30,0,1,2,0,50,N," & Formata_Texto_Barras(Val(GridView2.GetRowCellDisplayText(intCont, "Código Produto"))) & UsarCLS.PulaLinhaImpressao
                            strStringImpressao = strStringImpressao & "B335,30,0,1,2,0,50,N," & Formata_Texto_Barras(Val(GridView2.GetRowCellDisplayText(intCont, "Código Produto"))) & UsarCLS.PulaLinhaImpressao
                            strStringImpressao = strStringImpressao & "B600,30,0,1,2,0,50,N," & Formata_Texto_Barras(Val(GridView2.GetRowCellDisplayText(intCont, "Código Produto"))) & UsarCLS.PulaLinhaImpressao
                            ' The readable line combines the Val-normalised code, two spaces and
                            ' the optional price, e.g. code 000123 priced 4,9 gives "123  R$
                            ' 4,90"; without price it is "123" followed by three spaces.
                            strStringImpressao = strStringImpressao & "A80,90,0,2,1,1,N," & Formata_Texto_Barras(Val(GridView2.GetRowCellDisplayText(intCont, "Código Produto")) & "  " & strAux) & UsarCLS.PulaLinhaImpressao
                            strStringImpressao = strStringImpressao & "A335,90,0,2,1,1,N," & Formata_Texto_Barras(Val(GridView2.GetRowCellDisplayText(intCont, "Código Produto")) & "  " & strAux) & UsarCLS.PulaLinhaImpressao
                            strStringImpressao = strStringImpressao & "A600,90,0,2,1,1,N," & Formata_Texto_Barras(Val(GridView2.GetRowCellDisplayText(intCont, "Código Produto")) & "  " & strAux) & UsarCLS.PulaLinhaImpressao
                            strStringImpressao = strStringImpressao & "P" & GridView2.GetRowCellDisplayText(intCont, "Quantidade") & UsarCLS.PulaLinhaImpressao
                        ' Any other cbEtiqueta text, including an empty one, produces the same
                        ' commands as Modelo 3.
                        Case Else
                            strStringImpressao = strStringImpressao & "N" & UsarCLS.PulaLinhaImpressao
                            strStringImpressao = strStringImpressao & "A100,10,0,2,2,1,N," & Formata_Texto_Barras(Mid(GridView2.GetRowCellDisplayText(intCont, "Nome Produto"), 1, 28)) & UsarCLS.PulaLinhaImpressao
                            strStringImpressao = strStringImpressao & "A100,50,0,4,4,4,N," & Formata_Texto_Barras("R$ " & FormatNumber(GridView2.GetRowCellDisplayText(intCont, "Preço Venda"), 2, -2, -2, -2)) & UsarCLS.PulaLinhaImpressao
                            strStringImpressao = strStringImpressao & "B110,85,0,2,2,2,50,B," & Formata_Texto_Barras(GridView2.GetRowCellDisplayText(intCont, "Código Produto")) & UsarCLS.PulaLinhaImpressao
                            strStringImpressao = strStringImpressao & "P" & GridView2.GetRowCellDisplayText(intCont, "Quantidade") & UsarCLS.PulaLinhaImpressao
                    End Select
                Next
                ' After all row blocks, these two fixed lines close the job; the last one is not
                ' followed by a line break.
                strStringImpressao = strStringImpressao & "99800" & UsarCLS.PulaLinhaImpressao
                strStringImpressao = strStringImpressao & "999"

                ' The spool file name is the local computer name plus the number from
                ' ControleImpressaoRetornaNumero, e.g. CAIXA01 and 5 give CAIXA015.txt.
                strNomeComputador = UsarCLS.ConsultaNomePC()
                strDestinoImpressao = UsarCLS.MontaDestinoArquivoImpressao(ArquivoINI, PontoProducao, Terminal)
                strNumeroToPrinter = UsarCLS.ControleImpressaoRetornaNumero(strNomeComputador)

                ' The destination from the INI is trimmed and upper-cased before comparison with
                ' the local name; a match writes to the fixed local spool folder, otherwise the
                ' file goes to the Spool share on the destination machine, e.g.
                ' \\SERVIDOR\Spool\CAIXA015.txt.
                If Trim(UCase(strDestinoImpressao)) = UsarCLS.ConsultaNomePC() Then
                    strArquivoImpressao = "C:\Ms\Spool\" & strNomeComputador & strNumeroToPrinter & ".txt"
                Else
                    strArquivoImpressao = "\\" & strDestinoImpressao & "\Spool\" & strNomeComputador & strNumeroToPrinter & ".txt"
                End If
                ' A failed write reports the destination computer together with MENSAGEM_ERRO and
                ' returns False.
                If Grava_Arquivo_Texto(strArquivoImpressao, strStringImpressao) = False Then
                    MontaMsgBox("Erro ao tentar imprimir no computador: " & strDestinoImpressao & vbCr & MENSAGEM_ERRO, 3, UsarCLS.paf_nome)
                    Exit Function
                End If
                ImprimirEtiquetas = True
            End If
        Catch ex As Exception
            ' The exception message is both shown and recorded through UsarCLS; the result stays
            ' False.
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        Finally
            ' Runs on every exit path, so the controls disabled by BloqueiaMenus and the wait
            ' cursor never stay in place after the job.
            DesbloqueiaMenus()
            Me.Cursor = System.Windows.Forms.Cursors.Default
        End Try
    End Function

    ''' <summary>
    ''' Wraps the text in double quotes after upper-casing it and escaping backslashes and quotes.
    ''' Backslashes are doubled first so the backslashes added in front of quotes are not doubled
    ''' again: ab"c\d becomes "AB\"C\\D". Callers also pass numbers from Val, which are converted to
    ''' their text form. If an exception occurs the empty Catch leaves the result as Nothing.
    ''' </summary>
    Public Function Formata_Texto_Barras(ByVal Texto As String) As String
        Try
            Formata_Texto_Barras = """" & Convert.ToString(Texto).ToUpper.Replace("\", "\\").Replace("""", "\""") & """"
        Catch ex As Exception
        End Try
    End Function

    ''' <summary>
    ''' Disables the four menu buttons through BloqueiaMenu and the other entry controls so the grid
    ''' and label model cannot change while ImprimirEtiquetas builds the file. The empty Catch means
    ''' an error on one control leaves the ones after it enabled.
    ''' </summary>
    Private Sub BloqueiaMenus()
        Try
            BloqueiaMenu(PbMenuImprimir)
            BloqueiaMenu(PbMenuGerarIntervalo)
            BloqueiaMenu(PbMenuCancelaLinha)
            BloqueiaMenu(PbMenuCancelaTudo)

            cbEtiqueta.Enabled = False
            txtCodigoProduto.Enabled = False
            PbMenuOperacoes.Enabled = False
            PwBtCadastros.Enabled = False
            PbMenuFim.Enabled = False

            txtCodigoInicial.Enabled = False
            txtCodigoFinal.Enabled = False
            txtQtdeLinhasIntervalo.Enabled = False
        Catch ex As Exception

        End Try
    End Sub

    Private Sub DesbloqueiaMenus()
        Try
            ' Each button is re-enabled together with its shortcut key (F3, F5, F9, F8); the same
            ' controls disabled by BloqueiaMenus are switched back on below, so the two lists must
            ' be kept in step.
            DesbloqueiaMenu(PbMenuImprimir, Shortcut.F3)
            DesbloqueiaMenu(PbMenuGerarIntervalo, Shortcut.F5)
            DesbloqueiaMenu(PbMenuCancelaLinha, Shortcut.F9)
            DesbloqueiaMenu(PbMenuCancelaTudo, Shortcut.F8)

            cbEtiqueta.Enabled = True
            txtCodigoProduto.Enabled = True
            PbMenuOperacoes.Enabled = True
            PwBtCadastros.Enabled = True
            PbMenuFim.Enabled = True

            txtCodigoInicial.Enabled = True
            txtCodigoFinal.Enabled = True
            txtQtdeLinhasIntervalo.Enabled = True
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Exceptions from the mode switch are swallowed, so a failure leaves the form in whatever
    ''' partial state it reached.
    ''' </summary>
    Private Sub PbMenuGerarIntervalo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuGerarIntervalo.Click
        Try
            MudaTelaIntervalo()
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' The button caption is the only mode flag: "Gerar Intervalo" means the form is in
    ''' single-product mode and switches to range mode, while any other caption switches back.
    ''' Changing the caption text would break the toggle. The fields of the mode being entered are
    ''' cleared before it is shown, and focus moves to its first field.
    ''' </summary>
    Private Sub MudaTelaIntervalo()
        Try
            If PbMenuGerarIntervalo.Text = "Gerar Intervalo" Then
                LimpaCamposIntervalo()
                PbMenuGerarIntervalo.Text = "Gerar Unitário"
                gbProduto.Visible = False
                gbIntervalo.Visible = True
                txtCodigoInicial.Focus()
            Else
                LimpaCamposUnitario()
                PbMenuGerarIntervalo.Text = "Gerar Intervalo"
                gbIntervalo.Visible = False
                gbProduto.Visible = True
                txtCodigoProduto.Focus()
            End If

        Catch ex As Exception

        End Try
    End Sub
    Private Sub txtCodigoFinal_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCodigoFinal.KeyDown
        Try
            ' Pressing Enter in the final-code box fills the line count with 1 only when it is
            ' empty; an existing value is kept. The integer is converted to the text "1" on
            ' assignment.
            If e.KeyCode = Keys.Enter AndAlso txtQtdeLinhasIntervalo.Text = "" Then
                txtQtdeLinhasIntervalo.Text = 1
            End If
        Catch ex As Exception

        End Try
    End Sub
End Class
