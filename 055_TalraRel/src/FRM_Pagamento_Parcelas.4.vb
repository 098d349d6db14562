' Validates the installment rows of a payment form, up to twelve rows of text boxes each holding a
' date, value, bank, cheque number and a txtNome field. Rows are checked in ascending order, and
' each row's fields are checked in that fixed order. Row 1 is always checked. Rows 2 through 12
' are checked only while NumeroLinhasVisivel reaches their number. The first blank or unparseable
' field stops the check, shows a message through MontaMsgBox and moves focus to that box, so the
' user fixes one field per attempt and a True result means every checked row passed.
Partial Public Class FRM_Pagamento_Parcelas
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Returns True only when every required field in the rows that count is filled, and any early
    ''' exit leaves the result False. A False return has already told the user why and moved focus,
    ''' so a caller only needs to stop on False. Example: with NumeroLinhasVisivel = 3 and both
    ''' txtBanco2 and txtData3 blank, the user sees only the row 2 bank message; row 3 is not
    ''' reached until row 2 is fixed and the method is called again.
    ''' </summary>
    Private Function VerificaCamposObrigatorio() As Boolean
        ' Starts False so the Catch path reports failure, and only reaching the end of the Try
        ' sets it True. Exit Function returns the function's own implicit result instead of OK;
        ' that result is never assigned here, so those exits also yield False.
        Dim OK As Boolean = False
        ' Records this routine's name on the shared UsarCLS object before any check runs, so that
        ' value already names this method if the Catch block is reached.
        UsarCLS.RotinaErro = "VerificaCamposObrigatorio"
        Try


            ' Row 1 has no NumeroLinhasVisivel guard, so it is validated even when that count is 0
            ' or 1. Only an exactly empty Text fails these tests; a box holding only spaces passes
            ' every emptiness check in this method.
            If txtData1.Text = "" Then
                MontaMsgBox("Data da 1º Parcela em branco!", 2, UsarCLS.paf_nome)
                ' Focus puts the cursor in the failing box so the user can correct it at once.
                ' Every later check does the same for its own field, which keeps the message and
                ' the focused box in agreement.
                txtData1.Focus()
                ' Leaving at the first problem means at most one message is shown per call. It
                ' also means fields after this one are not examined until this one is fixed.
                Exit Function
            Else
                ' The date is tested in two steps, so an empty box gets the blank message and
                ' unparseable text gets the invalid message. IsDate parses with the current
                ' culture, so a day-first string can fail under month-first regional settings and
                ' pass under day-first ones.
                If Not IsDate(txtData1.Text) Then
                    MontaMsgBox("Data da 1º Parcela inválida!", 2, UsarCLS.paf_nome)
                    txtData1.Focus()
                    Exit Function
                End If
            End If
            ' The value is only tested for being non-empty. Its text is never parsed as a number
            ' in this method, so non-numeric text such as abc passes here.
            If txtValor1.Text = "" Then
                MontaMsgBox("Valor da 1º Parcela em branco!", 2, UsarCLS.paf_nome)
                txtValor1.Focus()
                Exit Function
            End If
            If txtBanco1.Text = "" Then
                MontaMsgBox("Banco da 1º Parcela em branco!", 2, UsarCLS.paf_nome)
                txtBanco1.Focus()
                Exit Function
            End If
            ' Like the bank, the cheque number is only required to be non-empty. Its format and
            ' length are not examined anywhere in this method.
            If txtCheque1.Text = "" Then
                MontaMsgBox("Nº Cheque da 1º Parcela em branco!", 2, UsarCLS.paf_nome)
                txtCheque1.Focus()
                Exit Function
            End If
            ' The txtNome box is reported to the user with the RG message. Someone tracing an RG
            ' complaint back to the form should therefore look at txtNome.
            If txtNome1.Text = "" Then
                MontaMsgBox("RG da 1º Parcela em branco!", 2, UsarCLS.paf_nome)
                txtNome1.Focus()
                Exit Function
            End If



            ' Each later row repeats the row 1 checks behind a cumulative guard: row N runs when
            ' NumeroLinhasVisivel >= N. Example: a count of 4 validates rows 1 to 4 and ignores
            ' whatever rows 5 to 12 contain. The guards are separate Ifs rather than nested ones,
            ' but they behave as a prefix: once one guard is false, every later guard is false
            ' too.
            If NumeroLinhasVisivel >= 2 Then

                ' Row 2 uses the same blank-then-IsDate pairing as row 1, with its own message
                ' text.
                If txtData2.Text = "" Then
                    MontaMsgBox("Data da 2º Parcela em branco!", 2, UsarCLS.paf_nome)
                    txtData2.Focus()
                    Exit Function
                Else
                    If Not IsDate(txtData2.Text) Then
                        MontaMsgBox("Data da 2º Parcela inválida!", 2, UsarCLS.paf_nome)
                        txtData2.Focus()
                        Exit Function
                    End If
                End If
                If txtValor2.Text = "" Then
                    MontaMsgBox("Valor da 2º Parcela em branco!", 2, UsarCLS.paf_nome)
                    txtValor2.Focus()
                    Exit Function
                End If
                If txtBanco2.Text = "" Then
                    MontaMsgBox("Banco da 2º Parcela em branco!", 2, UsarCLS.paf_nome)
                    txtBanco2.Focus()
                    Exit Function
                End If
                If txtCheque2.Text = "" Then
                    MontaMsgBox("Nº Cheque da 2º Parcela em branco!", 2, UsarCLS.paf_nome)
                    txtCheque2.Focus()
                    Exit Function
                End If
                If txtNome2.Text = "" Then
                    MontaMsgBox("RG da 2º Parcela em branco!", 2, UsarCLS.paf_nome)
                    txtNome2.Focus()
                    Exit Function
                End If

            End If
            ' Row 3 is reached only after rows 1 and 2 passed completely. A row 3 message
            ' therefore implies the earlier rows are already valid.
            If NumeroLinhasVisivel >= 3 Then
                If txtData3.Text = "" Then
                    MontaMsgBox("Data da 3º Parcela em branco!", 2, UsarCLS.paf_nome)
                    txtData3.Focus()
                    Exit Function
                Else
                    If Not IsDate(txtData3.Text) Then
                        MontaMsgBox("Data da 3º Parcela inválida!", 2, UsarCLS.paf_nome)
                        txtData3.Focus()
                        Exit Function
                    End If
                End If
                If txtValor3.Text = "" Then
                    MontaMsgBox("Valor da 3º Parcela em branco!", 2, UsarCLS.paf_nome)
                    txtValor3.Focus()
                    Exit Function
                End If
                If txtBanco3.Text = "" Then
                    MontaMsgBox("Banco da 3º Parcela em branco!", 2, UsarCLS.paf_nome)
                    txtBanco3.Focus()
                    Exit Function
                End If
                If txtCheque3.Text = "" Then
                    MontaMsgBox("Nº Cheque da 3º Parcela em branco!", 2, UsarCLS.paf_nome)
                    txtCheque3.Focus()
                    Exit Function
                End If
                If txtNome3.Text = "" Then
                    MontaMsgBox("RG da 3º Parcela em branco!", 2, UsarCLS.paf_nome)
                    txtNome3.Focus()
                    Exit Function
                End If
            End If

            ' Adding a field to the rows means adding its check to each of the twelve blocks. Keep
            ' the order date, value, bank, cheque, txtNome in each block so the first message
            ' still points at the earliest problem.
            If NumeroLinhasVisivel >= 4 Then
                If txtData4.Text = "" Then
                    MontaMsgBox("Data da 4º Parcela em branco!", 2, UsarCLS.paf_nome)
                    txtData4.Focus()
                    Exit Function
                Else
                    If Not IsDate(txtData4.Text) Then
                        MontaMsgBox("Data da 4º Parcela inválida!", 2, UsarCLS.paf_nome)
                        txtData4.Focus()
                        Exit Function
                    End If
                End If
                If txtValor4.Text = "" Then
                    MontaMsgBox("Valor da 4º Parcela em branco!", 2, UsarCLS.paf_nome)
                    txtValor4.Focus()
                    Exit Function
                End If
                If txtBanco4.Text = "" Then
                    MontaMsgBox("Banco da 4º Parcela em branco!", 2, UsarCLS.paf_nome)
                    txtBanco4.Focus()
                    Exit Function
                End If
                If txtCheque4.Text = "" Then
                    MontaMsgBox("Nº Cheque da 4º Parcela em branco!", 2, UsarCLS.paf_nome)
                    txtCheque4.Focus()
                    Exit Function
                End If
                If txtNome4.Text = "" Then
                    MontaMsgBox("RG da 4º Parcela em branco!", 2, UsarCLS.paf_nome)
                    txtNome4.Focus()
                    Exit Function
                End If
            End If

            ' Each message embeds its row number as literal text. The strings, the tested boxes
            ' and the focused boxes in a block must all carry the same row suffix, or the message
            ' would name one row while focus lands in another.
            If NumeroLinhasVisivel >= 5 Then
                If txtData5.Text = "" Then
                    MontaMsgBox("Data da 5º Parcela em branco!", 2, UsarCLS.paf_nome)
                    txtData5.Focus()
                    Exit Function
                Else
                    If Not IsDate(txtData5.Text) Then
                        MontaMsgBox("Data da 5º Parcela inválida!", 2, UsarCLS.paf_nome)
                        txtData5.Focus()
                        Exit Function
                    End If
                End If
                If txtValor5.Text = "" Then
                    MontaMsgBox("Valor da 5º Parcela em branco!", 2, UsarCLS.paf_nome)
                    txtValor5.Focus()
                    Exit Function
                End If
                If txtBanco5.Text = "" Then
                    MontaMsgBox("Banco da 5º Parcela em branco!", 2, UsarCLS.paf_nome)
                    txtBanco5.Focus()
                    Exit Function
                End If
                If txtCheque5.Text = "" Then
                    MontaMsgBox("Nº Cheque da 5º Parcela em branco!", 2, UsarCLS.paf_nome)
                    txtCheque5.Focus()
                    Exit Function
                End If
                If txtNome5.Text = "" Then
                    MontaMsgBox("RG da 5º Parcela em branco!", 2, UsarCLS.paf_nome)
                    txtNome5.Focus()
                    Exit Function
                End If
            End If

            ' Row 6 follows the same five-step pattern. Its guard uses >= rather than =, which is
            ' what makes a larger count also pull in every lower row.
            If NumeroLinhasVisivel >= 6 Then
                If txtData6.Text = "" Then
                    MontaMsgBox("Data da 6º Parcela em branco!", 2, UsarCLS.paf_nome)
                    txtData6.Focus()
                    Exit Function
                Else
                    If Not IsDate(txtData6.Text) Then
                        MontaMsgBox("Data da 6º Parcela inválida!", 2, UsarCLS.paf_nome)
                        txtData6.Focus()
                        Exit Function
                    End If
                End If
                If txtValor6.Text = "" Then
                    MontaMsgBox("Valor da 6º Parcela em branco!", 2, UsarCLS.paf_nome)
                    txtValor6.Focus()
                    Exit Function
                End If
                If txtBanco6.Text = "" Then
                    MontaMsgBox("Banco da 6º Parcela em branco!", 2, UsarCLS.paf_nome)
                    txtBanco6.Focus()
                    Exit Function
                End If
                If txtCheque6.Text = "" Then
                    MontaMsgBox("Nº Cheque da 6º Parcela em branco!", 2, UsarCLS.paf_nome)
                    txtCheque6.Focus()
                    Exit Function
                End If
                If txtNome6.Text = "" Then
                    MontaMsgBox("RG da 6º Parcela em branco!", 2, UsarCLS.paf_nome)
                    txtNome6.Focus()
                    Exit Function
                End If

            End If
            ' This block and the ones after it run only for counts of 7 or more. When
            ' NumeroLinhasVisivel exceeds 12, rows beyond 12 have no block and are never
            ' validated.
            If NumeroLinhasVisivel >= 7 Then

                If txtData7.Text = "" Then
                    MontaMsgBox("Data da 7º Parcela em branco!", 2, UsarCLS.paf_nome)
                    txtData7.Focus()
                    Exit Function
                Else
                    If Not IsDate(txtData7.Text) Then
                        MontaMsgBox("Data da 7º Parcela inválida!", 2, UsarCLS.paf_nome)
                        txtData7.Focus()
                        Exit Function
                    End If
                End If
                If txtValor7.Text = "" Then
                    MontaMsgBox("Valor da 7º Parcela em branco!", 2, UsarCLS.paf_nome)
                    txtValor7.Focus()
                    Exit Function
                End If
                If txtBanco7.Text = "" Then
                    MontaMsgBox("Banco da 7º Parcela em branco!", 2, UsarCLS.paf_nome)
                    txtBanco7.Focus()
                    Exit Function
                End If
                If txtCheque7.Text = "" Then
                    MontaMsgBox("Nº Cheque da 7º Parcela em branco!", 2, UsarCLS.paf_nome)
                    txtCheque7.Focus()
                    Exit Function
                End If
                If txtNome7.Text = "" Then
                    MontaMsgBox("RG da 7º Parcela em branco!", 2, UsarCLS.paf_nome)
                    txtNome7.Focus()
                    Exit Function
                End If

            End If

            ' Row 8 has the same rules: the date must be non-empty and parseable by IsDate, and
            ' the other four boxes must simply be non-empty.
            If NumeroLinhasVisivel >= 8 Then
                If txtData8.Text = "" Then
                    MontaMsgBox("Data da 8º Parcela em branco!", 2, UsarCLS.paf_nome)
                    txtData8.Focus()
                    Exit Function
                Else
                    If Not IsDate(txtData8.Text) Then
                        MontaMsgBox("Data da 8º Parcela inválida!", 2, UsarCLS.paf_nome)
                        txtData8.Focus()
                        Exit Function
                    End If
                End If
                If txtValor8.Text = "" Then
                    MontaMsgBox("Valor da 8º Parcela em branco!", 2, UsarCLS.paf_nome)
                    txtValor8.Focus()
                    Exit Function
                End If
                If txtBanco8.Text = "" Then
                    MontaMsgBox("Banco da 8º Parcela em branco!", 2, UsarCLS.paf_nome)
                    txtBanco8.Focus()
                    Exit Function
                End If
                If txtCheque8.Text = "" Then
                    MontaMsgBox("Nº Cheque da 8º Parcela em branco!", 2, UsarCLS.paf_nome)
                    txtCheque8.Focus()
                    Exit Function
                End If
                If txtNome8.Text = "" Then
                    MontaMsgBox("RG da 8º Parcela em branco!", 2, UsarCLS.paf_nome)
                    txtNome8.Focus()
                    Exit Function
                End If

            End If

            ' Row 9 is reached only when all eight earlier rows are complete and the count is at
            ' least 9.
            If NumeroLinhasVisivel >= 9 Then
                If txtData9.Text = "" Then
                    MontaMsgBox("Data da 9º Parcela em branco!", 2, UsarCLS.paf_nome)
                    txtData9.Focus()
                    Exit Function
                Else
                    If Not IsDate(txtData9.Text) Then
                        MontaMsgBox("Data da 9º Parcela inválida!", 2, UsarCLS.paf_nome)
                        txtData9.Focus()
                        Exit Function
                    End If
                End If
                If txtValor9.Text = "" Then
                    MontaMsgBox("Valor da 9º Parcela em branco!", 2, UsarCLS.paf_nome)
                    txtValor9.Focus()
                    Exit Function
                End If
                If txtBanco9.Text = "" Then
                    MontaMsgBox("Banco da 9º Parcela em branco!", 2, UsarCLS.paf_nome)
                    txtBanco9.Focus()
                    Exit Function
                End If
                If txtCheque9.Text = "" Then
                    MontaMsgBox("Nº Cheque da 9º Parcela em branco!", 2, UsarCLS.paf_nome)
                    txtCheque9.Focus()
                    Exit Function
                End If
                If txtNome9.Text = "" Then
                    MontaMsgBox("RG da 9º Parcela em branco!", 2, UsarCLS.paf_nome)
                    txtNome9.Focus()
                    Exit Function
                End If

            End If

            ' The two-digit rows follow the identical pattern; only the suffix on the control
            ' names and the number in the message text change.
            If NumeroLinhasVisivel >= 10 Then
                If txtData10.Text = "" Then
                    MontaMsgBox("Data da 10º Parcela em branco!", 2, UsarCLS.paf_nome)
                    txtData10.Focus()
                    Exit Function
                Else
                    If Not IsDate(txtData10.Text) Then
                        MontaMsgBox("Data da 10º Parcela inválida!", 2, UsarCLS.paf_nome)
                        txtData10.Focus()
                        Exit Function
                    End If
                End If
                If txtValor10.Text = "" Then
                    MontaMsgBox("Valor da 10º Parcela em branco!", 2, UsarCLS.paf_nome)
                    txtValor10.Focus()
                    Exit Function
                End If
                If txtBanco10.Text = "" Then
                    MontaMsgBox("Banco da 10º Parcela em branco!", 2, UsarCLS.paf_nome)
                    txtBanco10.Focus()
                    Exit Function
                End If
                If txtCheque10.Text = "" Then
                    MontaMsgBox("Nº Cheque da 10º Parcela em branco!", 2, UsarCLS.paf_nome)
                    txtCheque10.Focus()
                    Exit Function
                End If
                If txtNome10.Text = "" Then
                    MontaMsgBox("RG da 10º Parcela em branco!", 2, UsarCLS.paf_nome)
                    txtNome10.Focus()
                    Exit Function
                End If

            End If

            ' Row 11 repeats the checks for counts of 11 or more.
            If NumeroLinhasVisivel >= 11 Then
                If txtData11.Text = "" Then
                    MontaMsgBox("Data da 11º Parcela em branco!", 2, UsarCLS.paf_nome)
                    txtData11.Focus()
                    Exit Function
                Else
                    If Not IsDate(txtData11.Text) Then
                        MontaMsgBox("Data da 11º Parcela inválida!", 2, UsarCLS.paf_nome)
                        txtData11.Focus()
                        Exit Function
                    End If
                End If
                If txtValor11.Text = "" Then
                    MontaMsgBox("Valor da 11º Parcela em branco!", 2, UsarCLS.paf_nome)
                    txtValor11.Focus()
                    Exit Function
                End If
                If txtBanco11.Text = "" Then
                    MontaMsgBox("Banco da 11º Parcela em branco!", 2, UsarCLS.paf_nome)
                    txtBanco11.Focus()
                    Exit Function
                End If
                If txtCheque11.Text = "" Then
                    MontaMsgBox("Nº Cheque da 11º Parcela em branco!", 2, UsarCLS.paf_nome)
                    txtCheque11.Focus()
                    Exit Function
                End If
                If txtNome11.Text = "" Then
                    MontaMsgBox("RG da 11º Parcela em branco!", 2, UsarCLS.paf_nome)
                    txtNome11.Focus()
                    Exit Function
                End If

            End If

            ' Row 12 is the last block, so 12 is the highest row count this method fully
            ' validates.
            If NumeroLinhasVisivel >= 12 Then
                If txtData12.Text = "" Then
                    MontaMsgBox("Data da 12º Parcela em branco!", 2, UsarCLS.paf_nome)
                    txtData12.Focus()
                    Exit Function
                Else
                    If Not IsDate(txtData12.Text) Then
                        MontaMsgBox("Data da 12º Parcela inválida!", 2, UsarCLS.paf_nome)
                        txtData12.Focus()
                        Exit Function
                    End If
                End If
                If txtValor12.Text = "" Then
                    MontaMsgBox("Valor da 12º Parcela em branco!", 2, UsarCLS.paf_nome)
                    txtValor12.Focus()
                    Exit Function
                End If
                If txtBanco12.Text = "" Then
                    MontaMsgBox("Banco da 12º Parcela em branco!", 2, UsarCLS.paf_nome)
                    txtBanco12.Focus()
                    Exit Function
                End If
                If txtCheque12.Text = "" Then
                    MontaMsgBox("Nº Cheque da 12º Parcela em branco!", 2, UsarCLS.paf_nome)
                    txtCheque12.Focus()
                    Exit Function
                End If
                If txtNome12.Text = "" Then
                    MontaMsgBox("RG da 12º Parcela em branco!", 2, UsarCLS.paf_nome)
                    txtNome12.Focus()
                    Exit Function
                End If

            End If

            ' Reached only when no check exited early. At that point row 1 and every row up to the
            ' smaller of NumeroLinhasVisivel and 12 are complete.
            OK = True
        Catch ex As Exception
            ' Any exception raised while reading the boxes, calling IsDate or showing a message
            ' lands here. Its message is passed to both UsarCLS error routines, and OK stays
            ' False, so the caller treats the form as not validated.
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
        ' Only the normal path and the Catch path reach this Return. The early Exit Function calls
        ' bypass it and return the unassigned implicit result, which is also False.
        Return OK
    End Function


End Class
