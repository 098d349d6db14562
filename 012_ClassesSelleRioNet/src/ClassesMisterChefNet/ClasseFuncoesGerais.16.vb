' Records the items of one paid sale as receipt rows, building one positional stored-procedure
' call per item and running it on the caller's connection. ProdutoInsertVendido reads the sale's
' items for the current screen and appends synthetic items for a consumption complement, a service
' charge and a delivery fee. It then hands the table to RealizaRateioVenda and
' AtualizaRateioComissao, or for SAT sales adds each issued CF-e's values through
' RatearDivisaoCupomSat. The service and fee rows move to the commission table before the
' remaining items are inserted, and the sale's special items follow with mostly fixed values. The
' sale GUID, the connection choice and the ByRef COOUsado flow through these stages in that order,
' and any failed call stops the sequence with False.
Imports System.IO
Imports System.Text
Imports Util.Texto
Imports Util.Conversoes
Imports Util.Conversoes.Converters
Imports ClassesMisterChefNet.Configuracoes
Imports ClassesMisterChefNet.BancoDados.Util
Imports ElroTor.Helper
Imports ElroTor.XML

Namespace ClassesMisterChefNet
Partial Public Class ClasseFuncoesGerais

#Region "Funções de Inserção"
    ''' <summary>
    ''' Writes every item of one paid sale to the receipt records and returns True only when all
    ''' stored-procedure calls succeed. TelaTP selects both the item source and the sale kind. The
    ''' payment amounts only become yes/no flags. COOUsado is ByRef and may be replaced by the SAT
    ''' or delivery branches. dtComissao is replaced by a table holding the service and fee rows
    ''' plus each successfully inserted item. Optional Integer and Decimal parameters defaulted to
    ''' Nothing arrive as 0, so the later "&gt; 0" tests treat an omitted value as absent.
    ''' </summary>
    Public Function ProdutoInsertVendido(StringConnL As String, mEsa As String, Cupom As String, TelaTP As String, Operador As String, itemLoja As String, dtCaixa As String, Caixa As String, ValorCortesia As String, ValorDinheiro As String, ValorCheque As String, ValorCartao As String, ValorTicket As String, ValorContra As String, ValorPendura As String, ByRef COOUsado As String, Consumacao As String, Periodo As String, CPF_CNPJ As String, SerieECF As String, NumeroECF As String, NumeroNFD As String, CodigoFLDE As String, CupomDividido As Boolean, NumeroDividido As String, NumeroNF As String, SerieNF As String, SubserieNF As String, MovDay As String, expLive As Boolean, Optional guidNf As String = Nothing, Optional CodigoClienteDestinatario As Integer = Nothing, Optional CodigoFornecedorDestinataior As Integer = Nothing, Optional CodigoLojaCliente As String = "", Optional codCliente As Integer = Nothing, Optional valorDesconto As Decimal = Nothing, Optional valorSubTotal As Decimal = Nothing, Optional valorAcrescimoServico As Decimal = Nothing, Optional valorTaxaEntrega As Decimal = Nothing, Optional ByRef dtComissao As DataTable = Nothing, Optional modoEmergencial As Boolean = False, Optional ECF_OK As Boolean = True, Optional VendaNFCe As Boolean = False, Optional VendaSat As Boolean = False, Optional chavesCFe As List(Of String) = Nothing) As Boolean

        ' Stays False unless execution reaches the end of both insert loops, so every early return
        ' and the Catch block report failure.
        Dim Sucesso As Boolean = False

        Try
            Dim dtHrStr As String
            ' The current date and time are captured once as a string, so every receipt row of
            ' both loops gets the same recording timestamp and the same fallback hour.
            dtHrStr = Now

            ' Entrega and Balcao are set only by the Select Case below. They decide whether the
            ' service-charge and delivery-fee items are added and which flags reach the
            ' procedures. Entrega also decides whether COO, series and ECF number are read from
            ' each row rather than from the parameters.
            Dim Entrega As Boolean = False
            Dim Balcao As Boolean = False
            Dim COOEntregaGravado As String = Nothing
            Dim SerieEntregaGravado As String = Nothing
            Dim NumeroECFEntregaGravado As String = Nothing

            Dim ValorAcrescimoAcumulado As Decimal
            Dim CortesiaGravada As Boolean
            Dim DinheiroGravado As Boolean
            Dim ChequeGravado As Boolean
            Dim CartaoGravado As Boolean
            Dim TicketGravado As Boolean
            Dim ContraGravado As Boolean
            Dim PenduraGravado As Boolean
            Dim QuantidadeItem As Double
            Dim PrecoItem As Double

            ' criacao records that the delivery last-order delete already ran in this call.
            ' mesaOriginalLida records that hora and CPF were captured from a row. Both start
            ' False and only ever move to True.
            Dim criacao As Boolean
            Dim mesaOriginalLida As Boolean
            Dim hora As String
            Dim CPF As String

            ValorAcrescimoAcumulado = 0
            criacao = False
            Entrega = False
            Balcao = False
            COOEntregaGravado = Nothing
            SerieEntregaGravado = Nothing
            NumeroECFEntregaGravado = Nothing
            CortesiaGravada = False
            DinheiroGravado = False
            ChequeGravado = False
            CartaoGravado = False
            TicketGravado = False
            ContraGravado = False
            PenduraGravado = False
            QuantidadeItem = 0
            PrecoItem = 0

            Dim GuidVenda As String = ""
            Dim TelaVenda As String
            ' Maps the screen name to the sale label written on each receipt row. The four counter
            ' variants collapse to "Balcão" and set Balcao, which is also passed to
            ' Pagamento_Seleciona_Produtos. "PedidoVenda" becomes "Pedido de Venda". Any other
            ' screen name leaves TelaVenda as Nothing and sets neither flag.
            Select Case TelaTP
                Case "Mesa"
                    TelaVenda = "Mesa"
                Case "Cartão"
                    TelaVenda = "Cartão"
                Case "Balcão", "Balcão Touch", "Contingência", "Contingência Touch"
                    TelaVenda = "Balcão" : Balcao = True
                Case "Entrega"
                    TelaVenda = "Entrega" : Entrega = True
                Case "PedidoVenda"
                    TelaVenda = "Pedido de Venda"
                Case "NFe"
                    TelaVenda = "NFe"
                Case Else
                    TelaVenda = Nothing
            End Select
            ' A payment kind becomes a flag only when its amount converts to more than zero.
            ' Example: a positive cash amount with a zero card amount sets DinheiroGravado True
            ' and CartaoGravado False. Only these seven flags are written, identically on every
            ' inserted item, never the amounts themselves.
            If Converters.CDbl2(ValorCortesia) > 0 Then CortesiaGravada = True
            If Converters.CDbl2(ValorDinheiro) > 0 Then DinheiroGravado = True
            If Converters.CDbl2(ValorCheque) > 0 Then ChequeGravado = True
            If Converters.CDbl2(ValorCartao) > 0 Then CartaoGravado = True
            If Converters.CDbl2(ValorTicket) > 0 Then TicketGravado = True
            If Converters.CDbl2(ValorContra) > 0 Then ContraGravado = True
            If Converters.CDbl2(ValorPendura) > 0 Then PenduraGravado = True


            Dim selectProdutos As String

            ' selectProdutos holds a connection string, not a query: the local one when
            ' TerminalOffLine is set, otherwise the main one. It is used to read the items, the
            ' 997/999 product setup and the special items, and to rewrite the delivery last-order
            ' table. The receipt inserts themselves go to StringConnL instead.
            If TerminalOffLine Then
                selectProdutos = Config.ConexaoDadosLocal
            Else
                selectProdutos = Config.ConexaoDados
            End If

            Dim RsProd As DataSet
            ' Sales orders list their items by mEsa and itemLoja. NFe lists by guidNf, so guidNf
            ' must be set for that screen, or ToString throws and the Catch returns False. Every
            ' other screen uses Pagamento_Seleciona_Produtos with the counter flag. Only the first
            ' table of the result is used, and the synthetic rows below are appended to that same
            ' table.
            If TelaTP = "PedidoVenda" Then
                RsProd = RetornaDataSet(selectProdutos, "Execute [PEDIDO_LISTAR_ITENS_PAGAMENTO] " & crtNumero(mEsa) & "," & crtNumero(itemLoja), False, True)
            ElseIf TelaTP = "NFe" Then
                RsProd = RetornaDataSet(selectProdutos, "Execute [NFe_LISTAR_ITENS_PAGAMENTO] " & crtTexto(guidNf.ToString), False, True)
            Else
                RsProd = RetornaDataSet(selectProdutos, "Execute Pagamento_Seleciona_Produtos " & crtNumero(mEsa) & "," & crtNumero(itemLoja) & "," & crtBooleano(Balcao), False, True)
            End If

            Dim consultaCupom As String

            'Calcula Total de Acrescimo... 
            'E Soma ao Total de Acrescimo do cupom impresso na função CorrigeValorAcrescimo(decDiferencaCupom,cupomEscolhido())

            'Valor Total do Acrescimo 
            ValorAcrescimoAcumulado = CDec(0)
            'Rateio dos Acrescimos do Cupom
            If RsProd.Tables(0).Rows.Count > 0 Then
                ' With items present, the sale GUID comes from the first row and the surcharge
                ' total is the sum of AcrescimoFracionado over all rows. Example: rows holding
                ' 1.50 and 2.00 give 3.50. The service charge may be added to this total further
                ' down.
                GuidVenda = RsProd.Tables(0).Rows(0)("GuidVenda").ToString
                ValorAcrescimoAcumulado = RsProd.Tables(0).Compute("SUM(AcrescimoFracionado)", "")
            Else
                Dim sqlGuid As String
                ' With no items, the GUID is looked up in the local fiscal log by the COO and ECF
                ' series passed in, so synthetic rows and special items can still carry it. If no
                ' log row matches, GuidVenda stays empty and the surcharge total stays zero.
                sqlGuid = String.Format("SELECT TOP 1 GuidVenda FROM [ECF LOG LOCAL] WHERE [COO] = {0} AND [Nº Serie ECF] = {1}", crtNumero(COOUsado), crtTexto(SerieECF))
                Dim rsBusca As DataSet
                rsBusca = RetornaDataSet(Config.ConexaoDadosLocal, sqlGuid, False, True)
                If rsBusca.Tables(0).Rows.Count > 0 Then
                    GuidVenda = rsBusca.Tables(0).Rows(0)("GuidVenda").ToString
                End If
                rsBusca.Dispose()
            End If


            ' inserir consumacao no pagamento
            If C_decCampo(Consumacao) <> 0 Then

                Dim sqlComp As String
                Dim rsComp As DataSet

                ' Product 999 of the current store supplies the tax setup of the consumption
                ' complement. Rows(0) is read without a count check, so the store must have that
                ' product. Otherwise the exception goes to the outer Catch, a message box shows
                ' it, and the method returns False before any receipt row is written.
                sqlComp = "SELECT * FROM ESTOQUE WHERE [CÓDIGO PRODUTO] = 999 AND LOJA = " & crtNumero(itemLoja)
                rsComp = RetornaDataSet(selectProdutos, sqlComp, False, True)

                ' The complement becomes a synthetic item whose quantity is the amount and whose
                ' price is 1, so its line total equals that amount. Example: a complement of 12.50
                ' is stored as 12.50 units at 1.00. It keeps its own name, so unlike the service
                ' and fee rows it stays in the table and is inserted like a real item.
                Dim linhaServico As DataRow = RsProd.Tables(0).NewRow()

                linhaServico("Código Produto") = "999"
                linhaServico("Nome Produto") = "COMPLEMENTO DE CONSUMACAO"
                linhaServico("Operador") = Operador
                linhaServico("Quantidade") = C_decCampo(Consumacao)
                linhaServico("Unidade") = "UN"
                linhaServico("Grupo") = "CONSUMACAO"
                linhaServico("SubGrupo") = "CONSUMACAO"
                linhaServico("Preço") = 1
                linhaServico("Fornecedor") = ""
                linhaServico("Composição") = 0
                linhaServico("Observação") = ""

                If RsProd.Tables(0).Rows.Count > 0 Then
                    ' The counter continues after the highest existing value, so an existing
                    ' maximum of 7 gives 8. With no rows it starts at 1, because Compute over an
                    ' empty table has no maximum to add to.
                    linhaServico("Contador Inteiros") = RsProd.Tables(0).Compute("MAX([Contador Inteiros])", "") + 1
                Else
                    linhaServico("Contador Inteiros") = 1
                End If

                linhaServico("1/3") = 0
                linhaServico("Código Adicional") = 0
                linhaServico("Impresso") = 0

                ' The PIS, COFINS, CFOP and ICMS-reduction fields are copied from product 999 with
                ' DBNull replaced by 0. CFOP comes from the product's CFOP_venda column.
                linhaServico("PIS_valor") = IIf(IsDBNull(rsComp.Tables(0).Rows(0).Item("PIS_valor")) = True, 0, rsComp.Tables(0).Rows(0).Item("PIS_valor"))
                linhaServico("PIS") = IIf(IsDBNull(rsComp.Tables(0).Rows(0).Item("PIS")) = True, 0, rsComp.Tables(0).Rows(0).Item("PIS"))
                linhaServico("PIS_Tipo_Calculo") = IIf(IsDBNull(rsComp.Tables(0).Rows(0).Item("PIS_Tipo_Calculo")) = True, 0, rsComp.Tables(0).Rows(0).Item("PIS_Tipo_Calculo"))
                linhaServico("CST_PIS") = IIf(IsDBNull(rsComp.Tables(0).Rows(0).Item("CST_PIS")) = True, 0, rsComp.Tables(0).Rows(0).Item("CST_PIS"))
                linhaServico("CST_COFINS") = IIf(IsDBNull(rsComp.Tables(0).Rows(0).Item("CST_COFINS")) = True, 0, rsComp.Tables(0).Rows(0).Item("CST_COFINS"))
                linhaServico("COFINS_TIPO_CALCULO") = IIf(IsDBNull(rsComp.Tables(0).Rows(0).Item("COFINS_TIPO_CALCULO")) = True, 0, rsComp.Tables(0).Rows(0).Item("COFINS_TIPO_CALCULO"))
                linhaServico("COFINS_VALOR") = IIf(IsDBNull(rsComp.Tables(0).Rows(0).Item("COFINS_VALOR")) = True, 0, rsComp.Tables(0).Rows(0).Item("COFINS_VALOR"))
                linhaServico("COFINS") = IIf(IsDBNull(rsComp.Tables(0).Rows(0).Item("COFINS")) = True, 0, rsComp.Tables(0).Rows(0).Item("COFINS"))
                linhaServico("CFOP") = IIf(IsDBNull(rsComp.Tables(0).Rows(0).Item("CFOP_venda")) = True, 0, rsComp.Tables(0).Rows(0).Item("CFOP_venda"))
                linhaServico("PER_REDUCAO_BC_ICMS") = IIf(IsDBNull(rsComp.Tables(0).Rows(0).Item("PER_REDUCAO_BC_ICMS")) = True, 0, rsComp.Tables(0).Rows(0).Item("PER_REDUCAO_BC_ICMS"))

                linhaServico("CST_PIS") = IIf(IsDBNull(rsComp.Tables(0).Rows(0).Item("CST_PIS")) = True, 0, rsComp.Tables(0).Rows(0).Item("CST_PIS"))
                linhaServico("PIS_Tipo_Calculo") = IIf(IsDBNull(rsComp.Tables(0).Rows(0).Item("PIS_Tipo_Calculo")) = True, 0, rsComp.Tables(0).Rows(0).Item("PIS_Tipo_Calculo"))
                linhaServico("TIPO_ITEM") = IIf(IsDBNull(rsComp.Tables(0).Rows(0).Item("TIPO_ITEM")) = True, 0, rsComp.Tables(0).Rows(0).Item("TIPO_ITEM"))
                ' Imposto, Tributo and, further down, Local Impressão are copied as they are,
                ' DBNull included. The receipt loop then turns a null Imposto, Tributo or Local
                ' Impressão into a null parameter.
                linhaServico("Imposto") = rsComp.Tables(0).Rows(0).Item("Imposto")
                linhaServico("Tributo") = rsComp.Tables(0).Rows(0).Item("Tributo")
                linhaServico("ValorUnitario") = 1

                ' The discount, surcharge and promotion fields start at zero, or at MinValue for
                ' dates. The receipt loop passes Acrescimo and Desconto to crtNumero without a
                ' DBNull check, so this row sends zero there.
                linhaServico("Desconto") = CDec(0)
                linhaServico("DescontoCalculoRateio") = CDec(0)
                linhaServico("Acrescimo") = CDec(0)
                linhaServico("Promocao") = 0
                linhaServico("Preco_Promo") = 0
                linhaServico("PromocaoHabilitada") = 0
                linhaServico("PromoDataInicio") = Date.MinValue
                linhaServico("PromoDataFim") = Date.MinValue
                linhaServico("PromoHoraInicio") = Date.MinValue
                linhaServico("PromoHoraFim") = Date.MinValue
                linhaServico("PromoPercentual") = 0

                linhaServico("Local Impressão") = rsComp.Tables(0).Rows(0).Item("Local Impressão")
                linhaServico("Terminal") = Config.TerminalNumero
                linhaServico("GuidVenda") = GuidVenda

                ' Promotor, waiter and client store are inherited from the first real item. With
                ' no items, the promoter is 0, the waiter is the configured user code and the
                ' client store is the current store formatted by crtNumero.
                If RsProd.Tables(0).Rows.Count > 0 Then

                    linhaServico("Promotor") = C_intCampo(RsProd.Tables(0).Rows(0)("Promotor").ToString)
                    linhaServico("Garçom") = RsProd.Tables(0).Rows(0)("Garçom").ToString
                    linhaServico("Loja Cliente") = RsProd.Tables(0).Rows(0)("Loja Cliente").ToString
                Else

                    linhaServico("Promotor") = 0
                    linhaServico("Garçom") = Config.ConfigUsuarioCodigo
                    linhaServico("Loja Cliente") = crtNumero(itemLoja)

                End If

                ' numeroItem is taken before Add, so it is the next position: with 4 rows already
                ' present, the new row gets 5.
                linhaServico("numeroItem") = RsProd.Tables(0).Rows.Count + 1

                RsProd.Tables(0).Rows.Add(linhaServico)

                rsComp.Dispose()

            End If

            ' The service charge is recorded as its own 999 item only when all of these hold: it
            ' is positive, the configuration asks for it, the sale is not a delivery, and the
            ' screen is neither sales order nor NFe. Otherwise the Else branch below handles it.
            If valorAcrescimoServico > 0 And Config.Config_Vendas_GravarServicoComoProduto And Entrega = False And Not TelaTP = "PedidoVenda" And Not TelaTP = "NFe" Then
                Dim sqlComp As String
                Dim rsComp As DataSet

                sqlComp = "SELECT * FROM ESTOQUE WHERE [CÓDIGO PRODUTO] = 999 AND LOJA = " & crtNumero(itemLoja)
                rsComp = RetornaDataSet(selectProdutos, sqlComp, False, True)

                Dim linhaServico As DataRow = RsProd.Tables(0).NewRow()

                linhaServico("Código Produto") = "999"
                ' The filter further down uses the name AcrescimoServico to pull this row out of
                ' the item table before the receipt inserts, so renaming it would send the charge
                ' to Recebimento_Inserir_Produto as a product. Quantity carries the amount at unit
                ' value 1: a 10.00 charge becomes 10 units.
                linhaServico("Nome Produto") = "AcrescimoServico"
                linhaServico("Imposto") = rsComp.Tables(0).Rows(0).Item("Imposto")
                linhaServico("Tributo") = rsComp.Tables(0).Rows(0).Item("Tributo")
                linhaServico("Unidade") = "UN"
                linhaServico("ValorUnitario") = 1
                ' This row writes 1/3 only if that column exists. The complement and delivery-fee
                ' rows write it unconditionally, so those two paths need the column in the item
                ' listing.
                If RsProd.Tables(0).Columns.Contains("1/3") Then linhaServico("1/3") = 0
                linhaServico("Quantidade") = valorAcrescimoServico

                linhaServico("PIS_valor") = IIf(IsDBNull(rsComp.Tables(0).Rows(0).Item("PIS_valor")) = True, 0, rsComp.Tables(0).Rows(0).Item("PIS_valor"))
                linhaServico("PIS") = IIf(IsDBNull(rsComp.Tables(0).Rows(0).Item("PIS")) = True, 0, rsComp.Tables(0).Rows(0).Item("PIS"))
                linhaServico("PIS_Tipo_Calculo") = IIf(IsDBNull(rsComp.Tables(0).Rows(0).Item("PIS_Tipo_Calculo")) = True, 0, rsComp.Tables(0).Rows(0).Item("PIS_Tipo_Calculo"))
                linhaServico("CST_PIS") = IIf(IsDBNull(rsComp.Tables(0).Rows(0).Item("CST_PIS")) = True, 0, rsComp.Tables(0).Rows(0).Item("CST_PIS"))
                linhaServico("CST_COFINS") = IIf(IsDBNull(rsComp.Tables(0).Rows(0).Item("CST_COFINS")) = True, 0, rsComp.Tables(0).Rows(0).Item("CST_COFINS"))
                linhaServico("COFINS_TIPO_CALCULO") = IIf(IsDBNull(rsComp.Tables(0).Rows(0).Item("COFINS_TIPO_CALCULO")) = True, 0, rsComp.Tables(0).Rows(0).Item("COFINS_TIPO_CALCULO"))
                linhaServico("COFINS_VALOR") = IIf(IsDBNull(rsComp.Tables(0).Rows(0).Item("COFINS_VALOR")) = True, 0, rsComp.Tables(0).Rows(0).Item("COFINS_VALOR"))
                linhaServico("COFINS") = IIf(IsDBNull(rsComp.Tables(0).Rows(0).Item("COFINS")) = True, 0, rsComp.Tables(0).Rows(0).Item("COFINS"))
                linhaServico("CFOP") = IIf(IsDBNull(rsComp.Tables(0).Rows(0).Item("CFOP_venda")) = True, 0, rsComp.Tables(0).Rows(0).Item("CFOP_venda"))
                linhaServico("PER_REDUCAO_BC_ICMS") = IIf(IsDBNull(rsComp.Tables(0).Rows(0).Item("PER_REDUCAO_BC_ICMS")) = True, 0, rsComp.Tables(0).Rows(0).Item("PER_REDUCAO_BC_ICMS"))

                linhaServico("CST_PIS") = IIf(IsDBNull(rsComp.Tables(0).Rows(0).Item("CST_PIS")) = True, 0, rsComp.Tables(0).Rows(0).Item("CST_PIS"))
                linhaServico("PIS_Tipo_Calculo") = IIf(IsDBNull(rsComp.Tables(0).Rows(0).Item("PIS_Tipo_Calculo")) = True, 0, rsComp.Tables(0).Rows(0).Item("PIS_Tipo_Calculo"))
                linhaServico("TIPO_ITEM") = IIf(IsDBNull(rsComp.Tables(0).Rows(0).Item("TIPO_ITEM")) = True, 0, rsComp.Tables(0).Rows(0).Item("TIPO_ITEM"))

                ' Exactly one of CST and CSOSN is filled. When the product has no CSOSN (null or
                ' 0), the code from CST_CSOSN_Venda goes into CST and CSOSN is null. Otherwise the
                ' same code goes into CSOSN and CST is null. The receipt loop derives a CST from
                ' Tributo only when both are empty.
                If IsDBNull(rsComp.Tables(0).Rows(0).Item("CSOSN")) OrElse rsComp.Tables(0).Rows(0).Item("CSOSN") = 0 Then
                    'Mudança para Layout 2.0
                    linhaServico("CST") = rsComp.Tables(0).Rows(0).Item("CST_CSOSN_Venda")
                    linhaServico("CSOSN") = DBNull.Value
                Else
                    linhaServico("CSOSN") = rsComp.Tables(0).Rows(0).Item("CST_CSOSN_Venda")
                    linhaServico("CST") = DBNull.Value
                End If

                ' Unidade is overwritten with the product's own unit, replacing the "UN" set
                ' above. The delivery-fee row keeps "UN".
                linhaServico("Unidade") = rsComp.Tables(0).Rows(0).Item("Unidade")

                linhaServico("Desconto") = CDec(0)
                linhaServico("DescontoCalculoRateio") = CDec(0)
                linhaServico("Acrescimo") = CDec(0)
                linhaServico("Promocao") = 0
                linhaServico("Preco_Promo") = 0
                linhaServico("PromocaoHabilitada") = 0
                linhaServico("PromoDataInicio") = Date.MinValue
                linhaServico("PromoDataFim") = Date.MinValue
                linhaServico("PromoHoraInicio") = Date.MinValue
                linhaServico("PromoHoraFim") = Date.MinValue
                linhaServico("PromoPercentual") = 0

                ' Tax bases, tax values and net value are zeroed because the receipt loop passes
                ' these columns straight to crtNumero without a DBNull check.
                linhaServico("ValorPIS") = 0
                linhaServico("ValorCOFINS") = 0
                linhaServico("BaseCalculoPIS") = 0
                linhaServico("BaseCalculoCOFINS") = 0
                linhaServico("ValorICMS") = 0
                linhaServico("BaseCalculoICMS") = 0
                linhaServico("ValorLiquido") = 0
                linhaServico("numeroItem") = RsProd.Tables(0).Rows.Count + 1

                RsProd.Tables(0).Rows.Add(linhaServico)

            Else
                ' When the charge is not stored as an item and the sale is not a delivery, it is
                ' added to the surcharge total handed to RealizaRateioVenda. Example: 3.50 of item
                ' surcharges plus 10.00 of service gives 13.50. A delivery ignores
                ' valorAcrescimoServico entirely, and a zero charge adds nothing.
                If Entrega = False Then
                    ValorAcrescimoAcumulado = ValorAcrescimoAcumulado + valorAcrescimoServico
                End If

            End If

            ' A delivery with a positive fee gets a synthetic item from product 997 of the store,
            ' with the fee as quantity and 1 as unit value. The same Rows(0) precondition as for
            ' product 999 applies. Its name, TaxaEntrega, is what later moves it into dtComissao
            ' instead of the receipt table.
            If Entrega And valorTaxaEntrega > 0 Then
                Dim sqlComp As String
                Dim rsComp As DataSet

                sqlComp = "SELECT * FROM ESTOQUE WHERE [CÓDIGO PRODUTO] = 997 AND LOJA = " & crtNumero(itemLoja)
                rsComp = RetornaDataSet(selectProdutos, sqlComp, False, True)


                Dim linhaServico As DataRow = RsProd.Tables(0).NewRow()

                linhaServico("Código Produto") = "997"
                linhaServico("Nome Produto") = "TaxaEntrega"
                linhaServico("Imposto") = rsComp.Tables(0).Rows(0).Item("Imposto")
                linhaServico("Tributo") = rsComp.Tables(0).Rows(0).Item("Tributo")

                linhaServico("PER_REDUCAO_BC_ICMS") = IIf(IsDBNull(rsComp.Tables(0).Rows(0).Item("PER_REDUCAO_BC_ICMS")) =
                                        True, 0, rsComp.Tables(0).Rows(0).Item("PER_REDUCAO_BC_ICMS"))

                linhaServico("ValorUnitario") = 1
                linhaServico("Quantidade") = valorTaxaEntrega
                linhaServico("1/3") = 0
                linhaServico("PIS_valor") = IIf(IsDBNull(rsComp.Tables(0).Rows(0).Item("PIS_valor")) = True, 0,
                                        rsComp.Tables(0).Rows(0).Item("PIS_valor"))
                linhaServico("PIS") = IIf(IsDBNull(rsComp.Tables(0).Rows(0).Item("PIS")) = True, 0,
                                        rsComp.Tables(0).Rows(0).Item("PIS"))
                linhaServico("PIS_Tipo_Calculo") = IIf(IsDBNull(rsComp.Tables(0).Rows(0).Item("PIS_Tipo_Calculo")) =
                                                    True, 0, rsComp.Tables(0).Rows(0).Item("PIS_Tipo_Calculo"))
                linhaServico("CST_PIS") = IIf(IsDBNull(rsComp.Tables(0).Rows(0).Item("CST_PIS")) = True, 0,
                                            rsComp.Tables(0).Rows(0).Item("CST_PIS"))
                linhaServico("CST_COFINS") = IIf(IsDBNull(rsComp.Tables(0).Rows(0).Item("CST_COFINS")) = True, 0,
                                                    rsComp.Tables(0).Rows(0).Item("CST_COFINS"))
                linhaServico("COFINS_TIPO_CALCULO") = IIf(
                    IsDBNull(rsComp.Tables(0).Rows(0).Item("COFINS_TIPO_CALCULO")) = True, 0,
                    rsComp.Tables(0).Rows(0).Item("COFINS_TIPO_CALCULO"))
                linhaServico("COFINS_VALOR") = IIf(IsDBNull(rsComp.Tables(0).Rows(0).Item("COFINS_VALOR")) = True, 0,
                                                    rsComp.Tables(0).Rows(0).Item("COFINS_VALOR"))
                linhaServico("COFINS") = IIf(IsDBNull(rsComp.Tables(0).Rows(0).Item("COFINS")) = True, 0,
                                                rsComp.Tables(0).Rows(0).Item("COFINS"))
                linhaServico("CFOP") = IIf(IsDBNull(rsComp.Tables(0).Rows(0).Item("CFOP_venda")) = True, 0,
                                                    rsComp.Tables(0).Rows(0).Item("CFOP_venda"))
                linhaServico("PER_REDUCAO_BC_ICMS") = IIf(
                    IsDBNull(rsComp.Tables(0).Rows(0).Item("PER_REDUCAO_BC_ICMS")) = True, 0,
                    rsComp.Tables(0).Rows(0).Item("PER_REDUCAO_BC_ICMS"))

                linhaServico("CST_PIS") = IIf(IsDBNull(rsComp.Tables(0).Rows(0).Item("CST_PIS")) = True, 0,
                                                rsComp.Tables(0).Rows(0).Item("CST_PIS"))
                linhaServico("TIPO_ITEM") = IIf(IsDBNull(rsComp.Tables(0).Rows(0).Item("TIPO_ITEM")) = True, 0,
                                                rsComp.Tables(0).Rows(0).Item("TIPO_ITEM"))

                linhaServico("Unidade") = "UN"

                ' Same exclusive CST/CSOSN choice as for the service-charge row, driven by product
                ' 997's CSOSN.
                If IsDBNull(rsComp.Tables(0).Rows(0).Item("CSOSN")) OrElse rsComp.Tables(0).Rows(0).Item("CSOSN") = 0 Then
                    'Mudança para Layout 2.0
                    linhaServico("CST") = rsComp.Tables(0).Rows(0).Item("CST_CSOSN_Venda")
                    linhaServico("CSOSN") = DBNull.Value
                Else
                    linhaServico("CSOSN") = rsComp.Tables(0).Rows(0).Item("CST_CSOSN_Venda")
                    linhaServico("CST") = DBNull.Value
                End If
                linhaServico("Desconto") = CDec(0)
                linhaServico("DescontoCalculoRateio") = CDec(0)
                linhaServico("Acrescimo") = CDec(0)
                linhaServico("Promocao") = 0
                linhaServico("Preco_Promo") = 0
                linhaServico("PromocaoHabilitada") = 0
                linhaServico("PromoDataInicio") = Date.MinValue
                linhaServico("PromoDataFim") = Date.MinValue
                linhaServico("PromoHoraInicio") = Date.MinValue
                linhaServico("PromoHoraFim") = Date.MinValue
                linhaServico("PromoPercentual") = 0
                linhaServico("numeroItem") = RsProd.Tables(0).Rows.Count + 1

                RsProd.Tables(0).Rows.Add(linhaServico)
            End If

            ' Ordinary screens that are not SAT sales pass the completed table to
            ' RealizaRateioVenda, with the discount, subtotal and accumulated surcharge, and then
            ' to AtualizaRateioComissao with the sale GUID. Sales orders and NFe skip both calls.
            ' SAT sales take their per-item values from the issued CF-e instead. Both calls must
            ' come after every synthetic row has been added.
            If TelaTP <> "PedidoVenda" And TelaTP <> "NFe" And Not VendaSat Then
                RealizaRateioVenda(RsProd.Tables(0), valorDesconto, valorSubTotal, ValorAcrescimoAcumulado, ECF_OK)
                'Pegar saldo retido pelo desconto/acrescimo de rateio e rateia no campo CalculoAuxiliarComissao
                AtualizaRateioComissao(RsProd.Tables(0), GuidVenda)
            End If

            'Varre o datatable contendo a consulta ao banco para ratear o valor, por item devido a divisao de cupom.
            If VendaSat Then
                ' For SAT sales, each row's net value, discount and surcharge are accumulated from
                ' the CF-e XML documents of the sale, with one RatearDivisaoCupomSat call per
                ' document. chavesCFe must hold at least one key: an empty or missing list throws,
                ' and the outer Catch returns False.
                Dim cFeXml As Venda.CFe = Nothing
                Dim caminhao As String = ""
                Dim xmlString As String
                Dim chaveAvulsa As String

                ' The last key names the temporary file in the delivery branch; the non-delivery
                ' branch walks all keys instead.
                Dim indiceChaveFinal As Integer = chavesCFe.Count - 1
                Dim chaveSat As String = chavesCFe(indiceChaveFinal)

                ' A delivery SAT sale reads its CF-e XML from SatEntregaAux by sale GUID on the
                ' main connection, writes it to a temporary UTF-8 file and deserializes that file.
                ' When no row is found, nothing is accumulated and SerieECF and COOUsado keep
                ' their passed values.
                If Entrega Then
                    Dim sql As String = String.Format("SELECT * FROM [SatEntregaAux] WHERE [GuidVenda] = {0}", banco(GuidVenda, 0, False))
                    Dim dtEntrega As DataTable = RetornaDataSet(Config.ConexaoDados, sql, Config.TemWEB, True).Tables(0)

                    If dtEntrega.Rows.Count > 0 Then
                        xmlString = ""
                        xmlString = dtEntrega.Rows(0)("XmlSat").ToString

                        ' The temporary name is the backup folder, then Temp_, then the key
                        ' uppercased with CFE removed. Example: key CFe123 gives Temp_123.xml. No
                        ' separator is inserted, so the folder setting must end with one for the
                        ' file to land inside it.
                        caminhao = Config.ConfiguracoesSat.CaminhoBackupExtratos & "Temp_" & chaveSat.ToUpper.Replace("CFE", "") + ".xml"
                        File.WriteAllText(caminhao, xmlString, Encoding.UTF8)
                        cFeXml = XmlHelper.DeserializarXml(Of Venda.CFe)(caminhao)

                        RatearDivisaoCupomSat(RsProd, cFeXml, GuidVenda)

                        ' The issued document overrides the fiscal identity: SerieECF becomes the
                        ' SAT serial and the ByRef COOUsado the CF-e number. Both the receipt rows
                        ' and the caller therefore see the document's values.
                        SerieECF = cFeXml.InfCFe.Ide.NumeroSerieSat
                        COOUsado = cFeXml.InfCFe.Ide.NumeroCFe
                        chaveSat = cFeXml.InfCFe.Id.ToUpper.Replace("CFE", "")

                        ' Removing the temporary file is best effort. A failure here is swallowed,
                        ' so the sale recording continues.
                        Try
                            File.Delete(caminhao)
                        Catch ex As Exception

                        End Try
                    End If
                Else
                    chaveAvulsa = ""
                    ' A non-delivery SAT sale may have several CF-e when it was split. Each one is
                    ' read from the return folder as AD plus the key without CFE plus .xml, and
                    ' each adds into the same rows. SerieECF ends as the serial of the last
                    ' document; COOUsado is left as passed.
                    For Each chaveAtual As String In chavesCFe
                        chaveAvulsa = Config.ConfiguracoesSat.CaminhoRetorno + "AD" + chaveAtual.ToUpper.Replace("CFE", "") & ".xml"
                        cFeXml = XmlHelper.DeserializarXml(Of Venda.CFe)(chaveAvulsa)
                        SerieECF = cFeXml.InfCFe.Ide.NumeroSerieSat
                        RatearDivisaoCupomSat(RsProd, cFeXml, GuidVenda)

                    Next
                End If
            End If

            Dim Desconto As Decimal
            Dim DividirItem As Decimal
            Dim dataFilt As DataRow()

            Desconto = CDec(0)
            DividirItem = CDec(0)

            ' dtComissao receives an empty copy of the item table's columns, discarding whatever
            ' the caller passed. This loop fills it with the service and fee rows, and the main
            ' loop then appends each item after its successful insert.
            dtComissao = RsProd.Tables(0).Clone
            ' Select returns an array snapshot, so rows can be removed from the table inside the
            ' loop without disturbing the iteration. Only rows named AcrescimoServico or
            ' TaxaEntrega leave the table. The consumption complement, also product 999, stays and
            ' is inserted.
            dataFilt = RsProd.Tables(0).Select("[Código Produto] IN (997,999)")

            For i = 0 To dataFilt.Length - 1
                If dataFilt(i)("Nome Produto").ToString = "AcrescimoServico" Then
                    dtComissao.ImportRow(dataFilt(i))
                    RsProd.Tables(0).BeginInit()
                    RsProd.Tables(0).Rows.Remove(dataFilt(i))
                    RsProd.Tables(0).EndInit()
                ElseIf dataFilt(i)("Nome Produto").ToString = "TaxaEntrega" Then
                    dtComissao.ImportRow(dataFilt(i))
                    RsProd.Tables(0).BeginInit()
                    RsProd.Tables(0).Rows.Remove(dataFilt(i))
                    RsProd.Tables(0).EndInit()
                End If
            Next

            ' Each remaining item becomes one Recebimento_Inserir_Produto call on StringConnL. The
            ' parameters are positional, so the order of the appends below is the procedure's
            ' parameter order. Adding, removing or reordering one append shifts every later value
            ' into the wrong parameter. DBNull becomes a null or a default value, chosen case by
            ' case.
            For i = 0 To RsProd.Tables(0).Rows.Count - 1
                consultaCupom = "Execute Recebimento_Inserir_Produto "

                Dim codigoProdutoTratamentoIncentivo As String = String.Empty

                If IsDBNull(RsProd.Tables(0).Rows(i)("Código Produto")) = True Then
                    consultaCupom = consultaCupom & crtTextoNullo(Nothing)
                Else
                    consultaCupom = consultaCupom & crtTexto(RsProd.Tables(0).Rows(i)("Código Produto"))
                    codigoProdutoTratamentoIncentivo = RsProd.Tables(0).Rows(i)("Código Produto")
                End If

                If IsDBNull(RsProd.Tables(0).Rows(i)("Nome Produto")) = True Then
                    consultaCupom = consultaCupom & "," & crtTextoNullo(Nothing)
                Else
                    consultaCupom = consultaCupom & "," & crtTexto(RsProd.Tables(0).Rows(i)("Nome Produto"))
                End If
                consultaCupom = consultaCupom & "," & crtTexto(Operador)

                If IsDBNull(RsProd.Tables(0).Rows(i)("Quantidade")) = True Then
                    consultaCupom = consultaCupom & "," & crtNumero(Nothing)
                    QuantidadeItem = 0
                Else
                    QuantidadeItem = RsProd.Tables(0).Rows(i)("Quantidade")
                    consultaCupom = consultaCupom & "," & crtNumero(RsProd.Tables(0).Rows(i)("Quantidade"))
                End If

                If IsDBNull(RsProd.Tables(0).Rows(i)("Unidade")) = True Then
                    consultaCupom = consultaCupom & "," & crtTextoNullo(Nothing)
                Else
                    consultaCupom = consultaCupom & "," & crtTexto(RsProd.Tables(0).Rows(i)("Unidade"))
                End If

                If IsDBNull(RsProd.Tables(0).Rows(i)("Grupo")) = True Then
                    consultaCupom = consultaCupom & "," & crtTextoNullo(Nothing)
                Else
                    consultaCupom = consultaCupom & "," & crtTexto(RsProd.Tables(0).Rows(i)("Grupo"))
                End If

                If IsDBNull(RsProd.Tables(0).Rows(i)("Subgrupo")) = True Then
                    consultaCupom = consultaCupom & "," & crtTextoNullo(Nothing)
                Else
                    consultaCupom = consultaCupom & "," & crtTexto(RsProd.Tables(0).Rows(i)("Subgrupo"))
                End If

                ' Ordinary screens price from the Preço column; sales-order and NFe listings
                ' expose PRECO_ITEM instead.
                If Not TelaTP = "PedidoVenda" And Not TelaTP = "NFe" Then
                    If IsDBNull(RsProd.Tables(0).Rows(i)("Preço")) = True Then
                        consultaCupom = consultaCupom & "," & crtNumero(Nothing)
                        PrecoItem = 0
                    Else
                        PrecoItem = RsProd.Tables(0).Rows(i)("Preço")
                        consultaCupom = consultaCupom & "," & crtNumero(RsProd.Tables(0).Rows(i)("Preço"))
                    End If
                Else
                    If IsDBNull(RsProd.Tables(0).Rows(i)("PRECO_ITEM")) = True Then
                        consultaCupom = consultaCupom & "," & crtNumero(Nothing)
                        PrecoItem = 0
                    Else
                        PrecoItem = RsProd.Tables(0).Rows(i)("PRECO_ITEM")
                        consultaCupom = consultaCupom & "," & crtNumero(RsProd.Tables(0).Rows(i)("PRECO_ITEM"))
                    End If
                End If


                If IsDBNull(RsProd.Tables(0).Rows(i)("Fornecedor")) = True Then
                    consultaCupom = consultaCupom & "," & crtTextoNullo(Nothing)
                Else
                    consultaCupom = consultaCupom & "," & crtTexto(RsProd.Tables(0).Rows(i)("Fornecedor"))
                End If
                consultaCupom = consultaCupom & "," & crtTexto(Cupom) 'Cupom
                consultaCupom = consultaCupom & "," & crtTexto(Periodo) ' Turno
                consultaCupom = consultaCupom & "," & crtTexto(itemLoja)

                If IsDBNull(RsProd.Tables(0).Rows(i)("Composição")) = True Then
                    consultaCupom = consultaCupom & "," & crtBooleano(False)
                Else
                    consultaCupom = consultaCupom & "," & crtBooleano(False)
                End If

                ' This slot receives the item's position (i + 1) instead of text when FrmVenda is
                ' a sales order or NFe, or when the row has no Observação. Otherwise it receives
                ' the observation text.
                If FrmVenda = "PedidoVenda" Or FrmVenda = "NFe" Or IsDBNull(RsProd.Tables(0).Rows(i)("Observação")) = True Then
                    consultaCupom = consultaCupom & "," & crtNumero(i + 1)
                Else
                    consultaCupom = consultaCupom & "," & crtTexto(RsProd.Tables(0).Rows(i)("Observação"))
                End If

                If IsDBNull(RsProd.Tables(0).Rows(i)("Não Exibir no Cardápio")) = True Then
                    consultaCupom = consultaCupom & "," & crtBooleano(False)
                Else
                    consultaCupom = consultaCupom & "," & crtBooleano(RsProd.Tables(0).Rows(i)("Não Exibir no Cardápio"))
                End If


                consultaCupom = consultaCupom & "," & crtBooleano(Entrega)

                consultaCupom = consultaCupom & "," & crtBooleano(Balcao)
                ' These FrmVenda tests read a member of the class, not the TelaTP parameter. For
                ' sales orders and NFe they blank the waiter, promoter, credits, points, several
                ' cards, additional code, printed flag and the other counter-sale fields.
                If FrmVenda = "PedidoVenda" Or FrmVenda = "NFe" Or IsDBNull(RsProd.Tables(0).Rows(i)("Garçom")) = True Then
                    consultaCupom = consultaCupom & "," & crtTextoNullo(Nothing)
                Else
                    consultaCupom = consultaCupom & "," & crtTexto(RsProd.Tables(0).Rows(i)("Garçom"))
                End If
                consultaCupom = consultaCupom & "," & crtTexto(Caixa)

                ' For sales orders the stock flag is false. Other screens pass Baixa de Estoque,
                ' or false when it is null.
                If FrmVenda = "PedidoVenda" Then
                    consultaCupom = consultaCupom & "," & crtBooleano(False)
                ElseIf FrmVenda = "PedidoVenda" Then

                    Dim baixou As Boolean = False

                    If Not IsDBNull(RsProd.Tables(0).Rows(i)("BAIXOU_ESTOQUE")) Then
                        baixou = RsProd.Tables(0).Rows(i)("BAIXOU_ESTOQUE")
                    End If
                    consultaCupom = consultaCupom & "," & crtBooleano(baixou)
                Else
                    If IsDBNull(RsProd.Tables(0).Rows(i)("Baixa de Estoque")) = True Then
                        consultaCupom = consultaCupom & "," & crtBooleano(False)
                    Else
                        consultaCupom = consultaCupom & "," & crtBooleano(RsProd.Tables(0).Rows(i)("Baixa de Estoque"))
                    End If
                End If

                ' NFe rows get a null counter. Other rows are numbered by their position in the
                ' remaining table, starting at 1, not by their stored Contador Inteiros.
                If FrmVenda = "NFe" Then
                    'contador Inteiros
                    consultaCupom = consultaCupom & "," & crtTextoNullo(Nothing)
                Else
                    consultaCupom = consultaCupom & "," & crtTexto(i + 1)
                End If

                If IsDBNull(RsProd.Tables(0).Rows(i)("Local Impressão")) = True Then
                    consultaCupom = consultaCupom & "," & crtTextoNullo(Nothing)
                Else
                    consultaCupom = consultaCupom & "," & crtTexto(RsProd.Tables(0).Rows(i)("Local Impressão"))
                End If

                If FrmVenda = "PedidoVenda" Or FrmVenda = "NFe" Or IsDBNull(RsProd.Tables(0).Rows(i)("Cobrar Serviço")) = True Then
                    consultaCupom = consultaCupom & "," & crtBooleano(False)
                Else
                    consultaCupom = consultaCupom & "," & crtBooleano(RsProd.Tables(0).Rows(i)("Cobrar Serviço"))
                End If

                ' A row without Hora gets the hour of the start timestamp, for example 14 for a
                ' call made at 14:05.
                If IsDBNull(RsProd.Tables(0).Rows(i)("Hora")) = True Then
                    consultaCupom = consultaCupom & "," & crtTexto(Hour(dtHrStr))
                Else
                    consultaCupom = consultaCupom & "," & crtTexto(RsProd.Tables(0).Rows(i)("Hora"))
                End If

                consultaCupom = consultaCupom & "," & crtData(dtCaixa)

                ' Sales orders and NFe record the configured cash-register number as the terminal.
                ' Other screens use the row's Terminal, or a null text when it is empty.
                If FrmVenda = "PedidoVenda" Or FrmVenda = "NFe" Then
                    consultaCupom = consultaCupom & "," & crtTextoNullo(Config.CaixaNumero)
                Else
                    If IsDBNull(RsProd.Tables(0).Rows(i)("Terminal")) = True Then
                        consultaCupom = consultaCupom & "," & crtTextoNullo("")
                    Else
                        consultaCupom = consultaCupom & "," & crtTexto(RsProd.Tables(0).Rows(i)("Terminal"))
                    End If
                End If

                consultaCupom = consultaCupom & "," & crtTexto(TelaVenda)

                If IsDBNull(RsProd.Tables(0).Rows(i)("Produto Composto")) = True Then
                    consultaCupom = consultaCupom & "," & crtBooleano(False)
                Else
                    consultaCupom = consultaCupom & "," & crtBooleano(RsProd.Tables(0).Rows(i)("Produto Composto"))
                End If


                ' For NFe, a positive CodigoClienteDestinatario wins. NFe without it and without a
                ' row client sends null. Every other case sends the row's client, falling back to
                ' codCliente when the row has none. Example: ordinary sale, row client null,
                ' codCliente 42 gives 42.
                If FrmVenda = "NFe" And CodigoClienteDestinatario > 0 Then
                    consultaCupom = consultaCupom & "," & crtNumeroNullo(CodigoClienteDestinatario)
                ElseIf FrmVenda = "NFe" And IsDBNull(RsProd.Tables(0).Rows(i)("Código Cliente")) Then
                    consultaCupom = consultaCupom & "," & crtNumeroNullo(Nothing)
                Else
                    consultaCupom = consultaCupom & "," & crtNumeroNullo(IIf(IsDBNull(RsProd.Tables(0).Rows(i)("Código Cliente")), codCliente, RsProd.Tables(0).Rows(i)("Código Cliente")))
                End If
                'Alterado para gravar cod Cliente na venda

                If FrmVenda = "PedidoVenda" Or FrmVenda = "NFe" Or IsDBNull(RsProd.Tables(0).Rows(i)("Promotor")) = True Then
                    consultaCupom = consultaCupom & "," & crtTextoNullo(Nothing)
                Else
                    consultaCupom = consultaCupom & "," & crtNumeroNullo(RsProd.Tables(0).Rows(i)("Promotor"))
                End If

                If FrmVenda = "PedidoVenda" Or FrmVenda = "NFe" Or IsDBNull(RsProd.Tables(0).Rows(i)("Créditos")) = True Then
                    consultaCupom = consultaCupom & "," & crtNumero(Nothing)
                Else
                    consultaCupom = consultaCupom & "," & crtNumero(RsProd.Tables(0).Rows(i)("Créditos"))
                End If

                If IsDBNull(RsProd.Tables(0).Rows(i)("Imposto")) = True Then
                    consultaCupom = consultaCupom & "," & crtNumero(Nothing)
                Else
                    consultaCupom = consultaCupom & "," & crtNumero(RsProd.Tables(0).Rows(i)("Imposto"))
                End If

                If IsDBNull(RsProd.Tables(0).Rows(i)("Tributo")) = True Then
                    consultaCupom = consultaCupom & "," & crtTextoNullo(Nothing)
                Else
                    consultaCupom = consultaCupom & "," & crtTexto(RsProd.Tables(0).Rows(i)("Tributo"))
                End If

                ' NFC-e sales send a literal 0 in the COO slot. Non-delivery sales send COOUsado,
                ' possibly replaced by the SAT branch. Deliveries use the row's COO, null when
                ' absent, and send a null text instead when an NF number was given.
                If VendaNFCe Then
                    'Nota Fiscal de Consumidor Eletrônico 
                    consultaCupom = consultaCupom & ",0"
                Else
                    If (TelaTP = "Entrega") = False Then
                        consultaCupom = consultaCupom & "," & crtTexto(COOUsado)
                    Else
                        If IsDBNull(RsProd.Tables(0).Rows(i)("COO")) = True Then
                            consultaCupom = consultaCupom & "," & crtTextoNullo(Nothing)
                        Else
                            If Not String.IsNullOrEmpty(NumeroNF) Then
                                consultaCupom = consultaCupom & "," & crtTexto(Nothing)
                            Else
                                consultaCupom = consultaCupom & "," & crtTextoNullo(RsProd.Tables(0).Rows(i)("COO"))
                            End If

                            ' A delivery row with a COO copies it into the ByRef COOUsado, so
                            ' after the loop the caller holds the COO of the last such row.
                            COOUsado = RsProd.Tables(0).Rows(i)("COO")
                        End If
                    End If
                End If
                If COOEntregaGravado = Nothing Then
                    If VendaNFCe Then
                        COOEntregaGravado = "0"
                    Else
                        If (TelaTP = "Entrega") = False Then
                            COOEntregaGravado = COOUsado
                        Else
                            If IsDBNull(RsProd.Tables(0).Rows(i)("COO")) = True Then
                                COOEntregaGravado = Nothing
                            Else
                                COOEntregaGravado = RsProd.Tables(0).Rows(i)("COO")
                            End If
                        End If
                    End If

                End If

                'Inserir o valor Unitário dos Produtos na tabela do Recebimento

                If IsDBNull(RsProd.Tables(0).Rows(i)("Preço Compra")) = True Then
                    consultaCupom = consultaCupom & "," & crtNumero(Nothing)
                Else
                    consultaCupom = consultaCupom & "," & crtNumero(RsProd.Tables(0).Rows(i)("Preço Compra"))
                End If

                If IsDBNull(RsProd.Tables(0).Rows(i)("Pesável")) = True Then
                    consultaCupom = consultaCupom & "," & crtBooleano(False)
                Else
                    consultaCupom = consultaCupom & "," & crtBooleano(RsProd.Tables(0).Rows(i)("Pesável"))
                End If

                If IsDBNull(RsProd.Tables(0).Rows(i)("Dividido por")) = True Then
                    consultaCupom = consultaCupom & "," & crtNumero("1")
                Else
                    consultaCupom = consultaCupom & "," & crtNumero(RsProd.Tables(0).Rows(i)("Dividido por"))
                End If

                If FrmVenda = "PedidoVenda" Or FrmVenda = "NFe" Or IsDBNull(RsProd.Tables(0).Rows(i)("Pontos")) = True Then
                    consultaCupom = consultaCupom & "," & crtNumero(Nothing)
                Else
                    consultaCupom = consultaCupom & "," & crtNumero(RsProd.Tables(0).Rows(i)("Pontos"))
                End If

                If FrmVenda = "PedidoVenda" Or FrmVenda = "NFe" Or IsDBNull(RsProd.Tables(0).Rows(i)("Vários Cartões")) = True Then
                    consultaCupom = consultaCupom & "," & crtBooleano(False)
                Else
                    consultaCupom = consultaCupom & "," & crtBooleano(RsProd.Tables(0).Rows(i)("Vários Cartões"))
                End If

                consultaCupom = consultaCupom & "," & crtBooleano(CortesiaGravada)
                consultaCupom = consultaCupom & "," & crtBooleano(DinheiroGravado)
                consultaCupom = consultaCupom & "," & crtBooleano(ChequeGravado)
                consultaCupom = consultaCupom & "," & crtBooleano(CartaoGravado)
                consultaCupom = consultaCupom & "," & crtBooleano(TicketGravado)
                consultaCupom = consultaCupom & "," & crtBooleano(ContraGravado)
                consultaCupom = consultaCupom & "," & crtBooleano(PenduraGravado)
                consultaCupom = consultaCupom & "," & crtdtHora(dtHrStr)

                If IsDBNull(RsProd.Tables(0).Rows(i)("Data/Hora")) = True Then
                    consultaCupom = consultaCupom & "," & crtdtHora(Now)
                Else
                    consultaCupom = consultaCupom & "," & crtdtHora(RsProd.Tables(0).Rows(i)("Data/Hora"))
                End If

                'Tratamento do Cod loja cliente
                If (FrmVenda = "NFe" And CodigoClienteDestinatario = 0) OrElse IsDBNull(RsProd.Tables(0).Rows(i)("Loja Cliente")) = True Then
                    consultaCupom = consultaCupom & "," & crtNumeroNullo(Nothing)
                ElseIf FrmVenda = "NFe" And CodigoClienteDestinatario > 0 Then
                    consultaCupom = consultaCupom & "," & crtNumeroNullo(CodigoLojaCliente)
                Else
                    consultaCupom = consultaCupom & "," & crtNumeroNullo(RsProd.Tables(0).Rows(i)("Loja Cliente"))
                End If

                If IsDBNull(RsProd.Tables(0).Rows(i)("Operador")) = True Then
                    consultaCupom = consultaCupom & "," & crtTexto(Nothing)
                Else
                    consultaCupom = consultaCupom & "," & crtTexto(RsProd.Tables(0).Rows(i)("Operador"))
                End If


                consultaCupom = consultaCupom & "," & crtTexto(CPF_CNPJ)

                ' Series and ECF number follow the same rule as the COO. All screens except
                ' Entrega use the parameters. Deliveries use the row's Serie Fiscal (VazioTxt when
                ' null) and Nº do ECF.
                If (TelaTP = "Entrega") = False Then
                    consultaCupom = consultaCupom & "," & crtTexto(SerieECF)
                Else
                    If IsDBNull(RsProd.Tables(0).Rows(i)("Serie Fiscal")) = True Then
                        consultaCupom = consultaCupom & "," & crtTexto(VazioTxt)
                    Else
                        consultaCupom = consultaCupom & "," & crtTexto(RsProd.Tables(0).Rows(i)("Serie Fiscal"))
                    End If
                End If

                If SerieEntregaGravado = Nothing Then
                    If (TelaTP = "Entrega") = False Then
                        SerieEntregaGravado = SerieECF
                    Else
                        If IsDBNull(RsProd.Tables(0).Rows(i)("Serie Fiscal")) = True Then
                            SerieEntregaGravado = VazioTxt
                        Else
                            SerieEntregaGravado = RsProd.Tables(0).Rows(i)("Serie Fiscal")
                        End If
                    End If
                End If


                If (TelaTP = "Entrega") = False Then
                    consultaCupom = consultaCupom & "," & crtNumeroNullo(NumeroECF)
                Else
                    If IsDBNull(RsProd.Tables(0).Rows(i)("Nº do ECF")) = True Then
                        consultaCupom = consultaCupom & "," & crtNumeroNullo(Nullo)
                    Else
                        consultaCupom = consultaCupom & "," & crtNumeroNullo(RsProd.Tables(0).Rows(i)("Nº do ECF"))
                    End If
                End If

                If NumeroECFEntregaGravado = Nothing Then
                    If (TelaTP = "Entrega") = False Then
                        NumeroECFEntregaGravado = NumeroECF
                    Else
                        If IsDBNull(RsProd.Tables(0).Rows(i)("Nº do ECF")) = True Then
                            NumeroECFEntregaGravado = Nothing
                        Else
                            NumeroECFEntregaGravado = RsProd.Tables(0).Rows(i)("Nº do ECF")
                        End If
                    End If

                End If

                'Recebimento
                If IsDBNull(RsProd.Tables(0).Rows(i)("Data/Hora")) = True Then
                    ' The receipt date is the date part of the row's Data/Hora, or today when
                    ' null. The earlier slot sent the full date and time of the same column.
                    consultaCupom = consultaCupom & "," & crtData(Now)
                Else
                    consultaCupom = consultaCupom & "," & crtData(RsProd.Tables(0).Rows(i)("Data/Hora"))
                End If
                ' NFe sends no NFD. Sales orders, and rows without their own NFD, send the
                ' NumeroNFD parameter; other rows keep the stored value.
                If FrmVenda = "NFe" Then
                    consultaCupom = consultaCupom & "," & crtTexto(Nothing)
                ElseIf FrmVenda = "PedidoVenda" OrElse IsDBNull(RsProd.Tables(0).Rows(i)("Nº NFD")) = True Then
                    consultaCupom = consultaCupom & "," & crtTexto(NumeroNFD)
                Else
                    consultaCupom = consultaCupom & "," & crtTexto(RsProd.Tables(0).Rows(i)("Nº NFD"))
                End If

                consultaCupom = consultaCupom & "," & crtNumeroNullo(CodigoFLDE)
                consultaCupom = consultaCupom & "," & crtBooleano(CupomDividido)
                consultaCupom = consultaCupom & "," & crtNumero(NumeroDividido) 'Nº Cupom Anterior
                consultaCupom = consultaCupom & "," & crtNumeroNullo(NumeroNF)
                consultaCupom = consultaCupom & "," & "'" & crtNumeroNullo(SerieNF) & "'"
                consultaCupom = consultaCupom & "," & "'" & crtNumeroNullo(SubserieNF) & "'"

                ' The movement date is MovDay, except for delivery rows that carry their own Data
                ' Movimento ECF.
                If (TelaTP = "Entrega") = False OrElse IsDBNull(RsProd.Tables(0).Rows(i)("Data Movimento ECF")) = True Then
                    consultaCupom = consultaCupom & "," & crtData(MovDay)
                Else
                    consultaCupom = consultaCupom & "," & crtData(RsProd.Tables(0).Rows(i)("Data Movimento ECF"))
                End If

                If FrmVenda = "PedidoVenda" Or FrmVenda = "NFe" Or IsDBNull(RsProd.Tables(0).Rows(i)("1/3")) = True Then
                    consultaCupom = consultaCupom & "," & crtBooleano(False)
                Else
                    consultaCupom = consultaCupom & "," & crtBooleano(RsProd.Tables(0).Rows(i)("1/3"))
                End If

                consultaCupom = consultaCupom & "," & crtBooleano(expLive)

                If FrmVenda = "PedidoVenda" Or FrmVenda = "NFe" Or IsDBNull(RsProd.Tables(0).Rows(i)("Código Adicional")) = True Then
                    consultaCupom = consultaCupom & "," & Converters.C_numCampo(0, False)
                Else
                    consultaCupom = consultaCupom & "," & Converters.C_numCampo(RsProd.Tables(0).Rows(i)("Código Adicional"), False)
                End If

                If FrmVenda = "PedidoVenda" Or FrmVenda = "NFe" Or IsDBNull(RsProd.Tables(0).Rows(i)("Impresso")) = True Then
                    consultaCupom = consultaCupom & "," & crtBooleano(False)
                Else
                    consultaCupom = consultaCupom & "," & crtBooleano(RsProd.Tables(0).Rows(i)("Impresso"))
                End If

                ' The PIS/COFINS codes, calculation types, values, rates, item type and ICMS
                ' reduction default to 0 when null. Codes are sent as text and rates or values as
                ' numbers, matching how the synthetic rows were filled above.
                If IsDBNull(RsProd.Tables(0).Rows(i)("CST_PIS")) = True Then
                    consultaCupom = consultaCupom & "," & crtTexto(0)
                Else
                    consultaCupom = consultaCupom & "," & crtTexto(RsProd.Tables(0).Rows(i)("CST_PIS"))
                End If

                If IsDBNull(RsProd.Tables(0).Rows(i)("PIS_TIPO_CALCULO")) = True Then
                    consultaCupom = consultaCupom & "," & crtTexto(0)
                Else
                    consultaCupom = consultaCupom & "," & crtTexto(RsProd.Tables(0).Rows(i)("PIS_TIPO_CALCULO"))
                End If

                If IsDBNull(RsProd.Tables(0).Rows(i)("PIS_VALOR")) = True Then
                    consultaCupom = consultaCupom & "," & crtNumero(0)
                Else
                    consultaCupom = consultaCupom & "," & crtNumero(RsProd.Tables(0).Rows(i)("PIS_VALOR"))
                End If

                If IsDBNull(RsProd.Tables(0).Rows(i)("PIS")) = True Then
                    consultaCupom = consultaCupom & "," & crtNumero(0)
                Else
                    consultaCupom = consultaCupom & "," & crtNumero(RsProd.Tables(0).Rows(i)("PIS"))
                End If

                If IsDBNull(RsProd.Tables(0).Rows(i)("TIPO_ITEM")) = True Then
                    consultaCupom = consultaCupom & "," & crtTexto(0)
                Else
                    consultaCupom = consultaCupom & "," & crtTexto(RsProd.Tables(0).Rows(i)("TIPO_ITEM"))
                End If

                If IsDBNull(RsProd.Tables(0).Rows(i)("CST_COFINS")) = True Then
                    consultaCupom = consultaCupom & "," & crtTexto(0)
                Else
                    consultaCupom = consultaCupom & "," & crtTexto(RsProd.Tables(0).Rows(i)("CST_COFINS"))
                End If

                If IsDBNull(RsProd.Tables(0).Rows(i)("COFINS_TIPO_CALCULO")) = True Then
                    consultaCupom = consultaCupom & "," & crtTexto(0)
                Else
                    consultaCupom = consultaCupom & "," & crtTexto(RsProd.Tables(0).Rows(i)("COFINS_TIPO_CALCULO"))
                End If

                If IsDBNull(RsProd.Tables(0).Rows(i)("COFINS_VALOR")) = True Then
                    consultaCupom = consultaCupom & "," & crtNumero(0)
                Else
                    consultaCupom = consultaCupom & "," & crtNumero(RsProd.Tables(0).Rows(i)("COFINS_VALOR"))
                End If

                If IsDBNull(RsProd.Tables(0).Rows(i)("COFINS")) = True Then
                    consultaCupom = consultaCupom & "," & crtNumero(0)
                Else
                    consultaCupom = consultaCupom & "," & crtNumero(RsProd.Tables(0).Rows(i)("COFINS"))
                End If

                'Redução ICMS
                If IsDBNull(RsProd.Tables(0).Rows(i)("PER_REDUCAO_BC_ICMS")) = True Then
                    consultaCupom = consultaCupom & "," & crtNumero(0)
                Else
                    consultaCupom = consultaCupom & "," & crtNumero(RsProd.Tables(0).Rows(i)("PER_REDUCAO_BC_ICMS"))
                End If


                'Sem setor selecionado, grava de onde veio o produto
                If FrmVenda IsNot Nothing Then
                    If FrmVenda = "NFe" Then
                        TelaVenda = "NFe"
                    End If

                    If GlobaisSetores.SetorSelecionado Is Nothing Then
                        consultaCupom = consultaCupom & ",'"
                        If TelaVenda.IndexOf(" ") < 0 Then
                            consultaCupom = consultaCupom & TelaVenda.ToUpper
                        Else
                            consultaCupom = consultaCupom & TelaVenda.Substring(0, TelaVenda.IndexOf(" ")).ToUpper 'remoção de touch e demais descrição após espaço
                        End If
                        consultaCupom = consultaCupom & "'"
                    Else
                        consultaCupom = consultaCupom & ",'" & GlobaisSetores.SetorSelecionado.Setor.ToUpper & "'"
                    End If
                End If

                ' hora and CPF are set once, from the first ordinary-sale row that has Mesa
                ' Original, Código Cliente and Loja Cliente filled: hora gets the client code and
                ' CPF the client store. The delivery delete runs while the first row is processed,
                ' after this capture, so it sees them only when that first row supplied them.
                If Not FrmVenda = "PedidoVenda" And Not FrmVenda = "NFe" Then
                    'inserir mesa original na consulta cupom
                    If Not IsDBNull(RsProd.Tables(0).Rows(i)("Mesa Original")) And mesaOriginalLida = False Then
                        If Not IsDBNull(RsProd.Tables(0).Rows(i)("Código Cliente")) Then
                            If Not IsDBNull(RsProd.Tables(0).Rows(i)("Loja Cliente")) Then
                                mesaOriginalLida = True
                                hora = RsProd.Tables(0).Rows(i)("Código Cliente")
                                CPF = RsProd.Tables(0).Rows(i)("Loja Cliente")
                            End If
                        End If
                    End If
                End If

                ' The NF GUID slot takes the row's GuidNfe for sales orders. It takes guidNf in
                ' PED mode, for NFe, or for an NFC-e sale that passed one. Otherwise it is a
                ' literal null.
                If FrmVenda = "PedidoVenda" Then
                    consultaCupom = consultaCupom & "," & crtTexto(RsProd.Tables(0).Rows(i)("GuidNfe").ToString)
                ElseIf Config.MODO_SISTEMA = ModoSistema.PED Or FrmVenda = "NFe" Or (VendaNFCe AndAlso guidNf IsNot Nothing) Then
                    consultaCupom = consultaCupom & "," & crtTexto(guidNf.ToString)
                Else
                    consultaCupom = consultaCupom & ", null"
                End If

                ' Only NFe sends the destination supplier code; a literal null fills the slot
                ' otherwise.
                If FrmVenda = "NFe" Then
                    consultaCupom = consultaCupom & "," & crtNumero(CodigoFornecedorDestinataior)
                Else
                    consultaCupom = consultaCupom & ",null"
                End If

                ' Sales orders and NFe do not list the happy-hour column, so they send null there;
                ' other screens send the flag, or false when it is null.
                If Not TelaTP = "PedidoVenda" And Not TelaTP = "NFe" Then
                    If IsDBNull(RsProd.Tables(0).Rows(i)("ProdutoHappyHour")) Then
                        consultaCupom = consultaCupom & "," & crtBooleano(False)
                    Else
                        consultaCupom = consultaCupom & "," & crtBooleano(RsProd.Tables(0).Rows(i)("ProdutoHappyHour"))
                    End If
                Else
                    consultaCupom = consultaCupom & ", null"
                End If

                If VendaNFCe Then
                    consultaCupom = consultaCupom & ",1"
                Else
                    consultaCupom = consultaCupom & ",0"
                End If

                ' Each row with a GUID refreshes GuidVenda. The delivery last-order insert and all
                ' special items below therefore use the latest GUID seen.
                If IsDBNull(RsProd.Tables(0).Rows(i)("GuidVenda")) = True OrElse RsProd.Tables(0).Rows(i)("GuidVenda").ToString = "" Then
                    consultaCupom = consultaCupom & "," & crtTextoNullo(Nothing)
                Else
                    consultaCupom = consultaCupom & "," & crtTexto(RsProd.Tables(0).Rows(i)("GuidVenda").ToString)
                    GuidVenda = RsProd.Tables(0).Rows(i)("GuidVenda").ToString
                End If

                ' These tax and value columns are passed without a DBNull check. Every row
                ' reaching here therefore needs them filled, by the item listing, by rateio, or by
                ' the zeroing done for the synthetic rows.
                consultaCupom = consultaCupom & "," & crtNumero(RsProd.Tables(0).Rows(i)("ValorPIS")) 'ValorPIS
                consultaCupom = consultaCupom & "," & crtNumero(RsProd.Tables(0).Rows(i)("ValorCOFINS")) 'ValorCOFINS
                consultaCupom = consultaCupom & "," & crtNumero(RsProd.Tables(0).Rows(i)("BaseCalculoPIS")) 'BaseCalculoPIS
                consultaCupom = consultaCupom & "," & crtNumero(RsProd.Tables(0).Rows(i)("BaseCalculoCOFINS")) 'BaseCalculoCOFINS
                consultaCupom = consultaCupom & "," & crtNumero(RsProd.Tables(0).Rows(i)("ValorICMS")) 'ValorICMS
                consultaCupom = consultaCupom & "," & crtNumero(RsProd.Tables(0).Rows(i)("BaseCalculoICMS")) 'BaseCalculoICMS
                consultaCupom = consultaCupom & "," & crtNumero(RsProd.Tables(0).Rows(i)("ValorUnitario")) 'ValorUnitario
                consultaCupom = consultaCupom & "," & crtNumero(RsProd.Tables(0).Rows(i)("ValorLiquido")) 'ValorLiquido

                Dim cstIt, cfopIt As String

                cstIt = String.Empty
                cfopIt = String.Empty
                Dim csosnNull As Integer
                Dim cstNull As Integer

                ' csosnNull and cstNull are 1 when the column is null or empty. When both are 1, a
                ' CST is derived from the item's Tributo through CSTItem.
                If Not IsDBNull(RsProd.Tables(0).Rows(i)("CSOSN")) AndAlso Not String.IsNullOrEmpty(RsProd.Tables(0).Rows(i)("CSOSN")) Then
                    csosnNull = 0
                Else
                    csosnNull = 1
                End If

                If Not IsDBNull(RsProd.Tables(0).Rows(i)("CST")) AndAlso Not String.IsNullOrEmpty(RsProd.Tables(0).Rows(i)("CST")) Then
                    cstNull = 0
                Else
                    cstNull = 1
                End If

                If csosnNull = 1 And cstNull = 1 Then
                    cstIt = CSTItem(RsProd.Tables(0).Rows(i)("Tributo"))
                End If

                If IsDBNull(RsProd.Tables(0).Rows(i)("CSOSN")) = True Then
                    consultaCupom = consultaCupom & "," & crtTextoNullo(Nothing)
                Else
                    consultaCupom = consultaCupom & "," & crtTexto(RsProd.Tables(0).Rows(i)("CSOSN"))
                End If

                ' The CST slot takes a derived code first, then the row's CST, then null. A row
                ' with CSOSN set passes its CSOSN and whatever CST it holds.
                If String.IsNullOrEmpty(cstIt) And IsDBNull(RsProd.Tables(0).Rows(i)("CST")) = True Then
                    consultaCupom = consultaCupom & "," & crtTextoNullo(Nothing)
                ElseIf Not String.IsNullOrEmpty(cstIt) Then
                    consultaCupom = consultaCupom & "," & crtTexto(cstIt)
                Else
                    consultaCupom = consultaCupom & "," & crtTexto(RsProd.Tables(0).Rows(i)("CST"))
                End If


                ' A missing or empty CFOP is derived from Tributo through CFOPItem. A derived
                ' value then wins over the row's column, and null is sent only when both are
                ' absent.
                If IsDBNull(RsProd.Tables(0).Rows(i)("CFOP")) = True OrElse (String.IsNullOrEmpty(RsProd.Tables(0).Rows(i)("CFOP"))) Then
                    cfopIt = CFOPItem(RsProd.Tables(0).Rows(i)("Tributo"), "")
                End If

                If String.IsNullOrEmpty(cfopIt) And IsDBNull(RsProd.Tables(0).Rows(i)("CFOP")) = True Then
                    consultaCupom = consultaCupom & "," & crtTextoNullo(Nothing)
                ElseIf Not String.IsNullOrEmpty(cfopIt) Then
                    consultaCupom = consultaCupom & "," & crtTexto(cfopIt)
                Else
                    consultaCupom = consultaCupom & "," & crtTexto(RsProd.Tables(0).Rows(i)("CFOP"))
                End If

                consultaCupom = consultaCupom & "," & crtNumero(RsProd.Tables(0).Rows(i)("Acrescimo")) 'Acrescimo
                consultaCupom = consultaCupom & "," & crtNumero(RsProd.Tables(0).Rows(i)("Desconto")) 'Desconto


                ' Ordinary screens pass the web-loyalty offer flag and the tourist-agent code, or
                ' NULL. Sales orders and NFe pass two nulls, which keeps the SAT flag in its
                ' position.
                If Not TelaTP = "PedidoVenda" And Not TelaTP = "NFe" Then
                    consultaCupom += "," & Converters.C_boolCampo(IIf(IsDBNull(RsProd.Tables(0).Rows(i)("OfertaFidelidadeWeb")), False, RsProd.Tables(0).Rows(i)("OfertaFidelidadeWeb")), False)

                    If Not IsDBNull(RsProd.Tables(0).Rows(i)("CodigoAgenteTuristico")) Then
                        consultaCupom &= "," & crtNumero(RsProd.Tables(0).Rows(i)("CodigoAgenteTuristico"))
                    Else
                        consultaCupom &= ", " & "NULL"
                    End If
                Else
                    consultaCupom = consultaCupom & ", null"
                    consultaCupom = consultaCupom & ", null"
                End If

                consultaCupom += "," & Converters.C_boolCampo(VendaSat, False)

                ' A failed insert ends the method with False at once. Rows inserted in earlier
                ' iterations are not undone here. The remaining items, the last-order update and
                ' the special items are skipped.
                If Not DBUtil.QueryExecuteBD(StringConnL, consultaCupom, False, True, False) Then
                    Sucesso = False
                    Return Sucesso
                End If


                ' For deliveries, the client's last-order list is rebuilt on the selectProdutos
                ' connection. Under criacao, the first row deletes the client's old entries once
                ' per call, and every row then appends one entry; a failed delete or insert
                ' returns False.
                If TelaTP = "Entrega" Then
                    If criacao = False Then
                        If DBUtil.QueryExecuteBD(selectProdutos, "DELETE FROM [Entrega Ultimo Pedido] WHERE [Código Cliente] = " & crtNumero(hora) & " AND [Loja Cliente] = " & crtNumero(CPF), False, True, False) Then
                            criacao = True
                        Else
                            Sucesso = False
                            Return Sucesso
                        End If

                    End If

                    ' Entrega_Ultimo_Pedido_Insert also takes positional parameters, in this
                    ' order: client, product code, position, cash date, waiter, store, client
                    ' store, Cupom, product name, observation, Operador parameter, price,
                    ' quantity, row operator and sale GUID.
                    consultaCupom = "Execute Entrega_Ultimo_Pedido_Insert "

                    If IsDBNull(RsProd.Tables(0).Rows(i)("Código Cliente")) = True Then
                        consultaCupom = consultaCupom & crtNumeroNullo(Nothing)
                    Else
                        consultaCupom = consultaCupom & crtNumeroNullo(RsProd.Tables(0).Rows(i)("Código Cliente"))
                    End If

                    ' Alterado Produto na tabela de Ultimo Pedido para usar o Código não o nome do Produto.

                    If IsDBNull(RsProd.Tables(0).Rows(i)("Código Produto")) = True Then
                        consultaCupom = consultaCupom & "," & crtTextoNullo(Nothing)
                    Else
                        consultaCupom = consultaCupom & "," & crtTexto(RsProd.Tables(0).Rows(i)("Código Produto"))
                    End If

                    consultaCupom = consultaCupom & "," & crtNumero(i + 1)

                    If Not dtCaixa = Nothing Then
                        consultaCupom = consultaCupom & "," & crtData(dtCaixa)
                    Else
                        consultaCupom = consultaCupom & "," & crtData(dtCaixa)
                    End If

                    If IsDBNull(RsProd.Tables(0).Rows(i)("Garçom")) = True Then
                        consultaCupom = consultaCupom & "," & crtTextoNullo(Nothing)
                    Else
                        consultaCupom = consultaCupom & "," & crtTexto(RsProd.Tables(0).Rows(i)("Garçom"))
                    End If

                    If Not itemLoja = Nothing Then
                        consultaCupom = consultaCupom & "," & crtNumero(itemLoja)
                    Else
                        consultaCupom = consultaCupom & "," & crtNumero(itemLoja)
                    End If

                    If IsDBNull(RsProd.Tables(0).Rows(i)("Loja Cliente")) = True Then
                        consultaCupom = consultaCupom & "," & crtNumeroNullo(Nothing)
                    Else
                        consultaCupom = consultaCupom & "," & crtNumeroNullo(RsProd.Tables(0).Rows(i)("Loja Cliente"))
                    End If

                    If Not Cupom = Nothing Then
                        consultaCupom = consultaCupom & "," & crtTexto(Cupom)
                    Else
                        consultaCupom = consultaCupom & "," & crtTexto(Cupom)
                    End If

                    If IsDBNull(RsProd.Tables(0).Rows(i)("Nome Produto")) = True Then
                        consultaCupom = consultaCupom & "," & crtTextoNullo(Nothing)
                    Else
                        consultaCupom = consultaCupom & "," & crtTexto(RsProd.Tables(0).Rows(i)("Nome Produto"))
                    End If

                    If IsDBNull(RsProd.Tables(0).Rows(i)("Observação")) = True Then
                        consultaCupom = consultaCupom & "," & crtTextoNullo(Nothing)
                    Else
                        consultaCupom = consultaCupom & "," & crtTexto(RsProd.Tables(0).Rows(i)("Observação"))
                    End If

                    If Not Operador = Nothing Then
                        consultaCupom = consultaCupom & "," & crtTexto(Operador)
                    Else
                        consultaCupom = consultaCupom & "," & crtTexto(Operador)
                    End If

                    If IsDBNull(RsProd.Tables(0).Rows(i)("Preço")) = True Then
                        consultaCupom = consultaCupom & "," & crtNumero(Nothing)
                    Else
                        consultaCupom = consultaCupom & "," & crtNumero(RsProd.Tables(0).Rows(i)("Preço"))
                    End If

                    If IsDBNull(RsProd.Tables(0).Rows(i)("Quantidade")) = True Then
                        consultaCupom = consultaCupom & "," & crtNumero(Nothing)
                    Else
                        consultaCupom = consultaCupom & "," & crtNumero(RsProd.Tables(0).Rows(i)("Quantidade"))
                    End If

                    If IsDBNull(RsProd.Tables(0).Rows(i)("Operador")) = True Then
                        consultaCupom = consultaCupom & "," & crtTexto(Nothing)
                    Else
                        consultaCupom = consultaCupom & "," & crtTexto(RsProd.Tables(0).Rows(i)("Operador"))
                    End If

                    consultaCupom = consultaCupom & "," & crtTextoNullo(GuidVenda)

                    If Not DBUtil.QueryExecuteBD(selectProdutos, consultaCupom, False, True, False) Then
                        Sucesso = False
                        Return Sucesso
                    End If

                End If

                ' Only rows whose receipt insert (and, for deliveries, last-order insert)
                ' succeeded reach dtComissao. They come after the service and fee rows imported
                ' earlier.
                dtComissao.ImportRow(RsProd.Tables(0).Rows(i))

            Next

            ' The item DataSet is released and the variable reused for the special items. These
            ' are listed by mEsa and itemLoja whatever the screen was.
            RsProd.Dispose()

            RsProd = RetornaDataSet(selectProdutos, "Execute Pagamento_Seleciona_Especiais " & crtNumero(mEsa) & "," & crtNumero(itemLoja), False, True)

            ' Special items use the same procedure and parameter order, with many slots fixed.
            ' These include the composite flag true, no observation or waiter, COO slot 0, the
            ' several-cards flag and all seven payment flags false, and MovDay as movement date.
            ' They get no rateio, no dtComissao copy and no last-order entry.
            For i = 0 To RsProd.Tables(0).Rows.Count - 1
                Dim codigoProdutoTratamentoIncentivo As String = String.Empty
                consultaCupom = "Execute Recebimento_Inserir_Produto "
                If IsDBNull(RsProd.Tables(0).Rows(i)("Código Produto")) = True Then
                    consultaCupom = consultaCupom & crtTextoNullo(Nullo)
                Else
                    consultaCupom = consultaCupom & crtTexto(RsProd.Tables(0).Rows(i)("Código Produto"))
                    codigoProdutoTratamentoIncentivo = RsProd.Tables(0).Rows(i)("Código Produto")
                End If
                If IsDBNull(RsProd.Tables(0).Rows(i)("Nome Produto")) = True Then
                    consultaCupom = consultaCupom & "," & crtTextoNullo(Nullo)
                Else
                    consultaCupom = consultaCupom & "," & crtTexto(RsProd.Tables(0).Rows(i)("Nome Produto"))
                End If
                consultaCupom = consultaCupom & "," & crtTexto(Operador)
                If IsDBNull(RsProd.Tables(0).Rows(i)("Quantidade")) = True Then
                    consultaCupom = consultaCupom & "," & crtNumero(0)
                Else
                    consultaCupom = consultaCupom & "," & crtNumero(RsProd.Tables(0).Rows(i)("Quantidade"))
                End If
                If IsDBNull(RsProd.Tables(0).Rows(i)("Unidade")) = True Then
                    consultaCupom = consultaCupom & "," & crtTextoNullo(Nullo)
                Else
                    consultaCupom = consultaCupom & "," & crtTexto(RsProd.Tables(0).Rows(i)("Unidade"))
                End If
                If IsDBNull(RsProd.Tables(0).Rows(i)("Grupo")) = True Then
                    consultaCupom = consultaCupom & "," & crtTextoNullo(Nullo)
                Else
                    consultaCupom = consultaCupom & "," & crtTexto(RsProd.Tables(0).Rows(i)("Grupo"))
                End If
                If IsDBNull(RsProd.Tables(0).Rows(i)("Subgrupo")) = True Then
                    consultaCupom = consultaCupom & "," & crtTextoNullo(Nullo)
                Else
                    consultaCupom = consultaCupom & "," & crtTexto(RsProd.Tables(0).Rows(i)("Subgrupo"))
                End If
                If IsDBNull(RsProd.Tables(0).Rows(i)("Preço")) = True Then
                    consultaCupom = consultaCupom & "," & crtNumero(0)
                Else
                    consultaCupom = consultaCupom & "," & crtNumero(RsProd.Tables(0).Rows(i)("Preço"))
                End If
                If IsDBNull(RsProd.Tables(0).Rows(i)("Fornecedor")) = True Then
                    consultaCupom = consultaCupom & "," & crtTextoNullo(Nullo)
                Else
                    consultaCupom = consultaCupom & "," & crtTexto(RsProd.Tables(0).Rows(i)("Fornecedor"))
                End If
                consultaCupom = consultaCupom & "," & crtTexto(Cupom)
                consultaCupom = consultaCupom & "," & crtTexto(Periodo)
                consultaCupom = consultaCupom & "," & crtTexto(itemLoja)
                consultaCupom = consultaCupom & "," & crtBooleano(True)
                consultaCupom = consultaCupom & "," & crtTexto(Nullo)

                If IsDBNull(RsProd.Tables(0).Rows(i)("Não Exibir no Cardápio")) = True Then
                    consultaCupom = consultaCupom & "," & crtBooleano(False)
                Else
                    consultaCupom = consultaCupom & "," & crtBooleano(RsProd.Tables(0).Rows(i)("Não Exibir no Cardápio"))
                End If

                consultaCupom = consultaCupom & "," & crtBooleano(Entrega)
                consultaCupom = consultaCupom & "," & crtBooleano(Balcao)
                consultaCupom = consultaCupom & "," & crtTexto(Nullo)
                consultaCupom = consultaCupom & "," & crtTexto(Caixa)
                consultaCupom = consultaCupom & "," & crtBooleano(False)

                ' Here the stored Contador Inteiros is kept, and the position i + 1 is only the
                ' fallback, unlike in the main loop.
                If IsDBNull(RsProd.Tables(0).Rows(i)("Contador Inteiros")) = True Then
                    consultaCupom = consultaCupom & "," & crtNumero(i + 1) ' Alterado para entrar na tabela Recebimento
                Else
                    consultaCupom = consultaCupom & "," & crtTexto(RsProd.Tables(0).Rows(i)("Contador Inteiros"))
                End If

                If IsDBNull(RsProd.Tables(0).Rows(i)("Local Impressão")) = True Then
                    consultaCupom = consultaCupom & "," & crtTextoNullo(Nullo)
                Else
                    consultaCupom = consultaCupom & "," & crtTexto(RsProd.Tables(0).Rows(i)("Local Impressão"))
                End If

                If IsDBNull(RsProd.Tables(0).Rows(i)("Cobrar Serviço")) = True Then
                    consultaCupom = consultaCupom & "," & crtBooleano(False)
                Else
                    consultaCupom = consultaCupom & "," & crtBooleano(RsProd.Tables(0).Rows(i)("Cobrar Serviço"))
                End If

                ' The hour comes from the start timestamp, and Data/Hora is the current time; the
                ' special listing's own time columns are not read.
                consultaCupom = consultaCupom & "," & crtTexto(Hour(dtHrStr))

                consultaCupom = consultaCupom & "," & crtData(dtCaixa)

                If IsDBNull(RsProd.Tables(0).Rows(i)("Terminal")) = True Then
                    consultaCupom = consultaCupom & "," & crtTextoNullo(Nullo)
                Else
                    consultaCupom = consultaCupom & "," & crtTexto(RsProd.Tables(0).Rows(i)("Terminal"))
                End If

                consultaCupom = consultaCupom & "," & crtTexto(TelaVenda)
                If IsDBNull(RsProd.Tables(0).Rows(i)("Produto Composto")) = True Then
                    consultaCupom = consultaCupom & "," & crtBooleano(False)
                Else
                    consultaCupom = consultaCupom & "," & crtBooleano(RsProd.Tables(0).Rows(i)("Produto Composto"))
                End If
                consultaCupom = consultaCupom & "," & crtNumeroNullo(Nullo)
                consultaCupom = consultaCupom & "," & crtNumero(0)
                consultaCupom = consultaCupom & "," & crtNumero(0)

                If IsDBNull(RsProd.Tables(0).Rows(i)("Imposto")) = True Then
                    consultaCupom = consultaCupom & "," & crtNumero(0)
                Else
                    consultaCupom = consultaCupom & "," & crtNumero(RsProd.Tables(0).Rows(i)("Imposto"))
                End If

                If IsDBNull(RsProd.Tables(0).Rows(i)("Tributo")) = True Then
                    consultaCupom = consultaCupom & "," & crtTextoNullo(Nullo)
                Else
                    consultaCupom = consultaCupom & "," & crtTexto(RsProd.Tables(0).Rows(i)("Tributo"))
                End If

                consultaCupom = consultaCupom & "," & crtNumero(0)

                If IsDBNull(RsProd.Tables(0).Rows(i)("Preço Compra")) = True Then
                    consultaCupom = consultaCupom & "," & crtNumero(0)
                Else
                    consultaCupom = consultaCupom & "," & crtNumero(RsProd.Tables(0).Rows(i)("Preço Compra"))
                End If

                If IsDBNull(RsProd.Tables(0).Rows(i)("Pesável")) = True Then
                    consultaCupom = consultaCupom & "," & crtBooleano(False)
                Else
                    consultaCupom = consultaCupom & "," & crtBooleano(RsProd.Tables(0).Rows(i)("Pesável"))
                End If

                If IsDBNull(RsProd.Tables(0).Rows(i)("Dividido por")) = True Then
                    consultaCupom = consultaCupom & "," & crtNumero(1)
                Else
                    consultaCupom = consultaCupom & "," & crtNumero(RsProd.Tables(0).Rows(i)("Dividido por"))
                End If
                ' Points 0, then the several-cards flag and the seven payment flags, all false,
                ' regardless of how the sale was paid.
                consultaCupom = consultaCupom & "," & crtNumero(0)
                consultaCupom = consultaCupom & "," & crtBooleano(False)
                consultaCupom = consultaCupom & "," & crtBooleano(False)
                consultaCupom = consultaCupom & "," & crtBooleano(False)
                consultaCupom = consultaCupom & "," & crtBooleano(False)
                consultaCupom = consultaCupom & "," & crtBooleano(False)
                consultaCupom = consultaCupom & "," & crtBooleano(False)
                consultaCupom = consultaCupom & "," & crtBooleano(False)
                consultaCupom = consultaCupom & "," & crtBooleano(False)
                consultaCupom = consultaCupom & "," & crtdtHora(dtHrStr)
                consultaCupom = consultaCupom & "," & crtdtHora(Now)
                consultaCupom = consultaCupom & "," & crtNumeroNullo(Nullo)
                consultaCupom = consultaCupom & "," & crtTexto(Nullo)
                consultaCupom = consultaCupom & "," & crtTexto(Nullo)
                consultaCupom = consultaCupom & "," & crtTexto(Nullo)
                consultaCupom = consultaCupom & "," & crtNumeroNullo(Nullo)
                consultaCupom = consultaCupom & "," & crtData(Now)
                consultaCupom = consultaCupom & "," & crtTexto(Nullo)
                consultaCupom = consultaCupom & "," & crtNumeroNullo(Nullo)
                consultaCupom = consultaCupom & "," & crtBooleano(False)
                consultaCupom = consultaCupom & "," & crtNumero(0)
                consultaCupom = consultaCupom & "," & crtNumeroNullo(Nullo)
                consultaCupom = consultaCupom & "," & crtNumeroNullo(Nullo)
                consultaCupom = consultaCupom & "," & crtNumeroNullo(Nullo)
                consultaCupom = consultaCupom & "," & crtData(MovDay)
                consultaCupom = consultaCupom & "," & crtBooleano(False)
                'Inserir dado DeliveryLivre
                consultaCupom = consultaCupom & "," & crtBooleano(expLive)

                consultaCupom = consultaCupom & "," & Converters.C_numCampo(0, False)
                consultaCupom = consultaCupom & ",0"


                If IsDBNull(RsProd.Tables(0).Rows(i)("CST_PIS")) = True Then
                    consultaCupom = consultaCupom & "," & crtTexto(0)
                Else
                    consultaCupom = consultaCupom & "," & crtTexto(RsProd.Tables(0).Rows(i)("CST_PIS"))
                End If

                If IsDBNull(RsProd.Tables(0).Rows(i)("PIS_TIPO_CALCULO")) = True Then
                    consultaCupom = consultaCupom & "," & crtTexto(0)
                Else
                    consultaCupom = consultaCupom & "," & crtTexto(RsProd.Tables(0).Rows(i)("PIS_TIPO_CALCULO"))
                End If

                If IsDBNull(RsProd.Tables(0).Rows(i)("PIS_VALOR")) = True Then
                    consultaCupom = consultaCupom & "," & crtNumero(0)
                Else
                    consultaCupom = consultaCupom & "," & crtNumero(RsProd.Tables(0).Rows(i)("PIS_VALOR"))
                End If

                If IsDBNull(RsProd.Tables(0).Rows(i)("PIS")) = True Then
                    consultaCupom = consultaCupom & "," & crtNumero(0)
                Else
                    consultaCupom = consultaCupom & "," & crtNumero(RsProd.Tables(0).Rows(i)("PIS"))
                End If

                If IsDBNull(RsProd.Tables(0).Rows(i)("TIPO_ITEM")) = True Then
                    consultaCupom = consultaCupom & "," & crtTexto(0)
                Else
                    consultaCupom = consultaCupom & "," & crtTexto(RsProd.Tables(0).Rows(i)("TIPO_ITEM"))
                End If

                If IsDBNull(RsProd.Tables(0).Rows(i)("CST_COFINS")) = True Then
                    consultaCupom = consultaCupom & "," & crtTexto(0)
                Else
                    consultaCupom = consultaCupom & "," & crtTexto(RsProd.Tables(0).Rows(i)("CST_COFINS"))
                End If

                If IsDBNull(RsProd.Tables(0).Rows(i)("COFINS_TIPO_CALCULO")) = True Then
                    consultaCupom = consultaCupom & "," & crtTexto(0)
                Else
                    consultaCupom = consultaCupom & "," & crtTexto(RsProd.Tables(0).Rows(i)("COFINS_TIPO_CALCULO"))
                End If

                If IsDBNull(RsProd.Tables(0).Rows(i)("COFINS_VALOR")) = True Then
                    consultaCupom = consultaCupom & "," & crtNumero(0)
                Else
                    consultaCupom = consultaCupom & "," & crtNumero(RsProd.Tables(0).Rows(i)("COFINS_VALOR"))
                End If

                If IsDBNull(RsProd.Tables(0).Rows(i)("COFINS")) = True Then
                    consultaCupom = consultaCupom & "," & crtNumero(0)
                Else
                    consultaCupom = consultaCupom & "," & crtNumero(RsProd.Tables(0).Rows(i)("COFINS"))
                End If

                'Redução ICMS
                If IsDBNull(RsProd.Tables(0).Rows(i)("PER_REDUCAO_BC_ICMS")) = True Then
                    consultaCupom = consultaCupom & "," & crtNumero(0)
                Else
                    consultaCupom = consultaCupom & "," & crtNumero(RsProd.Tables(0).Rows(i)("PER_REDUCAO_BC_ICMS"))
                End If


                'alternativa para obter o setor da venda
                If Not FrmVenda Is Nothing Then
                    ' The sector fallback here cuts FrmVenda itself at the first space and
                    ' upper-cases it, instead of using the sale label.
                    If GlobaisSetores.SetorSelecionado Is Nothing Then
                        consultaCupom = consultaCupom & ",'"
                        If FrmVenda.IndexOf(" ") < 0 Then
                            consultaCupom = consultaCupom & FrmVenda.ToUpper
                        Else
                            consultaCupom = consultaCupom & FrmVenda.Substring(0, FrmVenda.IndexOf(" ")).ToUpper 'remoção de touch e demais descrição após espaço
                        End If
                        consultaCupom = consultaCupom & "'"
                    Else
                        consultaCupom = consultaCupom & ",'" & GlobaisSetores.SetorSelecionado.Setor.ToUpper & "'"
                    End If
                End If

                If IsDBNull(RsProd.Tables(0).Rows(i)("ProdutoHappyHour")) Then
                    ' The two nulls fill the NF GUID and destination-supplier slots before the
                    ' happy-hour flag, which keeps positions aligned with the main loop. This call
                    ' ends after the discount and lacks the loyalty, tourist-agent and SAT slots
                    ' sent by the main loop.
                    consultaCupom = consultaCupom & ",null,null," & crtBooleano(False)
                Else
                    consultaCupom = consultaCupom & ",null,null," & crtBooleano(RsProd.Tables(0).Rows(i)("ProdutoHappyHour"))
                End If


                If VendaNFCe Then
                    'Nota Fiscal de Consumidor Eletrônico 
                    consultaCupom = consultaCupom & ",1"
                Else
                    consultaCupom = consultaCupom & ",0"
                End If

                ' Every special item carries the last sale GUID seen in the item loop, or the one
                ' found at the start when no item row had one.
                consultaCupom = consultaCupom & "," & crtTextoNullo(GuidVenda)
                consultaCupom = consultaCupom & "," & crtNumero(RsProd.Tables(0).Rows(i)("ValorPIS")) 'ValorPIS
                consultaCupom = consultaCupom & "," & crtNumero(RsProd.Tables(0).Rows(i)("ValorCOFINS")) 'ValorCOFINS
                consultaCupom = consultaCupom & "," & crtNumero(RsProd.Tables(0).Rows(i)("BaseCalculoPIS")) 'BaseCalculoPIS
                consultaCupom = consultaCupom & "," & crtNumero(RsProd.Tables(0).Rows(i)("BaseCalculoCOFINS")) 'BaseCalculoCOFINS
                consultaCupom = consultaCupom & "," & crtNumero(RsProd.Tables(0).Rows(i)("ValorICMS")) 'ValorICMS
                consultaCupom = consultaCupom & "," & crtNumero(RsProd.Tables(0).Rows(i)("BaseCalculoICMS")) 'BaseCalculoICMS
                consultaCupom = consultaCupom & "," & crtNumero(RsProd.Tables(0).Rows(i)("ValorUnitario")) 'ValorUnitario
                consultaCupom = consultaCupom & "," & crtNumero(RsProd.Tables(0).Rows(i)("ValorLiquido")) 'ValorLiquido

                Dim cstIt, cfopIt As String

                cstIt = String.Empty
                cfopIt = String.Empty
                Dim csosnNull As Integer
                Dim cstNull As Integer

                ' Same CST/CSOSN/CFOP derivation as in the main loop, so a special item with
                ' neither CST nor CSOSN gets a CST from its Tributo.
                If Not IsDBNull(RsProd.Tables(0).Rows(i)("CSOSN")) AndAlso Not String.IsNullOrEmpty(RsProd.Tables(0).Rows(i)("CSOSN")) Then
                    csosnNull = 0
                Else
                    csosnNull = 1
                End If

                If Not IsDBNull(RsProd.Tables(0).Rows(i)("CST")) AndAlso Not String.IsNullOrEmpty(RsProd.Tables(0).Rows(i)("CST")) Then
                    cstNull = 0
                Else
                    cstNull = 1
                End If

                If csosnNull = 1 And cstNull = 1 Then
                    cstIt = CSTItem(RsProd.Tables(0).Rows(i)("Tributo"))
                End If

                If IsDBNull(RsProd.Tables(0).Rows(i)("CSOSN")) = True Then
                    consultaCupom = consultaCupom & "," & crtTextoNullo(Nothing)
                Else
                    consultaCupom = consultaCupom & "," & crtTexto(RsProd.Tables(0).Rows(i)("CSOSN"))
                End If

                If String.IsNullOrEmpty(cstIt) And IsDBNull(RsProd.Tables(0).Rows(i)("CST")) = True Then
                    consultaCupom = consultaCupom & "," & crtTextoNullo(Nothing)
                ElseIf Not String.IsNullOrEmpty(cstIt) Then
                    consultaCupom = consultaCupom & "," & crtTexto(cstIt)
                Else
                    consultaCupom = consultaCupom & "," & crtTexto(RsProd.Tables(0).Rows(i)("CST"))
                End If


                If IsDBNull(RsProd.Tables(0).Rows(i)("CFOP")) = True OrElse (String.IsNullOrEmpty(RsProd.Tables(0).Rows(i)("CFOP"))) Then
                    cfopIt = CFOPItem(RsProd.Tables(0).Rows(i)("Tributo"), "")
                End If

                If String.IsNullOrEmpty(cfopIt) And IsDBNull(RsProd.Tables(0).Rows(i)("CFOP")) = True Then
                    consultaCupom = consultaCupom & "," & crtTextoNullo(Nothing)
                ElseIf Not String.IsNullOrEmpty(cfopIt) Then
                    consultaCupom = consultaCupom & "," & crtTexto(cfopIt)
                Else
                    consultaCupom = consultaCupom & "," & crtTexto(RsProd.Tables(0).Rows(i)("CFOP"))
                End If
                consultaCupom = consultaCupom & "," & crtNumero(RsProd.Tables(0).Rows(i)("Acrescimo")) 'Acrescimo
                consultaCupom = consultaCupom & "," & crtNumero(RsProd.Tables(0).Rows(i)("Desconto")) 'Desconto

                ' As in the item loop, a failure returns False immediately and leaves earlier
                ' inserts in place.
                If Not DBUtil.QueryExecuteBD(StringConnL, consultaCupom, False, True, False) Then
                    Sucesso = False
                    Return Sucesso
                End If

            Next

            ' Reached only when every item insert, every delivery last-order write and every
            ' special-item insert succeeded.
            Sucesso = True

        Catch ex As Exception
            ' Any exception is shown in a message box and the method returns False. Examples are a
            ' missing 997/999 product row, an empty chavesCFe, or a null guidNf on the NFe screen.
            ' Inserts made before the exception stay in place.
            MsgBox(ex.Message)
        End Try

        Return Sucesso

    End Function

#End Region


    ''' <summary>
    ''' Adds what one CF-e of a split sale charged for each item to the item's row (matched by
    ''' product code, one det per row): the net value, and the discount and surcharge on the item
    ''' and on the subtotal. Over all the sale's CF-e each row then holds its whole share.
    ''' </summary>
    Private Sub RatearDivisaoCupomSat(ByVal RsProd As DataSet, ByVal cFe As Venda.CFe, ByVal GuidVenda As String)
        ' usadas holds rows already matched by this document, so two det entries with the same
        ' product code land on two different rows. It is local to the call, so the next CF-e can
        ' match the same rows again and add its own values.
        Dim usadas As New List(Of DataRow)
        For Each det As Venda.DetalhamentoProduto In cFe.InfCFe.Detalhes
            ' A det takes the first unused row, in table order, whose Código Produto text equals
            ' the det's product code. Example: with rows 0 and 1 both code 10 and two dets for
            ' code 10, the first det goes to row 0 and the second to row 1.
            Dim linha As DataRow = RsProd.Tables(0).Rows.Cast(Of DataRow).FirstOrDefault(Function(r) Not usadas.Contains(r) AndAlso r("Código Produto").ToString = det.Produto.CodigoProduto)
            ' A det with no remaining row of its code is skipped, and its values reach no row.
            If linha Is Nothing Then Continue For
            usadas.Add(linha)
            ' Values are added to what the row already holds. Example: a row at 0 that gets 20.00
            ' from one CF-e and 15.00 from another ends with ValorLiquido 35.00.
            linha("ValorLiquido") = C_decCampo(linha("ValorLiquido").ToString) + det.Produto.ValorLiquidoItem
            ' The discount combines the item's own discount with its share of the subtotal
            ' discount: 1.00 plus 0.50 adds 1.50.
            linha("Desconto") = C_decCampo(linha("Desconto").ToString) + det.Produto.ValorDescontoSobreItem + det.Produto.ValorRateioDescontoSobreSubtotal
            ' The surcharge likewise combines the item's own surcharge with its share of the
            ' subtotal surcharge.
            linha("Acrescimo") = C_decCampo(linha("Acrescimo").ToString) + det.Produto.ValorAcrescimoSobreItem + det.Produto.ValorRateioAcrescimoSobreSubtotal
        Next
    End Sub

End Class
End Namespace
