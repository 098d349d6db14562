' Collects up to twelve rows, each pairing a card or ticket chosen in a combo box with a value
' typed beside it, then checks and stores them. TipoTela decides the branch: "Cartão" writes into
' CartaoArray, and any other value writes into InfosTicket. NumeroLinhasVisivel limits how many
' rows are read, and row 1 is always read. Validation, the sum check and storage each return False
' to stop the caller, and each sets UsarCLS.RotinaErro so a caught exception is shown and logged
' under its name. In the value fields, Enter on the last visible row calls FinalizaParcelamento,
' and the keypad plus key opens a calculator whose TotalCalculadora result replaces the field.
Partial Public Class FRM_Pagamento_Varios_Cartoes_Tickets
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Walks the rows in order and, within each row, checks the combo before the value. The first
    ''' blank field shows a warning, takes focus and makes the function return False. For example,
    ''' with NumeroLinhasVisivel "3", TipoTela "Cartão" and an empty txtValor2, the message is
    ''' "Valor do 2º Cartão em branco!" and rows 3 to 12 are not looked at. Only empty text is
    ''' rejected, so a value that is not a number passes here.
    ''' </summary>
    Private Function VerificaCamposObrigatorio() As Boolean
        Dim Retorno As Boolean = False

        ' Set before the Try so that an exception caught below is reported under this routine's
        ' name.
        UsarCLS.RotinaErro = "VerificaCamposObrigatorio"

        Try
            ' Row 1 is checked without looking at the row count, so at least one filled row is
            ' always required.
            If cbCartaoTicket1.Text = "" Then
                MontaMsgBox("1º " & TipoTela & " em branco!", 2, UsarCLS.paf_nome)
                cbCartaoTicket1.Focus()
                Exit Function
            End If

            If txtValor1.Text = "" Then
                MontaMsgBox("Valor do 1º " & TipoTela & " em branco!", 2, UsarCLS.paf_nome)
                txtValor1.Focus()
                Exit Function
            End If

            ' The row count goes through CDbl on every test, and a value that cannot convert
            ' throws into the Catch, so the function returns False. Row n is checked only when the
            ' count is at least n: a count of 2 skips rows 3 to 12 even if they hold data.
            If CDbl(Me.NumeroLinhasVisivel) >= 2 Then
                If cbCartaoTicket2.Text = "" Then
                    MontaMsgBox("2º " & TipoTela & " em branco!", 2, UsarCLS.paf_nome)
                    cbCartaoTicket2.Focus()
                    Exit Function
                End If

                If txtValor2.Text = "" Then
                    MontaMsgBox("Valor do 2º " & TipoTela & " em branco!", 2, UsarCLS.paf_nome)
                    txtValor2.Focus()
                    Exit Function
                End If
            End If

            ' Same pair of checks for row 3. Each block below repeats it for the next row up to
            ' 12, and no row above 12 is ever checked.
            If CDbl(Me.NumeroLinhasVisivel) >= 3 Then
                If cbCartaoTicket3.Text = "" Then
                    MontaMsgBox("3º " & TipoTela & " em branco!", 2, UsarCLS.paf_nome)
                    cbCartaoTicket3.Focus()
                    Exit Function
                End If

                If txtValor3.Text = "" Then
                    MontaMsgBox("Valor do 3º " & TipoTela & " em branco!", 2, UsarCLS.paf_nome)
                    txtValor3.Focus()
                    Exit Function
                End If
            End If

            If CDbl(Me.NumeroLinhasVisivel) >= 4 Then
                If cbCartaoTicket4.Text = "" Then
                    MontaMsgBox("4º " & TipoTela & " em branco!", 2, UsarCLS.paf_nome)
                    cbCartaoTicket4.Focus()
                    Exit Function
                End If

                If txtValor4.Text = "" Then
                    MontaMsgBox("Valor do 4º " & TipoTela & " em branco!", 2, UsarCLS.paf_nome)
                    txtValor4.Focus()
                    Exit Function
                End If
            End If

            If CDbl(Me.NumeroLinhasVisivel) >= 5 Then
                If cbCartaoTicket5.Text = "" Then
                    MontaMsgBox("5º " & TipoTela & " em branco!", 2, UsarCLS.paf_nome)
                    cbCartaoTicket5.Focus()
                    Exit Function
                End If

                If txtValor5.Text = "" Then
                    MontaMsgBox("Valor do 5º " & TipoTela & " em branco!", 2, UsarCLS.paf_nome)
                    txtValor5.Focus()
                    Exit Function
                End If
            End If

            If CDbl(Me.NumeroLinhasVisivel) >= 6 Then
                If cbCartaoTicket6.Text = "" Then
                    MontaMsgBox("6º " & TipoTela & " em branco!", 2, UsarCLS.paf_nome)
                    cbCartaoTicket6.Focus()
                    Exit Function
                End If

                If txtValor6.Text = "" Then
                    MontaMsgBox("Valor do 6º " & TipoTela & " em branco!", 2, UsarCLS.paf_nome)
                    txtValor6.Focus()
                    Exit Function
                End If
            End If

            If CDbl(Me.NumeroLinhasVisivel) >= 7 Then
                If cbCartaoTicket7.Text = "" Then
                    MontaMsgBox("7º " & TipoTela & " em branco!", 2, UsarCLS.paf_nome)
                    cbCartaoTicket7.Focus()
                    Exit Function
                End If

                If txtValor7.Text = "" Then
                    MontaMsgBox("Valor do 7º " & TipoTela & " em branco!", 2, UsarCLS.paf_nome)
                    txtValor7.Focus()
                    Exit Function
                End If
            End If

            If CDbl(Me.NumeroLinhasVisivel) >= 8 Then
                If cbCartaoTicket8.Text = "" Then
                    MontaMsgBox("8º " & TipoTela & " em branco!", 2, UsarCLS.paf_nome)
                    cbCartaoTicket8.Focus()
                    Exit Function
                End If

                If txtValor8.Text = "" Then
                    MontaMsgBox("Valor do 8º " & TipoTela & " em branco!", 2, UsarCLS.paf_nome)
                    txtValor8.Focus()
                    Exit Function
                End If
            End If

            If CDbl(Me.NumeroLinhasVisivel) >= 9 Then
                If cbCartaoTicket9.Text = "" Then
                    MontaMsgBox("9º " & TipoTela & " em branco!", 2, UsarCLS.paf_nome)
                    cbCartaoTicket9.Focus()
                    Exit Function
                End If

                If txtValor9.Text = "" Then
                    MontaMsgBox("Valor do 9º " & TipoTela & " em branco!", 2, UsarCLS.paf_nome)
                    txtValor9.Focus()
                    Exit Function
                End If
            End If

            If CDbl(Me.NumeroLinhasVisivel) >= 10 Then
                If cbCartaoTicket10.Text = "" Then
                    MontaMsgBox("10º " & TipoTela & " em branco!", 2, UsarCLS.paf_nome)
                    cbCartaoTicket10.Focus()
                    Exit Function
                End If

                If txtValor10.Text = "" Then
                    MontaMsgBox("Valor do 10º " & TipoTela & " em branco!", 2, UsarCLS.paf_nome)
                    txtValor10.Focus()
                    Exit Function
                End If
            End If

            If CDbl(Me.NumeroLinhasVisivel) >= 11 Then
                If cbCartaoTicket11.Text = "" Then
                    MontaMsgBox("11º " & TipoTela & " em branco!", 2, UsarCLS.paf_nome)
                    cbCartaoTicket11.Focus()
                    Exit Function
                End If

                If txtValor11.Text = "" Then
                    MontaMsgBox("Valor do 11º " & TipoTela & " em branco!", 2, UsarCLS.paf_nome)
                    txtValor11.Focus()
                    Exit Function
                End If
            End If

            If CDbl(Me.NumeroLinhasVisivel) >= 12 Then
                If cbCartaoTicket12.Text = "" Then
                    MontaMsgBox("12º " & TipoTela & " em branco!", 2, UsarCLS.paf_nome)
                    cbCartaoTicket12.Focus()
                    Exit Function
                End If

                If txtValor12.Text = "" Then
                    MontaMsgBox("Valor do 12º " & TipoTela & " em branco!", 2, UsarCLS.paf_nome)
                    txtValor12.Focus()
                    Exit Function
                End If
            End If

            ' Reached only when no blank field triggered an Exit Function.
            Retorno = True
        Catch ex As Exception
            ' Retorno is still False here, so an exception also counts as failed validation for
            ' the caller.
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try

        Return Retorno
    End Function

    ''' <summary>
    ''' Compares the two totals after both pass through CDblMister. When they are equal it returns
    ''' True without asking anything. When they differ the user decides: with a total of 100 and a
    ''' sum of 90, a Yes answer returns True and lets the process continue, and No returns False.
    ''' </summary>
    Private Function VerificaSomatoriaTotalParcelas() As Boolean
        Dim Retorno As Boolean = False

        UsarCLS.RotinaErro = "VerificaSomatoriaTotalParcelas"

        Try
            If CDblMister(txtSomaTotal.Text) <> CDblMister(txtTotal.Text) Then
                ' Style 4 is the Yes/No box, and 6 is the Yes result in the Visual Basic message
                ' box convention that style follows. The label's text names the total inside the
                ' message.
                If MontaMsgBox("Soma dos valores diferente do " & lblTotal.Text & "!" & Chr(13) & "Continuar?", 4, UsarCLS.paf_nome) = 6 Then  '4=Sim/Não
                    Retorno = True
                    Return Retorno
                Else
                    ' Exit Function returns the current Retorno, which is False.
                    Retorno = False
                    Exit Function
                End If
            End If

            Retorno = True
        Catch ex As Exception
            ' An exception leaves Retorno False, so a failed conversion of either total stops the
            ' process.
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try

        Return Retorno
    End Function

    ''' <summary>
    ''' Clears the destination store first, then fills entries 1 up to the visible row count through
    ''' PreencheValoresParcela and stops at the first row that fails. After such a stop, earlier
    ''' entries are filled, the failing one may be partly written, and later ones stay cleared.
    ''' </summary>
    Private Function ArmazenaValoresParcela() As Boolean
        Dim Retorno As Boolean = False

        ' Every PreencheValoresParcela call runs under this routine name because that function
        ' sets no name of its own.
        UsarCLS.RotinaErro = "ArmazenaValoresParcela1"

        Try
            ' The comparison is exact, so any TipoTela other than "Cartão" clears and fills the
            ' ticket store.
            If TipoTela = "Cartão" Then
                LimpaCartoes()
            Else
                LimpaTickets()
            End If

            ' The row number doubles as the array index, so stored entries start at index 1.
            If PreencheValoresParcela(1, cbCartaoTicket1, txtValor1) = False Then
                Exit Function
            End If

            ' Row 2 is stored only when at least two rows are visible. The blocks below repeat
            ' this for rows 3 to 12, using the same CDbl conversion and limit as the validation.
            If CDbl(Me.NumeroLinhasVisivel) >= 2 Then
                If PreencheValoresParcela(2, cbCartaoTicket2, txtValor2) = False Then
                    Exit Function
                End If
            End If

            If CDbl(Me.NumeroLinhasVisivel) >= 3 Then
                If PreencheValoresParcela(3, cbCartaoTicket3, txtValor3) = False Then
                    Exit Function
                End If
            End If

            If CDbl(Me.NumeroLinhasVisivel) >= 4 Then
                If PreencheValoresParcela(4, cbCartaoTicket4, txtValor4) = False Then
                    Exit Function
                End If
            End If

            If CDbl(Me.NumeroLinhasVisivel) >= 5 Then
                If PreencheValoresParcela(5, cbCartaoTicket5, txtValor5) = False Then
                    Exit Function
                End If
            End If

            If CDbl(Me.NumeroLinhasVisivel) >= 6 Then
                If PreencheValoresParcela(6, cbCartaoTicket6, txtValor6) = False Then
                    Exit Function
                End If
            End If

            If CDbl(Me.NumeroLinhasVisivel) >= 7 Then
                If PreencheValoresParcela(7, cbCartaoTicket7, txtValor7) = False Then
                    Exit Function
                End If
            End If

            If CDbl(Me.NumeroLinhasVisivel) >= 8 Then
                If PreencheValoresParcela(8, cbCartaoTicket8, txtValor8) = False Then
                    Exit Function
                End If
            End If

            If CDbl(Me.NumeroLinhasVisivel) >= 9 Then
                If PreencheValoresParcela(9, cbCartaoTicket9, txtValor9) = False Then
                    Exit Function
                End If
            End If

            If CDbl(Me.NumeroLinhasVisivel) >= 10 Then
                If PreencheValoresParcela(10, cbCartaoTicket10, txtValor10) = False Then
                    Exit Function
                End If
            End If

            If CDbl(Me.NumeroLinhasVisivel) >= 11 Then
                If PreencheValoresParcela(11, cbCartaoTicket11, txtValor11) = False Then
                    Exit Function
                End If
            End If

            If CDbl(Me.NumeroLinhasVisivel) >= 12 Then
                If PreencheValoresParcela(12, cbCartaoTicket12, txtValor12) = False Then
                    Exit Function
                End If
            End If

            ' Reached only when every visible row was stored without a False result.
            Retorno = True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try

        Return Retorno
    End Function

    ''' <summary>
    ''' Obj1 and Obj2 are declared as Object, so SelectedValue and Text are resolved late, at run
    ''' time. A control without those members throws, and the Catch reports it and returns False.
    ''' The card branch also looks up a credit value for the selected code; the ticket branch stores
    ''' only the code, the name and the value.
    ''' </summary>
    Private Function PreencheValoresParcela(ByVal Indice As Integer, ByVal Obj1 As Object, ByVal Obj2 As Object) As Boolean
        Dim Retorno As Boolean = False

        Try
            If TipoTela = "Cartão" Then
                ' SelectedValue supplies the code, and Text is the name shown in the combo.
                CartaoArray(Indice).CartaoCod = Obj1.SelectedValue
                CartaoArray(Indice).CartaoNome = Obj1.Text

                ' The value is taken from the field's raw text, without the CDblMister conversion
                ' used for the totals.
                CartaoArray(Indice).CartaoValor = Obj2.Text

                ' Runs Pagamento_Seleciona_Cartoes_Credito with the store setting and the card
                ' code, each passed through Formata_Numerico_Dados, and copies UsarCLS.Retorno1
                ' into Credito after a True result. On a False result the function returns False,
                ' with the code, name and value of this entry already written.
                If UsarCLS.ProcuraCampos1("Tipo Cartão", UsarCLS.ConexaoDados, "Exec Pagamento_Seleciona_Cartoes_Credito " & UsarCLS.Formata_Numerico_Dados(UsarCLS.ConfigLoja) & "," & UsarCLS.Formata_Numerico_Dados(CartaoArray(Indice).CartaoCod), False) = True Then
                    CartaoArray(Indice).Credito = UsarCLS.Retorno1
                Else
                    Exit Function
                End If
            Else
                ' Ticket rows need no database lookup.
                InfosTicket(Indice).TicketCod = Obj1.SelectedValue
                InfosTicket(Indice).TicketNome = Obj1.Text
                InfosTicket(Indice).TicketValor = Obj2.Text
            End If

            Retorno = True
        Catch ex As Exception
            ' Shown and logged under the routine name the caller last set, because this function
            ' sets none.
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try

        Return Retorno
    End Function

    ''' <summary>
    ''' Enter calls FinalizaParcelamento. Setting Handled to False leaves the key to the control's
    ''' normal processing. Other keys do nothing, and any exception is dropped without a message.
    ''' </summary>
    Private Sub txtBanco12_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        Try
            If e.KeyCode = Keys.Enter Then
                FinalizaParcelamento()
                e.Handled = False
                Exit Sub
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Enter finalizes only when row 2 is hidden, which means row 1 is the last visible row; on
    ''' earlier rows Enter does nothing here. Keys.Add is the numeric keypad plus key.
    ''' </summary>
    Private Sub txtValor1_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtValor1.KeyDown
        Try
            ' The next row's combo visibility tells whether this is the last visible row.
            If e.KeyCode = Keys.Enter AndAlso cbCartaoTicket2.Visible = False Then
                FinalizaParcelamento()
                e.Handled = False
                Exit Sub
            End If

            If e.KeyCode = Keys.Add Then
                AnalisaMais()
                ' Read once the calculator dialog has closed. An empty result leaves the field's
                ' text as it was.
                If TotalCalculadora <> "" Then txtValor1.Text = TotalCalculadora
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' ShowDialog blocks until the calculator closes. A form shown modally is not disposed when it
    ''' closes, so Dispose releases it here. Callers then read TotalCalculadora. Exceptions are
    ''' dropped without a message.
    ''' </summary>
    Private Sub AnalisaMais()
        Try
            Dim Frm_Calc As New Frm_Calculadora
            Frm_Calc.ShowDialog()
            Frm_Calc.Dispose()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Same handling for row 2: Enter finalizes only when row 3 is hidden, and keypad plus fills
    ''' txtValor2 from the calculator.
    ''' </summary>
    Private Sub txtValor2_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtValor2.KeyDown
        Try
            If e.KeyCode = Keys.Enter AndAlso cbCartaoTicket3.Visible = False Then
                FinalizaParcelamento()
                e.Handled = False
                Exit Sub
            End If

            If e.KeyCode = Keys.Add Then
                AnalisaMais()
                If TotalCalculadora <> "" Then txtValor2.Text = TotalCalculadora
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Row 3: Enter finalizes when row 4 is hidden, and plus fills txtValor3.
    ''' </summary>
    Private Sub txtValor3_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtValor3.KeyDown
        Try
            If e.KeyCode = Keys.Enter AndAlso cbCartaoTicket4.Visible = False Then
                FinalizaParcelamento()
                e.Handled = False
                Exit Sub
            End If

            If e.KeyCode = Keys.Add Then
                AnalisaMais()
                If TotalCalculadora <> "" Then txtValor3.Text = TotalCalculadora
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Row 4: Enter finalizes when row 5 is hidden, and plus fills txtValor4.
    ''' </summary>
    Private Sub txtValor4_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtValor4.KeyDown
        Try
            If e.KeyCode = Keys.Enter AndAlso cbCartaoTicket5.Visible = False Then
                FinalizaParcelamento()
                e.Handled = False
                Exit Sub
            End If

            If e.KeyCode = Keys.Add Then
                AnalisaMais()
                If TotalCalculadora <> "" Then txtValor4.Text = TotalCalculadora
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Row 5: Enter finalizes when row 6 is hidden, and plus fills txtValor5.
    ''' </summary>
    Private Sub txtValor5_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtValor5.KeyDown
        Try
            If e.KeyCode = Keys.Enter AndAlso cbCartaoTicket6.Visible = False Then
                FinalizaParcelamento()
                e.Handled = False
                Exit Sub
            End If

            If e.KeyCode = Keys.Add Then
                AnalisaMais()
                If TotalCalculadora <> "" Then txtValor5.Text = TotalCalculadora
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Row 7: Enter finalizes when row 8 is hidden, and plus fills txtValor7.
    ''' </summary>
    Private Sub txtValor7_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtValor7.KeyDown
        Try
            If e.KeyCode = Keys.Enter AndAlso cbCartaoTicket8.Visible = False Then
                FinalizaParcelamento()
                e.Handled = False
                Exit Sub
            End If

            If e.KeyCode = Keys.Add Then
                AnalisaMais()
                If TotalCalculadora <> "" Then txtValor7.Text = TotalCalculadora
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Row 8: Enter finalizes when row 9 is hidden, and plus fills txtValor8.
    ''' </summary>
    Private Sub txtValor8_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtValor8.KeyDown
        Try
            If e.KeyCode = Keys.Enter AndAlso cbCartaoTicket9.Visible = False Then
                FinalizaParcelamento()
                e.Handled = False
                Exit Sub
            End If

            If e.KeyCode = Keys.Add Then
                AnalisaMais()
                If TotalCalculadora <> "" Then txtValor8.Text = TotalCalculadora
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Row 9: Enter finalizes when row 10 is hidden, and plus fills txtValor9.
    ''' </summary>
    Private Sub txtValor9_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtValor9.KeyDown
        Try
            If e.KeyCode = Keys.Enter AndAlso cbCartaoTicket10.Visible = False Then
                FinalizaParcelamento()
                e.Handled = False
                Exit Sub
            End If

            If e.KeyCode = Keys.Add Then
                AnalisaMais()
                If TotalCalculadora <> "" Then txtValor9.Text = TotalCalculadora
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Row 10: Enter finalizes when row 11 is hidden, and plus fills txtValor10.
    ''' </summary>
    Private Sub txtValor10_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtValor10.KeyDown
        Try
            If e.KeyCode = Keys.Enter AndAlso cbCartaoTicket11.Visible = False Then
                FinalizaParcelamento()
                e.Handled = False
                Exit Sub
            End If

            If e.KeyCode = Keys.Add Then
                AnalisaMais()
                If TotalCalculadora <> "" Then txtValor10.Text = TotalCalculadora
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Row 11: Enter finalizes when row 12 is hidden, and plus fills txtValor11.
    ''' </summary>
    Private Sub txtValor11_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtValor11.KeyDown
        Try
            If e.KeyCode = Keys.Enter AndAlso cbCartaoTicket12.Visible = False Then
                FinalizaParcelamento()
                e.Handled = False
                Exit Sub
            End If

            If e.KeyCode = Keys.Add Then
                AnalisaMais()
                If TotalCalculadora <> "" Then txtValor11.Text = TotalCalculadora
            End If
        Catch ex As Exception
        End Try
    End Sub

End Class
