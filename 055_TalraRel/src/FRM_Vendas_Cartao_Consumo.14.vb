' Runs menu actions of a sales form that keeps its working state in form-level fields and in the
' shared UsarCLS, UsarTEF and UsarECF objects. Verifica_Produto cuts a product code and a quantity
' out of fixed positions in the scanned input and fills the Armazena* fields from a
' stored-procedure lookup. ConferenciaMenuProduto enters a table or card, builds its check text
' and prints it as a gerencial report on the ECF. The TEF flows run in a fixed order: Bloqueia
' hides the menus, the Verifica* function drives the TEF files and prints and confirms the
' receipt, and Desbloqueia restores the menus. Most click handlers swallow exceptions and send
' focus back to txtInputDado.
Imports System.IO
Imports System.Web
Imports System.Web.HttpUtility
Imports System.Web.UI.Page
Imports System.Data.OleDb

Imports DevExpress
Imports DevExpress.XtraEditors
Imports DevExpress.Utils

Imports ClassesSelleRioNet
Imports NitgenNBioBSPCOM
Imports TalraRel.FuncoesDados.ConsultaMovimentoNaoEncerrado

Imports LF_Library
Imports System.Threading

Partial Public Class FRM_Vendas_Cartao_Consumo
    Inherits DevExpress.XtraEditors.XtraForm

#Region " Windows Form Designer generated code "

    ' Membros
#End Region

#Region "Portaria"

    ''' <summary>
    ''' Any exception from TelaPortaria is ignored, and the Finally block clears and refocuses the
    ''' input whether or not the screen opened.
    ''' </summary>
    Private Sub PbMenuCadastro_Portaria_Click( _
		ByVal sender As System.Object, _
		ByVal e As System.EventArgs _
	) Handles PbMenuCadastro_Portaria.Click

        Try
            TelaPortaria()
        Catch ex As Exception
        Finally
            LimpaeFoco(txtInputDado, True)
        End Try

    End Sub

    Private Sub PbMenuProcura_Portaria_Click( _
		ByVal sender As System.Object, _
		ByVal e As System.EventArgs _
	) Handles PbMenuProcura_Portaria.Click

        Try
            TelaProcuraCartaoPortaria()
        Catch ex As Exception
        Finally
            LimpaeFoco(txtInputDado, True)
        End Try

    End Sub
    ''' <summary>
    ''' Opens TelaBloquearCartao with an empty argument, ignores any error, and always refocuses the
    ''' input afterwards.
    ''' </summary>
    Private Sub Button3_Click_1(ByVal sender As System.Object, ByVal e As EventArgs)
        Try
            TelaBloquearCartao("")
        Catch ex As Exception
        Finally
            LimpaeFoco(txtInputDado, True)
        End Try
    End Sub
#End Region

