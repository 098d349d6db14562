' Loads a table or card number into the sales form and handles some of its key presses.
' EntraNaMesa validates the typed number and calls NumeroClosedOuGroup to check status and
' grouping. It then calls CarregaCompleto, which loads the items, sets the sale Guid, applies
' combo and screen discounts, recalculates the totals and the per-card consumption figures, and
' prepares the next input state. When a step fails, the caller usually runs FrmErase with the
' table number and terminal. The form fields GuidVendaGravar, comboDesconto, MesaFechada and
' vendaAberta are shared between these steps. AnalisaAsterisco, AnalisaEsc and AnalisaBarra act on
' the key according to the current state text in lblOperacoes.
Imports ClassesDraveDex.Configuracoes
Imports ClassesDraveDex.ClasseFuncoesGerais
Imports Controles
Imports DevExpress.XtraBars
Imports ClassesDraveDex
Imports EmissorEletronico
Imports TorneVan
Imports RenbeTia

Imports System.Threading
Imports GalreVia
Imports DevExpress.XtraCharts.Native
Imports ClassesDraveDex.C___AXDados

Imports Fidelidade
Imports RalreTix
Imports DevExpress.XtraEditors
Imports ClassesDraveDex.Funcoes.C___AXDados


Partial Public Class FRM_Vendas_Cartao_Consumo
    Inherits DevExpress.XtraEditors.XtraForm


    ' Desconto Funcional Tela de Desconto - Desconto Via Código  -------------------------------------------
    '--------------------------------------------------------------------

    Public Property GuidVendaGravar As System.Guid
    ''' <summary>
    ''' Holds the combo discount state. EntraNaMesa resets it with IniciaDataTableCombos, and its
    ''' Resumo.ValorCombos is passed into every totals calculation and subtracted from the subtotal
    ''' in the consumption logic.
    ''' </summary>
    Public Property comboDesconto As New RenbeTia.Combo
    Public Property ArmazenaObservacao As String


    ''' <summary>
    ''' Runs only when claHappyHour.VerificaExibicaoTela accepts the current table, and then shows
    ''' the happy hour dialog. Afterwards it reloads the items, checks the fidelity offer and
    ''' recalculates the totals. It returns False only when that recalculation fails, after
    ''' FrmErase; in every other case it returns True, including when no dialog is shown.
    ''' </summary>
    Private Function TrataItensHappyHour() As Boolean
        Dim retorno = True
        If claHappyHour.VerificaExibicaoTela(txtMesa.Text) Then
            ' Cleared before the dialog opens. After the dialog closes, the value is read back
            ' through the class name, so whatever it holds then becomes InicioPedido.
            TratandoItemHappyHour = False
            Dim frm As New FRM_SelecionarHappyHour
            frm.MesaAtual = txtMesa.Text
            frm.TopLevel = True
            frm.Owner = Me
            frm.Mesa = txtMesa.Text
            frm.Atendente = Config.ConfigUsuarioCodigo
            frm.Loja = ConfigLoja
            frm.GuidVendaGravar = GuidVendaGravar
            frm.frmVenda = Me
            frm.ShowDialog()
            ' A form shown with ShowDialog is not disposed when it closes, so it is disposed here.
            frm.Dispose()
            InicioPedido = FRM_Vendas_Cartao_Consumo.TratandoItemHappyHour

            'Chamando ProdutoCarregaNumero pois foi removido o GridControl da vaiável ComCLS.NumeroContadorGlobal
            If ProdutoCarregaNumero(lstProduto, txtMesa.Text, False, True) Then
                NumeroContadorGlobal = txtNumeroItens.Text
            End If

            Call ComCLS.VerificaOfertaFidelidade(GuidVendaGravar, comboDesconto.Resumo.ValorCombos)


            ' Recalculates the totals with 0 in the screen discount slot, where CarregaCompleto
            ' passes valorDescontoTelaDeDesconto. A failure clears the form and makes the caller
            ' stop loading.
            If Not PropertyCalculaNumero(txtMesa.Text, _
                                                txtSubtotal, _
                                                txtServico, _
                                                txtDesconto, _
                                                txtTotal, _
                                                txtNumeroItens, _
                                                ComCLS.FrmVenda, _
                                                txtTaxaEntrega, _
                                               0, _
                                        comboDesconto.Resumo.ValorCombos, _
                                        0, _
                                        0, _
                                        False, _
                                        ComCLS.DescontoTrocaFidelidade) Then
                FrmErase(txtMesa.Text, Config.TerminalNumero)
                Return False
            End If

        End If
        Return retorno
    End Function

    ''' <summary>
    ''' Promotes the provisional user code and name to the active user and shows the name in the
    ''' footer.
    ''' </summary>
    Private Sub SubstituirUsuario()
        Config.ConfigUsuarioCodigo = Config.ConfigUsuarioCodigoProvisorio
        Config.ConfigUsuarioNome = Config.ConfigUsuarioNomeProvisorio
        lblRodapetxtOperador.Text = Config.ConfigUsuarioNome

    End Sub

    ''' <summary>
    ''' Returns True only if validation, status checks and the full load all succeed. ModoBackGround
    ''' skips checking the typed number. CarregandoLista is reset in Finally, so it also goes back
    ''' to False on every early Exit Function and on any exception.
    ''' </summary>
    Private Function EntraNaMesa(Optional ByVal Fechamento As Boolean = False, Optional ByVal Recebimento As Boolean = False, Optional ByVal trataHappyHour As Boolean = True, Optional ByVal ModoBackGround As Boolean = False) As Boolean
        EntraNaMesa = False

        Try
            CarregandoLista = True
            ' Zeroes the screen discount accumulators so a previous table's discount is not
            ' carried over. CalculaDescontoCombo fills them again below.
            contadorDescontoTelaDeDesconto = 0
            valorDescontoTelaDeDesconto = 0

            comboDesconto.IniciaDataTableCombos()
            ' An invalid number only clears and refocuses the input; FrmErase is not called on
            ' this path.
            If Not ModoBackGround AndAlso Not ComCLS.ValidaNumeroMC(txtInputDado.Text, True, ComCLS.FrmVenda) Then
                Call LimpaeFoco(txtInputDado, True)
                Exit Function
            End If

            ' Lets pending UI messages run before the database checks start.
            Application.DoEvents()


            If Not NumeroClosedOuGroup(False, False) Then
                FrmErase(txtMesa.Text, Config.TerminalNumero)
                Exit Function
            End If

            If Not CarregaCompleto(Fechamento, Recebimento, trataHappyHour) Then
                FrmErase(txtMesa.Text, Config.TerminalNumero)

                Exit Function
            End If


            ' Recomputes the combo discount after CarregaCompleto, using the total it just
            ' produced. If txtTotal is not numeric, CType throws, the Catch shows the message and
            ' the method returns False.
            Call FuncoesDados.CalculaDescontoCombo(comboDesconto, _
                                                   lstProduto, _
                                                   contadorDescontoTelaDeDesconto, _
                                                   valorDescontoTelaDeDesconto, 0, 0, _
                                                   lblDesconto, txtDesconto, CType(txtTotal.Text, Decimal), GuidVendaGravar)

            EntraNaMesa = True
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            CarregandoLista = False
        End Try
    End Function

    ''' <summary>
    ''' Reabertura requires the number to be closed, and Transferencia rejects a closed number. The
    ''' result is True only when every check passes. In that case the customer code and store from
    ''' FuncoesDados are kept for the sale.
    ''' </summary>
    Private Function NumeroClosedOuGroup(ByVal Reabertura As Boolean, ByVal Transferencia As Boolean) As Boolean
        NumeroClosedOuGroup = False

        Try

            If Not FiguraStatusNumero("Aberta") Then
                NumeroClosedOuGroup = False
                Exit Function
            End If

            'Verifica se Numero é de um GroupAgrupada
            FrmNullo()

            ' A non-empty result replaces the typed number, and the status check is repeated as
            ' "Agrupada". The rest of the load then works on that returned number.
            Dim AgrupadaDigitado As String = ComCLS.ValidaNumeroAgrupada(Config.ConexaoDados, txtInputDado.Text)

            If Not AgrupadaDigitado = "" Then
                txtInputDado.Text = AgrupadaDigitado
                If Not FiguraStatusNumero("Agrupada") Then
                    NumeroClosedOuGroup = False
                    Exit Function
                End If
            End If

            If Not ComCLS.ValidaStatusNumero(Config.ConexaoDados, txtMesa.Text, Config.TerminalNumero, ComCLS.FrmVenda, True, False) Then
                NumeroClosedOuGroup = False
                Exit Function
            End If

            FrmNullo()
            ' MesaFechada is a form field. CarregaCompleto reads it later to refuse loading a
            ' closed table outside of receipt.
            MesaFechada = ComCLS.ValidaNumeroFechado(ConexaoFuncoesDados, txtMesa.Text)

            ' Closed with Transferencia gives a message and False. Closed otherwise must pass the
            ' "Fechada" status check. Open with Reabertura gives a message and False. Open
            ' otherwise carries on.
            If MesaFechada Then
                If Transferencia Then
                    MsgBox("Transferência inválida !", MsgBoxStyle.Exclamation, Config.paf_nome)
                    Exit Function
                ElseIf Not FiguraStatusNumero("Fechada") Then
                    NumeroClosedOuGroup = False
                    Exit Function
                End If
            ElseIf Reabertura Then
                MsgBox(ComCLS.FrmVenda & " não está fechado !", MsgBoxStyle.Exclamation, Config.paf_nome)
                Exit Function
            End If

            If Not PropertyNumeroLista(ListaAgrupadas, txtMesa.Text, GroupSimple) Then
                NumeroClosedOuGroup = False
                Exit Function
            End If

            ArmazenaCodigoCliente = FuncoesDados.ModuloClienteCodigo
            ArmazenaLojaCliente = FuncoesDados.ModuloClienteLoja
            NumeroClosedOuGroup = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Loads the items and works out the sale state, Guid, discounts and totals. It then either
    ''' diverts to receipt, rejects a closed table, or prepares the input state for taking orders.
    ''' It returns True only when it reaches the end.
    ''' </summary>
    Private Function CarregaCompleto(ByVal Fechamento As Boolean, Optional ByVal Recebimento As Boolean = False, Optional ByVal trataHappyHour As Boolean = False) As Boolean
        CarregaCompleto = False
        Try

            If Not ProdutoCarregaNumero(lstProduto, txtMesa.Text, False, False) Then
                FrmErase(txtMesa.Text, Config.TerminalNumero)
                Exit Function
            End If

            ' vendaAberta depends on the item count. One item or fewer means not open. Two items
            ' means open unless the table has a movement row flagged eIngresso = 1; for example,
            ' two items with one such row keeps it as a new sale. Three or more items means open.
            ' The Guid is fetched on every branch.
            If lstProduto.Items.Count <= 1 Then
                vendaAberta = False
                GuidVendaGravar = ComCLS.GetGuidVenda(C_dblCampo(txtMesa.Text))
            ElseIf (lstProduto.Items.Count <= 2) Then
                'Verificando se a primeira venda é apenas ingresso, se for, a mesa permanecera como nova venda
                Dim dtVendaIngresso = ComCLS.GetDataTable(Config.ConexaoDados, "Select ISNULL(eIngresso, 0) as eIngresso FROM [Movimentação] WHERE Mesa = " & Val(txtMesa.Text) & " AND ISNULL(eIngresso, 0) = 1", True)
                vendaAberta = False
                If dtVendaIngresso.Rows.Count = 0 Then
                    vendaAberta = True
                End If

                GuidVendaGravar = ComCLS.GetGuidVenda(C_dblCampo(txtMesa.Text))

            Else
                vendaAberta = True
                GuidVendaGravar = ComCLS.GetGuidVenda(C_dblCampo(txtMesa.Text))
            End If

            'Fidelidade WEB - Tratar Fidelidade Web
            FidelidadeWeb.TrataCpfFidelidade(GuidVendaGravar.ToString(), ModoContingencia, lstProduto.Items.Count, Fechamento, True)

            'Integrar SocioTorcedor - Tratar CPF socio torcedor-------------
            IntegrarSocioTorcedor.GetCpfSocioTorcedor(vendaAberta, txtMesa.Text, Me)

            ' Combo and screen discounts are computed first, so ValorCombos and
            ' valorDescontoTelaDeDesconto are current when the totals are calculated.
            CalculaDescontoCombo(comboDesconto, lstProduto, contadorDescontoTelaDeDesconto, valorDescontoTelaDeDesconto, 0, 0, lblDesconto, txtDesconto, CType(txtTotal.Text, Decimal), GuidVendaGravar)
            If Not PropertyCalculaNumero(txtMesa.Text, _
                                               txtSubtotal, _
                                               txtServico, _
                                               txtDesconto, _
                                               txtTotal, _
                                               txtNumeroItens, _
                                               ComCLS.FrmVenda, _
                                               txtTaxaEntrega, _
                                              0, _
                                        comboDesconto.Resumo.ValorCombos, _
                                       valorDescontoTelaDeDesconto, _
                                       0, _
                                       False, _
                                       ComCLS.DescontoTrocaFidelidade) Then

                FrmErase(txtMesa.Text, Config.TerminalNumero)
                Exit Function
            End If


            ' This applies only to card sales with a consumption charge configured. For each
            ' grouped row, column 5 is compared with subtotal minus combos on the first row. With
            ' a single row, that column is overwritten first, so diffConsumoAgrupado stays True. A
            ' positive difference goes to column 6, and column 5 becomes column 4 minus that
            ' difference; for example, 50.00 with a difference of 20.00 gives 30.00.
            If UCase(ComCLS.FrmVenda) = UCase("Cartão") And Config.Config_Cartao_Cobrar_Consumacao Then
                Dim Balci As Integer
                Dim DiferencaValorPorPessoa As Decimal
                Dim diffConsumoAgrupado As Boolean
                For Balci = 0 To ListaAgrupadas.Items.Count - 1
                    If ListaAgrupadas.Items.Count = 1 Then
                        ListaAgrupadas.Items(0).SubItems(5).Text = FormataPreco(CDbl(txtSubtotal.Text) - comboDesconto.Resumo.ValorCombos)
                    End If
                    diffConsumoAgrupado = True
                    If FormataPreco(CDbl(txtSubtotal.Text) - comboDesconto.Resumo.ValorCombos) <> ListaAgrupadas.Items(0).SubItems(5).Text Then
                        diffConsumoAgrupado = False
                    End If

                    DiferencaValorPorPessoa = ComCLS.CalculaDIFF_CONSUMO(Config.Config_Cartao_Cobrar_Consumacao, _
                                                                         ComCLS.FrmVenda, Config.Config_Happy_Hour_Hora_Inicio,
                                                                         Config.Config_Happy_Hour_Hora_Fim, Config.Config_Cartao_Consumacao_Individual_Por_Cartao, _
                                                                         txtMesa.Text, _
                                                                         Config.Config_Cartao_Nao_Cobrar_Servico_Abaixo_Da_Consumacao, txtServico.Text, _
                                                                         Config.ConexaoDados, _
                                                                         FuncoesDados.totalServicoSemConsumacao, _
                                                                         Convert.ToDecimal(ListaAgrupadas.Items(Balci).SubItems(5).Text), False, True, _
                                                                         Convert.ToDecimal(ListaAgrupadas.Items(Balci).SubItems(0).Text), _
                                                                         diffConsumoAgrupado, ComCLS.VerificaCartaoComConsumacao(txtMesa.Text), _
                                                                         "")

                    If ListaAgrupadas.Items.Count > 0 Then
                        If DiferencaValorPorPessoa > 0 Then
                            ListaAgrupadas.Items(Balci).SubItems(6).Text = FormataPreco(DiferencaValorPorPessoa)
                            'serviço completo
                            ListaAgrupadas.Items(Balci).SubItems(5).Text = FormataPreco(Convert.ToDecimal(ListaAgrupadas.Items(Balci).SubItems(4).Text) - Convert.ToDecimal(FormataPreco(DiferencaValorPorPessoa)))
                        End If
                    End If

                Next
            End If

            ' When receipt has already started, control passes to ContaRecebimento and the
            ' function returns False, so EntraNaMesa then calls FrmErase.
            If ComCLS.RecebimentoIniciado(GuidVendaGravar) Then
                ContaRecebimento(False, True)
                Exit Function
            Else
                ' A closed number reached outside of receipt is rejected with a table or card
                ' message. Both cases erase the form and return False.
                If Not Recebimento And MesaFechada Then
                    If UCase(ComCLS.FrmVenda) = UCase("Mesa") Then
                        MsgBox("Mesa fechada !" & Chr(13) & "Use a função de reabertura se necessário !", MsgBoxStyle.Exclamation, Config.paf_nome)
                        FrmErase(txtMesa.Text, Config.TerminalNumero)
                        Exit Function
                    Else
                        MsgBox("Cartão fechado !" & Chr(13) & "Use a função de reabertura se necessário !", MsgBoxStyle.Exclamation, Config.paf_nome)
                        FrmErase(txtMesa.Text, Config.TerminalNumero)
                    End If
                    Exit Function
                ElseIf Not Fechamento Then
                    If trataHappyHour Then
                        If Not TrataItensHappyHour() Then Exit Function
                    End If

                    If Not Config.Config_Vendas_Pedir_Atendente Then
                        Call MudaStatusDigitacao(lblOperacoes, txtInputDado, "Código", 14, "", False)
                    Else
                        MudaStatusDigitacao(lblOperacoes, txtInputDado, "Atendente", 4, "*", False)
                        If Not Config.Config_Vendas_Nao_Carrega_Ultimo_Atendente Then
                            If ComCLS.LocalizaAtendenteMesa(txtMesa.Text) Then
                                txtInputDado.Text = ComCLS.Retorno1
                                lblExibicao.Text = ComCLS.Retorno2
                                If lblExibicao.Text <> "" Then
                                    ArmazenaAtendente = txtInputDado.Text
                                Else
                                    txtInputDado.Text = Nothing
                                End If
                            End If
                        End If
                    End If
                End If
            End If

            CarregaCompleto = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Gives the asterisk key a different action for each input state. An error is logged and does
    ''' not interrupt the form.
    ''' </summary>
    Private Sub AnalisaAsterisco()
        Try
            Select Case lblOperacoes.Text
                Case "Cartão", "Mesa"
                    CartaoAgrupaFRM()

                Case "Código"
                    If Config.Config_Vendas_Codigo_Barras Or Config.Config_Vendas_Atalho_Sem_Quantidade Then
                        Call FuncoesDados.MudaStatusDigitacao(lblOperacoes, txtInputDado, "Quantidade Produtos", 6, "", False)
                    End If

                Case "Quantidade"
                    ' In the "Quantidade" state, the asterisk opens the observations screen, and
                    ' its text is kept in ArmazenaObservacao for the item being entered.
                    TelaExpliquePadrao("Observações", ArmazenaSubgrupo, "")
                    ArmazenaObservacao = arzExpliquePadrao

                Case "Nº Pessoas", "Fechar p/ Operador"
                    AplicaDesconto()


            End Select
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", True)
        End Try
    End Sub

    ''' <summary>
    ''' Returns the result of the observations screen and stores its text. If an error occurs, it is
    ''' shown and recorded, and the result stays False.
    ''' </summary>
    Private Function ObservaçõesTelaExpliquePadrao() As Boolean
        ObservaçõesTelaExpliquePadrao = False
        Try
            ObservaçõesTelaExpliquePadrao = TelaExpliquePadrao("Observações", ArmazenaSubgrupo, "")
            ArmazenaObservacao = arzExpliquePadrao


        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Test mode takes priority. It stops Timer2, clears the form, reports the test count and
    ''' elapsed time, and leaves without checking the input state.
    ''' </summary>
    Private Sub AnalisaEsc()

        Try
            If Em_Teste Then
                Timer2.Enabled = False
                FrmErase(txtMesa.Text, Config.TerminalNumero)
                Em_Teste = False
                Dim c As Date = TimeValue(CStr(Now))
                ' The elapsed time is the current time of day minus Tempo_Teste, subtracted as OLE
                ' Automation day fractions and converted back to a Date for display.
                Dim ts As String = CStr(Date.FromOADate(c.ToOADate() - TimeValue(CStr(FuncoesDados.Tempo_Teste)).ToOADate()))
                MsgBox("Total de testes: " & FuncoesDados.Contador_Testes & " em " & ts, MsgBoxStyle.Information, "LormeVel.net")
                Exit Sub
            End If

            Select Case lblOperacoes.Text
                Case "Função"
                    Call FuncoesDados.MudaStatusDigitacao(lblOperacoes, txtInputDado, ComCLS.FrmVenda, 14, "", False)

                Case "Cartão", "Mesa", "Código"
                    Call FuncoesDados.LimpaeFoco(txtInputDado, True)

                ' In these states, Esc first runs AnalisaF8 when an order has begun
                ' (InicioPedido), and the form is cleared in both cases.
                Case "Atendente", _
                    "Fechar p/ Operador", _
                    "Nº Pessoas", _
                    "Transferir para", _
                    "Valor Repique", _
                    "Atendente Repique", _
                    "Troco Extra", "Sangria", "Entregar conta na Mesa", "Senha"
                    If InicioPedido Then
                        AnalisaF8()
                        FrmErase(txtMesa.Text, Config.TerminalNumero)
                    Else
                        FrmErase(txtMesa.Text, Config.TerminalNumero)
                    End If

                Case "Tablita"
                    AnalisaF8()

                ' In item entry states, Esc cancels the item being entered and goes back to
                ' waiting for a product code.
                Case "Quantidade", "Promotor", "Entregar na Mesa", "Quantidade Produtos"
                    CancelaProduto()
                    MudaStatusDigitacao(lblOperacoes, txtInputDado, "Código", 14, "", False)

            End Select
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", True)
        End Try
    End Sub

    ''' <summary>
    ''' Only the "Código" state acts on this key, by selling a fractional product. The "Mesa" and
    ''' "Cartão" states do nothing. On error, KeyBloqueado(False) is called before the message is
    ''' shown.
    ''' </summary>
    Private Sub AnalisaBarra()
        Try
            Select Case lblOperacoes.Text
                Case "Mesa", "Cartão"
                Case "Código"
                    Call VendeProdutoFracionado()
            End Select

        Catch ex As Exception
            Call KeyBloqueado(False)
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' The F8 menu button runs the same AnalisaF8 that Esc uses to cancel an operation in progress.
    ''' </summary>
    Private Sub btnMenuCancela_Operacao_F8_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuCancela_Operacao_F8.ItemClick
        Try
            AnalisaF8()

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", True)
        End Try
    End Sub

End Class
