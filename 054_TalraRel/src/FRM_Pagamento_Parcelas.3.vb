' Copies the first installment row's values into the other visible installment rows when Enter is
' pressed in a first-row field. Bank and name are copied in upper case, phone as typed, and cheque
' numbers as consecutive values. Only visible fields (rows 2 to 12) are touched, so hidden rows
' keep their text. Pressing Enter in the name field with no second row visible finishes the
' payment split instead: it validates, stores the values and closes the form.
Imports ClassesMisterChefNet.ClasseFuncoesGerais
Imports MenuPAF
Partial Public Class FRM_Pagamento_Parcelas
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Returns True unless an exception occurs, in which case the message is shown and logged
    ''' through MontaMsgErro and MontaInsertErro. An empty txtBanco1 leaves the other rows
    ''' unchanged.
    ''' </summary>
    Private Function PreencheTxtBanco() As Boolean
        Dim exito As Boolean = False
        Try

            'CARREGA PARCELAS PADRAO
            If txtBanco1.Text <> "" Then
                If txtBanco2.Visible Then txtBanco2.Text = UCase(txtBanco1.Text)
                If txtBanco3.Visible Then txtBanco3.Text = UCase(txtBanco1.Text)
                If txtBanco4.Visible Then txtBanco4.Text = UCase(txtBanco1.Text)
                If txtBanco5.Visible Then txtBanco5.Text = UCase(txtBanco1.Text)
                If txtBanco6.Visible Then txtBanco6.Text = UCase(txtBanco1.Text)
                If txtBanco7.Visible Then txtBanco7.Text = UCase(txtBanco1.Text)
                If txtBanco8.Visible Then txtBanco8.Text = UCase(txtBanco1.Text)
                If txtBanco9.Visible Then txtBanco9.Text = UCase(txtBanco1.Text)
                If txtBanco10.Visible Then txtBanco10.Text = UCase(txtBanco1.Text)
                If txtBanco11.Visible Then txtBanco11.Text = UCase(txtBanco1.Text)
                If txtBanco12.Visible Then txtBanco12.Text = UCase(txtBanco1.Text)
            End If


            exito = True
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
        Return exito
    End Function

#Region "FUNCOES PARCELAS"

    ''' <summary>
    ''' Enter copies the first cheque number down the rows. Setting Handled to False lets the key
    ''' keep its normal handling, and any error in the handler is discarded.
    ''' </summary>
    Private Sub txtCheque1_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles txtCheque1.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                PreencheTxtChequeBoleto()

                e.Handled = False
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Each visible row gets the first number plus its row offset, so "100" yields 101 in row 2 and
    ''' 111 in row 12. The sums are Doubles put into Text, so a value that CDblMister does not turn
    ''' into a whole number carries its decimals.
    ''' </summary>
    Private Function PreencheTxtChequeBoleto() As Boolean
        Dim exito As Boolean = False
        Try

            'CARREGA PARCELAS PADRAO
            If txtCheque1.Text <> "" Then
                If txtCheque2.Visible Then txtCheque2.Text = CDblMister(txtCheque1.Text) + 1
                If txtCheque3.Visible Then txtCheque3.Text = CDblMister(txtCheque1.Text) + 2
                If txtCheque4.Visible Then txtCheque4.Text = CDblMister(txtCheque1.Text) + 3
                If txtCheque5.Visible Then txtCheque5.Text = CDblMister(txtCheque1.Text) + 4
                If txtCheque6.Visible Then txtCheque6.Text = CDblMister(txtCheque1.Text) + 5
                If txtCheque7.Visible Then txtCheque7.Text = CDblMister(txtCheque1.Text) + 6
                If txtCheque8.Visible Then txtCheque8.Text = CDblMister(txtCheque1.Text) + 7
                If txtCheque9.Visible Then txtCheque9.Text = CDblMister(txtCheque1.Text) + 8
                If txtCheque10.Visible Then txtCheque10.Text = CDblMister(txtCheque1.Text) + 9
                If txtCheque11.Visible Then txtCheque11.Text = CDblMister(txtCheque1.Text) + 10
                If txtCheque12.Visible Then txtCheque12.Text = CDblMister(txtCheque1.Text) + 11
            End If
            exito = True
        Catch ex As Exception : exito = False : MsgBox(ex.Message)
        End Try
        Return exito
    End Function

    ''' <summary>
    ''' Same Enter behaviour as the cheque field, filling the phone rows.
    ''' </summary>
    Private Sub txtTelefone1_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles txtTelefone1.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                PreencheTxtTelefone()

                e.Handled = False
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Function PreencheTxtTelefone() As Boolean
        Dim exito As Boolean = False
        Try

            'CARREGA PARCELAS PADRAO
            If txtTelefone1.Text <> "" Then
                ' Copied without changing case, unlike bank and name.
                If txtTelefone2.Visible Then txtTelefone2.Text = txtTelefone1.Text
                If txtTelefone3.Visible Then txtTelefone3.Text = txtTelefone1.Text
                If txtTelefone4.Visible Then txtTelefone4.Text = txtTelefone1.Text
                If txtTelefone5.Visible Then txtTelefone5.Text = txtTelefone1.Text
                If txtTelefone6.Visible Then txtTelefone6.Text = txtTelefone1.Text
                If txtTelefone7.Visible Then txtTelefone7.Text = txtTelefone1.Text
                If txtTelefone8.Visible Then txtTelefone8.Text = txtTelefone1.Text
                If txtTelefone9.Visible Then txtTelefone9.Text = txtTelefone1.Text
                If txtTelefone10.Visible Then txtTelefone10.Text = txtTelefone1.Text
                If txtTelefone11.Visible Then txtTelefone11.Text = txtTelefone1.Text
                If txtTelefone12.Visible Then txtTelefone12.Text = txtTelefone1.Text
            End If


            exito = True
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
        Return exito
    End Function

    ''' <summary>
    ''' Same Enter behaviour as the cheque field. Here Enter can also end the form, through
    ''' PreencheTxtNome.
    ''' </summary>
    Private Sub txtNome1_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles txtNome1.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                PreencheTxtNome()

                e.Handled = False
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Function PreencheTxtNome() As Boolean
        Dim exito As Boolean = False
        Try

            'CARREGA PARCELAS PADRAO
            If txtNome1.Text <> "" Then
                ' A hidden second date field is taken to mean there is only one installment, so
                ' Enter here finalizes instead of copying. The jump to Salta skips setting exito,
                ' so this path returns False.
                If txtData2.Visible = False Then
                    FinalizaParcelamento()
                    GoTo Salta
                End If
                If txtNome2.Visible Then txtNome2.Text = UCase(txtNome1.Text)
                If txtNome3.Visible Then txtNome3.Text = UCase(txtNome1.Text)
                If txtNome4.Visible Then txtNome4.Text = UCase(txtNome1.Text)
                If txtNome5.Visible Then txtNome5.Text = UCase(txtNome1.Text)
                If txtNome6.Visible Then txtNome6.Text = UCase(txtNome1.Text)
                If txtNome7.Visible Then txtNome7.Text = UCase(txtNome1.Text)
                If txtNome8.Visible Then txtNome8.Text = UCase(txtNome1.Text)
                If txtNome9.Visible Then txtNome9.Text = UCase(txtNome1.Text)
                If txtNome10.Visible Then txtNome10.Text = UCase(txtNome1.Text)
                If txtNome11.Visible Then txtNome11.Text = UCase(txtNome1.Text)
                If txtNome12.Visible Then txtNome12.Text = UCase(txtNome1.Text)
            End If


            exito = True
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
Salta:
        Return exito
    End Function

    ''' <summary>
    ''' Runs two checks in order and stops at the first failure, leaving the form open so the user
    ''' can correct it.
    ''' </summary>
    Private Function FinalizaParcelamento() As Boolean
        Dim exito As Boolean = False
        Try

            ' Required-field check comes before the total check, so the sum is only compared once
            ' every field is filled.
            If VerificaCamposObrigatorio() = False Then exito = False : GoTo salta

            If VerificaSomatoriaTotalParcelas() = False Then exito = False : GoTo salta

            ' Both branches close the form. ParcelasPreenchidas records whether the values were
            ' stored, and a failed store first clears the cheque data through ChequeArrayDeleta.
            If ArmazenaValoresParcela() Then
                ParcelasPreenchidas = True
                Me.Close()
            Else
                ChequeArrayDeleta()
                ParcelasPreenchidas = False

                Me.Close()
            End If
        Catch ex As Exception
            ' An exception before Close leaves the form open and returns False.
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
salta:
        Return exito
    End Function


#End Region

End Class
