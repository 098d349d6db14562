' Checks the cheque-installment rows of the payment form before they are accepted, walking up to
' twelve rows of date, amount, bank, cheque number and RG text boxes in fixed order. How many rows
' are checked depends on NumeroLinhasVisivel, a class member whose value is set elsewhere in the
' form. Each failed check shows a message through MontaMsgBox with Config.paf_nome, moves focus to
' the offending box and leaves with False. A caller can therefore treat False as "the cashier has
' already been told what to fix" and needs no further message of its own. Errors during the checks
' are reported and logged through the ClasseFuncoesGerais helpers instead of reaching the caller.
Imports ClassesMisterChefNet
Imports ClassesMisterChefNet.Configuracoes
Imports TalraRel.FuncoesDados
Partial Public Class FRM_Pagamento_Parcelas
    Inherits DevExpress.XtraEditors.XtraForm
#Region "FUNCOES DE CONTROLE"

    ''' <summary>
    ''' Returns True only when every visible installment row passes, and False on the first gap or
    ''' on any exception. Row 1 is always checked, whatever NumeroLinhasVisivel holds. Rows 2 to 12
    ''' are checked only when NumeroLinhasVisivel is at least their number. For example, with
    ''' NumeroLinhasVisivel = 3, rows 1 to 3 are checked and rows 4 to 12 are ignored even if they
    ''' are blank. A value of 0 or 1 checks row 1 alone, and anything above 12 checks the same
    ''' twelve rows as 12.
    ''' </summary>
    Private Function VerificaCamposObrigatorio() As Boolean
        ' False is set first so that every Exit Function below returns False without assigning it
        ' again.
        VerificaCamposObrigatorio = False
        ' Every Text read and every MontaMsgBox call sits inside this Try, so an exception from
        ' any of them reaches the Catch below and the function still ends with False.
        Try
            '1
            If txtData1.Text = "" Then
                ' Every validation message in this function passes the same 2 and Config.paf_nome
                ' after the text, so all gaps are reported the same way. Changing these arguments
                ' on one call alone would make that field's message look different from the rest.
                MontaMsgBox("Data da 1º Parcela em branco!", 2, Config.paf_nome)
                ' Focus is moved after the message so the cursor lands on the field the cashier
                ' has to fill. The same message-then-focus-then-exit order is repeated for every
                ' field below.
                txtData1.Focus()
                ' Leaving with Exit Function inside the Try skips the Catch entirely, so a
                ' validation gap is never logged as an error. It only returns the False assigned
                ' at the start.
                Exit Function
            End If
            ' Runs after the blank check, so an empty date gets the "em branco" message rather
            ' than "inválida". IsDate accepts any text the current culture can read as a date, so
            ' the accepted formats follow the machine's regional settings.
            If IsDate(txtData1.Text) = False Then
                ' Reached only with non-empty text, so the cashier can tell a typo in the date
                ' apart from a date that was never entered.
                MontaMsgBox("Data da 1º Parcela inválida!", 2, Config.paf_nome)
                ' Focus goes back to the same date box, so the cashier can retype the date in
                ' place.
                txtData1.Focus()
                ' The date is only tested for being readable. It is not compared with today or
                ' with the other rows' dates, so rows may hold dates in any order.
                Exit Function
            End If
            ' Only the empty string is rejected here. The amount is not parsed, so any non-empty
            ' text passes, including spaces.
            If txtValor1.Text = "" Then
                ' The amount check comes after both date checks, so a row with a bad date and no
                ' amount reports the date first.
                MontaMsgBox("Valor da 1º Parcela em branco!", 2, Config.paf_nome)
                txtValor1.Focus()
                Exit Function
            End If
            ' Like the amount, the bank is tested only against the empty string, so any non-empty
            ' text, even one space, is accepted.
            If txtBanco1.Text = "" Then
                MontaMsgBox("Banco da 1º Parcela em branco!", 2, Config.paf_nome)
                txtBanco1.Focus()
                Exit Function
            End If
            ' The cheque number is not parsed as a number either, so letters or spaces pass as
            ' long as the box is not empty.
            If txtCheque1.Text = "" Then
                MontaMsgBox("Nº Cheque da 1º Parcela em branco!", 2, Config.paf_nome)
                txtCheque1.Focus()
                Exit Function
            End If
            ' This control is named txtNome, but the message the cashier sees calls the field RG.
            If txtNome1.Text = "" Then
                ' RG is the last field of each row, so this message appears only once date,
                ' amount, bank and cheque of row 1 have all passed.
                MontaMsgBox("RG da 1º Parcela em branco!", 2, Config.paf_nome)
                txtNome1.Focus()
                ' Once this check passes, row 1 is complete and control falls through to the row 2
                ' guard. Row 1 has no guard of its own.
                Exit Function
            End If
            '2
            If NumeroLinhasVisivel >= 2 Then
                ' Rows are checked in ascending order. Within a row the order is date, amount,
                ' bank, cheque number, then RG, so the field reported is always the first gap in
                ' that order. A row with several gaps needs several attempts to clear.
                If txtData2.Text = "" Then
                    ' Example: with NumeroLinhasVisivel = 2, txtBanco1 blank and txtData2 blank,
                    ' the row 1 bank message is shown and focus goes to txtBanco1. Row 2 is
                    ' reported only after row 1 is filled and the check runs again.
                    MontaMsgBox("Data da 2º Parcela em branco!", 2, Config.paf_nome)
                    txtData2.Focus()
                    Exit Function
                End If
                ' Same IsDate test as row 1, so a row 2 date is judged by the same regional
                ' settings.
                If IsDate(txtData2.Text) = False Then
                    MontaMsgBox("Data da 2º Parcela inválida!", 2, Config.paf_nome)
                    txtData2.Focus()
                    Exit Function
                End If
                ' A blank amount in row 2 is caught only when row 2 is visible. Rows beyond
                ' NumeroLinhasVisivel may hold anything.
                If txtValor2.Text = "" Then
                    MontaMsgBox("Valor da 2º Parcela em branco!", 2, Config.paf_nome)
                    txtValor2.Focus()
                    Exit Function
                End If
                If txtBanco2.Text = "" Then
                    MontaMsgBox("Banco da 2º Parcela em branco!", 2, Config.paf_nome)
                    txtBanco2.Focus()
                    Exit Function
                End If
                If txtCheque2.Text = "" Then
                    MontaMsgBox("Nº Cheque da 2º Parcela em branco!", 2, Config.paf_nome)
                    txtCheque2.Focus()
                    Exit Function
                End If
                ' Last field of row 2. Passing it moves control to the row 3 guard.
                If txtNome2.Text = "" Then
                    MontaMsgBox("RG da 2º Parcela em branco!", 2, Config.paf_nome)
                    txtNome2.Focus()
                    Exit Function
                End If
            End If
            '3
            If NumeroLinhasVisivel >= 3 Then
                ' Example: with NumeroLinhasVisivel = 5, txtCheque3 blank and txtData5 holding
                ' unreadable text, the first run stops at the row 3 cheque and focuses txtCheque3.
                ' Once that is filled, the next run reaches row 5 and reports its date as invalid.
                If txtData3.Text = "" Then
                    MontaMsgBox("Data da 3º Parcela em branco!", 2, Config.paf_nome)
                    txtData3.Focus()
                    Exit Function
                End If
                ' The blank test just above guarantees the text here is non-empty, so this message
                ' always means unreadable rather than missing.
                If IsDate(txtData3.Text) = False Then
                    MontaMsgBox("Data da 3º Parcela inválida!", 2, Config.paf_nome)
                    txtData3.Focus()
                    Exit Function
                End If
                If txtValor3.Text = "" Then
                    MontaMsgBox("Valor da 3º Parcela em branco!", 2, Config.paf_nome)
                    txtValor3.Focus()
                    Exit Function
                End If
                If txtBanco3.Text = "" Then
                    MontaMsgBox("Banco da 3º Parcela em branco!", 2, Config.paf_nome)
                    txtBanco3.Focus()
                    Exit Function
                End If
                If txtCheque3.Text = "" Then
                    MontaMsgBox("Nº Cheque da 3º Parcela em branco!", 2, Config.paf_nome)
                    txtCheque3.Focus()
                    Exit Function
                End If
                If txtNome3.Text = "" Then
                    MontaMsgBox("RG da 3º Parcela em branco!", 2, Config.paf_nome)
                    txtNome3.Focus()
                    Exit Function
                End If
            End If
            '4
            If NumeroLinhasVisivel >= 4 Then
                ' Each block carries its own copy of the messages with the row number written into
                ' the text ("4º" here). A wording change must therefore be repeated in all twelve
                ' blocks to stay consistent.
                If txtData4.Text = "" Then
                    MontaMsgBox("Data da 4º Parcela em branco!", 2, Config.paf_nome)
                    txtData4.Focus()
                    Exit Function
                End If
                If IsDate(txtData4.Text) = False Then
                    MontaMsgBox("Data da 4º Parcela inválida!", 2, Config.paf_nome)
                    txtData4.Focus()
                    Exit Function
                End If
                ' As in the earlier rows, only an empty amount is refused. Any total of the row
                ' amounts is not checked here.
                If txtValor4.Text = "" Then
                    MontaMsgBox("Valor da 4º Parcela em branco!", 2, Config.paf_nome)
                    txtValor4.Focus()
                    Exit Function
                End If
                If txtBanco4.Text = "" Then
                    MontaMsgBox("Banco da 4º Parcela em branco!", 2, Config.paf_nome)
                    txtBanco4.Focus()
                    Exit Function
                End If
                If txtCheque4.Text = "" Then
                    MontaMsgBox("Nº Cheque da 4º Parcela em branco!", 2, Config.paf_nome)
                    txtCheque4.Focus()
                    Exit Function
                End If
                If txtNome4.Text = "" Then
                    MontaMsgBox("RG da 4º Parcela em branco!", 2, Config.paf_nome)
                    txtNome4.Focus()
                    Exit Function
                End If
            End If
            '5
            If NumeroLinhasVisivel >= 5 Then
                ' Row 5 follows the same date, amount, bank, cheque and RG order, so the first gap
                ' reported is always its earliest field in that order.
                If txtData5.Text = "" Then
                    MontaMsgBox("Data da 5º Parcela em branco!", 2, Config.paf_nome)
                    txtData5.Focus()
                    Exit Function
                End If
                If IsDate(txtData5.Text) = False Then
                    MontaMsgBox("Data da 5º Parcela inválida!", 2, Config.paf_nome)
                    txtData5.Focus()
                    Exit Function
                End If
                If txtValor5.Text = "" Then
                    MontaMsgBox("Valor da 5º Parcela em branco!", 2, Config.paf_nome)
                    txtValor5.Focus()
                    Exit Function
                End If
                If txtBanco5.Text = "" Then
                    MontaMsgBox("Banco da 5º Parcela em branco!", 2, Config.paf_nome)
                    txtBanco5.Focus()
                    Exit Function
                End If
                If txtCheque5.Text = "" Then
                    MontaMsgBox("Nº Cheque da 5º Parcela em branco!", 2, Config.paf_nome)
                    txtCheque5.Focus()
                    Exit Function
                End If
                If txtNome5.Text = "" Then
                    MontaMsgBox("RG da 5º Parcela em branco!", 2, Config.paf_nome)
                    txtNome5.Focus()
                    Exit Function
                End If
            End If
            '6
            If NumeroLinhasVisivel >= 6 Then
                ' Row 6 is checked only when at least six rows are visible. With
                ' NumeroLinhasVisivel = 5 this whole block is skipped, even if its boxes are
                ' blank.
                If txtData6.Text = "" Then
                    MontaMsgBox("Data da 6º Parcela em branco!", 2, Config.paf_nome)
                    txtData6.Focus()
                    Exit Function
                End If
                If IsDate(txtData6.Text) = False Then
                    MontaMsgBox("Data da 6º Parcela inválida!", 2, Config.paf_nome)
                    txtData6.Focus()
                    Exit Function
                End If
                If txtValor6.Text = "" Then
                    MontaMsgBox("Valor da 6º Parcela em branco!", 2, Config.paf_nome)
                    txtValor6.Focus()
                    Exit Function
                End If
                If txtBanco6.Text = "" Then
                    MontaMsgBox("Banco da 6º Parcela em branco!", 2, Config.paf_nome)
                    txtBanco6.Focus()
                    Exit Function
                End If
                If txtCheque6.Text = "" Then
                    MontaMsgBox("Nº Cheque da 6º Parcela em branco!", 2, Config.paf_nome)
                    txtCheque6.Focus()
                    Exit Function
                End If
                If txtNome6.Text = "" Then
                    MontaMsgBox("RG da 6º Parcela em branco!", 2, Config.paf_nome)
                    txtNome6.Focus()
                    Exit Function
                End If
            End If
            '7
            If NumeroLinhasVisivel >= 7 Then
                ' The guard compares with >=, so any count of 7 or more, including values above
                ' 12, enters this block.
                If txtData7.Text = "" Then
                    MontaMsgBox("Data da 7º Parcela em branco!", 2, Config.paf_nome)
                    txtData7.Focus()
                    Exit Function
                End If
                If IsDate(txtData7.Text) = False Then
                    MontaMsgBox("Data da 7º Parcela inválida!", 2, Config.paf_nome)
                    txtData7.Focus()
                    Exit Function
                End If
                If txtValor7.Text = "" Then
                    MontaMsgBox("Valor da 7º Parcela em branco!", 2, Config.paf_nome)
                    txtValor7.Focus()
                    Exit Function
                End If
                If txtBanco7.Text = "" Then
                    MontaMsgBox("Banco da 7º Parcela em branco!", 2, Config.paf_nome)
                    txtBanco7.Focus()
                    Exit Function
                End If
                If txtCheque7.Text = "" Then
                    MontaMsgBox("Nº Cheque da 7º Parcela em branco!", 2, Config.paf_nome)
                    txtCheque7.Focus()
                    Exit Function
                End If
                If txtNome7.Text = "" Then
                    MontaMsgBox("RG da 7º Parcela em branco!", 2, Config.paf_nome)
                    txtNome7.Focus()
                    Exit Function
                End If
            End If
            '8
            If NumeroLinhasVisivel >= 8 Then
                ' Each block focuses its own row's controls, so the cursor always lands in the row
                ' named by the message, here the eighth.
                If txtData8.Text = "" Then
                    MontaMsgBox("Data da 8º Parcela em branco!", 2, Config.paf_nome)
                    txtData8.Focus()
                    Exit Function
                End If
                If IsDate(txtData8.Text) = False Then
                    MontaMsgBox("Data da 8º Parcela inválida!", 2, Config.paf_nome)
                    txtData8.Focus()
                    Exit Function
                End If
                If txtValor8.Text = "" Then
                    MontaMsgBox("Valor da 8º Parcela em branco!", 2, Config.paf_nome)
                    txtValor8.Focus()
                    Exit Function
                End If
                If txtBanco8.Text = "" Then
                    MontaMsgBox("Banco da 8º Parcela em branco!", 2, Config.paf_nome)
                    txtBanco8.Focus()
                    Exit Function
                End If
                If txtCheque8.Text = "" Then
                    MontaMsgBox("Nº Cheque da 8º Parcela em branco!", 2, Config.paf_nome)
                    txtCheque8.Focus()
                    Exit Function
                End If
                If txtNome8.Text = "" Then
                    MontaMsgBox("RG da 8º Parcela em branco!", 2, Config.paf_nome)
                    txtNome8.Focus()
                    Exit Function
                End If
            End If
            '9
            If NumeroLinhasVisivel >= 9 Then
                ' Row 9 follows the same checks as every earlier row. A field added to one row
                ' needs a matching check in every block.
                If txtData9.Text = "" Then
                    MontaMsgBox("Data da 9º Parcela em branco!", 2, Config.paf_nome)
                    txtData9.Focus()
                    Exit Function
                End If
                If IsDate(txtData9.Text) = False Then
                    MontaMsgBox("Data da 9º Parcela inválida!", 2, Config.paf_nome)
                    txtData9.Focus()
                    Exit Function
                End If
                If txtValor9.Text = "" Then
                    MontaMsgBox("Valor da 9º Parcela em branco!", 2, Config.paf_nome)
                    txtValor9.Focus()
                    Exit Function
                End If
                If txtBanco9.Text = "" Then
                    MontaMsgBox("Banco da 9º Parcela em branco!", 2, Config.paf_nome)
                    txtBanco9.Focus()
                    Exit Function
                End If
                If txtCheque9.Text = "" Then
                    MontaMsgBox("Nº Cheque da 9º Parcela em branco!", 2, Config.paf_nome)
                    txtCheque9.Focus()
                    Exit Function
                End If
                If txtNome9.Text = "" Then
                    MontaMsgBox("RG da 9º Parcela em branco!", 2, Config.paf_nome)
                    txtNome9.Focus()
                    Exit Function
                End If
            End If
            '10
            If NumeroLinhasVisivel >= 10 Then
                ' From row 10 the row number in the messages has two digits, but the text pattern
                ' stays the same as in the rows above.
                If txtData10.Text = "" Then
                    MontaMsgBox("Data da 10º Parcela em branco!", 2, Config.paf_nome)
                    txtData10.Focus()
                    Exit Function
                End If
                If IsDate(txtData10.Text) = False Then
                    MontaMsgBox("Data da 10º Parcela inválida!", 2, Config.paf_nome)
                    txtData10.Focus()
                    Exit Function
                End If
                If txtValor10.Text = "" Then
                    MontaMsgBox("Valor da 10º Parcela em branco!", 2, Config.paf_nome)
                    txtValor10.Focus()
                    Exit Function
                End If
                If txtBanco10.Text = "" Then
                    MontaMsgBox("Banco da 10º Parcela em branco!", 2, Config.paf_nome)
                    txtBanco10.Focus()
                    Exit Function
                End If
                If txtCheque10.Text = "" Then
                    MontaMsgBox("Nº Cheque da 10º Parcela em branco!", 2, Config.paf_nome)
                    txtCheque10.Focus()
                    Exit Function
                End If
                If txtNome10.Text = "" Then
                    MontaMsgBox("RG da 10º Parcela em branco!", 2, Config.paf_nome)
                    txtNome10.Focus()
                    Exit Function
                End If
            End If
            '11
            If NumeroLinhasVisivel >= 11 Then
                ' A failure in row 11 is reported only when rows 1 to 10 have all passed, because
                ' those blocks run first and exit on their first gap.
                If txtData11.Text = "" Then
                    MontaMsgBox("Data da 11º Parcela em branco!", 2, Config.paf_nome)
                    txtData11.Focus()
                    Exit Function
                End If
                If IsDate(txtData11.Text) = False Then
                    MontaMsgBox("Data da 11º Parcela inválida!", 2, Config.paf_nome)
                    txtData11.Focus()
                    Exit Function
                End If
                If txtValor11.Text = "" Then
                    MontaMsgBox("Valor da 11º Parcela em branco!", 2, Config.paf_nome)
                    txtValor11.Focus()
                    Exit Function
                End If
                If txtBanco11.Text = "" Then
                    MontaMsgBox("Banco da 11º Parcela em branco!", 2, Config.paf_nome)
                    txtBanco11.Focus()
                    Exit Function
                End If
                If txtCheque11.Text = "" Then
                    MontaMsgBox("Nº Cheque da 11º Parcela em branco!", 2, Config.paf_nome)
                    txtCheque11.Focus()
                    Exit Function
                End If
                If txtNome11.Text = "" Then
                    MontaMsgBox("RG da 11º Parcela em branco!", 2, Config.paf_nome)
                    txtNome11.Focus()
                    Exit Function
                End If
            End If
            '12
            If NumeroLinhasVisivel >= 12 Then
                ' This is the last block, so a thirteenth row would need its own block with its
                ' own txt…13 controls and a ">= 13" guard.
                If txtData12.Text = "" Then
                    ' Example: with NumeroLinhasVisivel = 12 and all rows filled except txtData12,
                    ' every earlier block passes and this message is the one shown, with focus on
                    ' txtData12.
                    MontaMsgBox("Data da 12º Parcela em branco!", 2, Config.paf_nome)
                    txtData12.Focus()
                    Exit Function
                End If
                ' As in every row, a non-empty date that IsDate cannot read stops here with the
                ' invalid message.
                If IsDate(txtData12.Text) = False Then
                    MontaMsgBox("Data da 12º Parcela inválida!", 2, Config.paf_nome)
                    txtData12.Focus()
                    Exit Function
                End If
                If txtValor12.Text = "" Then
                    MontaMsgBox("Valor da 12º Parcela em branco!", 2, Config.paf_nome)
                    txtValor12.Focus()
                    Exit Function
                End If
                If txtBanco12.Text = "" Then
                    MontaMsgBox("Banco da 12º Parcela em branco!", 2, Config.paf_nome)
                    txtBanco12.Focus()
                    Exit Function
                End If
                If txtCheque12.Text = "" Then
                    MontaMsgBox("Nº Cheque da 12º Parcela em branco!", 2, Config.paf_nome)
                    txtCheque12.Focus()
                    Exit Function
                End If
                ' This is the final check of the function. If it passes, control reaches the
                ' assignment of True just after the blocks.
                If txtNome12.Text = "" Then
                    MontaMsgBox("RG da 12º Parcela em branco!", 2, Config.paf_nome)
                    txtNome12.Focus()
                    Exit Function
                End If
            End If
            ' Reached only when every visible row has passed all of its checks.
            VerificaCamposObrigatorio = True
        Catch ex As Exception
            ' On an exception the error is shown and then logged, and the function still returns
            ' False, so the payment is not accepted. Any field checked before the failure may
            ' already have shown no message, so the cashier sees only the error text.
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ' MontaInsertErro runs after MontaMsgErro returns, so the record is written with the
            ' same ex.Message text that was shown. An exception raised inside this Catch would
            ' leave the function without a return value.
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function

#End Region


End Class
