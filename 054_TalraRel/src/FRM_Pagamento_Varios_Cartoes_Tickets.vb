' Splits an order total across up to twelve card or ticket rows, each pairing a combo box of
' payment options with a value box, and records the chosen rows in shared storage. At load, public
' fields set by the caller drive the flow: TipoTela picks the query and captions,
' NumeroLinhasVisivel sets the form height and how many rows are shown and filled, and
' ValorTotalConta is divided so row one carries the leftover units and cents. Every edit to a
' value box recomputes the running sum, which is shown next to the fixed total. Finishing, through
' F2, Enter on the last visible value or the continue button, checks for blank fields and asks for
' confirmation when the sum differs from the total. It then rebuilds the card list or ticket slots
' row by row and closes the form.
Imports ClassesMisterChefNet
''' <summary>
''' The caller must set TipoTela, NumeroLinhasVisivel and ValorTotalConta before the form is shown,
''' because the Load handler reads all three at once.
''' </summary>
Public Class FRM_Pagamento_Varios_Cartoes_Tickets
    ''' <summary>
    ''' Row count kept as text, meant to be 1 to 12 to match the twelve rows of controls. It is
    ''' compared and looped over through implicit numeric conversion, and in some places through
    ''' CDblMister. A value of 0 makes the integer division in DividiValores throw, which is
    ''' reported and closes the form during load.
    ''' </summary>
    Public NumeroLinhasVisivel As String
    ''' <summary>
    ''' Either "Cartão" or "Ticket", compared literally with the accent. Any other value matches
    ''' neither Select Case branch, but it takes the ticket branch in FinalizaParcelamento,
    ''' ArmazenaValoresParcela and PreencheValoresParcela.
    ''' </summary>
    Public TipoTela As String
    ''' <summary>
    ''' Stored-procedure call used to fill every combo box. MontaTelaCartoes or MontaTelaTickets
    ''' builds it, so it must be set before TxtBoxVisivel runs.
    ''' </summary>
    Public Sqlinsert As String
    ''' <summary>
    ''' Column names handed to PreencheComboBox with Sqlinsert. Every row passes NomeCampo2 as the
    ''' first name argument and NomeCampo as the second.
    ''' </summary>
    Public NomeCampo As String
    Public NomeCampo2 As String
    ''' <summary>
    ''' Total to be split, as text. LimpaCampos and DividiValores read it at load through CDbl and
    ''' FormatNumber, so it must parse under the current culture.
    ''' </summary>
    Public ValorTotalConta As String
    ''' <summary>
    ''' Whole-unit share given to every row, produced by DividiValores; for example 2 when 10,30 is
    ''' split over four rows.
    ''' </summary>
    Public ValorParcela As String
    ''' <summary>
    ''' Fractional part of the total, added to row one only. Floating-point subtraction can leave
    ''' noise here, for example just over 0,55 for 15,55, but row one is later formatted to two
    ''' decimals.
    ''' </summary>
    Public CentavosValorTotalPedido As String
    ''' <summary>
    ''' Number of units that DividiValores subtracts before the integer part divides evenly, which
    ''' equals Int(total) Mod rows. Row one gets these units back. The field is reset to 0 at the
    ''' start of each split.
    ''' </summary>
    Public Contador As Integer = 0

#Region "Load Tela"

    ''' <summary>
    ''' Runs the whole setup once when the form loads. Each failing step has already reported its
    ''' own error, so here the form only closes and stores nothing.
    ''' </summary>
    Private Sub FRM_Faturamento_Pagamento_Parcelas_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try

            'Carrega configuração do fomulário
            If PageLoadFormulario() = False Then
                Me.Close()
                Exit Sub
            End If

        Catch ex As Exception

        End Try
    End Sub

#End Region

#Region "Carregamento"

    ''' <summary>
    ''' Setup runs in a fixed order: reset fields, choose the query, resize, fill the combos, then
    ''' split the total. TxtBoxVisivel needs the Sqlinsert that the Select Case builds, and
    ''' DividiValores writes into value boxes that TxtBoxVisivel has just shown, so the steps cannot
    ''' be reordered. Returns False at the first failing step.
    ''' </summary>
    Private Function PageLoadFormulario() As Boolean
        Dim Retorno As Boolean = False
        Try
            'Limpa os campos de Text
            LimpaCampos()

            'Monta a tela de acordo com o tipo de venda (Cartão/ticket)
            Select Case TipoTela
                Case "Cartão"
                    MontaTelaCartoes()
                Case "Ticket"
                    MontaTelaTickets()
            End Select

            'Redimensiona a Tela
            If RedimensionaTela() = False Then
                Retorno = False
                Exit Function
            End If

            'Verifica os textbox visiveis
            If TxtBoxVisivel() = False Then
                Retorno = False
                Exit Function
            End If

            'Divide os valores de acordo com numero de parcelas
            If DividiValores() = False Then
                Retorno = False
                Exit Function
            End If

            Retorno = True
        Catch ex As Exception
            ' Any exception is reported and logged here, Retorno stays False, and the Load handler
            ' closes the form.
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try

        Return Retorno
    End Function

#End Region

#Region "Telas Baseado em Cartões ou Tickets"

    ''' <summary>
    ''' Card mode keeps the designer's title and captions. It only clears the card list and prepares
    ''' the query and column names.
    ''' </summary>
    Private Sub MontaTelaCartoes()
        Try
            LimpaCartoes()
            ' The store code goes in as the first parameter and an empty string as the second.
            ' PreencheValoresParcela calls the same procedure with a card code in that second
            ' position to read one card's type.
            Sqlinsert = "Execute Pagamento_Seleciona_Cartoes_Credito " & Formata_Numerico_Dados(ClasseFuncoesGerais.ConfigLoja) & ",''"
            NomeCampo = "Código Cartão"
            NomeCampo2 = "Nome Cartão"
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Wraps FuncoesDados.CartaoArrayDeletaPos. Errors are swallowed, so a failed clear never stops
    ''' the caller.
    ''' </summary>
    Private Sub LimpaCartoes()
        Try
            FuncoesDados.CartaoArrayDeletaPos()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Ticket mode relabels the window title, the combo column caption and the total caption.
    ''' lblTotal.Text also appears in the mismatch prompt of VerificaSomatoriaTotalParcelas.
    ''' </summary>
    Private Sub MontaTelaTickets()
        Try
            Me.Text = ":: Vários Tickets ::"
            Me.lblTipoTela.Text = "Nome Ticket"
            Me.lblTotal.Text = "Total em Tickets"

            LimpaTickets()


            Sqlinsert = "Execute Pagamento_Seleciona_Tickets " & Formata_Numerico_Dados(ClasseFuncoesGerais.ConfigLoja) & ",''"
            NomeCampo = "Código Ticket"
            NomeCampo2 = "Nome Ticket"
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Wraps FuncoesDados.TicketArrayDeleta and swallows errors, the same way LimpaCartoes does.
    ''' </summary>
    Private Sub LimpaTickets()
        Try
            FuncoesDados.TicketArrayDeleta()
        Catch ex As Exception

        End Try
    End Sub

