' Adds a product to the delivery order on this form and keeps the order's counters, split-item
' links and totals in step, with a monthly SPED inventory check run before online stock deduction.
' VendeItemProduto loads the product record and runs the price, tax, quantity and stock checks. It
' then records the sale through ComCLS.VendeProdutoMovimento, adds the row to lstProduto and
' recalculates totals. The Armazena* form fields carry the item being sold between these steps,
' and ArmazenaID_Fracao links the parts of a split item across calls. For online stock,
' VerificaInventarioSPED first uses UltimoDataInventarioSPED to refresh the form fields
' dataInventario and statusInventario, then generates, resumes or waits for the previous month's
' inventory. CorrigeTaxaEntrega separately rewrites the delivery fee on every movement row of the
' order.
Imports System.Windows.Forms
Imports TalraRel.ProcessaVendas
Imports ClassesMisterChefNet.Configuracoes
Imports ClassesMisterChefNet.BancoDados.Util
Imports SegurancaMisterChef
Imports ClassesMisterChefNet
Imports RenbeTia
Imports System.Threading.Thread
Imports System.Data.SqlClient
Imports RenroNex
Imports RalreTix.Models.API
Imports TalraRel.ModuloTransportadora.ModuloTransportadora
Imports FuncoesDados
Partial Public Class FRM_Vendas_Entrega
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Sells the product in ArmazenaCodigo with quantity ArmazenaQuantidade. The result stays False
    ''' on every validation exit and on any exception caught at the end. True comes from the end of
    ''' the method or from the cascade branch that declines add-ons. Deleta clears the stored
    ''' product fields afterwards, ItemLast and ItemEspecial steer the add-on cascade, and a
    ''' non-zero CodigoAdicional marks the item as an add-on.
    ''' </summary>
    Private Function VendeItemProduto(ByVal Deleta As Boolean, ByVal ItemCortesia As Boolean, _
                                      Optional ByVal ItemLast As Boolean = True, _
                                      Optional ByVal ItemEspecial As Boolean = False, _
                                      Optional ByVal CodigoAdicional As Integer = 0, _
                                      Optional ByVal PrecoFracao As Decimal = 0, _
                                      Optional ByVal QuantidadeAdicional As String = "", _
                                      Optional ByVal itemFidelidade As ItensFidelidadeOferta = Nothing) As Boolean

        '*********************************************************************
        ' Novo Item colocado no Pedido
        '*********************************************************************
        Dim rsTemp As DataSet
        VendeItemProduto = False
        Try
            Dim vendendoFidelidade As Boolean = False

            ' In a central-delivery setup at the central, an order not flagged as new must pass
            ' ValidaCentral before any item is added; on failure the quantity input is cleared and
            ' nothing is sold.
            If Config.Config_Entrega_Central_de_Entrega_Habilitado And Config.Config_Entrega_Central_de_Entrega_Central And Not itemNovo Then
                If ValidaCentral(1, False, True) = False Then
                    FrmClearQTDE()
                    Exit Function
                End If
            End If

            ' An add-on brings its own quantity; both the add-on code and the quantity must be
            ' present to override the quantity already stored.
            If CodigoAdicional <> 0 And QuantidadeAdicional <> "" Then
                ArmazenaQuantidade = QuantidadeAdicional
            End If

            ' A loyalty reward always sells exactly one unit of the offer's product and flags the
            ' movement row as loyalty through vendendoFidelidade.
            If itemFidelidade IsNot Nothing Then
                ArmazenaCodigo = itemFidelidade.CodigoProduto
                ArmazenaQuantidade = "1"
                vendendoFidelidade = True
            End If

            ' Resyncs the item counter to the highest value in column 6 of the list, skipping rows
            ' whose first column starts with "----" or ">". Example: visible counters 1, 2 and 4
            ' put 4 in the box, and the increment further down gives 5. With one row or none the
            ' box is left as it is.
            If lstProduto.Items.Count > 1 Then
                Dim intMaxItem As Integer = 0
                For X As Integer = 0 To lstProduto.Items.Count - 1
                    '1-Número da mesa
                    '2-Código do produto
                    '3-Descrição do produto
                    '4-Quantidade do produto
                    '5-Preço Unitário
                    '6-Contador único
                    '7-Tempo
                    '8-Promotor
                    '9-Situação
                    '10-Não imprimir
                    If Not lstProduto.Items(X).SubItems(0).Text.StartsWith("----") And Not lstProduto.Items(X).SubItems(0).Text.StartsWith(">") Then
                        If ComCLS.C_intCampo(GetLstTexto(lstProduto, X, 6)) > intMaxItem Then
                            intMaxItem = ComCLS.C_intCampo(GetLstTexto(lstProduto, X, 6))
                        End If
                    End If
                Next
                If intMaxItem > 0 Then
                    txtContadorInteiros.Text = intMaxItem.ToString
                End If
            End If
            ' Loads the product record for this store through the Produto_Seleciona_Dados
            ' procedure, passing 24 column names and padding the remaining slots with empty
            ' strings. A False result means the product could not be read, so the quantity is
            ' cleared and nothing is sold.
            If Not ComCLS.CampoOptional(Config.ConexaoDados, "Execute Produto_Seleciona_Dados " & crtNumero(ArmazenaCodigo) & "," & crtNumero(ClasseFuncoesGerais.ConfigLoja), False, False, _
                         "Imposto",        "Tributo",          "Cobrar Serviço", "Cobrar Consumação", _
                        "Quantidade Estoque",        "Produto Composto",     "Processado", "Estoque OnLine", _
            "Local Impressão",  "Pesavel", "Nome Produto", "Pesável", "Quantidade Venda", "Créditos", _
            "Preço Venda", "Permitir Venda Fracionada", "Subgrupo", "Exige Observação", "Unidade", "Exibe Adicional", "Exibe Adicional em Cascata", "Nao Vender Adicional", "Quantidade Minima Adicionais", "CST_CSOSN_Venda", _
            "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", _
            "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "") Then
                FrmClearQTDE()
                Exit Function
            End If

            Dim VaiCupom As String

            ' The Retorno values are taken by position against the column list above: Retorno11 is
            ' used as the product name, Retorno15 as the price, Retorno16 as the fractional-sale
            ' flag and Retorno24 as the CST/CSOSN code. Go by position, not by the local names,
            ' when changing these.
            VaiCupom = ComCLS.Retorno1
            Dim ArmazenaCortesia As String = ComCLS.Retorno2
            Dim ComPauta As Boolean = ComCLS.Retorno3
            Dim ValorPauta As Boolean = ComCLS.Retorno4
            Dim CstPauta As String = ComCLS.Retorno5
            Dim IsencaoPauta As Boolean = ComCLS.Retorno6
            Dim TemMesa As Boolean = ComCLS.Retorno7
            Dim EstoqueOnLine As Boolean = ComCLS.Retorno8
            Dim LocalImpressao As String = ComCLS.Retorno9
            ArmazenaProduto = ComCLS.Retorno11
            ArmazenaPesavel = ComCLS.Retorno12
            ArmazenaQtdeMaxima = ComCLS.Retorno13
            ArmazenaVendaFracionada = ComCLS.Retorno16
            ArmazenaSubgrupo = ComCLS.Retorno17
            ArmazenaExigeObservacao = CBool2(ComCLS.Retorno18)
            Dim ExibeAdicional As String = ComCLS.Retorno20
            ArmazenaPreco = ComCLS.Retorno15
            Dim ExibeAdicionalCascata As Boolean = ComCLS.Retorno21
            Dim NaoVenderAdicional As Boolean = ComCLS.Retorno22
            Dim PermitirAddObservacao As Boolean = ComCLS.Retorno22
            Dim ExibeListaAdicional As Boolean
            ' Add-ons are listed for choice when the minimum add-on quantity in Retorno23 is above
            ' zero; for example, 2 gives True and 0 gives False.
            ExibeListaAdicional = IIf(FuncoesDados.CDbl2(ComCLS.Retorno23) > 0, True, False)
            Dim CodigoCstCsosn As String = ComCLS.Retorno24

            'retorna a variável com o preco
            If PrecoFracao > 0 Then
                ' A fraction price supplied by the caller replaces the catalog price before the
                ' promotional-hours check runs.
                ArmazenaPreco = PrecoFracao
            End If

            'verifica a validade do horário promocional
            If ItemCortesia = False And ArmazenaUmTerco = False Then

                ' Courtesy items and one-third items skip this check. VendaCalculoDesconto
                ' receives both the catalog price from Retorno15 and ArmazenaPreco.
                If ComCLS.VendaCalculoDesconto(Config.ConexaoDados, ArmazenaCodigo, ComCLS.Retorno15, ClasseFuncoesGerais.ConfigLoja, ComPromo, ArmazenaPreco) = False Then
                    'o produto só pode ser vendido em seu horário promocional
                    MsgBox("O produto só pode ser vendido em seu horário promocional !", MsgBoxStyle.Exclamation, Config.paf_nome)
                    Exit Function
                End If
            End If
            ' The price is tested as text first so that the CSng conversion below never receives
            ' an empty value.
            If Trim(ArmazenaPreco) = "" Then
                'ocorreu um erro no calculo do preço do produto
                MsgBox("Ocorreu um erro no calculo do preço do produto !", MsgBoxStyle.Critical, Config.paf_nome)
                Exit Function
            End If

            ' Zero blocks the sale for every terminal type; the ECF-specific check further down
            ' also rejects negative prices.
            If CSng(ArmazenaPreco) = 0 Then
                MsgBox("Produto sem preço de venda !" & vbCrLf & vbCrLf & "Precifique o produto no cadastro.", MsgBoxStyle.Exclamation, Config.paf_nome)
                Exit Function
            End If

            Dim ChavePedido As Boolean = False
            ' Reads PED/Chave from the local configuration file with a default of "0"; only the
            ' exact value "1" turns the key on and skips the tax-rate check below.
            ChavePedido = Util.ConfigFile.Ler("PED", "Chave", "0", Util.ConfigFile.file) = "1"

            ' Guards against a product marked taxed ("T") with a zero rate. Unless the key is on
            ' or the ECF model name contains BEMATECH, such a product is sold only with CST/CSOSN
            ' 102. Example: Tributo "T", Imposto 0 and code 500 stop here, while code 102 passes.
            If Not ChavePedido And ArmazenaCortesia = "T" And Convert.ToDouble(VaiCupom) = 0 And InStr(Config.Config_Perifericos_Modelo_ECF, "BEMATECH") = 0 Then

                If CodigoCstCsosn <> "102" Then
                    MsgBox("O produto código " & ArmazenaCodigo & " (" & ArmazenaProduto.Trim & ") está cadastrado com tributado porém com aliquota 0, " & vbCrLf & "Por favor corrija o cadastro desse produto informando a aliquota conforme sua tributação.", MsgBoxStyle.Exclamation, Config.paf_nome)
                    Exit Function
                End If

            End If

            ' Fractional quantities are refused unless the product allows them or is weighed. The
            ' prompt is switched back to quantity entry so the operator can retype.
            If ArmazenaVendaFracionada = False And ArmazenaPesavel = False Then
                If Not ComCLS.VerificaVendaFracionada(ArmazenaQuantidade) Then
                    FrmClearQTDE()
                    MsgBox("Este produto não permite quantidade fracionada !", MsgBoxStyle.Exclamation, Config.paf_nome)
                    MudaStatusDigitacao(lblOperacoes, txtInputDado, "Quantidade", 6, "", False)
                    Exit Function
                End If
            End If

            'verificar se tem ou não estoque

            If (EstoqueOnLine = False) Or (Config.Config_Vendas_Baixar_Estoque_OnLine = False) Then
                EstoqueOnLine = False
            Else
                ' The SPED inventory check runs before each online stock check. Its return value
                ' is not used here, so only VerificaBaixaEstoque can stop the sale at this point.
                VerificaInventarioSPED()
                If Not ComCLS.VerificaBaixaEstoque(Config.ConexaoDados, True, ArmazenaCodigo, ArmazenaQuantidade, Config.TerminalNumero, LocalImpressao, ClasseFuncoesGerais.ConfigLoja, False, False, Config.ConfigDataCaixa, True, False, EstoqueOnLine, False, False, True) Then
                    FrmClearQTDE()
                    Exit Function
                End If
            End If
            '-----------------------

            If ComCLS.UsandoECF Then
                ' On an ECF in restaurant mode without the special regime, a price of zero or less
                ' is refused.
                If Not Config.Config_Vendas_Regime_Especial Then
                    If Config.Config_Perifericos_ECF_Restaurante Then
                        If FuncoesDados.C_dblCampo(ArmazenaPreco) <= 0 Then
                            MsgBox("Preço zero não é permitido !", MsgBoxStyle.Exclamation, Config.paf_nome)
                            Exit Function
                        End If
                    End If
                End If
            End If

            Dim cancelarVenda As Boolean

            ' cancelarVenda is passed to VendeProdutoMovimento. It is False when expedition
            ' coupons are printed or licensed scheduled delivery is on; otherwise it is True only
            ' when an ECF is in use.
            If (Config.Config_Entrega_Imprimir_Cupom_Expedicao Or (Config.Config_Entrega_Habilitar_Entrega_Programada And Licenca_Entrega_Programada)) Then
                cancelarVenda = False
            Else
                If ComCLS.UsandoECF Then
                    cancelarVenda = True
                Else
                    cancelarVenda = False
                End If
            End If


            If Config.Config_Entrega_Pedir_Operador = False Then
                ' Without an operator prompt, the logged-in user's name is recorded as the
                ' operator.
                ArmazenaOperador = Config.ConfigUsuarioNome
            End If

            Dim itemPrevisao As String = ""

            ' Advances the item counter by one; this value becomes the new item's counter in the
            ' movement record and in the list row.
            txtContadorInteiros.Text = FuncoesDados.C_dblCampo(txtContadorInteiros.Text) + 1

            ''Socio Torcedor

            Dim Cpf As Long = 0
            Dim descontoSocio As Decimal = 0

            ' A member discount is computed only when a supporter with a non-zero CPF is active.
            ' descontoSocio goes to the list row, not to the movement record.
            If ComCLS.VerificarSocioTorcedor AndAlso ComCLS.SocioTorcedor.AssociadoAtual IsNot Nothing Then
                If ComCLS.SocioTorcedor.AssociadoAtual.Cpf <> 0 Then
                    Cpf = ComCLS.SocioTorcedor.AssociadoAtual.Cpf
                    descontoSocio = ComCLS.SocioTorcedor.CalcularDescontoSocioTorcedor(ArmazenaCodigo, ArmazenaPreco, ComCLS.FormataCasasDecimais(ArmazenaQuantidade, 3))
                End If
            End If
            ' Looks up a movement row for the add-on's product code. With no match, a new GUID
            ' goes into the form field GuidAdicional. With a match, or if the query fails,
            ' GuidAdicional keeps its current value, because the value read is held only in a
            ' local variable.
            If ComCLS.RetornaConsulta(rsTemp, Config.ConexaoDados, "Select GuidAdicional from movimentação where [Código Produto] =" + CodigoAdicional.ToString, False, True) Then
                If rsTemp.Tables(0).Rows.Count > 0 Then
                    Dim GuidAdicionalBanco As String = Convert.ToString(rsTemp.Tables(0).Rows(0)("GuidAdicional"))
                Else
                    GuidAdicional = Guid.NewGuid.ToString
                End If

            End If

            'Fidelidade
            Dim DescontoProduto As Decimal = 0
            ' The loyalty discount is the item discount passed to both the movement record and the
            ' list row.
            If itemFidelidade IsNot Nothing Then
                DescontoProduto += itemFidelidade.DescontoItem
            End If

            ' Writes the item to the order's movement rows. On failure the method returns False
            ' before the list or the totals change.
            If Not ComCLS.VendeProdutoMovimento(Config.ConexaoDados, False, itemNumero, "", _
            ArmazenaCodigo, _
            ComCLS.FormataCasasDecimais(ArmazenaQuantidade, 3), ArmazenaPreco, ArmazenaEntregarNaMesa, "ENTREGA", ArmazenaObservacao, _
            Config.ConfigPeriodo, txtObs.Text, txtTelefone.Text, txtNome.Text, "", ArmazenaOperador, Config.TerminalNumero, _
            ArmazenaUmTerco, txtContadorInteiros.Text, "", ArmazenaPromotor, txtTaxaReal.Text, _
            False, "", itemCodigoCliente, "", "", DescontoProduto, False, "", _
            EstoqueOnLine, ArmazenaTablita, ClasseFuncoesGerais.ConfigLoja, False, itemLojaCliente, cancelarVenda, False _
            , Config.Config_Data_Movimento_ECF, False, Config.Config_Cartao_Happy_Hour, Config.Config_Vendas_Cobrar_Servico, ItemEspecial, CodigoAdicional, False, ClienteEcfNfe.CPF, ClienteEcfNfe.Nome, GuidAdicional, Nothing, 0, Nothing, Nothing, GuidVendaGravar.ToString, acrescimoFracionadoItem, 0, 0, vendendoFidelidade, chkCpfNoCupomFiscal.Checked, chkFidelidadeWeb.Checked, Nothing) Then
                Return False
            End If

            ' For a split item (ArmazenaUmTerco with VendendoFracao, not an add-on), the order's
            ' newest row is taken as the part just inserted. The first part's row id becomes
            ' ArmazenaID_Fracao, each part stores that id in id_fracao, and each part copies the
            ' first part's Contador Inteiros. Example: a first part stored as 120 sets
            ' ArmazenaID_Fracao to 120; the next part, 121, gets id_fracao 120 and row 120's
            ' counter. Failures here are only logged, and the sale continues.
            Try
                'se ocorrer filho fração na telsarex venda isso tem que  feito fora da função do pai
                If ArmazenaUmTerco = True And CodigoAdicional = 0 And VendendoFracao Then
                    'nova alteração de atualização do campo 1 terço para tratar preço

                    itemPrevisao = "  SELECT max([contador unico]) AS contador " & _
                                   "FROM [Movimentação] "

                    itemPrevisao = itemPrevisao & " WHERE [Mesa]=" & itemNumero
                    If ComCLS.ProcuraCampos1("contador", Config.ConexaoDados, itemPrevisao, False) = False Then
                        Throw New Exception
                    End If

                    Dim Id_fracao_BD As Integer = ComCLS.Retorno1
                    If IsNumeric(ComCLS.Retorno1) And ArmazenaID_Fracao = 0 Then
                        ArmazenaID_Fracao = ComCLS.Retorno1
                    End If

                    If IsNumeric(ComCLS.Retorno1) Then
                        itemPrevisao = "  UPDATE [Movimentação] "

                        itemPrevisao = itemPrevisao & "  SET [id_fracao] = " & ArmazenaID_Fracao
                        itemPrevisao = itemPrevisao & "  WHERE [Mesa] = " & itemNumero
                        itemPrevisao = itemPrevisao & "    AND [contador unico]= " & ComCLS.Retorno1
                        If Not ClasseFuncoesGerais.InserirAtualizaRegistro(Config.ConexaoDados, itemPrevisao, Config.TemWEB) Then
                            Throw New Exception
                        End If
                    End If

                    If ArmazenaID_Fracao <> 0 Then
                        itemPrevisao = "  SELECT DISTINCT [Contador Inteiros] AS contador " & _
                                       "FROM [Movimentação] "

                        itemPrevisao = itemPrevisao & "  WHERE [Mesa] = " & itemNumero
                        itemPrevisao = itemPrevisao & "    AND [contador unico]= " & ArmazenaID_Fracao
                        If ComCLS.ProcuraCampos1("contador", Config.ConexaoDados, itemPrevisao, False) = False Then
                            Throw New Exception
                        End If

                        If IsNumeric(ComCLS.Retorno1) Then
                            itemPrevisao = "  UPDATE [Movimentação] "

                            itemPrevisao = itemPrevisao & "  SET [contador inteiros] = " & CDbl2(ComCLS.Retorno1)
                            itemPrevisao = itemPrevisao & "  WHERE [Mesa] = " & itemNumero
                            itemPrevisao = itemPrevisao & "    AND [contador unico]= " & Id_fracao_BD
                            If Not ClasseFuncoesGerais.InserirAtualizaRegistro(Config.ConexaoDados, itemPrevisao, Config.TemWEB) Then
                                Throw New Exception
                            End If
                            txtContadorInteiros.Text = CDbl2(ComCLS.Retorno1)
                        End If
                    End If

                End If
            Catch ex As Exception
                ComCLS.cErro.GravaLogErro(ex, Me, "Erro ao identificar as frações do item vendido", False)
            End Try

            ' A non-numeric ECF price is sent to the list as "0".
            If Not IsNumeric(ArmazenaPrecoECF) Then
                ArmazenaPrecoECF = "0"
            End If

            Dim PrecoLista As String
            ' A caller-supplied fraction price takes precedence over ArmazenaPreco for the list
            ' row.
            If PrecoFracao > 0 Then
                PrecoLista = PrecoFracao
            Else
                PrecoLista = ArmazenaPreco
            End If
            '1-Número da mesa
            '2-Código do produto
            '3-Descrição do produto
            '4-Quantidade do produto
            '5-Preço Unitário
            '6-Contador único
            '7-Tempo
            '8-Promotor
            '9-Situação
            '10-Não imprimir
            If Not ProdutoListaADD(lstProduto, ArmazenaCodigo, ArmazenaProduto, ArmazenaQuantidade, PrecoLista, "", txtContadorInteiros.Text, Now.ToShortTimeString, ArmazenaPromotor, ArmazenaObservacao.ToUpper, 2, False, 1, FuncoesDados.VazioTxt, False, ExibeAdicional, ItemEspecial, ExibeListaAdicional, ArmazenaPrecoECF, False, descontoSocio, ArmazenaSubgrupo, DescontoProduto, "") Then
                Return False
            End If

            ' NumeroContadorGlobal is left holding the counter of the item just listed.
            NumeroContadorGlobal = txtContadorInteiros.Text

            ' After an add-on is sold, the stored observation is cleared so it does not carry over
            ' to the next item.
            If CodigoAdicional <> 0 Then
                ArmazenaObservacao = ""
            End If
            ' Combo discounts are recomputed over the whole list first, so PropertyCalculaNumero
            ' receives the current combo value. If the total recalculation fails, the form is
            ' erased and the method returns False.
            CalculaDescontoCombo(comboDesconto, lstProduto, 0, 0, 0, 0, lblDesconto, txtDesconto, CDec(txtTotal.Text), GuidVendaGravar)
            If Not PropertyCalculaNumero(itemNumero, txtSubtotal, txtServico, txtDesconto, txtTotal, txtContadorInteiros, ComCLS.FrmVenda, txtTaxaEntrega, txtTaxaReal.Text, comboDesconto.Resumo.ValorCombos, 0, 0, False, ComCLS.DescontoTrocaFidelidade) Then
                FrmErase()
                Exit Function
            End If

            ' conta novamente os itens, para atualizar o contador unico, para nao haver furos
            If ArmazenaID_Fracao <> 0 Then
                ' Because parts of a split share one counter, the box is reset to the order's
                ' highest Contador Inteiros. A failed lookup throws to the outer handler, which
                ' shows the message and leaves the result False.
                itemPrevisao = "  SELECT MAX([Contador Inteiros]) AS contador FROM [Movimentação] "
                itemPrevisao = itemPrevisao & "  WHERE [Mesa] = " & itemNumero
                If ComCLS.ProcuraCampos1("contador", Config.ConexaoDados, itemPrevisao, False) = False Then
                    Throw New Exception
                Else
                    txtContadorInteiros.Text = ComCLS.Retorno1
                End If
            End If

            ' With cascading add-ons, the add-on picker opens only when ComPromo allows it, this
            ' is the last item of the batch, and add-ons are sellable or the item is special.
            ' Otherwise the observation is cleared and True is returned at once, skipping the
            ' Deleta cleanup below.
            If ExibeAdicionalCascata Then
                If ComPromo() And ItemLast And ((Not NaoVenderAdicional) Or (ItemEspecial)) Then
                    MudaStatusDigitacao(lblOperacoes, txtInputDado, "Código", 14, "", False)
                    PedidoComecou = True
                    FrmEvento()
                    ClasseFuncoesGerais.KeyBloqueado(False)
                    EscolheComplemento(True, PermitirAddObservacao, ArmazenaCodigo, ArmazenaProduto, ArmazenaQuantidade)
                    FrmEvento()
                Else
                    ArmazenaObservacao = ""
                    Return True
                End If
            End If


            ' Stored product fields are cleared only when the caller asks for it.
            If Deleta = True Then
                Call LimpaArmazenaProdutos()
            End If

            VendeItemProduto = True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Writes the form's delivery fee onto every movement row of the current order. The text is
    ''' parsed with the current culture and commas are turned into dots for the SQL literal; for
    ''' example, "5,50" is written as 5.50. Text that is not a number throws, since this method has
    ''' no handler.
    ''' </summary>
    Private Function CorrigeTaxaEntrega() As Boolean
        Dim itemPrevisao As String = ""

        itemPrevisao = "UPDATE [Movimentação] " & _
        "SET [Taxa Entrega] = " & Convert.ToDecimal(txtTaxaEntrega.Text).ToString.Replace(",", ".") & " " & _
        "WHERE [Mesa] = " & itemNumero

        If Not DBUtil.QueryExecuteBD(Config.ConexaoDados, itemPrevisao, False, True, False) Then
            Return False
        End If
        Return True
    End Function

    Private Function VerificaInventarioSPED() As Boolean
        Try

            Dim dataInventarioMes As DateTime
            ' The target is the first day of the previous month. In month 1 it rolls back to month
            ' 12 of the previous year; month 7, for example, gives day 1 of month 6.
            If DateTime.Today.Month = 1 Then
                dataInventarioMes = New DateTime(DateTime.Today.Year - 1, 12, 1)
            Else
                dataInventarioMes = New DateTime(DateTime.Today.Year, DateTime.Today.Month - 1, 1)
            End If
            VerificaInventarioSPED = False
            Dim proximoItem As Integer = 0
            Dim horaInventario As DateTime

            'Encontrando o ultimo inventario
            UltimoDataInventarioSPED()

            ' The previous month has no inventory yet. It is generated only once the configured
            ' hour has passed; before that, the method returns False without blocking. A failed
            ' generation is marked with status 2 so that a later call resumes it. If the lookup
            ' failed, dataInventario still holds its earlier value.
            If dataInventario < dataInventarioMes Then

                horaInventario = RetornaHorarioInventarioSPED()

                'Se for o horário do inventario deixa o caixa esperando
                If horaInventario <= Date.Now Then

                    'Realiza a geração do inventário
                    If RealizaInventarioSPED(dataInventarioMes, "N") = False Then
                        MsgBox("Ocorreu um erro durante a geração do inventário, por favor, abra o programa e tente novamente. !", MsgBoxStyle.Exclamation, Config.paf_nome)
                        AlteraStatusInventarioSPED(dataInventarioMes, 2)
                        Return False
                    Else
                        Return True
                    End If

                End If

            Else
                'Se for o inventário criado deixa em statusInventario = 0
                If statusInventario = 0 Then
                    ' Status 0 means the month's inventory is complete, so the sale proceeds.
                    Return True

                ElseIf statusInventario = 1 Then
                    'Se o inventário já estive sendo gerado espera até estar pronto
                    lblAguarde2.Text = "Por favor, aguarde a geração do Inventário Mensal para o SPED...."
                    ' Another run is still producing the inventory, so the label and wait cursor
                    ' stay up. After the wait the method returns True, whatever the final status
                    ' is.
                    Me.Cursor = Cursors.WaitCursor
                    lblAguarde2.Visible = True

                    Application.DoEvents()

                    ' Polls once per second on the UI thread and leaves when the status cannot be read or
                    ' becomes other than 1. The screen is repainted only by the single
                    ' DoEvents above.
                    While statusInventario = 1
                        ' Each call of UltimoDataInventarioSPED refreshes statusInventario, and
                        ' that refresh is what lets the loop condition change.
                        If UltimoDataInventarioSPED() = Nothing Then Exit While
                        Sleep(1000)
                    End While

                    lblAguarde2.Visible = False
                    Me.Cursor = Cursors.Default

                    Return True

                ElseIf statusInventario = 2 Then
                    'Se o inventário está em status = 2 ele foi interrompido na geração do arquivo.
                    If RealizaInventarioSPED(dataInventarioMes, "S") = False Then
                        ' If the resumed run fails, status 2 is written again, so the next sale
                        ' with online stock retries it.
                        MsgBox("Ocorreu um erro durante a geração do arquivo, por favor, abra o programa e tente novamente. !", MsgBoxStyle.Exclamation, Config.paf_nome)
                        AlteraStatusInventarioSPED(dataInventarioMes, 2)
                        Return False
                    Else
                        Return True
                    End If
                End If
            End If

        Catch ex As Exception
            ' The method also returns False for any status other than 0, 1 or 2.
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Essa função vai ser necessária para o inventario SPED Alterar a data caso seja necessario, mesma função da criada dentro do Inventario caso mude algo deve mudar ai tbm
    ''' ex: UltimoDataInventario por UltimoDataInventarioSPED
    ''' </summary>
    Private Function UltimoDataInventarioSPED() As DateTime
        ' Returns the newest Data_Referencia and stores it, with its STATUS, in dataInventario and
        ' statusInventario. With no row, both the date and the result are DateTime.MinValue, while
        ' statusInventario keeps its old value. If the query fails or throws, the result is also
        ' MinValue, which the wait loop compares against Nothing.
        Try
            Dim RS As DataSet = New DataSet
            Dim SQL As String = "SELECT TOP 1 [Data_Referencia], STATUS FROM [Invetario_SPED_Auxiliar] ORDER BY [Data_Referencia] DESC"
            If RS IsNot Nothing Then
                RS.Dispose()
            End If
            If FuncoesDados.RetornaConsulta(RS, Config.ConexaoDados, SQL, False) = False Then
                Exit Function
            End If
            If RS.Tables(0).Rows.Count > 0 Then
                dataInventario = Convert.ToDateTime(RS.Tables(0).Rows(0).Item("Data_Referencia"))
                UltimoDataInventarioSPED = Convert.ToDateTime(RS.Tables(0).Rows(0).Item("Data_Referencia"))
                statusInventario = Convert.ToInt16(RS.Tables(0).Rows(0).Item("STATUS"))
            Else
                dataInventario = System.DateTime.MinValue
                UltimoDataInventarioSPED = System.DateTime.MinValue
            End If
            RS.Dispose()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function


End Class
