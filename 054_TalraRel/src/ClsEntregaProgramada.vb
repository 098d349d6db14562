' Manages scheduled-delivery orders and their deposit ("sinal") payments. It marks an order's
' [movimentação] rows with a schedule and note, and reads them back along with the deposit rows
' kept in [Entrega Pagamento]. Those deposits are subtracted from the amounts still due when the
' order is settled. Deposits are issued either as ECF non-fiscal receipts, whose COO is written
' back into COOSinal, or, in the WallCenter modes, as one printed voucher; ExisteSinalImpresso
' checks COOSinal so a receipt is not issued twice. Almost every query keys on ArmazenaPedido
' through PedidoSQL, and the Sinal slots are rebuilt by calling Limpar and then
' BuscaEntregaProgramada.
Imports ClassesDraveDex
Imports ClassesDraveDex.Configuracoes
Imports ClassesDraveDex.Configuracoes.Config
Imports ClassesDraveDex.ClasseFuncoesGerais
''' <summary>
''' Each instance holds one order at a time, and money values are kept as Strings that are converted
''' with CDbl2, C_dblCampo or C_decCampo only when they are used.
''' </summary>
Public Class ClsEntregaProgramada

    ''' <summary>
    ''' Assigned only by InsereCaixaLocalEP when the mesa lookup returns a value, and then indexed
    ''' with TipoNfeEntrega both when it is written and when it is read.
    ''' </summary>
    Public Property GuidVenda As GUIDVenda
    ''' <summary>
    ''' Index into GuidVenda; it stays at the Integer default 0 until InsereCaixaLocalEP sets it to
    ''' 1 in the same step that creates GuidVenda.
    ''' </summary>
    Public TipoNfeEntrega As Integer

    Public ArmazenaMesa As String
    ''' <summary>
    ''' Order number that nearly every query filters on; PedidoSQL turns it into a bare integer
    ''' literal, and blank or non-integer text becomes -1.
    ''' </summary>
    Public ArmazenaPedido As String
    Public ArmazenaValorPedido As String
    ''' <summary>
    ''' Scheduled date and time as text, filled from [Horario Previsto] by BuscaEntregaProgramada
    ''' and FiltraPedidoEP; an empty value means the order has no schedule loaded.
    ''' </summary>
    Public DataHoraAgendamento As String

    ''' <summary>
    ''' One deposit row: FormaPgto is the payment form with " (SINAL)" removed, Codigo is the kind
    ''' the code tests as 1, 2 (ticket) or 3 (card), and myCOO is the COOSinal already printed, or
    ''' empty when there is none.
    ''' </summary>
    Public Structure FPagamento
        Dim FormaPgto As String
        Dim Valor As String
        Dim Codigo As String
        Dim Tef As Boolean
        Dim IndiceTransacao As Integer
        Dim myCOO As String

        'ATENÇÃO: Nunca Instanciar dados aqui, ao iniciar crazy
        'metodo clearme responsável por limpar os dados
    End Structure

    ''' <summary>
    ''' An upper bound of 10 gives slots 0 to 10; Limpar and the scanning loops use slots 0 to 9,
    ''' and BuscaEntregaProgramada writes slot x from row x of its query.
    ''' </summary>
    Public Sinal(10) As FPagamento

    Public Falta As String
    ''' <summary>
    ''' Running deposit total stored as text; each summing loop adds to it, so Limpar must run first
    ''' or a second pass doubles the figure.
    ''' </summary>
    Public SinalRecebido As String

    ''' <summary>
    ''' Extra WHERE condition over [movimentação] columns; FiltraPedidoEP appends it exactly as
    ''' written after " and " whenever it is not blank.
    ''' </summary>
    Public FiltroPesquisa As String
    Public labelFiltroPesquisa As String
    ''' <summary>
    ''' Free-text note for the order; MarcaEntregaProgramada writes it to [Informacao] with single
    ''' quotes doubled, and the two read methods load it back.
    ''' </summary>
    Public Informacao As String

    ''' <summary>
    ''' Full reset run by the constructor and by PreparaSinalFechamentoCaixaEP. It clears the order
    ''' keys, then the schedule and deposit state through Limpar. Only when scheduled delivery is
    ''' both enabled in Config and licensed does it also run CriaRelatoriosEP, which makes sure the
    ''' report queries exist.
    ''' </summary>
    Sub clearMe()
        ArmazenaMesa = ""
        ArmazenaPedido = ""
        ArmazenaValorPedido = ""
        Limpar()
        If Config.Config_Entrega_Habilitar_Entrega_Programada And FuncoesDados.Licenca_Entrega_Programada Then
            CriaRelatoriosEP()
        End If
    End Sub

    ''' <summary>
    ''' Resets the schedule, note, filter, totals and slots 0 to 9 of Sinal, but leaves
    ''' ArmazenaPedido alone, so the caller can reload the same order right away.
    ''' </summary>
    Sub Limpar()
        DataHoraAgendamento = ""
        Falta = ""
        SinalRecebido = ""
        FiltroPesquisa = ""
        labelFiltroPesquisa = ""
        Informacao = ""
        ' Empty strings rather than Nothing let the other methods call .Trim.Length on any slot
        ' without a null check; IndiceTransacao is set to 99 in every slot.
        For r As Integer = 0 To 9
            Sinal(r).Codigo = ""
            Sinal(r).FormaPgto = ""
            Sinal(r).Valor = ""
            Sinal(r).Tef = False
            Sinal(r).IndiceTransacao = 99
            Sinal(r).myCOO = ""
        Next
    End Sub

    ''' <summary>
    ''' Writes the schedule onto every [movimentação] row of ArmazenaPedido, then stamps COOSinal
    ''' for deposits already held in Sinal. With no scheduled time, the flag is set to SQL null,
    ''' which removes the order from the "= 1" filters used elsewhere. Otherwise, the flag becomes 1
    ''' and [Horario Previsto] is set, along with [Informacao] when a note exists.
    ''' </summary>
    Public Sub MarcaEntregaProgramada()
        Try
            Dim _line As String
            Dim _NroEntrega As String = "1"
            _line = ""
            ' The branch is chosen from FuncoesDados.objEP.DataHoraAgendamento, the shared
            ' instance, not from this instance's DataHoraAgendamento field.
            If FuncoesDados.objEP.DataHoraAgendamento = "" Then
                ' The text " null " is concatenated into the SQL, so the statement reads "Set [Nº
                ' Entrega Programada] =  null  where ...".
                _NroEntrega = " null "
                _line = "update [movimentação] Set [Nº Entrega Programada] = " & _NroEntrega & " where Isnull([Nº Cupom Entrega],0) = "
            Else
                _line = "update [movimentação] Set [Nº Entrega Programada] = " & _NroEntrega
                _line &= ", [Horario Previsto] = " & Util.Data.banco(FuncoesDados.objEP.DataHoraAgendamento, True)
                ' The length of the trimmed note is used as the condition, so any nonzero length
                ' counts as True and a note of only spaces is not written.
                If Len(Trim(Informacao)) Then
                    _line &= ", [Informacao] = '" & Replace(Informacao, "'", "''") & "'"
                End If
                _line &= " where Isnull([Nº Cupom Entrega],0) = "
            End If
            ' Both branches end with "= ", so the order literal is appended once here;
            ' ArmazenaPedido " 42 " makes the statement end in "= 42".
            _line &= PedidoSQL(ArmazenaPedido)
            ' If the update fails, the method returns before any COO is stamped, so the deposit
            ' rows keep their previous COOSinal.
            If Not ClassesDraveDex.BancoDados.Util.DBUtil.QueryExecuteBD(ConexaoDados, _line, False, True, False) Then
                Exit Sub
            End If

            ' A slot is re-stamped only when FormaPgto, Valor, Codigo and myCOO are all non-blank;
            ' atualizaCOO puts " (SINAL)" back on the form to find the row.
            For r As Integer = 0 To 9
                If Sinal(r).FormaPgto.Trim.Length > 0 And Sinal(r).Valor.Trim.Length > 0 And Sinal(r).Codigo.Trim.Length > 0 And Sinal(r).myCOO.Trim.Length > 0 Then
                    atualizaCOO(Sinal(r).myCOO, "", Sinal(r).FormaPgto)
                End If
            Next
        Catch ex As Exception
            ' Exceptions are logged and swallowed, so a caller cannot tell from this Sub whether
            ' the updates ran.
            ComCLS.cErro.GravaLogErro(ex, Me, "", True)
        End Try
    End Sub

    ''' <summary>
    ''' Loads the schedule and deposits of ArmazenaPedido into this instance. The first flagged row
    ''' with a non-null [Horario Previsto] supplies DataHoraAgendamento, and its note when that is
    ''' present. The deposit rows then fill the Sinal slots with the same index as their row.
    ''' Existing slot values are overwritten but never cleared here, so callers run Limpar first.
    ''' </summary>
    Public Sub BuscaEntregaProgramada()
        Try
            Dim _line As String
            ' Isnull(flag,0) = 1 keeps only rows marked as scheduled; rows whose flag
            ' MarcaEntregaProgramada set to null are left out.
            _line = "select [Horario Previsto], [Informacao] from [movimentação] where Isnull([Nº Entrega Programada],0) = 1 and Isnull([Nº Cupom Entrega],0) = "
            _line = _line & PedidoSQL(ArmazenaPedido)
            Dim ds As New DataSet
            ds = ComCLS.RetornaDataSet(ConexaoDados, _line, False, True)
            Dim x As Int16
            For x = 0 To ds.Tables(0).Rows.Count - 1
                If Not IsDBNull(ds.Tables(0).Rows(x)("Horario Previsto")) Then
                    DataHoraAgendamento = ds.Tables(0).Rows(x)("Horario Previsto")
                    ' A null note still ends the scan at this row, and Informacao keeps whatever
                    ' value it had before.
                    If IsDBNull(ds.Tables(0).Rows(x)("Informacao")) Then
                        Exit For
                    End If
                    Informacao = ds.Tables(0).Rows(x)("Informacao")
                    Exit For
                End If
            Next
            ' The LIKE pattern keeps only deposit rows, whose payment form text ends with
            ' "(SINAL)".
            _line = "select * from [Entrega Pagamento] where [Forma de Pagamento] like '%(SINAL)' and Isnull([Nº Pedido],0) = "
            _line = _line & PedidoSQL(ArmazenaPedido)
            ds.Clear()
            ds = ComCLS.RetornaDataSet(ConexaoDados, _line, False, True)
            Dim _FormaPgto As String = ""
            For x = 0 To ds.Tables(0).Rows.Count - 1
                ' A row with a null form, code or value is skipped but still uses up its index x,
                ' so that Sinal slot keeps the empty values Limpar left.
                If Not IsDBNull(ds.Tables(0).Rows(x)("Forma de Pagamento")) And Not IsDBNull(ds.Tables(0).Rows(x)("Codigo")) And Not IsDBNull(ds.Tables(0).Rows(x)("Valor")) Then
                    Me.Sinal(x).Codigo = ds.Tables(0).Rows(x)("Codigo")
                    _FormaPgto = ds.Tables(0).Rows(x)("Forma de Pagamento")
                    'corrige
                    Sinal(x).FormaPgto = _FormaPgto.Replace(" (SINAL)", "")
                    Me.Sinal(x).Valor = ds.Tables(0).Rows(x)("Valor")
                    ' A null COOSinal becomes an empty myCOO, and MarcaEntregaProgramada skips
                    ' slots with an empty myCOO.
                    Me.Sinal(x).myCOO = IIf(Not IsDBNull(ds.Tables(0).Rows(x)("COOSinal")), ds.Tables(0).Rows(x)("COOSinal"), "")
                End If
            Next
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", True)
        End Try
    End Sub

    ''' <summary>
    ''' Subtracts each deposit of the order from the matching settlement total kept in ComCLS
    ''' (EntregaDINHEIRO, EntregaCHEQUE and the others), and also adds every deposit into
    ''' SinalRecebido.
    ''' </summary>
    Public Sub trataFPG_Recebimento() 'REMOVE SINAL DA FORMA DE PGTO. ex. DINHEIRO(SINAL)
        ' Limpar must run before BuscaEntregaProgramada; otherwise slots from an earlier order and
        ' the old SinalRecebido would carry into these totals.
        Limpar()
        BuscaEntregaProgramada()

        Dim _forma As String = ""
        For r As Integer = 0 To 9
            If Sinal(r).FormaPgto.Trim.Length > 0 And Sinal(r).Valor.Trim.Length > 0 And Sinal(r).Codigo.Trim.Length > 0 Then
                _forma = Sinal(r).FormaPgto.ToUpper
                ' Deposits of 10 and 5.5 leave SinalRecebido holding "15.5" after two passes,
                ' because each Double sum is stored back as text.
                SinalRecebido = CDbl2(Sinal(r).Valor) + CDbl2(SinalRecebido)
                ' Code 1 covers several named forms, so the form text picks which total to reduce,
                ' and a total is reduced only while it is above zero. For example, EntregaDINHEIRO
                ' 50 with a DINHEIRO deposit of 20 becomes 30 once the total has passed through
                ' FormataPreco.
                If Sinal(r).Codigo = "1" AndAlso C_dblCampo(ComCLS.EntregaDINHEIRO) > 0 AndAlso _forma.IndexOf("DINHEIRO") > -1 Then
                    ComCLS.EntregaDINHEIRO = CDbl(FormataPreco(CDbl2(ComCLS.EntregaDINHEIRO))) - CDbl2(Sinal(r).Valor)
                End If
                If Sinal(r).Codigo = "1" AndAlso C_dblCampo(ComCLS.EntregaCHEQUE) > 0 AndAlso _forma.IndexOf("CHEQUE") > -1 Then
                    ComCLS.EntregaCHEQUE = CDbl(FormataPreco(CDbl2(ComCLS.EntregaCHEQUE))) - CDbl2(Sinal(r).Valor)
                End If
                If Sinal(r).Codigo = "1" AndAlso C_dblCampo(ComCLS.EntregaCONTRAVALE) > 0 AndAlso _forma.IndexOf("CONTRA-VALE") > -1 Then
                    ComCLS.EntregaCONTRAVALE = CDbl(FormataPreco(CDbl2(ComCLS.EntregaCONTRAVALE))) - CDbl2(Sinal(r).Valor)
                End If
                ' Either PENDURA or ASSINADA in the form text reduces EntregaASSINADA.
                If Sinal(r).Codigo = "1" AndAlso C_dblCampo(ComCLS.EntregaASSINADA) > 0 AndAlso (_forma.IndexOf("PENDURA") > -1 Or _forma.IndexOf("ASSINADA") > -1) Then
                    ComCLS.EntregaASSINADA = CDbl(FormataPreco(CDbl2(ComCLS.EntregaASSINADA))) - CDbl2(Sinal(r).Valor)
                End If
                If Sinal(r).Codigo = "1" AndAlso C_dblCampo(ComCLS.EntregaCORTESIA) > 0 AndAlso _forma.IndexOf("CORTESIA") > -1 Then
                    ComCLS.EntregaCORTESIA = CDbl(FormataPreco(CDbl2(ComCLS.EntregaCORTESIA))) - CDbl2(Sinal(r).Valor)
                End If
                ' Codes 2 and 3 reduce EntregaTICKET and EntregaCARTAO by code alone, without
                ' checking the form text.
                If Sinal(r).Codigo = "2" AndAlso C_dblCampo(ComCLS.EntregaTICKET) > 0 Then
                    ComCLS.EntregaTICKET = CDbl(FormataPreco(CDbl2(ComCLS.EntregaTICKET))) - CDbl2(Sinal(r).Valor)
                End If
                If Sinal(r).Codigo = "3" AndAlso C_dblCampo(ComCLS.EntregaCARTAO) > 0 Then
                    ComCLS.EntregaCARTAO = CDbl(FormataPreco(CDbl2(ComCLS.EntregaCARTAO))) - CDbl2(Sinal(r).Valor)
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Tells whether nrPedido is a scheduled order that also meets FiltroPesquisa. When it is, the
    ''' schedule and note are loaded into the fields. It returns False when no flagged row has a
    ''' time, and also on any exception.
    ''' </summary>
    Public Function FiltraPedidoEP(ByVal nrPedido As String) As Boolean
        Try
            Dim _line As String
            Dim ds As DataSet
            _line = "select [Horario Previsto], [Informacao] from [movimentação] where Isnull([Nº Entrega Programada],0) = 1 and Isnull([Nº Cupom Entrega],0) = "
            Dim _return As Boolean = False
            ' With FiltroPesquisa blank, only the order condition applies; otherwise the WHERE
            ' clause ends in "= 42 and " followed by the filter text.
            _line = _line & PedidoSQL(nrPedido) & IIf(Trim(FiltroPesquisa) = "", "", " and " & FiltroPesquisa)
            ds = New DataSet
            ds = ComCLS.RetornaDataSet(ConexaoDados, _line, False, True)
            Dim x As Int16
            For x = 0 To ds.Tables(0).Rows.Count - 1
                If Not IsDBNull(ds.Tables(0).Rows(x)("Horario Previsto")) Then
                    DataHoraAgendamento = ds.Tables(0).Rows(x)("Horario Previsto")
                    ' Unlike BuscaEntregaProgramada, a null note here is simply skipped, and the
                    ' method still returns True for that row.
                    If Not IsDBNull(ds.Tables(0).Rows(x)("Informacao")) Then
                        Informacao = ds.Tables(0).Rows(x)("Informacao")
                    End If
                    _return = True
                    Exit For
                End If
            Next
            Return _return
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", True)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Runs clearMe, so creating an instance may also send the CriaRelatoriosEP inserts to
    ''' ConexaoDados when the feature is enabled and licensed.
    ''' </summary>
    Public Sub New()
        clearMe()
    End Sub

    ''' <summary>
    ''' Issues the deposit receipt for ArmazenaPedido once: if any deposit already has a COOSinal,
    ''' it returns True straight away. In the WallCenter modes it sums the deposits per form and
    ''' sends one voucher through ComCLS.ComprovanteSinalImprime. Otherwise it prints one ECF
    ''' non-fiscal receipt per deposit, writes each returned COO to that deposit's row, and returns
    ''' False on the first failed receipt.
    ''' </summary>
    Public Function emiteRecebimentoSinal() As Boolean
        Try
            If ExisteSinalImpresso("") Then
                Return True
            End If
            If (Config.MODO_SISTEMA = ModoSistema.WallCenter) Or
                (Config.MODO_SISTEMA = ModoSistema.WallCenterComDistribuidor) Then
                ' A blank order is sent to the voucher as "-1", the same text PedidoSQL produces
                ' for it.
                Dim StrPedido As String = IIf(Trim(ArmazenaPedido) = "", "-1", ArmazenaPedido)

                Dim StrSQL As String = ""
                StrSQL &= "SELECT FormaPagamento, SUM(Valor) Valor  "
                StrSQL &= "FROM (SELECT "
                ' The CASE folds codes 2 and 3 into the fixed names TICKET and CARTAO, so each of
                ' those adds up into a single group, while code 1 keeps its own form name.
                StrSQL &= "(CASE Codigo WHEN 1 THEN [Forma de Pagamento] WHEN 2 THEN 'TICKET' WHEN 3 THEN 'CARTAO' END) FormaPagamento, "
                StrSQL &= "Valor  "
                StrSQL &= " " & vbTab & "FROM [Entrega Pagamento]  "
                StrSQL &= " WHERE [Forma de Pagamento] like '%(SINAL)' and Isnull([Nº Pedido],0) = " & PedidoSQL(ArmazenaPedido) & ") a "
                StrSQL &= "GROUP BY FormaPagamento "

                Dim Dss As DataSet = ComCLS.RetornaDataSet(Configuracoes.Config.ConexaoDados, StrSQL, False, True)
                Dim VlrSinalDinheiro As String
                Dim VlrSinalCartao As String
                Dim VlrSinalCheque As String
                Dim VlrSinalTicket As String
                Dim VlrSinalCV As String
                Dim VlrSinalPendura As String
                Dim VlrSinalCortesia As String

                If Dss IsNot Nothing Then
                    If Dss.Tables.Count > 0 Then
                        If Dss.Tables(0).Rows.Count > 0 Then
                            For Each rowSinal As DataRow In Dss.Tables(0).Rows
                                ' "CHEQUE (SINAL)" trims to CHEQUE; any name not listed below,
                                ' DINHEIRO included, falls through to the Else branch and is added
                                ' to the dinheiro amount.
                                Dim FormaPgtoSinal As String = Trim(Replace(rowSinal("FormaPagamento"), "(SINAL)", ""))
                                If FormaPgtoSinal = "CHEQUE" Then
                                    VlrSinalCheque += C_dblCampo(rowSinal("Valor"))
                                ElseIf FormaPgtoSinal = "CARTAO" Then
                                    VlrSinalCartao += C_dblCampo(rowSinal("Valor"))
                                ElseIf FormaPgtoSinal = "TICKET" Then
                                    VlrSinalTicket += C_dblCampo(rowSinal("Valor"))
                                ElseIf FormaPgtoSinal = "CONTRA-VALE" Then
                                    VlrSinalCV += C_dblCampo(rowSinal("Valor"))
                                ElseIf FormaPgtoSinal = "ASSINADA" Then
                                    VlrSinalPendura += C_dblCampo(rowSinal("Valor"))
                                ElseIf FormaPgtoSinal = "CORTESIA" Then
                                    VlrSinalCortesia += C_dblCampo(rowSinal("Valor"))
                                Else 'Dinheiro ou outra forma de pagamento
                                    VlrSinalDinheiro += C_dblCampo(rowSinal("Valor"))
                                End If
                            Next
                            ' The voucher is printed only when the grouped query returned rows,
                            ' but this branch returns True in either case.
                            ComCLS.ComprovanteSinalImprime(Configuracoes.Config.ConexaoDadosLocal, "CAIXA", "C:\ms\dravedex\dravedex.ini",
                                                            StrPedido, VlrSinalDinheiro, VlrSinalCheque, VlrSinalCartao, VlrSinalTicket, VlrSinalCV, VlrSinalPendura, VlrSinalCortesia)
                        End If
                    End If
                End If
                Return True
            End If


            ' BuscaSomenteSinais returns records shaped "Ordenador#Forma:#Valor#Codigo;", and its
            ' trailing ";" leaves a final empty element that the "):" test below skips.
            Dim stringSINAIS As String = BuscaSomenteSinais() : Dim split As String() = stringSINAIS.Split(";")
            Dim forma As String = "" : Dim valor As String = ""

            Dim linha As String = "" : Dim valorFormatado As String = ""
            Dim RetornoECF_GerencialX As String = ""
            Dim myCooEntrega As String = ""


            For Each linhaSinal As String In split
                linha = linhaSinal
                ' "):" only appears where a form ending in "(SINAL)" meets the ":" added by
                ' BuscaSomenteSinais, so pieces without it are ignored.
                Dim FSinal As Int16 = linha.IndexOf("):", 0)
                If FSinal > 0 Then
                    ' "7#CHEQUE (SINAL):#25#1" gives Dados(0) "7" (the Ordenador), Dados(1)
                    ' "CHEQUE (SINAL):", Dados(2) "25" and Dados(3) "1".
                    Dim Dados() As String = linha.Split("#")
                    myCooEntrega = Dados(0)
                    forma = Dados(1) : valor = Dados(2)
                    ' "CHEQUE (SINAL):" becomes "cheque" and then "Cheque"; that capitalised name
                    ' is what gets passed to the ECF as the payment form.
                    forma = forma.Replace("(SINAL):", "").Trim.ToLower : forma = Left(forma, 1).ToUpper & Right(forma, (forma.Length - 1))
                    valorFormatado = valor.Trim : RetornoECF_GerencialX = ""
                    If forma.Length >= 0 And valorFormatado.Length >= 0 Then

                        ' For a card deposit (code 3) while EntregaCARTAO is nonzero, the form
                        ' sent to the ECF is the first [FormasDePagamentoECF] entry for this ECF
                        ' serial when the bandeira option is on and a row exists; otherwise it is
                        ' the fixed "Cartao".
                        If C_decCampo(ComCLS.EntregaCARTAO) <> 0 AndAlso Dados.Length > 3 AndAlso Dados(3).Trim = "3" Then
                            If Config.Config_ImprimirBandeiraCartaoNoPagamentoDoCupomFiscal Then
                                Dim sql = $"SELECT top 1 * FROM [FormasDePagamentoECF] WHERE [FormaPagamento] = '{Replace(forma, "'", "''")}' AND NumSerieECF = '{Config.Config_Perifericos_Serie_ECF}'"
                                Dim dt = ComCLS.GetDataTable(Config.ConexaoDadosLocal, sql, True)
                                If dt Is Nothing OrElse dt.Rows.Count = 0 Then
                                    forma = "Cartao"
                                Else
                                    forma = dt.Rows(0)("FormaPagamento").ToString()
                                End If
                            Else
                                forma = "Cartao"
                            End If
                        End If
                        ' If a receipt fails, the method returns False, and receipts already
                        ' printed for earlier deposits in the loop keep the COO written for them.
                        If FuncoesDados.UsarECF.CupomRecebimentoNaoFiscal(ClassesDraveDex.Configuracoes.Config.Config_Perifericos_Modelo_ECF, valorFormatado, forma, Config.Config_Perifericos_Serie_ECF, False, Config.ConexaoDadosLocal, Config.Config_Data_Movimento_ECF, Config.CaixaNumero, ConfigLoja, Config.Config_Perifericos_Numero_ECF, Configuracoes.Config.ConfigEstado) Then
                            ' The new COO is read from UsarECF.RetornoTexto after ChecaCOOECF and
                            ' written only to the row whose Ordenador matches, so each deposit
                            ' gets its own receipt number.
                            If UsarECF.ChecaCOOECF(Config.Config_Perifericos_Modelo_ECF, True, False, True) Then
                                RetornoECF_GerencialX = UsarECF.RetornoTexto
                                If RetornoECF_GerencialX.Trim.Length > 0 Then
                                    If atualizaCOO(RetornoECF_GerencialX, myCooEntrega, "") = False Then
                                        Return False
                                    End If
                                End If
                            End If
                        Else
                            Return False
                        End If
                    End If
                End If
            Next
            Return True
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", True)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Builds and prints the customer's order slip: order and phone, the agreed date, the client
    ''' and address, then the product lines, the totals and the configured customer message. It
    ''' returns True without printing when there is no order, when the order is not scheduled under
    ''' FiltroPesquisa, or when a deposit receipt has already been issued.
    ''' </summary>
    Public Function emiteComprovanteEncomendaCliente(ByVal txtTelefone As String, ByVal txtNome As String, ByVal txtEndereco As String, ByVal txtComplemento As String, ByVal txtNumero As String, ByVal txtBairro As String, ByVal txtObs As String, ByVal itemNumero As String)
        Try
            Dim msg As String = ""
            Dim separadores As String = vbCrLf & " ====================================== " & vbCrLf
            If Trim(ArmazenaPedido) = "" Then Return True
            ' FiltraPedidoEP also loads DataHoraAgendamento, which the slip prints below as the
            ' agreed date.
            If FiltraPedidoEP(ArmazenaPedido) = False Then Return True
            If ExisteSinalImpresso("") Then
                Return True
            End If
            If Trim(ArmazenaPedido) <> "" Then
                ' Text is wrapped in <e> or <n> markers for ComCLS.ExpandidoECF, and each field is
                ' cut with Mid: the order to 13 characters, the phone to 11, the date to 16 and
                ' the name to 32.
                msg &= vbCrLf & "<e>Pedido:" & Mid(ArmazenaPedido, 1, 13) & "</e>"
            End If
            If msg <> "" Then
                msg &= vbCrLf & "<e>Telefone:" & Mid(txtTelefone, 1, 11) & "</e>"
            End If
            msg &= separadores
            If DataHoraAgendamento <> "" Then
                msg &= "<n>Data Combinada:" & Mid(DataHoraAgendamento, 1, 16) & "</n>"
            End If
            If msg <> "" Then
                msg &= vbCrLf & "<n>Cliente:" & Mid(txtNome, 1, 32) & "</n>"
            End If
            If msg <> "" Then
                msg &= vbCrLf & "<n>Endereco:" & txtEndereco
                If txtNumero <> "" Then
                    msg &= ", " & txtNumero & " "
                End If
                If txtComplemento <> "" Then
                    msg &= "- " & txtComplemento
                End If
                msg &= "</n>"
            End If
            ' The trimmed length is used as the condition, so any non-blank bairro or obs is
            ' appended after the closing </n> of the address line.
            If txtBairro.Trim.Length Then
                msg &= " - Bairro:" & txtBairro
            End If
            If txtObs.Trim.Length Then
                msg &= " - Obs. Entr:" & txtObs
            End If

            ' Only the header built so far goes through ExpandidoECF; the product and totals text
            ' appended afterwards is added as it is.
            If msg <> "" Then msg = ComCLS.ExpandidoECF(Config.Config_Perifericos_Modelo_ECF, msg, Chr(148), Chr(8), "C:\ms\dravedex\dravedex.ini", "")

            msg &= separadores & vbCrLf

            ' Both helpers append to msg ByRef, so this order sets the layout: products first,
            ' then the totals, each starting on a new line.
            BuscaProdutosEP(msg)
            msg &= vbCrLf : BuscaValoresEP(msg, itemNumero)

            Dim msgCupomCliente As String
            msgCupomCliente = retornaMsgCupomCliente()
            If msgCupomCliente.Trim.Length > 0 Then
                msg &= vbCrLf & msgCupomCliente & vbCrLf
            End If
            ' In the WallCenter modes the slip is written as a print file for the CAIXA station,
            ' and the ECF is not used at all.
            If (Config.MODO_SISTEMA = ModoSistema.WallCenter) Or
                (Config.MODO_SISTEMA = ModoSistema.WallCenterComDistribuidor) Then
                ComCLS.CriarArquivoImpressao(Config.ConexaoDadosLocal, "CAIXA", msg, "C:\Ms\Dravedex\dravedex.ini", "", False)
                Return True
            End If
            ' When the ECF report fails and TemBNF is True, the user is offered emergency mode,
            ' which sets ECF_OK to False, unless Licenca_Terminal_Lancamento is set, in which case
            ' True is returned without asking. When TemBNF is False, the user may simply carry on;
            ' answering to stop returns False.
            If Not UsarECF.ImprimeRelatorioGerencialECF(Config.Config_Perifericos_Modelo_ECF, msg, "Informativos", Configuracoes.Config.ConfigEstado, ComCLS.comTempECF, Config.Config_Perifericos_Serie_ECF, Config.ConexaoDadosLocal, Config.Config_Data_Movimento_ECF, Config.CaixaNumero, ConfigLoja, Config.Config_Perifericos_Numero_ECF, True, ComCLS.Verifica_GECF_Remoto, True, "") Then
                If TemBNF() Then
                    If Not Licenca_Terminal_Lancamento Then
                        If MsgBox("Problemas com o ECF, deseja operar no modo emergencial ?" & vbCr & vbCr & "Caso escolha sim, não esqueça de anotar os documentos emitidos no seu livro RUDFTO !", vbYesNo + vbQuestion, "ECF") = vbYes Then
                            ECF_OK = False
                        Else
                            Return False
                        End If
                    End If
                Else
                    If MsgBox("Ocorreu um erro ao imprimir o comprovante de crédito no ECF, deseja prosseguir mesmo assim ?", vbYesNo + vbQuestion, "ECF") = vbNo Then
                        Return False
                    End If
                End If
            End If
            Return True
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", True)
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Appends one line per scheduled item of the order, giving the product name and then its
    ''' quantity; a null name or a null quantity just leaves that part out.
    ''' </summary>
    Private Sub BuscaProdutosEP(ByRef msg As String)
        Try
            Dim _line As String
            _line = "select [Nome Produto], [Quantidade] from [movimentação] where Isnull([Nº Entrega Programada],0) = 1 and Isnull([Nº Cupom Entrega],0) = "
            _line = _line & PedidoSQL(ArmazenaPedido)
            Dim ds As New DataSet
            ds = ComCLS.RetornaDataSet(ConexaoDados, _line, False, True)
            Dim QND As Double
            Dim x As Int16
            For x = 0 To ds.Tables(0).Rows.Count - 1
                If Not IsDBNull(ds.Tables(0).Rows(x)("Nome Produto")) Then
                    msg += vbCrLf & ds.Tables(0).Rows(x)("Nome Produto") & vbTab & vbTab
                End If
                If Not IsDBNull(ds.Tables(0).Rows(x)("Quantidade")) Then
                    QND = ds.Tables(0).Rows(x)("Quantidade")
                    ' Name "BOLO" with quantity 2 adds CRLF, "BOLO", two tabs, "  -  ", the
                    ' three-decimal text FormataCasasDecimais makes of 2, and then CRLF.
                    msg += "  -  " & ComCLS.FormataCasasDecimais(QND, 3).ToString & vbCrLf
                End If
            Next
        Catch ex As Exception
            ' On an error the exception is logged, and msg keeps whatever had already been
            ' appended to it.
            ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub

    ''' <summary>
    ''' Appends four summary lines. Total is item price times quantity plus the delivery fee, and
    ''' Desc is the closed account's discount plus the combo and loyalty discounts held in ComCLS.
    ''' Sinal adds up the deposit rows of [Entrega Pagamento], and Falta adds up that order's other
    ''' payment rows.
    ''' </summary>
    Private Sub BuscaValoresEP(ByRef msg As String, ByVal itemNumero As String)
        Try

            Dim rs As RenbeTia.Combo = New RenbeTia.Combo
            rs.MontarComboBanco(ConexaoDados, itemNumero, ComCLS.ConfigLojaPadrao)

            ' ComCLS.DescontoCombo is taken from the combo summary built for itemNumero and then
            ' handed to ComCLS.VerificaOfertaFidelidade along with the sale GUID.
            ComCLS.DescontoCombo = rs.Resumo.ValorCombos

            Dim gVenda As System.Guid = ComCLS.GetGuidVenda(itemNumero)
            If Not IsNothing(gVenda) Then
                ComCLS.VerificaOfertaFidelidade(gVenda, ComCLS.DescontoCombo)
            End If

            ' Avg adds the delivery fee once per group rather than once per item: rows of 2 ×
            ' 10.00 and 1 × 5.00, each carrying a fee of 4.00, give 25.00 + 4.00 = 29.00.
            Dim _line As String = "select Sum(IsNull(a.[Preço],0) * IsNull(a.Quantidade,0)) +  Avg(IsNull(a.[Taxa Entrega],0)) Total, b.[Valor Desconto] from [movimentação] a inner join [contas fechadas] b on b.[Nº cupom] = a.[nº cupom entrega] where Isnull([Nº Entrega Programada],0) = 1 and Isnull([Nº Cupom Entrega],0) = "
            Dim cTmp As Double = 0
            Dim DescontoTmpVendas As Double = 0
            _line = _line & PedidoSQL(ArmazenaPedido)
            _line = _line & " group by b.[valor desconto]"
            Dim ds As New DataSet
            ds = ComCLS.RetornaDataSet(ConexaoDados, _line, False, True)
            Dim x As Int16
            For x = 0 To ds.Tables(0).Rows.Count - 1
                If Not IsDBNull(ds.Tables(0).Rows(x)("Total")) Then
                    cTmp = cTmp + ds.Tables(0).Rows(x)("Total")
                    DescontoTmpVendas = DescontoTmpVendas + ds.Tables(0).Rows(x)("Valor Desconto")
                End If
            Next
            ' The combo and loyalty-exchange discounts from ComCLS are added on top of the
            ' discount read from [contas fechadas].
            DescontoTmpVendas += ComCLS.DescontoCombo + ComCLS.DescontoTrocaFidelidade

            _line = "select * from [Entrega Pagamento] where Isnull([Nº Pedido],0) = "
            _line = _line & PedidoSQL(ArmazenaPedido)
            ds.Clear()
            ds = ComCLS.RetornaDataSet(ConexaoDados, _line, False, True)
            Dim _FormaPgto As String = ""
            Dim dblSINAL As Double = 0
            Dim dblFalta As Double = 0
            For x = 0 To ds.Tables(0).Rows.Count - 1
                If Not IsDBNull(ds.Tables(0).Rows(x)("Forma de Pagamento")) And Not IsDBNull(ds.Tables(0).Rows(x)("Codigo")) And Not IsDBNull(ds.Tables(0).Rows(x)("Valor")) Then
                    _FormaPgto = ds.Tables(0).Rows(x)("Forma de Pagamento")
                    ' Any form containing SINAL counts as a deposit; rows "DINHEIRO (SINAL)" 20
                    ' and "CARTAO" 30 print Sinal 20.00 and Falta 30.00.
                    If _FormaPgto.IndexOf("SINAL") > -1 Then
                        dblSINAL += ds.Tables(0).Rows(x)("Valor")
                    Else
                        dblFalta += ds.Tables(0).Rows(x)("Valor")
                    End If
                End If
            Next
            msg += vbCrLf
            ' The "0.00" format always prints two decimals, so a total of 29 appears as 29.00,
            ' using the current culture's decimal separator.
            msg += "Total..: " & Format(cTmp, "0.00").ToString & vbCrLf
            msg += "Sinal..: " & Format(dblSINAL, "0.00").ToString & vbCrLf
            msg += "Desc...: " & Format(DescontoTmpVendas, "0.00").ToString & vbCrLf
            msg += "Falta..: " & Format(dblFalta, "0.00").ToString & vbCrLf
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub

    ''' <summary>
    ''' Serialises the order's deposit rows that have a non-null Valor into "Ordenador#Forma de
    ''' Pagamento:#Valor#Codigo;" records, which emiteRecebimentoSinal splits on ";" and "#". It
    ''' returns an empty string when there are no such rows or when an error occurs.
    ''' </summary>
    Private Function BuscaSomenteSinais() As String
        Try
            Dim _line As String
            _line = "select * from [Entrega Pagamento] where [Forma de Pagamento] like '%(SINAL)' and Isnull([Nº Pedido],0) = "
            Dim strTotal As String = ""
            _line = _line & PedidoSQL(ArmazenaPedido)
            Dim ds As New DataSet
            ds = ComCLS.RetornaDataSet(ConexaoDados, _line, False, True)
            Dim x As Int16
            For x = 0 To ds.Tables(0).Rows.Count - 1
                If Not IsDBNull(ds.Tables(0).Rows(x)("Valor")) Then
                    ' Form names must not contain "#" or ";", because those characters separate
                    ' the fields and the records that emiteRecebimentoSinal parses.
                    strTotal += ds.Tables(0).Rows(x)("Ordenador") & "#" & ds.Tables(0).Rows(x)("Forma de Pagamento") & ":#" & ds.Tables(0).Rows(x)("Valor") & "#" & ds.Tables(0).Rows(x)("Codigo") & ";"
                End If
            Next
            Return strTotal
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", True)
            Return ""
        End Try
    End Function

    ''' <summary>
    ''' Returns True when the order has a deposit row whose COOSinal is set and whose Valor is not
    ''' null, optionally limited to one exact form text. Both emission methods call it, so a deposit
    ''' receipt is issued only once.
    ''' </summary>
    Public Function ExisteSinalImpresso(Optional formaPagamento As String = "") As Boolean
        Try
            Dim _line As String
            _line = "select * from [Entrega Pagamento] where [Forma de Pagamento] like '%(SINAL)' and not [COOSinal] is Null and Isnull([Nº Pedido],0) = "
            Dim _return As Boolean = False
            _line = _line & PedidoSQL(ArmazenaPedido)
            ' The form must be the full stored text, such as "DINHEIRO (SINAL)", because this is
            ' an equality match; atualizaCOO, by contrast, adds " (SINAL)" itself.
            _line = _line & IIf(Trim(formaPagamento) = "", "", " and [Forma de Pagamento]  = '" & Replace(formaPagamento.Trim, "'", "''") & "'")
            Dim ds As New DataSet
            ds = ComCLS.RetornaDataSet(ConexaoDados, _line, False, True)
            Dim x As Int16
            For x = 0 To ds.Tables(0).Rows.Count - 1
                If Not IsDBNull(ds.Tables(0).Rows(x)("Valor")) Then
                    _return = True
                End If
            Next
            Return _return
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", True)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Writes nrCOO into COOSinal on the order's deposit rows, narrowed by form and by Ordenador
    ''' when they are given; with both blank, every deposit row of the order gets the COO. It
    ''' returns True on success and False on failure or an exception.
    ''' </summary>
    Private Function atualizaCOO(ByVal nrCOO As String, ByVal nrOrdenador As String, ByVal formaPagamento As String)
        Try
            Dim StrSQL As String = "Update [Entrega Pagamento] Set [COOSinal] = '" & Replace(nrCOO, "'", "''") & "' Where  "
            StrSQL &= "[Forma de Pagamento] like '%(SINAL)' And Isnull([Nº Pedido] ,0) = "
            StrSQL &= PedidoSQL(ArmazenaPedido)
            ' The form is passed without its suffix, so "DINHEIRO" is extended to match the stored
            ' "DINHEIRO (SINAL)".
            StrSQL &= IIf(Trim(formaPagamento) = "", "", " and [Forma de Pagamento]  = '" & Replace(formaPagamento.Trim, "'", "''") & " (SINAL)'")
            StrSQL &= IIf(Trim(nrOrdenador) = "", "", " and [Ordenador] = '" & Replace(nrOrdenador, "'", "''") & "'")
            If Not ClassesDraveDex.BancoDados.Util.DBUtil.QueryExecuteBD(ConexaoDados, StrSQL, False, True, False) Then
                Return False
            End If
            Return True
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", False)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Records one deposit in the local [Caixa Local] unless a matching row is already there, and
    ''' on a successful insert marks the order's rows through marcarCaixaLocal. Outside the
    ''' WallCenter modes, a row with the same order, COO and cash register number counts as a match.
    ''' In the WallCenter modes the lookup omits the COO, so the row's type and value are compared
    ''' instead.
    ''' </summary>
    Private Sub InsereCaixaLocalEP(ByVal formaPagamento As String, ByVal valorLiquido As String, ByVal cooUsado As String, ByVal codigo As String, ByVal nrPedido As String, Optional ByVal mesa As String = Nothing, Optional ByVal comCartao As Boolean = False, Optional ByVal comTicket As Boolean = False, Optional codigoCartaoTicket As String = "")
        Try
            Dim _ret As Boolean = False
            Dim _line As String
            If Config.MODO_SISTEMA = ModoSistema.WallCenter Or
                    Config.MODO_SISTEMA = ModoSistema.WallCenterComDistribuidor Then
                _line = " select * From [Caixa Local] Where [Nº Cupom] = [0] and [Nº Caixa] = [2] "
                _line = _line.Replace("[0]", PedidoSQL(nrPedido))
                _line = _line.Replace("[2]", ClassesDraveDex.Configuracoes.Config.CaixaNumero.ToString)
            Else
                _line = " select * From [Caixa Local] Where [Nº Cupom] = [0]  and [COO] = [1] and [Nº Caixa] = [2] "
                _line = _line.Replace("[0]", PedidoSQL(nrPedido))
                ' cooUsado is placed in the SQL without quotes, so it has to be numeric text for
                ' the statement to parse.
                _line = _line.Replace("[1]", cooUsado)
                _line = _line.Replace("[2]", ClassesDraveDex.Configuracoes.Config.CaixaNumero.ToString)
            End If
            Dim ds As New DataSet
            ' The existence check reads the local database, the same connection the insert below
            ' writes to.
            ds = ComCLS.RetornaDataSet(ConexaoDadosLocal, _line, , True)
            Dim _mesa As String = ""
            Dim x As Int16
            For x = 0 To ds.Tables(0).Rows.Count - 1
                If Not IsDBNull(ds.Tables(0).Rows(x)("Caixa")) And Not IsDBNull(ds.Tables(0).Rows(x)("Nº Cupom")) And Not IsDBNull(ds.Tables(0).Rows(x)("Nº Caixa")) Then
                    ' Without a COO, an order's deposits are told apart by their payment type and amount.
                    If (Config.MODO_SISTEMA <> ModoSistema.WallCenter And Config.MODO_SISTEMA <> ModoSistema.WallCenterComDistribuidor) OrElse
                            (String.Compare(ds.Tables(0).Rows(x)("Tipo Pagamento").ToString, formaPagamento, True) = 0 AndAlso C_decCampo(ds.Tables(0).Rows(x)("Valor Total").ToString) = C_decCampo(valorLiquido)) Then
                        _ret = True
                        Exit For
                    End If
                End If
            Next
            If _ret = False Then
                ' The sale GUIDs are looked up by mesa; Retorno1 is stored in GuidVenda at index
                ' TipoNfeEntrega, and Retorno2 is parsed into auxGuid when it is valid.
                Dim StrSQL As String = "SELECT TOP 1 CAST(GuidNfe AS VARCHAR(100)) AS GuidNfe, CAST(GuidVenda AS VARCHAR(100)) AS GuidVenda FROM [Movimentação] WHERE Mesa = " & Util.Texto.banco(mesa)
                Dim auxGuid = New Guid()
                If ComCLS.ProcuraCampoBD("GuidNfe", "GuidVenda", Config.ConexaoDados, StrSQL) Then
                    If ComCLS.Retorno1 <> "" Then
                        GuidVenda = New GUIDVenda()
                        TipoNfeEntrega = 1
                        GuidVenda(TipoNfeEntrega) = ComCLS.Retorno1.ToString
                    End If
                    If ComCLS.Retorno2 <> "" Then Guid.TryParse(ComCLS.Retorno2, auxGuid)
                End If
                Dim auxGuidStr As String = vbNullString
                If GuidVenda IsNot Nothing Then
                    auxGuidStr = GuidVenda(TipoNfeEntrega)
                End If

                ' A successful insert marks the order's [Caixa Local] rows with Entrega_Programada
                ' and Sinal, without the Contador filter.
                If ComCLS.CaixaInsertPagamento(ConexaoDadosLocal, ConexaoDados, ComCLS.FrmVenda, Now, valorLiquido, formaPagamento, nrPedido, Now.ToString, , valorLiquido, Config.CupomPeople, , , , , mesa,
                                               comCartao, comTicket, , , , , , cooUsado,,, codigoCartaoTicket,,,, ModuloClienteLoja, , ComCLS.NumeroBNF, ComCLS.SerieBNF, ComCLS.SubserieBNF, False, False, Config.Config_Data_Movimento_ECF, ClassesDraveDex.Configuracoes.Config.ConfigUsuarioNome, GuidVenda:=auxGuidStr, GUIDNFe:=auxGuid.ToString) Then
                    marcarCaixaLocal(nrPedido, True)
                End If
            End If
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, , False)
        End Try
    End Sub

    ''' <summary>
    ''' Only Acao "Incluir" writes anything. clearMe runs first, so any order loaded into this
    ''' instance is discarded before the scan.
    ''' </summary>
    Public Sub PreparaSinalFechamentoCaixaEP(Optional ByVal Acao As String = "Incluir")
        'busca todos os sinais gerados por este terminal e verificar se já foram contabilizadas pelo caixa, quando um caixa for fechado
        'isso vale para todos os terminais
        Try
            Dim StrTit As String = ""
            Dim Cod As String = ""
            Dim Vlr As String = ""
            Dim COO As String = ""
            Dim nrCupom As String = ""
            Dim FPG As String = ""

            Dim LineAux As String
            Dim x As Int16
            Dim ds As DataSet
            Dim findClass As Boolean = False
            Dim findEntrega As Boolean = False
            clearMe()
            ComCLS.abertoCaixa(Configuracoes.Config.ConexaoDadosLocal, True)
            StrTit = ComCLS.Retorno2
            'não está filtrando o idtopdv , pois isso poderá permitir inclusão de caixas muito antigos
            'para evitar que isso ocorra está sendo utilizado o cólumn sinalcaixafechado, que dentro do sistema verifica se o
            'registro já foi jogado dentro de um caixa.
            LineAux = "Select distinct [Codigo], [Forma de Pagamento], (IsNull(a.[Valor],0)) [Total], IsNull(COOSinal,'') COOSinal, [Nº Pedido] , b.Mesa " &
                        " From [Entrega Pagamento] a " &
                        " Inner Join [Movimentação] b " &
                        " On a.[Nº Pedido] = b.[Nº Cupom Entrega] " &
                        " And b.[Terminal] = " & Configuracoes.Config.TerminalNumero & "  " &
                        " Where [Forma de Pagamento] Like '%(SINAL)'   " &
                        " And Not exists  (" &
                        "select * From [Caixa Local] c " &
                        "Where a.[Nº Pedido] = c.[Nº Cupom] " &
                        " and  a.[COOSinal] = c.[COO] and c.[Nº Caixa] = [0])" &
                        "  AND SinalCaixaFechado = 0 " &
                        "   order by [Codigo], [Forma de Pagamento]  "
            ' Only the exact text "[0]" is replaced with the cash register number; none of the
            ' bracketed column names in the query equals it.
            LineAux = LineAux.Replace("[0]", Configuracoes.Config.CaixaNumero.ToString)
            ds = New DataSet
            ds = ComCLS.RetornaDataSet(Configuracoes.Config.ConexaoDados, LineAux, False, True)
            Cod = ""
            FPG = ""
            Vlr = ""
            COO = ""
            nrCupom = ""
            Dim _mesa As String = ""
            findClass = False
            findEntrega = False

            Dim CodigoDoCartaoOuTicket As String = String.Empty

            For x = 0 To ds.Tables(0).Rows.Count - 1
                If Not IsDBNull(ds.Tables(0).Rows(x)("Forma de Pagamento")) And Not IsDBNull(ds.Tables(0).Rows(x)("Codigo")) And Not IsDBNull(ds.Tables(0).Rows(x)("Total")) Then
                    Cod = ds.Tables(0).Rows(x)("Codigo")
                    FPG = ds.Tables(0).Rows(x)("Forma de Pagamento")
                    Vlr = ds.Tables(0).Rows(x)("Total")
                    COO = ds.Tables(0).Rows(x)("COOSinal")
                    nrCupom = ds.Tables(0).Rows(x)("Nº Pedido")
                    _mesa = ds.Tables(0).Rows(x)("Mesa")
                    'a forma de pagamento não pode possuir acentuação, pois os dados são obtidos direto no banco sendo eles sem nenhum tratamento.
                    FPG = FPG.Replace("(SINAL)", "").Trim.ToLower : FPG = Left(FPG, 1).ToUpper & Right(FPG, (FPG.Length - 1))
                    ' Code 3 sends the card flag and the [Cartões Crédito] code, and code 2 sends
                    ' the ticket flag and the [Tickets] code; any other code sends both flags as
                    ' False.
                    Select Case Cod
                        Case "3"
                            'Cartão de Crédito
                            findClass = True : findEntrega = False
                            ComCLS.ProcuraCampos1("Código Cartão", Configuracoes.Config.ConexaoDados, "SELECT [Código Cartão] FROM [Cartões Crédito] WHERE [Nome Cartão] = " & Util.Texto.banco(FPG, 0, False), Configuracoes.Config.TemWEB)
                            CodigoDoCartaoOuTicket = ComCLS.Retorno1

                        Case "2"
                            'Ticket
                            findClass = False : findEntrega = True
                            ComCLS.ProcuraCampos1("Código Ticket", Configuracoes.Config.ConexaoDados, "SELECT [Código Ticket] FROM [Tickets] WHERE [Nome Ticket] = " & Util.Texto.banco(FPG, 0, False), Configuracoes.Config.TemWEB)
                            CodigoDoCartaoOuTicket = ComCLS.Retorno1
                        Case Else
                    End Select
                    Vlr = Vlr.Trim : COO = COO.Trim : nrCupom = nrCupom.Trim
                    Select Case Acao


                        Case "Incluir"
                            InsereCaixaLocalEP(FPG, Vlr, COO, Cod, nrCupom, _mesa, findClass, findEntrega, CodigoDoCartaoOuTicket)
                        Case Else
                    End Select
                End If
            Next
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub

    ''' <summary>
    ''' When the order has printed deposits, withdraws their total from the drawer as DINHEIRO under
    ''' a cancellation title, then marks the order's latest [Caixa Local] row. It returns False when
    ''' nothing was printed, when the withdrawal fails, or on an error.
    ''' </summary>
    Public Function VerificaSinalEmiteSangria() As Boolean
        Try
            If Not ExisteSinalImpresso("") Then
                Return False
            End If
            Dim dsSinal As DataSet
            Dim dbl_Valor As Double
            Dim ArmazenaValor As String
            Dim _line As String
            Dim x As Int16
            Dim _titulo As String = "CANCELAMENTO DE SINAL REF.PEDIDO: " & ArmazenaPedido
            dsSinal = New DataSet
            dbl_Valor = 0
            ArmazenaValor = ""
            ' The sum counts only rows whose COOSinal is set, the same rows ExisteSinalImpresso
            ' checked; printed deposits of 20 and 15 give a withdrawal of 35 in DINHEIRO, whatever
            ' form they were paid in.
            _line = "select sum(IsNull(Valor,0)) Valor from [Entrega Pagamento] where [Forma de Pagamento] like '%(SINAL)' and not [COOSinal] is Null and Isnull([Nº Pedido],0) = "
            _line = _line & PedidoSQL(ArmazenaPedido)
            dsSinal = ComCLS.RetornaDataSet(ConexaoDados, _line, False, True)
            For x = 0 To dsSinal.Tables(0).Rows.Count - 1
                If Not IsDBNull(dsSinal.Tables(0).Rows(x)("Valor")) Then
                    dbl_Valor += dsSinal.Tables(0).Rows(x)("Valor")
                End If
            Next
            ArmazenaValor = dbl_Valor.ToString
            If Not CaixaRealizaSangria(Config.ConexaoDadosLocal, Config.ConexaoDados, ArmazenaValor, ComCLS.FrmVenda, True, "DINHEIRO", True, _titulo) Then
                Return False
            End If
            ' Passing pegarContador as True limits the update to the order's row with the highest
            ' Contador, and marcaSinal adds Sinal = 1 to it.
            marcarCaixaLocal(ArmazenaPedido, True, True)
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", False)
            Return False
        End Try
        Return True
    End Function

    ''' <summary>
    ''' Returns the customer-slip text from [configurações entrega] on the local connection. When
    ''' there are several rows, the last non-null one wins; when there are none, or on error, it
    ''' returns an empty string.
    ''' </summary>
    Private Function retornaMsgCupomCliente() As String
        Dim msg As String = ""
        Try
            Dim _line = " select EP_MSG_CUPOM_CLIENTE from [configurações entrega]"
            Dim ds As New DataSet
            ds = ComCLS.RetornaDataSet(ConexaoDadosLocal, _line, False, True)
            Dim x As Integer
            For x = 0 To ds.Tables(0).Rows.Count - 1
                If Not IsDBNull(ds.Tables(0).Rows(x)("EP_MSG_CUPOM_CLIENTE")) Then
                    msg = ds.Tables(0).Rows(x)("EP_MSG_CUPOM_CLIENTE")
                End If
            Next
            Return msg
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", False)
            Return msg
        End Try
    End Function

    ''' <summary>
    ''' Shared, so it reads Config directly. It returns the configured minimum deposit, with the
    ''' last non-null row winning, and 0 when the value is unset or an error occurs.
    ''' </summary>
    Public Shared Function retornaVlrSinalMinimo() As Double
        Dim dblVlrSinalObrigatorio As Double = 0
        Try
            Dim _line = " select EP_SINAL_MINIMO_OBRIGATORIO from [configurações entrega]"
            Dim ds As New DataSet
            ds = ComCLS.RetornaDataSet(Configuracoes.Config.ConexaoDadosLocal, _line, False, True)
            Dim x As Integer
            For x = 0 To ds.Tables(0).Rows.Count - 1
                If Not IsDBNull(ds.Tables(0).Rows(x)("EP_SINAL_MINIMO_OBRIGATORIO")) Then
                    dblVlrSinalObrigatorio = ds.Tables(0).Rows(x)("EP_SINAL_MINIMO_OBRIGATORIO")
                End If
            Next
            Return dblVlrSinalObrigatorio
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Nothing, "", False)
            Return dblVlrSinalObrigatorio
        End Try
    End Function

    ''' <summary>
    ''' Applies the same deductions as trataFPG_Recebimento, but to the caller's ByRef strings
    ''' instead of the ComCLS totals. A blank amount is left as it is. ValorSinal is written only
    ''' when the deposits add up to more than zero.
    ''' </summary>
    Public Function PreparaImprimiFormasdePagamento_EP(ByRef ValorDinheiro As String, ByRef ValorCheque As String, ByRef ValorCartao As String, ByRef ValorTicket As String, _
                                                    ByRef ValorCV As String, ByRef ValorPendura As String, ByRef ValorCortesia As String, ByRef ValorSinal As String) As Boolean
        Try
            Limpar()
            BuscaEntregaProgramada()
            Dim _valor As String = ""
            Dim formasdefato As String = ""
            For r As Integer = 0 To 9
                If Sinal(r).FormaPgto.Trim.Length > 0 And Sinal(r).Valor.Trim.Length > 0 And Sinal(r).Codigo.Trim.Length > 0 Then
                    formasdefato = Sinal(r).FormaPgto.ToUpper
                    _valor = Sinal(r).Valor
                    SinalRecebido = CDbl2(_valor) + CDbl2(SinalRecebido)
                    ' Each amount is reduced only when it is non-blank and above zero: ValorCheque
                    ' "40" with a CHEQUE deposit of 15 becomes "25", the Double result stored back
                    ' as text.
                    If Sinal(r).Codigo = "1" And ValorDinheiro <> "" Then
                        If CDbl(ValorDinheiro) > 0 AndAlso formasdefato.IndexOf("DINHEIRO") > -1 Then
                            ValorDinheiro = CDbl(FormataPreco(ValorDinheiro)) - CDbl2(_valor)
                        End If
                    End If
                    If Sinal(r).Codigo = "1" And ValorCheque <> "" Then
                        If CDbl(ValorCheque) > 0 AndAlso formasdefato.IndexOf("CHEQUE") > -1 Then
                            ValorCheque = CDbl(FormataPreco(ValorCheque)) - CDbl2(_valor)
                        End If
                    End If
                    ' Card and ticket amounts are reduced by code alone, with no check on the form
                    ' text.
                    If Sinal(r).Codigo = "3" And ValorCartao <> "" Then
                        If CDbl(ValorCartao) > 0 Then
                            ValorCartao = CDbl(FormataPreco(ValorCartao)) - CDbl2(_valor)
                        End If
                    End If
                    If Sinal(r).Codigo = "2" And ValorTicket <> "" Then
                        If CDbl(ValorTicket) > 0 Then
                            ValorTicket = CDbl(FormataPreco(ValorTicket)) - CDbl2(_valor)
                        End If
                    End If
                    If Sinal(r).Codigo = "1" And ValorCV <> "" Then
                        If CDbl(ValorCV) > 0 AndAlso formasdefato.IndexOf("CONTRA-VALE") > -1 Then
                            ValorCV = CDbl(FormataPreco(ValorCV)) - CDbl2(_valor)
                        End If
                    End If
                    If Sinal(r).Codigo = "1" And ValorPendura <> "" Then
                        If CDbl(ValorPendura) > 0 AndAlso (formasdefato.IndexOf("PENDURA") > -1 Or formasdefato.IndexOf("ASSINADA") > -1) Then
                            ValorPendura = CDbl(FormataPreco(ValorPendura)) - CDbl2(_valor)
                        End If
                    End If
                    If Sinal(r).Codigo = "1" And ValorCortesia <> "" Then
                        If CDbl(ValorCortesia) > 0 AndAlso formasdefato.IndexOf("CORTESIA") > -1 Then
                            ValorCortesia = CDbl(FormataPreco(ValorCortesia)) - CDbl2(_valor)
                        End If
                    End If
                End If
            Next
            ' Deposits of 10 and 5 make SinalRecebido "15", so ValorSinal receives
            ' FormataPreco("15").
            If SinalRecebido <> "" Then
                If CDbl(SinalRecebido) > 0 Then
                    ValorSinal = FormataPreco(SinalRecebido)
                End If
            End If
            ' After an exception is logged, the function reaches its end without a Return and so
            ' gives the Boolean default, False.
            Return True
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Function

    ''' <summary>
    ''' Seeds four saved queries into ConsultaSQL under the group "Entrega Programada". Each one is
    ''' inserted only when no row with its TituloSQL exists, so repeated runs from clearMe add
    ''' nothing. A failed statement stops the remaining inserts. An exception is logged along with
    ''' the SQL that was being run.
    ''' </summary>
    Private Sub CriaRelatoriosEP()
        Dim StrSQL As String = ""
        Try
            StrSQL &= "IF NOT EXISTS(SELECT * FROM CONSULTASQL WHERE TITULOSQL = 'PEDIDO CONSOLIDADO') "
            ' Each statement is a single "IF NOT EXISTS ... INSERT" batch, so the existence check
            ' and the insert go to the server as one command.
            StrSQL &= "INSERT [dbo].[ConsultaSQL] ([TituloSQL],[SubTituloSQL],[ModoExibicaoSQL],[ConsultaSQL],[DataAtualizacaoSQL],[Operador],[GUID],[GrupoSQL],[AjudaSQL],[SomarSQL],[MinimoSQL],[MaximoSQL],[ContarSQL],[MediaSQL],[ColunasAgrupamentoSQL]) VALUES ('PEDIDO CONSOLIDADO','PERIODO: (#DT_INICIO#) A (#DT_FIM#)',0,'SELECT [NOME PRODUTO],[QUANTIDADE],CONVERT(NUMERIC(15,2),[PREÇO]) [PREÇO], CONVERT(NUMERIC(15,2),[QUANTIDADE] * [PREÇO]) [VALOR TOTAL],[HORARIO PREVISTO] [DATA PREVISTA],RIGHT([HORARIO PREVISTO],8) [HORA PREVISTA] FROM   [MOVIMENTAÇÃO]WHERE  [LOJA CLIENTE]=1 AND [Nº ENTREGA PROGRAMADA] = 1 AND [HORARIO PREVISTO] BETWEEN CONVERT(DATETIME,|\(#DT_INICIO#)\|,103) AND CONVERT(DATETIME,|\(#DT_FIM#)\|,103)','Nov 18 2011  4:37PM','USUARIO MASTER','7E90272A-E93E-46B7-A5BC-095289B2E797','Entrega Programada','RELACIONA OS ITENS ENCOMENDADOS NO PERIODO','QUANTIDADE;VALOR TOTAL','','','','','NOME PRODUTO') "
            If Not ClassesDraveDex.BancoDados.Util.DBUtil.QueryExecuteBD(ConexaoDados, StrSQL, False, True, False) Then
                Exit Sub
            End If
            StrSQL = ""
            StrSQL &= "IF NOT EXISTS(SELECT * FROM CONSULTASQL WHERE TITULOSQL = 'PEDIDOS PROGRAMADOS') "
            StrSQL &= "INSERT [dbo].[ConsultaSQL] ([TituloSQL],[SubTituloSQL],[ModoExibicaoSQL],[ConsultaSQL],[DataAtualizacaoSQL],[Operador],[GUID],[GrupoSQL],[AjudaSQL],[SomarSQL],[MinimoSQL],[MaximoSQL],[ContarSQL],[MediaSQL],[ColunasAgrupamentoSQL]) VALUES ('PEDIDOS PROGRAMADOS','PERIODO: (#DT_INICIO#) A (#DT_FIM#)',0,' SELECT [Nº CUPOM ENTREGA] [PEDIDO],A.[NOME CLIENTE],[ENDEREÇO] + | - | + [BAIRRO] + | - | + [CIDADE] [ENDEREÇO],[NOME PRODUTO],[QUANTIDADE],CONVERT(NUMERIC(15,2),[PREÇO]) [PREÇO],CONVERT(NUMERIC(15,2),[QUANTIDADE] * [PREÇO]) [VALOR TOTAL],[HORARIO PREVISTO] [DATA PREVISTA],RIGHT([HORARIO PREVISTO],8) [HORA PREVISTA] FROM   [MOVIMENTAÇÃO] A INNER JOIN [CLIENTES] B ON A.[CÓDIGO CLIENTE] = B.[CÓDIGO CLIENTE] WHERE  [LOJA CLIENTE]=1 AND [Nº ENTREGA PROGRAMADA] = 1 AND [HORARIO PREVISTO] BETWEEN CONVERT(DATETIME,|\(#DT_INICIO#)\|,103) AND CONVERT(DATETIME,|\(#DT_FIM#)\|,103) ','Nov 18 2011  4:49PM','USUARIO MASTER','18C9CFD8-DBF6-45D6-97A7-D23E4B7012C4','Entrega Programada','ESTE RELATORIO QUE APRESENTA TODOS OS DADOS DE CADA PEDIDO.','VALOR TOTAL','','','QUANTIDADE','','PEDIDO;NOME CLIENTE')  "
            If Not ClassesDraveDex.BancoDados.Util.DBUtil.QueryExecuteBD(ConexaoDados, StrSQL, False, True, False) Then
                Exit Sub
            End If
            StrSQL = ""
            StrSQL &= "IF NOT EXISTS(SELECT * FROM CONSULTASQL WHERE TITULOSQL = 'PEDIDOS POR BAIRROS') "
            StrSQL &= "INSERT [dbo].[ConsultaSQL] ([TituloSQL],[SubTituloSQL],[ModoExibicaoSQL],[ConsultaSQL],[DataAtualizacaoSQL],[Operador],[GUID],[GrupoSQL],[AjudaSQL],[SomarSQL],[MinimoSQL],[MaximoSQL],[ContarSQL],[MediaSQL],[ColunasAgrupamentoSQL]) VALUES ('PEDIDOS POR BAIRROS','TODOS OS PEDIDOS EM ABERTO',0,'SELECT [BAIRRO], [Nº CUPOM ENTREGA] [PEDIDO],A.[NOME CLIENTE],COUNT([QUANTIDADE]) [Nº ITENS] FROM   [MOVIMENTAÇÃO] A INNER JOIN [CLIENTES] B ON A.[CÓDIGO CLIENTE] = B.[CÓDIGO CLIENTE] WHERE  [LOJA CLIENTE]=1 AND [Nº ENTREGA PROGRAMADA] = 1  GROUP BY  [BAIRRO], [Nº CUPOM ENTREGA],A.[NOME CLIENTE]','Nov 18 2011  5:07PM','USUARIO MASTER','7D3AA2C0-D8A6-4FBB-AE7A-8437AF1EFA23','Entrega Programada','APRESENTA O TOTAL DE ITENS POR BAIRROS DE TODOS OS PEDIDOS EM ABERTO.','Nº ITENS','','','','','BAIRRO')  "
            If Not ClassesDraveDex.BancoDados.Util.DBUtil.QueryExecuteBD(ConexaoDados, StrSQL, False, True, False) Then
                Exit Sub
            End If
            StrSQL = ""
            StrSQL &= "IF NOT EXISTS(SELECT * FROM CONSULTASQL WHERE TITULOSQL = 'TEMPO DECORRIDO E QUANTO FALTA PRA ENTREGA') "
            StrSQL &= "INSERT [dbo].[ConsultaSQL] ([TituloSQL],[SubTituloSQL],[ModoExibicaoSQL],[ConsultaSQL],[DataAtualizacaoSQL],[Operador],[GUID],[GrupoSQL],[AjudaSQL],[SomarSQL],[MinimoSQL],[MaximoSQL],[ContarSQL],[MediaSQL],[ColunasAgrupamentoSQL]) VALUES ('TEMPO DECORRIDO E QUANTO FALTA PRA ENTREGA','TODOS OS PEDIDOS ABERTO',0,'SELECT [Nº CUPOM ENTREGA] [PEDIDO],A.[NOME CLIENTE], [NOME PRODUTO],[QUANTIDADE],CONVERT(NUMERIC(15,2),[PREÇO]) [PREÇO], CONVERT(NUMERIC(15,2),[QUANTIDADE] * [PREÇO]) [VALOR TOTAL],[HORARIO PREVISTO] [DATA PREVISTA], DATEDIFF(HH,[DATA/HORA],GETDATE()) [DECORRIDO(HORAS)], DATEDIFF(DD,[HORARIO PREVISTO],GETDATE()) *-1 [FALTAM (DIAS)] FROM   [MOVIMENTAÇÃO] A WHERE [Nº ENTREGA PROGRAMADA] = 1 ','Nov 18 2011  5:26PM','USUARIO MASTER','E5F86B24-6E34-4A76-90E8-249495803130','Entrega Programada','ESTE RELATORIO APRESENTA O TEMPO DECORRIDO DESDE O PEDIDO ATE AGORA E QUANTO FALTA PRA ENTREGA','VALOR TOTAL','','','','','PEDIDO') "
            If Not ClassesDraveDex.BancoDados.Util.DBUtil.QueryExecuteBD(ConexaoDados, StrSQL, False, True, False) Then
                Exit Sub
            End If
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, StrSQL, False)
        End Try
    End Sub

    ''' <summary>
    ''' Sets Entrega_Programada = 1 on every [Produto Local] row of the order on the local
    ''' connection; a failure is only logged.
    ''' </summary>
    Sub marcarProdutoLocal(ByVal nrPedido As String)
        Dim _line As String
        Try
            _line = "update [Produto Local] set Entrega_Programada = 1 Where [Nº Cupom] = [0]"
            _line = _line.Replace("[0]", PedidoSQL(nrPedido))
            If Not ClassesDraveDex.BancoDados.Util.DBUtil.QueryExecuteBD(ConexaoDadosLocal, _line, False, True, False) Then
                Exit Sub
            End If
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub

    ''' <summary>
    ''' Sets the same flag on [Comissões Local], but only on the order's rows that have [Entrega] =
    ''' 1.
    ''' </summary>
    Sub marcarComissoesLocal(ByVal nrPedido As String)
        Dim _line As String
        Try
            _line = "update [Comissões Local] set Entrega_Programada = 1 Where [Nº Cupom] = [0] and [Entrega] = 1"
            _line = _line.Replace("[0]", PedidoSQL(nrPedido))
            If Not ClassesDraveDex.BancoDados.Util.DBUtil.QueryExecuteBD(ConexaoDadosLocal, _line, False, True, False) Then
                Exit Sub
            End If
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub

    ''' <summary>
    ''' Fills three placeholders to build the update. [0] adds ", Sinal = 1" when marcaSinal is
    ''' True, [1] is the order, and [2] adds a Contador filter when pegarContador is True. The
    ''' optional flags default to Nothing, which for a Boolean means False. Order 42 with both flags
    ''' True, and a highest Contador of 7, gives "update ... set Entrega_Programada = 1 , Sinal = 1
    ''' Where [Nº Cupom] = 42  and Contador = 7".
    ''' </summary>
    Public Sub marcarCaixaLocal(ByVal nrPedido As String, Optional ByVal marcaSinal As Boolean = Nothing, Optional ByVal pegarContador As Boolean = Nothing)
        Dim _line As String
        Try
            _line = "update [Caixa Local] set Entrega_Programada = 1 [0] Where [Nº Cupom] = [1] [2]"
            _line = _line.Replace("[0]", IIf(marcaSinal, ", Sinal = 1 ", " "))
            _line = _line.Replace("[1]", PedidoSQL(nrPedido))
            ' When no Contador is found, buscarContadorCaixaLocal returns "-1", and the update
            ' then matches only a row whose Contador is -1.
            _line = _line.Replace("[2]", IIf(pegarContador, " and Contador = " & buscarContadorCaixaLocal(nrPedido), " "))

            If Not ClassesDraveDex.BancoDados.Util.DBUtil.QueryExecuteBD(ConexaoDadosLocal, _line, False, True, False) Then
                Exit Sub
            End If
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub

    ''' <summary>
    ''' Flags the order's [Conta Corrente Assinada] rows on ConexaoDados rather than on the local
    ''' connection. A failed update is raised as an exception so that it reaches the same error log
    ''' as other failures.
    ''' </summary>
    Sub MarcarContaCorrenteAssinada(ByVal nrPedido As String)
        Try
            Dim sql = String.Format("update [Conta Corrente Assinada] set Entrega_Programada = 1 Where [Nº Cupom] = {0}", PedidoSQL(nrPedido))
            If Not DBUtil.QueryExecuteBD(Configuracoes.Config.ConexaoDados, sql, False, True, False) Then
                Throw New Exception("Falha ao definir entrega programada em contas correntes assinadas")
            End If
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", True)
        End Try
    End Sub

    ''' <summary>
    ''' Returns the order's highest Contador in [Caixa Local] as text, or "-1" when there are no
    ''' rows, the maximum is null, or the query fails.
    ''' </summary>
    Private Function buscarContadorCaixaLocal(ByVal nrPedido As String) As String
        Dim _return As String = "-1"
        Dim _line = "select max(Contador) Contador from [Caixa Local] Where [Nº Cupom] = [0]"
        _line = _line.Replace("[0]", PedidoSQL(nrPedido))
        Try
            Dim ds As New DataSet
            ds = ComCLS.RetornaDataSet(ConexaoDadosLocal, _line, False, True)
            Dim x As Integer
            For x = 0 To ds.Tables(0).Rows.Count - 1
                If Not IsDBNull(ds.Tables(0).Rows(x)("Contador")) Then
                    _return = ds.Tables(0).Rows(x)("Contador")
                    Exit For
                End If
            Next
            Return _return
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", False)
            Return _return
        End Try
    End Function

    ''' <summary>
    ''' Turns order text into a SQL integer literal. Surrounding spaces and a leading sign are
    ''' accepted, so " 0042 " gives "42" and "-5" gives "-5". Blank text, decimals, letters, or
    ''' values beyond the Long range give "-1".
    ''' </summary>
    Private Shared Function PedidoSQL(ByVal pedido As String) As String
        Dim numero As Long
        If Long.TryParse(Trim(pedido), System.Globalization.NumberStyles.Integer, System.Globalization.CultureInfo.InvariantCulture, numero) Then
            Return numero.ToString(System.Globalization.CultureInfo.InvariantCulture)
        End If
        Return "-1"
    End Function
End Class
