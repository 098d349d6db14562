' Handles keyboard and mouse input for a payment form with seven payment-method fields: dinheiro,
' cheque, cartão, ticket, contra vale, assinada and cortesia. Arrow keys and Enter move focus
' around a fixed ring of these fields through MudaFocoCorFormaPagamento, which also recolours the
' labels and records the active method in ObjFoco; mouse clicks do the same through
' MudaCorClickFormaPagamento. Pressing Enter on an amount above zero runs that method's Enter_
' routine, and QuantosF2 records how far the confirmation has progressed. ValidaCamposGeral runs
' the form-wide checks in a fixed order, finishes any payment whose details are still missing,
' advances QuantosF2 and then calls FrmBloqueia, which locks the inputs and menus and sets
' TelaBloqueada.
Imports System.Data.SqlClient
Imports SelleRioClass.ClsEventos

Partial Public Class FRM_Pagamento
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Variaveis"

    ''' <summary>
    ''' Moves the highlight and focus from one payment field to another. The arguments are typed
    ''' Object, so ForeColor and Focus are resolved by late binding at run time. Returns True on
    ''' success; if anything throws, the message is shown and the False set on the first line is
    ''' returned.
    ''' </summary>
    Public Function MudaFocoCorFormaPagamento(ByVal LabelOrigem As Object, ByVal LabelDestino As Object, ByVal txtDestino As Object) As Boolean
        MudaFocoCorFormaPagamento = False
        Try
            LabelOrigem.ForeColor = System.Drawing.SystemColors.Desktop
            LabelDestino.ForeColor = System.Drawing.Color.Red
            ' Lets pending paint messages run so the colour change shows before focus moves.
            System.Windows.Forms.Application.DoEvents()
            txtDestino.Focus()
            ' Compares object identity against each payment textbox to record the newly active
            ' method in ObjFoco; a control that matches none leaves ObjFoco unchanged.
            Select Case True
                Case txtDestino Is txtDinheiro
                    ObjFoco = "DINHEIRO"
                Case txtDestino Is txtCheque
                    ObjFoco = "CHEQUE"
                Case txtDestino Is txtCartao
                    ObjFoco = "CARTAO"
                Case txtDestino Is txtTicket
                    ObjFoco = "TICKET"
                Case txtDestino Is txtContraVale
                    ObjFoco = "CONTRA VALE"
                Case txtDestino Is txtCortesia
                    ObjFoco = "CORTESIA"
                Case txtDestino Is txtAssinada
                    ObjFoco = "ASSINADA"
            End Select
            Return True
        Catch Exc As Exception
            MsgBox("Erro: " & Exc.Message)
        End Try
    End Function
    ''' <summary>
    ''' Click counterpart of MudaFocoCorFormaPagamento: it repaints all seven labels and does not
    ''' move focus. Callers pass the highlighted label both among the first seven and as the eighth,
    ''' so the red assignment must stay last or the highlight would be painted over. Errors are
    ''' swallowed and return False.
    ''' </summary>
    Public Function MudaCorClickFormaPagamento(ByVal lblControle1 As Object, ByVal lblControle2 As Object, ByVal lblControle3 As Object, ByVal lblControle4 As Object, ByVal lblControle5 As Object, ByVal lblControle6 As Object, ByVal lblControle7 As Object, ByVal lblControle8_Red As Object) As Boolean
        MudaCorClickFormaPagamento = False
        Try
            lblControle1.ForeColor = System.Drawing.SystemColors.Desktop
            lblControle2.ForeColor = System.Drawing.SystemColors.Desktop
            lblControle3.ForeColor = System.Drawing.SystemColors.Desktop
            lblControle4.ForeColor = System.Drawing.SystemColors.Desktop
            lblControle5.ForeColor = System.Drawing.SystemColors.Desktop
            lblControle6.ForeColor = System.Drawing.SystemColors.Desktop
            lblControle7.ForeColor = System.Drawing.SystemColors.Desktop
            lblControle8_Red.ForeColor = System.Drawing.Color.Red
            ' Same label-to-method mapping as in MudaFocoCorFormaPagamento, here matched on the
            ' labels rather than the textboxes.
            Select Case True
                Case lblControle8_Red Is lblDinheiro
                    ObjFoco = "DINHEIRO"
                Case lblControle8_Red Is lblCheque
                    ObjFoco = "CHEQUE"
                Case lblControle8_Red Is lblCartao
                    ObjFoco = "CARTAO"
                Case lblControle8_Red Is lblTicket
                    ObjFoco = "TICKET"
                Case lblControle8_Red Is lblContraVale
                    ObjFoco = "CONTRA VALE"
                Case lblControle8_Red Is lblCortesia
                    ObjFoco = "CORTESIA"
                Case lblControle8_Red Is lblAssinada
                    ObjFoco = "ASSINADA"
            End Select
            Return True
        Catch ex As Exception

        End Try
    End Function
