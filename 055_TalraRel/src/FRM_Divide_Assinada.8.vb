' Splits the amount in txtValorAssinada across up to twelve numbered client slots, each slot a row
' of controls with name, search, limit, allowed amount, value, code, store and a blocked check
' box. PreencheTxtValores seeds each active value box from the shared ValorParcela and puts the
' extra cents on the first slot. The finish button runs FinalizaParcelamento, which calls the
' per-slot checks, then the total check, then ArmazenaValoresParcela, and closes the form only
' when all three return True. Every routine stores its own name in UsarCLS.RotinaErro first and
' sends any exception to UsarCLS.MontaMsgErro and MontaInsertErro, returning False.
Imports ClassesMisterChefNet.Misterchef
Imports ClassesMisterChefNet.Misterchef.Constantes

Partial Public Class FRM_Divide_Assinada
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Funçoes Valores Parcela"

    ''' <summary>
    ''' Fills value boxes 1 to QtdeClientes with the instalment and adds the extra cents to the
    ''' first box only. Example: ValorParcela 33.33, CentavosTotalConta 0.01 and Contador 0 give
    ''' 33.34 in box 1 and 33.33 in boxes 2 and 3.
    ''' </summary>
    Private Function PreencheTxtValores() As Boolean
        PreencheTxtValores = False : UsarCLS.RotinaErro = "PreencheTxtValores"

        Try
            ' Box 1 first gets the bare instalment because each later box copies the box before
            ' it, so the extra cents must not be added until the copying is done.
            txtValor1.Text = CDblMister(ValorParcela)
            ' Each box copies its predecessor and stops at QtdeClientes, so boxes above that count
            ' keep whatever text they already had.
            If CDblMister(QtdeClientes) >= 2 Then txtValor2.Text = FormatNumber(txtValor1.Text, 2)
            If CDblMister(QtdeClientes) >= 3 Then txtValor3.Text = FormatNumber(txtValor2.Text, 2)
            If CDblMister(QtdeClientes) >= 4 Then txtValor4.Text = FormatNumber(txtValor3.Text, 2)
            If CDblMister(QtdeClientes) >= 5 Then txtValor5.Text = FormatNumber(txtValor4.Text, 2)
            If CDblMister(QtdeClientes) >= 6 Then txtValor6.Text = FormatNumber(txtValor5.Text, 2)
            If CDblMister(QtdeClientes) >= 7 Then txtValor7.Text = FormatNumber(txtValor6.Text, 2)
            If CDblMister(QtdeClientes) >= 8 Then txtValor8.Text = FormatNumber(txtValor7.Text, 2)
            If CDblMister(QtdeClientes) >= 9 Then txtValor9.Text = FormatNumber(txtValor8.Text, 2)
            If CDblMister(QtdeClientes) >= 10 Then txtValor10.Text = FormatNumber(txtValor9.Text, 2)
            If CDblMister(QtdeClientes) >= 11 Then txtValor11.Text = FormatNumber(txtValor10.Text, 2)
            If CDblMister(QtdeClientes) >= 12 Then txtValor12.Text = FormatNumber(txtValor11.Text, 2)

            ' Overwrites box 1 after the copy chain. CentavosTotalConta and Contador are added
            ' only here, so the other slots never include them.
            txtValor1.Text = FormatNumber(CDblMister(ValorParcela) + CDblMister(CentavosTotalConta) + Contador, 2)

            ' Called last so that it reads the final contents of every box, including the adjusted
            ' first one.
            CalculaTotalDigitado()

            PreencheTxtValores = True
        Catch ex As Exception
            ' On any exception the error is shown and logged, and the function keeps its initial
            ' False.
            UsarCLS.MontaMsgErro(ex.Message, True) : UsarCLS.MontaInsertErro(ex.Message)
        End Try

    End Function

#End Region

#Region "FINALIZA PARCELAMENTO"

    ''' <summary>
    ''' The Boolean result is ignored and exceptions are swallowed here. On failure the form simply
    ''' stays open, and the checks have already shown their own messages and moved focus.
    ''' </summary>
    Private Sub PbMenuFinaliza_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuFinaliza.Click
        Try
            FinalizaParcelamento()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Runs three gates in a fixed order and stops at the first one that returns False. Storing
    ''' comes last so nothing is saved unless both checks pass. An unblock done by VerificaBloqueado
    ''' is already sent to the database before the total check runs, so it stays in place even if
    ''' the user later declines the total.
    ''' </summary>
    Private Function FinalizaParcelamento() As Boolean
        FinalizaParcelamento = False : UsarCLS.RotinaErro = "FinalizaParcelamento"
        Try
            If VerificaCamposObrigatorio() Then
            Else
                FinalizaParcelamento = False
                Exit Function
            End If

            If VerificaSomatoriaTotalParcelas() Then
            Else
                FinalizaParcelamento = False
                Exit Function
            End If

            ' Reached only after every slot and the total have been accepted.
            If ArmazenaValoresParcela() Then
            Else
                FinalizaParcelamento = False
                Exit Function
            End If

            FinalizaParcelamento = True
            ' The form closes only on this success path. Every failure leaves it open for
            ' correction.
            Me.Close()
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True) : UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Checks slots in order from 1 to QtdeClientes and runs three checks per slot: client chosen,
    ''' credit limit, blocked flag. The first failure moves focus to the matching control and
    ''' returns False, so later slots are not examined until that one passes.
    ''' </summary>
    Private Function VerificaCamposObrigatorio() As Boolean
        VerificaCamposObrigatorio = False : UsarCLS.RotinaErro = "VerificaCamposObrigatorio"
        Try
            ' Slot 1 is checked whatever QtdeClientes holds. The guards below apply only to slots
            ' 2 to 12.
            If VerificaCliente(txtNome1, 1) Then
            Else
                txtBusca1.Focus()
                Exit Function
            End If
            ' A limit failure moves focus to the value box because the amount is what must change.
            ' Client and blocked failures move focus to the search box instead.
            If VerificaLimite(txtLimite1, txtValor1, txtPermitido1, 1) Then
            Else
                txtValor1.Focus()
                Exit Function
            End If
            If VerificaBloqueado(chkBloqueado1, txtCodigo1.Text, 1, txtLoja1.Text) Then
            Else
                txtBusca1.Focus()
                Exit Function
            End If

            ' Every later slot repeats the same three checks with its own numbered controls and
            ' its position number, which is used in the messages.
            If QtdeClientes >= 2 Then
                If VerificaCliente(txtNome2, 2) Then
                Else
                    txtBusca2.Focus()
                    Exit Function
                End If
                If VerificaLimite(txtLimite2, txtValor2, txtPermitido2, 2) Then
                Else
                    txtValor2.Focus()
                    Exit Function
                End If
                If VerificaBloqueado(chkBloqueado2, txtCodigo2.Text, 2, txtLoja2.Text) Then
                Else
                    txtBusca2.Focus()
                    Exit Function
                End If
            End If

            If QtdeClientes >= 3 Then
                If VerificaCliente(txtNome3, 3) Then
                Else
                    txtBusca3.Focus()
                    Exit Function
                End If
                If VerificaLimite(txtLimite3, txtValor3, txtPermitido3, 3) Then
                Else
                    txtValor3.Focus()
                    Exit Function
                End If
                If VerificaBloqueado(chkBloqueado3, txtCodigo3.Text, 3, txtLoja3.Text) Then
                Else
                    txtBusca3.Focus()
                    Exit Function
                End If
            End If

            If QtdeClientes >= 4 Then
                If VerificaCliente(txtNome4, 4) Then
                Else
                    txtBusca4.Focus()
                    Exit Function
                End If
                If VerificaLimite(txtLimite4, txtValor4, txtPermitido4, 4) Then
                Else
                    txtValor4.Focus()
                    Exit Function
                End If
                If VerificaBloqueado(chkBloqueado4, txtCodigo4.Text, 4, txtLoja4.Text) Then
                Else
                    txtBusca4.Focus()
                    Exit Function
                End If
            End If

            If QtdeClientes >= 5 Then
                If VerificaCliente(txtNome5, 5) Then
                Else
                    txtBusca5.Focus()
                    Exit Function
                End If
                If VerificaLimite(txtLimite5, txtValor5, txtPermitido5, 5) Then
                Else
                    txtValor5.Focus()
                    Exit Function
                End If
                If VerificaBloqueado(chkBloqueado5, txtCodigo5.Text, 5, txtLoja5.Text) Then
                Else
                    txtBusca5.Focus()
                    Exit Function
                End If
            End If

            If QtdeClientes >= 6 Then
                If VerificaCliente(txtNome6, 6) Then
                Else
                    txtBusca6.Focus()
                    Exit Function
                End If
                If VerificaLimite(txtLimite6, txtValor6, txtPermitido6, 6) Then
                Else
                    txtValor6.Focus()
                    Exit Function
                End If
                If VerificaBloqueado(chkBloqueado6, txtCodigo6.Text, 6, txtLoja6.Text) Then
                Else
                    txtBusca6.Focus()
                    Exit Function
                End If
            End If

            If QtdeClientes >= 7 Then
                If VerificaCliente(txtNome7, 7) Then
                Else
                    txtBusca7.Focus()
                    Exit Function
                End If
                If VerificaLimite(txtLimite7, txtValor7, txtPermitido7, 7) Then
                Else
                    txtValor7.Focus()
                    Exit Function
                End If
                If VerificaBloqueado(chkBloqueado7, txtCodigo7.Text, 7, txtLoja7.Text) Then
                Else
                    txtBusca7.Focus()
                    Exit Function
                End If
            End If

            If QtdeClientes >= 8 Then
                If VerificaCliente(txtNome8, 8) Then
                Else
                    txtBusca8.Focus()
                    Exit Function
                End If
                If VerificaLimite(txtLimite8, txtValor8, txtPermitido8, 8) Then
                Else
                    txtValor8.Focus()
                    Exit Function
                End If
                If VerificaBloqueado(chkBloqueado8, txtCodigo8.Text, 8, txtLoja8.Text) Then
                Else
                    txtBusca8.Focus()
                    Exit Function
                End If
            End If

            If QtdeClientes >= 9 Then
                If VerificaCliente(txtNome9, 9) Then
                Else
                    txtBusca9.Focus()
                    Exit Function
                End If
                If VerificaLimite(txtLimite9, txtValor9, txtPermitido9, 9) Then
                Else
                    txtValor9.Focus()
                    Exit Function
                End If
                If VerificaBloqueado(chkBloqueado9, txtCodigo9.Text, 9, txtLoja9.Text) Then
                Else
                    txtBusca9.Focus()
                    Exit Function
                End If
            End If

            If QtdeClientes >= 10 Then
                If VerificaCliente(txtNome10, 10) Then
                Else
                    txtBusca10.Focus()
                    Exit Function
                End If
                If VerificaLimite(txtLimite10, txtValor10, txtPermitido10, 10) Then
                Else
                    txtValor10.Focus()
                    Exit Function
                End If
                If VerificaBloqueado(chkBloqueado10, txtCodigo10.Text, 10, txtLoja10.Text) Then
                Else
                    txtBusca10.Focus()
                    Exit Function
                End If
            End If

            If QtdeClientes >= 11 Then
                If VerificaCliente(txtNome11, 11) Then
                Else
                    txtBusca11.Focus()
                    Exit Function
                End If
                If VerificaLimite(txtLimite11, txtValor11, txtPermitido11, 11) Then
                Else
                    txtValor11.Focus()
                    Exit Function
                End If
                If VerificaBloqueado(chkBloqueado11, txtCodigo11.Text, 11, txtLoja11.Text) Then
                Else
                    txtBusca11.Focus()
                    Exit Function
                End If
            End If

            If QtdeClientes >= 12 Then
                If VerificaCliente(txtNome12, 12) Then
                Else
                    txtBusca12.Focus()
                    Exit Function
                End If
                If VerificaLimite(txtLimite12, txtValor12, txtPermitido12, 12) Then
                Else
                    txtValor12.Focus()
                    Exit Function
                End If
                If VerificaBloqueado(chkBloqueado12, txtCodigo12.Text, 12, txtLoja12.Text) Then
                Else
                    txtBusca12.Focus()
                    Exit Function
                End If
            End If

            VerificaCamposObrigatorio = True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True) : UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Fails only when the text is exactly empty. Whitespace-only text passes.
    ''' </summary>
    Private Function VerificaCliente(ByVal txtCliente As TextBox, ByVal Posicao As Integer) As Boolean
        VerificaCliente = False : UsarCLS.RotinaErro = "VerificaCliente"
        Try
            If txtCliente.Text = "" Then
                MontaMsgBox("Cliente (" & Posicao & ") não foi escolhido!", 2, UsarCLS.paf_nome)
                Exit Function
            End If

            VerificaCliente = True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True) : UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function

    Private Function VerificaLimite(ByVal txtLimite As TextBox, ByVal txtValor As TextBox, _
                                    ByVal txtPermitido As TextBox, ByVal Posicao As Integer) As Boolean
        VerificaLimite = False : UsarCLS.RotinaErro = "VerificaLimite"

        Try
            ' The check applies only when the limit is above zero, so a zero limit skips it.
            ' Example: limit 500 and allowed 120 reject a value of 150 but accept 120, because the
            ' comparison is strictly greater-than.
            If CDblMister(txtLimite.Text) > 0 Then
                If CDblMister(txtValor.Text) > CDblMister(txtPermitido.Text) Then
                    ' The message shows txtPermitido's text as typed, not reformatted.
                    MontaMsgBox("Limite do cliente (" & Posicao & ") disponível de apenas R$ " & txtPermitido.Text & "!", 2, UsarCLS.paf_nome)
                    Exit Function
                End If
            End If

            VerificaLimite = True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True) : UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function

    Private Function VerificaBloqueado(ByVal chkBloqueado As CheckBox, ByVal Cliente As String, ByVal Posicao As Integer, ByVal Loja As String) As Boolean
        VerificaBloqueado = False : UsarCLS.RotinaErro = "VerificaBloqueado"

        Try
            ' An unchecked box passes at once. A checked box needs the user's confirmation, a
            ' password check once per form, and a successful database update before it passes.
            If chkBloqueado.Checked Then
                If MontaMsgBox("Cliente (" & Posicao & ") bloqueado, deseja desbloquear?", 4, UsarCLS.paf_nome) = MsgBoxResult.No Then
                    VerificaBloqueado = False
                    Exit Function
                Else
                    ' JaPediuAcessoBloqueio is shared across all slots and repeated finish
                    ' attempts. After one successful unblock, later blocked clients skip the
                    ' password screen.
                    If Not JaPediuAcessoBloqueio Then
                        If Not TelaPassword(False, "DESBLOQUEAR CONTA ASSINADA", "Excluir", True) Then
                            VerificaBloqueado = False
                            Exit Function
                        End If
                    End If

                    ' Calls the stored procedure Clientes_Bloqueia_Pendura with the client code,
                    ' False and the store code, each formatted by the project's data helpers.
                    Dim SQL As String : SQL = "Execute Clientes_Bloqueia_Pendura "
                    SQL += Formata_Numerico_Dados(Cliente)
                    SQL += "," & Formata_Booelano_Dados(False)
                    SQL += "," & Formata_Numerico_Dados(Loja)

                    ' If the update fails, the box stays checked and the flag stays unset, so the
                    ' next attempt asks again.
                    If UsarCLS.InserirAtualizaRegistro(UsarCLS.ConexaoDados, SQL, False) = False Then
                        VerificaBloqueado = False
                        Exit Function
                    End If

                    ' Unchecking the box means a repeat finish attempt, for example after a failed
                    ' total check, does not ask about this client again.
                    JaPediuAcessoBloqueio = True
                    chkBloqueado.Checked = False
                End If
            End If

            VerificaBloqueado = True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True) : UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Adds the visible, non-empty value boxes and compares the result with txtValorAssinada. A
    ''' mismatch is not rejected outright: the user may accept it.
    ''' </summary>
    Private Function VerificaSomatoriaTotalParcelas() As Boolean
        VerificaSomatoriaTotalParcelas = False : UsarCLS.RotinaErro = "VerificaSomatoriaTotalParcelas"
        Try
            ' The running sum is held in a String and converted back with CDblMister before each
            ' addition in slots 2 to 9. Slots 10 to 12 add to it directly.
            Dim Valor As String = CDblMister(txtValor1.Text)

            ' Which boxes count is decided by Visible and non-empty text, not by QtdeClientes, so
            ' a visible box with old text is included.
            If txtValor2.Visible And Not txtValor2.Text = "" Then Valor = CDblMister(Valor) + CDblMister(txtValor2.Text)
            If txtValor3.Visible And Not txtValor3.Text = "" Then Valor = CDblMister(Valor) + CDblMister(txtValor3.Text)
            If txtValor4.Visible And Not txtValor4.Text = "" Then Valor = CDblMister(Valor) + CDblMister(txtValor4.Text)
            If txtValor5.Visible And Not txtValor5.Text = "" Then Valor = CDblMister(Valor) + CDblMister(txtValor5.Text)
            If txtValor6.Visible And Not txtValor6.Text = "" Then Valor = CDblMister(Valor) + CDblMister(txtValor6.Text)
            If txtValor7.Visible And Not txtValor7.Text = "" Then Valor = CDblMister(Valor) + CDblMister(txtValor7.Text)
            If txtValor8.Visible And Not txtValor8.Text = "" Then Valor = CDblMister(Valor) + CDblMister(txtValor8.Text)
            If txtValor9.Visible And Not txtValor9.Text = "" Then Valor = CDblMister(Valor) + CDblMister(txtValor9.Text)
            If txtValor10.Visible And Not txtValor10.Text = "" Then Valor = Valor + CDblMister(txtValor10.Text)
            If txtValor11.Visible And Not txtValor11.Text = "" Then Valor = Valor + CDblMister(txtValor11.Text)
            If txtValor12.Visible And Not txtValor12.Text = "" Then Valor = Valor + CDblMister(txtValor12.Text)

            ' Example: three slots of 30 give 90 against an expected 100,00, so the user is asked.
            ' 33.34 + 33.33 + 33.33 matches 100 and passes without a prompt.
            If CDblMister(Valor) <> CDblMister(txtValorAssinada.Text) Then
                If MontaMsgBox("Soma dos valores digitados: " & FormatNumber(Valor, 2) & Chr(13) & _
                                "Soma esperada: " & txtValorAssinada.Text & Chr(13) & _
                                "Continuar?", 4, UsarCLS.paf_nome) = MsgBoxResult.Yes Then
                    ' Answering Yes accepts the split even though the amounts do not add up to the
                    ' expected total.
                    VerificaSomatoriaTotalParcelas = True
                    Exit Function
                Else
                    VerificaSomatoriaTotalParcelas = False
                    Exit Function
                End If
            End If

            VerificaSomatoriaTotalParcelas = True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True) : UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function

#End Region

End Class
