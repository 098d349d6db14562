' Sells one product into the open order of the touch sale form, covering counter, contingency,
' table and card sales. The single public function loads the product through a stored-procedure
' lookup and checks it against the sale's state. It then settles price, discount and quantity,
' covering fractions, scale weight, barcode, loyalty offers and pending happy-hour items. Next it
' opens the fiscal coupon and registers the item, writes the movement row, adds the line to the
' list and recalculates totals. Much state is shared with the rest of the form: arzParteFracao,
' arzMaiorPreco, txtContadorInteiros, GuidVendaGravar, ECF_OK and the ComCLS.Retorno slots, which
' every lookup overwrites. JaFoiCalculado filters happy-hour rules by the current day and time.
Imports ClassesMisterChefNet
Imports ClassesMisterChefNet.Configuracoes
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraPrinting
Imports ClassesMisterChefNet.ClasseFuncoesGerais

Partial Public Class Frm_Balcao_Touch
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns True only when execution reaches the end of the Try block; every Exit Function
    ''' leaves the default False. Controle supplies the product code in Tag and the caption in Text.
    ''' itemFidelidade, CodigoBarras, QuantidadeBarras and produtoHappyHourPendente can replace the
    ''' code, the text or the quantity. codigoAdicional and contadorInteiro tie an add-on to its
    ''' parent line. Because the exits sit inside Try, the Finally block runs on every path,
    ''' including logged exceptions.
    ''' </summary>
    Public Function VendeItemTouch(Controle As Object, lstProduto As System.Windows.Forms.ListView, ImgIndex As Integer, ItemEspecial As Boolean, Optional ItemLast As Boolean = True, Optional codigoAdicional As String = "0", Optional QuantidadeAdicional As String = "", Optional QuantidadeBarras As String = "", Optional CodigoBarras As String = "", Optional itemFidelidade As ItensFidelidadeOferta = Nothing, Optional contadorInteiro As String = "0", Optional produtoHappyHourPendente As ProdutoHappyHourPendente = Nothing) As Boolean
        Dim CodigoProduto As String = Controle.Tag
        Dim Codigo_ECF As String
        Dim DescontoItem As Boolean
        Dim DescricaoProduto As String = Controle.Text
        ' Payment stays disabled while the item is processed; the Finally block re-enables it only
        ' for items that are not ItemEspecial.
        btnRecebimento.Enabled = False
        Dim ProdutoIsentoOk As Boolean = False
        Dim SugereCodigo As String
        Dim ProdutoComposto As Boolean
        Dim EstoqueOnline As Boolean
        Dim DescontoOffLine As Boolean
        Dim ProdutoEspecial As Boolean
        Dim PromoterCodigo As String
        Dim DescontoLinha As String = Nothing
        Dim DadosOk As Boolean
        Dim DadosProduto As DataSet = Nothing
        Dim VendeProdutoRPS As Boolean
        Dim ProdutoCreditos As Boolean
        Dim Servico As Boolean = False
        Dim Documentos As String
        Dim DHBD As String
        Dim FracaoOk As Boolean
        Dim PreparoChapa As Boolean
        Dim RetValorDesconto As String
        Dim PercDesconto As String
        Dim Descricao As String
        Dim EstoqueOriginal As String
        Dim Adicionais As Boolean
        Dim BitQtdADC As String
        Dim ProdutoPromoter As Boolean
        Dim FracaoComoProduto As Boolean
        Dim FracaoMaiorPreço As Boolean
        Dim EstoquePeso As Boolean
        Dim DC_ECF As String
        Dim ECF_Reducao As String
        Dim ECF_Reducao_BC_ICMS As String
        Dim SubgrupoOldSQLSelect As Object
        Dim NCMOldTable As DataTable
        Dim ItemHappyHour As Boolean
        Dim AdicionalCascata As Boolean
        Dim NaoVenderAdicional As Boolean
        Dim SomenteHappyHour As Boolean
        Dim ReducaoBC As String
        Dim CstVenda As String
        Dim QtdeDecimal As Decimal
        Dim ValorHappyHour As Double
        Dim Qtde As String = Nothing
        Dim CodigoProdutoVenda As String
        Dim TextoProduto As String
        Dim firstItemRow As String = Nothing
        Dim PE_ECF As String = Nothing
        Dim VendaRegimeEspecial As Boolean = False
        Dim strNumeroECF As String = Nothing
        Dim PercServico As Decimal
        Dim ProdutoHappyHourFilho As Boolean
        Dim completouFracaoLogico As Boolean
        Dim descontoAcumulado As Decimal = 0
        Dim ItemEspecialTroca As Boolean
        Dim ValorDescontoCombo As Decimal
        Dim QtdeCombo As Decimal
        Dim TotalDescontoCombo As Decimal
        Dim FracaoInicial As Boolean
        Dim TentativasBalanca As String
        Dim PesoLido As Boolean
        Dim Tentativa As Integer
        Dim PesoBalanca As String
        Dim AntesDaFracao As String

        Dim ProdutoOK As Boolean

        'Esta tela pode realizar vendas por mais de um caminho (Scanner, duplo clique no item do lstProdutos). Quando
        'o caixa inicia a venda sem lançar nenhum item, caso esteja oferecendo fidelidade e ele lançar um cpf, não iremos receber o controle VendaAberta = True
        'pois de acordo com a estrutura de codigo do procedimento de venda, só alteramos o controle VendaAberta = True nesse formulário,
        'então checamos aqui se realmente uma venda já começou.
        'Antes de pedir o número da sorte, é preciso se certificar se o cpf já foi informado pelo usuário;
        'se não foi informado asseguramos que ele seja informado.
        If UCase(ComCLS.FrmVenda).Contains(UCase("Balcão")) Or UCase(ComCLS.FrmVenda).Contains(UCase("Contingência")) Then
            ' On counter and contingency screens an empty list means no sale has started yet. Any
            ' loyalty CPF typed before this first item is dropped, and a fresh GuidVendaGravar is
            ' issued, so the item begins a new sale id.
            If lstProduto.Items.Count <= 0 Then
                vendaAberta = False
                'o codigo abaixo apaga o cpf que o caixa informou antes de lançar o produto e que não concretizou
                FidelidadeWeb.TrataCpfFidelidade(GuidVendaGravar.ToString(), ModoContingencia, lstProduto.Items.Count, False, True)
                GuidVendaGravar = Guid.NewGuid()
            Else
                vendaAberta = True
            End If
            ' Runs for both branches, using the vendaAberta value just worked out from the list.
            IntegrarSocioTorcedor.GetCpfSocioTorcedor(vendaAberta, txtMesa.Text, Me)
        End If

        AntesDaFracao = ""
        ProdutoOK = False
        FracaoOk = False
        PromoterCodigo = txtDesconto.Text
        RetValorDesconto = "0"
        PercDesconto = "0"
        DescontoOffLine = False
        ' Only the first product lookup below uses DHBD, so an offline terminal reads product data
        ' locally. The promotion, combo text and movement calls still use Config.ConexaoDados.
        If FTPFlexivel.ComCLS.TerminalOffLine Then
            DHBD = Config.ConexaoDadosLocal
        Else
            DHBD = Config.ConexaoDados
        End If

        Try
            'Fidelidade: se tiver venda fidelidade monta os dados do fidelidade
            If itemFidelidade IsNot Nothing Then
                CodigoProduto = itemFidelidade.CodigoProduto
                DescricaoProduto = itemFidelidade.DescricaoOferta
                DescontoOffLine = True
            End If

            ' The empty-code test comes before the barcode swap. A non-empty CodigoBarras then
            ' becomes the lookup code, and the stored barcode is cleared so it is not reused by
            ' the next item.
            If CodigoProduto = "" Then
                VendeItemTouch = False
                Exit Function
            Else
                If CodigoBarras <> "" Then
                    CodigoProduto = CodigoBarras
                    ArmazenaCodigoBarras = Nothing
                End If
            End If

            ' A faulty ECF blocks the sale only when no BNF number is available and the form is
            ' not in contingency; in contingency the item continues without the printer.
            If ComCLS.UsandoECF And Not ECF_OK And Not TemBNF() Then
                If Not ModoContingencia Then
                    MsgBox("Operação não permitida, ECF com problema !", vbExclamation, "Mister Chet.net")
                    Exit Function
                End If
            End If

            ' A non-numeric coupon counter is reset to 0. The zero test below then treats this as
            ' the first item, which requires a logged-in user; if that check fails, the form
            ' closes.
            If Not IsNumeric(txtContador_ECF.Text) Then
                txtContador_ECF.Text = 0
            End If

            If C_dblCampo(txtContador_ECF.Text) = 0 Then
                'Se o usuário já estiver registrado vai liberar o botão
                If Not usuarioConectado(True, True) Then
                    FrmClose(True)
                    Exit Function
                End If
            End If

            If CodigoProduto = "" Then
                VendeItemTouch = False
                Exit Function
            End If

            'Se a mesa estiver fechada não é possível fazer alterações
            If (InStr(ComCLS.FrmVenda, "Balcão") = 0) And (InStr(ComCLS.FrmVenda, "Contingência") = 0) Then
                If NumeroClosed Then
                    If UCase(ComCLS.FrmVenda) = UCase("Mesa") Then
                        MsgBox("Mesa fechada, use a função de reabertura se necessário !", vbExclamation, Config.paf_nome)
                        Exit Function
                    Else
                        MsgBox("Cartão fechado, use a função de reabertura se necessário !", vbExclamation, Config.paf_nome)
                        Exit Function
                    End If
                End If
            End If

            ' Blocks the next sale while the previous item still needs an observation, unless the
            ' screen is in exchange mode (button text other than "Troca Item").
            If lblObservacao.Text.Length = 0 And arzExigeCondimento = True Then
                If btnTrocaProduto.Text = "Troca Item" Then
                    MsgBox("O produto anterior exige observação !", vbExclamation, Config.paf_nome)
                    Exit Function
                End If
            End If


            'CHECANDO SE EXISTE CONFORME OS NUMEROS ENCONTRADOS PELO SEGUNDO TEXT BOX
            If Not ValidaNumeroEscolhido() Then
                Return False
            End If

            DadosProduto = Nothing
            ' Builds the lookup call from the product code and the store. It is rebuilt inside the
            ' loop when a special product has to be combined with the previous item.
            SugereCodigo = "Execute Produto_Seleciona_Dados "
            SugereCodigo = SugereCodigo & crtNumero(CodigoProduto) & "," & crtNumero(ConfigLoja)
            Dim VendeComboCheck As Boolean = False
            Dim CrtQty As String = CodigoProduto
            ' Runs at most twice. If the product is special, the lookup code becomes the sum of
            ' its code and the value from ItemCodigoLast, and the loop repeats. With code 500 and
            ' a previous value of 12, the second pass reads 512. A second special product in a row
            ' fails with the combination message, because VendeComboCheck is already True.
            Do
                ' The answers come back in ComCLS.Retorno slots numbered by the position of each
                ' requested name. Retorno12 is read below as the sale price, the twelfth name, and
                ' Retorno26 as the CST, the last. The local variable names therefore don't
                ' describe the columns: for example, Retorno9 (Pesável) lands in
                ' FracaoComoProduto.
                DadosOk = ComCLS.CampoOptional(DHBD, SugereCodigo, _
                False, False, "Imposto", "Tributo", "Cobrar Serviço", _
                "Cobrar Consumação", "Quantidade Estoque", _
                "Produto Composto", "Processado", "Estoque OnLine", _
                "Pesável", "Quantidade Venda", "Créditos", _
                "Preço Venda", "Permitir Venda Fracionada", "Complemento", _
                "Desconto Automatico", "Exige Observação", "Local Impressão", _
                "Menor de Idade", "Unidade", "Exibe Adicional", _
                "Exibe Adicional em Cascata", "Nao Vender Adicional", _
                "Quantidade Minima Adicionais", "PER_REDUCAO_BC_ICMS", "ExibirComoHappyHour", "CST_CSOSN_Venda")

                ' A failed lookup on an online terminal ends the whole application with End.
                ' Offline, it fails only when FTPFlexivel.ExisteRegistro is also false.
                If Not DadosOk And Not FTPFlexivel.ComCLS.TerminalOffLine Then
                    MsgBox("Conexão com o servidor interrompida! O sistema será encerrado!", MsgBoxStyle.Exclamation, Config.paf_nome)
                    End
                End If
                If Not DadosOk And Not FTPFlexivel.ExisteRegistro Then
                    MsgBox("Produto não encontrado !", vbExclamation, Config.paf_nome)
                    Exit Function
                End If


                DC_ECF = Nothing
                Codigo_ECF = ComCLS.Retorno1
                ECF_Reducao = ComCLS.Retorno2
                VendeProdutoRPS = CBool2(ComCLS.Retorno3)
                Servico = CBool2(ComCLS.Retorno4)
                Documentos = ComCLS.Retorno5
                FracaoMaiorPreço = CBool2(ComCLS.Retorno6)
                ProdutoCreditos = CBool2(ComCLS.Retorno7)
                PreparoChapa = CBool2(ComCLS.Retorno8)
                FracaoComoProduto = CBool2(ComCLS.Retorno9)
                Descricao = ComCLS.Retorno10
                ' Retorno11 is normalised to a number here; a non-zero value triggers the promoter
                ' prompt after the loop.
                EstoqueOriginal = C_dblCampo(ComCLS.Retorno11)
                ProdutoPromoter = CBool2(ComCLS.Retorno13)
                ProdutoEspecial = CBool2(ComCLS.Retorno14)
                ProdutoComposto = CBool2(ComCLS.Retorno15)
                BitQtdADC = ComCLS.Retorno17
                EstoqueOnline = CBool2(ComCLS.Retorno18)
                ECF_Reducao_BC_ICMS = ComCLS.Retorno19
                ProdutoIsentoOk = CBool2(ComCLS.Retorno20)
                AdicionalCascata = CBool2(ComCLS.Retorno21)
                ' Clears the promoter box on each pass, so the prompt after the loop always starts
                ' empty.
                EmBranco(txtPromoter)
                arzExigeCondimento = CBool2(ComCLS.Retorno16)
                NaoVenderAdicional = CBool2(ComCLS.Retorno22)
                ' The item counts as having add-ons when Retorno23 is greater than zero.
                Adicionais = IIf(CDbl2(ComCLS.Retorno23) > 0, True, False)
                ' Happy-hour handling applies only to items sold on their own; an item arriving as
                ' a pending happy-hour child is never treated as a new happy-hour parent.
                ItemHappyHour = claHappyHour.VerificaProdutoHappyHour(C_dblCampo(CodigoProduto), 0, 0) And IsNothing(produtoHappyHourPendente)
                SomenteHappyHour = CBool2(ComCLS.Retorno25) And IsNothing(produtoHappyHourPendente)
                ReducaoBC = ComCLS.Retorno24
                QtdeDecimal = 0
                CstVenda = ComCLS.Retorno26
                ' Applies to counter sales outside order mode and the two fiscal modes. The
                ' effective rate is the tax rate minus its base reduction. For example, a rate of
                ' 18 with a 10 percent reduction gives 18 − 1.8 = 16.2, formatted as "16.20". That
                ' rate must be in the printer's rate list whenever Tributo is "T" and the CST is
                ' not "102".
                If (InStr(ComCLS.FrmVenda, "Balcão") <> 0) And Not getPed() And Not Config.MODO_SISTEMA = ModoSistema.MODECFESAT And Not Config.MODO_SISTEMA = ModoSistema.ModeloPaf Then
                    ' If the date comparison fails, the item is refused without a message.
                    If Not UsarECF.dataCompara(Config.Config_Perifericos_Modelo_ECF) Then Exit Function
                    'TESTE PARA ACEITAR APENAS ALÍQUOTAS CADASTRADAS NA ECF.
                    Dim AliquotaICMS = Format(CDbl(ComCLS.FormataPreco((Convert.ToDouble(Codigo_ECF) - (Convert.ToDouble(CDbl2(Codigo_ECF)) * (Convert.ToDouble(CDbl2(ReducaoBC)) / 100))))), "00.00")
                    If Not ComCLS.ListaAliquotasValidasECF.Contains(AliquotaICMS) And ECF_Reducao = "T" And Not CstVenda = "102" Then
                        MsgBox("Alíquota não programada no ECF !", vbExclamation, "ECF")
                        ' The flag is kept on ComCLS so the ECF-item failure branch further down
                        ' can tell a missing rate apart from other printer errors.
                        ComCLS.AliquotaNaoProgramada = True
                        Return False
                    Else
                        ComCLS.AliquotaNaoProgramada = False
                    End If
                ElseIf InStr(ComCLS.FrmVenda, "Balcão") = 0 Or InStr(ComCLS.FrmVenda, "Contingência") = 0 Then
                    ' A product flagged as sold only with happy hour is refused when sold
                    ' directly.
                    If SomenteHappyHour = True Then
                        MsgBox("Este produto só pode ser vendido associado ao produto Happy Hour!", vbExclamation, Config.paf_nome)
                        Return False
                    End If
                End If

                Dim EncontraProduto As Boolean = False
                ' When the PED key in the local config file reads "1", the zero-rate check below
                ' is skipped.
                EncontraProduto = Util.ConfigFile.Ler("PED", "Chave", "0", Util.ConfigFile.file) = "1"
                ' A taxed product ("T") with a zero rate and a CST other than "102" is refused,
                ' and the message asks for the product record to be corrected.
                If Not EncontraProduto And ECF_Reducao = "T" And Convert.ToDouble(Codigo_ECF) = 0 And Not CstVenda = "102" Then
                    MsgBox("O produto código " + CodigoProduto + " está cadastrado com tributado porém com aliquota 0, " & vbNewLine _
                    & "Por favor corrija o cadastro desse produto informando a aliquota conforme sua tributação.", vbExclamation, Config.paf_nome)
                    Exit Function
                End If

                If Not codigoAdicional = 0 And Not QuantidadeAdicional = "" Then
                    Qtde = QuantidadeAdicional
                End If

                'TESTE PARA NÃO VENDER PRODUTO SEM PREÇO
                If CDbl2(ComCLS.Retorno12) <= 0 Then
                    MsgBox("Produto sem preço de venda.", vbExclamation, Config.paf_nome)
                    Exit Function
                End If

                ' Returns false when the product is outside its promotional hours. An empty
                ' DescontoLinha afterwards is reported as a price error. From here on
                ' DescontoLinha holds the unit price used for the limit checks and the movement
                ' row.
                If Not ComCLS.VendaCalculoDesconto(Config.ConexaoDados, CrtQty, ComCLS.Retorno12, ConfigLoja, ComPromo(), DescontoLinha) Then
                    MsgBox("O produto só pode ser vendido em seu horário promocional !", vbExclamation, Config.paf_nome)
                    Exit Function
                End If

                If Trim(DescontoLinha) = "" Then
                    MsgBox("Ocorreu um erro no calculo do preço do produto !", vbCritical, Config.paf_nome)
                    Exit Function
                End If


                ' Non-special products leave the loop after one pass; only special ones go round
                ' again with the combined code.
                If Not ProdutoEspecial Then
                    Exit Do
                Else
                    If VendeComboCheck Then
                        MsgBox("Combinação de produto especial inválida !", vbExclamation, Config.paf_nome)
                        Exit Function
                    End If
                    VendeComboCheck = True
                    If lstProduto.Items.Count = 0 Then
                        MsgBox("Este produto só pode ser vendido na sequência de outro !", vbExclamation, Config.paf_nome)
                        Exit Function
                    Else
                        firstItemRow = ItemCodigoLast(True, False)
                        firstItemRow = C_dblCampo(CodigoProduto) + C_dblCampo(firstItemRow)
                        CrtQty = firstItemRow
                        SugereCodigo = "Execute Produto_Seleciona_Dados "
                        SugereCodigo &= crtNumero(firstItemRow)
                        SugereCodigo = SugereCodigo & "," & crtNumero(ConfigLoja)
                    End If

                End If
            Loop

            'TESTE PARA NÃO PERMITIR VENDER ADICIONAIS SEM PROMOTER
            If C_dblCampo(EstoqueOriginal) <> 0 Then 'como é adicional
                FrmTeclado(Nullo, "Promoter", Me.txtPromoter, True, "")
                If txtPromoter.Text <> "" Then 'Se digitou um promoter
                    EstoqueOriginal = txtPromoter.Text
                Else
                    'Sai e exige o promoter
                    VendeItemTouch = False
                    Exit Function
                End If
            End If


            ' For a composite product, the line price becomes a per-unit discount (DC_ECF), and
            ' the line itself is sold at zero. On counter or contingency screens, for example, a
            ' unit of 5.00 times quantity 2 plus an existing 3.00 discount gives 13.00, which must
            ' stay below the subtotal.
            If ProdutoComposto Then
                DC_ECF = DescontoLinha
                DescontoLinha = 0
                ValorDescontoCombo = Convert.ToDecimal(DC_ECF)
                QtdeCombo = Convert.ToDecimal(lblQtde.Text)
                If Not (InStr(ComCLS.FrmVenda, "Balcão") = 0) Or Not (InStr(ComCLS.FrmVenda, "Contingência") = 0) Then
                    TotalDescontoCombo = Convert.ToDecimal(txtDesconto.Text) + ValorDescontoCombo * QtdeCombo
                    If TotalDescontoCombo >= Convert.ToDecimal(txtSubtotal.Text) Then
                        MsgBox("Desconto não permitido pois é maior ou igual ao total dos produtos !", vbExclamation, Config.paf_nome)
                        Return False
                    End If
                    ' These running totals build up over the sale and feed CalculaDescontoCombo
                    ' here and again after the item is stored.
                    valorDescontoProdutoCombo += ValorDescontoCombo
                    contadorDescontoProdutoCombo += QtdeCombo
                    If Not (UCase(ComCLS.FrmVenda) = UCase("Cartão") And Config.Config_Cartao_Cobrar_Consumacao) Then
                        CalculaDescontoCombo(comboDesconto, lstProduto, contadorDescontoTelaDeDesconto, valorDescontoTelaDeDesconto, contadorDescontoProdutoCombo, valorDescontoProdutoCombo, lblDesconto, txtDesconto, CDec(txtTotal.Text), GuidVendaGravar)
                    End If
                End If
            End If

            ' A normal item is sold under its own code and caption. A combined special item is
            ' sold under the summed code, using the touch-button text returned by the second
            ' lookup.
            If Not VendeComboCheck Then
                CodigoProdutoVenda = CodigoProduto
                TextoProduto = DescricaoProduto
            ElseIf ComCLS.CampoOptional(Config.ConexaoDados, SugereCodigo, False, False, "Texto Botão Touch") Then
                CodigoProdutoVenda = firstItemRow
                TextoProduto = ComCLS.Retorno1
            Else
                MsgBox("O produto não foi encontrado !", vbExclamation, Config.paf_nome)
                Exit Function
            End If

            ' A quantity label containing "/" marks a fractional sale (EstoquePeso). ConverteQTDE
            ' turns it into a decimal, and FracaoInicial is set when the running fraction
            ' arzParteFracao is exactly 0 or 0.666.
            If InStr(lblQtde.Text, "/") = 0 Then
                EstoquePeso = False
                Qtde = lblQtde.Text
            Else
                EstoquePeso = True
                Select Case arzParteFracao
                    Case 0, 0.666
                        FracaoInicial = True
                    Case Else
                        FracaoInicial = False
                End Select
                Qtde = ComCLS.ConverteQTDE(lblQtde.Text, FracaoInicial)
            End If

            ' Loyalty items always sell one unit. A pending happy-hour item is applied afterwards,
            ' so its code and quantity take precedence.
            If itemFidelidade IsNot Nothing Then
                CodigoProdutoVenda = itemFidelidade.CodigoProduto
                Qtde = "1"
            End If

            If Not IsNothing(produtoHappyHourPendente) Then
                CodigoProdutoVenda = produtoHappyHourPendente.CodigoProduto
                Qtde = produtoHappyHourPendente.Quantidade
            End If

            ' Descricao holds Retorno10, the maximum quantity per sale; non-numeric text becomes
            ' 0, which means no limit. With a limit of 2 and a quantity of 3, the message appears,
            ' the label resets to 1 and the item is dropped.
            If Not IsNumeric(Descricao) Then
                Descricao = 0
            End If

            If CDbl(Descricao) > 0 Then
                QtdeDecimal = Convert.ToDecimal(Qtde.Trim())
                If QtdeDecimal > Convert.ToDecimal(Descricao.Trim()) Then
                    MsgBox("Este produto não permite quantidade superior a " & Descricao & " !", vbExclamation, Config.paf_nome)
                    Qtde = 1
                    lblQtde.Text = 1
                    QtdeDecimal = 0
                    lblQtde.Refresh()
                    Exit Function
                End If
            End If

            ' Fractional quantities pass only for products flagged in Retorno13 or Retorno9;
            ' otherwise the observation requirement is cleared and the quantity suggestion reset.
            If (Not ProdutoPromoter And Not FracaoComoProduto) AndAlso Not ComCLS.VerificaVendaFracionada(Qtde) Then
                MsgBox("Este produto não permite quantidade fracionada !", vbExclamation, Config.paf_nome)
                arzExigeCondimento = False
                SugereQtde(EstoquePeso)
                Exit Function
            End If

            ' Keeps the price before the higher-price rule. The discount calculation, ECF item and
            ' list row use this value whenever it is positive, while the movement row and limit
            ' checks use the possibly raised DescontoLinha.
            ValorHappyHour = CDbl(DescontoLinha)
            ' When fractions are charged at the highest price, a cheaper fraction takes the
            ' earlier arzMaiorPreco. For example, 30.00 after 40.00 is charged 40.00. A dearer one
            ' keeps its price and goes to UpdatePrecoMaior with this table and integer counter; if
            ' that call fails, the item is refused.
            If EstoquePeso And Config.Config_Vendas_Cobrar_Fracoes_Pelo_Preco_Maior And arzParteFracao > 0 Then
                If C_dblCampo(arzMaiorPreco) > C_dblCampo(DescontoLinha) Then
                    DescontoLinha = arzMaiorPreco
                ElseIf Not UpdatePrecoMaior(txtMesa.Text, txtContadorInteiros.Text, DescontoLinha) Then
                    Return False
                End If
            End If

            'Produto pesável: lê o peso da balança
            If FracaoComoProduto And Not EstoquePeso Then
                Tentativa = 0
                PesoLido = False
                TentativasBalanca = ReadConfig("Caixa", "Numero Tentativas Balanca", "3", "C:\ms\misterchefnet\misterchefnet.ini")
                If Not IsNumeric(TentativasBalanca) Then
                    TentativasBalanca = "3"
                End If
                If Trim(TentativasBalanca) = "" Then
                    TentativasBalanca = "3"
                End If
                If CInt(TentativasBalanca) < 0 Then
                    TentativasBalanca = "3"
                End If
                If QuantidadeBarras <> "" Then
                    Qtde = QuantidadeBarras
                Else
                    For Tentativa = 0 To CInt(TentativasBalanca)
                        PesoBalanca = GalreVia.Balanca.LeituraBalanca()
                        If PesoBalanca <> "" Then
                            Qtde = PesoBalanca
                            PesoLido = True
                            Exit For
                        End If
                    Next
                    ' If no weight was read, the cashier chooses between the typed quantity (Yes
                    ' keeps Qtde from the label) and cancelling the item.
                    If Not PesoLido AndAlso MsgBox("Não foi possível ler o peso da balança !" & vbCr & "Lançar a quantidade digitada de " & lblQtde.Text & " ?", vbYesNo Or vbQuestion, Config.paf_nome) = vbNo Then
                        SugereQtde(EstoquePeso)
                        Exit Function
                    End If
                End If
            End If

            ' The quantity is fixed at three decimals before it reaches the limit, stock, ECF and
            ' movement calls.
            Qtde = ComCLS.FormataCasasDecimais(Qtde, 3)

            ' On card sales with gate registration and age control, a holder marked by
            ' ArzFuncaoMenorIdade can't buy a product whose Retorno18 flag is false.
            If (ComCLS.FrmVenda = "Cartão" And Config.Config_Cartao_Cadastro_Portaria) AndAlso (Config.Config_Cartao_Controle_Menor_Idade And ArzFuncaoMenorIdade And Not EstoqueOnline) Then
                MsgBox("A venda deste produto não é permitido para menor de idade !", vbExclamation, Config.paf_nome)
                Exit Function
            End If

            ' The amount checked is price times quantity; for example, 12.50 × 2 checks 25. Cards
            ' with a limit use the limit check, and prepaid cards use the balance check, which
            ' also considers the service charge.
            If InStr(ComCLS.FrmVenda, "Balcão") = 0 And Config.Config_Cartao_Limite And Not ArmazenaFuncaoPrePago Then
                If Not ComCLS.ConsultaLimiteDisponivel(txtMesa.Text, CStr(C_dblCampo(DescontoLinha) * C_dblCampo(Qtde)), ArmazenaFuncaoLimite, True, Config.Config_Vendas_Cobrar_Fracoes_Pelo_Preco_Maior) Then
                    Return False
                End If
            ElseIf (ComCLS.FrmVenda = "Cartão" And Config.Config_Cartao_Pre_Pago And ArmazenaFuncaoPrePago) AndAlso Not ComCLS.ConsultaSaldoDisponivel(txtMesa.Text, CStr(C_dblCampo(DescontoLinha) * C_dblCampo(Qtde)), arzCodigoCliente, arzLojaCliente, True, VendeProdutoRPS, False, Config.Config_Vendas_Cobrar_Fracoes_Pelo_Preco_Maior, Config.Config_Vendas_Valor_Servico, Config.Config_Vendas_Cobrar_Servico) Then
                Return False
            End If

            ' The online stock check runs only when both the product flag (Retorno8) and the store
            ' setting are on. Otherwise PreparoChapa is forced false, and that value also reaches
            ' the movement row.
            If Not PreparoChapa Or Not Config.Config_Vendas_Baixar_Estoque_OnLine Then
                PreparoChapa = False
            Else
                VerificaInventarioSPED()
                If Not ComCLS.VerificaBaixaEstoque(Config.ConexaoDados, True, CodigoProdutoVenda, Qtde, Config.TerminalNumero, _
                BitQtdADC, ConfigLoja, _
                False, False, Config.ConfigDataCaixa, True, False, PreparoChapa, False, False, True) Then
                    SugereQtde(EstoquePeso)
                    Exit Function
                End If
            End If

            ' In exchange mode, or for a combined special item, the line being replaced is deleted
            ' before the new one is added. A combo always replaces the last row. The replaced
            ' line's observation is saved in PE_ECF so ProdutoCondimentoUpdate can copy it onto
            ' the new line later.
            If (btnTrocaProduto.Text = "Cancel Troca") Or (VendeComboCheck = True) Then

                If (VendeComboCheck = True) Then

                    arzLinhaTrocaProduto = ItemRowLast()

                End If

                Dim PE_ECF_qtde = GetLstTexto(lstProduto, arzLinhaTrocaProduto, 6)
                Dim PE2_ECF = GetLstTexto(lstProduto, arzLinhaTrocaProduto, 3)

                'TESTE PARA MENSAGEM DE OBSERVAÇÃO DURANTE TROCA
                If Not ComCLS.CampoOptional(Config.ConexaoDados, "Execute Produto_Seleciona_Observacao " & crtNumero(txtMesa.Text) & "," & crtNumero(PE2_ECF) & "," & crtNumero(PE_ECF_qtde), False, True, "Observação") Then
                    Exit Function
                End If

                PE_ECF = ComCLS.Retorno1
                lstProduto.Items(arzLinhaTrocaProduto).Selected = True
                If Not ItemPedidoDeleta(False, True, False, VendeComboCheck, False, False, VendeComboCheck, True) Then
                    Exit Function
                End If
            End If

            If Config.Config_Perifericos_Display_Torre <> "" Then
                FrmDisplay(TextoProduto, DescontoLinha, Qtde, False)
            End If

            ' PercDesconto and RetValorDesconto hold the results used for the ECF item; any
            ' loyalty offer discount is then added onto PercDesconto.
            DescontoItem = CalculaDescontoItem(Util.Conversoes.Converters.C_decCampo(IIf(ValorHappyHour > 0, ValorHappyHour, DescontoLinha)), PercDesconto, CodigoProduto, Qtde, RetValorDesconto)
            If Not DescontoItem Then
                MsgBox("Problemas ao calcular o desconto do item!", vbCritical, Config.paf_nome)
                Exit Function
            Else
                If itemFidelidade IsNot Nothing Then
                    PercDesconto += itemFidelidade.DescontoItem
                End If
            End If

            'Se o ECF estiver conectado
            If (ComCLS.UsandoECF = True) Or (Config.MODO_SISTEMA = ModoSistema.MODECFESAT) Or (Config.MODO_SISTEMA = ModoSistema.ModeloPaf) Then
                'Se está no modo Regime Especial, não toca no ECF
                If Config.Config_Vendas_Regime_Especial Then GoTo PulaECF

                ' Composite products never go to the printer; only their discount is applied.
                If Not ProdutoComposto Then
                    If (InStr(ComCLS.FrmVenda, "Balcão") <> 0) Or ModoContingencia Then
                        If Not IsNumeric(txtContador_ECF.Text) Then txtContador_ECF.Text = "0"
                        ' VCECF marks the first item of a coupon: both the ECF counter and the
                        ' item count are zero. In the two fiscal modes, the coupon is opened only
                        ' while the list is still empty.
                        Dim VCECF As Boolean = (C_dblCampo(txtContador_ECF.Text) = 0) And C_dblCampo(lblItens.Text) = 0
                        If (VCECF) And ((Config.MODO_SISTEMA <> ModoSistema.MODECFESAT And Config.MODO_SISTEMA <> ModoSistema.ModeloPaf) OrElse (lstProduto Is Nothing) OrElse (lstProduto.Items.Count = 0)) Then

                            ' Asks for consumer data before the first item when configured and no
                            ' CPF is known. It is skipped when web loyalty is active and licensed,
                            ' and also when the CPF is collected at payment under the listed state
                            ' and model conditions.
                            If Config.Config_Pedir_Dados_Consumidor_ECF And String.IsNullOrEmpty(ClienteEcfNfe.CPF) And (Not Config.Config_Fidelidade_FidelidadeWeb Or Not Config.Licenca_FidelidadeWeb) Then
                                If Not (Config.Config_Balcao_Solicitar_CPF_No_Recebimento_Touch And Not (Config.ConfigEstado.ToUpper = "SE") And (InStr(Config.Config_Perifericos_Modelo_ECF, "DARUMA") > 0 Or InStr(Config.Config_Perifericos_Modelo_ECF, "BEMATECH") > 0 Or Config.MODO_SISTEMA = ModoSistema.MODECFESAT Or Config.MODO_SISTEMA = ModoSistema.ModeloPaf)) Then
                                    If lstProduto.Items.Count = 0 Then
                                        TelaProcuraClienteECFNFD(True, False, ModoContingencia, "", "", "", True)
                                    End If
                                End If
                            End If

                            'TESTE PARA MOSTRAR PROCURA DE CLIENTE NO RIO GRANDE DO SUL
                            If (ClienteEcfNfe.CPF = "") And Config.Config_Vendas_RS_Obriga_ID_Consumidor And (InStr(Config.Config_Perifericos_Modelo_ECF, "DARUMA") > 0 Or InStr(Config.Config_Perifericos_Modelo_ECF, "BEMATECH") > 0) And (DateValue(CDate2(Now)) >= DateValue("01/01/2013")) Then
                                TelaProcuraClienteECFNFD(True, False, ModoContingencia, "", "", "", True)
                                If (ClienteEcfNfe.CPF = "") Then
                                    MontaMsgBox("Conforme legislação em vigor (RS), é obrigatório informar o CPF/CPNJ do cliente.", 2, Config.paf_nome)
                                    Exit Function
                                End If
                            End If

                            ' SOLICITAR INFORMAÇÃO DO ECF
                            If (Config.Config_Perifericos_Serie_ECF.Trim = "") Then
                                If (Config.MODO_SISTEMA <> ModoSistema.MODECFESAT And Config.MODO_SISTEMA <> ModoSistema.ModeloPaf) Then
                                    If Not ModoContingencia Then
                                        Do While TelaChecaECF(False, False)
                                            If (Config.Config_Perifericos_Serie_ECF.Trim = "") Then
                                                If MsgBox("Erro ao verificar o ECF, tentar novamente ?", vbYesNo Or vbQuestion Or vbDefaultButton2, Config.paf_nome) <> vbYes Then
                                                    GoTo FalhaECF
                                                End If
                                            Else
                                                Exit Do
                                            End If
                                        Loop
                                    End If
                                End If
                            End If

                            If (Config.MODO_SISTEMA <> ModoSistema.MODECFESAT) And (Config.MODO_SISTEMA <> ModoSistema.ModeloPaf) Then
                                ' In contingency a BNF number must exist or be entered. Once it
                                ' is, ECF_OK is forced False, so items are recorded without
                                ' printing.
                                If ModoContingencia Then
                                    If ComCLS.C_intCampo(ComCLS.NumeroBNF) = 0 Then
                                        If Not TelaNotaFiscalNumero(False, False) Then
                                            Exit Function
                                        Else
                                            ECF_OK = False
                                            frmAlerta()
                                        End If
                                    End If
                                Else
                                    If TipoVenda = "LancamentoManualTouch" Then
                                        If Not TelaNotaFiscalNumero(True, False) Then Exit Function
                                    End If

                                    ' Consumer details go on the coupon only when CpfNoCupomFiscal
                                    ' is set; otherwise empty strings are sent.
                                    Dim CPF As String = IIf(ClienteEcfNfe.CpfNoCupomFiscal = True, ClienteEcfNfe.CPF, "")
                                    Dim nome As String = IIf(ClienteEcfNfe.CpfNoCupomFiscal = True, ClienteEcfNfe.Nome, "")
                                    Dim endereco_numero As String = IIf(ClienteEcfNfe.CpfNoCupomFiscal = True, ClienteEcfNfe.EnderecoNumero, "")
                                    Dim cidade As String = IIf(ClienteEcfNfe.CpfNoCupomFiscal = True, ClienteEcfNfe.Cidade, "")
                                    If UsarECF.CupomAbreECF(Config.Config_Perifericos_Modelo_ECF, CPF, Config.ConfigEstado, Config.Config_Perifericos_Serie_ECF, Config.Config_Perifericos_Checar_Venda_Bruta, nome, endereco_numero, cidade, ComCLS.comTempECF, False, True) Then

                                        ' COO and CCF are read right after opening because
                                        ' PreparaItemECF needs intCOO and intCCF for each item.
                                        If UsarECF.ChecaCOOECF(Config.Config_Perifericos_Modelo_ECF, True, False, True) Then intCOO = Int(UsarECF.RetornoTexto)
                                        If UsarECF.ChecaCCFECF(Config.Config_Perifericos_Modelo_ECF, True, False, True) Then intCCF = Int(UsarECF.RetornoTexto)
                                        ECF_OK = True
                                        frmAlerta()

                                    Else
