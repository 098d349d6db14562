' Prints the hour-by-hour product report held in GridView2 and handles the form's close button,
' filter controls and hour-column visibility. PrintProdutoVendido walks the grid rows in display
' order. It opens group, subgroup and product headings when that cell text changes, lists each
' positive hour column and the row's Total, and flushes subgroup and group sums as the headings
' change. The text goes either to a spool .txt file or to UsarECF's management report, as
' UsarCLS.VerificaImprimirECF decides. The filter handlers only enable Timer1, and FrmEsconde
' shows only the hour columns whose footer summary is positive; importing System.Threading.Thread
' lets Sleep be called unqualified.
Imports System.Threading.Thread

Partial Public Class FRM_Visualiza_Produto_Por_Hora
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Imprimir Produtos"

    ''' <summary>
    ''' Returns True only after the text has been written or sent to the ECF and the OK message
    ''' shown. The initial False stands when the grid is empty, when the cut character cannot be
    ''' loaded, when the file write or ECF print fails, or when an exception is caught.
    ''' </summary>
    Private Function PrintProdutoVendido(ByVal PontoProducao As String, ByVal ArquivoIni As String, ByVal Terminal As String) As Boolean
        PrintProdutoVendido = False

        Dim strComando As String

        UsarCLS.RotinaErro = "PrintProdutoVendidoHora"

        Try
            ' The "anterior" names start as Nothing, and VB string comparison treats Nothing as
            ' "". So the first row opens its headings unless its cell text is itself empty.
            Dim nome_grupo_anterior As String, TotalGrupo, TotalSubGrupo As Decimal
            ' Set when a group heading has just been written, so the subgroup block below also
            ' writes its heading for the same row. It is cleared at the end of each row.
            Dim mudou_grupo As Boolean
            Dim nome_subgrupo_anterior As String
            Dim nome_produto_anterior As String

            If GridView2.DataRowCount = 0 Then
                MontaMsgBox("Lista sem dados !", 2, UsarCLS.paf_nome)
                Exit Function
            End If

            Me.Cursor = Cursors.WaitCursor

            UsarCLS.CarregaFonteImpressao(ConexaoFuncoesDadosLocal, PontoProducao, ArquivoIni, UsarCLS.TerminalNumero)

            Dim strCabecalho As String
            Dim strRodape As String
            strCabecalho = UsarCLS.MontaCabecalhoArquivoImpressao(ArquivoIni, PontoProducao, Terminal)
            strComando = UsarCLS.Normal & "========================================" & UsarCLS.PulaLinhaImpressao
            strComando = strComando & UsarCLS.Expandido & " PROD VENDIDOS HORA " & UsarCLS.PulaLinhaImpressao
            strComando = strComando & UsarCLS.Normal & "========================================" & UsarCLS.PulaLinhaImpressao
            strComando = strComando & UsarCLS.Normal & "Data: " & Now.ToShortDateString & " " & Now.ToShortTimeString & UsarCLS.PulaLinhaImpressao
            strComando = strComando & UsarCLS.Normal & UsarCLS.PulaLinhaImpressao

            TotalGrupo = 0
            TotalSubGrupo = 0
            mudou_grupo = False

            ' h is the number of decimals passed to FormataDecimal for every value and total: 3
            ' when the checkbox is checked, otherwise 2. In the unchecked case the checkbox
            ' caption, reused as the value column's title, is pushed 3 spaces right.
            Dim Expande As String = chkValorQuantidade.Text
            Dim i, ct, h As Integer
            If chkValorQuantidade.Checked = True Then
                h = 3
            Else
                h = 2
                Expande = Space(3) & Expande
            End If
            For i = 0 To GridView2.DataRowCount - 1
                ' On a group change the open subgroup sum is printed first and added to
                ' TotalGrupo, then the group sum is printed. For example, subgroups of 10.00 and
                ' 5.50 give a TOTAL GRUPO of 15.50. Only positive sums are printed and carried
                ' forward.
                If nome_grupo_anterior <> GridView2.GetRowCellDisplayText(i, "Grupo") Then
                    If TotalSubGrupo > 0 Then
                        strComando = strComando & UsarCLS.Normal & "----------------------------------------" & UsarCLS.PulaLinhaImpressao
                        strComando = strComando & UsarCLS.Expandido & "    TOTAL SUBGRUPO:    " & UsarCLS.Formata_Texto_Fixo(FormataDecimal(TotalSubGrupo, h), 10, 3) & UsarCLS.PulaLinhaImpressao
                        strComando = strComando & UsarCLS.Normal & " " & UsarCLS.PulaLinhaImpressao
                        TotalGrupo = TotalGrupo + TotalSubGrupo
                        TotalSubGrupo = 0
                    End If
                    If TotalGrupo > 0 Then
                        strComando = strComando & UsarCLS.Normal & "----------------------------------------" & UsarCLS.PulaLinhaImpressao
                        strComando = strComando & UsarCLS.Expandido & "TOTAL GRUPO:           " & UsarCLS.Formata_Texto_Fixo(FormataDecimal(TotalGrupo, h), 10, 3) & UsarCLS.PulaLinhaImpressao
                        strComando = strComando & UsarCLS.Normal & " " & UsarCLS.PulaLinhaImpressao
                        TotalGrupo = 0
                    End If

                    strComando = strComando & UsarCLS.Expandido & UsarCLS.Formata_Texto_Fixo("G:" & GridView2.GetRowCellDisplayText(i, "Grupo"), 20, 1) & UsarCLS.PulaLinhaImpressao
                    strComando = strComando & UsarCLS.Expandido & "========================================" & UsarCLS.PulaLinhaImpressao
                    nome_grupo_anterior = GridView2.GetRowCellDisplayText(i, "Grupo")
                    mudou_grupo = True
                End If

                ' mudou_grupo forces a new subgroup heading after a group change even when the
                ' subgroup text repeats. The inner check skips the subtotal in that case because
                ' the group block has already flushed it.
                If nome_subgrupo_anterior <> GridView2.GetRowCellDisplayText(i, "Subgrupo") Or mudou_grupo = True Then
                    If TotalSubGrupo > 0 And mudou_grupo = False Then
                        strComando = strComando & UsarCLS.Normal & "----------------------------------------" & UsarCLS.PulaLinhaImpressao
                        strComando = strComando & UsarCLS.Expandido & "    TOTAL SUBGRUPO:    " & UsarCLS.Formata_Texto_Fixo(FormataDecimal(TotalSubGrupo, h), 10, 3) & UsarCLS.PulaLinhaImpressao
                        strComando = strComando & UsarCLS.Normal & " " & UsarCLS.PulaLinhaImpressao
                        TotalGrupo = TotalGrupo + TotalSubGrupo
                        TotalSubGrupo = 0
                    End If

                    strComando = strComando & UsarCLS.Expandido & UsarCLS.Formata_Texto_Fixo("  S:" & GridView2.GetRowCellDisplayText(i, "Subgrupo"), 20, 1) & UsarCLS.PulaLinhaImpressao
                    strComando = strComando & UsarCLS.Normal & "========================================" & UsarCLS.PulaLinhaImpressao

                    nome_subgrupo_anterior = GridView2.GetRowCellDisplayText(i, "Subgrupo")
                End If

                ' A product heading and the "Hora" column title are written only when the product
                ' name differs from the previous row's. Consecutive rows for one product therefore
                ' share one heading.
                If nome_produto_anterior <> GridView2.GetRowCellDisplayText(i, "Nome Produto") Then
                    strComando = strComando & UsarCLS.Expandido & UsarCLS.Formata_Texto_Fixo("Prod.: " & GridView2.GetRowCellDisplayText(i, "Nome Produto"), 20, 1) & UsarCLS.PulaLinhaImpressao
                    strComando = strComando & UsarCLS.Normal & "   Hora                " & Expande & UsarCLS.PulaLinhaImpressao
                    strComando = strComando & UsarCLS.Normal & "----------------------------------------" & UsarCLS.PulaLinhaImpressao
                    nome_produto_anterior = GridView2.GetRowCellDisplayText(i, "Nome Produto")

                End If
                ct = 0
                ' Steps 0 to 23 read the columns named "00" to "23", and step 24 handles the
                ' "Total" column. Only that Total is added to TotalSubGrupo, so hour values are
                ' never summed here.
                For ct = 0 To 24
                    If ct = 24 Then
                        TotalSubGrupo = TotalSubGrupo + FormataDecimal(GridView2.GetRowCellDisplayText(i, "Total"), h)

                        ' Space(3) plus "Total" (8 chars) plus width 22 matches Space(3) plus a
                        ' two-digit hour (5 chars) plus width 25. Both give 30, so totals line up
                        ' under the hour values.
                        strComando = strComando & UsarCLS.Normal & Space(3) & "Total" & UsarCLS.Formata_Texto_Fixo(FormataDecimal(GridView2.GetRowCellDisplayText(i, "Total"), h), 22, 3) & UsarCLS.PulaLinhaImpressao
                    Else
                        ' The display text is compared with 0 through VB's implicit conversion, so
                        ' hours with 0 or negative values are left off the printout. For example,
                        ' ct = 7 reads column "07", and a cell showing 3 prints as "07" followed
                        ' by 3 formatted with h decimals.
                        If GridView2.GetRowCellDisplayText(i, CDbl2(ct).ToString("00")) > 0 Then
                            strComando = strComando & UsarCLS.Normal & Space(3) & CDbl2(ct).ToString("00") & UsarCLS.Formata_Texto_Fixo(FormataDecimal(GridView2.GetRowCellDisplayText(i, CDbl2(ct).ToString("00")), h), 25, 3) & UsarCLS.PulaLinhaImpressao
                        End If
                    End If
                Next
                strComando = strComando & UsarCLS.Normal & UsarCLS.PulaLinhaImpressao
                mudou_grupo = False
            Next

            ' The last subgroup and group are still open after the loop, so they are flushed here
            ' the same way as on a heading change.
            If TotalSubGrupo > 0 Then
                strComando = strComando & UsarCLS.Normal & "----------------------------------------" & UsarCLS.PulaLinhaImpressao
                strComando = strComando & UsarCLS.Expandido & "    TOTAL SUBGRUPO:    " & UsarCLS.Formata_Texto_Fixo(FormataDecimal(TotalSubGrupo, h), 10, 3) & UsarCLS.PulaLinhaImpressao
                strComando = strComando & UsarCLS.Normal & " " & UsarCLS.PulaLinhaImpressao
                TotalGrupo = TotalGrupo + TotalSubGrupo
                TotalSubGrupo = 0
            End If
            If TotalGrupo > 0 Then
                strComando = strComando & UsarCLS.Normal & "----------------------------------------" & UsarCLS.PulaLinhaImpressao
                strComando = strComando & UsarCLS.Expandido & "TOTAL GRUPO:           " & UsarCLS.Formata_Texto_Fixo(FormataDecimal(TotalGrupo, h), 10, 3) & UsarCLS.PulaLinhaImpressao
                strComando = strComando & UsarCLS.Normal & " " & UsarCLS.PulaLinhaImpressao
                TotalGrupo = 0
            End If
            ' Closing line carrying UsarCLS.ConfigVersao and ConfigRelease.
            Dim VersaoMisterChef As String = "V." & UsarCLS.ConfigVersao & "." & UsarCLS.ConfigRelease
            strComando = strComando & UsarCLS.Normal & "===MISTER CHEF.net===========" & VersaoMisterChef & "====" & UsarCLS.PulaLinhaImpressao
            'montando rodape pra impressão
            If UsarCLS.VerificaImprimirECF = False Then
                ' The footer is built as lines prefixed "997", optionally "998" and then "999",
                ' for whatever reads the spool file. The ECF path below does not use it.
                strRodape = "997" & UsarCLS.MontaAvancoArquivoImpressao(ArquivoIni, PontoProducao, Terminal) & UsarCLS.PulaLinhaImpressao
                Dim Cortar_Produto_Pronto As String
                'caso seja completa ou parcial aplica corte
                Cortar_Produto_Pronto = UsarCLS.MontaCorteArquivoImpressao(ArquivoIni, PontoProducao, Terminal)
                ' A cut line is added only when MontaCorteArquivoImpressao returns "1". Its
                ' characters come from the "Corte Parcial" field looked up for the printer model.
                ' If that lookup fails, the function stops, returns False, and no file is written.
                If Cortar_Produto_Pronto = "1" Then
                    If UsarCLS.ProcuraCampos1("Corte Parcial", UsarCLS.ConexaoDados, "ImpressoraCaracteres " & Formata_Texto_Dados(UsarCLS.MontaModeloArquivoImpressao(ArquivoIni, PontoProducao, Terminal)), False) = False Then
                        MontaMsgBox("Erro ao carregar o caracter de corte!", 3, UsarCLS.paf_nome)
                        Exit Function
                    End If
                    Dim Corte_parcial_int As String = UsarCLS.Retorno1()
                    strRodape = strRodape & "998" & Corte_parcial_int & UsarCLS.PulaLinhaImpressao
                End If
                strRodape = strRodape & "999"
            End If

            If UsarCLS.VerificaImprimirECF = False Then
                Dim strNomeComputadorControle As String
                Dim strImpressoraControle As String
                Dim strNumeroArquivo As String
                'Numero do pc que gerencia a impressão deste ponto de produção
                strNomeComputadorControle = UsarCLS.ConsultaNomePC

                strImpressoraControle = UsarCLS.MontaDestinoArquivoImpressao(ArquivoIni, PontoProducao, Terminal)
                strNumeroArquivo = UsarCLS.ControleImpressaoRetornaNumero(strNomeComputadorControle)
                Dim strServerNameDestino As String
                ' When the destination printer PC name matches this PC's name, the file goes to
                ' the local C:\Ms\Spool folder; otherwise it goes to that PC's Spool share. The
                ' file name is this PC's name followed by the number from
                ' ControleImpressaoRetornaNumero. For example, a PC named CAIXA1 with number 15
                ' writes CAIXA115.txt.
                If Trim(UCase(strImpressoraControle)) = UsarCLS.ConsultaNomePC Then
                    strServerNameDestino = "C:\Ms\Spool\" & strNomeComputadorControle + strNumeroArquivo + ".txt"
                Else
                    strServerNameDestino = "\\" & strImpressoraControle & "\Spool\" & strNomeComputadorControle + strNumeroArquivo + ".txt"
                End If
                'gravando arquivo para impressão
                Dim arquivo As Boolean
                ' The file is header, then body, then footer, in that order.
                arquivo = UsarCLS.Grava_Arquivo_Texto(strServerNameDestino, strCabecalho & strComando & strRodape)
                If arquivo = False Then
                    MontaMsgBox("Erro ao tentar imprimir no computador: " & strImpressoraControle & Chr(13) & MENSAGEM_ERRO, 3, UsarCLS.paf_nome)
                    Exit Function
                End If
            Else
                With UsarCLS
                    'ECF habilitando expandido
                    strComando = UsarCLS.ExpandidoECF(.Config_Perifericos_Modelo_ECF, strComando, .Expandido, .Normal)
                    If UsarECF.ImprimeRelatorioGerencialECF(.Config_Perifericos_Modelo_ECF, " " & UsarCLS.PulaLinhaImpressao & strComando, "GERAL", .ConfigEstado, .ComPAF, .Config_Perifericos_Serie_ECF, .ConexaoDadosLocal, .Config_Data_Movimento_ECF, .CaixaNumero, .ConfigLoja, .Config_Perifericos_Numero_ECF, True) = False Then
                        MontaMsgBox("Erro ao imprimir no ECF!", 3, "ECF")
                        Exit Function
                    End If
                End With
            End If

            ' Blocks the form's thread for two seconds before the confirmation message appears.
            Sleep(2000)

            MontaMsgBox("Impresso OK!", 1, UsarCLS.paf_nome)
            PrintProdutoVendido = True

            Exit Function

        Catch ex As Exception
            ' The error is both shown and recorded, and the function returns False.
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        Finally
            ' Restores the cursor on every exit path, including the early Exit Function returns.
            Me.Cursor = Cursors.Default
        End Try
    End Function

#End Region

    ''' <summary>
    ''' Closes the form through FechaTela; any exception is discarded.
    ''' </summary>
    Private Sub PbMenuFim_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuFim.Click
        Try
            FechaTela()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub FechaTela()
        Try
            Me.Close()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Either state of the checkbox enables Timer1, so its Tick handler runs after every change.
    ''' The checked state itself is read later, for example by PrintProdutoVendido to pick 3 or 2
    ''' decimals.
    ''' </summary>
    Private Sub chkValorQuantidade_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkValorQuantidade.CheckedChanged
        Try
            If chkValorQuantidade.Checked = True Then
                Timer1.Enabled = True
            Else
                Timer1.Enabled = True
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub cbTodos_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbTodos.SelectedIndexChanged
        Try

            If cbTodos.Text = "Todos" Then
                chkCaixa.Checked = False
                chkCaixa.Enabled = False
            Else
                chkCaixa.Enabled = True
            End If
            Timer1.Enabled = True

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Any change to chkCaixa, including the one forced by cbTodos, enables Timer1.
    ''' </summary>
    Private Sub chkCaixa_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkCaixa.CheckedChanged
        Try
            Timer1.Enabled = True
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Walks Col00 to Col23 in order. A column is shown when CDbl2 of its footer summary text is
    ''' above 0 and otherwise hidden. Shown columns get consecutive VisibleIndex values starting at
    ''' 1, so index 0 is left to whatever column already holds it.
    ''' </summary>
    Private Function FrmEsconde() As Boolean
        Try
            Dim Con As Integer = 1
            ' For example, if only Col08 and Col19 have positive sums, they get VisibleIndex 1 and
            ' 2 and the other 22 hour columns are hidden.
            If CDbl2(Col00.SummaryText) > 0 Then
                Col00.Visible = True
                Col00.VisibleIndex = Con
                Con += 1
            Else
                Col00.Visible = False
            End If
            If CDbl2(Col01.SummaryText) > 0 Then
                Col01.Visible = True
                Col01.VisibleIndex = Con
                Con += 1
            Else
                Col01.Visible = False
            End If
            If CDbl2(Col02.SummaryText) > 0 Then
                Col02.Visible = True
                Col02.VisibleIndex = Con
                Con += 1
            Else
                Col02.Visible = False
            End If
            If CDbl2(Col03.SummaryText) > 0 Then
                Col03.Visible = True
                Col03.VisibleIndex = Con
                Con += 1
            Else
                Col03.Visible = False
            End If
            If CDbl2(Col04.SummaryText) > 0 Then
                Col04.Visible = True
                Col04.VisibleIndex = Con
                Con += 1
            Else
                Col04.Visible = False
            End If
            If CDbl2(Col05.SummaryText) > 0 Then
                Col05.Visible = True
                Col05.VisibleIndex = Con
                Con += 1
            Else
                Col05.Visible = False
            End If
            If CDbl2(Col06.SummaryText) > 0 Then
                Col06.Visible = True
                Col06.VisibleIndex = Con
                Con += 1
            Else
                Col06.Visible = False
            End If
            If CDbl2(Col07.SummaryText) > 0 Then
                Col07.Visible = True
                Col07.VisibleIndex = Con
                Con += 1
            Else
                Col07.Visible = False
            End If
            If CDbl2(Col08.SummaryText) > 0 Then
                Col08.Visible = True
                Col08.VisibleIndex = Con
                Con += 1
            Else
                Col08.Visible = False
            End If
            If CDbl2(Col09.SummaryText) > 0 Then
                Col09.Visible = True
                Col09.VisibleIndex = Con
                Con += 1
            Else
                Col09.Visible = False
            End If
            If CDbl2(Col10.SummaryText) > 0 Then
                Col10.Visible = True
                Col10.VisibleIndex = Con
                Con += 1
            Else
                Col10.Visible = False
            End If
            If CDbl2(Col11.SummaryText) > 0 Then
                Col11.Visible = True
                Col11.VisibleIndex = Con
                Con += 1
            Else
                Col11.Visible = False
            End If
            If CDbl2(Col12.SummaryText) > 0 Then
                Col12.Visible = True
                Col12.VisibleIndex = Con
                Con += 1
            Else
                Col12.Visible = False
            End If
            If CDbl2(Col13.SummaryText) > 0 Then
                Col13.Visible = True
                Col13.VisibleIndex = Con
                Con += 1
            Else
                Col13.Visible = False
            End If
            If CDbl2(Col14.SummaryText) > 0 Then
                Col14.Visible = True
                Col14.VisibleIndex = Con
                Con += 1
            Else
                Col14.Visible = False
            End If
            If CDbl2(Col15.SummaryText) > 0 Then
                Col15.Visible = True
                Col15.VisibleIndex = Con
                Con += 1
            Else
                Col15.Visible = False
            End If
            If CDbl2(Col16.SummaryText) > 0 Then
                Col16.Visible = True
                Col16.VisibleIndex = Con
                Con += 1
            Else
                Col16.Visible = False
            End If
            If CDbl2(Col17.SummaryText) > 0 Then
                Col17.Visible = True
                Col17.VisibleIndex = Con
                Con += 1
            Else
                Col17.Visible = False
            End If
            If CDbl2(Col18.SummaryText) > 0 Then
                Col18.Visible = True
                Col18.VisibleIndex = Con
                Con += 1
            Else
                Col18.Visible = False
            End If
            If CDbl2(Col19.SummaryText) > 0 Then
                Col19.Visible = True
                Col19.VisibleIndex = Con
                Con += 1
            Else
                Col19.Visible = False
            End If
            If CDbl2(Col20.SummaryText) > 0 Then
                Col20.Visible = True
                Col20.VisibleIndex = Con
                Con += 1
            Else
                Col20.Visible = False
            End If
            If CDbl2(Col21.SummaryText) > 0 Then
                Col21.Visible = True
                Col21.VisibleIndex = Con
                Con += 1
            Else
                Col21.Visible = False
            End If
            If CDbl2(Col22.SummaryText) > 0 Then
                Col22.Visible = True
                Col22.VisibleIndex = Con
                Con += 1
            Else
                Col22.Visible = False
            End If
            If CDbl2(Col23.SummaryText) > 0 Then
                Col23.Visible = True
                Col23.VisibleIndex = Con
                Con += 1
            Else
                Col23.Visible = False
            End If
        Catch ex As Exception
            ' An exception stops the walk at the failing column, so the columns after it keep
            ' their previous visibility and index.
            MsgBox(ex.Message, MsgBoxStyle.Critical, UsarCLS.paf_nome)
        End Try
    End Function
End Class
