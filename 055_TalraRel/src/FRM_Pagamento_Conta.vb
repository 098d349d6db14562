' Records the payment of one account payable, or of several at once, and when financial control is
' on also books it against a chosen bank account. The caller must set arzControle or arzMultiplo
' before the form loads, because PageLoad reads them to load either one record or the sum of the
' shared FuncoesDados.ContaPagar list. The user picks an account in GridView1 and fills in the
' dates, plan and history fields. FinalizaPagamento then validates the input, settles each record
' through PagamentoConta and writes one cash-book entry, plus relation rows that tie each paid
' record to that entry. On success it sets FuncoesDados.PedidoRecebidoOk so the caller can tell a
' finished payment from a cancelled one.
Imports ClassesSelleRioNet
Public Class FRM_Pagamento_Conta
    ''' <summary>
    ''' Key of the single payable record; used by SelecionaConta on load and by PagamentoConta and
    ''' LivroCaixaInserir when arzMultiplo is False.
    ''' </summary>
    Public arzControle As String
    Public arzCredor As String
    Public arzDocumento As String
    Public arzCodigoBarras As String
    Public arzBanco As String
    ''' <summary>
    ''' Code of the bank account taken from the focused grid row; it stays empty until
    ''' SelecionaLinha runs, and the date checks only run while it converts to a number above zero.
    ''' </summary>
    Public arzCodigoConta As String
    Public arzNomeConta As String
    Public arzSaldoConta As String
    ''' <summary>
    ''' When True, every entry of FuncoesDados.ContaPagar is paid, each with its own stored value,
    ''' and the value box is read-only; when False, only arzControle is paid, with the typed value.
    ''' </summary>
    Public arzMultiplo As Boolean
    Public arzEmissaoDocumento As String
    ''' <summary>
    ''' Formatted value as loaded (single record value or multi-record total); user edits to
    ''' txtValorPagamento do not change it, and it goes to LivroCaixaInserir as the original amount.
    ''' </summary>
    Private arzValorOriginal As String

    ''' <summary>
    ''' Closes the form when PageLoad reports failure; any exception here is swallowed, leaving the
    ''' form open.
    ''' </summary>
    Private Sub FRM_Pagamento_Conta_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            If PageLoad() = False Then
                Me.Close()
            End If

        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' FrmClear runs before FrmLayout so fields start blank whichever layout is chosen; any step
    ''' returning False stops loading and makes the Load handler close the form.
    ''' </summary>
    Private Function PageLoad() As Boolean
        PageLoad = False

        Try
            FrmClear()

            If FrmLayout() = False Then
                PageLoad = False
                Exit Function
            End If


            ' The bank-account grid is only filled when financial control is on, since FrmLayout
            ' hides it otherwise.
            If UsarCLS.Config_Financeiro_Usar_Controle_Financeiro Then
                If PreencheGrade(GridControl2, "Execute Contas_Pagar_Pagamento_Seleciona_Contas_Bancarias " & crtNumero(UsarCLS.ConfigLoja)) = False Then
                    PageLoad = False
                    Exit Function
                End If
            End If
            ' In multiple mode the creditor becomes the fixed text VARIOS and the amount is the
            ' sum of all pending entries, so the user cannot edit it.
            If arzMultiplo = True Then
                arzCredor = "VARIOS"
                txtValorPagamento.ReadOnly = True
                If CarregaValores() = False Then
                    PageLoad = False
                    Exit Function
                End If
            Else

                txtValorPagamento.ReadOnly = False
                If SelecionaConta(arzControle) = False Then
                    PageLoad = False
                    Exit Function
                End If
            End If


            PageLoad = True

        Catch EX_VAR As Exception

            MsgBox(EX_VAR.Message, MsgBoxStyle.ApplicationModal)

        End Try

    End Function

    ''' <summary>
    ''' With financial control on, the full layout is kept unchanged; otherwise the form shrinks to
    ''' 264x184 and hides the account grid, payment date, cheque, plan and history controls, which
    ''' VerificaCampos then skips.
    ''' </summary>
    Private Function FrmLayout() As Boolean
        FrmLayout = False
        Try

            If UsarCLS.Config_Financeiro_Usar_Controle_Financeiro = True Then
                FrmLayout = True
                Exit Function
            End If

            Me.lblEmissaoPagamento2.Text = "Data Pagamento"

            Me.Size = New System.Drawing.Size(264, 184)

            Me.lblContaUsada.Visible = False
            Me.GridControl2.Visible = False
            Me.lblDataPagamento2.Visible = False
            Me.txtDataPagamento.Visible = False
            Me.lblChequeTransf.Visible = False
            Me.txtChequeTransf.Visible = False
            Me.lblHistorico1.Visible = False
            Me.txtHistorico1.Visible = False
            Me.lblHistorico2.Visible = False
            Me.txtHistorico2.Visible = False
            Me.lblHistorico3.Visible = False
            Me.txtHistorico3.Visible = False
            Me.lblPlano1.Visible = False
            Me.lblPlano2.Visible = False
            Me.txtPlano1.Visible = False
            Me.txtPlano2.Visible = False


            FrmLayout = True
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.ApplicationModal)
        End Try
    End Function
    ''' <summary>
    ''' Returns whatever FuncoesDados.GridLoadModulo reports for loading the query into the grid; an
    ''' exception is shown and yields False.
    ''' </summary>
    Private Function PreencheGrade(ByVal DataGrid As Object, ByVal Selecao As String) As Boolean
        PreencheGrade = False


        Try

            If FuncoesDados.GridLoadModulo(UsarCLS.ConexaoDados, DataGrid, Selecao, UsarCLS.TemWEB) Then
                PreencheGrade = True

            Else
                PreencheGrade = False
            End If


        Catch EX_VAR As Exception

            MsgBox(EX_VAR.Message, MsgBoxStyle.ApplicationModal)
        End Try

    End Function
    ''' <summary>
    ''' Blanks every input and resets the chosen account so a reused form carries no values from an
    ''' earlier payment; errors are ignored.
    ''' </summary>
    Private Sub FrmClear()
        Try
            FuncoesDados.EmBranco(Me.txtDataPagamento)
            FuncoesDados.EmBranco(Me.txtEmissaoPagamento)
            FuncoesDados.EmBranco(Me.txtValorPagamento)
            FuncoesDados.EmBranco(Me.txtChequeTransf)
            FuncoesDados.EmBranco(Me.txtPlano1)
            FuncoesDados.EmBranco(Me.txtPlano2)
            FuncoesDados.EmBranco(Me.txtHistorico1)
            FuncoesDados.EmBranco(Me.txtHistorico2)
            FuncoesDados.EmBranco(Me.txtHistorico3)
            Me.arzCodigoConta = ""
            Me.arzNomeConta = ""
            Me.arzSaldoConta = ""
            FrmEraseConta()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Called by SelecionaLinha before reading a row, so an unfocused or failed selection leaves no
    ''' stale account code behind.
    ''' </summary>
    Private Sub FrmEraseConta()
        Try

            Me.arzCodigoConta = ""
            Me.arzNomeConta = ""
            Me.arzSaldoConta = ""
        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' Walks ContaPagar from index 1 upward, stopping at the first entry with an empty Controle or
    ''' after index 1000, so index 0 is never read and at most 1000 entries count. With entries
    ''' valued 10.5 and 4.5 and entry 3 empty, the total is 15 and the box shows it with two
    ''' decimals.
    ''' </summary>
    Private Function CarregaValores() As Boolean
        CarregaValores = False
        Try
            Dim zzTotal As Double
            Dim zzControle As Integer = 1

            zzTotal = 0
            zzControle = 1

            Do While True
                If SeVazio(FuncoesDados.ContaPagar(zzControle).Controle) Then
                    Exit Do
                End If

                zzTotal += CDbl2(FuncoesDados.ContaPagar(zzControle).Valor)
                zzControle += 1

                If zzControle > 1000 Then
                    Exit Do
                End If
            Loop

            ' The label keeps the loaded total as the reference that VerificaCampos compares the
            ' typed value against.
            Me.txtValorPagamento.Text = FormatNumber(zzTotal, 2)
            arzValorOriginal = FormatNumber(zzTotal, 2)
            Me.lblValorPagamento.Text = Me.txtValorPagamento.Text
            CarregaValores = True
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.ApplicationModal)
        End Try
    End Function
    ''' <summary>
    ''' Loads one payable record by code and store and copies only its non-null columns into the
    ''' form; a query with no rows still returns True and leaves the cleared fields as they were.
    ''' </summary>
    Private Function SelecionaConta(ByVal Codigo As String) As Boolean
        SelecionaConta = False
        Try

            Dim ZzDadosSelecao As String
            Dim zzdatasetdados As DataSet

            Me.Cursor = Cursors.WaitCursor

            ZzDadosSelecao = "Execute Contas_Pagar_Seleciona_Registro " & crtNumero(Codigo) & "," & crtNumero(UsarCLS.ConfigLoja)
            zzdatasetdados = UsarCLS.RetornaDataSet(UsarCLS.ConexaoDados, ZzDadosSelecao, UsarCLS.TemWEB)
            ' Only the first row is read; extra rows are ignored.
            If zzdatasetdados.Tables(0).Rows.Count > 0 Then

                With zzdatasetdados.Tables(0)
                    If IsDBNull(.Rows(0).Item("Credor")) = False Then
                        Me.arzCredor = Convert.ToString(.Rows(0).Item("Credor"))
                    End If
                    If IsDBNull(.Rows(0).Item("Valor")) = False Then
                        Me.txtValorPagamento.Text = FormatNumber(.Rows(0).Item("Valor"), 2)
                    End If
                    If IsDBNull(.Rows(0).Item("N Documento")) = False Then
                        Me.arzDocumento = Convert.ToString(.Rows(0).Item("N Documento")).Trim
                    End If
                    If IsDBNull(.Rows(0).Item("Código Barras")) = False Then
                        Me.arzCodigoBarras = Convert.ToString(.Rows(0).Item("Código Barras"))
                    End If
                    If IsDBNull(.Rows(0).Item("Plano de Contas")) = False Then
                        Me.txtPlano1.Text = Convert.ToString(.Rows(0).Item("Plano de Contas"))
                    End If
                    If IsDBNull(.Rows(0).Item("Plano de Contas2")) = False Then
                        Me.txtPlano2.Text = Convert.ToString(.Rows(0).Item("Plano de Contas2"))
                    End If
                    If IsDBNull(.Rows(0).Item("Histórico1")) = False Then
                        Me.txtHistorico1.Text = Convert.ToString(.Rows(0).Item("Histórico1"))
                    End If
                    If IsDBNull(.Rows(0).Item("Banco")) = False Then
                        Me.arzBanco = Convert.ToString(.Rows(0).Item("Banco"))
                    End If
                    If IsDBNull(.Rows(0).Item("Data Emissão")) = False Then
                        Me.arzEmissaoDocumento = Convert.ToString(.Rows(0).Item("Data Emissão"))
                    End If
                    ' If Valor was null the box is still blank here, so the label and
                    ' arzValorOriginal also end up blank.
                    Me.lblValorPagamento.Text = Me.txtValorPagamento.Text
                    Me.arzValorOriginal = Me.txtValorPagamento.Text
                End With
            End If

            SelecionaConta = True



        Catch EX_Var As Exception
            MsgBox(EX_Var.Message, MsgBoxStyle.ApplicationModal)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Function
    Private Sub PowerButtonFim_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PowerButtonFim.Click
        Try
            FrmClose()
        Catch ex As Exception
        End Try
    End Sub


    ''' <summary>
    ''' Escape goes through FrmClose, which asks for confirmation before closing.
    ''' </summary>
    Private Sub FRM_Pagamento_Conta_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            If e.KeyCode = Keys.Escape Then
                FrmClose()
                e.Handled = False
                Exit Sub
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' The confirmation defaults to No, so pressing Enter on the dialog keeps the form open.
    ''' </summary>
    Private Sub FrmClose()
        Try
            If MsgBox("Cancelar o pagamento ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2, UsarCLS.paf_nome) = MsgBoxResult.Yes Then
                Me.Close()
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub GridView1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView1.DoubleClick
        Try
            SelecionaLinha()
            Me.txtDataPagamento.Focus()

        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Enter takes the focused row as the account and then sends Tab to move focus on, instead of
    ''' the grid's own Enter handling.
    ''' </summary>
    Private Sub GridView1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridView1.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                SelecionaLinha()
                SendKeys.Send("{Tab}")
                e.Handled = True
                Exit Sub
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Reads the display text of the Código, Conta and Saldo cells of the focused row; a negative
    ''' handle means no data row is focused, and False is returned with the account left empty.
    ''' </summary>
    Private Function SelecionaLinha() As Boolean
        SelecionaLinha = False
        Try
            FrmEraseConta()

            If GridView1.FocusedRowHandle < 0 Then
                SelecionaLinha = False
                Exit Function
            End If

            Me.arzCodigoConta = GridView1.GetRowCellDisplayText(GridView1.FocusedRowHandle, "Código")
            Me.arzNomeConta = GridView1.GetRowCellDisplayText(GridView1.FocusedRowHandle, "Conta")
            Me.arzSaldoConta = GridView1.GetRowCellDisplayText(GridView1.FocusedRowHandle, "Saldo")

            ' Pre-fills the payment date: LivroCaixaDataMaxima is asked with an empty date and
            ' leaves its result in VarDataMaxima; if that is empty or earlier than now, today is
            ' used, otherwise the later date. A VarDataMaxima three days ahead is shown as is;
            ' yesterday's gives today.
            If FuncoesDados.CDbl2(arzCodigoConta) > 0 Then
                UsarCLS.LivroCaixaDataMaxima("", arzCodigoConta, UsarCLS.ConfigLoja, "")

                If UsarCLS.VarDataMaxima = "" Then
                    Me.txtDataPagamento.Text = Now.ToShortDateString
                Else
                    ' Now includes the time, so a stored date of today at midnight is earlier and
                    ' also gives today, the same result.
                    If CDate(UsarCLS.VarDataMaxima) < Now Then
                        Me.txtDataPagamento.Text = Now.ToShortDateString
                    Else
                        Me.txtDataPagamento.Text = CDate(UsarCLS.VarDataMaxima).ToShortDateString
                    End If
                End If

            End If
            SelecionaLinha = True


        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.ApplicationModal)
        End Try
    End Function
    Private Sub txtDataPagamento_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtDataPagamento.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then

                EnterData()
                e.Handled = False
                Exit Sub
            End If
        Catch ex As Exception
        End Try

    End Sub
    ''' <summary>
    ''' With an account chosen, asks LivroCaixaDataMaxima to accept the typed payment date; on
    ''' refusal it writes VarDataMaxima into the box, refocuses it and returns False, which makes
    ''' PagamentoConta stop. Without an account it always returns True.
    ''' </summary>
    Private Function EnterData() As Boolean
        EnterData = False
        Try

            If FuncoesDados.CDbl2(Me.arzCodigoConta) > 0 Then
                If UsarCLS.LivroCaixaDataMaxima(Me.txtDataPagamento.Text, arzCodigoConta, UsarCLS.ConfigLoja, "") = False Then
                    Me.txtDataPagamento.Text = CDate(UsarCLS.VarDataMaxima).ToShortDateString
                    LimpaeFoco(txtDataPagamento, False)
                    Exit Function
                End If
            End If
            EnterData = True
        Catch ex As Exception
        End Try

    End Function
    ''' <summary>
    ''' Enter on the value only finishes the payment when financial control is off; with it on, more
    ''' fields follow, and finishing is done from txtHistorico3 or the payment button.
    ''' </summary>
    Private Sub txtValorPagamento_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtValorPagamento.KeyDown
        Try
            If e.KeyCode = Keys.Enter And UsarCLS.Config_Financeiro_Usar_Controle_Financeiro = False Then
                FinalizaPagamento()
                e.Handled = False
                Exit Sub
            End If
        Catch ex As Exception
        End Try

    End Sub
    ''' <summary>
    ''' Last field of the full layout, so Enter here finishes the payment.
    ''' </summary>
    Private Sub txtHistorico3_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtHistorico3.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                FinalizaPagamento()
                e.Handled = False
                Exit Sub
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub PbPagamento_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbPagamento.Click
        Try
            FinalizaPagamento()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Order matters: validate, then check the balance and confirm the account, then settle the
    ''' records, and only then write the cash-book entry and relations. A failure at any step
    ''' returns False with the form still open.
    ''' </summary>
    Private Function FinalizaPagamento() As Boolean
        FinalizaPagamento = False
        Dim zzControle As Integer = 1
        Try


            If VerificaCampos() Then
                FrmEvento()
            Else
                FinalizaPagamento = False
                Exit Function
            End If


            ' FinanceiroProcuraSaldo leaves the balance in Retorno1; only a balance of zero or
            ' less prompts. A balance of 50 against a payment of 100 goes ahead without asking.
            If UsarCLS.Config_Financeiro_Usar_Controle_Financeiro Then
                If UsarCLS.FinanceiroProcuraSaldo(UsarCLS.ConexaoDados, Me.arzCodigoConta, UsarCLS.ConfigLoja, UsarCLS.TemWEB) = False Then
                    FinalizaPagamento = False
                    Exit Function
                End If
                If CDbl2(UsarCLS.Retorno1) <= 0 Then
                    If MsgBox("Atenção! O valor do saldo é insuficiente para o pagamento, deseja continuar ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2, UsarCLS.paf_nome) = MsgBoxResult.No Then
                        FinalizaPagamento = False
                        Exit Function
                    End If
                End If
                If MsgBox("Utilizar a conta (" & arzNomeConta & ") para realizar este pagamento ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, UsarCLS.paf_nome) = MsgBoxResult.No Then
                    FinalizaPagamento = False
                    Exit Function
                End If

            End If
            ' If PagamentoConta fails mid-loop, the function exits; entries before the failing one
            ' have already been passed to PagamentoContaPagar.
            If arzMultiplo = False Then
                If PagamentoConta(arzControle, Me.txtValorPagamento.Text, False) = False Then
                    FinalizaPagamento = False
                    Exit Function
                End If
            Else

                zzControle = 1
                Do While True
                    If SeVazio(FuncoesDados.ContaPagar(zzControle).Controle) Then
                        Exit Do
                    End If

                    If PagamentoConta(FuncoesDados.ContaPagar(zzControle).Controle, FuncoesDados.ContaPagar(zzControle).Valor, True) = False Then
                        FinalizaPagamento = False
                        Exit Function
                    End If
                    zzControle += 1
                    If zzControle > 1000 Then
                        Exit Do
                    End If


                Loop

            End If


            Dim Codigochave As String
            Dim codigoretorno As String
            ' One GUID is shared by every relation row of this payment, so they can be grouped
            ' later.
            Codigochave = System.Guid.NewGuid.ToString()
            If UsarCLS.Config_Financeiro_Usar_Controle_Financeiro Then

                ' The balance is read again after the records are settled, so the Retorno1 passed
                ' to LivroCaixaInserir reflects those payments.
                If UsarCLS.FinanceiroProcuraSaldo(UsarCLS.ConexaoDados, Me.arzCodigoConta, UsarCLS.ConfigLoja, UsarCLS.TemWEB) = False Then
                    FinalizaPagamento = False
                    Exit Function
                End If

                If UsarCLS.LivroCaixaInserir(UsarCLS.ConexaoDados, False, "", Me.txtDataPagamento.Text, Me.txtEmissaoPagamento.Text, 0, Me.txtValorPagamento.Text, UsarCLS.Retorno1, Me.arzBanco, Me.txtChequeTransf.Text, Nothing, False, UsarCLS.ConfigUsuarioNome, Me.arzCodigoConta, Me.txtHistorico1.Text, Me.txtHistorico2.Text, Me.txtHistorico3.Text, Me.arzDocumento, "", "", UsarCLS.ConfigLoja, Me.txtPlano1.Text, Me.txtPlano2.Text, Me.arzCodigoBarras, False, Me.arzValorOriginal, Me.arzCredor, False, Me.arzControle, "", True, arzMultiplo, arzEmissaoDocumento) = True Then
                    ' After a successful insert, Retorno1 as read here is kept as the new
                    ' cash-book entry code that the relation rows point to.
                    codigoretorno = FuncoesDados.UsarCLS.Retorno1
                Else
                    FinalizaPagamento = False
                    Exit Function
                End If


                ' Uses the same index range and stop rules as the payment loop, so each paid entry
                ' gets one relation row to the account and cash-book entry.
                If arzMultiplo Then
                    zzControle = 1
                    Do While True
                        If SeVazio(FuncoesDados.ContaPagar(zzControle).Controle) Then
                            Exit Do
                        End If

                        If UsarCLS.RelacaoFinanceiraInsert(UsarCLS.ConexaoDados, arzCodigoConta, codigoretorno, FuncoesDados.ContaPagar(zzControle).Controle, UsarCLS.ConfigLoja, Codigochave, UsarCLS.TemWEB) = False Then
                            FinalizaPagamento = False
                            Exit Function
                        End If

                        zzControle += 1
                        If zzControle > 1000 Then
                            Exit Do
                        End If
                    Loop
                End If
            End If

            ' Signals the caller that the payment went through before the form closes.
            FuncoesDados.PedidoRecebidoOk = True
            FinalizaPagamento = True
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.ApplicationModal)
        End Try
    End Function
    ''' <summary>
    ''' Checks fields in a fixed order; the first failure shows a message, clears and focuses that
    ''' field through LimpaeFoco, and returns False.
    ''' </summary>
    Private Function VerificaCampos() As Boolean
        VerificaCampos = False
        Try


            If IsDate(Me.txtEmissaoPagamento.Text) = False Then
                MsgBox("Data de pagamento inválida !", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, UsarCLS.paf_nome)
                LimpaeFoco(txtEmissaoPagamento, False)
                Exit Function
            End If

            If FuncoesDados.SeVazio(Me.txtValorPagamento.Text) Then
                MsgBox("Valor do pagamento em branco !", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, UsarCLS.paf_nome)
                LimpaeFoco(txtValorPagamento, False)
                Exit Function
            End If
            ' A value below the loaded amount in the label only needs confirmation; in multiple
            ' mode the box is read-only, so the two match unless the text was changed elsewhere.
            If CDbl2(Me.txtValorPagamento.Text) < CDbl2(lblValorPagamento.Text) Then
                FrmEvento()
                If MsgBox("Valor do pagamento inferior a conta, deseja continuar ? ", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2, UsarCLS.paf_nome) = MsgBoxResult.No Then
                    LimpaeFoco(txtValorPagamento, False)
                    Exit Function
                End If
            End If
            ' Without financial control the remaining checks are skipped, since their controls are
            ' hidden and stay blank.
            If UsarCLS.Config_Financeiro_Usar_Controle_Financeiro = False Then
                VerificaCampos = True
                Exit Function
            End If

            If FuncoesDados.SeVazio(Me.arzCodigoConta) Then
                MsgBox("Escolha uma conta financeira para o pagamento !", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, UsarCLS.paf_nome)
                LimpaeFoco(GridControl2, False)
                Exit Function
            End If


            If IsDate(Me.txtDataPagamento.Text) = False Then
                MsgBox("Data de emissão inválida !", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, UsarCLS.paf_nome)
                LimpaeFoco(txtDataPagamento, False)
                Exit Function
            End If
            If FuncoesDados.SeVazio(Me.txtPlano1.Text) Then
                MsgBox("O plano de contas 1 não pode ficar em branco !", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, UsarCLS.paf_nome)
                LimpaeFoco(txtPlano1, False)
                Exit Function
            End If
            If FuncoesDados.SeVazio(Me.txtPlano2.Text) Then
                MsgBox("O plano de contas 2 não pode ficar em branco !", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, UsarCLS.paf_nome)
                LimpaeFoco(txtPlano2, False)
                Exit Function
            End If
            If FuncoesDados.SeVazio(Me.txtHistorico1.Text) Then
                MsgBox("O histórico 1 não pode ficar em branco !", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, UsarCLS.paf_nome)
                LimpaeFoco(txtHistorico1, False)
                Exit Function
            End If

            VerificaCampos = True

        Catch EX_VAR As Exception
            MsgBox(EX_VAR.Message, MsgBoxStyle.ApplicationModal)
        End Try
    End Function
    ''' <summary>
    ''' The arzMultiplo parameter hides the form field of the same name inside this function. The
    ''' date sent as payment date is the payment-date box with financial control, and the emission
    ''' box without it.
    ''' </summary>
    Private Function PagamentoConta(ByVal Controle As String, ByVal arzValor As String, ByVal arzMultiplo As Boolean) As Boolean
        PagamentoConta = False

        Try


            Dim zzDataPagamento As String
            If UsarCLS.Config_Financeiro_Usar_Controle_Financeiro Then
                zzDataPagamento = Me.txtDataPagamento.Text
            Else
                zzDataPagamento = Me.txtEmissaoPagamento.Text
            End If

            ' EnterData runs once per record, so in multiple mode the date is checked again before
            ' every entry.
            If EnterData() = False Then
                PagamentoConta = False
                Exit Function

            End If


            If UsarCLS.PagamentoContaPagar(UsarCLS.ConexaoDados, Controle, UsarCLS.ConfigLoja, True, Me.txtEmissaoPagamento.Text, arzValor, UsarCLS.ConfigUsuarioNome, Me.txtHistorico1.Text, Me.arzCodigoConta, Me.txtChequeTransf.Text, zzDataPagamento, arzMultiplo) = True Then
                PagamentoConta = True
            Else
                PagamentoConta = False
            End If

        Catch EX_VAR As Exception
            MsgBox(EX_VAR.Message, MsgBoxStyle.ApplicationModal)
        End Try
    End Function

    ''' <summary>
    ''' Enter on an empty field or F2 opens the PlanoContas1 picker to fill txtPlano1; Backspace
    ''' clears the whole field rather than one character.
    ''' </summary>
    Private Sub txtPlano1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPlano1.KeyDown
        UsarCLS.RotinaErro = "txtPlano1_KeyDown"

        Try
            If e.KeyCode = Keys.Enter And Me.txtPlano1.Text = "" Then
                TelaEscolheItem("PlanoContas1", txtPlano1, "")
                e.Handled = False
                Exit Sub
            End If

            If e.KeyCode = Keys.F2 Then
                TelaEscolheItem("PlanoContas1", txtPlano1, "")
                e.Handled = False
                Exit Sub
            End If

            If e.KeyCode = Keys.Back Then
                txtPlano1.Text = ""
                e.Handled = False
                Exit Sub
            End If
        Catch EX_VAR As Exception
            MsgBox(EX_VAR.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Same key handling as txtPlano1, using the PlanoContas2 picker for txtPlano2.
    ''' </summary>
    Private Sub txtPlano2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPlano2.KeyDown
        UsarCLS.RotinaErro = "txtPlano2_KeyDown"

        Try
            If e.KeyCode = Keys.Enter And Me.txtPlano2.Text = "" Then
                TelaEscolheItem("PlanoContas2", txtPlano2, "")
                e.Handled = False
                Exit Sub
            End If

            If e.KeyCode = Keys.F2 Then
                TelaEscolheItem("PlanoContas2", txtPlano2, "")
                e.Handled = False
                Exit Sub
            End If

            If e.KeyCode = Keys.Back Then
                txtPlano2.Text = ""
                e.Handled = False
                Exit Sub
            End If
        Catch EX_VAR As Exception
            MsgBox(EX_VAR.Message)
        End Try
    End Sub
End Class
