' Edits one receipts-calendar entry. On load it sets the error-reporting context, clears the
' shared FuncoesDados.AlterouCalendario flag, hides the fee fields unless card or ticket is
' checked, fills the deposit-account combo and preselects the account code held in
' txtContaDeposito. Pressing Enter in the combo validates the fields, asks for confirmation and
' sends every field value to Calendario_Recebimento_Update. The flag becomes True only after that
' update succeeds, and Escape resets it and closes, so the flag is the form's only signal that a
' change was saved.
Imports System.Windows.Forms
Imports DevExpress.XtraEditors
Imports ClassesMisterChefNet
Imports ClassesMisterChefNet.Configuracoes

Public Class FRM_Calendario_Recebimento_Alteracao


    ''' <summary>
    ''' A False result from any setup step closes the form at once instead of leaving it open
    ''' half-initialized.
    ''' </summary>
    Private Sub FRM_Observacao_Produto_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If PageLoad() = False Then
            Me.Close()
            Exit Sub
        End If
    End Sub

    Private Function PageLoad() As Boolean

        Dim bRetorno As Boolean = False

        Try


            ClassesMisterChefNet.ClasseFuncoesGerais.FormularioProgramaErro = "Calendario de Recebimento - Alteração"
            ClassesMisterChefNet.ClasseFuncoesGerais.ExeProgramaErro = "Mister Chef Office"
            ' Cleared on every load so that a cancelled or failed edit never reports a change left
            ' over from an earlier use of the form.
            FuncoesDados.AlterouCalendario = False

            If RedimensionaTela() = False Then
                Return False
            End If


            ' The account list comes from a stored procedure called with the current store number,
            ' and a fill failure aborts the whole load.
            If FuncoesDados.PreencheComboBox(cboContaDeposito, "Execute Seleciona_Contas_Deposito " & FuncoesDados.crtNumero(ClassesMisterChefNet.ClasseFuncoesGerais.ConfigLoja), "Nome Conta", "Código Conta") = False Then
                Return False
            End If

            ' This has its own Try so that an account code the combo rejects only warns the user,
            ' and the form still opens with the combo unselected.
            Try
                cboContaDeposito.EditValue = txtContaDeposito.Text
            Catch ex As Exception
                MsgBox("Esta conta para depósito não existe !", MsgBoxStyle.Exclamation, Config.paf_nome)

            End Try

            txtDataVencimento.Focus()

            bRetorno = True

        Catch ex As Exception 'MONTA O ERRO DO TYR
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try

        Return bRetorno

    End Function

    Private Function RedimensionaTela() As Boolean
        Dim bRetorno As Boolean = False
        Try

            ' Only when neither card nor ticket is checked, the fee label and box are hidden, the
            ' account label and combo move left into the freed space, and the form narrows to 600.
            If chkCartao.Checked = False And chkTicket.Checked = False Then
                lblTaxa.Visible = False
                txtTaxa.Visible = False
                lblContaDeposito.Location = New Point(272, 22)
                cboContaDeposito.Location = New Point(400, 22)
                Me.Width = 600
            End If

            bRetorno = True
        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)

        End Try
        Return bRetorno
    End Function

    Private Sub FRM_Fechamento_de_Caixa_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            If e.KeyCode = Keys.Escape Then
                FechaTela()
                e.Handled = False
            End If

        Catch ex As Exception

        End Try
    End Sub

    Private Sub PbMenuFim_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            FechaTela()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub FechaTela()
        Try
            ' Clearing the flag here makes every Escape close count as a cancel, even after an
            ' earlier successful save.
            FuncoesDados.AlterouCalendario = False
            Me.Close()
        Catch ex As Exception
        End Try
    End Sub


    Private Sub cbContaDeposito_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboContaDeposito.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                Call ConfirmaAlteracao()
                e.Handled = False
            End If

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Checks run in order: due date, fee, then account. The first failure shows a message, focuses
    ''' that field and leaves without saving.
    ''' </summary>
    Private Function ConfirmaAlteracao() As Boolean
        Dim bRetorno As Boolean = False
        Try

            If IsDate(txtDataVencimento.Text) = False Then
                FuncoesDados.MontaMsgBox("Data de vencimento inválida!", 2, Config.paf_nome)
                txtDataVencimento.Focus()
                Exit Function
            End If

            If txtTaxa.Text = "" Then
                FuncoesDados.MontaMsgBox("Taxa administrativa não pode ficar em branco!", 2, Config.paf_nome)
                txtTaxa.Focus()
                Exit Function
            End If

            If cboContaDeposito.Text = "" Then
                FuncoesDados.MontaMsgBox("Escolha a conta p/ depósito!", 2, Config.paf_nome)
                cboContaDeposito.Focus()
                Exit Function
            End If

            ' A result of 7, the MsgBoxResult.No value, cancels without touching the data.
            If FuncoesDados.MontaMsgBox("Alterar?", 4, Config.paf_nome) = 7 Then
                Return False
            End If

            ' Both the new fee and the previous one from txtTaxaAntiga are sent, along with the
            ' gross and net values. A False result keeps the form open with the flag still False.
            If FuncoesDados.ComCLS.Calendario_Recebimento_Update( _
                                    Config.ConexaoDados, _
                                    txtNControle.Text, _
                                    ClasseFuncoesGerais.ConfigLoja, _
                                    txtDataCaixa.Text, _
                                    txtNCaixa.Text, _
                                    txtNFechamento.Text, _
                                    txtTipoPagamento.Text, _
                                    False, _
                                    Config.ConfigUsuarioNome, _
                                    cboContaDeposito.EditValue.ToString, _
                                    txtDataVencimento.Text, _
                                    txtValorTotal.Text, _
                                    txtTaxa.Text, _
                                    txtTaxaAntiga.Text, _
                                    txtValorLiquido.Text) = False Then
                Return False
            End If

            ' Set only after the update succeeds, just before the form closes.
            FuncoesDados.AlterouCalendario = True

            Me.Close()

        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try

        Return bRetorno
    End Function

End Class
