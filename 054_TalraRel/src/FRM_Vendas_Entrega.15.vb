' Menu actions of the delivery sales form, each gating an operation before opening a registration
' or viewing screen or switching the input box into a typed-entry mode. Most handlers first call
' ValidaEmDigitacao, which refuses when the fiscal printer state forbids it, when no user is
' connected, or when an order is still open. After the screen closes, LimpaeFoco hands control
' back to txtInputDado. The repique and extra-change actions skip screens and instead relabel the
' input via MudaStatusDigitacao, so the next value typed is read as that entry. Errors usually go
' to GravaLogErro, while a few handlers swallow them silently.
Imports System.Data.SqlClient
Imports RenroNex
Imports System.Web.Script.Serialization
Imports MisterChefNet.IntegracaoToPay
Imports RalreTix

Partial Public Class FRM_Vendas_Entrega
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Acoes Menus"

    Private Sub btnMenuCadastro_Observacoes_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuCadastro_Observacoes.ItemClick
        Try
            ' On refusal the input is cleared and refocused so the operator can keep typing; the
            ' same gate-open-refocus sequence repeats in the cadastro handlers below.
            If Not ValidaEmDigitacao(False) Then
                LimpaeFoco(txtInputDado, False)
                Exit Sub
            End If
            ' The input box stays disabled while the modal screen is open, and LimpaeFoco
            ' afterwards re-enables and focuses it.
            txtInputDado.Enabled = False
            TelaCadastroObservacoesPedido(True, False)
            LimpaeFoco(txtInputDado, False)
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub

    Private Sub btnMenuCadastro_Motivos_Cancelamento_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuCadastro_Motivos_Cancelamento.ItemClick
        Try
            If Not ValidaEmDigitacao(False) Then
                LimpaeFoco(txtInputDado, False)
                Exit Sub
            End If
            txtInputDado.Enabled = False
            TelaCadastroMotivosCancelamentos(True, False)
            LimpaeFoco(txtInputDado, False)
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub

    Private Sub btnMenuCadastro_Grupo_Subgrupo_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuCadastro_Grupo_Subgrupo.ItemClick
        Try
            ' Unlike the sibling handlers, a refusal here only refocuses txtInputDado without
            ' calling LimpaeFoco.
            If Not ValidaEmDigitacao(False) Then
                txtInputDado.Focus()
                Exit Sub
            End If
            txtInputDado.Enabled = False
            TelaCadastroGrupoSubgrupo(True, False)
            LimpaeFoco(txtInputDado, False)
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub

    Private Sub btnMenuCadastro_Funcionarios_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuCadastro_Funcionarios.ItemClick
        Try
            If Not ValidaEmDigitacao(False) Then
                LimpaeFoco(txtInputDado, False)
                Exit Sub
            End If
            txtInputDado.Enabled = False
            TelaCadastroFuncionarios(True, False)
            LimpaeFoco(txtInputDado, False)
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub

    Private Sub btnMenuCadastro_Clientes_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuCadastro_Clientes.ItemClick
        Try
            If Not ValidaEmDigitacao(False) Then
                LimpaeFoco(txtInputDado, False)
                Exit Sub
            End If
            txtInputDado.Enabled = False
            TelaCadastroClientes(True, False)
            LimpaeFoco(txtInputDado, False)
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub

    Private Sub btnMenuCadastro_Cartoes_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuCadastro_Cartoes.ItemClick
        Try
            If Not ValidaEmDigitacao(False) Then
                LimpaeFoco(txtInputDado, False)
                Exit Sub
            End If
            txtInputDado.Enabled = False
            TelaCadastroCartoesCredito(True, False)
            LimpaeFoco(txtInputDado, False)
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub

