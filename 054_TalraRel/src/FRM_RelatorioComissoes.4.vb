' Shows and prints the commission report and rebuilds the grouping of its two grids. The 80-column
' print previews a grid through the DevExpress printing system. The 40-column print builds a text
' receipt from the rows of GridView1 and either writes it as a spool file or sends it to the
' fiscal printer. The check boxes for deliveries, dining room, period, group and subgroup all lead
' to ConfiguraColunas or ConfiguraColunas2. Those two methods set group levels and column order
' from the same form state: the multi-store licence, the marked stores and the check boxes. Both
' return at once while CarregandoTela is True.
Imports ClassesMisterChefNet
Imports ClassesMisterChefNet.Configuracoes
Imports ClassesMisterChefNet.Configuracoes.Config
Imports Util.Conversoes.Converters
Imports Util.FileIO

Partial Public Class FRM_RelatorioComissoes
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Declarações"

#End Region

#Region "Funções"

#Region "Funções Impressão"
    ''' <summary>
    ''' Returns True only after the preview dialog closes without error. An empty list or any
    ''' exception leaves the False set on the first line, and exceptions are shown and logged.
    ''' </summary>
    Private Function PrintComissao80Col() As Boolean
        Try
            PrintComissao80Col = False

            ''''''''''''''''''''''''''''''''''''''''''''''''''''
            'SE NAO TEM DADOS IGNORA
            ''''''''''''''''''''''''''''''''''''''''''''''''''''

            If GridView1.DataRowCount = 0 Then
                ' The empty check reads GridView1, while the printed component is GridControl2.
                MontaMsgBox("Lista sem dados !", 1, paf_nome)
                Exit Function
            End If

            ''''''''''''''''''''''''''''''''''''''''''''''''''''
            'CAPTURA TITULOS PARA RODAPE
            ''''''''''''''''''''''''''''''''''''''''''''''''''''

            Dim aplicacao As DevExpress.XtraPrinting.PrintingSystem

            Dim hhcomponentLink As DevExpress.XtraPrinting.PrintableComponentLink

            Dim phfBase As DevExpress.XtraPrinting.PageHeaderFooter
            Dim pafBaseNav As DevExpress.XtraPrinting.PageFooterArea
            Dim brgNulo As DevExpress.XtraPrinting.BrickGraphics
            System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
            aplicacao = New DevExpress.XtraPrinting.PrintingSystem
            ' The link ties GridControl2 to the new printing system, so CreateDocument renders
            ' that grid as it is currently grouped and laid out.
            hhcomponentLink = New DevExpress.XtraPrinting.PrintableComponentLink(aplicacao)
            hhcomponentLink.Component = GridControl2

            TituloRelatorio = "Comissoes por Período"

            ' The two options are exclusive, so at most one suffix is added, for example
            ' "Comissoes por Período - Entregas". With neither option checked the base title
            ' stays.
            If ChkEntrega.Checked = True Then
                TituloRelatorio = TituloRelatorio & " - Entregas"
            ElseIf ChkSalao.Checked = True Then
                TituloRelatorio = TituloRelatorio & " - Salao"
            End If

            ' The title, both dates and Figura are stored in form-level fields before the header
            ' handler is attached and CreateDocument runs.
            arzDataUmRelatorio = txtDataInicio.Text
            arzDataDoisRelatorio = txtDataFim.Text
            AddHandler hhcomponentLink.CreateMarginalHeaderArea, AddressOf Link_CreateInnerPageHeaderArea

            ''''''''''''''''''''''''''''''''''''''''''''''''''''''
            'RODAPE PADRÃO
            pafBaseNav = New DevExpress.XtraPrinting.PageFooterArea()
            ' "[Page #]" and "[Pages #]" are DevExpress page-number placeholders, filled in for
            ' each printed page.
            pafBaseNav.Content.Add("Página [Page #] of [Pages #]")
            pafBaseNav.LineAlignment = DevExpress.XtraPrinting.BrickAlignment.Near
            ' The footer area goes in the second argument and the header is Nothing, because the
            ' header is built by the CreateMarginalHeaderArea handler instead.
            phfBase = New DevExpress.XtraPrinting.PageHeaderFooter(Nothing, pafBaseNav)
            Figura = PictureBox1.Image
            '''''''''''''''''''''''''''
            'IMPRIME
            With hhcomponentLink
                .PageHeaderFooter = phfBase
                .Margins.Bottom = 5
                .Margins.Top = 5
                .Margins.Left = 5
                .Margins.Right = 5

                .CreateDocument()
                ' ShowPreviewDialog is modal, so the Dispose calls below run only after the user
                ' closes the preview.
                .ShowPreviewDialog()
            End With
            aplicacao.Dispose()
            hhcomponentLink.Dispose()
            PrintComissao80Col = True
        Catch ex As Exception
            Call ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            Call ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        Finally
            Me.Cursor = Cursors.Default
        End Try


    End Function

#End Region

#End Region

#Region "Formularios"
    Private Sub FRM_RelatorioComissoes_Paint(sender As Object, e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        Try
            ' This runs on the first paint only, so focus goes to the start date once. Errors here
            ' are ignored.
            RemoveHandler Me.Paint, AddressOf FRM_RelatorioComissoes_Paint
            txtDataInicio.Focus()
        Catch ex As Exception

        End Try
    End Sub
#End Region

#Region "Grid"
    Private Sub GridView5_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GridView5.MouseDown
        Try
            ' Each right-click flips every store group in GridView5 between collapsed and
            ' expanded. ExpandirLojas records which state the last click set.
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

        End Try
    End Sub
#End Region

    ''' <summary>
    ''' Returns True only after the text has been written or the fiscal printer has accepted it and
    ''' the success message has been shown. An empty list, a missing cut character, a failed write,
    ''' an ECF error or an exception all leave it False.
    ''' </summary>
    Private Function PrintComissao40Col() As Boolean
        Dim msgLinha As String
        Dim CaracterCorte As String
        Dim nomeimpressora As String
        Dim caminhoimp As String
        Dim cancelamento As String
        Dim retornocontrole As String
        Dim msgsubtitulo As String
        Dim sist03 As String
        'variaveis
        Dim ctd As Integer
        Dim msgcorte As String
        Dim msgprint As String
        Dim pa_cab As String
        Dim msgversao As String

        Try
            ' Exit Function inside the Try still runs the Finally block, so the wait cursor set
            ' below is always reset.
            PrintComissao40Col = False
            If GridView1.DataRowCount = 0 Then
                MontaMsgBox("Lista sem dados para ser impresso!", 2, paf_nome)
                Exit Function
            End If
            'CURSOR WAIT
            Me.Cursor = Cursors.WaitCursor

            'impressao
            sist03 = "CAIXA"
            ' The terminal number and the "CAIXA" system name are passed to every ComCLS builder,
            ' so the font, header, advance, cut, model and destination all come from this
            ' terminal's entry in the same ini file.
            retornocontrole = Config.TerminalNumero
            caminhoimp = "C:\Ms\Misterchefnet\Misterchefnet.ini"
            'Carrega Propriedades de Impressao 
            ComCLS.CarregaFonteImpressao(Config.ConexaoDadosLocal, sist03, caminhoimp, Config.TerminalNumero)
            'cabecalho
            pa_cab = ComCLS.MontaCabecalhoArquivoImpressao(caminhoimp, sist03, retornocontrole)

            'Titulo
            msgsubtitulo = ComCLS.Normal & "========================================" & ComCLS.PulaLinhaImpressao
            msgsubtitulo = msgsubtitulo & ComCLS.Expandido & "      COMISSOES     " & ComCLS.PulaLinhaImpressao
            msgsubtitulo = msgsubtitulo & ComCLS.Normal & "========================================" & ComCLS.PulaLinhaImpressao
            ' The date range shows exactly what is typed in the two date boxes, followed by the
            ' time of printing.
            msgsubtitulo = msgsubtitulo & ComCLS.Normal & "Data: " & txtDataInicio.Text & " A " & txtDataFim.Text & " " & Now.ToShortTimeString & ComCLS.PulaLinhaImpressao

            msgsubtitulo = msgsubtitulo & ComCLS.Normal & ComCLS.PulaLinhaImpressao

            'Monta Comandas
            For ctd = 0 To GridView1.DataRowCount - 1
                'LOJA
                If Licenca_Multilojas = True Then
                    ' The store line appears only under the multi-store licence, and the period
                    ' line only when period grouping is on. A single-store report without periods
                    ' goes straight to the attendant name.
                    msgsubtitulo = msgsubtitulo & ComCLS.Normal & "Loja: " & CStr(GridView1.GetRowCellDisplayText(ctd, "Loja")) & ComCLS.PulaLinhaImpressao
                End If
                If chkPeriodo.Checked = True Then
                    msgsubtitulo = msgsubtitulo & ComCLS.Normal & "Periodo: " & CStr(GridView1.GetRowCellDisplayText(ctd, "Período")) & ComCLS.PulaLinhaImpressao
                End If
                'PEGA DADOS DO GRID
                msgsubtitulo = msgsubtitulo & ComCLS.Expandido & Mid(CStr(GridView1.GetRowCellDisplayText(ctd, "Atendente")), 1, 20) & ComCLS.PulaLinhaImpressao
                'linha
                msgsubtitulo = msgsubtitulo & ComCLS.Normal & "========================================" & ComCLS.PulaLinhaImpressao
                'Colunas
                If CStr(GridView1.GetRowCellDisplayText(ctd, "Esperado")) <> "" Then
                    ' A value whose display text is empty produces no line at all. The label and
                    ' the value are each passed with width 20, which together match the
                    ' 40-character separator lines.
                    msgsubtitulo = msgsubtitulo & ComCLS.Normal & Formata_Texto_Fixo("Esperado", 20, 1) & Formata_Texto_Fixo(CStr(GridView1.GetRowCellDisplayText(ctd, "Esperado")), 20, 3) & ComCLS.PulaLinhaImpressao
                End If
                If CStr(GridView1.GetRowCellDisplayText(ctd, "Realizado")) <> "" Then
                    msgsubtitulo = msgsubtitulo & ComCLS.Normal & Formata_Texto_Fixo("Realizado", 20, 1) & Formata_Texto_Fixo(CStr(GridView1.GetRowCellDisplayText(ctd, "Realizado")), 20, 3) & ComCLS.PulaLinhaImpressao
                End If
                If CStr(GridView1.GetRowCellDisplayText(ctd, "Repique")) <> "" Then
                    msgsubtitulo = msgsubtitulo & ComCLS.Normal & Formata_Texto_Fixo("Repique", 20, 1) & Formata_Texto_Fixo(CStr(GridView1.GetRowCellDisplayText(ctd, "Repique")), 20, 3) & ComCLS.PulaLinhaImpressao
                End If
                If CStr(GridView1.GetRowCellDisplayText(ctd, "Total")) <> "" Then
                    msgsubtitulo = msgsubtitulo & ComCLS.Normal & Formata_Texto_Fixo("Total", 20, 1) & Formata_Texto_Fixo(CStr(GridView1.GetRowCellDisplayText(ctd, "Total")), 20, 3) & ComCLS.PulaLinhaImpressao
                End If
                If CStr(GridView1.GetRowCellDisplayText(ctd, "Receber")) <> "" Then
                    msgsubtitulo = msgsubtitulo & ComCLS.Normal & Formata_Texto_Fixo("Receber", 20, 1) & Formata_Texto_Fixo(CStr(GridView1.GetRowCellDisplayText(ctd, "Receber")), 20, 3) & ComCLS.PulaLinhaImpressao
                End If
                'linha
                msgsubtitulo = msgsubtitulo & ComCLS.Normal & "========================================" & ComCLS.PulaLinhaImpressao
                'separador
                msgsubtitulo = msgsubtitulo & ComCLS.Normal & " " & ComCLS.PulaLinhaImpressao
            Next
            'rodape
            msgversao = "V." & Config.ConfigTextoVersao
            msgsubtitulo = msgsubtitulo & ComCLS.Normal & "==PRIRIRO MISTERCHEF=" & msgversao & "=" & ComCLS.PulaLinhaImpressao
            'pula linhas
            msgprint = "997" & ComCLS.MontaAvancoArquivoImpressao(caminhoimp, sist03, retornocontrole) & ComCLS.PulaLinhaImpressao
            'se tem corta pape
            msgcorte = ComCLS.MontaCorteArquivoImpressao(caminhoimp, sist03, retornocontrole)
            'verifica se corta papel
            If msgcorte = "1" Then
                'carrega caracter de corte
                If ComCLS.ProcuraCampos1("Corte Parcial", Config.ConexaoDados, "ImpressoraCaracteres " & Formata_Texto_Dados(ComCLS.MontaModeloArquivoImpressao(caminhoimp, sist03, retornocontrole)), False) = False Then
                    MontaMsgBox("Erro ao carregar o caracter de corte!", 3, paf_nome)
                    Exit Function
                End If
                CaracterCorte = ComCLS.Retorno1
                'acrescenta corte
                msgprint = msgprint & "998" & CaracterCorte & ComCLS.PulaLinhaImpressao
            End If
            'fechamento
            msgprint = msgprint & "999"

            'IMPRESSAO_TXT
            If Not ComCLS.VerificaImprimirECF(False) Then
                nomeimpressora = ConsultaNomePC()
                caminhoimp = ComCLS.MontaDestinoArquivoImpressao(caminhoimp, sist03, retornocontrole)

                'VERIFICA SE E IP ou na propria maquina
                cancelamento = ComCLS.ControleImpressaoRetornaNumero(nomeimpressora)

                ' Only the destination is trimmed and upper-cased before the comparison. When it
                ' equals this PC's name, for example destination "caixa1 " on PC "CAIXA1", the
                ' file goes to the local spool folder. Otherwise it goes to the Spool share on the
                ' destination machine.
                If Trim(UCase(caminhoimp)) = ConsultaNomePC() Then
                    msgLinha = "C:\Ms\Spool\" & nomeimpressora & cancelamento & ".txt"
                Else
                    msgLinha = "\\" & caminhoimp & "\Spool\" & nomeimpressora & cancelamento & ".txt"
                End If

                ' The file holds the header, the body and the closing markers, in that order.
                If GravaArquivoTexto(msgLinha, pa_cab & msgsubtitulo & msgprint) = False Then
                    MontaMsgBox("Erro ao tentar imprimir no computador: " & caminhoimp & vbCr & MENSAGEM_ERRO, 3, paf_nome)
                    Exit Function
                End If
                ' This jump skips the ECF branch, so the text-file path goes straight to the
                ' shared pause and the success message.
                GoTo FIM
            End If

            'ESTA COM ECF
            msgsubtitulo = FuncoesDados.ComCLS.ExpandidoECF(Config.Config_Perifericos_Modelo_ECF, msgsubtitulo, FuncoesDados.ComCLS.Expandido, FuncoesDados.ComCLS.Normal, "C:\ms\misterchefnet\misterchefnet.ini", "")
            'IMPRIME COMANDA NO ECF
            If Not UsarECF.ImprimeRelatorioGerencialECF(Config.Config_Perifericos_Modelo_ECF, " " & ComCLS.PulaLinhaImpressao & msgsubtitulo, "Gerenciais", Config.ConfigEstado, ComCLS.comTempECF, Config.Config_Perifericos_Serie_ECF, Config.ConexaoDadosLocal, Config.Config_Data_Movimento_ECF, Config.CaixaNumero, ClasseFuncoesGerais.ConfigLoja, Config.Config_Perifericos_Numero_ECF, True, ComCLS.Verifica_GECF_Remoto(), True, "") Then
                MontaMsgBox("Erro ao imprimir no ECF!", 3, "ECF")
                Exit Function
            End If
            'controle tempo impressoras matriciais
