' Looks up customers and totals typed amounts for twelve numbered rows of controls on this form.
' SelecionaRegistro clears one row, runs Seleciona_Cliente_Codigo with the search mode, two search
' values and a store, and fills that row when exactly one customer matches. It then reads the
' balance through Conta_Corrente_Seleciona_Saldo to derive the allowed amount. Editing any
' txtBusca box clears its row through the matching LimpaCampos, and editing any txtValor box
' recomputes txtTotalDigitado. Routines with error handling first store their name in the shared
' UsarCLS.RotinaErro, then pass exception messages to MontaMsgErro and MontaInsertErro.
Imports System.Windows.Forms
Imports ClassesSelleRioNet

Partial Public Class FRM_Divide_Assinada
    Inherits DevExpress.XtraEditors.XtraForm

    '############################# EVENTOS #####################################

    Private Function SelecionaRegistro(ByVal Pesquisa_1 As String, ByVal Pesquisa_2 As String, ByVal txtBusca As System.Windows.Forms.TextBox, ByVal txtCodigo As System.Windows.Forms.Label, ByVal txtTelefone As System.Windows.Forms.Label, ByVal txtNome As System.Windows.Forms.TextBox, ByVal chkBloqueado As System.Windows.Forms.CheckBox, ByVal txtLimite As System.Windows.Forms.TextBox, ByVal txtSaldo As System.Windows.Forms.TextBox, ByVal txtPermitido As System.Windows.Forms.TextBox, ByVal txtLoja As System.Windows.Forms.Label) As Boolean
        ' The result stays False when the query returns no rows or an exception is caught, and is
        ' set False explicitly when the balance lookup fails, so only a found customer returns
        ' True.
        SelecionaRegistro = False
        ' Set before the Try, so the routine name is already stored when anything inside fails;
        ' CalculaTotalDigitado writes the same shared field, so it holds whichever routine ran
        ' last.
        FuncoesDados.UsarCLS.RotinaErro = "SelecionaRegistro"
        Try
            Dim strSQL As String
            Dim d_set As DataSet

            ' The search box's control name picks which row to clear before the lookup, so a
            ' search that finds nothing leaves the row empty rather than showing an earlier
            ' customer; a name outside txtBusca1 to txtBusca12 matches no case and clears nothing.
            Select Case CType(txtBusca, Control).Name
                Case "txtBusca1"
                    LimpaCampos1(False)
                Case "txtBusca2"
                    LimpaCampos2(False)
                Case "txtBusca3"
                    LimpaCampos3(False)
                Case "txtBusca4"
                    LimpaCampos4(False)
                Case "txtBusca5"
                    LimpaCampos5(False)
                Case "txtBusca6"
                    LimpaCampos6(False)
                Case "txtBusca7"
                    LimpaCampos7(False)
                Case "txtBusca8"
                    LimpaCampos8(False)
                Case "txtBusca9"
                    LimpaCampos9(False)
                Case "txtBusca10"
                    LimpaCampos10(False)
                Case "txtBusca11"
                    LimpaCampos11(False)
                Case "txtBusca12"
                    LimpaCampos12(False)
            End Select


            ' Arguments are joined in a fixed order: search mode from cbPesquisa, Pesquisa_1
            ' formatted as a number, Pesquisa_2 as text, then the store; reordering these lines
            ' changes which procedure parameter receives each value.
            strSQL = "Execute Seleciona_Cliente_Codigo " & FuncoesDados.Formata_Texto_Dados(cbPesquisa.Text)
            strSQL = strSQL & "," & FuncoesDados.Formata_Numerico_Dados(Pesquisa_1)
            strSQL = strSQL & "," & FuncoesDados.Formata_Texto_Dados(Pesquisa_2)
            ' A hidden cbLoja means the configured ConfigLoja store is used; the same test at the
            ' txtLoja assignment below keeps the customer query and the balance query on the same
            ' store.
            If cbLoja.Visible = False Then
                strSQL = strSQL & "," & FuncoesDados.Formata_Numerico_Dados(FuncoesDados.UsarCLS.ConfigLoja)
            Else
                strSQL = strSQL & "," & FuncoesDados.Formata_Numerico_Dados(cbLoja.Text)
            End If

            d_set = FuncoesDados.UsarCLS.RetornaDataSet(FuncoesDados.UsarCLS.ConexaoDados, strSQL, False)
            ' With several matches the choice is handed to PesquisaCliente along with every
            ' control of this row, and the function still returns True whatever that search does.
            If d_set.Tables(0).Rows.Count > 0 Then
                If d_set.Tables(0).Rows.Count > 1 Then
                    PesquisaCliente(txtBusca.Text, txtBusca, txtCodigo, txtTelefone, txtNome, chkBloqueado, txtLimite, txtSaldo, txtPermitido, txtLoja)
                Else
                    ' Each column is checked for DBNull separately, so a null leaves that field as
                    ' LimpaCampos left it while the others are still filled.
                    If Not IsDBNull(d_set.Tables(0).Rows(0).Item("Código Cliente")) Then
                        txtCodigo.Text = Convert.ToString(d_set.Tables(0).Rows(0).Item("Código Cliente"))
                    End If
                    If Not IsDBNull(d_set.Tables(0).Rows(0).Item("Telefone")) Then
                        txtTelefone.Text = Convert.ToString(d_set.Tables(0).Rows(0).Item("Telefone"))
                    End If
                    If Not IsDBNull(d_set.Tables(0).Rows(0).Item("Nome Cliente")) Then
                        txtNome.Text = Convert.ToString(d_set.Tables(0).Rows(0).Item("Nome Cliente"))
                    End If
                    If Not IsDBNull(d_set.Tables(0).Rows(0).Item("Não aceitar Pendura")) Then
                        ' The value is turned into a string before CBool, so the column's text
                        ' form must be one CBool accepts, such as True, False or a numeric string.
                        chkBloqueado.Checked = CBool(Convert.ToString(d_set.Tables(0).Rows(0).Item("Não aceitar Pendura")))
                    End If
                    If Not IsDBNull(d_set.Tables(0).Rows(0).Item("Limite")) Then
                        ' Shown with two decimal places, for example a limit of 1500 is displayed
                        ' as 1500.00 with the current culture's separators.
                        txtLimite.Text = FormatNumber(Convert.ToString(d_set.Tables(0).Rows(0).Item("Limite")), 2)
                    End If
                    If cbLoja.Visible = False Then
                        txtLoja.Text = FuncoesDados.UsarCLS.ConfigLoja
                    Else
                        txtLoja.Text = cbLoja.Text
                    End If

                    ' The balance query reads back txtCodigo.Text and txtLoja.Text just filled
                    ' above, so if Código Cliente was null it runs with whatever the cleared code
                    ' box holds.
                    strSQL = "Execute Conta_Corrente_Seleciona_Saldo " & FuncoesDados.Formata_Numerico_Dados(txtCodigo.Text)
                    strSQL = strSQL & "," & FuncoesDados.Formata_Numerico_Dados(txtLoja.Text)
                    ' On failure the function returns False with code, name and limit already
                    ' displayed but balance and allowed amount left unfilled; on success the
                    ' balance is read from the shared UsarCLS.Retorno1, so it must be taken right
                    ' after this call.
                    If FuncoesDados.UsarCLS.ProcuraCampoBD("Saldo Atual", "", FuncoesDados.UsarCLS.ConexaoDados, strSQL, False) = False Then
                        Return False
                    End If
                    txtSaldo.Text = FormatNumber(FuncoesDados.CDblMister(FuncoesDados.UsarCLS.Retorno1), 2)

                    ' A positive limit gives allowed = balance + limit, for example a balance of
                    ' -200 and a limit of 1000 show 800.00; a zero or negative limit shows SEM
                    ' LIMITE instead of a number.
                    If FuncoesDados.CDblMister(txtLimite.Text) > 0 Then
                        txtPermitido.Text = FormatNumber(FuncoesDados.CDblMister(txtSaldo.Text) + FuncoesDados.CDblMister(txtLimite.Text), 2)
                    Else
                        txtPermitido.Text = "SEM LIMITE"
                    End If
                End If
                Return True
            End If
        Catch ex As System.Exception
            ' After logging, control falls out of the Try and the function returns its initial
            ' False.
            FuncoesDados.UsarCLS.MontaMsgErro(ex.Message, True)
            FuncoesDados.UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function

    Private Sub NovoCliente(ByVal txtBusca As System.Windows.Forms.TextBox)
        Try
            ' Yes opens the customer registration screen and then returns focus to the search box;
            ' No only returns focus; any exception here is swallowed without a message.
            Select Case FuncoesDados.MontaMsgBox("Cliente não cadastrado, cadastrar?", MsgBoxStyle.YesNo, FuncoesDados.UsarCLS.paf_nome)
                Case vbYes
                    FuncoesDados.TelaCadastroClientes(True, False)
                    CType(txtBusca, Windows.Forms.Control).Focus()
                Case vbNo
                    CType(txtBusca, Windows.Forms.Control).Focus()
            End Select
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' One handler serves all twelve value boxes, so every keystroke in any of them recomputes the
    ''' whole total.
    ''' </summary>
    Private Sub txtValor1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtValor1.TextChanged, txtValor2.TextChanged, txtValor3.TextChanged, txtValor4.TextChanged, txtValor5.TextChanged, txtValor6.TextChanged, txtValor7.TextChanged, txtValor8.TextChanged, txtValor9.TextChanged, txtValor10.TextChanged, txtValor11.TextChanged, txtValor12.TextChanged
        Try
            CalculaTotalDigitado()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' txtValor1 is always counted, and each further box only while visible, so hidden rows keep
    ''' their text without affecting the total; for example 10 in box one, 5 in visible box two and
    ''' 100 in hidden box three give 15.00.
    ''' </summary>
    Private Function CalculaTotalDigitado() As Boolean
        CalculaTotalDigitado = False
        FuncoesDados.UsarCLS.RotinaErro = "CalculaTotalDigitado"
        Try
            ' The running total is held as a String, so every addition converts it back to a
            ' number first and stores the sum as text again.
            Dim TotalDigitado As String

            TotalDigitado = FuncoesDados.CDblMister(CType(txtValor1, Windows.Forms.TextBox).Text)
            If txtValor2.Visible = True Then
                TotalDigitado = FuncoesDados.CDblMister(TotalDigitado) + FuncoesDados.CDblMister(CType(txtValor2, Windows.Forms.TextBox).Text)
            End If
            If txtValor3.Visible = True Then
                TotalDigitado = FuncoesDados.CDblMister(TotalDigitado) + FuncoesDados.CDblMister(CType(txtValor3, Windows.Forms.TextBox).Text)
            End If
            If txtValor4.Visible = True Then
                TotalDigitado = FuncoesDados.CDblMister(TotalDigitado) + FuncoesDados.CDblMister(CType(txtValor4, Windows.Forms.TextBox).Text)
            End If
            If txtValor5.Visible = True Then
                TotalDigitado = FuncoesDados.CDblMister(TotalDigitado) + FuncoesDados.CDblMister(CType(txtValor5, Windows.Forms.TextBox).Text)
            End If
            If txtValor6.Visible = True Then
                TotalDigitado = FuncoesDados.CDblMister(TotalDigitado) + FuncoesDados.CDblMister(CType(txtValor6, Windows.Forms.TextBox).Text)
            End If
            If txtValor7.Visible = True Then
                TotalDigitado = FuncoesDados.CDblMister(TotalDigitado) + FuncoesDados.CDblMister(CType(txtValor7, Windows.Forms.TextBox).Text)
            End If
            If txtValor8.Visible = True Then
                TotalDigitado = FuncoesDados.CDblMister(TotalDigitado) + FuncoesDados.CDblMister(CType(txtValor8, Windows.Forms.TextBox).Text)
            End If
            If txtValor9.Visible = True Then
                TotalDigitado = FuncoesDados.CDblMister(TotalDigitado) + FuncoesDados.CDblMister(CType(txtValor9, Windows.Forms.TextBox).Text)
            End If
            If txtValor10.Visible = True Then
                TotalDigitado = CDbl(TotalDigitado) + FuncoesDados.CDblMister(CType(txtValor10, Windows.Forms.TextBox).Text)
            End If
            If txtValor11.Visible = True Then
                TotalDigitado = CDbl(TotalDigitado) + FuncoesDados.CDblMister(CType(txtValor11, Windows.Forms.TextBox).Text)
            End If
            If txtValor12.Visible = True Then
                TotalDigitado = CDbl(TotalDigitado) + FuncoesDados.CDblMister(CType(txtValor12, Windows.Forms.TextBox).Text)
            End If
            ' The final sum goes through CDblMister once more and is written with two decimals;
            ' the function returns True only if every conversion succeeded.
            CType(txtTotalDigitado, Windows.Forms.Control).Text = FormatNumber(FuncoesDados.CDblMister(TotalDigitado), 2)

            Return True
        Catch ex As Exception
            FuncoesDados.UsarCLS.MontaMsgErro(ex.Message, True)
            FuncoesDados.UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Enter in the search-mode combo is turned into a Tab so focus moves to the next control;
    ''' DoEvents lets that keystroke be processed, and Handled stops the Enter itself from reaching
    ''' the combo.
    ''' </summary>
    Private Sub cbPesquisa_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cbPesquisa.KeyPress
        Try
            If e.KeyChar = ChrW(Keys.Enter) Then
                SendKeys.Send("{Tab}")
                Application.DoEvents()
                e.Handled = True
            End If
        Catch ex As System.Exception
        End Try
    End Sub

    ''' <summary>
    ''' Any change to the search text clears row one, so a displayed customer never stays paired
    ''' with search text it was not found by.
    ''' </summary>
    Private Sub txtBusca1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtBusca1.TextChanged
        Try
            LimpaCampos1(False)
        Catch ex As System.Exception
        End Try
    End Sub

    ''' <summary>
    ''' Same clearing as row one, for row two's fields.
    ''' </summary>
    Private Sub txtBusca2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtBusca2.TextChanged
        Try
            LimpaCampos2(False)
        Catch ex As System.Exception
        End Try
    End Sub

    Private Sub txtBusca3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtBusca3.TextChanged
        Try
            LimpaCampos3(False)
        Catch ex As System.Exception
        End Try
    End Sub

    Private Sub txtBusca4_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtBusca4.TextChanged
        Try
            LimpaCampos4(False)
        Catch ex As System.Exception
        End Try
    End Sub

    Private Sub txtBusca5_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtBusca5.TextChanged
        Try
            LimpaCampos5(False)
        Catch ex As System.Exception
        End Try
    End Sub

    Private Sub txtBusca6_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtBusca6.TextChanged
        Try
            LimpaCampos6(False)
        Catch ex As System.Exception
        End Try
    End Sub

    Private Sub txtBusca7_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtBusca7.TextChanged
        Try
            LimpaCampos7(False)
        Catch ex As System.Exception
        End Try
    End Sub

    Private Sub txtBusca8_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtBusca8.TextChanged
        Try
            LimpaCampos8(False)
        Catch ex As System.Exception
        End Try
    End Sub

    Private Sub txtBusca9_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtBusca9.TextChanged
        Try
            LimpaCampos9(False)
        Catch ex As System.Exception
        End Try
    End Sub

    Private Sub txtBusca10_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtBusca10.TextChanged
        Try
            LimpaCampos10(False)
        Catch ex As System.Exception
        End Try
    End Sub

    Private Sub txtBusca11_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtBusca11.TextChanged
        Try
            LimpaCampos11(False)
        Catch ex As System.Exception
        End Try
    End Sub

    ''' <summary>
    ''' Row twelve is the last row handled; adding a row needs a new handler like this, a new case
    ''' in SelecionaRegistro's clearing Select, a new Handles entry on txtValor1_TextChanged and a
    ''' new visibility check in CalculaTotalDigitado.
    ''' </summary>
    Private Sub txtBusca12_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtBusca12.TextChanged
        Try
            LimpaCampos12(False)
        Catch ex As System.Exception
        End Try
    End Sub

    '########################### FIM DE EVENTOS ################################

End Class
