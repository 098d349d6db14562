' Runs the card and table sales form's administrative card-payment (TEF) flow, prints its receipt
' on the fiscal printer (ECF), and drives the menu actions: registrations, views, transfer, tip
' and discount. Most menu handlers first call ValidaEmDigitacao, which needs a connected user and
' the operation label reading "Cartão" or "Mesa", and can close the form; they then return focus
' to txtInputDado. The discount functions share txtSubtotal, txtServico, txtDesconto and txtTotal,
' and both recompute total as subtotal plus service minus discount. Transferencia does not move
' anything itself: it stores the source number and operator in arzCartaoTransfere and
' arzOperadorTransfere and switches the input state to "Transferir para".
Imports System.Data.SqlClient
Imports Microsoft.VisualBasic
Imports System.IO
Imports TalraRel.ClassesMisterChefNet
Imports TalraRel.ClassesMisterChefNet.FuncoesDados
Imports TalraRel.TecladoTouch
Imports TalraRel.AdmMenu
Imports TalraRel.GalreVia._Guids
Imports RalreTix.Models
Imports TalraRel.ComPlusControlMC
Imports TalraRel.ClassesMisterChefNet.Configuracoes
Imports System.Web.HttpUtility

Partial Public Class FRM_Vendas_Cartao_Consumo
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Declares"


#End Region

