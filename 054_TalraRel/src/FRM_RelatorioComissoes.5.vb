' Builds and prints a 40-column report of each attendant's sales value for the commissions form,
' and wires the form's menu buttons to printing, export and store-selection routines.
' PrintDesempenho40Col reads attendant rows from GridView1 and queries each one's total from the
' Produto table. It assembles header, body and footer text through ComCLS helpers, then either
' writes a spool text file or sends the body to the ECF. The click handlers hand off to the form's
' print and export methods, and any exception they raise is discarded. The store grid's mark-all
' button flips the shared ArmazenaMarcado flag on every press.
Imports ClassesMisterChefNet
Imports ClassesMisterChefNet.Configuracoes
Imports Util.Conversoes.Converters
Imports Util.FileIO

Partial Public Class FRM_RelatorioComissoes
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Atributos"

    'Seleção de lojas

#End Region

    ''' <summary>
    ''' Returns False on every early exit, validation failure or exception, and True only after the
    ''' report has been written or sent to the ECF and the confirmation message shown.
    ''' </summary>
    Private Function PrintDesempenho40Col() As Boolean

        Dim Carag, Origem As String
        Dim Cabecalho, Corpo As String
        Dim Rodape As String
        Dim DadosImp As String
        Dim ArquivoTexto As String
        Dim Cont_Relatorios As String
        Dim ContR As Integer
        Dim Modelo As String

        ' Set first so that each Exit Function below leaves the result as False without further
        ' assignment.
        PrintDesempenho40Col = False

        Try

            ' The Finally block restores the cursor, and it runs even when an Exit Function inside
            ' the Try leaves early.
            Me.Cursor = Cursors.WaitCursor

            ' EXIBE MENSAGEM SE NÃO HOUVER DADOS NA TELA
            If GridView1.DataRowCount = 0 Then
                MontaMsgBox("Lista sem dados para ser impresso !", 2, Config.paf_nome)

                Exit Function
            End If

            If chkPeriodo.Checked Then
                MontaMsgBox("Para usar essa funcao a opcao periodo tem de estar desmarcada !", 2, Config.paf_nome)
                LimpaeFoco(chkPeriodo)

                Exit Function
            End If


            ' A store selection string containing "or" is rejected, so only a single-store filter
            ' reaches the per-store query below.
            If InStr(SelecaoLojasC, "or") > 0 Then
                MontaMsgBox("Esta opcao e permitida com apenas uma loja marcada por vez !", 2, Config.paf_nome)
                LimpaeFoco(GridControlLojas)

                Exit Function
            End If

            ' Modelo and the ini path in Carag are passed to every ComCLS layout call below (font,
            ' header, feed, cut, model and destination), so they must stay consistent across those
            ' calls.
            Modelo = "CAIXA"
            Cont_Relatorios = Config.TerminalNumero
            Carag = "C:\Ms\Misterchefnet\Misterchefnet.ini"
            ' Loads the print font for this terminal before the header and the Normal/Expandido
            ' codes used in the body are read.
            ComCLS.CarregaFonteImpressao(Config.ConexaoDadosLocal, Modelo, Carag, Config.TerminalNumero)
            'Cabeçalho
            Cabecalho = ComCLS.MontaCabecalhoArquivoImpressao(Carag, Modelo, Cont_Relatorios)
            Corpo = ComCLS.Normal & "========================================" & ComCLS.PulaLinhaImpressao
            ' Expanded text prints at double width, so these 20-character titles fill the same 40
            ' columns as the Normal lines.
            Corpo = Corpo & ComCLS.Expandido & "     DESEMPENHO     " & ComCLS.PulaLinhaImpressao
            Corpo = Corpo & ComCLS.Expandido & "      EM VALOR      " & ComCLS.PulaLinhaImpressao
            Corpo = Corpo & ComCLS.Normal & "========================================" & ComCLS.PulaLinhaImpressao
            Corpo = Corpo & ComCLS.Normal & "Periodo: " & txtDataInicio.Text & " a " & txtDataFim.Text & ComCLS.PulaLinhaImpressao

            If Licenca_Multilojas Then
                ' ContR is still 0 here because the loop has not started, so the store printed is
                ' the one in the first grid row.
                Corpo = Corpo & ComCLS.Normal & "Loja   : " & GridView1.GetRowCellDisplayText(ContR, "Loja") & ComCLS.PulaLinhaImpressao
            End If

            Corpo = Corpo & ComCLS.Normal & "========================================" & ComCLS.PulaLinhaImpressao
            Corpo = Corpo & ComCLS.Normal & "Codigo  Atendente                  Valor" & ComCLS.PulaLinhaImpressao
            Corpo = Corpo & ComCLS.Normal & "========================================" & ComCLS.PulaLinhaImpressao

            ' One line per attendant row. Any failed total lookup ends the whole print with False
            ' and writes no spool file.
            For ContR = 0 To GridView1.DataRowCount - 1

                ' Sums Quantidade * Preço for the attendant's code, service-charged items, the
                ' report date range and the row's store. SetorComissao is inserted verbatim just
                ' ahead of the Garçom filter.
                If Not ComCLS.ProcuraCampoBD1("Total", Config.ConexaoDados, "SELECT SUM(Quantidade * Preço) 'Total' FROM [Produto] WHERE " & SetorComissao & " Garçom = " & GridView1.GetRowCellDisplayText(ContR, "Código Vendedor") &
                            " AND [Cobrar Serviço] = 1 AND [Data Caixa] >= " & arzDataUmRelatorio & " AND [Data Caixa] <= " & arzDataDoisRelatorio & " AND Loja = " & GridView1.GetRowCellDisplayText(ContR, "Loja"), Config.TemWEB) Then Exit Function

                ' The looked-up total is converted with CDblMister before FormataPreco formats it.
                ComCLS.Retorno1 = CDblMister(ComCLS.Retorno1)

                ' The widths 6 + 2 + 20 + 2 + 10 give 40 characters, matching the 40-column rule
                ' lines and the column heading above.
                Corpo = Corpo & ComCLS.Normal & Formata_Texto_Fixo(GridView1.GetRowCellDisplayText(ContR, "Código Vendedor"), 6, 1)
                Corpo = Corpo & "  " & Formata_Texto_Fixo(GridView1.GetRowCellDisplayText(ContR, "Atendente"), 20, 1)
                Corpo = Corpo & "  " & Formata_Texto_Fixo(FormataPreco(ComCLS.Retorno1), 10, 3) & ComCLS.PulaLinhaImpressao
            Next

            Corpo = Corpo & ComCLS.Normal & "========================================" & ComCLS.PulaLinhaImpressao
            Corpo = Corpo & ComCLS.Normal & "        SISTEMA PRIRIRO MISTERCHEF         " & ComCLS.PulaLinhaImpressao
            Corpo = Corpo & ComCLS.Normal & "=========================V." & Config.ConfigTextoVersao & "====" & ComCLS.PulaLinhaImpressao

            ' -------------- montando rodapé --------------------
            Rodape = "997" + ComCLS.MontaAvancoArquivoImpressao(Carag, Modelo, Cont_Relatorios) & ComCLS.PulaLinhaImpressao 'RODAPE


            Origem = ComCLS.MontaCorteArquivoImpressao(Carag, Modelo, Cont_Relatorios)

            ' The cut record is added only when MontaCorteArquivoImpressao returns "1". Its
            ' content is the "Corte Parcial" field looked up for this printer model.
            If Origem = "1" Then
                If Not ComCLS.ProcuraCampos1("Corte Parcial", Config.ConexaoDados, "ImpressoraCaracteres " & Formata_Texto_Dados(ComCLS.MontaModeloArquivoImpressao(Carag, Modelo, Cont_Relatorios))) Then
                    MontaMsgBox("Erro ao carregar o caracter de corte!", 3, Config.paf_nome)

                    Exit Function
                End If

                DadosImp = ComCLS.Retorno1

                Rodape = Rodape + "998" & DadosImp & ComCLS.PulaLinhaImpressao 'RETIRA A PRIMERIO E RODAPE
            End If

            Rodape = Rodape + "999" ' Finaliza o arquivo

            ' -------------- montando rodapé --------------------

            If Not ComCLS.VerificaImprimirECF Then
                Dim NomePC, NomeImp As String
                Dim Num As String

                NomePC = Config.ConsultaNomePC()
                NomeImp = ComCLS.MontaDestinoArquivoImpressao(Carag, Modelo, Cont_Relatorios)
                ' The file name joins the PC name and the control number. For example, PC "CAIXA1"
                ' with number "5" gives CAIXA15.txt.
                Num = ComCLS.ControleImpressaoRetornaNumero(NomePC)

                ' If the destination equals this PC's name, the local C:\Ms\Spool folder is used.
                ' Otherwise the file goes to the Spool share on the destination machine.
                If Trim(UCase(NomeImp)) = Config.ConsultaNomePC() Then
                    ArquivoTexto = "C:\Ms\Spool\" & NomePC & Num & ".txt"
                Else
                    ArquivoTexto = "\\" & NomeImp & "\Spool\" & NomePC & Num & ".txt"
                End If

                If Not GravaArquivoTexto(ArquivoTexto, Cabecalho & Corpo & Rodape) Then
                    MontaMsgBox("Erro ao tentar imprimir no computador: " & NomeImp & Chr(13) & MENSAGEM_ERRO, 3, Config.paf_nome)

                    Exit Function
                End If
            Else
                ' Converts the body's Expandido/Normal codes into the ECF model's form, because
                ' the header and footer are not sent to the ECF.
                Corpo = ComCLS.ExpandidoECF(Config.Config_Perifericos_Modelo_ECF, Corpo, ComCLS.Expandido, ComCLS.Normal, "C:\ms\misterchefnet\misterchefnet.ini")

                ' A blank first line is prepended to the body before it is printed as a
                ' "Gerenciais" management report.
                If Not UsarECF.ImprimeRelatorioGerencialECF(Config.Config_Perifericos_Modelo_ECF, " " & ComCLS.PulaLinhaImpressao & Corpo, "Gerenciais", Config.ConfigEstado, ComCLS.comTempECF, Config.Config_Perifericos_Serie_ECF, Config.ConexaoDadosLocal, Config.Config_Data_Movimento_ECF, Config.CaixaNumero, ClasseFuncoesGerais.ConfigLoja, Config.Config_Perifericos_Numero_ECF, True, ComCLS.Verifica_GECF_Remoto) Then
                    MontaMsgBox("Erro ao imprimir no ECF!", 3, "ECF")

                    Exit Function
                End If
            End If

            ' Blocks the UI thread for two seconds before the success message appears.
            Threading.Thread.Sleep(2000)

            MontaMsgBox("Impresso OK!", 1, Config.paf_nome)

            PrintDesempenho40Col = True

        Catch ex As Exception

            ' The error is both shown to the user and recorded through MontaInsertErro, and the
            ' function still returns False.
            ClasseFuncoesGerais.MontaMsgErro(ex.Message)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)

        Finally

            Me.Cursor = Cursors.Default

        End Try

    End Function

