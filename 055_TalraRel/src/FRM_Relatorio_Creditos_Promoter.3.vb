' The code fills out two DevExpress grid layouts for promoter credits and promoter products,
' exports the products grid to a text file, and prints a 40-column credits receipt.
' ConfiguraColunas regroups the credits layout by store and period, then calls ConfiguraColunas2,
' which regroups the products layout by store, attendant, period, group and subgroup. Both
' routines do nothing while CarregandoTela is True, and each clears a grid control's DataSource
' before regrouping. The receipt goes either to a spool text file or to the ECF gerencial report.
' The click handlers swallow exceptions, while the worker routines show and log them through
' UsarCLS.
Imports FuncoesDados.FuncoesDados
Partial Public Class FRM_Relatorio_Creditos_Promoter
    Inherits DevExpress.XtraEditors.XtraForm


#Region " Windows Form Designer generated code "

#End Region

    ''' <summary>
    ''' When GridView2 has no data rows, the handler shows a message and stops before any file is
    ''' built. Any exception during the export is swallowed without a message.
    ''' </summary>
    Private Sub PbMenuExportarTXTProdutos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuExportarTXTProdutos.Click
        Dim Arquivo As String
        Try

            If GridView2.DataRowCount = 0 Then
                MontaMsgBox("Lista sem dados !", 1, UsarCLS.paf_nome)
                Exit Sub
            End If

            '---------------------------------------- ABRINDO O DIALOGO PARA SELECIONAR O ARQUIVO
            'funcao troca o arquivo sai a extenção caso exista, sai o datadialog e monta o novo arquivo com o padrao da extencao

            Arquivo = "RelatoriosProdutosPromoter.txt"

            ' The file name is passed without a folder, and the target folder is passed as a
            ' separate argument.
            ExportaRelatoriosTXT(Me.GridView2, "C:\Ms\MisterChefNet\Relatorios\", Arquivo, "Arquivos Texto (*.txt)|*.txt", "", True)

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' ExpandirLojas keeps the expand state between clicks. If it is False, a right click expands
    ''' every group and sets it to True, and the next right click collapses them again.
    ''' </summary>
    Private Sub GridView5_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GridView5.MouseDown
        Try
            '-- clique com o botao direito expande ou recolhe todas as lojas
            If e.Button = Windows.Forms.MouseButtons.Right Then
                If ExpandirLojas = True Then
                    GridView5.CollapseAllGroups()
                    ExpandirLojas = False
                Else
                    GridView5.ExpandAllGroups()
                    ExpandirLojas = True
                End If
            End If
        Catch ex As Exception
            '-- ha casos onde nao existe grid
        End Try
    End Sub

    ''' <summary>
    ''' The Boolean result of PrintComissao40Col is ignored, and errors are swallowed here.
    ''' </summary>
    Private Sub PbMenuImprimeComissao40Colunas_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuImprimeComissao40Colunas.Click
        Try
            PrintComissao40Col()

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Builds a header, a body and a footer as one string. It returns True only after the spool
    ''' file is written or the ECF accepts the report. It returns False when the grid is empty, the
    ''' cut character cannot be loaded, the write or ECF call fails, or an exception occurs.
    ''' </summary>
    Private Function PrintComissao40Col() As Boolean
        PrintComissao40Col = False

        ' Records the routine name in UsarCLS.RotinaErro before any other work.
        UsarCLS.RotinaErro = "PrintComissao40Col"
        '
        Try
            '''''''''''''''''''''''''''''''''''''
            'MONTA AS LINHAS DO RECIBO
            Dim strreport As String
            Dim ArquivoIni As String
            Dim msgcorte As String
            Dim msgclienteloja, nometerminal As String
            Dim msgautorizacao, modelo_impressao, cabecalho, terminal As String
            Dim VrsAcr As String
            Dim i As Integer
            Dim linha As String
            ''''''''''''''''''''''''''''''''

            If GridView1.DataRowCount = 0 Then
                ' This exit comes before the wait cursor is set, and the Finally block still
                ' resets the cursor to the default.
                MontaMsgBox("Lista sem dados para ser impresso!", 2, UsarCLS.paf_nome)
                Exit Function
            End If

            Me.Cursor = Cursors.WaitCursor

            'MONTA CABEÇALHO
            modelo_impressao = "CAIXA"
            terminal = UsarCLS.TerminalNumero
            ArquivoIni = "C:\Ms\Misterchefnet\Misterchefnet.ini"

            'CARREGA AS CONFIGURACOES DA IMPRESSORA PARA TRABALHAR
            UsarCLS.CarregaFonteImpressao(ConexaoFuncoesDadosLocal, modelo_impressao, ArquivoIni, UsarCLS.TerminalNumero)

            'MONTAGEM DO CABECALHO
            cabecalho = UsarCLS.MontaCabecalhoArquivoImpressao(ArquivoIni, modelo_impressao, terminal)

            ' The 40 "=" characters match the 40-column width. The title " CREDITOS " is 20
            ' characters long and is written in the expanded style.
            linha = UsarCLS.Normal & "========================================" & UsarCLS.PulaLinhaImpressao
            linha = linha & UsarCLS.Expandido & "      CREDITOS      " & UsarCLS.PulaLinhaImpressao
            linha = linha & UsarCLS.Normal & "========================================" & UsarCLS.PulaLinhaImpressao
            ' The period is taken as typed in the two date text boxes and is followed by the
            ' current time.
            linha = linha & UsarCLS.Normal & "Data: " & txtDataInicio.Text & " A " & txtDataFim.Text & " " & Now.ToShortTimeString & UsarCLS.PulaLinhaImpressao
            linha = linha & UsarCLS.Normal & UsarCLS.PulaLinhaImpressao

            ' One block per credits row. The store and period lines appear under the same
            ' conditions that make ConfiguraColunas group by those columns.
            For i = 0 To GridView1.DataRowCount - 1
                If Licenca_Multilojas Then
                    linha = linha & UsarCLS.Normal & "Loja: " & GridView1.GetRowCellDisplayText(i, "Loja") & UsarCLS.PulaLinhaImpressao
                End If

                If chkPeriodo.Checked Then
                    linha = linha & UsarCLS.Normal & "Periodo: " & GridView1.GetRowCellDisplayText(i, "Período") & UsarCLS.PulaLinhaImpressao
                End If

                ' Mid$ keeps only the first 20 characters of the name, so a 25-character name is
                ' cut to 20 on the expanded line.
                linha = linha & UsarCLS.Expandido & Mid$(GridView1.GetRowCellDisplayText(i, "Nome Funcionário"), 1, 20) & UsarCLS.PulaLinhaImpressao
                linha = linha & UsarCLS.Normal & "========================================" & UsarCLS.PulaLinhaImpressao

                ' The credits line is skipped when the cell's display text is empty. The label and
                ' the value are each padded to 20, which gives 40 columns.
                If GridView1.GetRowCellDisplayText(i, "Créditos") <> "" Then
                    linha = linha & UsarCLS.Normal & UsarCLS.Formata_Texto_Fixo("Creditos", 20, 1) & UsarCLS.Formata_Texto_Fixo(GridView1.GetRowCellDisplayText(i, "Créditos"), 20, 3) & UsarCLS.PulaLinhaImpressao
                End If

                linha = linha & UsarCLS.Normal & "========================================" & UsarCLS.PulaLinhaImpressao

                'VALOR NAO MODIFICAR
                linha = linha & UsarCLS.Normal & " " & UsarCLS.PulaLinhaImpressao
            Next

            VrsAcr = "V." & UsarCLS.ConfigVersao & "." & UsarCLS.ConfigRelease
            linha = linha & UsarCLS.Normal & "===MISTER CHEF.net===========" & VrsAcr & "====" & UsarCLS.PulaLinhaImpressao

            '''''''MONTANDO AS BOTAS DO RECIBO''''''''''''''
            msgclienteloja = "997" & UsarCLS.MontaAvancoArquivoImpressao(ArquivoIni, modelo_impressao, terminal) & UsarCLS.PulaLinhaImpressao

            'TRATANDO O COMANDO DE CORTE DE PAPEL DA IMPRESSORA, PARA VER SE EH PARCIAL OU TOTAL, VAI MUDAR O CORTE DO PAPEL
            msgcorte = UsarCLS.MontaCorteArquivoImpressao(ArquivoIni, modelo_impressao, terminal)

            'CASO DESEJE PARCIAL
            If msgcorte = "1" Then
                'MONTAGEM DO MODELO DE CORTE
                If UsarCLS.ProcuraCampos1("Corte Parcial", UsarCLS.ConexaoDados, "ImpressoraCaracteres " & Formata_Texto_Dados(UsarCLS.MontaModeloArquivoImpressao(ArquivoIni, modelo_impressao, terminal)), False) = False Then
                    ' If the cut character cannot be read, nothing is written or printed and the
                    ' function returns False.
                    MontaMsgBox("Erro ao carregar o caracter de corte!", 3, UsarCLS.paf_nome)
                    Exit Function
                Else
                    ' The "1" flag is replaced by the character that ProcuraCampos1 left in
                    ' UsarCLS.Retorno1.
                    msgcorte = UsarCLS.Retorno1
                End If

                ' The "998" part is added only on the partial-cut path. The string always starts
                ' with "997" and ends with "999".
                msgclienteloja = msgclienteloja & "998" & msgcorte & UsarCLS.PulaLinhaImpressao
            End If

            'MONTAGEM DO FINAL
            msgclienteloja = msgclienteloja & "999"
            '''''''''''''''''''''''''''''''''''''''''''''''''
            'TRANSFERINDO O RECIBO MONTADO PARA A IMPRESSORA
            '''''''''''''''''''''''''''''''''''''''''''''''''
            If Not UsarCLS.VerificaImprimirECF() Then 'COMPUTADOR
                'MONTA O DESTINO DA IMPRESSAO
                nometerminal = UsarCLS.ConsultaNomePC()
                ' The destination host name comes from the ini settings for this printing model
                ' and terminal.
                msgautorizacao = UsarCLS.MontaDestinoArquivoImpressao(ArquivoIni, modelo_impressao, terminal)

                'PEGA O ULTIMO NUMERO GERADO PARA SAIR NO NOME DO ARQUIVO DAS COMISSOES
                Dim Pnum As String = UsarCLS.ControleImpressaoRetornaNumero(nometerminal)

                'VERIFICA SE O ARQUIVO EH LOCAL OU REMOTO, MONTA O NOME DO ARQUIVO DA COMISSAO
                If Trim(UCase(msgautorizacao)) = UsarCLS.ConsultaNomePC Then
                    ' If the trimmed, uppercased destination equals this PC's name, the file goes
                    ' to the local spool folder. Otherwise it goes to the Spool share on that
                    ' host. For example, destination CAIXA2 from terminal CAIXA1 writes
                    ' \\CAIXA2\Spool\CAIXA1<number>.txt.
                    strreport = "C:\Ms\Spool\" & nometerminal & Pnum & ".txt"
                Else
                    strreport = "\\" & msgautorizacao & "\Spool\" & nometerminal & Pnum & ".txt"
                End If

                'ESCRITA DO ARQUIVO FISICO
                If UsarCLS.GravaArquivoTexto(strreport, cabecalho & linha & msgclienteloja) = False Then
                    ' The message names the destination host and appends MENSAGEM_ERRO.
                    MontaMsgBox("Erro ao tentar imprimir no computador: " & msgautorizacao & Chr(13) & MENSAGEM_ERRO, 3, UsarCLS.paf_nome)
                    Exit Function
                End If
            Else
                'IMPRESSORA ECF
                'EM FUNCAO DO ECF EH COMPARTILHADA A UTILIZACAO DE TEXTO NEGRITO E TEXTO NORMAL
                'SE FOR EXPANDIDO PRECISA TRANSFORMAR PARA NEGRITO PARA PODER TRABALHAR PARA A ECF
                linha = UsarCLS.ExpandidoECF(UsarCLS.Config_Perifericos_Modelo_ECF, linha, UsarCLS.Expandido, UsarCLS.Normal)

                ' Only the body in linha, preceded by a blank line, is sent to the ECF. The header
                ' and the footer built above are used only on the spool-file path.
                If UsarECF.ImprimeRelatorioGerencialECF(UsarCLS.Config_Perifericos_Modelo_ECF, " " & UsarCLS.PulaLinhaImpressao & linha, "GERAL", UsarCLS.ConfigEstado, UsarCLS.ComPAF, UsarCLS.Config_Perifericos_Serie_ECF, UsarCLS.ConexaoDadosLocal, UsarCLS.Config_Data_Movimento_ECF, UsarCLS.CaixaNumero, UsarCLS.ConfigLoja, UsarCLS.Config_Perifericos_Numero_ECF, True) = False Then
                    MontaMsgBox("Erro ao imprimir no ECF!", 3, "ECF")
                    Exit Function
                End If
            End If

            ' Waits two seconds before reporting success.
            Threading.Thread.Sleep(2000)
            MontaMsgBox("Impresso OK!", 1, UsarCLS.paf_nome)
            PrintComissao40Col = True
            Exit Function

        Catch ex As Exception
            ' The error is shown and logged, and the function returns the False that was set at
            ' its start.
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Function


    ''' <summary>
    ''' Wired only to chkPeriodo.CheckedChanged, so toggling period grouping rebuilds both layouts.
    ''' </summary>
    Private Sub chkLoja_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPeriodo.CheckedChanged
        Try
            ConfiguraColunas()

        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Rebuilds the credits layout. The wait indicator and the cursor are reset in Finally.
    ''' </summary>
    Private Sub ConfiguraColunas()
        Dim Cont2, Cont, ContLoja, contvalor As Integer

        Try
            ' Skips rebuilding while the form is still loading, so checkbox changes made during
            ' setup do not trigger it.
            If CarregandoTela = True Then Exit Sub
            PbAguarde.Visible = True
            Me.Cursor = Cursors.WaitCursor
            Application.DoEvents()


            ' Counts stores whose "Marcar" cell reads "Checked", and only under the multistore
            ' license. The count later decides whether group sums are added.
            contvalor = 0
            If Licenca_Multilojas = True Then
                For Cont = 0 To Me.GridView5.DataRowCount - 1
                    If Me.GridView5.GetRowCellDisplayText(Cont, "Marcar") = "Checked" Then
                        contvalor = contvalor + 1
                    End If
                Next
            End If


            ' The data source is cleared before regrouping, so the caller must bind the data again
            ' to show rows.
            GridControl2.DataSource = Nothing

            ' Rebuilds the products layout as well, so its period grouping stays in step with
            ' chkPeriodo.
            ConfiguraColunas2()

            GridView1.ClearGrouping()
            GridView1.GroupSummary.Clear()

            ContLoja = 0
            Cont2 = 0
            '--Loja
            If Licenca_Multilojas = True Then
                ' A column is shown, grouped at level ContLoja, then hidden. ContLoja is the next
                ' free group level. With multistore and period both on, store is level 0 and
                ' period is level 1. With only period on, period is level 0.
                ColLoja.Visible = True
                ColLoja.GroupIndex = ContLoja
                ColLoja.Group()
                ColLoja.Visible = False
                ContLoja = ContLoja + 1
            Else
                ColLoja.Visible = False
            End If

            '--Período
            If chkPeriodo.Checked = True Then
                ColPeriodo.Visible = True
                ColPeriodo.GroupIndex = ContLoja
                ColPeriodo.Group()
                ColPeriodo.Visible = False
                ContLoja = ContLoja + 1
            Else
                ColPeriodo.Visible = False
            End If

            ' Cont2 gives the three visible columns the order 0, 1, 2.
            ColCodPromoter.VisibleIndex = Cont2
            Cont2 = Cont2 + 1
            ColPromoter.VisibleIndex = Cont2
            Cont2 = Cont2 + 1
            ColCreditos.VisibleIndex = Cont2
            Cont2 = Cont2 + 1


            ' A "Créditos" sum per group is added only when more than one store is checked or
            ' period grouping is on. With one store and no period, no group sums appear.
            If contvalor > 1 Or chkPeriodo.Checked = True Then
                GridView1.GroupSummary.Add(DevExpress.Data.SummaryItemType.Sum, "Créditos", GridView1.Columns("Créditos"), "{0:n2}")
            End If

            ' Grouped columns are kept out of the row area, so each appears only as a group
            ' header.
            GridView1.OptionsView.ShowGroupedColumns = False

            GridView1.RefreshData()
            GridView1.BestFitColumns()
            Application.DoEvents()

        Catch EX As Exception
            UsarCLS.MontaMsgErro(EX.Message, True)
            UsarCLS.MontaInsertErro(EX.Message)
        Finally
            PbAguarde.Visible = False
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub chkGrupo_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSubgrupo.CheckedChanged, chkGrupo.CheckedChanged
        Try
            ConfiguraColunas2()

        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Rebuilds the products layout. It is called directly by the group and subgroup checkboxes and
    ''' by ConfiguraColunas.
    ''' </summary>
    Private Sub ConfiguraColunas2()
        Dim ContLoja, Cont2 As Integer

        Try
            If CarregandoTela = True Then Exit Sub
            ' The data source is cleared before regrouping, and the caller must rebind the data
            ' afterwards.
            GridControl1.DataSource = Nothing
            GridView2.ClearGrouping()

            ContLoja = 0
            Cont2 = 0
            If Licenca_Multilojas = True Then
                ColLojaProduto.Visible = True
                ColLojaProduto.GroupIndex = ContLoja
                ColLojaProduto.Group()
                ColLojaProduto.Visible = False
                ContLoja = ContLoja + 1
            Else
                ColLojaProduto.Visible = False
            End If

            ' The attendant is always grouped, one level below the store when the multistore
            ' license applies.
            ColNomeAtendente.Visible = True
            ColNomeAtendente.GroupIndex = ContLoja
            ColNomeAtendente.Group()
            ColNomeAtendente.Visible = False
            ContLoja = ContLoja + 1

            '--Período
            If chkPeriodo.Checked = True Then
                ColPeriodoProduto.Visible = True
                ColPeriodoProduto.GroupIndex = ContLoja
                ColPeriodoProduto.Group()
                ColPeriodoProduto.Visible = False
                ContLoja = ContLoja + 1
            Else
                ColPeriodoProduto.Visible = False
            End If


            ' Group levels are taken in order. With every option on, the levels are store 0,
            ' attendant 1, period 2, group 3 and subgroup 4. Without the multistore license, each
            ' of these moves up one level.
            If chkGrupo.Checked = True Then
                ColGrupo.Visible = True
                ColGrupo.GroupIndex = ContLoja
                ColGrupo.Group()
                ColGrupo.Visible = False
                ContLoja = ContLoja + 1
            Else
                ColGrupo.Visible = False
            End If

            If chkSubgrupo.Checked = True Then
                ColSubgrupo.Visible = True
                ColSubgrupo.GroupIndex = ContLoja
                ColSubgrupo.Group()
                ColSubgrupo.Visible = False
                ContLoja = ContLoja + 1
            Else
                ColSubgrupo.Visible = False
            End If

            ' The five product columns get the visible order 0 to 4.
            ColCodProduto.VisibleIndex = Cont2
            Cont2 = Cont2 + 1
            ColProduto.VisibleIndex = Cont2
            Cont2 = Cont2 + 1
            ColQuantidade.VisibleIndex = Cont2
            Cont2 = Cont2 + 1
            ColUnidade.VisibleIndex = Cont2
            Cont2 = Cont2 + 1
            ColValor.VisibleIndex = Cont2
            Cont2 = Cont2 + 1

            GridView2.OptionsView.ShowGroupedColumns = False

            GridView2.RefreshData()
            Application.DoEvents()
        Catch EX As Exception
            UsarCLS.MontaMsgErro(EX.Message, True)
            UsarCLS.MontaInsertErro(EX.Message)
        Finally
            ' Hides the wait indicator and restores the cursor, even when this routine was reached
            ' from ConfiguraColunas.
            PbAguarde.Visible = False
            Me.Cursor = Cursors.Default
        End Try
    End Sub


End Class
