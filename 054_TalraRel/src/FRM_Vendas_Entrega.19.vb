' Handles the delivery screen's order flow: choosing the input mode, loading an order by phone or
' order number, sending it to a driver, taking payment, and building the payment block of the
' printed delivery ticket. Control comes in from a menu click or F5 through AnalisaF1 and
' AnalisaF5, then reaches SolicitaEntregador, which loads the order through EnterTelefone or
' EnterNoPedido and then either switches to driver input or expedites directly. The current mode
' lives in lblOperacoes.Text, and the typed value in txtInputDado. Shared state such as
' Recebimento, keyF5Pressionado, ComCLS.Retorno1 and ComCLS.CupomEntrega carries results between
' these methods, so the order of calls matters. PedidoRecebe hands the order's totals to FRM1 to
' take payment, and ChecaCentralDelivery asks the database whether a central delivery store
' changed the payment.
Imports Util.Conversoes.Converters
Imports ClassesDraveDex
Imports ClassesDraveDex.Configuracoes
Partial Public Class FRM_Vendas_Entrega
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Declarações"


#End Region

    ''' <summary>
    ''' Builds the ticket's payment text from printer mode prefixes (ComCLS.Normal,
    ''' ComCLS.Expandido) and ComCLS.PulaLinhaImpressao line breaks. If an exception occurs, it
    ''' shows and logs the error and returns whatever text was built up to that point.
    ''' </summary>
    Private Function MontaTextoPagamento(ByVal Hora As String) As String
        MontaTextoPagamento = ""
        Try
            ' Loads the print font for the "ENTREGAS" section from the fixed ini path and this
            ' terminal's number, before any text is put together.
            ComCLS.CarregaFonteImpressao(Config.ConexaoDados, "ENTREGAS", "C:\ms\dravedex\dravedex.ini", Config.TerminalNumero)
            Dim x As Integer = 1
            ' Scans payment slots 1 to 100 and stops at the first empty Pagamento, so any payment
            ' after a gap is never printed. Example: slot 1 "DINHEIRO", slot 2 "CARTAO" and slot 3
            ' "" give two lines, "Forma Pgto (1)" and "Forma Pgto (2)".
            For y As Integer = 1 To 100
                If Not EntregaPagamento(y).Pagamento = "" Then
                    ' The payment name is fixed to 14 columns and its price-formatted value to 10
                    ' columns.
                    MontaTextoPagamento &= ComCLS.Normal & "Forma Pgto (" & x & "): " & Formata_Texto_Fixo(EntregaPagamento(y).Pagamento, 14, 1) & Formata_Texto_Fixo(FormataPreco(EntregaPagamento(y).Valor), 10, 3) & ComCLS.PulaLinhaImpressao
                    x += 1
                Else
                    Exit For
                End If
            Next

            ' The top separator appears only when there is change or an expected delivery time. A
            ' ticket with neither gets only the closing separator.
            If C_dblCampo(ComCLS.EntregaTrocoDINHEIRO) > 0 Or _
                    C_dblCampo(ComCLS.TempoPrevistoTelaEntrega) > 0 Then
                MontaTextoPagamento &= ComCLS.Normal & "========================================" & ComCLS.PulaLinhaImpressao
            End If

            If C_dblCampo(ComCLS.EntregaTrocoDINHEIRO) > 0 Then
                ' Mid keeps only the first 8 characters of the formatted change value.
                MontaTextoPagamento &= ComCLS.Expandido & "Troco  : " & Mid(FormataPreco(ComCLS.EntregaTrocoDINHEIRO), 1, 8) & ComCLS.PulaLinhaImpressao
                ' The amount to collect is the sum of the seven payment-type totals held in
                ' ComCLS. Each one passes through C_dblCampo before it is added.
                MontaTextoPagamento &= ComCLS.Expandido & "Receber: " & Mid(FormataPreco(C_dblCampo(ComCLS.EntregaDINHEIRO) + _
                     C_dblCampo(ComCLS.EntregaCHEQUE) + _
                     C_dblCampo(ComCLS.EntregaCARTAO) + _
                     C_dblCampo(ComCLS.EntregaTICKET) + _
                     C_dblCampo(ComCLS.EntregaCONTRAVALE) + _
                     C_dblCampo(ComCLS.EntregaASSINADA) + _
                     C_dblCampo(ComCLS.EntregaCORTESIA)), 1, 8) & ComCLS.PulaLinhaImpressao
            End If

            If C_dblCampo(ComCLS.TempoPrevistoTelaEntrega) > 0 Then
                ' Hora must parse with CDate. If it does not, the exception is caught below and
                ' the text built so far is returned.
                MontaTextoPagamento &= ComCLS.Expandido & "Entrega: " & CDate(Hora).ToLongTimeString & ComCLS.PulaLinhaImpressao
            End If
            MontaTextoPagamento &= ComCLS.Normal & "========================================" & ComCLS.PulaLinhaImpressao
        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Returns True only when the typed order number leads to a client code and EnterTelefone then
    ''' succeeds. ComCLS.CupomEntrega is set before that call and cleared if it fails, so no stale
    ''' order is left behind.
    ''' </summary>
    Private Function EnterNoPedido(ByVal Entregador As Boolean, Optional ByVal ModoBackGround As Boolean = False) As Boolean
        EnterNoPedido = False
        Try
            'Se tiver pedido em aberto 
            If Not ComCLS.ProcuraCampoBD1("Código Cliente", Config.ConexaoDados, "Execute Seleciona_Cliente_Pedido_Entrega " & crtNumero(txtInputDado.Text), False, True) Then
                EnterNoPedido = False
                Exit Function
            End If
            ' An empty Retorno1 means the query ran but found no order. The user is told, and the
            ' function returns False.
            If ComCLS.Retorno1 = "" Then
                MsgBox("Pedido não encontrado !", MsgBoxStyle.Exclamation, Config.paf_nome)
                LimpaeFoco(txtInputDado, True)
                Exit Function
            End If

            'Colocando o pedido atual na objeto
            ComCLS.CupomEntrega = txtInputDado.Text

            If Not EnterTelefone("Código Cliente", ComCLS.Retorno1, txtInputDado.Text, Entregador, ModoBackGround) Then
                ComCLS.CupomEntrega = ""
                EnterNoPedido = False
                Exit Function
            End If
            EnterNoPedido = True
        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Any exception raised here is swallowed without a message.
    ''' </summary>
    Private Sub btnMenuNPedido_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuNPedido.ItemClick
        Try
            AnalisaF1()
        Catch ex As Exception
            Exit Sub
        End Try
    End Sub

    Private Sub AnalisaF1()
        Try
            'Analisando se terminar a digitação anterior
            If Not ValidaEmDigitacao(False, False) Then
                LimpaeFoco(txtInputDado, False)
                Exit Sub
            End If
            MudaStatusDigitacao(lblOperacoes, txtInputDado, "Pedido", 8, "", False)
            LimpaeFoco(txtInputDado, True)
        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Acts on the current mode label. Unknown modes fall through to requesting a driver.
    ''' </summary>
    Private Sub AnalisaMais()
        Try
            Select Case lblOperacoes.Text
                Case "Telefone"
                    ' In phone mode, an empty input opens the calculator instead of proceeding.
                    If txtInputDado.Text <> "" Then
                        SolicitaEntregador(False)
                    Else
                        AbreTelaCalculadora()
                        LimpaeFoco(txtInputDado, True)
                    End If
                Case "Entregador"
                    Me.DeliveryExpede(False, GuidVendaGravar.ToString)
                Case "Código"
                    'Imprimindo Modos de Preparo
                    If txtInputDado.Text = "" Then
                        SolicitaEntregador(False)
                        Exit Sub
                    End If
                    ' An empty lblExibicao is taken as no product found for the typed code.
                    If lblExibicao.Text = "" Then
                        MontaMsgBox("Produto não encontrado !", 2, Config.paf_nome)
                    Else
                        ProcuraModoPreparo(txtInputDado.Text, ClasseFuncoesGerais.ConfigLoja)
                    End If
                Case "Quantidade"
                    'Ver Modos de preparo
                    ProcuraModoPreparo(ArmazenaCodigo, ClasseFuncoesGerais.ConfigLoja)
                Case Else
                    SolicitaEntregador(False)
            End Select
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub

    ''' <summary>
    ''' Runs the checks before dispatch and returns True only when it reaches the end.
    ''' keyF5Pressionado is set on entry and reset in the Finally, so AnalisaF5 ignores F5 on every
    ''' path until this returns, including early exits.
    ''' </summary>
    Private Function SolicitaEntregador(Optional ByVal ModoBackGround As Boolean = False) As Boolean
        SolicitaEntregador = False
        Try
            Try
                'Impedindo ficar apertando F5
                keyF5Pressionado = True

                ' With an ECF in use and not OK, the operation is blocked unless TemBNF returns
                ' True.
                If ComCLS.UsandoECF And Not ECF_OK And Not TemBNF() Then
                    MsgBox("Operação não permitida, ECF com problema !", 48, "Mister Chet.net")
                    Exit Function
                End If
                ' Nothing typed and no order loaded: Recebimento is cleared and the function
                ' returns without doing anything.
                If txtCodigo.Text = "" And txtInputDado.Text = "" Then
                    Recebimento = False
                    Exit Function
                End If
                'Chegando aqui apertou na tela de recebimento
                If PedidoComecou Or itemNovo Then
                    Recebimento = False
                    Exit Function
                End If

                'Caso seja uma tela sem recebimento sair
                If Licenca_Terminal_Lancamento Then
                    MsgBox("Esta licença não permite esse tipo de operação !", 48, Config.paf_nome)
                    Exit Function
                End If

                'Caso já tenha digitado um pedido, deixar a expedição por esse meio
                If txtCodigo.Text = "" Then

                    If lblOperacoes.Text = "Telefone" Then
                        'Obrigando a digitar um telefone
                        If Not EnterTelefone("Telefone", txtInputDado.Text, 0, True, False) Then
                            Recebimento = False
                            Exit Function
                        End If
                    Else
                        If Not EnterNoPedido(True, ModoBackGround) Then
                            Recebimento = False
                            Exit Function
                        End If
                    End If

                    ' Config_Entrega_Central_de_Entrega_Habilitado = True servindo como base uma central de entregas, passando a matriz como a central de delivery.
                    If Config.Config_Entrega_Central_de_Entrega_Habilitado Then
                        ' The store check applies only when EntregaCentralLoja is non-empty and
                        ' differs from this store's ConfigLoja. On this path the mode is also
                        ' reset to "Código".
                        If EntregaCentralLoja <> "" Then

                            If ClasseFuncoesGerais.ConfigLoja <> EntregaCentralLoja Then
                                MudaStatusDigitacao(lblOperacoes, txtInputDado, "Código", 14, "", False)
                                MsgBox("Este pedido não pertence a essa loja !", 48, Config.paf_nome)
                                Exit Function
                            End If

                        End If
                    End If
                Else

                    ' Config_Entrega_Central_de_Entrega_Habilitado = True servindo como base uma central de entregas, passando a matriz como a central de delivery.
                    If Config.Config_Entrega_Central_de_Entrega_Habilitado Then

                        If EntregaCentralLoja <> "" Then

                            If ClasseFuncoesGerais.ConfigLoja <> EntregaCentralLoja Then
                                MsgBox("Este pedido não pertence a essa loja !", 48, Config.paf_nome)
                                Exit Function
                            End If
                        End If

                    End If

                    'Mudando para o entregador
                    If Not itemRetiradaBalcao Then
                        MudaStatusDigitacao(lblOperacoes, txtInputDado, "Entregador", 8, "", False)
                    Else
                        If Not Recebimento Then
                            MsgBox("Saída de entregador não necessária, este pedido é para retirada balcão !", 48, Config.paf_nome)
                            Exit Function
                        Else
                            'Estando no pedido já existe
                            If Not Me.DeliveryExpede(False, GuidVendaGravar.ToString) Then
                                MudaStatusDigitacao(lblOperacoes, txtInputDado, "Código", 14, "", False)
                            End If
                        End If
                    End If
                End If
                SolicitaEntregador = True
            Catch ex As Exception
                ComCLS.cErro.GravaLogErro(ex, Me, "", False)
                Exit Function
            End Try
        Finally
            'Deixando apertar F5
            keyF5Pressionado = False
        End Try
    End Function
    Private Sub btnMenuRecebimento_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuRecebimento.ItemClick
        Try
            AnalisaF5(False)
        Catch ex As Exception
            Exit Sub
        End Try
    End Sub
    ''' <summary>
    ''' The F5 and menu entry point. It does nothing while SolicitaEntregador is running or when the
    ''' user lacks the "RECEBER CONTA" right. The Finally runs LimpaeFoco on every path, early exits
    ''' included.
    ''' </summary>
    Public Sub AnalisaF5(Optional ByVal ModoBackGround As Boolean = False)
        Try
            Try
                If keyF5Pressionado Then
                    Exit Sub
                End If

                If Not ComCLS.ChecaDireitoAcesso("RECEBER CONTA", Config.ConfigUsuarioCodigo, Config.ConfigGuidUsuario, 0, 0, 0, 1) Then
                    MsgBox("Acesso negado !", 48, Config.paf_nome)
                    Exit Sub
                End If
                ' Marks this as a receipt and disables the input field. SolicitaEntregador reads
                ' Recebimento, for example to allow direct expedition of counter-pickup orders.
                Recebimento = True
                txtInputDado.Enabled = False

                Select Case lblOperacoes.Text
                    Case "Entregador"
                        Me.DeliveryExpede(ModoBackGround, GuidVendaGravar.ToString)
                    Case Else
                        SolicitaEntregador(ModoBackGround)
                End Select
            Catch ex As Exception
                ComCLS.cErro.GravaLogErro(ex, Me, "", False)
                Exit Sub
            End Try
        Finally
            LimpaeFoco(txtInputDado, False)
        End Try
    End Sub

    ''' <summary>
    ''' Copies this form's totals, fees, discount and sale GUIDs into FRM1. It then shows FRM1
    ''' modally, or in background mode puts the total into cash and finalizes without showing it.
    ''' Success is read from PedidoRecebidoOk afterwards, and only then is the form erased.
    ''' </summary>
    Private Function PedidoRecebe(Optional ByVal ModoBackGround As Boolean = False) As Boolean
        PedidoRecebe = False
        Try
            ' Sets TipoTEF to "DLL" unless the TEF name is "OUTROS" (case-insensitive). In that
            ' case TipoTEF keeps its previous value.
            If Config.ConfiguracaoTefDll.NomeTef.ToUpper <> "OUTROS" Then
                TipoTEF = "DLL"
            End If
            ' The order number is later recovered by splitting on ":". For example, tag "1234"
            ' gives "Pedido : 1234", which becomes "1234" after Split and Trim.
            ArmazenaTextoMesa = "Pedido : " & txtPedido.Tag
            FRM1.FrmLoad()
            FRM1.nPessoasCartao = 0
            FRM1.arzNumero = itemNumero
            FRM1.txtSubtotal.Text = txtSubtotal.Text
            FRM1.lblServico.Text = "Tx. Entrega"
            FRM1.txtServico.Text = txtTaxaEntrega.Text
            FRM1.ValorAcrescimoFracionado = ComCLS.GetAcrescimoFracionado(GuidVendaGravar.ToString)
            FRM1.ValorDescontoOriginalEntrega = txtDesconto.Text
            FRM1.txtDesconto.Text = txtDesconto.Text
            FRM1.txtTotal.Text = txtTotal.Text
            FRM1.GuidVenda = GuidVenda
            FRM1.GuidVendaGravar = GuidVendaGravar
            FRM1.TipoNfeEntrega = 1
            FRM1.TipoTEFEntrega = TipoTEF

            Dim EntregaProgramada As Boolean = False
            ' Scheduled delivery needs both the setting and the license. It counts only when the
            ' scheduled date and time is not blank.
            If Config.Config_Entrega_Habilitar_Entrega_Programada And Licenca_Entrega_Programada Then

                Dim separador = ArmazenaTextoMesa.Split(":")
                objEP.ArmazenaPedido = separador(1).Trim()
                objEP.trataFPG_Recebimento()
                If objEP.DataHoraAgendamento.Trim() <> "" Then
                    EntregaProgramada = True
                End If

            End If

            If ClienteEcfNfe.PontosFidelidade = True And Config.Config_Fidelidade_FidelidadeWeb And Config.Licenca_FidelidadeWeb Then
                ' Points are based on subtotal minus discount, leaving the delivery fee out. For
                ' example, 50.00 - 5.00 = 45.00.
                Dim valorCompra As Decimal = FormataPreco(txtSubtotal.Text) - FormataPreco(txtDesconto.Text)
                FidelidadeWeb.CalcularPontosGanhos(valorCompra)
            End If

            'When close
            If Not ModoBackGround Then
                FRM1.ShowDialog()
            Else
                FRM1.txtDinheiro.Text = FRM1.txtTotal.Text
                FRM1.FinallyPagamento(False, Nothing, ModoBackGround, Nothing, True, False)
            End If

            'Caso tenha sido desistido retorna
            If PedidoRecebidoOk Then
                ' After a successful scheduled-delivery payment, the cash, product, commission and
                ' signed-account records for Config.CupomPgto are marked locally.
                If EntregaProgramada Then
                    objEP.marcarCaixaLocal(Config.CupomPgto, False, False)
                    objEP.marcarProdutoLocal(Config.CupomPgto)
                    objEP.marcarComissoesLocal(Config.CupomPgto)
                    objEP.MarcarContaCorrenteAssinada(Config.CupomPgto)
                End If

                FrmErase()
                PedidoRecebe = True
            Else
                PedidoRecebe = False
            End If

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Function

    ''' <summary>
    ''' Applies only to a non-central store with central delivery enabled and an order text
    ''' containing "/". The number after the first "/" is used, for example "12/345" gives 345. It
    ''' returns the PagamentoAlteradoCentralEntrega flag for captured, closed movements, and the
    ''' default False when the conditions fail, no row is found or an exception occurs.
    ''' </summary>
    Public Function ChecaCentralDelivery() As Boolean
        Try
            If Config.Config_Entrega_Central_de_Entrega_Habilitado And txtPedido.Text.Contains("/") And Not Config.Config_Entrega_Central_de_Entrega_Central Then

                If ComCLS.CampoOptional("", "SELECT DISTINCT ISNULL([PagamentoAlteradoCentralEntrega],0) AS [PagamentoAlteradoCentralEntrega] FROM  [Movimentação] " & _
                                         " WHERE [Nº Cupom Entrega] = " & C_numCampo(txtPedido.Text.Split("/")(1).Trim, False) & _
                                         " AND [Capturado] = 1 AND [Encerrado] = 1", True, True, "PagamentoAlteradoCentralEntrega") Then
                    Return CBoolMister(ComCLS.Retorno1)
                End If

            End If
        Catch ex As Exception
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try

    End Function

End Class
