' Handles the administrative card-terminal (TEF) operation, the switch between the fiscal printer
' (ECF) mode and the invoice-printing mode, and the menu buttons of the counter sales form. Most
' menu handlers first call ValidaEmDigitacao, which refuses the action while an order is in
' progress or the input box is not in "Código" mode. They then open a screen and give focus back
' to txtInputDado through LimpaeFoco. VerificaTEFADM runs a fixed chain of UsarTEF calls: clear
' files, request, verify, record, read the response, print, then confirm or decline. The methods
' share the state of txtInputDado, PBOperacoes.Text, ComecoPedido, ECF_OK and UsarCLS.UsandoECF.
Imports System.Data.SqlClient
Imports System.IO
Imports System.Drawing.Imaging
Imports System.Data.OleDb
Imports Microsoft.VisualBasic.Compatibility
Imports System.Runtime.InteropServices
Imports System.Web.HttpUtility
Imports System.Math


Partial Public Class FRM_Vendas_Balcao
    Inherits DevExpress.XtraEditors.XtraForm

    Public Function VerificaTEFADM(ByVal TipoTef As String) As Boolean
        VerificaTEFADM = False
        ' Reset the negative-response text so that a message left by an earlier transaction is not
        ' shown by the check made after Nao_Confirma_TEF.
        UsarTEF.Resposta_Negativa_TEF = Nullo
        Try
            FrmEvento()
            ' Clear leftover TEF exchange files first, so that an old response file is not read as
            ' the answer to this request.
            UsarTEF.Limpa_Arquivos_TEF(TipoTef)
            ' Spins without pausing until the TEF manager reports active. The wait is skipped when
            ' Aplicativo_TEF contains "SITEF" in any letter case, since UCase makes "SiTef" match
            ' and InStr then returns a value above zero.
            Do While Not UsarTEF.Verifica_GP_Ativo(TipoTef) AndAlso InStr(UCase(UsarTEF.Aplicativo_TEF), "SITEF") = 0
            Loop
            ' If the administrative request cannot be issued, leave with False after unlocking the
            ' form; the exchange files are not cleared on this path.
            If UsarTEF.Funcao_ADM_TEF(TipoTef) Then
                Sleep(1000)
            Else
                Desbloqueia()
                txtInputDado.Focus()
                Exit Function
            End If
            ' Verification and recording must both succeed; a failure in either step clears the
            ' exchange files before returning False.
            If Not UsarTEF.Verifica_TEF(TipoTef) Then
                UsarTEF.Limpa_Arquivos_TEF(TipoTef)
                Desbloqueia()
                txtInputDado.Focus()
                Exit Function
            End If
            If Not UsarTEF.Grava_Tef(TipoTef) Then
                UsarTEF.Limpa_Arquivos_TEF(TipoTef)
                Desbloqueia()
                txtInputDado.Focus()
                Exit Function
            End If
            ' A positive administrative response leads to printing and confirmation; any other
            ' result goes to the final Else branch.
            If UsarTEF.Verifica_Resposta_ADM(TipoTef) Then
                ' With no client message only the wait notice is shown; otherwise the message
                ' comes first with the notice appended. Both branches then call CaminhoTEF.
                If UsarTEF.MensagemClienteTEF = "" Then
                    PwRespostaTEF.Text = "Aguarde, o final da impressão..."
                    FrmEvento()
                    UsarTEF.CaminhoTEF(TipoTef)
                Else
                    PwRespostaTEF.Text = UsarTEF.MensagemClienteTEF & " (Aguarde, o final da impressão...)"
                    FrmEvento()
                    UsarTEF.CaminhoTEF(TipoTef)
                End If
                ' The response file printed here is Config_Caminho_TEF & Config_TEF_RESP &
                ' "\intpos." & Terminal_TEF. For example, a Terminal_TEF of 001 gives a file named
                ' intpos.001 in the response folder.
                If Not UsarECF.ImprimeTEFADMECF(UsarCLS.Config_Perifericos_Modelo_ECF, UsarTEF.Config_Caminho_TEF & UsarTEF.Config_TEF_RESP & "\intpos." & UsarTEF.Terminal_TEF, UsarTEF.Config_Vias_TEF, UsarCLS.CaixaNumero, UsarCLS.ComPAF, UsarCLS.ConexaoDadosLocal, UsarCLS.Config_Perifericos_Serie_ECF, UsarCLS.Config_Data_Movimento_ECF, UsarCLS.ConfigLoja, UsarCLS.Config_Perifericos_Numero_ECF) Then
                    ' When printing fails, the response file is deleted and the transaction is
                    ' declined through Nao_Confirma_TEF instead of being confirmed.
                    If File.Exists(UsarTEF.Config_Caminho_TEF & UsarTEF.Config_TEF_RESP & "\intpos." & UsarTEF.Terminal_TEF) Then
                        Kill(UsarTEF.Config_Caminho_TEF & UsarTEF.Config_TEF_RESP & "\intpos." & UsarTEF.Terminal_TEF)
                    End If
                    UsarTEF.Nao_Confirma_TEF(TipoTef, "", "")
                    ' Nao_Confirma_TEF may fill Resposta_Negativa_TEF; that text is shown only
                    ' after focus is brought back to the form.
                    If UsarTEF.Resposta_Negativa_TEF <> "" Then
                        FrmEvento()
                        Me.Focus()
                        focoAplicativo("SelleRioNet")
                        MsgBox(UsarTEF.Resposta_Negativa_TEF, MsgBoxStyle.Information, "TEF")
                    End If
                    UsarTEF.Limpa_Arquivos_TEF(TipoTef)
                    Desbloqueia()
                    LimpaeFoco(txtInputDado, False)
                    Exit Function
                End If
                ' Confirmation is sent only after the receipt printed successfully. The files are
                ' then cleared, the response panel is hidden and the result becomes True.
                Sleep(500)
                UsarTEF.Confirma_TEF(True, TipoTef, "", "")
                UsarTEF.Limpa_Arquivos_TEF(TipoTef)
                Desbloqueia()
                PwRespostaTEF.Visible = False
                VerificaTEFADM = True
                LimpaeFoco(txtInputDado, False)
                FrmEvento()
                Me.Focus()
                focoAplicativo("SelleRioNet")
                Exit Function
            Else
                ' Negative or missing response: restore focus, clear the files, unlock the form
                ' and return False.
                FrmEvento()
                Me.Focus()
                focoAplicativo("SelleRioNet")
                UsarTEF.Limpa_Arquivos_TEF(TipoTef)
                Desbloqueia()
                LimpaeFoco(txtInputDado, False)
                Return False
            End If
        Catch ex As Exception
            ' An exception only shows its message. The function returns False unless the exception
            ' came after the success flag was already set.
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Any exception is swallowed, and the Boolean result of EscolhePrograma is not used.
    ''' </summary>
    Private Sub PbMenuSelecionaPrograma_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuSelecionaPrograma.Click
        Try
            EscolhePrograma()
        Catch ex As Exception
        End Try
    End Sub

    Private Function EscolhePrograma() As Boolean
        EscolhePrograma = False
        Try
            ' In ECF mode the typing check runs only while ECF_OK is True. With a faulty printer
            ' the mode switch goes ahead without ValidaEmDigitacao.
            If UsarCLS.UsandoECF Then
                If Not ECF_OK Then
                Else
                    If Not ValidaEmDigitacao() Then
                        LimpaeFoco(txtInputDado, False)
                        Exit Function
                    End If
                End If
            Else
                If Not ValidaEmDigitacao() Then
                    LimpaeFoco(txtInputDado, False)
                    Exit Function
                End If
            End If
            ' Input stays disabled while the switch runs; the Finally block calls LimpaeFoco on
            ' every exit, including the early ones below.
            txtInputDado.Enabled = False
            FrmNullo()
            ' In ECF mode both Licenca_BalcaoNFD and Licenca_BalcaoECF are needed, because the
            ' Else branch also tests the ECF license. Outside ECF mode only Licenca_BalcaoECF is
            ' checked. Each refusal returns False.
            If UsarCLS.UsandoECF And Not Licenca_BalcaoNFD Then
                MsgBox("Função não existente nessa configuração !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                Exit Function
            Else
                If Not Licenca_BalcaoECF Then
                    MsgBox("Função não existente nessa configuração !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                    Exit Function
                End If
            End If
            ' EscolheECFouNFD decides the mode. UsandoECF is read again afterwards, so the menus
            ' follow the mode that was actually chosen.
            If Not EscolheECFouNFD(Me, PwRespostaTEF, PbMenuSelecionaPrograma, PBLogoNFD, PBLogoNFD, PbRodapeVersaoAtual, UsarCLS.Config_Perifericos_Modelo_ECF) Then
                Return False
            Else
                ' ECF mode turns on Leitura X (Ctrl+X), Redução Z (Ctrl+Z) and the fiscal report.
                ' TEF is enabled only with Licenca_TEF, and the note-number menu is blocked.
                If UsarCLS.UsandoECF Then
                    DesbloqueiaMenu2(PbMenuFiscalLeituraX, CType(Shortcut.CtrlX, System.Windows.Forms.Shortcut))
                    DesbloqueiaMenu(PbMenuFiscalReducaoZ, CType(Shortcut.CtrlZ, System.Windows.Forms.Shortcut))
                    DesbloqueiaMenu(PbMenuFiscalRelatorio, Shortcut.None)
                    If Licenca_TEF Then
                        DesbloqueiaMenu(PbMenuFiscalTEF, Shortcut.None)
                    Else
                        BloqueiaMenu(PbMenuFiscalTEF)
                    End If
                    BloqueiaMenu(PbMenuFiscalNumeroNota)

                    ' Consumer identification is offered, with F1, only when neither the special
                    ' sales regime nor the ask-for-consumer-data setting is on.
                    If UsarCLS.Config_Vendas_Regime_Especial = True Then
                        BloqueiaMenu(PbMenuConsumidorIdentifica)
                    Else
                        If UsarCLS.Config_Pedir_Dados_Consumidor_ECF Then
                            BloqueiaMenu(PbMenuConsumidorIdentifica)
                        Else
                            DesbloqueiaMenu(PbMenuConsumidorIdentifica, CType(Shortcut.F1, System.Windows.Forms.Shortcut))
                        End If
                    End If
                Else
                    ' Invoice mode is the reverse: every fiscal menu and consumer identification
                    ' is blocked, and only the note-number menu is enabled.
                    BloqueiaMenu(PbMenuFiscalLeituraX)
                    BloqueiaMenu(PbMenuFiscalReducaoZ)
                    BloqueiaMenu(PbMenuFiscalRelatorio)
                    BloqueiaMenu(PbMenuFiscalTEF)
                    DesbloqueiaMenu(PbMenuFiscalNumeroNota, Shortcut.None)
                    BloqueiaMenu(PbMenuConsumidorIdentifica)
                End If
            End If

            ' Both modes return True; invoice mode first reminds the operator to check the paper
            ' alignment.
            If UsarCLS.UsandoECF Then
                Return True
            Else
                MsgBox("Confira o alinhamento do papel de sua impressora de nota fiscal !", MsgBoxStyle.Information, UsarCLS.paf_nome)
                Return True
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            LimpaeFoco(txtInputDado, False)
        End Try
    End Function


    Private Sub PbMenuCadastro_Tickets_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuCadastro_Tickets.Click
        Try
            ' The same gate-open-refocus pattern is repeated by each registration and viewing
            ' handler below; a refused check only puts focus back on the input box.
            If Not ValidaEmDigitacao() Then
                txtInputDado.Focus()
                Exit Sub
            End If
            TelaCadastroTickets(True, False)
            LimpaeFoco(txtInputDado, False)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub PbMenuCadastro_Produtos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuCadastro_Produtos.Click
        Try
            If Not ValidaEmDigitacao() Then
                txtInputDado.Focus()
                Exit Sub
            End If
            TelaCadastroProdutos(True, False, False, "", "", "", "", "")
            LimpaeFoco(txtInputDado, False)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub PbMenuCadastro_Observacoes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuCadastro_Observacoes.Click
        Try
            If Not ValidaEmDigitacao() Then
                txtInputDado.Focus()
                Exit Sub
            End If
            TelaCadastroObservacoesPedido(True, False)
            LimpaeFoco(txtInputDado, False)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub PbMenuCadastro_Motivos_Cancelamento_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuCadastro_Motivos_Cancelamento.Click
        Try
            If Not ValidaEmDigitacao() Then
                txtInputDado.Focus()
                Exit Sub
            End If
            TelaCadastroMotivosCancelamentos(True, False)
            LimpaeFoco(txtInputDado, False)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub PbMenuCadastro_Grupo_Subgrupo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuCadastro_Grupo_Subgrupo.Click
        Try
            If Not ValidaEmDigitacao() Then
                txtInputDado.Focus()
                Exit Sub
            End If
            TelaCadastroGrupoSubgrupo(True, False)
            LimpaeFoco(txtInputDado, False)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub PbMenuCadastro_Funcionarios_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuCadastro_Funcionarios.Click
        Try
            If Not ValidaEmDigitacao() Then
                txtInputDado.Focus()
                Exit Sub
            End If
            TelaCadastroFuncionarios(True, False)
            LimpaeFoco(txtInputDado, False)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub PbMenuCadastro_Clientes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuCadastro_Clientes.Click
        Try
            If Not ValidaEmDigitacao() Then
                txtInputDado.Focus()
                Exit Sub
            End If
            TelaCadastroClientes(True, False)
            LimpaeFoco(txtInputDado, False)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub PbMenuCadastro_Cartoes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuCadastro_Cartoes.Click
        Try
            If Not ValidaEmDigitacao() Then
                txtInputDado.Focus()
                Exit Sub
            End If
            TelaCadastroCartoesCredito(True, False)
            LimpaeFoco(txtInputDado, False)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Returns True only when the printer check passes, the user is still connected, no order has
    ''' been started and the input mode is "Código". Every caller in this file uses the default
    ''' ComJump of False.
    ''' </summary>
    Private Function ValidaEmDigitacao(Optional ByVal ComJump As Boolean = False) As Boolean
        ValidaEmDigitacao = False
        Try
            ' An ECF problem blocks the action unless TemBNF() returns True or ComJump is set.
            If UsarCLS.UsandoECF And Not ECF_OK And Not TemBNF() And Not ComJump Then
                MsgBox("Operação não permitida, ECF com problema !", MsgBoxStyle.Exclamation, "Mister Chet.net")
                LimpaeFoco(txtInputDado, False)
                Exit Function
            End If
            ' If the user is no longer connected, the form is closed through FrmClose(True) and
            ' the result stays False.
            If Not usuarioConectado(True, True) Then
                FrmClose(True)
                Exit Function
            End If
            ' An order already started, or the "Quantidade" mode, gets a warning. Any other mode
            ' besides "Código" is refused silently.
            If ComecoPedido Or PBOperacoes.Text = "Quantidade" Then
                MsgBox("Encerre o pedido primeiro...", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                LimpaeFoco(txtInputDado, False)
                Exit Function
            Else
                If PBOperacoes.Text = "Código" Then
                Else
                    LimpaeFoco(txtInputDado, False)
                    Exit Function
                End If
            End If
            ValidaEmDigitacao = True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    Private Sub PbMenuAssinadas_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuAssinadas.Click
        Try
            ContaAssinadaMenu()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' RotinaErro is set before the work so that MontaMsgErro and MontaInsertErro report this
    ''' routine. Errors here are shown and recorded instead of being passed to MsgBox.
    ''' </summary>
    Private Sub ContaAssinadaMenu()
        UsarCLS.RotinaErro = "ContaAssinadaMenu"
        Try
            If ValidaEmDigitacao() Then
                TelaContaAssinada()
            Else
                ' LimpaeFoco runs here and again in Finally, so a refused check calls it twice.
                LimpaeFoco(txtInputDado, False)
            End If
        Catch ex As System.Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        Finally
            LimpaeFoco(txtInputDado, False)
        End Try
    End Sub

    Private Sub PbMenuVisualiza_Caixas_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuVisualiza_Caixas.Click
        Try
            If Not ValidaEmDigitacao() Then
                txtInputDado.Focus()
                Exit Sub
            End If
            TelaVisualizaCaixas(True)
            LimpaeFoco(txtInputDado, False)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub PbMenuVisualiza_Produtos_Vendidos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuVisualiza_Produtos_Vendidos.Click
        Try
            If Not ValidaEmDigitacao() Then
                txtInputDado.Focus()
                Exit Sub
            End If
            TelaVisualizaProdutos(True)
            LimpaeFoco(txtInputDado, False)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Botao is late-bound, so each property is resolved at run time. A control without one of
    ''' these members throws at that point, and the exception is swallowed after the earlier
    ''' assignments have taken effect.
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

    Private Sub PbMenuTroco_Extra_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuTroco_Extra.Click
        Try
            If Not ValidaEmDigitacao() Then
                LimpaeFoco(txtInputDado, False)
                Exit Sub
            End If
            ' Troco Extra also requires the password screen to pass; a refusal leaves the input
            ' mode unchanged.
            If Not TelaPassword(False, "TROCO EXTRA", "Visualizar", True) Then
                LimpaeFoco(txtInputDado, False)
                Exit Sub
            End If
            ' Puts the input box into the "Troco Extra" mode through MudaStatusDigitacao, then
            ' processes pending UI events.
            MudaStatusDigitacao(PBOperacoes, txtInputDado, "Troco Extra", 8, "")
            LimpaeFoco(txtInputDado, False)
            Application.DoEvents()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub PbMenuVisualiza_Ultimo_Recebimento_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuVisualiza_Ultimo_Recebimento.Click
        Try
            VisualizaCupons("ULTIMO CUPOM")
        Catch ex As Exception
        End Try
    End Sub

    Private Sub PbMenuVisualizaRecebimentos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuVisualizaRecebimentos.Click
        Try
            VisualizaCupons("CUPONS LOCAL")
        Catch ex As Exception
        End Try
    End Sub

    Private Sub PbMenuVisualiza_Cupons_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuVisualiza_Cupons.Click
        Try
            VisualizaCupons("CUPONS CAIXA FECHADO")
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Shared by the three receipt-viewing menus, which pass the screen name as Tela.
    ''' </summary>
    Private Sub VisualizaCupons(ByVal Tela As String)
        Try
            txtInputDado.Enabled = False
            ' Pending text in the input box cancels the view silently; Finally still calls
            ' LimpaeFoco.
            If txtInputDado.Text <> "" Then
                Exit Sub
            End If
            If Not ValidaEmDigitacao() Then
                Exit Sub
            End If
            TelaVisualizaCupons(Tela, True)
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            LimpaeFoco(txtInputDado, False)
        End Try
    End Sub

    Private Sub PbMenuCancela_Ultimo_Cupom_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuCancela_Ultimo_Cupom.Click
        Try
            CtrlAMenu()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Returns the result of CupomDeleteUltimo, or False when the input box has text or the gate
    ''' check fails.
    ''' </summary>
    Private Function CtrlAMenu() As Boolean
        CtrlAMenu = False
        Try
            ' The menu item is blocked while this runs, and Finally always re-enables it with the
            ' Ctrl+A shortcut, whichever exit is taken.
            BloqueiaMenu(PbMenuCancela_Ultimo_Cupom)
            txtInputDado.Enabled = False
            If txtInputDado.Text <> "" Then
                Return False
            End If
            If Not ValidaEmDigitacao() Then
                Return False
            End If
            If CupomDeleteUltimo() Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            DesbloqueiaMenu(PbMenuCancela_Ultimo_Cupom, CType(Shortcut.CtrlA, System.Windows.Forms.Shortcut))
            LimpaeFoco(txtInputDado, False)
        End Try
    End Function

    Private Sub PbMenuBalcao_Pendente_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuBalcao_Pendente.Click
        Try
            ' Unlike the other menu actions, this handler calls ColocaPendente directly, without
            ' ValidaEmDigitacao; exceptions are swallowed.
            ColocaPendente()
        Catch ex As Exception
        End Try
    End Sub


End Class
