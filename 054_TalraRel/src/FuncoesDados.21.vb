' Provides shared helpers for report screens: it draws a report page header, opens file dialogs,
' exports a grid or other control to Excel, HTML or text, adds receipt lines to a ListView, opens
' the coupon viewer, cancels a coupon and reads the last printed fiscal coupon number. The three
' export functions follow the same path. Each calls VerificaDiretorio, gets a target path from
' ProcuraArquivoSalvar and exports only when that path is not empty. Any exception is shown in a
' message box, and the result stays False. TelaVisualizaCupons needs a fixed order: user check,
' access check, store switch, modal viewer, a second store switch and then restoring the logged
' user.
Imports System.Drawing.Printing
Imports Util.Conversoes
Imports Util.Enumeradores
Imports System.Data.SqlClient
Imports System.Reflection
Imports CalendarioMisterChefNet.FrmCalendario
Imports RenbeTia
Imports ElroTor
Imports BellaTo
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraPrinting
Imports DevExpress.Skins
Imports DevExpress.LookAndFeel
Imports System.Security.Cryptography
Imports System.Web
Imports ClassesMisterChefNet
Imports ClassesMisterChefNet.Configuracoes

Partial Public Module FuncoesDados

#Region "VARIAVEIS PUBLICAS DO MODULO"


#End Region