#Region "Funcoes Digitacao"

    ''' <summary>
    ''' Returns True only when every check passes; each Exit Function and the Catch leave the
    ''' Boolean at its default False. ComJump skips the fiscal-printer check, and ModoBackGround
    ''' skips both the session and open-order checks.
    ''' </summary>
    Private Function ValidaEmDigitacao(Optional ComJump As Boolean = False, Optional ModoBackGround As Boolean = False) As Boolean
        Try
            ' Blocks only when all four hold: ECF in use, ECF not ready, no BNF, and no ComJump
            ' override.
            If ComCLS.UsandoECF And Not ECF_OK And Not TemBNF() And Not ComJump Then
                MsgBox("Operação nao permitida !", MsgBoxStyle.Exclamation, ClassesMisterChefNet.Configuracoes.Config.paf_nome)
                Exit Function
            End If
            If Not ModoBackGround Then
                ' A lost session closes the whole form rather than just refusing the action.
                If Not usuarioConectado(True, True) Then
                    CloseFRM(True)
                    Exit Function
                End If
            End If

            If Not ModoBackGround Then
                ' "Telefone" is the idle label; any other operation label means an order is being
                ' entered, hence the message asking to close it first.
                If lblOperacoes.Text <> "Telefone" Then
                    MsgBox("Encerre o pedido primeiro...", MsgBoxStyle.Exclamation, ClassesMisterChefNet.Configuracoes.Config.paf_nome)
                    Exit Function
                End If
            End If

            Return True
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Function
#End Region

    Private Sub btnMenuAssinadas_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuAssinadas.ItemClick
        Try
            ' Exceptions from the signed-account flow are silently discarded here.
            ContaAssinadaMenu()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub ContaAssinadaMenu()
        Try
            If Not ValidaEmDigitacao() Then
                LimpaeFoco(txtInputDado, False)
                Exit Sub
            End If
            ' The Finally below restores focus whether the screen opens, is refused, or fails.
            TelaContaAssinada(False)
        Catch Exp As Exception
            ' This path reports through MontaMsgErro and MontaInsertErro rather than GravaLogErro.
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(Exp.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(Exp.Message)
        Finally
            LimpaeFoco(txtInputDado, False)
        End Try
    End Sub

    Private Sub btnMenuCancelaDesconto_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuCancelaDesconto.ItemClick
        Try
            DescontoCancela(True)
            LimpaeFoco(txtInputDado, False)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Returns True on every normal path, including when the user declines or there is nothing to
    ''' cancel; it is False only if an exception is caught.
    ''' </summary>
    Private Function DescontoCancela(ByVal MsgCampo As Boolean) As Boolean
        Try
            DescontoCancela = False
            ' While the operation is "Entregador" the discount is left untouched but the call
            ' still reports success.
            If lblOperacoes.Text = "Entregador" Then
                DescontoCancela = True
                Exit Function
            End If
            ' A zero or negative discount needs no reset, so it exits without asking.
            If C_dblCampo(txtDesconto.Text) <= 0 Then
                DescontoCancela = True
                Exit Function
            End If
            If MsgCampo Then
                If MsgBox("Cancelar o valor do desconto ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, ClassesMisterChefNet.Configuracoes.Config.paf_nome) = MsgBoxResult.No Then
                    DescontoCancela = True
                    Exit Function
                End If
            End If
            txtDesconto.Text = FormatNumber(0, 2)
            ' The total is rebuilt after the discount is zeroed, so it becomes subtotal plus
            ' delivery fee: subtotal 50,00, fee 5,00 and discount 10,00 give a new total of 55,00.
            txtTotal.Text = FormatNumber(C_dblCampo(txtSubtotal.Text) + C_dblCampo(txtTaxaEntrega.Text) - C_dblCampo(txtDesconto.Text), 2)
            ' Flag read elsewhere in the form to know the discount was explicitly removed.
            DescontoCancelou = True
            DescontoCancela = True
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Function

#End Region

#Region "Roadies"

    Private Sub btnMenuVisualiza_Caixas_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuVisualiza_Caixas.ItemClick
        Try
            If Not ValidaEmDigitacao(False) Then
                txtInputDado.Focus()
                Exit Sub
            End If
            txtInputDado.Enabled = False
            TelaVisualizaCaixas(True)
            LimpaeFoco(txtInputDado, False)
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", False)
            ' Focus is restored even after an error so the form is not left with a disabled input
            ' box.
            LimpaeFoco(txtInputDado, False)
        End Try
    End Sub

    Private Sub btnMenuRepique_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuRepique.ItemClick
        Try
            ' Repique is refused in contingency mode, and also in normal mode when the fiscal
            ' printer is not confirmed as connected.
            If ModoContingencia Then
                MsgBox("Operação não disponível para o modo emergencial!", MsgBoxStyle.Exclamation, ClassesMisterChefNet.Configuracoes.Config.paf_nome)
                Exit Sub
            End If

            ' The printer check only blocks when the system mode is Normal; in other modes the
            ' printer state is ignored here.
            If Not UsarECF.ValidaLigadoECF(ClassesMisterChefNet.Configuracoes.Config.Config_Perifericos_Modelo_ECF, False, True) And ClassesMisterChefNet.Configuracoes.Config.MODO_SISTEMA = ClassesMisterChefNet.Configuracoes.ModoSistema.Normal Then
                MsgBox("Operação não disponível para o modo emergencial!", MsgBoxStyle.Exclamation, ClassesMisterChefNet.Configuracoes.Config.paf_nome)
                Exit Sub
            End If

            ' Called with defaults, so the fiscal-printer check is not bypassed.
            If Not ValidaEmDigitacao() Then
                txtInputDado.Focus()
                Exit Sub
            End If
            ' Relabels the input so the next value typed is handled as a repique amount instead of
            ' a product or phone entry.
            MudaStatusDigitacao(lblOperacoes, txtInputDado, "Valor Repique", 8, String.Empty, False)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnMenuVisualiza_Produtos_Vendidos_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuVisualiza_Produtos_Vendidos.ItemClick
        Try
            If Not ValidaEmDigitacao(False) Then
                txtInputDado.Focus()
                Exit Sub
            End If
            txtInputDado.Enabled = False
            TelaVisualizaProdutos(True)
            LimpaeFoco(txtInputDado, False)
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", False)
            LimpaeFoco(txtInputDado, False)
        End Try
    End Sub

    Private Sub btnMenuControle_Entregadores_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuControle_Entregadores.ItemClick
        Try
            If Not ValidaEmDigitacao(False) Then
                txtInputDado.Focus()
                Exit Sub
            End If
            txtInputDado.Enabled = False
            TelaVisualizaComissoes(True)
            LimpaeFoco(txtInputDado, False)
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", False)
            LimpaeFoco(txtInputDado, False)
        End Try
    End Sub

    ''' <summary>
    ''' Botao is untyped and therefore late-bound, so any object exposing Text, Enabled and
    ''' ShowMenuButtonTriangle works; a missing member throws and is silently ignored.
    ''' </summary>
    Private Sub BloqueiaBotao(Botao)
        Try
            Botao.Text = ""
            Botao.Enabled = False
            Botao.ShowMenuButtonTriangle = False
        Catch ex As Exception
        End Try
    End Sub

#End Region

    Private Sub btnMenuTroco_Extra_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuTroco_Extra.ItemClick
        Try

            ' The order of checks is contingency, open-order validation, printer state, and then a
            ' password, so the password prompt only appears once the other conditions are met.
            If ModoContingencia Then
                MsgBox("Operação não disponível para o modo emergencial!", MsgBoxStyle.Exclamation, ClassesMisterChefNet.Configuracoes.Config.paf_nome)
                Exit Sub
            End If

            If Not ValidaEmDigitacao(False) Then
                LimpaeFoco(txtInputDado, False)
                Exit Sub
            End If

            'Operacional - Modo Normal?
            If ClassesMisterChefNet.Configuracoes.Config.MODO_SISTEMA = ClassesMisterChefNet.Configuracoes.ModoSistema.Normal Then
                'Não tem Impressora Fiscal? BNF 
                If Not UsarECF.ValidaLigadoECF(ClassesMisterChefNet.Configuracoes.Config.Config_Perifericos_Modelo_ECF, False, True) Then
                    MsgBox("Operação não disponível para o modo emergencial!", MsgBoxStyle.Exclamation, ClassesMisterChefNet.Configuracoes.Config.paf_nome)
                    Exit Sub
                End If
            End If

            ' Extra change requires authorization through the password screen; cancelling it
            ' returns to the input without changing mode.
            If Not TelaPassword(False, "TROCO EXTRA", "Visualizar", True) Then
                LimpaeFoco(txtInputDado, False)
                Exit Sub
            End If
            MudaStatusDigitacao(lblOperacoes, txtInputDado, "Troco Extra", 8, String.Empty, False)
            LimpaeFoco(txtInputDado, False)
            ' Lets the form repaint the new label before the operator starts typing.
            Application.DoEvents()
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub

    Private Sub btnMenuCancela_Todo_Pedido_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuCancela_Todo_Pedido.ItemClick
        Try
            ' No ValidaEmDigitacao gate is applied here, so any checks for cancelling the full
            ' order happen inside CancelaCompleto.
            CancelaCompleto()
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub


End Class
