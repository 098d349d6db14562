' Groups routines for a sales system that tracks tables and cards and stores its data in SQL
' Server: returning stock for a cancelled fiscal receipt, recording a receipt's COO, matching a
' DataTable's columns to a destination table, building contra-vale slip text, and working out
' service fee and minimum consumption for card accounts. Most methods build SQL text and run it
' through shared helpers such as RetornaDataSet, GetDataTable and QueryExecuteBD. They also read
' settings from the shared Config object, which VerificarStatusMesa fills with the open cash
' session. Failures are usually caught and passed to cErro.GravaLogErro, after which the method
' returns False, an empty string or Nothing instead of throwing. The rest are small helpers for
' splitting text into chunks, picking an unused file name, turning a card list into SQL and
' checking PAF subitem blocks.
#Region "Imports"

Imports System.IO
Imports System.Text
Imports system.Security.Cryptography
Imports System.DirectoryServices
Imports System.Data.Sql
Imports System.Data.SqlClient
Imports RenroNex
Imports System.Net.Mail
Imports ClassesMisterChefNet.BancoDados
Imports ClassesMisterChefNet.BancoDados.Util.DBUtil
Imports ClassesMisterChefNet.Configuracoes
Imports ClassesMisterChefNet.CupomFiscalEletronico
Imports Util.Conversoes.Converters

#End Region

Namespace ClassesMisterChefNet
Partial Public Class ClasseFuncoesGerais
#Region "Variaveis"