#Region "FUNÇÕES PARA EXPORTAR OU IMPRIMIR RELATÓRIOS "

    ''' <summary>
    ''' Cria o cabeçalho para o Relatório passado por parametro
    ''' </summary>
    Private Sub CreatePageHeader(ByVal DataInicio As String, ByVal DataFim As String, ByVal gr As DevExpress.XtraPrinting.BrickGraphics, ByVal reportName As String, ByVal imgTitle As System.Drawing.Image, ByVal c As System.Drawing.Color)
        ' Setting the modifier to InnerPageHeader puts every brick drawn afterwards on this
        ' BrickGraphics into the inner page header area.
        gr.BackColor = Color.Transparent
        gr.Modifier = DevExpress.XtraPrinting.BrickModifier.InnerPageHeader
        gr.Font = New Font("Courier New", 14, FontStyle.Bold)
        ' The title rectangle has zero width, and its height is taken from the 14 pt bold Courier
        ' font that was just set.
        Dim r0 As New System.Drawing.RectangleF(0, 0, 0, gr.Font.Height)
        Dim bkH As PageTableBrick = New PageTableBrick()
        Dim tr As TableRow = New TableRow()

        'definindo o logo
        Dim brickLogo As PageImageBrick = New PageImageBrick()
        brickLogo.Image = imgTitle
        ' The logo always goes in a fixed 216 by 40 rectangle at the top left, whatever size the
        ' image passed in has.
        brickLogo.Rect = New RectangleF(0, 0, 216, 40)
        brickLogo.Sides = 0
        brickLogo.BackColor = Color.Transparent
        tr.Bricks.Add(brickLogo)
        bkH.Rows.Add(tr)

        'definindo o titulo do relatório
        Dim brickTitle As PageInfoBrick = New PageInfoBrick()
        ' The report name becomes the format text of a page info brick, drawn in the color passed
        ' as c.
        brickTitle.Format = reportName
        brickTitle.ForeColor = c
        brickTitle.Rect = r0
        brickTitle.Sides = 0
        bkH.Rows.AddRow().Bricks.Add(brickTitle)

        ' The table holds two rows, logo first and title second, and is drawn as one brick before
        ' UpdateSize recalculates its size.
        gr.DrawBrick(bkH)
        bkH.UpdateSize()

        'definindo o periodo do relatório
        gr.Font = New Font("Arial", 8, FontStyle.Bold)
        Dim r_3 As System.Drawing.RectangleF = New System.Drawing.RectangleF(0, 0, 0, gr.Font.Height)
        Dim PgIbrick As PageInfoBrick
        Dim PgI As DevExpress.XtraPrinting.PageInfo
        Dim rectPgInfo As New System.Drawing.RectangleF(500, 0, 100, 60)

        ' The period text stays empty unless DataInicio is filled. For example, start A and end B
        ' give "Periodo: A a B", start A alone gives "Periodo: A", and an end date with no start
        ' gives empty text.
        Dim arzTexto As String = ""
        If DataInicio <> "" Then
            arzTexto = "Periodo: " + DataInicio
            If DataFim <> "" Then
                arzTexto = arzTexto + " a " + DataFim
            End If
        End If

        ' The period goes in a box at x 500 that is 100 wide and 60 high, aligned to the far side
        ' and centered vertically, and AutoWidth lets the brick's width follow the text.
        PgIbrick = gr.DrawPageInfo(PgI, arzTexto, Color.Black, rectPgInfo, 0)
        PgIbrick.Alignment = BrickAlignment.Far
        PgIbrick.LineAlignment = BrickAlignment.Center

        PgIbrick.AutoWidth = True
    End Sub

    ''' <summary>
    ''' Returns the full path the user picked, or an empty string when the dialog is cancelled.
    ''' FilterIndex is one-based, so 2 preselects the second pattern pair in Filtro.
    ''' </summary>
    Public Function ProcuraArquivo(ByVal NomeArquivoSugerido As String, ByVal DiretorioInicial As String, ByVal Filtro As String) As String
        Dim Varrer As OpenFileDialog
        Dim NomeArquivo As String

        NomeArquivo = ""
        Varrer = New OpenFileDialog
        Varrer.InitialDirectory = DiretorioInicial
        Varrer.Filter = Filtro
        Varrer.FileName = NomeArquivoSugerido
        Varrer.FilterIndex = 2
        Varrer.RestoreDirectory = True

        If Varrer.ShowDialog() = Windows.Forms.DialogResult.OK Then
            NomeArquivo = Varrer.FileName
        Else
            NomeArquivo = ""
        End If
        'retorna o nome do arquivo TOTAL
        Return NomeArquivo
    End Function

    ''' <summary>
    ''' Works the same way as ProcuraArquivo but with a save dialog. The export functions below
    ''' treat its empty result as a cancel and export nothing.
    ''' </summary>
    Public Function ProcuraArquivoSalvar(ByVal NomeArquivoSugerido As String, ByVal DiretorioInicial As String, ByVal Filtro As String) As String
        Dim Varrer As SaveFileDialog
        Dim NomeArquivo As String

        NomeArquivo = ""
        Varrer = New SaveFileDialog
        Varrer.InitialDirectory = DiretorioInicial
        Varrer.Filter = Filtro
        Varrer.FileName = NomeArquivoSugerido
        Varrer.FilterIndex = 2
        Varrer.RestoreDirectory = True

        If Varrer.ShowDialog() = Windows.Forms.DialogResult.OK Then
            NomeArquivo = Varrer.FileName
        Else
            NomeArquivo = ""
        End If
        'retorna o nome do arquivo TOTAL
        Return NomeArquivo
    End Function

    ''' <summary>
    ''' Controle is late-bound as Object and must expose MainView.CreateExportLink, as a DevExpress
    ''' grid control does; a control without it throws at run time, and the catch handles that.
    ''' </summary>
    Public Function ExportaRelatoriosExcel(ByVal Controle As Object, _
                                           ByVal DiretorioInicial As String, _
                                           ByVal NomeArquivoOriginal As String, _
                                           ByVal Filtro As String) As Boolean


        Dim ArquivoCompleto As String
        Dim link1 As DevExpress.XtraGrid.Export.GridViewExportLink
        Dim ExportProvider1 As DevExpress.XtraExport.ExportXlsProvider

        ExportaRelatoriosExcel = False

        Try
            ' VerificaDiretorio is always called with the fixed reports folder, whatever
            ' DiretorioInicial the dialog opens in.
            VerificaDiretorio("C:\Ms\MisterChefNet\Relatorios")

            ArquivoCompleto = ProcuraArquivoSalvar(NomeArquivoOriginal, _
                                                    DiretorioInicial, _
                                                    Filtro)

            If ArquivoCompleto <> "" Then

                ExportProvider1 = New DevExpress.XtraExport.ExportXlsProvider(ArquivoCompleto)
                link1 = Controle.MainView.CreateExportLink(ExportProvider1)
                ' With ExportCellsAsDisplayText set to False, the sheet gets the cells' underlying
                ' values rather than their formatted display text.
                link1.ExportCellsAsDisplayText = False
                link1.ExportTo(True)
                MsgBox("Exportação concluída !", MsgBoxStyle.Information, Config.paf_nome)
                ' True is returned only after the export and the confirmation message. A cancelled
                ' dialog returns False and shows no message.
                ExportaRelatoriosExcel = True

            End If

        Catch erro As Exception
            ' The error text is shown with no title, and the function keeps the False it set at
            ' the start.
            MsgBox(erro.Message)

        End Try
    End Function

    ''' <summary>
    ''' Controle must expose ExportToHTML(path) through late binding. Otherwise this works like the
    ''' Excel export.
    ''' </summary>
    Public Function ExportaRelatoriosHTML(ByVal Controle As Object, _
                                           ByVal DiretorioInicial As String, _
                                           ByVal NomeArquivoOriginal As String, _
                                           ByVal Filtro As String) As Boolean


        Dim ArquivoCompleto As String

        ExportaRelatoriosHTML = False

        Try
            VerificaDiretorio("C:\Ms\MisterChefNet\Relatorios")

            ArquivoCompleto = ProcuraArquivoSalvar(NomeArquivoOriginal, _
                                                    DiretorioInicial, _
                                                    Filtro)

            If ArquivoCompleto <> "" Then
                Controle.ExportToHTML(ArquivoCompleto)
                MsgBox("Exportação concluída !", MsgBoxStyle.Information, Config.paf_nome)
                ExportaRelatoriosHTML = True
            End If

        Catch erro As Exception

            MsgBox(erro.Message)

        End Try

    End Function

    ''' <summary>
    ''' When arqName is given, the folder check and the dialog are both skipped and the file is
    ''' written straight to that path.
    ''' </summary>
    Public Function ExportaRelatoriosTXT(ByVal Controle As Object, _
                                               ByVal arqPath As String, _
                                               ByVal arqOriginal As String, _
                                               ByVal Filtro As String, _
                                               Optional ByVal arqName As String = "", _
                                               Optional ByVal ComMsg As Boolean = True) As Boolean
        ExportaRelatoriosTXT = False

        Try
            ' A name made only of spaces counts as empty after Trim, so it opens the dialog.
            If Trim(arqName) = "" Then
                VerificaDiretorio("C:\Ms\MisterChefNet\Relatorios")
                arqName = ProcuraArquivoSalvar(arqOriginal, _
                                                        arqPath, _
                                                        Filtro)
            End If

            If Trim(arqName) <> "" Then
                Controle.ExportToText(arqName)
                ' ComMsg set to False hides only the success message. Errors in the catch are
                ' still shown.
                If ComMsg Then
                    MsgBox("Exportação concluída !", MsgBoxStyle.Information, Config.paf_nome)
                End If
                ExportaRelatoriosTXT = True
            End If

        Catch erro As Exception

            MsgBox(erro.Message)

        End Try

    End Function

    ''' <summary>
    ''' Adds one three-column row: the text run through Formata_Texto_Fixo with width 12, image
    ''' index 0, then "=" and the formatted price.
    ''' </summary>
    Public Function VisualizaCupomLista(ByVal Controle As ListView, ByVal Texto As String, ByVal Valor As String) As Boolean
        VisualizaCupomLista = False

        Try
            Dim rsItem As New ListViewItem(Formata_Texto_Fixo(Texto, 12, 1), 0)

            ' In VB an empty string equals Nothing, so both "" and Nothing for Valor add two
            ' single-space subitems, which keeps the row at three columns.
            If Valor <> Nothing Then
                rsItem.SubItems.Add("=")
                rsItem.SubItems.Add(FormataPreco(Valor))
            Else
                rsItem.SubItems.Add(Space(1))
                rsItem.SubItems.Add(Space(1))
            End If

            Controle.Items.Add(rsItem)

            VisualizaCupomLista = True

        Catch ex As Exception

            ' Errors are both shown and logged, and the function returns False.
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)

        End Try
    End Function

#End Region

#Region "FUNÇOES PARA EXIBIR CUPONS"

    Public Function TelaVisualizaCupons(ByVal TipoTela As String, _
                                        ByVal UserPass As Boolean) As Boolean

        Dim ClasseAcesso As String
        TelaVisualizaCupons = False

        Try

            ' If UsuarioArmazenaLogado fails, the function stops before any access prompt or store
            ' change.
            If UsuarioArmazenaLogado() = False Then
                TelaVisualizaCupons = False
                Exit Function
            End If


            ' "ULTIMO CUPOM" maps to no access class and skips the access check below. Any other
            ' unlisted TipoTela leaves ClasseAcesso unset but still goes through the check.
            Select Case TipoTela
                Case "ULTIMO CUPOM"


                Case "CUPONS LOCAL"
                    ClasseAcesso = "VISUALIZA CUPONS RECEBIDOS"
                Case "CUPONS CAIXA FECHADO"
                    ClasseAcesso = "VISUALIZA CUPONS DE CAIXAS FECHADOS"
            End Select

            If TipoTela <> "ULTIMO CUPOM" Then
                If UserPass Then
                    ' With UserPass set, a password prompt for the class must succeed and
                    ' UsuarioTrocaLogado must then succeed too. If either fails, the result is
                    ' False.
                    If TelaPassword(False, ClasseAcesso, "Visualizar", True) = False Then
                        TelaVisualizaCupons = False
                        Exit Function
                    Else
                        If UsuarioTrocaLogado() Then
                        Else
                            TelaVisualizaCupons = False
                            Exit Function
                        End If

                    End If

                Else
                    'verifica o acesso do usuario Logado pela Classe
                    If Not ComCLS.ChecaDireitoAcesso(ClasseAcesso, Config.ConfigUsuarioCodigo) Then
                        ' When the logged user lacks the right, a message is shown and the
                        ' function returns False.
                        MontaMsgBox("Acesso negado!", 3, Config.paf_nome)
                        Exit Function
                    End If
                End If
            End If

            ' The same store call runs again after the viewer closes; a failure at either point
            ' restores the logged user and returns False.
            If TrocaLojaPadrao() = False Then
                VoltaUsuarioLogado()
                TelaVisualizaCupons = False
                Exit Function
            End If

            ' arzTipo is set before ShowDialog so the viewer knows which coupon list to show. The
            ' form is disposed once the modal dialog closes.
            With New FRM_Visualiza_Cupons
                .arzTipo = TipoTela
                .ShowDialog()
                .Dispose()
            End With

            If TrocaLojaPadrao() = False Then
                VoltaUsuarioLogado()
                TelaVisualizaCupons = False
                Exit Function
            End If

            ' Restoring the logged user is the last step, and its failure alone is enough to make
            ' the whole call return False.
            If VoltaUsuarioLogado() = False Then
                TelaVisualizaCupons = False
                Exit Function
            End If

            TelaVisualizaCupons = True

        Catch Ex As Exception
            ' After any exception the function tries to restore the logged user, then shows the
            ' error text and returns False.
            VoltaUsuarioLogado()
            Dim msgret As String
            msgret = Ex.Message
            MsgBox(msgret)

        End Try
    End Function

    Public Function CupomDeleteBNF(ByVal arzConn As String, _
                                   ByVal CupomBNF As String, _
                                   ByVal CupomNumero As String, _
                                   ByVal arzMotivo As String, _
                                   ByVal arzOperador As String, _
                                   ByVal arzHora As String, _
                                   ByVal CupoData As String, _
                                   ByVal CupomCaixa As String, _
                                   ByVal CaixaTb As String, _
                                   ByVal ProdutoTb As String, _
                                   ByVal LocalTb As Boolean, _
                                   ByVal GUIDVenda As String, _
                                   ByVal guidNFe As String) As Boolean

        ' A non-blank CupomBNF takes a separate path that only updates the local ECF log and skips
        ' the cancellation print.
        If Not String.IsNullOrWhiteSpace(CupomBNF) Then
            ComCLS.UpdateLogECF(Config.ConexaoDadosLocal, False, "", "", CupomBNF, "S", True, False, False, False)
        Else
            ' If cancel-and-print fails, the function returns False at once and nothing is
            ' deleted. If it succeeds with non-blank TextoCaixaECF, that text is printed as a
            ' "Cancelamentos" report.
            If ComCLS.CancelaCupomImprime(arzConn, Config.ConexaoDados, "CAIXA", "C:\Ms\Misterchefnet\Misterchefnet" + ".ini", CupomNumero, arzOperador, arzHora, arzMotivo, False, CupoData, ClasseFuncoesGerais.ConfigLoja, CupomCaixa, CaixaTb, LocalTb) Then
                If Trim(ComCLS.TextoCaixaECF) <> "" Then
                    If Not UsarECF.ImprimeRelatorioGerencialECF(Config.Config_Perifericos_Modelo_ECF, ComCLS.TextoCaixaECF, "Cancelamentos", Config.ConfigEstado, ComCLS.comTempECF, Config.Config_Perifericos_Serie_ECF, Config.ConexaoDadosLocal, Config.Config_Data_Movimento_ECF, Config.CaixaNumero,
                    ClasseFuncoesGerais.ConfigLoja, Config.Config_Perifericos_Numero_ECF, True, ComCLS.Verifica_GECF_Remoto(), True) Then
                        ' A failed receipt print only shows a warning, and the delete below still
                        ' runs.
                        MsgBox("Erro ao imprimir comprovante de Cancelamento !", MsgBoxStyle.Exclamation, Config.paf_nome)
                    End If
                End If
            Else
                Return False
            End If
        End If

        ' If the delete fails, the empty branch falls through to End Function, which returns
        ' False, the Boolean default.
        If Not ComCLS.CuponsRecebidoDelete(arzConn, Config.ConexaoDados, CupomNumero, arzMotivo, _
                                            arzOperador, arzHora, CupoData, _
                                            ClasseFuncoesGerais.ConfigLoja, _
                                            CupomCaixa, CaixaTb, ProdutoTb, _
                                            LocalTb, Config.CaixaNumero, False, guidNFe, , , "", False) Then

        Else
            Dim cmbCombos As New Combo

            ' After a successful delete, the combo sale for this coupon is cancelled and stock is
            ' updated for the cancelled coupon, in that order, before returning True.
            cmbCombos.CancelarComboVendido(Config.Config_Perifericos_Serie_ECF, CupomNumero, ClasseFuncoesGerais.ConfigLoja)

            ComCLS.AtualizaEstoqueCupomCancelado(Config.ConexaoDados, Config.ConexaoDadosLocal, 0, ComCLS.ConfigLojaPadrao, Config.Config_Perifericos_Serie_ECF, True, CupomNumero, CupomBNF, GUIDVenda)
            Return True
        End If

    End Function

#End Region

#Region "Modulo de SELECT"

    Public Function SelecionaUltimoCupomImpresso() As String
        Try
            Dim serieECF As String

            ' The ECF serial comes from the peripheral settings and falls back to ConfigSerieECF
            ' when that setting is empty.
            serieECF = Config.Config_Perifericos_Serie_ECF

            If serieECF = "" Then
                serieECF = Config.ConfigSerieECF
            End If

            'é um caixa local cliente
            If Config.MODO_SISTEMA <> ModoSistema.MODO_CLIENTE Then
                ' Any mode other than MODO_CLIENTE returns an empty string without querying.
                Return ""
            End If

            Dim arzSql As String

            ' The query takes the highest COO among fiscal-coupon rows of the local ECF log for
            ' this serial, and crtTexto formats the serial for the SQL text.
            arzSql = "SELECT MAX(COO)COO FROM " & _
                     " [ecf log local] " & _
                     " WHERE [cupom fiscal] = 1" & _
                     " AND [Nº Serie ECF] = " & crtTexto(serieECF)

            If ComCLS.CampoOptional(Config.ConexaoDadosLocal, arzSql, False, _
                                                               False, "COO", "", "", "", _
                                                               "", "", "", "", "", "", "", "", "", "", _
                                                               "", "", "", "", "", "", "", "", "", "", _
                                                               "", "", "", "", "", "", "", "", "", "", _
                                                               "", "", "", "", "", "", "", "", "", "", _
                                                               "", "", "", "", "", "", "", "", "", "") Then

                ' When CampoOptional succeeds, the COO value is read from ComCLS.Retorno1. When it
                ' fails, an empty string is returned.
                Return (ComCLS.Retorno1)
            Else
                Return ""
            End If

        Catch ex As Exception

            ' After an exception is logged, the function runs off its end and returns Nothing
            ' instead of an empty string.
            ComCLS.cErro.GravaLogErro(ex)

        End Try
    End Function

#End Region

End Module
