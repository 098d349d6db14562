' Prints a fiscal coupon on an ECF printer for restaurant sales by opening the coupon, sending
' each sold item and closing it with the payment values. EmiteCupomECF is the entry point. It
' chooses a path by printer model and by the ImprimeConfere and RegimeEspecial flags: either it
' hands a table to CupomImprimeECFRestaurante, sometimes after RegistraVendas, or it opens the
' coupon with CupomFiscalAbreValida, prints items through ImprimeProdutos and closes with
' EncerraCupom. ImprimeProdutos numbers items from 1 and returns the next free number, which
' EncerraCupom then receives. ComCLS.CupomAberto is the shared flag that stays True while a coupon
' opened on the product path is not yet closed. ObterValoresProdutosFracionados separately totals
' a table's products and the surcharge on split items, without printing.
Imports System.Data.SqlClient
Imports Util.Conversoes.Converters
Imports Util.ConfigFile
Imports Util.GerenciamentoRegistro
Imports ClassesSelleRioNet.Configuracoes
Imports Util.MascaraTexto

Partial Public Class ClassesFiscais



#Region "ECF - COM REGISTRO - RESTAURANTE"
    ''' <summary>
    ''' Prints a table's coupon without sending any items from here: it opens the coupon with
    ''' AbreCupomECF_R and goes straight to EncerraCupom. Returns True only when both steps succeed.
    ''' </summary>
    Public Function CupomImprimeECFRestaurante(ByVal telaOrigem As String,
                                               ByVal ModeloECF As String,
                                               ByVal LojaECF As String,
                                               ByVal CPF_CNPJ As String,
                                               ByVal Operacao As String,
                                               ByVal ValorMesa As String,
                                               ByVal MensagemRodape As String,
                                               ByVal ValorAD As String,
                                               ByVal arzAD As Boolean,
                                               ByVal ValorDinheiro As String,
                                               ByVal ValorCheque As String,
                                               ByVal ValorCartao As String,
                                               ByVal ValorTicket As String,
                                               ByVal ValorCV As String,
                                               ByVal ValorPendura As String,
                                               ByVal ValorCortesia As String,
                                               ByVal Estado As String,
                                               ByVal SerieECF As String,
                                               ByVal CodigoComplemento As String,
                                               ByVal ChecarVendaBruta As Boolean,
                                               ByVal ImprimirConferenciaProdutos As Boolean,
                                               ByVal RegimeEspecial As Boolean,
                                               ByVal Servico As Boolean,
                                               ByVal NomeAdquirente As String,
                                               ByVal Endereco As String,
                                               ByVal comTempECF As Boolean,
                                               ByVal CaixaECF As String,
                                               ByVal ConnR As String,
                                               ByVal ConfigDiaECF As String,
                                               ByVal NumeroECF As String,
                                               ByVal ConnL As String
                                               ) As Boolean

        CupomImprimeECFRestaurante = False
        frmClear("")

        Try
            ' abre o cupom
            If Not AbreCupomECF_R(ModeloECF,
                                  ValorMesa,
                                  CPF_CNPJ,
                                  Estado,
                                  SerieECF,
                                  comTempECF) _
            Then
                CupomImprimeECFRestaurante = False
                Exit Function
            End If

            ' EncerraCupom takes more arguments than this method receives, so the rest are fixed.
            ' COO, CCF and item count are 0, G_ECF is False, errors are shown, service tax and
            ' totals are zero, sinal and consumação are "0", the sector is empty, cards and sale
            ' GUID are Nothing, and the card name is "Cartao".
            If Not EncerraCupom(telaOrigem, ModeloECF, ValorMesa, MensagemRodape, ValorAD, arzAD, ValorDinheiro, ValorCheque, ValorCartao, ValorTicket, ValorCV, ValorPendura, ValorCortesia, LojaECF, CPF_CNPJ, Estado, SerieECF, CodigoComplemento, ChecarVendaBruta, ImprimirConferenciaProdutos, RegimeEspecial, Servico, NomeAdquirente, Endereco, comTempECF, CaixaECF, ConnR, ConfigDiaECF, NumeroECF, ConnL, 0, 0, 0, False, True, 0,
                                "0", "0", 0, False, False, 0, 0, 0, "", Nothing, Nothing, False, "Cartao") Then

                CupomImprimeECFRestaurante = False
                Exit Function
            End If
            CupomImprimeECFRestaurante = True

        Catch ex As Exception
            ' Unlike EmiteCupomECF, which logs exceptions, this method shows the message in a box.
            ' The result stays False because it is set True only after both steps.
            MsgBox(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Função que prepara e impressora o cupom no ECF, já com todas as informações preenchidas no banco
    ''' </summary>
    ''' <param name="ModeloECF">Marca do Equipamento</param>
    ''' <param name="itemLoja">Loja corrente</param>
    ''' <param name="CPFeCNPJ">CPF para impressão na nota fiscal</param>
    ''' <param name="Mesa">Mesa aberta que será impressa</param>
    ''' <param name="RodapeCupom">Mensagem de rodapé do cupom</param>
    ''' <param name="ValorAD">Valor do Adicional</param>
    ''' <param name="ComAD">Indica que o Adicional será cobrado</param>
    ''' <param name="ValorDinheiro">Quantidade de entrada a ser paga em dinheiro</param>
    ''' <param name="ValorCheque">Quantidade de entrada a ser paga com cheque, além do dinheiro</param>
    ''' <param name="ValorCartao">Quantidade de entrada a ser paga com cartão, além do dinheiro</param>
    ''' <param name="ComTef">Indica que o uso de TEF precisa ser executado</param>
    ''' <param name="MostraErro">Indica se o erro deve ser apresentado em tela para o usuário</param>
    Public Function EmiteCupomECF(ByVal telaOrigem As String,
                                  ByVal ModeloECF As String,
                                  ByVal itemLoja As String,
                                  ByVal CPFeCNPJ As String,
                                  ByVal TelaTP As String,
                                  ByVal Mesa As String,
                                  ByVal RodapeCupom As String,
                                  ByVal ValorAD As String,
                                  ByVal ComAD As Boolean,
                                  ByVal ValorDinheiro As String,
                                  ByVal ValorCheque As String,
                                  ByVal ValorCartao As String,
                                  ByVal ValorTicket As String,
                                  ByVal ValorCV As String,
                                  ByVal ValorPendura As String,
                                  ByVal ValorCortesia As String,
                                  ByVal UF As String,
                                  ByVal SerieECF As String,
                                  ByVal CodigoComplemento As String,
                                  ByVal ComGTL As Boolean,
                                  ByVal ImprimeConfere As Boolean,
                                  ByVal RegimeEspecial As Boolean,
                                 ByVal ComTaxa As Boolean,
                                  ByVal HighCusto As Boolean,
                                  ByVal Terminal As String,
                                  ByVal NomeCupom As String,
                                  ByVal RuaCupom As String,
                                  ByVal cidadeCupom As String,
                                  ByVal G_ECF As Boolean,
                                  ByVal NSU_GECF As String,
                                  ByVal comTempECF As Boolean,
                                  ByVal NumeroCaixa As String,
                                  ByVal ConnR As String,
                                  ByVal ConfigDiaECF As String,
                                  ByVal NumeroECF As String,
                                  ByVal ConnL As String,
                                  ByVal itemCOO As String,
                                  ByVal itemCCF As String,
                                  Optional ByVal ComTef As Boolean = False,
                                  Optional ByVal MostraErro As Boolean = True,
                                  Optional ByVal arzTaxaServico As Decimal = 0,
                                  Optional ByVal ValorSinal As String = "0",
                                  Optional ByVal ValorConsumacao As String = "0",
                                  Optional ByVal ValorTotalConta As Decimal = 0,
                                  Optional ByVal Varios_ECF As Boolean = False,
                                  Optional ByVal ValorTroco As Decimal = 0,
                                  Optional ByVal taxaEntrega As Decimal = 0,
                                  Optional ByVal nomeSetorVenda As String = "",
                                  Optional ByVal diferencaReceberAMenor As Boolean = False,
                                  Optional ByVal cartoes As Object = Nothing,
                                  Optional ByVal guidVendaGravar As String = Nothing,
                                  Optional ByVal acrescimoFracionado As Decimal = 0,
                                  Optional ByVal multiplosRecebimentos As Boolean = False,
                                  Optional ByVal nomeCartao As String = "Cartao"
                                  ) As Boolean
        ' Returns True once the coupon is fully printed by either path, or at once for the G-ECF
        ' model, which prints nothing here. On the product path, a failure after the coupon was
        ' opened returns False with ComCLS.CupomAberto still True.
        Dim mEsaCopy As String
        ' Receives from ImprimeProdutos the number the next item would get, and is passed on to
        ' EncerraCupom. It stays 0 on every other path.
        Dim itemECF As Integer
        EmiteCupomECF = False
        RetornoErro = ""

        Try
            ' The copy is the value tested against zero and later passed as the table to
            ' ImprimeProdutos and EncerraCupom. Mesa is what the product query, RegistraVendas and
            ' the restaurant path receive.
            mEsaCopy = Mesa
            Select Case ModeloECF
                ' G-ECF returns True at once and skips all printing and every CupomAberto update.
                Case "G-ECF"
                    EmiteCupomECF = True
                    GoTo finalizaFunc
                ' An empty case. DARUMA318, like any model not listed, leaves the Select and goes
                ' straight to the product path.
                Case "DARUMA318"

                ' The two flags give four combinations. Both set jumps to the product path.
                ' RegimeEspecial alone registers sales and then prints through the restaurant
                ' path. Neither set prints through the restaurant path. ImprimeConfere alone
                ' matches no inner test and falls through to the product path. The restaurant path
                ' is taken only for a table number above zero.
                Case "BEMATECH RESTAURANTE"
                    'VERIFICA SE IMPRIME AS CONFERENCIAS DOS PRODUTOS IGUAL A ZERO E MESA DIFERENTE DE ZERO
                    If ImprimeConfere And RegimeEspecial Then
                        GoTo ComemiteProdutos
                    Else
                        If Not ImprimeConfere And RegimeEspecial Then
                            ' In VB, comparing a String with Nothing is also True for an empty
                            ' string, so both an empty and a missing table become "0000".
                            If mEsaCopy = Nothing Then : mEsaCopy = "0000" : End If
                            If Mesa = "" Then
                                Mesa = "0000"
                            End If
                            ' The String is converted to a number for this test. So "0000"
                            ' compares as 0 and takes the product path, while "0012" compares as
                            ' 12 and goes on to RegistraVendas.
                            If mEsaCopy <= 0 Then
                                GoTo ComemiteProdutos
                            Else
                                ' Registration must succeed first. If it fails, False is returned
                                ' and CupomImprimeECFRestaurante is not called.
                                If Not RegistraVendas(ModeloECF,
                                                     TelaTP,
                                                     Mesa,
                                                     itemLoja,
                                                     ComGTL,
                                                     ImprimeConfere,
                                                     RegimeEspecial,
                                                     HighCusto,
                                                     NomeCupom,
                                                     RuaCupom,
                                                     comTempECF,
                                                     ConnR,
                                                     NumeroECF,
                                                     ConfigDiaECF,
                                                     NumeroCaixa,
                                                     ConnL) _
                                      Then
                                    EmiteCupomECF = False
                                    Exit Function
                                End If

                                If Not CupomImprimeECFRestaurante(telaOrigem,
                                                                  ModeloECF,
                                                                  itemLoja,
                                                                  CPFeCNPJ,
                                                                  TelaTP,
                                                                  Mesa,
                                                                  RodapeCupom,
                                                                  ValorAD,
                                                                  ComAD,
                                                                  ValorDinheiro,
                                                                  ValorCheque,
                                                                  ValorCartao,
                                                                  ValorTicket,
                                                                  ValorCV,
                                                                  ValorPendura,
                                                                  ValorCortesia,
                                                                  UF,
                                                                  SerieECF,
                                                                  CodigoComplemento,
                                                                  ComGTL,
                                                                  ImprimeConfere,
                                                                  RegimeEspecial,
                                                                  ComTaxa,
                                                                  NomeCupom,
                                                                  RuaCupom,
                                                                  comTempECF,
                                                                  NumeroCaixa,
                                                                  ConnR,
                                                                  ConfigDiaECF,
                                                                  NumeroECF,
                                                                  ConnL) _
                               Then
                                    EmiteCupomECF = False
                                    Exit Function
                                End If
                                EmiteCupomECF = True
                                ' Success skips the product path. CupomAberto is not touched on
                                ' the restaurant path.
                                GoTo finalizaFunc
                            End If
                        End If

                        ' Same table default and zero test as above, but the restaurant path here
                        ' is taken without RegistraVendas.
                        If Not ImprimeConfere And Not RegimeEspecial Then
                            If mEsaCopy = Nothing Then : mEsaCopy = "0000" : End If
                            If Mesa = "" Then
                                Mesa = "0000"
                            End If
                            If mEsaCopy <= 0 Then
                                GoTo ComemiteProdutos
                            Else
                                If Not CupomImprimeECFRestaurante(telaOrigem,
                                                                  ModeloECF,
                                                                  itemLoja,
                                                                  CPFeCNPJ,
                                                                  TelaTP,
                                                                  Mesa,
                                                                  RodapeCupom,
                                                                  ValorAD,
                                                                  ComAD,
                                                                  ValorDinheiro,
                                                                  ValorCheque,
                                                                  ValorCartao,
                                                                  ValorTicket,
                                                                  ValorCV,
                                                                  ValorPendura,
                                                                  ValorCortesia,
                                                                  UF,
                                                                  SerieECF,
                                                                  CodigoComplemento,
                                                                  ComGTL,
                                                                  ImprimeConfere,
                                                                  RegimeEspecial,
                                                                  ComTaxa,
                                                                  NomeCupom,
                                                                  RuaCupom,
                                                                  comTempECF,
                                                                  NumeroCaixa,
                                                                  ConnR,
                                                                  ConfigDiaECF,
                                                                  NumeroECF,
                                                                  ConnL) _
                               Then
                                    EmiteCupomECF = False
                                    Exit Function
                                End If

                                EmiteCupomECF = True
                                GoTo finalizaFunc
                            End If
                        End If
                    End If
            End Select

' Product path, in a fixed order: open and validate the coupon, send every row as an item, then
' close with totals and payments. EncerraCupom depends on the item number that ImprimeProdutos
' leaves in itemECF.
ComemiteProdutos:

            ' If opening fails, the function returns False before CupomAberto is set, so the flag
            ' is raised only for a coupon that was actually opened.
            If Not CupomFiscalAbreValida(ModeloECF, CPFeCNPJ, UF, SerieECF, ComGTL, NomeCupom, RuaCupom, cidadeCupom, comTempECF, ConnL, NumeroECF, ConfigDiaECF, NumeroCaixa, itemLoja, True, G_ECF, MostraErro, 0) Then
                EmiteCupomECF = False
                Exit Function
            End If
            ' Set before items are sent, so every failure exit below leaves it True.
            ComCLS.CupomAberto = True


            'IMPRIME OS PRODUTOS
            If Not ImprimeProdutos(ModeloECF,
                                   itemLoja,
                                   CPFeCNPJ,
                                   TelaTP,
                                   Mesa,
                                   RodapeCupom,
                                   ValorAD,
                                   ComAD,
                                   ValorDinheiro,
                                   ValorCheque,
                                   ValorCartao,
                                   ValorTicket,
                                   ValorCV,
                                   ValorPendura,
                                   ValorCortesia,
                                   UF,
                                   SerieECF,
                                   CodigoComplemento,
                                   ComGTL,
                                   ImprimeConfere,
                                   RegimeEspecial,
                                   ComTaxa,
                                   HighCusto,
                                   Terminal,
                                   NomeCupom,
                                   RuaCupom,
                                   G_ECF,
                                   NSU_GECF,
                                   comTempECF,
                                   NumeroCaixa,
                                   ConnR,
                                   ConfigDiaECF,
                                   NumeroECF,
                                   ConnL,
                                   itemCOO,
                                   itemCCF,
                                   ComTef,
                                   MostraErro,
                                   mEsaCopy,
                                   itemECF,
                                   taxaEntrega,
                                   guidVendaGravar) Then 'Não tem linha(s) OU Erro
                ' The flag is left True because the coupon was opened but not closed.
                ComCLS.CupomAberto = True
                EmiteCupomECF = False
                Exit Function
            End If

            ' Receives mEsaCopy rather than Mesa, plus itemECF as filled by ImprimeProdutos. The
            ' literal False sits between ValorTotalConta and Varios_ECF, where the restaurant path
            ' also passes False.
            If EncerraCupom(telaOrigem, ModeloECF, mEsaCopy, RodapeCupom, ValorAD, ComAD, ValorDinheiro, ValorCheque, ValorCartao, ValorTicket, ValorCV, ValorPendura, ValorCortesia, itemLoja, CPFeCNPJ, UF, SerieECF, CodigoComplemento, ComGTL, ImprimeConfere, RegimeEspecial, ComTaxa, NomeCupom, RuaCupom, comTempECF, NumeroCaixa, ConnR, ConfigDiaECF, NumeroECF, ConnL, itemCOO, itemCCF, itemECF, G_ECF, MostraErro, arzTaxaServico, ValorSinal, ValorConsumacao, ValorTotalConta, False, Varios_ECF, ValorTroco, taxaEntrega, acrescimoFracionado, nomeSetorVenda, cartoes, guidVendaGravar, multiplosRecebimentos, nomeCartao) Then
                EmiteCupomECF = True
            Else
                ComCLS.CupomAberto = True
                EmiteCupomECF = False
                Exit Function
            End If
            ' Cleared only after a successful close; every failure exit above returns before
            ' reaching it.
            ComCLS.CupomAberto = False
        Catch ex As Exception
            ' Exceptions are logged with display on, whatever MostraErro holds. The result keeps
            ' its last value, normally False.
            ComCLS.cErro.GravaLogErro(ex, Me, "", True)
        End Try
' Target of the G-ECF shortcut and of both restaurant-path successes.
finalizaFunc:
    End Function

    ''' <summary>
    ''' Totals a table's products into ValorProdutos and the high-cost split-item surcharge into
    ''' ValorAcrescimo, without printing. Both ByRef values are added to and never reset, so the
    ''' caller must pass zero to get a fresh total. Returns True after all rows are read, or for an
    ''' empty table when modoVenda contains "CARTÃO" and Config_Cartao_Cobrar_Consumacao is set. A
    ''' failed query, or any other empty table, returns False.
    ''' </summary>
    Public Function ObterValoresProdutosFracionados(ByVal Mesa As String, ByVal HighCusto As Boolean, ByVal ConnL As String, ByVal MostraErro As Boolean, ByRef ValorAcrescimo As Decimal, ByRef ValorProdutos As Decimal, ByVal modoVenda As String) As Boolean
        ObterValoresProdutosFracionados = False

        Try
            Dim ds As New DataSet
            Dim i As Integer = 0
            Dim Sql As String
            ' Counter of the last high-cost split row that was read, compared against the next row
            ' to spot repeats of one group.
            Dim contInteiroAnterior As String = 0
            Dim valorAcrescimoFrac As String = "0"

            ' A failed reset of the DataSet returns False through SaidaFunc.
            If Not ComCLS.ZeraConsulta(ds) Then
                GoTo SaidaFunc
            End If

            ' ConfigLoja is concatenated into the query below, so it is loaded first if it is
            ' still missing.
            If ClassesSelleRioNet.ClasseFuncoesGerais.ConfigLoja Is Nothing Then
                ComCLS.ConfiguracaoTeltaBex(True, False)
            End If

            ' The ordering argument is fixed at 1 here and the query runs on ConnL.
            ' ImprimeProdutos instead takes the ordering from the ini file and queries ConnR.
            Sql = "EXECUTE [MovimentaçãoProdutosFiscal_Select_Mesa] " & C_numCampo(Mesa, False) & ",1," & ClassesSelleRioNet.ClasseFuncoesGerais.ConfigLoja
            If Not ComCLS.RetornaConsulta(ds, ConnL, Sql, False, True) Then
                GoTo SaidaFunc
            End If

            If ds.Tables(0).Rows.Count = 0 Then
                ' InStr returns a position, so any nonzero position combined with the setting
                ' counts as True.
                If InStr(UCase(modoVenda), "CARTÃO") And Config_Cartao_Cobrar_Consumacao Then
                    ObterValoresProdutosFracionados = True
                End If
                GoTo SaidaFunc
            End If

            Dim decVlrDescontoSocio As Decimal = 0
            For i = 0 To ds.Tables(0).Rows.Count - 1

                ' The discount is read again for each row, and only while VerificarSocioTorcedor
                ' is on. Otherwise it stays 0 for every row.
                If ComCLS.VerificarSocioTorcedor Then
                    decVlrDescontoSocio = 0
                    If Not IsDBNull(ds.Tables(0).Rows(i)("descontoSocioTorcedor")) Then
                        decVlrDescontoSocio = ds.Tables(0).Rows(i)("descontoSocioTorcedor")
                    End If
                End If
                Select Case UCase(ds.Tables(0).Rows(i)("Tipo Produto"))

                    'INTEIROS
                    Case "1-INTEIROS"
                        ' Example: Preço 12.50, Quantidade 2 and a discount of 1.00 add 24.00.
                        ValorProdutos = ValorProdutos + (ds.Tables(0).Rows(i)("Preço") * ds.Tables(0).Rows(i)("Quantidade")) - decVlrDescontoSocio
                    Case "2-FRACIONADOS"
                        valorAcrescimoFrac = "0"
                        ' Without HighCusto, split rows are summed from Preço just like whole
                        ' rows. With it, Preco_Tabela is used, and rows flagged in "1/3" are
                        ' counted once per group and carry a surcharge.
                        If Not HighCusto Then
                            'FRACIONADOS NORMAL
                            ValorProdutos = ValorProdutos + (ds.Tables(0).Rows(i)("Preço") * ds.Tables(0).Rows(i)("Quantidade")) - decVlrDescontoSocio
                        Else
                            'TRATAMENTO DE FRACIONADOS HIGH CUSTO

                            If IsDBNull(ds.Tables(0).Rows(i)("Contador Inteiros")) Or _
                               IsDBNull(ds.Tables(0).Rows(i)("1/3")) Then
                                ' Rows that lack a "Contador Inteiros" value or the "1/3" flag are
                                ' left out of both totals.
                                GoTo ProximoFrac
                            End If

                            If ds.Tables(0).Rows(i)("1/3") = False Then
                                ValorProdutos = ValorProdutos + (ds.Tables(0).Rows(i)("Preco_Tabela") * ds.Tables(0).Rows(i)("Quantidade")) - decVlrDescontoSocio
                            Else
                                ' Only the first row of an unbroken run with the same "Contador
                                ' Inteiros" is counted, since each row is compared only with the
                                ' previous one. Example: three rows with counter 7, Preco_Tabela
                                ' 30, Quantidade 1 and Diferenca_Precos 2 add 30 to ValorProdutos
                                ' and 2 to ValorAcrescimo, once.
                                If ds.Tables(0).Rows(i)("Contador Inteiros") = contInteiroAnterior Then
                                    GoTo ProximoFrac
                                Else
                                    ' The surcharge is held as text and converted back with CDbl2
                                    ' before it is added.
                                    valorAcrescimoFrac = ds.Tables(0).Rows(i)("Diferenca_Precos") * ds.Tables(0).Rows(i)("Quantidade")
                                    ValorAcrescimo = ValorAcrescimo + CDbl2(valorAcrescimoFrac)
                                    ValorProdutos = ValorProdutos + (ds.Tables(0).Rows(i)("Preco_Tabela") * ds.Tables(0).Rows(i)("Quantidade")) - decVlrDescontoSocio
                                End If
                            End If
                            ' Updated after every counted high-cost row, flagged or not. So a
                            ' flagged row that follows an unflagged row with the same counter is
                            ' skipped.
                            contInteiroAnterior = ds.Tables(0).Rows(i)("Contador Inteiros")
                        End If
ProximoFrac:
                End Select
            Next

            ' Reached only after every row has been processed without an exception.
            ObterValoresProdutosFracionados = True

' SaidaFunc sits inside the Try, so early exits leave the result False without passing through the
' Catch.
SaidaFunc:
        Catch ex As Exception
            ' Logged according to the caller's MostraErro. Totals added before the exception
            ' remain in the ByRef values.
            ComCLS.cErro.GravaLogErro(ex, Nothing, "Erro ao obter valores de acréscimo de produtos fracionados", MostraErro)
        End Try
    End Function

    ''' <summary>
    ''' Sends each row of a table, or of a G-ECF sale identified by NSU_GECF, to the printer as a
    ''' coupon item, numbering items from 1 in idx. Whole and split rows are sent with their
    ''' discounts. Cancelled rows are sent with no discount and then cancelled by the number just
    ''' used. On success RefItemECF receives the number the next item would take, for example 4
    ''' after three items. On failure or exception the result is False and RefItemECF is left
    ''' unchanged.
    ''' </summary>
    Public Function ImprimeProdutos(ByVal ModeloECF As String,
                                    ByVal itemLoja As String,
                                    ByVal CPFeCNPJ As String,
                                    ByVal TelaTP As String,
                                    ByVal Mesa As String,
                                    ByVal RodapeCupom As String,
                                    ByVal ValorAD As String,
                                    ByVal ComAD As Boolean,
                                    ByVal ValorDinheiro As String,
                                    ByVal ValorCheque As String,
                                    ByVal ValorCartao As String,
                                    ByVal ValorTicket As String,
                                    ByVal ValorCV As String,
                                    ByVal ValorPendura As String,
                                    ByVal ValorCortesia As String,
                                    ByVal UF As String,
                                    ByVal SerieECF As String,
                                    ByVal CodigoComplemento As String,
                                    ByVal ComGTL As Boolean,
                                    ByVal ImprimeConfere As Boolean,
                                    ByVal RegimeEspecial As Boolean,
                                    ByVal ComTaxa As Boolean,
                                    ByVal HighCusto As Boolean,
                                    ByVal Terminal As String,
                                    ByVal NomeCupom As String,
                                    ByVal RuaCupom As String,
                                    ByVal G_ECF As Boolean,
                                    ByVal NSU_GECF As String,
                                    ByVal comTempECF As Boolean,
                                    ByVal NumeroCaixa As String,
                                    ByVal ConnR As String,
                                    ByVal ConfigDiaECF As String,
                                    ByVal NumeroECF As String,
                                    ByVal ConnL As String,
                                    ByVal itemCOO As String,
                                    ByVal itemCCF As String,
                                    ByVal ComTef As Boolean,
                                    ByVal MostraErro As Boolean,
                                    ByVal mEsaCopy As String,
                                    ByRef RefItemECF As Integer,
                                    Optional ByRef taxaEntrega As Decimal = 0,
                                    Optional ByVal guidVendaGravar As String = Nothing) As Boolean

        Dim Sql As String
        Dim ds As New DataSet
        ' Row index of the loop; unrelated to the itemECF of EmiteCupomECF, which receives idx
        ' through RefItemECF.
        Dim itemECF As Integer = 0
        Dim ValorProdutos As Decimal
        ' Next item number on the coupon. Cancelled rows also take a number.
        Dim idx As Integer = 1
        Dim contInteiroAnterior As String
        Dim valorAcrescimoFrac As String
        ImprimeProdutos = False

        Try
            Dim decVlrDescontoSocio As Decimal = 0
            ' Products are queried only for the MESA and CARTÃO screens, compared without regard
            ' to case.
            If UCase(TelaTP) = "MESA" Or UCase(TelaTP) = "CARTÃO" Then
                ' pega os produtos da mesa
                Dim ordenacaoProdutos As String = Util.ConfigFile.Ler("CupomFiscal", "OrdenacaoProdutos", 1, "C:\ms\sellerionet\sellerionet.ini")
                ' The ordering comes from the ini file, defaults to 1, must be 1, 2 or 3, and is
                ' passed to the procedure. Any other value stops before the query.
                If Not ordenacaoProdutos = 1 And Not ordenacaoProdutos = 2 And Not ordenacaoProdutos = 3 Then
                    MsgBox("Configuração de [OrdenacaoProdutos] inválida! verifique seu arquivo de configuracao (.ini) !", MsgBoxStyle.Critical, paf_aplicativo)
                    ImprimeProdutos = False
                    Exit Function
                End If
                ' A G-ECF sale is selected by its NSU, any other sale by its table number. Both
                ' queries run on ConnR.
                If G_ECF Then
                    Sql = "EXECUTE [MovimentaçãoProdutosFiscal_Select_GECF] " & C_numCampo(NSU_GECF, False) & "," & C_numCampo(ordenacaoProdutos, False) & "," & itemLoja
                Else
                    Sql = "EXECUTE [MovimentaçãoProdutosFiscal_Select_Mesa] " & C_numCampo(Mesa, False) & "," & C_numCampo(ordenacaoProdutos, False) & "," & itemLoja
                End If
                If Not ComCLS.ZeraConsulta(ds) Then
                    ImprimeProdutos = False
                    Exit Function
                End If
                If Not ComCLS.RetornaConsulta(ds, ConnR, Sql, False, True) Then
                    ImprimeProdutos = False
                    Exit Function
                End If
            End If
            ' An empty result returns True with RefItemECF set to 1 and nothing printed.
            If ds.Tables(0).Rows.Count > 0 Then
                decVlrDescontoSocio = 0
                ValorProdutos = 0
                For itemECF = 0 To ds.Tables(0).Rows.Count - 1
                    ' For G-ECF sales the discount column is always read; otherwise it is read
                    ' only while VerificarSocioTorcedor is on. It is taken per row, so it never
                    ' carries over from one row to the next.
                    If G_ECF Or ComCLS.VerificarSocioTorcedor Then
                        decVlrDescontoSocio = 0
                        If Not IsDBNull(ds.Tables(0).Rows(itemECF)("descontoSocioTorcedor")) Then
                            decVlrDescontoSocio = ds.Tables(0).Rows(itemECF)("descontoSocioTorcedor")
                        End If
                    End If
                    ' Three separate Select blocks test the same column. Each row matches at most
                    ' one of them, and rows of any other type are skipped without printing.
                    Select Case UCase(ds.Tables(0).Rows(itemECF)("Tipo Produto"))
                        'INTEIROS
                        Case "1-INTEIROS"
                            ' Replaced, not accumulated: the row's Valor Desconto times its
                            ' quantity is sent, together with the row's other discount, as the
                            ' item's total discount. Example: Valor Desconto 1.50, Quantidade 2
                            ' and a row discount of 0.50 send 3.50.
                            ValorProdutos = C_decCampo(ds.Tables(0).Rows(itemECF)("Valor Desconto").ToString) * (C_decCampo(ds.Tables(0).Rows(itemECF)("Quantidade").ToString))
                            ' Only this call forwards G_ECF and MostraErro. The split and
                            ' cancelled calls below pass False and True in their place.
                            If PreparaItemECF(ModeloECF,
                                      mEsaCopy,
                                      itemLoja,
                                      ds.Tables(0).Rows(itemECF)("Código Produto"),
                                      ds.Tables(0).Rows(itemECF)("Quantidade"),
                                      ds.Tables(0).Rows(itemECF)("Preço"),
                                      (decVlrDescontoSocio + ValorProdutos).ToString,
                                      CPFeCNPJ, UF, SerieECF,
                                      True, ComGTL,
                                      ImprimeConfere,
                                      RegimeEspecial,
                                      NomeCupom, RuaCupom,
                                      comTempECF,
                                      ConnR,
                                      NumeroECF,
                                      ConfigDiaECF,
                                      NumeroCaixa,
                                      ConnL,
                                      itemCOO,
                                      itemCCF,
                                      idx,
                                      G_ECF,
                                      MostraErro,
                                      True, guidVendaGravar) Then
                                ' idx advances only after PreparaItemECF succeeds, so item numbers
                                ' stay consecutive.
                                idx = idx + 1
                            Else
                                ImprimeProdutos = False
                                Exit Function
                            End If
                    End Select
                    Select Case UCase(ds.Tables(0).Rows(itemECF)("Tipo Produto"))
                        'FRACIONADOS
                        Case "2-FRACIONADOS"
                            contInteiroAnterior = 0
                            valorAcrescimoFrac = "0"
                            Dim contadorFrac As Boolean
                            ' Runs on the row before its Valor Desconto is read.
                            contadorFrac = ComCLS.CalculaProdutoPromocional(ds.Tables(0).Rows(itemECF), "ClassesFiscais")

                            ' Unlike whole items, the row's other discount is not added here. The
                            ' unit price sent is Preco_tabela formatted by FormataPreco, not
                            ' Preço.
                            ValorProdutos = ComCLS.C_decCampo(ds.Tables(0).Rows(itemECF)("Valor Desconto").ToString) * ComCLS.C_decCampo(ds.Tables(0).Rows(itemECF)("Quantidade").ToString)

                            If PreparaItemECF(ModeloECF,
                                              mEsaCopy,
                                              itemLoja,
                                              ds.Tables(0).Rows(itemECF)("Código Produto"),
                                              ds.Tables(0).Rows(itemECF)("Quantidade"),
                                              ComCLS.FormataPreco(ds.Tables(0).Rows(itemECF)("Preco_tabela").ToString),
                                             ValorProdutos.ToString,
                                              CPFeCNPJ,
                                              UF,
                                              SerieECF,
                                              True,
                                              ComGTL,
                                              ImprimeConfere,
                                              RegimeEspecial,
                                              NomeCupom,
                                              RuaCupom,
                                              comTempECF,
                                              ConnR,
                                              NumeroECF,
                                              ConfigDiaECF,
                                              NumeroCaixa,
                                              ConnL,
                                              itemCOO,
                                              itemCCF,
                                              idx,
                                             False,
                                             True,
                                             True,
                                             guidVendaGravar) Then
                                idx = idx + 1
                            Else
                                ImprimeProdutos = False
                                Exit Function
                            End If
                    End Select

                    'CANCELADOS
                    Select Case UCase(ds.Tables(0).Rows(itemECF)("Tipo Produto"))
                        Case "3-CANCELADOS"
                            ' A cancelled row is first sent with a zero discount, so that it has
                            ' an item number to cancel.
                            If PreparaItemECF(ModeloECF,
                                              mEsaCopy,
                                              itemLoja,
                                              ds.Tables(0).Rows(itemECF)("Código Produto"),
                                              ds.Tables(0).Rows(itemECF)("Quantidade"),
                                              ds.Tables(0).Rows(itemECF)("Preço"),
                                              "0",
                                              CPFeCNPJ,
                                              UF,
                                              SerieECF,
                                              True,
                                              ComGTL,
                                              ImprimeConfere,
                                              RegimeEspecial,
                                              NomeCupom, RuaCupom,
                                              comTempECF,
                                              ConnR,
                                              NumeroECF,
                                              ConfigDiaECF,
                                              NumeroCaixa,
                                              ConnL,
                                              itemCOO,
                                              itemCCF, idx,
                                             False,
                                             True,
                                             True,
                                             guidVendaGravar) Then
                                idx = idx + 1
                            Else
                                ImprimeProdutos = False
                                Exit Function
                            End If
                            ' idx - 1 is the number just given to the cancelled item. Example:
                            ' sent as item 5, idx becomes 6, and item 5 is cancelled. If
                            ' cancelling fails, the item stays on the coupon and False is
                            ' returned.
                            If Not CancelaItemECF(ModeloECF,
                                                  idx - 1,
                                                  Terminal, itemLoja,
                                                  comTempECF,
                                                  ConnL, SerieECF,
                                                  NumeroECF) Then
                                ImprimeProdutos = False
                                Exit Function
                            End If
                    End Select
                Next itemECF
            End If
            ' idx is one past the last item sent; EmiteCupomECF forwards it to EncerraCupom.
            RefItemECF = idx
            ImprimeProdutos = True

        Catch ex As Exception
            ' Exceptions are logged and shown whatever MostraErro holds, and the result stays
            ' False.
            ComCLS.cErro.GravaLogErro(ex, Me, "", True)
        End Try

    End Function


#End Region

End Class
