' Menu actions for a delivery-sales form: TEF administrative and cancellation runs, switching
' between ECF and NFD mode, and opening the registration and viewing screens. Both TEF functions
' follow one sequence. They clear the exchange files, wait for the TEF manager, send the request,
' check and record the response, then print it through UsarECF and confirm or reject it. Most menu
' handlers first pass ValidaEmDigitacao, disable txtInputDado while the child screen is open, then
' restore it with LimpaeFoco. State is shared through UsarTEF, UsarECF and UsarCLS, and through
' form fields such as ECF_OK, the Licenca_ flags and PBOperacoes.Text.
Imports System.data
Imports System.Data.SqlClient
Imports System.IO
Imports System.Security.Cryptography
Imports System.Web.Mail
Imports Microsoft.VisualBasic
Imports System.Threading
Imports SegurancaSelleRio.Crypto
Imports MisterNetECF.RetornoStatus

Partial Public Class FRM_Vendas_Entrega
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Returns True only when it reaches the end of the Try. Every early Exit Function and every
    ''' exception leaves Tef_OK at False. The Cancela_Cupom_ fields of the form must already hold
    ''' the coupon being cancelled, because they are passed unchanged to Funcao_Cancela_TEF.
    ''' </summary>
    Public Function VerificaTEFCancelamento(ByVal TipoTef As String) As Boolean
        Dim Tef_OK As Boolean = False
        ' Reset before anything else, so a negative response left by an earlier TEF operation
        ' cannot be read as the answer to this one.
        UsarTEF.Resposta_Negativa_TEF = Nullo
        Try

            ' Pending window messages are processed before the wait below, so the screen
            ' repaints first.
            Application.DoEvents()
            ' Files are cleared here before the request, and again on most exit paths after it, so
            ' response files from one operation are not picked up by the next.
            UsarTEF.Limpa_Arquivos_TEF(TipoTef)

            ' The UI thread waits here, checking every half second and keeping the screen
            ' painted, until Verifica_GP_Ativo reports true. When Aplicativo_TEF contains "SITEF"
            ' in any letter case, the wait is skipped entirely.
            Do Until UsarTEF.Verifica_GP_Ativo(TipoTef) OrElse InStr(UCase(UsarTEF.Aplicativo_TEF), "SITEF") <> 0
                Application.DoEvents()
                Thread.Sleep(500)
            Loop

            ' A failed request only unlocks the screen and refocuses the input, with no file
            ' cleanup at this point, and the function returns False.
            If Not UsarTEF.Funcao_Cancela_TEF(Cancela_Cupom_Valor, Cancela_Cupom_COO, Cancela_Cupom_ADM, Cancela_Cupom_NSU, Cancela_Cupom_Data, Cancela_Cupom_Hora, TipoTef) Then
                Desbloqueia()
                txtInputDado.Focus()
                Exit Function
            End If

            ' The response is checked before it is recorded with Grava_Tef. Either failure clears
            ' the files, unlocks the screen and returns False.
            If UsarTEF.Verifica_TEF(TipoTef) = False Then
                UsarTEF.Limpa_Arquivos_TEF(TipoTef)
                Desbloqueia()
                txtInputDado.Focus()
                Exit Function
            End If

            If UsarTEF.Grava_Tef(TipoTef) = False Then
                UsarTEF.Limpa_Arquivos_TEF(TipoTef)
                Desbloqueia()
                txtInputDado.Focus()
                Exit Function
            End If

            ' Focus is brought back to this form and to the window focoAplicativo finds by the
            ' name "SelleRioNet" before the client message is shown.
            FrmEvento()
            Me.Focus()
            focoAplicativo("SelleRioNet")

            ' When Verifica_Resposta_ADM returns False, nothing is printed or confirmed. The files
            ' are cleared and the function returns False.
            If UsarTEF.Verifica_Resposta_ADM(TipoTef) = True Then
                PwRespostaTEF.Text = UsarTEF.MensagemClienteTEF
                Application.DoEvents()
                UsarTEF.CaminhoTEF(TipoTef)

                ' The response file path is built as Config_Caminho_TEF & Config_TEF_RESP &
                ' "\intpos." & Terminal_TEF. For example, with terminal "001" the last part is
                ' "\intpos.001". The same path is used for deletion below.
                If UsarECF.ImprimeTEFADMECF(UsarCLS.Config_Perifericos_Modelo_ECF, UsarTEF.Config_Caminho_TEF & UsarTEF.Config_TEF_RESP & "\intpos." & UsarTEF.Terminal_TEF, UsarTEF.Config_Vias_TEF, UsarCLS.CaixaNumero, UsarCLS.ComPAF, UsarCLS.ConexaoDadosLocal, UsarCLS.Config_Perifericos_Serie_ECF, UsarCLS.Config_Data_Movimento_ECF, UsarCLS.ConfigLoja, UsarCLS.Config_Perifericos_Numero_ECF) = False Then

                    ' On a print failure the response file is deleted and a non-confirmation is
                    ' sent. Execution still falls through to the cleanup below, so the function
                    ' returns True in this case as well.
                    If File.Exists(UsarTEF.Config_Caminho_TEF & UsarTEF.Config_TEF_RESP & "\intpos." & UsarTEF.Terminal_TEF) Then
                        Kill(UsarTEF.Config_Caminho_TEF & UsarTEF.Config_TEF_RESP & "\intpos." & UsarTEF.Terminal_TEF)
                    End If
                    UsarTEF.Nao_Confirma_TEF(TipoTef, "", "")
                Else
                    ' A 500 ms pause comes before Confirma_TEF is called with True.
                    Thread.Sleep(500)
                    UsarTEF.Confirma_TEF(True, TipoTef, "", "")
                End If
            Else
                UsarTEF.Limpa_Arquivos_TEF(TipoTef)
                Desbloqueia()
                txtInputDado.Focus()
                Exit Function
            End If

            UsarTEF.Limpa_Arquivos_TEF(TipoTef)
            Desbloqueia()
            PwRespostaTEF.Visible = False
            txtInputDado.Focus()
            Tef_OK = True
        Catch ex As Exception
            ' The error is shown and also logged through MontaInsertErro. Tef_OK stays False, and
            ' neither Desbloqueia nor Limpa_Arquivos_TEF runs on this path.
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
        Return Tef_OK
    End Function

    ''' <summary>
    ''' Any exception from MenuTEFADM is discarded with no message, as in the other Hipercard
    ''' handler below.
    ''' </summary>
    Private Sub PbMenuTEFADMHipercard_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuTEFADMHipercard.Click
        Try
            MenuTEFADM("Hipercard")
        Catch ex As Exception
        End Try
    End Sub

    Private Sub PbMenuTEFCancelamentoHipercard_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuTEFCancelamentoHipercard.Click
        Try
            MenuTEFCancelamento("Hipercard")
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Same sequence and exit rules as VerificaTEFCancelamento, but the request is made through
    ''' Funcao_ADM_TEF and needs no coupon data. The printing, confirmation and cleanup steps are
    ''' identical.
    ''' </summary>
    Public Function VerificaTEFADM(ByVal TipoTef As String) As Boolean
        Dim Tef_OK As Boolean = False

        UsarTEF.Resposta_Negativa_TEF = Nullo
        Try

            Application.DoEvents()
            UsarTEF.Limpa_Arquivos_TEF(TipoTef)

            ' Same wait as in the cancellation flow: it polls every 500 ms while pumping messages,
            ' and is skipped when Aplicativo_TEF contains "SITEF".
            Do Until UsarTEF.Verifica_GP_Ativo(TipoTef) OrElse InStr(UCase(UsarTEF.Aplicativo_TEF), "SITEF") <> 0
                Application.DoEvents()
                Thread.Sleep(500)
            Loop

            If Not UsarTEF.Funcao_ADM_TEF(TipoTef) Then
                Desbloqueia()
                txtInputDado.Focus()
                Exit Function
            End If

            If UsarTEF.Verifica_TEF(TipoTef) = False Then
                UsarTEF.Limpa_Arquivos_TEF(TipoTef)
                Desbloqueia()
                txtInputDado.Focus()
                Exit Function
            End If

            If UsarTEF.Grava_Tef(TipoTef) = False Then
                UsarTEF.Limpa_Arquivos_TEF(TipoTef)
                Desbloqueia()
                txtInputDado.Focus()
                Exit Function
            End If

            FrmEvento()
            Me.Focus()
            focoAplicativo("SelleRioNet")

            If UsarTEF.Verifica_Resposta_ADM(TipoTef) = True Then
                PwRespostaTEF.Text = UsarTEF.MensagemClienteTEF
                Application.DoEvents()
                UsarTEF.CaminhoTEF(TipoTef)

                ' Same response-file path as in the cancellation flow. A print failure deletes the
                ' file and sends a non-confirmation, yet the function still ends with Tef_OK =
                ' True.
                If UsarECF.ImprimeTEFADMECF(UsarCLS.Config_Perifericos_Modelo_ECF, UsarTEF.Config_Caminho_TEF & UsarTEF.Config_TEF_RESP & "\intpos." & UsarTEF.Terminal_TEF, UsarTEF.Config_Vias_TEF, UsarCLS.CaixaNumero, UsarCLS.ComPAF, UsarCLS.ConexaoDadosLocal, UsarCLS.Config_Perifericos_Serie_ECF, UsarCLS.Config_Data_Movimento_ECF, UsarCLS.ConfigLoja, UsarCLS.Config_Perifericos_Numero_ECF) = False Then

                    If File.Exists(UsarTEF.Config_Caminho_TEF & UsarTEF.Config_TEF_RESP & "\intpos." & UsarTEF.Terminal_TEF) Then
                        Kill(UsarTEF.Config_Caminho_TEF & UsarTEF.Config_TEF_RESP & "\intpos." & UsarTEF.Terminal_TEF)
                    End If
                    UsarTEF.Nao_Confirma_TEF(TipoTef, "", "")
                Else
                    Thread.Sleep(500)

                    UsarTEF.Confirma_TEF(True, TipoTef, "", "")
                End If
            Else
                UsarTEF.Limpa_Arquivos_TEF(TipoTef)
                Desbloqueia()
                txtInputDado.Focus()
                Exit Function
            End If

            UsarTEF.Limpa_Arquivos_TEF(TipoTef)
            Desbloqueia()
            PwRespostaTEF.Visible = False
            txtInputDado.Focus()
            Tef_OK = True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
        Return Tef_OK
    End Function

    ''' <summary>
    ''' Any exception from EscolhePrograma is discarded. EscolhePrograma already catches its own
    ''' errors and shows them.
    ''' </summary>
    Private Sub PbMenuSelecionaPrograma_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuSelecionaPrograma.Click
        Try
            EscolhePrograma()


        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Returns True only when the mode switch finishes. The Finally block calls LimpaeFoco on every
    ''' path, including each Exit Function, which re-enables the input disabled below.
    ''' </summary>
    Private Function EscolhePrograma() As Boolean
        EscolhePrograma = False
        Try

            ' Typing-state validation runs only when ECF mode is off or ECF_OK is set. In ECF mode
            ' with ECF_OK False, it is skipped.
            If UsarCLS.UsandoECF = False OrElse ECF_OK Then
                If ValidaEmDigitacao() = False Then LimpaeFoco(txtInputDado, False) : Exit Function
            End If

            txtInputDado.Enabled = False

            FrmNullo()


            ' Two license checks apply. ECF mode also needs Licenca_EntregaNFD, and every mode
            ' needs Licenca_EntregaECF. And evaluates both sides, with no short-circuit.
            If UsarCLS.UsandoECF And Licenca_EntregaNFD = False Then
                MsgBox("Função não existente nessa configuração !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                Exit Function
            End If

            If Licenca_EntregaECF = False Then
                MsgBox("Função não existente nessa configuração !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                Exit Function
            End If

            ' EscolheECFouNFD performs the switch, and UsarCLS.UsandoECF is read afterwards to
            ' decide which menus to enable.
            If EscolheECFouNFD(Me, PwRespostaTEF, PbMenuSelecionaPrograma, PBLogoNFD, PBLogoNFD, txtVersaoAtual, UsarCLS.Config_Perifericos_Modelo_ECF) = False Then
                EscolhePrograma = False
                Exit Function
            End If

            ' In ECF mode, the Leitura X, Redução Z and report menus are enabled and the
            ' note-number menu is blocked. The other mode reverses this and always blocks the TEF
            ' menu.
            If UsarCLS.UsandoECF Then

                DesbloqueiaMenu2(PbMenuFiscalLeituraX, Shortcut.CtrlX)
                DesbloqueiaMenu(PbMenuFiscalReducaoZ, Shortcut.CtrlZ)
                DesbloqueiaMenu(PbMenuFiscalRelatorio, Shortcut.None)

                ' The TEF menu and the TEF labels on the Tela de Mesa and Cancela Operação items
                ' appear only when Licenca_TEF is set.
                If Licenca_TEF Then
                    DesbloqueiaMenu(PbMenuFiscalTEF, Shortcut.None)
                    PbMenuTelaMesa.Text = "Tela de Mesa - TEF Padrão"
                    PbMenuCancela_Operacao_F8.Text = "Cancela Operação - TEF Hipercard"
                Else
                    BloqueiaMenu(PbMenuFiscalTEF)
                    PbMenuTelaMesa.Text = "Tela de Mesa"
                    PbMenuCancela_Operacao_F8.Text = "Cancela Operação"
                End If
                BloqueiaMenu(PbMenuFiscalNumeroNota)
            Else
                BloqueiaMenu(PbMenuFiscalLeituraX)
                BloqueiaMenu(PbMenuFiscalReducaoZ)
                BloqueiaMenu(PbMenuFiscalRelatorio)
                BloqueiaMenu(PbMenuFiscalTEF)
                DesbloqueiaMenu(PbMenuFiscalNumeroNota, Shortcut.None)
                PbMenuTelaMesa.Text = "Tela de Mesa"
                PbMenuCancela_Operacao_F8.Text = "Cancela Operação"
            End If
            ' ECF mode returns here. Only the other mode shows the paper-alignment reminder before
            ' returning True.
            If UsarCLS.UsandoECF Then
                EscolhePrograma = True
                Exit Function
            End If
            MsgBox("Confira o alinhamento do papel de sua impressora de nota fiscal !", MsgBoxStyle.Information, UsarCLS.paf_nome)
            EscolhePrograma = True
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            LimpaeFoco(txtInputDado, False)
        End Try
    End Function

    ''' <summary>
    ''' The registration handlers below share one pattern: validate, disable txtInputDado, open the
    ''' screen with its flags, then restore with LimpaeFoco. Errors are shown with MsgBox.
    ''' </summary>
    Private Sub PbMenuCadastro_Tickets_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuCadastro_Tickets.Click
        Try
            If ValidaEmDigitacao() = False Then LimpaeFoco(txtInputDado, False) : Exit Sub
            txtInputDado.Enabled = False
            TelaCadastroTickets(True, False)
            LimpaeFoco(txtInputDado, False)

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub PbMenuCadastro_Produtos_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuCadastro_Produtos.Click
        Try
            If ValidaEmDigitacao() = False Then LimpaeFoco(txtInputDado, False) : Exit Sub
            txtInputDado.Enabled = False
            TelaCadastroProdutos(True, False, False, "", "", "", "", "")
            LimpaeFoco(txtInputDado, False)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub PbMenuCadastro_Observacoes_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuCadastro_Observacoes.Click
        Try
            If ValidaEmDigitacao() = False Then LimpaeFoco(txtInputDado, False) : Exit Sub
            txtInputDado.Enabled = False
            TelaCadastroObservacoesPedido(True, False)
            LimpaeFoco(txtInputDado, False)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub PbMenuCadastro_Motivos_Cancelamento_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuCadastro_Motivos_Cancelamento.Click
        Try
            If ValidaEmDigitacao() = False Then LimpaeFoco(txtInputDado, False) : Exit Sub
            txtInputDado.Enabled = False
            TelaCadastroMotivosCancelamentos(True, False)
            LimpaeFoco(txtInputDado, False)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub PbMenuCadastro_Grupo_Subgrupo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuCadastro_Grupo_Subgrupo.Click
        Try
            ' Unlike most handlers, a failed validation here only refocuses txtInputDado and does
            ' not call LimpaeFoco.
            If ValidaEmDigitacao() = False Then txtInputDado.Focus() : Exit Sub
            txtInputDado.Enabled = False

            TelaCadastroGrupoSubgrupo(True, False)

            LimpaeFoco(txtInputDado, False)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub PbMenuCadastro_Funcionarios_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuCadastro_Funcionarios.Click
        Try
            If ValidaEmDigitacao() = False Then LimpaeFoco(txtInputDado, False) : Exit Sub
            txtInputDado.Enabled = False

            TelaCadastroFuncionarios(True, False)

            LimpaeFoco(txtInputDado, False)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub PbMenuCadastro_Clientes_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuCadastro_Clientes.Click
        Try
            If ValidaEmDigitacao() = False Then LimpaeFoco(txtInputDado, False) : Exit Sub
            txtInputDado.Enabled = False

            TelaCadastroClientes(True, False)

            LimpaeFoco(txtInputDado, False)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    Private Sub PbMenuCadastro_Cartoes_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuCadastro_Cartoes.Click
        Try
            If ValidaEmDigitacao() = False Then LimpaeFoco(txtInputDado, False) : Exit Sub
            txtInputDado.Enabled = False
            TelaCadastroCartoesCredito(True, False)
            LimpaeFoco(txtInputDado, False)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' The result defaults to False. It is True only when every check passes, and an exception also
    ''' yields False with no message.
    ''' </summary>
    Private Function ValidaEmDigitacao(Optional ByVal ComJump As Boolean = False) As Boolean
        Try
            ' This blocks work while ECF mode is on, ECF_OK is False and TemBNF returns False.
            ' Passing ComJump = True bypasses only this check.
            If UsarCLS.UsandoECF And ECF_OK = False And TemBNF() = False And ComJump = False Then MsgBox("Operação nao permitida !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome) : Exit Function

            ' When usuarioConectado returns False, the form is closed through CloseFRM(True) and
            ' the result stays False.
            If usuarioConectado(True, True) = False Then CloseFRM(True) : Exit Function

            ' Only when PBOperacoes.Text is "Telefone" is the form treated as free. Any other
            ' state means an order is still in progress.
            If PBOperacoes.Text <> "Telefone" Then
                MsgBox("Encerre o pedido primeiro...", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                Exit Function
            End If

            ValidaEmDigitacao = True
        Catch ex As Exception

        End Try
    End Function

    Private Sub PbMenuAssinadas_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuAssinadas.Click
        Try
            ContaAssinadaMenu()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' RotinaErro is set before any work is done. LimpaeFoco also runs in Finally, so on the Else
    ''' path it is called twice.
    ''' </summary>
    Private Sub ContaAssinadaMenu()
        UsarCLS.RotinaErro = "ContaAssinadaMenu"
        Try
            If ValidaEmDigitacao() Then

                TelaContaAssinada()

            Else

                LimpaeFoco(txtInputDado, False)

            End If

            Exit Sub
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        Finally
            LimpaeFoco(txtInputDado, False)
        End Try
    End Sub

    Private Sub PbMenuCancelaDesconto_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuCancelaDesconto.Click
        Try
            DescontoCancela(True)
            LimpaeFoco(txtInputDado, False)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Returns False only when an exception occurs. Delivery-person mode, a zero or negative
    ''' discount, and the user answering No all return True without changing anything.
    ''' </summary>
    Private Function DescontoCancela(ByVal MsgCampo As Boolean) As Boolean
        DescontoCancela = False
        Try

            If PBOperacoes.Text = "Entregador" Then
                DescontoCancela = True
                Exit Function
            End If

            If C_dblCampo(txtDesconto.Text) <= 0 Then DescontoCancela = True : Exit Function

            If MsgCampo Then
                If MsgBox("Cancelar o valor do desconto ?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, UsarCLS.paf_nome) = MsgBoxResult.No Then
                    DescontoCancela = True
                    Exit Function
                End If
            End If

            txtDesconto.Text = FormatNumber(0, 2)
            ' The total is recomputed with the discount now zero. For example, subtotal 50.00 plus
            ' delivery fee 5.00 minus 0.00 gives 55.00.
            txtTotal.Text = FormatNumber(C_dblCampo(txtSubtotal.Text) + C_dblCampo(txtTaxaEntrega.Text) - C_dblCampo(txtDesconto.Text), 2)
            ' DescontoCancelou is set only on this path, where a discount was actually cleared.
            DescontoCancelou = True
            DescontoCancela = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' The viewing handlers below keep the validate, disable, open and restore pattern, but discard
    ''' exceptions silently.
    ''' </summary>
    Private Sub PbMenuVisualiza_Caixas_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuVisualiza_Caixas.Click
        Try

            If ValidaEmDigitacao() = False Then txtInputDado.Focus() : Exit Sub
            txtInputDado.Enabled = False
            TelaVisualizaCaixas(True)
            LimpaeFoco(txtInputDado, False)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub PbMenuRepique_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuRepique.Click
        Try

            If ValidaEmDigitacao() = False Then txtInputDado.Focus() : Exit Sub
            ' This switches the input into a decimal "Valor Repique" state. Unlike the other
            ' handlers, it does not disable txtInputDado.
            MudaStatusDigitacao(PBOperacoes, txtInputDado, "Valor Repique", tpAutoCompleta.tpDecimal, "")

        Catch ex As Exception
        End Try
    End Sub

    Private Sub PbMenuVisualiza_Produtos_Vendidos_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuVisualiza_Produtos_Vendidos.Click
        Try
            If ValidaEmDigitacao() = False Then txtInputDado.Focus() : Exit Sub
            txtInputDado.Enabled = False
            TelaVisualizaProdutos(True)
            LimpaeFoco(txtInputDado, False)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub PbMenuControle_Entregadores_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuControle_Entregadores.Click
        Try
            If ValidaEmDigitacao() = False Then txtInputDado.Focus() : Exit Sub
            txtInputDado.Enabled = False
            TelaVisualizaComissoes(True)
            LimpaeFoco(txtInputDado, False)
        Catch ex As Exception
        End Try
    End Sub



#Region "Botões"

    ''' <summary>
    ''' Botao is typed As Object, so each property is set late-bound. If a property is missing, the
    ''' exception is swallowed, and properties already set stay changed.
    ''' </summary>
    Private Sub BloqueiaBotao(ByVal Botao As Object)
        Try
            Botao.Image = Barra_Menu.Image
            Botao.Text = ""
            Botao.Enabled = False
            Botao.ShowMenuButtonTriangle = False
        Catch ex As Exception

        End Try
    End Sub

#End Region

End Class