#End Region

    ''' <summary>
    ''' Gives stock back for the items of a cancelled receipt: the items are read through ConnL, and
    ''' each product's stock is raised and logged through ConnR. Returns True only when at least one
    ''' item row was found and all rows were processed. With no rows the function reaches its end
    ''' without a Return and yields False, the same value an exception gives after it is logged.
    ''' </summary>
    Public Function AtualizaEstoqueCupomCancelado(ConnR As String, ConnL As String, Coo As Integer, Loja As Integer, numSerieEcf As String, cupomInteiro As Boolean, NumCupom As String, OrdemBnf As String, GuidVenda As String) As Boolean
        Try
            Dim mSelect As String = ""
            ' An empty OrdemBnf selects the items by ECF serial number, COO and store, with
            ' cupomInteiro passed through; otherwise they are selected by receipt number, BNF
            ' order, store and sale GUID.
            If OrdemBnf = "" Then
                mSelect = "Execute Select_Estoque_Cupom_Cancelado "
                mSelect &= crtTexto(numSerieEcf)
                mSelect &= "," & crtNumero(Coo)
                mSelect &= "," & crtNumero(Loja)
                mSelect &= "," & crtBooleano(cupomInteiro)
            Else
                mSelect = "Select_Estoque_Cupom_CanceladoBNF "
                mSelect &= crtNumero(NumCupom)
                mSelect &= "," & crtNumero(OrdemBnf)
                mSelect &= "," & crtNumero(Loja)
                mSelect &= "," & crtTexto(GuidVenda)
            End If

            Dim exe As DataSet = RetornaDataSet(ConnL, mSelect, False, True)
            Dim contador As Integer = exe.Tables(0).Rows.Count
            If exe.Tables(0).Rows.Count > 0 Then
                Dim qtdeAtual As String = ""
                Dim Quantidade As String = ""
                Dim insert As String = ""
                ' For each item the current stock is read before the update runs, so the history
                ' entry gets the quantity as it was before the cancelled amount was added back.
                For i As Integer = 0 To contador - 1
                    '******Atualiza Estoque do PRODUTO******
                    qtdeAtual = GetQuantidadeAtualEstoque(ConnR, exe.Tables(0).Rows(i)("CodigoProduto").ToString(), Loja, False, "")

                    Quantidade = Convert.ToDouble(exe.Tables(0).Rows(i)("Quantidade"))
                    insert = "Execute Atualiza_Estoque_Cupom_Cancelado "
                    insert &= exe.Tables(0).Rows(i)("CodigoProduto").ToString()
                    ' The quantity is turned into text in the current culture, so a comma decimal
                    ' separator is swapped for a dot for the SQL; 2,5 becomes 2.5.
                    insert &= "," & Replace(Convert.ToDouble(exe.Tables(0).Rows(i)("Quantidade")), ",", ".")
                    insert &= "," & crtNumero(Loja)
                    QueryExecuteBD(ConnR, insert, Configuracoes.Config.TemWEB, True, False)
                    ' The movement is recorded as an ENTRADA from the earlier stock value
                    ' qtdeAtual and the returned Quantidade.
                    GravarHistoricoMovimentacaoEstoque(ConnR, exe.Tables(0).Rows(i)("CodigoProduto").ToString(), qtdeAtual, Quantidade, "ENTRADA", "CANCELAMENTO - ULTIMO CUPOM", Loja, False, "")

                Next
                Return True
            End If
        Catch ex As Exception
            cErro.GravaLogErro(ex, Me, "AtualizaEstoqueCupomCancelado", True)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Builds a lookup from each column of dadosTabela to the matching column of tabelaDestino,
    ''' compared without regard to case. Keys are the data column names in upper case, and values
    ''' are the names as the database spells them: a data column "codigo" against a table column
    ''' "Codigo" gives CODIGO -&gt; Codigo. A data column with no match, or two data columns that
    ''' differ only in case, raises an exception that is logged and makes the function return
    ''' Nothing.
    ''' </summary>
    Public Function prepararMapeamentoCampos(dadosTabela As DataTable,
                                              configConexaoSQL As String,
                                              tabelaDestino As String
                                              ) As Hashtable

        Try
            Dim mapeamentoColunaTabela As New Hashtable
            Using con As New SqlConnection(configConexaoSQL)
            Using com As New SqlCommand(String.Empty, con)
            Dim estrutura As New List(Of String)


            con.Open()

            'carregar lista com as colunas da tabela.
            com.CommandText = "SELECT COLUMN_NAME FROM INFORMATION_SCHEMA.Columns WHERE TABLE_NAME = @tabelaDestino ORDER BY ORDINAL_POSITION"
            ' The table name goes in as a parameter, and a Nothing name is sent as an empty
            ' string, which matches no table.
            com.Parameters.AddWithValue("@tabelaDestino", If(tabelaDestino, String.Empty))

            Using dt = com.ExecuteReader()
            ' When the table has no columns or does not exist, the mapping is skipped and an empty
            ' Hashtable is returned rather than Nothing.
            If dt.HasRows Then
                While dt.Read()
                    estrutura.Add(dt("COLUMN_NAME"))
                End While

                'para cada coluna da tabela com dados
                For iColDados = 0 To dadosTabela.Columns.Count - 1
                    Dim encontradoColunaEquivalente As Boolean = False
                    Dim nomeColunaDadosAtual = dadosTabela.Columns(iColDados).ColumnName

                    'procurar coluna equivalente.
                    Dim resultadoBusca As String = estrutura.Where(Function(x)
                                                                       Return x.ToUpper().Equals(nomeColunaDadosAtual.ToUpper())
                                                                   End Function).FirstOrDefault

                    If String.IsNullOrEmpty(resultadoBusca) Then
                        'não encontrou a coluna.
                        Throw New Exception("Não foi identificado mapeamento para coluna.")
                    End If

                    'identificou como relacionar.
                    mapeamentoColunaTabela.Add(nomeColunaDadosAtual.ToUpper(), resultadoBusca)

                Next

            End If

            con.Close()
            con.Dispose()
            com.Dispose()
            dt.Close()

            Return mapeamentoColunaTabela
            End Using
            End Using
            End Using
        Catch ex As Exception
            Me.cErro.GravaLogErro(ex, Nothing, "prepararMapeamentoCampos", False)
        End Try

        Return Nothing

    End Function

    ''' <summary>
    ''' Sends the receipt number, COO, serial and number to GECF_COO_Update. Returns True when
    ''' QueryExecuteBD reports success. Otherwise an exception naming the receipt is raised and
    ''' logged, and the function ends without a Return, so the caller gets False.
    ''' </summary>
    Public Function FinalizaCooGecf(conn As String, web As Boolean, coo As String, cupom As String, serie As String, numero As String) As Boolean

        Try
            Dim mSelect As String = ""
            mSelect &= "Execute GECF_COO_Update "
            mSelect &= Util.Numero.banco(cupom, False)
            mSelect &= "," & Util.Numero.banco(coo, False)
            mSelect &= "," & Util.Texto.banco(serie, 0, False)
            mSelect &= "," & Util.Texto.banco(numero, 0, False)

            If QueryExecuteBD(conn, mSelect, web, True, False) Then
                Return True
            Else
                Throw New Exception("Erro ao gravar COO do cupom: " + cupom)

            End If


        Catch ex As Exception
            Me.cErro.GravaLogErro(ex, Me, ex.ToString, True)
        End Try
    End Function

    ''' <summary>
    ''' Builds the text of a contra-vale slip and passes it to ExpandidoECF for the given printer
    ''' model, returning that result, or an empty string on error.
    ''' </summary>
    Public Function ContraValeTexto(ModeloECF As String, arzCOO As String, ValorTicket As String, ValorECF As String) As String


        Dim sbCupom As New System.Text.StringBuilder()
        Try

            ''EXTRA
            If InStr(UCase(ModeloECF), "BEMATECH") <> 0 Then
                sbCupom.AppendLine(Space(1))
            End If

            ' The COO is padded to six digits, so 1234 prints as 001234.
            sbCupom.AppendLine("COO do documento vinculado:" & C_fixoCampo(Util.Conversoes.Converters.C_decCampo(arzCOO).ToString("000000"), 21, 3))
            ' The purchase value is the ticket amount less the contra-vale amount: a 50.00 ticket
            ' with 20.00 on the ECF shows a purchase of 30.00, a payment of 50.00 and a
            ' contra-vale of 20.00.
            sbCupom.AppendLine("Valor da compra  R$" & C_fixoCampo(FormataPreco(Util.Conversoes.Converters.C_decCampo(ValorTicket) - Util.Conversoes.Converters.C_decCampo(ValorECF)), 29, 3))
            sbCupom.AppendLine("Valor do pagamento  R$" & C_fixoCampo(FormataPreco(ValorTicket), 26, 3))

            sbCupom.AppendLine(Space(1))

            sbCupom.AppendLine("<e>Contra-Vale: " & FormataPreco(ValorECF) & "</e>")
            sbCupom.AppendLine(Space(1))


            Return ExpandidoECF(ModeloECF, sbCupom.ToString, "", "", "C:\ms\misterchefnet\misterchefnet.ini", "")


        Catch ex As Exception
            Me.cErro.GravaLogErro(ex, Me, "", True)
            Return ""
        End Try
    End Function

    ''' <summary>
    ''' Works out the service fee, the amount still owed to reach minimum consumption, the minimum
    ''' itself and a sub-total for a card account. Config flags pick the branch: a per-card split
    ''' for grouped cards, a shared minimum when taxaServico is positive, or a card-payment case
    ''' that charges the minimum. A [Sem Serviço] flag on the closed accounts then overrides the fee
    ''' with zero. ValorSubTotal is filled only in the per-card branch, and ValorConsumacao stays
    ''' zero there because the first block is skipped.
    ''' </summary>
    Public Function CalculaTaxaServicoConsumacao(taxaServico As Decimal, totalServicoComConsumacao As Decimal, totalServicoSemConsumacao As Decimal,
                                                 numCartao As Integer, textoCartaoAgrupados As String, qtdeCartoesAgrupados As Integer) As TaxasConsumacao

        Dim mSelect As String = String.Empty
        Dim taxaServico_f As Decimal = 0
        Dim consumacao_f As Decimal = 0
        Dim Vendas_f As Decimal = 0
        Dim Servicos_f As Decimal = 0
        Dim ComplementoValorConsumacao_f As Decimal = 0

        Dim contasGeradas As New DataSet
        Dim sComando As String
        Dim contasGeradasConsumacao As DataSet
        Dim r As Integer

        ' Outside the per-card split, the minimum adds that of each card among the account's
        ' items, by its holder's sex, as the bill's conference adds it.
        If Config.Config_Cartao_Cobrar_Consumacao And Not (Config.Config_Cartao_Consumacao_Individual_Por_Cartao And qtdeCartoesAgrupados > 1) Then
            Using cn As New SqlConnection(Config.ConexaoDados), cmd As New SqlCommand("SELECT [Homem], [Valor Consumação Homem], [Valor Consumação Mulher], [Consumação] FROM [Cartoes Gerados] WHERE [Cartão] IN (SELECT [Mesa Original] FROM [Movimentação] WHERE Mesa = @cartao)", cn)
                cmd.Parameters.AddWithValue("@cartao", numCartao)
                cn.Open()
                Using dr As SqlDataReader = cmd.ExecuteReader()
                    While dr.Read()
                        ' Only cards flagged for consumption count. A card whose Homem flag is
                        ' true adds the men's value, and any other card adds the women's; two
                        ' flagged cards at 50.00 for a man and 40.00 for a woman give 90.00.
                        If C_boolCampo(dr("Consumação"), False) Then consumacao_f += CDec(If(CBool(dr("Homem")), dr("Valor Consumação Homem"), dr("Valor Consumação Mulher")))
                    End While
                End Using
            End Using
        End If

        ' Per-card branch: each grouped card is measured against its own minimum instead of a
        ' shared total.
        If Config.Config_Cartao_Cobrar_Consumacao And Config.Config_Cartao_Consumacao_Individual_Por_Cartao And qtdeCartoesAgrupados > 1 Then
            Dim sCartoesAgrupados As String = String.Empty

            ' Only numeric entries of the card text reach the IN list, through ListaCartoesSql.
            sCartoesAgrupados = ListaCartoesSql(textoCartaoAgrupados)

            mSelect = "SELECT "
            mSelect &= "     [Movimentação].[Mesa Original] AS Mesa, "
            mSelect &= "     [Movimentação].[Loja Cliente] AS Loja, "
            mSelect &= "     (SELECT ISNULL(SUM(M.[Quantidade] * M.[Preço]),0) FROM [Movimentação] M WHERE M.[Mesa Original] = [Movimentação].[Mesa Original] AND M.[Loja Cliente] = [Movimentação].[Loja Cliente] AND M.[Cobrar Consumação] = 1) AS ConsumidoDentroConsumacao, "
            mSelect &= "     (SELECT ISNULL(SUM(M.[Quantidade] * M.[Preço]),0) FROM [Movimentação] M WHERE M.[Mesa Original] = [Movimentação].[Mesa Original] AND M.[Loja Cliente] = [Movimentação].[Loja Cliente] AND M.[Cobrar Consumação] = 0) AS ConsumidoForaConsumacao, "
            ' Service totals are computed in SQL by multiplying item values by the configured
            ' service rate, so Servicos_f below is already a money amount and is not multiplied
            ' again.
            mSelect &= "     (SELECT ISNULL(SUM(M.[Quantidade] * M.[Preço]) * " & Replace(Convert.ToDecimal(Config.Config_Vendas_Valor_Servico), ",", ".") & ", 0) FROM [Movimentação] M WHERE M.[Mesa Original] = [Movimentação].[Mesa Original] AND M.[Loja Cliente] = [Movimentação].[Loja Cliente] AND M.[Cobrar Serviço] = 1 AND M.[Cobrar Consumação] = 1) AS ServicoConsumacao, "
            mSelect &= "     (SELECT ISNULL(SUM(M.[Quantidade] * M.[Preço]) * " & Replace(Convert.ToDecimal(Config.Config_Vendas_Valor_Servico), ",", ".") & ", 0) FROM [Movimentação] M WHERE M.[Mesa Original] = [Movimentação].[Mesa Original] AND M.[Loja Cliente] = [Movimentação].[Loja Cliente] AND M.[Cobrar Serviço] = 1 AND M.[Cobrar Consumação] = 0) AS ServicoForaConsumacao "
            mSelect &= "FROM "

            mSelect &= "     [Movimentação] "
            mSelect &= "INNER JOIN "
            mSelect &= "     [Cartoes Gerados] "
            mSelect &= "ON [Movimentação].[Mesa Original] = [Cartoes Gerados].[Cartão] "
            mSelect &= "WHERE "

            mSelect &= "     [Movimentação].[Mesa Original] IN ( " & sCartoesAgrupados & ") AND [Movimentação].[Loja Cliente] = " & C_numCampo(ConfigLoja, False) & " "

            mSelect &= "GROUP BY "
            mSelect &= "     [Movimentação].[Mesa Original], "
            mSelect &= "     [Movimentação].[Loja Cliente] "

            mSelect &= "ORDER BY "
            mSelect &= "     [Movimentação].[Mesa Original]"


            contasGeradas = RetornaDataSet(Config.ConexaoDados, mSelect, False, True)

            For r = 0 To contasGeradas.Tables(0).Rows.Count - 1
                contasGeradasConsumacao = New DataSet
                ' The INNER JOIN above keeps only cards present in [Cartoes Gerados], so Rows(0)
                ' of this lookup exists.
                sComando = "SELECT  [Valor Consumação], [Consumação] " _
                        & "FROM [Cartoes Gerados] " _
                           & "WHERE [Cartão] = " & contasGeradas.Tables(0).Rows(r)("Mesa")

                contasGeradasConsumacao = RetornaDataSet(Config.ConexaoDados, sComando, False, True)

                If C_boolCampo(contasGeradasConsumacao.Tables(0).Rows(0)("Consumação"), False) = True Then
                    ' Below its minimum the card owes the difference: a 100.00 minimum with 60.00
                    ' consumed adds 40.00 to the complement.
                    If (contasGeradas.Tables(0).Rows(r)("ConsumidoDentroConsumacao") < contasGeradasConsumacao.Tables(0).Rows(0)("Valor Consumação")) Then
                        ComplementoValorConsumacao_f += Convert.ToDecimal(contasGeradasConsumacao.Tables(0).Rows(0)("Valor Consumação")) - Convert.ToDecimal(contasGeradas.Tables(0).Rows(r)("ConsumidoDentroConsumacao"))

                        ' Service on the consumption part follows two flags. It is charged on the
                        ' full minimum (100.00 at a 0.10 rate gives 10.00), or on what was
                        ' actually consumed (60.00 gives 6.00), or not at all when
                        ' Config_Cartao_Nao_Cobrar_Servico_Abaixo_Da_Consumacao is set.
                        If Config.Config_Cartao_Nao_Cobrar_Servico_Abaixo_Da_Consumacao = False And Config.Config_Cartao_Cobrar_Servico_Sobre_Consumacao_Minima Then
                            Servicos_f += Convert.ToDecimal(contasGeradasConsumacao.Tables(0).Rows(0)("Valor Consumação")) * Convert.ToDecimal(Config.Config_Vendas_Valor_Servico)
                        ElseIf Config.Config_Cartao_Nao_Cobrar_Servico_Abaixo_Da_Consumacao = False And Config.Config_Cartao_Cobrar_Servico_Sobre_Consumacao_Minima = False Then
                            Servicos_f += contasGeradas.Tables(0).Rows(r)("ServicoConsumacao")
                        End If

                    Else
                        Servicos_f += contasGeradas.Tables(0).Rows(r)("ServicoConsumacao")
                    End If
                Else
                    Servicos_f += contasGeradas.Tables(0).Rows(r)("ServicoConsumacao")
                End If

                ' Items outside consumption always carry their service, and both inside and
                ' outside sales go into the sub-total.
                Servicos_f += contasGeradas.Tables(0).Rows(r)("ServicoForaConsumacao")
                Vendas_f += Convert.ToDecimal(contasGeradas.Tables(0).Rows(r)("ConsumidoDentroConsumacao")) + Convert.ToDecimal(contasGeradas.Tables(0).Rows(r)("ConsumidoForaConsumacao"))
            Next

            taxaServico_f = Servicos_f

        ElseIf Config.Config_Cartao_Cobrar_Consumacao And taxaServico > 0 And Config.Config_Cartao_Consumacao_Individual_Por_Cartao = False Then
            ' At or above the minimum the service base stays the whole of taxaServico.
            taxaServico_f = taxaServico

            ' When items inside consumption fall short of the minimum, this flag removes service
            ' from that part. Only items outside consumption keep it, so 60.00 inside against a
            ' 100.00 minimum with nothing outside gives a base of 0.
            If Config.Config_Cartao_Nao_Cobrar_Servico_Abaixo_Da_Consumacao = True Then
                If Config.Config_Cartao_Cobrar_Servico_Sobre_Consumacao_Minima = False Then

                    If totalServicoComConsumacao < consumacao_f And totalServicoSemConsumacao = 0 Then
                        taxaServico_f = 0

                    ElseIf totalServicoComConsumacao < consumacao_f And totalServicoSemConsumacao > 0 Then
                        taxaServico_f = totalServicoSemConsumacao

                    End If
                Else

                    ' With service charged on the minimum, the base becomes the minimum plus any
                    ' outside items: 100.00 + 30.00 = 130.00.
                    If totalServicoComConsumacao < consumacao_f And totalServicoSemConsumacao = 0 Then
                        taxaServico_f = consumacao_f

                    ElseIf totalServicoComConsumacao < consumacao_f And totalServicoSemConsumacao > 0 Then
                        taxaServico_f = totalServicoSemConsumacao + consumacao_f

                    End If

                End If

            Else

                ' When service below the minimum is allowed, the base is the items actually
                ' consumed (60.00 + 30.00 = 90.00). With
                ' Config_Cartao_Cobrar_Servico_Sobre_Consumacao_Minima it is the minimum plus
                ' outside items instead.
                If Config.Config_Cartao_Cobrar_Servico_Sobre_Consumacao_Minima = False Then

                    If totalServicoComConsumacao < consumacao_f And totalServicoSemConsumacao = 0 Then
                        taxaServico_f = totalServicoComConsumacao

                    ElseIf totalServicoComConsumacao < consumacao_f And totalServicoSemConsumacao > 0 Then
                        taxaServico_f = totalServicoSemConsumacao + totalServicoComConsumacao

                    End If
                Else

                    If totalServicoComConsumacao < consumacao_f And totalServicoSemConsumacao = 0 Then
                        taxaServico_f = consumacao_f

                    ElseIf totalServicoComConsumacao < consumacao_f And totalServicoSemConsumacao > 0 Then
                        taxaServico_f = totalServicoSemConsumacao + consumacao_f

                    End If

                End If

            End If

            ' The chosen base is turned into money here: 130.00 at a 0.10 rate gives 13.00.
            taxaServico_f = taxaServico_f * C_decCampo(Config.Config_Vendas_Valor_Servico)

        ElseIf Not (Config.Config_Cartao_Consumacao_Individual_Por_Cartao And qtdeCartoesAgrupados > 1) AndAlso (Replace(UCase(FrmVenda), "Ã", "A") = "CARTAO" And Config.Config_Cartao_Cobrar_Consumacao And Config.Config_Cartao_Cobrar_Servico_Sobre_Consumacao_Minima And Not Config.Config_Cartao_Nao_Cobrar_Servico_Abaixo_Da_Consumacao) Then
            Dim respDbConsumacao As String = String.Empty
            Dim consumacao As Decimal = 0
            Dim naoconsumacao As Decimal = 0

            Dim dtConsumacao As DataTable
            Dim k As Integer

            'consulto no banco de dados aquilo que foi marcado consumação para o determinado cartão e os que não foram marcados.
            respDbConsumacao = "SELECT ISNULL(SUM(ISNULL([Quantidade],0) * ISNULL([Preço],0)),0) AS Vendas, [Cobrar Consumação] AS Consumacao FROM [Movimentação] WHERE Mesa = " & numCartao & " GROUP BY [Cobrar Consumação]"
            dtConsumacao = GetDataTable(Config.ConexaoDados, respDbConsumacao, True)

            For k = 0 To dtConsumacao.Rows.Count - 1
                ' Rows grouped with the consumption flag equal to 1 add to consumacao; every other
                ' group adds to naoconsumacao.
                If dtConsumacao.Rows(k)("Consumacao") = "1" Then
                    consumacao += Convert.ToDecimal(dtConsumacao.Rows(k)("Vendas"))
                Else
                    naoconsumacao += Convert.ToDecimal(dtConsumacao.Rows(k)("Vendas"))
                End If
            Next

            If dtConsumacao.Rows.Count > 0 Then
                ' With some sales and consumption at or below the minimum, the fee becomes the
                ' minimum amount itself; here it is not multiplied by the service rate as in the
                ' previous branch.
                If (consumacao + naoconsumacao) > 0 And consumacao <= consumacao_f Then
                    taxaServico_f = consumacao_f
                End If

            End If
        End If

        'ItemFiscalSemServico
        ProcuraCampos1("Sem Serviço", Config.ConexaoDados, "SELECT [Sem Serviço] FROM [CONTAS FECHADAS] WHERE MESA IN (" & ListaCartoesSql(textoCartaoAgrupados) & ")", False)

        ' Retorno1 holds what ProcuraCampos1 just read; when it converts to True, the fee is
        ' zeroed whichever branch ran.
        If CBool2(Retorno1) = True Then
            taxaServico_f = 0
        End If

        Return New TaxasConsumacao With {.TaxaServico = taxaServico_f, .ComplementoValorConsumacao = ComplementoValorConsumacao_f, .ValorConsumacao = consumacao_f, .ValorSubTotal = Vendas_f}

    End Function

    ''' <summary>
    ''' Turns text like "Cartões: 12, 7, x" into "12, 7" for a SQL IN list. The prefix is removed,
    ''' entries are split on commas, and only those that parse as whole numbers in the invariant
    ''' culture are kept and rewritten. Empty or Nothing input returns an empty string.
    ''' </summary>
    Private Shared Function ListaCartoesSql(textoCartoes As String) As String
        Dim numeros As New List(Of String)
        Dim lista As String = Replace(textoCartoes, "Cartões: ", "")
        If String.IsNullOrEmpty(lista) Then
            Return String.Empty
        End If
        For Each item As String In lista.Split(","c)
            Dim numero As Long
            If Long.TryParse(item.Trim(), System.Globalization.NumberStyles.Integer, System.Globalization.CultureInfo.InvariantCulture, numero) Then
                numeros.Add(numero.ToString(System.Globalization.CultureInfo.InvariantCulture))
            End If
        Next
        Return String.Join(", ", numeros)
    End Function

    ''' <summary>
    ''' Classifies a table or card number by its [Movimentação] rows, making sure an open cash
    ''' session is known first. The checks run in order, so a number with both unfinished and
    ''' finished open rows reports EmLancamento. When rows exist but none match the later checks,
    ''' the function ends without a Return and gives the default StatusMesa value.
    ''' </summary>
    Public Function VerificarStatusMesa(StringConn As String, numeroMesa As String) As StatusMesa

        ' The opening date, period and cash number are cached in Config, so the local lookup runs
        ' only while ConfigDataCaixa is empty.
        If Config.ConfigDataCaixa = "" Then
            Dim CaixaAberto As DataTable = GetDataTable(Config.ConexaoDadosLocal, "Execute Fita_Caixa_Seleciona_Dados_Abertura", True)
            If CaixaAberto.Rows.Count = 0 Then
                Return StatusMesa.CaixaNaoFoiAberto
            End If

            Config.ConfigDataCaixa = CaixaAberto.Rows(0)("Data/Hora Abertura")
            Config.ConfigPeriodo = CaixaAberto.Rows(0)("Período Abertura")
            Config.ConfigCxUnificado = CaixaAberto.Rows(0)("Nº Caixa")
        End If

        'verifica se a mesa foi lançada
        Dim tableResp As DataTable = GetDataTable(StringConn, "SELECT COUNT(Mesa) AS TOTAL FROM [Movimentação] WHERE [Mesa] = " & Util.Texto.banco(numeroMesa, 0, False) & " ", True)
        If C_decCampo(tableResp.Rows(0)(0)) = 0 Then
            Return StatusMesa.NaoExiste
        End If

        'verifica se mesa está em lançamento, se estiver emite mensagem e sai da rotina
        tableResp = GetDataTable(StringConn, "SELECT COUNT(ENCERRADO) AS TOTAL FROM [Movimentação] WHERE [Mesa] = " & Util.Texto.banco(numeroMesa, 0, False) & " AND ENCERRADO = 0 AND [Situação] = 'MESA ABERTA'", True)
        If C_decCampo(tableResp.Rows(0)(0)) > 0 Then
            Return StatusMesa.EmLancamento
        End If

        'verificar se a mesa já foi lançada
        tableResp = GetDataTable(StringConn, "SELECT COUNT(ENCERRADO) AS TOTAL FROM [Movimentação] WHERE [Mesa] = " & Util.Texto.banco(numeroMesa, 0, False) & " AND ENCERRADO = 1 AND [Situação] = 'MESA ABERTA'", True)
        If C_decCampo(tableResp.Rows(0)(0)) > 0 Then
            Return StatusMesa.JaLancada
        End If

        'verificar se a mesa já foi fechada
        tableResp = GetDataTable(StringConn, "SELECT COUNT(ENCERRADO) AS TOTAL FROM [Movimentação] WHERE [Mesa] = " & Util.Texto.banco(numeroMesa, 0, False) & " AND ENCERRADO = 1 AND [Situação] = 'MESA FECHADA'", True)
        If C_decCampo(tableResp.Rows(0)(0)) > 0 Then
            Return StatusMesa.Fechada
        End If

    End Function

    ''' <summary>
    ''' Splits text on line feeds into chunks of tamanhoBuffer source lines each. Empty lines and
    ''' lines starting with 998 are dropped but still count toward the chunk size, so a chunk may
    ''' hold fewer lines, and RTrim also removes a trailing carriage return. With size 2, the lines
    ''' a, empty, b give the chunks a and b.
    ''' </summary>
    Public Function GetLinhasBuffer(tamanhoBuffer As Integer, texto As String) As String()

        Dim Listabuffer As New List(Of String)

        Dim linhas As String() = texto.Split(vbLf)
        Dim linhabuffer As New StringBuilder()
        Dim contador As Integer = 0

        For i As Integer = 0 To linhas.Length - 1


            ' A full chunk is flushed even if all its lines were skipped, which adds an empty
            ' string; only the last chunk is dropped when empty. A size of 0 makes the first chunk
            ' empty and puts everything else in the second.
            If contador = tamanhoBuffer Then
                contador = 0

                'Add o que já está em buffer.
                Listabuffer.Add(linhabuffer.ToString)
                linhabuffer.Clear()

            End If

            If linhas(i).Length > 0 AndAlso Not linhas(i).StartsWith("998") Then
                linhabuffer.AppendLine(RTrim(linhas(i)))
            End If

            contador += 1

        Next

        If linhabuffer.Length > 0 Then
            Listabuffer.Add(linhabuffer.ToString)
        End If

        Return Listabuffer.ToArray

    End Function

    ''' <summary>
    ''' Returns the name unchanged when no such file exists. Otherwise it tries the original base
    ''' name with _1, _2 and so on before the extension, in the same folder, until a free one is
    ''' found. With a.txt and a_1.txt present, it returns a_2.txt; building each try from the
    ''' original name keeps suffixes from piling up.
    ''' </summary>
    Public Function GetNomeArquivo(nomeArquivoOriginal As String) As String
        Dim nomenovo As String = nomeArquivoOriginal
        Dim numeroSequencia As Integer = 1

        Do While File.Exists(nomenovo)
            nomenovo = System.IO.Path.GetDirectoryName(nomenovo) & "\" & System.IO.Path.GetFileNameWithoutExtension(nomeArquivoOriginal) & "_" & numeroSequencia & System.IO.Path.GetExtension(nomeArquivoOriginal)
            numeroSequencia += 1
        Loop

        Return nomenovo

    End Function

    ''' <summary>
    ''' Scans the first table of Config.dsPafRequisitos for subitems 7 and 8 and maps which ones
    ''' were found to a BloqueioPaf value; with no table or no matching rows, the result is
    ''' SemBloqueio.
    ''' </summary>
    Public Function VerificaBloqueioPafRequisitoXXVIII() As BloqueioPaf
        Dim bloquearItem7 As Boolean = False
        Dim bloquearItem8 As Boolean = False


        If Config.dsPafRequisitos.Tables.Count > 0 Then
            For i = 0 To Config.dsPafRequisitos.Tables(0).Rows.Count - 1

                If Config.dsPafRequisitos.Tables(0).Rows(i)("DscSubitem") = "7" Then
                    bloquearItem7 = True
                End If

                If Config.dsPafRequisitos.Tables(0).Rows(i)("DscSubitem") = "8" Then
                    bloquearItem8 = True
                End If

            Next

        End If

        If bloquearItem7 = True And bloquearItem8 = False Then
            Return BloqueioPaf.RequisitoXXVIII_Item7_Bloqueado
        ElseIf bloquearItem7 = False And bloquearItem8 = True Then
            Return BloqueioPaf.RequisitoXXVIII_Item8_Bloqueado
        ElseIf bloquearItem7 = True And bloquearItem8 = True Then
            Return BloqueioPaf.RequisitoXXVIII_Item7_Item8_Bloqueados
        End If

        Return BloqueioPaf.SemBloqueio

    End Function

End Class
End Namespace
