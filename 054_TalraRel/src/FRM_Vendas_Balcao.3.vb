' Cancels the fiscal document of a counter sale, resets the screen and the held values between
' sales and items, and closes the form. CancelaCupomFiscal picks a path by whether the ECF is in
' use and answering, then by the configured model and the special-regime flag. It returns False at
' the first print or cancel step that fails. ZeraTela resets a whole sale: the grid, totals,
' discounts, loyalty values kept on ComCLS and the table id, and it calls LimpaArmazenaCompleto
' and ZerarCombo; ZeraCampoProduto clears only the product being typed. FrmClose sets AllowClose
' before Close and decides what ComCLS.FrmVenda and the shared sector keep for the next screen.
Imports System.Data.SqlClient
Imports RenbeTia
Imports System.Threading.Thread
Imports System.Math
Imports DevExpress.XtraGrid
Imports ClassesDraveDex
Imports ClassesDraveDex.Configuracoes

Partial Public Class FRM_Vendas_Balcao
    Inherits DevExpress.XtraEditors.XtraForm

#Region "VARIAVEIS DE FORMULARIO"
    ''' <summary>
    ''' FrmClose copies this sector into GlobaisSetores.SetorSelecionado only when a manual launch
    ''' is closed without alert; every other close clears the shared sector.
    ''' </summary>
    Public SetorSelecionado As ClassesDraveDex.SetorTO



