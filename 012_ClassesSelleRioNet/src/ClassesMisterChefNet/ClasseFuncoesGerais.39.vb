' Builds SQL text for financial links between payables and the cash book, for balances, payment
' forms, card due dates, cash openings, new payables, marketing product rows and table turnover,
' and also prints a stock audit ticket. Almost every method concatenates a stored-procedure call
' or a SELECT from its arguments and hands it to a shared helper (InserirAtualizaRegistro,
' ProcuraCampos, ProcuraCampos1, ProcuraCampoBD, CampoOptional or DBUtil.QueryExecuteBD). It then
' returns only True or False, so any found values stay wherever the helper puts them. Most
' failures are reported through MontaMsgErro and MontaInsertErro or a MsgBox and end as False. The
' print buffers TextoImpressaoPadrao and TextoCaixaECF are shared: the CancelaTxt subs clear them,
' and the audit printer fills them.
#Region " Imports "

Imports System
Imports System.Data.SqlClient
Imports System.Windows.Forms
Imports System.Security.Cryptography
Imports System.DirectoryServices
Imports System.Management
Imports System.Diagnostics.Process
Imports ClassesMisterChefNet.BancoDados.Util
Imports ClassesMisterChefNet.Configuracoes
Imports Util.Conversoes.Converters

#End Region