#End Region

#Region "Controle de Eventos de Formulario Pagamento - (KeyDown)"
    'Efetua tratamento de eventos caso o operador pressione Up Arrow ou Down arrow 
    'navegando na seleção das formas pagamentos.
    Private Sub txtDinheiro_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtDinheiro.KeyDown
        ' Dinheiro is the head of the ring: Up wraps around to Cortesia, and Down or Enter moves
        ' to Cheque. No payment routine runs here, so Enter only navigates.
        Try
            If e.KeyCode = Keys.Up Then
                MudaFocoCorFormaPagamento(lblDinheiro, lblCortesia, txtCortesia)
                e.Handled = False
            ElseIf e.KeyCode = Keys.Down Or e.KeyCode = Keys.Enter Then
                MudaFocoCorFormaPagamento(lblDinheiro, lblCheque, txtCheque)
                e.Handled = False
            ElseIf e.KeyCode = 106 Or e.KeyCode = 187 Then
                CarregaDiferenca(txtDinheiro, True)
                e.Handled = False
            ElseIf e.KeyCode = Keys.Add Then
                Click_Calculadora()
                If TotalCalculadora <> "" Then
                    txtDinheiro.Text = TotalCalculadora
                End If
            End If
        Catch Exc As Exception

        End Try

    End Sub
    Private Sub txtCheque_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCheque.KeyDown
        Try
            ' Enter asks for cheque details only when the amount is positive. Focus moves on to
            ' Cartão whether or not those details were accepted.
            If e.KeyCode = Keys.Enter Then
                If C_dblCampo(txtCheque.Text) > 0 Then
                    If Enter_Cheque() Then
                        ' QuantosF2 is set to 1 only when the cheque routine succeeded and the
                        ' configuration asks for cheque data; otherwise it is left as it was.
                        If UsarCLS.Config_Conta_Pedir_Dados_Cheque = True Then
                            QuantosF2 = 1
                        End If
                    End If
                    e.Handled = False
                End If
                Call MudaFocoCorFormaPagamento(lblCheque, lblCartao, txtCartao)
            ElseIf e.KeyCode = Keys.Up Then
                MudaFocoCorFormaPagamento(lblCheque, lblDinheiro, txtDinheiro)
                e.Handled = False
            ElseIf e.KeyCode = Keys.Down Then
                MudaFocoCorFormaPagamento(lblCheque, lblCartao, txtCartao)
                e.Handled = False
            ElseIf e.KeyCode = 106 Or e.KeyCode = 187 Then
                CarregaDiferenca(txtCheque, True)
                e.Handled = False
            Else
                If e.KeyCode = Keys.Add Then
                    Click_Calculadora()
                    If TotalCalculadora <> "" Then
                        txtCheque.Text = TotalCalculadora
                    End If
                End If
            End If
        Catch Exc As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Same Enter pattern as Cheque, except that a successful Enter_Cartao sets QuantosF2 to 1 with
    ''' no configuration check.
    ''' </summary>
    Private Sub txtCartao_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCartao.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                If C_dblCampo(txtCartao.Text) > 0 Then
                    If Enter_Cartao() Then
                        QuantosF2 = 1
                    End If
                    e.Handled = False
                End If
                MudaFocoCorFormaPagamento(lblCartao, lblTicket, txtTicket)
            ElseIf e.KeyCode = Keys.Up Then
                MudaFocoCorFormaPagamento(lblCartao, lblCheque, txtCheque)
                e.Handled = False
            ElseIf e.KeyCode = Keys.Down Then
                MudaFocoCorFormaPagamento(lblCartao, lblTicket, txtTicket)
                e.Handled = False
            ElseIf e.KeyCode = 106 Or e.KeyCode = 187 Then
                ' Cartão is the only field that passes False as the second argument to
                ' CarregaDiferenca; every other field passes True.
                CarregaDiferenca(txtCartao, False)
                e.Handled = False
            Else
                If e.KeyCode = Keys.Add Then
                    Click_Calculadora()
                    If TotalCalculadora <> "" Then
                        txtCartao.Text = TotalCalculadora
                    End If

                End If
            End If
        Catch Exc As Exception

        End Try
    End Sub
    Private Sub txtTicket_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtTicket.KeyDown
        Try
            ' Ticket follows the Cartão pattern; Enter and Down both move on to Contra Vale.
            If e.KeyCode = Keys.Enter Then
                If C_dblCampo(txtTicket.Text) > 0 Then
                    If Enter_Ticket() Then
                        QuantosF2 = 1
                    End If
                    e.Handled = False
                End If
                Call MudaFocoCorFormaPagamento(lblTicket, lblContraVale, txtContraVale)
            ElseIf e.KeyCode = Keys.Up Then
                MudaFocoCorFormaPagamento(lblTicket, lblCartao, txtCartao)
                e.Handled = False
            ElseIf e.KeyCode = Keys.Down Then
                MudaFocoCorFormaPagamento(lblTicket, lblContraVale, txtContraVale)
                e.Handled = False
            ElseIf e.KeyCode = 106 Or e.KeyCode = 187 Then
                CarregaDiferenca(txtTicket, True)
                e.Handled = False
            Else
                If e.KeyCode = Keys.Add Then
                    Click_Calculadora()
                    If TotalCalculadora <> "" Then
                        txtTicket.Text = TotalCalculadora
                    End If
                End If
            End If
        Catch Exc As Exception

        End Try
    End Sub
    Private Sub txtContraVale_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtContraVale.KeyDown
        Try
            ' Contra Vale has no detail routine, so Enter behaves like Down. The next stop depends
            ' on whether Assinada is visible: when the label is hidden the ring goes straight to
            ' Cortesia.
            If e.KeyCode = Keys.Up Then
                MudaFocoCorFormaPagamento(lblContraVale, lblTicket, txtTicket)
                e.Handled = False
            ElseIf e.KeyCode = Keys.Down Or e.KeyCode = Keys.Enter Then
                If lblAssinada.Visible = True Then
                    MudaFocoCorFormaPagamento(lblContraVale, lblAssinada, txtAssinada)
                    e.Handled = False
                Else
                    MudaFocoCorFormaPagamento(lblContraVale, lblCortesia, txtCortesia)
                    e.Handled = False
                End If
            ElseIf e.KeyCode = 106 Or e.KeyCode = 187 Then
                CarregaDiferenca(txtContraVale, True)
                e.Handled = False
            Else
                If e.KeyCode = Keys.Add Then
                    Click_Calculadora()
                    If TotalCalculadora <> "" Then
                        txtContraVale.Text = TotalCalculadora
                    End If
                End If
            End If
        Catch Exc As Exception

        End Try
    End Sub
    Private Sub txtAssinada_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtAssinada.KeyDown
        Try
            ' Reached only when Assinada is visible. A positive amount runs Enter_Assinada, and
            ' focus then moves to Cortesia.
            If e.KeyCode = Keys.Enter Then
                If C_dblCampo(txtAssinada.Text) > 0 Then
                    If Enter_Assinada() Then
                        QuantosF2 = 1
                    End If
                    e.Handled = False
                End If
                MudaFocoCorFormaPagamento(lblAssinada, lblCortesia, txtCortesia)
            ElseIf e.KeyCode = Keys.Up Then
                MudaFocoCorFormaPagamento(lblAssinada, lblContraVale, txtContraVale)
                e.Handled = False
            ElseIf e.KeyCode = Keys.Down Then
                MudaFocoCorFormaPagamento(lblAssinada, lblCortesia, txtCortesia)
                e.Handled = False
            ElseIf e.KeyCode = 106 Or e.KeyCode = 187 Then
                CarregaDiferenca(txtAssinada, True)
                e.Handled = False
            Else
                If e.KeyCode = Keys.Add Then
                    Click_Calculadora()
                    If TotalCalculadora <> "" Then
                        txtAssinada.Text = TotalCalculadora
                    End If
                End If
            End If
        Catch Exc As Exception

        End Try
    End Sub
    Private Sub txtCortesia_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCortesia.KeyDown
        Try
            ' Enter on Cortesia closes the ring: it calls FinallyPagamento(True) whatever the
            ' amount is. VB's And does not short-circuit, so both the amount and the code field
            ' are always evaluated. Enter_Cortesia runs only when the amount is positive and a
            ' cortesia code has been typed.
            If e.KeyCode = Keys.Enter Then
                If C_dblCampo(txtCortesia.Text) > 0 And txtCodigoCortesia.Text <> "" Then
                    If Enter_Cortesia() Then
                        QuantosF2 = 1
                    End If
                End If
                FinallyPagamento(True)
                e.Handled = False
            ElseIf e.KeyCode = Keys.Up Then
                ' Mirrors the Contra Vale rule: Up skips Assinada when its label is hidden.
                If lblAssinada.Visible = True Then
                    MudaFocoCorFormaPagamento(lblCortesia, lblAssinada, txtAssinada)
                    e.Handled = False
                Else
                    MudaFocoCorFormaPagamento(lblCortesia, lblContraVale, txtContraVale)
                    e.Handled = False
                End If
            ElseIf e.KeyCode = Keys.Down Then
                ' Down wraps around to Dinheiro, closing the navigation ring.
                MudaFocoCorFormaPagamento(lblCortesia, lblDinheiro, txtDinheiro)
                e.Handled = False
            ElseIf e.KeyCode = 106 Or e.KeyCode = 187 Then
                CarregaDiferenca(txtCortesia, True)
                e.Handled = False
            Else
                If e.KeyCode = Keys.Add Then
                    Click_Calculadora()
                    If TotalCalculadora <> "" Then
                        txtCortesia.Text = TotalCalculadora
                    End If
                End If
            End If
        Catch Exc As Exception

        End Try

    End Sub
