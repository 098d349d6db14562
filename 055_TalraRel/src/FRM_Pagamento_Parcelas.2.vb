' Shows a form that splits the total in ValorTotalConta into NumeroLinhasVisivel installments, up
' to twelve rows, each with a date, value, bank, cheque, phone and name field. On load,
' PageLoadFormulario runs LimpaCampos, RedimensionaTela, TxtBoxVisivel and DividiValores in that
' order and closes the form at the first step that returns False. DividiValores leaves its results
' in the shared fields ValorParcela, CentavosValorTotalPedido and Contador, and PreencheTxtValores
' reads them to fill the value boxes. Escape or the end button asks before closing. F2 or the
' drawer button hands control to FinalizaParcelamento.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraNavBar
Imports System.Windows.Forms

Imports System.Data.SqlClient
Imports TalraRel.FuncoesDados
Imports System.Security
Imports System.Security.Cryptography


Partial Public Class FRM_Pagamento_Parcelas
    Inherits DevExpress.XtraEditors.XtraForm


    ''' <summary>
    ''' Closes the form as soon as setup reports failure. An exception thrown in this handler is
    ''' swallowed, so errors reach the user only through the messages the setup routines show
    ''' themselves.
    ''' </summary>
    Private Sub FRM_Faturamento_Pagamento_Parcelas_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            If PageLoadFormulario() = False Then
                Me.Close()
                Exit Sub
            End If
        Catch ex As Exception


        End Try
    End Sub
    ''' <summary>
    ''' Returns True only when every checked step succeeds. Each step shows and logs its own error
    ''' and returns False, so this routine just stops at the first failure and leaves the result
    ''' False. LimpaCampos runs first and is not checked because it returns nothing.
    ''' </summary>
    Private Function PageLoadFormulario() As Boolean
        PageLoadFormulario = False
        UsarCLS.RotinaErro = "PageLoadFormulario"
        Try
            LimpaCampos()
            ' Reset on every load so the flag never carries over from an earlier use of the form;
            ' FechaTela clears it again on exit.
            ParcelasPreenchidas = False

            If RedimensionaTela() = False Then
                PageLoadFormulario = False
                Exit Function
            End If

            If TxtBoxVisivel() = False Then
                PageLoadFormulario = False
                Exit Function
            End If

            If DividiValores() = False Then
                PageLoadFormulario = False
                Exit Function
            End If

            PageLoadFormulario = True

        Catch Ex As Exception
            UsarCLS.MontaMsgErro(Ex.Message, True)
            UsarCLS.MontaInsertErro(Ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Escape and F2 mirror the end button and the drawer button, so the keyboard and mouse paths
    ''' share FechaTela and FinalizaParcelamento. Exceptions are swallowed here.
    ''' </summary>
    Private Sub FRM_Faturamento_Pagamento_Parcelas_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try

            If e.KeyCode = Keys.Escape Then
               Call FechaTela()
               e.Handled = False
               Exit Sub
               
            End If


            If e.KeyCode = Keys.F2 Then
                FinalizaParcelamento()
                e.Handled = False
                Exit Sub
            End If

        Catch ex As Exception

        End Try
    End Sub
    Private Sub PowerButtonGaveta_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles PowerButtonGaveta.Click
        Try
            FinalizaParcelamento()
        Catch ex As Exception

        End Try

    End Sub
    Private Sub PowerButtonFim_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PowerButtonFim.Click
        Try
           Call FechaTela()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Closes only when the answer converts to MsgBoxResult.Yes. ChequeArrayDeleta is called and
    ''' ParcelasPreenchidas is cleared before closing. Any other answer leaves the typed data, the
    ''' form and the flag as they were.
    ''' </summary>
    Private Sub FechaTela()
        Try

            If CDbl(MontaMsgBox("Encerrar essa tela?", 5, UsarCLS.paf_nome)) = MsgBoxResult.Yes Then
                ChequeArrayDeleta()
                ParcelasPreenchidas = False
                Me.Close()
                Exit Sub
            Else
                Exit Sub
            End If

        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Empties the value, bank, cheque, phone and name boxes of all twelve rows, whether or not
    ''' they are visible. Dates and visibility are left alone, because TxtBoxVisivel sets them.
    ''' </summary>
    Private Sub LimpaCampos()
        UsarCLS.RotinaErro = "LimpaCampos"
        Try
            txtValor1.Text = ""
            txtBanco1.Text = ""
            txtCheque1.Text = ""
            txtTelefone1.Text = ""
            txtNome1.Text = ""

            txtValor2.Text = ""
            txtBanco2.Text = ""
            txtCheque2.Text = ""
            txtTelefone2.Text = ""
            txtNome2.Text = ""

            txtValor3.Text = ""
            txtBanco3.Text = ""
            txtCheque3.Text = ""
            txtTelefone3.Text = ""
            txtNome3.Text = ""

            txtValor4.Text = ""
            txtBanco4.Text = ""
            txtCheque4.Text = ""
            txtTelefone4.Text = ""
            txtNome4.Text = ""

            txtValor5.Text = ""
            txtBanco5.Text = ""
            txtCheque5.Text = ""
            txtTelefone5.Text = ""
            txtNome5.Text = ""

            txtValor6.Text = ""
            txtBanco6.Text = ""
            txtCheque6.Text = ""
            txtTelefone6.Text = ""
            txtNome6.Text = ""

            txtValor7.Text = ""
            txtBanco7.Text = ""
            txtCheque7.Text = ""
            txtTelefone7.Text = ""
            txtNome7.Text = ""

            txtValor8.Text = ""
            txtBanco8.Text = ""
            txtCheque8.Text = ""
            txtTelefone8.Text = ""
            txtNome8.Text = ""

            txtValor9.Text = ""
            txtBanco9.Text = ""
            txtCheque9.Text = ""
            txtTelefone9.Text = ""
            txtNome9.Text = ""

            txtValor10.Text = ""
            txtBanco10.Text = ""
            txtCheque10.Text = ""
            txtTelefone10.Text = ""
            txtNome10.Text = ""

            txtValor11.Text = ""
            txtBanco11.Text = ""
            txtCheque11.Text = ""
            txtTelefone11.Text = ""
            txtNome11.Text = ""

            txtValor12.Text = ""
            txtBanco12.Text = ""
            txtCheque12.Text = ""
            txtTelefone12.Text = ""
            txtNome12.Text = ""

        Catch Ex As Exception
            UsarCLS.MontaMsgErro(Ex.Message, True)
            UsarCLS.MontaInsertErro(Ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Height starts at 144 for one row and grows by 32 for each row after the first. For example,
    ''' three rows give 144 + 2 × 32 = 208 and twelve give 144 + 11 × 32 = 496. A count of one or
    ''' less skips the loop and keeps 144.
    ''' </summary>
    Private Function RedimensionaTela() As Boolean
        RedimensionaTela = False
        UsarCLS.RotinaErro = "RedimensionaTela"
        Dim RedimesionaTela As Integer
        Try

            RedimesionaTela = 144

            If CDblMister(NumeroLinhasVisivel) > 1 Then

                For i As Integer = 2 To CInt(NumeroLinhasVisivel)
                    RedimesionaTela = RedimesionaTela + 32
                Next i

            End If

            Me.Height = RedimesionaTela

            RedimensionaTela = True
            Exit Function


        Catch Ex As Exception
            UsarCLS.MontaMsgErro(Ex.Message, True)
            UsarCLS.MontaInsertErro(Ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Row 1 always gets today's date. The threshold tests are cumulative: with NumeroLinhasVisivel
    ''' = 4, rows 2, 3 and 4 become visible, dated today plus 30, 60 and 90 days. The method only
    ''' makes rows visible and never hides one, so rows above the count keep the visibility they
    ''' already had.
    ''' </summary>
    Private Function TxtBoxVisivel() As Boolean
        TxtBoxVisivel = False
        UsarCLS.RotinaErro = "TxtBoxVisivel"
        Try

            txtData1.DateTime = CDate(Now.ToShortDateString)

            If CDblMister(NumeroLinhasVisivel) >= 2 Then

                PowerButton2Parcela.Visible = True
                txtData2.Visible = True
                ' Row 2 counts from Now while later rows count from txtData1. Both give today's
                ' date, because txtData1 was set from Now just above, and that is why txtData1
                ' must be filled first.
                txtData2.DateTime = DateAdd(DateInterval.Day, 30, DateValue(Now))
                txtValor2.Visible = True
                txtBanco2.Visible = True
                txtCheque2.Visible = True
                txtTelefone2.Visible = True
                txtNome2.Visible = True

            End If

            If CDblMister(NumeroLinhasVisivel) >= 3 Then

                PowerButton3Parcela.Visible = True
                txtData3.Visible = True
                txtData3.DateTime = DateAdd(DateInterval.Day, 60, DateValue(txtData1.DateTime))
                txtValor3.Visible = True
                txtBanco3.Visible = True
                txtCheque3.Visible = True
                txtTelefone3.Visible = True
                txtNome3.Visible = True

            End If

            If CDblMister(NumeroLinhasVisivel) >= 4 Then

                PowerButton4Parcela.Visible = True
                txtData4.Visible = True
                txtData4.DateTime = DateAdd(DateInterval.Day, 90, DateValue(txtData1.DateTime))
                txtValor4.Visible = True
                txtBanco4.Visible = True
                txtCheque4.Visible = True
                txtTelefone4.Visible = True
                txtNome4.Visible = True

            End If

            If CDblMister(NumeroLinhasVisivel) >= 5 Then

                PowerButton5Parcela.Visible = True
                txtData5.Visible = True
                txtData5.DateTime = DateAdd(DateInterval.Day, 120, DateValue(txtData1.DateTime))
                txtValor5.Visible = True
                txtBanco5.Visible = True
                txtCheque5.Visible = True
                txtTelefone5.Visible = True
                txtNome5.Visible = True

            End If

            If CDblMister(NumeroLinhasVisivel) >= 6 Then

                PowerButton6Parcela.Visible = True
                txtData6.Visible = True
                txtData6.DateTime = DateAdd(DateInterval.Day, 150, DateValue(txtData1.DateTime))
                txtValor6.Visible = True
                txtBanco6.Visible = True
                txtCheque6.Visible = True
                txtTelefone6.Visible = True
                txtNome6.Visible = True

            End If

            If CDblMister(NumeroLinhasVisivel) >= 7 Then

                PowerButton7Parcela.Visible = True
                txtData7.Visible = True
                txtData7.DateTime = DateAdd(DateInterval.Day, 180, DateValue(txtData1.DateTime))
                txtValor7.Visible = True
                txtBanco7.Visible = True
                txtCheque7.Visible = True
                txtTelefone7.Visible = True
                txtNome7.Visible = True

            End If


            If CDblMister(NumeroLinhasVisivel) >= 8 Then

                PowerButton8Parcela.Visible = True
                txtData8.Visible = True
                txtData8.DateTime = DateAdd(DateInterval.Day, 210, DateValue(txtData1.DateTime))
                txtValor8.Visible = True
                txtBanco8.Visible = True
                txtCheque8.Visible = True
                txtTelefone8.Visible = True
                txtNome8.Visible = True

            End If


            If CDblMister(NumeroLinhasVisivel) >= 9 Then

                PowerButton9Parcela.Visible = True
                txtData9.Visible = True
                txtData9.DateTime = DateAdd(DateInterval.Day, 240, DateValue(txtData1.DateTime))
                txtValor9.Visible = True
                txtBanco9.Visible = True
                txtCheque9.Visible = True
                txtTelefone9.Visible = True
                txtNome9.Visible = True

            End If

            If CDblMister(NumeroLinhasVisivel) >= 10 Then

                PowerButton10Parcela.Visible = True
                txtData10.Visible = True
                txtData10.DateTime = DateAdd(DateInterval.Day, 270, DateValue(txtData1.DateTime))
                txtValor10.Visible = True
                txtBanco10.Visible = True
                txtCheque10.Visible = True
                txtTelefone10.Visible = True
                txtNome10.Visible = True

            End If

            If CDblMister(NumeroLinhasVisivel) >= 11 Then

                PowerButton11Parcela.Visible = True
                txtData11.Visible = True
                txtData11.DateTime = DateAdd(DateInterval.Day, 300, DateValue(txtData1.DateTime))
                txtValor11.Visible = True
                txtBanco11.Visible = True
                txtCheque11.Visible = True
                txtTelefone11.Visible = True
                txtNome11.Visible = True

            End If

            If CDblMister(NumeroLinhasVisivel) >= 12 Then

                PowerButton12Parcela.Visible = True
                txtData12.Visible = True
                txtData12.DateTime = DateAdd(DateInterval.Day, 330, DateValue(txtData1.DateTime))
                txtValor12.Visible = True
                txtBanco12.Visible = True
                txtCheque12.Visible = True
                txtTelefone12.Visible = True
                txtNome12.Visible = True

            End If

            TxtBoxVisivel = True
            Exit Function

        Catch Ex As Exception
            UsarCLS.MontaMsgErro(Ex.Message, True)
            UsarCLS.MontaInsertErro(Ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Splits only the whole part of the total across the rows, so every row after the first gets
    ''' an equal share and the first row absorbs what is left over. The results stay in shared
    ''' fields for PreencheTxtValores.
    ''' </summary>
    Private Function DividiValores() As Boolean
        DividiValores = False
        UsarCLS.RotinaErro = "DividiValores"
        Dim ValorConta As String
        Try

            ValorParcela = ""
            CentavosValorTotalPedido = ""
            Contador = 0

            ' The fractional part is set aside, so that 100.50 gives 0.50 here and 100 in
            ' ValorConta. The cents are added back to the first installment only.
            CentavosValorTotalPedido = (CDblMister(ValorTotalConta) - CDblMister(Int(ValorTotalConta)))
            ValorConta = CDblMister(Int(ValorTotalConta))

' Each pass divides ValorConta by the row count and checks whether the share, rounded to two
' decimals, multiplies back to ValorConta exactly. If not, it removes one whole unit, counts it in
' Contador and retries. For example, 100 over 3 rows gives 33.333…, which rounds to 33.33, and
' 33.33 × 3 = 99.99 ≠ 100. So Contador becomes 1 and ValorConta 99, and then 99 / 3 = 33 passes.
calculaLoop:
            ValorParcela = CDblMister(ValorConta) / CDblMister(NumeroLinhasVisivel)

            If Math.Round(CDblMister(ValorParcela), 2) * CDblMister(NumeroLinhasVisivel) <> CDblMister(ValorConta) Then
                Contador = Contador + 1
                ValorConta = CDblMister(ValorConta) - 1
                GoTo calculaLoop
            End If

            ' Values are written only after the loop settles, because PreencheTxtValores reads
            ' ValorParcela, CentavosValorTotalPedido and Contador as left by it.
            If PreencheTxtValores() = False Then
                MontaMsgBox("Erro ao carregar os valores!", 2, UsarCLS.paf_nome)
                Exit Function
            End If

            DividiValores = True
            Exit Function


        Catch Ex As Exception
            UsarCLS.MontaMsgErro(Ex.Message, True)
            UsarCLS.MontaInsertErro(Ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Fills row 1 with the raw share, then copies each row's value, formatted to two decimals,
    ''' into the next row up to the row count. Row 1 is rewritten last with its extras.
    ''' </summary>
    Private Function PreencheTxtValores() As Boolean
        PreencheTxtValores = False
        UsarCLS.RotinaErro = "PreencheTxtValores"
        Try

            ' Holds the plain share only long enough for row 2 to copy it. Row 1 must not get its
            ' extras before the copy chain runs, or every row would inherit them.
            txtValor1.Text = CDblMister(ValorParcela)
           
            If CDblMister(NumeroLinhasVisivel) >= 2 Then

                ' Each row copies the row before it rather than ValorParcela directly, so the
                ' chain must run in ascending order.
                txtValor2.Text = FormatNumber(txtValor1.Text, 2)

            End If

            If CDblMister(NumeroLinhasVisivel) >= 3 Then

                txtValor3.Text = FormatNumber(txtValor2.Text, 2)

            End If

            If CDblMister(NumeroLinhasVisivel) >= 4 Then

                txtValor4.Text = FormatNumber(txtValor3.Text, 2)

            End If


            If CDblMister(NumeroLinhasVisivel) >= 5 Then

                txtValor5.Text = FormatNumber(txtValor4.Text, 2)

            End If

            If CDblMister(NumeroLinhasVisivel) >= 6 Then

                txtValor6.Text = FormatNumber(txtValor5.Text, 2)

            End If

            If CDblMister(NumeroLinhasVisivel) >= 7 Then

                txtValor7.Text = FormatNumber(txtValor6.Text, 2)

            End If


            If CDblMister(NumeroLinhasVisivel) >= 8 Then

                txtValor8.Text = FormatNumber(txtValor7.Text, 2)

            End If


            If CDblMister(NumeroLinhasVisivel) >= 9 Then

                txtValor9.Text = FormatNumber(txtValor8.Text, 2)

            End If

            If CDblMister(NumeroLinhasVisivel) >= 10 Then

                txtValor10.Text = FormatNumber(txtValor9.Text, 2)

            End If

            If CDblMister(NumeroLinhasVisivel) >= 11 Then

                txtValor11.Text = FormatNumber(txtValor10.Text, 2)

            End If

            If CDblMister(NumeroLinhasVisivel) >= 12 Then

                txtValor12.Text = FormatNumber(txtValor11.Text, 2)

            End If

            ' The first installment becomes the base share plus the set-aside cents plus the whole
            ' units the loop removed. Continuing the example: 33 + 0.50 + 1 = 34.50, and 34.50 +
            ' 33.00 + 33.00 gives back the original 100.50.
            txtValor1.Text = FormatNumber(CDblMister(ValorParcela) + CDblMister(CentavosValorTotalPedido) + Contador, 2)

            PreencheTxtValores = True
            Exit Function


        Catch Ex As Exception
            UsarCLS.MontaMsgErro(Ex.Message, True)
            UsarCLS.MontaInsertErro(Ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Enter in the first bank box calls PreencheTxtBanco. e.Handled stays False, so the key still
    ''' goes on to normal processing, and exceptions are swallowed.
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