Namespace ClassesMisterChefNet
Partial Public Class ClasseFuncoesGerais

    ''' <summary>
    ''' Holds the whole audit ticket (header, body and trailing printer lines) when
    ''' ImprimeAuditoriaProduto takes the ECF branch; CancelaTxtPadrao empties it at the start of
    ''' each audit print.
    ''' </summary>
    Public TextoImpressaoPadrao As String



    'funcoes do contas a pagar

    Public Function RelacaoFinanceiraInsert(ByVal strConn As String, ByVal ContaFinanceira As String, ByVal ControleContaFinanceira As String, ByVal ControleContaPagar As String, ByVal Loja As String, ByVal GUID As String, ByVal TemWEB As Boolean) As Boolean
        Dim Insert As String
        Dim myret As Boolean = False


        Try
            ' Arguments are positional, so their order here (account, financial control, payable
            ' control, store, GUID) must match the procedure's parameter order; only the GUID is
            ' formatted as text.
            Insert = "Execute Relacionamento_Financeiro_Insert "
            Insert = Insert & Formata_Numerico_Dados(ContaFinanceira)
            Insert = Insert & "," & Formata_Numerico_Dados(ControleContaFinanceira)
            Insert = Insert & "," & Formata_Numerico_Dados(ControleContaPagar)
            Insert = Insert & "," & Formata_Numerico_Dados(Loja)
            Insert = Insert & "," & Formata_Texto_Dados(GUID)

            ' An early Return False skips the Catch reporters, so reporting a failed execution is
            ' left to InserirAtualizaRegistro; only exceptions reach MontaMsgErro and
            ' MontaInsertErro.
            If Not InserirAtualizaRegistro(strConn, Insert, TemWEB) Then Return False


            myret = True


        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
        Return myret
    End Function

    Public Function ContaPagarProcuraFinanceiro(ByVal strConn As String, ByVal Controle As String, ByVal Conta As String, _
     ByVal Loja As String, ByVal TemWEB As Boolean) As Boolean
        Dim strSQL As String
        Dim ret As Boolean = False


        Try

            ' Val turns each text argument into a number, so "12" gives 12, "7x" gives 7 and ""
            ' gives 0; a blank control therefore searches for 0 rather than failing, and only rows
            ' with [Deletado] = 0 can match.
            strSQL = "SELECT [Controle] FROM [Livro Caixa] WHERE [N Controle] = " & Val(Controle) & " AND [Código Conta] = " & _
             Val(Conta) & " AND Loja = " & Val(Loja) & " AND [Deletado] = 0"

            ' True only means a matching cash-book row was found; the [Controle] value itself is
            ' left for the caller in whatever ProcuraCampos1 fills (ImprimeAuditoriaProduto reads
            ' such a result from Retorno1).
            If Not ProcuraCampos1("Controle", strConn, strSQL, TemWEB) Then Return False


            ret = True


        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
        Return ret
    End Function

    Public Function ContaPagarProcuraRelacionamento(ByVal strConn As String, ByVal Controle As String, _
    ByVal Conta As String, ByVal Loja As String, ByVal TemWEB As Boolean) As Boolean
        Dim strSQL As String
        Dim ret As Boolean = False


        Try

            ' Same lookup against the relationship table instead of the cash book; this query has
            ' no [Deletado] filter, so any stored link for the payable, account and store matches.
            strSQL = "SELECT [Controle Conta Financeira] FROM [Relacionamento Financeiro] WHERE [Controle Conta a Pagar] = " & Val(Controle) & _
             " AND [Codigo Conta Financeira] = " & Val(Conta) & " AND Loja = " & Val(Loja)

            If Not ProcuraCampos1("Controle Conta Financeira", strConn, strSQL, TemWEB) Then Return False


            ret = True


        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try

        Return ret
    End Function

    Public Function RelacaoFinanceiraDelete(ByVal strConn As String, ByVal ContaFinanceira As String, ByVal ControleContaFinanceira As String, _
        ByVal ControleContaPagar As String, ByVal Loja As String, ByVal TemWEB As Boolean) As Boolean
        Dim SQLDelete As String
        Dim myret As Boolean = False


        Try
            ' Mirror of RelacaoFinanceiraInsert: the same first four values in the same order,
            ' with no GUID, are passed to the delete procedure.
            SQLDelete = "Execute Relacionamento_Financeiro_Delete "
            SQLDelete = SQLDelete & Formata_Numerico_Dados(ContaFinanceira)
            SQLDelete = SQLDelete & "," & Formata_Numerico_Dados(ControleContaFinanceira)
            SQLDelete = SQLDelete & "," & Formata_Numerico_Dados(ControleContaPagar)
            SQLDelete = SQLDelete & "," & Formata_Numerico_Dados(Loja)

            If Not InserirAtualizaRegistro(strConn, SQLDelete, TemWEB) Then Return False

            myret = True


        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try

        Return myret
    End Function

    Public Function FinanceiroProcuraSaldo(ByVal strConn As String, ByVal Conta As String, ByVal Loja As String, ByVal TemWEB As Boolean) As Boolean
        Dim strSQL As String
        Dim ret As Boolean = False


        Try

            ' The balance comes from a procedure call rather than a SELECT; ProcuraCampoBD reads
            ' the "Saldo Atual" column and the empty second name means no second field is read.
            strSQL = "Execute Livro_Caixa_Seleciona_Saldo "
            strSQL = strSQL & Formata_Numerico_Dados(Conta)
            strSQL = strSQL & "," & Formata_Numerico_Dados(Loja)

            If Not ProcuraCampoBD("Saldo Atual", "", strConn, strSQL, TemWEB) Then Return False


            ret = True


        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try

        Return ret
    End Function

    Public Function ProcuraContaDeposito(ByVal strConn As String, ByVal Pagamento As String, ByVal Loja As String, ByVal TemWEB As Boolean) As Boolean
        Dim SQLRec As String
        Dim resp As Boolean = False

        Try
            ' Replace doubles each single quote so the name stays inside the SQL literal, e.g. a
            ' name written O'X becomes 'O''X'; the store goes through Val, so a blank store gives
            ' 0.
            SQLRec = "SELECT * FROM [Formas de Pagamento] WHERE [Nome Forma Pagamento] = '" & Replace(Pagamento, "'", "''") & "' AND Loja = " & Val(Loja)

            ' Reads the deposit account and both chart-of-accounts fields of the matching payment
            ' form; the seven empty strings fill the unused field slots of ProcuraCampos.
            If ProcuraCampos("Conta p/ Depósito", "Plano de Contas 1", "Plano de Contas 2", "", "", "", "", "", "", "", strConn, SQLRec, TemWEB) Then
                resp = True
            Else
                Return False
            End If
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try

        Return resp
    End Function


#Region "RetornoCartao"

    ''' <summary>
    ''' Looks up the number of days and the discount for a payment form, split by whether it is a
    ''' card; on an exception it shows the message and falls off the end, which returns the default
    ''' False.
    ''' </summary>
    Function VencimentoRetornoData(ByVal Conexao As String, ByVal Pagamento As String, ByVal Cartao As Boolean, ByVal Loja As String, ByVal WEB As Boolean) As Boolean
        Dim strSQL As String
        Dim ret As Boolean = False

        Try

            strSQL = "Execute Conciliacao_Seleciona_Data_Vcto "
            ' Parameter order is payment name, card flag, store, each passed through the crt
            ' formatter for its type.
            strSQL = strSQL & crtTexto(Pagamento) & "," & crtBooleano(Cartao)
            strSQL = strSQL & "," & crtNumero(Loja)

            If ProcuraCampos("No Dias", "Desconto", "", "", "", "", "", "", "", "", Conexao, strSQL, WEB) Then
                Return True

            End If

            Return False

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