#End Region


#Region "Controle de Eventos de Formulario Pagamento - (Click  Alterando cores)"
    'Inserção do foco e mudança de sua cor quando clicado nas textbox com o mouse
    Private Sub txtDinheiro_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDinheiro.Click
        ' Each click handler passes the full set of seven labels followed by its own label, so
        ' only that label ends up red and ObjFoco matches the clicked field.
        Try
            MudaCorClickFormaPagamento(lblDinheiro, lblCheque, lblCartao, lblTicket, lblContraVale, lblAssinada, lblCortesia, lblDinheiro)
        Catch Exc As Exception

        End Try
    End Sub
    Private Sub txtCheque_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCheque.Click
        Try
            MudaCorClickFormaPagamento(lblDinheiro, lblCheque, lblCartao, lblTicket, lblContraVale, lblAssinada, lblCortesia, lblCheque)
        Catch Exc As Exception

        End Try
    End Sub
    Private Sub txtCartao_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCartao.Click
        Try
            MudaCorClickFormaPagamento(lblDinheiro, lblCheque, lblCartao, lblTicket, lblContraVale, lblAssinada, lblCortesia, lblCartao)
        Catch Exc As Exception

        End Try
    End Sub
    Private Sub txtTicket_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTicket.Click
        Try
            MudaCorClickFormaPagamento(lblDinheiro, lblCheque, lblCartao, lblTicket, lblContraVale, lblAssinada, lblCortesia, lblTicket)
        Catch Exc As Exception

        End Try
    End Sub
    Private Sub txtContraVale_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtContraVale.Click
        Try
            MudaCorClickFormaPagamento(lblDinheiro, lblCheque, lblCartao, lblTicket, lblContraVale, lblAssinada, lblCortesia, lblContraVale)
        Catch Exc As Exception

        End Try
    End Sub
    Private Sub txtAssinada_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtAssinada.Click
        Try
            MudaCorClickFormaPagamento(lblDinheiro, lblCheque, lblCartao, lblTicket, lblContraVale, lblAssinada, lblCortesia, lblAssinada)
        Catch Exc As Exception

        End Try
    End Sub
    Private Sub txtCortesia_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCortesia.Click
        Try
            MudaCorClickFormaPagamento(lblDinheiro, lblCheque, lblCartao, lblTicket, lblContraVale, lblAssinada, lblCortesia, lblCortesia)
        Catch Exc As Exception

        End Try
    End Sub
