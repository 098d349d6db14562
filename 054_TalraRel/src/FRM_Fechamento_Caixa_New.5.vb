' Runs the whole cash-register closing for this form in one Boolean function that works through a
' fixed chain of steps and returns False as soon as any step fails. It checks preconditions, takes
' a new closing number, saves and settles the grid values, prints the closing and audit reports
' (either as spool files or on the fiscal printer), copies the movement data to the server and
' clears the local tables before closing the form. The register is marked as in use right after
' the second check. The Finally block undoes that mark, re-enables the form and restores the menu
' on every exit path. The pBar values from 0 to 100 show which stage has been reached, and
' ModoBackGround skips most of the operator prompts.
Imports ClassesDraveDex
Imports ClassesDraveDex.Configuracoes

Imports Microsoft.VisualBasic.ControlChars
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Columns
Imports System.IO
Imports FuncoesDados
Imports ClassesDraveDex.BancoDados.Util.DBUtil
Imports ClassesDraveDex.BancoDados.Util.LinkedServer

Partial Public Class FRM_Fechamento_Caixa_New
    Inherits DevExpress.XtraEditors.XtraForm


    ''' <summary>
    ''' ComVZL True keeps the Valor Apurado values already in the grid and asks the operator to
    ''' confirm their summary total; False overwrites them from each row's Total. The only path that
    ''' returns True is the end of the chain, after Me.Close; an exception is logged and the
    ''' function returns its default False.
    ''' </summary>
    Function finaliza(ByVal ComVZL As Boolean, Optional ByVal ModoBackGround As Boolean = False) As Boolean
        ' Lets Finally make the release call (ProcessoCaixasEmUso with False) only when the
        ' earlier call with True succeeded; an abort at the first two checks releases nothing.
        Dim marcouEmUso As Boolean = False
        Try
            ' If CampoLiveRuning returns True the close is refused before anything is marked or
            ' changed.
            If ComCLS.CampoLiveRuning(Config.ConexaoDados, Config_Tempo_Live, False) Then
                Return False
            End If
            If Not ComCLS.ProcessoCaixasEmUso(Config.ConexaoDados, Config.CaixaNumero, True, False) Then
                Return False
            End If
            ' Set straight after the marking call succeeds so that every later failure, including
            ' an exception, releases the mark in Finally.
            marcouEmUso = True
            ' linhaVarre and negativo are pre-checks on this form; a False here ends the close
            ' before this method writes anything itself.
            If Not Me.linhaVarre Then
                Return False
            End If


            If Not Me.negativo Then
                Return False
            End If

            ' Asked only in interactive mode. With ComVZL the prompt shows
            ' ColunaValorApurado.SummaryText, the grid's total of the entered values. Answering No
            ' returns False, and Finally restores the form.
            If Not ModoBackGround Then
                If ComVZL Then
                    If vbNo = MsgBox("Total apurado no caixa de R$ " & ColunaValorApurado.SummaryText & Cr & " Continuar ?", vbQuestion + vbYesNo, Config.paf_nome) Then
                        Return False
                    End If
                Else
                    If vbNo = MsgBox("Fechar o caixa com os valores apurados pelo sistema ?", vbQuestion + vbYesNo, Config.paf_nome) Then
                        Return False
                    End If
                End If
            End If

            ' The waste confirmation runs only when BaixarDespedicioFechamentoCaixa reports True;
            ' its result does not stop the close.
            Dim confirmacao As New Desperdicio
            If confirmacao.BaixarDespedicioFechamentoCaixa Then
                confirmacao.ConfirmacaoDesperdicioFechamentoCaixa()
            End If
            limpaTouch()
            'se linkedserver ta de pe
            If Not linkedValida(Config.ServidorDados, Config.ConexaoMDB) Then
                Return False
            End If
            If Not linkedValida(Config.ServidorDadosLocal, Config.ConexaoMDB) Then
                Return False
            End If
            If Not linkedRemotoValida(Config.ServidorDadosLocal, Config.ConexaoDadosLocal) Then
                Return False
            End If
            ' Pending deliveries and an open movement each block the close. ValidaMovimentoAberto
            ' is also told whether the close is running in background mode.
            If Not ComCLS.ValidaDeliveryPendente(Config.ConexaoDados) Then
                Return False
            End If
            If Not ComCLS.ValidaMovimentoAberto(Config.ConexaoDados, ModoBackGround) Then
                Return False
            End If

            ' retirada and then sangria must both succeed before the screen is locked.
            If Not retirada() Then
                Return False
            End If

            If Not sangria() Then
                Return False
            End If

            ' Hides the operation menus so no other operation can start mid-close. cboMenuPaf is
            ' touched only when it exists and is not already hidden. Finally sets these items back
            ' to Always.
            cboMenuOperacoes.Visibility = BarItemVisibility.Never
            btnMenuFim.Visibility = BarItemVisibility.Never
            If Not cboMenuPaf Is Nothing Then
                If cboMenuPaf.Visibility <> BarItemVisibility.Never Then
                    cboMenuPaf.Visibility = BarItemVisibility.Never
                End If
            End If

            ' The form stays disabled with a wait cursor until Finally re-enables it, whatever the
            ' outcome.
            Me.Enabled = False
            lblMensagem.Visible = True
            pBar.Value = 0
            pBar.Visible = True
            Cursor.Current = Cursors.WaitCursor

            FuncoesDados.FrmEvento()

            'somando 1 na sequencia 
            If Not ComCLS.ProcuraCampos1("Nº Fechamento Atual", Config.ConexaoDadosLocal, "Execute Fechamento_Seleciona_NºAtual " & crtNumero(Config.CaixaNumero), False) Then
                Return False
            End If

            ' The new closing number is the stored procedure's current number plus one; for
            ' example, Retorno1 "41" gives "42". It is written to txtFechamento, and every later
            ' insert, print, transfer and delete reads it from there, so it must be set before
            ' them.
            txtFechamento.Text = Util.Numero.c_double(ComCLS.Retorno1) + 1
            'novo fechamento  copia os dados
            pBar.Value = 5
            FuncoesDados.FrmEvento()
            ' Inserts the closing record from the form's opening and closing fields under the new
            ' number, with literal zeros for the other amounts.
            If Not ComCLS.CaixaFechamentoInsert(Config.ConexaoDadosLocal, txtDataAbertura.Text, txtOperadorAbertura.Text, "0", txtTroco.Text, txtPeriodo.Text, txtDataFechamento.Text, txtOperadorFechamento.Text, 0, txtFechamento.Text, 0, 0, 0, ClasseFuncoesGerais.ConfigLoja, Config.Config_Data_Movimento_ECF, False, False, True) Then
                Return False
            End If
            'atualiza fechamnto
            pBar.Value = 8
            FuncoesDados.FrmEvento()
            ' Integer.Parse throws on non-numeric register or closing text; the exception goes to
            ' Catch and the close returns False.
            If Not Pedido.AtualizarDadosCaixa(Integer.Parse(Config.CaixaNumero), Integer.Parse(txtFechamento.Text)) Then
                Return False
            End If
            'aberto caixa
            If Not ComCLS.CaixaFechamentoInsertAbertura(Config.ConexaoDadosLocal, txtDataFechamento.Text, txtOperadorFechamento.Text, txtFechamento.Text, ClasseFuncoesGerais.ConfigLoja) Then
                Return False
            End If

            pBar.Value = 10
            FuncoesDados.FrmEvento()
            'atualizando dados do fechamento
            Dim i As Integer
            ' Without ComVZL, every grid row not flagged by LinhaIndicativaCancelamento gets its
            ' Total display text converted into Valor Apurado, so a Total shown as "150" becomes
            ' 150. Flagged rows keep their value. tabelaAtualiza runs once, after the loop.
            If Not ComVZL Then
                For i = 0 To GridView2.RowCount - 1
                    If Not LinhaIndicativaCancelamento(i) Then
                        GridView2.SetRowCellValue(i, "Valor Apurado", Util.Numero.c_double(GridView2.GetRowCellDisplayText(i, "Total")))
                    End If
                Next
                tabelaAtualiza()
            End If

            pBar.Value = 15
            FuncoesDados.FrmEvento()
            ' Reconciliation comes after the grid values are final, so it sees either the entered
            ' or the system values, depending on ComVZL.
            If Not concilia() Then
                Return False
            End If



            pBar.Value = 20
            FuncoesDados.FrmEvento()
            If Not ApurarComissaoPedidosOnline() Then
                Return False
            End If

            FuncoesDados.FrmEvento()
            ' recebimento and diferenca run only when the financial-control option is off; with it
            ' on, both are skipped.
            If Not Config.Config_Financeiro_Usar_Controle_Financeiro Then
                If Not recebimento() Then
                    Return False
                End If

                If Not diferenca() Then
                    Return False
                End If

            End If
            pBar.Value = 45
            FuncoesDados.FrmEvento()
            If Not linkedValida(Config.ServidorDados, Config.ConexaoMDB) Then
                Return False
            End If

            pBar.Value = 50
            FuncoesDados.FrmEvento()
            ' Stock is lowered from the local database only when that option is set, products
            ' first and then compositions. The local inventory table is emptied in either case.
            If Config.Config_Caixa_Baixar_Estoque_Local Then
                If Not ComCLS.SelectProdutosParaBaixarEstoque(Config.ConexaoDadosLocal, Config.ConexaoDados, ClasseFuncoesGerais.ConfigLoja, False, False, True) Then
                    Return False
                End If

                If Not ComCLS.SelectProdutosParaBaixarEstoqueCompo(Config.ConexaoDadosLocal, Config.ConexaoDados, ClasseFuncoesGerais.ConfigLoja, False, False, True) Then
                    Return False
                End If
            End If

            If Not ComCLS.DeletaRegistro(Config.ConexaoDadosLocal, "DELETE FROM [Inventario Local]", False) Then
                Return False
            End If

            'inventario diario
            If Util.ConfigFile.Ler("Inventario", "Fechamento Caixa", "0", "C:\ms\dravedex\dravedex.ini") = "1" And Not ModoBackGround Then
                If MsgBox("Desejar fazer o lançamento do inventário diario agora ?", vbQuestion + vbYesNo, Config.paf_nome) = vbYes Then
                    ' The query returns the register names in use together with their total count.
                    ' Retorno1 is read as the count and Retorno2 as a name. With count 2, the
                    ' operator is warned. With count 1 and a name other than this PC, the operator
                    ' is warned. With count 1 naming this PC, or count 0, the inventory screen
                    ' opens.
                    If Not ComCLS.ProcuraCampoBD("Quantidade", "Nome Caixa", Config.ConexaoDadosLocal, "SELECT [Nome Caixa], (SELECT COUNT([Nome Caixa]) FROM [Caixas em Uso]) as [Quantidade] FROM [Caixas em Uso]", False) Then
                        Return False
                    Else
                        If Util.Numero.c_double(ComCLS.Retorno1) > 1 Then
                            MsgBox("Existe outro caixa aberto além deste, o inventário diário terá que ser feito nele !", MsgBoxStyle.Exclamation, Config.paf_nome)
                        ElseIf (ComCLS.Retorno2 <> UCase(Config.ConsultaNomePC)) And (Util.Numero.c_double(ComCLS.Retorno1) > 0) Then
                            MsgBox("Existe outro caixa aberto além deste, o inventário diário terá que ser feito nele !", MsgBoxStyle.Exclamation, Config.paf_nome)
                        Else
                            If Not TelaInventarioTouch() Then
                                ' If the inventory screen fails, every Fechamento de Caixa row
                                ' with Finalizado = 0 is deleted before aborting.
                                ClassesDraveDex.BancoDados.Util.DBUtil.QueryExecuteBD(Config.ConexaoDadosLocal, "DELETE FROM [Fechamento de Caixa] WHERE [Finalizado] = 0", False, True, False)
                                Return False
                            End If
                        End If
                    End If
                End If
            End If

            'termina fechamento de vendas e comeca fechamento estoque '
            FuncoesDados.FrmEvento()

            'imprimindo caixa
            Dim dir As String
            ' Folder where imprimeCaixa leaves ArquivoTxtFechamentoZip. The zip name swaps the
            ' last four characters for ".zip", so "F123.txt" becomes "F123.zip". The unzipped file
            ' is deleted only after the zip succeeds; a zip failure aborts and leaves the file in
            ' place.
            dir = "c:\ms\misterchefnet\PDV\Dados\Fechamentos\Impressos\"

            If Not ComCLS.imprimeCaixa(Config.ConexaoDadosLocal, "CAIXA", "C:\ms\dravedex\dravedex.ini", txtFechamento.Text, txtDataFechamento.Text, Config.CaixaNumero, ClasseFuncoesGerais.ConfigLoja, Config.Config_Caixa_Imprimir_Reduzido, True) Then
                Return False
            Else
                If Not ZipHelper.ZipaArquivo(dir, Mid(ComCLS.ArquivoTxtFechamentoZip, 1, Len(ComCLS.ArquivoTxtFechamentoZip) - 4) & ".zip", dir, ComCLS.ArquivoTxtFechamentoZip, ConfigSenhaZip) Then
                    Return False
                Else
                    If System.IO.File.Exists(dir & ComCLS.ArquivoTxtFechamentoZip) Then
                        System.IO.File.Delete(dir & ComCLS.ArquivoTxtFechamentoZip)
                    End If
                End If
            End If

            'Impresao ECF "Fecchamento de Caixa"
            pBar.Value = 55
            FuncoesDados.FrmEvento()

            ' Printing runs only when imprimeCaixa produced ECF text. In Producao, AcademiaChef or
            ' Comanda mode, or when ImprimirRelatoriosNaImpressoraCaixa is set,
            ' TextoImpressaoPadrao goes to a spool file instead of the fiscal printer.
            If ComCLS.TextoCaixaECF <> "" Then
                If (Config.MODO_SISTEMA = ModoSistema.Producao) Or (Config.MODO_SISTEMA = ModoSistema.AcademiaChef) Or (Config.MODO_SISTEMA = ModoSistema.Comanda) Or ComCLS.ImprimirRelatoriosNaImpressoraCaixa Then
                    Dim arquivo As String
                    Dim ArquivoPCCaixa, ArquivoPCCaixa2, NomePC As String
                    NomePC = Util.Computador.nome()
                    ArquivoPCCaixa = Util.ConfigFile.Ler("IMPRESSORA CAIXA", "Maquina", NomePC, "C:\ms\dravedex\dravedex.ini")
                    ArquivoPCCaixa2 = ComCLS.ControleImpressaoRetornaNumero(NomePC)

                    ' When the ini's IMPRESSORA CAIXA/Maquina matches this PC (trimmed,
                    ' case-insensitive, and defaulting to this PC's name), the file goes to the
                    ' local spool folder; otherwise it goes to that machine's Spool share. For
                    ' example, PC "CX01", Maquina "SRV" and number "7" give \\SRV\Spool\CX017.txt.
                    If Trim(UCase(ArquivoPCCaixa)) = Trim(UCase(NomePC)) Then
                        arquivo = "C:\Ms\Spool\" & NomePC & ArquivoPCCaixa2 & ".txt"
                    Else
                        arquivo = "\\" & ArquivoPCCaixa & "\Spool\" & NomePC & ArquivoPCCaixa2 & ".txt"
                    End If

                    If Not ComCLS.WriteFileIO(arquivo, ComCLS.TextoImpressaoPadrao, True) Then
                        Return False
                    End If

                Else
                    ' In these states an X reading is taken first, except for the three models
                    ' with an empty Case. A failed reading jumps straight to the fallback label,
                    ' skipping the report.
                    If (Config.ConfigEstado = "MG") Or (Config.ConfigEstado = "BA") Or (Config.ConfigEstado = "SC") Or (Config.ConfigEstado = "ES") Or (Config.ConfigEstado = "AL") Then
                        Select Case Config.Config_Perifericos_Modelo_ECF
                            Case "DARUMA 345", "BEMATECH MP20", "BEMATECH RESTAURANTE"

                            Case Else
                                If Not UsarECF.LeituraXECF(Config.Config_Perifericos_Modelo_ECF, 0, Config.Config_Perifericos_Serie_ECF, ComCLS.comTempECF, Config.ConfigEstado) Then
                                    GoTo ImprimeCaixaErro
                                End If
                        End Select
                    End If

                    If Not UsarECF.ImprimeRelatorioGerencialECF(Config.Config_Perifericos_Modelo_ECF, ComCLS.TextoCaixaECF, "FECH. DE CAIXA", Config.ConfigEstado, ComCLS.comTempECF, Config.Config_Perifericos_Serie_ECF, Config.ConexaoDadosLocal, Config.Config_Data_Movimento_ECF, Config.CaixaNumero, ClasseFuncoesGerais.ConfigLoja, Config.Config_Perifericos_Numero_ECF, True, ComCLS.Verifica_GECF_Remoto, True, "") Then
