' Event handlers for a touch-screen sales form that run in one of two modes, chosen by whether
' UsarCLS.FrmVenda contains "Balcão" (counter) or not (table). In counter mode an open order is
' detected from the product list or an item counter, and in table mode from a nonzero table
' number. Before a modal screen opens, Timer2 is disabled and TempoParado reset, and the timer's
' previous state is restored afterwards. A discount is cleared, chosen, validated, saved through
' UsarCLS.AtualizaDesconto and then written into the total text boxes.
Option Strict Off
Option Explicit On
Partial Public Class Frm_Balcao_Touch
	Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Closing the register is refused while an order is open: in counter mode that means any item
    ''' in lstProduto, otherwise any table number above zero.
    ''' </summary>
    Private Sub CaixaFechaCtrlF()
        Try
            If InStr(UsarCLS.FrmVenda, "Balcão") > 0 Then
                If lstProduto.Items.Count > 0 Then
                    MsgBox("Encerre o pedido antes de fechar o caixa !", 48, UsarCLS.paf_nome)
                    Exit Sub
                End If
            Else
                If C_dblCampo(txtMesa.Text) > 0 Then
                    MsgBox("Encerre o pedido antes de fechar o caixa !", 48, UsarCLS.paf_nome)
                    Exit Sub
                End If
            End If
            ' The timer state is saved so a cancelled closing can restore it exactly.
            Dim ParadoAT As Boolean = Timer2.Enabled
            TempoParado = 0
            Timer2.Enabled = False
            ' The form stays hidden only if the closing screen succeeds, after which
            ' FrmClose(True) ends the form; if it returns False the form reappears.
            Me.Hide()
            If TelaCaixaFechamento(IO1) = False Then
                Me.Show()
                Timer2.Enabled = ParadoAT
                Exit Sub
            End If
            FrmClose(True)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' TelaEvitaErro runs in its own Try so that a failure there cannot stop the main action; the
    ''' BotaoGaveta flag decides whether the same button opens the menu or the cash drawer.
    ''' </summary>
    Private Sub PbCardapio_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbCardapio.Click
        Try
            TelaEvitaErro()
        Catch ex As Exception
        End Try
        Try
            If BotaoGaveta = False Then
                TelaCardapioFRM()
            Else
                GavetaDinheito(IO1, True)
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub TelaCardapioFRM()
        Try
            TelaCardapio(0, "Cardápio", False, False, "")
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub PbFuncao_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbFuncao.Click
        Try
            TelaEvitaErro()
        Catch ex As Exception
        End Try
        Try
            ChamaTelaFuncao()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Returns True only when a function was chosen, passed the mode checks and AnalisaFuncao ran;
    ''' every refusal restores Timer2 and returns False.
    ''' </summary>
    Private Function ChamaTelaFuncao() As Boolean
        ChamaTelaFuncao = False
        Try
            ' Typing is validated only in counter mode, and only when the ECF is not in use or is
            ' working.
            If Not (UsarCLS.UsandoECF = True And ECF_OK = False) Then
                If InStr(UsarCLS.FrmVenda, "Balcão") Then
                    If ValidaEmDigitacao() = False Then
                        ChamaTelaFuncao = False
                        Exit Function
                    End If
                End If
            End If
            Dim ParadoAT As Boolean = Timer2.Enabled
            TempoParado = 0
            Timer2.Enabled = False
            If TelaEscolheFuncao(UsarCLS.FrmVenda, False) = False Then
                Timer2.Enabled = ParadoAT
                Exit Function
            End If
            ' Only one of the three checks runs: the ECF fault check takes precedence, so when it
            ' applies and the chosen code is on its short list, the open-order checks below are
            ' skipped.
            If UsarCLS.UsandoECF = True And ECF_OK = False And TemBNF() = False Then
                If C_dblCampo(nFuncaoSelecionada) <> 14 And C_dblCampo(nFuncaoSelecionada) <> 41 And C_dblCampo(nFuncaoSelecionada) <> 97 And C_dblCampo(nFuncaoSelecionada) <> 5 And C_dblCampo(nFuncaoSelecionada) <> 2 Then
                    MsgBox("Operação não permitida, ECF com problema !", 48, "Mister Chet.net")
                    Timer2.Enabled = ParadoAT
                    Exit Function
                End If
            ElseIf InStr(UsarCLS.FrmVenda, "Balcão") Then
                If C_dblCampo(txtContadorInteiros.Text) <> 0 Then
                    ' Example: with a nonzero item counter in counter mode, code 24 is refused,
                    ' while in table mode with an open table the list below admits 24.
                    If C_dblCampo(nFuncaoSelecionada) <> 17 And C_dblCampo(nFuncaoSelecionada) <> 13 And C_dblCampo(nFuncaoSelecionada) <> 19 And C_dblCampo(nFuncaoSelecionada) <> 20 And C_dblCampo(nFuncaoSelecionada) <> 21 And C_dblCampo(nFuncaoSelecionada) <> 5 Then
                        MsgBox("Encerre o pedido primeiro...", 48, UsarCLS.paf_nome)
                        Timer2.Enabled = ParadoAT
                        Exit Function
                    End If
                End If
            Else
                If C_dblCampo(txtMesa.Text) <> 0 Then
                    If C_dblCampo(nFuncaoSelecionada) <> 13 And C_dblCampo(nFuncaoSelecionada) <> 16 And C_dblCampo(nFuncaoSelecionada) <> 17 And C_dblCampo(nFuncaoSelecionada) <> 19 And C_dblCampo(nFuncaoSelecionada) <> 20 And C_dblCampo(nFuncaoSelecionada) <> 21 And C_dblCampo(nFuncaoSelecionada) <> 5 And C_dblCampo(nFuncaoSelecionada) <> 24 Then
                        MsgBox("Encerre o pedido primeiro...", 48, UsarCLS.paf_nome)
                        Timer2.Enabled = ParadoAT
                        Exit Function
                    End If
                End If
            End If

            ' The chosen function executes while the timer is still disabled, and the timer is
            ' restored only after it returns.
            AnalisaFuncao()
            Timer2.Enabled = ParadoAT
            ChamaTelaFuncao = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function
	Private Sub pbMapa_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles pbMapa.Click
		Try
            TelaMapa()
        Catch ex As Exception
        End Try
	End Sub
    Private Sub PbDesconto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbDesconto.Click
        Try
            TelaEvitaErro()
        Catch ex As Exception
        End Try
        Try
            ' Discounts from this button apply only in counter mode.
            If InStr(UsarCLS.FrmVenda, "Balcão") Then
                FrmDesconto(False)
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' TelaPagamento True skips every check and saves UsarCLS.DescontoObtido as it stands.
    ''' emProduto True only checks that the discount does not exceed the total. Otherwise the full
    ''' flow runs: clear, choose, validate, and require a positive amount.
    ''' </summary>
    Public Function FrmDesconto(ByVal emProduto As Boolean, Optional ByVal TelaPagamento As Boolean = False) As Boolean
        FrmDesconto = False
        Try
            If TelaPagamento = False Then
                If emProduto = False Then
                    If TiraDesconto() = False Then
                        FrmDesconto = False
                        Exit Function
                    End If
                    If TelaEscolheDesconto(txtTotal.Text, False) = False Then
                        FrmDesconto = False
                        Exit Function
                    End If
                    If ValidaTipoDesconto(txtMesa.Text, txtTotal.Text) = False Then
                        FrmDesconto = False
                        Exit Function
                    End If
                    If C_dblCampo(UsarCLS.DescontoObtido) <= 0 Then
                        FrmDesconto = False
                        Exit Function
                    End If
                Else
                    ' This refusal returns False because the result was preset to False at entry.
                    If UsarCLS.C_dblCampo(UsarCLS.DescontoObtido) > UsarCLS.C_dblCampo(txtTotal.Text) Then
                        MsgBox("Desconto não permitido maior que o total da conta !", 48, UsarCLS.paf_nome)
                        Exit Function
                    End If
                End If
            End If
            ' If saving fails, the text boxes keep their previous values, so the screen never
            ' shows an unsaved discount.
            If UsarCLS.AtualizaDesconto(UsarCLS.ConexaoDados, txtMesa.Text, UsarCLS.OperadorDesconto, UsarCLS.ExpliqueDesconto, UsarCLS.ClienteDesconto, UsarCLS.lojaClienteDesconto, UsarCLS.DescontoObtido, UsarCLS.ValidadorDesconto) = False Then
                FrmDesconto = False
                Exit Function
            End If
            txtDesconto.Text = FormataPreco(UsarCLS.DescontoObtido)
            ' Example: subtotal 50.00, service 5.00 and discount 10.00 give a total of 45.00.
            txtTotal.Text = FormataPreco(C_dblCampo(txtSubtotal.Text) + C_dblCampo(txtServico.Text) - C_dblCampo(txtDesconto.Text))
            FrmEvento()
            FrmDesconto = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Returns True straight away when there is no positive discount; False comes back only if an
    ''' exception occurs.
    ''' </summary>
    Private Function TiraDesconto() As Boolean
        TiraDesconto = False
        Try
            If C_dblCampo(txtDesconto.Text) <= 0 Then
                TiraDesconto = True
                Exit Function
            End If
            txtDesconto.Text = FormataPreco(0)
            ' This total is the subtotal plus the service charge minus the now-zero discount.
            txtTotal.Text = FormataPreco(C_dblCampo(txtSubtotal.Text) + C_dblCampo(txtServico.Text) - C_dblCampo(txtDesconto.Text))
            TiraDesconto = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function
	''' <summary>
	''' AllowClose is held False during the action, and the Finally block sets it back to True even
	''' after an error.
	''' </summary>
	Private Sub PbMudaOperador_FechaConta_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PbMudaOperador_FechaConta.Click
        Try
            AllowClose = False
            ' In table mode the button opens the account check instead of switching the operator.
            If InStr(UsarCLS.FrmVenda, "Balcão") = 0 Then
                FrmConferencia()
            Else
                If ValidaEmDigitacao() Then
                    TrocaUsuario()
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            AllowClose = True
        End Try
	End Sub
    Private Sub TrocaUsuario()
        Try
            ' There is no way out of this loop except a successful password screen; FrmEvento is
            ' called between attempts.
            While TelaPassword(False, "VENDAS TOUCH SCREEN", "Visualizar", False) = False
                FrmEvento()
            End While
            FrmEvento()
            ' The provisional code and name are promoted to the active operator only after the
            ' loop ends, so a failed attempt never changes the current operator.
            UsarCLS.ConfigUsuarioCodigo = UsarCLS.ConfigUsuarioCodigoProvisorio
            UsarCLS.ConfigUsuarioNome = UsarCLS.ConfigUsuarioNomeProvisorio
            PbtxtOperador.Text = UsarCLS.ConfigUsuarioNome
            MsgBox("Operador trocado !", 48, UsarCLS.paf_nome)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
End Class