#Region "VARIAVEIS PARA ARMAZENAR"
    ''' <summary>
    ''' Set to Nothing in ZeraTela, which for an Integer means 0, so the grid's alternate row
    ''' colouring starts again with each sale.
    ''' </summary>
    Private Cor_Linha As Integer
    ''' <summary>
    ''' Only set here, to True, by FrmClose just before Me.Close().
    ''' </summary>
    Private AllowClose As Boolean
    ''' <summary>
    ''' Together with ComecoPedido, decides whether CancelaCupomFiscal prints or cancels anything;
    ''' when both are False it returns True without touching the ECF.
    ''' </summary>
    Private arzBalcaoPendente As Boolean
    Private ComecoPedido As Boolean
    ''' <summary>
    ''' Customer, attendant, consumption and table values are kept for the whole sale;
    ''' LimpaArmazenaCompleto clears them and ZeraCampoProduto leaves them alone.
    ''' </summary>
    Private ArmazenaCodigoCliente As String
    Private ArmazenaNomeCliente As String
    Private ArmazenaLojaCliente As String
    Private ArmazenaConsumacao As String
    Private ArmazenaCartaoLiberado As Boolean
    Private ArmazenaAtendente As String
    Private ArmazenaNomeAtendente As String
    ''' <summary>
    ''' Values of the product being entered are held as text. ZeraCampoProduto clears them between
    ''' items, and LimpaArmazenaCompleto clears them with the rest of the sale.
    ''' </summary>
    Private ArmazenaCodigo As String
    Private ArmazenaProduto As String
    Private ArmazenaQuantidade As String
    Private ArmazenaPreco As String
    ''' <summary>
    ''' Decimal that both clearing methods reset with Nothing, which leaves it at 0.
    ''' </summary>
    Private acrescimoFracionadoItem As Decimal
    Private ArmazenaPrecoECF As String
    Private ArmazenaObservacao As String
    Private ArmazenaTablita As String
    Private ArmazenaPromotor As String
    Private ArmazenaPesavel As Boolean
    Private ArmazenaQtdeMaxima As String
    Private ArmazenaPrecoMaior As String
    Private ArmazenaUmTerco As Boolean
    Private ArmazenaPermitirVendaFracionada As Boolean
    ''' <summary>
    ''' Cleared only by ZeraCampoProduto.
    ''' </summary>
    Private ArmazenaContador As String
    Private ArmazenaSubgrupo As String
    Private ArmazenaExigeObservacao As Boolean
    Private ArmazenaNPessoas As String
    Private ArmazenaSemServico As Boolean
    Private ArmazenaOperadorConta As String
    Private ArmazenaEntregarMesa As String
    Private ArmazenaImpressoFiscal As Boolean
    Private ArmazenaSerieFiscal As String
#End Region

    'FLAG MESA FECHADA COM MOVIMENTAÇÃO FUTURA
    Private arzMesaFechada As Boolean

#End Region


#Region "CANCELAMENTO FISCAL"
    ''' <summary>
    ''' The result tells the caller whether the sale may be cancelled: True when nothing needs
    ''' undoing or every step worked, and False when a step fails or the operator declines.
    ''' </summary>
    Private Function CancelaCupomFiscal() As Boolean
        Try
            'SE NÂO UTILIZA IMPRESSORA RETORNA True
            If Not ComCLS.UsandoECF Then
                ' With no ECF in use there is no fiscal document to undo, so the cancel may go
                ' ahead.
                Return True
            End If

            'SE ECF ESTÁ FALHANDO
            If Not ECF_OK Then
                ' When the ECF is failing, a BNF ticket is printed instead, and only for a sale
                ' that has started or is pending.
                If (ComecoPedido = True) Or (arzBalcaoPendente = True) Then
                    'SE JA IMITIU BNF 
                    If Not Trim(ComCLS.NumeroBNF) = "" Then

                        'ABRE TELA NOTA_FISCAL PARA LANÇAR NUMERO 
                    ElseIf Not TelaNotaFiscalNumero(False, False) Then
                        ' With no BNF number yet, the operator must enter one on
                        ' TelaNotaFiscalNumero; declining stops the cancel before anything prints.
                        Return False
                    End If

                    'IMPRIME BILHETE DE NÃO FISCAL
                    If Not ComCLS.EmiteImpressoBNF(arzMesa, ClasseFuncoesGerais.ConfigLoja, Config.ConexaoDados, Config.ConexaoDadosLocal, ComCLS.NumeroBNF, 0, Config.CaixaNumero, ClienteEcfNfe.Nome, ClienteEcfNfe.CPF, txtSubtotal.Text, txtDesconto.Text, txtTotal.Text, 0, 0, 0, 0, 0, 0, 0, 999, "S", False, "") Then Return False
                End If
            Else
                ' The ECF is working here. There are three paths: G-ECF model, special regime, or
                ' a direct cancel of the coupon on the ECF.
                If ComecoPedido = True Or arzBalcaoPendente Then

                    ' Equals is an exact, case-sensitive match on the model text.
                    If Config.Config_Perifericos_Modelo_ECF.Equals("G-ECF") Then
                        'metodo que verifica se o gecf esta disponivel para uso
                        If Not UsarECF.ValidaGECF(True, False) Then Return False

                        ' The result is compared with True, so any other return from
                        ' GravaBancoGECF stops the cancel.
                        If Not ComCLS.GravaBancoGECF(Config.ConexaoDados, False, "0020", Now, "", "", Config.ConexaoDadosLocal, False, False, False, 0, 0, 0, 0, 0, 0, 0, 0, False, arzMesa, "", "", "", "", ComCLS.FrmVenda, "", 0, False, "", "", False, 0, 0, False, "", False, "0", "0", "0", "", 0, 0, Nothing, 0, False, False, True, Nothing, "0", Nothing, False, "Cartao", False) = True Then
                            Return False
                        End If
                    ElseIf Config.Config_Vendas_Regime_Especial Then

                        'VERIFICA SE DEU ERRO NA PORTA COM ECF
                        If Config.Config_Perifericos_Serie_ECF.Trim() = "" Then
                            ' The loop repeats while TelaChecaECF returns True and no serial has
                            ' been read. It ends when a serial appears, when the operator answers
                            ' anything but Yes, or when TelaChecaECF returns False. In every case
                            ' the code goes on to the print step.
                            Do While TelaChecaECF(False, False)
                                If Not Config.Config_Perifericos_Serie_ECF.Trim() = "" Then Exit Do
                                If MsgBox("Erro ao verificar o ECF, tentar novamente ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, Config.paf_nome) <> MsgBoxResult.Yes Then Exit Do
                            Loop
                        End If

                        '1 IMPRIME CUPOM NAO FISCAL
                        If Not UsarECF.CupomImprimeCancelaECF(Config.Config_Perifericos_Modelo_ECF,
                                                                ClasseFuncoesGerais.ConfigLoja,
                                                                arzMesa,
                                                                Config.ConfigEstado,
                                                                Config.Config_Perifericos_Serie_ECF,
                                                                Config.Config_Perifericos_Checar_Venda_Bruta,
                                                                Config.TerminalNumero,
                                                                Config.Config_Perifericos_Imprimir_Conferencia_Produtos,
                                                                Config.Config_Vendas_Regime_Especial,
                                                                True, ComCLS.comTempECF, Config.ConexaoDados,
                                                                Config.Config_Perifericos_Numero_ECF,
                                                                Config.Config_Data_Movimento_ECF,
                                                                Config.CaixaNumero,
                                                                Config.ConexaoDadosLocal,
                                                                False) Then
                            ' If the non-fiscal print fails, the sale is not cancelled.
                            Return False
                        End If

                        ' Only manual launches get the second ticket for the table.
                        If TipoVenda = "LancamentoManual" Then
                            'número do não fiscal da mesa
                            Dim number As String
                            number = ""
                            ' The number stays "" when the check fails. Otherwise it is the value
                            ' read into RetornoTexto minus one: "125" gives 124, stored back as
                            ' the text "124".
                            If UsarECF.ChecaCCFECF(Config.Config_Perifericos_Modelo_ECF, False, False, True) = True Then
                                number = CDbl(UsarECF.RetornoTexto) - 1
                            End If
                            '2 imprime não fiscal da mesa/lançamento
                            If Not ComCLS.EmiteImpressoBNF(arzMesa, ClasseFuncoesGerais.ConfigLoja, Config.ConexaoDados, Config.ConexaoDadosLocal, ComCLS.NumeroBNF, 0, Config.CaixaNumero, ClienteEcfNfe.Nome, ClienteEcfNfe.CPF, txtSubtotal.Text, txtDesconto.Text, txtTotal.Text, 0, 0, 0, 0, 0, 0, 0, 999, "S", True, number) Then Return False
                        End If
                    Else

                        'CANCELA CUPOM FISCAL
                        If Not UsarECF.CancelaCupomECF(Config.Config_Perifericos_Modelo_ECF, ComCLS.comTempECF, Config.ConexaoDadosLocal, Config.Config_Perifericos_Serie_ECF, Config.Config_Perifericos_Numero_ECF, Config.Config_Data_Movimento_ECF, Config.CaixaNumero, ClasseFuncoesGerais.ConfigLoja, Config.ConfigEstado, ClienteEcfNfe.CPF, ClienteEcfNfe.Nome, GuidVendaGravar.ToString) Then
                            ' Answering Yes accepts the failed cancel and returns at once, so no
                            ' manual-launch ticket is printed. Answering No keeps the sale.
                            If MsgBox("Não foi possível cancelar o cupom na ECF." & vbCrLf & vbCrLf & "Deseja mesmo cancelar a venda ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, Config.paf_nome) = MsgBoxResult.Yes Then
                                Return True
                            End If
                            Return False

                        End If

                        ' After a successful ECF cancel, a manual launch gets the same numbered
                        ' ticket as on the special-regime path.
                        If TipoVenda = "LancamentoManual" Then
                            'número do não fiscal da mesa
                            Dim number As String
                            number = ""
                            If UsarECF.ChecaCCFECF(Config.Config_Perifericos_Modelo_ECF, False, False, True) = True Then
                                number = CDbl(UsarECF.RetornoTexto) - 1
                            End If
                            '2 imprime não fiscal da mesa/lançamento
                            If Not ComCLS.EmiteImpressoBNF(arzMesa, ClasseFuncoesGerais.ConfigLoja, Config.ConexaoDados, Config.ConexaoDadosLocal, ComCLS.NumeroBNF, 0, Config.CaixaNumero, ClienteEcfNfe.Nome, ClienteEcfNfe.CPF, txtSubtotal.Text, txtDesconto.Text, txtTotal.Text, 0, 0, 0, 0, 0, 0, 0, 999, "S", True, number) Then Return False
                        End If


                    End If
                End If
            End If

            ' Also reached when no sale has started and none is pending, so there was nothing to
            ' undo.
            Return True
        Catch ex As Exception
            ' After the message the function ends without a Return, so it yields the Boolean
            ' default, False, and the caller treats the cancel as failed.
            MsgBox(ex.Message)
        End Try
    End Function
#End Region


#Region "FUNÇÕES DE ZERAGEM DE TELA"
    ''' <summary>
    ''' Status True also clears the table/status id in the database through StatusNumeroDelete. Any
    ''' exception ends the reset silently at the failing step, and the later steps are skipped.
    ''' </summary>
    Private Sub ZeraTela(Optional ByVal Status As Boolean = True)
        Try

            '' CAMPO DA INTEGRAÇÃO
            _pedidoTopay = False
            _numPedidoTopay = ""

            'LIMPA VARIAVEIS 
            limpaVendaConsumidor()
            ModuloClienteCodigo = Nullo
            ModuloClienteLoja = Nullo


            'FLAG - INICIAR NOVO PEDIDO
            ComecoPedido = False
            ' The input panel is reset to ask for attendant/agent first when that is configured,
            ' otherwise for the product code.
            If Config.Config_Balcao_PedirAtendenteAgente = True Then
                MudaStatusDigitacao(lblOperacoes, txtInputDado, "Atendente / Agente", 4, "", False)
            Else
                MudaStatusDigitacao(lblOperacoes, txtInputDado, "Código", 14, "", False)
            End If


            'LIMPA GRID PRODUTOS
            lstProduto.Items.Clear()


            'LIMPA TXTINPUTDADO
            txtInputDado.Text = Nullo
            ' Clears the product description shown for the last item.
            lblExibicao.Text = Nullo

            'ZERA SUB-TOTAL E TOTAL
            txtTotal.Text = FormataPreco("0")

            'ZERA CONTADOR
            txtContadorInteiros.Text = "0"

            'ZERA CONTADOR DE ITENS
            lblNumeroItens.Text = "0"

            'LIMPAR ARMAZENAS
            LimpaArmazenaCompleto()

            'FOCO NO CAMPO INPUT
            txtInputDado.Focus()

            'DESABILITA BALCAO PENDENTE
            arzBalcaoPendente = False


            'LIMPAR VARIAVEIS PARA RESETAR DADOS

            'RESETA BNF 
            ComCLS.NomeTelaBalcao = Nullo
            ' The ComCLS values outlive this form's controls, so they must be cleared here or the
            ' next sale's BNF would reuse them.
            ComCLS.CupomTelaBalcao = Nullo


            'LIMPAR COR_LINHA PARA PERMITIR ZEBRA NO GRID
            Cor_Linha = Nothing

            'RESTAURAR VALOR PARA ZERO CASO HOUVE DESCONTO NA ECF
            ValorComplementoConsumo = Nothing

            'ZERA VALOR NOTA NA CLASSE FUNÇÕES DE BALCAO AO FINALIZAR NOTA
            ComCLS.ValorConsumoTotal = "0"

            'LIMPA DADOS BNF PARA PROXIMO ATENDIMENTO
            ComCLS.CleanAtualTxtBNF()

            'DESABILITA MENU TRANSFERENCIA MESA 
            If cboMenuPaf IsNot Nothing Then cboMenuPaf.Enabled = False

            'RESTAURA PREÇO NO BNF DE DESCONTO
            ComCLS.ExpliqueDescontoImprimir = ""
            ' Clears the discount explanation texts printed on the BNF.
            ComCLS.ExpliqueDesconto = ""
            ComCLS.ExpliqueDescontoCombo = ""

            'LIMPA VARIAVEIS DESCONTO ECF
            ComCLS.DescontoNormal = Nothing
            ' Clears the normal, combo and obtained discount values and the discount name, so the
            ' next sale starts without any discount.
            ComCLS.DescontoCombo = Nothing 'ARMAZENAR VALOR DO DESCONTO DO COMBO
            ComCLS.DescontoObtido = Nothing
            ComCLS.NomeDesconto = ""

            'RESTAURA CHIP
            lblServico.Visible = False
            txtServico.Visible = False

            ' LIMPAR GUID DA VENDA
            GuidVendaGravar = GuidVendaGravar.Empty

            ' Clears earned and redeemed loyalty points, then the fidelity exchange discount and
            ' the web balance shown for the last customer.
            ComCLS.PontosGanhos = Nothing
            ComCLS.PontosResgate = Nothing

            'ZERA VALOR DE DESCONTO TROCA FIDELIDADE
            ComCLS.DescontoTrocaFidelidade = Nothing

            'zerar o saldo do cliente 
            FidelidadeWeb.saldoCliente.ConsultarSaldoResult = Nothing
            FidelidadeWeb.SaldoImpresso = Nothing

            'DESABILITAR VENDA COM PONTOS EM DOBRO
            ComCLS.PontosDobroSemanaAniversario = Nothing

            'ZERA CODIGO AGENTE
            Config.ConfigAgenteCodigo = ""
            ' Clears the agent picked by the attendant/agent prompt.
            Config.ConfigAgenteNome = ""


            ' The supporter programme state is reset only when that check is on. The next line
            ' re-enables the menu, since the grid was emptied above, undoing the earlier disable.
            If ComCLS.VerificarSocioTorcedor Then ComCLS.SocioTorcedor.ReiniciaSocioTorcedor()

            'AJUSTE PROVISÓRIO
            If cboMenuPaf IsNot Nothing Then cboMenuPaf.Enabled = If(lstProduto.Items.Count = 0, True, False)

            ' Callers pass False to keep the table/status id.
            If Status Then
                'ZERA ID MESA
                ComCLS.StatusNumeroDelete(Config.ConexaoDados, "0", Config.TerminalNumero, ComCLS.FrmVenda, False, False)
            End If

            ' A display error is caught here on its own so that ZerarCombo still runs.
            Try
                If Config.Config_Perifericos_Display_Torre <> "" Then
                    PreparaDisplay2()
                End If
            Catch ex As Exception
            End Try
            ' Runs last, so the discount label and value are back to their defaults after every
            ' reset that gets this far.
            ZerarCombo()


        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds the combo discount table and shows the zero discount in comma-decimal format.
    ''' </summary>
    Private Sub ZerarCombo()

        comboDesconto.IniciaDataTableCombos()
        lblDesconto.Text = "Desconto"
        txtDesconto.Text = "0,00"

    End Sub

    ''' <summary>
    ''' Clears every held value of the sale except ArmazenaContador, which only ZeraCampoProduto
    ''' clears. It also clears the operator, customer and validator kept on ComCLS for a discount.
    ''' It leaves the grid and the totals alone.
    ''' </summary>
    Private Sub LimpaArmazenaCompleto()

        Try
            'ARMAZENA - FLAG INICIAR NOVO PEDIDO
            ComecoPedido = False

            'ARMAZENAS 
            ArmazenaNPessoas = ""
            ' Nothing on a Boolean field leaves it False.
            ArmazenaSemServico = Nothing
            ArmazenaOperadorConta = ""
            ArmazenaCodigoCliente = ""
            ArmazenaNomeCliente = ""
            ArmazenaLojaCliente = ""
            ArmazenaConsumacao = ""
            ArmazenaCartaoLiberado = Nothing
            ArmazenaAtendente = ""
            ArmazenaNomeAtendente = ""
            ArmazenaTablita = ""
            ArmazenaCodigo = ""
            ArmazenaProduto = ""
            ArmazenaQuantidade = ""
            ArmazenaUmTerco = Nothing
            ArmazenaObservacao = ""
            ArmazenaPromotor = ""
            ArmazenaPesavel = Nothing
            ArmazenaQtdeMaxima = ""
            ArmazenaPrecoMaior = ""
            ArmazenaPrecoECF = ""
            ArmazenaPreco = ""
            acrescimoFracionadoItem = Nothing
            ArmazenaPermitirVendaFracionada = Nothing
            ArmazenaSubgrupo = ""
            ArmazenaEntregarMesa = ""
            ArmazenaImpressoFiscal = False
            ArmazenaSerieFiscal = ""
            arzMesaFechada = False


            'LIMPAR DADOS PARA FINALIZAR NOTA
            ComCLS.OperadorDesconto = ""
            ComCLS.ExpliqueDesconto = ""
            ComCLS.ClienteDesconto = ""
            ComCLS.ValidadorDesconto = ""

            ArmazenaExigeObservacao = False


            'DESABILITA MENU TRANSFERENCIA MESA 
            If cboMenuPaf IsNot Nothing Then cboMenuPaf.Enabled = If(lstProduto.Items.Count = 0, True, False)

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Clears only what belongs to the product being entered, so customer, attendant, table and
    ''' consumption values carry over to the next item.
    ''' </summary>
    Private Sub ZeraCampoProduto()

        Try
            'ARMAZENAS 
            ArmazenaCodigo = ""
            ArmazenaProduto = ""
            ArmazenaQuantidade = ""
            ArmazenaPreco = ""
            acrescimoFracionadoItem = Nothing
            ArmazenaPrecoMaior = ""
            ArmazenaUmTerco = Nothing
            ArmazenaObservacao = ""
            ArmazenaPromotor = ""
            ArmazenaPesavel = Nothing
            ArmazenaQtdeMaxima = ""
            ArmazenaPermitirVendaFracionada = Nothing
            ArmazenaSubgrupo = ""
            ' Nothing leaves the Boolean False.
            ArmazenaImpressoFiscal = Nothing
            ArmazenaSerieFiscal = ""
            ArmazenaContador = ""
            lblExibicao.Text = ""

            ArmazenaExigeObservacao = False
            ArmazenaPrecoECF = ""


            ' Removes and releases the picture of the last product so it does not stay on screen
            ' for the next code.
            Dim imagemAnterior As Drawing.Image = PctProduto.Image
            PctProduto.Image = Nothing
            If imagemAnterior IsNot Nothing Then imagemAnterior.Dispose()
            ArmazenaPrecoECF = ""

        Catch ex As Exception
        End Try
    End Sub
#End Region


#Region "FECHAR FORMULÁRIO"

    ''' <summary>
    ''' Errors from the drawer call are ignored, so a click never raises.
    ''' </summary>
    Private Sub btnMenuGaveta_ItemClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMenuGaveta.ItemClick
        Try
            GavetaDinheito(True)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Closes with Alerta False, so the typing check and the confirmation question apply.
    ''' </summary>
    Private Sub btnFim_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFim.ItemClick

        Try
            FrmClose(False)
        Catch ex As Exception
        End Try

    End Sub


    ''' <summary>
    ''' With Alerta True no checks or questions are made, EncerraTelaVendas is left as it is, and
    ''' FrmVenda and the sector are cleared. With Alerta False the operator must pass
    ''' ValidaEmDigitacao and confirm, except in the case tested next.
    ''' </summary>
    Private Sub FrmClose(ByVal Alerta As Boolean)
        Try

            If Not Alerta Then
                ' When the ECF is in use but failing, no BNF is held and contingency mode is off,
                ' the form closes without the typing check or the question.
                If ComCLS.UsandoECF And Not ECF_OK And Not TemBNF() And Not ModoContingencia Then
                Else

                    'STATUS - EM DIGITAÇÃO
                    If Not ValidaEmDigitacao(False) Then
                        LimpaeFoco(txtInputDado, False)
                        Exit Sub
                    End If

                    'CONFIRMAR FECHAMENTO DE TELA------------------------------------------------------------------------------
                    If MsgBox("Encerrar esta tela ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, Config.paf_nome) = MsgBoxResult.No Then LimpaeFoco(txtInputDado, False) : Exit Sub
                End If
            End If

            '----------------------------------------------------------------------------------------------------------------------


            AllowClose = True

            ' A manual launch closed normally leaves FrmVenda as "Balcão" with its sector for the
            ' next screen.
            If TipoVenda = "LancamentoManual" And Alerta = False Then
                ComCLS.FrmVenda = "Balcão"
                GlobaisSetores.SetorSelecionado = SetorSelecionado
            Else
                ComCLS.FrmVenda = Nothing
                GlobaisSetores.SetorSelecionado = Nothing
            End If

            ' Stopping Timer1 first keeps its Tick handler from running while the form closes.
            Me.Timer1.Enabled = False
            If Not Alerta Then
                ' Set only on a normal close; an alert close leaves the flag as it was.
                EncerraTelaVendas = True
            End If

            ' AllowClose is already True when Close runs.
            Me.Close()

        Catch ex As Exception
        End Try
    End Sub

#End Region

#Region "MUDA FIGURA STATUS DA MESA"
    Private Function MudaFiguraStatusMesa(ByVal StatusMesa As String) As Boolean
        Try

        Catch ex As Exception

        End Try
    End Function


    ''' <summary>
    ''' Acts on the panel named by lblOperacoes; only the "Código" panel opens the calculator, and
    ''' any other text does nothing.
    ''' </summary>
    Private Sub AnalisaMais()
        Try

            'bloqueia acesso as opções  enquanto estiver processando cancelamento do documento fiscal
            If processandoCancalemto Then
                ' No option runs while a fiscal document cancel is still in progress.
                Exit Sub
            End If

            Dim TipoPainel As String = lblOperacoes.Text

            Select Case TipoPainel

                Case "Código"
                    Dim calculadora As New Frm_Calculadora()
                    calculadora.ShowDialog()
                    ' A form shown with ShowDialog is not disposed when it closes, so it is
                    ' disposed here.
                    calculadora.Dispose()
                    LimpaeFoco(txtInputDado, True)

            End Select

        Catch ex As Exception
            ' The error is both shown and recorded through ClasseFuncoesGerais.
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Sub

#End Region

End Class
