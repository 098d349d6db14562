' Fills the customer rows of a form that splits one amount across up to twelve customers, and
' copies those rows into the shared ArrayFiado table. In each row, Enter in the search box runs
' AnalisaEnter, which checks the search text and then loads the customer through SelecionaRegistro
' or calls NovoCliente. F7 runs PesquisaCliente, which opens a search dialog and reads the
' selected customer back from UsarCLS. Enter in the value box of the last visible row calls
' FinalizaParcelamento. ArmazenaValoresParcela first clears the table with FiadoArrayDeleta, then
' copies rows 1 through QtdeClientes in order. UsarCLS.RotinaErro is shared state that names the
' routine in error reports.
Partial Public Class FRM_Divide_Assinada
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Verifica ao clicar no botão parcelar"

    ''' <summary>
    ''' Returns True only when every required row has been copied. It stops at the first row that
    ''' fails, so the rows before it stay filled in ArrayFiado and the later rows stay as
    ''' FiadoArrayDeleta left them. If CDbl cannot convert QtdeClientes, the exception goes to the
    ''' Catch and the result is False.
    ''' </summary>
    Private Function ArmazenaValoresParcela() As Boolean

        ' Starts as False so that both the Catch path and any early exit report failure unless the
        ' end of the Try is reached.
        Dim Retorno As Boolean = False

        ' Each called routine sets its own name here. After the first PreencheValoresCliente call
        ' this holds "PreencheValoresCliente", so the Catch below sets this routine's name again.
        UsarCLS.RotinaErro = "ArmazenaValoresParcela"

        ' FiadoArrayDeleta has to run before any row is copied. Otherwise, rows left over from an
        ' earlier, larger split would stay in the table when QtdeClientes is now smaller.
        Try

            'Deleta a array ou apaga qualquer informação
            FiadoArrayDeleta()

            'Inicio de Cliente 1
            If Not PreencheValoresCliente(txtCodigo1, txtTelefone1, txtNome1, txtSaldo1, txtValor1, txtLoja1, 1) Then
                ' Row 1 is copied without checking QtdeClientes, so it is stored even when the
                ' count is 0 or 1.
                Return False
            End If
            'Fim de Cliente 1


            'Inicio de Cliente 2
            If CDbl(QtdeClientes) >= 2 Then
                ' Each later block copies row N only when the count is at least N. For example,
                ' QtdeClientes = 3 runs the blocks for rows 2 and 3 and skips rows 4 to 12.
                If Not PreencheValoresCliente(txtCodigo2, txtTelefone2, txtNome2, txtSaldo2, txtValor2, txtLoja2, 2) Then
                    ' Returning here skips the remaining rows and leaves Retorno unused. The
                    ' result is False and the rows already copied stay in ArrayFiado.
                    Return False
                End If
            End If
            'Fim de Cliente 2


            'Inicio de Cliente 3
            If CDbl(QtdeClientes) >= 3 Then
                If Not PreencheValoresCliente(txtCodigo3, txtTelefone3, txtNome3, txtSaldo3, txtValor3, txtLoja3, 3) Then
                    Return False
                End If
            End If
            'Fim de Cliente 3


            'Inicio de Cliente 4
            If CDbl(QtdeClientes) >= 4 Then
                If Not PreencheValoresCliente(txtCodigo4, txtTelefone4, txtNome4, txtSaldo4, txtValor4, txtLoja4, 4) Then
                    Return False
                End If
            End If
            'Fim de Cliente 4


            'Inicio de Cliente 5
            If CDbl(QtdeClientes) >= 5 Then
                If Not PreencheValoresCliente(txtCodigo5, txtTelefone5, txtNome5, txtSaldo5, txtValor5, txtLoja5, 5) Then
                    Return False
                End If
            End If
            'Fim de Cliente 5


            'Inicio de Cliente 6
            If CDbl(QtdeClientes) >= 6 Then
                If Not PreencheValoresCliente(txtCodigo6, txtTelefone6, txtNome6, txtSaldo6, txtValor6, txtLoja6, 6) Then
                    Return False
                End If
            End If
            'Fim de Cliente 6


            'Inicio de Cliente 7
            If CDbl(QtdeClientes) >= 7 Then
                If Not PreencheValoresCliente(txtCodigo7, txtTelefone7, txtNome7, txtSaldo7, txtValor7, txtLoja7, 7) Then
                    Return False
                End If
            End If
            'Fim de Cliente 7


            'Inicio de Cliente 8
            If CDbl(QtdeClientes) >= 8 Then
                If Not PreencheValoresCliente(txtCodigo8, txtTelefone8, txtNome8, txtSaldo8, txtValor8, txtLoja8, 8) Then
                    Return False
                End If
            End If
            'Fim de Cliente 8


            'Inicio de Cliente 9
            If CDbl(QtdeClientes) >= 9 Then
                If Not PreencheValoresCliente(txtCodigo9, txtTelefone9, txtNome9, txtSaldo9, txtValor9, txtLoja9, 9) Then
                    Return False
                End If
            End If
            'Fim de Cliente 9


            'Inicio de Cliente 10
            If CDbl(QtdeClientes) >= 10 Then
                If Not PreencheValoresCliente(txtCodigo10, txtTelefone10, txtNome10, txtSaldo10, txtValor10, txtLoja10, 10) Then
                    Return False
                End If
            End If
            'Fim de Cliente 10


            'Inicio de Cliente 11
            If CDbl(QtdeClientes) >= 11 Then
                If Not PreencheValoresCliente(txtCodigo11, txtTelefone11, txtNome11, txtSaldo11, txtValor11, txtLoja11, 11) Then
                    Return False
                End If
            End If
            'Fim de Cliente 11


            'Inicio de Cliente 12
            If CDbl(QtdeClientes) >= 12 Then
                If Not PreencheValoresCliente(txtCodigo12, txtTelefone12, txtNome12, txtSaldo12, txtValor12, txtLoja12, 12) Then
                    Return False
                End If
            End If
            'Fim de Cliente 12

            Retorno = True

        Catch Ex As Exception
            UsarCLS.RotinaErro = "ArmazenaValoresParcela"
            ' Hands the exception text to the two UsarCLS error routines, the same pair that every
            ' reporting Catch in this file calls.
            UsarCLS.MontaMsgErro(Ex.Message, True)
            UsarCLS.MontaInsertErro(Ex.Message)
        End Try

        ' Reached after a full run or after the Catch. The early Return False statements inside
        ' the Try leave before this line.
        Return Retorno

    End Function

    ''' <summary>
    ''' Copies the six displayed values of one row into ArrayFiado(Posicao). The callers here pass
    ''' Posicao values from 1 to 12, matching the control suffix. The limit, permitted and blocked
    ''' fields that AnalisaEnter fills are not copied.
    ''' </summary>
    Private Function PreencheValoresCliente(ByVal txtCodigo As Label, _
    ByVal txtTelefone As Label, ByVal txtNome As TextBox, ByVal txtSaldo As TextBox, _
    ByVal txtValor As TextBox, ByVal txtLoja As Label, ByVal Posicao As Integer) As Boolean

        Dim Retorno As Boolean = False

        UsarCLS.RotinaErro = "PreencheValoresCliente"

        Try
            ' Posicao is used directly as the index, so the calls in this file never write slot 0.
            ArrayFiado(Posicao).Codigo = txtCodigo.Text
            ArrayFiado(Posicao).Telefone = txtTelefone.Text
            ArrayFiado(Posicao).Cliente = txtNome.Text
            ArrayFiado(Posicao).Saldo = txtSaldo.Text
            ArrayFiado(Posicao).Preco = txtValor.Text
            ArrayFiado(Posicao).Loja = txtLoja.Text
            ' Set only after all six assignments succeed. Any exception from an assignment skips
            ' this line, is reported below, and makes ArmazenaValoresParcela stop.
            Retorno = True
        Catch Ex As Exception
            UsarCLS.MontaMsgErro(Ex.Message, True)
            UsarCLS.MontaInsertErro(Ex.Message)
        End Try

        Return Retorno

    End Function

#End Region

#Region "Dispara PARCELA ao Pressionar ENTER"

    ''' <summary>
    ''' Enter in row 1's value box finishes the split only when row 2's name box is hidden, which
    ''' makes row 1 the last row in use. Otherwise the key does nothing here. Handled stays False,
    ''' so normal key processing continues, and any exception is swallowed without a report.
    ''' </summary>
    Private Sub txtValor1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtValor1.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                If Not txtNome2.Visible Then
                    FinalizaParcelamento()
                    e.Handled = False
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Same rule as row 1: Enter finishes only when the next row's name box is hidden.
    ''' </summary>
    Private Sub txtValor2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtValor2.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                If Not txtNome3.Visible Then
                    FinalizaParcelamento()
                    e.Handled = False
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub txtValor3_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtValor3.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                If Not txtNome4.Visible Then
                    FinalizaParcelamento()
                    e.Handled = False
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub txtValor4_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtValor4.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                If Not txtNome5.Visible Then
                    FinalizaParcelamento()
                    e.Handled = False
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub txtValor5_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtValor5.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                If Not txtNome6.Visible Then
                    FinalizaParcelamento()
                    e.Handled = False
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Row 6 finishes only when row 7 is hidden. The handlers for rows 2 to 11 all look one row
    ''' ahead in the same way.
    ''' </summary>
    Private Sub txtValor6_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtValor6.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                If Not txtNome7.Visible Then
                    FinalizaParcelamento()
                    e.Handled = False
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub txtValor7_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtValor7.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                If Not txtNome8.Visible Then
                    FinalizaParcelamento()
                    e.Handled = False
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub txtValor8_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtValor8.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                If Not txtNome9.Visible Then
                    FinalizaParcelamento()
                    e.Handled = False
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub txtValor9_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtValor9.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                If Not txtNome10.Visible Then
                    FinalizaParcelamento()
                    e.Handled = False
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub txtValor10_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtValor10.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                If Not txtNome11.Visible Then
                    FinalizaParcelamento()
                    e.Handled = False
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub txtValor11_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtValor11.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                If Not txtNome12.Visible Then
                    FinalizaParcelamento()
                    e.Handled = False
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Row 12 has no row after it, so Enter here always calls FinalizaParcelamento.
    ''' </summary>
    Private Sub txtValor12_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtValor12.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                FinalizaParcelamento()
                e.Handled = False
            End If
        Catch ex As Exception
        End Try
    End Sub

