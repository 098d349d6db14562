' Lets the user split an account total (ValorTotalConta) across up to twelve card or ticket rows,
' each with a combo box of choices and a value box. On load, the fields are cleared and TipoTela
' chooses the card or ticket query and field names, stored in the shared Sqlinsert, NomeCampo and
' NomeCampo2. The form is then sized to NumeroLinhasVisivel rows, those rows' combos are filled
' from that query, and the total is divided among the rows. Any load step returning False closes
' the form. F2 or the drawer button validates, stores and closes; Escape or the end button asks
' for confirmation, clears the card or ticket arrays and closes.
Partial Public Class FRM_Pagamento_Varios_Cartoes_Tickets
    Inherits DevExpress.XtraEditors.XtraForm


#Region "Carrega"

    ''' <summary>
    ''' Runs the whole setup chain; a False result means some step failed, so the form is closed
    ''' before the user works on a partly built screen.
    ''' </summary>
    Private Sub FRM_Faturamento_Pagamento_Parcelas_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            If PageLoadFormulario() = False Then Me.Close() : Exit Sub
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Order matters: the screen builders must set Sqlinsert and the field names before
    ''' TxtBoxVisivel fills the combos, and the value boxes must be cleared before DividiValores
    ''' writes into them.
    ''' </summary>
    Private Function PageLoadFormulario() As Boolean

        PageLoadFormulario = False

        ' Records the running routine's name in UsarCLS before any step can fail.
        UsarCLS.RotinaErro = "PageLoadFormulario"

        Try

            Call LimpaCampos()

            ' With a TipoTela other than "Cartão" or "Ticket", neither builder runs and Sqlinsert
            ' keeps whatever value it already held.
            Select Case TipoTela

                Case "Cartão"

                    Call MontaTelaCartoes()

                Case "Ticket"

                    Call MontaTelaTickets()
            End Select

            ' Each step returns False on its own failure; the first one to fail stops the chain,
            ' and the Load handler then closes the form.
            If RedimensionaTela() = False Then PageLoadFormulario = False : Exit Function
            If TxtBoxVisivel() = False Then PageLoadFormulario = False : Exit Function
            If DividiValores() = False Then PageLoadFormulario = False : Exit Function

            PageLoadFormulario = True

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try

    End Function

#End Region

#Region "Monta Telas"

    ''' <summary>
    ''' Starts from an empty card array, then stores the card query and its code and name columns
    ''' for TxtBoxVisivel; unlike the ticket builder it leaves the form title and labels unchanged.
    ''' </summary>
    Private Sub MontaTelaCartoes()

        Try
            Call LimpaCartoes()
            'Montando Informações da Tela

            Sqlinsert = "Execute Pagamento_Seleciona_Cartoes_Credito " & Formata_Numerico_Dados(UsarCLS.ConfigLoja) & _
                        ",''"

            ' For every combo, NomeCampo is passed to PreencheComboBox as the last argument and
            ' NomeCampo2 as the one before it.
            NomeCampo = "Código Cartão"
            NomeCampo2 = "Nome Cartão"

        Catch ex As Exception
        End Try

    End Sub

#End Region

#Region "Limpa Telas"

    ''' <summary>
    ''' Wraps CartaoArrayDeleta so load, close and finalize all clear card data the same way.
    ''' </summary>
    Private Sub LimpaCartoes()
        Try
            Call CartaoArrayDeleta()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Same steps as the card builder, but it also retitles the form and relabels the row and total
    ''' captions for tickets.
    ''' </summary>
    Private Sub MontaTelaTickets()

        Try

            Me.Text = ":: Vários Tickets ::"
            lblTipoTela.Text = "Nome Ticket"
            lblTotal.Text = "Total em Tickets"

            Call LimpaTickets()

            'Montando Informações da Tela
            Sqlinsert = "Execute Pagamento_Seleciona_Tickets " & Formata_Numerico_Dados(UsarCLS.ConfigLoja) & _
                        ",''"
            NomeCampo = "Código Ticket"
            NomeCampo2 = "Nome Ticket"

        Catch ex As Exception
        End Try
    End Sub

    Private Sub LimpaTickets()
        Try
            Call TicketArrayDeleta()
        Catch ex As Exception
        End Try
    End Sub

