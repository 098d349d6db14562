' Speeds up entry of an installment grid by copying what is typed into the first row's bank,
' cheque number, phone and name boxes to rows 2 through 12, touching only rows whose box is
' visible. Pressing Enter in the first cheque, phone or name box triggers the matching fill. The
' name fill doubles as the finishing step when the second row's date box is hidden.
' FinalizaParcelamento checks required fields, then the installment total, then stores the values
' and closes the form, recording the outcome in ParcelasPreenchidas. Routines that log errors set
' UsarCLS.RotinaErro first, so MontaMsgErro and MontaInsertErro report under that routine's name.
Partial Public Class FRM_Pagamento_Parcelas
    Inherits DevExpress.XtraEditors.XtraForm

#Region "PreencheTxtBanco"
    ''' <summary>
    ''' Returns True whether or not anything was copied, including when txtBanco1 is empty; False
    ''' comes back only when an exception was caught and logged. Text is upper-cased on copy, so
    ''' "abc" becomes "ABC" in each visible row.
    ''' </summary>
    Private Function PreencheTxtBanco() As Boolean
        PreencheTxtBanco = False
        UsarCLS.RotinaErro = "PreencheTxtBanco"
        Try
            ' An empty first box leaves the other rows untouched rather than clearing them.
            If Not txtBanco1.Text = "" Then
                ' Visibility is checked row by row, so hidden rows keep whatever text they already
                ' had.
                If txtBanco2.Visible Then
                    txtBanco2.Text = UCase(txtBanco1.Text)
                End If
                If txtBanco3.Visible Then
                    txtBanco3.Text = UCase(txtBanco1.Text)
                End If
                If txtBanco4.Visible Then
                    txtBanco4.Text = UCase(txtBanco1.Text)
                End If
                If txtBanco5.Visible Then
                    txtBanco5.Text = UCase(txtBanco1.Text)
                End If
                If txtBanco6.Visible Then
                    txtBanco6.Text = UCase(txtBanco1.Text)
                End If
                If txtBanco7.Visible Then
                    txtBanco7.Text = UCase(txtBanco1.Text)
                End If
                If txtBanco8.Visible Then
                    txtBanco8.Text = UCase(txtBanco1.Text)
                End If
                If txtBanco9.Visible Then
                    txtBanco9.Text = UCase(txtBanco1.Text)
                End If
                If txtBanco10.Visible Then
                    txtBanco10.Text = UCase(txtBanco1.Text)
                End If
                If txtBanco11.Visible Then
                    txtBanco11.Text = UCase(txtBanco1.Text)
                End If
                If txtBanco12.Visible Then
                    txtBanco12.Text = UCase(txtBanco1.Text)
                End If
            End If
            PreencheTxtBanco = True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function
#End Region

#Region "PreencheTxtChequeBoleto"
    ''' <summary>
    ''' Setting Handled to False leaves the Enter key to the form's normal key handling after the
    ''' fill. Any exception raised here is swallowed without a message or log entry.
    ''' </summary>
    Private Sub txtCheque1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCheque1.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                PreencheTxtChequeBoleto()
                e.Handled = False
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Numbers the visible rows consecutively from the first: row n gets the converted first value
    ''' plus n - 1. For example "1500" gives row 2 "1501" and row 12 "1511". The offset is tied to
    ''' the row, not to how many rows are visible, so with row 3 hidden, row 4 still gets "1503".
    ''' Unlike the other fill routines, this one does not set RotinaErro, and it reports failure
    ''' with a plain MsgBox instead of the UsarCLS logging.
    ''' </summary>
    Private Function PreencheTxtChequeBoleto() As Boolean
        PreencheTxtChequeBoleto = False
        Try
            If Not txtCheque1.Text = "" Then
                If txtCheque2.Visible Then
                    ' CDblMister is applied again to txtCheque1 for every row, and the Double sum
                    ' is converted to text implicitly by the assignment.
                    txtCheque2.Text = CDblMister(txtCheque1.Text) + 1
                End If
                If txtCheque3.Visible Then
                    txtCheque3.Text = CDblMister(txtCheque1.Text) + 2
                End If
                If txtCheque4.Visible Then
                    txtCheque4.Text = CDblMister(txtCheque1.Text) + 3
                End If
                If txtCheque5.Visible Then
                    txtCheque5.Text = CDblMister(txtCheque1.Text) + 4
                End If
                If txtCheque6.Visible Then
                    txtCheque6.Text = CDblMister(txtCheque1.Text) + 5
                End If
                If txtCheque7.Visible Then
                    txtCheque7.Text = CDblMister(txtCheque1.Text) + 6
                End If
                If txtCheque8.Visible Then
                    txtCheque8.Text = CDblMister(txtCheque1.Text) + 7
                End If
                If txtCheque9.Visible Then
                    txtCheque9.Text = CDblMister(txtCheque1.Text) + 8
                End If
                If txtCheque10.Visible Then
                    txtCheque10.Text = CDblMister(txtCheque1.Text) + 9
                End If
                If txtCheque11.Visible Then
                    txtCheque11.Text = CDblMister(txtCheque1.Text) + 10
                End If
                If txtCheque12.Visible Then
                    txtCheque12.Text = CDblMister(txtCheque1.Text) + 11
                End If
            End If
            PreencheTxtChequeBoleto = True
        Catch ex As Exception
            PreencheTxtChequeBoleto = False
            MsgBox(ex.Message)
        End Try
    End Function