' Without a BNF number, the item fails. With one, ECF_OK drops to False, unless the error is a
' gross-sale check. MessageBox.Show with only an OK button returns DialogResult.OK, which is not
' 0, so the Else branch runs and the function exits.
FalhaECF:
                                        If TemBNF() Then
                                            ECF_OK = False
                                        Else
                                            VendeItemTouch = False
                                            Exit Function
                                        End If
                                        If UsarECF.RetornoErro = "ERRO VENDA BRUTA" Then
                                            VendeItemTouch = False
                                            Exit Function
                                        End If

                                        If MessageBox.Show(Me, "Problemas com o ECF, não será possível realizar a venda.", Config.paf_aplicativo, MessageBoxButtons.OK, MessageBoxIcon.Error) = 0 Then
                                        Else
                                            VendeItemTouch = False
                                            Exit Function
                                        End If

                                    End If
                                End If
                            End If
                        End If
                    End If

                    ' Items are registered on the printer only for counter sales with a working
                    ' ECF. The unit price follows ValorHappyHour, the discount sent is
                    ' PercDesconto plus RetValorDesconto, and the item number is the coupon
                    ' counter plus one.
                    If ECF_OK And Config.MODO_SISTEMA <> ModoSistema.MODECFESAT And Config.MODO_SISTEMA <> ModoSistema.ModeloPaf Then
                        If InStr(ComCLS.FrmVenda, "Balcão") <> 0 Then

                            'Gravar dados no arquivo para o ECF
                            If Not UsarECF.PreparaItemECF(Config.Config_Perifericos_Modelo_ECF, "", ConfigLoja, CodigoProdutoVenda, Qtde, _
                            IIf(ValorHappyHour > 0, ValorHappyHour, DescontoLinha), C_decCampo(PercDesconto) + C_decCampo(RetValorDesconto), _
                            "", Config.ConfigEstado, Config.Config_Perifericos_Serie_ECF, _
                            True, Config.Config_Perifericos_Checar_Venda_Bruta, Config.Config_Perifericos_Imprimir_Conferencia_Produtos, Config.Config_Vendas_Regime_Especial, ClienteEcfNfe.Nome, ClienteEcfNfe.EnderecoNumero, ComCLS.comTempECF, Config.ConexaoDados, Config.Config_Perifericos_Numero_ECF, Config.Config_Data_Movimento_ECF, Config.CaixaNumero, Config.ConexaoDadosLocal, intCOO, intCCF, Int(txtContador_ECF.Text) + 1, False, True, True, GuidVendaGravar.ToString) Then

                                'vai verificar se é uma aliquota que não existe
                                If (InStr(ComCLS.FrmVenda, "Balcão") <> 0) Then
                                    ' A rate already flagged as missing by the lookup check ends
                                    ' the item here, ahead of any fallback.
                                    If ComCLS.AliquotaNaoProgramada Then
                                        VendeItemTouch = False
                                        Exit Function
                                    End If
                                End If

                                If TemBNF() Then
                                    ECF_OK = False
                                Else
                                    VendeItemTouch = False
                                    Exit Function
                                End If
                                If UsarECF.RetornoErro = "ERRO VENDA BRUTA" Then
                                    VendeItemTouch = False
                                    Exit Function
                                End If


                                If MessageBox.Show(Me, "Problemas com o ECF, não será possível continuar com a venda.", Config.paf_aplicativo, MessageBoxButtons.OK, MessageBoxIcon.Error) = 0 Then
                                Else
                                    VendeItemTouch = False
                                    Exit Function
                                End If

                            Else

                                ' A successful registration sets VendaRegimeEspecial and the
                                ' printer serial; both travel into the movement row and list line
                                ' as the mark of a printed item.
                                VendaRegimeEspecial = True
                                strNumeroECF = Config.Config_Perifericos_Serie_ECF
                            End If
                        End If
                    ElseIf (Config.MODO_SISTEMA <> ModoSistema.MODECFESAT And Config.MODO_SISTEMA <> ModoSistema.ModeloPaf) AndAlso (Not ModoContingencia And InStr(ComCLS.FrmVenda, "Balcão") <> 0) Then
                        VendeItemTouch = False
                        ECF_OK = True
                        Exit Function
                    End If
                End If
            Else
                ' Without a printer or fiscal mode, the fiscal markers are cleared so the row is
                ' stored as not printed.
                VendaRegimeEspecial = False
                ComCLS.EmBranco(strNumeroECF)
            End If
