' Drives a store menu report form: on load it prepares the store list, ticks the option list and
' saves a default grid layout if none exists. CarregaRelatorio checks that exactly one store is
' chosen, builds a query on the Estoque table, sets the shared store and date tags and fills
' GridControl2. The print and export handlers then read the rows already in GridView1.
' Imprime40Colunas writes a grouped text listing to a spool file for a 40-column printer.
' Imprime80Colunas previews the grid through XtraPrinting, and the export buttons save it to Excel
' or HTML under names built from those tags.
Partial Public Class FRM_RelatorioCardapio
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Any exception raised during load is swallowed here, so the form stays open unless FrmLoad
    ''' itself returns False.
    ''' </summary>
    Private Sub FRM_RelatorioCardapio_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' FrmLoad returns False only when its own Catch runs, after it has shown the message,
            ' so a failed setup closes the form instead of leaving it half prepared.
            If FrmLoad() = True Then
                LimpaeFoco(GridControl2, False)
            Else
                Me.Close()
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Function FrmLoad() As Boolean
        FrmLoad = False
        Try
            ' With the multi-store license the store grid is filled so the user can tick a store;
            ' otherwise the store panel is hidden and CarregaRelatorio falls back to the
            ' configured store.
            If Licenca_Multilojas = True Then
                CarregaLojasRelatorios(GridControlLojas)
                ToNaLoja(GridView5)
            Else
                OutlookPanelLojas.Visible = False
                ToNaLoja(GridView5)
            End If

            ' Indexes 0 to 5 must exist in chklstOpcoes; a shorter list throws
            ' ArgumentOutOfRangeException, which the Catch turns into a False result and a closed
            ' form.
            chklstOpcoes.SetItemChecked(0, True)
            chklstOpcoes.SetItemChecked(1, True)
            chklstOpcoes.SetItemChecked(2, True)
            chklstOpcoes.SetItemChecked(3, True)
            chklstOpcoes.SetItemChecked(4, True)
            chklstOpcoes.SetItemChecked(5, True)

            ' The current GridView1 layout is saved as the default only when no default file
            ' exists yet. A failed save only shows a message, and the load still succeeds.
            If System.IO.File.Exists("C:\Ms\MisterChefNet\Relatorios\Leiaute\Padrão\RelatórioCardapio.xml") = False Then
                If SaveLeiauteRelatorio(GridView1, "RelatórioCardapio.xml", "C:\Ms\MisterChefNet\Relatorios\Leiaute\Padrão\", True) = False Then
                    MsgBox("Erro ao salvar leiaute padrão !", 16, UsarCLS.paf_nome)
                End If
            End If
            FrmLoad = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Returns True only when GridLoadModulo fills the grid. Every early exit, including the store
    ''' checks, returns False with the wait cursor restored by Finally.
    ''' </summary>
    Private Function CarregaRelatorio(Optional ByVal AjustaGrade As Boolean = True) As Boolean
        CarregaRelatorio = False
        Dim sSQL As String
        Try
            Cursor = Cursors.WaitCursor
            Dim i As Integer
            ' SelecaoLojaC is shared state read later for the query and the export tag, so it is
            ' cleared first to keep a previous run's store from carrying over.
            SelecaoLojaC = ""
            If Licenca_Multilojas = False Then
                SelecaoLojaC = crtNumero(UsarCLS.ConfigLoja)
            Else
                ' Collects the code of the ticked store. A second ticked row finds SelecaoLojaC
                ' already filled and jumps to the one-store error, so exactly one store must be
                ' marked.
                For i = 0 To GridView5.DataRowCount - 1
                    If GridView5.GetRowCellValue(i, "Marcar") = True Then
                        If Trim(SelecaoLojaC) <> "" Then GoTo SelecaoLojaC_Erro
                        SelecaoLojaC = GridView5.GetRowCellDisplayText(i, "Código Loja")
                    End If
                Next
            End If
            If SelecaoLojaC = "" Then
                MsgBox("Escolha alguma loja !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                LimpaeFoco(GridControlLojas, False)
                Exit Function
            ElseIf InStr(SelecaoLojaC, "OR") <> Nothing Then
                GoTo SelecaoLojaC_Erro
            End If

            ' Skips past the error label so a valid selection reaches the query code.
            GoTo SelecaoLojaC_OK

SelecaoLojaC_Erro:
            MsgBox("Apenas uma loja por vez é permitido !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
            LimpaeFoco(GridControlLojas, False)
            Exit Function

SelecaoLojaC_OK:
            ' Lists every Estoque column by name; the grid columns and the print routines read
            ' cells by these same names, such as Grupo, Subgrupo, Local Impressão and Preço Venda.
            sSQL = "SELECT "
            sSQL = sSQL & vbNewLine & vbTab & "[Código Produto]"
            sSQL = sSQL & "," & vbNewLine & vbTab & "[Nome Produto]"
            sSQL = sSQL & "," & vbNewLine & vbTab & "[Loja]"
            sSQL = sSQL & "," & vbNewLine & vbTab & "[Grupo]"
            sSQL = sSQL & "," & vbNewLine & vbTab & "[Subgrupo]"
            sSQL = sSQL & "," & vbNewLine & vbTab & "[Preço Venda]"
            sSQL = sSQL & "," & vbNewLine & vbTab & "[Imposto]"
            sSQL = sSQL & "," & vbNewLine & vbTab & "[Tributo]"
            sSQL = sSQL & "," & vbNewLine & vbTab & "[Local Impressão]"
            sSQL = sSQL & "," & vbNewLine & vbTab & "[Data Atualização]"
            sSQL = sSQL & "," & vbNewLine & vbTab & "[Operador]"
            sSQL = sSQL & "," & vbNewLine & vbTab & "[Quantidade Estoque]"
            sSQL = sSQL & "," & vbNewLine & vbTab & "[Produto Composto]"
            sSQL = sSQL & "," & vbNewLine & vbTab & "[Preço Compra]"
            sSQL = sSQL & "," & vbNewLine & vbTab & "[Fornecedor]"
            sSQL = sSQL & "," & vbNewLine & vbTab & "[Data Última Compra]"
            sSQL = sSQL & "," & vbNewLine & vbTab & "[Dividido Por]"
            sSQL = sSQL & "," & vbNewLine & vbTab & "[Unidade Compra]"
            sSQL = sSQL & "," & vbNewLine & vbTab & "[Tecla terminal]"
            sSQL = sSQL & "," & vbNewLine & vbTab & "[Pesável]"
            sSQL = sSQL & "," & vbNewLine & vbTab & "[Processado]"
            sSQL = sSQL & "," & vbNewLine & vbTab & "[Código Referência]"
            sSQL = sSQL & "," & vbNewLine & vbTab & "[Cobrar Serviço]"
            sSQL = sSQL & "," & vbNewLine & vbTab & "[Cobrar Consumação]"
            sSQL = sSQL & "," & vbNewLine & vbTab & "[Pontos]"
            sSQL = sSQL & "," & vbNewLine & vbTab & "[Setor]"
            sSQL = sSQL & "," & vbNewLine & vbTab & "[Validade1]"
            sSQL = sSQL & "," & vbNewLine & vbTab & "[Validade2]"
            sSQL = sSQL & "," & vbNewLine & vbTab & "[Receita]"
            sSQL = sSQL & "," & vbNewLine & vbTab & "[Descrição Produto]"
            sSQL = sSQL & "," & vbNewLine & vbTab & "[Margem Lucro]"
            sSQL = sSQL & "," & vbNewLine & vbTab & "[Texto Fiscal]"
            sSQL = sSQL & "," & vbNewLine & vbTab & "[Texto Botão Touch]"
            sSQL = sSQL & "," & vbNewLine & vbTab & "[Permitir Venda Fracionada]"
            sSQL = sSQL & "," & vbNewLine & vbTab & "[Estoque OnLine]"
            sSQL = sSQL & "," & vbNewLine & vbTab & "[Imprimir Boqueta]"
            sSQL = sSQL & "," & vbNewLine & vbTab & "[Imprimir Ticket 1 a 1]"
            sSQL = sSQL & "," & vbNewLine & vbTab & "[Complemento]"
            sSQL = sSQL & "," & vbNewLine & vbTab & "[Desconto Automatico]"
            sSQL = sSQL & "," & vbNewLine & vbTab & "[CFOP]"
            sSQL = sSQL & "," & vbNewLine & vbTab & "[CST]"
            sSQL = sSQL & "," & vbNewLine & vbTab & "[IPI]"
            sSQL = sSQL & "," & vbNewLine & vbTab & "[Redução ICMS]"
            sSQL = sSQL & "," & vbNewLine & vbTab & "[Exige Observação]"
            sSQL = sSQL & "," & vbNewLine & vbTab & "[Tributo Compra]"
            sSQL = sSQL & "," & vbNewLine & vbTab & "[Tempo Adicional Entrega]"
            sSQL = sSQL & "," & vbNewLine & vbTab & "[Inventario no Fechamento]"
            sSQL = sSQL & "," & vbNewLine & vbTab & "[Integracao Digitot]"
            sSQL = sSQL & "," & vbNewLine & vbTab & "[Medidor Fluxo Digitot]"
            sSQL = sSQL & "," & vbNewLine & vbTab & "[Integracao Chopp Control]"
            sSQL = sSQL & "," & vbNewLine & vbTab & "[Produto Happy Hour]"
            sSQL = sSQL & "," & vbNewLine & vbTab & "[Abate Produto Happy Hour]"
            sSQL = sSQL & "," & vbNewLine & vbTab & "[Codigo Happy Hour]"
            sSQL = sSQL & "," & vbNewLine & vbTab & "[Menor de Idade]"
            sSQL = sSQL & "," & vbNewLine & vbTab & "[Texto Botao Pocket]"
            sSQL = sSQL & "," & vbNewLine & vbTab & "[Bloquear Preço]"
            sSQL = sSQL & "," & vbNewLine & vbTab & "[Atualizacao Preço]"
            sSQL = sSQL & "," & vbNewLine & vbTab & "[Novo Preço]"
            sSQL = sSQL & "," & vbNewLine & vbTab & "[IAT]"
            sSQL = sSQL & "," & vbNewLine & vbTab & "[IPPT]"
            sSQL = sSQL & "," & vbNewLine & vbTab & "[Data Atualização Não Exibir no Cardápio]"
            sSQL = sSQL & "," & vbNewLine & vbTab & "[Atualização Não Exibir no Cardápio]"
            sSQL = sSQL & "," & vbNewLine & vbTab & "[Periodicidade Inventario]"
            sSQL = sSQL & "," & vbNewLine & vbTab & "[Ordem Touch]"
            sSQL = sSQL & "," & vbNewLine & vbTab & "[Mais Vendidos]"
            sSQL = sSQL & "," & vbNewLine & vbTab & "[Ordem Mais Vendidos]"
            sSQL = sSQL & "," & vbNewLine & vbTab & "[Plano de Contas]"
            sSQL = sSQL & "," & vbNewLine & vbTab & "[Plano de Contas2]"
            sSQL = sSQL & "," & vbNewLine & vbTab & "[Imprimir Monitor]"
            sSQL = sSQL & "," & vbNewLine & vbTab & "[Não Exibir no Cardápio] "
            sSQL = sSQL & "," & vbNewLine & vbTab & "[Nao Vendavel] "
            sSQL = sSQL & vbNewLine & "FROM "
            sSQL = sSQL & vbNewLine & vbTab & "[Estoque] "
            sSQL = sSQL & vbNewLine & "WHERE "

            ' The optional filter ends in "AND " so the mandatory store condition completes it;
            ' with the box ticked and store 3 the clause reads WHERE [Não Exibir no Cardápio] = 0
            ' AND [Loja] = 3.
            If ChkExibirnoCardapio.Checked = True Then
                sSQL = sSQL & vbNewLine & " [Não Exibir no Cardápio] = 0 AND "
            End If
            sSQL = sSQL & vbNewLine & "   [Loja] = " & crtNumero(SelecaoLojaC)

            UsarCLS.EmBranco(arzDataUmRelatorio)
            UsarCLS.EmBranco(arzDataDoisRelatorio)
            ' Built from the chosen store, SelecaoLojaC, and padded to two digits:
            ' store 3 gives "LJ03". It is used in export file names and in the preview title.
            ArmazenaLojaExporta = "LJ" & CDbl(crtNumero(SelecaoLojaC)).ToString("00")
            ' The date tag is "DT" plus the current short date with its slashes removed, and it
            ' becomes part of the export file names.
            ArmazenaDataExporta = "DT" & Replace(Now.ToShortDateString, "/", "")

            ' The grid is adjusted before loading only when the caller leaves AjustaGrade at its
            ' default of True.
            If AjustaGrade = True Then
                AjustaGrid()
            End If
            ' The final query text is written to a file on the local disk before the grid is
            ' loaded.
            UsarCLS.WriteFileIO("C:\Ms\Misterchefnet\Comando.txt", sSQL, True)
            If GridLoadModulo(ConexaoFuncoesDados, GridControl2, sSQL, UsarCLS.TemWEB) = True Then
                CarregaRelatorio = True
                ' Column widths are fitted only after a successful load, once the new rows exist.
                GridView1.BestFitColumns()
            Else
                CarregaRelatorio = False
            End If
            ' Exit Function inside Try still runs Finally, so the cursor is reset on success as
            ' well as on the early exits above.
            Exit Function
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            Cursor = Cursors.Default
        End Try
    End Function
    Private Sub PbMenuFim_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuFim.Click
        Try
            FrmClose()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Escape closes the form through FrmClose; the handler still sets e.Handled to False after the
    ''' close.
    ''' </summary>
    Private Sub FRM_Bloqueio2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            If e.KeyCode = Keys.Escape Then
                FrmClose()
                e.Handled = False
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub FrmClose()
        Try
            Close()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Runs after any change to grouping and expands every group, so grouped rows stay visible and
    ''' are not collapsed under their headers.
    ''' </summary>
    Private Sub GridView1_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView1.EndGrouping
        Try
            GridView1.ExpandAllGroups()
        Catch ex As Exception
        End Try
    End Sub
    Private Sub PbMenuImprime40Coluna_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuImprime40Coluna.Click
        Try
            Imprime40Colunas(False)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Unlike the plain 40-column button, this handler swallows exceptions; Imprime40Colunas still
    ''' shows its own errors through its Catch.
    ''' </summary>
    Private Sub PbMenuImprime40ColunaCodigo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuImprime40ColunaCodigo.Click
        Try
            Imprime40Colunas(True)
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Builds a text listing from the rows as GridView1 currently orders them and writes it to a
    ''' spool file. It returns True only after the file is written. The empty-grid check, a
    ''' cut-character lookup failure and a write failure each return False.
    ''' </summary>
    Private Function Imprime40Colunas(ByVal TemCodigo As Boolean) As Boolean
        Imprime40Colunas = False
        Dim cupom As String
        Dim cmdcorte As String
        Dim destino, nomeimp As String
        Dim pcNome As String
        Dim MontaCorte As String

        Dim PrecoLido As Decimal
        Dim TotaldoGrupo As Decimal

        Dim Cabecalho As String
        Dim Rodape As String
        Dim i As Integer
        Dim LocalImpressaoDescricao As String
        Dim Grava_Arquivo As String
        Dim ControleRetorna As String
        Dim Parametro As String
        Try
            Dim BuscadeProduto As String

            If GridView1.DataRowCount = 0 Then
                MsgBox("Lista sem dados para ser impresso !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                Exit Function
            End If
            Cursor = Cursors.WaitCursor
            ' "CAIXA" is the key, used with the ini path and terminal number, for the font,
            ' header, paper advance, cut and destination lookups below.
            BuscadeProduto = "CAIXA"
            nomeimp = UsarCLS.TerminalNumero
            Parametro = "C:\Ms\MisterChefNet\MisterChefNet.ini"

            UsarCLS.CarregaFonteImpressao(ConexaoFuncoesDadosLocal, BuscadeProduto, Parametro, UsarCLS.TerminalNumero)
            Cabecalho = UsarCLS.MontaCabecalhoArquivoImpressao(Parametro, BuscadeProduto, nomeimp)

            ' Rodape holds the whole body text: the title block, then each group, subgroup and
            ' product line, and finally the version line.
            Rodape = UsarCLS.Normal & "========================================" & UsarCLS.PulaLinhaImpressao
            Rodape = Rodape & UsarCLS.Expandido & "  LISTA DE PRODUTOS " & UsarCLS.PulaLinhaImpressao
            Rodape = Rodape & UsarCLS.Normal & "========================================" & UsarCLS.PulaLinhaImpressao
            Rodape = Rodape & UsarCLS.Normal & "Data: " & Now.ToShortDateString & " " & Now.ToShortTimeString & UsarCLS.PulaLinhaImpressao
            Rodape = Rodape & UsarCLS.Normal & "========================================" & UsarCLS.PulaLinhaImpressao

            Dim TempVar As String
            Dim ControleTemp As Boolean

            Dim GrupoVar As String
            Dim SubGrupoVar As String

            GrupoVar = ""
            SubGrupoVar = ""

            TotaldoGrupo = 0
            PrecoLido = 0
            ControleTemp = False

            ' Header lines appear only when a value changes, so rows of one group or subgroup must
            ' be next to each other in the grid for each header to print once.
            For i = 0 To GridView1.DataRowCount - 1
                If GrupoVar <> GridView1.GetRowCellDisplayText(i, "Grupo") Then
                    Rodape = Rodape & UsarCLS.Expandido & UsarCLS.Formata_Texto_Fixo("G:" & GridView1.GetRowCellDisplayText(i, "Grupo"), 20, 1) & UsarCLS.PulaLinhaImpressao
                    Rodape = Rodape & UsarCLS.Normal & "========================================" & UsarCLS.PulaLinhaImpressao
                    GrupoVar = GridView1.GetRowCellDisplayText(i, "Grupo")
                    ControleTemp = True
                End If
                ' ControleTemp forces a subgroup header right after a new group even if the
                ' subgroup name repeats; rows (A, x) then (B, x) print G:B followed by S:x again.
                If SubGrupoVar <> GridView1.GetRowCellDisplayText(i, "Subgrupo") Or ControleTemp Then
                    Rodape = Rodape & UsarCLS.Expandido & UsarCLS.Formata_Texto_Fixo("  S:" & GridView1.GetRowCellDisplayText(i, "Subgrupo"), 20, 1) & UsarCLS.PulaLinhaImpressao
                    Rodape = Rodape & UsarCLS.Normal & "========================================" & UsarCLS.PulaLinhaImpressao

                    SubGrupoVar = GridView1.GetRowCellDisplayText(i, "Subgrupo")
                End If
                ControleTemp = False
                LocalImpressaoDescricao = ""
                ' Known print locations become short tags of up to four characters. Any other
                ' value leaves the tag empty, so that line is shorter.
                With GridView1.GetRowCellDisplayText(i, "Local Impressão")
                    Select Case UCase(.ToString)
                        Case "COZINHA"
                            LocalImpressaoDescricao = " CZ "
                        Case "BAR"
                            LocalImpressaoDescricao = " BAR"
                        Case "COPA"
                            LocalImpressaoDescricao = " CP"
                        Case "COPA 2"
                            LocalImpressaoDescricao = " CP2"
                        Case "COPA 3"
                            LocalImpressaoDescricao = " CP3"
                        Case "NENHUM"
                            LocalImpressaoDescricao = " ---"
                    End Select
                End With

                'Parametro para exibir apenas nome e preço 
                If TemCodigo = True Then
                    Rodape = Rodape & UsarCLS.Normal & UsarCLS.Formata_Texto_Fixo(GridView1.GetRowCellDisplayText(i, "Código Produto"), 13, 1) & " " & UsarCLS.Formata_Texto_Fixo(GridView1.GetRowCellDisplayText(i, "Nome Produto"), 11, 1) & LocalImpressaoDescricao & " " & UsarCLS.Formata_Texto_Fixo(GridView1.GetRowCellDisplayText(i, "Preço Venda"), 8, 3) & UsarCLS.PulaLinhaImpressao
                Else
                    Rodape = Rodape & UsarCLS.Normal & UsarCLS.Formata_Texto_Fixo(GridView1.GetRowCellDisplayText(i, "Nome Produto"), 23, 1) & LocalImpressaoDescricao & " " & UsarCLS.Formata_Texto_Fixo(GridView1.GetRowCellDisplayText(i, "Preço Venda"), 10, 3) & UsarCLS.PulaLinhaImpressao
                End If


                ' Looks at the next row to close the current block. A subgroup or group change
                ' adds a separator and a blank line, and a group change adds a second pair,
                ' because it also triggers the first test.
                If i + 1 < GridView1.DataRowCount Then
                    If SubGrupoVar <> GridView1.GetRowCellDisplayText(i + 1, "Subgrupo") Or GrupoVar <> GridView1.GetRowCellDisplayText(i + 1, "Grupo") Then
                        Rodape = Rodape & UsarCLS.Normal & "========================================" & UsarCLS.PulaLinhaImpressao
                        Rodape = Rodape & UsarCLS.Normal & " " & UsarCLS.PulaLinhaImpressao

                    End If
                    If GrupoVar <> GridView1.GetRowCellDisplayText(i + 1, "Grupo") Then
                        Rodape = Rodape & UsarCLS.Normal & "========================================" & UsarCLS.PulaLinhaImpressao
                        Rodape = Rodape & UsarCLS.Normal & " " & UsarCLS.PulaLinhaImpressao
                    End If
                Else
                    Rodape = Rodape & UsarCLS.Normal & "========================================" & UsarCLS.PulaLinhaImpressao
                    Rodape = Rodape & UsarCLS.Normal & " " & UsarCLS.PulaLinhaImpressao
                End If
            Next

            TempVar = "V." & UsarCLS.ConfigVersao & "." & UsarCLS.ConfigRelease

            Rodape = Rodape & UsarCLS.Normal & "===MISTER CHEF.net===========" & TempVar & "====" & UsarCLS.PulaLinhaImpressao

            ' The trailer starts with the literal 997 and the advance text, adds 998 and the cut
            ' command only when cutting is configured, and always ends with 999.
            cupom = "997" & UsarCLS.MontaAvancoArquivoImpressao(Parametro, BuscadeProduto, nomeimp) & UsarCLS.PulaLinhaImpressao
            MontaCorte = UsarCLS.MontaCorteArquivoImpressao(Parametro, BuscadeProduto, nomeimp)
            If MontaCorte = "1" Then
                ' ProcuraCampos1 must succeed before UsarCLS.Retorno1 is read, because the cut
                ' command is taken from that shared field; on failure the listing is not written.
                If UsarCLS.ProcuraCampos1("Corte Parcial", UsarCLS.ConexaoDados, "ImpressoraCaracteres " & Formata_Texto_Dados(UsarCLS.MontaModeloArquivoImpressao(Parametro, BuscadeProduto, nomeimp)), False) = False Then
                    MontaMsgBox("Erro ao carregar o caracter de corte!", 3, UsarCLS.paf_nome)
                    Exit Function
                End If
                cmdcorte = UsarCLS.Retorno1
                cupom = cupom & "998" & cmdcorte & UsarCLS.PulaLinhaImpressao
            End If
            cupom = cupom & "999"

            pcNome = UsarCLS.ConsultaNomePC()
            destino = UsarCLS.MontaDestinoArquivoImpressao(Parametro, BuscadeProduto, nomeimp)

            ControleRetorna = UsarCLS.ControleImpressaoRetornaNumero(pcNome)

            ' A destination equal to this computer's name writes to the local spool folder; any
            ' other name writes to the Spool share on that computer, named by PC name plus the
            ' control number.
            If Trim(UCase(destino)) = UsarCLS.ConsultaNomePC() Then
                Grava_Arquivo = "C:\Ms\Spool\" & pcNome & ControleRetorna & ".txt"
            Else
                Grava_Arquivo = "\\" & destino & "\Spool\" & pcNome & ControleRetorna & ".txt"
            End If

            If UsarCLS.Grava_Arquivo_Texto(Grava_Arquivo, Cabecalho & Rodape & cupom) = False Then
                MontaMsgBox("Erro ao tentar imprimir no computador: " & destino & Chr(13) & MENSAGEM_ERRO, 3, UsarCLS.paf_nome)
                Exit Function
            End If

            ' Waits one second after the file is written before showing the confirmation.
            Sleep(1000)
            MsgBox("Impresso OK !", MsgBoxStyle.Information, UsarCLS.paf_nome)
            Imprime40Colunas = True

            Exit Function
        Catch Ex As Exception
            MsgBox(Ex.Message)
        Finally
            Cursor = Cursors.Default
        End Try
    End Function
    Private Sub PbMenuImprime80Coluna_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuImprime80Coluna.Click
        Try
            Imprime80Colunas()
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Previews GridControl2 through a PrintableComponentLink and a new PrintingSystem, and
    ''' disposes both once the modal preview closes. It returns True after the preview and False
    ''' when the grid is empty or an exception occurs.
    ''' </summary>
    Private Function Imprime80Colunas() As Boolean
        Imprime80Colunas = False
        Try
            If GridView1.DataRowCount = 0 Then
                MsgBox("Lista sem dados para ser impresso !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                Exit Function
            End If
            Cursor = Cursors.WaitCursor
            Dim Printer As New DevExpress.XtraPrinting.PrintableComponentLink(New DevExpress.XtraPrinting.PrintingSystem())
            Printer.Component = Me.GridControl2
            ' The first title is always replaced below. With the multi-store license the tag from
            ' CarregaRelatorio turns "LJ03" into "Cardapio Loja:03", and a load that never ran
            ' leaves the title "Cardapio".
            TituloRelatorio = "Tabela de venda"
            If Licenca_Multilojas = False Then
                TituloRelatorio = "Cardapio"
            Else
                TituloRelatorio = "Cardapio" & Replace(ArmazenaLojaExporta, "LJ", " Loja:")
            End If

            ' The handler is attached to a new link on each call, so one preview never receives it
            ' twice.
            AddHandler Printer.CreatePageHeaderArea, AddressOf Link_CreatePageHeaderArea

            Dim pageFoote As New DevExpress.XtraPrinting.PageFooterArea()
            ' XtraPrinting fills [Page #] with the current page number and [Pages #] with the page count.
            pageFoote.Content.Add("Página [Page #] of [Pages #]")
            pageFoote.LineAlignment = DevExpress.XtraPrinting.BrickAlignment.Near

            Dim HF As DevExpress.XtraPrinting.PageHeaderFooter
            ' Passing Nothing as the header leaves only the footer in the static header and
            ' footer; the page header area comes from the handler attached above.
            HF = New DevExpress.XtraPrinting.PageHeaderFooter(Nothing, pageFoote)
            Dim graph As DevExpress.XtraPrinting.BrickGraphics

            ' Figura and TituloRelatorio are set before CreateDocument builds the pages.
            Figura = CType(PictureBox1.Image, System.Drawing.Bitmap)
            Printer.PageHeaderFooter = HF

            Printer.Margins.Bottom = 70
            Printer.Margins.Top = 100

            Printer.CreateDocument()
            Printer.ShowPreviewDialog()
            ' ShowPreviewDialog is modal, so disposal happens only after the user closes the
            ' preview.
            Printer.PrintingSystem.Dispose()
            Printer.Dispose()
            Imprime80Colunas = True

            Exit Function
        Catch Ex As Exception
            MsgBox(Ex.Message)
        Finally
            Cursor = Cursors.Default
        End Try
    End Function
    Private Sub PbMenuExportaExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuExportaExcel.Click
        Try
            If GridView1.DataRowCount > 0 Then
                ' The file name joins the date and store tags set by CarregaRelatorio, for example
                ' RLTCardapio, then the DT tag, then LJ03 and .xls. The Excel export receives the
                ' grid control, while the HTML export below receives the view.
                ExportaRelatoriosExcel(GridControl2, "C:\Ms\MisterChefNet\Relatorios\", "RLTCardapio" & ArmazenaDataExporta & ArmazenaLojaExporta & ".xls", "Arquivos Excel (*.xls)|*.xls")
            Else
                MsgBox("Lista sem dados !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub PbMenuExportaHTML_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuExportaHTML.Click
        Try
            If GridView1.DataRowCount > 0 Then
                ' An empty grid only shows a message, and exceptions here are swallowed without
                ' one.
                ExportaRelatoriosHTML(GridView1, "C:\Ms\MisterChefNet\Relatorios\", "RLTCardapio" & ArmazenaDataExporta & ArmazenaLojaExporta & ".html", "Arquivos Texto (*.html)|*.html")
            Else
                MsgBox("Lista sem dados !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
            End If
        Catch ex As Exception
        End Try
    End Sub

End Class
