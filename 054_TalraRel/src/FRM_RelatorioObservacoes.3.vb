' Builds a 40-column text listing of the observations in GridView1 and hands it to the printer by
' writing a spool file, either on this PC or in a share on another PC named in the ini file. The
' rest of the code connects toolbar buttons to the print, load and Excel/HTML/TXT export routines.
' ImprimeObs40 runs in a fixed order: it loads printer settings into ComCLS, then builds the
' header, rows, footer and ending, picks the spool path, and writes the file. The export handlers
' all share one folder under C:\Ms\MisterChefNet\Relatorios.
Imports DevExpress.LookAndFeel
Imports DevExpress.XtraSplashScreen
Imports DevExpress.XtraBars
Imports ClassesMisterChefNet.Configuracoes
Imports ClassesMisterChefNet.ClasseFuncoesGerais
Imports Util.Conversoes.Converters

Partial Public Class FRM_RelatorioObservacoes
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Observacoes"
    ''' <summary>
    ''' Returns True only after the spool file has been written. An empty grid, a failed cut-code
    ''' lookup, a failed write or any exception leaves it False.
    ''' </summary>
    Private Function ImprimeObs40() As Boolean

        Try
            ' The function name is set to False up front so that every Exit Function and the Catch
            ' path return False.
            ImprimeObs40 = False

            Dim Nome_PC_Destino As String
            Dim Nome_PC_Origem As String
            Dim CaminhoArquivoSpool As String
            Dim CodigoCorte As String
            Dim conta_Obs As Integer

            'Montagem Impressao
            Dim TextoImpressao As String
            Dim TextoImpressaoFim As String
            Dim TextodaImpressao As String
            Dim TextodaImpressaoFim As String
            Dim TipoImpressao As String
            Dim TextoCodigoRestaura, numero_retorno As String
            Dim Caminho_Arquivo_Ini As String

            ' The check runs before any printer settings are loaded, so an empty grid only shows a
            ' message.
            If GridView1.DataRowCount = 0 Then
                MontaMsgBox("Não existem produtos para serem impressos!", 1, Config.paf_nome)
                Exit Function
            End If

            TipoImpressao = "CAIXA"
            Caminho_Arquivo_Ini = "C:\MS\MISTERCHEFNET\misterchefnet.ini"

            ' This runs before any ComCLS formatting value (Normal, Expandido, PulaLinhaImpressao)
            ' is read into the text below.
            ComCLS.CarregaFonteImpressao(Config.ConexaoDadosLocal, TipoImpressao, Caminho_Arquivo_Ini, Config.TerminalNumero)

            'monta impressao
            TextoImpressao = ""

            '1-cabecalho
            TextoImpressao &= ComCLS.MontaCabecalhoArquivoImpressao(Caminho_Arquivo_Ini, "CAIXA", Config.TerminalNumero)

            '2-montando o titulo
            TextoImpressao &= ComCLS.Normal & "========================================" & ComCLS.PulaLinhaImpressao
            TextoImpressao &= ComCLS.Expandido & "LISTA DE OBSERVACOES" & ComCLS.PulaLinhaImpressao
            TextoImpressao &= ComCLS.Normal & "========================================" & ComCLS.PulaLinhaImpressao
            TextoImpressao &= ComCLS.Normal & "Data: " & Now.ToShortDateString & " " & Now.ToShortTimeString & ComCLS.PulaLinhaImpressao
            TextoImpressao &= ComCLS.Normal & "========================================" & ComCLS.PulaLinhaImpressao

            TextodaImpressao = ""
            TextodaImpressaoFim = ""

            ' Each grid row becomes one printed line: the observation text padded or cut to 22
            ' characters, then its code to 18, for 22 + 18 = 40 characters. The values are the
            ' grid's display text, so they come out as the user sees them.
            For conta_Obs = 0 To GridView1.DataRowCount - 1

                TextoImpressao &= ComCLS.Normal & _
                   Formata_Texto_Fixo(GridView1.GetRowCellDisplayText(conta_Obs, "Observação"), 22, 1) & _
                   Formata_Texto_Fixo(GridView1.GetRowCellDisplayText(conta_Obs, "Código Observação"), 18, 3) & _
                   ComCLS.PulaLinhaImpressao

            Next

            '5-rodape
            Dim versao_texto As String
            versao_texto = "V." & Config.ConfigTextoVersao
            TextoImpressao &= ComCLS.Normal & "==PRIRIRO MISTERCHEF" & "=" & versao_texto & "=" & ComCLS.PulaLinhaImpressao

            '6-fim da impressao modelo: avanço e corte de papel
            TextoImpressaoFim = "997" & ComCLS.MontaAvancoArquivoImpressao(Caminho_Arquivo_Ini, TipoImpressao, Config.TerminalNumero) & ComCLS.PulaLinhaImpressao

            CodigoCorte = ComCLS.MontaCorteArquivoImpressao(Caminho_Arquivo_Ini, TipoImpressao, Config.TerminalNumero)

            ' The extra 998 section is added only when the cut setting is exactly "1". Any other
            ' value goes straight to the closing 999.
            If CodigoCorte = "1" Then

                ' The cut character is looked up by the printer model from the ini file. If no
                ' record is found, the function stops before anything is written.
                If ComCLS.ProcuraCampos1("Corte Parcial", Config.ConexaoDados, "ImpressoraCaracteres " & Formata_Texto_Dados(ComCLS.MontaModeloArquivoImpressao(Caminho_Arquivo_Ini, TipoImpressao, Config.TerminalNumero)), False) = False Then
                    MontaMsgBox("Erro ao carregar o caracter de corte!", 3, Config.paf_nome)
                    Exit Function
                End If

                TextoCodigoRestaura = ComCLS.Retorno1

                TextoImpressaoFim &= "998" & TextoCodigoRestaura & ComCLS.PulaLinhaImpressao

            End If

            TextoImpressaoFim &= "999"

            Nome_PC_Destino = Config.LeDadoArquivoIni("IMPRESSORA " & TipoImpressao, "Destino", Config.ConsultaNomePC(), Caminho_Arquivo_Ini)
            Nome_PC_Origem = Config.LeDadoArquivoIni("IMPRESSORA " & TipoImpressao, "Origem", Config.ConsultaNomePC(), Caminho_Arquivo_Ini)

            ' The number comes from the origin PC name. It is added to the spool file name, so
            ' each print job gets its own file.
            numero_retorno = ComCLS.ControleImpressaoRetornaNumero(Nome_PC_Origem)

            ' Only the destination name is trimmed and upper-cased before it is compared with the
            ' local PC name. For example, with origin "PC2" and number "15", a matching
            ' destination gives C:\Ms\Spool\PC215.txt, and another destination "SRV" gives
            ' \\SRV\Spool\PC215.txt.
            If Trim(UCase(Nome_PC_Destino)) <> Config.ConsultaNomePC() Then
                CaminhoArquivoSpool = "\\" & Nome_PC_Destino _
                & "\Spool\" & Nome_PC_Origem & numero_retorno & ".txt"
            Else
                CaminhoArquivoSpool = "C:\Ms\Spool\" & Nome_PC_Origem & numero_retorno & ".txt"
            End If

            ' Header, rows, footer and ending are written together as one file in one call.
            If Grava_Arquivo_Texto(CaminhoArquivoSpool, TextoImpressao & TextoImpressaoFim) = False Then

                ' Reports the destination PC name along with the shared MENSAGEM_ERRO text.
                MsgBox("Erro ao tentar imprimir no computador: " & Nome_PC_Destino & Chr(13) & MENSAGEM_ERRO, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, Config.paf_nome)
                Exit Function
            End If


            MontaMsgBox("Impresso OK!", 1, Config.paf_nome)
            ImprimeObs40 = True

        Catch ex As Exception
            ' An exception is both shown to the user and recorded through MontaInsertErro. The
            ' function then returns False.
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try

    End Function

    Private Sub btnFim_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnFim.ItemClick
        Try
            ' Any exception raised while closing the screen is swallowed, so the click never shows
            ' an error.
            FechaTela()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnMenuImprimeCompostos_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnMenuImprimeCompostos.ItemClick
        ImprimeComissoes()
    End Sub

    Private Sub btnMenuObservacoes40Colunas_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnMenuObservacoes40Colunas.ItemClick
        ImprimeObs40()
    End Sub

    Private Sub btnMenuImprimeProdutos_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnMenuImprimeProdutos.ItemClick
        ImprimeProdutos()
    End Sub

    Private Sub btnObservacoesSubgrupos40Colunas_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnObservacoesSubgrupos40Colunas.ItemClick

        ImprimeObsSubgrupo40()

    End Sub

    Private Sub btnMenuSelecionaProdutosTodosAtendentes_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnMenuSelecionaProdutosTodosAtendentes.ItemClick
        CarregaProdutos(False)
    End Sub

    Private Sub btnMenuExportaExcelComissoes_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnMenuExportaExcelComissoes.ItemClick
        ' The export is skipped with a message when GridView1 has no rows.
        If GridView1.DataRowCount = 0 Then
            MsgBox("Não existem dados !", vbInformation, Config.paf_nome)
            Exit Sub
        Else
            Try
                ExportaRelatoriosExcel(GridControl2, "C:\Ms\MisterChefNet\Relatorios\", "RelatoriosProdutosComposicoes.xls", "Arquivos Excel (*.xls)|*.xls")
            Catch ex As Exception
                ' On an exception, every export handler here only resets the mouse cursor. No
                ' error message is shown.
                Me.Cursor = Cursors.Default
            End Try
        End If
    End Sub

    Private Sub btnMenuExportaExcelProdutos_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnMenuExportaExcelProdutos.ItemClick
        Try
            ' This handler exports without first checking the row count.
            ExportaRelatoriosExcel(GridControl1, "C:\Ms\MisterChefNet\Relatorios\", "RelatoriosProdutosCompostos.xls", "Arquivos Excel (*.xls)|*.xls")
        Catch ex As Exception
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub btnMenuExportarHtmlComissoes_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnMenuExportarHtmlComissoes.ItemClick

        If GridView1.DataRowCount = 0 Then
            MsgBox("Não existem dados !", vbInformation, Config.paf_nome)
            Exit Sub
        Else
            Try
                ' Uses the same Relatorios folder as the Excel exports, and the filter string
                ' limits the save dialog to .html files.
                ExportaRelatoriosHTML(GridView1, "C:\Ms\MisterChefNet\Relatorios\", "RelatoriosProdutosCompostos.html", "Arquivos html (*.html)|*.html")
            Catch ex As Exception
                Me.Cursor = Cursors.Default
            End Try
        End If

    End Sub

    Private Sub btnMenuExportarHtmlProdutos_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnMenuExportarHtmlProdutos.ItemClick
        ' The product exports check GridView2, while the commission exports check GridView1.
        If GridView2.DataRowCount = 0 Then
            MsgBox("Não existem dados !", vbInformation, Config.paf_nome)
            Exit Sub
        Else
            Try
                ExportaRelatoriosHTML(GridView2, "C:\Ms\MisterChefNet\Relatorios\", "RelatoriosProdutosComposicoes.html", "Arquivos Texto (*.html)|*.html")
            Catch ex As Exception
                Me.Cursor = Cursors.Default
            End Try
        End If
    End Sub

    Private Sub btnMenuExportarTXTComissoes_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnMenuExportarTXTComissoes.ItemClick
        If GridView1.DataRowCount = 0 Then
            MsgBox("Não existem dados !", vbInformation, Config.paf_nome)
            Exit Sub
        Else
            Try
                ' The empty string and True are the last two arguments given to
                ' ExportaRelatoriosTXT. The product TXT export below passes the same values.
                ExportaRelatoriosTXT(GridView1, "C:\Ms\MisterChefNet\Relatorios\", "RelatoriosProdutosCompostos.txt", "Arquivos Texto (*.txt)|*.txt", "", True)
            Catch ex As Exception
                Me.Cursor = Cursors.Default
            End Try
        End If
    End Sub

    Private Sub btnMenuExportarTXTProdutos_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnMenuExportarTXTProdutos.ItemClick
        If GridView2.DataRowCount = 0 Then
            MsgBox("Não existem dados !", vbInformation, Config.paf_nome)
            Exit Sub
        Else
            Try
                ExportaRelatoriosTXT(GridView2, "C:\Ms\MisterChefNet\Relatorios\", "RelatoriosProdutosComposicoes.txt", "Arquivos Texto (*.txt)|*.txt", "", True)
            Catch ex As Exception
                Me.Cursor = Cursors.Default
            End Try
        End If
    End Sub

#End Region

End Class
