' Builds the grouping and column layout of the commissions grid, prints a 40-column "performance
' in value" report per attendant, and handles the store-selection and close controls. The print
' routine checks its preconditions and queries a sales total for each attendant row in GridView1.
' It then builds the text from the UsarCLS formatting codes. The result goes either to a spool
' text file on this or another PC, or to the fiscal printer (ECF) as a managerial report.
' ChkMarcarTodos fans out to ClickadoLoja, which ticks or clears every store row in GridView5.
Imports System.Threading

Partial Public Class FRM_RelatorioComissoes
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub ConfiguraColunas2()

        Try
            ' Returns early while the form is still loading; the Finally block still runs, so the
            ' wait image is hidden and the cursor reset even on this early exit.
            If CarregandoTela = True Then
                Exit Sub
            End If

            ' Unbinding and clearing all grouping first means group indexes from a previous
            ' checkbox combination are not kept alongside the ones assigned below.
            Me.GridControl1.DataSource = Nothing
            Me.GridView2.ClearGrouping()

            ' Group levels are numbered in a fixed order: store (multi-store licence only),
            ' attendant, period, group, subgroup. Grupo only advances for levels in use, so
            ' the indexes stay contiguous.
            Dim Grupo As Integer = 0
            ' Detail columns get fixed positions 0 to 4: code, product, quantity, unit, value.
            Dim Detalhe As Integer = 0
            If Licenca_Multilojas Then
                ' Each group column is shown only while it is given its group index and grouped,
                ' then hidden again, so it appears solely as a group level and never as a detail
                ' column.
                Me.ColLojaProduto.Visible = True
                Me.ColLojaProduto.GroupIndex = Grupo
                Me.ColLojaProduto.Group()
                Me.ColLojaProduto.Visible = False
                Grupo = Grupo + 1

            Else
                Me.ColLojaProduto.Visible = False

            End If

            Me.ColNomeAtendente.Visible = True
            Me.ColNomeAtendente.GroupIndex = Grupo
            Me.ColNomeAtendente.Group()
            Me.ColNomeAtendente.Visible = False
            Grupo = Grupo + 1

            If Me.chkPeriodo.Checked Then

                Me.ColPeriodoProduto.Visible = True
                Me.ColPeriodoProduto.GroupIndex = Grupo
                Me.ColPeriodoProduto.Group()
                Me.ColPeriodoProduto.Visible = False
                Grupo = Grupo + 1

            Else
                Me.ColPeriodoProduto.Visible = False

            End If

            If Me.chkGrupo.Checked Then
                Me.ColGrupo.Visible = True
                Me.ColGrupo.GroupIndex = Grupo
                Me.ColGrupo.Group()
                Me.ColGrupo.Visible = False
                Grupo = Grupo + 1
            Else
                Me.ColGrupo.Visible = False
            End If

            If Me.chkSubgrupo.Checked Then
                Me.ColSubgrupo.Visible = True
                Me.ColSubgrupo.GroupIndex = Grupo
                Me.ColSubgrupo.Group()
                Me.ColSubgrupo.Visible = False
                Grupo = Grupo + 1
            Else
                Me.ColSubgrupo.Visible = False
            End If

            Me.ColCodigo.VisibleIndex = Detalhe
            Detalhe = Detalhe + 1

            Me.ColProduto.VisibleIndex = Detalhe
            Detalhe = Detalhe + 1

            Me.ColQuantidade.VisibleIndex = Detalhe
            Detalhe = Detalhe + 1

            Me.ColUnidade.VisibleIndex = Detalhe
            Detalhe = Detalhe + 1

            Me.ColValor.VisibleIndex = Detalhe
            Detalhe = Detalhe + 1

            ' Grouped columns are not repeated among the detail columns, matching the hidden group
            ' columns above.
            Me.GridView2.OptionsView.ShowGroupedColumns = False

            Me.GridView2.RefreshData()

            ' Lets the grid repaint before the Finally block hides the wait image.
            System.Windows.Forms.Application.DoEvents()

        Catch EX As Exception
            UsarCLS.MontaMsgErro(EX.Message, True)
            UsarCLS.MontaInsertErro(EX.Message)

        Finally
            Me.PbAguarde.Visible = False
            Me.Cursor = Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' Any exception is ignored here; PrintDesempenho40Col shows its own messages and logs its own
    ''' errors.
    ''' </summary>
    Private Sub PbMenuImprimeDesempenho40Colunas_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuImprimeDesempenho40Colunas.Click

        Try
            PrintDesempenho40Col()

        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Returns True only after the spool file is written or the ECF report is printed and "Impresso
    ''' OK!" is shown. The value is set to False first, so every early Exit Function and every
    ''' caught error yields False.
    ''' </summary>
    Private Function PrintDesempenho40Col() As Boolean

        Dim x As Integer

        PrintDesempenho40Col = False
        UsarCLS.RotinaErro = "PrintDesempenho40Col"

        Try

            Me.Cursor = Cursors.WaitCursor

            ' Works from GridView1, the per-attendant rows, not from the product grid configured
            ' above.
            If Me.GridView1.DataRowCount = 0 Then
                MontaMsgBox("Lista sem dados para ser impresso !", 2, UsarCLS.paf_nome)
                Exit Function
            End If

            ' The report has no per-period breakdown, so it refuses to run and moves focus to the
            ' period option while that option is ticked.
            If Me.chkPeriodo.Checked Then
                MontaMsgBox("Para usar essa funcao a opcao periodo tem de estar desmarcada !", 2, UsarCLS.paf_nome)
                LimpaeFoco(Me.chkPeriodo, False)
                Exit Function
            End If

            ' A store selection text containing "or" is treated as more than one store and
            ' rejected, because the header prints a single store.
            If InStr(Me.SelecaoLojasC, "or") > 0 Then
                MontaMsgBox("Esta opcao e permitida com apenas uma loja marcada por vez !", 2, UsarCLS.paf_nome)
                LimpaeFoco(Me.GridControlLojas, False)
                Exit Function
            End If

            Dim CaminhoIniImp As String
            Dim CaminhoCabecalho As String
            Dim CaminhoNomeColuna As String
            Dim CaminhoAvanco As String
            Dim ArquivoImp As String
            Dim NumeroImp As String
            Dim NumeroOrigem As String
            Dim OrigemCod As String
            Dim DestinoImp As String
            Dim DestinoCod As String
            Dim ImpressoraCorte As String
            Dim CorteCod As String

            'PODE IMPRIMIR PARA O CAIXA OU PARA O PRODUTO
            OrigemCod = "CAIXA"
            ' The same origin code and terminal number go to every MontaXxxArquivoImpressao call
            ' below, so header, feed, cut, model and destination are all read for this cashier
            ' terminal from the one INI path.
            NumeroOrigem = UsarCLS.TerminalNumero

            'Caminho Inicial
            CaminhoIniImp = "C:\Ms\Misterchefnet\Misterchefnet.ini"

            UsarCLS.CarregaFonteImpressao(ConexaoFuncoesDadosLocal, OrigemCod, CaminhoIniImp, UsarCLS.TerminalNumero)

            'Monta Cabecalho
            CaminhoCabecalho = UsarCLS.MontaCabecalhoArquivoImpressao(CaminhoIniImp, OrigemCod, NumeroOrigem)

            'MONTA CABECALHO*********************************************************
            '****************************************************************------------
            CaminhoNomeColuna = UsarCLS.Normal & _
            "========================================" & UsarCLS.PulaLinhaImpressao

            ' Expanded title lines are 20 characters, half the width of the 40-character normal
            ' lines.
            CaminhoNomeColuna = CaminhoNomeColuna & UsarCLS.Expandido & _
            "     DESEMPENHO     " & UsarCLS.PulaLinhaImpressao

            CaminhoNomeColuna = CaminhoNomeColuna & UsarCLS.Expandido & _
            "      EM VALOR      " & UsarCLS.PulaLinhaImpressao

            CaminhoNomeColuna = CaminhoNomeColuna & UsarCLS.Normal & _
            "========================================" & UsarCLS.PulaLinhaImpressao

            CaminhoNomeColuna = CaminhoNomeColuna & UsarCLS.Normal & _
            "Periodo: " & Me.txtDataInicio.Text & " a " & Me.txtDataFim.Text & UsarCLS.PulaLinhaImpressao

            If Licenca_Multilojas Then
                ' x has not been assigned yet and is still 0 here, so the store printed is that of
                ' the first grid row. The single-store check above is what makes that row stand
                ' for the whole report.
                CaminhoNomeColuna = CaminhoNomeColuna & UsarCLS.Normal & _
                "Loja   : " & Me.GridView1.GetRowCellDisplayText(x, "Loja") & UsarCLS.PulaLinhaImpressao

            End If

            CaminhoNomeColuna = CaminhoNomeColuna & UsarCLS.Normal & _
            "========================================" & UsarCLS.PulaLinhaImpressao

            ' Heading widths match the row layout built in the loop: 6 for the code, 2 spaces, 20
            ' for the name, 2 spaces, 10 for the value, 40 in all.
            CaminhoNomeColuna = CaminhoNomeColuna & UsarCLS.Normal & _
           "Codigo  Atendente                  Valor" & UsarCLS.PulaLinhaImpressao


            CaminhoNomeColuna = CaminhoNomeColuna & UsarCLS.Normal & _
            "========================================" & UsarCLS.PulaLinhaImpressao

            For x = 0 To Me.GridView1.DataRowCount - 1

                ' Sums Quantidade times Preço for this attendant's products flagged Cobrar Serviço
                ' within the report dates and this row's store. SetorComissao is placed directly
                ' before the Garçom condition, so it has to be empty or end in a connector.
                If UsarCLS.ProcuraCampoBD1("Total", UsarCLS.ConexaoDados, _
                  "SELECT SUM(Quantidade * Preço) 'Total' FROM [Produto] WHERE " & Me.SetorComissao & " Garçom = " & _
                            Me.GridView1.GetRowCellDisplayText(x, "Código Vendedor") & _
                   " AND [Cobrar Serviço] = 1 AND [Data Caixa] >= " & arzDataUmRelatorio & " AND [Data Caixa] <= " & _
                    arzDataDoisRelatorio & " AND Loja = " & Me.GridView1.GetRowCellDisplayText(x, "Loja"), UsarCLS.TemWEB) Then

                    ' The lookup leaves its result in UsarCLS.Retorno1; it is turned into a number
                    ' here and formatted as the value column below.
                    UsarCLS.Retorno1 = CDblMister(UsarCLS.Retorno1)
                Else
                    ' A failed lookup for any attendant aborts the whole print with no message
                    ' from this routine.
                    Return False

                End If

                CaminhoNomeColuna = CaminhoNomeColuna & UsarCLS.Normal & _
                UsarCLS.Formata_Texto_Fixo(Me.GridView1.GetRowCellDisplayText(x, "Código Vendedor"), 6, 1)
                CaminhoNomeColuna = CaminhoNomeColuna & "  " & UsarCLS.Formata_Texto_Fixo( _
                Me.GridView1.GetRowCellDisplayText(x, "Atendente"), 20, 1)

                ' Worked row: code padded to 6, two spaces, name fitted to 20, two spaces,
                ' formatted price fitted to 10, giving a 40-character line.
                CaminhoNomeColuna = CaminhoNomeColuna & "  " & UsarCLS.Formata_Texto_Fixo(FormataPreco(UsarCLS.Retorno1), 10, 3) & UsarCLS.PulaLinhaImpressao

            Next

            CaminhoNomeColuna = CaminhoNomeColuna & UsarCLS.Normal & _
                "========================================" & UsarCLS.PulaLinhaImpressao

            CaminhoNomeColuna = CaminhoNomeColuna & UsarCLS.Normal & _
            "        SISTEMA MISTER CHEF.net         " & UsarCLS.PulaLinhaImpressao

            'EXEMPLO: =============================V.6.32.=====
            CaminhoNomeColuna = CaminhoNomeColuna & UsarCLS.Normal & _
            "=============================V." & UsarCLS.ConfigVersao & "." & UsarCLS.ConfigRelease & _
            "====" & UsarCLS.PulaLinhaImpressao
            '****************************************************************------------

            'Monta Avanco
            CaminhoAvanco = "997" & UsarCLS.MontaAvancoArquivoImpressao(CaminhoIniImp, OrigemCod, NumeroOrigem) & _
            UsarCLS.PulaLinhaImpressao

            'Monta Corte
            ImpressoraCorte = UsarCLS.MontaCorteArquivoImpressao(CaminhoIniImp, OrigemCod, NumeroOrigem)

            ' The cut block is added only when the configured cut flag equals "1". Its character
            ' is then looked up in ImpressoraCaracteres by the printer model from the INI.
            If ImpressoraCorte = "1" = True Then

                If UsarCLS.ProcuraCampos1("Corte Parcial", UsarCLS.ConexaoDados, _
                   "ImpressoraCaracteres " & Formata_Texto_Dados(UsarCLS.MontaModeloArquivoImpressao(CaminhoIniImp, OrigemCod, NumeroOrigem)), False) = False Then

                    MontaMsgBox("Erro ao carregar o caracter de corte!", 3, UsarCLS.paf_nome)

                    Exit Function

                End If

                ' Read from UsarCLS.Retorno1, where the lookup above leaves its result, as in the
                ' loop.
                CorteCod = UsarCLS.Retorno1

                CaminhoAvanco = CaminhoAvanco & "998" & CorteCod & UsarCLS.PulaLinhaImpressao

            End If

            ' The feed and cut block is closed with "999" and no trailing line break, after "997"
            ' for the feed and the optional "998" for the cut.
            CaminhoAvanco = CaminhoAvanco & "999"

            ' Without ECF printing, the full text (header, body, feed and cut block) is written to
            ' a spool file. With ECF printing, only the body is sent, prefixed with a blank line
            ' and with expanded codes converted for the ECF model.
            If UsarCLS.VerificaImprimirECF() = False Then

                'Impressao Nao Fiscal
                'Monta o Destino da Impressao, se Rede ou estacao
                DestinoImp = UsarCLS.ConsultaNomePC()

                DestinoCod = UsarCLS.MontaDestinoArquivoImpressao(CaminhoIniImp, OrigemCod, NumeroOrigem)

                'Monta NumeroImp
                NumeroImp = UsarCLS.ControleImpressaoRetornaNumero(DestinoImp)

                ' If the configured destination is this PC's own name, the file goes to the local
                ' spool folder; otherwise it goes to the Spool share on the destination PC.
                ' Example: PC CAIXA1 with sequence 15 gives C:\Ms\Spool\CAIXA115.txt.
                If Trim(UCase(DestinoCod)) = UsarCLS.ConsultaNomePC() Then
                    ArquivoImp = "C:\Ms\Spool\" & DestinoImp & NumeroImp & ".txt"

                Else
                    ArquivoImp = "\\" & DestinoCod & "\Spool\" & DestinoImp & NumeroImp & ".txt"
                End If

                If UsarCLS.GravaArquivoTexto(ArquivoImp, CaminhoCabecalho & CaminhoNomeColuna & CaminhoAvanco) = False Then
                    MontaMsgBox("Erro ao tentar imprimir no computador: " & DestinoCod & vbCr & MENSAGEM_ERRO, 3, UsarCLS.paf_nome)

                    Exit Function

                End If

            Else

                'Exclui os caracter especiais que nao sao impressoes para ECF
                'Contem como Caracter Especial @ Maior q e menos que ( )
                'Em dois formatos ( ' ) Aspas Simples e (") 
                'Ficando apenas o formato (")
                'Pois no ECF temos que retirar estes caracteres dos textos para imprimir corretamente 

                CaminhoNomeColuna = UsarCLS.ExpandidoECF( _
                UsarCLS.Config_Perifericos_Modelo_ECF, _
                        CaminhoNomeColuna, UsarCLS.Expandido, UsarCLS.Normal)

                'o periodo tem acentos
                If UsarECF.ImprimeRelatorioGerencialECF(UsarCLS.Config_Perifericos_Modelo_ECF, _
                                                        " " & UsarCLS.PulaLinhaImpressao & CaminhoNomeColuna, _
                                                        "GERAL", _
                                                        UsarCLS.ConfigEstado, _
                                                        UsarCLS.ComPAF, _
                                                        UsarCLS.Config_Perifericos_Serie_ECF, _
                                                        UsarCLS.ConexaoDadosLocal, _
                                                        UsarCLS.Config_Data_Movimento_ECF, _
                                                        UsarCLS.CaixaNumero, _
                                                        UsarCLS.ConfigLoja, _
                                                        UsarCLS.Config_Perifericos_Numero_ECF, True) = False Then

                    MontaMsgBox("Erro ao imprimir no ECF!", 3, "ECF")

                    Exit Function

                End If

            End If

            ' Blocks the form for two seconds before the success message is shown.
            Thread.Sleep(2000)

            MontaMsgBox("Impresso OK!", 1, UsarCLS.paf_nome)

            PrintDesempenho40Col = True

        Catch ex As Exception
            ' Errors are shown and logged, and the function returns False; the Finally block still
            ' restores the cursor.
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)

            Exit Function

        Finally
            Me.Cursor = Cursors.Default

        End Try

    End Function

    Private Sub ChkData_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChkData.CheckedChanged
        Try
            ' Calls ConfiguraColunas, not the ConfiguraColunas2 routine in this file.
            ConfiguraColunas()
        Catch ex As Exception
        End Try
    End Sub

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
    ''' Writes Value into the Marcar cell of every store row in GridView5. An exception stops the
    ''' loop silently, leaving earlier rows changed and later ones untouched.
    ''' </summary>
    Private Sub ClickadoLoja(ByVal Value As Boolean)
        Dim x As Integer
        Try
            For x = 0 To Me.GridView5.DataRowCount - 1
                Me.GridView5.SetRowCellValue(x, "Marcar", Value)
            Next
        Catch ex As Exception
        End Try

    End Sub

    Private Sub PbFim_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbFim.Click
        Try
            ' Any error while closing is ignored.
            CloseFRM()
        Catch ex As Exception
        End Try
    End Sub

End Class
