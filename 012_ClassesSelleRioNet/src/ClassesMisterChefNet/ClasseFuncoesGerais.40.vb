' Registers a new stock product by turning a long list of product, pricing, tax, promotion and
' add-on settings into one T-SQL Execute statement for a stored procedure. The statement is run
' through QueryExecuteBD, and an inventory date is then written to a local ini file. Each value is
' turned into SQL text by the C_numCampo, C_strCampo, C_boolCampo or C_dateCampo helpers, by the
' kind of value the procedure expects. The result is a Boolean success flag, and exceptions are
' logged through cErro rather than passed to the caller.
Imports System.Transactions
Imports System.Data.SqlClient
Imports System.Web.Script.Serialization

Imports ClassesMisterChefNet.BancoDados.Util.DBUtil
Imports Util.Conversoes.Converters
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.XtraEditors
Imports ClassesMisterChefNet.BancoDados.Util

Namespace ClassesMisterChefNet
Partial Public Class ClasseFuncoesGerais

#Region "CADASTROS"

    ''' <summary>
    ''' Returns True only when QueryExecuteBD reports success for the generated statement. Most
    ''' numeric and date values arrive as strings and are formatted by the helpers, not parsed here.
    ''' TemWEB is the one parameter that never goes into the SQL text; it is passed to
    ''' QueryExecuteBD instead. The optional parameters come last so that older callers that pass
    ''' only the required list still compile, and those fields then go to the procedure as their
    ''' defaults.
    ''' </summary>
    Public Function EstoqueInsertProduto(Conn As String, Codigo As String, Produto As String, Operador As String, QtdeEstoque As String,
                                    QtdeMinima As String, UnidadeVenda As String, Grupo As String, Subgrupo As String,
                                    Composto As Boolean, NaoExibirCardapio As Boolean, PrecoVenda As String, PrecoCompra As String,
                                    Fornecedor As String, LocalImpressao As String, Fator As String, UnidadeCompra As String,
                                    TeclaTerminal As String, Pesavel As Boolean, Processado As Boolean, Imposto As String,
                                    CodigoReferencia As String, Auditoria As Boolean, CobrarServico As Boolean, CobrarConsumacao As Boolean,
                                    PontosFidelidade As String, Tributo As String, Setor As String, Validade1 As String,
                                    Validade2 As String, Receita As String, CreditosPromoter As String, Loja As String,
                                    QtdeMaximaVenda As String, DescricaoProduto As String, MargemLucro As String, TextoFiscal As String,
                                    TextoBotao As String, PermitirVendaFracionada As Boolean, Boqueta As Boolean, Ticket1a1 As Boolean,
                                    Complemento As Boolean, DescontoAutomatico As Boolean, Color1 As String, Color2 As String, Color3 As String,
                                    CFOP As String, CST As String, CSOSN_Entrada As Boolean?, IPI As String, ReducaoICMS As String, ExigeObservacao As Boolean,
                                    TributoCompra As String, TempoEntregaAdicional As String, NaoEstoqueOnLine As Boolean,
                                    InventarioFechamento As Boolean, Digitot As Boolean, MedidorFluxoDigitot As String, ChoppControl As Boolean, TemWEB As Boolean,
                                    ProdutoHappyHour As Boolean, AbateHappyHour As Boolean, CodigoHappyHour As String,
                                    MenorDeIdade As Boolean, TextoBtPocket As String, PontoDeTroca As String,
                                    BloquearPreco As Boolean, AtualizacaoPrecoData As String, NovoPreco As String, IAT As String, IPPT As String,
                                    AtualizacaoNaoExibirnoCardapioData As String, AtualizacaoNaoExibirCardapio As Boolean,
                                    PeriodicidadeInventario As String, OrdemTouch As String, MaisVendido As Boolean, OrdemMaisVendido As String,
                                    Plano1 As String, Plano2 As String, ImprimeScreen As Boolean, CodigoFornecedor As String, naoVendavel As Boolean,
                                    PromoHabilitado As Boolean, PromoDataInicio As String, PromoDataFim As String, PromoHoraInicio As String, PromoHoraFim As String,
                                    PromoDomingo As Boolean, PromoSegunda As Boolean, PromoTerca As Boolean, PromoQuarta As Boolean,
                                    PromoQuinta As Boolean, PromoSexta As Boolean, PromoSabado As Boolean, PromoPreco As String, PromoPercentual As Boolean,
                                    VenderEmPromo As Boolean, ExibeOsAdicional As Boolean, AdicionalEmCascata As Boolean, ApenasUmAdicional As Boolean,
                                    NaoVenderAdicional As Boolean, Optional QuantidadeMaximaAdicionais As Integer = 0, Optional cod_ncm As String = "",
                                    Optional contabilizarTicketMedio As Boolean = False, Optional linha_wisr As String = "",
                                    Optional PIS As String = "", Optional COFINS As String = "", Optional QuantidadeMinimaAdicionais As String = "",
                                    Optional TipoItem As String = "", Optional CstPIS As String = "",
                                    Optional AliquotaPISValor As String = "", Optional PISTipoCalculo As String = "",
                                    Optional CstCOFINS As String = "", Optional AliquotaCOFINSValor As String = "",
                                    Optional COFINSTipoCalculo As String = "", Optional RedBaseICMS As String = "",
                                    Optional CFOP_Entrada As String = "", Optional CST_CSOSN As String = "", Optional CSOSN As Boolean? = Nothing,
                                    Optional CstPISEntrada As String = "", Optional AliquotaPISValorEntrada As String = "",
                                       Optional AliquotaPISPerEntrada As String = "",
                                       Optional PISTipoCalculoEntrada As String = "", Optional CstCOFINSEntrada As String = "",
                                       Optional AliquotaCOFINSValorEntrada As String = "", Optional AliquotaCOFINSPerEntrada As String = "",
                                       Optional COFINSTipoCalculoEntrada As String = "", Optional PermitirIdentificacao As Boolean = False,
                                       Optional ExibirComoAdicional As Boolean = False, Optional CodigoExportacao As String = "",
                                       Optional CodigoBarras As Boolean = False, Optional ExibirComoHappyHour As Boolean = False,
                                         Optional CodigoNaturezaReceita As String = "", Optional codigoServicoAbrasf As String = "",
                                         Optional exigibilidadeIss As String = "", Optional incentivoFiscal As Boolean = False, Optional naturezaOperacaoISSQN As String = "") As Boolean

        ' Start from failure so that any exit through the Catch block, or a rejected execution,
        ' yields False.
        EstoqueInsertProduto = False
        ' The whole build, execution and ini write share one Try, so a failure in any of them is
        ' logged the same way.
        Try

            Dim SQL As String
            ' Values follow the procedure name without parameter names, so SQL Server binds them
            ' by position. The order of the lines below must match the procedure's parameter order
            ' exactly, not the order of this method's signature.
            SQL = "Execute Estoque_Inserir_Registro_01_30 "
            ' The first value has no leading comma; each later line adds its own "," prefix, so
            ' the statement never ends with a stray separator.
            SQL = SQL & C_numCampo(Codigo, False)
            ' Text fields all use the same C_strCampo options (False, 1, False), except the
            ' promotion hours, which pass True as the second argument.
            SQL = SQL & "," & C_strCampo(Produto, False, 1, False)
            SQL = SQL & "," & C_strCampo(Operador, False, 1, False)
            SQL = SQL & "," & C_numCampo(QtdeEstoque, False)
            SQL = SQL & "," & C_numCampo(QtdeMinima, False)
            SQL = SQL & "," & C_strCampo(UnidadeVenda, False, 1, False)
            SQL = SQL & "," & C_strCampo(Grupo, False, 1, False)
            SQL = SQL & "," & C_strCampo(Subgrupo, False, 1, False)
            ' Boolean flags go through C_boolCampo, which renders them in the form the procedure
            ' expects for its bit-style parameters.
            SQL = SQL & "," & C_boolCampo(Composto, False)
            SQL = SQL & "," & C_boolCampo(NaoExibirCardapio, False)
            SQL = SQL & "," & C_numCampo(PrecoVenda, False)
            SQL = SQL & "," & C_numCampo(PrecoCompra, False)
            SQL = SQL & "," & C_strCampo(Fornecedor, False, 1, False)
            SQL = SQL & "," & C_strCampo(LocalImpressao, False, 1, False)
            SQL = SQL & "," & C_numCampo(Fator, False)
            SQL = SQL & "," & C_strCampo(UnidadeCompra, False, 1, False)
            SQL = SQL & "," & C_strCampo(TeclaTerminal, False, 1, False)
            SQL = SQL & "," & C_boolCampo(Pesavel, False)
            SQL = SQL & "," & C_boolCampo(Processado, False)
            SQL = SQL & "," & C_numCampo(Imposto, False)
            SQL = SQL & "," & C_strCampo(CodigoReferencia, False, 1, False)
            SQL = SQL & "," & C_boolCampo(Auditoria, False)
            SQL = SQL & "," & C_boolCampo(CobrarServico, False)
            SQL = SQL & "," & C_boolCampo(CobrarConsumacao, False)
            SQL = SQL & "," & C_numCampo(PontosFidelidade, False)
            SQL = SQL & "," & C_strCampo(Tributo, False, 1, False)
            SQL = SQL & "," & C_strCampo(Setor, False, 1, False)
            SQL = SQL & "," & C_strCampo(Validade1, False, 1, False)
            SQL = SQL & "," & C_strCampo(Validade2, False, 1, False)
            SQL = SQL & "," & C_strCampo(Receita, False, 1, False)
            SQL = SQL & "," & C_numCampo(CreditosPromoter, False)
            SQL = SQL & "," & C_numCampo(Loja, False)
            SQL = SQL & "," & C_numCampo(QtdeMaximaVenda, False)
            SQL = SQL & "," & C_strCampo(DescricaoProduto, False, 1, False)
            SQL = SQL & "," & C_numCampo(MargemLucro, False)
            SQL = SQL & "," & C_strCampo(TextoFiscal, False, 1, False)
            SQL = SQL & "," & C_strCampo(TextoBotao, False, 1, False)
            SQL = SQL & "," & C_boolCampo(PermitirVendaFracionada, False)
            SQL = SQL & "," & C_boolCampo(Boqueta, False)
            SQL = SQL & "," & C_boolCampo(Ticket1a1, False)
            SQL = SQL & "," & C_boolCampo(Complemento, False)
            SQL = SQL & "," & C_boolCampo(DescontoAutomatico, False)
            SQL = SQL & "," & C_strCampo(Color1, False, 1, False)
            SQL = SQL & "," & C_strCampo(Color2, False, 1, False)
            SQL = SQL & "," & C_strCampo(Color3, False, 1, False)
            ' CFOP and CST pass True to C_numCampo, as do the other optional-looking numeric codes
            ' further down. Plain quantities and prices pass False.
            SQL = SQL & "," & C_numCampo(CFOP, True)
            SQL = SQL & "," & C_numCampo(CST, True)
            ' CSOSN_Entrada is a nullable Boolean, and it is the case where C_boolCampo gets True
            ' as its second argument. CSOSN near the end is handled the same way.
            SQL = SQL & "," & C_boolCampo(CSOSN_Entrada, True)
            SQL = SQL & "," & C_numCampo(IPI, False)
            SQL = SQL & "," & C_numCampo(ReducaoICMS, False)
            SQL = SQL & "," & C_boolCampo(ExigeObservacao, False)
            SQL = SQL & "," & C_strCampo(TributoCompra, False, 1, False)
            SQL = SQL & "," & C_numCampo(TempoEntregaAdicional, False)
            SQL = SQL & "," & C_boolCampo(NaoEstoqueOnLine, False)
            SQL = SQL & "," & C_boolCampo(InventarioFechamento, False)
            SQL = SQL & "," & C_boolCampo(Digitot, False)
            ' The meter value is written right after the Digitot flag and with the True option, so
            ' a product without that device can still be inserted.
            SQL = SQL & "," & C_numCampo(MedidorFluxoDigitot, True)
            SQL = SQL & "," & C_boolCampo(ChoppControl, False)
            SQL = SQL & "," & C_boolCampo(ProdutoHappyHour, False)
            SQL = SQL & "," & C_boolCampo(AbateHappyHour, False)
            SQL = SQL & "," & C_numCampo(CodigoHappyHour, True)
            SQL = SQL & "," & C_boolCampo(MenorDeIdade, False)
            SQL = SQL & "," & C_strCampo(TextoBtPocket, False, 1, False)
            SQL = SQL & "," & C_numCampo(PontoDeTroca, False)
            SQL = SQL & "," & C_boolCampo(BloquearPreco, False)
            ' Date fields use C_dateCampo with a single argument, so any empty-date handling is
            ' left wholly to that helper.
            SQL = SQL & "," & C_dateCampo(AtualizacaoPrecoData)
            ' NovoPreco sits between the price-update date and the IAT and IPPT texts. Moving it
            ' would shift every later positional value.
            SQL = SQL & "," & C_numCampo(NovoPreco, True)
            SQL = SQL & "," & C_strCampo(IAT, False, 1, False)
            SQL = SQL & "," & C_strCampo(IPPT, False, 1, False)
            SQL = SQL & "," & C_dateCampo(AtualizacaoNaoExibirnoCardapioData)
            SQL = SQL & "," & C_boolCampo(AtualizacaoNaoExibirCardapio, False)
            SQL = SQL & "," & C_numCampo(PeriodicidadeInventario, True)
            SQL = SQL & "," & C_numCampo(OrdemTouch, True)
            SQL = SQL & "," & C_boolCampo(MaisVendido, False)
            SQL = SQL & "," & C_numCampo(OrdemMaisVendido, True)
            SQL = SQL & "," & C_strCampo(Plano1, False, 1, False)
            SQL = SQL & "," & C_strCampo(Plano2, False, 1, False)
            SQL = SQL & "," & C_boolCampo(ImprimeScreen, False)
            SQL = SQL & "," & C_numCampo(CodigoFornecedor, True)
            SQL = SQL & "," & C_boolCampo(naoVendavel, False)
            SQL = SQL & "," & C_boolCampo(PromoHabilitado, False)
            SQL = SQL & "," & C_dateCampo(PromoDataInicio)
            SQL = SQL & "," & C_dateCampo(PromoDataFim)
            ' The promotion start and end hours are the only text fields passed with True as the
            ' second C_strCampo argument.
            SQL = SQL & "," & C_strCampo(PromoHoraInicio, True, 1, False)
            SQL = SQL & "," & C_strCampo(PromoHoraFim, True, 1, False)
            SQL = SQL & "," & C_boolCampo(PromoDomingo, False)
            SQL = SQL & "," & C_boolCampo(PromoSegunda, False)
            SQL = SQL & "," & C_boolCampo(PromoTerca, False)
            SQL = SQL & "," & C_boolCampo(PromoQuarta, False)
            SQL = SQL & "," & C_boolCampo(PromoQuinta, False)
            SQL = SQL & "," & C_boolCampo(PromoSexta, False)
            SQL = SQL & "," & C_boolCampo(PromoSabado, False)
            ' PromoPreco is followed by PromoPercentual, and the procedure receives both as
            ' separate values.
            SQL = SQL & "," & C_numCampo(PromoPreco, True)
            SQL = SQL & "," & C_boolCampo(PromoPercentual, False)
            SQL = SQL & "," & C_boolCampo(VenderEmPromo, False)
            SQL = SQL & "," & C_boolCampo(ExibeOsAdicional, False)
            SQL = SQL & "," & C_boolCampo(AdicionalEmCascata, False)
            SQL = SQL & "," & C_boolCampo(ApenasUmAdicional, False)
            SQL = SQL & "," & C_boolCampo(NaoVenderAdicional, False)
            ' QuantidadeMaximaAdicionais is an Integer, so CStr turns it into the string
            ' C_numCampo takes. With the default 0 the helper receives "0".
            SQL = SQL & "," & C_numCampo(CStr(QuantidadeMaximaAdicionais), False)
            SQL = SQL & "," & C_strCampo(cod_ncm, False, 1, False)
            SQL = SQL & "," & C_boolCampo(contabilizarTicketMedio, False)
            ' linha_wisr defaults to "" and is passed with the True option, like the other
            ' optional numeric codes.
            SQL = SQL & "," & C_numCampo(linha_wisr, True)
            SQL = SQL & "," & C_numCampo(PIS, False)
            SQL = SQL & "," & C_numCampo(COFINS, False)
            ' QuantidadeMinimaAdicionais is a String here, unlike the maximum above, so an omitted
            ' value reaches C_numCampo as "".
            SQL = SQL & "," & C_numCampo(QuantidadeMinimaAdicionais, False)
            SQL = SQL & "," & C_strCampo(TipoItem, False, 1, False)
            ' For the outgoing PIS and COFINS settings the SQL order is rate value, calculation
            ' type, then CST. That differs from the signature, where the CST comes first, and the
            ' procedure relies on this SQL order.
            SQL = SQL & "," & C_numCampo(AliquotaPISValor, False)
            SQL = SQL & "," & C_strCampo(PISTipoCalculo, False, 1, False)
            SQL = SQL & "," & C_strCampo(CstPIS, False, 1, False)
            SQL = SQL & "," & C_numCampo(AliquotaCOFINSValor, False)
            SQL = SQL & "," & C_strCampo(COFINSTipoCalculo, False, 1, False)
            SQL = SQL & "," & C_strCampo(CstCOFINS, False, 1, False)
            SQL = SQL & "," & C_numCampo(RedBaseICMS, False)
            ' The entry-side CFOP is a text value here, while the outgoing CFOP above went through
            ' C_numCampo.
            SQL = SQL & "," & C_strCampo(CFOP_Entrada, False, 1, False)
            SQL = SQL & "," & C_strCampo(CST_CSOSN, False, 1, False)
            ' CSOSN defaults to Nothing when omitted, and it is passed with the True option, like
            ' CSOSN_Entrada.
            SQL = SQL & "," & C_boolCampo(CSOSN, True)
            ' The entry-side PIS block sends four values (rate value, rate percent, calculation
            ' type, CST), one more than the outgoing block. The COFINS entry block below repeats
            ' the same four-value order.
            SQL = SQL & "," & C_numCampo(AliquotaPISValorEntrada, False)
            SQL = SQL & "," & C_numCampo(AliquotaPISPerEntrada, False)
            SQL = SQL & "," & C_strCampo(PISTipoCalculoEntrada, False, 1, False)
            SQL = SQL & "," & C_strCampo(CstPISEntrada, False, 1, False)
            SQL = SQL & "," & C_numCampo(AliquotaCOFINSValorEntrada, False)
            SQL = SQL & "," & C_numCampo(AliquotaCOFINSPerEntrada, False)
            SQL = SQL & "," & C_strCampo(COFINSTipoCalculoEntrada, False, 1, False)
            SQL = SQL & "," & C_strCampo(CstCOFINSEntrada, False, 1, False)
            ' From here on the values come from optional parameters with False or "" defaults, so
            ' callers that omit them still send a full positional list.
            SQL = SQL & "," & C_boolCampo(PermitirIdentificacao, False)
            SQL = SQL & "," & C_boolCampo(ExibirComoAdicional, False)
            SQL = SQL & "," & C_strCampo(CodigoExportacao, False, 1, False)
            SQL = SQL & "," & C_boolCampo(CodigoBarras, False)
            SQL = SQL & "," & C_boolCampo(ExibirComoHappyHour, False)
            SQL = SQL & "," & C_strCampo(CodigoNaturezaReceita, False, 1, False)
            SQL = SQL & "," & C_strCampo(codigoServicoAbrasf, False, 1, False)
            ' exigibilidadeIss and naturezaOperacaoISSQN are sent as numbers with the True option.
            ' codigoServicoAbrasf and CodigoNaturezaReceita are sent as text.
            SQL = SQL & "," & C_numCampo(exigibilidadeIss, True)
            SQL = SQL & "," & C_boolCampo(incentivoFiscal, False)
            SQL = SQL & "," & C_numCampo(naturezaOperacaoISSQN, True)
            ' The statement runs against the connection string in Conn. TemWEB goes in the third
            ' argument, and the last two flags are fixed as True and False for every product
            ' insert.
            If QueryExecuteBD(Conn, SQL, TemWEB, True, False) Then
                ' Success is recorded before the ini write. If WriteConfig then throws, the Catch
                ' logs it but the method still returns True.
                EstoqueInsertProduto = True
            End If

            ' Resets the "Data Ultima Folha Inventario" key to a fixed date in the application's
            ' ini file at a hard-coded path. This runs after the execution attempt whether it
            ' succeeded or not.
            WriteConfig("Inventario", "Data Ultima Folha Inventario", "01/01/1900", "C:\ms\misterchefnet\misterchefnet.ini")

        Catch ex As Exception
            ' Logs the exception under the "classeFuncoesGerais" source with an empty detail text.
            ' The method then falls through to the return with whatever flag was set before the
            ' failure.
            cErro.GravaLogErro(ex, "classeFuncoesGerais", "", True)
        End Try

        ' Returns the implicit function variable, so the outcome is False on a rejected insert or
        ' an early exception, and True when the insert itself succeeded.
        Return EstoqueInsertProduto
    End Function

#End Region

End Class

End Namespace
