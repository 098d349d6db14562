' Records a received payment in the cash register by building one positional call to the
' Recebimento_Inserir_Caixa stored procedure, and looks up the CPF/CNPJ stored for a table's
' delivery coupon. CaixaInsertPagamento first adjusts the card flags by payment type. For card or
' ticket payments it then reads a rate and a day count through CampoOptional on ConnR, and
' recomputes the net value and the due date. It then reads the earliest Movimentação row for the
' table from Config.ConexaoDados to supply the COO, fiscal series and conference data, and runs
' the insert on ConnL. Config.UmaVezCaixa is shared across calls: a successful insert that is not
' a sangria sets it, and while it stays set, later inserts send zero people and a zero ValorMaior.
#Region "Imports"
Imports System.Math
Imports System.Windows.Forms
Imports System.Text
Imports ClassesSelleRioNet.Entidades
Imports ClassesSelleRioNet.BancoDados.Log.FunctionsLog
Imports ClassesSelleRioNet.BancoDados.Util.DBUtil
Imports ClassesSelleRioNet.BancoDados.Duplicar.DBDuplicar
Imports Util.Conversoes
Imports ClassesSelleRioNet.BancoDados.Categoria.DBCategoria
Imports ClassesSelleRioNet.BancoDados.Cliente.DBCliente
Imports ClassesSelleRioNet.BancoDados.Geral
Imports ClassesSelleRioNet.BancoDados.Configuracoes
Imports ClassesSelleRioNet.BancoDados.Servico.DBServico
Imports ClassesSelleRioNet.Entidades.Servico
Imports ClassesSelleRioNet.Configuracoes

#End Region

Namespace ClassesMisterChefNet
Partial Public Class ClasseFuncoesGerais
#Region "Declaração de Variaveis"
#End Region


