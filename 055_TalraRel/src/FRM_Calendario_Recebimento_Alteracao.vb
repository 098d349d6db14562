''' <summary>
''' Lets the user change one receivement calendar entry's due date, administrative rate and deposit
''' account, then saves the change through UsarCLS. On load, PageLoad resets the shared
''' AlterouCalendario flag and adjusts the layout. It then fills the deposit account list and
''' selects the account already in txtContaDeposito. Pressing Enter in the account list runs
''' ConfirmaAlteracao, which validates the fields, asks for confirmation and sends the update.
''' AlterouCalendario is set True only after a successful update, and Escape closes the form with it
''' False. The other text boxes are read but never filled here, so they must be set before the form
''' is shown.
''' </summary>
Public Class FRM_Calendario_Recebimento_Alteracao
    Inherits DevExpress.XtraEditors.XtraForm

#Region " Código gerado pelo Windows Form Designer "

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

#End Region

    ''' <summary>
    ''' A False result from PageLoad closes the form before it is used, so a failed combo fill or
    ''' layout step never leaves a half-built screen.
    ''' </summary>
    Private Sub FRM_Observacao_Produto_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        If PageLoad() = False Then
            Me.Close()
            Exit Sub
        End If

    End Sub

    Private Function PageLoad() As Boolean

        ' The result stays False unless every step reaches the end of the Try block, including
        ' when an exception is caught and logged.
        PageLoad = False

        UsarCLS.RotinaErro = "PageLoad1"
        Try

            UsarCLS.FormularioProgramaErro = "Calendario de Recebimento - Alteração"
            UsarCLS.ExeProgramaErro = "SelleRio Office"
            AlterouCalendario = False

            '********Chamadas de Funções
            If RedimensionaTela() = False Then
                PageLoad = False
                Exit Function
            End If

            ' The stored procedure gets the store number from crtNumero, and the combo shows "Nome
            ' Conta" while its SelectedValue holds "Código Conta".
            If Not PreencheComboBox(Me.cbContaDeposito, "Execute Seleciona_Contas_Deposito " & crtNumero(UsarCLS.ConfigLoja), "Nome Conta", "Código Conta") Then

                PageLoad = False
                Exit Function

            End If

            ' An unknown account code only shows a warning and does not stop loading, so the user
            ' can still pick another account.
            Try
                Me.cbContaDeposito.SelectedValue = Me.txtContaDeposito.Text
            Catch ex As Exception
                MsgBox("Esta conta para depósito não existe !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
            End Try


            Me.txtDataVencimento.Focus()

            PageLoad = True
        Catch ex As Exception

            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)

        End Try

    End Function

    Private Function RedimensionaTela() As Boolean

        RedimensionaTela = False

        UsarCLS.RotinaErro = "RedimensionaTela"

        Try

            ' When neither card nor ticket is checked, the rate fields are hidden, the account
            ' controls move left into that space and the form narrows to 600.
            If Me.chkCartao.Checked = False And Me.chkTicket.Checked = False Then

                Me.lblTaxa.Visible = False
                Me.txtTaxa.Visible = False
                Me.lblContaDeposito.Location = New Point(272, 22)
                Me.cbContaDeposito.Location = New Point(400, 22)

                Me.Width = 600

                ' This reads as (text = "CHEQUE") = False, so the due date is locked for any
                ' non-card, non-ticket type except CHEQUE.
                If Me.txtTipoPagamento.Text = "CHEQUE" = False Then

                    Me.txtDataVencimento.Properties.ReadOnly = True

                End If

            End If

            RedimensionaTela = True

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try

    End Function

    Private Sub FRM_Fechamento_de_Caixa_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Try

            If e.KeyCode = Keys.Escape Then
                Call FechaTela()
                ' Escape is handled before any other key test, and FechaTela also clears
                ' AlterouCalendario.
                e.Handled = False
                Exit Sub
            End If

        Catch ex As Exception

        End Try
    End Sub

    Private Sub PbMenuFim_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Call FechaTela()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub FechaTela()

        Try
            AlterouCalendario = False
            Me.Close()
        Catch ex As Exception

        End Try


    End Sub

    ''' <summary>
    ''' Enter in the account list is the only way in this code to trigger the save.
    ''' </summary>
    Private Sub cbContaDeposito_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cbContaDeposito.KeyDown
        Try

            If e.KeyCode = Keys.Enter Then
                Call ConfirmaAlteracao()
                e.Handled = False
                Exit Sub
            End If

        Catch ex As Exception

        End Try
    End Sub

    Private Function ConfirmaAlteracao() As Boolean

        ConfirmaAlteracao = False

        UsarCLS.RotinaErro = "ConfirmaAlteracao"

        Try

            ' The checks run in order date, rate, account, and the first failure moves focus to
            ' its field.
            If IsDate(Me.txtDataVencimento.Text) = False Then
                MontaMsgBox("Data de vencimento inválida!", 2, UsarCLS.paf_nome)
                Me.txtDataVencimento.Focus()
                Exit Function
            End If

            ' A hidden rate box still has to contain text to get past this check.
            If Me.txtTaxa.Text = "" Then
                MontaMsgBox("Taxa administrativa não pode ficar em branco!", 2, UsarCLS.paf_nome)
                Me.txtTaxa.Focus()
                Exit Function
            End If

            If Me.cbContaDeposito.Text = "" Then
                MontaMsgBox("Escolha a conta p/ depósito!", 2, UsarCLS.paf_nome)
                Me.cbContaDeposito.Focus()
                Exit Function
            End If

            ' 4 and 7 are the YesNo style and No result values in MsgBoxStyle and MsgBoxResult, so
            ' answering No cancels without saving.
            If MontaMsgBox("Alterar?", 4, UsarCLS.paf_nome) = 7 Then
                ConfirmaAlteracao = False
                Exit Function
            End If


            ' The False argument and the old rate in txtTaxaAntiga are passed along with the new
            ' values. If the update fails, the form stays open and the flag stays False.
            If UsarCLS.Calendario_Recebimento_Update(UsarCLS.ConexaoDados, Me.txtNControle.Text, UsarCLS.ConfigLoja, Me.txtDataCaixa.Text, Me.txtNCaixa.Text, Me.txtNFechamento.Text, Me.txtTipoPagamento.Text, False, UsarCLS.ConfigUsuarioNome, CStr(cbContaDeposito.SelectedValue), Me.txtDataVencimento.Text, Me.txtValorTotal.Text, Me.txtTaxa.Text, Me.txtTaxaAntiga.Text, Me.txtValorLiquido.Text) = False Then
                ConfirmaAlteracao = False
                Exit Function
            End If

            AlterouCalendario = True
            Me.Close()

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try

    End Function


End Class
