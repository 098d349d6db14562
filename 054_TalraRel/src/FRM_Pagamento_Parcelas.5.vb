' Checks and stores up to twelve rows of payment entries, each with date, value, bank, cheque
' number, phone and name boxes. VerificaSomatoriaTotalParcelas adds the visible values and
' compares them with the class-level ValorTotalConta, asking the user before accepting a mismatch.
' ArmazenaValoresParcela calls ChequeArrayDeleta and then copies each row's text into ChequeArray
' through PreencheValoresParcela, using NumeroLinhasVisivel to decide how many rows count. Enter
' on the last box of the last visible row, or either of two menu items, calls
' FinalizaParcelamento, and a bar item calls FechaTela. Errors in the checks are shown and logged;
' errors in the key and menu handlers are discarded.
Imports ClassesDraveDex.ClasseFuncoesGerais
Imports ClassesDraveDex.Configuracoes
Partial Public Class FRM_Pagamento_Parcelas
    Inherits DevExpress.XtraEditors.XtraForm


#Region "Declaracoes"


#End Region

    ''' <summary>
    ''' Returns True when the entered values add up to ValorTotalConta or when the user accepts the
    ''' difference. Returns False when the user declines or an exception occurs, since the result is
    ''' preset to False and the Catch block never changes it.
    ''' </summary>
    Private Function VerificaSomatoriaTotalParcelas() As Boolean
        Try
            VerificaSomatoriaTotalParcelas = False
            ' The running total is kept in a String, so each step converts it back to a number,
            ' adds the next value and stores the result as text again. Row 1 is always counted,
            ' even if empty; rows 2 to 12 count only when their value box is visible and not
            ' empty. Example: 100 in row 1, 50 in a visible row 2 and rows 3 to 12 hidden give
            ' 150.
            Dim SomatoriaTotal As String = CDblMister(txtValor1.Text)
            If txtValor2.Visible = True And txtValor2.Text <> "" Then
                SomatoriaTotal = CDblMister(SomatoriaTotal) + CDblMister(txtValor2.Text)
            End If
            If txtValor3.Visible = True And txtValor3.Text <> "" Then
                SomatoriaTotal = CDblMister(SomatoriaTotal) + CDblMister(txtValor3.Text)
            End If
            If txtValor4.Visible = True And txtValor4.Text <> "" Then
                SomatoriaTotal = CDblMister(SomatoriaTotal) + CDblMister(txtValor4.Text)
            End If
            If txtValor5.Visible = True And txtValor5.Text <> "" Then
                SomatoriaTotal = CDblMister(SomatoriaTotal) + CDblMister(txtValor5.Text)
            End If
            If txtValor6.Visible = True And txtValor6.Text <> "" Then
                SomatoriaTotal = CDblMister(SomatoriaTotal) + CDblMister(txtValor6.Text)
            End If
            If txtValor7.Visible = True And txtValor7.Text <> "" Then
                SomatoriaTotal = CDblMister(SomatoriaTotal) + CDblMister(txtValor7.Text)
            End If
            If txtValor8.Visible = True And txtValor8.Text <> "" Then
                SomatoriaTotal = CDblMister(SomatoriaTotal) + CDblMister(txtValor8.Text)
            End If
            If txtValor9.Visible = True And txtValor9.Text <> "" Then
                SomatoriaTotal = CDblMister(SomatoriaTotal) + CDblMister(txtValor9.Text)
            End If
            If txtValor10.Visible = True And txtValor10.Text <> "" Then
                ' Rows 10 to 12 read the running total with CDbl instead of CDblMister, so for
                ' these three steps the total text goes through the standard conversion.
                SomatoriaTotal = CDbl(SomatoriaTotal) + CDblMister(txtValor10.Text)
            End If
            If txtValor11.Visible = True And txtValor11.Text <> "" Then
                SomatoriaTotal = CDbl(SomatoriaTotal) + CDblMister(txtValor11.Text)
            End If
            If txtValor12.Visible = True And txtValor12.Text <> "" Then
                SomatoriaTotal = CDbl(SomatoriaTotal) + CDblMister(txtValor12.Text)
            End If

            ' Both sides are converted before comparing. A total of 150 against a ValorTotalConta
            ' of 150 returns True with no prompt, while 150 against 160 shows both sums with two
            ' decimals and leaves the decision to the user.
            If CDblMister(SomatoriaTotal) <> CDblMister(ValorTotalConta) Then
                ' Only a vbYes answer accepts a mismatched total; any other answer returns False.
                If MontaMsgBox("Soma dos valores digitados: " & FormatNumber(SomatoriaTotal, 2) & vbCr & "Soma esperada: " & FormatNumber(ValorTotalConta, 2) & vbCr & "Continuar?", 4, Config.paf_nome) = vbYes Then
                    VerificaSomatoriaTotalParcelas = True
                Else
                    VerificaSomatoriaTotalParcelas = False
                End If
            Else
                VerificaSomatoriaTotalParcelas = True
            End If
        Catch ex As system.Exception
            ' The error is shown and then logged; the function still returns the False set at its
            ' start.
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Rebuilds ChequeArray from the form. It calls ChequeArrayDeleta, fills row 1 unconditionally,
    ''' then fills rows 2 to 12 only while the row number does not exceed NumeroLinhasVisivel. The
    ''' first row that fails ends the method with False, leaving earlier rows stored and later ones
    ''' unwritten. True is returned only after every required row succeeded.
    ''' </summary>
    Private Function ArmazenaValoresParcela() As Boolean
        Try
            ArmazenaValoresParcela = False    'para esta tela ha sempre pelo menos uma parcela
            ChequeArrayDeleta()
            If PreencheValoresParcela(1, txtData1, txtValor1, txtBanco1, txtCheque1, txtTelefone1, txtNome1) = False Then
                ArmazenaValoresParcela = False
                Exit Function
            End If
            ' NumeroLinhasVisivel goes through CDbl at each test, so it may hold text. For a value
            ' of 3, rows 1 to 3 are stored and rows 4 to 12 are skipped. The row count here comes
            ' from NumeroLinhasVisivel, not from the Visible flags that
            ' VerificaSomatoriaTotalParcelas reads, so the stored rows and the summed rows match
            ' only when both agree.
            If CDbl(NumeroLinhasVisivel) >= 2 Then
                If PreencheValoresParcela(2, txtData2, txtValor2, txtBanco2, txtCheque2, txtTelefone2, txtNome2) = False Then
                    ArmazenaValoresParcela = False
                    Exit Function
                End If
            End If
            If CDbl(NumeroLinhasVisivel) >= 3 Then
                If PreencheValoresParcela(3, txtData3, txtValor3, txtBanco3, txtCheque3, txtTelefone3, txtNome3) = False Then
                    ArmazenaValoresParcela = False
                    Exit Function

                End If
            End If
            If CDbl(NumeroLinhasVisivel) >= 4 Then
                If PreencheValoresParcela(4, txtData4, txtValor4, txtBanco4, txtCheque4, txtTelefone4, txtNome4) = False Then
                    ArmazenaValoresParcela = False
                    Exit Function

                End If
            End If

            If CDbl(NumeroLinhasVisivel) >= 5 Then
                If PreencheValoresParcela(5, txtData5, txtValor5, txtBanco5, txtCheque5, txtTelefone5, txtNome5) = False Then
                    ArmazenaValoresParcela = False
                    Exit Function
                End If
            End If

            If CDbl(NumeroLinhasVisivel) >= 6 Then
                If PreencheValoresParcela(6, txtData6, txtValor6, txtBanco6, txtCheque6, txtTelefone6, txtNome6) = False Then
                    ArmazenaValoresParcela = False
                    Exit Function
                End If
            End If

            If CDbl(NumeroLinhasVisivel) >= 7 Then
                If PreencheValoresParcela(7, txtData7, txtValor7, txtBanco7, txtCheque7, txtTelefone7, txtNome7) = False Then
                    ArmazenaValoresParcela = False
                    Exit Function
                End If
            End If
            If CDbl(NumeroLinhasVisivel) >= 8 Then
                If PreencheValoresParcela(8, txtData8, txtValor8, txtBanco8, txtCheque8, txtTelefone8, txtNome8) = False Then
                    ArmazenaValoresParcela = False
                    Exit Function
                End If
            End If

            If CDbl(NumeroLinhasVisivel) >= 9 Then
                If PreencheValoresParcela(9, txtData9, txtValor9, txtBanco9, txtCheque9, txtTelefone9, txtNome9) = False Then
                    ArmazenaValoresParcela = False
                    Exit Function
                End If
            End If

            If CDbl(NumeroLinhasVisivel) >= 10 Then
                If PreencheValoresParcela(10, txtData10, txtValor10, txtBanco10, txtCheque10, txtTelefone10, txtNome10) = False Then
                    ArmazenaValoresParcela = False
                    Exit Function
                End If
            End If

            If CDbl(NumeroLinhasVisivel) >= 11 Then
                If PreencheValoresParcela(11, txtData11, txtValor11, txtBanco11, txtCheque11, txtTelefone11, txtNome11) = False Then
                    ArmazenaValoresParcela = False
                    Exit Function
                End If
            End If

            If CDbl(NumeroLinhasVisivel) >= 12 Then
                If PreencheValoresParcela(12, txtData12, txtValor12, txtBanco12, txtCheque12, txtTelefone12, txtNome12) = False Then
                    ArmazenaValoresParcela = False
                    Exit Function
                End If
            End If
            ' Reached only when every row up to NumeroLinhasVisivel was copied. An exception skips
            ' this line and returns False after being reported.
            ArmazenaValoresParcela = True
        Catch ex As system.Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Copies the Text of six controls into slot Indice of ChequeArray, in the order date, value,
    ''' bank, cheque number, phone and name. No conversion or validation is done, so the stored
    ''' values are exactly what was typed. The parameters are Object, so Text is resolved by late
    ''' binding at run time. Indice equals the row number, 1 to 12.
    ''' </summary>
    Private Function PreencheValoresParcela(ByVal Indice As Integer, ByVal Obj1 As Object, ByVal Obj2 As Object, ByVal Obj3 As Object, ByVal Obj4 As Object, ByVal Obj5 As Object, ByVal Obj6 As Object) As Boolean
        Try
            PreencheValoresParcela = False
            ChequeArray(Indice).ChequeVcto = Obj1.Text  'data
            ChequeArray(Indice).ChequeValor = Obj2.Text 'valor
            ChequeArray(Indice).ChequeBanco = Obj3.Text  'banco
            ChequeArray(Indice).ChequeNumero = Obj4.Text       'num cheq
            ChequeArray(Indice).ChequeTel = Obj5.text
            ' The sixth control, which ArmazenaValoresParcela passes as the row's txtNome box, is
            ' stored in the ChequeRG field.
            ChequeArray(Indice).ChequeRG = Obj6.text
            PreencheValoresParcela = True
        Catch ex As system.Exception
            ' Any failure, such as an Indice that ChequeArray cannot hold, is reported here and
            ' returns False, which makes ArmazenaValoresParcela stop at this row.
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Enter on row 2's name box finishes the entry only when row 3's date box is hidden, meaning
    ''' row 2 is the last visible row; otherwise the key does nothing here. Handled stays False, so
    ''' the key still reaches the control's normal processing. The handlers for rows 3 to 9 follow
    ''' the same pattern, each testing the next row's date box.
    ''' </summary>
    Private Sub txtNome2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtNome2.KeyDown
        Try
            If e.KeyCode = Keys.Enter AndAlso txtData3.Visible = False Then
                FinalizaParcelamento()
                e.Handled = False
            End If
        Catch ex As system.Exception
            'Nao pode exibir a MensagemAntecipadaDeErro
        End Try
    End Sub

    Private Sub txtNome3_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtNome3.KeyDown
        Try
            If e.KeyCode = Keys.Enter AndAlso txtData4.Visible = False Then
                FinalizaParcelamento()
                e.Handled = False
            End If
        Catch ex As system.Exception
            'Nao pode exibir a MensagemAntecipadaDeErro
        End Try
    End Sub

    Private Sub txtNome4_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtNome4.KeyDown
        Try
            If e.KeyCode = Keys.Enter AndAlso txtData5.Visible = False Then
                FinalizaParcelamento()
                e.Handled = False
            End If
        Catch ex As system.Exception
            'Nao pode exibir a MensagemAntecipadaDeErro
        End Try
    End Sub

    Private Sub txtNome5_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtNome5.KeyDown
        Try
            If e.KeyCode = Keys.Enter AndAlso txtData6.Visible = False Then
                FinalizaParcelamento()
                e.Handled = False
            End If
        Catch ex As system.Exception
            'Nao pode exibir a MensagemAntecipadaDeErro
        End Try
    End Sub

    Private Sub txtNome6_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtNome6.KeyDown
        Try
            If e.KeyCode = Keys.Enter AndAlso txtData7.Visible = False Then
                FinalizaParcelamento()
                e.Handled = False
            End If
        Catch ex As system.Exception
            'Nao pode exibir a MensagemAntecipadaDeErro
        End Try
    End Sub

    Private Sub txtNome7_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtNome7.KeyDown
        Try
            If e.KeyCode = Keys.Enter AndAlso txtData8.Visible = False Then
                FinalizaParcelamento()
                e.Handled = False
            End If
        Catch ex As system.Exception
            'Nao pode exibir a MensagemAntecipadaDeErro
        End Try
    End Sub

    Private Sub txtNome8_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtNome8.KeyDown
        Try
            If e.KeyCode = Keys.Enter AndAlso txtData9.Visible = False Then
                FinalizaParcelamento()
                e.Handled = False
            End If
        Catch ex As system.Exception
            'Nao pode exibir a MensagemAntecipadaDeErro
        End Try
    End Sub

    Private Sub txtNome9_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtNome9.KeyDown
        Try
            If e.KeyCode = Keys.Enter AndAlso txtData10.Visible = False Then
                FinalizaParcelamento()
                e.Handled = False
            End If
        Catch ex As system.Exception
            'Nao pode exibir a MensagemAntecipadaDeErro
        End Try
    End Sub

    ''' <summary>
    ''' From row 10 on, the trigger is the phone box rather than the name box. Enter here finishes
    ''' the entry only when row 11's date box is hidden.
    ''' </summary>
    Private Sub txtTelefone10_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtTelefone10.KeyDown
        Try
            If e.KeyCode = Keys.Enter AndAlso txtData11.Visible = False Then
                FinalizaParcelamento()
                e.Handled = False
            End If
        Catch ex As system.Exception
            'Nao pode exibir a MensagemAntecipadaDeErro
        End Try
    End Sub

    Private Sub txtTelefone11_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtTelefone11.KeyDown
        Try
            If e.KeyCode = Keys.Enter AndAlso txtData12.Visible = False Then
                FinalizaParcelamento()
                e.Handled = False
            End If
        Catch ex As system.Exception
            'Nao pode exibir a MensagemAntecipadaDeErro
        End Try
    End Sub

    ''' <summary>
    ''' Row 12 has no following row, so Enter on its phone box always finishes the entry.
    ''' </summary>
    Private Sub txtTelefone12_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtTelefone12.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                FinalizaParcelamento()
                e.Handled = False

            End If
        Catch ex As system.Exception
            'Nao pode exibir a MensagemAntecipadaDeErro
        End Try
    End Sub

    Private Sub txtData10_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtData10.EditValueChanged

    End Sub

    Private Sub txtData11_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtData11.EditValueChanged

    End Sub

    Private Sub txtData6_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtData6.EditValueChanged

    End Sub

    Private Sub txtData2_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtData2.EditValueChanged

    End Sub

    Private Sub txtData3_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtData3.EditValueChanged

    End Sub

    Private Sub txtData4_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtData4.EditValueChanged

    End Sub

    Private Sub txtData12_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtData12.EditValueChanged

    End Sub

    Private Sub txtData7_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtData7.EditValueChanged

    End Sub

    Private Sub txtData5_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtData5.EditValueChanged

    End Sub

    Private Sub txtData8_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtData8.EditValueChanged

    End Sub

    Private Sub txtData9_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtData9.EditValueChanged

    End Sub

    ''' <summary>
    ''' Closes the form through FechaTela; any exception is discarded.
    ''' </summary>
    Private Sub btnFim_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFim.ItemClick
        Try
            FechaTela()
        Catch ex As system.Exception
            'Nao pode exibir a MensagemAntecipadaDeErro
        End Try
    End Sub

    ''' <summary>
    ''' Both menu items share this handler, so either one runs the same FinalizaParcelamento path as
    ''' Enter on the last visible row.
    ''' </summary>
    Private Sub cboMenuOperacoes_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles cboMenuOperacoes.ItemClick, cboMenuGaveta.ItemClick

        Try
            FinalizaParcelamento()
        Catch ex As system.Exception
            'Nao pode exibir a MensagemAntecipadaDeErro
        End Try
    End Sub

    Private Sub PowerButtonGaveta_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)


    End Sub


End Class