FIM:
            ' The two-second sleep blocks the UI thread on both the spool-file path and the ECF
            ' path before the confirmation appears.
            Call Threading.Thread.Sleep(2000)


            MontaMsgBox("Impresso OK!", 1, paf_nome)

            PrintComissao40Col = True
        Catch ex As Exception
            Call ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            Call ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        Finally
            'CURSOR AUTO
            Me.Cursor = Cursors.Default

        End Try

    End Function

#Region "EntregaSalao"
    Private Sub ChkSalao_CheckedChanged(sender As Object, e As System.EventArgs) Handles ChkSalao.CheckedChanged
        Try
            ' Checking dining room unchecks deliveries, which raises ChkEntrega_CheckedChanged.
            ' That handler sees its box cleared, so it changes nothing and calls ConfiguraColunas,
            ' and then this handler calls it again. One click therefore regroups twice.
            If ChkSalao.Checked = True Then
                ChkEntrega.Checked = False
            End If

            ' Unchecking dining room leaves deliveries as it is, and the columns are still
            ' rebuilt, so Esperado comes back if deliveries is also off.
            ConfiguraColunas()

        Catch ex As Exception

        End Try
    End Sub

    Private Sub ChkEntrega_CheckedChanged(sender As Object, e As System.EventArgs) Handles ChkEntrega.CheckedChanged
        Try
            ' This mirrors the dining-room handler: when deliveries is checked, dining room is
            ' cleared and its own handler also runs ConfiguraColunas.
            If ChkEntrega.Checked = True Then
                ChkSalao.Checked = False
            End If

            ConfiguraColunas()

        Catch ex As Exception

        End Try
    End Sub
