' Splits the amount typed in txtValorAssinada across QtdeClientes customer rows, up to twelve, on
' a DevExpress form. On load, PageLoad clears every row, sets up the search and store controls,
' sizes the form, shows one row per customer and then runs DividiValores, which hands the split to
' PreencheTxtValores. If any step returns False, the form closes. The split works through shared
' fields declared outside this file (QtdeClientes, Contador, ValorParcela, CentavosTotalConta,
' RotinaErro), so QtdeClientes and the amount must be set before the form loads. ESC or
' PowerButtonFim asks before closing, and F2 or PowerButtonGaveta runs FinalizaParcelamento.
Imports FuncoesDados.UsarCLS

Partial Public Class FRM_Divide_Assinada
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Closes the form at once when PageLoad reports failure; exceptions here are swallowed, so
    ''' nothing else is reported from this handler.
    ''' </summary>
    Private Sub FRM_Faturamento_Pagamento_Parcelas_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            If PageLoad() = False Then
                Me.Close()
                Exit Sub
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Returns False unless every setup step succeeds; the early assignment means an exception or
    ''' an Exit Function leaves the result False, which closes the form.
    ''' </summary>
    Private Function PageLoad() As Boolean
        PageLoad = False
        ' RotinaErro is set to this routine's name before any step that can fail, so it names the
        ' routine whose catch block reports the error.
        RotinaErro = "PageLoad"
        Try
            ' Clears all twelve rows, search and value boxes included, before anything is filled
            ' in.
            LimpaCampos()

            ' Resets the shared JaPediuAcessoBloqueio flag each time the form opens, so its value
            ' from an earlier use of the form is not carried over.
            JaPediuAcessoBloqueio = False

            ' The configured default becomes the search-mode index, so the configuration value
            ' must be a valid item index of cbPesquisa.
            cbPesquisa.SelectedIndex = Config_Vendas_Busca_Padrao_Pedura

            ' The store selector is shown only when the configuration enables store-based customer
            ' search; otherwise it stays hidden and no query is run.
            If Config_Controle_Usar_Busca_Cliente_Loja = False Then
                cbLoja.Visible = False
                lblLoja.Visible = False
            Else
                cbLoja.Visible = True
                lblLoja.Visible = True
                ' Loads the distinct Loja values from Clientes, sorted; if loading fails a message
                ' is shown and PageLoad returns False, so the form closes.
                If PreencheComboBox(cbLoja, "SELECT DISTINCT(Loja) FROM [Clientes] ORDER BY [Loja]", "Loja", "Loja") = False Then
                    MontaMsgBox("Erro ao carregar as lojas!", vbYesNoCancel, paf_nome)
                    Exit Function
                End If

                ' ConfigLoja is put into the combo only when the query returned at least one
                ' store.
                If cbLoja.Items.Count > 0 Then
                    cbLoja.SelectedText = ConfigLoja
                End If
            End If

            ' Layout comes before the split: the height and the visible rows both depend on
            ' QtdeClientes.
            If RedimensionaTela() = False Then
                PageLoad = False
                Exit Function
            End If

            If TxtBoxVisivel() = False Then
                PageLoad = False
                Exit Function
            End If

            ' The split runs last; a failure here also closes the form.
            If DividiValores() = False Then
                PageLoad = False
                Exit Function
            End If

            PageLoad = True
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Only ESC and F2 are acted on and every other key passes through untouched; F2 does the same
    ''' as PowerButtonGaveta, and ESC does the same as PowerButtonFim.
    ''' </summary>
    Private Sub FRM_Faturamento_Pagamento_Parcelas_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            If e.KeyCode = 27 Then 'Se apertou o ESC
                FechaTela()
                ' Handled stays False, so the key is not marked as consumed after the action runs.
                e.Handled = False
                Exit Sub
            ElseIf e.KeyCode = 113 Then 'Se apertou o F2
                FinalizaParcelamento()
                e.Handled = False
                Exit Sub
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Same action as F2.
    ''' </summary>
    Private Sub PowerButtonGaveta_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PowerButtonGaveta.Click
        Try

            FinalizaParcelamento()

        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Same action as ESC; the user is still asked before the form closes.
    ''' </summary>
    Private Sub PowerButtonFim_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PowerButtonFim.Click
        Try

            FechaTela()

        Catch ex As Exception

        End Try
    End Sub

    Private Sub FechaTela()
        Try

            ' The reply is converted with CDblMister and compared with vbYes; only on that match
            ' is FiadoArrayDeleta called and the form closed, so the shared array is kept while
            ' the form stays open.
            If CDblMister(MontaMsgBox("Encerrar essa tela?", vbRetryCancel, paf_nome)) = vbYes Then
                FiadoArrayDeleta()
                Me.Close()
            End If

        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Passes True to every row so the search and value boxes are emptied too, giving a blank form
    ''' before the rows are shown.
    ''' </summary>
    Private Sub LimpaCampos()
        RotinaErro = "LimpaCampos"
        Try
            LimpaCampos1(True)
            LimpaCampos2(True)
            LimpaCampos3(True)
            LimpaCampos4(True)
            LimpaCampos5(True)
            LimpaCampos6(True)
            LimpaCampos7(True)
            LimpaCampos8(True)
            LimpaCampos9(True)
            LimpaCampos10(True)
            LimpaCampos11(True)
            LimpaCampos12(True)

        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' With LimparBusca False, only the looked-up customer details are cleared (name, limit,
    ''' balance, allowed, phone, code, blocked, store), and the typed search and value are kept.
    ''' </summary>
    Private Sub LimpaCampos1(ByVal LimparBusca As Boolean)
        Try
            If LimparBusca = True Then
                txtBusca1.Text = ""
                txtValor1.Text = ""
            End If
            txtNome1.Text = ""
            txtLimite1.Text = ""
            txtSaldo1.Text = ""
            txtPermitido1.Text = ""
            txtTelefone1.Text = ""
            txtCodigo1.Text = ""
            chkBloqueado1.Checked = False
            txtLoja1.Text = ""
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Rows 2 to 12 repeat the row 1 routine on their own numbered controls; a new field added to a
    ''' row must be added to all twelve routines.
    ''' </summary>
    Private Sub LimpaCampos2(ByVal LimparBusca As Boolean)
        Try
            If LimparBusca = True Then
                txtBusca2.Text = ""
                txtValor2.Text = ""
            End If
            txtNome2.Text = ""
            txtLimite2.Text = ""
            txtSaldo2.Text = ""
            txtPermitido2.Text = ""
            txtTelefone2.Text = ""
            txtCodigo2.Text = ""
            chkBloqueado2.Checked = False
            txtLoja2.Text = ""
        Catch ex As Exception

        End Try
    End Sub
    Private Sub LimpaCampos3(ByVal LimparBusca As Boolean)
        Try
            If LimparBusca = True Then
                txtBusca3.Text = ""
                txtValor3.Text = ""
            End If
            txtNome3.Text = ""
            txtLimite3.Text = ""
            txtSaldo3.Text = ""
            txtPermitido3.Text = ""
            txtTelefone3.Text = ""
            txtCodigo3.Text = ""
            chkBloqueado3.Checked = False
            txtLoja3.Text = ""
        Catch ex As Exception

        End Try
    End Sub
    Private Sub LimpaCampos4(ByVal LimparBusca As Boolean)
        Try
            If LimparBusca = True Then
                txtBusca4.Text = ""
                txtValor4.Text = ""
            End If
            txtNome4.Text = ""
            txtLimite4.Text = ""
            txtSaldo4.Text = ""
            txtPermitido4.Text = ""
            txtTelefone4.Text = ""
            txtCodigo4.Text = ""
            chkBloqueado4.Checked = False
            txtLoja4.Text = ""
        Catch ex As Exception

        End Try
    End Sub
    Private Sub LimpaCampos5(ByVal LimparBusca As Boolean)
        Try
            If LimparBusca = True Then
                txtBusca5.Text = ""
                txtValor5.Text = ""
            End If
            txtNome5.Text = ""
            txtLimite5.Text = ""
            txtSaldo5.Text = ""
            txtPermitido5.Text = ""
            txtTelefone5.Text = ""
            txtCodigo5.Text = ""
            chkBloqueado5.Checked = False
            txtLoja5.Text = ""
        Catch ex As Exception

        End Try
    End Sub
    Private Sub LimpaCampos6(ByVal LimparBusca As Boolean)
        Try
            If LimparBusca = True Then
                txtBusca6.Text = ""
                txtValor6.Text = ""
            End If
            txtNome6.Text = ""
            txtLimite6.Text = ""
            txtSaldo6.Text = ""
            txtPermitido6.Text = ""
            txtTelefone6.Text = ""
            txtCodigo6.Text = ""
            chkBloqueado6.Checked = False
            txtLoja6.Text = ""
        Catch ex As Exception

        End Try
    End Sub
    Private Sub LimpaCampos7(ByVal LimparBusca As Boolean)
        Try
            If LimparBusca = True Then
                txtBusca7.Text = ""
                txtValor7.Text = ""
            End If
            txtNome7.Text = ""
            txtLimite7.Text = ""
            txtSaldo7.Text = ""
            txtPermitido7.Text = ""
            txtTelefone7.Text = ""
            txtCodigo7.Text = ""
            chkBloqueado7.Checked = False
            txtLoja7.Text = ""
        Catch ex As Exception

        End Try
    End Sub
    Private Sub LimpaCampos8(ByVal LimparBusca As Boolean)
        Try
            If LimparBusca = True Then
                txtBusca8.Text = ""
                txtValor8.Text = ""
            End If
            txtNome8.Text = ""
            txtLimite8.Text = ""
            txtSaldo8.Text = ""
            txtPermitido8.Text = ""
            txtTelefone8.Text = ""
            txtCodigo8.Text = ""
            chkBloqueado8.Checked = False
            txtLoja8.Text = ""
        Catch ex As Exception

        End Try
    End Sub
    Private Sub LimpaCampos9(ByVal LimparBusca As Boolean)
        Try
            If LimparBusca = True Then
                txtBusca9.Text = ""
                txtValor9.Text = ""
            End If
            txtNome9.Text = ""
            txtLimite9.Text = ""
            txtSaldo9.Text = ""
            txtPermitido9.Text = ""
            txtTelefone9.Text = ""
            txtCodigo9.Text = ""
            chkBloqueado9.Checked = False
            txtLoja9.Text = ""
        Catch ex As Exception

        End Try
    End Sub
    Private Sub LimpaCampos10(ByVal LimparBusca As Boolean)
        Try
            If LimparBusca = True Then
                txtBusca10.Text = ""
                txtValor10.Text = ""
            End If
            txtNome10.Text = ""
            txtLimite10.Text = ""
            txtSaldo10.Text = ""
            txtPermitido10.Text = ""
            txtTelefone10.Text = ""
            txtCodigo10.Text = ""
            chkBloqueado10.Checked = False
            txtLoja10.Text = ""
        Catch ex As Exception

        End Try
    End Sub
    Private Sub LimpaCampos11(ByVal LimparBusca As Boolean)
        Try
            If LimparBusca = True Then
                txtBusca11.Text = ""
                txtValor11.Text = ""
            End If
            txtNome11.Text = ""
            txtLimite11.Text = ""
            txtSaldo11.Text = ""
            txtPermitido11.Text = ""
            txtTelefone11.Text = ""
            txtCodigo11.Text = ""
            chkBloqueado11.Checked = False
            txtLoja11.Text = ""
        Catch ex As Exception

        End Try
    End Sub
    Private Sub LimpaCampos12(ByVal LimparBusca As Boolean)
        Try
            If LimparBusca = True Then
                txtBusca12.Text = ""
                txtValor12.Text = ""
            End If
            txtNome12.Text = ""
            txtLimite12.Text = ""
            txtSaldo12.Text = ""
            txtPermitido12.Text = ""
            txtTelefone12.Text = ""
            txtCodigo12.Text = ""
            chkBloqueado12.Checked = False
            txtLoja12.Text = ""
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Computes the form height from the customer count: a 192-pixel base plus 32 pixels for each
    ''' row after the first.
    ''' </summary>
    Private Function RedimensionaTela() As Boolean
        RedimensionaTela = False
        RotinaErro = "RedimensionaTela"
        Try
            Dim Altura, i As Integer
            Altura = 192
            If CDblMister(QtdeClientes) > 1 Then
                ' For example, QtdeClientes = 3 runs the loop for i = 2 and 3, giving 192 + 32 +
                ' 32 = 256; a count of 1 or less leaves the height at 192.
                For i = 2 To QtdeClientes
                    Altura = Altura + 32
                Next
            End If
            Me.Height = Altura

            RedimensionaTela = True
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Rows are only switched on, never hidden, and row 1 is not touched here; the phone, code,
    ''' store and blocked controls of each row are not made visible by this routine.
    ''' </summary>
    Private Function TxtBoxVisivel() As Boolean
        TxtBoxVisivel = False
        RotinaErro = "TxtBoxVisivel"
        Try
            'QtdeClientes informa a quantidade de parcelas

            If CDblMister(QtdeClientes) >= 2 Then
                ' The tests are cumulative: QtdeClientes = 4 runs the blocks for rows 2, 3 and 4,
                ' and skips all later ones.
                PowerButton2Parcela.Visible = True
                txtBusca2.Visible = True
                txtNome2.Visible = True
                txtLimite2.Visible = True
                txtSaldo2.Visible = True

                txtPermitido2.Visible = True
                txtValor2.Visible = True
            End If
            If CDblMister(QtdeClientes) >= 3 Then
                PowerButton3Parcela.Visible = True
                txtBusca3.Visible = True
                txtNome3.Visible = True
                txtLimite3.Visible = True
                txtSaldo3.Visible = True

                txtPermitido3.Visible = True
                txtValor3.Visible = True
            End If
            If CDblMister(QtdeClientes) >= 4 Then
                PowerButton4Parcela.Visible = True
                txtBusca4.Visible = True
                txtNome4.Visible = True
                txtLimite4.Visible = True
                txtSaldo4.Visible = True

                txtPermitido4.Visible = True
                txtValor4.Visible = True
            End If
            If CDblMister(QtdeClientes) >= 5 Then
                PowerButton5Parcela.Visible = True
                txtBusca5.Visible = True
                txtNome5.Visible = True
                txtLimite5.Visible = True
                txtSaldo5.Visible = True

                txtPermitido5.Visible = True
                txtValor5.Visible = True
            End If
            If CDblMister(QtdeClientes) >= 6 Then
                PowerButton6Parcela.Visible = True
                txtBusca6.Visible = True
                txtNome6.Visible = True
                txtLimite6.Visible = True
                txtSaldo6.Visible = True

                txtPermitido6.Visible = True
                txtValor6.Visible = True
            End If
            If CDblMister(QtdeClientes) >= 7 Then
                PowerButton7Parcela.Visible = True
                txtBusca7.Visible = True
                txtNome7.Visible = True
                txtLimite7.Visible = True
                txtSaldo7.Visible = True

                txtPermitido7.Visible = True
                txtValor7.Visible = True
            End If
            If CDblMister(QtdeClientes) >= 8 Then
                PowerButton8Parcela.Visible = True
                txtBusca8.Visible = True
                txtNome8.Visible = True
                txtLimite8.Visible = True
                txtSaldo8.Visible = True

                txtPermitido8.Visible = True
                txtValor8.Visible = True
            End If
            If CDblMister(QtdeClientes) >= 9 Then
                PowerButton9Parcela.Visible = True
                txtBusca9.Visible = True
                txtNome9.Visible = True
                txtLimite9.Visible = True
                txtSaldo9.Visible = True

                txtPermitido9.Visible = True
                txtValor9.Visible = True
            End If
            If CDblMister(QtdeClientes) >= 10 Then
                PowerButton10Parcela.Visible = True
                txtBusca10.Visible = True
                txtNome10.Visible = True
                txtLimite10.Visible = True
                txtSaldo10.Visible = True

                txtPermitido10.Visible = True
                txtValor10.Visible = True
            End If
            If CDblMister(QtdeClientes) >= 11 Then
                PowerButton11Parcela.Visible = True
                txtBusca11.Visible = True
                txtNome11.Visible = True
                txtLimite11.Visible = True
                txtSaldo11.Visible = True

                txtPermitido11.Visible = True
                txtValor11.Visible = True
            End If
            ' Twelve is the highest row, so any count above 12 shows the same rows as 12.
            If CDblMister(QtdeClientes) >= 12 Then
                PowerButton12Parcela.Visible = True
                txtBusca12.Visible = True
                txtNome12.Visible = True
                txtLimite12.Visible = True
                txtSaldo12.Visible = True

                txtPermitido12.Visible = True
                txtValor12.Visible = True
            End If

            TxtBoxVisivel = True
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Resets the three shared split fields so that a repeated DividiValores starts the count from
    ''' zero and not from an earlier result.
    ''' </summary>
    Private Sub LimpaValores()
        Try

            Contador = 0
            ValorParcela = ""
            CentavosTotalConta = ""

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Separates the cents from the whole part of the amount and finds a per-customer value for the
    ''' whole part, then calls PreencheTxtValores with Contador, ValorParcela and CentavosTotalConta
    ''' already set.
    ''' </summary>
    Private Function DividiValores() As Boolean
        DividiValores = False
        RotinaErro = "DividiValores"
        Try

            ' Must run first: the loop below only increments Contador, so a leftover count would
            ' skew the result.
            LimpaValores()

            ''Exemplo: ValorTotalConta = 1000 | QtdeClientes = 3

            CentavosTotalConta = CDblMister(txtValorAssinada.Text) - CDblMister(Int(txtValorAssinada.Text))

            'Contador --> 0...

            Dim ValorTotalContaSemCentavo As String
            ' Int keeps the whole part, so 308,75 gives 308 here and 0,75 in CentavosTotalConta;
            ' the local is a String, so each later use converts it again through CDblMister.
            ValorTotalContaSemCentavo = CDblMister(Int(txtValorAssinada.Text))

            'ValorTotalContaSemCentavo = $ 308,00...

Foradolaco:

            ' Divides the current whole amount by the customer count; for 308 with 2 customers
            ' this gives 154, and 154 × 2 equals 308, so the loop ends with Contador still 0.
            ValorParcela = (CDblMister(ValorTotalContaSemCentavo) / CDblMister(QtdeClientes))

            'ValorParcela = r$ 308,00 \ 2

            'ValorParcela = R$ 154,00 * 2 == 308,00...

            If (CDblMister(ValorParcela) * CDblMister(QtdeClientes)) <> CDblMister(ValorTotalContaSemCentavo) Then

                ' Each time the product does not equal the whole amount, one unit is taken off the
                ' amount and counted in Contador, and the division is tried again; Contador
                ' therefore ends as the number of units removed.
                Contador = Contador + 1

                'Contador agora = 1...

                ValorTotalContaSemCentavo = CDblMister(ValorTotalContaSemCentavo) - 1
                'ValorTotalContaSemCentavo = 308 - 1 --> 307

                GoTo Foradolaco

            End If

            ' A failure here shows a message and leaves DividiValores False, which makes PageLoad
            ' close the form.
            If PreencheTxtValores() = False Then
                FuncoesDados.MontaMsgBox("Erro ao carregar os valores!", vbAbortRetryIgnore, paf_nome)
                Exit Function
            End If

            ' True is reached only after the loop has settled and the value boxes have been filled
            ' without error.
            DividiValores = True
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Function

End Class
