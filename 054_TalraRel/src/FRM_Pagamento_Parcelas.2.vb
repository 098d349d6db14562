' Lets the user split an order total into up to twelve instalment rows, each with a value, due
' date, bank, cheque, phone and name field. Loading runs a fixed chain: clear the fields, size the
' window, show the rows and set their dates, then split the amount and fill the values. Any step
' that fails ends the chain and closes the form. The shared fields NumeroLinhasVisivel (row count)
' and ValorTotalConta (amount to split) must hold values before the form loads. Escape asks before
' closing and F2 hands off to FinalizaParcelamento.
Imports ClassesMisterChefNet
Imports ClassesMisterChefNet.Configuracoes

Partial Public Class FRM_Pagamento_Parcelas
    Inherits DevExpress.XtraEditors.XtraForm


    ''' <summary>
    ''' Closes the form as soon as the load chain reports failure, so a half-built instalment screen
    ''' is never left open.
    ''' </summary>
    Private Sub FRM_Faturamento_Pagamento_Parcelas_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Each step shows and logs its own exceptions and then returns False, so this line
            ' only needs to close the form.
            If Not PageLoadFormulario() Then
                Me.Close()
                Exit Sub
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The steps run in order, each depending on the one before. Rows must be visible with their
    ''' dates set before DividiValores fills the value boxes. The result stays False unless every
    ''' step succeeds.
    ''' </summary>
    Private Function PageLoadFormulario() As Boolean
        PageLoadFormulario = False
        Try
            LimpaCampos()
            ' Resets the filled flag on every load, so values kept from an earlier session of the
            ' form are not treated as current.
            ParcelasPreenchidas = False
            If Not RedimensionaTela() Then
                PageLoadFormulario = False
                Exit Function
            End If

            If Not TxtBoxVisivel() Then
                PageLoadFormulario = False
                Exit Function
            End If

            If Not DividiValores() Then
                PageLoadFormulario = False
                Exit Function
            End If


            PageLoadFormulario = True
        Catch ex As Exception
            ' An exception is both shown to the user and written to the error log. The function
            ' then returns False, which closes the form in the Load handler.
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Only Escape and F2 are acted on. Other keys pass through unchanged.
    ''' </summary>
    Private Sub FRM_Faturamento_Pagamento_Parcelas_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            'ESC: Fecha o formulário
            If e.KeyCode = Keys.Escape Then
                ' Leaving Handled False after acting lets the key go on to any other handlers.
                FechaTela()
                e.Handled = False
                Exit Sub
            End If
            'F2 : finaliza parcelas e volta para tela pagamento
            If e.KeyCode = Keys.F2 Then
                ' F2 finishes the instalment entry through FinalizaParcelamento.
                FinalizaParcelamento()
                e.Handled = False
                Exit Sub
            End If

        Catch ex As Exception

        End Try
    End Sub

    Private Sub FechaTela()
        Try
            ' The form closes only when MontaMsgBox returns 6 for this question. Any other answer
            ' leaves the form and its data as they are.
            If MontaMsgBox("Encerrar essa tela?", 5, Config.paf_nome) = 6 Then
                ' The cheque data and the filled flag are cleared before closing, so nothing from
                ' an abandoned split is left behind.
                ChequeArrayDeleta()
                ParcelasPreenchidas = False
                Me.Close()
            End If
            Exit Sub
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Clears value, bank, cheque, phone and name for all twelve rows, whatever the row count.
    ''' Dates and visibility are left alone here and set by TxtBoxVisivel.
    ''' </summary>
    Private Sub LimpaCampos()
        Try
            Me.txtValor1.Text = ""
            Me.txtBanco1.Text = ""
            Me.txtCheque1.Text = ""
            Me.txtTelefone1.Text = ""
            Me.txtNome1.Text = ""
            Me.txtValor2.Text = ""
            Me.txtBanco2.Text = ""
            Me.txtCheque2.Text = ""
            Me.txtTelefone2.Text = ""
            Me.txtNome2.Text = ""
            Me.txtValor3.Text = ""
            Me.txtBanco3.Text = ""
            Me.txtCheque3.Text = ""
            Me.txtTelefone3.Text = ""
            Me.txtNome3.Text = ""
            Me.txtValor4.Text = ""
            Me.txtBanco4.Text = ""
            Me.txtCheque4.Text = ""
            Me.txtTelefone4.Text = ""
            Me.txtNome4.Text = ""
            Me.txtValor5.Text = ""
            Me.txtBanco5.Text = ""
            Me.txtCheque5.Text = ""
            Me.txtTelefone5.Text = ""
            Me.txtNome5.Text = ""
            Me.txtValor6.Text = ""
            Me.txtBanco6.Text = ""
            Me.txtCheque6.Text = ""
            Me.txtTelefone6.Text = ""
            Me.txtNome6.Text = ""
            Me.txtValor7.Text = ""
            Me.txtBanco7.Text = ""
            Me.txtCheque7.Text = ""
            Me.txtTelefone7.Text = ""
            Me.txtNome7.Text = ""
            Me.txtValor8.Text = ""
            Me.txtBanco8.Text = ""
            Me.txtCheque8.Text = ""
            Me.txtTelefone8.Text = ""
            Me.txtNome8.Text = ""
            Me.txtValor9.Text = ""
            Me.txtBanco9.Text = ""
            Me.txtCheque9.Text = ""
            Me.txtTelefone9.Text = ""
            Me.txtNome9.Text = ""
            Me.txtValor10.Text = ""
            Me.txtBanco10.Text = ""
            Me.txtCheque10.Text = ""
            Me.txtTelefone10.Text = ""
            Me.txtNome10.Text = ""
            Me.txtValor11.Text = ""
            Me.txtBanco11.Text = ""
            Me.txtCheque11.Text = ""
            Me.txtTelefone11.Text = ""
            Me.txtNome11.Text = ""
            Me.txtValor12.Text = ""
            Me.txtBanco12.Text = ""
            Me.txtCheque12.Text = ""
            Me.txtTelefone12.Text = ""
            Me.txtNome12.Text = ""

        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Window height is 144 for one row plus 32 for each row after it. For example, 3 rows give 144
    ''' + 2*32 = 208, and 12 rows give 144 + 11*32 = 496.
    ''' </summary>
    Private Function RedimensionaTela() As Boolean
        RedimensionaTela = False
        Try
            Dim Height As Integer = 144
            If CDblMister(NumeroLinhasVisivel) > 1 Then
                ' The loop runs NumeroLinhasVisivel - 1 times, adding one row's height each time.
                ' Row 1 fits in the base height.
                For d As Integer = 2 To NumeroLinhasVisivel
                    Height += 32
                Next
            End If

            Me.Height = Height
            RedimensionaTela = True
        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Reveals rows 2 to NumeroLinhasVisivel and spaces their due dates 30 days apart from row 1.
    ''' Row k falls 30*(k-1) days after today, so row 4 is today + 90 days. Rows past the count are
    ''' not touched here.
    ''' </summary>
    Private Function TxtBoxVisivel() As Boolean
        TxtBoxVisivel = False
        Try
            ' Row 1 is due today. ToShortDateString drops the time, so later rows computed from
            ' this box also fall on whole days.
            txtData1.DateTime = Now.ToShortDateString

            If CDblMister(NumeroLinhasVisivel) >= 2 Then
                lblParcela2.Visible = True
                txtData2.Visible = True
                ' Row 2 is computed from Now, while rows 3 onward are computed from txtData1. Both
                ' give the same day because txtData1 was just set to today.
                txtData2.DateTime = DateAdd(DateInterval.Day, 30, DateValue(Now))
                txtValor2.Visible = True
                txtBanco2.Visible = True
                txtCheque2.Visible = True
                txtTelefone2.Visible = True
                txtNome2.Visible = True
            End If

            If CDblMister(NumeroLinhasVisivel) >= 3 Then
                lblParcela3.Visible = True
                txtData3.Visible = True
                txtData3.DateTime = DateAdd(DateInterval.Day, 60, DateValue(Me.txtData1.DateTime))
                txtValor3.Visible = True
                txtBanco3.Visible = True
                txtCheque3.Visible = True
                txtTelefone3.Visible = True
                txtNome3.Visible = True
            End If

            If CDblMister(NumeroLinhasVisivel) >= 4 Then
                lblParcela4.Visible = True
                txtData4.Visible = True
                txtData4.DateTime = DateAdd(DateInterval.Day, 90, DateValue(Me.txtData1.DateTime))
                txtValor4.Visible = True
                txtBanco4.Visible = True
                txtCheque4.Visible = True
                txtTelefone4.Visible = True
                txtNome4.Visible = True
            End If

            If CDblMister(NumeroLinhasVisivel) >= 5 Then
                lblParcela5.Visible = True
                txtData5.Visible = True
                txtData5.DateTime = DateAdd(DateInterval.Day, 120, DateValue(Me.txtData1.DateTime))
                txtValor5.Visible = True
                txtBanco5.Visible = True
                txtCheque5.Visible = True
                txtTelefone5.Visible = True
                txtNome5.Visible = True
            End If

            If CDblMister(NumeroLinhasVisivel) >= 6 Then
                lblParcela6.Visible = True
                txtData6.Visible = True
                txtData6.DateTime = DateAdd(DateInterval.Day, 150, DateValue(Me.txtData1.DateTime))
                txtValor6.Visible = True
                txtBanco6.Visible = True
                txtCheque6.Visible = True
                txtTelefone6.Visible = True
                txtNome6.Visible = True
            End If

            If CDblMister(NumeroLinhasVisivel) >= 7 Then
                lblParcela7.Visible = True
                txtData7.Visible = True
                txtData7.DateTime = DateAdd(DateInterval.Day, 180, DateValue(Me.txtData1.DateTime))
                txtValor7.Visible = True
                txtBanco7.Visible = True
                txtCheque7.Visible = True
                txtTelefone7.Visible = True
                txtNome7.Visible = True
            End If

            If CDblMister(NumeroLinhasVisivel) >= 8 Then
                lblParcela8.Visible = True
                txtData8.Visible = True
                txtData8.DateTime = DateAdd(DateInterval.Day, 210, DateValue(Me.txtData1.DateTime))
                txtValor8.Visible = True
                txtBanco8.Visible = True
                txtCheque8.Visible = True
                txtTelefone8.Visible = True
                txtNome8.Visible = True
            End If

            If CDblMister(NumeroLinhasVisivel) >= 9 Then
                lblParcela9.Visible = True
                txtData9.Visible = True
                txtData9.DateTime = DateAdd(DateInterval.Day, 240, DateValue(Me.txtData1.DateTime))
                txtValor9.Visible = True
                txtBanco9.Visible = True
                txtCheque9.Visible = True
                txtTelefone9.Visible = True
                txtNome9.Visible = True
            End If

            If CDblMister(NumeroLinhasVisivel) >= 10 Then
                lblParcela10.Visible = True
                txtData10.Visible = True
                txtData10.DateTime = DateAdd(DateInterval.Day, 270, DateValue(Me.txtData1.DateTime))
                txtValor10.Visible = True
                txtBanco10.Visible = True
                txtCheque10.Visible = True
                txtTelefone10.Visible = True
                txtNome10.Visible = True
            End If

            If CDblMister(NumeroLinhasVisivel) >= 11 Then
                lblParcela11.Visible = True
                txtData11.Visible = True
                txtData11.DateTime = DateAdd(DateInterval.Day, 300, DateValue(Me.txtData1.DateTime))
                txtValor11.Visible = True
                txtBanco11.Visible = True
                txtCheque11.Visible = True
                txtTelefone11.Visible = True
                txtNome11.Visible = True
            End If

            If CDblMister(NumeroLinhasVisivel) >= 12 Then
                lblParcela12.Visible = True
                txtData12.Visible = True
                txtData12.DateTime = DateAdd(DateInterval.Day, 330, DateValue(Me.txtData1.DateTime))
                txtValor12.Visible = True
                txtBanco12.Visible = True
                txtCheque12.Visible = True
                txtTelefone12.Visible = True
                txtNome12.Visible = True
            End If

            TxtBoxVisivel = True

        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Splits the whole-number part of ValorTotalConta into equal two-decimal shares. Any cents and
    ''' any whole units left over are kept apart so PreencheTxtValores can add them to instalment 1.
    ''' </summary>
    Private Function DividiValores() As Boolean
        DividiValores = False
        Try
            ' Clears the shared results first, so values from an earlier split cannot leak into
            ' this one.
            ValorParcela = ""
            CentavosValorTotalPedido = ""
            Contador = 0


            ' Holds the fractional part of the total. For 100.50 this is 0.50, which is later
            ' added to instalment 1 only.
            CentavosValorTotalPedido = CDblMister(ValorTotalConta) - CDblMister(Int(ValorTotalConta))

            ' Only the whole-number part is split evenly. For 100.50 the loop starts at 100.
            Dim ValorTemporario As String = CDblMister(Int(ValorTotalConta))
            ' The loop ends as soon as the two-decimal share times line count equals the tested amount exactly in
            ' floating point. Each miss lowers the amount by 1 and counts it in Contador, and that
            ' count is later added to instalment 1. For 101 over 4 lines the share is 25.25 and
            ' the loop ends at once with Contador 0.
            Do

                ValorParcela = CDblMister(ValorTemporario) / CDblMister(NumeroLinhasVisivel)

                If (Math.Round(CDblMister(ValorParcela), 2) * CDblMister(NumeroLinhasVisivel)) = CDblMister(ValorTemporario) Then
                    Exit Do
                End If

                Contador += 1
                ValorTemporario = CDblMister(ValorTemporario) - 1
            Loop

            ' For 100.50 over 3 rows, 100 fails the test (33.33*3 is 99.99), and 99 then gives
            ' 33.00 with Contador 1. Row 1 becomes 33 + 0.50 + 1 = 34.50, so 34.50 + 33.00 + 33.00
            ' = 100.50.
            If Not PreencheTxtValores() Then
                MontaMsgBox("Erro ao carregar os valores!", 2, Config.paf_nome)
                Exit Function
            End If

            DividiValores = True

        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Fills the visible value boxes from the results of DividiValores. Rows 2 and up hold the
    ''' equal share. Row 1 holds the share plus the cents plus Contador, so together the rows add up
    ''' to the full total.
    ''' </summary>
    Private Function PreencheTxtValores() As Boolean
        PreencheTxtValores = False
        Try
            ' Row 1 is first given the plain share, so that row 2 can copy from it.
            Me.txtValor1.Text = CDblMister(ValorParcela)

            If CDblMister(NumeroLinhasVisivel) >= 2 Then
                ' Each row copies the row before it, formatted to two decimals. This spreads the
                ' same share down the chain as far as the row count reaches.
                Me.txtValor2.Text = FormatNumber(Me.txtValor1.Text, 2)
            End If

            If CDblMister(NumeroLinhasVisivel) >= 3 Then
                Me.txtValor3.Text = FormatNumber(Me.txtValor2.Text, 2)
            End If

            If CDblMister(NumeroLinhasVisivel) >= 4 Then
                Me.txtValor4.Text = FormatNumber(Me.txtValor3.Text, 2)
            End If

            If CDblMister(NumeroLinhasVisivel) >= 5 Then
                Me.txtValor5.Text = FormatNumber(Me.txtValor4.Text, 2)
            End If

            If CDblMister(NumeroLinhasVisivel) >= 6 Then
                Me.txtValor6.Text = FormatNumber(Me.txtValor5.Text, 2)
            End If

            If CDblMister(NumeroLinhasVisivel) >= 7 Then
                Me.txtValor7.Text = FormatNumber(Me.txtValor6.Text, 2)
            End If

            If CDblMister(NumeroLinhasVisivel) >= 8 Then
                Me.txtValor8.Text = FormatNumber(Me.txtValor7.Text, 2)
            End If

            If CDblMister(NumeroLinhasVisivel) >= 9 Then
                Me.txtValor9.Text = FormatNumber(Me.txtValor8.Text, 2)
            End If

            If CDblMister(NumeroLinhasVisivel) >= 10 Then
                Me.txtValor10.Text = FormatNumber(Me.txtValor9.Text, 2)
            End If

            If CDblMister(NumeroLinhasVisivel) >= 11 Then
                Me.txtValor11.Text = FormatNumber(Me.txtValor10.Text, 2)
            End If

            If CDblMister(NumeroLinhasVisivel) >= 12 Then
                Me.txtValor12.Text = FormatNumber(Me.txtValor11.Text, 2)
            End If

            ' This must run after the copies above. Done earlier, every row would copy row 1's
            ' extra cents and whole units, and the rows would add up to more than the total.
            Me.txtValor1.Text = FormatNumber(CDblMister(ValorParcela) + CDblMister(CentavosValorTotalPedido) + Contador, 2)
            PreencheTxtValores = True

        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Enter in row 1's bank field fills the bank details through PreencheTxtBanco. Other keys are
    ''' ignored.
    ''' </summary>
    Private Sub txtBanco1_KeyDown1(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtBanco1.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                PreencheTxtBanco()
                e.Handled = False
                Exit Sub
            End If
        Catch ex As Exception

        End Try
    End Sub


End Class
