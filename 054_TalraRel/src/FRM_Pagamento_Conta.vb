' Lets the user pay one account payable, or a batch of them, and optionally record the payment in
' the cash book. On load the form is cleared and its layout is set from the financial-control
' setting. In batch mode the amount is the sum of the filled entries of ContaPagar. Otherwise the
' single record named by arzControle is loaded. When financial control is on, the user picks a
' bank account in the grid, which proposes an issue date. FinalizaPagamento then validates and
' pays each account through ComCLS. With financial control on, it also inserts one cash-book entry
' and, for batches, links every paid account to it.
Imports System.ComponentModel
Imports Controles
Imports ClassesMisterChefNet
Imports ClassesMisterChefNet.Configuracoes
Imports MenuPAF
Imports PafNetWork
Imports FiltroDados
Imports MenuPAF.ModuloImpressao
Imports System.Drawing.Drawing2D


Public Class FRM_Pagamento_Conta

    ''' <summary>
    ''' The caller must set arzControle before showing the form, because single mode loads that
    ''' record by it. The other fields in this line are filled from the loaded record and later
    ''' passed to the cash-book insert.
    ''' </summary>
    Public arzControle, arzCredor, arzDocumento, arzCodigoBarras, arzBanco As String
    ''' <summary>
    ''' Bank account chosen in the grid, held as display text. FrmEraseConta blanks them, and
    ''' SelecionaLinha refills them.
    ''' </summary>
    Public arzCodigoConta, arzNomeConta, arzSaldoConta As String

    ''' <summary>
    ''' Set by the caller. True means pay every filled ContaPagar entry instead of the single
    ''' arzControle record.
    ''' </summary>
    Public arzMultiplo As Boolean

    Public arzEmissaoDocumento As String

    ''' <summary>
    ''' Amount shown when the form loaded, kept apart from the editable textbox so the cash-book
    ''' insert receives both the original amount and the paid amount.
    ''' </summary>
    Private arzValorOriginal As String

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Private Sub FRM_Pagamento_Conta_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            'CARREGA O FORMULÁRIO 
            If Not PageLoad() Then
                ' PageLoad stays False on any failure or exception, so the form closes instead of
                ' showing partly loaded.
                Me.Close()
            End If
        Catch ex As Exception

        End Try
    End Sub

#Region "PADRÃO"

    'PageLoad - Sub que realmente carrega o formulário
    Private Function PageLoad() As Boolean

        PageLoad = False

        Try

            'LIMPA CAMPOS
            FrmClear()
            'CARREGA LAYOUT DO FORMULÁRIO
            If Not FrmLayout() Then
                PageLoad = False
                Exit Function
            End If

            'PREENCHE DATAGRID DE DESPESAS FINANCEIRAS
            If ClassesMisterChefNet.Configuracoes.Config.Config_Financeiro_Usar_Controle_Financeiro Then
                ' The bank-account grid is only filled when financial control is on, because
                ' FrmLayout hides it otherwise.
                If Not PreencheGrade(GridControl2, "Execute Contas_Pagar_Pagamento_Seleciona_Contas_Bancarias " & crtNumero(ClasseFuncoesGerais.ConfigLoja)) Then
                    PageLoad = False
                    Exit Function
                End If
            End If

            'SELECIONA CONTA
            If arzMultiplo = True Then

                ' A batch has no single creditor, so a fixed label is used and passed to the
                ' cash-book insert.
                arzCredor = "VARIOS"

                ' In batch mode each account is paid with its own ContaPagar value, so the total
                ' shown here must not be edited.
                txtValorPagamento.ReadOnly = True

                'VALOR

                If Not CarregaValores() Then
                    PageLoad = False
                    Exit Function
                End If

            Else

                txtValorPagamento.ReadOnly = False

                If Not SelecionaConta(arzControle) Then
                    PageLoad = False
                    Exit Function
                End If

            End If

            PageLoad = True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

    'FRMLAYOUT
    Private Function FrmLayout() As Boolean
        Try

            FrmLayout = False

            ' With financial control on, the full designer layout is kept unchanged.
            If ClassesMisterChefNet.Configuracoes.Config.Config_Financeiro_Usar_Controle_Financeiro = True Then
                FrmLayout = True
                Exit Function
            End If

            ' Without financial control, the form shrinks and only the payment date and value
            ' remain. The label is renamed to match.
            lblEmissaoPagamento2.Text = "Data Pagamento"

            Me.Size = New Size(264, 184)

            lblContaUsada.Visible = False
            GridControl2.Visible = False
            lblDataPagamento2.Visible = False
            txtEmissaoPagamento.Visible = False

            lblChequeTransf.Visible = False
            txtChequeTransf.Visible = False

            lblHistorico1.Visible = False
            txtHistorico1.Visible = False

            lblHistorico2.Visible = False
            txtHistorico2.Visible = False

            lblHistorico3.Visible = False
            txtHistorico3.Visible = False

            lblPlano1.Visible = False
            lblPlano2.Visible = False
            txtPlano1.Visible = False
            txtPlano2.Visible = False

            FrmLayout = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    'PREENCHEGRADE
    Private Function PreencheGrade(ByVal DataGrid As Object, ByVal Selecao As String) As Boolean
        Try
            PreencheGrade = False
            ' GridLoadModulo runs the selection against the data connection and fills the grid.
            ' Its Boolean result becomes this function's result, and an exception leaves it False.
            If GridLoadModulo(Config.ConexaoDados, DataGrid, Selecao, Config.TemWEB) Then
                PreencheGrade = True
            Else
                PreencheGrade = False
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

#End Region

    Private Sub FrmClear()
        Try
            EmBranco(txtEmissaoPagamento)
            EmBranco(txtDataPagamento)
            EmBranco(txtValorPagamento)
            EmBranco(txtChequeTransf)
            EmBranco(txtPlano1)
            EmBranco(txtPlano2)
            EmBranco(txtHistorico1)
            EmBranco(txtHistorico2)
            EmBranco(txtHistorico3)

            arzCodigoConta = ""
            arzNomeConta = ""
            arzSaldoConta = ""

            ' The account fields are cleared again here, so a reload never keeps a previously
            ' chosen bank account.
            FrmEraseConta()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub FrmEraseConta()
        Try
            arzCodigoConta = ""
            arzNomeConta = ""
            arzSaldoConta = ""
        Catch ex As Exception
        End Try
    End Sub

    Private Function CarregaValores() As Boolean
        Dim arzValor As Double
        Dim IndiceFormatos As Integer = 1

        CarregaValores = False

        Try

            arzValor = 0
            ' ContaPagar is read from index 1 up to the first entry with a blank Controle, with at
            ' most 1000 entries. For example, values 10.50 and 5.25 followed by a blank entry give
            ' a total of 15.75.
            For IndiceFormatos = 1 To 1000
                'Verifica Se Controle Está em Branco
                If SeVazio(ContaPagar(IndiceFormatos).Controle) Then Exit For
                'Valor
                arzValor = arzValor + CDbl2(ContaPagar(IndiceFormatos).Valor)
            Next
            txtValorPagamento.Text = FormatNumber(arzValor, 2)

            ' The label copy below is the reference amount that VerificaCampos compares against to
            ' detect an underpayment.
            arzValorOriginal = FormatNumber(arzValor, 2)

            lblValorPagamento.Text = txtValorPagamento.Text
            CarregaValores = True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

    Private Function SelecionaConta(ByVal Codigo As String) As Boolean
        Dim arzSelect As String
        Dim RstRecord As DataSet
        SelecionaConta = False

        Try
            Me.Cursor = Cursors.WaitCursor

            arzSelect = "Execute Contas_Pagar_Seleciona_Registro " & crtNumero(Codigo) & "," & crtNumero(ClasseFuncoesGerais.ConfigLoja)

            RstRecord = ComCLS.RetornaDataSet(ClassesMisterChefNet.Configuracoes.Config.ConexaoDados, arzSelect, ClassesMisterChefNet.Configuracoes.Config.TemWEB, True)

            ' When no record is found, the function still returns True, so the form opens with
            ' empty fields instead of closing.
            If Not RstRecord.Tables(0).Rows.Count > 0 Then
                SelecionaConta = True
                Exit Function
            End If

            'CREDOR
            If Not IsDBNull(RstRecord.Tables(0).Rows(0).Item("Credor")) Then
                ' Only the first row is used. Each column is copied only when it is not DBNull, so
                ' a null column keeps whatever value the field already had.
                arzCredor = Convert.ToString(RstRecord.Tables(0).Rows(0).Item("Credor"))
            End If

            'VALOR
            If Not IsDBNull(RstRecord.Tables(0).Rows(0).Item("Valor")) Then
                txtValorPagamento.Text = FormatNumber(RstRecord.Tables(0).Rows(0).Item("Valor"), 2)
            End If

            'DOCUMENTO
            If Not IsDBNull(RstRecord.Tables(0).Rows(0).Item("N Documento")) Then
                arzDocumento = Convert.ToString(RstRecord.Tables(0).Rows(0).Item("N Documento")).Trim
            End If

            'CODIGOBARRAS
            If Not IsDBNull(RstRecord.Tables(0).Rows(0).Item("Código Barras")) Then
                arzCodigoBarras = Convert.ToString(RstRecord.Tables(0).Rows(0).Item("Código Barras"))
            End If

            'PLANO1
            If Not IsDBNull(RstRecord.Tables(0).Rows(0).Item("Plano de Contas")) Then
                txtPlano1.Text = Convert.ToString(RstRecord.Tables(0).Rows(0).Item("Plano de Contas"))
            End If

            'PLANO2
            If Not IsDBNull(RstRecord.Tables(0).Rows(0).Item("Plano de Contas2")) Then
                txtPlano2.Text = Convert.ToString(RstRecord.Tables(0).Rows(0).Item("Plano de Contas2"))
            End If

            'HISTÓRICO1
            If Not IsDBNull(RstRecord.Tables(0).Rows(0).Item("Histórico1")) Then
                txtHistorico1.Text = Convert.ToString(RstRecord.Tables(0).Rows(0).Item("Histórico1"))
            End If

            'BANCO
            If Not IsDBNull(RstRecord.Tables(0).Rows(0).Item("Banco")) Then
                arzBanco = Convert.ToString(RstRecord.Tables(0).Rows(0).Item("Banco"))
            End If

            'DATA EMISSÃO
            If Not IsDBNull(RstRecord.Tables(0).Rows(0).Item("Data Emissão")) Then
                arzEmissaoDocumento = Convert.ToString(RstRecord.Tables(0).Rows(0).Item("Data Emissão"))
            End If

            ' The label and the original amount are taken after the value is loaded, so both
            ' reflect the record's amount.
            lblValorPagamento.Text = txtValorPagamento.Text

            arzValorOriginal = txtValorPagamento.Text

            SelecionaConta = True

        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            Me.Cursor = Cursors.Default
        End Try

    End Function

    Private Sub FRM_Pagamento_Conta_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            Select Case e.KeyCode
                Case Keys.Escape
                    FrmClose()
                    ' Escape only asks for confirmation. Answering No leaves the form open with
                    ' its data intact.
                    e.Handled = False
            End Select
        Catch ex As Exception
        End Try
    End Sub

    Private Sub FrmClose()
        Try
            If MsgBox("Cancelar o pagamento ?", vbQuestion + vbYesNo + vbDefaultButton2, ClassesMisterChefNet.Configuracoes.Config.paf_nome) = vbYes Then
                Me.Close()
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub GridView1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView1.DoubleClick
        Try
            ' Selecting the row fills the account fields and proposes an issue date, then focus
            ' moves to that date for editing.
            SelecionaLinha()
            txtEmissaoPagamento.Focus()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub GridView1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridView1.KeyDown
        Try
            Select Case e.KeyCode
                Case Keys.Enter, Keys.Return
                    SelecionaLinha()
                    ' Enter selects the row and then Tab moves focus onward like a normal field.
                    ' Marking the key handled keeps the grid from acting on it too.
                    SendKeys.Send("{Tab}")
                    e.Handled = True
            End Select
        Catch ex As Exception
        End Try
    End Sub

    Private Function SelecionaLinha() As Boolean
        SelecionaLinha = False
        Try

            ' Cleared first, so a failed or empty selection leaves no account chosen, and
            ' VerificaCampos will then ask for one.
            FrmEraseConta()

            ' A negative handle means no data row is focused, for example in an empty grid.
            If GridView1.FocusedRowHandle < 0 Then
                SelecionaLinha = False
                Exit Function
            End If

            arzCodigoConta = GridView1.GetRowCellDisplayText(GridView1.FocusedRowHandle, "Código")
            arzNomeConta = GridView1.GetRowCellDisplayText(GridView1.FocusedRowHandle, "Conta")
            arzSaldoConta = GridView1.GetRowCellDisplayText(GridView1.FocusedRowHandle, "Saldo")

            ' Only a positive account code is looked up. LivroCaixaDataMaxima is called with an
            ' empty date and leaves the latest cash-book date for that account in VarDataMaxima.
            If CDbl2(arzCodigoConta) > 0 Then
                ComCLS.LivroCaixaDataMaxima("", arzCodigoConta, ClasseFuncoesGerais.ConfigLoja, "")
                If ComCLS.VarDataMaxima = "" Then
                    txtEmissaoPagamento.Text = Now.ToShortDateString
                Else
                    ' The proposed date is never before today. If the latest date is earlier than
                    ' now, today is used. If it is later, for example tomorrow, that later date is
                    ' used.
                    If CDate(ComCLS.VarDataMaxima) < Now Then
                        txtEmissaoPagamento.Text = Now.ToShortDateString
                    Else
                        txtEmissaoPagamento.Text = CDate(ComCLS.VarDataMaxima).ToShortDateString
                    End If
                End If
            End If

            SelecionaLinha = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    Private Sub txtDataPagamento_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtEmissaoPagamento.KeyDown
        Try
            Select Case e.KeyCode
                Case Keys.Enter, Keys.Return
                    EnterData()
                    e.Handled = False
            End Select
        Catch ex As Exception
        End Try
    End Sub

    Private Function EnterData() As Boolean
        EnterData = False
        Try

            ' The check runs only when an account is chosen. Without one, EnterData returns True.
            If CDbl2(arzCodigoConta) > 0 Then
                ' LivroCaixaDataMaxima is asked about the typed date. If it returns False, the
                ' date is replaced with VarDataMaxima and focus returns to the field, so the
                ' payment cannot continue with the rejected date.
                If Not ComCLS.LivroCaixaDataMaxima(txtEmissaoPagamento.Text, arzCodigoConta, ClasseFuncoesGerais.ConfigLoja, "") Then
                    txtEmissaoPagamento.Text = CDate(ComCLS.VarDataMaxima).ToShortDateString
                    LimpaeFoco(txtEmissaoPagamento, False)
                    Exit Function
                End If
            End If

            EnterData = True

        Catch ex As Exception
        End Try
    End Function

    Private Sub txtValorPagamento_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtValorPagamento.KeyDown

        Try

            Select Case True

                ' Enter here finalizes only when financial control is off, because the value is
                ' then the last visible field. With control on, the third history field finalizes
                ' instead.
                Case e.KeyCode = Keys.Return And Not ClassesMisterChefNet.Configuracoes.Config.Config_Financeiro_Usar_Controle_Financeiro
                    FinalizaPagamento()
                    e.Handled = False

            End Select

        Catch ex As Exception
        End Try

    End Sub

    Private Sub txtHistorico3_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtHistorico3.KeyDown

        Try

            Select Case e.KeyCode

                Case Keys.Enter, Keys.Return
                    ' Last field of the full layout, so Enter here submits the payment.
                    FinalizaPagamento()
                    e.Handled = False

            End Select

        Catch ex As Exception
        End Try

    End Sub

    Private Function FinalizaPagamento() As Boolean

        FinalizaPagamento = False

        Dim Indice As Integer = 1
        Dim arzRetorno As String
        Dim arzRelacao As String

        Try

            ' Validation must pass before anything is written. FrmEvento runs only after a
            ' successful validation.
            If VerificaCampos() Then
                FrmEvento()
            Else
                FinalizaPagamento = False
                Exit Function
            End If

            If ClassesMisterChefNet.Configuracoes.Config.Config_Financeiro_Usar_Controle_Financeiro Then

                ' The balance of the chosen account is fetched into ComCLS.Retorno1. A value of
                ' zero or less warns the user but still lets them continue.
                If Not ComCLS.FinanceiroProcuraSaldo(ClassesMisterChefNet.Configuracoes.Config.ConexaoDados, arzCodigoConta, ClassesMisterChefNet.ClasseFuncoesGerais.ConfigLoja, ClassesMisterChefNet.Configuracoes.Config.TemWEB) Then
                    FinalizaPagamento = False
                    Exit Function
                End If

                If CDbl2(ComCLS.Retorno1) <= 0 Then
                    If MsgBox("Atenção! O valor do saldo é insuficiente para o pagamento, deseja continuar ?", MsgBoxStyle.Question + vbYesNo + vbDefaultButton2, ClassesMisterChefNet.Configuracoes.Config.paf_nome) = MsgBoxResult.No Then
                        FinalizaPagamento = False
                        Exit Function
                    End If
                End If

                If MsgBox("Utilizar a conta (" & arzNomeConta & ") para realizar este pagamento ?", MsgBoxStyle.Question + vbYesNo, ClassesMisterChefNet.Configuracoes.Config.paf_nome) = MsgBoxResult.No Then
                    FinalizaPagamento = False
                    Exit Function
                End If

                ' An issue date later than today needs explicit confirmation. VerificaCampos has
                ' already ensured that the text parses as a date.
                If Convert.ToDateTime(txtEmissaoPagamento.Text) > Date.Now.Date Then
                    If MsgBox("Data Emissão Pagamento (" & txtEmissaoPagamento.Text & ") é superior a data de hoje deseja realizar este pagamento mesmo assim?", MsgBoxStyle.Question + vbYesNo, ClassesMisterChefNet.Configuracoes.Config.paf_nome) = MsgBoxResult.No Then
                        FinalizaPagamento = False
                        Exit Function
                    End If
                End If

            End If


            If Not arzMultiplo Then
                ' Single mode pays arzControle with the typed amount, which may differ from the
                ' loaded one.
                If Not PagamentoConta(arzControle, txtValorPagamento.Text, False) Then
                    FinalizaPagamento = False
                    Exit Function
                End If
            Else
                ' Batch mode pays each filled ContaPagar entry with its own value, stopping at the
                ' first blank Controle. It returns at the first failed payment and does not reach
                ' the cash-book entry.
                For Indice = 1 To 1000
                    'Verifica Se Controle Está em Branco
                    If SeVazio(ContaPagar(Indice).Controle) Then Exit For
                    If Not PagamentoConta(ContaPagar(Indice).Controle, ContaPagar(Indice).Valor, True) Then
                        FinalizaPagamento = False
                        Exit Function
                    End If
                Next
            End If

            ' One GUID is shared by all relation rows of this payment, tying the batch together.
            arzRelacao = Guid.NewGuid.ToString

            If ClassesMisterChefNet.Configuracoes.Config.Config_Financeiro_Usar_Controle_Financeiro Then

                ' The balance is fetched again after the payments, and that Retorno1 is the
                ' balance passed to LivroCaixaInserir.
                If Not ComCLS.FinanceiroProcuraSaldo(ClassesMisterChefNet.Configuracoes.Config.ConexaoDados, arzCodigoConta, ClassesMisterChefNet.ClasseFuncoesGerais.ConfigLoja, ClassesMisterChefNet.Configuracoes.Config.TemWEB) Then
                    FinalizaPagamento = False
                    Exit Function
                End If

                ' One cash-book entry covers the whole payment: the typed total, the original
                ' amount, the account, the dates, the plans and the histories. Whatever
                ' LivroCaixaInserir leaves in Retorno1 becomes arzRetorno.
                If ComCLS.LivroCaixaInserir(ClassesMisterChefNet.Configuracoes.Config.ConexaoDados, False, "", txtDataPagamento.Text, txtEmissaoPagamento.Text, 0, txtValorPagamento.Text, ComCLS.Retorno1, arzBanco, txtChequeTransf.Text, Nothing, False, ClassesMisterChefNet.Configuracoes.Config.ConfigUsuarioNome, arzCodigoConta, txtHistorico1.Text, txtHistorico2.Text, txtHistorico3.Text, arzDocumento, "", "", ClasseFuncoesGerais.ConfigLoja, txtPlano1.Text, txtPlano2.Text, arzCodigoBarras, False, arzValorOriginal, arzCredor, False, arzControle, "", True, arzMultiplo, arzEmissaoDocumento, False) Then
                    arzRetorno = ComCLS.Retorno1
                Else
                    FinalizaPagamento = False
                    Exit Function
                End If


                If arzMultiplo Then
                    For Indice = 1 To 1000
                        'Verifica Se Controle Está em Branco
                        If SeVazio(ContaPagar(Indice).Controle) Then Exit For
                        ' Each paid account is linked to the single cash-book entry through
                        ' arzRetorno and the shared GUID.
                        If Not ComCLS.RelacaoFinanceiraInsert(ClassesMisterChefNet.Configuracoes.Config.ConexaoDados, arzCodigoConta, arzRetorno, ContaPagar(Indice).Controle, ClassesMisterChefNet.ClasseFuncoesGerais.ConfigLoja, arzRelacao, ClassesMisterChefNet.Configuracoes.Config.TemWEB) Then
                            FinalizaPagamento = False
                            Exit Function
                        End If
                    Next
                End If


            End If


            ' Set only after every step succeeded, so any early exit leaves it unchanged.
            PedidoRecebidoOk = True

            FinalizaPagamento = True

            Me.Close()

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

    Private Function VerificaCampos() As Boolean
        VerificaCampos = False

        Try


            ' The checks run in the order the fields appear. Each failure shows a message,
            ' refocuses the field and returns False.
            If Not IsDate(txtDataPagamento.Text) Then
                MsgBox("Data de pagamento inválida !", MsgBoxStyle.Exclamation, ClassesMisterChefNet.Configuracoes.Config.paf_nome)
                LimpaeFoco(txtDataPagamento, False)
                Exit Function
            End If

            If SeVazio(txtValorPagamento.Text) Then
                MsgBox("Valor do pagamento em branco !", MsgBoxStyle.Exclamation, ClassesMisterChefNet.Configuracoes.Config.paf_nome)
                LimpaeFoco(txtValorPagamento, False)
                Exit Function
            End If


            ' Comparing against the loaded amount catches an underpayment. For example, a
            ' reference of 100.00 with 80.00 typed asks for confirmation. An overpayment passes
            ' silently.
            If CDbl2(txtValorPagamento.Text) < CDbl2(lblValorPagamento.Text) Then

                FrmEvento()

                If MsgBox("Valor do pagamento inferior a conta, deseja continuar ? ", MsgBoxStyle.Question + vbDefaultButton2 + vbYesNo, ClassesMisterChefNet.Configuracoes.Config.paf_nome) = vbNo Then
                    LimpaeFoco(txtValorPagamento, False)
                    Exit Function
                End If

            End If


            ' Without financial control, the account, issue date, plans and history fields are
            ' hidden, so they are not checked.
            If Not ClassesMisterChefNet.Configuracoes.Config.Config_Financeiro_Usar_Controle_Financeiro Then
                VerificaCampos = True
                Exit Function
            End If

            If SeVazio(arzCodigoConta) Then
                MsgBox("Escolha uma conta financeira para o pagamento !", MsgBoxStyle.Exclamation, ClassesMisterChefNet.Configuracoes.Config.paf_nome)
                LimpaeFoco(GridControl2, False)
                Exit Function
            End If


            If Not IsDate(txtEmissaoPagamento.Text) Then
                MsgBox("Data de emissão inválida !", MsgBoxStyle.Exclamation, ClassesMisterChefNet.Configuracoes.Config.paf_nome)
                LimpaeFoco(txtEmissaoPagamento, False)
                Exit Function
            End If

            If SeVazio(txtPlano1.Text) Then
                MsgBox("O plano de contas 1 não pode ficar em branco !", MsgBoxStyle.Exclamation, ClassesMisterChefNet.Configuracoes.Config.paf_nome)
                LimpaeFoco(txtPlano1, False)
                Exit Function
            End If

            If SeVazio(txtPlano2.Text) Then
                MsgBox("O plano de contas 2 não pode ficar em branco !", MsgBoxStyle.Exclamation, ClassesMisterChefNet.Configuracoes.Config.paf_nome)
                LimpaeFoco(txtPlano2, False)
                Exit Function
            End If

            If SeVazio(txtHistorico1.Text) Then
                MsgBox("O histórico 1 não pode ficar em branco !", MsgBoxStyle.Exclamation, ClassesMisterChefNet.Configuracoes.Config.paf_nome)
                LimpaeFoco(txtHistorico1, False)
                Exit Function
            End If

            VerificaCampos = True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

    Private Function PagamentoConta(ByVal Controle As String, ByVal arzValor As String, ByVal arzMultiplo As Boolean) As Boolean

        PagamentoConta = False

        Dim arzData As String

        Try

            ' With financial control, the movement date sent is the issue date from the account
            ' section. Without it, the payment date is sent, because the issue date field is
            ' hidden.
            If ClassesMisterChefNet.Configuracoes.Config.Config_Financeiro_Usar_Controle_Financeiro Then
                arzData = txtEmissaoPagamento.Text
            Else
                arzData = txtDataPagamento.Text
            End If

            ' The date is checked again against the account's cash book on every payment, so in
            ' batch mode it runs once per account.
            If Not EnterData() Then
                PagamentoConta = False
                Exit Function
            End If


            ' The parameter arzMultiplo shadows the form field and is what gets sent here. The
            ' payment date, history and cheque text come from the shared form fields.
            If ComCLS.PagamentoContaPagar(Config.ConexaoDados, Controle, ClasseFuncoesGerais.ConfigLoja, True, txtDataPagamento.Text, arzValor, ClassesMisterChefNet.Configuracoes.Config.ConfigUsuarioNome, txtHistorico1.Text, arzCodigoConta, txtChequeTransf.Text, arzData, arzMultiplo) Then
                PagamentoConta = True
                Exit Function
            Else
                PagamentoConta = False
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

    Private Sub txtPlano1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPlano1.KeyDown
        Try
            Select Case True
                ' Enter opens the PlanoContas1 picker only when the field is empty, and F2 always
                ' opens it. Backspace blanks the whole field instead of deleting one character.
                Case e.KeyCode = Keys.Return And txtPlano1.Text = ""
                    TelaEscolheItem("PlanoContas1", txtPlano1, "", True, "", "")
                    e.Handled = False
                Case e.KeyCode = Keys.F2
                    TelaEscolheItem("PlanoContas1", txtPlano1, "", True, "", "")
                    e.Handled = False
                Case e.KeyCode = Keys.Back
                    txtPlano1.Text = ""
                    e.Handled = False
            End Select
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub txtPlano2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPlano2.KeyDown
        Try
            Select Case True
                ' Same keys as the first plan field, but using the PlanoContas2 list and
                ' txtPlano2.
                Case e.KeyCode = Keys.Return And txtPlano2.Text = ""
                    TelaEscolheItem("PlanoContas2", txtPlano2, "", True, "", "")
                    e.Handled = False
                Case e.KeyCode = Keys.F2
                    TelaEscolheItem("PlanoContas2", txtPlano2, "", True, "", "")
                    e.Handled = False
                Case e.KeyCode = Keys.Back
                    txtPlano2.Text = ""
                    e.Handled = False
            End Select
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub btnFim_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFim.ItemClick
        Try
            ' Goes through the same confirmation prompt as Escape.
            FrmClose()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnPagamento_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnPagamento.ItemClick
        Try
            ' The toolbar button runs the same validation and payment path as pressing Enter on
            ' the last field.
            FinalizaPagamento()
        Catch ex As Exception
        End Try
    End Sub

End Class
