' Records one sold item for a table or order number in the movement table through a stored
' procedure. VendeProdutoMovimento chooses the local or main connection and finds or creates the
' sale GUID for the table. It loads the product's data and applies any supporter discount, then
' checks that the number is open and takes a sequence number. A happy-hour item already on the
' table is merged into its existing row; any other item is inserted through one long positional
' call to the insert procedure. DefineSetorImpressao supplies the print location, and lookup
' results arrive in the shared Retorno fields, which are copied into locals right after each
' lookup.
Imports System.Data.SqlClient
Imports System.Math
Imports System.Drawing.Printing
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraEditors
Imports System.Drawing
Imports System.ServiceProcess
Imports Util
Imports Util.Conversoes.Converters

Namespace ClassesMisterChefNet

    Partial Public Class ClasseFuncoesGerais
        'para uso generico de retornos de campos
#Region "Vendas"
        ''' <summary>
        ''' Returns True after a successful insert or a happy-hour merge, and False on any failed
        ''' check. An exception is logged and the function then falls out with its default value,
        ''' False. The ByRef GuidAdicional is replaced by Guid.Empty text when it is Nothing, so the
        ''' caller sees that change.
        ''' </summary>
        Public Function VendeProdutoMovimento(stringConnR As String, temWEB As Boolean, mesa As String, garcom As String, codigoProduto As String, quantidade As String, preco As String, entregaMesa As String, situacao As String, observacao As String, periodo As String, observacaoEntrega As String, telefone As String, cliente As String, formaPagamentoEntrega As String, operador As String, terminal As String, umTerco As Boolean, inteiro As String, setorRFPocket As String, promotor As String, taxaEntrega As String, impressoFiscal As Boolean, serieECF As String, codigoCliente As String, controleRF As String, troco As String, desconto As String, retiradaBalcao As Boolean, horarioPrevistoEntrega As String, baixaEstoque As Boolean, tablita As String, loja As String, gerado As Boolean, lojaCliente As String, ecf As Boolean, impressoPendente As Boolean, diaECF As String, capturado As Boolean, configuracaoHappy As Boolean, configDezPorCento As Boolean, adicional As Boolean, codigoAdicional As String, eIngresso As Boolean, cpfCnpj As String, nomeCliente As String, Optional ByRef GuidAdicional As String = Nothing, Optional ByRef CodAdicional As String = Nothing, Optional numPedido As Integer = 0, Optional mesaOrigem As String = Nothing, Optional CodProdutoHappyHourPai As String = Nothing, Optional guidVendaGravar As String = Nothing, Optional acrescimoFracionado As Decimal = 0, Optional taxaServicoItem As Decimal = 0, Optional idFracao As Integer = 0, Optional ofertaFidelidadeWeb As Boolean = False, Optional cpfNoCupomFiscal As Boolean = False, Optional pontosFidelidade As Boolean = False, Optional codigoAgenteTuristico As String = Nothing) As Boolean

            Try

                Dim cmdtext, nomeProduto, localImpressao, cobrarServico, pontos, rateios, preco1, imposto, admOpcional, fracionado, precoVenda As String
                Dim produtoHappyHour, exigeAdicionais As Boolean
                Dim consultacpf = "0"
                Dim descontoSocioTorcedor As Decimal = 0

                Dim strconn As String
                ' An offline terminal uses the local connection for the product, sequence and
                ' happy-hour lookups. The grouping query, the discount calculation and the
                ' open-number check use other connections no matter which one is chosen here.
                If FTPFlexivel.ComCLS.TerminalOffLine Then
                    strconn = ClassesSelleRioNet.Configuracoes.Config.ConexaoDadosLocal
                Else
                    strconn = ClassesSelleRioNet.Configuracoes.Config.ConexaoDados
                End If

                ' A non-blank ByRef CodAdicional takes the place of the codigoAdicional argument,
                ' and that value is what the insert receives.
                If Not String.IsNullOrWhiteSpace(CodAdicional) Then
                    codigoAdicional = CodAdicional
                End If

                ' When the caller gives no sale GUID, the GUID already stored on this table's rows
                ' for the configured store is reused, so every item of the table shares one. A new
                ' GUID is made when no row exists or its GuidVenda is NULL, for example on the
                ' first item of a newly opened table.
                If String.IsNullOrEmpty(guidVendaGravar) Then
                    Dim dtGuid = Me.GetDataTable(strconn, "Select top 1 GuidVenda From [Movimentação] Where Mesa = " & C_numCampo(mesa, False) & " and [Loja Cliente] = " & C_numCampo(ConfigLoja, False), True)
                    If dtGuid.Rows.Count > 0 Then
                        If IsDBNull(dtGuid.Rows(0).Item(0)) Then
                            guidVendaGravar = Guid.NewGuid().ToString()
                        Else
                            guidVendaGravar = dtGuid.Rows(0).Item(0).ToString
                        End If
                    Else
                        guidVendaGravar = Guid.NewGuid().ToString()
                    End If
                End If

                ' The two empty names fill unused slots. Each RetornoN read below is taken by its
                ' position in this call, so reordering the names changes what every local
                ' receives.
                Dim respostaSQL As Boolean = ProcuraCampos15("Nome Produto", "Local Impressão", "Cobrar Serviço", "Cobrar Consumação", "Imposto", "Pontos", "Tributo", "Créditos", "Produto Composto", "Produto Happy Hour", "Preço Venda", "Quantidade Minima Adicionais", "ExibirComoHappyHour", "", "", strconn, "Execute EstoqueSelectProduto " & C_numCampo(codigoProduto, False) & "," & C_numCampo(ConfigLoja, False), False)

                ' A missing product or a failed query stops the sale before anything is written.
                If Not respostaSQL Then
                    Return False
                End If

                nomeProduto = Retorno1
                ' The stored print location may be extended with the selected sector's name; see
                ' DefineSetorImpressao.
                localImpressao = DefineSetorImpressao(Retorno2, GlobaisSetores.SetorSelecionado)
                rateios = Retorno4
                pontos = Retorno5
                admOpcional = Retorno6
                imposto = Retorno7
                preco1 = C_decCampo(Retorno8)
                cobrarServico = Retorno9
                produtoHappyHour = CBool2(Retorno10)
                fracionado = CBool2(Retorno13)
                precoVenda = Retorno11
                ' Any minimum above zero marks the product as needing add-ons. A value of "2"
                ' gives True, while "0" or an empty value converted to 0 gives False.
                exigeAdicionais = IIf(CDbl2(Retorno12) > 0, True, False)

                ' The discount is applied only when the supporter check passes and the current
                ' associate has a CPF. Otherwise consultacpf stays "0" and the discount stays 0,
                ' and both are still sent to the procedure.
                If VerificarSocioTorcedor() Then
                    If SocioTorcedor.AssociadoAtual IsNot Nothing Then
                        If SocioTorcedor.AssociadoAtual.Cpf Then ' Caso já tenha um CPF Informado, não será permitido solicitá-lo novamente e nesses casos será aplicado o desconto.
                            consultacpf = SocioTorcedor.AssociadoAtual.Cpf    'O CPF deve ser gravado para o caso do produto possui opcionais. Nesses casos, a qtd de tabela diferentes ira gerar mais de um lançamento no sistema.
                            ' This amount is later subtracted from the line total and also sent to
                            ' the procedure as its own argument.
                            descontoSocioTorcedor = SocioTorcedor.CalcularDescontoSocioTorcedor(codigoProduto, precoVenda, quantidade)
                        End If
                    End If
                End If

                Dim consultaDezPorCento As Boolean
                ' The service-charge flag from the product lookup counts only when the caller
                ' turns on configDezPorCento; otherwise False is always sent.
                If Not configDezPorCento Then
                    consultaDezPorCento = False
                Else
                    consultaDezPorCento = CBool(Retorno3)
                End If

                ' The table or order number must be open on the caller's connection, or nothing is
                ' recorded.
                If Not ValidaNumeroAberto(stringConnR, mesa) Then
                    Return False
                End If

                Dim seqMov As String

                ' A non-empty shared NumeroSequencia takes priority over asking the sequence
                ' procedure. A failed request for a new sequence ends the sale with False.
                If NumeroSequencia <> "" Then
                    seqMov = NumeroSequencia
                Else
                    If ProcuraCampos1("Numero Sequencia", strconn, "Execute Vendas_Inserir_Produto_Seleciona_Sequencia", False) Then
                        seqMov = Retorno1
                    Else
                        Return False
                    End If
                End If
                ' After this step GuidAdicional is never Nothing for the grouping query and the
                ' insert below.
                If IsNothing(GuidAdicional) Then
                    GuidAdicional = Guid.Empty.ToString
                End If

                Dim SQL As String
                Dim ds As DataSet
                ' MesaOriginal stays Nothing unless the grouping query below finds a row. The
                ' query looks for a table grouped into this one ('MESA AGRUPADA') that has
                ' happy-hour items not yet tied to products, for the same store and add-on GUID.
                Dim MesaOriginal As String

                'Obtem o contador unico que passou
                SQL = "SELECT DISTINCT m.[Mesa Original]"
                SQL &= "   ,m.[Mesa]"
                SQL &= "   ,m.[Contador Unico]"
                SQL &= "FROM Movimentação m"
                SQL &= " INNER JOIN ItensHappyhour i ON i.ContadorUnico = m.[Contador Unico]"
                SQL &= " WHERE m.[Mesa Original] IN ("
                SQL &= "        SELECT [Mesa]"
                SQL &= "            FROM Movimentação"
                SQL &= "            WHERE Mesa = [Mesa Original]"
                SQL &= "                     AND Situação = 'MESA AGRUPADA'"
                SQL &= "            )"
                SQL &= "   AND m.Situação <> 'MESA AGRUPADA'"
                SQL &= "   AND m.[Mesa] = " & C_numCampo(mesa, False)
                SQL &= "   AND i.ContadorProdutos IS NULL"
                SQL &= "         AND m.[Loja Cliente] = " & C_numCampo(ConfigLoja, False)
                SQL &= "         AND ISNULL(m.GuidAdicional, CAST(CAST(0 AS BINARY) AS UNIQUEIDENTIFIER)) = " & Texto.banco(GuidAdicional, 0, False)
                ' This query always runs on the main connection with the configured web flag, even
                ' on an offline terminal.
                ds = RetornaDataSet(ClassesSelleRioNet.Configuracoes.Config.ConexaoDados, SQL, ClassesSelleRioNet.Configuracoes.Config.TemWEB, True)

                ' MesaOriginal ends up with the first row's Mesa Original whenever any row is
                ' returned.
                For i As Integer = 0 To ds.Tables(0).Rows.Count - 1
                    MesaOriginal = ds.Tables(0).Rows(0)("mesa original")
                Next

                ' The merge path needs a happy-hour product, the happy-hour setting and a numeric
                ' table number above zero, so number 0 always goes to a normal insert. If the
                ' product already has a row on the table, the quantities are added and that row is
                ' rewritten instead of inserting a new one. For example, 2 already sold plus 1 new
                ' gives 3, valued at preco1 times 3.
                If CBool2(produtoHappyHour) And configuracaoHappy And C_decCampo(mesa) > 0 Then

                    cmdtext = "SELECT "
                    cmdtext &= vbTab & "[Quantidade], "
                    cmdtext &= vbTab & "[Contador Inteiros] "
                    cmdtext &= "FROM "
                    cmdtext &= vbTab & "[Movimentação] "
                    cmdtext &= "WHERE "
                    cmdtext &= vbTab & "[Mesa] = " & C_numCampo(mesa, False) & " AND [Código Produto] = " & C_numCampo(codigoProduto, False)

                    ' Contador Inteiros comes back in Retorno1 and Quantidade in Retorno2. A
                    ' failed query returns False, while an empty counter means no row exists and
                    ' the code falls through to the normal insert.
                    If ProcuraCampoBD("Contador Inteiros", "Quantidade", strconn, cmdtext, False) Then
                        If Not Retorno1 = "" Then

                            quantidade = C_decCampo(quantidade) + C_decCampo(Retorno2)
                            If VendaEditaQuantidade(strconn, mesa, codigoProduto, quantidade, Retorno1, admOpcional, C_decCampo(preco1) * C_decCampo(quantidade), 0) Then
                                VendeProdutoMovimento = True
                            Else
                                Return False

                            End If

                            ' Only inside the configured daily window (now between the start and
                            ' end times, both included) is the table's happy-hour discount
                            ' recalculated. A failed recalculation makes the sale return False.
                            If (configuracaoHappy And C_decCampo(mesa) > 0) AndAlso (TimeValue(Now) >= TimeValue(ClassesSelleRioNet.Configuracoes.Config.Config_Happy_Hour_Hora_Inicio) And TimeValue(Now) <= TimeValue(ClassesSelleRioNet.Configuracoes.Config.Config_Happy_Hour_Hora_Fim)) Then
                                'se nao deu certo nao prosegue
                                If Not HappyCalculaDesconto(strconn, mesa, loja) Then
                                    Return False
                                End If
                            End If

                            ' This returns the True that was assigned to the function name after
                            ' the quantity edit.
                            Return VendeProdutoMovimento
                        End If
                    Else
                        Return False
                    End If
                End If
                '*****************************************************************************************************************************************************************

                cmdtext = "Execute Vendas_Geral_Inserir_Produto "
                ' The arguments of Vendas_Geral_Inserir_Produto are positional. Every value
                ' appended below, including fixed placeholders, must stay in the procedure's
                ' parameter order, and adding or removing one shifts all the values after it.
                cmdtext &= C_numCampo(mesa, False)
                cmdtext &= "," & C_numCampo(garcom, False)
                cmdtext &= "," & C_numCampo(codigoProduto, False)
                cmdtext &= "," & C_strCampo(nomeProduto, False, 1, False)
                cmdtext &= "," & C_numCampo(FormataDecimal3(quantidade), False)
                cmdtext &= "," & C_numCampo(preco, False)
                cmdtext &= "," & C_numCampo(entregaMesa, False)
                cmdtext &= "," & C_strCampo(situacao, False, 1, False)
                cmdtext &= "," & C_strCampo(localImpressao, False, 1, False)
                cmdtext &= "," & C_strCampo(observacao, False, 1, False)
                cmdtext &= "," & C_numCampo(periodo, False)
                ' The current hour, taken from the short time string, is sent as text.
                cmdtext &= "," & C_strCampo(Hour(Now.ToShortTimeString), False, 1, False)
                cmdtext &= "," & C_strCampo(observacaoEntrega, False, 1, False)
                cmdtext &= "," & C_strCampo(telefone, False, 1, False)
                cmdtext &= "," & C_strCampo(cliente, False, 1, False)
                cmdtext &= "," & C_strCampo(formaPagamentoEntrega, False, 1, False)
                cmdtext &= "," & C_strCampo(operador, False, 1, False)
                cmdtext &= "," & C_numCampo(terminal, False)
                cmdtext &= "," & C_boolCampo(umTerco, False)
                cmdtext &= "," & C_boolCampo(False, False)

                cmdtext &= "," & C_numCampo(inteiro, False)
                cmdtext &= "," & C_boolCampo(consultaDezPorCento, False)
                cmdtext &= "," & C_boolCampo(CBool(rateios), False)
                cmdtext &= "," & C_numCampo(pontos, False)
                cmdtext &= "," & C_numCampo(admOpcional, False)
                cmdtext &= "," & C_strCampo(imposto, False, 1, False)
                cmdtext &= "," & C_strCampo(setorRFPocket, False, 1, False)
                cmdtext &= "," & C_numCampo(promotor, True)
                ' The value is preco1 times the quantity rounded to three decimals, so 12.5 ×
                ' 2.000 sends 25.
                cmdtext &= "," & C_numCampo(C_decCampo(preco1) * C_decCampo(FormataDecimal3(quantidade)), False)
                cmdtext &= "," & C_numCampo(taxaEntrega, False)
                cmdtext &= "," & C_boolCampo(impressoFiscal, False)
                cmdtext &= "," & C_strCampo(serieECF, False, 1, False)
                cmdtext &= "," & C_numCampo(codigoCliente, True)
                cmdtext &= "," & C_numCampo(controleRF, False)
                cmdtext &= "," & C_strCampo(troco, False, 1, False)
                cmdtext &= "," & C_numCampo(desconto, False)
                cmdtext &= "," & C_boolCampo(retiradaBalcao, False)
                cmdtext &= "," & C_dateCampo(horarioPrevistoEntrega)
                cmdtext &= "," & C_boolCampo(baixaEstoque, False)
                cmdtext &= "," & C_numCampo(tablita, False)
                ' The original table found by the grouping query is sent when present; otherwise
                ' the current table is sent.
                cmdtext &= "," & C_numCampo(IIf(MesaOriginal = Nothing, mesa, MesaOriginal), False)
                cmdtext &= "," & C_numCampo(seqMov, False)
                cmdtext &= "," & C_boolCampo(gerado, False)
                cmdtext &= "," & C_numCampo(ConfigLoja, True)
                cmdtext &= "," & C_boolCampo(ecf, False)
                cmdtext &= "," & C_boolCampo(impressoPendente, False)
                cmdtext &= "," & C_dateCampo(diaECF)
                ' Without a mesaOrigem argument, the current table is sent as the origin.
                cmdtext &= "," & C_numCampo(IIf(mesaOrigem = Nothing, mesa, mesaOrigem), False)
                cmdtext &= "," & C_boolCampo(capturado, False)
                cmdtext &= "," & C_numCampo(precoVenda, False)
                ' Quantity is sent a second time in this position, also formatted to three
                ' decimals.
                cmdtext &= "," & C_numCampo(FormataDecimal3(quantidade), False)
                cmdtext &= "," & C_boolCampo(adicional, False)
                cmdtext &= "," & C_numCampo(codigoAdicional, False)
                cmdtext &= "," & C_boolCampo(exigeAdicionais, False)
                cmdtext &= "," & C_strCampo(consultacpf, False, 1, False)
                cmdtext &= "," & C_numCampo(descontoSocioTorcedor, False)

                cmdtext &= "," & C_boolCampo(eIngresso, False) 'Eingresso
                cmdtext &= "," & C_strCampo(cpfCnpj, False, 1, False)
                cmdtext &= "," & C_strCampo(nomeCliente, False, 1, False)

                'envia aqui se for delivery
                If numPedido > 0 Then
                    ' A delivery order number adds four values and its absence adds four
                    ' placeholders, so the argument count is the same either way.
                    cmdtext &= "," & C_numCampo(numPedido, False)
                    cmdtext &= ", 1 " ' pedido efetivado
                    cmdtext &= ", 'CLIENTE TOPAY' "
                    cmdtext &= ", 0 "
                Else
                    cmdtext &= ",NULL "
                    cmdtext &= ",0 "
                    cmdtext &= ",NULL "
                    cmdtext &= ",-1 "
                End If
                ' On the delivery screen the table's existing GuidNfe is reused, read through the
                ' caller's connection. A new GUID is made when none is found, and other screens
                ' send NULL.
                If FrmVenda = "Entrega" Then
                    Dim guidNFE As String
                    SQL = "SELECT CAST(GuidNfe AS VARCHAR(100)) AS GuidNfe FROM [Movimentação] WHERE Mesa = " & C_numCampo(mesa, False)
                    If ProcuraCampos1("GuidNfe", stringConnR, SQL, False) Then
                        guidNFE = Retorno1.ToString
                    Else
                        guidNFE = Guid.NewGuid.ToString
                    End If
                    cmdtext &= "," & C_strCampo(guidNFE, False, 1, False)
                Else
                    cmdtext &= ",NULL "
                End If

                If Not IsNothing(GuidAdicional) Then
                    ' A blank GuidAdicional is sent as NULL, and any other value is sent as text.
                    cmdtext += IIf(String.IsNullOrWhiteSpace(GuidAdicional), ",NULL ", "," & C_strCampo(GuidAdicional, False, 1, False))
                Else
                    cmdtext &= ", NULL "
                End If

                ' The happy-hour parent product code is sent only when the caller supplies one;
                ' otherwise NULL.
                If Not IsNothing(CodProdutoHappyHourPai) Then
                    cmdtext &= "," & C_numCampo(CodProdutoHappyHourPai, False)
                Else
                    cmdtext &= ", NULL "
                End If
                Dim telaPai As String = Nothing
                ' Only the first word of the screen name is sent, so "Entrega Balcao" becomes
                ' "Entrega". A name with no space, or whose only space is at index 0, is sent
                ' whole.
                If FrmVenda.IndexOf(" ") > 0 Then
                    telaPai = FrmVenda.Substring(0, FrmVenda.IndexOf(" "))
                Else
                    telaPai = FrmVenda
                End If
                cmdtext += "," & crtTexto(telaPai)
                cmdtext += "," & C_numCampo(idFracao, False)
                cmdtext += "," & crtTextoNullo(guidVendaGravar)
                cmdtext += "," & crtNumeroNullo(acrescimoFracionado)

                Dim valorTotal As Decimal = 0

                ' For a normal item, PrecoHappy starts at precoVenda and is passed to
                ' VendaCalculoDesconto with the promotion licence, and the value it holds
                ' afterwards prices the line. An umTerco item is priced directly at precoVenda.
                If Not umTerco Then
                    Dim PrecoHappy As String = precoVenda
                    VendaCalculoDesconto(ClassesSelleRioNet.Configuracoes.Config.ConexaoDados, codigoProduto, precoVenda, ConfigLoja, ClassesSelleRioNet.Configuracoes.Config.Licenca_Promo, PrecoHappy)

                    ' Example: quantity 2 at 10, surcharge 1.5, supporter discount 2 and desconto
                    ' 0.5 give 20 + 1.5 − (2 + 0.5) = 19.
                    valorTotal = CDbl(FormataPreco(quantidade * PrecoHappy)) + CDbl(acrescimoFracionado) - (descontoSocioTorcedor + C_decCampo(desconto))
                Else
                    valorTotal = CDbl(FormataPreco(quantidade * precoVenda)) + CDbl(acrescimoFracionado) - (descontoSocioTorcedor + C_decCampo(desconto))
                End If

                cmdtext += "," & crtNumeroNullo(valorTotal)
                cmdtext += "," & crtNumeroNullo(taxaServicoItem)
                ' The fixed 0 here and the NULL and 0 values below fill positions the procedure
                ' expects, and they must stay in place.
                cmdtext += ", 0"
                cmdtext += ", " & C_boolCampo(ofertaFidelidadeWeb, False)
                cmdtext += ", " & C_boolCampo(cpfNoCupomFiscal, False)
                cmdtext += ", " & C_boolCampo(pontosFidelidade, False)

                cmdtext += ", NULL "

                cmdtext += ", NULL "

                cmdtext += ", 0 "
                ' The tourist agent code is sent when the caller supplies one; otherwise NULL.
                If Not IsNothing(codigoAgenteTuristico) Then
                    cmdtext += ", " & crtNumeroNullo(codigoAgenteTuristico)
                Else
                    cmdtext += ", NULL "
                End If

                ' CampoOptional runs the built command and asks only for the "ID" column; every
                ' other name slot is empty. Success leaves the new row's ID in Retorno1.
                If (CampoOptional(strconn, cmdtext, temWEB, True _
                                      , "ID" _
                                      , "" _
                                      , "" _
                                      , "" _
                                      , "" _
                                      , "" _
                                      , "" _
                                      , "" _
                                      , "" _
                                      , "" _
                                      , "" _
                                      , "" _
                                      , "" _
                                      , "" _
                                      , "" _
                                      , "" _
                                      , "" _
                                      , "" _
                                      , "" _
                                      , "" _
                                      , "" _
                                      , "" _
                                      , "" _
                                      , "" _
                                      , "" _
                                      , "" _
                                      , "" _
                                      , "" _
                                      , "" _
                                      , "" _
                                      , "" _
                                      , "" _
                                      , "" _
                                      , "" _
                                      , "" _
                                      , "" _
                                      , "" _
                                      , "" _
                                      , "" _
                                      , "" _
                                      , "" _
                                      , "" _
                                      , "" _
                                      , "" _
                                      , "" _
                                      , "" _
                                      , "" _
                                      , "" _
                                      , "" _
                                      , "" _
                                      , "" _
                                      , "" _
                                      , "" _
                                      , "" _
                                      , "" _
                                      , "" _
                                      , "" _
                                      , "" _
                                      , "" _
                                      , "" _
                    )) Then
                    ' The ID of the row just inserted is kept as the last sale.
                    ContadorUnicoMovimentacao = Retorno1   'salva a ultima venda

                    ' After each successful insert, this table and the tables grouped with it are
                    ' passed on to build the access-control integration XML.
                    Dim mesasAgrupadas As List(Of String) = ObterMesasAgrupadas(mesa)
                    GeraArquivoXmlIntegracaoCatracaAcesso(mesa, True, mesasAgrupadas, False)
                    Return True
                Else
                    Return False
                End If

            Catch ex As Exception
                KeyBloqueado(False)
                cErro.GravaLogErro(ex, Me, "", True)
            End Try
        End Function

        ''' <summary>
        ''' Returns LocalImp unchanged when no sector is selected, or when the INI file has no
        ''' non-blank Maquina value for the location combined with the sector. For example, with
        ''' "COZINHA" and sector "BAR2", the section "IMPRESSORA COZINHA BAR2" is checked, and a
        ''' machine entry there makes the result "COZINHA BAR2".
        ''' </summary>
        Private Function DefineSetorImpressao(LocalImp As String, SetorSelecionado As SetorTO) As String
            Dim localComSetor As String = LocalImp
            Try
                If SetorSelecionado IsNot Nothing Then
                    ' A blank sector leaves the name unchanged, so the lookup below checks only
                    ' the plain location.
                    If SetorSelecionado.Setor.Trim <> "" Then
                        localComSetor = localComSetor & " " & SetorSelecionado.Setor.Trim
                    End If
                Else
                    Return LocalImp
                End If

                Dim maquina As String = CampoRetornoINI("IMPRESSORA " & localComSetor, "Maquina", "", "C:\ms\sellerionet\sellerionet.ini")
                If maquina.Trim <> "" Then
                    LocalImp = localComSetor
                End If
                Return LocalImp
            Catch ex As Exception
                ' The exception is logged without being rethrown, so the caller then receives
                ' Nothing as the location.
                cErro.GravaLogErro(ex, Me, "", False)
            End Try
        End Function

#End Region
    End Class
End Namespace