#End Region

#Region "Keydown Form e Keydown TXTBox"

    ''' <summary>
    ''' Escape goes through the close confirmation and F2 runs the finish path. Every other key
    ''' passes through untouched.
    ''' </summary>
    Private Sub FRM_Faturamento_Pagamento_Parcelas_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            If e.KeyCode = Keys.Escape Then
                FechaTela()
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

    ''' <summary>
    ''' Closes only when the confirmation returns 6, the same answer VerificaSomatoriaTotalParcelas
    ''' treats as consent. The list or slots are cleared before closing, so a cancelled split leaves
    ''' nothing behind in shared storage. Any other answer keeps the form open with its rows intact.
    ''' </summary>
    Private Sub FechaTela()
        Try
            If FuncoesDados.MontaMsgBox("Encerrar essa tela?", 5, Configuracoes.Config.paf_nome) = 6 Then
                'Limpa Array
                Select Case TipoTela
                    Case "Cartão"
                        LimpaCartoes()
                    Case "Ticket"
                        LimpaTickets()
                End Select

                Me.Close()
            End If
        Catch ex As Exception

        End Try
    End Sub

#End Region

#Region "Carrega"

    ''' <summary>
    ''' Sets both total boxes to the account value, so the running sum starts equal to the target
    ''' before any row is filled. FormatNumber fixes both to two decimals in the current culture.
    ''' All twelve rows are cleared, whatever the row count.
    ''' </summary>
    Private Sub LimpaCampos()
        Try
            txtSomaTotal.Text = FormatNumber(ValorTotalConta, 2)
            txtTotal.Text = FormatNumber(ValorTotalConta, 2)
            'Limpa os campos de Text e CB
            txtValor1.Text = ""
            cboCartaoTicket1.Text = ""
            cboCartaoTicket2.Text = ""
            txtValor2.Text = ""
            cboCartaoTicket3.Text = ""
            txtValor3.Text = ""
            cboCartaoTicket4.Text = ""
            txtValor4.Text = ""
            cboCartaoTicket5.Text = ""
            txtValor5.Text = ""
            cboCartaoTicket6.Text = ""
            txtValor6.Text = ""
            cboCartaoTicket7.Text = ""
            txtValor7.Text = ""
            cboCartaoTicket8.Text = ""
            txtValor8.Text = ""
            cboCartaoTicket9.Text = ""
            txtValor9.Text = ""
            cboCartaoTicket10.Text = ""
            txtValor10.Text = ""
            cboCartaoTicket11.Text = ""
            txtValor11.Text = ""
            cboCartaoTicket12.Text = ""
            txtValor12.Text = ""

        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Height starts at 144 and grows by 32 for each row after the first. One row gives 144, three
    ''' rows give 144 + 2 × 32 = 208, and twelve rows give 496.
    ''' </summary>
    Private Function RedimensionaTela() As Boolean
        Dim Retorno As Boolean = False
        Dim Altura As Integer
        ' Local loop variable that hides the Contador field, so resizing does not touch the
        ' remainder that DividiValores keeps there.
        Dim Contador As Integer
        Try

            Altura = 144
            ' A string compared with a number through implicit conversion. For a count of 0 or 1
            ' the base height of 144 is kept.
            If NumeroLinhasVisivel > 1 Then
                For Contador = 2 To NumeroLinhasVisivel
                    Altura = Altura + 32
                Next
            End If
            Me.Height = Altura

            Retorno = True
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try

        Return Retorno
    End Function

    ''' <summary>
    ''' Row one's combo is always filled. Each row from 2 up to the count has its label, combo and
    ''' value box made visible, and its combo filled with the same query and field names. A failed
    ''' fill stops at that row and fails the whole load. Rows above the count are not touched.
    ''' </summary>
    Private Function TxtBoxVisivel() As Boolean
        Dim Retorno As Boolean = False
        Try
            If PreencheComboBox(cboCartaoTicket1, Me.Sqlinsert, Me.NomeCampo2, Me.NomeCampo) = False Then
                Retorno = False
                Exit Function
            End If


            ' The thresholds add up: a count of 5 passes the tests for 2 through 5, so rows 2 to 5
            ' are shown along with row one.
            If CDblMister(NumeroLinhasVisivel) >= 2 Then
                lblParcela2.Visible = True
                cboCartaoTicket2.Visible = True

                If PreencheComboBox(cboCartaoTicket2, Me.Sqlinsert, Me.NomeCampo2, Me.NomeCampo) = False Then
                    Retorno = False
                    Exit Function
                End If

                ' Calcula_Soma_Total and the Enter handlers of the value boxes both check this
                ' Visible state. The rows shown here therefore decide which values count toward
                ' the sum and which row's Enter finishes.
                txtValor2.Visible = True

            End If

            If CDblMister(NumeroLinhasVisivel) >= 3 Then
                lblParcela3.Visible = True
                cboCartaoTicket3.Visible = True

                If PreencheComboBox(cboCartaoTicket3, Me.Sqlinsert, Me.NomeCampo2, Me.NomeCampo) = False Then
                    Retorno = False
                    Exit Function
                End If

                txtValor3.Visible = True
            End If

            If CDblMister(NumeroLinhasVisivel) >= 4 Then
                lblParcela4.Visible = True
                cboCartaoTicket4.Visible = True

                If PreencheComboBox(cboCartaoTicket4, Me.Sqlinsert, Me.NomeCampo2, Me.NomeCampo) = False Then
                    Retorno = False
                    Exit Function
                End If

                txtValor4.Visible = True
            End If

            If CDblMister(NumeroLinhasVisivel) >= 5 Then
                lblParcela5.Visible = True
                cboCartaoTicket5.Visible = True

                If PreencheComboBox(cboCartaoTicket5, Me.Sqlinsert, Me.NomeCampo2, Me.NomeCampo) = False Then
                    Retorno = False
                    Exit Function
                End If

                txtValor5.Visible = True
            End If

            If CDblMister(NumeroLinhasVisivel) >= 6 Then
                lblParcela6.Visible = True
                cboCartaoTicket6.Visible = True

                If PreencheComboBox(cboCartaoTicket6, Me.Sqlinsert, Me.NomeCampo2, Me.NomeCampo) = False Then
                    Retorno = False
                    Exit Function
                End If

                txtValor6.Visible = True
            End If

            If CDblMister(NumeroLinhasVisivel) >= 7 Then
                lblParcela7.Visible = True
                cboCartaoTicket7.Visible = True

                If PreencheComboBox(cboCartaoTicket7, Me.Sqlinsert, Me.NomeCampo2, Me.NomeCampo) = False Then
                    Retorno = False
                    Exit Function
                End If

                txtValor7.Visible = True
            End If

            If CDblMister(NumeroLinhasVisivel) >= 8 Then
                lblParcela8.Visible = True
                cboCartaoTicket8.Visible = True

                If PreencheComboBox(cboCartaoTicket8, Me.Sqlinsert, Me.NomeCampo2, Me.NomeCampo) = False Then
                    Retorno = False
                    Exit Function
                End If

                txtValor8.Visible = True
            End If

            If CDblMister(NumeroLinhasVisivel) >= 9 Then
                lblParcela9.Visible = True
                cboCartaoTicket9.Visible = True

                If PreencheComboBox(cboCartaoTicket9, Me.Sqlinsert, Me.NomeCampo2, Me.NomeCampo) = False Then
                    Retorno = False
                    Exit Function
                End If

                txtValor9.Visible = True
            End If

            If CDblMister(NumeroLinhasVisivel) >= 10 Then
                lblParcela10.Visible = True
                cboCartaoTicket10.Visible = True

                If PreencheComboBox(cboCartaoTicket10, Me.Sqlinsert, Me.NomeCampo2, Me.NomeCampo) = False Then
                    Retorno = False
                    Exit Function
                End If

                txtValor10.Visible = True
            End If

            If CDblMister(NumeroLinhasVisivel) >= 11 Then
                lblParcela11.Visible = True
                cboCartaoTicket11.Visible = True

                If PreencheComboBox(cboCartaoTicket11, Me.Sqlinsert, Me.NomeCampo2, Me.NomeCampo) = False Then
                    Retorno = False
                    Exit Function
                End If

                txtValor11.Visible = True
            End If

            If CDblMister(NumeroLinhasVisivel) >= 12 Then
                lblParcela12.Visible = True
                cboCartaoTicket12.Visible = True

                If PreencheComboBox(cboCartaoTicket12, Me.Sqlinsert, Me.NomeCampo2, Me.NomeCampo) = False Then
                    Retorno = False
                    Exit Function
                End If

                txtValor12.Visible = True
            End If

            Retorno = True
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try

        Return Retorno

    End Function

#End Region

#Region "Divide os Valores"

    ''' <summary>
    ''' Divides only the integer part of the total evenly and leaves the rest for row one. The loop
    ''' steps down from Int(total) one unit at a time until the row count divides it exactly,
    ''' counting each step in Contador. Any exception, such as a zero row count, is reported and
    ''' makes the load fail.
    ''' </summary>
    Private Function DividiValores() As Boolean
        Dim Retorno As Boolean = False
        Dim ValorParaDividir As String
        Try
            ValorParcela = ""
            CentavosValorTotalPedido = ""
            ' Resetting these fields means a repeated split never reuses an earlier share, cents
            ' value or remainder.
            Contador = 0

            'CentavosValorTotalPedido recebe a parte quebrada do ValorTotalConta.
            'Exemplo: Se ValorTotalConta = 15,55 então CentavosValorTotalPedido = 0,55
            CentavosValorTotalPedido = CDbl(ValorTotalConta) - CDbl(Int(ValorTotalConta))

            ValorParaDividir = CDbl(Int(ValorTotalConta))

            ' Worked example, 10,30 over 4 rows: 10 \ 4 = 2 and 8 ≠ 10, so try 9 with Contador 1;
            ' 9 \ 4 = 2 and 8 ≠ 9, so try 8 with Contador 2; 8 \ 4 = 2 and 8 = 8, so the loop
            ' ends. The loop always ends with a nonzero count because 0 divides evenly: 3 over 5
            ' rows ends with a share of 0 and Contador 3.
            Do While True
                'ValorParcela recebe o resultado da divisão. 'Se 15 / 2 = 7 Então ValorParcela = 7
                ValorParcela = CDbl(ValorParaDividir) \ CDbl(NumeroLinhasVisivel)
                'Se (ValorParcela * NumeroLinhasVisivel) = ValorTotalConta então 2 * 7 = 14
                If CDbl(ValorParcela) * CDbl(NumeroLinhasVisivel) = CDbl(ValorParaDividir) Then
                    Exit Do
                Else
                    'Contador recebe +1 para auxiliar na distribuição da centavos de um valor que foi reduzido ao subtrair 1 no ValorProPedido
                    Contador = Contador + 1
                    'Se ValorTotalConta / NumeroLinhasVisivel não fecha exato então ValorParaDividir recebe - 1
                    'Exemplo: ValorParaDividir = 15 - 1 = 14... 
                    'então ValorParcela = 7 e (7 * 2) = 14
                    ValorParaDividir = CDbl(ValorParaDividir) - 1
                End If
            Loop

            'preenche os txtValores baseado em valor da parcela
            If PreencheTxtValores() = False Then
                ' PreencheTxtValores returns False only after reporting an exception itself, so
                ' this message follows that report. Retorno stays False and the form closes.
                MontaMsgBox("Erro ao carregar os valores!", 2, Configuracoes.Config.paf_nome)
                Exit Function
            End If

            Retorno = True
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try

        Return Retorno

    End Function

    ''' <summary>
    ''' Rows 2 to n each get the plain share, and row one gets share + cents + remainder. Row one
    ''' first holds the bare share so the next row can copy it, and it is overwritten last; moving
    ''' that final assignment earlier would copy the enlarged value into every row. Each Text change
    ''' fires txtValor1_TextChanged, so txtSomaTotal is recomputed as the boxes fill.
    ''' </summary>
    Private Function PreencheTxtValores() As Boolean
        Dim Retorno As Boolean = False
        Try
            'Preenche txtValor1
            'Exemplo: ValorParcela = 7
            txtValor1.Text = CDbl(ValorParcela)


            'Se NumeroLinhasVisivel possui 2 linhas, entra no if e preenche os campos
            If CDbl(NumeroLinhasVisivel) >= 2 Then
                ' Each row copies the row above with two decimals, so every shown row from 2 on
                ' holds the same value, for example 2,00 when the share is 2.
                txtValor2.Text = FormatNumber(txtValor1.Text, 2)
            End If

            'Se NumeroLinhasVisivel possui 3 linhas, entra no if e preenche os campos
            If CDbl(NumeroLinhasVisivel) >= 3 Then
                txtValor3.Text = FormatNumber(txtValor2.Text, 2)
            End If

            'Se NumeroLinhasVisivel possui 4 linhas, entra no if e preenche os campos
            If CDbl(NumeroLinhasVisivel) >= 4 Then
                txtValor4.Text = FormatNumber(txtValor3.Text, 2)
            End If

            'Se NumeroLinhasVisivel possui 5 linhas, entra no if e preenche os campos
            If CDbl(NumeroLinhasVisivel) >= 5 Then
                txtValor5.Text = FormatNumber(txtValor4.Text, 2)
            End If

            'Se NumeroLinhasVisivel possui 6 linhas, entra no if e preenche os campos
            If CDbl(NumeroLinhasVisivel) >= 6 Then
                txtValor6.Text = FormatNumber(txtValor5.Text, 2)
            End If

            'Se NumeroLinhasVisivel possui 7 linhas, entra no if e preenche os campos
            If CDbl(NumeroLinhasVisivel) >= 7 Then
                txtValor7.Text = FormatNumber(txtValor6.Text, 2)
            End If

            'Se NumeroLinhasVisivel possui 8 linhas, entra no if e preenche os campos
            If CDbl(NumeroLinhasVisivel) >= 8 Then
                txtValor8.Text = FormatNumber(txtValor7.Text, 2)
            End If

            'Se NumeroLinhasVisivel possui 9 linhas, entra no if e preenche os campos
            If CDbl(NumeroLinhasVisivel) >= 9 Then
                txtValor9.Text = FormatNumber(txtValor8.Text, 2)
            End If

            'Se NumeroLinhasVisivel possui 10 linhas, entra no if e preenche os campos
            If CDbl(NumeroLinhasVisivel) >= 10 Then
                txtValor10.Text = FormatNumber(txtValor9.Text, 2)
            End If

            'Se NumeroLinhasVisivel possui 11 linhas, entra no if e preenche os campos
            If CDbl(NumeroLinhasVisivel) >= 11 Then
                txtValor11.Text = FormatNumber(txtValor10.Text, 2)
            End If

            'Se NumeroLinhasVisivel possui 12 linhas, entra no if e preenche os campos
            If CDbl(NumeroLinhasVisivel) >= 12 Then
                txtValor12.Text = FormatNumber(txtValor11.Text, 2)
            End If

            ''****Preenche o primeiro parcelamento ao acrescentar os centavos e o Contador na txtValor1****
            'Exemplo:
            ' Se ValorTotalConta = 15,55
            ' CentavosValorTotalPedido = 0,55
            ' ValorParcela = 7
            ' Contador = 1
            ' então txtValor1 = 7 + 0,55 + 1
            ' txtValor1 = 8,55

            'Primeiro parcelamento recebe a parcela mais os centavos e o Contador
            txtValor1.Text = FormatNumber(CDbl(ValorParcela) + CDbl(CentavosValorTotalPedido) + Contador, 2)

            ' Here the rows add back up to the total. For 10,30 over 4 rows, row one is 2 + 0,30 +
            ' 2 = 4,30 and rows 2 to 4 hold 2,00, which sums to 10,30.
            Retorno = True
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try

        Return Retorno

    End Function

#End Region

#Region "Finaliza Parcelamento e testa antes se tem campo obrigatório em branco"

    ''' <summary>
    ''' Runs three stages in order: required fields, the total check, then storing. A failed check
    ''' leaves the form open, with focus on the blank field or after the declined prompt. Once
    ''' storing is reached, the form closes whatever the outcome.
    ''' </summary>
    Private Function FinalizaParcelamento() As Boolean
        Dim Retorno As Boolean = False
        Try
            'Testa Campos obrigatórios 
            If VerificaCamposObrigatorio() = False Then
                Retorno = False
                Exit Function
            End If


            'Verifica se a soma das parcelas confere com o total
            If VerificaSomatoriaTotalParcelas() = False Then
                Retorno = False
                Exit Function
            End If


            'Se ArmazenaValoresParcela for True fecha a tela, senão ...
            'limpa Cartões ou Tickets 
            If ArmazenaValoresParcela() = True Then
                Me.Close()
                Exit Function
            Else
                ' Tests TipoTela the same way ArmazenaValoresParcela does, so the storage that was
                ' partly filled is the one cleared before the form closes.
                If TipoTela = "Cartão" Then
                    LimpaCartoes()
                Else
                    LimpaTickets()
                End If
                Me.Close()
            End If
           
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try

        Return Retorno

    End Function

    ''' <summary>
    ''' Checks rows in order, combo before value, and stops at the first blank one. It shows a
    ''' message naming the row's position and TipoTela, such as "Valor do 3º Ticket em branco!", and
    ''' moves focus there. Only empty text is rejected.
    ''' </summary>
    Private Function VerificaCamposObrigatorio() As Boolean
        Dim Retorno As Boolean = False
        Try

            'Verifica se TextBox em branco e se foca
            If cboCartaoTicket1.Text = "" Then
                MontaMsgBox("1º " & TipoTela & " em branco!", 2, Configuracoes.Config.paf_nome)
                cboCartaoTicket1.Focus()
                Exit Function
            End If
            If txtValor1.Text = "" Then
                MontaMsgBox("Valor do 1º " & TipoTela & " em branco!", 2, Configuracoes.Config.paf_nome)
                txtValor1.Focus()
                Exit Function
            End If

            'Se existir a linha 2, verifica se TextBox em branco e se foca
            If NumeroLinhasVisivel >= 2 Then
                If cboCartaoTicket2.Text = "" Then
                    MontaMsgBox("2º " & TipoTela & " em branco!", 2, Configuracoes.Config.paf_nome)
                    cboCartaoTicket2.Focus()
                    Exit Function
                End If
                If txtValor2.Text = "" Then
                    MontaMsgBox("Valor do 2º " & TipoTela & " em branco!", 2, Configuracoes.Config.paf_nome)
                    txtValor2.Focus()
                    Exit Function
                End If
            End If

            'Se existir a linha 3, verifica se TextBox em branco e se foca
            If NumeroLinhasVisivel >= 3 Then
                If cboCartaoTicket3.Text = "" Then
                    MontaMsgBox("3º " & TipoTela & " em branco!", 2, Configuracoes.Config.paf_nome)
                    cboCartaoTicket3.Focus()
                    Exit Function
                End If
                If txtValor3.Text = "" Then
                    MontaMsgBox("Valor do 3º " & TipoTela & " em branco!", 2, Configuracoes.Config.paf_nome)
                    txtValor3.Focus()
                    Exit Function
                End If
            End If

            'Se existir a linha 4, verifica se TextBox em branco e se foca
            If NumeroLinhasVisivel >= 4 Then
                If cboCartaoTicket4.Text = "" Then
                    MontaMsgBox("4º " & TipoTela & " em branco!", 2, Configuracoes.Config.paf_nome)
                    cboCartaoTicket4.Focus()
                    Exit Function
                End If
                If txtValor4.Text = "" Then
                    MontaMsgBox("Valor do 4º " & TipoTela & " em branco!", 2, Configuracoes.Config.paf_nome)
                    txtValor4.Focus()
                    Exit Function
                End If
            End If

            'Se existir a linha 5, verifica se TextBox em branco e se foca
            If NumeroLinhasVisivel >= 5 Then
                If cboCartaoTicket5.Text = "" Then
                    MontaMsgBox("5º " & TipoTela & " em branco!", 2, Configuracoes.Config.paf_nome)
                    cboCartaoTicket5.Focus()
                    Exit Function
                End If
                If txtValor5.Text = "" Then
                    MontaMsgBox("Valor do 5º " & TipoTela & " em branco!", 2, Configuracoes.Config.paf_nome)
                    txtValor5.Focus()
                    Exit Function
                End If
            End If

            'Se existir a linha 6, verifica se TextBox em branco e se foca
            If NumeroLinhasVisivel >= 6 Then
                If cboCartaoTicket6.Text = "" Then
                    MontaMsgBox("6º " & TipoTela & " em branco!", 2, Configuracoes.Config.paf_nome)
                    cboCartaoTicket6.Focus()
                    Exit Function
                End If
                If txtValor6.Text = "" Then
                    MontaMsgBox("Valor do 6º " & TipoTela & " em branco!", 2, Configuracoes.Config.paf_nome)
                    txtValor6.Focus()
                    Exit Function
                End If
            End If

            'Se existir a linha 7, verifica se TextBox em branco e se foca
            If NumeroLinhasVisivel >= 7 Then
                If cboCartaoTicket7.Text = "" Then
                    MontaMsgBox("7º " & TipoTela & " em branco!", 2, Configuracoes.Config.paf_nome)
                    cboCartaoTicket7.Focus()
                    Exit Function
                End If
                If txtValor7.Text = "" Then
                    MontaMsgBox("Valor do 7º " & TipoTela & " em branco!", 2, Configuracoes.Config.paf_nome)
                    txtValor7.Focus()
                    Exit Function
                End If
            End If

            'Se existir a linha 8, verifica se TextBox em branco e se foca
            If NumeroLinhasVisivel >= 8 Then
                If cboCartaoTicket8.Text = "" Then
                    MontaMsgBox("8º " & TipoTela & " em branco!", 2, Configuracoes.Config.paf_nome)
                    cboCartaoTicket8.Focus()
                    Exit Function
                End If
                If txtValor8.Text = "" Then
                    MontaMsgBox("Valor do 8º " & TipoTela & " em branco!", 2, Configuracoes.Config.paf_nome)
                    txtValor8.Focus()
                    Exit Function
                End If
            End If

            'Se existir a linha 9, verifica se TextBox em branco e se foca
            If NumeroLinhasVisivel >= 9 Then
                If cboCartaoTicket9.Text = "" Then
                    MontaMsgBox("9º " & TipoTela & " em branco!", 2, Configuracoes.Config.paf_nome)
                    cboCartaoTicket9.Focus()
                    Exit Function
                End If
                If txtValor9.Text = "" Then
                    MontaMsgBox("Valor do 9º " & TipoTela & " em branco!", 2, Configuracoes.Config.paf_nome)
                    txtValor9.Focus()
                    Exit Function
                End If
            End If

            'Se existir a linha 10, verifica se TextBox em branco e se foca
            If NumeroLinhasVisivel >= 10 Then
                If cboCartaoTicket10.Text = "" Then
                    MontaMsgBox("10º " & TipoTela & " em branco!", 2, Configuracoes.Config.paf_nome)
                    cboCartaoTicket10.Focus()
                    Exit Function
                End If
                If txtValor10.Text = "" Then
                    MontaMsgBox("Valor do 10º " & TipoTela & " em branco!", 2, Configuracoes.Config.paf_nome)
                    txtValor10.Focus()
                    Exit Function
                End If
            End If

            'Se existir a linha 11, verifica se TextBox em branco e se foca
            If NumeroLinhasVisivel >= 11 Then
                If cboCartaoTicket11.Text = "" Then
                    MontaMsgBox("11º " & TipoTela & " em branco!", 2, Configuracoes.Config.paf_nome)
                    cboCartaoTicket11.Focus()
                    Exit Function
                End If
                If txtValor11.Text = "" Then
                    MontaMsgBox("Valor do 11º " & TipoTela & " em branco!", 2, Configuracoes.Config.paf_nome)
                    txtValor11.Focus()
                    Exit Function
                End If
            End If

            'Se existir a linha 12, verifica se TextBox em branco e se foca
            If NumeroLinhasVisivel >= 12 Then
                If cboCartaoTicket12.Text = "" Then
                    MontaMsgBox("12º " & TipoTela & " em branco!", 2, Configuracoes.Config.paf_nome)
                    cboCartaoTicket12.Focus()
                    Exit Function
                End If
                If txtValor12.Text = "" Then
                    MontaMsgBox("Valor do 12º " & TipoTela & " em branco!", 2, Configuracoes.Config.paf_nome)
                    txtValor12.Focus()
                    Exit Function
                End If
            End If

            Retorno = True
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try

        Return Retorno
    End Function

    ''' <summary>
    ''' Compares the running sum with the fixed total after both go through CDblMister, and both
    ''' boxes hold two-decimal text. A gap such as 15,50 against 15,55 triggers the prompt, and any
    ''' answer other than 6 blocks finishing. Equal values pass without a prompt.
    ''' </summary>
    Private Function VerificaSomatoriaTotalParcelas() As Boolean
        Dim Retorno As Boolean = False
        Try
            'Se o valor total em cartões não for igual ao valor dos parcelamentos exibe msg de confirmação
            If CDblMister(Me.txtSomaTotal.Text) <> CDblMister(Me.txtTotal.Text) Then
                If FuncoesDados.MontaMsgBox("Soma dos valores diferente do " & lblTotal.Text & "!" & Chr(13) & "Continuar?", 4, Configuracoes.Config.paf_nome) = 6 Then
                    Retorno = True
                Else
                    Retorno = False
                End If
            Else
                Retorno = True
            End If
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try

        Return Retorno
    End Function

