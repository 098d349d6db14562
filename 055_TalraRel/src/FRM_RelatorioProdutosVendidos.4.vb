' Builds a sold-products report from the rows of GridView2 as one printable text. The text has a
' header, a body with a block for each Grupo and Subgrupo and their quantity and value totals, and
' a footer. It writes that text as a .txt file into a spool folder, either on this computer or on
' the destination machine. Headers and totals are emitted whenever Grupo or Subgrupo changes from
' one row to the next, so the report relies on rows of the same group and subgroup being adjacent
' in the grid's order. The remaining handlers close the form and set the Marcar column on every
' row of GridView5 from one check box.
Partial Public Class FRM_RelatorioProdutosVendidos
    Inherits DevExpress.XtraEditors.XtraForm

#Region " Windows Form Designer generated code "

#End Region

    ''' <summary>
    ''' Returns True only after the file has been written. An empty grid, a failed cut-character
    ''' lookup, a failed write or any exception leaves the result False.
    ''' </summary>
    Private Function PrintProdutoVendido(ByVal PontoProducao As String, ByVal ArquivoIni As String, ByVal Terminal As String) As Boolean

        ' Both start as Nothing, which VB compares as an empty string, so the first row opens a
        ' group header unless its Grupo displays as empty.
        Dim TempGrupo As String
        Dim TempSubGrupo As String
        PrintProdutoVendido = False

        UsarCLS.RotinaErro = "PrintProdutoVendido"

        Try

            ' With no rows, the user is warned and nothing is built or written.
            If GridView2.DataRowCount = 0 Then
                MontaMsgBox("Lista sem dados !", 2, UsarCLS.paf_nome)
                Exit Function
            End If

            Me.Cursor = Cursors.WaitCursor
            UsarCLS.CarregaFonteImpressao(UsarCLS.ConexaoDadosLocal, PontoProducao, ArquivoIni, UsarCLS.TerminalNumero)
            Dim ArquivoCabecalho As String = UsarCLS.MontaCabecalhoArquivoImpressao(ArquivoIni, PontoProducao, Terminal)
            Dim ArquivoTotais As String
            ArquivoTotais = UsarCLS.Normal & "========================================" & UsarCLS.PulaLinhaImpressao
            ArquivoTotais = ArquivoTotais & UsarCLS.Expandido & " PRODUTOS VENDIDOS  " & UsarCLS.PulaLinhaImpressao
            ArquivoTotais = ArquivoTotais & UsarCLS.Normal & "========================================" & UsarCLS.PulaLinhaImpressao
            ArquivoTotais = ArquivoTotais & UsarCLS.Normal & "Periodo: " & txtDataInicio.Text & " a " & txtDataFim.Text & UsarCLS.PulaLinhaImpressao
            Dim IGrid As Integer
            ' The totals are Strings holding numbers through implicit conversion; CDblMister
            ' parses them back on each addition. The total lines overwrite them with formatted
            ' text, which works only because the next header resets them to 0 before more rows are
            ' added.
            Dim TotalSubGrupo As String = CInt(0)
            Dim TotalSubGrupoValor As String = CInt(0)
            Dim TotalGrupo As String = CInt(0)
            Dim TotalGrupoValor As String = CInt(0)
            Dim LinhaImp As String


            ' Forces a subgroup header whenever a new group starts, even when the subgroup name
            ' repeats. For example, groups A and B both having subgroup X still get a separate X
            ' header under B.
            Dim flGrupo As Boolean = False
            For IGrid = 0 To GridView2.DataRowCount - 1

                If TempGrupo <> GridView2.GetRowCellDisplayText(IGrid, "Grupo") Then
                    ArquivoTotais = ArquivoTotais & UsarCLS.Expandido & UsarCLS.Formata_Texto_Fixo("G:" & (GridView2.GetRowCellDisplayText(IGrid, "Grupo")), 20, 1) & UsarCLS.PulaLinhaImpressao
                    ArquivoTotais = ArquivoTotais & UsarCLS.Normal & "========================================" & UsarCLS.PulaLinhaImpressao
                    TempGrupo = GridView2.GetRowCellDisplayText(IGrid, "Grupo")
                    TotalGrupo = CInt(0)
                    TotalGrupoValor = CInt(0)
                    flGrupo = True
                End If

                ' Resets the subgroup totals only when a header is printed, so a subgroup's totals
                ' span every consecutive row with the same Subgrupo.
                If TempSubGrupo <> GridView2.GetRowCellDisplayText(IGrid, "Subgrupo") Or flGrupo = True Then
                    ArquivoTotais = ArquivoTotais & UsarCLS.Expandido & UsarCLS.Formata_Texto_Fixo("  S:" & (GridView2.GetRowCellDisplayText(IGrid, "Subgrupo")), 20, 1) & UsarCLS.PulaLinhaImpressao
                    ArquivoTotais = ArquivoTotais & UsarCLS.Normal & "========================================" & UsarCLS.PulaLinhaImpressao
                    ArquivoTotais = ArquivoTotais & UsarCLS.Normal & "Cod. Produto          Qtde         Valor" & UsarCLS.PulaLinhaImpressao
                    ArquivoTotais = ArquivoTotais & UsarCLS.Normal & "========================================" & UsarCLS.PulaLinhaImpressao
                    TempSubGrupo = GridView2.GetRowCellDisplayText(IGrid, "Subgrupo")
                    TotalSubGrupoValor = CInt(0)
                    TotalSubGrupo = CInt(0)
                End If

                flGrupo = False

                ' A whole quantity prints with 0 decimals and a fractional one with 3. For
                ' example, 2 and 2.5 take the two branches.
                If CDblMister(GridView2.GetRowCellDisplayText(IGrid, "Quantidade")) = Int(CDblMister(GridView2.GetRowCellDisplayText(IGrid, "Quantidade"))) Then
                    LinhaImp = FormataDecimal(GridView2.GetRowCellDisplayText(IGrid, "Quantidade"), 0)
                Else
                    LinhaImp = FormataDecimal(GridView2.GetRowCellDisplayText(IGrid, "Quantidade"), 3)
                End If

                ' The widths 4, 10, 9, 2 and 9 plus the separators (1, 2, 1, 2 spaces) add up to
                ' 40, the width of the rule lines.
                ArquivoTotais = ArquivoTotais & UsarCLS.Normal & UsarCLS.Formata_Texto_Fixo(GridView2.GetRowCellDisplayText(IGrid, "Código Produto"), 4, 1) & " " & UsarCLS.Formata_Texto_Fixo(GridView2.GetRowCellDisplayText(IGrid, "Nome Produto"), 10, 1)
                ArquivoTotais = ArquivoTotais & "  " & UsarCLS.Formata_Texto_Fixo(LinhaImp, 9, 3) & " " & UsarCLS.Formata_Texto_Fixo(GridView2.GetRowCellDisplayText(IGrid, "Unidade"), 2, 1)
                ArquivoTotais = ArquivoTotais & "  " & UsarCLS.Formata_Texto_Fixo(GridView2.GetRowCellDisplayText(IGrid, "Valor"), 9, 3) & UsarCLS.PulaLinhaImpressao
                ' Quantity and value are added to both the subgroup and the group running totals
                ' from the same row's display text.
                TotalSubGrupo = CDblMister(TotalSubGrupo) + CDblMister(GridView2.GetRowCellDisplayText(IGrid, "Quantidade"))
                TotalGrupo = CDblMister(TotalGrupo) + CDblMister(GridView2.GetRowCellDisplayText(IGrid, "Quantidade"))
                TotalSubGrupoValor = CDblMister(TotalSubGrupoValor) + CDblMister(GridView2.GetRowCellDisplayText(IGrid, "Valor"))
                TotalGrupoValor = CDblMister(TotalGrupoValor) + CDblMister(GridView2.GetRowCellDisplayText(IGrid, "Valor"))

                ' Looks ahead to the next row to decide whether this row closes its subgroup
                ' and/or group, since totals are printed after the last row of each run.
                If IGrid + 1 < GridView2.DataRowCount Then
                    ' A group change also closes the subgroup, so the subgroup total always prints
                    ' before the group total.
                    If TempSubGrupo <> GridView2.GetRowCellDisplayText((IGrid + 1), "Subgrupo") Or TempGrupo <> GridView2.GetRowCellDisplayText((IGrid + 1), "Grupo") Then
                        ArquivoTotais = ArquivoTotais & UsarCLS.Normal & "----------------------------------------" & UsarCLS.PulaLinhaImpressao
                        ' The subgroup total uses the same 0-or-3-decimal rule as the item
                        ' quantity.
                        If TotalSubGrupo = Int(TotalSubGrupo) Then
                            TotalSubGrupo = FormataDecimal(TotalSubGrupo, 0)
                        Else
                            TotalSubGrupo = FormataDecimal(TotalSubGrupo, 3)
                        End If
                        ArquivoTotais = ArquivoTotais & UsarCLS.Normal & "    TT SUBGRUPO: " & UsarCLS.Formata_Texto_Fixo(TotalSubGrupo, 9, 3) & "     " & UsarCLS.Formata_Texto_Fixo(FormataPreco(TotalSubGrupoValor), 9, 3) & UsarCLS.PulaLinhaImpressao
                        ArquivoTotais = ArquivoTotais & UsarCLS.Normal & " " & UsarCLS.PulaLinhaImpressao
                    End If

                    ' The group total is printed only when the next row's Grupo differs.
                    If TempGrupo <> GridView2.GetRowCellDisplayText((IGrid + 1), "Grupo") Then
                        ArquivoTotais = ArquivoTotais & UsarCLS.Normal & "----------------------------------------" & UsarCLS.PulaLinhaImpressao
                        If TotalGrupo = Int(TotalGrupo) Then
                            TotalGrupo = FormataDecimal(TotalGrupo, 0)
                        Else
                            TotalGrupo = FormataDecimal(TotalGrupo, 3)
                        End If
                        ArquivoTotais = ArquivoTotais & UsarCLS.Normal & "TOTAL GRUPO:     " & UsarCLS.Formata_Texto_Fixo(TotalGrupo, 9, 3) & "     " & UsarCLS.Formata_Texto_Fixo(FormataPreco(TotalGrupoValor), 9, 3) & UsarCLS.PulaLinhaImpressao
                        ArquivoTotais = ArquivoTotais & UsarCLS.Normal & " " & UsarCLS.PulaLinhaImpressao
                    End If

                Else

                    ' The last row always closes both the open subgroup and the open group.
                    ArquivoTotais = ArquivoTotais & UsarCLS.Normal & "----------------------------------------" & UsarCLS.PulaLinhaImpressao
                    If TotalSubGrupo = Int(TotalSubGrupo) Then
                        TotalSubGrupo = FormataDecimal(TotalSubGrupo, 0)
                    Else
                        TotalSubGrupo = FormataDecimal(TotalSubGrupo, 3)
                    End If
                    ArquivoTotais = ArquivoTotais & UsarCLS.Normal & "    TT SUBGRUPO: " & UsarCLS.Formata_Texto_Fixo(TotalSubGrupo, 9, 3) & "     " & UsarCLS.Formata_Texto_Fixo(FormataPreco(TotalSubGrupoValor), 9, 3) & UsarCLS.PulaLinhaImpressao
                    ArquivoTotais = ArquivoTotais & UsarCLS.Normal & " " & UsarCLS.PulaLinhaImpressao

                    ArquivoTotais = ArquivoTotais & UsarCLS.Normal & "----------------------------------------" & UsarCLS.PulaLinhaImpressao
                    If TotalGrupo = Int(TotalGrupo) Then
                        TotalGrupo = FormataDecimal(TotalGrupo, 0)
                    Else
                        TotalGrupo = FormataDecimal(TotalGrupo, 3)
                    End If
                    ArquivoTotais = ArquivoTotais & UsarCLS.Normal & "TOTAL GRUPO:     " & UsarCLS.Formata_Texto_Fixo(TotalGrupo, 9, 3) & "     " & UsarCLS.Formata_Texto_Fixo(FormataPreco(TotalGrupoValor), 9, 3) & UsarCLS.PulaLinhaImpressao
                    ArquivoTotais = ArquivoTotais & UsarCLS.Normal & " " & UsarCLS.PulaLinhaImpressao
                End If
            Next

            Dim strVersao As String = "V." & UsarCLS.ConfigVersao & "." & UsarCLS.ConfigRelease
            ' Closes the body with a rule line that carries the configured version and release.
            ArquivoTotais = ArquivoTotais & UsarCLS.Normal & "===SELLERIO.net===========" & strVersao & "====" & UsarCLS.PulaLinhaImpressao

            Dim ArquivoRodape As String
            Dim LeTemp As String
            Dim strCorte As String
            ' The footer is marked with the numbered prefixes 997, 998 and 999. 998 and its cut
            ' sequence appear only when the cut setting is "1".
            ArquivoRodape = "997" & UsarCLS.MontaAvancoArquivoImpressao(ArquivoIni, PontoProducao, Terminal) & UsarCLS.PulaLinhaImpressao
            strCorte = UsarCLS.MontaCorteArquivoImpressao(ArquivoIni, PontoProducao, Terminal)
            If strCorte = "1" Then
                ' Reads the "Corte Parcial" value for this printer model from
                ' ImpressoraCaracteres. If the lookup fails, the function exits before any file is
                ' written.
                If UsarCLS.ProcuraCampos1("Corte Parcial", UsarCLS.ConexaoDados, "ImpressoraCaracteres " & Formata_Texto_Dados(UsarCLS.MontaModeloArquivoImpressao(ArquivoIni, PontoProducao, Terminal)), False) = False Then
                    MontaMsgBox("Erro ao carregar o caracter de corte!", 3, UsarCLS.paf_nome)
                    Exit Function
                Else
                    LeTemp = UsarCLS.Retorno1
                    ArquivoRodape = ArquivoRodape & "998" & LeTemp & UsarCLS.PulaLinhaImpressao
                End If
            End If
            ArquivoRodape = ArquivoRodape & "999"
            Dim ComputadorNome As String
            Dim Destino As String
            Dim ContadorImpressao As String
            Dim NomeArquivoWrite As String
            ComputadorNome = UsarCLS.ConsultaNomePC
            Destino = UsarCLS.MontaDestinoArquivoImpressao(ArquivoIni, PontoProducao, Terminal)
            ' The counter, taken per computer name, is appended to the computer name to form the
            ' file name.
            ContadorImpressao = UsarCLS.ControleImpressaoRetornaNumero(ComputadorNome)
            ' Only Destino is trimmed and upper-cased before the comparison. A match writes to the
            ' local spool folder; otherwise the file goes to the Spool share on the Destino
            ' machine.
            If Trim(UCase(Destino)) = UsarCLS.ConsultaNomePC Then
                NomeArquivoWrite = "C:\Ms\Spool\" & ComputadorNome & ContadorImpressao & ".txt"
            Else
                NomeArquivoWrite = "\\" & Destino & "\Spool\" & ComputadorNome & ContadorImpressao & ".txt"
            End If
            ' Header, body and footer are written in a single call. On failure, the message shows
            ' the destination and MENSAGEM_ERRO, and the result stays False.
            If UsarCLS.GravaArquivoTexto(NomeArquivoWrite, ArquivoCabecalho & ArquivoTotais & ArquivoRodape) = False Then
                MontaMsgBox("Erro ao tentar imprimir no computador: " & Destino & vbCr & MENSAGEM_ERRO, 3, UsarCLS.paf_nome)
                Exit Function
            End If

            ' Waits two seconds, with the wait cursor still shown, before confirming the print.
            System.Threading.Thread.Sleep(2000)
            MontaMsgBox("Impresso OK !", 1, UsarCLS.paf_nome)
            PrintProdutoVendido = True
            Exit Function

        Catch ex As Exception
            ' The error is both shown and logged; the result stays False because it is set True
            ' only after a successful write.
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        Finally
            ' Restores the cursor on every exit, including the early Exit Function paths.
            Me.Cursor = Cursors.Default
        End Try

    End Function

    ''' <summary>
    ''' Closes the form; any exception during closing is discarded.
    ''' </summary>
    Private Sub PowerButton3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PowerButton3.Click
        Try
            Me.CloseFRM()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Copies the check box state to every row through ClickadoLoja.
    ''' </summary>
    Private Sub ChkMarcarTodos_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChkMarcarTodos.CheckedChanged
        Try
            If ChkMarcarTodos.Checked = True Then
                ClickadoLoja(True)
            Else
                ClickadoLoja(False)
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Sets the Marcar column of every data row in GridView5 to Value. With no rows the loop does
    ''' nothing, and errors are swallowed.
    ''' </summary>
    Private Sub ClickadoLoja(ByVal Value As Boolean)
        Try

            Dim Contador As Integer

            For Contador = 0 To GridView5.DataRowCount - 1 Step 1
                GridView5.SetRowCellValue(Contador, "Marcar", Value)
            Next

        Catch ex As Exception

        End Try
    End Sub

End Class