#Region "Funcoes Gerais"

    ''' <summary>
    ''' Returns True only when a TEF response was received and the flow reached the final cleanup.
    ''' Each early exit unlocks the form and refocuses the input but leaves the result False, and an
    ''' exception is logged and also leaves it False.
    ''' </summary>
    Private Function VerificaTEFADM(ByVal TipoTef As String) As Boolean
        VerificaTEFADM = False
        ' Resets any negative response left from an earlier transaction before this one starts.
        UsarTEF.Resposta_Negativa_TEF = Nullo

        Try
            Application.DoEvents()

            ' TEF files are cleared before the request; the same call is repeated on every failure
            ' path after the request is sent.
            UsarTEF.Limpa_Arquivos_TEF(TipoTef)

            ' Waits in 100 ms steps, pumping the UI message loop, until the TEF manager reports
            ' active. The wait is skipped entirely when the configured application name contains
            ' either of the two markers tested. The loop has no time limit; it ends only when one
            ' of those conditions holds.
            Do While UsarTEF.Verifica_GP_Ativo(TipoTef) = False AndAlso (InStr(UCase(UsarTEF.Aplicativo_TEF), "SITEF") = 0 And InStr(UCase(UsarTEF.Aplicativo_TEF), "INTEGRADORTEF-IP.EXE") = 0)
                Application.DoEvents()
                System.Threading.Thread.Sleep(100)
            Loop

            ' The request, its check and its recording run in this order. A failure at any stage
            ' returns False, and the two later stages also clear the TEF files.
            If UsarTEF.Funcao_ADM_TEF(TipoTef) = False Then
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

            ' Brings this form and the application back into focus before the response is read.
            FrmEvento()
            Me.Focus()
            focoAplicativo("MisterChefNet")

            ' When a response is found, its customer message is shown. The receipt is then printed
            ' from the file intpos.<terminal> in the response folder, with the configured number
            ' of copies.
            If UsarTEF.Verifica_Resposta_ADM(TipoTef) = True Then
                lblRespostaTEF.Text = UsarTEF.MensagemClienteTEF
                Application.DoEvents()
                UsarTEF.CaminhoTEF(TipoTef)

                If UsarECF.ImprimeTEFADMECF(Config.Config_Perifericos_Modelo_ECF, _
                                            UsarTEF.Config_Caminho_TEF & UsarTEF.Config_TEF_RESP & "\" & _
                                            "intpos." & UsarTEF.Terminal_TEF, _
                                            UsarTEF.Config_Vias_TEF, _
                                            Config.CaixaNumero, _
                                      ComCLS.comTempECF, _
                                      Config.ConexaoDadosLocal, _
                                      Config.Config_Perifericos_Serie_ECF, _
                                      Config.Config_Data_Movimento_ECF, _
                                      ConfigLoja, _
                                      Config.Config_Perifericos_Numero_ECF) _
                                      = False Then

                    ' On a failed print, the response file is deleted and a non-confirmation is
                    ' sent before the shared close step below; only a printed receipt is confirmed.
                    If File.Exists(UsarTEF.Config_Caminho_TEF & UsarTEF.Config_TEF_RESP & "\" & _
                                          "intpos." & UsarTEF.Terminal_TEF) Then _
                                          Kill(UsarTEF.Config_Caminho_TEF & UsarTEF.Config_TEF_RESP & "\" & _
                              "intpos." & UsarTEF.Terminal_TEF)

                    UsarTEF.Nao_Confirma_TEF(TipoTef)
                Else
                    'cancela ADM depois de imprimir
                    UsarTEF.Confirma_TEF(True, TipoTef)
                End If
            Else
                ' No response: the files are cleared and focus is restored, and the function
                ' returns False without confirming or rejecting the transaction.
                UsarTEF.Limpa_Arquivos_TEF(TipoTef)
                FrmEvento()
                Me.Focus()
                focoAplicativo("MisterChefNet")

                Desbloqueia()
                txtInputDado.Focus()

                Exit Function
            End If

            ' Shared close for both print outcomes. The result is True even when printing failed
            ' and the transaction was not confirmed, so True means the flow completed, not that a
            ' receipt was printed.
            UsarTEF.Limpa_Arquivos_TEF(TipoTef)
            Desbloqueia()
            lblRespostaTEF.Visible = False
            txtInputDado.Focus()
            VerificaTEFADM = True

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me)
        End Try

    End Function


#End Region

#Region "Programas do Menu"

    ''' <summary>
    ''' Exceptions are ignored here; EscolhePrograma reports its own.
    ''' </summary>
    Private Sub btnMenuSelecionaPrograma_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuSelecionaPrograma.ItemClick
        Try
            EscolhePrograma()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Checks the license for the current sales mode, then enables or blocks the fiscal menus. The
    ''' result starts True and no path changes it, so a license refusal also returns True.
    ''' </summary>
    Private Function EscolhePrograma() As Boolean
        EscolhePrograma = True

        Try
            ' When an ECF is in use and ECF_OK is False, the empty branch skips ValidaEmDigitacao
            ' and the checks continue.
            If ComCLS.UsandoECF AndAlso ECF_OK = False Then
            ElseIf ValidaEmDigitacao(False) = False Then
                LimpaeFoco(txtInputDado)
                Exit Function
            End If

            ' Input is disabled before the license checks; the Finally block calls LimpaeFoco on
            ' every exit path.
            txtInputDado.Enabled = False
            FrmNullo()

            ' Mesa mode checks the Mesa licenses and any other mode the Cartão ones. With an ECF
            ' in use, both the NFD and ECF licenses must be set; without an ECF, only the ECF
            ' license is tested. For example, an ECF in use with NFD set but ECF unset is refused
            ' by the inner test.
            If ComCLS.FrmVenda = "Mesa" Then
                If ComCLS.UsandoECF And Licenca_MesaNFD = False Then
                    MsgBox("Função não existente nessa configuração !", MsgBoxStyle.Exclamation, Config.paf_nome)
                    Exit Function
                Else

                    If Licenca_MesaECF = False Then
                        MontaMsgBox("Função não existente nessa configuração !", 48, Config.paf_nome)
                        Exit Function
                    End If
                End If

            Else
                If ComCLS.UsandoECF And Licenca_CartaoNFD = False Then
                    MsgBox("Função não existente nessa configuração !", MsgBoxStyle.Exclamation, Config.paf_nome)
                    Exit Function
                Else
                    If Licenca_CartaoECF = False Then
                        MsgBox("Função não existente nessa configuração !", MsgBoxStyle.Exclamation, Config.paf_nome)
                        Exit Function
                    End If
                End If
            End If


            ' With an ECF, X reading (Ctrl+X), Z reduction (Ctrl+Z) and the fiscal report are
            ' enabled, and TEF ADM is enabled only with the TEF license. The invoice-number menu
            ' is blocked; without an ECF the enabled and blocked menus are swapped.
            If ComCLS.UsandoECF Then
                DesbloqueiaMenu(btnMenuFiscalLeituraX, Shortcut.CtrlX)
                DesbloqueiaMenu(btnMenuFiscalReducaoZ, Shortcut.CtrlZ)
                DesbloqueiaMenu(btnMenuFiscalRelatorio)

                If Licenca_TEF Then
                    DesbloqueiaMenu(btnMenuTEFADMGP)
                Else
                    BloqueiaMenu(btnMenuTEFADMGP)
                End If

                BloqueiaMenu(btnMenuFiscalNumeroNota)

            Else

                BloqueiaMenu(btnMenuFiscalLeituraX)
                BloqueiaMenu(btnMenuFiscalReducaoZ)
                BloqueiaMenu(btnMenuFiscalRelatorio)
                BloqueiaMenu(btnMenuTEFADMGP)
                DesbloqueiaMenu(btnMenuFiscalNumeroNota)

            End If

            ' Both branches return True. Only a system with no ECF and outside SAT and NFCe modes
            ' shows the paper-alignment reminder.
            If ComCLS.UsandoECF Or (Config.MODO_SISTEMA = ModoSistema.SAT Or Config.MODO_SISTEMA = ModoSistema.NFCE) Then
                EscolhePrograma = True
            Else
                MsgBox("Confira o alinhamento do papel de sua impressora de nota fiscal !", _
                                     MsgBoxStyle.Information, _
                                     Config.paf_nome)

                EscolhePrograma = True
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            LimpaeFoco(txtInputDado)
        End Try
    End Function

    ''' <summary>
    ''' Each registration handler validates the state, opens its screen with True and refocuses the
    ''' input; exceptions are ignored.
    ''' </summary>
    Private Sub btnMenuCadastro_Tickets_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuCadastro_Tickets.ItemClick
        Try
            If ValidaEmDigitacao(False) = False Then
                LimpaeFoco(txtInputDado)
                Exit Sub
            End If

            TelaCadastroTickets(True)
            LimpaeFoco(txtInputDado)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnMenuCadastro_Produtos_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuCadastro_Produtos.ItemClick
        Try
            If ValidaEmDigitacao(False) = False Then
                LimpaeFoco(txtInputDado)
                Exit Sub
            End If

            TelaCadastroProdutos(True)
            LimpaeFoco(txtInputDado)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnMenuCadastro_Observacoes_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuCadastro_Observacoes.ItemClick
        Try
            If ValidaEmDigitacao(False) = False Then
                LimpaeFoco(txtInputDado)
                Exit Sub
            End If

            TelaCadastroObservacoesPedido(True)
            LimpaeFoco(txtInputDado)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnMenuCadastro_Motivos_Cancelamento_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuCadastro_Motivos_Cancelamento.ItemClick
        Try
            If ValidaEmDigitacao(False) = False Then
                LimpaeFoco(txtInputDado)
                Exit Sub
            End If

            TelaCadastroMotivosCancelamentos(True)
            LimpaeFoco(txtInputDado)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnMenuCadastro_Grupo_Subgrupo_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuCadastro_Grupo_Subgrupo.ItemClick
        Try
            If ValidaEmDigitacao(False) = False Then
                LimpaeFoco(txtInputDado)
                Exit Sub
            End If

            TelaCadastroGrupoSubgrupo(True)
            LimpaeFoco(txtInputDado)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnMenuCadastro_Funcionarios_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuCadastro_Funcionarios.ItemClick
        Try
            If ValidaEmDigitacao(False) = False Then
                LimpaeFoco(txtInputDado)
                Exit Sub
            End If

            TelaCadastroFuncionarios(True)
            LimpaeFoco(txtInputDado)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnMenuCadastro_Clientes_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuCadastro_Clientes.ItemClick
        Try
            If ValidaEmDigitacao(False) = False Then
                LimpaeFoco(txtInputDado)
                Exit Sub
            End If

            TelaCadastroClientes(True)
            LimpaeFoco(txtInputDado)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnMenuCadastro_Cartoes_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuCadastro_Cartoes.ItemClick
        Try
            If ValidaEmDigitacao(False) = False Then
                LimpaeFoco(txtInputDado)
                Exit Sub
            End If

            TelaCadastroCartoesCredito(True)
            LimpaeFoco(txtInputDado)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Checks run in order and the first failure decides. An ECF problem blocks unless TemBNF() is
    ''' True or ComJump is set. Next, a user must be connected, or the form is closed. Last, the
    ''' label must read "Cartão" or "Mesa". Because And does not short-circuit, TemBNF() is
    ''' evaluated even when no ECF is in use.
    ''' </summary>
    Private Function ValidaEmDigitacao(Optional ByVal ComJump As Boolean = False) As Boolean
        ValidaEmDigitacao = False

        Try
            If ComCLS.UsandoECF And ECF_OK = False And TemBNF() = False And ComJump = False Then
                MsgBox("Operação não permitida, ECF com problema !", MsgBoxStyle.Exclamation, "Mister Chet.net")
                LimpaeFoco(txtInputDado)
                Exit Function

            ElseIf usuarioConectado(True, True) = False Then
                ' The form is closed and False returned; callers only exit or refocus after this.
                CloseFRM(True)
                Exit Function

            ElseIf lblOperacoes.Text <> "Cartão" And lblOperacoes.Text <> "Mesa" Then
                MsgBox("Encerre o pedido primeiro...", MsgBoxStyle.Exclamation, Config.paf_nome)
                LimpaeFoco(txtInputDado)
                Exit Function

            End If

            ValidaEmDigitacao = True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

