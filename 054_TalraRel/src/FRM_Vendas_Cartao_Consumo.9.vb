' Sells one product onto an open table or card tab and records it in the [Movimentação] table.
' VendeItemProduto loads the product's register row and checks price, tax rate, fractional
' quantity, age, credit limit or prepaid balance and online stock. It can also register the item
' on the fiscal printer, then writes the movement row and refreshes the item list and totals.
' Form-level Armazena* fields carry the code, quantity, price and fraction flags into the method,
' and it overwrites some of them for pending happy-hour items, loyalty items and add-ons. When the
' product is a happy-hour main product sold in whole units, each qualifying bonus product is
' written as a discounted row linked to the main row.
Imports System.IO
Imports DevExpress.XtraEditors
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports DraveDexEcfFun
Imports ClassesDraveDex.Configuracoes
Imports ClassesDraveDex.ClasseFuncoesGerais
Imports CalendarioDraveDex
Imports Stimulsoft.Report
Imports System.Drawing.Imaging
Imports ClassesDraveDex.OperacaoMesa
Imports Vintasoft.Twain
Imports MenuPAF.Util

Partial Public Class FRM_Vendas_Cartao_Consumo
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Vende Item No Produto"
    ''' <summary>
    ''' Returns True when the item was recorded, and also in a few paths where a special item is
    ''' rejected by the limit or balance checks. Every Exit Function returns the Boolean default,
    ''' False. Errors go to a message box when mensagemErro arrives empty; when the caller passes a
    ''' non-empty mensagemErro, messages are written into it instead and no box is shown.
    ''' </summary>
    Public Function VendeItemProduto(Optional ByVal Apaga As Boolean = True, Optional ByVal ItemLast As Boolean = True, Optional ByVal ItemEspecial As Boolean = False, Optional ByVal CodigoAdicional As Int32 = 0, Optional ByVal QuantidadeAdicional As String = "", Optional ByVal itemFidelidade As ItensFidelidadeOferta = Nothing, Optional ByRef mensagemErro As String = "", Optional ByVal iniciouFracao As Boolean = False, Optional ByVal produtoHappyHourPendente As ProdutoHappyHourPendente = Nothing) As Boolean
        Dim usar_Cobrar_Servico As Boolean
        Dim coluna_Imposto As String
        Dim coluna_Tributo As String
        Dim coluna_Funcao_Azul As Boolean
        Dim coluna_Quantidade_Estoque As String
        Dim coluna_Produto_Composto As Boolean
        Dim coluna_Processado As Boolean
        Dim coluna_Estoque_OnLine As Boolean
        Dim coluna_Impressora As String
        Dim coluna_Menor_Idade As Boolean
        Dim coluna_Exibe_Adicional As Boolean
        Dim coluna_Exibe_Adicional_Cascata As Boolean
        Dim coluna_Nao_Vender_Adicional As Boolean
        Dim coluna_Apresenta_Happy_Hour As Boolean
        Dim coluna_CST_CSOSN_Venda As String
        Dim coluna_STATUS As String
        Dim coluna_Taxa_Servico_Item As Decimal
        Dim mensagemEntregarMesa As String
        Dim descontoNecessario As Decimal
        Dim codigoProdutoHappyHour As Boolean
        Dim BaixaHappyHour As Boolean
        Dim quantidadeInteira As Boolean
        Dim proximaSequenciaItem As Int32
        Dim guidAdicionalItemVenda As String
        Dim dsTemp As DataSet
        Dim vendeItemPromocional As Boolean
        Dim comandoHappyHour As String
        Dim listaProdutosHappyHourBaixa As List(Of ClassesDraveDex.ProdutoHappyHour)
        Dim listaProdutosHappyHour As List(Of ClassesDraveDex.ProdutoHappyHour)
        Dim idRegraHappyHour As Nullable(Of Long)
        Dim produtoHappyHour As ClassesDraveDex.ProdutoHappyHour
        Dim estoqueOnLineHappyHour As Boolean
        Dim descontoItemHappyHour As Decimal
        Dim comandoDadosHappyHour As String
        Dim precoDescontoVendaCalculado As Decimal
        Dim precoDescontoVenda As Decimal
        Dim precoVenda As Decimal
        Try
            ' BaixaHappyHour is passed to VendeProdutoMovimento as a flag; only a loyalty item
            ' sets it to True.
            BaixaHappyHour = False

            ' The overrides run in this order, so a loyalty item wins over an add-on quantity,
            ' which wins over a pending happy-hour item.
            If IsNothing(produtoHappyHourPendente) = False Then
                ArmazenaCodigo = produtoHappyHourPendente.CodigoProduto
                ArmazenaQuantidade = produtoHappyHourPendente.Quantidade
            End If

            ' For an Int32, Nothing is 0, and a String compared with Nothing matches an empty
            ' string, so this applies only with a non-zero add-on code and a non-empty quantity.
            If (CodigoAdicional <> Nothing And QuantidadeAdicional <> Nothing) Then
                ArmazenaQuantidade = QuantidadeAdicional
            End If

            ' A loyalty item is always sold as a single unit, and its extra discount is added
            ' after the normal discount is calculated.
            If Not itemFidelidade Is Nothing Then
                ArmazenaCodigo = itemFidelidade.CodigoProduto
                ArmazenaQuantidade = "1"
                BaixaHappyHour = True
            End If

            'Verificando o preço de acordo com os preços dos produtos
            If ComCLS.CampoOptional(ConexaoFuncoesDados, "Execute Produto_Seleciona_Dados " & Formata_Numerico_Dados(ArmazenaCodigo) & "," & Formata_Numerico_Dados(ConfigLoja), False, False, "Imposto", "Tributo", "Cobrar Serviço", "Cobrar Consumação", "Quantidade Estoque", "Produto Composto", "Processado", _
                                                                                  "Estoque OnLine", "Local Impressão", "Menor de Idade", "Nome Produto", "Pesável", "Quantidade Venda", "Créditos", "Preço Venda", "Permitir Venda Fracionada", "Subgrupo", "Exige Observação", "Exibe Adicional", _
                                                                            "Exibe Adicional em Cascata", "Nao Vender Adicional", "ExibirComoHappyHour", "CST_CSOSN_Venda") = False Then
                ' If the product row cannot be read, the quantity input is cleared and the
                ' function returns False with no message.
                FrmClearQTDE()
                Exit Function
            End If

            ' Service is charged on the item only when the store setting and the product's own
            ' "Cobrar Serviço" column are both true.
            If Config_Vendas_Cobrar_Servico = False Then
                usar_Cobrar_Servico = False
            Else
                usar_Cobrar_Servico = CBool2(ComCLS.Retorno3)
            End If

            ' CampoOptional fills Retorno1 onward in the order the columns were requested:
            ' Retorno4 is "Cobrar Consumação", Retorno14 ("Créditos") is not read, and Retorno15
            ' ("Preço Venda") is passed straight to the price calculation below.
            coluna_Imposto = ComCLS.Retorno1
            coluna_Tributo = ComCLS.Retorno2
            coluna_Funcao_Azul = CBool2(ComCLS.Retorno4)
            coluna_Quantidade_Estoque = ComCLS.Retorno5
            coluna_Produto_Composto = CBool2(ComCLS.Retorno6)
            coluna_Processado = CBool2(ComCLS.Retorno7)
            coluna_Estoque_OnLine = CBool2(ComCLS.Retorno8)
            coluna_Impressora = ComCLS.Retorno9
            coluna_Menor_Idade = CBool2(ComCLS.Retorno10)
            ArmazenaProduto = ComCLS.Retorno11
            ArmazenaPesavel = ComCLS.Retorno12
            ArmazenaQtdeMaxima = ComCLS.Retorno13
            ArmazenaPermitirVendaFracionada = ComCLS.Retorno16
            ArmazenaSubgrupo = ComCLS.Retorno17

            ArmazenaExigeObservacao = CBool2(ComCLS.Retorno18)

            coluna_Exibe_Adicional = CBool(ComCLS.Retorno19)
            coluna_Exibe_Adicional_Cascata = CBool(ComCLS.Retorno20)
            coluna_Nao_Vender_Adicional = CBool(ComCLS.Retorno21)

            ' A blank ExibirComoHappyHour value counts as False. The flag is forced off when the
            ' item comes through a pending happy-hour sale, so such products can only be sold
            ' through that path.
            coluna_Apresenta_Happy_Hour = CBool(IIf(Convert.ToBoolean(ComCLS.Retorno22 = String.Empty), False, ComCLS.Retorno22) And IsNothing(produtoHappyHourPendente))

            'Se o item estiver marcado como ExibirComoHappyHour será vendido apenas se for pelo HappyHour
            codigoProdutoHappyHour = (ClassesDraveDex.claHappyHour.VerificaProdutoHappyHour(C_dblCampo(ArmazenaCodigo), 0, 0)) And (IsNothing(produtoHappyHourPendente))

            coluna_CST_CSOSN_Venda = ComCLS.Retorno23

            ' Rejects direct sale of a product that is flagged to be sold only together with a
            ' happy-hour main product.
            If coluna_Apresenta_Happy_Hour Then
                If String.IsNullOrEmpty(mensagemErro) Then
                    KeyBloqueado(False)
                    MsgBox("Este produto só pode ser vendido associado ao produto Happy Hour!", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, ClassesDraveDex.Configuracoes.Config.paf_nome)
                Else
                    mensagemErro = "Este produto só pode ser vendido associado ao produto Happy Hour!"
                End If
                Return False
            End If

            ' Verifica se já passou o horário do produto
            If ArmazenaUmTerco = False Then
                ' The promotional price check runs only for whole items. For a fraction sale,
                ' ArmazenaPreco keeps the value already set by the fraction flow.
                If ComCLS.VendaCalculoDesconto(ClassesDraveDex.Configuracoes.Config.ConexaoDados, ArmazenaCodigo, ComCLS.Retorno15, ConfigLoja, ComPromo(), ArmazenaPreco) = False Then
                    If String.IsNullOrEmpty(mensagemErro) Then
                        KeyBloqueado(False)
                        MsgBox("O produto só pode ser vendido em seu horário promocional !", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, ClassesDraveDex.Configuracoes.Config.paf_nome)
                    Else
                        mensagemErro = "O produto só pode ser vendido em seu horário promocional !"
                    End If
                    Exit Function
                End If
            End If

            ' An empty ArmazenaPreco after the price step is treated as a calculation failure
            ' rather than a zero price.
            If Trim(ArmazenaPreco) = "" Then
                If String.IsNullOrEmpty(mensagemErro) Then
                    KeyBloqueado(False)
                    MsgBox("Ocorreu um erro no calculo do preço do produto !", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, ClassesDraveDex.Configuracoes.Config.paf_nome)
                Else
                    mensagemErro = "Ocorreu um erro no calculo do preço do produto !"
                End If
                Exit Function
            End If

            'Se o preço de venda não estiver cadastrado então mostrar mensagem e não vender o produto.
            If CSng(ArmazenaPreco) = 0 Then
                If String.IsNullOrEmpty(mensagemErro) Then
                    KeyBloqueado(False)
                    MsgBox("Produto sem preço de venda !" & vbCrLf & vbCrLf & "Precifique o produto no cadastro.", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, ClassesDraveDex.Configuracoes.Config.paf_nome)
                Else
                    mensagemErro = "Produto sem preço de venda !" & vbCrLf & vbCrLf & "Precifique o produto no cadastro."
                End If

                Exit Function
            End If

            ' CalculaDescontoItem produces descontoNecessario from the unit price, code and
            ' quantity. A loyalty discount is added to that amount afterwards.
            If CalculaDescontoItem(Util.Conversoes.Converters.C_decCampo(ArmazenaPreco), descontoNecessario, ArmazenaCodigo, ArmazenaQuantidade, "") = False Then
                If String.IsNullOrEmpty(mensagemErro) Then
                    KeyBloqueado(False)
                    MsgBox("Problemas ao calcular o desconto do item!", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, ClassesDraveDex.Configuracoes.Config.paf_nome)
                Else
                    mensagemErro = "Problemas ao calcular o desconto do item!"
                End If
                Return False
            End If

            If Not itemFidelidade Is Nothing Then
                descontoNecessario += itemFidelidade.DescontoItem
            End If

            Dim pedido_aberto As Boolean = False
            ' The open-order flag comes from the local config file, section PED, key Chave. Any
            ' value other than "1", including a missing key with its default "0", counts as
            ' closed.
            pedido_aberto = Util.ConfigFile.Ler("PED", "Chave", "0", Util.ConfigFile.file) = "1"

            'Verifica se a aliquota não esta zerada
            'caso esteja de acordo com os parametros esta venda não é possivel
            If pedido_aberto = False And coluna_Tributo = "T" And C_dblCampo(coluna_Imposto) = 0 And InStr(ClassesDraveDex.Configuracoes.Config.Config_Perifericos_Modelo_ECF, "BEMATECH") = 0 And coluna_CST_CSOSN_Venda <> "102" Then
                If String.IsNullOrEmpty(mensagemErro) Then
                    KeyBloqueado(False)
                    MsgBox("O produto código " & ArmazenaCodigo & " (" & ArmazenaProduto.Trim() & ") está cadastrado com tributado porém com aliquota 0, " & vbCrLf & "Por favor corrija o cadastro desse produto informando a aliquota conforme sua tributação.", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, ClassesDraveDex.Configuracoes.Config.paf_nome)
                Else
                    mensagemErro = "O produto código " & ArmazenaCodigo & " (" & ArmazenaProduto.Trim() & ") está cadastrado com tributado porém com aliquota 0, " & vbCrLf & "Por favor corrija o cadastro desse produto informando a aliquota conforme sua tributação."
                End If
                Exit Function
            ElseIf ArmazenaPermitirVendaFracionada = False And ArmazenaPesavel = False Then
                If ComCLS.VerificaVendaFracionada(ArmazenaQuantidade) = False Then
                    FrmClearQTDE()
                    If String.IsNullOrEmpty(mensagemErro) Then
                        KeyBloqueado(False)
                        MsgBox("O produto código " & ArmazenaCodigo & " (" & ArmazenaProduto.Trim() & ") não permite quantidade fracionada !", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, ClassesDraveDex.Configuracoes.Config.paf_nome)
                    Else
                        mensagemErro = "O produto código " & ArmazenaCodigo & " (" & ArmazenaProduto.Trim() & ") não permite quantidade fracionada !"
                    End If
                    MudaStatusDigitacao(lblOperacoes, txtInputDado, "Quantidade", 6, "", False)
                    Exit Function
                End If
            End If

            ' The age restriction applies only to card sales with portaria registration and minor
            ' control enabled, and only when the current card belongs to a minor. In that case a
            ' product whose "Menor de Idade" column is False is refused.
            If ComCLS.FrmVenda = "Cartão" And Config_Cartao_Cadastro_Portaria Then
                If Config_Cartao_Controle_Menor_Idade Then
                    If ArzFuncaoMenorIdade Then
                        If coluna_Menor_Idade = False Then
                            FrmClearQTDE()
                            If String.IsNullOrEmpty(mensagemErro) Then
                                KeyBloqueado(False)
                                MsgBox("A venda deste produto não é permitido para menor de idade !", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, ClassesDraveDex.Configuracoes.Config.paf_nome)
                            Else
                                mensagemErro = "A venda deste produto não é permitido para menor de idade !"
                            End If
                            Exit Function
                        End If
                    End If
                End If
            End If

            ' The credit limit is checked for non-prepaid cards, for whole items or for the first
            ' step of a fraction. For a whole item the value is price times quantity, so 12.50 × 2
            ' is checked as 25.00; for a fraction only the price is used.
            If Config_Cartao_Limite Then
                If ArmazenaFuncaoPrePago = False Then
                    If ArmazenaUmTerco = False Or iniciouFracao = True Then
                        Dim valor_Produto As String
                        valor_Produto = IIf(ArmazenaUmTerco, CDbl2(ArmazenaPreco), CDbl2(ArmazenaPreco) * CDbl2(ArmazenaQuantidade))
                        ' When the limit is insufficient, a special item still returns True with
                        ' nothing recorded, while any other item returns False.
                        If ComCLS.ConsultaLimiteDisponivel(txtMesa.Text, valor_Produto, ArmazenaFuncaoLimite, True, Config_Vendas_Cobrar_Fracoes_Pelo_Preco_Maior) = False Then 'Se o limite não tiver disponivel
                            FrmClearQTDE()
                            If ItemEspecial = True Then
                                Return True
                            Else
                                Exit Function
                            End If
                        End If
                    End If
                End If
            End If

            ' The prepaid balance check mirrors the limit check, using the same value rule plus
            ' the service settings so the charge includes service where it applies.
            If ComCLS.FrmVenda = "Cartão" And Config_Cartao_Pre_Pago Then  ' verifica saldo caso cartão seja Pré Pago.
                If ArmazenaFuncaoPrePago = True Then
                    If ArmazenaUmTerco = False Or iniciouFracao = True Then
                        Dim valor_Produto As String
                        valor_Produto = IIf(ArmazenaUmTerco, CDbl2(ArmazenaPreco), CDbl2(ArmazenaPreco) * CDbl2(ArmazenaQuantidade))
                        If ComCLS.ConsultaSaldoDisponivel(txtMesa.Text, valor_Produto, ArmazenaCodigoCliente, ArmazenaLojaCliente, True, usar_Cobrar_Servico, False, Config_Vendas_Cobrar_Fracoes_Pelo_Preco_Maior,
                                                          Config_Vendas_Valor_Servico, Config_Vendas_Cobrar_Servico) = False Then
                            FrmClearQTDE()
                            If ItemEspecial = True Then
                                Return True
                            Else
                                Exit Function
                            End If
                        End If
                    End If
                End If
            End If

            ' Online stock is verified only when both the product and the store enable it.
            ' Otherwise the flag is cleared so the movement row is written without online stock
            ' deduction.
            If coluna_Estoque_OnLine = True And Config_Vendas_Baixar_Estoque_OnLine = True Then
                VerificaInventarioSPED()
                If ComCLS.VerificaBaixaEstoque(ClassesDraveDex.Configuracoes.Config.ConexaoDados, True, ArmazenaCodigo, ArmazenaQuantidade, TerminalNumero, coluna_Impressora, ConfigLoja, False, False, ConfigDataCaixa, True, False, coluna_Estoque_OnLine, False, False, True) = False Then
                    FrmClearQTDE()
                    Exit Function
                End If
            Else
                coluna_Estoque_OnLine = False
            End If

            ' The customer tower display is updated only when a display is configured.
            If Config_Perifericos_Display_Torre <> "" Then
                PreparaDisplay(ArmazenaProduto, ArmazenaPreco, ArmazenaQuantidade)
            End If

            ' The fiscal flag is reset for every item and set to True only after the ECF accepts
            ' the item, so it never carries over from a previous sale.
            ArmazenaImpressoFiscal = False

            ' Items go to the fiscal printer only when an ECF is in use in restaurant mode outside
            ' the special regime. A refusal aborts the sale before anything is written to the
            ' database.
            If ComCLS.UsandoECF = True Then
                If Config_Perifericos_ECF_Restaurante = True And Config_Vendas_Regime_Especial = False Then

                    ArmazenaSerieFiscal = Config_Perifericos_Serie_ECF

                    If UsarECF.PreparaItemECF(Config_Perifericos_Modelo_ECF, txtMesa.Text.Trim(), ConfigLoja, ArmazenaCodigo, ArmazenaQuantidade, ArmazenaPreco, "0", "", ConfigEstado, Config_Perifericos_Serie_ECF, True, Config_Perifericos_Checar_Venda_Bruta, Config_Perifericos_Imprimir_Conferencia_Produtos, Config_Vendas_Regime_Especial, ClienteEcfNfe.Nome, ClienteEcfNfe.Endereco, ComCLS.comTempECF,
                                        ConexaoDados, Config_Perifericos_Numero_ECF, Config_Data_Movimento_ECF, CaixaNumero, ConexaoDadosLocal, 0, 0, 0, False, True, True, GuidVendaGravar.ToString()) = True Then
                        'Se chegou até aqui deu tudo certo, então é item do ECF.
                        ArmazenaImpressoFiscal = True

                    Else
                        If String.IsNullOrEmpty(mensagemErro) Then
                            KeyBloqueado(False)
                            MsgBox("Este produto não foi registrado !", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, ClassesDraveDex.Configuracoes.Config.paf_nome)
                        Else
                            mensagemErro = "Este produto não foi registrado !"
                        End If
                        Exit Function
                    End If

                End If
            End If

            ' Inicio gravação dos dados
            Dim strCmp As String = ""
            Dim contador_item As Int32 = 0
            Dim existeSequencia As Boolean = False
            ' The table number is normalised through Int64, so "007" becomes "7" in the SQL text.
            ' A non-numeric table throws and ends in the outer Catch.
            Dim mesaConsulta As String = Convert.ToInt64(txtMesa.Text.Trim()).ToString(System.Globalization.CultureInfo.InvariantCulture)

            ' Item numbering runs only in interactive mode. It starts from MAX([contador
            ' inteiros])+1 for the table, for example 6 when the highest is 5.
            If String.IsNullOrEmpty(mensagemErro) Then
                txtNumeroItens.Text = CDbl2(txtNumeroItens.Text) + 1
                strCmp = " SELECT isnull(MAX([contador inteiros]),0)+1 AS proximo" & _
                         " FROM [Movimentação]" & _
                         " WHERE [Mesa]=" & mesaConsulta
                If ComCLS.ProcuraCampos1("proximo", ClassesDraveDex.Configuracoes.Config.ConexaoDados, strCmp, False) = True Then
                    txtNumeroItens.Text = ComCLS.Retorno1
                    contador_item = ComCLS.C_intCampo(ComCLS.Retorno1)
                    ' existeSequencia becomes True when the lookup finds no row with that number,
                    ' meaning the number is free. Each taken number is skipped one by one, and a
                    ' failed lookup stops the loop at the current number.
                    Do Until existeSequencia = True
                        strCmp = " SELECT [contador inteiros] AS contador" & _
                                 " FROM [Movimentação]" & _
                                 " WHERE [Mesa]=" & mesaConsulta & " And " & _
                                 " [contador inteiros]=" & contador_item
                        If ComCLS.ProcuraCampos1("contador", ClassesDraveDex.Configuracoes.Config.ConexaoDados, strCmp, False) = True Then
                            existeSequencia = (ComCLS.Retorno1 = "")
                        Else
                            existeSequencia = True
                        End If

                        If existeSequencia = False Then
                            contador_item = contador_item + 1
                            txtNumeroItens.Text = contador_item
                        End If
                    Loop
                End If
            End If

            ' Add-ons share the GuidAdicional of an existing row of the same table whose product
            ' code equals CodigoAdicional, and a new GUID is made when there is none. If the query
            ' itself fails, the previous field value stays.
            If ComCLS.RetornaConsulta(dsTemp, ClassesDraveDex.Configuracoes.Config.ConexaoDados, "Select GuidAdicional from movimentação where mesa =" & mesaConsulta & " and  [Código Produto] =" & CodigoAdicional.ToString(), False, True) = True Then
                If dsTemp.Tables(0).Rows.Count > 0 Then
                    GuidAdicional = Convert.ToString(dsTemp.Tables(0).Rows(0).Item("GuidAdicional"))
                Else
                    GuidAdicional = Guid.NewGuid().ToString()
                End If
            End If

            coluna_STATUS = "MESA ABERTA"
            ' The service fee is computed on quantity times unit price, both held as strings and
            ' converted implicitly. It is calculated before any happy-hour override of the
            ' discount.
            coluna_Taxa_Servico_Item = ComCLS.CalcularTaxaServicoItem((ArmazenaQuantidade * ArmazenaPreco), usar_Cobrar_Servico)
            mensagemEntregarMesa = ""


            ' A pending happy-hour item takes its discount and GUID from the pending record. The
            ' main product's code is passed in the slot that the bonus-item writes below also use
            ' for the parent code.
            If IsNothing(produtoHappyHourPendente) = False Then
                descontoNecessario = ComCLS.FormataPreco(produtoHappyHourPendente.DescontoItemHappyHourPendente)
                GuidAdicional = produtoHappyHourPendente.GuidAdicionalItemHappyHourPendente
                mensagemEntregarMesa = produtoHappyHourPendente.CodProdutoPrincipalHappyHour
            End If

            ' Writes the main movement row. The user code falls back to the logged-in user when no
            ' attendant is set, and the customer store falls back to the user's store.
            If ComCLS.VendeProdutoMovimento(ClassesDraveDex.Configuracoes.Config.ConexaoDados, False, txtMesa.Text, IIf(String.IsNullOrEmpty(ArmazenaAtendente), ConfigUsuarioCodigo, ArmazenaAtendente),
                                             ArmazenaCodigo, ArmazenaQuantidade, ArmazenaPreco, ArmazenaEntregarNaMesa, coluna_STATUS, ArmazenaObservacao, ConfigPeriodo, "", "", ArmazenaNomeCliente, "", ConfigUsuarioNome, ClassesDraveDex.Configuracoes.Config.TerminalNumero,
                                             ArmazenaUmTerco, txtNumeroItens.Text, "", ArmazenaPromotor, "", ArmazenaImpressoFiscal, ArmazenaSerieFiscal, ArmazenaCodigoCliente, "", "", descontoNecessario, False, "", coluna_Estoque_OnLine, ArmazenaTablita,
                                             ConfigLoja, False, IIf(String.IsNullOrWhiteSpace(ArmazenaLojaCliente), ComCLS.ConfigUsuarioLoja, ArmazenaLojaCliente), _
                                             ComCLS.UsandoECF, False, Config_Data_Movimento_ECF, True, Config_Cartao_Happy_Hour, Config_Vendas_Cobrar_Servico, ItemEspecial, CodigoAdicional,
                                             False, ClienteEcfNfe.CPF, ClienteEcfNfe.Nome, GuidAdicional, Nothing, 0, Nothing, mensagemEntregarMesa, GuidVendaGravar.ToString(), acrescimoFracionadoItem, coluna_Taxa_Servico_Item, 0, BaixaHappyHour, ClienteEcfNfe.CpfNoCupomFiscal, ClienteEcfNfe.PontosFidelidade, Nothing) = False Then
                ' If the row cannot be written, no later step runs.
                Return False
            End If


            '***********************  Regras HAPPY HOUR **************************
            If IsNothing(produtoHappyHourPendente) = False Then
                ' Links the pending happy-hour item to its main product's movement counter so the
                ' bonus is marked as used.
                ClassesDraveDex.claHappyHour.BaixaItemHappyHour(ArmazenaCodigo, ArmazenaQuantidade, "S"c, produtoHappyHourPendente.ContadorUnicoProdutoPrincipalHappyHour, ClassesDraveDex.ClasseFuncoesGerais.ContadorUnicoMovimentacao, txtMesa.Text)
            End If
            '******************************************************************************


            '***** ---->>>>Logo mais pra frente vai ser acicionado os produtos promocionais******

            quantidadeInteira = (CType(ComCLS.C_decCampo(ArmazenaQuantidade), Decimal) = Convert.ToInt32(ComCLS.C_decCampo(ArmazenaQuantidade)))

            ' The quantity counts as whole only when it equals its Int32 conversion, so 2.0
            ' qualifies but 2.5 does not because it converts to 2. Bonus products are generated
            ' only for whole, non-fraction sales of a happy-hour main product.
            If codigoProdutoHappyHour And Not ArmazenaUmTerco And quantidadeInteira Then

                ' Finds the newest non-cancelled row of this product on the table, which is the
                ' row just written, to use as the parent counter.
                comandoHappyHour = "SELECT TOP 1 [Contador Unico]" &
                                   " FROM [Movimentação]" &
                                   " WHERE Mesa = " & mesaConsulta &
                                   " AND [Código Produto] = " & Convert.ToInt64(ArmazenaCodigo).ToString(System.Globalization.CultureInfo.InvariantCulture) &
                                   " AND ISNULL([ItemCancelado],0) = 0" &
                                   " ORDER BY [Data/Hora] DESC"

                Dim contadorProdutoPrincipalHappyHour As Long

                ' A failed lookup returns False even though the main item has already been
                ' recorded.
                If ComCLS.ProcuraCampos1("Contador Unico", ClassesDraveDex.Configuracoes.Config.ConexaoDados, comandoHappyHour, False) = False Then

                    Return False

                Else

                    contadorProdutoPrincipalHappyHour = CLng(C_numCampo(ComCLS.Retorno1, False))

                End If

                'carrega os produtos happy hour com suas devidas condições
                listaProdutosHappyHour = New List(Of ClassesDraveDex.ProdutoHappyHour)

                ' Loads the bonus products and their conditions for this main product and store.
                listaProdutosHappyHour = ClassesDraveDex.claHappyHour.CarregaProdutosECondicoes(Convert.ToInt64(ArmazenaCodigo), Convert.ToInt32(ConfigLoja), idRegraHappyHour)

                ' Keeps only bonuses granted in this order whose required quantity fits the
                ' quantity sold. For example, a rule requiring 3 is skipped when 2 are sold.
                listaProdutosHappyHourBaixa = (From Item In listaProdutosHappyHour
                                              Where Not Item.LancarProximoPedido And Item.QuantidadeItens <= ArmazenaQuantidade
                                              Select Item).ToList()

                vendeItemPromocional = ClassesDraveDex.claHappyHour.InsereItensHappyHour(listaProdutosHappyHourBaixa, contadorProdutoPrincipalHappyHour, ArmazenaQuantidade, txtMesa.Text)

                'ComHappyHour coloca o valor dos bonus para a primeira vez que entra
                If listaProdutosHappyHourBaixa.FindAll(Function(Item) Not Item.LancarProximoPedido).Count > 0 Then

                    produtoHappyHour = New ClassesDraveDex.ProdutoHappyHour()

                    For Each ItemHappyHour In listaProdutosHappyHourBaixa

                        produtoHappyHour = ItemHappyHour

                        If produtoHappyHour.LancarProximoPedido = False Then

                            'Percorre a lista de produtos HH para pegar suas informações e fazer a baixa.
                            comandoDadosHappyHour = "SELECT [Preço Venda], [Estoque OnLine], [Cobrar Serviço] FROM [Estoque] WHERE [Código Produto] = {0} AND LOJA = {1}"

                            ' Reads the bonus product's price, online stock flag and service flag
                            ' for the configured store.
                            comandoDadosHappyHour = String.Format(comandoDadosHappyHour,
                                                          produtoHappyHour.CodProdutoHappyHour.ToString(),
                                                          ClassesDraveDex.ClasseFuncoesGerais.ConfigLoja)

                            If Not ComCLS.CampoOptional(ClassesDraveDex.Configuracoes.Config.ConexaoDados, comandoDadosHappyHour, False, False, "Preço Venda", "Estoque OnLine", "Cobrar Serviço") Then
                                Return False
                            End If

                            ' Blank price or stock values fall back to 0 and False.
                            precoVenda = If(String.IsNullOrWhiteSpace(ComCLS.Retorno1), 0D, Convert.ToDecimal(ComCLS.Retorno1))
                            estoqueOnLineHappyHour = If(String.IsNullOrWhiteSpace(ComCLS.Retorno2), False, Convert.ToBoolean(ComCLS.Retorno2))

                            ' usar_Cobrar_Servico is recalculated for each bonus, so the main
                            ' product's value is no longer used past this point.
                            usar_Cobrar_Servico = Config_Vendas_Cobrar_Servico And CBool2(ComCLS.Retorno3)

                            ' A percentage rule takes that share of the price, so 50 on a price of
                            ' 20.00 gives a discount of 10.00. A fixed rule uses PrecoDesconto
                            ' itself, rounded to 2 decimals.
                            If produtoHappyHour.PrecoDesconto > 0 And produtoHappyHour.DescontoEmPercentual Then
                                precoDescontoVenda = ComCLS.FormataCasasDecimais((precoVenda * (produtoHappyHour.PrecoDesconto / 100)), 2)
                            ElseIf produtoHappyHour.PrecoDesconto > 0 And produtoHappyHour.DescontoEmPercentual = False Then
                                precoDescontoVenda = ComCLS.FormataCasasDecimais(produtoHappyHour.PrecoDesconto, 2)
                            Else
                                precoDescontoVenda = 0
                            End If

                            ' A discount equal to the full price is cut by one cent, so a 100%
                            ' bonus on 10.00 gives a discount of 9.99 and 0.01 is charged.
                            If precoDescontoVenda = precoVenda Then
                                precoDescontoVenda -= 0.01
                            End If

                            ' Service on a bonus item is charged only on the net amount left after
                            ' the discount.
                            coluna_Taxa_Servico_Item = ComCLS.CalcularTaxaServicoItem((precoVenda - precoDescontoVenda), usar_Cobrar_Servico)
                            coluna_STATUS = "MESA ABERTA"

                            ' ***** GRAVA A MOVIMENTAÇÃO DO ITEM HAPPY HOUR *****
                            precoDescontoVendaCalculado = (precoVenda - precoDescontoVenda)
                            descontoItemHappyHour = descontoItemHappyHour + precoDescontoVenda

                            ' If the sequence lookup fails, proximaSequenciaItem keeps its
                            ' previous value: 0 on the first bonus, or the last bonus's number on
                            ' later ones.
                            strCmp = "SELECT isnull(MAX([contador inteiros]),0)+1 AS proximo" & " FROM [Movimentação]" & " WHERE [Mesa]=" & mesaConsulta

                            If ComCLS.ProcuraCampos1("proximo", ClassesDraveDex.Configuracoes.Config.ConexaoDados, strCmp, False) Then
                                proximaSequenciaItem = CType(ComCLS.Retorno1, Int32)
                            End If

                            ' The bonus row takes its observation from FRM_Especial rather than
                            ' from the main item.
                            ArmazenaObservacao = FRM_Especial.ObservacaoProduto

                            ' Records the bonus at full price with the discount as a separate
                            ' value. The parent product code goes in the same slot that pending
                            ' happy-hour items use for the main product code.
                            If ComCLS.VendeProdutoMovimento(ClassesDraveDex.Configuracoes.Config.ConexaoDados, False, txtMesa.Text, IIf(String.IsNullOrEmpty(ArmazenaAtendente), ConfigUsuarioCodigo, ArmazenaAtendente),
                                             produtoHappyHour.CodProdutoHappyHour, ArmazenaQuantidade, precoVenda, ArmazenaEntregarNaMesa, coluna_STATUS, ArmazenaObservacao, ConfigPeriodo, "", "", ArmazenaNomeCliente, "", ConfigUsuarioNome, ClassesDraveDex.Configuracoes.Config.TerminalNumero,
                                             ArmazenaUmTerco, proximaSequenciaItem, "", ArmazenaPromotor, "", ArmazenaImpressoFiscal, ArmazenaSerieFiscal, ArmazenaCodigoCliente, "", "", precoDescontoVenda.ToString(), False, "", coluna_Estoque_OnLine, ArmazenaTablita,
                                            ConfigLoja, False, IIf(String.IsNullOrWhiteSpace(ArmazenaLojaCliente), ComCLS.ConfigUsuarioLoja, ArmazenaLojaCliente),
                                            ComCLS.UsandoECF, False, Config_Data_Movimento_ECF, True, Config_Cartao_Happy_Hour, Config_Vendas_Cobrar_Servico, ItemEspecial, CodigoAdicional,
                                             False, ClienteEcfNfe.CPF, ClienteEcfNfe.Nome, GuidAdicional, 0, 0, txtMesa.Text, produtoHappyHour.CodProdutoPai.ToString(), GuidVendaGravar.ToString(), Decimal.Zero, coluna_Taxa_Servico_Item, 0, BaixaHappyHour, ClienteEcfNfe.CpfNoCupomFiscal, ClienteEcfNfe.PontosFidelidade, Nothing) = False Then
                                Return False
                            End If

                            ' **** Vai ter uma colocação dos itens promocionais de baixa de estoque ****
                            If estoqueOnLineHappyHour = True And Config_Vendas_Baixar_Estoque_OnLine = True Then

                                ' A bonus with online stock is checked against stock like any
                                ' other item, and a failure returns False after the rows already
                                ' written.
                                If ComCLS.VerificaBaixaEstoque(ClassesDraveDex.Configuracoes.Config.ConexaoDados, True, produtoHappyHour.CodProdutoHappyHour, ArmazenaQuantidade, TerminalNumero, coluna_Impressora, ConfigLoja, False, False, ConfigDataCaixa, True, False, False, False, False, True) = False Then
                                    Return False
                                End If

                            Else
                                estoqueOnLineHappyHour = False
                            End If

                            ' Marks the bonus as used against the main product's movement counter.
                            ClassesDraveDex.claHappyHour.BaixaItemHappyHour(produtoHappyHour.CodProdutoHappyHour, ArmazenaQuantidade, "S"c, contadorProdutoPrincipalHappyHour, ClassesDraveDex.ClasseFuncoesGerais.ContadorUnicoMovimentacao, txtMesa.Text)

                        End If

                    Next

                End If

            End If

            '*************************************************************************
            Try
                ' For a fraction sale that is not an add-on, the newest row of the table is the
                ' fraction just written.
                If ArmazenaUmTerco = True And CodigoAdicional = Nothing Then ' Se fração mais o item todo atualiza.
                    strCmp = "  SELECT max([contador unico]) AS contador FROM [Movimentação] "
                    strCmp &= " WHERE [Mesa]=" & mesaConsulta

                    'retorno da ultima venda
                    If ComCLS.ProcuraCampos1("contador", ClassesDraveDex.Configuracoes.Config.ConexaoDados, strCmp, False) = False Then
                        Throw New Exception
                    End If

                    ' ArmazenaID_Fracao is taken only while it is still 0, so every later fraction
                    ' is tagged with the first fraction's counter. For example, rows 120 and 121
                    ' both get id_fracao 120.
                    If IsNumeric(ComCLS.Retorno1) And ArmazenaID_Fracao = 0 Then ' Só recebe o ultimo valor
                        ArmazenaID_Fracao = CType(ComCLS.Retorno1, Int32)
                    End If


                    'Atualiza a sequencia de geração de venda da primeira fração
                    If IsNumeric(ComCLS.Retorno1) Then
                        ' Stamps the group id on the row just written, including the first
                        ' fraction, which gets its own counter.
                        strCmp = "  UPDATE [Movimentação] "
                        strCmp &= "  SET [id_fracao] = " & ArmazenaID_Fracao
                        strCmp &= "  WHERE [Mesa] = " & mesaConsulta
                        strCmp &= "    AND [contador unico]= " & ComCLS.Retorno1
                        If InserirAtualizaRegistro(ClassesDraveDex.Configuracoes.Config.ConexaoDados, strCmp, ClassesDraveDex.Configuracoes.Config.TemWEB) = False Then
                            Throw New Exception
                        End If
                    End If


                End If
            Catch ex As Exception
                ' Failures while tagging fractions are only logged and do not abort the sale.
                ComCLS.cErro.GravaLogErro(ex, Me, "Erro ao identificar as frações do item vendido", False)
            End Try


            'Atualiza a quantidade e o valor total das vendas deste = = = = = = = = = = 
            lstProduto.LargeImageList = ImageList2
            ' Reloads the item list for the table. The item count is stored globally only when the
            ' reload succeeds.
            If ProdutoCarregaNumero(lstProduto, txtMesa.Text, False, True) = False Then
                Return False
            Else
                NumeroContadorGlobal = txtNumeroItens.Text
            End If

            'Somente calcula o desconto para combos, até pq não existe opção de desconto para itens na venda de cupom
            CalculaDescontoCombo(comboDesconto, lstProduto, contadorDescontoTelaDeDesconto, valorDescontoTelaDeDesconto, 0, 0, lblDesconto, txtDesconto, CType(txtTotal.Text, Decimal), GuidVendaGravar)

            ' Without add-on display, totals are always recalculated. With add-on display,
            ' fraction sales skip the recalculation, and any failure clears the sale screen for
            ' the table.
            If Not coluna_Exibe_Adicional Then
                If PropertyCalculaNumero(txtMesa.Text, txtSubtotal, txtServico, txtDesconto, txtTotal, txtNumeroItens, ComCLS.FrmVenda, txtTaxaEntrega, 0, comboDesconto.Resumo.ValorCombos,
                0, 0, False, ComCLS.DescontoTrocaFidelidade) = False Then
                    FrmErase(txtMesa.Text, TerminalNumero)
                    Exit Function
                End If
            Else
                'somente soma o subtotal, não mexe no desconto, como já alterado em cada item, causa inconsistencia
                If ArmazenaUmTerco = False Then
                    If PropertyCalculaNumero(txtMesa.Text, txtSubtotal, txtServico, txtDesconto, txtTotal, txtNumeroItens, ComCLS.FrmVenda, txtTaxaEntrega, 0, comboDesconto.Resumo.ValorCombos,
                    0, 0, False, ComCLS.DescontoTrocaFidelidade) = False Then
                        FrmErase(txtMesa.Text, TerminalNumero)
                        Exit Function
                    End If
                End If
            End If

            ' The add-on chooser opens only when ComPromo is True, this is the last item, and
            ' cascading is off or the item is special. In every other add-on case the observation
            ' is cleared and the method returns True without the final cleanup.
            If coluna_Exibe_Adicional Then

                If ComPromo() = True And ItemLast = True And (coluna_Exibe_Adicional_Cascata = False Or ItemEspecial = True) Then

                    MudaStatusDigitacao(lblOperacoes, txtInputDado, "Código", 14, "", False)
                    InicioPedido = True

                    ' FrmEvento runs before and after the add-on chooser, which receives the
                    ' product just sold and its quantity.
                    FrmEvento()
                    EscolheComplemento(True, coluna_Nao_Vender_Adicional, ArmazenaCodigo, ArmazenaProduto, ArmazenaQuantidade)
                    FrmEvento()

                Else
                    ArmazenaObservacao = ""
                    Return True
                End If

            End If

            ' CancelaProduto runs only when Apaga is True, its default value.
            If Apaga = True Then
                CancelaProduto()
            End If

            Return True

        Catch ex As Exception
            ' In silent mode the exception is logged without display and its message is returned
            ' to the caller. In interactive mode the keys are unlocked and the log call is made
            ' with its display flag set. Both cases return False.
            If String.IsNullOrEmpty(mensagemErro) = False Then
                ComCLS.cErro.GravaLogErro(ex, Me, "", False)
                mensagemErro = ex.Message
            Else
                KeyBloqueado(False)
                ComCLS.cErro.GravaLogErro(ex, Me, "", True)
            End If
        End Try
    End Function

#End Region

End Class