#End Region

    ''' <summary>
    ''' Escape routes to the confirmed close and F2 to finalization; other keys pass through
    ''' untouched.
    ''' </summary>
    Private Sub FRM_Faturamento_Pagamento_Parcelas_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try

            'Fecha a Tela
            If e.KeyCode = Keys.Escape Then
                Call FechaTela()
                ' Handled stays False, so the key event is not marked as consumed.
                e.Handled = False
                Exit Sub
            End If


            If e.KeyCode = Keys.F2 Then
                Call FinalizaParcelamento()
                e.Handled = False
                Exit Sub
            End If

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The drawer button is the mouse path to the same finalization that F2 runs.
    ''' </summary>
    Private Sub PowerButtonGaveta_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PowerButtonGaveta.Click
        Try
            Call FinalizaParcelamento()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub PowerButtonFim_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PowerButtonFim.Click
        Try
            Call FechaTela()
        Catch ex As Exception
        End Try
    End Sub

#Region "Rotinas"

    ''' <summary>
    ''' Nothing is cleared or closed unless the user answers Yes; on Yes the array for the current
    ''' TipoTela is emptied before closing, so no partial rows remain.
    ''' </summary>
    Private Sub FechaTela()
        Try

            If MontaMsgBox("Encerrar essa tela?", 5, UsarCLS.paf_nome) = vbYes Then

                Select Case TipoTela

                    Case "Cartão"
                        Call LimpaCartoes()

                    Case "Ticket"
                        Call LimpaTickets()
                End Select

                Me.Close()
            End If

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Both total boxes start at the account total with two decimals, and all twelve combo and
    ''' value pairs are blanked, including rows that will stay hidden.
    ''' </summary>
    Private Sub LimpaCampos()

        UsarCLS.RotinaErro = "LimpaCampos"
        Try

            txtSomaTotal.Text = FormatNumber(ValorTotalConta, 2)
            txtTotal.Text = FormatNumber(ValorTotalConta, 2)

            txtValor1.Text = ""
            cbCartaoTicket1.Text = ""

            cbCartaoTicket2.Text = ""
            txtValor2.Text = ""

            cbCartaoTicket3.Text = ""
            txtValor3.Text = ""

            cbCartaoTicket4.Text = ""
            txtValor4.Text = ""

            cbCartaoTicket5.Text = ""
            txtValor5.Text = ""

            cbCartaoTicket6.Text = ""
            txtValor6.Text = ""

            cbCartaoTicket7.Text = ""
            txtValor7.Text = ""

            cbCartaoTicket8.Text = ""
            txtValor8.Text = ""

            cbCartaoTicket9.Text = ""
            txtValor9.Text = ""

            cbCartaoTicket10.Text = ""
            txtValor10.Text = ""

            cbCartaoTicket11.Text = ""
            txtValor11.Text = ""

            cbCartaoTicket12.Text = ""
            txtValor12.Text = ""

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try

    End Sub

#End Region

#Region " Redimenciona Tela "

    ''' <summary>
    ''' Height grows linearly with the number of visible rows: 144 pixels for the first row plus 32
    ''' for each extra row, so 4 rows give 144 + 3 × 32 = 240. Zero or one row leaves the base of
    ''' 144.
    ''' </summary>
    Private Function RedimensionaTela() As Boolean

        RedimensionaTela = False

        UsarCLS.RotinaErro = "RedimensionaTela"

        Try

            Dim intalturatela As Integer = 144
            Dim contadorLinha As Integer

            If NumeroLinhasVisivel > 1 Then

                For contadorLinha = 2 To NumeroLinhasVisivel

                    intalturatela = intalturatela + 32
                Next contadorLinha

            End If

            Me.Height = intalturatela
            Return True

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try

    End Function

#End Region