#End Region

#Region "Controles do Frm"

    Private Sub btnMenuTransferencia_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuTransferencia.ItemClick
        Try
            Transferencia()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Returns True only when the transfer is armed. Every early exit returns False, and the
    ''' Finally block re-enables the menu with F7 whatever the outcome.
    ''' </summary>
    Private Function Transferencia() As Boolean
        Try
            BloqueiaMenu(btnMenuTransferencia)
            txtInputDado.Enabled = False
            Dim Conta As Double

            ' An empty input exits without erasing the form; the later failures call FrmErase.
            If SeVazio(txtInputDado.Text) Then Exit Function

            If lblOperacoes.Text <> "Mesa" And _
                lblOperacoes.Text <> "Cartão" Then Exit Function

            ' The typed number must be valid for the current sales mode.
            If ComCLS.ValidaNumeroMC(txtInputDado.Text, True, ComCLS.FrmVenda) = False Then Exit Function

            If NumeroClosedOuGroup(False, True) = False Then
                FrmErase(txtMesa.Text, Config.TerminalNumero)
                Exit Function
            End If

            ' A counter of zero or below is treated as no movement. For example, a card with no
            ' sales yields 0, which shows the "sem movimento" message for its mode and erases the
            ' form.
            Conta = CDbl2(ComCLS.ValidaContadorMaximo(Config.ConexaoDados, txtInputDado.Text))

            If Conta <= 0 Then
                If ComCLS.FrmVenda = "Mesa" Then
                    MsgBox("Mesa sem movimento !", MsgBoxStyle.Exclamation, Config.paf_nome)
                    FrmErase(txtMesa.Text, Config.TerminalNumero)
                Else
                    MsgBox("Cartão sem movimento !", MsgBoxStyle.Exclamation, Config.paf_nome)
                    FrmErase(txtMesa.Text, Config.TerminalNumero)
                End If
                Exit Function
            End If

            ' With password confirmation on, the operator recorded is the provisional user name
            ' set by the password screen; otherwise it is the logged user.
            If Config.Config_Vendas_Pedir_Senha_Transferencia_Item Then
                If TelaPassword(False, "TRANSFERÊNCIA DE MESA/CARTÃO", "Visualizar", True) = False Then
                    FrmErase(txtMesa.Text, Config.TerminalNumero)
                    Exit Function
                End If
                FrmNullo()
                arzOperadorTransfere = Config.ConfigUsuarioNomeProvisorio
            Else
                arzOperadorTransfere = Config.ConfigUsuarioNome
            End If

            ' The full load must succeed before the source number is stored.
            If CarregaCompleto(True, False, False) = False Then
                FrmErase(txtMesa.Text, Config.TerminalNumero)
                Exit Function
            End If

            ' Stores the source number read from the typed text for the later destination step.
            arzCartaoTransfere = C_dblCampo(txtInputDado.Text)

            MudaStatusDigitacao(lblOperacoes, txtInputDado, "Transferir para", 14)

            Transferencia = True

        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            LimpaeFoco(txtInputDado)
            DesbloqueiaMenu(btnMenuTransferencia, Shortcut.F7)
        End Try
    End Function


    Private Sub btnMenuAssinadas_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuAssinadas.ItemClick
        Try
            ContaAssinadaMenu()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' ValidaEmDigitacao runs with ComJump False, so an ECF problem blocks the signed-account
    ''' screen unless a BNF exists.
    ''' </summary>
    Private Sub ContaAssinadaMenu()
        Try
            If ValidaEmDigitacao() Then
                TelaContaAssinada(False)
            Else
                LimpaeFoco(txtInputDado)
            End If
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me)
        Finally
            LimpaeFoco(txtInputDado)
        End Try
    End Sub

    ''' <summary>
    ''' Removes the current normal discount first, lets the operator choose a new one, validates it
    ''' against a base amount, then writes discount and total. For example, subtotal 100, service
    ''' 10, combos 5, loyalty 0 and normal discount 20 give discount 25 and total 85.
    ''' </summary>
    Private Function AplicaDesconto() As Boolean
        AplicaDesconto = False

        Try
            If TiraDesconto() = False Then Exit Function

            Dim Operacao As String

            If TelaEscolheDesconto(txtTotal.Text, False, False) = False Then Exit Function

            'Soh passa aqui para validar cartoes
            Operacao = txtTotal.Text

            ' Code X1 with the subtotal-only setting excludes service from the base. For example,
            ' total 110 with service 10 validates against 100.
            If ComCLS.CodigoDesconto = "X1" And Config.Config_Aplicar_Desconto_Padrao_Somente_Subtotal Then
                Operacao = C_decCampo(txtTotal.Text) - C_decCampo(txtServico.Text)
            End If

            ' A refusal here returns False with the earlier normal discount already removed by
            ' TiraDesconto.
            If ValidaTipoDesconto(txtMesa.Text, Operacao) = False Then _
            Exit Function

            ' A zero normal discount returns True and leaves the fields as TiraDesconto set them.
            If CDbl2(ComCLS.DescontoNormal) <= 0 Then
                AplicaDesconto = True
                Exit Function
            End If

            txtDesconto.Text = FormataPreco(ComCLS.DescontoNormal + comboDesconto.Resumo.ValorCombos + ComCLS.DescontoTrocaFidelidade)
            txtTotal.Text = FormataPreco(C_decCampo(txtSubtotal.Text) + C_decCampo(txtServico.Text) - C_decCampo(txtDesconto.Text))

            AplicaDesconto = True

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me)
        End Try
    End Function

    ''' <summary>
    ''' Drops only the normal part of the discount and keeps the combo and loyalty amounts. For
    ''' example, discount 25 made of 20 normal plus 5 combo, with subtotal 100 and service 10,
    ''' becomes discount 5 and total 105. A discount field of zero or less returns True without
    ''' recomputing.
    ''' </summary>
    Private Function TiraDesconto() As Boolean
        TiraDesconto = False

        Try
            If CDbl2(txtDesconto.Text) <= 0 Then
                TiraDesconto = True
                Exit Function
            End If

            txtDesconto.Text = FormataPreco(comboDesconto.Resumo.ValorCombos + ComCLS.DescontoTrocaFidelidade)
            txtTotal.Text = FormataPreco(C_decCampo(txtSubtotal.Text) + C_decCampo(txtServico.Text) - C_decCampo(txtDesconto.Text))

            TiraDesconto = True

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me)
        End Try
    End Function

    Private Sub ListaProdutos_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' On a failed check, this view handler and the products one only focus the input instead of
    ''' calling LimpaeFoco.
    ''' </summary>
    Private Sub btnMenuVisualiza_Caixas_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuVisualiza_Caixas.ItemClick
        Try
            If ValidaEmDigitacao(False) = False Then
                txtInputDado.Focus()
                Exit Sub
            End If

            Call TelaVisualizaCaixas(True)

            LimpaeFoco(txtInputDado)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Blocked in emergency mode, or in ECF mode when the printer check fails; both cases show the
    ''' same message. With And, the printer check runs in every mode.
    ''' </summary>
    Private Sub btnMenuRepique_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuRepique.ItemClick
        Try
            If modoEmergencial = True Then
                MsgBox("Operação não disponível para o modo emergencial!", MsgBoxStyle.Exclamation, Config.paf_nome)
                Exit Sub
            End If
            If UsarECF.ValidaLigadoECF(Config.Config_Perifericos_Modelo_ECF, False, True) = False And Config.MODO_SISTEMA = ModoSistema.ECF Then
                MsgBox("Operação não disponível para o modo emergencial!", MsgBoxStyle.Exclamation, Config.paf_nome)
                Exit Sub
            End If
            If ValidaEmDigitacao(False) = False Then
                LimpaeFoco(txtInputDado)
                Exit Sub
            End If

            ' Switches input to the tip-value state; the entered value is handled elsewhere once
            ' typed.
            MudaStatusDigitacao(lblOperacoes, txtInputDado, "Valor Repique", 8)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnMenuVisualiza_Produtos_Vendidos_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuVisualiza_Produtos_Vendidos.ItemClick
        Try
            If ValidaEmDigitacao(False) = False Then
                txtInputDado.Focus()
                Exit Sub
            End If

            Call TelaVisualizaProdutos(True)

            LimpaeFoco(txtInputDado)
        Catch ex As Exception

        End Try
    End Sub

#End Region

End Class