#End Region

#Region "Validações Da Porra!"

    ''' <summary>
    ''' Rebuilds storage from scratch: the list or slots are cleared first, so only this form's rows
    ''' end up stored. Rows 1 to n are then stored in order. The first failing row stops the process
    ''' with only the earlier rows stored, and FinalizaParcelamento clears those.
    ''' </summary>
    Private Function ArmazenaValoresParcela() As Boolean
        Dim Retorno As Boolean = False
        Try
            'Limpa Array
            If TipoTela = "Cartão" Then
                LimpaCartoes()
            Else
                LimpaTickets()
            End If

            'Preenche Cartões/Tickets
            If PreencheValoresParcela(1, cboCartaoTicket1, txtValor1) = False Then
                Retorno = False
                Exit Function
            End If

            ' Uses the same cumulative thresholds as TxtBoxVisivel, so exactly the rows that were
            ' shown get stored.
            If NumeroLinhasVisivel >= 2 Then
                If PreencheValoresParcela(2, cboCartaoTicket2, txtValor2) = False Then
                    Retorno = False
                    Exit Function
                End If
            End If
            If NumeroLinhasVisivel >= 3 Then
                If PreencheValoresParcela(3, cboCartaoTicket3, txtValor3) = False Then
                    Retorno = False
                    Exit Function
                End If
            End If
            If NumeroLinhasVisivel >= 4 Then
                If PreencheValoresParcela(4, cboCartaoTicket4, txtValor4) = False Then
                    Retorno = False
                    Exit Function
                End If
            End If
            If NumeroLinhasVisivel >= 5 Then
                If PreencheValoresParcela(5, cboCartaoTicket5, txtValor5) = False Then
                    Retorno = False
                    Exit Function
                End If
            End If
            If NumeroLinhasVisivel >= 6 Then
                If PreencheValoresParcela(6, cboCartaoTicket6, txtValor6) = False Then
                    Retorno = False
                    Exit Function
                End If
            End If
            If NumeroLinhasVisivel >= 7 Then
                If PreencheValoresParcela(7, cboCartaoTicket7, txtValor7) = False Then
                    Retorno = False
                    Exit Function
                End If
            End If
            If NumeroLinhasVisivel >= 8 Then
                If PreencheValoresParcela(8, cboCartaoTicket8, txtValor8) = False Then
                    Retorno = False
                    Exit Function
                End If
            End If
            If NumeroLinhasVisivel >= 9 Then
                If PreencheValoresParcela(9, cboCartaoTicket9, txtValor9) = False Then
                    Retorno = False
                    Exit Function
                End If
            End If
            If NumeroLinhasVisivel >= 10 Then
                If PreencheValoresParcela(10, cboCartaoTicket10, txtValor10) = False Then
                    Retorno = False
                    Exit Function
                End If
            End If
            If NumeroLinhasVisivel >= 11 Then
                If PreencheValoresParcela(11, cboCartaoTicket11, txtValor11) = False Then
                    Retorno = False
                    Exit Function
                End If
            End If
            If NumeroLinhasVisivel >= 12 Then
                If PreencheValoresParcela(12, cboCartaoTicket12, txtValor12) = False Then
                    Retorno = False
                    Exit Function
                End If
            End If
            Retorno = True
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try


        Return Retorno
    End Function

    ''' <summary>
    ''' Obj1 and Obj2 are typed Object, so SelectedValue and Text are resolved late, at run time,
    ''' and they must be the row's combo box and value box. Cards are appended to CartoesCredito in
    ''' row order and ignore Indice. Tickets are written into FuncoesDados.InfosTicket at position
    ''' Indice, so ticket row 3 always lands in slot 3.
    ''' </summary>
    Private Function PreencheValoresParcela(ByVal Indice As Integer, ByVal Obj1 As Object, ByVal Obj2 As Object) As Boolean
        Dim Retorno As Boolean = False

        Try

            If TipoTela = "Cartão" Then
                'Preenche CARTÃO
                Dim Cartao As New CartaoCredito
                ' The code comes from the combo's selected value and the name from its displayed
                ' text. The value is kept as the value box's text, with its two-decimal
                ' formatting.
                Cartao.CartaoCod = Obj1.SelectedValue
                Cartao.CartaoNome = Obj1.Text
                Cartao.CartaoValor = Obj2.Text
                'Pesquisa se ele é credito ou débito
                If ComCLS.ProcuraCampos1("Tipo Cartão", Configuracoes.Config.ConexaoDados, "Exec Pagamento_Seleciona_Cartoes_Credito " & Util.Conversoes.Converters.Formata_Numerico_Dados(ClasseFuncoesGerais.ConfigLoja) & "," & Util.Conversoes.Converters.Formata_Numerico_Dados(Cartao.CartaoCod), False) = True Then
                    Cartao.Credito = ComCLS.Retorno1
                Else
                    Retorno = False
                    Exit Function
                End If

                'TEF

                Cartao.TefPorDll = False
                ' The card is added only after every field is set, so a failed type lookup never
                ' leaves a partial card in the list.
                CartoesCredito.Add(Cartao)

            Else
                'Preenche TICKET
                FuncoesDados.InfosTicket(Indice).TicketCod = Obj1.SelectedValue
                FuncoesDados.InfosTicket(Indice).TicketNome = Obj1.Text
                FuncoesDados.InfosTicket(Indice).TicketValor = Obj2.Text
            End If

            Retorno = True
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try

        Return Retorno
    End Function

    Private Sub txtBanco12_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        Try
            If e.KeyCode = Keys.Enter Then
                FinalizaParcelamento()
                e.Handled = False
                Exit Sub
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Enter finishes only when this is the last visible row, judged by whether row 2's combo is
    ''' hidden. On the keypad plus key, the calculator opens, and a non-empty
    ''' FuncoesDados.TotalCalculadora is copied into this row, which updates the running sum. The
    ''' value boxes of rows 2 to 11 follow the same pattern, each testing the next row's combo.
    ''' </summary>
    Private Sub txtValor1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtValor1.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                If cboCartaoTicket2.Visible = False Then
                    FinalizaParcelamento()
                    e.Handled = False
                    Exit Sub
                End If
            End If

            If e.KeyCode = Keys.Add Then
                Call AnalisaMais()
                If FuncoesDados.TotalCalculadora <> "" Then
                    txtValor1.Text = FuncoesDados.TotalCalculadora
                End If
            End If

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Shows the calculator modally, so callers read FuncoesDados.TotalCalculadora only after the
    ''' dialog has closed. The calculator form is disposed right after.
    ''' </summary>
    Private Sub AnalisaMais()
        Try
            Dim frmCalc As New Frm_Calculadora
            frmCalc.ShowDialog()
            frmCalc.Dispose()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Same as row one, except that Enter finishes only when row 3's combo is hidden.
    ''' </summary>
    Private Sub txtValor2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtValor2.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                If cboCartaoTicket3.Visible = False Then
                    FinalizaParcelamento()
                    e.Handled = False
                    Exit Sub
                End If
            End If

            If e.KeyCode = Keys.Add Then
                Call AnalisaMais()
                If FuncoesDados.TotalCalculadora <> "" Then
                    txtValor2.Text = FuncoesDados.TotalCalculadora
                End If
            End If

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Enter finishes only when row 4's combo is hidden; the plus key works as in row one.
    ''' </summary>
    Private Sub txtValor3_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtValor3.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                If cboCartaoTicket4.Visible = False Then
                    FinalizaParcelamento()
                    e.Handled = False
                    Exit Sub
                End If
            End If

            If e.KeyCode = Keys.Add Then
                Call AnalisaMais()
                If FuncoesDados.TotalCalculadora <> "" Then
                    txtValor3.Text = FuncoesDados.TotalCalculadora
                End If
            End If

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Enter finishes only when row 5's combo is hidden; the plus key works as in row one.
    ''' </summary>
    Private Sub txtValor4_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtValor4.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                If cboCartaoTicket5.Visible = False Then
                    FinalizaParcelamento()
                    e.Handled = False
                    Exit Sub
                End If
            End If

            If e.KeyCode = Keys.Add Then
                Call AnalisaMais()
                If FuncoesDados.TotalCalculadora <> "" Then
                    txtValor4.Text = FuncoesDados.TotalCalculadora
                End If
            End If

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Enter finishes only when row 6's combo is hidden; the plus key works as in row one.
    ''' </summary>
    Private Sub txtValor5_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtValor5.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                If cboCartaoTicket6.Visible = False Then
                    FinalizaParcelamento()
                    e.Handled = False
                    Exit Sub
                End If
            End If

            If e.KeyCode = Keys.Add Then
                Call AnalisaMais()
                If FuncoesDados.TotalCalculadora <> "" Then
                    txtValor5.Text = FuncoesDados.TotalCalculadora
                End If
            End If

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Enter finishes only when row 8's combo is hidden; the plus key works as in row one.
    ''' </summary>
    Private Sub txtValor7_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtValor7.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                If cboCartaoTicket8.Visible = False Then
                    FinalizaParcelamento()
                    e.Handled = False
                    Exit Sub
                End If
            End If

            If e.KeyCode = Keys.Add Then
                Call AnalisaMais()
                If FuncoesDados.TotalCalculadora <> "" Then
                    txtValor7.Text = FuncoesDados.TotalCalculadora
                End If
            End If

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Enter finishes only when row 9's combo is hidden; the plus key works as in row one.
    ''' </summary>
    Private Sub txtValor8_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtValor8.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                If cboCartaoTicket9.Visible = False Then
                    FinalizaParcelamento()
                    e.Handled = False
                    Exit Sub
                End If
            End If

            If e.KeyCode = Keys.Add Then
                Call AnalisaMais()
                If FuncoesDados.TotalCalculadora <> "" Then
                    txtValor8.Text = FuncoesDados.TotalCalculadora
                End If
            End If

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Enter finishes only when row 10's combo is hidden; the plus key works as in row one.
    ''' </summary>
    Private Sub txtValor9_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtValor9.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                If cboCartaoTicket10.Visible = False Then
                    FinalizaParcelamento()
                    e.Handled = False
                    Exit Sub
                End If
            End If

            If e.KeyCode = Keys.Add Then
                Call AnalisaMais()
                If FuncoesDados.TotalCalculadora <> "" Then
                    txtValor9.Text = FuncoesDados.TotalCalculadora
                End If
            End If

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Enter finishes only when row 11's combo is hidden; the plus key works as in row one.
    ''' </summary>
    Private Sub txtValor10_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtValor10.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                If cboCartaoTicket11.Visible = False Then
                    FinalizaParcelamento()
                    e.Handled = False
                    Exit Sub
                End If
            End If

            If e.KeyCode = Keys.Add Then
                Call AnalisaMais()
                If FuncoesDados.TotalCalculadora <> "" Then
                    txtValor10.Text = FuncoesDados.TotalCalculadora
                End If
            End If

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Enter finishes only when row 12's combo is hidden; the plus key works as in row one.
    ''' </summary>
    Private Sub txtValor11_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtValor11.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                If cboCartaoTicket12.Visible = False Then
                    FinalizaParcelamento()
                    e.Handled = False
                    Exit Sub
                End If
            End If

            If e.KeyCode = Keys.Add Then
                Call AnalisaMais()
                If FuncoesDados.TotalCalculadora <> "" Then
                    txtValor11.Text = FuncoesDados.TotalCalculadora
                End If
            End If

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The plus-key calculator works as in the other rows.
    ''' </summary>
    Private Sub txtValor12_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtValor12.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                ' Row 12 is the last row, so Enter finishes the split whenever it is shown.
                If cboCartaoTicket12.Visible = True Then
                    FinalizaParcelamento()
                    e.Handled = False
                    Exit Sub
                End If
            End If

            If e.KeyCode = Keys.Add Then
                Call AnalisaMais()
                If FuncoesDados.TotalCalculadora <> "" Then
                    txtValor12.Text = FuncoesDados.TotalCalculadora
                End If
            End If

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' One handler serves all twelve value boxes. Any edit, whether typed or set by
    ''' PreencheTxtValores or the calculator, refreshes txtSomaTotal.
    ''' </summary>
    Private Sub txtValor1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtValor10.TextChanged, txtValor9.TextChanged, txtValor8.TextChanged, txtValor7.TextChanged, txtValor6.TextChanged, txtValor5.TextChanged, txtValor4.TextChanged, txtValor3.TextChanged, txtValor2.TextChanged, txtValor12.TextChanged, txtValor11.TextChanged, txtValor1.TextChanged
        Try
            'Calcula a somatória dos valores quando o conteudo dos valores mudar
            Calcula_Soma_Total()

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Builds the sum in the String X, converting to a number and back at each step. Row one counts
    ''' whenever it has text; rows 2 to 12 count only while visible and non-empty, so hidden rows
    ''' never add. If nothing is added, the sum shows "0,00". Example: rows of 4,30, 2,00, 2,00 and
    ''' 2,00 give 10,30.
    ''' </summary>
    Private Function Calcula_Soma_Total() As Boolean
        Dim Retorno As Boolean = False
        Dim X As String
        Try
            'carrega lblSomaTotal com soma dos valores nas textboxs
            'Atribui valor p/ X para poder efetuar a soma
            If txtValor1.Text <> "" Then
                X = CDblMister(Me.txtValor1.Text)
            End If
            If txtValor2.Visible = True Then
                If Not txtValor2.Text = "" Then
                    X = CDblMister(X) + CDblMister(Me.txtValor2.Text)
                End If
            End If
            If txtValor3.Visible = True Then
                If Not txtValor3.Text = "" Then
                    X = CDblMister(X) + CDblMister(Me.txtValor3.Text)
                End If
            End If
            If txtValor4.Visible = True Then
                If Not txtValor4.Text = "" Then
                    X = CDblMister(X) + CDblMister(Me.txtValor4.Text)
                End If
            End If
            If txtValor5.Visible = True Then
                If Not txtValor5.Text = "" Then
                    X = CDblMister(X) + CDblMister(Me.txtValor5.Text)
                End If
            End If
            If txtValor6.Visible = True Then
                If Not txtValor6.Text = "" Then
                    X = CDblMister(X) + CDblMister(Me.txtValor6.Text)
                End If
            End If
            If txtValor7.Visible = True Then
                If Not txtValor7.Text = "" Then
                    X = CDblMister(X) + CDblMister(Me.txtValor7.Text)
                End If
            End If
            If txtValor8.Visible = True Then
                If Not txtValor8.Text = "" Then
                    X = CDblMister(X) + CDblMister(Me.txtValor8.Text)
                End If
            End If
            If txtValor9.Visible = True Then
                If Not txtValor9.Text = "" Then
                    X = CDblMister(X) + CDblMister(Me.txtValor9.Text)
                End If
            End If
            If txtValor10.Visible = True Then
                If Not txtValor10.Text = "" Then
                    X = CDbl(X) + CDblMister(Me.txtValor10.Text)
                End If
            End If
            If txtValor11.Visible = True Then
                If Not txtValor11.Text = "" Then
                    X = CDbl(X) + CDblMister(Me.txtValor11.Text)
                End If
            End If
            If txtValor12.Visible = True Then
                If Not txtValor12.Text = "" Then
                    X = CDbl(X) + CDblMister(Me.txtValor12.Text)
                End If
            End If
            If X <> "" Then
                Me.txtSomaTotal.Text = FormatNumber(X, 2)
            Else
                Me.txtSomaTotal.Text = "0,00"
            End If

            Retorno = True
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try

        Return Retorno

    End Function

    ''' <summary>
    ''' Turns Enter in a combo into Tab, so focus moves to the next control instead of the split
    ''' finishing. Setting e.Handled suppresses the Enter character. This handler is attached only
    ''' to the combos of rows 1 and 10.
    ''' </summary>
    Private Sub cboCartaoTicket1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cboCartaoTicket10.KeyPress, cboCartaoTicket1.KeyPress
        Try
            If e.KeyChar = ChrW(Keys.Return) Then
                SendKeys.Send("{Tab}")
                e.Handled = True
                Exit Sub
            End If
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Enter finishes only when row 7's combo is hidden; the plus key works as in row one.
    ''' </summary>
    Private Sub txtValor6_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtValor6.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                If cboCartaoTicket7.Visible = False Then
                    FinalizaParcelamento()
                    e.Handled = False
                    Exit Sub
                End If
            End If

            If e.KeyCode = Keys.Add Then
                Call AnalisaMais()
                If FuncoesDados.TotalCalculadora <> "" Then
                    txtValor6.Text = FuncoesDados.TotalCalculadora
                End If
            End If

        Catch ex As Exception

        End Try
    End Sub

#End Region

#Region "ItemClick"

    ''' <summary>
    ''' The close button goes through the same confirmation and clearing as Escape.
    ''' </summary>
    Private Sub btnFim_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFim.ItemClick
        Try

            FechaTela()

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The continue button runs the same finish path as F2.
    ''' </summary>
    Private Sub btnContinua_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnContinua.ItemClick
        Try
            FinalizaParcelamento()
        Catch ex As Exception

        End Try
    End Sub

#End Region

End Class
