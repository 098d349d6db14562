' Builds the printed payment block for a delivery order and drives the keyboard and menu flow that
' loads an order and sends it to a delivery person or to payment. MontaTextoPagamento reads the
' EntregaPagamento array and the UsarCLS delivery totals and returns printer-ready text. Phone or
' order-number input goes through SolicitaEntregador, which loads the order through EnterTelefone
' or EnterNoPedido. Once an order is loaded, SolicitaEntregador either switches the input mode to
' "Entregador" or calls DeliveryExpede. AnalisaMais and AnalisaF5 choose their branch from
' PBOperacoes.Text, which holds the current input mode, and AnalisaF5 first sets the shared
' Recebimento flag that SolicitaEntregador reads.
Partial Public Class FRM_Vendas_Entrega
    Inherits DevExpress.XtraEditors.XtraForm

#Region " pagamentos "

    Private Function MontaTextoPagamento(ByVal Hora As String) As String
        Dim STX_Pagamento_Forma_Op As String = ""
        Dim I1 As Integer
        Dim I2 As Integer

        ' Set before the Try so that MontaMsgErro and MontaInsertErro in the Catch can report
        ' which routine failed.
        UsarCLS.RotinaErro = "MontaTextoPagamento"

        Try

            ' Loads the "ENTREGAS" print font for this terminal before any text is built, so the
            ' UsarCLS.Normal and UsarCLS.Expandido codes used below belong to that setup.
            UsarCLS.CarregaFonteImpressao(UsarCLS.ConexaoDados, "ENTREGAS", UsarCLS.arqConfig, UsarCLS.TerminalNumero)

            I1 = 1
            ' Reads at most 100 payment slots and stops at the first empty Pagamento, so a gap in
            ' the array hides every slot after it. I1 numbers the printed lines from 1.
            For I2 = 1 To 100
                If EntregaPagamento(I2).Pagamento = "" Then
                    Exit For
                Else
                    ' Each line pads the payment name to 14 characters and the formatted value to
                    ' 10. For example, two filled slots give "Forma Pgto (1): …" and "Forma Pgto
                    ' (2): …".
                    STX_Pagamento_Forma_Op = STX_Pagamento_Forma_Op & UsarCLS.Normal & "Forma Pgto (" & I1 & "): " & UsarCLS.Formata_Texto_Fixo(EntregaPagamento(I2).Pagamento, 14, 1) & UsarCLS.Formata_Texto_Fixo(FormataPreco(EntregaPagamento(I2).Valor), 10, 3) & UsarCLS.PulaLinhaImpressao
                    I1 = I1 + 1
                End If
            Next

            ' The separator is printed only when a change line or a delivery-time line follows it.
            If C_dblCampo(UsarCLS.EntregaTrocoDINHEIRO) > 0 Or C_dblCampo(UsarCLS.TempoPrevistoTelaEntrega) > 0 Then
                STX_Pagamento_Forma_Op = STX_Pagamento_Forma_Op & UsarCLS.Normal & "========================================" & UsarCLS.PulaLinhaImpressao
            End If

            If C_dblCampo(UsarCLS.EntregaTrocoDINHEIRO) > 0 Then
                ' Mid keeps the first 8 characters of the formatted change, so a longer amount is
                ' cut off on the print.
                STX_Pagamento_Forma_Op = STX_Pagamento_Forma_Op & UsarCLS.Expandido & "Troco  : " & Mid(FormataPreco(UsarCLS.EntregaTrocoDINHEIRO), 1, 8) & UsarCLS.PulaLinhaImpressao
                ' The amount to collect is the sum of the seven tender fields (cash, cheque, card,
                ' ticket, contravale, signed, courtesy), also cut to 8 characters. This line is
                ' printed only when change is due.
                STX_Pagamento_Forma_Op = STX_Pagamento_Forma_Op & UsarCLS.Expandido & "Receber: " & Mid(FormataPreco(C_dblCampo(UsarCLS.EntregaDINHEIRO) _
                                                                                                             + C_dblCampo(UsarCLS.EntregaCHEQUE) _
                                                                                                             + C_dblCampo(UsarCLS.EntregaCARTAO) _
                                                                                                             + C_dblCampo(UsarCLS.EntregaTICKET) _
                                                                                                             + C_dblCampo(UsarCLS.EntregaCONTRAVALE) _
                                                                                                             + C_dblCampo(UsarCLS.EntregaASSINADA) _
                                                                                                             + C_dblCampo(UsarCLS.EntregaCORTESIA)), 1, 8) & UsarCLS.PulaLinhaImpressao
            End If

            If C_dblCampo(UsarCLS.TempoPrevistoTelaEntrega) > 0 Then
                ' CDate throws if Hora is not a valid time. The Catch then returns the text built
                ' so far, without the closing separator.
                STX_Pagamento_Forma_Op = STX_Pagamento_Forma_Op & UsarCLS.Expandido & "Entrega: " & CDate(Hora).ToLongTimeString() & UsarCLS.PulaLinhaImpressao
            End If

            STX_Pagamento_Forma_Op = STX_Pagamento_Forma_Op & UsarCLS.Normal & "========================================" & UsarCLS.PulaLinhaImpressao

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try

        ' On an exception this returns whatever was appended before the failure.
        Return STX_Pagamento_Forma_Op
    End Function

