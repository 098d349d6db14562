' Sells one product picked from a touch button and gives True when the sale goes through or takes
' the no-sale branch. It first checks the fiscal printer (ECF), the user, a closed table or card,
' and any pending observation. It then loads the product row from a stored procedure and prices it
' through VendaCalculoDesconto, re-querying with a combined code for complement items. After that
' it settles quantity (fractions, scale, limits, stock), registers the item on the ECF when one is
' in use, records the movement, adds or updates the list row and recalculates totals. Form-level
' state such as arzParteFracao, arzMaiorPreco, arzLinhaTrocaProduto, arzExigeCondimento and the
' caption of PbTrocaProduto ("Troca Item" / "Cancel Troca") carries context between calls, so the
' order of these steps matters.
Imports TalraRel.FuncoesDados

Partial Public Class Frm_Balcao_Touch
    Inherits System.Windows.Forms.Form

#Region " VendeItemTouch "

    ''' <summary>
    ''' Controle.Tag supplies the product code and Controle.Text the caption shown in the list.
    ''' ItemEspecial becomes the promotion flag of new rows and also affects the final complement
    ''' prompt. ItemLast only gates that prompt, and codigoAdicional is passed unchanged to
    ''' VendeProdutoMovimento.
    ''' </summary>
    Private Function VendeItemTouch(ByVal Controle As Object, ByVal lstProduto As System.Windows.Forms.ListView, ByVal ImgIndex As Integer, ByVal ItemEspecial As Boolean, Optional ByVal ItemLast As Boolean = True, Optional ByVal codigoAdicional As String = "0") As Boolean
        Dim pCodigo As String, pCodigoPrincipal As String, pPromocaoCodigoItem As String, pPromocao_OK As Boolean, ItemComposto As Boolean, ItemEstoque As Boolean, ItemProcessado As Boolean, ItemPesada As Boolean
        Dim ItemParcialPreco As Boolean, ItemParcialQtde As Boolean, ItemTroca As String, ItemObs As String, ItemObsLista As String, resp As String
        Dim ItemComplemento As Boolean, ItemParcial As String, ItemQtde As String, ItemSetor As String, ItemQtdeEstoque As String, ItemCartao As String
        Dim ItemVendaFracionada As Boolean, ItemCobrarTaxa As Boolean, ItemCobrarServico As Boolean
        Dim ExigeObservacao As Boolean, ItemMenorIdade As Boolean, ItemBusca As String, ItemPedirPreco As String, ItemTributo As String
        Dim OpensECF As Boolean, TerminalECF As String, e_Promocao As String, ExibeCondimento As Boolean, ExibeCondimentoEncadeado As Boolean
        Dim e_NaoVenderAdicional As Boolean, tempPreco As String
        Dim ItemTipoVenda As String, ItemAtendente As String, ItemSequencia As String
        Dim strCampos As String

        ' The result starts as False and is set to True only at the very end, so every early Exit
        ' Function and every caught exception reports failure.
        Try
            VendeItemTouch = False
            ' When an ECF is in use but not working, the sale is refused unless TemBNF() is true.
            ' In that case the flow continues and ECF_OK may be handled again during coupon
            ' opening.
            If UsarCLS.UsandoECF And ECF_OK = False And Not TemBNF() Then
                MsgBox("Operação não permitida, ECF com problema !", 48 + 0, "PrireRix.net")
                Exit Function
            End If
            ' A zero in the ECF counter field triggers a user check before anything else. A failed
            ' check closes the form instead of just aborting.
            If C_dblCampo(txtContador_ECF.Text) = 0 Then
                If Not usuarioConectado(True, True) Then
                    FrmClose(True)
                    Exit Function
                End If
            End If
            ' A button without a Tag has no product to sell.
            If Controle.Tag = "" Then VendeItemTouch = False : Exit Function
            ' Only non-counter modes (table or card) can be closed. The message wording depends on
            ' whether FrmVenda is "Mesa".
            If InStr(UsarCLS.FrmVenda, "Balcão") = 0 Then
                If NumeroClosed Then
                    If UCase(UsarCLS.FrmVenda) = UCase("Mesa") Then
                        MsgBox("Mesa fechada, use a função de reabertura se necessário !", 48 + 0, UsarCLS.paf_nome)
                    Else
                        MsgBox("Cartão fechado, use a função de reabertura se necessário !", 48 + 0, UsarCLS.paf_nome)
                    End If
                    Exit Function
                End If
            End If
            ' A typed observation belongs to the previously sold item, so it is saved on that item
            ' (last counter and code) before the new one is sold. If none was typed while the
            ' previous product required one and no swap is in progress, the new sale is blocked.
            If lblObservacao.Text.Length = 0 Then
                If arzExigeCondimento = True And PbTrocaProduto.Text = "Troca Item" Then
                    MsgBox("O produto anterior exige observação !", 48 + 0, UsarCLS.paf_nome)
                    Exit Function
                End If
            Else
                If ProdutoCondimentoUpdate(txtMesa.Text, ItemContadorLast(False), lblObservacao.Text, ItemCodigoLast(False, True), True) = False Then
                    VendeItemTouch = False
                    Exit Function
                Else
                    EmBranco(lblObservacao)
                    arzExigeCondimento = False
                End If
            End If
            If ValidaNumeroEscolhido() = False Then VendeItemTouch = False : Exit Function
            ' The same query string is reused at the label below and again later to read the
            ' button text of a complement product.
            strCampos = "Execute Produto_Seleciona_Dados " & crtNumero(Controle.Tag) & "," & crtNumero(UsarCLS.ConfigLoja)
            ExibeCondimentoEncadeado = False
            ItemBusca = Controle.Tag
