' Splits a signed-account amount across up to twelve client slots on a DevExpress form, then
' validates and hands off each slot when the user finishes. Each slot N is a numbered set of
' controls (txtNomeN, txtValorN, txtLimiteN, txtPermitidoN, chkBloqueadoN, txtCodigoN, txtLojaN
' and others), and QtdeClientes decides how many slots past the first take part.
' PreencheTxtValores fills the value boxes from ValorParcela. FinalizaParcelamento runs three
' steps in a fixed order: per-slot checks, a sum check against txtValorAssinada, then storage
' through PreencheValoresCliente, and closes the form only if all pass. JaPediuAcessoBloqueio is
' shared between calls, so the manager password for unblocking is asked at most once. Every
' function shows and logs any exception through MontaMsgErro and MontaInsertErro and then returns
' False.
Imports ClassesMisterChefNet.VariaveisGlobais
Imports ClassesMisterChefNet.ValoresPadrao
Imports ClassesMisterChefNet.Configuracoes
Imports ClassesMisterChefNet.ClasseFuncoesGerais
Imports MenuPAF.FuncoesDados

Partial Public Class FRM_Divide_Assinada
    Inherits DevExpress.XtraEditors.XtraForm

#Region "PREENCHE VALORES CONTA"

    ''' <summary>
    ''' Returns True once the boxes are filled; if an exception is raised, the function value keeps
    ''' its initial False.
    ''' </summary>
    Private Function PreencheTxtValores() As Boolean
        PreencheTxtValores = False
        Try
            ' The first box is filled first so the cascade below can copy the plain installment
            ' into every other active slot before slot 1 gets its extra amounts.
            txtValor1.Text = CDblMister(ValorParcela)
            ' Each slot copies the slot before it, so slots 2 through QtdeClientes all end up
            ' showing ValorParcela with two decimals; slots above QtdeClientes are left as they
            ' were.
            If CDblMister(QtdeClientes) >= 2 Then
                txtValor2.Text = FormatNumber(txtValor1.Text, 2)
            End If
            If CDblMister(QtdeClientes) >= 3 Then
                txtValor3.Text = FormatNumber(txtValor2.Text, 2)
            End If
            If CDblMister(QtdeClientes) >= 4 Then
                txtValor4.Text = FormatNumber(txtValor3.Text, 2)
            End If
            If CDblMister(QtdeClientes) >= 5 Then
                txtValor5.Text = FormatNumber(txtValor4.Text, 2)
            End If
            If CDblMister(QtdeClientes) >= 6 Then
                txtValor6.Text = FormatNumber(txtValor5.Text, 2)
            End If
            If CDblMister(QtdeClientes) >= 7 Then
                txtValor7.Text = FormatNumber(txtValor6.Text, 2)
            End If
            If CDblMister(QtdeClientes) >= 8 Then
                txtValor8.Text = FormatNumber(txtValor7.Text, 2)
            End If
            If CDblMister(QtdeClientes) >= 9 Then
                txtValor9.Text = FormatNumber(txtValor8.Text, 2)
            End If
            If CDblMister(QtdeClientes) >= 10 Then
                txtValor10.Text = FormatNumber(txtValor9.Text, 2)
            End If
            If CDblMister(QtdeClientes) >= 11 Then
                txtValor11.Text = FormatNumber(txtValor10.Text, 2)
            End If
            If CDblMister(QtdeClientes) >= 12 Then
                txtValor12.Text = FormatNumber(txtValor11.Text, 2)
            End If
            ' Slot 1 alone also receives CentavosTotalConta and Contador. Example: ValorParcela
            ' 33.33, CentavosTotalConta 0.01 and Contador 0 give slot 1 the value 33.34, while
            ' slots 2 and 3 keep 33.33.
            txtValor1.Text = FormatNumber((CDblMister(ValorParcela) + CDblMister(CentavosTotalConta) + Contador), 2)
            ' Runs after every box holds its final value, so whatever CalculaTotalDigitado reads
            ' matches what the user now sees.
            CalculaTotalDigitado()
            Return True
        Catch ex As Exception
            ' The message is shown to the user and then also logged with MontaInsertErro.
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro((ex.Message), True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function

#End Region


    ''' <summary>
    ''' Any exception raised while finishing is caught and discarded here with no message.
    ''' </summary>
    Private Sub PbMenuFinaliza_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            ' The returned Boolean is not used; on failure the form simply stays open.
            FinalizaParcelamento()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Each step stops at the first False, so storage runs only after both checks pass, and the
    ''' form closes only after storage succeeds.
    ''' </summary>
    Private Function FinalizaParcelamento() As Boolean
        FinalizaParcelamento = False
        Try
            ' This step can already unblock clients in the database through VerificaBloqueado, and
            ' those updates stand even if a later step returns False.
            If VerificaCamposObrigatorio() = False Then
                Return False
            End If
            ' If the sum does not match, the user can still choose to go on, so this step lets a
            ' mismatched total through.
            If VerificaSomatoriaTotalParcelas() = False Then
                Return False
            End If
            If ArmazenaValoresParcela() = False Then
                Return False
            End If
            FinalizaParcelamento = True
            ' Me.Close runs only after the function value is set to True.
            Me.Close()
        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro((ex.Message), True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Checks slot 1 every time, then slots 2 up to QtdeClientes in order. For each slot it checks
    ''' that a client is chosen, then the limit, then the block flag. It stops at the first failure,
    ''' moves focus to the box that needs attention and leaves the function value False.
    ''' </summary>
    Private Function VerificaCamposObrigatorio() As Boolean
        VerificaCamposObrigatorio = False
        Try
            ' A missing client or a blocked client puts focus on the slot's search box. A limit
            ' failure puts focus on its value box instead.
            If VerificaCliente(Me.txtNome1, 1) = False Then
                txtBusca1.Focus()
                Exit Function
            End If
            If VerificaLimite(txtLimite1, txtValor1, txtPermitido1, 1) = False Then
                txtValor1.Focus()
                Exit Function
            End If
            ' The slot's client code and store text are passed as strings and become arguments of
            ' the unblock procedure.
            If VerificaBloqueado(Me.chkBloqueado1, Me.txtCodigo1.Text, 1, Me.txtLoja1.Text) = False Then
                txtBusca1.Focus()
                Exit Function
            End If
            ' Unlike the other functions, this one compares QtdeClientes directly, without
            ' CDblMister.
            If QtdeClientes >= 2 Then
                If VerificaCliente(Me.txtNome2, 2) = False Then
                    txtBusca2.Focus()
                    Exit Function
                End If
                If VerificaLimite(txtLimite2, txtValor2, txtPermitido2, 2) = False Then
                    txtValor2.Focus()
                    Exit Function
                End If
                If VerificaBloqueado(Me.chkBloqueado2, Me.txtCodigo2.Text, 2, txtLoja2.Text) = False Then
                    txtBusca2.Focus()
                    Exit Function
                End If
            End If
            If QtdeClientes >= 3 Then
                If VerificaCliente(Me.txtNome3, 3) = False Then
                    txtBusca3.Focus()
                    Exit Function
                End If
                If VerificaLimite(txtLimite3, txtValor3, txtPermitido3, 3) = False Then
                    txtValor3.Focus()
                    Exit Function
                End If
                If VerificaBloqueado(Me.chkBloqueado3, Me.txtCodigo3.Text, 3, txtLoja3.Text) = False Then
                    txtBusca3.Focus()
                    Exit Function
                End If
            End If
            If QtdeClientes >= 4 Then
                If VerificaCliente(Me.txtNome4, 4) = False Then
                    txtBusca4.Focus()
                    Exit Function
                End If
                If VerificaLimite(txtLimite4, txtValor4, txtPermitido4, 4) = False Then
                    txtValor4.Focus()
                    Exit Function
                End If
                If VerificaBloqueado(Me.chkBloqueado4, Me.txtCodigo4.Text, 4, txtLoja4.Text) = False Then
                    txtBusca4.Focus()
                    Exit Function
                End If
            End If
            If QtdeClientes >= 5 Then
                If VerificaCliente(Me.txtNome5, 5) = False Then
                    txtBusca5.Focus()
                    Exit Function
                End If
                If VerificaLimite(txtLimite5, txtValor5, txtPermitido5, 5) = False Then
                    txtValor5.Focus()
                    Exit Function
                End If
                If VerificaBloqueado(Me.chkBloqueado5, txtCodigo5.Text, 5, txtLoja5.Text) = False Then
                    txtBusca5.Focus()
                    Exit Function
                End If
            End If
            If QtdeClientes >= 6 Then
                If VerificaCliente(Me.txtNome6, 6) = False Then
                    txtBusca6.Focus()
                    Exit Function
                End If
                If VerificaLimite(txtLimite6, txtValor6, txtPermitido6, 6) = False Then
                    txtValor6.Focus()
                    Exit Function
                End If
                If VerificaBloqueado(Me.chkBloqueado6, txtCodigo6.Text, 6, txtLoja6.Text) = False Then
                    txtBusca6.Focus()
                    Exit Function
                End If
            End If
            If QtdeClientes >= 7 Then
                If VerificaCliente(Me.txtNome7, 7) = False Then
                    txtBusca7.Focus()
                    Exit Function
                End If
                If VerificaLimite(txtLimite7, txtValor7, txtPermitido7, 7) = False Then
                    txtValor7.Focus()
                    Exit Function
                End If
                If VerificaBloqueado(Me.chkBloqueado7, txtCodigo7.Text, 7, txtLoja7.Text) = False Then
                    txtBusca7.Focus()
                    Exit Function
                End If
            End If
            If QtdeClientes >= 8 Then
                If VerificaCliente(Me.txtNome8, 8) = False Then
                    txtBusca8.Focus()
                    Exit Function
                End If
                If VerificaLimite(txtLimite8, txtValor8, txtPermitido8, 8) = False Then
                    txtValor8.Focus()
                    Exit Function
                End If
                If VerificaBloqueado(Me.chkBloqueado8, txtCodigo8.Text, 8, txtLoja8.Text) = False Then
                    txtBusca8.Focus()
                    Exit Function
                End If
            End If
            If QtdeClientes >= 9 Then
                If VerificaCliente(Me.txtNome9, 9) = False Then
                    txtBusca9.Focus()
                    Exit Function
                End If
                If VerificaLimite(txtLimite9, txtValor9, txtPermitido9, 9) = False Then
                    txtValor9.Focus()
                    Exit Function
                End If
                If VerificaBloqueado(Me.chkBloqueado9, txtCodigo9.Text, 9, txtLoja9.Text) = False Then
                    txtBusca9.Focus()
                    Exit Function
                End If
            End If
            If QtdeClientes >= 10 Then
                If VerificaCliente(Me.txtNome10, 10) = False Then
                    txtBusca10.Focus()
                    Exit Function
                End If
                If VerificaLimite(txtLimite10, txtValor10, txtPermitido10, 10) = False Then
                    txtValor10.Focus()
                    Exit Function
                End If
                If VerificaBloqueado(chkBloqueado10, txtCodigo10.Text, 10, txtLoja10.Text) = False Then
                    txtBusca10.Focus()
                    Exit Function
                End If
            End If
            If QtdeClientes >= 11 Then
                If VerificaCliente(Me.txtNome11, 11) = False Then
                    txtBusca11.Focus()
                    Exit Function
                End If
                If VerificaLimite(txtLimite11, txtValor11, txtPermitido11, 11) = False Then
                    txtValor11.Focus()
                    Exit Function
                End If
                If VerificaBloqueado(Me.chkBloqueado11, txtCodigo11.Text, 11, txtLoja11.Text) = False Then
                    txtBusca11.Focus()
                    Exit Function
                End If
            End If
            If QtdeClientes >= 12 Then
                If VerificaCliente(Me.txtNome12, 12) = False Then
                    txtBusca12.Focus()
                    Exit Function
                End If
                If VerificaLimite(txtLimite12, txtValor12, txtPermitido12, 12) = False Then
                    txtValor12.Focus()
                    Exit Function
                End If
                If VerificaBloqueado(Me.chkBloqueado12, Me.txtCodigo12.Text, 12, txtLoja12.Text) = False Then
                    txtBusca12.Focus()
                    Exit Function
                End If
            End If
            ' Reached only when every active slot passes all three checks.
            Return True
        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro((ex.Message), True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' A slot counts as chosen only when the name box text is not empty. Posicao is used only to
    ''' build the warning message.
    ''' </summary>
    Private Function VerificaCliente(ByVal txtCliente As TextBox, ByVal Posicao As Integer) As Boolean
        VerificaCliente = False
        Try
            If txtCliente.Text = "" Then
                MontaMsgBox("Cliente (" & Posicao & ") não foi escolhido!", 2, Config.paf_nome)
                Exit Function
            End If
            Return True
        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro((ex.Message), True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Returns True without checking when the slot has no positive limit. Otherwise the value may
    ''' not exceed the permitted amount. Example: limit 500 and permitted 120,00 reject a value of
    ''' 150 but accept exactly 120, because the test is a strict greater-than.
    ''' </summary>
    Private Function VerificaLimite(ByVal txtLimite As TextBox, ByVal txtValor As TextBox, ByVal txtPermitido As TextBox, _
                                    ByVal Posicao As Integer) As Boolean
        VerificaLimite = False
        Try
            If CDblMister(txtLimite.Text) > 0 Then
                If CDblMister(txtValor.Text) > CDblMister(txtPermitido.Text) Then
                    ' The warning quotes the permitted box's text as it is displayed, not a
                    ' reformatted number.
                    MontaMsgBox("Limite do cliente (" & Posicao & ") disponível de apenas R$ " & txtPermitido.Text & "!", 2, Config.paf_nome)
                    Exit Function
                End If
            End If
            Return True
        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro((ex.Message), True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Returns True at once for an unblocked slot. For a blocked slot, it asks the user, may ask
    ''' for a password, and runs the unblock procedure. It clears the checkbox only after the
    ''' database update succeeds.
    ''' </summary>
    Private Function VerificaBloqueado(ByVal chkBloqueado As CheckBox, ByVal Cliente As String, _
                                       ByVal Posicao As Integer, ByVal Loja As String) As Boolean
        VerificaBloqueado = False
        Try
            If chkBloqueado.Checked = True Then
                ' A dialog result of 7 ends the check with False and leaves the client blocked.
                If MontaMsgBox("Cliente (" & Posicao & ") bloqueado, deseja desbloquear?", 4, Config.paf_nome) = 7 Then
                    Return False
                End If
                ' The password screen appears only until one unblock in this form has succeeded.
                ' Later blocked slots skip it because the flag is set below.
                If JaPediuAcessoBloqueio = False Then
                    Dim Senha_gerencial As Boolean
                    Senha_gerencial = TelaPassword(False, "DESBLOQUEAR CONTA ASSINADA", "Excluir", True)
                    If Senha_gerencial = False Then
                        Return False
                    End If
                End If
                ' Builds the procedure call by concatenating the formatted client code, a False
                ' flag and the store, separated by commas.
                Dim Sql As String = "Execute Clientes_Bloqueia_Pendura "
                Sql &= Formata_Numerico_Dados(Cliente)
                Sql &= "," & Formata_Booelano_Dados(False)
                Sql &= "," & Formata_Numerico_Dados(Loja)
                ' If the update fails, the function returns False before the flag and checkbox
                ' change, so a later attempt asks for the password again.
                If InserirAtualizaRegistro(Config.ConexaoDados, Sql, False) = False Then
                    Return False
                End If
                JaPediuAcessoBloqueio = True
                ' Clearing the checkbox means a second Finalize does not ask about this slot
                ' again.
                chkBloqueado.Checked = False
            End If
            Return True
        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro((ex.Message), True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Adds slot 1 plus every slot from 2 to 12 whose value box is visible and not empty. It uses
    ''' visibility rather than QtdeClientes to decide which slots count, then compares the total
    ''' with txtValorAssinada.
    ''' </summary>
    Private Function VerificaSomatoriaTotalParcelas() As Boolean
        VerificaSomatoriaTotalParcelas = False
        ' The running total is held as a String, so each step converts it back to a number before
        ' adding and stores the result as text again.
        Dim Soma As String
        Try
            Soma = CDblMister(txtValor1.Text)
            If txtValor2.Visible And txtValor2.Text <> "" Then
                Soma = CDblMister(Soma) + CDblMister(txtValor2.Text)
            End If
            If txtValor3.Visible And txtValor3.Text <> "" Then
                Soma = CDblMister(Soma) + CDblMister(txtValor3.Text)
            End If
            If txtValor4.Visible And txtValor4.Text <> "" Then
                Soma = CDblMister(Soma) + CDblMister(txtValor4.Text)
            End If
            If txtValor5.Visible And txtValor5.Text <> "" Then
                Soma = CDblMister(Soma) + CDblMister(txtValor5.Text)
            End If
            If txtValor6.Visible And txtValor6.Text <> "" Then
                Soma = CDblMister(Soma) + CDblMister(txtValor6.Text)
            End If
            If txtValor7.Visible And txtValor7.Text <> "" Then
                Soma = CDblMister(Soma) + CDblMister(txtValor7.Text)
            End If
            If txtValor8.Visible And txtValor8.Text <> "" Then
                Soma = CDblMister(Soma) + CDblMister(txtValor8.Text)
            End If
            If txtValor9.Visible And txtValor9.Text <> "" Then
                Soma = CDblMister(Soma) + CDblMister(txtValor9.Text)
            End If
            If txtValor10.Visible And txtValor10.Text <> "" Then
                Soma = CDbl(Soma) + CDblMister(txtValor10.Text)
            End If
            If txtValor11.Visible And txtValor11.Text <> "" Then
                Soma = CDbl(Soma) + CDblMister(txtValor11.Text)
            End If
            If txtValor12.Visible And txtValor12.Text <> "" Then
                Soma = CDbl(Soma) + CDblMister(txtValor12.Text)
            End If
            ' Equal totals return True without asking. Example: 33.34 + 33.33 + 33.33 against an
            ' expected 100,00 goes straight through.
            If CDblMister(Soma) <> CDblMister(txtValorAssinada.Text) Then
                ' The prompt shows the typed sum with two decimals next to the expected text. A
                ' result of 6 accepts the mismatch, and any other answer returns False.
                If MontaMsgBox("Soma dos valores digitados: " & FormatNumber(Soma, 2) & Chr(13) + "Soma esperada: " & txtValorAssinada.Text & Chr(13) + "Continuar?", 4, Config.paf_nome) = 6 Then
                    Return True
                Else
                    Return False
                End If
            End If
            Return True
        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro((ex.Message), True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Passes slot 1, then slots 2 up to QtdeClientes in order, to PreencheValoresCliente. It stops
    ''' at the first slot that returns False, after the earlier slots have already been passed on.
    ''' </summary>
    Private Function ArmazenaValoresParcela() As Boolean
        ArmazenaValoresParcela = False
        Try
            ' Called once before any slot is handed over, so it runs on every Finalize attempt
            ' that reaches storage.
            FiadoArrayDeleta()
            ' Each call receives the slot's code, phone, name, balance, value and store boxes
            ' together with its position number.
            If PreencheValoresCliente(txtCodigo1, txtTelefone1, txtNome1, txtSaldo1, txtValor1, txtLoja1, 1) = False Then
                Return False
            End If
            If QtdeClientes >= 2 Then
                If PreencheValoresCliente(txtCodigo2, txtTelefone2, txtNome2, txtSaldo2, txtValor2, txtLoja2, 2) = False Then
                    Return False
                End If
            End If
            If QtdeClientes >= 3 Then
                If PreencheValoresCliente(txtCodigo3, txtTelefone3, txtNome3, txtSaldo3, txtValor3, txtLoja3, 3) = False Then
                    Return False
                End If
            End If
            If QtdeClientes >= 4 Then
                If PreencheValoresCliente(txtCodigo4, txtTelefone4, txtNome4, txtSaldo4, txtValor4, txtLoja4, 4) = False Then
                    Return False
                End If
            End If
            If QtdeClientes >= 5 Then
                If PreencheValoresCliente(txtCodigo5, txtTelefone5, txtNome5, txtSaldo5, txtValor5, txtLoja5, 5) = False Then
                    Return False
                End If
            End If
            If QtdeClientes >= 6 Then
                If PreencheValoresCliente(txtCodigo6, txtTelefone6, txtNome6, txtSaldo6, txtValor6, txtLoja6, 6) = False Then
                    Return False
                End If
            End If
            If QtdeClientes >= 7 Then
                If PreencheValoresCliente(txtCodigo7, txtTelefone7, txtNome7, txtSaldo7, txtValor7, txtLoja7, 7) = False Then
                    Return False
                End If
            End If
            If QtdeClientes >= 8 Then
                If PreencheValoresCliente(txtCodigo8, txtTelefone8, txtNome8, txtSaldo8, txtValor8, txtLoja8, 8) = False Then
                    Return False
                End If
            End If
            If QtdeClientes >= 9 Then
                If PreencheValoresCliente(txtCodigo9, txtTelefone9, txtNome9, txtSaldo9, txtValor9, txtLoja9, 9) = False Then
                    Return False
                End If
            End If
            If QtdeClientes >= 10 Then
                If PreencheValoresCliente(txtCodigo10, txtTelefone10, txtNome10, txtSaldo10, txtValor10, txtLoja10, 10) = False Then
                    Return False
                End If
            End If
            If QtdeClientes >= 11 Then
                If PreencheValoresCliente(txtCodigo11, txtTelefone11, txtNome11, txtSaldo11, txtValor11, txtLoja11, 11) = False Then
                    Return False
                End If
            End If
            If QtdeClientes >= 12 Then
                If PreencheValoresCliente(txtCodigo12, txtTelefone12, txtNome12, txtSaldo12, txtValor12, txtLoja12, 12) = False Then
                    Return False
                End If
            End If
            ' True means every active slot was handed to PreencheValoresCliente without a failure.
            Return True
        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro((ex.Message), True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function

End Class
