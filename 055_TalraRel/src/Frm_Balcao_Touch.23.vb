' Part of the touch counter form that switches between the table, card and counter sale screens,
' loads a number's items and totals, and cancels a closed account. Each screen-switch method first
' requires ValidaEmDigitacao to pass. It then leaves the chosen screen name in UsarCLS.FrmVenda
' with UsandoTouch set, stops Timer1 and closes the form. btMudaOpTela_Click repeats FrmOutro
' while SeletorTeladenovo stays True, restoring the screen saved in frmCurrent each pass.
' CarregaCompleto loads products and then totals, and calls FrmErase on any failure.
Partial Public Class Frm_Balcao_Touch
    Inherits System.Windows.Forms.Form

#Region "Control de teclado"

    Private Sub TelaMesaScreen()
        Try

            If ValidaEmDigitacao() = False Then Exit Sub

            Me.Hide()

            UsarCLS.FrmVenda = "Mesa"
            UsarCLS.UsandoTouch = True
            Timer1.Enabled = False
            Me.Hide()
            Me.Close()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub TelaCartaoScreen()
        Try

            If ValidaEmDigitacao() = False Then Exit Sub

            UsarCLS.FrmVenda = "Cartão"
            UsarCLS.UsandoTouch = True

            Timer1.Enabled = False
            Me.Hide()
            Me.Close()

        Catch ex As Exception

        End Try
    End Sub
    Private Sub TelaBalcaoScreen()
        Try

            If ValidaEmDigitacao() = False Then Exit Sub

            UsarCLS.FrmVenda = "Balcão Touch"
            UsarCLS.UsandoTouch = True

            Timer1.Enabled = False
            Me.Hide()
            Me.Close()

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Only delegates to TelaContaAssinada after the same typing check; shared sale state is left
    ''' untouched.
    ''' </summary>
    Private Sub TelaPendura()
        Try

            If ValidaEmDigitacao() = False Then Exit Sub

            TelaContaAssinada()

        Catch ex As Exception

        End Try
    End Sub
    Private Function CarregaCompleto(ByVal Fechamento As Boolean, ByVal Recebimento As Boolean) As Boolean
        ' The result stays False unless both loading and calculation succeed; a caught exception
        ' is shown and also returns False.
        CarregaCompleto = False
        Try
            If ProdutoCarregaNumero(lstProduto, txtMesa.Text, False, False) = False Then
                FrmErase(False)
                Exit Function
            End If
            ' InStr gives the match position, so "Balcão Touch" yields 1 and counts as True, while
            ' "Mesa" or "Cartão" yield 0 and take the numbered path.
            If InStr(UsarCLS.FrmVenda, "Balcão") Then
                If PropertyCalcula() = False Then
                    FrmErase(False)
                    Exit Function
                End If
            Else
                ' Non-counter screens compute totals for the number in txtMesa, writing into the
                ' subtotal, service, discount, total, counter and delivery-fee boxes.
                If PropertyCalculaNumero(txtMesa.Text, txtSubtotal, txtServico, txtDesconto, txtTotal, txtContadorInteiros, UsarCLS.FrmVenda, txtTaxaEntrega, "0") = False Then
                    FrmErase(False)
                    Exit Function
                End If
            End If
            CarregaCompleto = True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function
#End Region

    Private Sub btMudaOpTela_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btMudaOpTela.Click
        Try
            ' Errors from TelaEvitaErro are ignored so the screen change still goes ahead.
            TelaEvitaErro()
        Catch ex As Exception

        End Try

        Try
            ' FrmOutro runs at least once; while SeletorTeladenovo remains True, FrmVenda is set
            ' back to frmCurrent before the next pass.
            Do
                FrmOutro()
                If SeletorTeladenovo = True Then
                    UsarCLS.FrmVenda = frmCurrent
                    UsarCLS.UsandoTouch = True
                End If
            Loop While SeletorTeladenovo = True
        Catch ex As Exception

        End Try
    End Sub
    Private Sub FrmOutro()
        Try
            ' On a repeat pass, validation and selection are skipped and control jumps straight to
            ' reloading the form.
            If SeletorTeladenovo = True Then GoTo 10
            If ValidaEmDigitacao() = False Then Exit Sub
            Dim FrmNow As String = UsarCLS.FrmVenda
            frmCurrent = FrmNow

            If TelaSeletorVenda(True) = False Then Exit Sub
            ' Picking the screen already in use returns without reloading.
            If FrmNow = UsarCLS.FrmVenda Then Exit Sub

10:         If FrmLoad(False) = False Then
                Timer1.Enabled = False
                UsarCLS.FrmVenda = Nothing
                AllowClose2 = True
                Me.Close()
                Exit Sub
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Function ContaFechadaCancela() As Boolean
        ContaFechadaCancela = False
        Try
            ' Only a closed account can be cancelled; otherwise the user is warned and False is
            ' returned.
            If NumeroClosed = False Then
                MsgBox("A conta não está fechada !", 48, UsarCLS.paf_nome)
                Exit Function
            End If

            If ContaFechadaReabre(txtMesa.Text) = True Then
                NumeroClosed = False
            Else
                Return False
            End If

            'Cancelamento mesa
            If UsarCLS.UsandoECF = True Then
                ' The fiscal coupon is cancelled only when ECF use, the restaurant ECF option and
                ' the special sales regime are all enabled.
                If UsarCLS.Config_Perifericos_ECF_Restaurante = True And UsarCLS.Config_Vendas_Regime_Especial = True Then
                    If UsarECF.CancelaCupomRestauranteECF(UsarCLS.Config_Perifericos_Modelo_ECF, txtMesa.Text, UsarCLS.ComPAF, UsarCLS.ConexaoDados, UsarCLS.ConexaoDadosLocal) = False Then
                        MsgBox("Erro ao cancelar cupom no ECF !", 16, UsarCLS.paf_nome)
                        Exit Function
                    Else
                        Dim NumeroMesa As Long
                        ' The table number must parse as Long before going into the UPDATE, so
                        ' "12" gives WHERE [Mesa] = 12 while "A1" stops with the error message.
                        If Long.TryParse(txtMesa.Text, NumeroMesa) = False Then
                            MsgBox("Erro ao cancelar cupom no ECF !", 16, UsarCLS.paf_nome)
                            Exit Function
                        End If
                        Dim SQLComando As String
                        SQLComando = "UPDATE Movimentação SET [Impresso Fiscal] = 0 WHERE [Mesa] = " & NumeroMesa
                        If UsarCLS.InserirAtualizaRegistro(UsarCLS.ConexaoDados, SQLComando, False) = False Then
                            MsgBox("Erro ao cancelar cupom no ECF !", 16, UsarCLS.paf_nome)
                            Exit Function
                        End If

                    End If
                End If
            End If

            ' Reached only after the account reopens and, when the ECF conditions apply, the
            ' coupon is cancelled and the printed flag cleared.
            ContaFechadaCancela = True

        Catch ex As Exception
            MsgBox(ex.Message)

        End Try
    End Function


End Class
