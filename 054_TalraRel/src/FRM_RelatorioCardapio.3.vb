' Lists the menu products of one store in a grid and prints them either as a 40-column text job or
' as a previewed grid report. On load the form sets up the store selector and option checks, and
' saves the grid's default layout the first time it runs. CarregaRelatorio checks that exactly one
' store is chosen, runs a stored procedure for that store and fills GridControl2. It also sets the
' store and date codes, and the 80-column report title reuses the store code. Imprime40Colunas
' reads GridView1 by row index and writes grouped text plus control markers to a spool file, while
' Imprime80Colunas prints GridControl2 itself through a preview dialog.
Imports ClassesMisterChefNet.Configuracoes
Imports ClassesMisterChefNet.Configuracoes.Config
Imports System.IO

Partial Public Class FRM_RelatorioCardapio
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Declaração Variável"

#End Region

    ''' <summary>
    ''' Registers the skin assembly before any other setup. If FrmLoad reports failure the form
    ''' closes at once. On success, LimpaeFoco(GridControl2, False) is applied to the product grid.
    ''' </summary>
    Private Sub FRM_RelatorioCardapio_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            DevExpress.Skins.SkinManager.Default.RegisterAssembly(GetType(DevExpress.UserSkins.TaldaviaMisterChefSkindefault).Assembly)
            If FrmLoad() = True Then
                LimpaeFoco(GridControl2, False)
            Else
                Me.Close()
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Returns True only when every setup step finishes. Any exception, such as chklstOpcoes having
    ''' fewer than six items for the indexed SetItemChecked calls, is shown in a message box and
    ''' leaves the result False, which makes the Load handler close the form.
    ''' </summary>
    Private Function FrmLoad() As Boolean
        FrmLoad = False
        Try

            ' With the multi-store license, the store list is loaded into GridControlLojas.
            ' Without it, the store panel is hidden. ToNaLoja(GridView5) runs in both cases, so
            ' GridView5 is prepared even when the user cannot see it.
            If Licenca_Multilojas Then
                CarregaLojasRelatorios(GridControlLojas)
                ToNaLoja(GridView5)
            Else
                OutlookPanelLojas.Visible = False
                ToNaLoja(GridView5)
            End If

            chklstOpcoes.SetItemChecked(0, True)
            chklstOpcoes.SetItemChecked(1, True)
            chklstOpcoes.SetItemChecked(2, True)
            chklstOpcoes.SetItemChecked(3, True)
            chklstOpcoes.SetItemChecked(4, True)
            chklstOpcoes.SetItemChecked(5, True)

            'Verfica se já foi salvo o leiaute padrao
            If Not File.Exists("C:\Ms\MisterChefNet\Relatorios\Leiaute\Padrão\RelatórioCardapio.xml") Then
                ' The default layout is written only when its file does not exist yet, so later
                ' openings keep the first saved copy. A failed save only shows a message; setup
                ' continues and still returns True.
                If Not SaveLeiauteRelatorio(GridView1, "RelatórioCardapio.xml", "C:\Ms\MisterChefNet\Relatorios\Leiaute\Padrão\", True) Then
                    MsgBox("Erro ao salvar leiaute padrão !", MsgBoxStyle.Critical, Config.paf_nome)
                End If
            End If

            FrmLoad = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Returns True only when the grid load succeeds. Every validation exit happens inside the Try,
    ''' so the Finally block still restores the cursor.
    ''' </summary>
    Private Function CarregaRelatorio(Optional ByVal AjustaGrade As Boolean = True) As Boolean
        CarregaRelatorio = False
        Try
            Me.Cursor = Cursors.WaitCursor

            ' SelecaoLojaC is cleared first so that the marked-row loop below can tell the first
            ' chosen store from a second one.
            SelecaoLojaC = ""

            ' Without the multi-store license the store comes from ConfigLoja. Otherwise every
            ' GridView5 row whose "Marcar" cell is True is inspected. The first one sets the store
            ' code, and any second marked row stops the load with a message. For example, rows 0
            ' and 2 both marked gives row 0's code, then the message at row 2.
            If Licenca_Multilojas = False Then
                SelecaoLojaC = crtNumero(ConfigLoja)
            Else
                For i = 0 To GridView5.DataRowCount - 1
                    If GridView5.GetRowCellValue(i, "Marcar") = True Then
                        If Trim(SelecaoLojaC) = "" Then
                            SelecaoLojaC = GridView5.GetRowCellDisplayText(i, "Código Loja")
                        Else
                            MsgBox("Apenas uma loja por vez é permitido !", MsgBoxStyle.Exclamation, Config.paf_nome)
                            LimpaeFoco(GridControlLojas, False)
                            Exit Function
                        End If
                    End If
                Next
            End If

            ' An empty selection means no store was marked, or ConfigLoja produced nothing. Any
            ' selection text containing "OR" is also rejected, because InStr returns a nonzero
            ' position that VB treats as True.
            If SelecaoLojaC = "" Then
                MsgBox("Escolha alguma loja !", MsgBoxStyle.Exclamation, Config.paf_nome)
                LimpaeFoco(GridControlLojas, False)
                Exit Function
            ElseIf InStr(SelecaoLojaC, "OR") Then
                MsgBox("Apenas uma loja por vez é permitido !", MsgBoxStyle.Exclamation, Config.paf_nome)
                LimpaeFoco(GridControlLojas, False)
                Exit Function
            End If

            Dim sql As String

            sql = "SELECT "
            sql += vbCrLf & vbTab & "[Código Produto]"
            sql += "," & vbCrLf & vbTab & "[Nome Produto]"
            sql += "," & vbCrLf & vbTab & "[Loja]"
            sql += "," & vbCrLf & vbTab & "[Grupo]"
            sql += "," & vbCrLf & vbTab & "[Subgrupo]"
            sql += "," & vbCrLf & vbTab & "[Preço Venda]"
            sql += "," & vbCrLf & vbTab & "[Imposto]"
            sql += "," & vbCrLf & vbTab & "[Tributo]"
            sql += "," & vbCrLf & vbTab & "[Local Impressão]"
            sql += "," & vbCrLf & vbTab & "[Data Atualização]"
            sql += "," & vbCrLf & vbTab & "[Operador]"
            sql += "," & vbCrLf & vbTab & "[Quantidade Estoque]"
            sql += "," & vbCrLf & vbTab & "[Produto Composto]"
            sql += "," & vbCrLf & vbTab & "[Preço Compra]"
            sql += "," & vbCrLf & vbTab & "[Fornecedor]"
            sql += "," & vbCrLf & vbTab & "[Data Última Compra]"
            sql += "," & vbCrLf & vbTab & "[Dividido Por]"
            sql += "," & vbCrLf & vbTab & "[Unidade Compra]"
            sql += "," & vbCrLf & vbTab & "[Tecla terminal]"
            sql += "," & vbCrLf & vbTab & "[Pesável]"
            sql += "," & vbCrLf & vbTab & "[Processado]"
            sql += "," & vbCrLf & vbTab & "[Código Referência]"
            sql += "," & vbCrLf & vbTab & "[Cobrar Serviço]"
            sql += "," & vbCrLf & vbTab & "[Cobrar Consumação]"
            sql += "," & vbCrLf & vbTab & "[Pontos]"
            sql += "," & vbCrLf & vbTab & "[Setor]"
            sql += "," & vbCrLf & vbTab & "[Validade1]"
            sql += "," & vbCrLf & vbTab & "[Validade2]"
            sql += "," & vbCrLf & vbTab & "[Receita]"
            sql += "," & vbCrLf & vbTab & "[Descrição Produto]"
            sql += "," & vbCrLf & vbTab & "[Margem Lucro]"
            sql += "," & vbCrLf & vbTab & "[Texto Fiscal]"
            sql += "," & vbCrLf & vbTab & "[Texto Botão Touch]"
            sql += "," & vbCrLf & vbTab & "[Permitir Venda Fracionada]"
            sql += "," & vbCrLf & vbTab & "[Estoque OnLine]"
            sql += "," & vbCrLf & vbTab & "[Imprimir Boqueta]"
            sql += "," & vbCrLf & vbTab & "[Imprimir Ticket 1 a 1]"
            sql += "," & vbCrLf & vbTab & "[Complemento]"
            sql += "," & vbCrLf & vbTab & "[Desconto Automatico]"
            sql += "," & vbCrLf & vbTab & "[CFOP]"
            sql += "," & vbCrLf & vbTab & "[CST]"
            sql += "," & vbCrLf & vbTab & "[IPI]"
            sql += "," & vbCrLf & vbTab & "[Redução ICMS]"
            sql += "," & vbCrLf & vbTab & "[Exige Observação]"
            sql += "," & vbCrLf & vbTab & "[Tributo Compra]"
            sql += "," & vbCrLf & vbTab & "[Tempo Adicional Entrega]"
            sql += "," & vbCrLf & vbTab & "[Inventario no Fechamento]"
            sql += "," & vbCrLf & vbTab & "[Integracao Digitot]"
            sql += "," & vbCrLf & vbTab & "[Medidor Fluxo Digitot]"
            sql += "," & vbCrLf & vbTab & "[Integracao Chopp Control]"
            sql += "," & vbCrLf & vbTab & "[Produto Happy Hour]"
            sql += "," & vbCrLf & vbTab & "[Abate Produto Happy Hour]"
            sql += "," & vbCrLf & vbTab & "[Codigo Happy Hour]"
            sql += "," & vbCrLf & vbTab & "[Menor de Idade]"
            sql += "," & vbCrLf & vbTab & "[Texto Botao Pocket]"
            sql += "," & vbCrLf & vbTab & "[Bloquear Preço]"
            sql += "," & vbCrLf & vbTab & "[Atualizacao Preço]"
            sql += "," & vbCrLf & vbTab & "[Novo Preço]"
            sql += "," & vbCrLf & vbTab & "[IAT]"
            sql += "," & vbCrLf & vbTab & "[IPPT]"
            sql += "," & vbCrLf & vbTab & "[Data Atualização Não Exibir no Cardápio]"
            sql += "," & vbCrLf & vbTab & "[Atualização Não Exibir no Cardápio]"
            sql += "," & vbCrLf & vbTab & "[Periodicidade Inventario]"
            sql += "," & vbCrLf & vbTab & "[Ordem Touch]"
            sql += "," & vbCrLf & vbTab & "[Mais Vendidos]"
            sql += "," & vbCrLf & vbTab & "[Ordem Mais Vendidos]"
            sql += "," & vbCrLf & vbTab & "[Plano de Contas]"
            sql += "," & vbCrLf & vbTab & "[Plano de Contas2]"
            sql += "," & vbCrLf & vbTab & "[Imprimir Monitor]"
            sql += "," & vbCrLf & vbTab & "[Não Exibir no Cardápio] "
            sql += "," & vbCrLf & vbTab & "[Nao Vendavel] "
            sql += vbCrLf & "FROM "
            sql += vbCrLf & vbTab & "[Estoque] "
            sql += vbCrLf & "WHERE "

            If ChkExibirnoCardapio.Checked Then
                sql += vbCrLf & " [Não Exibir no Cardápio] = 0 AND "
            End If

            sql += vbCrLf & "   [Loja] = " & crtNumero(SelecaoLojaC)

            ComCLS.EmBranco(arzDataUmRelatorio)
            ComCLS.EmBranco(arzDataDoisRelatorio)

            ' The code is built from the chosen store. For example, store 3
            ' gives "LJ03", and 123 gives "LJ123".
            ArmazenaLojaExporta = "LJ" & CDbl(crtNumero(SelecaoLojaC)).ToString("00")
            ' The short date loses its "/" separators, so the result is "DT" followed by digits.
            ' Under a culture whose short date uses another separator, that separator stays in the
            ' text.
            ArmazenaDataExporta = "DT" & Replace(Now.ToShortDateString, "/", "")

            ' The grid is adjusted before loading, but only when the caller keeps the default
            ' AjustaGrade = True.
            If AjustaGrade Then
                AjustaGrid() 'Ajusta Grade
            End If

            ' The grid is filled by a stored procedure that receives the "show on menu" check as a
            ' boolean, then the store number. The command text is also written to a file through
            ' ComCLS.WriteFileIO before it runs.
            sql = "EXEC [Proc_Rel_24_ListaProduto] " & crtBooleano(ChkExibirnoCardapio.Checked) & "," & crtNumero(SelecaoLojaC)
            ComCLS.WriteFileIO("C:\Ms\Misterchefnet\Comando.txt", sql, True)

            ' Columns are auto-sized only after a successful load. A failed load returns False and
            ' leaves the previous column widths.
            If GridLoadModulo(ConexaoFuncoesDados, GridControl2, sql, Config.TemWEB) Then
                CarregaRelatorio = True
                GridView1.BestFitColumns()
            Else
                CarregaRelatorio = False
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Function

    ''' <summary>
    ''' Pressing Escape anywhere the form receives the key closes it through FrmClose.
    ''' </summary>
    Private Sub FRM_Bloqueio2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            If e.KeyCode = Keys.Escape Then
                FrmClose()
                e.Handled = False
                Exit Sub
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub FrmClose()
        Try
            Me.Close()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Whenever the user changes grouping, all groups are expanded again so every product row stays
    ''' visible in the grid and in its printout.
    ''' </summary>
    Private Sub GridView1_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView1.EndGrouping
        Try
            GridView1.ExpandAllGroups()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Builds the whole receipt in memory and writes it to a spool file in one call, so nothing is
    ''' sent if a step fails first. TemCodigo chooses between a layout with the product code and a
    ''' wider name column without it.
    ''' </summary>
    Private Function Imprime40Colunas(ByVal TemCodigo As Boolean) As Boolean
        Imprime40Colunas = False
        Try

            If GridView1.DataRowCount = 0 Then
                MsgBox("Lista sem dados para ser impresso !", MsgBoxStyle.Exclamation, Config.paf_nome)
                Exit Function
            End If

            Me.Cursor = Cursors.WaitCursor

            Dim arquivoConfigLocal As String, ComandoFonte As String
            Dim Comando As String, conta_campo As Decimal, totalproduto As Decimal
            Dim grupo_ant As String, subgrupo_ant As String, pulou_grupo As Boolean
            Dim idImpressora As String, Retorno1 As String, TerminalImpressao As String
            Dim comandoCorte As String
            Dim NomeComp As String
            Dim destinoImpressao As String, Arquivo_Imprime As String
            Dim Destinoimp As String, NomeImp As String

            NomeImp = "CAIXA"
            TerminalImpressao = Config.TerminalNumero
            arquivoConfigLocal = "C:\Ms\MisterChefNet\MisterChefNet.ini"

            ' The font and header are loaded for the "CAIXA" printer of this terminal, read from
            ' the local ini file. The header text is placed before the body when the spool file is
            ' written.
            ComCLS.CarregaFonteImpressao(Config.ConexaoDadosLocal, NomeImp, arquivoConfigLocal, Config.TerminalNumero)
            Arquivo_Imprime = ComCLS.MontaCabecalhoArquivoImpressao(arquivoConfigLocal, NomeImp, TerminalImpressao)

            ' Every separator is 40 "=" characters, matching the 40-column paper width that gives
            ' this method its name.
            Comando = ComCLS.Normal & "========================================" & ComCLS.PulaLinhaImpressao
            Comando += ComCLS.Expandido & "  LISTA DE PRODUTOS " & ComCLS.PulaLinhaImpressao
            Comando += ComCLS.Normal & "========================================" & ComCLS.PulaLinhaImpressao
            Comando += ComCLS.Normal & "Data: " & Now.ToShortDateString & " " & Now.ToShortTimeString & ComCLS.PulaLinhaImpressao
            Comando += ComCLS.Normal & "========================================" & ComCLS.PulaLinhaImpressao

            ' grupo_ant and subgrupo_ant start empty, so the first row always prints a group
            ' header and a subgroup header. Headers are written each time a value differs from the
            ' previous row. If rows are not sorted by group and subgroup, the same header can
            ' appear more than once.
            grupo_ant = ""
            subgrupo_ant = ""
            totalproduto = 0
            conta_campo = 0
            pulou_grupo = False

            For x = 0 To GridView1.DataRowCount - 1

                If grupo_ant <> GridView1.GetRowCellDisplayText(x, "Grupo") Then
                    Comando += ComCLS.Expandido & Formata_Texto_Fixo("G:" & GridView1.GetRowCellDisplayText(x, "Grupo"), 20, 1) & ComCLS.PulaLinhaImpressao
                    Comando += ComCLS.Normal & "========================================" & ComCLS.PulaLinhaImpressao
                    grupo_ant = GridView1.GetRowCellDisplayText(x, "Grupo")
                    ' pulou_grupo forces a subgroup header after every new group, even when the
                    ' subgroup name has not changed. For example, rows (A, X) then (B, X): the
                    ' second row prints "G:B" and also "S:X".
                    pulou_grupo = True
                End If

                If subgrupo_ant <> GridView1.GetRowCellDisplayText(x, "Subgrupo") Or pulou_grupo = True Then
                    Comando += ComCLS.Expandido & Formata_Texto_Fixo("  S:" & GridView1.GetRowCellDisplayText(x, "Subgrupo"), 20, 1) & ComCLS.PulaLinhaImpressao
                    Comando += ComCLS.Normal & "========================================" & ComCLS.PulaLinhaImpressao
                    subgrupo_ant = GridView1.GetRowCellDisplayText(x, "Subgrupo")
                End If

                pulou_grupo = False

                ' Local Impressão is upper-cased and mapped to a short tag. Any value not listed
                ' leaves an empty tag, so the price on that line moves left by up to four
                ' characters.
                Dim local_imp As String = ""
                Select Case UCase(GridView1.GetRowCellDisplayText(x, "Local Impressão"))
                    Case "COZINHA"
                        local_imp = " CZ "
                    Case "BAR"
                        local_imp = " BAR"
                    Case "COPA"
                        local_imp = " CP"
                    Case "COPA 2"
                        local_imp = " CP2"
                    Case "COPA 3"
                        local_imp = " CP3"
                    Case "NENHUM"
                        local_imp = " ---"
                End Select

                ' With the code, the line is code (13) + name (11) + tag + price (8). Without it,
                ' the name widens to 23 and the price to 10.
                If TemCodigo = True Then
                    Comando += ComCLS.Normal & Formata_Texto_Fixo(GridView1.GetRowCellDisplayText(x, "Código Produto"), 13, 1) & " " & Formata_Texto_Fixo(GridView1.GetRowCellDisplayText(x, "Nome Produto"), 11, 1) & local_imp & " " & Formata_Texto_Fixo(GridView1.GetRowCellDisplayText(x, "Preço Venda"), 8, 3) & ComCLS.PulaLinhaImpressao
                Else
                    Comando += ComCLS.Normal & Formata_Texto_Fixo(GridView1.GetRowCellDisplayText(x, "Nome Produto"), 23, 1) & local_imp & " " & Formata_Texto_Fixo(GridView1.GetRowCellDisplayText(x, "Preço Venda"), 10, 3) & ComCLS.PulaLinhaImpressao
                End If

                ' Looks ahead at the next row to close the current section. A change of subgroup
                ' or group adds a separator and a blank line. A change of group adds a second
                ' pair, so groups are set apart more than subgroups. The last row always gets one
                ' closing pair.
                If x + 1 < GridView1.DataRowCount Then

                    If subgrupo_ant <> GridView1.GetRowCellDisplayText(x + 1, "Subgrupo") Or grupo_ant <> GridView1.GetRowCellDisplayText(x + 1, "Grupo") Then
                        Comando += ComCLS.Normal & "========================================" & ComCLS.PulaLinhaImpressao
                        Comando += ComCLS.Normal & " " & ComCLS.PulaLinhaImpressao
                    End If

                    If grupo_ant <> GridView1.GetRowCellDisplayText(x + 1, "Grupo") Then
                        Comando += ComCLS.Normal & "========================================" & ComCLS.PulaLinhaImpressao
                        Comando += ComCLS.Normal & " " & ComCLS.PulaLinhaImpressao
                    End If

                Else
                    Comando += ComCLS.Normal & "========================================" & ComCLS.PulaLinhaImpressao
                    Comando += ComCLS.Normal & " " & ComCLS.PulaLinhaImpressao
                End If

            Next

            Dim produto As String = "V." & Config.ConfigTextoVersao
            Comando += ComCLS.Normal & "==BEMATECH MISTERCHEF=" & produto & "=" & ComCLS.PulaLinhaImpressao

            ' The control tail is assembled in a fixed order: "997" with the paper advance, then
            ' "998" with the cut characters when cutting is on, then "999" at the end.
            ComandoFonte = "997" & ComCLS.MontaAvancoArquivoImpressao(arquivoConfigLocal, NomeImp, TerminalImpressao) & ComCLS.PulaLinhaImpressao

            comandoCorte = ComCLS.MontaCorteArquivoImpressao(arquivoConfigLocal, NomeImp, TerminalImpressao)
            ' A cut setting of "1" makes the code look up the "Corte Parcial" characters for this
            ' printer model. If that lookup fails, the method shows a message and returns False
            ' without writing any spool file.
            If comandoCorte = "1" Then
                If ComCLS.ProcuraCampos1("Corte Parcial", Config.ConexaoDados, "ImpressoraCaracteres " & Formata_Texto_Dados(ComCLS.MontaModeloArquivoImpressao(arquivoConfigLocal, NomeImp, TerminalImpressao)), False) = False Then
                    MontaMsgBox("Erro ao carregar o caracter de corte!", 3, Config.paf_nome)
                    Exit Function
                Else
                    Retorno1 = ComCLS.Retorno1
                    ComandoFonte += "998" & Retorno1 & ComCLS.PulaLinhaImpressao
                End If
            End If

            ComandoFonte += "999"

            ' The spool file name is this PC's name plus a number from
            ' ControleImpressaoRetornaNumero. If the configured destination, trimmed and
            ' upper-cased, equals the PC name, the file goes to the local spool folder. Otherwise
            ' it goes to the Spool share on the destination machine.
            idImpressora = Config.ConsultaNomePC()
            destinoImpressao = ComCLS.MontaDestinoArquivoImpressao(arquivoConfigLocal, NomeImp, TerminalImpressao)
            NomeComp = ComCLS.ControleImpressaoRetornaNumero(idImpressora)
            If UCase(Trim(destinoImpressao)) = Config.ConsultaNomePC Then
                Destinoimp = "C:\Ms\Spool\" & idImpressora & NomeComp & ".txt"
            Else
                Destinoimp = "\\" & destinoImpressao & "\Spool\" & idImpressora & NomeComp & ".txt"
            End If

            ' The file holds the header, the body and the control tail in that order. A write
            ' failure reports the destination and MENSAGEM_ERRO, then returns False.
            If Grava_Arquivo_Texto(Destinoimp, Arquivo_Imprime & Comando & ComandoFonte) = False Then
                MontaMsgBox("Erro ao tentar imprimir no computador: " & destinoImpressao & Chr(13) & MENSAGEM_ERRO, 3, Config.paf_nome)
                Exit Function
            End If

            ' Waits one second before reporting success.
            Sleep(1000)

            MsgBox("Impresso OK !", MsgBoxStyle.Information, Config.paf_nome)
            Imprime40Colunas = True

        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Function

    ''' <summary>
    ''' Prints GridControl2 as it appears on screen, through a DevExpress link. Returns True after
    ''' the preview dialog closes, and False when the grid is empty or an exception occurs.
    ''' </summary>
    Private Function Imprime80Colunas() As Boolean
        Imprime80Colunas = False
        Dim pcl3 As DevExpress.XtraPrinting.PrintableComponentLink = Nothing
        Try

            If GridView1.DataRowCount = 0 Then
                MsgBox("Lista sem dados para ser impresso !", MsgBoxStyle.Exclamation, Config.paf_nome)
                Exit Function
            End If

            Me.Cursor = Cursors.WaitCursor

            Dim phfArmazena As DevExpress.XtraPrinting.PageHeaderFooter
            Dim pfaArmazena As DevExpress.XtraPrinting.PageFooterArea

            pcl3 = New DevExpress.XtraPrinting.PrintableComponentLink(New DevExpress.XtraPrinting.PrintingSystem())
            pcl3.Component = GridControl2

            TituloRelatorio = "Tabela de venda"

            ' The title uses ArmazenaLojaExporta, which only CarregaRelatorio sets. For example,
            ' "LJ03" becomes "Cardapio Loja:03" under the multi-store license.
            If Licenca_Multilojas = False Then
                TituloRelatorio = "Cardapio"
            Else
                TituloRelatorio = "Cardapio" & Replace(ArmazenaLojaExporta, "LJ", " Loja:")
            End If

            ' Link_CreateInnerPageHeaderArea draws the marginal header. TituloRelatorio and Figura
            ' are both assigned before CreateDocument, which builds the pages and raises that
            ' event.
            With pcl3
                AddHandler .CreateMarginalHeaderArea, AddressOf Link_CreateInnerPageHeaderArea
            End With

            pfaArmazena = New DevExpress.XtraPrinting.PageFooterArea()
            With pfaArmazena
                ' [Page #] and [Pages #] are filled in with the current page number and the total page count.
                .Content.Add("Página [Page #] of [Pages #]")
                .LineAlignment = DevExpress.XtraPrinting.BrickAlignment.Near
            End With

            ' Passing Nothing as the header area means only the footer with page numbers comes
            ' from PageHeaderFooter. The top of each page comes from the marginal header handler.
            phfArmazena = New DevExpress.XtraPrinting.PageHeaderFooter(Nothing, pfaArmazena)
            Figura = PictureBox1.Image
            pcl3.PageHeaderFooter = phfArmazena

            pcl3.Margins.Bottom = 5
            pcl3.Margins.Top = 5
            pcl3.Margins.Left = 5
            pcl3.Margins.Right = 5

            ' The document must be created before the preview can show pages. ShowPreviewDialog is
            ' modal, so the code after it runs only once the user closes the preview.
            pcl3.CreateDocument()
            pcl3.ShowPreviewDialog()
            Imprime80Colunas = True

        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            ' The PrintingSystem is read from the link before the link is disposed, so that it can
            ' be disposed afterwards as well. This cleanup also runs on an error or an early exit.
            If pcl3 IsNot Nothing Then
                Dim psArmazena As DevExpress.XtraPrinting.PrintingSystem = pcl3.PrintingSystem
                pcl3.Dispose()
                If psArmazena IsNot Nothing Then psArmazena.Dispose()
            End If
            Me.Cursor = Cursors.Default
        End Try
    End Function

End Class