#End Region

#Region "Mudou o Forma de Pesquisa"

    ''' <summary>
    ''' Does nothing. The chosen search mode is read later from cbPesquisa.SelectedIndex when
    ''' AnalisaEnter or PesquisaCliente runs.
    ''' </summary>
    Private Sub cbPesquisa_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbPesquisa.SelectionChangeCommitted
        Try
        Catch ex As Exception
        End Try
    End Sub

#End Region

#Region "Pesquisa"
    ''' <summary>
    ''' Enter searches only while the row's name box is empty, so a row that already holds a
    ''' customer is not looked up again. F7 opens the search dialog whatever the row holds. In both
    ''' cases Handled stays False, and any exception is swallowed.
    ''' </summary>
    Private Sub txtBusca1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtBusca1.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                If txtNome1.Text = "" Then
                    ' All nine controls of row 1 are passed so that the shared routines can fill
                    ' this row without knowing its number.
                    AnalisaEnter(txtBusca1, txtCodigo1, txtTelefone1, txtNome1, chkBloqueado1, txtLimite1, txtSaldo1, txtPermitido1, txtLoja1)
                End If
                e.Handled = False
            ElseIf e.KeyCode = Keys.F7 Then
                ' Passes an empty code so the dialog opens with no starting code. The Boolean that
                ' PesquisaCliente returns is ignored.
                PesquisaCliente("", txtBusca1, txtCodigo1, txtTelefone1, txtNome1, chkBloqueado1, txtLimite1, txtSaldo1, txtPermitido1, txtLoja1)
                e.Handled = False
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Row 2 follows the same Enter and F7 pattern as row 1, using its own controls.
    ''' </summary>
    Private Sub txtBusca2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtBusca2.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                If txtNome2.Text = "" Then
                    AnalisaEnter(txtBusca2, txtCodigo2, txtTelefone2, txtNome2, chkBloqueado2, txtLimite2, txtSaldo2, txtPermitido2, txtLoja2)
                End If
                e.Handled = False
            ElseIf e.KeyCode = Keys.F7 Then
                PesquisaCliente("", txtBusca2, txtCodigo2, txtTelefone2, txtNome2, chkBloqueado2, txtLimite2, txtSaldo2, txtPermitido2, txtLoja2)
                e.Handled = False
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub txtBusca3_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtBusca3.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                If txtNome3.Text = "" Then
                    AnalisaEnter(txtBusca3, txtCodigo3, txtTelefone3, txtNome3, chkBloqueado3, txtLimite3, txtSaldo3, txtPermitido3, txtLoja3)
                End If
                e.Handled = False
            ElseIf e.KeyCode = Keys.F7 Then
                PesquisaCliente("", txtBusca3, txtCodigo3, txtTelefone3, txtNome3, chkBloqueado3, txtLimite3, txtSaldo3, txtPermitido3, txtLoja3)
                e.Handled = False
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub txtBusca4_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtBusca4.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                If txtNome4.Text = "" Then
                    AnalisaEnter(txtBusca4, txtCodigo4, txtTelefone4, txtNome4, chkBloqueado4, txtLimite4, txtSaldo4, txtPermitido4, txtLoja4)
                End If
                e.Handled = False
            ElseIf e.KeyCode = Keys.F7 Then
                PesquisaCliente("", txtBusca4, txtCodigo4, txtTelefone4, txtNome4, chkBloqueado4, txtLimite4, txtSaldo4, txtPermitido4, txtLoja4)
                e.Handled = False
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub txtBusca5_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtBusca5.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                If txtNome5.Text = "" Then
                    AnalisaEnter(txtBusca5, txtCodigo5, txtTelefone5, txtNome5, chkBloqueado5, txtLimite5, txtSaldo5, txtPermitido5, txtLoja5)
                End If
                e.Handled = False
            ElseIf e.KeyCode = Keys.F7 Then
                PesquisaCliente("", txtBusca5, txtCodigo5, txtTelefone5, txtNome5, chkBloqueado5, txtLimite5, txtSaldo5, txtPermitido5, txtLoja5)
                e.Handled = False
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub txtBusca6_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtBusca6.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                If txtNome6.Text = "" Then
                    AnalisaEnter(txtBusca6, txtCodigo6, txtTelefone6, txtNome6, chkBloqueado6, txtLimite6, txtSaldo6, txtPermitido6, txtLoja6)
                End If
                e.Handled = False
            ElseIf e.KeyCode = Keys.F7 Then
                PesquisaCliente("", txtBusca6, txtCodigo6, txtTelefone6, txtNome6, chkBloqueado6, txtLimite6, txtSaldo6, txtPermitido6, txtLoja6)
                e.Handled = False
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Row 7 follows the same pattern. Only the control suffix changes among rows 1 to 12.
    ''' </summary>
    Private Sub txtBusca7_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtBusca7.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                If txtNome7.Text = "" Then
                    AnalisaEnter(txtBusca7, txtCodigo7, txtTelefone7, txtNome7, chkBloqueado7, txtLimite7, txtSaldo7, txtPermitido7, txtLoja7)
                End If
                e.Handled = False
            ElseIf e.KeyCode = Keys.F7 Then
                PesquisaCliente("", txtBusca7, txtCodigo7, txtTelefone7, txtNome7, chkBloqueado7, txtLimite7, txtSaldo7, txtPermitido7, txtLoja7)
                e.Handled = False
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub txtBusca8_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtBusca8.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                If txtNome8.Text = "" Then
                    AnalisaEnter(txtBusca8, txtCodigo8, txtTelefone8, txtNome8, chkBloqueado8, txtLimite8, txtSaldo8, txtPermitido8, txtLoja8)
                End If
                e.Handled = False
            ElseIf e.KeyCode = Keys.F7 Then
                PesquisaCliente("", txtBusca8, txtCodigo8, txtTelefone8, txtNome8, chkBloqueado8, txtLimite8, txtSaldo8, txtPermitido8, txtLoja8)
                e.Handled = False
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub txtBusca9_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtBusca9.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                If txtNome9.Text = "" Then
                    AnalisaEnter(txtBusca9, txtCodigo9, txtTelefone9, txtNome9, chkBloqueado9, txtLimite9, txtSaldo9, txtPermitido9, txtLoja9)
                End If
                e.Handled = False
            ElseIf e.KeyCode = Keys.F7 Then
                PesquisaCliente("", txtBusca9, txtCodigo9, txtTelefone9, txtNome9, chkBloqueado9, txtLimite9, txtSaldo9, txtPermitido9, txtLoja9)
                e.Handled = False
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub txtBusca10_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtBusca10.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                If txtNome10.Text = "" Then
                    AnalisaEnter(txtBusca10, txtCodigo10, txtTelefone10, txtNome10, chkBloqueado10, txtLimite10, txtSaldo10, txtPermitido10, txtLoja10)
                End If
                e.Handled = False
            ElseIf e.KeyCode = Keys.F7 Then
                PesquisaCliente("", txtBusca10, txtCodigo10, txtTelefone10, txtNome10, chkBloqueado10, txtLimite10, txtSaldo10, txtPermitido10, txtLoja10)
                e.Handled = False
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub txtBusca11_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtBusca11.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                If txtNome11.Text = "" Then
                    AnalisaEnter(txtBusca11, txtCodigo11, txtTelefone11, txtNome11, chkBloqueado11, txtLimite11, txtSaldo11, txtPermitido11, txtLoja11)
                End If
                e.Handled = False
            ElseIf e.KeyCode = Keys.F7 Then
                PesquisaCliente("", txtBusca11, txtCodigo11, txtTelefone11, txtNome11, chkBloqueado11, txtLimite11, txtSaldo11, txtPermitido11, txtLoja11)
                e.Handled = False
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Row 12 follows the same pattern. It is the last search handler.
    ''' </summary>
    Private Sub txtBusca12_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtBusca12.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                If txtNome12.Text = "" Then
                    AnalisaEnter(txtBusca12, txtCodigo12, txtTelefone12, txtNome12, chkBloqueado12, txtLimite12, txtSaldo12, txtPermitido12, txtLoja12)
                End If
                e.Handled = False
            ElseIf e.KeyCode = Keys.F7 Then
                PesquisaCliente("", txtBusca12, txtCodigo12, txtTelefone12, txtNome12, chkBloqueado12, txtLimite12, txtSaldo12, txtPermitido12, txtLoja12)
                e.Handled = False
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Validates the search text of one row, then loads the customer into that row. When no record
    ''' is found, it hands the search box to NovoCliente. Empty text does nothing, and any exception
    ''' is swallowed.
    ''' </summary>
    Private Sub AnalisaEnter(ByVal txtBusca As TextBox, ByVal txtCodigo As Label, _
    ByVal txtTelefone As Label, ByVal txtNome As TextBox, ByVal chkBloqueado As CheckBox, _
    ByVal txtLimite As TextBox, ByVal txtSaldo As TextBox, ByVal txtPermitido As TextBox, _
    ByVal txtLoja As Label)

        Try
            If txtBusca.Text = "" Then Exit Try

            ' Search mode index 0 means search by code. Only this mode checks the text, and any
            ' other index goes straight to the name search.
            If cbPesquisa.SelectedIndex = 0 Then

                ' Rejects text that IsNumeric does not accept. For example, "12a" shows the
                ' message and returns focus to the box. Text such as "-5" passes IsNumeric and
                ' goes on to the length check.
                If Not IsNumeric(txtBusca.Text) Then
                    MontaMsgBox("Pesquisa por código apenas números são aceitos!", 2, UsarCLS.paf_nome)
                    txtBusca.Focus()
                    Exit Try
                Else

                    ' Limits the code to 8 characters. "12345678" passes, while "123456789", with
                    ' 9 characters, is rejected and the box gets focus again.
                    If txtBusca.Text.Length > 8 Then
                        MontaMsgBox("Pesquisa por código não serão aceitos mais que 8 caracteres!", 2, UsarCLS.paf_nome)
                        txtBusca.Focus()
                        Exit Try
                    End If

                End If

            End If

            Dim vCodigo As String
            Dim vNome As String
            ' Only one of the two search values is filled. Mode 0 sends the text as the code with
            ' an empty name, and any other mode sends it as the name with an empty code.
            If cbPesquisa.SelectedIndex = 0 Then
                vCodigo = txtBusca.Text
                vNome = ""
            Else
                vCodigo = ""
                vNome = txtBusca.Text
            End If

            ' A False result from SelecionaRegistro is the only case that calls NovoCliente. When
            ' the record is found, the row has already been filled and nothing more happens here.
            If SelecionaRegistro(vCodigo, vNome, txtBusca, txtCodigo, txtTelefone, txtNome, chkBloqueado, txtLimite, txtSaldo, txtPermitido, txtLoja) = False Then
                NovoCliente(txtBusca)
                Exit Try
            End If

        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Opens the customer search dialog modally and then reads the choice from
    ''' UsarCLS.ClienteNumeroCFG and ClienteLojaCFG, not from the dialog object. When the number is
    ''' empty, it returns True and changes nothing. Otherwise it loads that customer into the row by
    ''' code and returns the result of SelecionaRegistro.
    ''' </summary>
    Private Function PesquisaCliente(ByVal Codigo As String, ByVal txtBusca As TextBox, _
    ByVal txtCodigo As Label, ByVal txtTelefone As Label, ByVal txtNome As TextBox, _
    ByVal chkBloqueado As CheckBox, ByVal txtLimite As TextBox, ByVal txtSaldo As TextBox, _
    ByVal txtPermitido As TextBox, ByVal txtLoja As Label) As Boolean

        Dim Retorno As Boolean = False

        UsarCLS.RotinaErro = "PesquisaCliente"

        Try
            Dim frm As New FRM_Pagamento_Pesquisa_Cliente
            ' Passes the starting code and sets ProcuraCartaoArz to False before the dialog is
            ' shown, because ShowDialog blocks until the dialog closes.
            frm.CodigoInicioArz = Codigo
            frm.ProcuraCartaoArz = False
            ' The dialog's starting store comes from UsarCLS.ConfigLoja while cbLoja is hidden,
            ' and from the text in cbLoja when it is visible.
            If cbLoja.Visible = False Then
                frm.LojaInicioArz = UsarCLS.ConfigLoja
            Else
                frm.LojaInicioArz = cbLoja.Text
            End If
            frm.ShowDialog()
            ' A form shown with ShowDialog is not disposed when it closes, so it is released here.
            ' Its choice is read afterwards from UsarCLS, not from frm.
            frm.Dispose()

            ' An empty number counts as success with nothing loaded, so the row and the search box
            ' keep their current contents.
            If UsarCLS.ClienteNumeroCFG = "" Then
                Retorno = True
                Exit Try
            Else
                ' Switches the search mode to code, so that a later Enter in this row treats the
                ' number in the box as a code. Setting SelectedIndex in code does not raise
                ' SelectionChangeCommitted.
                cbPesquisa.SelectedIndex = 0
                txtBusca.Text = UsarCLS.ClienteNumeroCFG
                ' The store returned with the customer replaces the text of cbLoja, even when the
                ' combo is hidden.
                cbLoja.Text = UsarCLS.ClienteLojaCFG
                ' Processes pending window messages so the new search text and store are shown
                ' before the lookup runs.
                Application.DoEvents()
                ' Looks up the chosen number by code without the numeric and 8-character checks in
                ' AnalisaEnter. Unlike AnalisaEnter, a failed lookup here does not call
                ' NovoCliente and only returns False.
                If SelecionaRegistro(txtBusca.Text, "", txtBusca, txtCodigo, txtTelefone, txtNome, chkBloqueado, txtLimite, txtSaldo, txtPermitido, txtLoja) = False Then
                    Retorno = False
                    Exit Try
                Else
                    Retorno = True
                    Exit Try
                End If
            End If

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try

        ' Returns True for an empty selection or a successful load. It returns False for a failed
        ' lookup or an exception, which has already been reported.
        Return Retorno
    End Function
#End Region

End Class