' Reached by the GoTo or when the report fails. Without TemBNF the close aborts. Otherwise an
' interactive operator may decline and abort, while background mode goes straight to the spool
' fallback.
ImprimeCaixaErro:
                        If Not TemBNF() Then
                            MsgBox("Erro ao imprimir fechamento de caixa no ECF !", vbCritical, "ECF")
                            Return False
                        End If

                        If Not ModoBackGround Then
                            If vbNo = MsgBox("Problemas com o ECF, deseja operar no modo emergencial e encaminhar o fechamento para uma impressora auxiliar ?", vbQuestion + vbYesNo, "ECF") Then
                                MsgBox("Erro ao imprimir fechamento de caixa no ECF !", vbCritical, "ECF")
                                Return False
                            End If
                        End If

                        Dim arquivo, NomePC, NumeroTxt, ArquivoPCCaixa As String
                        NomePC = Util.Computador.nome()
                        ArquivoPCCaixa = Util.ConfigFile.Ler("IMPRESSORA CAIXA", "Maquina", NomePC, "C:\ms\dravedex\dravedex.ini")
                        NumeroTxt = ComCLS.ControleImpressaoRetornaNumero(NomePC)
                        If Trim(UCase(ArquivoPCCaixa)) = Trim(UCase(NomePC)) Then
                            arquivo = "C:\Ms\Spool\" & NomePC & NumeroTxt & ".txt"
                        Else
                            arquivo = "\\" & ArquivoPCCaixa & "\Spool\" & NomePC & NumeroTxt & ".txt"
                        End If
                        ' The spool file is written only when ValidaImpressao(True) returns True;
                        ' if it returns False, nothing is printed and the close still continues.
                        If ComCLS.ValidaImpressao(True) Then
                            If Not ComCLS.WriteFileIO(arquivo, ComCLS.TextoImpressaoPadrao, True) Then
                                Return False
                            End If
                        End If
                    End If
                End If
            End If

            pBar.Value = 60
            FuncoesDados.FrmEvento()
            ' The audit is built from ConexaoDados rather than the local connection. The block
            ' after it repeats the routing above, reading TextoCaixaECF and TextoImpressaoPadrao
            ' again after this call.
            If Not ComCLS.ImprimeAuditoriaProduto(Config.ConexaoDados, "CAIXA", "C:\ms\dravedex\dravedex.ini", txtDataAbertura.Text, txtFechamento.Text, txtDataFechamento.Text, Config.CaixaNumero, ClasseFuncoesGerais.ConfigLoja) Then
                Return False
            End If
            If ComCLS.TextoCaixaECF <> "" Then
                If (Config.MODO_SISTEMA = ModoSistema.Producao) Or (Config.MODO_SISTEMA = ModoSistema.AcademiaChef) Or (Config.MODO_SISTEMA = ModoSistema.Comanda) Or ComCLS.ImprimirRelatoriosNaImpressoraCaixa Then
                    Dim arquivo As String
                    Dim ArquivoPCCaixa, ArquivoPCCaixa2, NomePC As String
                    NomePC = Util.Computador.nome()
                    ArquivoPCCaixa = Util.ConfigFile.Ler("IMPRESSORA CAIXA", "Maquina", NomePC, "C:\ms\dravedex\dravedex.ini")
                    ArquivoPCCaixa2 = ComCLS.ControleImpressaoRetornaNumero(NomePC)

                    If Trim(UCase(ArquivoPCCaixa)) = Trim(UCase(NomePC)) Then
                        arquivo = "C:\Ms\Spool\" & NomePC & ArquivoPCCaixa2 & ".txt"
                    Else
                        arquivo = "\\" & ArquivoPCCaixa & "\Spool\" & NomePC & ArquivoPCCaixa2 & ".txt"
                    End If

                    If Not ComCLS.WriteFileIO(arquivo, ComCLS.TextoImpressaoPadrao, True) Then
                        Return False
                    End If
                Else
                    If (Config.ConfigEstado = "MG") Or (Config.ConfigEstado = "BA") Or (Config.ConfigEstado = "SC") Or (Config.ConfigEstado = "ES") Or (Config.ConfigEstado = "AL") Then
                        Select Case Config.Config_Perifericos_Modelo_ECF
                            Case "DARUMA 345", "BEMATECH MP20", "BEMATECH RESTAURANTE"

                            Case Else
                                If Not UsarECF.LeituraXECF(Config.Config_Perifericos_Modelo_ECF, 0, Config.Config_Perifericos_Serie_ECF, ComCLS.comTempECF, Config.ConfigEstado) Then
                                    GoTo ImpressaoAuditoriaErro
                                End If
                        End Select
                    End If

                    If Not UsarECF.ImprimeRelatorioGerencialECF(Config.Config_Perifericos_Modelo_ECF, ComCLS.TextoCaixaECF, "FECH. DE CAIXA", Config.ConfigEstado, ComCLS.comTempECF, Config.Config_Perifericos_Serie_ECF, Config.ConexaoDadosLocal, Config.Config_Data_Movimento_ECF, Config.CaixaNumero, ClasseFuncoesGerais.ConfigLoja, Config.Config_Perifericos_Numero_ECF, True, ComCLS.Verifica_GECF_Remoto, True, "") Then
