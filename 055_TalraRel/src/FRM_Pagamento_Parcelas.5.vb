' Checks and stores instalment rows entered in a form of up to twelve rows, each row holding a due
' date, amount, bank, cheque number, phone and name field. VerificaSomatoriaTotalParcelas adds the
' amounts of the visible, non-empty rows and compares the sum with ValorTotalConta, letting the
' user accept a mismatch. ArmazenaValoresParcela then copies rows 1 to NumeroLinhasVisivel into
' ChequeArray through PreencheValoresParcela, stopping at the first row that fails. Pressing Enter
' in the last field of the last visible row calls FinalizaParcelamento. Each routine first writes
' its name to UsarCLS.RotinaErro, so the shared error handlers can report and log which routine
' failed.
Partial Public Class FRM_Pagamento_Parcelas
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Returns True when the typed amounts add up to the expected total, or when the user agrees to
    ''' continue despite a difference. It returns False when the user declines, or when any
    ''' conversion or call throws.
    ''' </summary>
    Private Function VerificaSomatoriaTotalParcelas() As Boolean
        Dim TexteValor As String
        ' The Catch block never assigns the result, so this default is what an exception returns.
        VerificaSomatoriaTotalParcelas = False
        UsarCLS.RotinaErro = "VerificaSomatoriaTotalParcelas"
        Try
            ' Row 1 is always counted, whether or not it is visible or blank. The running total is
            ' kept as a string and reparsed at every step.
            TexteValor = CDblMister(txtValor1.Text)
            ' A row is skipped when it is hidden or its text is empty, so text left in a hidden
            ' row does not count. For example, row 1 = 100, row 2 = 50 (visible) and row 3 = 30
            ' (hidden) give a total of 150.
            If txtValor2.Visible And txtValor2.Text <> "" Then
                TexteValor = CStr(CDblMister(TexteValor) + CDblMister(txtValor2.Text))
            End If
            If txtValor3.Visible And txtValor3.Text <> "" Then
                TexteValor = CStr(CDblMister(TexteValor) + CDblMister(txtValor3.Text))
            End If
            If txtValor4.Visible And txtValor4.Text <> "" Then
                TexteValor = CStr(CDblMister(TexteValor) + CDblMister(txtValor4.Text))
            End If
            If txtValor5.Visible And txtValor5.Text <> "" Then
                TexteValor = CStr(CDblMister(TexteValor) + CDblMister(txtValor5.Text))
            End If
            If txtValor6.Visible And txtValor6.Text <> "" Then
                TexteValor = CStr(CDblMister(TexteValor) + CDblMister(txtValor6.Text))
            End If
            If txtValor7.Visible And txtValor7.Text <> "" Then
                TexteValor = CStr(CDblMister(TexteValor) + CDblMister(txtValor7.Text))
            End If
            If txtValor8.Visible And txtValor8.Text <> "" Then
                TexteValor = CStr(CDblMister(TexteValor) + CDblMister(txtValor8.Text))
            End If
            If txtValor9.Visible And txtValor9.Text <> "" Then
                TexteValor = CStr(CDblMister(TexteValor) + CDblMister(txtValor9.Text))
            End If
            If txtValor10.Visible And txtValor10.Text <> "" Then
                ' Rows 10 to 12 reparse the running total with CDbl, while rows 2 to 9 use
                ' CDblMister.
                TexteValor = CStr(CDbl(TexteValor) + CDblMister(txtValor10.Text))
            End If
            If txtValor11.Visible And txtValor11.Text <> "" Then
                TexteValor = CStr(CDbl(TexteValor) + CDblMister(txtValor11.Text))
            End If
            If txtValor12.Visible And txtValor12.Text <> "" Then
                TexteValor = CStr(CDbl(TexteValor) + CDblMister(txtValor12.Text))
            End If
            ' The two converted values must be exactly equal. Any difference at all, even a tiny
            ' one, leads to the confirmation dialog.
            If CDblMister(TexteValor) <> CDblMister(Me.ValorTotalConta) Then
                ' The dialog shows both sums to two decimals, each on its own line separated by
                ' Chr(13). Any reply code other than 6 stops the check with False, and the caller
                ' receives that result.
                If CDbl(MontaMsgBox("Soma dos valores digitados: " + FormatNumber(TexteValor, 2) + Chr(13) + "Soma esperada: " + FormatNumber(Me.ValorTotalConta, 2) + Chr(13) + "Continuar?", 4, UsarCLS.paf_nome)) <> 6 Then
                    VerificaSomatoriaTotalParcelas = False
                    Exit Function
                End If
            End If
            ' This point is reached when the sums match, or when the dialog returned 6.
            VerificaSomatoriaTotalParcelas = True
        Catch Erro As Exception
            ' The error is shown to the user and also recorded. The function then returns the
            ' False set at the start.
            UsarCLS.MontaMsgErro(Erro.Message, True)
            UsarCLS.MontaInsertErro(Erro.Message)
        End Try
    End Function

    ''' <summary>
    ''' Rebuilds ChequeArray from the form rows. It returns True only when every row from 1 to
    ''' NumeroLinhasVisivel was copied without an error.
    ''' </summary>
    Private Function ArmazenaValoresParcela() As Boolean
        ArmazenaValoresParcela = False
        UsarCLS.RotinaErro = "ArmazenaValoresParcela1"
        Try
            ' Runs before any row is copied. A later row failure exits the function, so the rows
            ' after the failing one are never copied.
            ChequeArrayDeleta()

            ' Row 1 is always copied, even when NumeroLinhasVisivel is below 1.
            If PreencheValoresParcela(1, txtData1, txtValor1, txtBanco1, txtCheque1, txtTelefone1, txtNome1) = False Then
                ArmazenaValoresParcela = False
                Exit Function
            End If
            ' NumeroLinhasVisivel is converted with CDbl on every test. A value of 3, for example,
            ' copies rows 1 to 3 into indices 1 to 3 and skips every later block.
            If CDbl(Me.NumeroLinhasVisivel) >= 2 Then
                If PreencheValoresParcela(2, txtData2, txtValor2, txtBanco2, txtCheque2, txtTelefone2, txtNome2) = False Then
                    ArmazenaValoresParcela = False
                    Exit Function
                End If
            End If
            If CDbl(Me.NumeroLinhasVisivel) >= 3 Then
                If PreencheValoresParcela(3, txtData3, txtValor3, txtBanco3, txtCheque3, txtTelefone3, txtNome3) = False Then
                    ArmazenaValoresParcela = False
                    Exit Function
                End If
            End If
            If CDbl(Me.NumeroLinhasVisivel) >= 4 Then
                If PreencheValoresParcela(4, txtData4, txtValor4, txtBanco4, txtCheque4, txtTelefone4, txtNome4) = False Then
                    ArmazenaValoresParcela = False
                    Exit Function
                End If
            End If
            If CDbl(Me.NumeroLinhasVisivel) >= 5 Then
                If PreencheValoresParcela(5, txtData5, txtValor5, txtBanco5, txtCheque5, txtTelefone5, txtNome5) = False Then
                    ArmazenaValoresParcela = False
                    Exit Function
                End If
            End If
            If CDbl(Me.NumeroLinhasVisivel) >= 6 Then
                If PreencheValoresParcela(6, txtData6, txtValor6, txtBanco6, txtCheque6, txtTelefone6, txtNome6) = False Then
                    ArmazenaValoresParcela = False
                    Exit Function
                End If
            End If
            If CDbl(Me.NumeroLinhasVisivel) >= 7 Then
                If PreencheValoresParcela(7, txtData7, txtValor7, txtBanco7, txtCheque7, txtTelefone7, txtNome7) = False Then
                    ArmazenaValoresParcela = False
                    Exit Function
                End If
            End If
            If CDbl(Me.NumeroLinhasVisivel) >= 8 Then
                If PreencheValoresParcela(8, txtData8, txtValor8, txtBanco8, txtCheque8, txtTelefone8, txtNome8) = False Then
                    ArmazenaValoresParcela = False
                    Exit Function
                End If
            End If
            If CDbl(Me.NumeroLinhasVisivel) >= 9 Then
                If PreencheValoresParcela(9, txtData9, txtValor9, txtBanco9, txtCheque9, txtTelefone9, txtNome9) = False Then
                    ArmazenaValoresParcela = False
                    Exit Function
                End If
            End If
            If CDbl(Me.NumeroLinhasVisivel) >= 10 Then
                If PreencheValoresParcela(10, txtData10, txtValor10, txtBanco10, txtCheque10, txtTelefone10, txtNome10) = False Then
                    ArmazenaValoresParcela = False
                    Exit Function
                End If
            End If
            If CDbl(Me.NumeroLinhasVisivel) >= 11 Then
                If PreencheValoresParcela(11, txtData11, txtValor11, txtBanco11, txtCheque11, txtTelefone11, txtNome11) = False Then
                    ArmazenaValoresParcela = False
                    Exit Function
                End If
            End If
            ' Twelve is the highest row handled. A count above 12 still copies only rows 1 to 12.
            If CDbl(Me.NumeroLinhasVisivel) >= 12 Then
                If PreencheValoresParcela(12, txtData12, txtValor12, txtBanco12, txtCheque12, txtTelefone12, txtNome12) = False Then
                    ArmazenaValoresParcela = False
                    Exit Function
                End If
            End If
            ' This line is reached only when none of the row calls returned False.
            ArmazenaValoresParcela = True
        Catch Erro As Exception
            UsarCLS.MontaMsgErro(Erro.Message, True)
            UsarCLS.MontaInsertErro(Erro.Message)
        End Try
    End Function

    ''' <summary>
    ''' Copies one row's six controls into ChequeArray(Indice), in parameter order: date, amount,
    ''' bank, cheque number, phone, name. The parameters are typed Object, so each .Text is resolved
    ''' at run time. A control without Text, or an index outside the array, throws and returns
    ''' False.
    ''' </summary>
    Private Function PreencheValoresParcela(ByVal Indice As Integer, ByVal Obj1 As Object, ByVal Obj2 As Object, ByVal Obj3 As Object, ByVal Obj4 As Object, ByVal Obj5 As Object, ByVal Obj6 As Object) As Boolean
        PreencheValoresParcela = False
        UsarCLS.RotinaErro = "PreencheValoresParcela"
        Try
            ' Each value is stored as the raw control text, with no parsing or validation of dates
            ' or amounts.
            ChequeArray(Indice).ChequeVcto = Obj1.Text
            ChequeArray(Indice).ChequeValor = Obj2.Text
            ChequeArray(Indice).ChequeBanco = Obj3.Text
            ChequeArray(Indice).ChequeNumero = Obj4.Text
            ChequeArray(Indice).ChequeTel = Obj5.Text
            ' The name field, passed as Obj6, is stored in ChequeRG.
            ChequeArray(Indice).ChequeRG = Obj6.Text
            PreencheValoresParcela = True
        Catch Erro As Exception
            UsarCLS.MontaMsgErro(Erro.Message, True)
            UsarCLS.MontaInsertErro(Erro.Message)
        End Try
    End Function

    ''' <summary>
    ''' Enter in row 2's name field completes the instalments only when row 3 is hidden, which means
    ''' row 2 is the last visible row. Otherwise nothing happens in this handler.
    ''' </summary>
    Private Sub txtNome2_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtNome2.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                If txtData3.Visible = False Then
                    FinalizaParcelamento()
                    ' Setting Handled to False leaves the key event free for any further
                    ' processing.
                    e.Handled = False
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Enter in row 3's name field finishes only when row 4 is hidden. The handlers for rows 4 to 9
    ''' below follow the same pattern, each testing the date field of the next row.
    ''' </summary>
    Private Sub txtNome3_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtNome3.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                If txtData4.Visible = False Then
                    FinalizaParcelamento()
                    e.Handled = False
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub txtNome4_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtNome4.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                If txtData5.Visible = False Then
                    FinalizaParcelamento()
                    e.Handled = False
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub txtNome5_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtNome5.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                If txtData6.Visible = False Then
                    FinalizaParcelamento()
                    e.Handled = False
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub txtNome6_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtNome6.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                If txtData7.Visible = False Then
                    FinalizaParcelamento()
                    e.Handled = False
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub txtNome7_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtNome7.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                If txtData8.Visible = False Then
                    FinalizaParcelamento()
                    e.Handled = False
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub txtNome8_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtNome8.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                If txtData9.Visible = False Then
                    FinalizaParcelamento()
                    e.Handled = False
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub txtNome9_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtNome9.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                If txtData10.Visible = False Then
                    FinalizaParcelamento()
                    e.Handled = False
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' From row 10 onward, the trigger is the phone field rather than the name field. Here Enter
    ''' finishes only when row 11's date field is hidden.
    ''' </summary>
    Private Sub txtTelefone10_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtTelefone10.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                If txtData11.Visible = False Then
                    FinalizaParcelamento()
                    e.Handled = False
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Enter in row 11's phone field finishes only when row 12 is hidden.
    ''' </summary>
    Private Sub txtTelefone11_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtTelefone11.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                If txtData12.Visible = False Then
                    FinalizaParcelamento()
                    e.Handled = False
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Row 12 has no following row to check, so Enter in this field always calls
    ''' FinalizaParcelamento.
    ''' </summary>
    Private Sub txtTelefone12_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtTelefone12.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                FinalizaParcelamento()
                e.Handled = False
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' These date-change handlers have empty bodies, so editing any date field triggers no action
    ''' here.
    ''' </summary>
    Private Sub txtData10_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtData10.EditValueChanged

    End Sub

    Private Sub txtData11_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtData11.EditValueChanged

    End Sub

    Private Sub txtData6_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtData6.EditValueChanged

    End Sub

    Private Sub txtData2_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtData2.EditValueChanged

    End Sub

    Private Sub txtData3_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtData3.EditValueChanged

    End Sub

    Private Sub txtData4_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtData4.EditValueChanged

    End Sub

    Private Sub txtData12_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtData12.EditValueChanged

    End Sub

    Private Sub txtData7_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtData7.EditValueChanged

    End Sub

    Private Sub txtData5_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtData5.EditValueChanged

    End Sub

    Private Sub txtData8_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtData8.EditValueChanged

    End Sub

    Private Sub txtData9_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtData9.EditValueChanged

    End Sub
End Class
