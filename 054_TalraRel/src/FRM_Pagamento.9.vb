' Validation and total helpers for the payment form. They read the payment text boxes through
' C_decCampo and use the text of lblTrocoDiferenca ("Troco" or "Diferença") to tell change from an
' unpaid balance. Each Valida function returns True to let the payment continue. It returns False
' when the operator is refused or cancels, or when an exception is caught. ValidaCampoTroco
' rewrites txtDinheiro and keeps the typed value in OriginalDinheiro, so totals computed after it
' see cash net of change.
Imports System.Windows.Forms
Imports ClassesMisterChefNet
Imports ClassesMisterChefNet.Configuracoes

Partial Public Class FRM_Pagamento
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Walks the payment fields in a fixed order: cortesia, assinada, contra-vale, ticket, cartão,
    ''' cheque, dinheiro. It keeps a running sum and marks the first step at which that sum covers
    ''' txtTotal. A step counts only if its own field is nonzero, because the two sums it compares
    ''' must differ. If a later nonzero field is reached after the total is already covered, the
    ''' function returns False. So no payment form may be entered once earlier forms already pay the
    ''' whole bill.
    ''' </summary>
    Private Function ValidaContrarioAceitavel() As Boolean
        Try
            Dim FormaAceita As Boolean = False

            ValidaContrarioAceitavel = False

            'Com 1 forma de pagamento
            If C_decCampo(C_decCampo(Me.txtCortesia.Text) + C_decCampo(Me.txtAssinada.Text)) >= C_decCampo(Me.txtTotal.Text) Then
                ' This first check does not require a nonzero field. With a total of 0, it is met
                ' even when every field is empty. Any later nonzero field then causes a rejection.
                FormaAceita = True
            End If

            'Com 2 forma de pagamento
            If (C_decCampo(C_decCampo(Me.txtCortesia.Text) + C_decCampo(Me.txtAssinada.Text) + C_decCampo(Me.txtContraVale.Text)) >= C_decCampo(Me.txtTotal.Text)) And _
               (C_decCampo(C_decCampo(Me.txtCortesia.Text) + C_decCampo(Me.txtAssinada.Text) + C_decCampo(Me.txtContraVale.Text)) <> C_decCampo(C_decCampo(Me.txtCortesia.Text) + C_decCampo(Me.txtAssinada.Text))) Then
                If Not FormaAceita Then
                    FormaAceita = True
                Else
                    ' Example: total 100, cartão 100, dinheiro 20. The cartão step marks the total
                    ' as covered. The dinheiro step then finds 120 >= 100 with dinheiro nonzero,
                    ' and the function lands here and returns False.
                    ValidaContrarioAceitavel = False
                    Exit Function
                End If
            End If

            If (C_decCampo(C_decCampo(Me.txtCortesia.Text) + C_decCampo(Me.txtAssinada.Text) + C_decCampo(Me.txtContraVale.Text) + C_decCampo(Me.txtTicket.Text)) >= C_decCampo(Me.txtTotal.Text)) And _
               (C_decCampo(C_decCampo(Me.txtCortesia.Text) + C_decCampo(Me.txtAssinada.Text) + C_decCampo(Me.txtContraVale.Text)) <> C_decCampo(C_decCampo(Me.txtCortesia.Text) + C_decCampo(Me.txtAssinada.Text) + C_decCampo(Me.txtContraVale.Text) + C_decCampo(Me.txtTicket.Text))) Then
                If Not FormaAceita Then
                    FormaAceita = True
                Else
                    ValidaContrarioAceitavel = False
                    Exit Function
                End If
            End If

            If (C_decCampo(C_decCampo(Me.txtCortesia.Text) + C_decCampo(Me.txtAssinada.Text) + C_decCampo(Me.txtContraVale.Text) + C_decCampo(Me.txtTicket.Text) + C_decCampo(Me.txtCartao.Text)) >= C_decCampo(Me.txtTotal.Text)) And _
               (C_decCampo(C_decCampo(Me.txtCortesia.Text) + C_decCampo(Me.txtAssinada.Text) + C_decCampo(Me.txtContraVale.Text) + C_decCampo(Me.txtTicket.Text)) <> C_decCampo(C_decCampo(Me.txtCortesia.Text) + C_decCampo(Me.txtAssinada.Text) + C_decCampo(Me.txtContraVale.Text) + C_decCampo(Me.txtTicket.Text) + C_decCampo(Me.txtCartao.Text))) Then
                If Not FormaAceita Then
                    FormaAceita = True
                Else
                    ValidaContrarioAceitavel = False
                    Exit Function
                End If
            End If

            If (C_decCampo(C_decCampo(Me.txtCortesia.Text) + C_decCampo(Me.txtAssinada.Text) + C_decCampo(Me.txtContraVale.Text) + C_decCampo(Me.txtTicket.Text) + C_decCampo(Me.txtCartao.Text) + C_decCampo(Me.txtCheque.Text)) >= C_decCampo(Me.txtTotal.Text)) And _
               (C_decCampo(C_decCampo(Me.txtCortesia.Text) + C_decCampo(Me.txtAssinada.Text) + C_decCampo(Me.txtContraVale.Text) + C_decCampo(Me.txtTicket.Text) + C_decCampo(Me.txtCartao.Text)) <> C_decCampo(C_decCampo(Me.txtCortesia.Text) + C_decCampo(Me.txtAssinada.Text) + C_decCampo(Me.txtContraVale.Text) + C_decCampo(Me.txtTicket.Text) + C_decCampo(Me.txtCartao.Text) + C_decCampo(Me.txtCheque.Text))) Then
                If Not FormaAceita Then
                    FormaAceita = True
                Else
                    ValidaContrarioAceitavel = False
                    Exit Function
                End If
            End If

            ' Dinheiro is checked last, so cash may exceed the total only when it is the step that
            ' first covers it. Example: total 100, cartão 80, dinheiro 40. The cartão step fails
            ' (80 < 100), and the dinheiro step accepts 120.
            If (C_decCampo(C_decCampo(Me.txtCortesia.Text) + C_decCampo(Me.txtAssinada.Text) + C_decCampo(Me.txtContraVale.Text) + C_decCampo(Me.txtTicket.Text) + C_decCampo(Me.txtCartao.Text) + C_decCampo(Me.txtCheque.Text) + C_decCampo(Me.txtDinheiro.Text)) >= C_decCampo(Me.txtTotal.Text)) And _
               (C_decCampo(C_decCampo(Me.txtCortesia.Text) + C_decCampo(Me.txtAssinada.Text) + C_decCampo(Me.txtContraVale.Text) + C_decCampo(Me.txtTicket.Text) + C_decCampo(Me.txtCartao.Text) + C_decCampo(Me.txtCheque.Text)) <> C_decCampo(C_decCampo(Me.txtCortesia.Text) + C_decCampo(Me.txtAssinada.Text) + C_decCampo(Me.txtContraVale.Text) + C_decCampo(Me.txtTicket.Text) + C_decCampo(Me.txtCartao.Text) + C_decCampo(Me.txtCheque.Text) + C_decCampo(Me.txtDinheiro.Text))) Then
                If Not FormaAceita Then
                    FormaAceita = True
                Else
                    ValidaContrarioAceitavel = False
                    Exit Function
                End If
            End If

            ValidaContrarioAceitavel = True
        Catch ex As Exception
            ' The return value was set to False before any check, so a caught exception rejects
            ' the payment after logging.
            ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Function
    ''' <summary>
    ''' Adds the seven payment fields as the amount paid. With restaurant-mode comanda receipt,
    ''' valorRecebidoComanda takes the place of the cartão amount. Example: dinheiro 10, cartão 30,
    ''' valorRecebidoComanda 50 gives 40 + 50 - 30 = 60.
    ''' </summary>
    Private Function CalculaTotalPago() As Decimal
        Try
            CalculaTotalPago = C_decCampo(Me.txtDinheiro.Text) + C_decCampo(Me.txtCheque.Text) + C_decCampo(Me.txtCartao.Text) + C_decCampo(Me.txtTicket.Text) + C_decCampo(Me.txtContraVale.Text) + C_decCampo(Me.txtAssinada.Text) + C_decCampo(Me.txtCortesia.Text)
            If RecebimentoComanda And valorRecebidoComanda > 0 And Config.MODO_SISTEMA = ModoSistema.RESTAURANTE Then
                ' The card value is subtracted because it was already counted in the sum above.
                CalculaTotalPago += valorRecebidoComanda - C_decCampo(Me.txtCartao.Text)
            End If
            ' The sinal (deposit) field counts as paid only when scheduled delivery is both
            ' enabled in the configuration and licensed. On an exception, the value accumulated so
            ' far is returned.
            If Config.Config_Entrega_Habilitar_Entrega_Programada And Licenca_Entrega_Programada Then
                CalculaTotalPago += C_decCampo(Me.txtSinal.Text)
            End If
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Function

    Private Function ValidaCamposAbsurdo() As Boolean
        Try
            ValidaCamposAbsurdo = False

            ' Asks for confirmation when the change is more than 50 times the bill, for example
            ' change 600 on a total of 10. DefaultButton2 makes "No" the default answer. With a
            ' total of 0, any positive change triggers the question.
            If Me.lblTrocoDiferenca.Text = "Troco" AndAlso C_decCampo(Me.txtTrocoDiferenca.Text) > 50 * C_decCampo(Me.txtTotal.Text) Then
                If MsgBox("Atenção!" & vbCr & "O valor digitado é muito superior ao total da conta, continuar ?", MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2 + MsgBoxStyle.Question, Config.paf_nome) = MsgBoxResult.No Then
                    ValidaCamposAbsurdo = False
                    Exit Function
                End If
            End If
            ValidaCamposAbsurdo = True
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", False)
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Refuses a cortesia that is not the sole payment when cortesia is configured as exclusive.
    ''' Also refuses any cortesia larger than the bill. Each refusal shows a message and returns
    ''' False.
    ''' </summary>
    Private Function ValidaCampoCortesia() As Boolean
        Try
            ValidaCampoCortesia = False

            If C_decCampo(Me.txtCortesia.Text) > 0 And Config.Config_Vendas_Cortesia_Exclusiva Then
                ' The other six fields are tested as one combined sum, not one by one.
                If C_decCampo(Me.txtDinheiro.Text) + C_decCampo(Me.txtCheque.Text) + C_decCampo(Me.txtCartao.Text) + C_decCampo(Me.txtTicket.Text) + C_decCampo(Me.txtContraVale.Text) + C_decCampo(Me.txtAssinada.Text) > 0 Then
                    MsgBox("Cortesias apenas serão aceitos o valor integral da conta !", MsgBoxStyle.Exclamation, Config.paf_nome)
                    Exit Function
                End If
            End If

            If C_decCampo(Me.txtCortesia.Text) > 0 Then
                If C_decCampo(Me.txtCortesia.Text) > C_decCampo(Me.txtTotal.Text) Then
                    MsgBox("Cortesias apenas serão aceitos com o valor da conta, valores maiores não são aceitos !", MsgBoxStyle.Exclamation, Config.paf_nome)
                    Exit Function
                End If
            End If

            ValidaCampoCortesia = True
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Function

    Private Function ValidaComissaoIntegral() As Boolean
        Try
            ValidaComissaoIntegral = False

            ' The label reads "Diferença" and the remaining balance is no more than the service
            ' charge. This means everything but (part of) the service has been paid. Example:
            ' difference 8 with service 10 gives -2, so the condition holds.
            If Me.lblTrocoDiferenca.Text = "Diferença" And C_decCampo(Me.txtTrocoDiferenca.Text) - C_decCampo(Me.txtServico.Text) <= 0 Then
                If Config.Config_Conta_Senha_Para_Receber_Sem_Servico = True And ClickMultiplyPgto <> True Then
                    ' The password screen is skipped when ClickMultiplyPgto is True. A refused
                    ' password blocks the payment.
                    If TelaPassword(False, "RECEBER SEM SERVIÇO", "Visualizar", True) = False Then
                        ValidaComissaoIntegral = False
                        Exit Function
                    End If
                End If
            End If
            ValidaComissaoIntegral = True
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Function

    Private Function ValidaCampoTroco() As Boolean
        Try
            ValidaCampoTroco = False
            ' The typed cash is saved before any change is subtracted. This happens whether or not
            ' the adjustment below runs.
            OriginalDinheiro = Me.txtDinheiro.Text
            ' Runs only when cash was entered and the label shows positive change. The cash field
            ' is then reduced by the change, so it holds the amount actually kept. Example: cash
            ' 50 with change 8 becomes 42.
            If C_decCampo(Me.txtDinheiro.Text) <> 0 And Me.lblTrocoDiferenca.Text = "Troco" And C_decCampo(Me.txtTrocoDiferenca.Text) > 0 Then
                If Config.Config_Conta_Alerta_Repique_Dinheiro And InStr(ComCLS.FrmVenda, "Balcão") = 0 Then
                    'nao colocar valor original no dinheiro
                Else
                    If Config.Config_Conta_Exibir_Msg_Troco = False Then
                        Me.txtDinheiro.Text = FormataPreco(C_decCampo(Me.txtDinheiro.Text) - C_decCampo(Me.txtTrocoDiferenca.Text))
                    Else
                        ' Forms whose name contains "Touch" apply the change without asking.
                        If InStr(ComCLS.FrmVenda, "Touch") > 0 Then
                            Me.txtDinheiro.Text = FormataPreco(C_decCampo(Me.txtDinheiro.Text) - C_decCampo(Me.txtTrocoDiferenca.Text))
                        Else
                            ' Other forms ask with OK/Cancel. Cancel leaves txtDinheiro unchanged
                            ' and returns False.
                            If MsgBox("Troco/Vale de : " & Me.txtTrocoDiferenca.Text, MsgBoxStyle.OkCancel + MsgBoxStyle.Question, Config.paf_nome) = MsgBoxResult.Ok Then
                                Me.txtDinheiro.Text = FormataPreco(C_decCampo(Me.txtDinheiro.Text) - C_decCampo(Me.txtTrocoDiferenca.Text))
                            Else
                                ValidaCampoTroco = False
                                Exit Function
                            End If
                        End If
                    End If
                End If
            End If
            ValidaCampoTroco = True
        Catch ex As Exception
            ' Unlike the other helpers, this handler only shows the message and does not log. The
            ' function then returns False.
            MsgBox(ex.Message)
        End Try
    End Function

End Class