#Region "Inserir na tabela de vendas - Balcão, Mesa, Entrega, Cartão, Crédito"

    'Gravar a tabela de Recebimentos(Balcão, Mesa, Entrega, Cartão) assim que o cara clicar em baixar o recebimento
    Public Function CaixaInsertPagamento(ByVal ConnL As String,
                                         ByVal ConnR As String,
                                         ByVal FrmVenda As String,
                                         ByVal DayHour As String,
                                         ByVal ValorLiquido As String,
                                         ByVal TipoPagamento As String,
                                         ByVal CupomNumero As String, ByVal VencimentoDay As String,
                                         Optional ByVal Compensado As Boolean = False,
                                         Optional ByVal ValorBruto As String = "",
                                         Optional ByVal nPessoas As String = "",
                                         Optional ByVal nBanco As String = "",
                                         Optional ByVal nCheque As String = "",
                                         Optional ByVal Telefone As String = "",
                                         Optional ByVal NomeCheque As String = "",
                                         Optional ByVal mEsa As String = "",
                                         Optional ByVal ComCartao As Boolean = False,
                                         Optional ByVal ComTicket As Boolean = False,
                                         Optional ByVal Entregador As String = "",
                                         Optional ByVal TempoEntrega As String = "",
                                         Optional ByVal TempoPreparo As String = "", Optional ByVal ChequeRG As String = "", Optional ByVal PagtoPendura As Boolean = False, Optional ByVal COO As String = "", Optional ByVal CodigoCliente As String = "", Optional ByVal VariosCartoes As Boolean = False,
                                         Optional ByVal CodigoCartaoTicket As String = "", Optional ByVal ValorMaior As Decimal = 0D, Optional ByVal Repique As Boolean = False, Optional ByVal arzSangria As Boolean = False,
                                         Optional ByVal LojaCliente As String = "", Optional ByVal Credor As String = "", Optional ByVal OrdemNF As String = "", Optional ByVal SerieNF As String = "", Optional ByVal SubserieNF As String = "", Optional ByVal TEF As Boolean = False, Optional ByVal Vinculado As Boolean = False, Optional ByVal MovDay As String = "",
                                         Optional ByVal OperadorNome As String = "", Optional ByVal arzAUTO As Boolean = False, Optional ByVal expLive As Boolean = False, Optional ByVal GuidNfe As String = Nothing,
                                         Optional ByVal GuidVenda As String = Nothing, Optional ByVal VendaNFCe As Boolean = False,
                                         Optional ByVal CodigoIntegracao As String = Nothing, Optional ByVal CodigoExterno As String = Nothing, Optional ByVal PagoOnline As Boolean = False,
                                         Optional ByVal VendaSAT As Boolean = False, Optional ByVal chaveCFe As String = Nothing) As Boolean

        Dim sAUX As String
        ' Sql3 is reused: first for the card or ticket lookup, then for the Movimentação query.
        Dim Sql3 As String
        Dim According As String

        Try
            'Ajustar venda no Crédito
            If TipoPagamento = "DINHEIRO" Then

                ' A cash payment that arrives with the card flag is treated as settled now. The
                ' card flag is dropped, the due date becomes the current moment and Compensado is
                ' forced True, so no card lookup runs below.
                If ComCartao = True Then
                    ComCartao = False
                    VencimentoDay = Now
                    Compensado = True

                End If
            ElseIf TipoPagamento = "CHEQUE" Then

                ' A cheque that arrives with the card flag also loses the flag and takes the
                ' current moment as its due date, but Compensado keeps the value the caller
                ' passed.
                If ComCartao = True Then
                    ComCartao = False
                    VencimentoDay = Now
                End If
            End If
            'Ajustar venda no Crédito

            'Cartao/Ticket
            If ComCartao = True Or ComTicket = True Then

                ' Only one lookup is sent. If both ComCartao and ComTicket are True, the ticket
                ' query assigned next replaces the card query.
                If ComCartao = True Then
                    Sql3 = "Execute Pagamento_Seleciona_Cartoes_Credito " & crtNumero(ConfigLoja) & "," & crtNumero(CodigoCartaoTicket)
                    According = "Fechar Data Caixa"
                End If
                If ComTicket = True Then
                    Sql3 = "Execute Pagamento_Seleciona_Tickets " & crtNumero(ConfigLoja) & "," & crtNumero(CodigoCartaoTicket)
                    According = VazioTxt
                End If
                ' CampoOptional runs the lookup on ConnR, asking for the No Dias and Desconto
                ' fields, plus According for cards. A False result aborts before anything is
                ' inserted. The lines below then read Retorno1, Retorno2 and Retorno3.
                If CampoOptional(ConnR, Sql3, False, False, "No Dias", "Desconto", According) = False Then
                    Return False
                End If


                ' Retorno2 is taken as a fraction of the gross value: ValorBruto 100 with Retorno2
                ' 0.03 gives 100 - 3 = 97 as the net value. ValorBruto must hold a number here,
                ' because CDbl of its default empty string throws and ends in the catch, which
                ' returns False.
                ValorLiquido = FormataPreco(CStr(CDbl(ValorBruto) - (CDbl(ValorBruto) * CDbl(Retorno2))))


                'O prazo dele será o prazo que está no cartão
                VencimentoDay = DateAdd(DateInterval.Day, CDbl(Retorno1), DateValue(Now))

                '----------------------------------------
                'Modificação para pegar o vencimento recebimento de cliente, quando o cliente pagar com cartão
                If ComCartao = True Then
                    ' When Retorno3 is true for a card payment, the Retorno1 day count is counted
                    ' from the configured cash date instead of from today. For example, 30 days
                    ' gives a due date 30 days after the cash date.
                    If CBool2(Retorno3) = True Then
                        VencimentoDay = DateAdd(DateInterval.Day, CDbl(Retorno1), DateValue(ClassesSelleRioNet.Configuracoes.Config.ConfigDataCaixa))
                    End If
                End If
                '----------------------------------------

            End If


            'Isso tem que ser feito aqui.
            'Zerar nºPessoas
            'Varaivel boleana para colocar na tabela de arrecadação
            Dim arzBAL As Boolean = False
            Dim arzDEL As Boolean = False
            Dim arzCRE As Boolean = False
            Dim PedidoVenda As Boolean = False
            Dim arzAssigned As String
            ' FrmVenda chooses the label sent as arzAssigned and sets at most one of the counter,
            ' delivery or credit flags. The Touch and Contingência counter screens all map to
            ' Balcao. Any name not listed leaves arzAssigned unassigned and all three flags False.
            Select Case FrmVenda
                Case "Mesa"
                    arzAssigned = "Mesa"
                Case "Cartão"
                    arzAssigned = "Cartão"
                Case "Balcão", "Balcão Touch", "Contingência", "Contingência Touch"
                    arzAssigned = "Balcao"
                    arzBAL = True
                Case "Entrega"
                    arzAssigned = "Entrega"
                    arzDEL = True
                Case "Crédito"
                    arzAssigned = "Crédito"
                    arzCRE = True
                Case "PedidoVenda"
                    arzAssigned = "Pedido de Venda"
                Case "NFe"
                    arzAssigned = "NFe"
            End Select
            ' nPessoas and ValorMaior are sent only while UmaVezCaixa is False. After an earlier
            ' non-sangria insert has set it, both go in as zero, so they are not repeated on each
            ' further payment.
            If Config.UmaVezCaixa = True Then
                nPessoas = 0
                ValorMaior = 0
            End If

            ' Takes the earliest Movimentação row for the table, ordered by Data/Hora. ISNULL
            ' turns a missing conference COO into zero, and a missing ECF serial or fiscal series
            ' into empty text. The values from this row feed the COO, MovDay and fiscal fields
            ' below.
            Sql3 = "SELECT TOP 1 [Data/Hora], ISNULL([CooConferenciaConta], 0) AS [CooConferenciaConta], ISNULL([NumeroSerieECFConferenciaConta], '') AS [NumeroSerieECFConferenciaConta],ISNULL([Serie Fiscal],'') SerieFiscal, [Data Movimento ECF]  DataMovimentoECF, COO " &
                   "FROM [Movimentação] WHERE Mesa = " & CStr(C_decCampo(mEsa)) & " ORDER BY [Data/Hora]"

            Dim ds = New DataSet()
            ds.Dispose()
            ' This query runs on Config.ConexaoDados, not on ConnL or ConnR.
            ds = RetornaDataSet(Config.ConexaoDados, Sql3, False, True)


            'Gravar aqui para cada pedido
            ' Gravamos também na tabela de Pedidos o número da mesa e se estiver com cartão também ou não
            sAUX = "Execute Recebimento_Inserir_Caixa "
            'DataHora Final
            sAUX = sAUX & crtdtHora(DayHour)
            ' The arguments are positional. Each append must stay in the order of the stored
            ' procedure's parameters, because adding or removing one shifts every later value.
            sAUX = sAUX & "," & crtNumero(ValorLiquido)
            sAUX = sAUX & "," & crtTexto(TipoPagamento)
            sAUX = sAUX & "," & crtNumero(CupomNumero)
            sAUX = sAUX & "," & crtData(VencimentoDay)
            sAUX = sAUX & "," & crtBooleano(Compensado)
            sAUX = sAUX & "," & crtTexto(OperadorNome)
            sAUX = sAUX & "," & crtNumero(ValorBruto)
            sAUX = sAUX & "," & crtNumero(nPessoas)
            'Colocar o nome do Banco porém ainda não tem um procedimento para isso
            sAUX = sAUX & "," & crtTexto(nBanco)
            sAUX = sAUX & "," & crtTexto(nCheque)
            sAUX = sAUX & "," & crtTexto(Telefone)
            sAUX = sAUX & "," & crtTexto(ChequeRG)
            sAUX = sAUX & "," & crtTexto(Config.ConfigPeriodo)
            sAUX = sAUX & "," & crtBooleano(arzDEL)
            sAUX = sAUX & "," & crtTexto(mEsa)
            sAUX = sAUX & "," & crtBooleano(arzSangria)
            sAUX = sAUX & "," & crtTexto(Now.ToShortTimeString)
            sAUX = sAUX & "," & crtTexto(ConfigLoja)
            sAUX = sAUX & "," & crtBooleano(arzBAL)
            sAUX = sAUX & "," & crtBooleano(ComCartao)
            sAUX = sAUX & "," & crtBooleano(ComTicket)
            sAUX = sAUX & "," & crtTexto(Entregador)
            sAUX = sAUX & "," & crtTexto(Config.CaixaNumero)
            sAUX = sAUX & "," & crtdtHora(TempoEntrega)
            sAUX = sAUX & "," & crtdtHora(TempoPreparo)
            sAUX = sAUX & "," & crtData(Config.ConfigDataCaixa)
            sAUX = sAUX & "," & crtBooleano(Repique)
            'NumCheque
            sAUX = sAUX & "," & crtTexto(ChequeRG)
            sAUX = sAUX & "," & crtBooleano(PagtoPendura)

            ' NFC-e sales always send null in the COO position.
            If VendaNFCe Then
                sAUX = sAUX & ",null"
            Else
                ' When the caller gives no COO but the table's first movement row has one, that
                ' stored COO is sent unless it equals OrdemNF, in which case null is sent. For
                ' example, a stored COO 1234 with OrdemNF 1234 sends null.
                If String.IsNullOrWhiteSpace(COO) AndAlso ds.Tables(0).Rows.Count > 0 AndAlso ds.Tables(0).Rows(0)("COO") IsNot DBNull.Value AndAlso Not String.IsNullOrWhiteSpace(CStr(ds.Tables(0).Rows(0)("COO"))) Then

                    'Não Vai gravar este valor aqui porque poderá ocorrer erro em outras coisas, dá virado que tem que quebrar aqui para fazer isso.
                    If OrdemNF <> ds.Tables(0).Rows(0)("COO").ToString() Then
                        sAUX = sAUX & "," & crtNumeroNullo(CStr(ds.Tables(0).Rows(0)("COO")))
                    Else
                        sAUX = sAUX & "," & crtNumeroNullo(Nothing)
                    End If

                    If ds.Tables(0).Rows.Count > 0 Then

                        ' The ECF movement date from that row, when present and not blank,
                        ' replaces the MovDay passed by the caller before it is appended further
                        ' down.
                        If ds.Tables(0).Rows(0)("DataMovimentoECF") IsNot DBNull.Value Then
                            If Not String.IsNullOrWhiteSpace(CStr(ds.Tables(0).Rows(0)("DataMovimentoECF"))) Then
                                MovDay = CStr(ds.Tables(0).Rows(0)("DataMovimentoECF"))
                            End If
                        End If
                    End If
                Else
                    ' And binds tighter than Or, so COO is sent when OrdemNF is blank, or when COO
                    ' is non-empty and differs from OrdemNF. COO 55 with OrdemNF 55 sends null,
                    ' and an empty COO with OrdemNF 7 also sends null.
                    If String.IsNullOrWhiteSpace(OrdemNF) Or COO <> "" And COO <> OrdemNF Then
                        sAUX = sAUX & "," & crtNumeroNullo(COO)
                    Else
                        sAUX = sAUX & "," & crtNumeroNullo(Nothing)
                    End If
                End If
            End If


            sAUX = sAUX & "," & crtNumeroNullo(CodigoCliente)

            sAUX = sAUX & "," & crtBooleano(VariosCartoes)
            sAUX = sAUX & "," & crtBooleano(arzCRE)
            sAUX = sAUX & "," & crtTexto(arzAssigned)

            sAUX = sAUX & "," & crtNumero(CStr(ValorMaior))
            sAUX = sAUX & "," & crtNumeroNullo(LojaCliente)
            sAUX = sAUX & "," & crtTexto(Credor)
            sAUX = sAUX & "," & crtTexto(OrdemNF)
            sAUX = sAUX & "," & crtTexto(SerieNF)
            sAUX = sAUX & "," & crtTexto(SubserieNF)
            sAUX = sAUX & "," & crtBooleano(TEF)
            sAUX = sAUX & "," & crtBooleano(Vinculado)
            sAUX = sAUX & "," & crtData(MovDay)
            sAUX = sAUX & "," & crtBooleano(arzAUTO)
            sAUX = sAUX & "," & crtBooleano(expLive)
            ' Only the first 100 characters of NomeTelaBalcao are sent.
            sAUX = sAUX & "," & crtTexto(Mid(NomeTelaBalcao, 1, 100))
            ' A GuidNfe that is Nothing, empty or whitespace is sent as NULL.
            If Not String.IsNullOrWhiteSpace(GuidNfe) Then
                sAUX = sAUX & "," & crtTexto(GuidNfe)
            Else
                sAUX = sAUX & ", NULL "
            End If

            ' Both branches append exactly four values: movement time, conference COO, fiscal
            ' series and ECF conference serial. This keeps the later positions aligned whether or
            ' not the table has a movement row.
            If ds.Tables(0).Rows.Count > 0 Then
                sAUX = sAUX & "," & crtdtHora(CStr(ds.Tables(0).Rows(0)("Data/Hora")))
                sAUX = sAUX & "," & crtNumeroNullo(CStr(ds.Tables(0).Rows(0)("CooConferenciaConta")))
                ' A blank stored series falls back to empty text for NFC-e sales or sales with an
                ' OrdemNF, and to the configured ECF series otherwise.
                If String.IsNullOrWhiteSpace(CStr(ds.Tables(0).Rows(0)("SerieFiscal"))) Then
                    If VendaNFCe = True Or Not String.IsNullOrWhiteSpace(OrdemNF) Then
                        sAUX = sAUX & "," & crtTexto("")
                    Else
                        sAUX = sAUX & "," & crtTexto(Config.Config_Perifericos_Serie_ECF)
                    End If
                Else
                    sAUX = sAUX & "," & crtTexto(CStr(ds.Tables(0).Rows(0)("SerieFiscal")))
                End If
                sAUX = sAUX & "," & crtTexto(CStr(ds.Tables(0).Rows(0)("NumeroSerieECFConferenciaConta")))
            Else
                sAUX = sAUX & ", NULL"
                sAUX = sAUX & ", NULL"
                sAUX = sAUX & "," & crtTexto(Config.Config_Perifericos_Serie_ECF)
                sAUX = sAUX & ", NULL"
            End If

            If VendaNFCe Then
                sAUX = sAUX & "," & crtBooleano(True)
            Else
                sAUX = sAUX & "," & crtBooleano(False)
            End If

            sAUX = sAUX & "," & crtTextoNullo(GuidVenda)

            sAUX = sAUX & "," & crtNumeroNullo(CodigoIntegracao)
            sAUX = sAUX & "," & crtTextoNullo(CodigoExterno)
            sAUX = sAUX & "," & crtBooleano(PagoOnline)
            sAUX = sAUX & "," & crtBooleano(VendaSAT)
            sAUX = sAUX & "," & crtTextoNullo(chaveCFe)

            ' The insert runs on ConnL. A failure returns False without changing UmaVezCaixa.
            If QueryExecuteBD(ConnL, sAUX, False, True, False) = False Then
                Return False
            Else
                If arzSangria = False Then
                    ' A sangria never sets the flag, so the next real payment still records
                    ' nPessoas and ValorMaior.
                    Config.UmaVezCaixa = True
                End If
                Return True
            End If
        Catch ex As Exception
            ' Any exception, including a CDbl conversion error, is shown to the user in a message
            ' box and reported as False.
            MsgBox(ex.Message)
            Return False
        End Try
    End Function