PulaECF:


            ' Recomputes the highest integer counter from list column 3, skipping separator rows
            ' ("----") and rows starting with ">". For example, rows with 1, 2, a ">" line and 3
            ' give 3. It only runs with more than one row, and it only overwrites the box when it
            ' finds a positive value.
            Dim mContador As Integer
            If lstProduto.Items.Count > 1 Then
                mContador = 0
                For mCont As Integer = 0 To lstProduto.Items.Count - 1
                    If lstProduto.Items(mCont).SubItems(0).Text.StartsWith("----") = False AndAlso lstProduto.Items(mCont).SubItems(0).Text.StartsWith(">") = False Then
                        If ComCLS.C_intCampo(GetLstTexto(lstProduto, mCont, 3)) > mContador Then

                            mContador = ComCLS.C_intCampo(GetLstTexto(lstProduto, mCont, 3))
                        End If
                    End If
                Next
                If mContador > 0 Then
                    txtContadorInteiros.Text = mContador.ToString
                End If
            End If

            Dim UltimoItemFrac As Boolean = False
            ' While a fraction is incomplete, the list is walked back from the last row until a
            ' fractional row (column 5) is found. That row's integer counter is reused so the new
            ' fraction joins the same whole item. The walk stops when a row is found, when the
            ' fraction is complete, when the rows run out, or when arzParteFracao is 0.
            If EstoquePeso Then
                'PODE PESAR QUALQUER PRODUTO E NECESSITA DE SEQUENCIA TAMBEM NESSE CASO.
                'AGORA VAI PROPORCIONAR QUE ELE SIGA COM A INTEIRAÇÃO A PARTIR DA FRAÇÃO AONDE PAROU.
                If lstProduto.Items.Count > 0 AndAlso lstProduto.Items(lstProduto.Items.Count - 1).SubItems(0).Text.StartsWith("----") = False Then


                    UltimoItemFrac = UltimoFracionado()
                    'SE NÃO CONSEGUIR DE PRIMEIRA, PEGAR O PRIMEIRO FRACIONADO NO PEDIDO
                    'E PEGAR O CONTADOR INTEIRO DELE PARA CONTINUAR A ADIÇÃO DA FRAÇÃO DESEJADA.
                    Dim I As Integer = 1
                    Do While (UltimoItemFrac = False Or (UltimoItemFrac = True And arzParteFracao < 1)) And ComCLS.CompletouFracao = False And I <= lstProduto.Items.Count And Not arzParteFracao = 0
                        If txtContadorInteiros.Text >= 1 And Not lstProduto.Items(lstProduto.Items.Count - I).SubItems(0).Text.StartsWith("----") And Not lstProduto.Items(lstProduto.Items.Count - I).SubItems(0).Text.StartsWith(">") Then
                            UltimoItemFrac = C_boolCampo(GetLstTexto(lstProduto, lstProduto.Items.Count - I, 5))
                            If UltimoItemFrac Then
                                Dim ContadorAnterior As String = txtContadorInteiros.Text
                                txtContadorInteiros.Text = GetLstTexto(lstProduto, lstProduto.Items.Count - I, 3)
                                Exit Do
                            End If
                        End If
                        I += 1
                    Loop
                End If

            End If

            ' Runs once txtContadorInteiros holds the number this item should follow or share. The
            ' fraction flags decide whether the counter advances.
            ItemContadorUpdate(True, VendaRegimeEspecial,
                               EstoquePeso, UltimoItemFrac,
                               ComCLS.CompletouFracao)

            ' Counter and contingency sales record the logged-in user as seller; table and card
            ' sales take the attendant text from position 11 on.
            Dim FRM_ECF As String
            Dim Vendedor As String
            If InStr(ComCLS.FrmVenda, "Balcão") > 0 Then
                FRM_ECF = "BALCÃO"
                Vendedor = Config.ConfigUsuarioNome

            ElseIf ModoContingencia Then
                FRM_ECF = "ContigenciaTouch"
                Vendedor = Config.ConfigUsuarioNome


            Else
                FRM_ECF = "MESA ABERTA"
                Vendedor = Meio(PbAtendenteNome.Text, 11, PbAtendenteNome.Text.Length)
            End If

            ' With automatic discount control on, neither the item count nor NumeroContadorGlobal
            ' moves here.
            If Not Touch_Controle_Desconto_Automatico Then
                lblItens.Text = C_dblCampo(lblItens.Text) + 1
                NumeroContadorGlobal = txtContadorInteiros.Text
            End If
            Dim ItemContador As String

            ' A replacement line takes the next integer counter and inherits the special flag from
            ' column 10 of the replaced row; other items keep the counter already set.
            If (btnTrocaProduto.Text = "Cancel Troca") Or (VendeComboCheck = True) Then
                txtContadorInteiros.Text = (Convert.ToInt32(txtContadorInteiros.Text) + 1).ToString()
                ItemContador = txtContadorInteiros.Text
                ItemEspecialTroca = CBool2(GetLstTexto(lstProduto, arzLinhaTrocaProduto, 10))
            Else
                ItemContador = txtContadorInteiros.Text
                ItemEspecialTroca = ItemEspecial
            End If
            If PbAtendenteCodigo.Text = "" Then PbAtendenteCodigo.Text = Config.ConfigUsuarioCodigo
            ' Looks for an existing add-on GUID for the given parent code and integer counter on
            ' this table. If one is found, the add-on is grouped under it; if none is found, a new
            ' GUID starts a group. If the query fails, GuidAdicional keeps its previous value.
            If contadorInteiro = "0" Then
                contadorInteiro = txtContadorInteiros.Text
            End If
            If ComCLS.RetornaConsulta(DadosProduto, Config.ConexaoDados, _
                               "Select GuidAdicional from movimentação where mesa =" & crtNumero(txtMesa.Text) & " and  [Código Produto] =" & crtNumero(codigoAdicional.ToString) + " AND [Contador Inteiros] = " + crtNumero(contadorInteiro), False, True) Then

                If DadosProduto.Tables(0).Rows.Count > 0 Then
                    GuidAdicional = DadosProduto.Tables(0).Rows(0)("GuidAdicional").ToString()
                Else
                    GuidAdicional = Guid.NewGuid().ToString()

                End If
            End If


            ' The service charge is worked out on quantity times price; for example, 2 × 10.00
            ' gives the charge on 20.00.
            PercServico = ComCLS.CalcularTaxaServicoItem(CDbl(Qtde) * CDbl(DescontoLinha), VendeProdutoRPS)
            Dim TextoObservacaoHappyHour = ""

            ' A pending happy-hour item takes its discount, group GUID and parent reference from
            ' the pending record instead of the values calculated above.
            If Not IsNothing(produtoHappyHourPendente) Then
                PercDesconto = ComCLS.FormataPreco(produtoHappyHourPendente.DescontoItemHappyHourPendente)
                GuidAdicional = produtoHappyHourPendente.GuidAdicionalItemHappyHourPendente
                TextoObservacaoHappyHour = produtoHappyHourPendente.CodProdutoPrincipalHappyHour
            End If

            ' Writes the movement row. On failure the function returns before anything is added to
            ' the list, so the screen and the table stay in step.
            If ComCLS.VendeProdutoMovimento(Config.ConexaoDados, False, txtMesa.Text, PbAtendenteCodigo.Text, CodigoProdutoVenda, Qtde, DescontoLinha, txtEntregarMesa.Text, FRM_ECF, _
            lblObservacao.Text, Config.ConfigPeriodo, "", "", "", "", Vendedor, Config.TerminalNumero, _
            EstoquePeso, ItemContador, "", EstoqueOriginal, "", VendaRegimeEspecial, strNumeroECF, arzCodigoCliente, "", "", _
            C_decCampo(PercDesconto), False, "", PreparoChapa, "", ConfigLoja, False, arzLojaCliente, ComCLS.UsandoECF, False, Config.Config_Data_Movimento_ECF, True, Config.Config_Cartao_Happy_Hour, Config.Config_Vendas_Cobrar_Servico, ItemEspecialTroca, codigoAdicional, False, ClienteEcfNfe.CPF, ClienteEcfNfe.Nome, GuidAdicional, Nothing, 0, Nothing, TextoObservacaoHappyHour, GuidVendaGravar.ToString, 0D, PercServico, 0, DescontoOffLine, ClienteEcfNfe.CpfNoCupomFiscal, ClienteEcfNfe.PontosFidelidade, Config.ConfigAgenteCodigo) Then
            Else
                Return False
            End If

            ' Consumes the happy-hour entitlement linked to the parent row once the child row has
            ' been stored.
            If Not IsNothing(produtoHappyHourPendente) Then
                claHappyHour.BaixaItemHappyHour(CodigoProdutoVenda, Qtde, "S"c, produtoHappyHourPendente.ContadorUnicoProdutoPrincipalHappyHour, ClasseFuncoesGerais.ContadorUnicoMovimentacao, txtMesa.Text)
            End If

            'Aqui vamos fazer o update na id_fracao (no Item desmembrado de fração)
            Try
                'Testando se é uma fração
                If EstoquePeso And codigoAdicional = 0 Then
                    Dim mSelect As String                                'Declarando String para eventual instrução de select
                    'Montando um select para buscar o "código único" do último item que foi inserido para esta mesa
                    mSelect = "  SELECT max([contador unico]) AS contador FROM [Movimentação] "
                    mSelect &= " WHERE [Mesa]=" & crtNumero(txtMesa.Text.Trim())

                    If Not ComCLS.ProcuraCampos1("contador", Config.ConexaoDados, mSelect, False) Then Throw New Exception 'Se não conseguir processar o select, gera uma exceção

                    If IsNumeric(ComCLS.Retorno1) And ArmazenaID_Fracao = 0 Then
                        ArmazenaID_Fracao = ComCLS.Retorno1
                    End If

                    If IsNumeric(ComCLS.Retorno1) Then 'Se achar o código único a alterar, realiza a alteração
                        mSelect = "  UPDATE [Movimentação] "
                        mSelect &= "  SET [id_fracao] = " & ArmazenaID_Fracao
                        mSelect &= "  WHERE [Mesa] = " & crtNumero(txtMesa.Text.Trim())
                        mSelect &= "    AND [contador unico]= " & crtNumero(ComCLS.Retorno1)

                        If Not (ClasseFuncoesGerais.InserirAtualizaRegistro(Config.ConexaoDados, mSelect, Config.TemWEB)) Then Throw New Exception
                    End If

                End If
            Catch ExErroIdFracao As Exception
                'Caso ocorra uma exceção irá gravar o erro cometido
                ComCLS.cErro.GravaLogErro(ExErroIdFracao, Me, "Erro ao identificar as frações do item vendido", False)
            End Try

            ' The product's subgroup from Estoque, when found, replaces the one selected on
            ' screen; it is stored with the list line.
            Dim subgrupoNCM As String = txtSubgrupoSelect.Text

            SubgrupoOldSQLSelect = "SELECT [SubGrupo] FROM [Estoque] WHERE [Código Produto] = " & crtNumero(CodigoProdutoVenda) & " AND [Loja] = " & crtNumero(ConfigLoja)
            NCMOldTable = ComCLS.GetDataTable(Config.ConexaoDados, SubgrupoOldSQLSelect, True)

            If NCMOldTable.Rows.Count > 0 Then
                subgrupoNCM = NCMOldTable.Rows(0).Item(0).ToString
            End If

            ' Non-composite items recalculate the discount and add the visible row. Composite
            ' items instead reverse the item and counter increments made above and show a brief
            ' confirmation.
            If Not ProdutoComposto Then
                'Cálculo para gravar o preço com desconto diferente do preço real do produto no grid
                DescontoItem = CalculaDescontoItem(Util.Conversoes.Converters.C_decCampo(IIf(ValorHappyHour > 0, ValorHappyHour, DescontoLinha)), PercDesconto, CodigoProduto, Qtde, RetValorDesconto)
                If Not DescontoItem Then
                    MsgBox("Problemas ao calcular o desconto do item!", vbCritical, Config.paf_nome)
                    Exit Function
                Else
                    If itemFidelidade IsNot Nothing Then
                        PercDesconto += itemFidelidade.DescontoItem
                    End If
                End If

                ' Marks the row as a happy-hour child when the product is one on this table.
                ProdutoHappyHourFilho = claHappyHour.VerificaProdutoHappyHourFilho(CodigoProduto, txtMesa.Text, ClasseFuncoesGerais.ConfigLoja)
                If Not TouchListaADD(lstProduto, TextoProduto, Qtde,
                             IIf(ValorHappyHour > 0, ValorHappyHour, DescontoLinha),
                             ItemContador, ImgIndex, txtContador_ECF.Text, EstoquePeso,
                             CodigoProdutoVenda, ECF_Reducao_BC_ICMS, ItemEspecial,
                             False, Adicionais, VendaRegimeEspecial,
                             subgrupoNCM, ValorHappyHour, ProdutoComposto, RetValorDesconto, PercDesconto, ProdutoHappyHourFilho) Then
                    Return False
                End If

                ComeçouPedido = True
                arzCancelouUltimo = False
                Touch_Pode_Cancelar_Desconto = False
            Else

                Touch_Pode_Cancelar_Desconto = True

                ' Undoes the +1 made to lblItens and the counter above, so a discount-only
                ' composite leaves no item behind.
                lblItens.Text = C_dblCampo(lblItens.Text) - 1
                txtContadorInteiros.Text = (Convert.ToInt32(txtContadorInteiros.Text) - 1).ToString()
                NumeroContadorGlobal = txtContadorInteiros.Text
                AntesDaFracao = lblRespostaTEF.Text
                lblRespostaTEF.Visible = True
                lblRespostaTEF.Text = "Desconto aplicado com Sucesso !"
                FrmEvento()
                ' Keeps the confirmation visible for 800 milliseconds before the previous label
                ' text is restored.
                Sleep(800)
                lblRespostaTEF.Text = AntesDaFracao
                lblRespostaTEF.Visible = False
            End If

            If (InStr(ComCLS.FrmVenda, "Balcão") = 0) And (InStr(ComCLS.FrmVenda, "Contingência") = 0) Then
                'RECEBE UMA STRING, CONVERTE PARA DECIMAL E COMPARA SE ELA ARREDONDADA PARA INTEIRO É IGUAL.
                Dim DividiuRecebeuInt As Boolean = ComCLS.C_decCampo(Qtde) = CInt(ComCLS.C_decCampo(Qtde))
                If ItemHappyHour And Not EstoquePeso And DividiuRecebeuInt Then 'Verifica se é happy hour propriamente
                    ' The newest non-cancelled row of this product on the table is taken as the
                    ' parent row for the add-ons.
                    Dim SelectmobileHappyHour As String = "SELECT TOP 1 [Contador Unico] FROM [Movimentação] WHERE Mesa = " & crtNumero(txtMesa.Text) & " AND [Código Produto] = " & crtNumero(CodigoProdutoVenda) & " AND ISNULL([ItemCancelado],0) = 0 ORDER BY [Data/Hora] DESC"
                    If Not ComCLS.ProcuraCampos1("Contador Unico", Config.ConexaoDados, SelectmobileHappyHour, False) Then Return False
                    Dim CodUnicoItemInsert As Long = IIf(String.IsNullOrWhiteSpace(ComCLS.Retorno1), (0), C_dblCampo(ComCLS.Retorno1))
                    Dim ListaAdicionaisComDesconto As New List(Of ProdutoHappyHour)
                    Dim TodosOsProdutosNaoCalculados As List(Of ProdutoHappyHour) = New List(Of ProdutoHappyHour)
                    ' Loads the product's happy-hour rules and keeps only those JaFoiCalculado
                    ' accepts for the current day and time.
                    TodosOsProdutosNaoCalculados = claHappyHour.CarregaProdutosECondicoes(C_dblCampo(CodigoProdutoVenda), Convert.ToInt32(ClasseFuncoesGerais.ConfigLoja), Nothing)
                    ListaAdicionaisComDesconto = (From produto In TodosOsProdutosNaoCalculados.Where(New Func(Of ProdutoHappyHour, Boolean)(AddressOf JaFoiCalculado))
                                   Select produto).ToList()
                    If ListaAdicionaisComDesconto.Count > 0 Then

                        'IREMOS JOGAR NO PEDIDO TANTO ITENS ADICIONAIS QUANTO ITENS COM CONDIÇÃO DEFINIDOS.
                        'SE EXISTIR REGRA DE HAPPY HOUR, ANTES DE INSERIR ELES DEVERÃO SER RODADOS COM O
                        'CALCULADOR PARA MONTAR A QUANTIDADE CORRETA DE ADICIONAIS A SEREM ARMAZENADOS

                        'Inserção de itens adicionais com desconto
                        Dim InseriuHappyHour As Boolean = claHappyHour.InsereItensHappyHour(ListaAdicionaisComDesconto, CodUnicoItemInsert, Qtde, txtMesa.Text)
                        ' Rules marked to be applied on the next order are left alone; the others
                        ' are sold now as discounted add-ons.
                        If ListaAdicionaisComDesconto.FindAll(Function(f) f.LancarProximoPedido = False).Count > 0 Then 'Se tiver itens sem condições
                            Dim ProdutoSemCondicaoHappyHourCalcula As New ProdutoHappyHour()
                            For Each ProdutoSemCondicaoHappyHourCalcula In ListaAdicionaisComDesconto
                                If Not ProdutoSemCondicaoHappyHourCalcula.LancarProximoPedido Then
                                    ' The five answers are read by position, so Retorno3 (Unidade)
                                    ' lands in LojaProdutoHappyHour and the last two swap their
                                    ' named columns.
                                    Dim s As String = "SELECT [Preço Venda], [Estoque OnLine], [Unidade], [Quantidade Minima Adicionais], [Desconto Automatico] FROM [Estoque] WHERE [Código Produto] = {0} AND LOJA = {1}"

                                    If Not ComCLS.CampoOptional(Config.ConexaoDados, String.Format(s, ProdutoSemCondicaoHappyHourCalcula.CodProdutoHappyHour.ToString(), ClasseFuncoesGerais.ConfigLoja), False, False, "Preço Venda", "Estoque OnLine", "Unidade", "Quantidade Minima Adicionais", "Desconto Automatico") Then Return False

                                    Dim PrecoVenda As Decimal = IIf(String.IsNullOrWhiteSpace(ComCLS.Retorno1), (0), Convert.ToDecimal(ComCLS.Retorno1))
                                    Dim EstoqueOnlinePedido As Boolean = IIf(String.IsNullOrWhiteSpace(ComCLS.Retorno2), (0), Convert.ToBoolean(ComCLS.Retorno2))

                                    Dim LojaProdutoHappyHour As String = ComCLS.Retorno3
                                    Dim DescontoAutomatico As String = ComCLS.Retorno4
                                    Dim QuantidadeMinAdicional As String = ComCLS.Retorno5

                                    Dim ValorDesconto As Decimal = 0
                                    ' A percentage rule on a 20.00 price at 25 gives 5.00, while a
                                    ' fixed rule uses its own value. When the discount equals the
                                    ' full price, it is cut by 0.01, so an 8.00 item with 8.00 off
                                    ' keeps a discount of 7.99.
                                    If ProdutoSemCondicaoHappyHourCalcula.PrecoDesconto > 0 And ProdutoSemCondicaoHappyHourCalcula.DescontoEmPercentual Then
                                        ValorDesconto = ComCLS.FormataCasasDecimais((PrecoVenda * (ProdutoSemCondicaoHappyHourCalcula.PrecoDesconto / 100)), 2)
                                    ElseIf ProdutoSemCondicaoHappyHourCalcula.PrecoDesconto > 0 And Not ProdutoSemCondicaoHappyHourCalcula.DescontoEmPercentual Then
                                        ValorDesconto = ComCLS.FormataCasasDecimais((ProdutoSemCondicaoHappyHourCalcula.PrecoDesconto), 2)
                                    Else
                                        ValorDesconto = 0
                                    End If
                                    If ValorDesconto = PrecoVenda Then
                                        ValorDesconto = ValorDesconto - 0.01
                                    End If
                                    ' Each add-on goes through the same online stock check as the
                                    ' main item, using the main item's quantity.
                                    If Not EstoqueOnlinePedido Or Not Config.Config_Vendas_Baixar_Estoque_OnLine Then
                                        EstoqueOnlinePedido = False
                                    ElseIf Not ComCLS.VerificaBaixaEstoque(Config.ConexaoDados, True, CStr(ProdutoSemCondicaoHappyHourCalcula.CodProdutoHappyHour), Qtde, Config.TerminalNumero, String.Empty, ConfigLoja, False, False, Config.ConfigDataCaixa, True, False, False, False, False, True) Then
                                        Return False
                                    End If
                                    Dim SqlCnt As String
                                    'Cria a instrução de SELECT
                                    SqlCnt = "SELECT isnull(MAX([contador inteiros]),0)+1 AS proximo FROM [Movimentação] WHERE [Mesa]=" & crtNumero(txtMesa.Text)
                                    If ComCLS.ProcuraCampos1("proximo", Config.ConexaoDados, SqlCnt, False) Then ItemContador = ComCLS.Retorno1
                                    txtContadorInteiros.Text = (Convert.ToInt32(txtContadorInteiros.Text) + 1).ToString()

                                    lblItens.Text = C_dblCampo(lblItens.Text) + 1
                                    NumeroContadorGlobal = CDbl(NumeroContadorGlobal) + 1

                                    lblObservacao.Text = FRM_Especial.ObservacaoProduto

                                    Dim VlrDesconto As Decimal = PrecoVenda - ValorDesconto
                                    descontoAcumulado += ValorDesconto
                                    ' Add-ons are stored at full price with the discount passed
                                    ' separately, and the parent product code goes in the
                                    ' observation field.
                                    If Not ComCLS.VendeProdutoMovimento(Config.ConexaoDados, False, txtMesa.Text, PbAtendenteCodigo.Text, ProdutoSemCondicaoHappyHourCalcula.CodProdutoHappyHour, Qtde, PrecoVenda.ToString, txtEntregarMesa.Text, FRM_ECF, _
                                        lblObservacao.Text, Config.ConfigPeriodo, "", "", "", "", Vendedor, Config.TerminalNumero, _
                                        EstoquePeso, ItemContador, "", EstoqueOriginal, "", VendaRegimeEspecial, strNumeroECF, arzCodigoCliente, "", "", _
                                        ValorDesconto.ToString, False, "", PreparoChapa, "", ConfigLoja, False, arzLojaCliente, ComCLS.UsandoECF, False, Config.Config_Data_Movimento_ECF, True, Config.Config_Cartao_Happy_Hour, Config.Config_Vendas_Cobrar_Servico, ItemEspecialTroca, codigoAdicional, False, ClienteEcfNfe.CPF, ClienteEcfNfe.Nome, GuidAdicional, "0", 0, txtMesa.Text, ProdutoSemCondicaoHappyHourCalcula.CodProdutoPai.ToString(), GuidVendaGravar.ToString, 0D, 0D, 0, False, False, False, Nothing) Then
                                        Return False
                                    End If

                                    ' Consumes the entitlement against the parent row found above.
                                    claHappyHour.BaixaItemHappyHour(ProdutoSemCondicaoHappyHourCalcula.CodProdutoHappyHour, Qtde, "S"c, CInt(CodUnicoItemInsert), ClasseFuncoesGerais.ContadorUnicoMovimentacao, txtMesa.Text)

                                    ProdutoHappyHourFilho = claHappyHour.VerificaProdutoHappyHourFilho(ProdutoSemCondicaoHappyHourCalcula.CodProdutoHappyHour, txtMesa.Text, ProdutoSemCondicaoHappyHourCalcula.CodLoja)
                                    Dim ItemAdicinadoOk = TouchListaADD(lstProduto, ProdutoSemCondicaoHappyHourCalcula.NomeProduto, Qtde, PrecoVenda.ToString, ItemContador, ImgIndex, txtContador_ECF.Text,
EstoquePeso, ProdutoSemCondicaoHappyHourCalcula.CodProdutoHappyHour, LojaProdutoHappyHour,
ItemEspecial, False, DescontoAutomatico, VendaRegimeEspecial, subgrupoNCM, PrecoVenda.ToString,
QuantidadeMinAdicional, 0, ValorDesconto.ToString, ProdutoHappyHourFilho)
                                End If
                            Next
                        End If


                    End If


                End If
            End If

            If (btnTrocaProduto.Text = "Cancel Troca") Or (VendeComboCheck = True) Then
                ' In an exchange or combo, the observation and condiments of the replaced line are
                ' copied onto the new one.
                If Not ProdutoCondimentoUpdate(txtMesa.Text, ItemContador, PE_ECF, CodigoProdutoVenda, True) Then
                    Return False
                End If
            End If

            ' Exchange mode ends here whether or not the item was a replacement.
            CalculaDescontoCombo(comboDesconto, lstProduto, contadorDescontoTelaDeDesconto, valorDescontoTelaDeDesconto, contadorDescontoProdutoCombo, valorDescontoProdutoCombo, lblDesconto, txtDesconto, CDec(txtTotal.Text), GuidVendaGravar)
            btnTrocaProduto.Text = "Troca Item"
            arzLinhaTrocaProduto = -1

            If EstoquePeso Then
                ' Fractions build up arzParteFracao, and the last price becomes the one to beat.
                ' Halves give 0.5 + 0.5 = 1.0, and thirds give 0.333 × 3 = 0.999; both pass the
                ' 0.99 test, so the whole item counts as complete.
                arzParteFracao += C_dblCampo(Qtde)
                arzMaiorPreco = DescontoLinha
                EscondeBotaoQTDE()
            End If

            completouFracaoLogico = False
            ComCLS.CompletouFracao = False
            If arzParteFracao > 0.99 Then
                ComCLS.CompletouFracao = True
                completouFracaoLogico = True
            End If
            If (InStr(ComCLS.FrmVenda, "Balcão") = 0) And (InStr(ComCLS.FrmVenda, "Contingência") = 0) Then
                ' A failed total recalculation on table or card sales cancels everything pending
                ' rather than leaving totals out of step.
                If Not PropertyCalculaNumero(txtMesa.Text, txtSubtotal, txtServico, txtDesconto, txtTotal, txtContadorInteiros, ComCLS.FrmVenda, txtTaxaEntrega, 0, comboDesconto.Resumo.ValorCombos, valorDescontoTelaDeDesconto, contadorDescontoTelaDeDesconto, False, ComCLS.DescontoTrocaFidelidade) Then
                    CancelaTudo(False, False)
                    Exit Function
                Else
                End If

            End If
            If Config.Config_Vendas_Cobrar_Fracoes_Pelo_Preco_Maior Or (Not (InStr(ComCLS.FrmVenda, "Balcão") = 0) Or Not (InStr(ComCLS.FrmVenda, "Contingência") = 0)) Then

                If (Not (InStr(ComCLS.FrmVenda, "Balcão") = 0) Or Not (InStr(ComCLS.FrmVenda, "Contingência") = 0)) Then 'Balcão
                    ' On counter screens, the discount box is rebuilt from the loyalty swap, the
                    ' combo total and the discount entered on the discount screen.
                    txtDesconto.Text = FormataPreco(ComCLS.DescontoTrocaFidelidade + comboDesconto.Resumo.ValorCombos + valorDescontoTelaDeDesconto)
                End If

                If Not PropertyCalcula() Then
                    CancelaTudo(False, False)
                    Exit Function
                End If

            End If

            SugereQtde(EstoquePeso)

            FrmEvento()

            EmBranco(btnProduto)
            btnCodigoApaga.Text = "Código"

            ' Retorno20 enables the add-on picker. It is skipped outside promotions, for every
            ' item but the last of a batch, and for cascading add-ons on non-special items.
            If ProdutoIsentoOk Then
                If Not ComPromo() Then GoTo chega

                'fazer com que o complemento abra apenas uma vez
                If Not ItemLast Then GoTo chega

                'quando promocional não abre condimento aqui
                If AdicionalCascata And ItemEspecial = False Then
                    GoTo chega
                End If

                FrmEvento()
                EscolheComplemento(True, NaoVenderAdicional, CodigoProduto, DescricaoProduto, EstoquePeso, Qtde, txtContadorInteiros.Text)

                ' After the picker, a completed fraction resets the quantity to 1 and recalculates
                ' table or card totals again.
                If completouFracaoLogico Then
                    lblQtde.Text = 1
                End If
                FrmEvento()
                If completouFracaoLogico Then

                    If InStr(ComCLS.FrmVenda, "Balcão") = 0 Then
                        If (InStr(ComCLS.FrmVenda, "Contingência") = 0) Then
                            If Not PropertyCalculaNumero(txtMesa.Text, txtSubtotal, txtServico, txtDesconto, txtTotal, txtContadorInteiros, ComCLS.FrmVenda, txtTaxaEntrega, 0, comboDesconto.Resumo.ValorCombos, valorDescontoTelaDeDesconto, contadorDescontoTelaDeDesconto, False, ComCLS.DescontoTrocaFidelidade) Then
                                CancelaTudo(False, False)   'Apaga o item inserido caso a mesa exista
                                Exit Function
                            Else
                                If Config.Config_Vendas_Cobrar_Fracoes_Pelo_Preco_Maior Or (Not (InStr(ComCLS.FrmVenda, "Balcão") = 0) Or Not (InStr(ComCLS.FrmVenda, "Contingência") = 0)) Then
                                    If Not PropertyCalcula() Then
                                        CancelaTudo(False, False)
                                        Exit Function
                                    End If
                                End If
                            End If
                        End If

                    End If
                End If
            End If