#End Region

#Region "PreencheTxtTelefone"
    ''' <summary>
    ''' Same Enter handling as the cheque box: the fill runs, the key is not marked handled, and
    ''' exceptions are silently ignored.
    ''' </summary>
    Private Sub txtTelefone1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtTelefone1.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                PreencheTxtTelefone()
                e.Handled = False
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Copies the phone text unchanged, without the upper-casing used by the bank and name fills.
    ''' An empty first box copies nothing and the function still returns True.
    ''' </summary>
    Private Function PreencheTxtTelefone() As Boolean
        PreencheTxtTelefone = False
        UsarCLS.RotinaErro = "PreencheTxtTelefone"
        Try
            If Not txtTelefone1.Text = "" Then
                If txtTelefone2.Visible Then
                    txtTelefone2.Text = txtTelefone1.Text
                End If
                If txtTelefone3.Visible Then
                    txtTelefone3.Text = txtTelefone1.Text
                End If
                If txtTelefone4.Visible Then
                    txtTelefone4.Text = txtTelefone1.Text
                End If
                If txtTelefone5.Visible Then
                    txtTelefone5.Text = txtTelefone1.Text
                End If
                If txtTelefone6.Visible Then
                    txtTelefone6.Text = txtTelefone1.Text
                End If
                If txtTelefone7.Visible Then
                    txtTelefone7.Text = txtTelefone1.Text
                End If
                If txtTelefone8.Visible Then
                    txtTelefone8.Text = txtTelefone1.Text
                End If
                If txtTelefone9.Visible Then
                    txtTelefone9.Text = txtTelefone1.Text
                End If
                If txtTelefone10.Visible Then
                    txtTelefone10.Text = txtTelefone1.Text
                End If
                If txtTelefone11.Visible Then
                    txtTelefone11.Text = txtTelefone1.Text
                End If
                If txtTelefone12.Visible Then
                    txtTelefone12.Text = txtTelefone1.Text
                End If
            End If
            PreencheTxtTelefone = True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function
#End Region

#Region "PreencheTxtNome"
    ''' <summary>
    ''' Enter in the first name box either fills the other name boxes or, when the second row's date
    ''' box is hidden, finishes the installment entry.
    ''' </summary>
    Private Sub txtNome1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtNome1.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                PreencheTxtNome()
                e.Handled = False
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Upper-cases the first name into each visible name box. Returns False if an exception is
    ''' caught and logged, and also on the finishing path below.
    ''' </summary>
    Private Function PreencheTxtNome() As Boolean
        PreencheTxtNome = False
        UsarCLS.RotinaErro = "PreencheTxtNome"
        Try
            If Not txtNome1.Text = "" Then
                ' A hidden txtData2 makes Enter in the name box finish instead of copying. The
                ' early exit skips the True assignment, so this path returns False even though
                ' FinalizaParcelamento may already have closed the form.
                If txtData2.Visible = False Then
                    FinalizaParcelamento()
                    Exit Function
                End If
                If txtNome2.Visible Then
                    txtNome2.Text = UCase(txtNome1.Text)
                End If
                If txtNome3.Visible Then
                    txtNome3.Text = UCase(txtNome1.Text)
                End If
                If txtNome4.Visible Then
                    txtNome4.Text = UCase(txtNome1.Text)
                End If
                If txtNome5.Visible Then
                    txtNome5.Text = UCase(txtNome1.Text)
                End If
                If txtNome6.Visible Then
                    txtNome6.Text = UCase(txtNome1.Text)
                End If
                If txtNome7.Visible Then
                    txtNome7.Text = UCase(txtNome1.Text)
                End If
                If txtNome8.Visible Then
                    txtNome8.Text = UCase(txtNome1.Text)
                End If
                If txtNome9.Visible Then
                    txtNome9.Text = UCase(txtNome1.Text)
                End If
                If txtNome10.Visible Then
                    txtNome10.Text = UCase(txtNome1.Text)
                End If
                If txtNome11.Visible Then
                    txtNome11.Text = UCase(txtNome1.Text)
                End If
                If txtNome12.Visible Then
                    txtNome12.Text = UCase(txtNome1.Text)
                End If
            End If
            PreencheTxtNome = True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function
#End Region

#Region "Verifica Parcelamento"
    ''' <summary>
    ''' Runs the checks in a fixed order and stops at the first failure. It then returns False and
    ''' leaves the form open so the rows can be corrected. Once both checks pass, the form closes
    ''' whether storing succeeds or not.
    ''' </summary>
    Private Function FinalizaParcelamento() As Boolean
        FinalizaParcelamento = False
        UsarCLS.RotinaErro = "FinalizaParcelamento"
        Try
            If Not VerificaCamposObrigatorio() Then
                FinalizaParcelamento = False
                Exit Function
            End If
            If Not VerificaSomatoriaTotalParcelas() Then
                FinalizaParcelamento = False
                Exit Function
            End If
            ' If storing succeeds, ParcelasPreenchidas becomes True. If it fails,
            ' ChequeArrayDeleta runs and the flag is set to False. The function's own return value
            ' stays False on both closing paths, so the flag is what records the result.
            If ArmazenaValoresParcela() Then
                ParcelasPreenchidas = True
                Me.Close()
            Else
                ChequeArrayDeleta()
                ParcelasPreenchidas = False
                Me.Close()
            End If
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function
#End Region

End Class