#End Region

    'ClienteEcfNfeCPFCNPJ
    Public Function RetornaClienteEcfNfeCPFCNPJ(ByVal Conexao1 As String, ByVal Mesa As String, ByVal NumCupomEntrega As String) As String
        'EcfNfeCPFCNPJ

        Dim builder As New StringBuilder

        ' FrmVenda here is not a parameter of this function. For Mesa Touch and Cartão Touch no
        ' query runs and the function reaches its end without a Return, so it yields Nothing
        ' rather than an empty string.
        If Not FrmVenda = "Mesa Touch" AndAlso Not FrmVenda = "Cartão Touch" Then

            ' Looks up CPFCNPJ for the given table and delivery coupon number. The query runs on
            ' Config.ConexaoDados.
            builder.AppendLine(" SELECT CPFCNPJ " &
                               "FROM MOVIMENTAÇÃO WHERE " &
                               "MESA = " & CStr(C_decCampo(Mesa)) &
                               " AND [Nº Cupom Entrega] = " & CStr(C_decCampo(NumCupomEntrega)))

            Try
                Dim lTable As DataTable = GetDataTable(Config.ConexaoDados, builder.ToString, True)

                ' When several rows match, the first row's value is returned. A Nothing table or
                ' an empty result gives an empty string.
                If lTable IsNot Nothing AndAlso lTable.Rows.Count > 0 Then

                    Return lTable.Rows(0)("CPFCNPJ").ToString()
                Else
                    Return ""
                End If

            Catch ex As Exception
                ' Errors are logged through cErro.GravaLogErro and turned into an empty string, so
                ' a caller sees the same result for a failure and for a missing CPF/CNPJ.
                cErro.GravaLogErro(ex, Nothing, "", False)
                Return ""
            End Try

        End If


    End Function

End Class
End Namespace