' A completed fraction on a non-special item is closed under its integer counter, and the next
' quantity starts at 1.
chega:
            If completouFracaoLogico And ItemEspecial = False Then
                FinalizaFracao(ComCLS.C_intCampo(ItemContador))
                EstoquePeso = False
                lblQtde.Text = "1"
            End If

            ' Special items keep itemCondimento for the items that follow; any other item clears
            ' it.
            If Not ItemEspecial Then
                itemCondimento = String.Empty
            End If
            CorrigeDesconto()
            VendeItemTouch = True
        Catch EX As Exception
            ' Errors are logged with the type of the control that started the sale, and the result
            ' stays False.
            ComCLS.cErro.GravaLogErro(EX, Me, "Controle:" & Controle.GetType().Name, True)
        Finally
            Me.Focus()
            If Not ItemEspecial Then
                btnRecebimento.Enabled = True
            End If
            ' Runs on every exit, together with the refocus, so the fiscal menu reflects whatever
            ' state the sale ended in.
            BloqueiaMenuFiscal()
        End Try
    End Function


    ''' <summary>
    ''' A happy-hour rule counts only on a weekday its flags allow and between its start and end
    ''' date and time.
    ''' </summary>
    Private Function JaFoiCalculado(ByVal produto As ProdutoHappyHour) As Boolean
        ' Both date and time limits are inclusive. A rule whose DiaDaSemana is Sunday passes only
        ' when its Domingo flag is set; for example, a Wednesday rule passes on a Wednesday when
        ' the current moment lies within its start and end.
        Return produto.DiaDaSemana = Now.DayOfWeek AndAlso (Now.DayOfWeek <> DayOfWeek.Sunday OrElse produto.Domingo) AndAlso Now >= produto.DataInicioCheia AndAlso Now <= produto.DataTerminoCheia
    End Function
End Class
