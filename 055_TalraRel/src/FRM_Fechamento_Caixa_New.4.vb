' Closes a cash register for the day in one long chain driven by finaliza. It refuses to start
' while a live process is running, marks the register as in process, and checks linked servers,
' pending deliveries and open movement. After the operator confirms, it writes the closing record
' and the next day's opening, reconciles the grid values, prints reports locally and on the fiscal
' printer, zips and packages the closing files, copies the movement tables and deletes the
' register's working tables. Most steps return Boolean, and the first False ends the chain with
' False. The Finally block restores the network state, the process mark and the form's controls on
' every exit.
Option Strict Off

Imports Controles
Imports System.Runtime.InteropServices.Marshal
Imports Microsoft.Win32
Imports System.IO
Imports System.Text.UTF8Encoding
Imports System.Drawing.Printing
Imports System.Drawing.Font
Imports System.Drawing.Graphics
Imports Util.Globais
Imports Util.Numero
Imports ProvaUnicode
Imports NITGEN.SDK
Imports System.Net.Mail
Imports Microsoft.VisualBasic.Compatibility.VB6
Imports Microsoft.VisualBasic.Compatibility
Imports Pelvatra.PowerTouch
Imports System.Web.UI.HtmlControls

Partial Public Class FRM_Fechamento_Caixa_New
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' ComVZL picks the confirmation path. True asks the operator to accept the grid's summed
    ''' "Valor Apurado". False asks to close with system values, and later copies each row's Total
    ''' into Valor Apurado. The function returns True only after the form is closed at the end of
    ''' the full chain; a failed step, a cancelled prompt or an exception yields False.
    ''' </summary>
    Private Function finaliza(ByVal ComVZL As Boolean) As Boolean

        ' Stays False if the live check or the marking call fails, so Finally never clears a
        ' process mark that this call did not set.
        Dim marcouProcesso As Boolean = False

        Try
            Dim indice As Integer


            ' When the live check reports a running process, closing stops before anything is
            ' marked or written.
            If UsarCLS.CampoLiveRuning(UsarCLS.ConexaoDados, Config_Tempo_Live, False) = True Then
                Return False
            End If

            ' Marks this register as in process. Once the mark is set here, the Finally block
            ' clears it on every exit, including the early returns below.
            If UsarCLS.ProcessoCaixasEmUso(UsarCLS.ConexaoDados, UsarCLS.CaixaNumero, True, False) = False Then
                Return False
            End If
            marcouProcesso = True

            ' Network mode is switched off before the validations. It is switched back on near the
            ' end of the success path, and Finally switches it on again on every exit.
            Call mudaRede(False)

            ' linhaVarre and negativo run before any prompt, so the operator is never asked to
            ' confirm a closing that these checks would reject.
            If linhaVarre() = False Then
                Return False
            End If

            If negativo() = False Then
                Return False
            End If


            If ComVZL = True Then
                ' SummaryText is the grid's own formatted footer total, so the amount shown here
                ' is exactly what the grid displays.
                If MsgBox("Total apurado no caixa de R$ " & ColunaValorApurado.SummaryText & vbCr & " Continuar ?", vbYesNo + vbQuestion, UsarCLS.paf_nome) = vbNo Then
                    Return False
                End If
            Else
                If MsgBox("Fechar o caixa com os valores apurados pelo sistema ?", vbYesNo + vbQuestion, UsarCLS.paf_nome) = vbNo Then
                    Return False
                End If
            End If

            ' Runs only after the operator agreed to close; a "No" above returns without touching
            ' the touch state.
            limpaTouch()

            ' Both the main and the local server links must validate before anything is written.
            ' The main link is checked again after reconciliation, because the stock and movement
            ' steps use it.
            If UsarCLS.linkedValida(UsarCLS.ServidorDados, UsarCLS.ConexaoMDB) = False Then
                Return False
            End If

            If UsarCLS.linkedValida(UsarCLS.ServidorDadosLocal, UsarCLS.ConexaoMDB) = False Then
                Return False
            End If

            If UsarCLS.linkedRemotoValida(UsarCLS.ServidorDadosLocal, UsarCLS.ConexaoDadosLocal) = False Then
                Return False
            End If

            ' Pending deliveries or an open movement block the closing, again before any record is
            ' inserted.
            If UsarCLS.ValidaDeliveryPendente(UsarCLS.ConexaoDados) = False Then
                Return False
            End If

            If UsarCLS.ValidaMovimentoAberto(UsarCLS.ConexaoDados) = False Then
                Return False
            End If

            ' retirada and sangria run while the form is still enabled, so their own dialogs can
            ' still take input; the form is locked just below.
            If retirada() = False Then
                Return False
            End If

            If sangria() = False Then
                Return False
            End If

            PwbOperaçoes.Visible = False
            PwbFim.Visible = False

            ' The form stays disabled and the progress panel visible until Finally reverses both,
            ' whatever the exit path.
            Me.Enabled = False
            PwRespostaTEF.Visible = True
            pbar.Position = 0
            pbar.Visible = True
            Cursor.Current = Cursors.WaitCursor

            Call FrmEvento()

            ' Retorno1 receives the register's current closing number from the stored procedure.
            If UsarCLS.ProcuraCampos1("Nº Fechamento Atual", UsarCLS.ConexaoDadosLocal, "Execute Fechamento_Seleciona_NºAtual " & crtNumero(UsarCLS.CaixaNumero), False) = False Then
                Return False
            End If

            ' The new closing number is the current number plus one; for example, a Retorno1 of
            ' "41" gives 42. This text then keys the insert, printing, zip, movement copy and
            ' deletion steps below.
            txtFechamento.Text = c_double(UsarCLS.Retorno1) + 1

            pbar.Position = 5
            Call FrmEvento()

            ' Writes the closing header from the form fields, with several numeric columns passed
            ' as 0.
            If UsarCLS.CaixaFechamentoInsert(UsarCLS.ConexaoDadosLocal, txtDataAbertura.Text, txtOperadorAbertura.Text, _
                                             0, txtTroco.Text, txtPeriodo.Text, _
                                             txtDataFechamento.Text, txtOperadorFechamento.Text, _
                                             0, txtFechamento.Text, _
                                             0, 0, 0, UsarCLS.ConfigLoja, _
                                             UsarCLS.Config_Data_Movimento_ECF, False, False) = False Then
                Return False
            End If

            pbar.Position = 8
            Call FrmEvento()

            '  GRAVA ABERTURA PARA O DIA SEGUINTE

            If UsarCLS.CaixaFechamentoInsertAbertura(UsarCLS.ConexaoDadosLocal, txtDataFechamento.Text, txtOperadorFechamento.Text, txtFechamento.Text, UsarCLS.ConfigLoja) = False Then
                Return False
            End If

            pbar.Position = 10
            Call FrmEvento()

            If ComVZL = False Then
                ' Each row's displayed Total is converted with c_double and stored as Valor
                ' Apurado; tabelaAtualiza then persists the grid. With ComVZL True the operator's
                ' own values are kept.
                For indice = 0 To GridView2.RowCount - 1
                    GridView2.SetRowCellValue(indice, "Valor Apurado", c_double(GridView2.GetRowCellDisplayText(indice, "Total")))
                Next

                Call tabelaAtualiza()

            End If

            pbar.Position = 15
            Call FrmEvento()

            If concilia() = False Then
                Return False
            End If

            pbar.Position = 20
            Call FrmEvento()

            ' recebimento and diferenca run only when the financial control option is off; with it
            ' on, both are skipped.
            If UsarCLS.Config_Financeiro_Usar_Controle_Financeiro = False Then
                If recebimento() = False Then
                    Return False
                End If

                If diferenca() = False Then
                    Return False
                End If
            End If

            pbar.Position = 45
            Call FrmEvento()

            If UsarCLS.linkedValida(UsarCLS.ServidorDados, UsarCLS.ConexaoMDB) = False Then
                Return False
            End If

            pbar.Position = 50
            Call FrmEvento()

            ' When local stock lowering is enabled, products and then their compositions are
            ' lowered, reading from the local connection and writing to the main one.
            If UsarCLS.Config_Caixa_Baixar_Estoque_Local = True Then

                If UsarCLS.SelectProdutosParaBaixarEstoque(UsarCLS.ConexaoDadosLocal, UsarCLS.ConexaoDados, UsarCLS.ConfigLoja, False) = False Then
                    Return False
                End If

                If UsarCLS.SelectProdutosParaBaixarEstoqueCompo(UsarCLS.ConexaoDadosLocal, UsarCLS.ConexaoDados, UsarCLS.ConfigLoja, False) = False Then
                    Return False
                End If

            End If


            ' The local inventory table is emptied on every closing, before the optional inventory
            ' prompt below.
            If UsarCLS.DeletaRegistro(UsarCLS.ConexaoDadosLocal, "DELETE FROM [Inventario Local]", False) = False Then
                Return False
            End If


            ' The daily inventory prompt appears only when the config key holds "1"; any other
            ' value, including the default "0", skips it.
            If Util.ConfigFile.Ler("Inventario", "Fechamento Caixa", "0", UsarCLS.arqConfig) = "1" Then
                If MsgBox("Desejar fazer o lançamento do inventário diario agora ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, UsarCLS.paf_nome) = MsgBoxResult.Yes Then
                    ' Each returned row carries a register name plus the total row count, so
                    ' Retorno1 is the count and Retorno2 one register's name.
                    If UsarCLS.ProcuraCampoBD("Quantidade", "Nome Caixa", UsarCLS.ConexaoDadosLocal, "SELECT [Nome Caixa], (SELECT COUNT([Nome Caixa]) FROM [Caixas em Uso]) as [Quantidade] FROM [Caixas em Uso]", False) = False Then
                        Return False
                    End If

                    ' With two or more registers in use, for example a count of 2, the inventory
                    ' must be done elsewhere. The message is shown and the closing continues
                    ' without it.
                    If c_double(UsarCLS.Retorno1) > 1 Then
                        MsgBox("Existe outro caixa aberto além deste, o inventário diário terá que ser feito nele !", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, UsarCLS.paf_nome)
                    ElseIf UsarCLS.Retorno2 <> UCase(UsarCLS.ConsultaNomePC()) And c_double(UsarCLS.Retorno1) > 0 Then
                        MsgBox("Existe outro caixa aberto além deste, o inventário diário terá que ser feito nele !", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, UsarCLS.paf_nome)
                    Else
                        If TelaInventarioTouch() = False Then
                            ' If the inventory screen is abandoned, unfinished closing rows
                            ' (Finalizado = 0) are deleted before returning False; the delete's
                            ' own result is not checked.
                            UsarCLS.QueryExecuteBD(UsarCLS.ConexaoDadosLocal, "DELETE FROM [Fechamento de Caixa] WHERE [Finalizado] = 0", False)
                            Return False
                        End If
                    End If
                End If
            End If

            Call FrmEvento()

            ' Fixed folder that holds the printed closing text and receives its zip.
            Dim aqruivo_impressao_externo As String = "C:\Ms\SelleRioNet\Dados\Fechamentos\Impressos\"

            If UsarCLS.imprimeCaixa(UsarCLS.ConexaoDadosLocal, "CAIXA", UsarCLS.arqConfig, txtFechamento.Text, txtDataFechamento.Text, UsarCLS.CaixaNumero, UsarCLS.ConfigLoja, UsarCLS.Config_Caixa_Imprimir_Reduzido) = False Then
                Return False
            End If

            ' The zip name drops the last four characters of ArquivoTxtFechamentoZip and appends
            ' ".zip"; for example, "F123.txt" becomes "F123.zip". Once zipped, the plain file is
            ' deleted just below.
            If ZipaArquivo(AxActiveZip1, aqruivo_impressao_externo, Mid(UsarCLS.ArquivoTxtFechamentoZip, 1, Len(UsarCLS.ArquivoTxtFechamentoZip) - 4) & ".zip", aqruivo_impressao_externo, UsarCLS.ArquivoTxtFechamentoZip, ConfigSenhaZip) = False Then
                Return False
            End If

            If File.Exists(aqruivo_impressao_externo & UsarCLS.ArquivoTxtFechamentoZip) = True Then
                File.Delete(aqruivo_impressao_externo & UsarCLS.ArquivoTxtFechamentoZip)
            End If

            pbar.Position = 55
            Call FrmEvento()

            ' Fiscal printing happens only when there is ECF text to print.
            If UsarCLS.TextoCaixaECF <> "" Then
                ' In the listed states an X reading is taken first, except on the three models
                ' named, which skip it. A failed reading jumps to the same fallback used when the
                ' report itself fails.
                If UsarCLS.ConfigEstado = "MG" Or UsarCLS.ConfigEstado = "BA" Or UsarCLS.ConfigEstado = "SC" Or UsarCLS.ConfigEstado = "ES" Or UsarCLS.ConfigEstado = "AL" Then
                    Select Case UsarCLS.Config_Perifericos_Modelo_ECF
                        Case "DARUMA 345", "BEMATECH MP20", "BEMATECH RESTAURANTE"
                        Case Else
                            If UsarECF.LeituraXECF(UsarCLS.Config_Perifericos_Modelo_ECF, 0, UsarCLS.Config_Perifericos_Serie_ECF, UsarCLS.ComPAF, UsarCLS.ConfigEstado) = False Then
                                GoTo Problema
                            End If
                    End Select
                End If

                If UsarECF.ImprimeRelatorioGerencialECF(UsarCLS.Config_Perifericos_Modelo_ECF, UsarCLS.TextoCaixaECF, "FECH. DE CAIXA", UsarCLS.ConfigEstado, UsarCLS.ComPAF, UsarCLS.Config_Perifericos_Serie_ECF, UsarCLS.ConexaoDadosLocal, UsarCLS.Config_Data_Movimento_ECF, UsarCLS.CaixaNumero, UsarCLS.ConfigLoja, UsarCLS.Config_Perifericos_Numero_ECF, True) = False Then

Problema:
                    ' The fallback needs TemBNF to be True and the operator's consent. Otherwise
                    ' an error is shown and the closing stops.
                    If TemBNF() = False Then
                        MsgBox("Erro ao imprimir fechamento de caixa no ECF !", MsgBoxStyle.OkOnly Or MsgBoxStyle.Critical, "ECF")
                        Return False
                    End If

                    If MsgBox("Problemas com o ECF, deseja operar no modo emergencial e encaminhar o fechamento para uma impressora auxiliar ?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "ECF") = MsgBoxResult.No Then
                        MsgBox("Erro ao imprimir fechamento de caixa no ECF !", MsgBoxStyle.OkOnly Or MsgBoxStyle.Critical, "ECF")
                        Return False
                    End If

                    Dim nomeMaquinax As String = Util.Computador.nome
                    ' The destination machine comes from config and defaults to this computer. The
                    ' same name gives a local spool path; any other name gives that machine's
                    ' Spool share. The file name is this machine's name plus the number from
                    ' ControleImpressaoRetornaNumero plus ".txt".
                    Dim destinoMaquinax As String = Util.ConfigFile.Ler("IMPRESSORA CAIXA", "Maquina", nomeMaquinax, UsarCLS.arqConfig)
                    Dim nomeArquivox As String = UsarCLS.ControleImpressaoRetornaNumero(nomeMaquinax)
                    Dim arquivoEspecificox As String
                    If Trim(UCase(destinoMaquinax)) = Trim(UCase(nomeMaquinax)) Then
                        arquivoEspecificox = "C:\Ms\Spool\" & nomeMaquinax & nomeArquivox & ".txt"
                    Else
                        arquivoEspecificox = "\\" & destinoMaquinax & "\Spool\" & nomeMaquinax & nomeArquivox & ".txt"
                    End If

                    If UsarCLS.WriteFileIO(arquivoEspecificox, UsarCLS.TextoImpressaoPadrao, True) = False Then
                        Return False
                    End If

                End If

            End If

            pbar.Position = 60
            Call FrmEvento()

            ' The product audit is printed from the main connection. The block that follows
            ' repeats the fiscal-printer flow with the "GERAL" title and its own fallback.
            If UsarCLS.ImprimeAuditoriaProduto(UsarCLS.ConexaoDados, "CAIXA", UsarCLS.arqConfig, txtDataAbertura.Text, txtFechamento.Text, txtDataFechamento.Text, UsarCLS.CaixaNumero, UsarCLS.ConfigLoja) = False Then
                Return False
            End If

            If UsarCLS.TextoCaixaECF <> "" Then
                If UsarCLS.ConfigEstado = "MG" Or UsarCLS.ConfigEstado = "BA" Or UsarCLS.ConfigEstado = "SC" Or UsarCLS.ConfigEstado = "ES" Or UsarCLS.ConfigEstado = "AL" Then
                    Select Case UsarCLS.Config_Perifericos_Modelo_ECF
                        Case "DARUMA 345", "BEMATECH MP20", "BEMATECH RESTAURANTE"
                        Case Else
                            If UsarECF.LeituraXECF(UsarCLS.Config_Perifericos_Modelo_ECF, 0, UsarCLS.Config_Perifericos_Serie_ECF, UsarCLS.ComPAF, UsarCLS.ConfigEstado) = False Then
                                GoTo Problema2
                            End If
                    End Select
                End If

                If UsarECF.ImprimeRelatorioGerencialECF(UsarCLS.Config_Perifericos_Modelo_ECF, UsarCLS.TextoCaixaECF, "GERAL", UsarCLS.ConfigEstado, UsarCLS.ComPAF, UsarCLS.Config_Perifericos_Serie_ECF, UsarCLS.ConexaoDadosLocal, UsarCLS.Config_Data_Movimento_ECF, UsarCLS.CaixaNumero, UsarCLS.ConfigLoja, UsarCLS.Config_Perifericos_Numero_ECF, True) = False Then

Problema2:
                    If TemBNF() = False Then
                        MsgBox("Erro ao imprimir auditoria no ECF !", MsgBoxStyle.OkOnly Or MsgBoxStyle.Critical, "ECF")
                        Return False
                    End If

                    If MsgBox("Problemas com o ECF, deseja operar no modo emergencial e encaminhar a auditoria para uma impressora auxiliar ?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "ECF") = MsgBoxResult.No Then
                        MsgBox("Erro ao imprimir auditoria no ECF !", MsgBoxStyle.OkOnly Or MsgBoxStyle.Critical, "ECF")
                        Return False
                    End If

                    Dim nomeMaquina As String = Util.Computador.nome
                    Dim destinoMaquina As String = Util.ConfigFile.Ler("IMPRESSORA CAIXA", "Maquina", nomeMaquina, UsarCLS.arqConfig)
                    Dim arquivoEspecifico As String = Nullo
                    Dim horaAgora As String = UsarCLS.ControleImpressaoRetornaNumero(nomeMaquina)

                    If Trim(UCase(destinoMaquina)) = Trim(UCase(nomeMaquina)) Then
                        arquivoEspecifico = "C:\Ms\Spool\" & nomeMaquina & horaAgora & ".txt"
                    Else
                        arquivoEspecifico = "\\" & destinoMaquina & "\Spool\" & nomeMaquina & horaAgora & ".txt"
                    End If

                    If UsarCLS.WriteFileIO(arquivoEspecifico, UsarCLS.TextoImpressaoPadrao, True) = False Then
                        Return False
                    End If

                End If
            End If

            pbar.Position = 65
            Call FrmEvento()

            ' The external export runs only when its config key is "1", and it receives the
            ' opening date in both date arguments.
            If Util.ConfigFile.Ler("Microsiga", "Ativado", "0", UsarCLS.arqConfig) = "1" Then
                If UsarCLS.fileMicrosiga(UsarCLS.ConexaoDadosLocal, txtDataAbertura.Text, txtDataAbertura.Text, txtPeriodo.Text, txtFechamento.Text, txtCaixa.Text, True, UsarCLS.ConfigLoja, False) = False Then
                    Return False
                End If
            End If

            ' This is one of the few steps that shows its own message on failure before returning
            ' False.
            If UsarCLS.atualizaVisita(UsarCLS.ConexaoDadosLocal, UsarCLS.ConexaoDados, txtDataAbertura.Text, False) = False Then
                MsgBox("Erro ao atualizar a ultima visita do cliente !", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, UsarCLS.paf_nome)
                Return False
            End If

            ' Movement tables are copied under the new closing number and then packaged for
            ' sending. The register's tables are deleted only after both succeed, since any
            ' earlier False returns first.
            If UsarCLS.TabelasMovimentoInsertALL(txtFechamento.Text, False, UsarCLS.CaixaNumero, UsarCLS.ConexaoDadosLocal, UsarCLS.ConexaoDados, UsarCLS.ConfigCxUnificado) = False Then
                Return False
            End If

            pbar.Position = 70
            Call FrmEvento()

            If GerarEnvioCaixa(AxActiveZip1, UsarCLS.ConfigLoja, UsarCLS.CaixaNumero, txtDataAbertura.Text, txtFechamento.Text, txtPeriodo.Text) = False Then
                Return False
            End If

            pbar.Position = 75
            Call FrmEvento()

            If UsarCLS.TabelasCaixaDelete(UsarCLS.CaixaNumero, UsarCLS.ConexaoDadosLocal, UsarCLS.ConexaoDados, False, UsarCLS.ConfigCxUnificado, txtFechamento.Text, UsarCLS.ConfigLoja) = False Then
                Return False
            End If

            pbar.Position = 80
            Call FrmEvento()

            ' Records the closing as finalized for this register and opening date.
            If UsarCLS.CaixaFinalizaInsert(UsarCLS.ConexaoDadosLocal, txtDataAbertura.Text, txtFechamento.Text, UsarCLS.CaixaNumero) = False Then
                Return False
            End If

            pbar.Position = 85
            Call FrmEvento()

            ' Success is flagged here. The steps below ignore most of their own failures, and none
            ' of them returns False.
            FechouCaixaSucesso = True
            UsarCLS.SegurancaExecucaoAdiciona(retornoSeguranca)

            pbar.Position = 90
            Application.DoEvents()

            If Licenca_DiretorioSite <> "" And UsarCLS.Config_Caixa_Fechamento_Arquivo_FTP = True Then

                ' The external sender runs only with a licence directory and the FTP option on.
                ' The True argument makes this call wait until the program exits.
                Shell("C:\Ms\SelleRioNet\EnviaCaixasNet.exe", AppWinStyle.NormalFocus, True)

            End If


            pbar.Position = 95
            Application.DoEvents()

            ' Network mode is restored on success; Finally repeats the call harmlessly.
            Call mudaRede(True)

            ' Both results are discarded: a failure to mark the register in use or to resend live
            ' data does not undo the closing.
            If UsarCLS.ColocaCaixaemUSO(True, False, UsarCLS.CaixaNumero, "", "") = False Then
            End If

            If UsarCLS.TableLiveReenvio(UsarCLS.ConexaoDados, UsarCLS.ConfigCxUnificado, True, False) = False Then
            End If

            ' Gera Z se estiver ligado essa opção via parametro
            If UsarCLS.UsandoECF = True And UsarCLS.Config_Perifericos_EmitirZ_Fechamento_Caixa = True Then
                ' The Z reduction needs two confirmations, both defaulting to No. On success the
                ' ECF movement date moves one day forward, for example from the 10th to the 11th.
                If MsgBox("Deseja efetuar a Redução Z deste ECF ?", vbYesNo + vbQuestion + vbDefaultButton2, UsarCLS.paf_nome) = vbYes Then
                    If MsgBox("Deseja REALMENTE efetuar a Redução Z deste ECF ?" & vbCr & "(COM ESTE PROCEDIMENTO O ECF FICARÁ BLOQUEADO ATÉ O PRÓXIMO DIA FISCAL !)", vbYesNo + vbQuestion + vbDefaultButton2, UsarCLS.paf_nome) = vbYes Then
                        If UsarECF.EmiteValidaZ(UsarCLS.Config_Perifericos_Modelo_ECF, UsarCLS.ConfigEstado, UsarCLS.CHora2(Now), UsarCLS.ConexaoDados, UsarCLS.ConsultaNomePC(), UsarCLS.ConfigLoja, UsarCLS.Config_Perifericos_Serie_ECF, UsarCLS.Config_Perifericos_Checar_Venda_Bruta, UsarCLS.Config_Perifericos_Imprimir_Conferencia_Produtos, UsarCLS.Config_Vendas_Regime_Especial, UsarCLS.Config_Vendas_Cobrar_Fracoes_Pelo_Preco_Maior, UsarCLS.ConexaoDadosLocal, True, UsarCLS.TerminalNumero, UsarCLS.CaixaNumero, UsarCLS.ComPAF, UsarCLS.Config_Data_Movimento_ECF, UsarCLS.Config_Perifericos_Numero_ECF, UsarCLS.ConfigUsuarioNome) = True Then
                            UsarCLS.Config_Data_Movimento_ECF = DateAdd(DateInterval.Day, 1, UsarCLS.Config_Data_Movimento_ECF)
                        Else
                            ' A failure shows a message only when the printer layer reports an
                            ' error other than "SEM ERRO".
                            If UsarECF.RetornoErro <> "SEM ERRO" Then
                                MsgBox("Erro ao efetuar a redução Z !", MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, UsarCLS.paf_nome)
                            End If
                        End If
                    End If
                End If
            End If
            ' FIM

            pbar.Position = 100

            Call FrmEvento()

            ' The updater is told the register closed only when an updater request is configured.
            If UsarCLS.REQAtualizador <> "" Then
                Call CampoLeUpdater(True, "CAIXA FECHADO")
            End If

            ' The form closes before returning True; Finally still runs afterward and restores the
            ' controls on the closed form.
            Me.Close()

            Return True

        Catch ex As System.Exception

            ' After the message the function ends without a Return, so it yields False by default.
            MsgBox(ex.Message)

        Finally


            ' Runs on every path, including returns made before mudaRede(False). The in-process
            ' mark is cleared only when this call set it.
            Call mudaRede(True)
            If marcouProcesso = True Then
                UsarCLS.ProcessoCaixasEmUso(UsarCLS.ConexaoDados, UsarCLS.CaixaNumero, False, False)
            End If

            ' These restorations mirror the hiding and locking done before the first database
            ' write, so the form is usable again after any early return.
            PwRespostaTEF.Visible = False
            pbar.Visible = False
            Cursor = Cursors.Default
            Me.Enabled = True


            PwbOperaçoes.Visible = True
            PwbFim.Visible = True

            Call FrmEvento()

        End Try


    End Function



End Class