' Same fallback as for the closing report, but it differs in one way: the spool write below
' depends on the system mode rather than on ValidaImpressao.
ImpressaoAuditoriaErro:
                        If Not TemBNF() Then
                            MsgBox("Erro ao imprimir auditoria no ECF !", vbCritical, "ECF")
                            Return False
                        End If
                        ' As in the closing report fallback, this prompt is skipped when
                        ' ModoBackGround is True.
                        If Not ModoBackGround Then
                            If vbNo = MsgBox("Problemas com o ECF, deseja operar no modo emergencial e encaminhar a auditoria para uma impressora auxiliar ?", vbQuestion + vbYesNo, "ECF") Then
                                MsgBox("Erro ao imprimir auditoria no ECF !", vbCritical, "ECF")
                                Return False
                            End If
                        End If
                        Dim arquivo, NomePC, NumeroTxt, ArquivoPCCaixa As String
                        NomePC = Util.Computador.nome()
                        ArquivoPCCaixa = Util.ConfigFile.Ler("IMPRESSORA CAIXA", "Maquina", NomePC, "C:\ms\dravedex\dravedex.ini")
                        arquivo = Nullo
                        NumeroTxt = ComCLS.ControleImpressaoRetornaNumero(NomePC)
                        If Trim(UCase(ArquivoPCCaixa)) = Trim(UCase(NomePC)) Then
                            arquivo = "C:\Ms\Spool\" & NomePC & NumeroTxt & ".txt"
                        Else
                            arquivo = "\\" & ArquivoPCCaixa & "\Spool\" & NomePC & NumeroTxt & ".txt"
                        End If

                        Dim cFuncoesGerais As New ClasseFuncoesGerais


                        ' The audit spool file is written only in Normal mode, or in Treinamento
                        ' when BloqueiaImpressaoProducao is False; in other modes nothing is
                        ' written and the close continues.
                        If ((Config.MODO_SISTEMA = ModoSistema.Normal) Or ((Config.MODO_SISTEMA = ModoSistema.Treinamento) And (Not cFuncoesGerais.BloqueiaImpressaoProducao))) Then
                            If Not ComCLS.WriteFileIO(arquivo, ComCLS.TextoImpressaoPadrao, True) Then
                                Return False
                            End If
                        End If

                        cFuncoesGerais = Nothing


                    End If
                End If

            End If

            pBar.Value = 65
            FuncoesDados.FrmEvento()
            'MicroSiga
            If Util.ConfigFile.Ler("Microsiga", "Ativado", "0", "C:\ms\dravedex\dravedex.ini") = "1" Then
                If Not ComCLS.fileMicrosiga(Config.ConexaoDadosLocal, txtDataAbertura.Text, txtDataAbertura.Text, txtPeriodo.Text, txtFechamento.Text, txtCaixa.Text, True, ClasseFuncoesGerais.ConfigLoja, False) Then
                    Return False
                End If
            End If

            'atualiza visita 
            If Not ComCLS.atualizaVisita(Config.ConexaoDadosLocal, Config.ConexaoDados, txtDataAbertura.Text, False, True) Then
                MsgBox("Erro ao atualizar a ultima visita do cliente !", MsgBoxStyle.Critical, Config.paf_nome)
                Exit Function
            End If

            'mandando p/ o servidor 
            lblMensagem.Text = " Movendo os dados para o servidor..."
            Application.DoEvents()
            ' Copies the movement tables to the server under the closing number; CDec throws on
            ' non-numeric text, which ends in Catch.
            If Not ComCLS.TabelasMovimentoInsertALL(CDec(txtFechamento.Text), False, Config.CaixaNumero, Config.ConexaoDadosLocal, Config.ConexaoDados, Config.ConfigCxUnificado, True) Then
                Return False
            End If


            pBar.Value = 70
            FuncoesDados.FrmEvento()
            ' Records are marked for stock transfer before GerarEnvioCaixa builds the send file;
            ' either failure aborts.
            If Config.Config_Caixa_Fechamento_Gerar_Arquivo_MDB Then
                lblMensagem.Text = " Gerando arquivo de envio..."
                Application.DoEvents()
                'define como enviado os registros que serao enviados p/ o estoque survey
                If Not ComCLS.DefineRegistrosTransferenciaEstoquesParaMDB(txtFechamento.Text, False, Config.CaixaNumero, Config.ConexaoDados) Then
                    Return False
                End If

                If Not GerarEnvioCaixa(ClasseFuncoesGerais.ConfigLoja, Config.CaixaNumero, txtDataAbertura.Text, txtFechamento.Text, txtPeriodo.Text) Then
                    Return False
                End If

            End If

            pBar.Value = 75
            FuncoesDados.FrmEvento()
            ' The register tables are deleted only after the server copy and any send file have
            ' succeeded, so an earlier failure leaves the local data in place.
            If Not ComCLS.TabelasCaixaDelete(Config.CaixaNumero, Config.ConexaoDadosLocal, Config.ConexaoDados, False, Config.ConfigCxUnificado, txtFechamento.Text, ClasseFuncoesGerais.ConfigLoja, True, False) Then
                Return False
            End If

            pBar.Value = 80
            FuncoesDados.FrmEvento()
            lblMensagem.Text = "  Finalizando..."
            Application.DoEvents()
            ' From here on, only CaixaFinalizaInsert can still make the close return False; the
            ' calls after it ignore their results.
            If Not ComCLS.CaixaFinalizaInsert(Config.ConexaoDadosLocal, txtDataAbertura.Text, txtFechamento.Text, Config.CaixaNumero) Then
                Return False
            End If

            pBar.Value = 85
            FuncoesDados.FrmEvento()
            ' A form-level flag set once the closing record is finalized, before the security,
            ' upload and Z steps.
            FechouCaixaSucesso = True
            'Segurança
            retornoSeguranca = ComSEG.VerificaSeguranca()
            ComCLS.SegurancaExecucaoAdiciona(retornoSeguranca)

            pBar.Value = 90
            Application.DoEvents()

            Call ComCLS.LimpaContasFechadas(Config.ConexaoDados)

            ' Runs only when the site directory is non-empty and both the FTP and MDB options are
            ' on. Shell's Wait argument True blocks until EnviaCaixasNet.exe exits.
            If Licenca_DiretorioSite <> "" And Config.Config_Caixa_Fechamento_Arquivo_FTP And Config.Config_Caixa_Fechamento_Gerar_Arquivo_MDB Then
                Shell("EnviaCaixasNet.exe", vbNormalFocus, True)
            End If
            pBar.Value = 95
            Application.DoEvents()
            ' The return values of both calls are ignored, so neither can fail the close.
            ComCLS.ColocaCaixaemUSO(True, False, Config.CaixaNumero, "", "")
            ComCLS.TableLiveReenvio(Config.ConexaoDados, Config.ConfigCxUnificado, True, False)

            ' The Z reduction is offered only with an ECF in use, the option on, an interactive
            ' close and a model other than G-ECF. Both confirmations default to No through
            ' vbDefaultButton2.
            If ComCLS.UsandoECF And Config.Config_Perifericos_EmitirZ_Fechamento_Caixa And Not ModoBackGround And Config.Config_Perifericos_Modelo_ECF <> "G-ECF" Then
                If vbYes = MsgBox("Deseja efetuar a Redução Z deste ECF ?", vbQuestion + vbDefaultButton2 + vbYesNo, Config.paf_nome) Then
                    If vbYes = MsgBox("Deseja REALMENTE efetuar a Redução Z deste ECF ?" & vbCr & "(COM ESTE PROCEDIMENTO O ECF FICARÁ BLOQUEADO ATÉ O PRÓXIMO DIA FISCAL !)", vbQuestion + vbDefaultButton2 + vbYesNo, Config.paf_nome) Then
                        Config.EmiteZFechamento = True
                        If UsarECF.EmiteValidaZ(Config.Config_Perifericos_Modelo_ECF, Config.ConfigEstado, Util.Conversoes.Converters.CHora2(CStr(Now)), Config.ConexaoDados, Config.ConsultaNomePC, ClasseFuncoesGerais.ConfigLoja, Config.Config_Perifericos_Serie_ECF, Config.Config_Perifericos_Checar_Venda_Bruta, Config.Config_Perifericos_Imprimir_Conferencia_Produtos, Config.Config_Vendas_Regime_Especial, Config.Config_Vendas_Cobrar_Fracoes_Pelo_Preco_Maior, Config.ConexaoDadosLocal, True, Config.TerminalNumero, Config.CaixaNumero, ComCLS.comTempECF, Config.Config_Data_Movimento_ECF, Config.Config_Perifericos_Numero_ECF, Config.ConfigUsuarioNome, False, False) Then
                            ' After a successful Z reduction, the ECF movement date moves forward
                            ' one day.
                            Config.Config_Data_Movimento_ECF = DateAdd(DateInterval.Day, 1, CDate(Config.Config_Data_Movimento_ECF))
                        ElseIf UsarECF.RetornoErro <> "SEM ERRO" Then
                            MsgBox("Erro ao efetuar a redução Z !", vbCritical, Config.paf_nome)
                        End If
                    End If
                End If
            End If
            pBar.Value = 100
            FuncoesDados.FrmEvento()
            ' The updater is told the register closed only when REQAtualizador is non-empty.
            If ComCLS.REQAtualizador <> "" Then
                CampoLeUpdater(True, "CAIXA FECHADO", Me)
            End If
            Me.Close()
            Return True
        Catch ex As Exception
            ' After logging, control leaves Try without a Return, so the function returns its
            ' default False.
            Call ComCLS.cErro.GravaLogErro(ex, Me, "", True)
        Finally
            ' Runs on every exit, early Returns included. It releases the in-use mark only if this
            ' call set it, then undoes the screen lock and restores the menus.
            If marcouEmUso Then
                ComCLS.ProcessoCaixasEmUso(Config.ConexaoDados, Config.CaixaNumero, False, False)
            End If
            lblMensagem.Visible = False
            pBar.Visible = False
            Me.Cursor = Cursors.Default
            Me.Enabled = True
            cboMenuOperacoes.Visibility = BarItemVisibility.Always
            btnMenuFim.Visibility = BarItemVisibility.Always
            ' A hidden cboMenuPaf is shown again. When it was never created and the mode is
            ' Treinamento, it is built here with AddMenuPaf.
            If Not cboMenuPaf Is Nothing AndAlso cboMenuPaf.Visibility = BarItemVisibility.Never Then
                cboMenuPaf.Visibility = BarItemVisibility.Always
            ElseIf cboMenuPaf Is Nothing AndAlso Config.MODO_SISTEMA = ModoSistema.Treinamento Then
                cboMenuPaf = menu.AddMenuPaf(barMenu, bmrMenu, 2, 1)
            End If

            FuncoesDados.FrmEvento()
        End Try

    End Function

End Class