#Region " Mostra as Linhas Visiveis "

    ''' <summary>
    ''' Row 1 is always filled; rows 2 to 12 are shown and filled only when NumeroLinhasVisivel
    ''' reaches their number, so values above 12 show the same twelve rows. A failed combo fill
    ''' returns False at once, leaving later rows hidden.
    ''' </summary>
    Private Function TxtBoxVisivel() As Boolean

        TxtBoxVisivel = False

        UsarCLS.RotinaErro = "TxtBoxVisivel"

        Try

            'TextBox 1
            If PreencheComboBox(cbCartaoTicket1, Sqlinsert, NomeCampo2, NomeCampo) = False Then TxtBoxVisivel = False : Exit Function

            'Painel 2
            If CDblMister(NumeroLinhasVisivel) >= 2 Then

                ' Each block reveals its button and combo, fills the combo from the shared query,
                ' then reveals the value box, so a failed fill leaves that row's value box hidden.
                PowerButton2Parcela.Visible = True
                cbCartaoTicket2.Visible = True
                If PreencheComboBox(cbCartaoTicket2, Sqlinsert, NomeCampo2, NomeCampo) = False Then TxtBoxVisivel = False : Exit Function

                txtValor2.Visible = True

            End If

            'Painel 3
            If CDblMister(NumeroLinhasVisivel) >= 3 Then

                PowerButton3Parcela.Visible = True
                cbCartaoTicket3.Visible = True
                If PreencheComboBox(cbCartaoTicket3, Sqlinsert, NomeCampo2, NomeCampo) = False Then TxtBoxVisivel = False : Exit Function

                txtValor3.Visible = True

            End If

            'Painel 4
            If CDblMister(NumeroLinhasVisivel) >= 4 Then

                PowerButton4Parcela.Visible = True
                cbCartaoTicket4.Visible = True
                If PreencheComboBox(cbCartaoTicket4, Sqlinsert, NomeCampo2, NomeCampo) = False Then TxtBoxVisivel = False : Exit Function

                txtValor4.Visible = True

            End If

            'Painel 5
            If CDblMister(NumeroLinhasVisivel) >= 5 Then

                PowerButton5Parcela.Visible = True
                cbCartaoTicket5.Visible = True
                If PreencheComboBox(cbCartaoTicket5, Sqlinsert, NomeCampo2, NomeCampo) = False Then TxtBoxVisivel = False : Exit Function

                txtValor5.Visible = True

            End If

            'Painel 6
            If CDblMister(NumeroLinhasVisivel) >= 6 Then

                PowerButton6Parcela.Visible = True
                cbCartaoTicket6.Visible = True
                If PreencheComboBox(cbCartaoTicket6, Sqlinsert, NomeCampo2, NomeCampo) = False Then TxtBoxVisivel = False : Exit Function

                txtValor6.Visible = True

            End If

            'Painel 7
            If CDblMister(NumeroLinhasVisivel) >= 7 Then

                PowerButton7Parcela.Visible = True
                cbCartaoTicket7.Visible = True
                If PreencheComboBox(cbCartaoTicket7, Sqlinsert, NomeCampo2, NomeCampo) = False Then TxtBoxVisivel = False : Exit Function

                txtValor7.Visible = True

            End If

            'Painel 8
            If CDblMister(NumeroLinhasVisivel) >= 8 Then

                PowerButton8Parcela.Visible = True
                cbCartaoTicket8.Visible = True
                If PreencheComboBox(cbCartaoTicket8, Sqlinsert, NomeCampo2, NomeCampo) = False Then TxtBoxVisivel = False : Exit Function

                txtValor8.Visible = True

            End If

            'Painel 9
            If CDblMister(NumeroLinhasVisivel) >= 9 Then

                PowerButton9Parcela.Visible = True
                cbCartaoTicket9.Visible = True
                If PreencheComboBox(cbCartaoTicket9, Sqlinsert, NomeCampo2, NomeCampo) = False Then TxtBoxVisivel = False : Exit Function

                txtValor9.Visible = True

            End If

            'Painel 10
            If CDblMister(NumeroLinhasVisivel) >= 10 Then

                PowerButton10Parcela.Visible = True
                cbCartaoTicket10.Visible = True
                If PreencheComboBox(cbCartaoTicket10, Sqlinsert, NomeCampo2, NomeCampo) = False Then TxtBoxVisivel = False : Exit Function

                txtValor10.Visible = True

            End If

            'Painel 11
            If CDblMister(NumeroLinhasVisivel) >= 11 Then

                PowerButton11Parcela.Visible = True
                cbCartaoTicket11.Visible = True
                If PreencheComboBox(cbCartaoTicket11, Sqlinsert, NomeCampo2, NomeCampo) = False Then TxtBoxVisivel = False : Exit Function

                txtValor11.Visible = True

            End If

            'Painel 12
            If CDblMister(NumeroLinhasVisivel) >= 12 Then

                PowerButton12Parcela.Visible = True
                cbCartaoTicket12.Visible = True
                If PreencheComboBox(cbCartaoTicket12, Sqlinsert, NomeCampo2, NomeCampo) = False Then TxtBoxVisivel = False : Exit Function

                txtValor12.Visible = True

            End If


            ' Reached only when every visible row's combo was filled successfully.
            TxtBoxVisivel = True

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try

    End Function
#End Region

#Region " Divide os Valores da parcela "

    ''' <summary>
    ''' Splits the whole-unit part of the total into equal parcels with at most two decimals,
    ''' putting the cents and any whole units that would not divide evenly into row 1.
    ''' </summary>
    Private Function DividiValores() As Boolean

        DividiValores = False

        UsarCLS.RotinaErro = "DividiValores"

        Try

            ' Resets shared state so a previous run's parcel, cents or count cannot carry into
            ' this split.
            ValorParcela = ""
            CentavosValorTotalPedido = ""
            Contador = 0


            ' Keeps only the fractional cents; for example, 100.50 gives 0.50 here and leaves 100
            ' as the base to divide.
            CentavosValorTotalPedido = CDbl(ValorTotalConta) - CDbl(Int(ValorTotalConta))

            Dim ValorTotalPedido As String = CDbl(Int(ValorTotalConta))

            Do

                ' Tries an equal two-decimal parcel; the loop then lowers the base by one unit at
                ' a time until parcel times rows equals the base exactly.
                ValorParcela = Math.Round(ValorTotalPedido / CDbl(NumeroLinhasVisivel), 2)

                If CDbl(ValorParcela) * CDbl(NumeroLinhasVisivel) = CDbl(ValorTotalPedido) Then

                    Exit Do

                End If

                Contador = Contador + 1
                ' Contador counts the units removed. Example: base 100 over 3 rows gives 33.33 × 3
                ' = 99.99, which does not match; base 99 gives 33 × 3 = 99, so ValorParcela is 33
                ' and Contador is 1. With one row the first pass matches and Contador stays 0.
                ValorTotalPedido = CDbl(ValorTotalPedido) - 1

            Loop

            ' Shows an error and returns False, which ends the load chain and closes the form.
            If PreencheTxtValores() = False Then MontaMsgBox("Erro ao carregar os valores!", 2, UsarCLS.paf_nome) : Exit Function

            DividiValores = True

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try

    End Function

#End Region

#Region " Preenche Txt Valores "

    ''' <summary>
    ''' Writes the equal parcel into every visible row, then adds the cents and Contador to row 1 so
    ''' the rows sum to the total.
    ''' </summary>
    Private Function PreencheTxtValores() As Boolean

        PreencheTxtValores = False

        UsarCLS.RotinaErro = "PreencheTxtValores"

        Try

            txtValor1.Text = CDbl(ValorParcela)

            If CDbl(NumeroLinhasVisivel) >= 2 Then

                ' Each row copies the row above it, so every visible row carries the same
                ' ValorParcela formatted to two decimals.
                txtValor2.Text = FormatNumber(txtValor1.Text, 2)

            End If

            If CDbl(NumeroLinhasVisivel) >= 3 Then

                txtValor3.Text = FormatNumber(txtValor2.Text, 2)

            End If

            If CDbl(NumeroLinhasVisivel) >= 4 Then

                txtValor4.Text = FormatNumber(txtValor3.Text, 2)

            End If

            If CDbl(NumeroLinhasVisivel) >= 5 Then

                txtValor5.Text = FormatNumber(txtValor4.Text, 2)

            End If

            If CDbl(NumeroLinhasVisivel) >= 6 Then

                txtValor6.Text = FormatNumber(txtValor5.Text, 2)

            End If

            If CDbl(NumeroLinhasVisivel) >= 7 Then

                txtValor7.Text = FormatNumber(txtValor6.Text, 2)

            End If

            If CDbl(NumeroLinhasVisivel) >= 8 Then

                txtValor8.Text = FormatNumber(txtValor7.Text, 2)

            End If

            If CDbl(NumeroLinhasVisivel) >= 9 Then

                txtValor9.Text = FormatNumber(txtValor8.Text, 2)

            End If

            If CDbl(NumeroLinhasVisivel) >= 10 Then

                txtValor10.Text = FormatNumber(txtValor9.Text, 2)

            End If

            If CDbl(NumeroLinhasVisivel) >= 11 Then

                txtValor11.Text = FormatNumber(txtValor10.Text, 2)

            End If

            If CDbl(NumeroLinhasVisivel) >= 12 Then

                txtValor12.Text = FormatNumber(txtValor11.Text, 2)

            End If

            ' Must run after the copies. Row 1 becomes parcel + cents + removed units, so for
            ' 100.50 over 3 rows it is 33 + 0.50 + 1 = 34.50, and 34.50 + 33.00 + 33.00 = 100.50.
            ' Moving this line earlier would push the remainder into every row.
            txtValor1.Text = FormatNumber(CDbl(ValorParcela) + CDbl(CentavosValorTotalPedido) + Contador, 2)

            PreencheTxtValores = True

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try

    End Function

#End Region

#Region " Finaliza a Tela "

    ''' <summary>
    ''' The required-field check and the sum check must both pass before anything is stored; if
    ''' either fails, the method returns False without closing the form.
    ''' </summary>
    Private Function FinalizaParcelamento() As Boolean

        FinalizaParcelamento = False

        UsarCLS.RotinaErro = "FinalizaParcelamento"

        Try

            If VerificaCamposObrigatorio() = False Then FinalizaParcelamento = False : Exit Function

            If VerificaSomatoriaTotalParcelas() = False Then FinalizaParcelamento = False : Exit Function

            ' The form closes whether or not storing succeeds; on failure the array for the
            ' current type is cleared first, so no partial set of rows is kept.
            If ArmazenaValoresParcela() = True Then

                Me.Close()

            Else

                ' Any TipoTela other than "Cartão" clears the ticket array.
                If TipoTela = "Cartão" Then
                    Call LimpaCartoes()
                Else
                    Call LimpaTickets()

                End If

                Me.Close()


            End If

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try

    End Function

#End Region

End Class