#End Region

    ''' <summary>
    ''' Sorting by [Data/Hora Abertura] DESC puts the latest opening first, so the operator, time,
    ''' balance, change and period that ProcuraCampos reads are those of the most recent cash
    ''' opening; the web flag is always False here.
    ''' </summary>
    Function abertoCaixa(ByVal StringConnL As String, Optional ByVal tratarErro As Boolean = True) As Boolean
        Dim strSQL As String
        Dim ret As Boolean = False

        Try
            strSQL = "SELECT * FROM [Abertura Caixa] ORDER BY [Data/Hora Abertura] DESC"

            If ProcuraCampos("Operador Abertura", "Data/Hora Abertura", "Saldo Atual", "Troco", "Período Abertura", _
            "", "", "", "", "", StringConnL, strSQL, False) Then
                Return True
            Else
                Return False
            End If

        Catch ex As Exception
            ' With tratarErro left at True the error is shown in a box and the function returns
            ' the default False; passing False hands the exception to the caller instead.
            If tratarErro Then
                MsgBox(ex.Message)
            Else
                Throw ex
            End If
        End Try
    End Function

    Public Function ContaPagarInsert(ByVal Conexao As String, ByVal Operador As String, ByVal dtEmissao As String, _
                                     ByVal dtVencimento As String, ByVal Credor As String, ByVal Valor As String, _
                                     ByVal Banco As String, ByVal Documento As String, ByVal Investimento As Boolean, _
                                     ByVal CodigoBarra As String, ByVal PlanoConta1 As String, ByVal PlanoConta2 As String, _
                                     ByVal Historico As String, ByVal Loja As String, ByVal Compra As Boolean, _
                                     ByVal NumeroPedido As String, ByVal Web As Boolean, ByVal Frete As Boolean, _
                                     ByVal CNPJ As String, ByVal IE As String, ByVal UF As String, ByVal ModeloNF As String, _
                                     ByVal SerieNF As String, ByVal SubserieNF As String, ByVal CFOP As String, _
                                     ByVal CalculoICMS As String, ByVal IsentaNaoTributada As String, _
                                     ByVal OutrasDespesas As String, ByVal ModalidadeFrete As String, ByVal ValorICMS As String, _
                                     Optional ByVal nControleRecebimento As String = "", Optional ByVal clsExecute As claConnection = Nothing, Optional ByVal TemWeb As Boolean = False) As Boolean
        If IsNothing(clsExecute) Then clsExecute = New claConnection(Config.ConexaoDados)

        ' A new GUID for each call tags the inserted row, so the lookup after the insert can find
        ' this exact payable, because the procedure call itself reports only success or failure.
        Dim strGUID As String = System.Guid.NewGuid.ToString
        Dim strSQL As String
        Dim resp As Boolean = False

        Try
            ' Thirty values are sent in a fixed order, from GUID through nControleRecebimento, and
            ' must line up with the procedure's parameters; the Web argument is not among them,
            ' and the call below uses TemWeb.
            strSQL = "Execute Contas_Pagar_Inserir_Registro_01_28 "
            strSQL = strSQL & crtTexto(strGUID)
            strSQL = strSQL & "," & crtTexto(Operador)
            strSQL = strSQL & "," & crtData(dtEmissao)
            ' The due date passes through ValidaFimSemana before crtData, so the stored due date
            ' is whatever that function returns, not always the date the caller gave.
            strSQL = strSQL & "," & crtData(ValidaFimSemana(dtVencimento))
            strSQL = strSQL & "," & crtTexto(Credor)
            strSQL = strSQL & "," & crtNumero(Valor)
            strSQL = strSQL & "," & crtTexto(Banco)
            strSQL = strSQL & "," & crtTexto(Documento)
            strSQL = strSQL & "," & crtBooleano(Investimento)
            strSQL = strSQL & "," & crtTexto(CodigoBarra)
            strSQL = strSQL & "," & crtTexto(PlanoConta1)
            strSQL = strSQL & "," & crtTexto(PlanoConta2)
            strSQL = strSQL & "," & crtTexto(Historico)
            strSQL = strSQL & "," & crtNumero(Loja)
            strSQL = strSQL & "," & crtBooleano(Compra)
            strSQL = strSQL & "," & crtNumero(NumeroPedido)
            strSQL = strSQL & "," & crtBooleano(Frete)
            strSQL = strSQL & "," & crtTexto(CNPJ)
            strSQL = strSQL & "," & crtTexto(IE)
            strSQL = strSQL & "," & crtTexto(UF)
            strSQL = strSQL & "," & crtNumeroNullo(ModeloNF)
            strSQL = strSQL & "," & crtTexto(SerieNF)
            strSQL = strSQL & "," & crtTexto(SubserieNF)
            strSQL = strSQL & "," & crtNumeroNullo(CFOP)
            strSQL = strSQL & "," & crtNumeroNullo(CalculoICMS)
            strSQL = strSQL & "," & crtNumeroNullo(IsentaNaoTributada)
            strSQL = strSQL & "," & crtNumeroNullo(OutrasDespesas)
            strSQL = strSQL & "," & crtNumeroNullo(ModalidadeFrete)
            strSQL = strSQL & "," & crtNumeroNullo(ValorICMS)
            strSQL = strSQL & "," & crtNumeroNullo(nControleRecebimento)


            If Not InserirAtualizaRegistro(Conexao, strSQL, TemWeb) Then Return False


            ' resp is set before the follow-up lookup, so the result reflects only the insert; the
            ' lookup's own result is not checked.
            resp = True

            ' Reads back [N Controle] for the new row by its GUID and store, with a nolock hint,
            ' leaving the generated number in whatever ProcuraCampoBD fills for the caller.
            ProcuraCampoBD("N Controle", "GUID", Conexao, "SELECT [N Controle], [GUID] FROM [Contas a Pagar] (nolock) WHERE [GUID] = '" & strGUID & "' AND [Loja] = " & crtNumero(Loja), TemWeb)


        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Return resp
    End Function

    Public Function RecebimentoProcuraFinanceiro(ByVal strConn As String, ByVal Controle As String, ByVal Conta As String, _
     ByVal Loja As String, ByVal TemWEB As Boolean) As Boolean
        Dim strSQL As String
        Dim ret As Boolean = False


        Try

            ' Finds cash-book rows tied to a receipt but not to a payable: [N Controle] must be 0
            ' or null and the row not deleted.
            strSQL = "SELECT [Controle] FROM [Livro Caixa] WHERE [N Controle Recebimento] = " & Val(Controle) & " AND [Código Conta] = " & _
             Val(Conta) & " AND Loja = " & Val(Loja) & " AND ([N Controle] = 0  or [N controle] is null) AND [Deletado] = 0"

            If Not ProcuraCampos1("Controle", strConn, strSQL, TemWEB) Then Return False


            ret = True


        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
        Return ret
    End Function

    Public Function RecebimentoProcuraContasPagar(ByVal strConn As String, _
    ByVal Controle As String, ByVal Loja As String, ByVal TemWEB As Boolean) As Boolean
        Dim ret As Boolean = False

        Try

            Dim strSQL As String

            ' Joins payables to cash-book rows that share the receipt number, store and deleted
            ' flag; DISTINCT folds repeated join rows, and CampoOptional then reads [N Controle]
            ' and [Histórico1].
            strSQL = "SELECT DISTINCT C.[N Controle], C.[Histórico1],* FROM [Contas a Pagar] C "
            strSQL &= "INNER JOIN [LIVRO CAIXA] L ON (C.[N Controle Recebimento] = L.[N Controle Recebimento] AND L.Loja = C.Loja AND  L.[Deletado] = C.[Deletado])"
            ' String.Format drops in the Val results, e.g. Controle "15" and Loja "2" give "WHERE
            ' C.[N Controle Recebimento] = 15 AND C.Loja = 2 AND C.[Deletado] = 0".
            strSQL &= String.Format(" WHERE C.[N Controle Recebimento] = {0} AND C.Loja = {1} AND C.[Deletado] = 0", Val(Controle), Val(Loja))

            Dim c As Boolean = CampoOptional(strConn, strSQL, TemWEB, False, "N Controle", "Histórico1")


            If Not c Then
                If Not c Then Return False
            End If



            ret = True

        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try


        Return ret
    End Function


    'funcoes da conta corrente

    Public Function ContaCorrenteProcuraSaldo(ByVal Conn As String, ByVal Cliente As String, ByVal Loja As String, Optional ByVal TemWEB As Boolean = False) As Boolean
        Dim strSQL As String
        Dim resp As Boolean = False

        Try
            ' Balance of a customer's current account, using the same procedure-call pattern as
            ' FinanceiroProcuraSaldo but read through ProcuraCampos1.
            strSQL = "Execute Conta_Corrente_Seleciona_Saldo "
            strSQL = strSQL & Formata_Numerico_Dados(Cliente)
            strSQL = strSQL & "," & Formata_Numerico_Dados(Loja)

            If ProcuraCampos1("Saldo Atual", Conn, strSQL, TemWEB) Then
                resp = True
            Else
                Return False
            End If


        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try

        Return resp
    End Function


#Region "Delete and insert produto a validar"

    Public Function ProdutoMarketDelete(ByVal Conn As String, ByVal Codigo As String, ByVal Loja As String, ByVal WEB As Boolean) As Boolean
        Dim DeleteSQL As String
        Dim Resp As Boolean = False

        Try
            ' Code and store are sent in that order; a failed execution shows a critical box
            ' titled with Config.paf_nome and returns False, while an exception only shows its
            ' message.
            DeleteSQL = "Execute Poduto_Marketing_Delete "
            DeleteSQL += crtNumero(Codigo)
            DeleteSQL += "," & crtNumero(Loja)

            If DBUtil.QueryExecuteBD(Conn, DeleteSQL, WEB, True, False) Then
                Resp = True
            Else
                MsgBox("Erro ao atualizar produto marketing !", MsgBoxStyle.Critical, Config.paf_nome)
                Return False
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        Return Resp
    End Function

    Public Function ProdutoMarketInsert(ByVal Conn As String, ByVal Codigo As String, ByVal NumeroDia As String, ByVal Loja As String, ByVal WEB As Boolean) As Boolean
        Dim InsertSQL As String
        Dim Resp As Boolean = False

        Try
            ' InsertSQL starts as Nothing; VB string concatenation treats Nothing as empty, so the
            ' first += yields just the procedure text.
            InsertSQL += "Execute Poduto_Marketing_Insert "
            InsertSQL += crtNumero(Codigo)
            ' Values follow the order code, day number, store, matching the delete call apart from
            ' the added day number.
            InsertSQL += "," & crtNumero(NumeroDia)
            InsertSQL += "," & crtNumero(Loja)

            If DBUtil.QueryExecuteBD(Conn, InsertSQL, WEB, True, False) Then
                Resp = True
            Else
                MsgBox("Erro ao atualizar produto marketing !", MsgBoxStyle.Critical, Config.paf_nome)
                Return False
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        Return Resp
    End Function

#End Region
    Public Function ImprimeAuditoriaProduto(ByVal StrConn As String, ByVal PontoProducao As String, ByVal ArquivoINI As String, _
            ByVal ArmazenaDataAbertura As String, ByVal Fechamento As String, _
            ByVal DataHoraFechamento As String, ByVal Caixa As String, ByVal Loja As String) As Boolean
        'imprime um auditoria geral do estoque
        'atraves do Produto X Unidade X Quantidade
        '-------------------------------------

        Dim textoImpressao As String
        Dim ImpressoraMaquina As String
        Dim Centr As String
        Dim CaminhoPath, DadoCabecalho As String
        Dim ds As DataSet
        Dim myComando As String
        Dim Corte, NOMECOMP As String
        Dim CaracterCorte As String
        Dim LinhasAvanco As String
        Dim retorno As Boolean = False
        Dim Versao As String

        Try
            ' Both shared print buffers are emptied first, so text left over from an earlier
            ' ticket is not printed again if this run stops early.
            CancelaTxtPadrao()
            CancelaTxtECF()

            'usando a convesão do estoque para mostrar os produtos
            myComando = "SELECT [Nome Produto], [Quantidade Estoque] 'Estoque', Unidade, " & _
              "[Quantidade Estoque] / [Dividido por] 'Quantidade Estoque', [Unidade Compra] FROM Estoque" & _
              " WHERE Auditoria = 1" & _
              " AND Loja = " & Val(Loja) & _
              " ORDER BY [Nome Produto]"

            ds = New DataSet
            ' The stock conversion in the query gives, for example, 12 in stock with [Dividido
            ' por] 6 as 2 purchase units; the raw stock is kept under the alias Estoque.
            ds = CarregaGridTotal(StrConn, myComando, False)

            ' No audited products for the store means nothing is printed, and this still counts as
            ' success.
            If (ds.Tables(0).Rows.Count = 0) Then
                Return True
            End If

            DadoCabecalho = MontaCabecalhoArquivoImpressao(ArquivoINI, PontoProducao, Config.TerminalNumero)

            CarregaFonteImpressao(StrConn, PontoProducao, ArquivoINI, Config.TerminalNumero)

            ' An empty header is treated as an unreadable INI file; Exit Function then returns the
            ' default False, not retorno.
            If DadoCabecalho = "" Then
                MontaMsgBox("Erro ao ler arquivo " & ArquivoINI & " de impressão do ponto: " & PontoProducao, 3, "Erro de impressora")
                Exit Function
            End If

            ' Each ticket line starts with Normal and ends with PulaLinhaImpressao; the separators
            ' and titles are 40 characters wide to match the ticket width.
            textoImpressao = textoImpressao & Normal & "========================================" & PulaLinhaImpressao
            textoImpressao = textoImpressao & Normal & "                AUDITORIA               " & PulaLinhaImpressao
            textoImpressao = textoImpressao & Normal & "========================================" & PulaLinhaImpressao
            textoImpressao = textoImpressao & Normal & "Abertura........ " & ArmazenaDataAbertura & PulaLinhaImpressao
            textoImpressao = textoImpressao & Normal & "Fechamento...... " & DataHoraFechamento & PulaLinhaImpressao
            textoImpressao = textoImpressao & Normal & "Caixa No........ " & Caixa & PulaLinhaImpressao
            textoImpressao = textoImpressao & Normal & "Fech. No........ " & Fechamento & PulaLinhaImpressao

            textoImpressao = textoImpressao & Normal & "========================================" & PulaLinhaImpressao

            textoImpressao = textoImpressao & Normal & " " & PulaLinhaImpressao
            textoImpressao = textoImpressao & Normal & "PRODUTO         QTDE VENDA    QTE COMPRA" & PulaLinhaImpressao
            textoImpressao = textoImpressao & Normal & "=======         ==========    ==========" & PulaLinhaImpressao

            ' A product is printed only when all five columns are non-null; a row with any null is
            ' skipped entirely rather than printed with blanks.
            For X As Integer = 0 To ds.Tables(0).Rows.Count - 1
                If Not IsDBNull(ds.Tables(0).Rows(X).Item("Nome Produto")) Then
                    If Not IsDBNull(ds.Tables(0).Rows(X).Item("Estoque")) Then
                        If Not IsDBNull(ds.Tables(0).Rows(X).Item("Unidade")) Then
                            If Not IsDBNull(ds.Tables(0).Rows(X).Item("Quantidade Estoque")) Then

                                If Not IsDBNull(ds.Tables(0).Rows(X).Item("Unidade Compra")) Then

                                    textoImpressao = textoImpressao & Normal

                                    ' Column widths match the header: name fixed at 14 plus two
                                    ' spaces, then sale quantity with a 2-character unit in a
                                    ' 10-wide field plus four spaces, then purchase quantity with
                                    ' its unit in another 10-wide field.
                                    textoImpressao = textoImpressao & Formata_Texto_Fixo(ds.Tables(0).Rows(X).Item("Nome Produto"), 14, 1) & "  "

                                    textoImpressao = textoImpressao & Formata_Texto_Fixo(FormataQTDE(ds.Tables(0).Rows(X).Item("Estoque")) & " " & _
                                    Formata_Texto_Fixo(ds.Tables(0).Rows(X).Item("Unidade"), 2, 1), 10, 3) & "    "

                                    textoImpressao = textoImpressao & Formata_Texto_Fixo(FormataQTDE(ds.Tables(0).Rows(X).Item("Quantidade Estoque")) & " " & _
                                          Formata_Texto_Fixo(ds.Tables(0).Rows(X).Item("Unidade Compra"), 2, 1), 10, 3) & PulaLinhaImpressao


                                End If
                            End If
                        End If
                    End If
                End If
            Next

            textoImpressao = textoImpressao & Normal & " " & PulaLinhaImpressao

            Versao = "V." & Config.ConfigTextoVersao

            textoImpressao = textoImpressao & Normal & " " & PulaLinhaImpressao
            textoImpressao = textoImpressao & Normal & "========================================" & PulaLinhaImpressao
            textoImpressao = textoImpressao & Normal & "        SISTEMA BEMATECH MISTERCHEF         " & PulaLinhaImpressao
            textoImpressao = textoImpressao & Normal & "=========================" & Versao & "====" & PulaLinhaImpressao

            ''---------------------------FIM DO TALAO---------------------------------
            'carrega os caracteres de avanco e o comando de corte
            LinhasAvanco = "997" & Config.LeDadoArquivoIni("IMPRESSORA " & PontoProducao, "Avanco", "8", ArquivoINI) & PulaLinhaImpressao


            ' Cutting is added only when the INI key Corte is "1" (default "0"); the cut
            ' characters for the configured printer model come from ProcuraCampos1 and are read
            ' from Retorno1, and a failed lookup returns False before anything is printed.
            Corte = Config.LeDadoArquivoIni("IMPRESSORA " & PontoProducao, "Corte", "0", ArquivoINI)
            If Corte = "1" Then
                If Not ProcuraCampos1("Corte Parcial", StrConn, "ImpressoraCaracteres " & Formata_Texto_Dados(Config.LeDadoArquivoIni("IMPRESSORA " & PontoProducao, "Modelo", "MECAF 402", ArquivoINI)), _
                False) Then
                    MontaMsgBox("Erro ao carregar o caracter de corte!", 3, Config.paf_nome)
                    Exit Function
                End If
                CaracterCorte = Retorno1
                LinhasAvanco += "998" & CaracterCorte & PulaLinhaImpressao
            End If

            ' The trailing block is always the 997 line with the INI advance count (default 8),
            ' then the 998 cut line when enabled, then 999, written exactly as these literals.
            LinhasAvanco = LinhasAvanco & "999"

            ImpressoraMaquina = Config.ConsultaNomePC

            NOMECOMP = Config.LeDadoArquivoIni("IMPRESSORA " & PontoProducao, "Maquina", Config.ConsultaNomePC, ArquivoINI)
            ' Centr is derived from this machine's name and appended to it to form the spool file
            ' name, e.g. machine BAR with Centr 1 writes BAR1.txt.
            Centr = ControleImpressaoRetornaNumero(ImpressoraMaquina)


            ' In the ECF branch no file is written: the full ticket goes to TextoImpressaoPadrao
            ' and the expanded body to TextoCaixaECF for later use.
            If VerificaImprimirECF(False) Then
                TextoImpressaoPadrao = DadoCabecalho & textoImpressao & LinhasAvanco

                ConfiguracaoMrCHEF(False, False)


                TextoCaixaECF = ExpandidoECF(Config.Config_Perifericos_Modelo_ECF, textoImpressao, _
                Expandido, Normal, ArquivoINI, Config.TerminalNumero)

            Else

                ' The INI machine name is trimmed and upper-cased before comparing it with this
                ' PC's name; if they are equal the file goes to the local spool folder, otherwise
                ' to the Spool share on the named machine.
                If (Trim(UCase(NOMECOMP)) = Config.ConsultaNomePC) Then
                    'impressao local
                    CaminhoPath = "C:\Ms\Spool\" & ImpressoraMaquina & Centr & ".txt"

                Else
                    'impressao remota
                    CaminhoPath = "\\" & NOMECOMP & "\Spool\" & ImpressoraMaquina & Centr & ".txt"
                End If

                ' If ValidaImpressao returns False, nothing is written but the method still
                ' reaches retorno = True.
                If ValidaImpressao(True) Then
                    If Util.FileIO.GravaArquivoTexto(CaminhoPath, DadoCabecalho & textoImpressao & LinhasAvanco) Then
                        ' After a successful spool write, the ECF buffer is cleared so its stale
                        ' content is not printed as well.
                        CancelaTxtECF()
                    Else
                        MsgBox("Erro ao tentar imprimir no computador: " & NOMECOMP & Chr(13) & MENSAGEM_ERRO, _
                        MsgBoxStyle.Critical, Config.paf_nome)
                        Exit Function
                    End If
                End If
            End If

            retorno = True
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try

        Return retorno

    End Function

    Public Sub CancelaTxtPadrao()
        Try
            ' Resets the shared standard print buffer to VazioTxt; any exception is swallowed, so
            ' callers never see a failure from this reset.
            TextoImpressaoPadrao = VazioTxt
        Catch ex As Exception

        End Try
    End Sub

    Public Sub CancelaTxtECF()
        Try
            TextoCaixaECF = VazioTxt
        Catch ex As Exception

        End Try
    End Sub

    Public Function GiroMesaInsert(ByVal strConn As String, ByVal Loja As String, ByVal DataCaixa As String, ByVal Periodo As String, _
        ByVal Caixa As String, ByVal Mesa As String, ByVal Cupom As String, ByVal Faturamento As String, ByVal TemWEB As Boolean, _
        ByVal Gravar_em_Moviment As Boolean, ByVal guidVendaGravar As String) As Boolean
        Dim Insert As String
        Dim myret As Boolean = False


        Try
            ' Nine values go in a fixed order: store, cash date, period, register, table, receipt,
            ' revenue, the Gravar_em_Moviment flag and the sale GUID; the date uses
            ' Formata_Data_Dados_ST and the GUID crtTextoNullo, unlike the numeric fields.
            Insert = "Execute Giro_Mesas_Inserir "
            Insert = Insert & Formata_Numerico_Dados(Loja)
            Insert = Insert & "," & Formata_Data_Dados_ST(DataCaixa)
            Insert = Insert & "," & Formata_Numerico_Dados(Periodo)
            Insert = Insert & "," & Formata_Numerico_Dados(Caixa)
            Insert = Insert & "," & Formata_Numerico_Dados(Mesa)
            Insert = Insert & "," & Formata_Numerico_Dados(Cupom)
            Insert = Insert & "," & Formata_Numerico_Dados(Faturamento)
            Insert = Insert & "," & Formata_Booelano_Dados(Gravar_em_Moviment)
            Insert = Insert & "," & crtTextoNullo(guidVendaGravar)

            ' As in the other insert helpers, a failed execution returns False without the Catch
            ' reporters, and only exceptions are logged through MontaMsgErro and MontaInsertErro.
            If Not InserirAtualizaRegistro(strConn, Insert, TemWEB) Then Return False


            myret = True


        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
        Return myret
    End Function

End Class
End Namespace