#Region "Eventos Generico"

    ''' <summary>
    ''' Rebuilds the grid columns whenever the date option is toggled.
    ''' </summary>
    Private Sub ChkData_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChkData.CheckedChanged
        Try

            ConfiguraColunas()

        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnFim_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFim.ItemClick
        Try

            CloseFRM()

        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnMenuImprimeComissoes_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuImprimeComissoes.ItemClick
        Try

            PrintComissao80Col()

        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnMenuImprimeProdutos_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuImprimeProdutos.ItemClick
        Try

            PrintProduto80Col()

        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnMenuImprimeComissao40Colunas_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuImprimeComissao40Colunas.ItemClick
        Try

            PrintComissao40Col()

        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnMenuImprimeDesempenho40Colunas_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuImprimeDesempenho40Colunas.ItemClick
        Try

            ' The Boolean result is ignored, because PrintDesempenho40Col reports its own errors
            ' and success by message box.
            Call PrintDesempenho40Col()

        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnMenuExportaExcelComissoes_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportaExcelComissoes.ItemClick
        Try

            ' Exports are skipped with a message when the grid being exported has no rows, so no
            ' empty file is produced.
            If GridView1.DataRowCount = 0 Then
                MontaMsgBox("Lista sem dados !", 1, Config.paf_nome)
                Exit Sub
            End If

            ' Exports to the MisterChefNet Relatorios folder with a fixed suggested file name and
            ' an .xls filter.
            ExportaRelatoriosExcel(GridControl2, "C:\Ms\MisterChefNet\Relatorios\", "RelatoriosComissaoAtendente.xls", "Arquivos Excel (*.xls)|*.xls")

        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnMenuExportaExcelProdutos_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportaExcelProdutos.ItemClick
        Try

            If GridView2.DataRowCount = 0 Then
                MontaMsgBox("Lista sem dados !", 1, Config.paf_nome)
                Exit Sub
            End If

            ExportaRelatoriosExcel(GridControl1, "C:\Ms\MisterChefNet\Relatorios\", "RelatoriosProdutosAtendente.xls", "Arquivos Excel (*.xls)|*.xls")

        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnMenuExportaHtmlComissoes_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportaHtmlComissoes.ItemClick
        Try

            If GridView1.DataRowCount = 0 Then
                MontaMsgBox("Lista sem dados !", 1, Config.paf_nome)
                Exit Sub
            End If

            ExportaRelatoriosHTML(GridView1, "C:\Ms\MisterChefNet\Relatorios\", "RelatoriosComissaoAtendente.html", "Arquivos html (*.html)|*.html")

        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnMenuExportaHtmlProdutos_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportaHtmlProdutos.ItemClick
        Try

            If GridView2.DataRowCount = 0 Then
                MontaMsgBox("Lista sem dados !", 1, Config.paf_nome)
                Exit Sub
            End If

            ExportaRelatoriosHTML(GridView2, "C:\Ms\MisterChefNet\Relatorios\", "RelatoriosProdutosAtendente.html", "Arquivos Texto (*.html)|*.html")

        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnMenuExportaTxtComissoes_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportaTxtComissoes.ItemClick
        Try

            If GridView1.DataRowCount = 0 Then
                MontaMsgBox("Lista sem dados !", 1, Config.paf_nome)
                Exit Sub
            End If

            ExportaRelatoriosTXT(GridView1, "C:\Ms\MisterChefNet\Relatorios\", "RelatoriosComissaoAtendente.txt", "Arquivos Texto (*.txt)|*.txt")

        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnMenuExportaTxtProdutos_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportaTxtProdutos.ItemClick
        Try

            If GridView2.DataRowCount = 0 Then
                MontaMsgBox("Lista sem dados !", 1, Config.paf_nome)
                Exit Sub
            End If

            ExportaRelatoriosTXT(GridView2, "C:\Ms\MisterChefNet\Relatorios\", "RelatoriosProdutosAtendente.txt", "Arquivos Texto (*.txt)|*.txt")

        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnMenuSelecionaProdutosTodosAtendentes_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuSelecionaProdutosTodosAtendentes.ItemClick
        Try

            ' Reloads the products grid with the arguments False and True.
            CarregaProdutos(False, True)

        Catch ex As Exception

        End Try
    End Sub

    Private Sub btMarcarTodos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btMarcarTodos.Click
        Try

            MarcaLojaDesmarca()

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' The same button alternates between marking and unmarking every store row. ArmazenaMarcado
    ''' holds the value the next press will write.
    ''' </summary>
    Private Sub MarcaLojaDesmarca()

        Try

            For I As Integer = 0 To GridView5.DataRowCount - 1
                ' Writes the current flag to the Marcar cell of every store row before the flag is
                ' flipped.
                GridView5.SetRowCellValue(I, "Marcar", ArmazenaMarcado)
            Next

            ' For example, if the flag is True, all rows become marked, the button reads "Desmarca
            ' Todas", and the flag turns False so the next press unmarks them.
            If ArmazenaMarcado = True Then
                btMarcarTodos.Text = "Desmarca Todas"
                ArmazenaMarcado = False
            Else
                btMarcarTodos.Text = "Marca Todas"
                ArmazenaMarcado = True
            End If

        Catch ex As Exception

        End Try

    End Sub


#End Region


End Class
