' Validation checks for the payment screen. They compare the seven payment boxes (txtDinheiro,
' txtCheque, txtCartao, txtTicket, txtContraVale, txtAssinada, txtCortesia) with txtTotal,
' txtSubtotal, txtDesconto and the change field. Each function reads the form's controls directly,
' shares no state with the others, and returns True only when its rule holds. On rejection most of
' them show a message box titled with UsarCLS.paf_nome, and some also call FrmDesbloqueia before
' returning False. A caught exception is shown in a message box, and the function then reaches End
' Function, which in VB returns the default value False.
Option Strict Off
Option Explicit On

Partial Public Class FRM_Pagamento
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Rejects only when all seven payment boxes are empty strings. On that path it calls
    ''' FrmDesbloqueia and moves focus to txtDinheiro, and Exit Function returns vValida, which is
    ''' still False. A box holding "0" counts as filled, so it passes this check.
    ''' </summary>
    Private Function ValidaCamposPreenchido() As Boolean
        Dim vValida As Boolean = False

        Try
            If (txtDinheiro.Text = "" And txtCheque.Text = "" And txtCartao.Text = "" And txtTicket.Text = "" And _
                    txtContraVale.Text = "" And txtAssinada.Text = "" And txtCortesia.Text = "") Then
                MsgBox("Falta colocar o pagamento !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                FrmDesbloqueia()
                txtDinheiro.Focus()
                Exit Function
            End If
            vValida = True

            Return vValida
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Rejects a zero total unless txtDinheiro has text. Unlike ValidaCamposPreenchido and
    ''' ValidaCamposSuficiente, this failure path does not call FrmDesbloqueia.
    ''' </summary>
    Private Function CampoValorZerado() As Boolean

        Dim vValida As Boolean = False

        Try
            If (C_dblCampo(txtTotal.Text) = 0 And txtDinheiro.Text = "") Then
                MsgBox("Apenas a forma de pagamento dinheiro é aceita nesse recebimento !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                Exit Function
            End If
            vValida = True

            Return vValida
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    Private Function ValidaCamposSuficiente() As Boolean
        Dim vValida As Boolean = False
        Dim valor As String

        Try
            ' The Double sum is stored in a String under Option Strict Off and is then passed back
            ' through C_dblCampo for the comparison.
            valor = C_dblCampo(txtDinheiro.Text) + C_dblCampo(txtCheque.Text) + C_dblCampo(txtCartao.Text) + C_dblCampo(txtTicket.Text) + C_dblCampo(txtContraVale.Text) + C_dblCampo(txtAssinada.Text) + C_dblCampo(txtCortesia.Text)

            ' The discount counts toward coverage, and equality passes. Example: subtotal 100 and
            ' desconto 10 with payments of 85 gives 95 < 100, which is rejected; payments of 90
            ' give 100, which is accepted.
            If (C_dblCampo(C_dblCampo(valor) + C_dblCampo(txtDesconto.Text)) < C_dblCampo(txtSubtotal.Text)) Then
                MsgBox("Valor inferior ao subtotal !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                FrmDesbloqueia()
                Exit Function
            End If

            vValida = True
            Return vValida
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Builds running totals in the order txtCheque, txtCartao, txtTicket, txtContraVale,
    ''' txtAssinada, txtCortesia; txtDinheiro is never added and conta stays 0. bolDizimo records
    ''' that some prefix already reaches txtTotal. A later step only counts when its box changes the
    ''' sum. If such a step comes after the total was already reached, the function returns False
    ''' without any message.
    ''' </summary>
    Private Function ValidaCamposAceitavel() As Boolean

        Dim vValida As Boolean = False
        Dim valor As String
        Dim bolDizimo As Boolean
        Dim conta As String

        Try
            bolDizimo = False
            conta = 0

            valor = C_dblCampo(conta) + C_dblCampo(txtCheque.Text)
            If C_dblCampo(valor) >= C_dblCampo(txtTotal.Text) Then bolDizimo = True
            valor = C_dblCampo(conta) + C_dblCampo(txtCheque.Text) + C_dblCampo(txtCartao.Text)
            ' The inequality skips boxes that add nothing. Example: total 50, cheque 50, cartao 10
            ' sets the flag at 50, then 60 ≠ 50 forces False. With cheque 30 and cartao 30, the
            ' total is first reached at 60 and the function passes.
            If C_dblCampo(valor) >= C_dblCampo(txtTotal.Text) And C_dblCampo(valor) <> C_dblCampo(C_dblCampo(conta) + C_dblCampo(txtCheque.Text)) Then
                ' In a single-line If, both statements after Else belong to the Else branch. The
                ' first prefix that reaches the total sets the flag, and a second one exits with
                ' False.
                If Not bolDizimo Then bolDizimo = True Else vValida = False : Exit Function
            End If
            valor = C_dblCampo(conta) + C_dblCampo(txtCheque.Text) + C_dblCampo(txtCartao.Text) + C_dblCampo(txtTicket.Text)
            If C_dblCampo(valor) >= C_dblCampo(txtTotal.Text) And C_dblCampo(valor) <> C_dblCampo(C_dblCampo(conta) + C_dblCampo(txtCheque.Text) + C_dblCampo(txtCartao.Text)) Then
                If Not bolDizimo Then bolDizimo = True Else vValida = False : Exit Function
            End If
            valor = C_dblCampo(conta) + C_dblCampo(txtCheque.Text) + C_dblCampo(txtCartao.Text) + C_dblCampo(txtTicket.Text) + C_dblCampo(txtContraVale.Text)
            If C_dblCampo(valor) >= C_dblCampo(txtTotal.Text) And C_dblCampo(valor) <> C_dblCampo(C_dblCampo(conta) + C_dblCampo(txtCheque.Text) + C_dblCampo(txtCartao.Text) + C_dblCampo(txtTicket.Text)) Then
                If Not bolDizimo Then bolDizimo = True Else vValida = False : Exit Function
            End If
            valor = C_dblCampo(conta) + C_dblCampo(txtCheque.Text) + C_dblCampo(txtCartao.Text) + C_dblCampo(txtTicket.Text) + C_dblCampo(txtContraVale.Text) + C_dblCampo(txtAssinada.Text)
            If C_dblCampo(valor) >= C_dblCampo(txtTotal.Text) And C_dblCampo(valor) <> C_dblCampo(C_dblCampo(conta) + C_dblCampo(txtCheque.Text) + C_dblCampo(txtCartao.Text) + C_dblCampo(txtTicket.Text) + C_dblCampo(txtContraVale.Text)) Then
                If Not bolDizimo Then bolDizimo = True Else vValida = False : Exit Function
            End If
            valor = C_dblCampo(conta) + C_dblCampo(txtCheque.Text) + C_dblCampo(txtCartao.Text) + C_dblCampo(txtTicket.Text) + C_dblCampo(txtContraVale.Text) + C_dblCampo(txtAssinada.Text) + C_dblCampo(txtCortesia.Text)
            If C_dblCampo(valor) >= C_dblCampo(txtTotal.Text) And C_dblCampo(valor) <> C_dblCampo(C_dblCampo(conta) + C_dblCampo(txtCheque.Text) + C_dblCampo(txtCartao.Text) + C_dblCampo(txtTicket.Text) + C_dblCampo(txtContraVale.Text) + C_dblCampo(txtAssinada.Text)) Then
                If Not bolDizimo Then bolDizimo = True Else vValida = False : Exit Function
            End If

            vValida = True
            Return vValida
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Applies the same prefix rule as ValidaCamposAceitavel in reverse order, starting at
    ''' txtCortesia and ending with txtDinheiro. Here cash is included. Example: total 40, cortesia
    ''' 40 and dinheiro 5 sets the flag at 40, then 45 ≠ 40 returns False.
    ''' </summary>
    Private Function ValidaContrarioAceitavel() As Boolean

        Dim vValida As Boolean = False
        Dim valor As String
        Dim bolDizimo As Boolean
        Dim conta As String

        Try
            bolDizimo = False
            conta = 0

            valor = C_dblCampo(txtCortesia.Text) + C_dblCampo(txtAssinada.Text)
            If C_dblCampo(valor) >= C_dblCampo(txtTotal.Text) Then bolDizimo = True
            valor = C_dblCampo(txtCortesia.Text) + C_dblCampo(txtAssinada.Text) + C_dblCampo(txtContraVale.Text)
            If C_dblCampo(valor) >= C_dblCampo(txtTotal.Text) And C_dblCampo(valor) <> C_dblCampo(C_dblCampo(txtCortesia.Text) + C_dblCampo(txtAssinada.Text)) Then
                If Not bolDizimo Then bolDizimo = True Else vValida = False : Exit Function
            End If
            valor = C_dblCampo(txtCortesia.Text) + C_dblCampo(txtAssinada.Text) + C_dblCampo(txtContraVale.Text) + C_dblCampo(txtTicket.Text)
            If C_dblCampo(valor) >= C_dblCampo(txtTotal.Text) And C_dblCampo(valor) <> C_dblCampo(C_dblCampo(txtCortesia.Text) + C_dblCampo(txtAssinada.Text) + C_dblCampo(txtContraVale.Text)) Then
                If Not bolDizimo Then bolDizimo = True Else vValida = False : Exit Function
            End If
            valor = C_dblCampo(txtCortesia.Text) + C_dblCampo(txtAssinada.Text) + C_dblCampo(txtContraVale.Text) + C_dblCampo(txtTicket.Text) + C_dblCampo(txtCartao.Text)
            If C_dblCampo(valor) >= C_dblCampo(txtTotal.Text) And C_dblCampo(valor) <> C_dblCampo(C_dblCampo(txtCortesia.Text) + C_dblCampo(txtAssinada.Text) + C_dblCampo(txtContraVale.Text) + C_dblCampo(txtTicket.Text)) Then
                If Not bolDizimo Then bolDizimo = True Else vValida = False : Exit Function
            End If
            valor = C_dblCampo(txtCortesia.Text) + C_dblCampo(txtAssinada.Text) + C_dblCampo(txtContraVale.Text) + C_dblCampo(txtTicket.Text) + C_dblCampo(txtCartao.Text) + C_dblCampo(txtCheque.Text)
            If C_dblCampo(valor) >= C_dblCampo(txtTotal.Text) And C_dblCampo(valor) <> C_dblCampo(C_dblCampo(txtCortesia.Text) + C_dblCampo(txtAssinada.Text) + C_dblCampo(txtContraVale.Text) + C_dblCampo(txtTicket.Text) + C_dblCampo(txtCartao.Text)) Then
                If Not bolDizimo Then bolDizimo = True Else vValida = False : Exit Function
            End If
            valor = C_dblCampo(txtCortesia.Text) + C_dblCampo(txtAssinada.Text) + C_dblCampo(txtContraVale.Text) + C_dblCampo(txtTicket.Text) + C_dblCampo(txtCartao.Text) + C_dblCampo(txtCheque.Text) + C_dblCampo(txtDinheiro.Text)
            If C_dblCampo(valor) >= C_dblCampo(txtTotal.Text) And C_dblCampo(valor) <> C_dblCampo(C_dblCampo(txtCortesia.Text) + C_dblCampo(txtAssinada.Text) + C_dblCampo(txtContraVale.Text) + C_dblCampo(txtTicket.Text) + C_dblCampo(txtCartao.Text) + C_dblCampo(txtCheque.Text)) Then
                If Not bolDizimo Then bolDizimo = True Else vValida = False : Exit Function
            End If

            vValida = True
            Return vValida
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Plain Decimal sum of all seven boxes, with no discount applied. If a conversion throws, the
    ''' exception is ignored and the function returns valor, which keeps its default of 0.
    ''' </summary>
    Private Function CalculaTotalPago() As Decimal
        Dim valor As Decimal

        Try
            valor = C_dblCampo(txtDinheiro.Text) + C_dblCampo(txtCheque.Text) + C_dblCampo(txtCartao.Text) + C_dblCampo(txtTicket.Text) + C_dblCampo(txtContraVale.Text) + C_dblCampo(txtAssinada.Text) + C_dblCampo(txtCortesia.Text)
        Catch ex As Exception

        End Try

        Return valor
    End Function

    ''' <summary>
    ''' Only applies when lblTrocoDiferenca reads exactly "Troco". Otherwise the function passes
    ''' without examining any amounts.
    ''' </summary>
    Private Function ValidaCamposAbsurdo() As Boolean
        Dim vValida As Boolean = False

        Try
            If lblTrocoDiferenca.Text = "Troco" Then
                ' The threshold is fifty times the total. Example: total 20 makes any change above
                ' 1000 trigger the prompt. With a total of 0, any positive change triggers it.
                If C_dblCampo(txtTrocoDiferenca.Text) > (C_dblCampo(txtTotal.Text) * 50) Then
                    ' DefaultButton2 makes No the default answer. The value 7 is MsgBoxResult.No,
                    ' so answering No returns False, and Yes falls through to True.
                    If MsgBox("Atenção!" & Chr(13) & "O valor digitado é muito superior ao total da conta, continuar ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, UsarCLS.paf_nome) = 7 Then
                        Return False
                    End If
                End If
            End If
            vValida = True

            Return vValida
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    Private Function ValidaCampoCortesia() As Boolean
        Dim vValida As Boolean = False

        Try
            ' Under Config_Vendas_Cortesia_Exclusiva, a positive cortesia rejects the payment if
            ' the other six boxes together add up to more than zero.
            If C_dblCampo(txtCortesia.Text) > 0 And UsarCLS.Config_Vendas_Cortesia_Exclusiva Then
                If C_dblCampo(txtDinheiro.Text) + C_dblCampo(txtCheque.Text) + C_dblCampo(txtCartao.Text) + C_dblCampo(txtTicket.Text) + C_dblCampo(txtContraVale.Text) + C_dblCampo(txtAssinada.Text) > 0 Then
                    MsgBox("Cortesias apenas serão aceitos o valor integral da conta !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                    Exit Function
                End If
            End If

            ' Regardless of configuration, cortesia may equal but never exceed txtTotal. Example:
            ' total 30 with cortesia 35 is rejected. Neither cortesia failure calls
            ' FrmDesbloqueia.
            If C_dblCampo(txtCortesia.Text) > 0 Then
                If C_dblCampo(txtCortesia.Text) > C_dblCampo(txtTotal.Text) Then
                    MsgBox("Cortesias apenas serão aceitos com o valor da conta, valores maiores não são aceitos !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                    Exit Function
                End If
            End If
            vValida = True

            Return vValida
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

End Class