' Control comes back here once a complement product has been resolved to its combined code, so the
' whole product read and price calculation run again for that code.
repetir:
            ' A False result means no product row came back for the code. On success the values
            ' arrive in the numbered UsarCLS.Retorno slots that are unpacked below.
            If UsarCLS.CampoOptional(UsarCLS.ConexaoDados, strCampos, False, False, _
             "Imposto", "Tributo", "Cobrar Serviço", "Cobrar Consumação", _
             "Quantidade Estoque", "Produto Composto", "Processado", "Estoque OnLine", _
             "Pesável", "Quantidade Venda", "Créditos", "Preço Venda", "Permitir Venda Fracionada", "Complemento", _
             "Desconto Automatico", "Exige Observação", "Local Impressão", "Menor de Idade", "Unidade", "Exibe Adicional", "Exibe Adicional em Cascata", "Nao Vender Adicional") = False Then
                MsgBox("Produto não encontrado !", 48 + 0, UsarCLS.paf_nome)
                Exit Function
            Else
                '##############################################################
                ItemPedirPreco = Nothing
                ' Retorno12 is not kept in a variable; it is passed straight to the price
                ' calculation. Retorno16 sets the form-level arzExigeCondimento, which the next
                ' call checks before allowing another sale.
                e_Promocao = UsarCLS.Retorno1
                ItemTributo = UsarCLS.Retorno2
                ItemCobrarServico = CBool2(UsarCLS.Retorno3)
                ItemEstoque = CBool2(UsarCLS.Retorno4)
                ItemQtdeEstoque = UsarCLS.Retorno5
                ItemProcessado = CBool2(UsarCLS.Retorno6)
                ItemVendaFracionada = CBool2(UsarCLS.Retorno7)
                ItemComposto = CBool2(UsarCLS.Retorno8)
                ItemPesada = CBool2(UsarCLS.Retorno9)
                ItemCartao = UsarCLS.Retorno10
                ItemParcial = C_dblCampo(UsarCLS.Retorno11)
                ItemParcialQtde = CBool2(UsarCLS.Retorno13)
                ItemComplemento = CBool2(UsarCLS.Retorno14)
                ItemParcialPreco = CBool2(UsarCLS.Retorno15)
                ItemSetor = UsarCLS.Retorno17
                ItemMenorIdade = CBool2(UsarCLS.Retorno18)
                ItemObs = UsarCLS.Retorno19
                ExigeObservacao = CBool2(UsarCLS.Retorno20)
                ExibeCondimento = CBool2(UsarCLS.Retorno21)
                ' txtPromoter is cleared here so the keyboard prompt for a credit value later
                ' starts empty.
                EmBranco(txtPromoter)
                arzExigeCondimento = CBool2(UsarCLS.Retorno16)
                e_NaoVenderAdicional = CBool2(UsarCLS.Retorno22)
                '##############################################################
                If e_NaoVenderAdicional = True Then GoTo avalia_imposto_end
                ' When e_NaoVenderAdicional is set, the jump just above skips pricing, recording
                ' and totals and goes straight to the observation step, which still ends with
                ' True. Otherwise the calculation writes the final unit price into tempPreco, and
                ' a False result is reported as selling outside the promotional window.
                If UsarCLS.VendaCalculoDesconto(UsarCLS.ConexaoDados, ItemBusca, UsarCLS.Retorno12, UsarCLS.ConfigLoja, ComPromo(), tempPreco) = False Then
                    MsgBox("O produto só pode ser vendido em seu horário promocional !", 48 + 0, UsarCLS.paf_nome)
                    Exit Function
                Else
                    ' A blank price after a successful calculation is treated as an error, because
                    ' tempPreco feeds every later amount.
                    If Trim(tempPreco) = "" Then MsgBox("Ocorreu um erro no calculo do preço do produto !", 16 + 0, UsarCLS.paf_nome) : VendeItemTouch = False : Exit Function
                End If
                ' A complement cannot stand alone: it needs an existing row. The code actually
                ' sold is the numeric sum of the button code and the last item's code. For
                ' example, Tag 5000 plus last code 12 gives 5012, which is queried again through
                ' repetir.
                If ItemComplemento Then
                    ExibeCondimentoEncadeado = True
                    If lstProduto.Items.Count = 0 Then
                        MsgBox("Este produto só pode ser vendido na sequência de outro !", 48 + 0, UsarCLS.paf_nome)
                        Exit Function
                    Else
                        pCodigoPrincipal = ItemCodigoLast(True, False)
                        pCodigoPrincipal = C_dblCampo(Controle.Tag) + C_dblCampo(pCodigoPrincipal)
                        ItemBusca = pCodigoPrincipal
                        strCampos = "Execute Produto_Seleciona_Dados "
                        strCampos = strCampos + crtNumero(pCodigoPrincipal) + "," + crtNumero(UsarCLS.ConfigLoja)
                        GoTo repetir
                    End If
                End If
            End If
            ' A nonzero value from slot 11 makes the operator type a value on the on-screen
            ' keyboard, and that typed value replaces it. Leaving it empty cancels the sale.
            If C_dblCampo(ItemParcial) <> 0 Then
                FrmTeclado(Nullo, "Promoter", txtPromoter, True)
                If txtPromoter.Text <> "" Then
                    ItemParcial = txtPromoter.Text
                Else
                    VendeItemTouch = False
                    Exit Function
                End If
            End If
            ' For these items the calculated price is kept in ItemPedirPreco and the item itself
            ' is sold at zero. ItemPedirPreco is used near the end to open the discount form at
            ' the counter.
            If ItemParcialPreco Then ItemPedirPreco = tempPreco : tempPreco = 0
            '--------------------------------
            If ExibeCondimentoEncadeado = False Then
                ' A plain sale takes the code and caption straight from the button.
                pCodigo = Controle.Tag
                ItemTroca = Controle.Text
            Else
                ' A complement is recorded under the combined code, with its caption read from
                ' that product's "Texto Botão Touch" field using the last query string.
                If UsarCLS.CampoOptional(UsarCLS.ConexaoDados, strCampos, False, False, _
                 "Texto Botão Touch", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "") = True Then
                    pCodigo = pCodigoPrincipal
                    ItemTroca = UsarCLS.Retorno1
                Else
                    MsgBox("O produto não foi encontrado !", 48 + 0, UsarCLS.paf_nome)
                    VendeItemTouch = False
                    Exit Function
                End If
            End If
            ' A "/" in the quantity label marks a fraction. The taxa flag passed to ConverteQTDE
            ' is set only when the fraction sum so far is exactly 0 or 0.666, meaning the first
            ' part or a later part at that exact sum.
            If InStr(lblQtde.Text, "/") = 0 Then
                ItemVendaFracionada = False
                ItemQtde = lblQtde.Text
            Else
                ItemVendaFracionada = True
                Select Case arzParteFracao
                    Case 0, 0.666
                        ItemCobrarTaxa = True
                    Case Else
                        ItemCobrarTaxa = False
                End Select
                ItemQtde = UsarCLS.ConverteQTDE(lblQtde.Text, ItemCobrarTaxa)
            End If
            ' Weighed items and items whose slot-13 flag is set skip the whole-quantity check. Any
            ' other product with a fractional quantity is refused and the quantity suggestion is
            ' reset.
            If ItemParcialQtde = False And ItemPesada = False Then
                If UsarCLS.VerificaVendaFracionada(ItemQtde) = False Then
                    MsgBox("Este produto não permite quantidade fracionada !", 48 + 0, UsarCLS.paf_nome)
                    SugereQtde(ItemVendaFracionada)
                    Exit Function
                End If
            End If
            ' With fractions charged at the higher price, every part ends at the largest price. If
            ' an earlier part cost 30 and this one 25, this part is sold at 30. If this one costs
            ' 35, the earlier parts are updated to 35 through UpdatePrecoMaior.
            If ItemVendaFracionada And UsarCLS.Config_Vendas_Cobrar_Fracoes_Pelo_Preco_Maior And arzParteFracao > 0 Then
                If C_dblCampo(arzMaiorPreco) > C_dblCampo(tempPreco) Then
                    tempPreco = arzMaiorPreco
                Else
                    If UpdatePrecoMaior(txtMesa.Text, txtContadorInteiros.Text, tempPreco) = False Then
                        VendeItemTouch = False
                        Exit Function
                    End If
                End If
            End If
            '--------------------------------
            'controle de balança
            If ItemPesada And ItemVendaFracionada = False Then
                Dim cont As Integer = 0
                Dim find As Boolean = False
                ' The retry count comes from the config file with a default of "3". Non-numeric,
                ' blank or negative values fall back to "3". The loop runs from 0 to the count, so
                ' "3" allows four reads.
                Dim nTentativas As String = ReadConfig("Caixa", "Numero Tentativas Balanca", "3", UsarCLS.arqConfig)
                If Not IsNumeric(nTentativas) Then nTentativas = "3"
                If Trim(nTentativas) = "" Then nTentativas = "3"
                If CInt(nTentativas) < 0 Then nTentativas = "3"
                For cont = 0 To CInt(nTentativas)
                    ' A non-empty reading counts as success, and the quantity is then taken from
                    ' ArmazenaQuantidadeLocal rather than from the returned text.
                    If LeituraBalanca(IO1) <> "" Then
                        ItemQtde = ArmazenaQuantidadeLocal
                        find = True
                        Exit For
                    End If
                Next
                ' If every read fails, the operator chooses between the quantity typed in lblQtde
                ' (Yes) and abandoning the sale (No).
                If Not find Then
                    If MsgBox("Não foi possível ler o peso da balança !" & Chr(13) & _
                     "Lançar a quantidade digitada de " & lblQtde.Text & " ?", 36 + 0, UsarCLS.paf_nome) = MsgBoxResult.No Then
                        SugereQtde(ItemVendaFracionada)
                        Exit Function
                    End If
                End If
            End If
            '--------------------------------
            If UsarCLS.FrmVenda = "Cartão" And UsarCLS.Config_Cartao_Cadastro_Portaria = True Then
                ' In card mode with registration at the entrance, a card flagged as a minor's can
                ' buy only products whose slot-18 flag is true.
                If UsarCLS.Config_Cartao_Controle_Menor_Idade = True And ArzFuncaoMenorIdade Then
                    If ItemMenorIdade = False Then
                        MsgBox("A venda deste produto não é permitido para menor de idade !", 48 + 0, UsarCLS.paf_nome)
                        Exit Function
                    End If
                End If
            End If
            ' The amount checked is the unit price times the quantity, for example 12.50 × 2 =
            ' 25.00. A credit limit applies in non-counter modes when the card is not prepaid; the
            ' prepaid balance is checked only in card mode.
            If InStr(UsarCLS.FrmVenda, "Balcão") = 0 And UsarCLS.Config_Cartao_Limite = True And ArmazenaFuncaoPrePago = False Then
                If UsarCLS.ConsultaLimiteDisponivel(txtMesa.Text, C_dblCampo(tempPreco) * C_dblCampo(ItemQtde), ArmazenaFuncaoLimite, True, UsarCLS.Config_Vendas_Cobrar_Fracoes_Pelo_Preco_Maior) = False Then
                    VendeItemTouch = False
                    Exit Function
                End If
            ElseIf UsarCLS.FrmVenda = "Cartão" And UsarCLS.Config_Cartao_Pre_Pago = True And ArmazenaFuncaoPrePago = True Then
                If UsarCLS.ConsultaSaldoDisponivel(txtMesa.Text, C_dblCampo(tempPreco) * C_dblCampo(ItemQtde), arzCodigoCliente, arzLojaCliente, True, ItemCobrarServico, False, UsarCLS.Config_Vendas_Cobrar_Fracoes_Pelo_Preco_Maior, UsarCLS.Config_Vendas_Valor_Servico, UsarCLS.Config_Vendas_Cobrar_Servico) = False Then
                    VendeItemTouch = False
                    Exit Function
                End If
            End If
            ' Stock is verified only for composed items with online stock deduction enabled. In
            ' every other case ItemComposto is forced to False, so the movement is recorded
            ' without that behaviour.
            If ItemComposto = True And UsarCLS.Config_Vendas_Baixar_Estoque_OnLine = True Then
                If UsarCLS.VerificaBaixaEstoque(UsarCLS.ConexaoDados, True, pCodigo, ItemQtde, UsarCLS.TerminalNumero, ItemSetor, UsarCLS.ConfigLoja, False, False) = False Then
                    SugereQtde(ItemVendaFracionada)
                    Exit Function
                End If
            Else
                ItemComposto = False
            End If
            ' A swap and a complement both replace an existing row; for a complement that row is
            ' the last one. Columns 6 and 3 give the observation key and the sequence. The
            ' observation text is fetched into resp before the row is deleted, so it can be
            ' written back after the replacement.
            If PbTrocaProduto.Text = "Cancel Troca" Or ExibeCondimentoEncadeado Then
                If ExibeCondimentoEncadeado Then arzLinhaTrocaProduto = ItemRowLast()
                ItemObsLista = GetLstTexto(lstProduto, arzLinhaTrocaProduto, 6)
                pPromocaoCodigoItem = GetLstTexto(lstProduto, arzLinhaTrocaProduto, 3)
                If UsarCLS.CampoOptional(UsarCLS.ConexaoDados, "Execute Produto_Seleciona_Observacao " & crtNumero(txtMesa.Text) & "," & crtNumero(pPromocaoCodigoItem) & "," & crtNumero(ItemObsLista), False, True, _
                 "Observação") = False Then VendeItemTouch = False : Exit Function
                resp = UsarCLS.Retorno1
                lstProduto.Items(arzLinhaTrocaProduto).Selected = True
                If ItemPedidoDeleta(False, True, False, ExibeCondimentoEncadeado) = False Then VendeItemTouch = False : Exit Function
            End If
            ' The tower display shows the caption, price and quantity before fiscal registration.
            If UsarCLS.Config_Perifericos_Display_Torre <> "" Then FrmDisplay(ItemTroca, tempPreco, ItemQtde, False)
            ' The ECF is used only outside the special regime and never for items whose price is
            ' entered at the counter. At the counter a coupon is opened when the ECF counter reads
            ' zero, optionally after asking for consumer data; tables and cards print only when
            ' the restaurant ECF option is on.
            If UsarCLS.UsandoECF Then
                'ABERTURA DO ECF
                If UsarCLS.Config_Vendas_Regime_Especial = False Then
                    If ItemParcialPreco = False Then
                        If InStr(UsarCLS.FrmVenda, "Balcão") <> 0 Then
                            If C_dblCampo(txtContador_ECF.Text) = 0 Then
                                If UsarCLS.Config_Pedir_Dados_Consumidor_ECF Then
                                    If ReadConfig("Caixa", "ClienteCompleto", "0", UsarCLS.arqConfig) = "0" Then
                                        TelaClienteTouchECFNFD()
                                    Else
                                        TelaProcuraClienteECFNFD()
                                    End If
                                End If
                                ' If opening fails without BNF, the sale aborts. With BNF, ECF_OK
                                ' is set False, a gross-sales error still aborts, and the operator
                                ' may choose emergency mode, which requires a document number from
                                ' TelaNotaFiscalNumero.
                                If UsarECF.CupomFiscalAbreValida(UsarCLS.Config_Perifericos_Modelo_ECF, CPFClienteECF, UsarCLS.ConfigEstado, UsarCLS.Config_Perifericos_Serie_ECF, UsarCLS.Config_Perifericos_Checar_Venda_Bruta, NomeClienteECF, EnderecoClienteECF, UsarCLS.ComPAF, UsarCLS.ConexaoDadosLocal, UsarCLS.Config_Perifericos_Numero_ECF, UsarCLS.Config_Data_Movimento_ECF, UsarCLS.CaixaNumero, UsarCLS.ConfigLoja, True, False) = False Then
                                    If TemBNF() Then
                                        ECF_OK = False
                                    Else
                                        VendeItemTouch = False
                                        Exit Function
                                    End If
                                    If UsarECF.RetornoErro = "ERRO VENDA BRUTA" Then VendeItemTouch = False : Exit Function
                                    'ROTINA EM TESTE - ROTINA PARA ECF PROBLEMA
                                    If MsgBox("Problemas com o ECF, deseja operar no modo emergencial ?" & Chr(13) & Chr(13) & "Caso escolha sim, não esqueça de anotar os documentos emitidos no seu livro RUDFTO !", 36 + 0, "ECF") = MsgBoxResult.No Then VendeItemTouch = False : Exit Function
                                    If TelaNotaFiscalNumero() = False Then VendeItemTouch = False : Exit Function
                                Else
                                    ECF_OK = True
                                    frmAlerta()
                                End If
                            End If
                            ' The item is sent to the ECF only while ECF_OK holds. OpensECF and
                            ' TerminalECF then tell the movement record that the item went to the
                            ' printer with this series.
                            If ECF_OK Then
                                If UsarECF.PreparaItemECF(UsarCLS.Config_Perifericos_Modelo_ECF, "", UsarCLS.ConfigLoja, pCodigo, ItemQtde, tempPreco, "0", "", UsarCLS.ConfigEstado, UsarCLS.Config_Perifericos_Serie_ECF, True, UsarCLS.Config_Perifericos_Checar_Venda_Bruta, UsarCLS.Config_Perifericos_Imprimir_Conferencia_Produtos, UsarCLS.Config_Vendas_Regime_Especial, NomeClienteECF, EnderecoClienteECF, UsarCLS.ComPAF, UsarCLS.ConexaoDados, UsarCLS.Config_Perifericos_Numero_ECF, UsarCLS.Config_Data_Movimento_ECF, UsarCLS.CaixaNumero, UsarCLS.ConexaoDadosLocal, "0", "0", "0", False) = False Then VendeItemTouch = False : Exit Function
                                OpensECF = True
                                TerminalECF = UsarCLS.Config_Perifericos_Serie_ECF
                            End If
                        Else
                            ' Table and card sales identify the coupon by the trimmed table number
                            ' instead of an empty string.
                            If UsarCLS.Config_Perifericos_ECF_Restaurante = True Then
                                If UsarECF.PreparaItemECF(UsarCLS.Config_Perifericos_Modelo_ECF, txtMesa.Text.Trim, UsarCLS.ConfigLoja, pCodigo, ItemQtde, tempPreco, "0", "", UsarCLS.ConfigEstado, UsarCLS.Config_Perifericos_Serie_ECF, True, UsarCLS.Config_Perifericos_Checar_Venda_Bruta, UsarCLS.Config_Perifericos_Imprimir_Conferencia_Produtos, UsarCLS.Config_Vendas_Regime_Especial, NomeClienteECF, EnderecoClienteECF, UsarCLS.ComPAF, UsarCLS.ConexaoDados, UsarCLS.Config_Perifericos_Numero_ECF, UsarCLS.Config_Data_Movimento_ECF, UsarCLS.CaixaNumero, UsarCLS.ConexaoDadosLocal, "0", "0", "0", False) = False Then
                                    VendeItemTouch = False
                                    Exit Function
                                Else
                                    OpensECF = True
                                    TerminalECF = UsarCLS.Config_Perifericos_Serie_ECF
                                End If
                            End If
                        End If
                    End If
                End If
            Else
                ' Without an ECF, both flags are cleared so the movement carries no printer data.
                OpensECF = False
                UsarCLS.EmBranco(TerminalECF)
            End If
            'FIM DO ECF
            ItemContadorUpdate(True)
            ' At the counter the logged user is the attendant. Otherwise the name comes from the
            ' attendant label, starting at its 11th character.
            If InStr(UsarCLS.FrmVenda, "Balcão") > 0 Then
                ItemTipoVenda = "BALCÃO"
                ItemAtendente = UsarCLS.ConfigUsuarioNome
            Else
                ItemTipoVenda = "MESA ABERTA"
                ItemAtendente = Meio(PbAtendenteNome.Text, 11, PbAtendenteNome.Text.Length) 'Atendente Primeiro nome
            End If
            ' Later fraction parts, swaps and complements decrement txtContadorInteiros and leave
            ' the item count unchanged. Only other sales add one to lblItens and copy the counter
            ' to NumeroContadorGlobal.
            If arzParteFracao > 0 Or PbTrocaProduto.Text = "Cancel Troca" Or ExibeCondimentoEncadeado Then
                txtContadorInteiros.Text = C_dblCampo(txtContadorInteiros.Text) - 1
            Else
                lblItens.Text = C_dblCampo(lblItens.Text) + 1
                NumeroContadorGlobal = txtContadorInteiros.Text
            End If
            ' Replaced rows keep their original sequence and the promotion flag in column 10. New
            ' rows use the current counter and ItemEspecial.
            If PbTrocaProduto.Text = "Cancel Troca" Or ExibeCondimentoEncadeado Then
                ItemSequencia = pPromocaoCodigoItem
                pPromocao_OK = CBool2(GetLstTexto(lstProduto, arzLinhaTrocaProduto, 10))
            Else
                ItemSequencia = txtContadorInteiros.Text
                pPromocao_OK = ItemEspecial
            End If
            ' An empty attendant code falls back to the logged user's code, so the movement always
            ' has one.
            If PbAtendenteCodigo.Text = "" Then PbAtendenteCodigo.Text = UsarCLS.ConfigUsuarioCodigo
            ' The movement is stored before the list changes, so a failure here leaves the visible
            ' list as it was.
            If UsarCLS.VendeProdutoMovimento(UsarCLS.ConexaoDados, False, txtMesa.Text, PbAtendenteCodigo.Text, pCodigo, ItemQtde, tempPreco, txtEntregarMesa.Text, ItemTipoVenda, lblObservacao.Text, UsarCLS.ConfigPeriodo, "", "", "", "", ItemAtendente, UsarCLS.TerminalNumero, ItemVendaFracionada, ItemSequencia, "", ItemParcial, "", OpensECF, TerminalECF, arzCodigoCliente, "", "", "", False, "", ItemComposto, "", UsarCLS.ConfigLoja, False, arzLojaCliente, UsarCLS.UsandoECF, False, UsarCLS.Config_Data_Movimento_ECF, True, UsarCLS.Config_Cartao_Happy_Hour, UsarCLS.Config_Vendas_Cobrar_Servico, pPromocao_OK, codigoAdicional) = False Then VendeItemTouch = False : Exit Function
            ' New sales append a row and mark the order as started. Replacements rewrite the row
            ' at arzLinhaTrocaProduto and restore the saved observation under the kept sequence.
            If PbTrocaProduto.Text <> "Cancel Troca" And ExibeCondimentoEncadeado = False Then
                If TouchListaADD(lstProduto, ItemTroca, ItemQtde, tempPreco, ItemSequencia, ImgIndex, txtContador_ECF.Text, ItemVendaFracionada, pCodigo, ItemObs, ItemEspecial, False) = False Then VendeItemTouch = False : Exit Function
                ComeçouPedido = True
                arzCancelouUltimo = False
            Else
                If UpdateProdutoLista(lstProduto, arzLinhaTrocaProduto, ItemTroca, ItemQtde, tempPreco, txtContador_ECF.Text, pCodigo, ItemObs) = False Then VendeItemTouch = False : Exit Function
                If ProdutoCondimentoUpdate(txtMesa.Text, ItemSequencia, resp, pCodigo, True) = False Then VendeItemTouch = False : Exit Function
            End If
            ' Swap mode ends here whatever the outcome of the branch above, and -1 means no row is
            ' targeted.
            PbTrocaProduto.Text = "Troca Item"
            arzLinhaTrocaProduto = -1
            ' Fraction parts accumulate, and the last price is kept for the higher-price rule.
            If ItemVendaFracionada Then
                arzParteFracao = arzParteFracao + C_dblCampo(ItemQtde)
                arzMaiorPreco = tempPreco
                EscondeBotaoQTDE()
            End If
            ' Totals are recalculated from the stored data. A failure cancels the whole order
            ' through CancelaTudo(False).
            If InStr(UsarCLS.FrmVenda, "Balcão") <> 0 Then
                If PropertyCalcula() = False Then CancelaTudo(False) : Exit Function
            Else
                If PropertyCalculaNumero(txtMesa.Text, txtSubtotal, txtServico, txtDesconto, txtTotal, txtContadorInteiros, UsarCLS.FrmVenda, txtTaxaEntrega, 0) = False Then CancelaTudo(False) : Exit Function
            End If
            ' When the fraction sum passes 0.99 the fraction is closed, for example 0.5 + 0.5 =
            ' 1.0, or three parts of 0.333 giving 0.999.
            If arzParteFracao > 0.99 Then FinalizaFracao() : ItemVendaFracionada = False
            SugereQtde(ItemVendaFracionada)
            FrmEvento()
            ' For zero-priced counter items, the discount form opens when the current discount
            ' plus price times quantity stays below the subtotal. For example, discount 0, price
            ' 10, quantity 1 and subtotal 40 give 10 < 40, so DescontoObtido becomes 10.
            If InStr(UsarCLS.FrmVenda, "Balcão") <> 0 Then
                If ItemParcialPreco = True Then
                    If C_dblCampo(txtDesconto.Text) + C_dblCampo(C_dblCampo(ItemPedirPreco) * C_dblCampo(ItemQtde)) < C_dblCampo(txtSubtotal.Text) Then
                        UsarCLS.ExpliqueDesconto = ItemTroca
                        UsarCLS.DescontoObtido = C_dblCampo(txtDesconto.Text) + C_dblCampo(C_dblCampo(ItemPedirPreco) * C_dblCampo(ItemQtde))
                        FrmDesconto(True, False)
                    End If
                End If
            End If
            ' The product box and the code label are reset for the next entry.
            EmBranco(pbProduto)
            pbCodigoApaga.Text = "Codigo"
avalia_imposto_end:
            ' Both the normal path and the no-sale jump reach this point. The complement chooser
            ' opens only for the last item of a promotional sale, and only when either
            ' ExibeCondimento is off or the item is special.
            If ExigeObservacao = True Then
                If ComPromo() = True And ItemLast = True And (ExibeCondimento = False Or ItemEspecial = True) Then
                    FrmEvento()
                    EscolheComplemento(True, e_NaoVenderAdicional, Controle.Tag, Controle.Text)
                    FrmEvento()
                End If
            End If
            VendeItemTouch = True
        Catch ex As Exception
            ' The error text is shown, and the function keeps its False result.
            MsgBox(ex.Message)
        End Try
    End Function

#End Region


End Class