#End Region

    ''' <summary>
    ''' Returns True only when the order number in txtInputDado maps to a customer and EnterTelefone
    ''' accepts it. Any other path, including an exception, leaves the initial False.
    ''' </summary>
    Private Function EnterNoPedido(ByVal Entregador As Boolean) As Boolean
        EnterNoPedido = False

        UsarCLS.RotinaErro = "ProcuraClientePedido"

        Try

            ' Runs the Seleciona_Cliente_Pedido_Entrega procedure with the numeric part of the
            ' typed order number. The "Código Cliente" value it finds is read from
            ' UsarCLS.Retorno1.
            If UsarCLS.ProcuraCampoBD1("Código Cliente", UsarCLS.ConexaoDados, "Execute Seleciona_Cliente_Pedido_Entrega " & CStr(crtNumero(txtInputDado.Text)), False) = False Then
                EnterNoPedido = False
                Exit Function
            End If

            ' The lookup can succeed with no customer code, which is handled here as an unknown
            ' order.
            If UsarCLS.Retorno1 = "" Then
                MsgBox("Pedido não encontrado !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                LimpaeFoco(txtInputDado, True)
                Exit Function
            End If

            ' Loads the order by customer code, passing the typed order number and whether a
            ' delivery person will be asked for.
            If EnterTelefone("Código Cliente", UsarCLS.Retorno1, txtInputDado.Text, Entregador) = False Then
                EnterNoPedido = False
                Exit Function
            End If

            EnterNoPedido = True

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try

    End Function

    Private Sub PbMenuNPedido_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuNPedido.Click
        Try
            AnalisaF1()
        Catch ex As Exception
        End Try
    End Sub
    Private Sub AnalisaF1()
        Try
            ' Switches the input to "Pedido" mode only when ValidaEmDigitacao(False) allows it.
            ' Otherwise the field is cleared.
            If ValidaEmDigitacao(False) = False Then
                LimpaeFoco(txtInputDado, False)
            Else
                MudaStatusDigitacao(PBOperacoes, txtInputDado, "Pedido", 8, "")
                LimpaeFoco(txtInputDado, True)
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub AnalisaMais()
        Try
            ' PBOperacoes.Text is the current input mode, and it selects what the "plus" key does.
            Select Case PBOperacoes.Text
                Case "Telefone"
                    If txtInputDado.Text <> "" Then
                        SolicitaEntregador()
                    Else
                        ' In phone mode an empty field opens the calculator instead of loading an
                        ' order.
                        AbreTelaCalculadora()
                        LimpaeFoco(txtInputDado, True)
                    End If
                Case "Entregador"
                    DeliveryExpede()
                Case "Código"
                    If txtInputDado.Text = "" Then
                        SolicitaEntregador()
                    Else
                        If PBExibicao.Text = "" Then
                            MontaMsgBox("Produto não encontrado !", 2, UsarCLS.paf_nome)
                        Else
                            ProcuraModoPreparo(txtInputDado.Text, UsarCLS.ConfigLoja)
                        End If
                    End If
                Case "Quantidade"
                    ' In quantity mode the product code comes from ArmazenaCodigo, because
                    ' txtInputDado then holds the quantity.
                    ProcuraModoPreparo(ArmazenaCodigo, UsarCLS.ConfigLoja)
                Case Else
                    SolicitaEntregador()
            End Select
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Function SolicitaEntregador() As Boolean
        SolicitaEntregador = False

        Try

            ' The ECF block applies only when an ECF is in use, ECF_OK is False and TemBNF() is
            ' False.
            If UsarCLS.UsandoECF And ECF_OK = False And TemBNF() = False Then
                MsgBox("Operação não permitida, ECF com problema !", MsgBoxStyle.Exclamation, "Mister Chet.net")
                Exit Function
            End If

            ' Recebimento is reset on these early exits, so a receive started by AnalisaF5 does
            ' not carry over to the next attempt.
            If txtCodigo.Text = "" And txtInputDado.Text = "" Then
                Recebimento = False
                Exit Function
            End If

            If PedidoComecou Or itemNovo Then
                Recebimento = False
                Exit Function
            End If

            If Licenca_Terminal_Lancamento = True Then
                MsgBox("Esta licença não permite esse tipo de operação !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                Exit Function
            End If

            ' An empty txtCodigo means no order is loaded yet. The order is loaded by phone in
            ' "Telefone" mode and by order number in any other mode.
            If txtCodigo.Text = "" Then

                If PBOperacoes.Text = "Telefone" Then

                    If EnterTelefone("Telefone", txtInputDado.Text, "0", True) = False Then
                        Recebimento = False
                        Exit Function
                    End If

                Else

                    If EnterNoPedido(True) = False Then
                        Recebimento = False
                        Exit Function
                    End If

                End If

                ' With central delivery enabled, an order tagged with another store is refused. In
                ' this branch the mode also goes back to "Código".
                If UsarCLS.Config_Entrega_Central_de_Entrega_Habilitado Then
                    If EntregaCentralLoja <> "" Then
                        If UsarCLS.ConfigLoja <> EntregaCentralLoja Then
                            MudaStatusDigitacao(PBOperacoes, txtInputDado, "Código", 13, "")
                            MsgBox("Este pedido não pertence a essa loja !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                            Exit Function
                        End If
                    End If
                End If

            Else

                If UsarCLS.Config_Entrega_Central_de_Entrega_Habilitado Then
                    If EntregaCentralLoja <> "" Then
                        If UsarCLS.ConfigLoja <> EntregaCentralLoja Then
                            MsgBox("Este pedido não pertence a essa loja !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                            Exit Function
                        End If
                    End If
                End If

                ' For an order that is not counter pickup, the next step is only a mode change, so
                ' the delivery person is entered afterwards.
                If itemRetiradaBalcao = False Then
                    MudaStatusDigitacao(PBOperacoes, txtInputDado, "Entregador", 8, "")

                Else

                    ' A counter-pickup order needs no delivery person. It is dispatched directly
                    ' only during a receive, and a failed dispatch puts the mode back to "Código".
                    If Recebimento Then

                        'linha recebimento
                        If DeliveryExpede() = False Then
                            MudaStatusDigitacao(PBOperacoes, txtInputDado, "Código", 13, "")
                        End If

                    Else

                        MsgBox("Saída de entregador não necessária, este pedido é para retirada balcão !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                        Exit Function
                    End If

                End If

            End If

            ' Reached after either branch completes, including right after the order is loaded in
            ' the first branch.
            SolicitaEntregador = True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    Private Sub PbMenuRecebimento_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuRecebimento.Click
        Try
            AnalisaF5()
        Catch ex As Exception
        End Try
    End Sub
    Private Sub AnalisaF5()
        Try

            Try

                ' Only a user with the "RECEBER CONTA" right can start a receive. Setting
                ' Recebimento here changes what SolicitaEntregador does for counter-pickup orders.
                If UsarCLS.ChecaDireitoAcesso("RECEBER CONTA", UsarCLS.ConfigUsuarioCodigo, UsarCLS.ConfigGuidUsuario, "0", "0", "0", "1") = False Then
                    MsgBox("Acesso negado !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                    Exit Sub
                Else
                    Recebimento = True
                End If

                ' The field is disabled before dispatch, and the Finally clears focus even after
                ' an access denial, because Exit Sub still runs Finally.
                txtInputDado.Enabled = False

                Select Case PBOperacoes.Text
                    Case "Entregador"
                        DeliveryExpede()
                    Case Else
                        SolicitaEntregador()
                End Select

            Catch ex As Exception
                MsgBox(ex.Message)
            End Try

        Finally
            LimpaeFoco(txtInputDado, False)
        End Try
    End Sub

    Private Function PedidoRecebe() As Boolean
        PedidoRecebe = False

        Try

            StopBinaDelivery()

            ' Sets the header text "Pedido : " followed by the order number from txtPedido.Tag.
            ArmazenaTextoMesa = "Pedido : " & txtPedido.Tag

            ' FrmLoad is called before the totals are copied across.
            FRM1.FrmLoad()

            FRM1.nPessoasCartao = "0"
            FRM1.arzNumero = itemNumero
            FRM1.txtSubtotal.Text = txtSubtotal.Text
            ' The delivery fee is passed in the payment form's service field, relabelled "Tx.
            ' Entrega".
            FRM1.lblServico.Text = "Tx. Entrega"
            FRM1.txtServico.Text = txtTaxaEntrega.Text
            FRM1.txtDesconto.Text = txtDesconto.Text
            FRM1.txtTotal.Text = txtTotal.Text

            ' ShowDialog blocks until the payment form closes. PedidoRecebidoOk is read only after
            ' that, and when it is set this form is cleared through FrmErase.
            FRM1.ShowDialog()
            If PedidoRecebidoOk Then
                FrmErase()
                PedidoRecebe = True
            Else
                PedidoRecebe = False
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function


End Class
