' Builds a plain-text report of products sold from the rows of GridView2 and writes it as a file
' into a spool folder for printing. It also sets or clears the "Marcar" column on every row of
' GridView5 when the select-all box changes, and loads or saves the royalty rate fields in the
' TalneLix section of the INI file. The report walks the grid rows in order. It prints a group or
' subgroup header when the value changes, and a subtotal when the next row differs, so the grid
' must be sorted by Grupo and then Subgrupo. The file is the UsarCLS header, the body built here
' and a footer. The footer holds marker lines for the paper advance and, if set, the cut.
Partial Public Class FRM_Relatorio_royalties_TalneLix
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Returns True only after the spool file is written. An empty grid, a missing cut character, a
    ''' failed write or any exception leaves it False. PontoProducao, ArquivoIni and Terminal are
    ''' passed on to the UsarCLS helpers that build the header, advance, cut, model and destination.
    ''' </summary>
    Private Function PrintProdutoVendido(ByVal PontoProducao As String, ByVal ArquivoIni As String, ByVal Terminal As String) As Boolean
        Dim SubGrupo As String
        Dim Grupo As String
        Dim qtdegrupo As String
        Dim qtdesubgrupo As String
        Dim valorgrupo As String
        Dim valorsubgrupo As String
        Dim quantidade As String
        Dim caminho As String
        Dim ControleImpSPOOL As String
        Dim NomeComputador As String
        Dim Destino As String
        Dim Cabecalho As String
        Dim Detalhes As String
        Dim Rodape As String
        Dim Corte As String
        Dim caracterCorte As String
        Dim versao As String
        Dim quebragrupo As Boolean
        Dim I As Integer

        PrintProdutoVendido = False
        ' Sets UsarCLS.RotinaErro to this routine's name before any step that can fail.
        UsarCLS.RotinaErro = "PrintProdutoVendido"
        Try
            If GridView2.DataRowCount = 0 Then
                MontaMsgBox("Lista sem dados !", 2, UsarCLS.paf_nome)
                Exit Function
            End If

            ' The Finally block restores the cursor, so every exit, including each Exit Function,
            ' resets it.
            Me.Cursor = Cursors.WaitCursor

            'Carregando fonte
            Call UsarCLS.CarregaFonteImpressao(UsarCLS.ConexaoDadosLocal, PontoProducao, ArquivoIni, UsarCLS.TerminalNumero)

            'Criando arquivo
            Cabecalho = UsarCLS.MontaCabecalhoArquivoImpressao(ArquivoIni, PontoProducao, Terminal)
            ' The body is 40 columns wide in normal mode, as the separator lines show.
            ' Expanded-mode titles below are padded to 20 characters.
            Detalhes = UsarCLS.Normal & "========================================" & UsarCLS.PulaLinhaImpressao
            Detalhes = Detalhes & UsarCLS.Expandido & " PRODUTOS VENDIDOS  " & UsarCLS.PulaLinhaImpressao
            Detalhes = Detalhes & UsarCLS.Normal & "========================================" & UsarCLS.PulaLinhaImpressao
            Detalhes = Detalhes & UsarCLS.Normal & "Periodo: " & "De " & cbMesA.Text & " a " & cbMesB.Text & "/" & cbAno.Text & UsarCLS.PulaLinhaImpressao

            ' These totals are Strings that hold numbers. Each addition converts through
            ' CDblMister and stores the result back as text.
            qtdegrupo = 0
            valorgrupo = 0
            qtdesubgrupo = 0
            valorsubgrupo = 0
            quebragrupo = False

            ' Breaks are found only between adjacent rows. If the view is not sorted by Grupo and
            ' then Subgrupo, a group appears more than once, each time with a partial total.
            For I = 0 To GridView2.DataRowCount - 1

                ' Grupo starts as Nothing, so the first row with a non-empty Grupo opens the first
                ' group.
                If Grupo <> GridView2.GetRowCellDisplayText(I, "Grupo") Then
                    Detalhes = Detalhes & UsarCLS.Expandido & Formata_Texto_Fixo("G:" & GridView2.GetRowCellDisplayText(I, "Grupo"), 20, 1) & UsarCLS.PulaLinhaImpressao
                    Detalhes = Detalhes & UsarCLS.Normal & "========================================" & UsarCLS.PulaLinhaImpressao
                    Grupo = GridView2.GetRowCellDisplayText(I, "Grupo")
                    qtdegrupo = 0
                    valorgrupo = 0
                    ' This flag forces a new subgroup header even when the name repeats across
                    ' groups. With rows (A,X) then (B,X), the second row changes group while
                    ' Subgrupo stays X, and the X header is printed again under B.
                    quebragrupo = True
                End If

                If SubGrupo <> GridView2.GetRowCellDisplayText(I, "Subgrupo") Or quebragrupo Then
                    Detalhes = Detalhes & UsarCLS.Expandido & Formata_Texto_Fixo("  S:" & GridView2.GetRowCellDisplayText(I, "Subgrupo"), 20, 1) & UsarCLS.PulaLinhaImpressao
                    Detalhes = Detalhes & UsarCLS.Normal & "========================================" & UsarCLS.PulaLinhaImpressao
                    Detalhes = Detalhes & UsarCLS.Normal & "Cod. Produto          Qtde         Valor" & UsarCLS.PulaLinhaImpressao
                    Detalhes = Detalhes & UsarCLS.Normal & "========================================" & UsarCLS.PulaLinhaImpressao
                    SubGrupo = GridView2.GetRowCellDisplayText(I, "Subgrupo")
                    qtdesubgrupo = 0
                    valorsubgrupo = 0
                End If

                ' The flag is cleared after each row, so it only affects the first row of a group.
                quebragrupo = False

                ' Whole quantities print with no decimal places and fractional ones with three. A
                ' value of 5 prints with none, and a value of 2.5 prints with three.
                If CDblMister(GridView2.GetRowCellDisplayText(I, "Quantidade")) = Int(CDblMister(GridView2.GetRowCellDisplayText(I, "Quantidade"))) Then
                    quantidade = FormataDecimal(GridView2.GetRowCellDisplayText(I, "Quantidade"), 0)
                Else
                    quantidade = FormataDecimal(GridView2.GetRowCellDisplayText(I, "Quantidade"), 3)
                End If

                ' Field widths are code 4, space, name 10, two spaces, quantity 9, space, unit 2,
                ' two spaces, value 9. That adds up to 4+1+10+2+9+1+2+2+9 = 40, the width of the
                ' separator lines.
                Detalhes = Detalhes & UsarCLS.Normal & Formata_Texto_Fixo(GridView2.GetRowCellDisplayText(I, "Código Produto"), 4, 1) & " " & Formata_Texto_Fixo(GridView2.GetRowCellDisplayText(I, "Nome Produto"), 10, 1)
                Detalhes = Detalhes & "  " & Formata_Texto_Fixo(quantidade, 9, 3) & " " & Formata_Texto_Fixo(GridView2.GetRowCellDisplayText(I, "Unidade"), 2, 1)
                Detalhes = Detalhes & "  " & Formata_Texto_Fixo(GridView2.GetRowCellDisplayText(I, "Valor"), 9, 3) & UsarCLS.PulaLinhaImpressao

                ' The totals add the raw cell text, not the rounded quantity string built above.
                qtdesubgrupo = CDblMister(qtdesubgrupo) + CDblMister(GridView2.GetRowCellDisplayText(I, "Quantidade"))
                qtdegrupo = CDblMister(qtdegrupo) + CDblMister(GridView2.GetRowCellDisplayText(I, "Quantidade"))
                valorsubgrupo = CDblMister(valorsubgrupo) + CDblMister(GridView2.GetRowCellDisplayText(I, "Valor"))
                valorgrupo = CDblMister(valorgrupo) + CDblMister(GridView2.GetRowCellDisplayText(I, "Valor"))

                ' se não for último produto
                If I + 1 < GridView2.DataRowCount Then
                    ' se subgrupo ou grupodifere do próximo produto,imprime subtotal
                    If SubGrupo <> GridView2.GetRowCellDisplayText(I + 1, "Subgrupo") Or Grupo <> GridView2.GetRowCellDisplayText(I + 1, "Grupo") Then
                        ' A subtotal is printed when either the subgroup or the group of the next
                        ' row differs. A group change therefore closes the subgroup even when the
                        ' subgroup names match.
                        Detalhes = Detalhes & UsarCLS.Normal & "----------------------------------------" & UsarCLS.PulaLinhaImpressao
                        ' This overwrites the running total with its formatted text. The block
                        ' runs only when the subgroup or group changes, so the next row always
                        ' opens a new subgroup, which resets the value to 0 before it is added to
                        ' again.
                        If qtdesubgrupo = Int(qtdesubgrupo) Then
                            qtdesubgrupo = FormataDecimal(qtdesubgrupo, 0)
                        Else
                            qtdesubgrupo = FormataDecimal(qtdesubgrupo, 3)
                        End If
                        Detalhes = Detalhes & UsarCLS.Normal & "    TT SUBGRUPO: " & Formata_Texto_Fixo(qtdesubgrupo, 9, 3) & "     " & Formata_Texto_Fixo(FormataPreco(valorsubgrupo), 9, 3) & UsarCLS.PulaLinhaImpressao
                        Detalhes = Detalhes & UsarCLS.Normal & " " & UsarCLS.PulaLinhaImpressao

                    End If

                    ' se grupo é diferente do próximo produto,imprime subTotal Grupo
                    If Grupo <> GridView2.GetRowCellDisplayText(I + 1, "Grupo") Then
                        ' When both change, the subgroup total is printed first and then the group
                        ' total.
                        Detalhes = Detalhes & UsarCLS.Normal & "----------------------------------------" & UsarCLS.PulaLinhaImpressao
                        ' The group total is replaced by text the same way. The header for the
                        ' next group resets it to 0.
                        If qtdegrupo = Int(qtdegrupo) Then
                            qtdegrupo = FormataDecimal(qtdegrupo, 0)
                        Else
                            qtdegrupo = FormataDecimal(qtdegrupo, 3)
                        End If
                        Detalhes = Detalhes & UsarCLS.Normal & "TOTAL GRUPO:     " & Formata_Texto_Fixo(qtdegrupo, 9, 3) & "     " & Formata_Texto_Fixo(FormataPreco(valorgrupo), 9, 3) & UsarCLS.PulaLinhaImpressao
                        Detalhes = Detalhes & UsarCLS.Normal & " " & UsarCLS.PulaLinhaImpressao
                    End If

                Else
                    'Imprimeo Total do Subgrupo
                    Detalhes = Detalhes & UsarCLS.Normal & "----------------------------------------" & UsarCLS.PulaLinhaImpressao
                    ' The last row has no next row to compare, so both totals are printed to close
                    ' the report.
                    If qtdesubgrupo = Int(qtdesubgrupo) Then
                        qtdesubgrupo = FormataDecimal(qtdesubgrupo, 0)
                    Else
                        qtdesubgrupo = FormataDecimal(qtdesubgrupo, 3)
                    End If

                    Detalhes = Detalhes & UsarCLS.Normal & "    TT SUBGRUPO: " & Formata_Texto_Fixo(qtdesubgrupo, 9, 3) & "     " & Formata_Texto_Fixo(FormataPreco(valorsubgrupo), 9, 3) & UsarCLS.PulaLinhaImpressao
                    Detalhes = Detalhes & UsarCLS.Normal & " " & UsarCLS.PulaLinhaImpressao

                    'Imprime o Total do Grupo

                    Detalhes = Detalhes & UsarCLS.Normal & "----------------------------------------" & UsarCLS.PulaLinhaImpressao
                    If qtdegrupo = Int(qtdegrupo) Then
                        qtdegrupo = FormataDecimal(qtdegrupo, 0)
                    Else
                        qtdegrupo = FormataDecimal(qtdegrupo, 3)
                    End If
                    Detalhes = Detalhes & UsarCLS.Normal & "TOTAL GRUPO:     " & Formata_Texto_Fixo(qtdegrupo, 9, 3) & "     " & Formata_Texto_Fixo(FormataPreco(valorgrupo), 9, 3) & UsarCLS.PulaLinhaImpressao
                    Detalhes = Detalhes & UsarCLS.Normal & " " & UsarCLS.PulaLinhaImpressao


                End If


            Next

            'Rodape
            versao = "V." & UsarCLS.ConfigVersao & "." & UsarCLS.ConfigRelease
            ' The closing line carries the version as "V.", ConfigVersao, ".", ConfigRelease.
            Detalhes = Detalhes & UsarCLS.Normal & "===SELLERIO.net===========" & versao & "====" & UsarCLS.PulaLinhaImpressao

            ' Each footer line starts with a numeric marker. "997" comes before the advance
            ' sequence, "998" before the cut character, and "999" always ends the file.
            Rodape = "997" & UsarCLS.MontaAvancoArquivoImpressao(ArquivoIni, PontoProducao, Terminal) & UsarCLS.PulaLinhaImpressao
            Corte = UsarCLS.MontaCorteArquivoImpressao(ArquivoIni, PontoProducao, Terminal)

            ' The cut line is added only when MontaCorteArquivoImpressao returns "1". Any other
            ' value leaves out the "998" line.
            If Corte = "1" Then

                ' Looks up the "Corte Parcial" field for the printer model. If the lookup fails,
                ' the function exits before writing any file and returns False.
                If Not UsarCLS.ProcuraCampos1("Corte Parcial", UsarCLS.ConexaoDados, "ImpressoraCaracteres " & Formata_Texto_Dados(UsarCLS.MontaModeloArquivoImpressao(ArquivoIni, PontoProducao, Terminal)), False) Then
                    MontaMsgBox("Erro ao carregar o caracter de corte!", 3, UsarCLS.paf_nome)
                    Exit Function
                End If
                ' Retorno1 holds the value found by the ProcuraCampos1 call above.
                caracterCorte = UsarCLS.Retorno1

                Rodape = Rodape & "998" & caracterCorte & UsarCLS.PulaLinhaImpressao
            End If

            Rodape = Rodape & "999"

            'Nome do arquivo
            NomeComputador = UsarCLS.ConsultaNomePC
            Destino = UsarCLS.MontaDestinoArquivoImpressao(ArquivoIni, PontoProducao, Terminal)
            ' The returned number is added after the computer name to form the spool file name.
            ControleImpSPOOL = UsarCLS.ControleImpressaoRetornaNumero(NomeComputador)
            ' Only Destino is trimmed and upper-cased before it is compared with the local PC
            ' name. A match writes to the local spool folder, and anything else writes to the
            ' Spool share on the Destino machine.
            If Trim(UCase(Destino)) = UsarCLS.ConsultaNomePC Then
                caminho = "C:\Ms\Spool\" & NomeComputador & ControleImpSPOOL & ".txt"
            Else
                caminho = "\\" & Destino & "\Spool\" & NomeComputador & ControleImpSPOOL & ".txt"
            End If

            ' The file content is header, body and footer, joined in that order.
            If Not GravaArquivoTexto(caminho, Cabecalho & Detalhes & Rodape) Then
                Call MontaMsgBox("Erro ao tentar imprimir no computador: " & Destino & Chr(13) & MENSAGEM_ERRO, 3, UsarCLS.paf_nome)
                Exit Function
            End If

            'Aguarda e imprime
            Threading.Thread.Sleep(2000)

            ' The success message appears after a fixed two-second pause.
            Call MontaMsgBox("Impresso OK !", 1, UsarCLS.paf_nome)

            PrintProdutoVendido = True

        Catch excecao As Exception
            ' The exception is shown and also logged through MontaInsertErro. The function then
            ' returns False.
            Call UsarCLS.MontaMsgErro(excecao.Message, True)
            Call UsarCLS.MontaInsertErro(excecao.Message)

        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Function

    ''' <summary>
    ''' Any exception raised while marking the rows is caught here and ignored.
    ''' </summary>
    Private Sub ChkMarcarTodos_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChkMarcarTodos.CheckedChanged
        Try
            If ChkMarcarTodos.Checked Then
                ClickadoLoja(True)
            Else
                ClickadoLoja(False)
            End If
        Catch excecao As Exception
        End Try
    End Sub

    Private Sub ClickadoLoja(ByVal Value As Boolean)
        Try
            Dim I As Integer
            ' Writes Value into the "Marcar" cell of every data row of GridView5. An exception
            ' stops the loop quietly, which can leave the rows partly marked.
            For I = 0 To GridView5.DataRowCount - 1
                GridView5.SetRowCellValue(I, "Marcar", Value)
            Next
        Catch

        End Try
    End Sub

    ''' <summary>
    ''' With Load True, fills the fields from the TalneLix section, using the given default when a
    ''' key is missing. With Load False, saves the fields.
    ''' </summary>
    Private Function DefaultValue_Opcoes(ByVal Load As Boolean) As Boolean
        ' The defaults use a comma as the decimal separator, for example "1,7404". Values are read
        ' and written as plain text with no check.
        Try
            If Load Then
                txtDolar.Text = UsarCLS.CampoRetornoINI("TalneLix", "Dolar", "1,7404", UsarCLS.arqConfig)
                TxtRoyalties.Text = UsarCLS.CampoRetornoINI("TalneLix", "Royalties", "3", UsarCLS.arqConfig)
                TxtTxBase.Text = UsarCLS.CampoRetornoINI("TalneLix", "Taxa Base", "1,1038", UsarCLS.arqConfig)
                TxtCIDE.Text = UsarCLS.CampoRetornoINI("TalneLix", "CIDE", "10", UsarCLS.arqConfig)
                TxtIOF.Text = UsarCLS.CampoRetornoINI("TalneLix", "IOF", "0,38", UsarCLS.arqConfig)
                TxtIR.Text = UsarCLS.CampoRetornoINI("TalneLix", "IR", "25", UsarCLS.arqConfig)
            Else
                UsarCLS.WriteFileINI("TalneLix", "Dolar", txtDolar.Text, UsarCLS.arqConfig)
                UsarCLS.WriteFileINI("TalneLix", "Royalties", TxtRoyalties.Text, UsarCLS.arqConfig)
                UsarCLS.WriteFileINI("TalneLix", "Taxa Base", TxtTxBase.Text, UsarCLS.arqConfig)
                UsarCLS.WriteFileINI("TalneLix", "CIDE", TxtCIDE.Text, UsarCLS.arqConfig)
                UsarCLS.WriteFileINI("TalneLix", "IOF", TxtIOF.Text, UsarCLS.arqConfig)
                UsarCLS.WriteFileINI("TalneLix", "IR", TxtIR.Text, UsarCLS.arqConfig)
            End If
        Catch ex As Exception
            ' Errors are shown in a message box and not thrown again.
            MsgBox(ex.Message)

        End Try

    End Function

End Class