#Region " Rotina de verificação do produto"

    ''' <summary>
    ''' Returns True only when the code read from txtInputDado matches a product and a quantity has
    ''' been formatted. A failed lookup or an empty product name clears ArmazenaProduto and the
    ''' display and returns False.
    ''' </summary>
    Private Function Verifica_Produto() _
    As Boolean

        Verifica_Produto = False

        UsarCLS.RotinaErro = "Verifica_Produto"

        Dim Ocodigo As String
        Dim OQuantidade As String

        Try

            ' The scale brand sets where the code and quantity sit in the label. FILIZOLA, TOLEDO
            ' and any other brand use characters 3–7 for the code and 8–12 for the quantity. URANO
            ' uses 3–6 and 7–12. Example: "2012345001500" under TOLEDO gives code "12345" and
            ' quantity "00150".
            Select Case UsarCLS.Config_Perifericos_Etiqueta_Balanca

                Case "FILIZOLA", "TOLEDO"
                    Ocodigo = (Mid(txtInputDado.Text, 3, 5))
                    OQuantidade = (Mid(txtInputDado.Text, 8, 5))

                Case "URANO"
                    Ocodigo = (Mid(txtInputDado.Text, 3, 4))
                    OQuantidade = (Mid(txtInputDado.Text, 7, 6))

                Case Else
                    Ocodigo = (Mid(txtInputDado.Text, 3, 5))
                    OQuantidade = (Mid(txtInputDado.Text, 8, 5))

            End Select

            Try

                ' Looks up the product by code and the current store. The code below reads
                ' Retorno1 as the name, Retorno2 as the weighable flag, Retorno3 as the maximum
                ' quantity, Retorno4 as credits, Retorno5 as the price and Retorno6 as the
                ' fractional-sale flag, in the order the field names are listed.
                UsarCLS.ProcuraCampos("Nome Produto", _
                               "Pesável", "Quantidade Venda", _
                               "Créditos", "Preço Venda", _
                               "Permitir Venda Fracionada", _
                               "", _
                               "", "", "", _
                                ConexaoFuncoesDados, _
                               "Execute Produto_Seleciona_Dados_Venda " & _
                                FuncoesDados.Formata_Texto_Dados(Ocodigo) & _
                                    "," & Formata_Numerico_Dados(UsarCLS.ConfigLoja), False)

            Catch ex As Exception

                ' A lookup that throws is handled like a product that was not found: the name and
                ' display are blanked and the function returns False.
                ArmazenaProduto = ""
                PBExibicao.Text = ArmazenaProduto

                Exit Function

            End Try

            ' An empty first return value means no product matched the code.
            If UsarCLS.Retorno1 = "" Then

                ArmazenaProduto = ""
                PBExibicao.Text = ArmazenaProduto

                Exit Function

            End If

            ' Val drops leading zeros, so code "00123" is stored as 123.
            ArmazenaCodigo = Val(Ocodigo)
            ArmazenaProduto = UsarCLS.Retorno1
            PBExibicao.Text = ArmazenaProduto
            ' CType throws if the returned flag text cannot convert to Boolean. The outer Catch
            ' then logs the error and the function stays False.
            ArmazenaPesavel = CType(UsarCLS.Retorno2, Boolean)
            ArmazenaQtdeMaxima = UsarCLS.Retorno3
            ArmazenaPromotor = UsarCLS.Retorno4
            ArmazenaPreco = UsarCLS.Retorno5
            ArmazenaPermitirVendaFracionada = CType(UsarCLS.Retorno6, Boolean)

            ' For weighable items the last three digits are grams, so a comma goes in three places
            ' from the right. For example, "00150" (length 5) becomes "00,150", and URANO's six
            ' digits "001500" become "001,500".
            If ArmazenaPesavel Then

                Select Case Len(OQuantidade)

                    Case 4
                        ArmazenaQuantidade = Mid(OQuantidade, 1, 1) & "," & Mid(OQuantidade, 2, 3)
                    Case 5
                        ArmazenaQuantidade = Mid(OQuantidade, 1, 2) & "," & Mid(OQuantidade, 3, 3)
                    Case 6
                        ArmazenaQuantidade = Mid(OQuantidade, 1, 3) & "," & Mid(OQuantidade, 4, 3)
                End Select
            Else
                ' For items that are not weighed, the digits are a unit count and pass unchanged
                ' to FormataQTDE, for example "00002".
                ArmazenaQuantidade = OQuantidade
            End If

            ArmazenaQuantidade = UsarCLS.FormataQTDE(ArmazenaQuantidade)

            Verifica_Produto = True

        Catch ex As Exception

            ' The error is shown and logged, and the function returns False.
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)

        End Try

    End Function

#End Region

#Region "Conferência de Mesa"

    Private Sub PbMenuConferenciaMesa_Click( _
        ByVal sender As System.Object, _
        ByVal e As System.EventArgs) Handles PbMenuConferenciaMesa.Click

        Try
            ConferenciaMenuProduto()
        Catch
        End Try

    End Sub

    ''' <summary>
    ''' Runs the F1 table/card check. It returns True once the check has printed, or once the
    ''' operator accepts emergency mode after a print failure. Any validation or print failure
    ''' returns False.
    ''' </summary>
    Private Function ConferenciaMenuProduto() As Boolean

        Dim FezEntretanto As Boolean = False

        Try

            ' The F1 shortcut is removed while the check runs and restored in Finally, so every
            ' exit path gives F1 back.
            PbMenuConferenciaMesa.Shortcut = Shortcut.None

            txtInputDado.Enabled = False

            'VERIFICA SE ESTÁ EM DIGITAÇÃO
            If Not ValidaEmDigitacao(False) Then
                ' Stops if the typing-state check fails. The Finally block still runs.
                Return False
            End If

            'VERIFICA SE A SENHA ESTÁ EM BRANCO
            If txtInputDado.Text = "" Then

                ' An empty input means no table or card number was typed, so nothing is checked.
                Return False
            End If

            'VERIFICA ENTRADA NA MESA
            If Not EntraNaMesa(True, False) Then
                ' If the table or card cannot be entered, FezEntretanto stays False, so Finally
                ' does not call FrmErase.
                Return False
            End If
            ' From here on, every exit path releases the table through FrmErase in Finally.
            FezEntretanto = True

            'LIMPA STRING DE IMPRESSÃO
            UsarCLS.TextoCaixaECF = VazioTxt

            'Verifica e o situação ta mesa

            If UCase(UsarCLS.FrmVenda) = UCase("Mesa") Then


                'IMPRIME DETALHES DA CONFERENCIA NO ECF SE HOUVER NECESSIDADE
                If Not UsarCLS.ConferenciaF1Mesa(UsarCLS.ConexaoDados, _
                                                "CAIXA", _
                                                "C:\Ms\Sellerionet\Sellerionet.ini", _
                                                txtInputDado.Text, _
                                                UsarCLS.FrmVenda, _
                                                UsarCLS.TerminalNumero, _
                                                (ECF_OK), _
                                                UsarCLS.Config_Perifericos_Modelo_ECF _
                                                            ) Then
                    Return False
                End If


            Else

                ' In card mode the consumption difference must be computed first, because
                ' ConferenciaF1Cartao receives ValorComplementoConsumo.
                If ObterDiferencaConsumo(ListaAgrupadas, txtServico.Text) = False Then
                    Return False
                End If
                'IMPRIME DETALHES DA CONFERENCIA NO ECF SE HOUVER NECESSIDADE

                If Not UsarCLS.ConferenciaF1Cartao(UsarCLS.ConexaoDados, _
                                                  "CAIXA", _
                                                  "C:\Ms\Sellerionet\Sellerionet.ini", _
                                                  txtInputDado.Text, ValorComplementoConsumo, _
                                                  ECF_OK, _
                                                  UsarCLS.Config_Perifericos_Modelo_ECF _
                                              ) Then

                    Return False
                End If

                'VERIFICA SE EXISTEM DADOS PARA IMPRESSÃO DO ECF
            End If

            ' The gerencial report prints only if the check routine left text in TextoCaixaECF.
            If UsarCLS.TextoCaixaECF <> "" Then

                'IMPRIME GERENCIAL COM IMPRESSORA EMULADA
                If UsarECF.ImprimeRelatorioGerencialECF( _
                                    UsarCLS.Config_Perifericos_Modelo_ECF, _
                                    UsarCLS.TextoCaixaECF, _
                                    "CONFER. DE MESA", _
                                    UsarCLS.ConfigEstado, _
                                    UsarCLS.ComPAF, _
                                    UsarCLS.Config_Perifericos_Serie_ECF, _
                                    UsarCLS.ConexaoDadosLocal, _
                                    UsarCLS.Config_Data_Movimento_ECF, _
                                    UsarCLS.CaixaNumero, _
                                    UsarCLS.ConfigLoja, _
                                    UsarCLS.Config_Perifericos_Numero_ECF, True) = True Then

                    ' A successful print records the ECF as working and shows the alert form.
                    ECF_OK = True

                    frmAlerta()

                Else

                    ' After a print failure, TemBNF decides what happens next. If True, the ECF is
                    ' marked down and the operator may continue in emergency mode. Otherwise an
                    ' error message ends the check with False.
                    If TemBNF() Then
                        ECF_OK = False
                    Else

                        MsgBox("Erro ao imprimir conferência no ECF !", _
                               MsgBoxStyle.Critical, "ECF")

                        Return False
                    End If

                    ' Answering Yes falls through to Return True with ECF_OK left False.
                    If MsgBox("Problemas com o ECF, deseja operar" & _
                       " no modo emergencial ?" & vbCr & vbCr & _
                       "Caso escolha sim, não esqueça de anotar " & _
                       "os documentos emitidos no seu livro RUDFTO !", _
                        MsgBoxStyle.YesNo + MsgBoxStyle.Question, "ECF") = MsgBoxResult.No Then

                        Return False
                    End If

                End If
            End If

            Return True

        Catch ex As Exception

            ' The exception message is shown and the function returns its default False. Finally
            ' still releases the table and restores F1.
            MsgBox(ex.Message)

        Finally

            If FezEntretanto Then

                FrmErase( _
                    txtMesa.Text, _
                    UsarCLS.TerminalNumero)

            End If

            LimpaeFoco(txtInputDado, False)

            PbMenuConferenciaMesa.Shortcut = Shortcut.F1
        End Try

    End Function