#End Region

#Region "Periodo"
    Private Sub chkLoja_CheckedChanged(sender As Object, e As System.EventArgs) Handles chkPeriodo.CheckedChanged
        Try

            ' Period grouping affects both grids, so ConfiguraColunas is used here, and it
            ' rebuilds the product grid as well.
            ConfiguraColunas()

        Catch ex As Exception

        End Try
    End Sub
#End Region

#Region "Colunas Configurar"
    ''' <summary>
    ''' Rebuilds the commission grid: store, date and period group levels, the fixed column order,
    ''' and the sum rows per group. Errors are shown and logged, and the wait label and cursor are
    ''' always restored.
    ''' </summary>
    Private Sub ConfiguraColunas()

        Dim ctd As Integer
        Dim LojasMarcadas As Integer
        Try

            If CarregandoTela = True Then Exit Sub

            lblAguarde.Visible = True
            Me.Cursor = Cursors.WaitCursor
            ' DoEvents lets the wait label and cursor show before the rebuild starts.
            Application.DoEvents()
            LojasMarcadas = 0
            ' Stores count only under the multi-store licence, and a store counts only when its
            ' Marcar cell displays "Checked". Without the licence the count stays 0, so only
            ' period grouping can turn on the group sums below.
            If Licenca_Multilojas = True Then
                For ctd = 0 To GridView5.DataRowCount - 1
                    If CStr(GridView5.GetRowCellDisplayText(ctd, "Marcar")) = "Checked" Then
                        LojasMarcadas = LojasMarcadas + 1
                    End If
                Next
            End If
            ' The commission grid is detached from its data here, and the product grid is detached
            ' inside ConfiguraColunas2.
            GridControl2.DataSource = Nothing

            ' The product grid is rebuilt on every commission rebuild, so both grids always share
            ' the same store and period grouping.
            ConfiguraColunas2()

            Dim CONTGROUP As Integer
            Dim COLUNA As Integer
            GridView1.ClearGrouping()
            ' Grouping and group sums are cleared first, so each rebuild starts from an empty
            ' layout and does not add group levels or duplicate sums on top of the last ones.
            GridView1.GroupSummary.Clear()
            CONTGROUP = 0
            COLUNA = 0
            'LOJA
            If Licenca_Multilojas = True Then
                ColLoja.Visible = True
                ' Each group column is shown, given the next free index, grouped, and then hidden,
                ' so it acts only as a group level. For example, multi-store plus period, without
                ' date, gives store at index 0 and period at index 1.
                ColLoja.GroupIndex = CONTGROUP
                ColLoja.Group()
                ColLoja.Visible = False
                CONTGROUP = CONTGROUP + 1
            Else
                ColLoja.Visible = False
            End If

            'DATA
            If ChkData.Checked = True Then
                ColDataCaixa.Visible = True
                ColDataCaixa.GroupIndex = CONTGROUP
                ColDataCaixa.Group()
                ColDataCaixa.Visible = False
                CONTGROUP = CONTGROUP + 1
            Else
                ColDataCaixa.Visible = False
            End If

            'periodo
            If chkPeriodo.Checked = True Then
                ColPeriodo.Visible = True
                ColPeriodo.GroupIndex = CONTGROUP
                ColPeriodo.Group()
                ColPeriodo.Visible = False
                CONTGROUP = CONTGROUP + 1
            Else
                ColPeriodo.Visible = False
            End If

            '#######################################

            ColCod.VisibleIndex = COLUNA
            COLUNA = COLUNA + 1

            ColAtendente.VisibleIndex = COLUNA
            COLUNA = COLUNA + 1

            ColNumeroAtendimentos.VisibleIndex = COLUNA
            COLUNA = COLUNA + 1

            If ChkEntrega.Checked = True Then
                ColEsperado.Visible = False
            Else
                ColEsperado.VisibleIndex = COLUNA
                ColEsperado.Visible = True
                COLUNA = COLUNA + 1
            End If

            ColRealizado.VisibleIndex = COLUNA
            COLUNA = COLUNA + 1

            ColRepique.VisibleIndex = COLUNA
            COLUNA = COLUNA + 1

            ColTotal.VisibleIndex = COLUNA
            COLUNA = COLUNA + 1

            ColReceber.VisibleIndex = COLUNA
            COLUNA = COLUNA + 1

            ColPercentual.VisibleIndex = COLUNA
            COLUNA = COLUNA + 1

            ColPercentualRepique.VisibleIndex = COLUNA
            COLUNA = COLUNA + 1

            ' Group sums are added only when there is more than one group to total: more than one
            ' marked store, or period grouping. Atendimentos is summed with no decimals and the
            ' money columns with two.
            If LojasMarcadas > 1 Or chkPeriodo.Checked = True Then
                GridView1.GroupSummary.Add(DevExpress.Data.SummaryItemType.Sum, "Atendimentos", GridView1.Columns("Atendimentos"), "{0:n0}")
                GridView1.GroupSummary.Add(DevExpress.Data.SummaryItemType.Sum, "Esperado", GridView1.Columns("Esperado"), "{0:n2}")
                GridView1.GroupSummary.Add(DevExpress.Data.SummaryItemType.Sum, "Realizado", GridView1.Columns("Realizado"), "{0:n2}")
                GridView1.GroupSummary.Add(DevExpress.Data.SummaryItemType.Sum, "Repique", GridView1.Columns("Repique"), "{0:n2}")
                GridView1.GroupSummary.Add(DevExpress.Data.SummaryItemType.Sum, "Total", GridView1.Columns("Total"), "{0:n2}")
                GridView1.GroupSummary.Add(DevExpress.Data.SummaryItemType.Sum, "Receber", GridView1.Columns("Receber"), "{0:n2}")
            End If
            GridView1.OptionsView.ShowGroupedColumns = False

            GridView1.RefreshData()

            Application.DoEvents()

        Catch ex As Exception
            Call ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            Call ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        Finally
            lblAguarde.Visible = False
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub chkGrupo_CheckedChanged(sender As Object, e As System.EventArgs) Handles chkGrupo.CheckedChanged, chkSubgrupo.CheckedChanged
        Try

            ConfiguraColunas2()

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds the product grid from the same licence and period state, and adds attendant, group
    ''' and subgroup levels. It can run on its own from the group and subgroup boxes, or from inside
    ''' ConfiguraColunas.
    ''' </summary>
    Private Sub ConfiguraColunas2()

        Try

            If CarregandoTela = True Then Exit Sub

            GridControl1.DataSource = Nothing
            GridView2.ClearGrouping()

            Dim CONTGROUP As Integer
            Dim COLUNA As Integer
            CONTGROUP = 0
            COLUNA = 0
            'LOJA
            If Licenca_Multilojas = True Then
                ColLojaProduto.Visible = True
                ColLojaProduto.GroupIndex = CONTGROUP
                ColLojaProduto.Group()
                ColLojaProduto.Visible = False
                CONTGROUP = CONTGROUP + 1
            Else
                ColLojaProduto.Visible = False
            End If

            'Atendente
            ColNomeAtendente.Visible = True
            ColNomeAtendente.GroupIndex = CONTGROUP
            ColNomeAtendente.Group()
            ColNomeAtendente.Visible = False
            CONTGROUP = CONTGROUP + 1

            'periodo
            If chkPeriodo.Checked = True Then
                ColPeriodoProduto.Visible = True
                ColPeriodoProduto.GroupIndex = CONTGROUP
                ColPeriodoProduto.Group()
                ColPeriodoProduto.Visible = False
                CONTGROUP = CONTGROUP + 1
            Else
                ColPeriodoProduto.Visible = False
            End If

            'grupo
            If chkGrupo.Checked = True Then
                ColGrupo.Visible = True
                ColGrupo.GroupIndex = CONTGROUP
                ColGrupo.Group()
                ColGrupo.Visible = False
                CONTGROUP = CONTGROUP + 1
            Else
                ColGrupo.Visible = False
            End If

            'subgrupo
            If chkSubgrupo.Checked = True Then
                ColSubgrupo.Visible = True
                ColSubgrupo.GroupIndex = CONTGROUP
                ColSubgrupo.Group()
                ColSubgrupo.Visible = False
                CONTGROUP = CONTGROUP + 1
            Else
                ColSubgrupo.Visible = False
            End If

            '#######################################

            ColCodigo.VisibleIndex = COLUNA
            COLUNA = COLUNA + 1
            ColProduto.VisibleIndex = COLUNA
            COLUNA = COLUNA + 1
            ColQuantidade.VisibleIndex = COLUNA
            COLUNA = COLUNA + 1
            ColUnidade.VisibleIndex = COLUNA
            COLUNA = COLUNA + 1
            ColValor.VisibleIndex = COLUNA
            COLUNA = COLUNA + 1

            GridView2.OptionsView.ShowGroupedColumns = False
            GridView2.RefreshData()

            Application.DoEvents()

        Catch ex As Exception
            Call ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            Call ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        Finally
            ' When ConfiguraColunas2 is called from ConfiguraColunas, this Finally hides the wait
            ' label and resets the cursor before the commission grid has been regrouped.
            lblAguarde.Visible = False
            Me.Cursor = Cursors.Default
        End Try
    End Sub
#End Region

End Class
