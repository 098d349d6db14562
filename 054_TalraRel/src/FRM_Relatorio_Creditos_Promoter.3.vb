' Builds the promoter credits report form: GridView1 lists credits per promoter, GridView2 lists
' products, and the checkboxes decide how each grid is grouped. ConfiguraColunas regroups the
' credits grid by store and period, then calls ConfiguraColunas2 to regroup the product grid, so
' any period change reaches both grids. Both methods do nothing while CarregandoTela is set. The
' menu buttons print, reload products or export. PrintComissao40Col turns GridView1's rows into
' 40-column printer text and sends it either to a spool text file or to the ECF as a management
' report.
Imports ClassesMisterChefNet.Configuracoes
Imports ClassesMisterChefNet.ClasseFuncoesGerais
Imports Util.Conversoes.Converters

Partial Public Class FRM_Relatorio_Creditos_Promoter
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Returns False unless every step succeeds; True is set only after the spool file is written
    ''' or the ECF accepts the report. The text has three parts: Cabecalho comes from the printer
    ''' configuration, Texto holds the report body, and Rodape holds the feed and cut sequence. They
    ''' are joined only on the spool path.
    ''' </summary>
    Private Function PrintComissao40Col() As Boolean
        PrintComissao40Col = False
        Try
            ' An empty grid shows a warning and returns False before the cursor changes. The
            ' Finally block still runs on this Exit Function, which is harmless.
            If GridView1.DataRowCount = 0 Then
                MontaMsgBox("Lista sem dados para ser impresso!", 2, Config.paf_nome)
                Exit Function
            End If
            Cursor = Cursors.WaitCursor
            Dim tipo_impressora As String = "CAIXA"
            Dim terminal As String = Config.TerminalNumero
            ' The printer type "CAIXA", the terminal number and this INI path are passed together
            ' to every ComCLS builder below. CarregaFonteImpressao must run first, because
            ' ComCLS.Normal, Expandido and PulaLinhaImpressao are used to build the text.
            Dim arquivo_configuracao As String = "C:\Ms\Misterchefnet\Misterchefnet.ini"
            Call ComCLS.CarregaFonteImpressao(Config.ConexaoDadosLocal, tipo_impressora, arquivo_configuracao, Config.TerminalNumero)
            Dim Cabecalho As String = ComCLS.MontaCabecalhoArquivoImpressao(arquivo_configuracao, tipo_impressora, terminal)
            Dim ImpOK As Boolean

            ' The separator lines are 40 characters wide. The expanded title is 20 characters,
            ' which fills the same line at expanded width.
            Dim Texto As String = ComCLS.Normal & "========================================" & ComCLS.PulaLinhaImpressao
            Texto = Texto & ComCLS.Expandido & "      CREDITOS      " & ComCLS.PulaLinhaImpressao
            Texto = Texto & ComCLS.Normal & "========================================" & ComCLS.PulaLinhaImpressao
            ' Prints the date range as typed in the two date boxes, followed by the current time
            ' rather than a time from the data.
            Texto = Texto & ComCLS.Normal & "Data: " & txtDataInicio.Text & " A " & txtDataFim.Text & " " & Now.ToShortTimeString & ComCLS.PulaLinhaImpressao
            Texto = Texto & ComCLS.Normal & ComCLS.PulaLinhaImpressao
            Dim i2 As Integer

            For i2 = 0 To GridView1.DataRowCount - 1
                ' The store and period lines repeat for every row. They mirror the grouping levels
                ' that ConfiguraColunas applies to GridView1.
                If Licenca_Multilojas Then
                    Texto = Texto & ComCLS.Normal & "Loja: " & GridView1.GetRowCellDisplayText(i2, "Loja") & ComCLS.PulaLinhaImpressao
                End If
                If chkPeriodo.Checked Then
                    Texto = Texto & ComCLS.Normal & "Periodo: " & GridView1.GetRowCellDisplayText(i2, "Período") & ComCLS.PulaLinhaImpressao
                End If
                ' The name is printed expanded and cut to 20 characters, the same width as the
                ' title. For example, a 25-character name loses its last 5 characters.
                Texto = Texto & ComCLS.Expandido & Mid(GridView1.GetRowCellDisplayText(i2, "Nome Funcionário"), 1, 20) & ComCLS.PulaLinhaImpressao
                Texto = Texto & ComCLS.Normal & "========================================" & ComCLS.PulaLinhaImpressao
                ' The credits line is skipped when the cell shows nothing. When it is printed, it
                ' is two 20-character fixed fields, label and value, making one 40-character line.
                If GridView1.GetRowCellDisplayText(i2, "Créditos") <> "" Then
                    Texto = Texto & ComCLS.Normal & Formata_Texto_Fixo("Creditos", 20, 1) & Formata_Texto_Fixo(GridView1.GetRowCellDisplayText(i2, "Créditos"), 20, 3) & ComCLS.PulaLinhaImpressao
                End If
                Texto = Texto & ComCLS.Normal & "========================================" & ComCLS.PulaLinhaImpressao
                Texto = Texto & ComCLS.Normal & " " & ComCLS.PulaLinhaImpressao
            Next

            Dim RodapeVersao As String = "V." & Config.ConfigTextoVersao
            Texto = Texto & ComCLS.Normal & "==BEMATECH MISTERCHEF=" & RodapeVersao & "=" & ComCLS.PulaLinhaImpressao

            ' The footer keeps a fixed order: "997" with the advance text from the configuration,
            ' then an optional "998" line carrying the cut character, and "999" last.
            Dim Rodape As String = "997"
            Rodape = Rodape & ComCLS.MontaAvancoArquivoImpressao(arquivo_configuracao, tipo_impressora, terminal) & ComCLS.PulaLinhaImpressao

            Dim Corte As String = ComCLS.MontaCorteArquivoImpressao(arquivo_configuracao, tipo_impressora, terminal)
            If Corte = "1" Then
                ' A cut value of "1" needs the "Corte Parcial" character for this printer model
                ' from ImpressoraCaracteres. If that lookup fails, the method returns False
                ' without printing anything.
                If ComCLS.ProcuraCampos1("Corte Parcial", Config.ConexaoDados, "ImpressoraCaracteres " & Formata_Texto_Dados(ComCLS.MontaModeloArquivoImpressao(arquivo_configuracao, tipo_impressora, terminal)), False) = False Then
                    MontaMsgBox("Erro ao carregar o caracter de corte!", 3, Config.paf_nome)
                    Exit Function
                End If

                ' ProcuraCampos1 leaves its result in ComCLS.Retorno1, so the value must be read
                ' right after the lookup, before any other ComCLS query replaces it.
                Dim CorteCaracter As String = ComCLS.Retorno1
                Rodape = Rodape & "998" & CorteCaracter & ComCLS.PulaLinhaImpressao
            End If

            Rodape = Rodape & "999"

            ' When ECF printing is not enabled, the report is written as a text file into a spool
            ' folder. Otherwise it goes to the fiscal printer.
            If ComCLS.VerificaImprimirECF(False) = False Then

                Dim computador As String = Config.ConsultaNomePC()
                Dim nome_computador As String = ComCLS.MontaDestinoArquivoImpressao(arquivo_configuracao, tipo_impressora, terminal)
                Dim controle As String = ComCLS.ControleImpressaoRetornaNumero(computador)
                Dim diretorio As String
                ' If the configured destination matches this PC's name, the file goes to the local
                ' spool folder. Otherwise it goes to that machine's Spool share. The file name is
                ' the PC name plus the control number from ControleImpressaoRetornaNumero.
                If Trim(UCase(nome_computador)) = Config.ConsultaNomePC() Then
                    diretorio = "C:\Ms\Spool\" & computador & controle & ".txt"
                Else
                    diretorio = "\\" & nome_computador & "\Spool\" & computador & controle & ".txt"
                End If
                ImpOK = Util.FileIO.GravaArquivoTexto(diretorio, Cabecalho & Texto & Rodape)
                If ImpOK = False Then
                    ' A failed write reports the destination machine together with MENSAGEM_ERRO
                    ' and returns False.
                    MontaMsgBox("Erro ao tentar imprimir no computador: " & nome_computador & vbCr & MENSAGEM_ERRO, 3, Config.paf_nome)
                    Exit Function
                End If
            Else
                ' The ECF path rewrites the expanded and normal markers for the ECF model and
                ' sends only Texto with a leading blank line. The spool header and footer are not
                ' used here.
                Texto = ComCLS.ExpandidoECF(Config.Config_Perifericos_Modelo_ECF, Texto, ComCLS.Expandido, ComCLS.Normal, "C:\ms\misterchefnet\misterchefnet.ini", "")

                ImpOK = UsarECF.ImprimeRelatorioGerencialECF(Config.Config_Perifericos_Modelo_ECF, " " & ComCLS.PulaLinhaImpressao & Texto, "Gerenciais", Config.ConfigEstado, ComCLS.comTempECF, Config.Config_Perifericos_Serie_ECF, Config.ConexaoDadosLocal, Config.Config_Data_Movimento_ECF, Config.CaixaNumero, ConfigLoja, Config.Config_Perifericos_Numero_ECF, True, ComCLS.Verifica_GECF_Remoto(), True, "")
                If ImpOK = False Then
                    MontaMsgBox("Erro ao imprimir no ECF!", 3, "ECF")
                    Exit Function
                End If
            End If
            ' Blocks the UI thread for two seconds before the success message appears.
            Threading.Thread.Sleep(2000)
            MontaMsgBox("Impresso OK!", 1, Config.paf_nome)

            PrintComissao40Col = True

        Catch ex As Exception
            ' Errors are both shown and recorded. The function then returns False, because the
            ' return value was never set to True.
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        Finally
            ' Runs on every exit, including the early Exit Function calls, so the wait cursor is
            ' always cleared.
            Cursor = Cursors.Default
        End Try
    End Function
    ''' <summary>
    ''' Despite its name, this handler is wired only to chkPeriodo. Any exception is swallowed,
    ''' although ConfiguraColunas catches and logs its own.
    ''' </summary>
    Private Sub chkLoja_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPeriodo.CheckedChanged
        Try
            ConfiguraColunas()
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Rebuilds the credits grid layout: it optionally counts the ticked stores, clears both grids'
    ''' data sources through ConfiguraColunas2, then regroups GridView1 and adds the credit sum per
    ''' group. The grids show no rows until a data source is assigned again.
    ''' </summary>
    Private Sub ConfiguraColunas()
        Try
            If CarregandoTela Then
                Exit Sub
            End If
            ' DoEvents lets the wait label and cursor paint before the work blocks the UI thread.
            lblAguarde.Visible = True
            Me.Cursor = Cursors.WaitCursor
            Application.DoEvents()
            Dim iNumGrupos As Integer
            Dim iCount As Integer
            Dim iCount2 As Integer
            Dim MarcadosTodos As Integer = 0
            ' MarcadosTodos counts GridView5 rows whose Marcar cell displays "Checked". Without
            ' the multi-store licence it stays at 0.
            If Licenca_Multilojas Then
                For iCount2 = 0 To GridView5.DataRowCount - 1
                    If GridView5.GetRowCellDisplayText(iCount2, "Marcar") = "Checked" Then
                        MarcadosTodos = MarcadosTodos + 1
                    End If
                Next
            End If
            ' Calling ConfiguraColunas2 here keeps the product grid's period grouping in step. Its
            ' Finally block also hides lblAguarde and restores the cursor before this method
            ' finishes.
            GridControl2.DataSource = Nothing
            ConfiguraColunas2()
            GridView1.ClearGrouping()
            GridView1.GroupSummary.Clear()
            iNumGrupos = 0
            iCount = 0
            ' Each grouping column is shown, given the next group index, grouped and hidden again,
            ' so the group levels stay contiguous. For example, with the store licence and period
            ' both on, Loja is level 0 and Período is level 1. Without the licence, Período
            ' becomes level 0.
            If Licenca_Multilojas Then
                ColLoja.Visible = True
                ColLoja.GroupIndex = iNumGrupos
                ColLoja.Group()
                ColLoja.Visible = False
                iNumGrupos = iNumGrupos + 1
            Else
                ColLoja.Visible = False
            End If

            If chkPeriodo.Checked = True Then
                ColPeriodo.Visible = True
                ColPeriodo.GroupIndex = iNumGrupos
                ColPeriodo.Group()
                ColPeriodo.Visible = False
                iNumGrupos = iNumGrupos + 1
            Else
                ColPeriodo.Visible = False
            End If

            ' Visible indexes 0, 1 and 2 fix the order code, promoter, credits, whatever grouping
            ' is active.
            ColCodPromoter.VisibleIndex = iCount
            iCount = iCount + 1
            ColPromoter.VisibleIndex = iCount
            iCount = iCount + 1
            ColCreditos.VisibleIndex = iCount
            iCount = iCount + 1

            ' Example: one ticked store and period off gives 1 > 1 False Or False, so no sum is
            ' added. Two ticked stores, or period on, add a per-group Sum of Créditos formatted
            ' with two decimals.
            If MarcadosTodos > 1 Or chkPeriodo.Checked = True Then 'Se for apenas uma loja ele não totaliza a quantidade de créditos
                GridView1.GroupSummary.Add(DevExpress.Data.SummaryItemType.Sum, "Créditos", GridView1.Columns("Créditos"), "{0:n2}")
            End If

            ' Grouped columns stay out of the data rows. BestFitColumns then sizes the remaining
            ' columns to their content.
            GridView1.OptionsView.ShowGroupedColumns = False
            GridView1.RefreshData()
            GridView1.BestFitColumns()
            Application.DoEvents()

        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        Finally
            lblAguarde.Visible = False
            Me.Cursor = Cursors.Default
        End Try
    End Sub
    Private Sub chkGrupo_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkGrupo.CheckedChanged, chkSubgrupo.CheckedChanged
        Try
            ConfiguraColunas2()
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Rebuilds the product grid layout after clearing GridControl1's data source. The group levels
    ''' are, in order: store (only with the licence), attendant (always), period, group and
    ''' subgroup, each numbered by iNumGrupos.
    ''' </summary>
    Private Sub ConfiguraColunas2()
        Try
            If CarregandoTela Then
                Exit Sub
            End If
            GridControl1.DataSource = Nothing

            GridView2.ClearGrouping()
            Dim iNumGrupos As Integer = 0
            Dim iCount As Integer = 0
            If Licenca_Multilojas Then
                ColLojaProduto.Visible = True
                ColLojaProduto.GroupIndex = iNumGrupos
                ColLojaProduto.Group()
                ColLojaProduto.Visible = False
                iNumGrupos = iNumGrupos + 1
            Else
                ColLojaProduto.Visible = False
            End If
            ' The attendant is always a grouping level. With the store licence it is level 1,
            ' otherwise level 0.
            ColNomeAtendente.Visible = True
            ColNomeAtendente.GroupIndex = iNumGrupos
            ColNomeAtendente.Group()
            ColNomeAtendente.Visible = False
            iNumGrupos = iNumGrupos + 1
            If chkPeriodo.Checked = True Then
                ColPeriodoProduto.Visible = True
                ColPeriodoProduto.GroupIndex = iNumGrupos
                ColPeriodoProduto.Group()
                ColPeriodoProduto.Visible = False
                iNumGrupos = iNumGrupos + 1
            Else
                ColPeriodoProduto.Visible = False
            End If

            ' Example: no licence, period off, and both group and subgroup ticked give attendant
            ' 0, Grupo 1, Subgrupo 2.
            If chkGrupo.Checked = True Then
                ColGrupo.Visible = True
                ColGrupo.GroupIndex = iNumGrupos
                ColGrupo.Group()
                ColGrupo.Visible = False
                iNumGrupos = iNumGrupos + 1
            Else
                ColGrupo.Visible = False
            End If

            If chkSubgrupo.Checked = True Then
                ColSubgrupo.Visible = True
                ColSubgrupo.GroupIndex = iNumGrupos
                ColSubgrupo.Group()
                ColSubgrupo.Visible = False
                iNumGrupos = iNumGrupos + 1
            Else
                ColSubgrupo.Visible = False
            End If


            ' Fixes the product columns in order 0 to 4 (code, product, quantity, unit, value),
            ' whatever grouping is active. Unlike GridView1, this grid is not best-fitted.
            ColCodProduto.VisibleIndex = iCount
            iCount = iCount + 1
            ColProduto.VisibleIndex = iCount
            iCount = iCount + 1
            ColQuantidade.VisibleIndex = iCount
            iCount = iCount + 1
            ColUnidade.VisibleIndex = iCount
            iCount = iCount + 1
            ColValor.VisibleIndex = iCount
            iCount = iCount + 1


            GridView2.OptionsView.ShowGroupedColumns = False
            GridView2.RefreshData()

            Application.DoEvents()

        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        Finally
            lblAguarde.Visible = False
            Me.Cursor = Cursors.Default
        End Try
    End Sub
    ''' <summary>
    ''' Closing goes through CloseFRM, and any error is ignored.
    ''' </summary>
    Private Sub btnFim_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFim.ItemClick
        Try
            CloseFRM()
        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' The print and load menu items swallow every exception. PrintComissao40Col reports its own
    ''' errors before returning.
    ''' </summary>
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
    Private Sub btnMenuSelecionaProdutosTodosAtendentes_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuSelecionaProdutosTodosAtendentes.ItemClick
        Try
            ' Reloads the product grid through CarregaProdutos with the arguments False and True.
            CarregaProdutos(False, True)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnMenuImprimeComissao40Colunas_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuImprimeComissao40Colunas.ItemClick
        Try
            PrintComissao40Col()
        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' Each export first checks that the matching view has rows. The Excel exports receive the grid
    ''' control, while the HTML and TXT exports receive the view. All of them start in the fixed
    ''' Relatorios folder with a fixed file name.
    ''' </summary>
    Private Sub btnMenuExportaExcelComissoes_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportaExcelComissoes.ItemClick
        Try
            If GridView1.DataRowCount = 0 Then
                MontaMsgBox("Lista sem dados !", 1, Config.paf_nome)
                Exit Sub
            End If
            ExportaRelatoriosExcel(GridControl2, "C:\Ms\MisterChefNet\Relatorios\", "RelatoriosCreditosPromoter.xls", "Arquivos Excel (*.xls)|*.xls")

        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnMenuExportaExcelProdutos_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportaExcelProdutos.ItemClick
        Try
            If GridView2.DataRowCount = 0 Then
                MontaMsgBox("Lista sem dados !", 1, Config.paf_nome)
                Exit Sub
            End If

            ExportaRelatoriosExcel(GridControl1, "C:\Ms\MisterChefNet\Relatorios\", "RelatoriosProdutosPromoter.xls", "Arquivos Excel (*.xls)|*.xls")

        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' The HTML and TXT exports follow the same empty-check pattern, and any exception is silently
    ''' ignored.
    ''' </summary>
    Private Sub btnMenuExportarHtmlComissoes_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportarHtmlComissoes.ItemClick
        Try
            If GridView1.DataRowCount = 0 Then
                MontaMsgBox("Lista sem dados !", 1, Config.paf_nome)
                Exit Sub
            End If
            ExportaRelatoriosHTML(GridView1, "C:\Ms\MisterChefNet\Relatorios\", "RelatoriosCreditosPromoter.html", "Arquivos html (*.html)|*.html")
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnMenuExportarHtmlProdutos_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportarHtmlProdutos.ItemClick
        Try
            If GridView2.DataRowCount = 0 Then
                MontaMsgBox("Lista sem dados !", 1, Config.paf_nome)
                Exit Sub
            End If
            ExportaRelatoriosHTML(GridView2, "C:\Ms\MisterChefNet\Relatorios\", "RelatoriosProdutosPromoter.html", "Arquivos Texto (*.html)|*.html")
        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' The TXT exports also pass an empty string and True to ExportaRelatoriosTXT, for both the
    ''' credits and the products grid.
    ''' </summary>
    Private Sub btnMenuExportarTXTComissoes_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportarTXTComissoes.ItemClick
        Try
            If GridView1.DataRowCount = 0 Then
                MontaMsgBox("Lista sem dados !", 1, Config.paf_nome)
                Exit Sub
            End If
            ExportaRelatoriosTXT(GridView1, "C:\Ms\MisterChefNet\Relatorios\", "RelatoriosCreditosPromoter.txt", "Arquivos Texto (*.txt)|*.txt", "", True)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnMenuExportarTXTProdutos_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportarTXTProdutos.ItemClick
        Try
            If GridView2.DataRowCount = 0 Then
                MontaMsgBox("Lista sem dados !", 1, Config.paf_nome)
                Exit Sub
            End If
            ExportaRelatoriosTXT(GridView2, "C:\Ms\MisterChefNet\Relatorios\", "RelatoriosProdutosPromoter.txt", "Arquivos Texto (*.txt)|*.txt", "", True)
        Catch ex As Exception

        End Try
    End Sub

End Class