#End Region

    ''' <summary>
    ''' Runs the checks in a fixed order and returns False at the first one that fails, leaving
    ''' focus on a field the operator can correct. Only when every check passes is QuantosF2
    ''' advanced, the result set to True and the form locked. An exception shows its message and
    ''' returns the initial False.
    ''' </summary>
    Private Function ValidaCamposGeral() As Boolean
        ValidaCamposGeral = False
        Try
            If ValidaCamposPreenchido() = False Then
                Return False
            End If

            If CampoValorZerado() = False Then
                Return False
            End If

            If ValidaCamposSuficiente() = False Then
                Return False
            End If
            ' The two "aceitável" checks share the same message and both send focus back to
            ' Dinheiro.
            If ValidaCamposAceitavel() = False Then
                MsgBox("Valores inaceitáveis !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                txtDinheiro.Focus()
                Return False
            End If
            If ValidaContrarioAceitavel() = False Then
                MsgBox("Valores inaceitáveis !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                txtDinheiro.Focus()
                Return False
            End If

            If ValidaCamposAbsurdo() = False Then
                txtDinheiro.Focus()
                Return False
            End If

            If ValidaCampoCortesia() = False Then
                txtDinheiro.Focus()
                Return False
            End If

            ' Assinada may not exceed the bill total. For example, with a total of 50 an Assinada
            ' of 50 passes, while 60 is rejected and focus goes to the Assinada field.
            If C_dblCampo(txtAssinada.Text) > 0 Then
                If C_dblCampo(txtAssinada.Text) > C_dblCampo(txtTotal.Text) Then
                    MsgBox("Assinadas apenas serão aceitos com o valor da conta, valores maiores não são aceitos !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                    txtAssinada.Focus()
                    Return False
                End If
            End If

            ''Alteração Crédito
            If UsarCLS.FrmVenda = "Crédito" Then
                If ValidaCreditoSuperior() = False Then
                    txtDinheiro.Focus()
                    Return False
                End If
            End If

            If ValidaComissaoIntegral() = False Then
                txtDinheiro.Focus()
                Return False
            End If

            'Cheque
            If (C_dblCampo(txtCheque.Text) = 0) = False And EscolheuCheque = False Then
                If Enter_Cheque() = False Then
                    txtCheque.Focus()
                    Return False
                Else
                    ' Unlike the other methods, the cheque step resets QuantosF2 only under the
                    ' configuration flag that asks for cheque data.
                    If UsarCLS.Config_Conta_Pedir_Dados_Cheque = True Then QuantosF2 = 0
                    txtCartao.Focus()
                End If
            End If
            'Cartão
            If (C_dblCampo(txtCartao.Text) = 0) = False And EscolheuCartao = False Then
                If Enter_Cartao() = False Then
                    txtCartao.Focus()
                    Return False
                Else
                    QuantosF2 = 0
                    txtTicket.Focus()
                End If


            End If
            'Ticket
            If (C_dblCampo(txtTicket.Text) = 0) = False And EscolheuTicket = False Then
                If Enter_Ticket() = False Then
                    txtTicket.Focus()
                    Return False
                Else
                    QuantosF2 = 0
                    txtAssinada.Focus()
                End If
            End If
            'Assinada
            If (C_dblCampo(txtAssinada.Text) = 0) = False And EscolheuAssinada = False Then
                If Enter_Assinada() = False Then
                    txtAssinada.Focus()
                    Return False
                Else
                    QuantosF2 = 0
                    txtCortesia.Focus()
                End If
            End If

            'Cortesia
            If (C_dblCampo(txtCortesia.Text) = 0) = False And EscolheuCortesia = False Then
                If Enter_Cortesia() = False Then
                    txtCortesia.Focus()
                    Return False
                Else
                    QuantosF2 = 0
                    txtCortesia.Focus()
                End If
            End If

            ' Any detail routine that succeeded above reset QuantosF2 to 0, so it ends at 1 here.
            ' When none ran, the count moves up by one from its earlier value. For example, a
            ' value of 1 set by an Enter key press becomes 2.
            QuantosF2 = QuantosF2 + 1
            ValidaCamposGeral = True

            ' The form is locked only after the result has been set to True, so a validated
            ' payment cannot be edited afterwards. FrmBloqueia catches its own errors, so locking
            ' does not change the returned value.
            FrmBloqueia()
        Catch Exc As Exception
            MsgBox(Exc.Message)
            Exit Function
        End Try
    End Function

    ''' <summary>
    ''' Freezes the form after validation: it blocks the operation menus through BloqueiaMenu, hides
    ''' the operation, calculator and finish buttons, and disables the seven payment fields. Errors
    ''' are swallowed, and no value is ever assigned to the return.
    ''' </summary>
    Private Function FrmBloqueia() As Object

        Try
            BloqueiaMenu(PbMenuCPF_CNPJ)
            BloqueiaMenu(PbMenuGaveta)

            BloqueiaMenu(PbMenuDesconto)
            BloqueiaMenu(PbMenuGaveta_SemImprimir)
            BloqueiaMenu(PbMenuValetes)
            BloqueiaMenu(PbMenuNºNotaFiscal)
            BloqueiaMenu(PbMenuConferencia)

            BloqueiaMenu(PbMenuTEF)
            BloqueiaMenu(PBMenuTEFPadrao)
            BloqueiaMenu(PbMenuTEFHipercard)

            PwBtOperacoes.Visible = False
            PwBtOperacaoTouch.Visible = False
            PbMenuCalculadora.Visible = False
            PwBtFim.Visible = False
            txtDinheiro.Enabled = False
            txtCheque.Enabled = False
            txtCartao.Enabled = False
            txtTicket.Enabled = False
            txtContraVale.Enabled = False
            txtAssinada.Enabled = False
            txtCortesia.Enabled = False
            ' The disabled fields get a white background so they look uniform whatever colour they
            ' had before locking.
            txtDinheiro.BackColor = Color.White
            txtCheque.BackColor = Color.White
            txtCartao.BackColor = Color.White
            txtTicket.BackColor = Color.White
            txtContraVale.BackColor = Color.White
            txtAssinada.BackColor = Color.White
            txtCortesia.BackColor = Color.White
            ' TelaBloqueada lets other code know that the payment screen is locked; DoEvents then
            ' repaints the disabled state at once.
            TelaBloqueada = True
            Application.DoEvents()
        Catch Exc As Exception

        End Try
    End Function
End Class