#End Region

#Region " Rotina de TEF"

    ''' <summary>
    ''' Puts the screen in TEF mode. It shows the waiting message, hides and disables all seven
    ''' menus and the input, and sets TefAtivado. DoEvents repaints the screen before the blocking
    ''' TEF wait begins.
    ''' </summary>
    Private Sub Bloqueia()

        Try

            PwRespostaTEF.Text = "Aguardando resposta..."
            PwRespostaTEF.Visible = True

            PbMenuOperacoes.Visible = False
            PbMenuFiscal.Visible = False
            PbMenuCaixa.Visible = False
            PbMenuAssinadas.Visible = False
            PbMenuCadastros.Visible = False
            PbMenuConfiguracoes.Visible = False
            PbMenuFim.Visible = False

            PbMenuOperacoes.Enabled = False
            PbMenuFiscal.Enabled = False
            PbMenuCaixa.Enabled = False
            PbMenuAssinadas.Enabled = False
            PbMenuCadastros.Enabled = False
            PbMenuConfiguracoes.Enabled = False
            PbMenuFim.Enabled = False

            txtInputDado.Enabled = False

            TefAtivado = True

            Application.DoEvents()

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Undoes Bloqueia's menu and input changes. It does not hide PwRespostaTEF or clear
    ''' TefAtivado, so callers reset those themselves.
    ''' </summary>
    Private Sub Desbloqueia()

        Try

            PbMenuOperacoes.Visible = True
            PbMenuFiscal.Visible = True
            PbMenuCaixa.Visible = True
            PbMenuAssinadas.Visible = True
            PbMenuCadastros.Visible = True
            PbMenuConfiguracoes.Visible = True
            PbMenuFim.Visible = True

            PbMenuOperacoes.Enabled = True
            PbMenuFiscal.Enabled = True
            PbMenuCaixa.Enabled = True
            PbMenuAssinadas.Enabled = True
            PbMenuCadastros.Enabled = True
            PbMenuConfiguracoes.Enabled = True
            PbMenuFim.Enabled = True

            txtInputDado.Enabled = True

            Me.Focus()

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Runs one administrative TEF operation. On failure it shows any negative response, restores
    ''' the menus and clears the TEF flags. On success VerificaTEFADM has already unblocked the
    ''' screen, so only the message panel and flag are reset here.
    ''' </summary>
    Private Sub MenuTEFADM(ByVal TipoTef As String)
        Try

            TefAtivado = True

            Bloqueia()

            If Not VerificaTEFADM(TipoTef) Then

                ' Resposta_Negativa_TEF is cleared at the start of VerificaTEFADM, so any text
                ' here came from this run.
                If UsarTEF.Resposta_Negativa_TEF <> "" Then
                    FrmEvento()
                    Me.Focus()
                    focoAplicativo("SelleRioNet")
                    MsgBox(UsarTEF.Resposta_Negativa_TEF, MsgBoxStyle.Information, "TEF")
                End If

                FrmEvento()
                Me.Focus()
                focoAplicativo("SelleRioNet")

                Desbloqueia()
                PwRespostaTEF.Visible = False
                TefAtivado = False
                txtInputDado.Focus()

            Else

                FrmEvento()
                Me.Focus()
                focoAplicativo("SelleRioNet")

                txtInputDado.Focus()
                TefAtivado = False
                PwRespostaTEF.Visible = False
            End If

        Catch ex As Exception

            MsgBox(ex.Message)

        End Try
    End Sub

    Private Sub PbMenuTEFADMGP_Click( _
		ByVal sender As System.Object, _
		ByVal e As System.EventArgs _
	) Handles PbMenuTEFADMGP.Click

        Try
            MenuTEFADM("GPDiscado")
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' The parameter has no declared type and is passed straight to VerificaTEFCancelamento. The
    ''' modal dialog runs first. The TEF flow continues only if Cancela_Cupom_COO is non-empty after
    ''' the dialog closes, and the other Cancela_Cupom_* values are then used for the cancellation.
    ''' </summary>
    Private Sub MenuTefCancelamento(ByVal TipoTef)
        Try

            Dim Cancela_TEF As New FRM_TEF_Cancelamento

            Cancela_TEF.ShowDialog()
            Cancela_TEF.Dispose()

            If Cancela_Cupom_COO = "" Then

                txtInputDado.Focus()

                Exit Sub

            End If

            TefAtivado = True

            Bloqueia()

            If Not VerificaTEFCancelamento(TipoTef) Then

                If UsarTEF.Resposta_Negativa_TEF <> "" Then
                    FrmEvento()
                    Me.Focus()
                    focoAplicativo("SelleRioNet")
                    MsgBox(UsarTEF.Resposta_Negativa_TEF, MsgBoxStyle.Information, "TEF")
                End If

                FrmEvento()
                Me.Focus()
                focoAplicativo("SelleRioNet")

                Desbloqueia()
                PwRespostaTEF.Visible = False
                TefAtivado = False
                txtInputDado.Focus()

            Else
                ' Desbloqueia is not called here because VerificaTEFCancelamento already calls it
                ' on its success path.
                PwRespostaTEF.Visible = False
                txtInputDado.Focus()
                TefAtivado = False
            End If

        Catch ex As Exception

            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)

        End Try
    End Sub

    Private Sub PbMenuTEFCancelamentoGP_Click( _
		ByVal sender As System.Object, _
		ByVal e As System.EventArgs _
	) Handles PbMenuTEFCancelamentoGP.Click

        Try
            MenuTefCancelamento("GPDiscado")
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Cancels a TEF transaction in fixed steps. It clears the TEF files, waits for the GP, sends
    ''' the cancel request, checks and records the response, prints the receipt on the ECF, and then
    ''' confirms it or reports it as not confirmed. Every failing step unblocks the screen and
    ''' returns False.
    ''' </summary>
    Public Function VerificaTEFCancelamento( _
    ByVal TipoTef As String) As Boolean

        VerificaTEFCancelamento = False

        Try

            Application.DoEvents()

            UsarTEF.Limpa_Arquivos_TEF(TipoTef)

            ' Same wait as in VerificaTEFADM. Or evaluates both sides, so Verifica_GP_Ativo is
            ' called on every pass, with a short pause that lets the screen repaint.
            Do Until UsarTEF.Verifica_GP_Ativo(TipoTef) Or (InStr(UCase(UsarTEF.Aplicativo_TEF), "SITEF") <> 0)
                Application.DoEvents()
                System.Threading.Thread.Sleep(100)
            Loop

            ' CDec throws if Cancela_Cupom_Valor is not numeric. The Catch then logs the error and
            ' the function returns False.
            If Not UsarTEF.Funcao_Cancela_TEF(CDec(Cancela_Cupom_Valor), _
                Cancela_Cupom_COO, _
                Cancela_Cupom_ADM, _
                Cancela_Cupom_NSU, _
                Cancela_Cupom_Data, _
                Cancela_Cupom_Hora, _
                TipoTef) Then

                Call Desbloqueia()
                txtInputDado.Focus()
                Exit Function

            End If

            ' The response must be read successfully before it is recorded by Grava_Tef. Either
            ' failure clears the TEF files so the next operation starts clean.
            If Not UsarTEF.Verifica_TEF(TipoTef) Then

                UsarTEF.Limpa_Arquivos_TEF(TipoTef)
                Call Desbloqueia()
                txtInputDado.Focus()
                Exit Function

            End If

            If Not UsarTEF.Grava_Tef(TipoTef) Then

                UsarTEF.Limpa_Arquivos_TEF(TipoTef)
                Call Desbloqueia()
                txtInputDado.Focus()
                Exit Function

            End If

            FrmEvento()
            Me.Focus()
            focoAplicativo("SelleRioNet")

            ' A rejected administrative response clears the files, restores the screen and returns
            ' False without printing.
            If UsarTEF.Verifica_Resposta_ADM(TipoTef) Then

                PwRespostaTEF.Text = UsarTEF.MensagemClienteTEF
                Application.DoEvents()

                ' Trata arquivo texto TEF. PV,CHEQUE,GRUPO,VENCTO,VALOR

                UsarTEF.CaminhoTEF(TipoTef)

                'Em caso de falha na impressao do ECF, solicita cancelamento da 
                'transacao TEF e nao emissão do cupom

                If UsarECF.ImprimeTEFADMECF( _
                    UsarCLS.Config_Perifericos_Modelo_ECF, _
                    UsarTEF.Config_Caminho_TEF & UsarTEF.Config_TEF_RESP & "\intpos." & UsarTEF.Terminal_TEF, _
                    UsarTEF.Config_Vias_TEF, UsarCLS.CaixaNumero, _
                    UsarCLS.ComPAF, UsarCLS.ConexaoDadosLocal, _
                    UsarCLS.Config_Perifericos_Serie_ECF, _
                    UsarCLS.Config_Data_Movimento_ECF, UsarCLS.ConfigLoja, _
                    UsarCLS.Config_Perifericos_Numero_ECF) = False Then

                    ' The receipt is the intpos file named after the TEF terminal in the response
                    ' folder. It is deleted after a failed print before Nao_Confirma_TEF runs, and
                    ' the cancellation ends without Confirma_TEF.
                    If My.Computer.FileSystem.FileExists(UsarTEF.Config_Caminho_TEF & UsarTEF.Config_TEF_RESP & "\intpos." & UsarTEF.Terminal_TEF) Then
                        Kill(UsarTEF.Config_Caminho_TEF & UsarTEF.Config_TEF_RESP & "\intpos." & UsarTEF.Terminal_TEF)
                    End If

                    UsarTEF.Nao_Confirma_TEF(TipoTef, "", "")
                    UsarTEF.Limpa_Arquivos_TEF(TipoTef)
                    Desbloqueia()
                    txtInputDado.Focus()
                    Exit Function

                End If

                ' A half-second pause separates the receipt print from the confirmation.
                System.Threading.Thread.Sleep(500)

                ' The transaction is confirmed only after the receipt printed, so an unprinted
                ' cancellation is never confirmed.
                UsarTEF.Confirma_TEF(True, TipoTef, "", "")

            Else

                UsarTEF.Limpa_Arquivos_TEF(TipoTef)
                FrmEvento()

                Me.Focus()

                focoAplicativo("SelleRioNet")

                Desbloqueia()
                txtInputDado.Focus()
                Exit Function

            End If

            ' This is the shared cleanup on success: the files are cleared, the screen is restored
            ' and the function returns True.
            UsarTEF.Limpa_Arquivos_TEF(TipoTef)
            Desbloqueia()
            PwRespostaTEF.Visible = False
            txtInputDado.Focus()
            VerificaTEFCancelamento = True

        Catch ex As Exception

            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)

        End Try

    End Function

    Private Sub PbMenuTEFADMHipercard_Click( _
		ByVal sender As System.Object, _
		ByVal e As System.EventArgs _
	) Handles PbMenuTEFADMHipercard.Click

        Try
            MenuTEFADM("Hipercard")
        Catch ex As Exception
        End Try

    End Sub

    Private Sub PbMenuTEFCancelamentoHipercard_Click( _
		ByVal sender As System.Object, _
		ByVal e As System.EventArgs _
	) Handles PbMenuTEFCancelamentoHipercard.Click

        Try
            MenuTefCancelamento("Hipercard")
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Same sequence as the cancel flow, but Funcao_ADM_TEF starts an administrative operation.
    ''' Resposta_Negativa_TEF is reset first so MenuTEFADM shows only this run's rejection.
    ''' </summary>
    Private Function VerificaTEFADM(ByVal TipoTef As String) As Boolean

        VerificaTEFADM = False

        UsarTEF.Resposta_Negativa_TEF = Nullo

        Try

            Application.DoEvents()

            UsarTEF.Limpa_Arquivos_TEF(TipoTef)

            ' This loop pauses between checks and lets the screen repaint. It exits only when
            ' Verifica_GP_Ativo returns True or Aplicativo_TEF contains "SITEF" in any letter case.
            Do Until UsarTEF.Verifica_GP_Ativo(TipoTef) OrElse (InStr(UCase(UsarTEF.Aplicativo_TEF), "SITEF") <> 0)
                Application.DoEvents()
                System.Threading.Thread.Sleep(100)
            Loop

            ' If the TEF function cannot be started, the screen is unblocked without clearing
            ' files and the function returns False.
            If Not UsarTEF.Funcao_ADM_TEF(TipoTef) Then

                Call Desbloqueia()
                txtInputDado.Focus()
                Exit Function

            End If

            If Not UsarTEF.Verifica_TEF(TipoTef) Then

                UsarTEF.Limpa_Arquivos_TEF(TipoTef)
                Call Desbloqueia()
                txtInputDado.Focus()
                Exit Function

            End If

            If Not UsarTEF.Grava_Tef(TipoTef) Then

                ' As in the cancel flow, a failed Grava_Tef here clears the TEF files before
                ' unblocking.
                UsarTEF.Limpa_Arquivos_TEF(TipoTef)
                Call Desbloqueia()
                txtInputDado.Focus()
                Exit Function

            End If

            FrmEvento()
            Me.Focus()
            focoAplicativo("SelleRioNet")

            If UsarTEF.Verifica_Resposta_ADM(TipoTef) Then

                PwRespostaTEF.Text = UsarTEF.MensagemClienteTEF
                Application.DoEvents()

                UsarTEF.CaminhoTEF(TipoTef)

                ' Trata arquivo texto TEF. PV,CHEQUE,GRUPO,VENCTO,VALOR

                'Em caso de falha na impressao do ECF, solicita cancelamento da 
                'transacao TEF e nao emissão do cupom

                If UsarECF.ImprimeTEFADMECF(UsarCLS.Config_Perifericos_Modelo_ECF, _
                            UsarTEF.Config_Caminho_TEF & UsarTEF.Config_TEF_RESP & "\intpos." & UsarTEF.Terminal_TEF, _
                            UsarTEF.Config_Vias_TEF, UsarCLS.CaixaNumero, UsarCLS.ComPAF, UsarCLS.ConexaoDadosLocal, _
                            UsarCLS.Config_Perifericos_Serie_ECF, UsarCLS.Config_Data_Movimento_ECF, UsarCLS.ConfigLoja, _
                            UsarCLS.Config_Perifericos_Numero_ECF) = False Then

                    ' Unlike the cancel flow, a print failure here does not exit. After
                    ' Nao_Confirma_TEF, execution reaches the common cleanup and the function
                    ' returns True.
                    If File.Exists(UsarTEF.Config_Caminho_TEF & UsarTEF.Config_TEF_RESP & "\intpos." & UsarTEF.Terminal_TEF) Then
                        Kill(UsarTEF.Config_Caminho_TEF & UsarTEF.Config_TEF_RESP & "\intpos." & UsarTEF.Terminal_TEF)
                    End If

                    UsarTEF.Nao_Confirma_TEF(TipoTef, "", "")

                Else

                    ' Confirmation follows the print with no pause here.
                    UsarTEF.Confirma_TEF(True, TipoTef, "", "")

                End If

            Else

                ' A rejected response clears the files, restores focus and the menus, and returns
                ' False.
                UsarTEF.Limpa_Arquivos_TEF(TipoTef)

                FrmEvento()

                Me.Focus()

                focoAplicativo("SelleRioNet")

                Desbloqueia()
                txtInputDado.Focus()
                Exit Function

            End If

            ' Both print outcomes end here: files are cleared, the screen is unblocked, the
            ' message panel is hidden and the function returns True.
            UsarTEF.Limpa_Arquivos_TEF(TipoTef)
            Desbloqueia()
            PwRespostaTEF.Visible = False
            txtInputDado.Focus()
            VerificaTEFADM = True

        Catch ex As Exception

            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)

        End Try

    End Function

#End Region

#Region " Rotina de troca de programa "

    ''' <summary>
    ''' Errors from EscolhePrograma are ignored.
    ''' </summary>
    Private Sub PbMenuSelecionaPrograma_Click( _
        ByVal sender As System.Object, _
        ByVal e As System.EventArgs) Handles PbMenuSelecionaPrograma.Click


        Try
            EscolhePrograma()
        Catch ex As Exception
        End Try

    End Sub

#End Region

End Class
