' Computes the running bill for a table or card number from its [Movimentação] rows and leaves the
' results in module-level fields that callers read after PropertyCalculaNumero returns.
' PropertyCalculaNumero first resets those fields and builds the subtotal through a data reader.
' For "Mesa" and "Cartão" with service charging on, it then builds a service base from a DataSet,
' adjusts that base against the card consumption minimums and multiplies it by the configured
' service value. Last, it fetches the discount through a stored procedure. The small helpers turn
' blank or Nothing text into zero or False and cut prices to a fixed number of decimals, and the
' totals are kept as text that each step reads back with CDec.
Imports ClassesMisterChefNet
Imports ClassesMisterChefNet.Configuracoes
Imports ClassesMisterChefNet.BancoDados.Util
Imports System.Data.SqlClient
Imports Funcoes_ADM
Imports Util.Conversoes

Module ConsumacaoServico
    '<<<<<<<<<<<<<<<<<<<<< TOTAL FUNÇÃO >>>>>>>>>>>>>>>>>>>>>>>>>>>
    Public ArmazenaSubtotalFuncao As String
    Public ArmazenaServicoFuncao As String
    Public ArmazenaDescontoFuncao As String

    ''' <summary>
    ''' These split the card service base: items whose [Cobrar Consumação] is False go to the first
    ''' field and True items go to the second. Both are reset at the start of every
    ''' PropertyCalculaNumero call and are only filled in card mode with consumption charging on.
    ''' </summary>
    Public totalServicoSemConsumacao As Decimal = 0
    Public totalServicoComConsumacao As Decimal = 0

    ''' <summary>
    ''' Sets the three totals to the text "0" so that the CDec reads in PropertyCalculaNumero start
    ''' from zero. It must run before the subtotal loop, or the totals from the previous call would
    ''' be added to.
    ''' </summary>
    Private Sub ZeraTotalFuncao()
        Try
            ArmazenaSubtotalFuncao = 0
            ArmazenaServicoFuncao = 0
            ArmazenaDescontoFuncao = 0
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Returns 0 for Nothing, empty or whitespace text and sends any other text through CDec. If
    ''' that conversion throws, the error is logged and the function falls through with its default
    ''' result of 0. In VB a String compared with Nothing is also equal to the empty string, so the
    ''' first test already covers "".
    ''' </summary>
    Public Function C_decCampo(ByVal Campo As String) As Decimal
        Try
            If Campo = Nothing Then
                C_decCampo = 0
                Exit Function
            Else
                If Trim(Campo) = "" Then
                    C_decCampo = 0
                    Exit Function
                End If
            End If
            C_decCampo = CDec(Campo)
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Nothing, "Parametro = " & Campo, True)
        End Try
    End Function
    ''' <summary>
    ''' Follows the same rules as C_decCampo but returns a Double through CDbl.
    ''' PropertyCalculaNumero uses it to compare the ID_FRACAO values taken from rows with the
    ''' IdFracao counter.
    ''' </summary>
    Public Function C_dblCampo(ByVal Campo As String) As Double
        Try
            If Campo = Nothing Then
                C_dblCampo = 0
                Exit Function
            Else
                If Trim(Campo) = "" Then
                    C_dblCampo = 0
                    Exit Function
                End If
            End If
            C_dblCampo = CDbl(Campo)
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Nothing, "Parametro = " & Campo, True)
        End Try
    End Function

    ''' <summary>
    ''' Blank or Nothing gives False; any other text goes through CBool, which accepts "True",
    ''' "False" and numeric text such as "0" or "1". Text that CBool cannot convert is reported
    ''' through the two error helpers, and the result stays False.
    ''' </summary>
    Public Function CBoolMister(ByVal Texto As String) As Boolean
        Try
            If Texto = Nothing Then
                CBoolMister = False
                Exit Function
            Else
                If Texto.Trim() = "" Then
                    CBoolMister = False
                Else
                    CBoolMister = CBool(Texto)
                End If
            End If
        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Formats the value with 11 decimals and then cuts (11 - Decimais) characters off the end, so
    ''' extra digits are truncated rather than rounded. Example with a comma decimal separator: 2 ×
    ''' 7,499 = 14,998 gives "14,99800000000", and removing 9 characters leaves "14,99". Empty text
    ''' returns "0,00" whatever Decimais is.
    ''' </summary>
    Public Function FormataPreco(ByVal Preco As String, ByVal Decimais As Integer) As String
        Try
            If Preco <> "" Then
                FormataPreco = FormatNumber(Preco, 11)
                FormataPreco = Mid(FormataPreco, 1, FormataPreco.Length - (11 - Decimais))
            Else
                FormataPreco = "0,00"
            End If
        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' The two-decimal overload is used by the subtotal and service item lines in
    ''' PropertyCalculaNumero, which pass Decimal products that are converted to text implicitly.
    ''' </summary>
    Public Function FormataPreco(ByVal Preco As String) As String
        Return FormataPreco(Preco, 2)
    End Function
    ''' <summary>
    ''' Turns display text into SQL numeric text: thousands dots are dropped and the decimal comma
    ''' becomes a dot, so "1.234,56" becomes "1234.56". Blank or Nothing gives "0". It is used to
    ''' put Mesa into the Vendas_Calcula_Desconto call.
    ''' </summary>
    Public Function Formata_Numerico_Dados(ByVal Texto As String) As String
        Try
            If Texto = Nothing Then
                Formata_Numerico_Dados = "0"
                Exit Function
            Else
                If Texto.Trim = "" Then
                    Formata_Numerico_Dados = "0"
                    Exit Function
                End If
            End If
            ' Dots must be removed before commas become dots, otherwise the new decimal point
            ' would be stripped as well.
            Texto = Replace(Texto, ".", "")
            Texto = Replace(Texto, ",", ".")
            Formata_Numerico_Dados = Texto
        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Recalculates the subtotal, service and discount for one Mesa value and stores them in
    ''' ArmazenaSubtotalFuncao, ArmazenaServicoFuncao and ArmazenaDescontoFuncao. OperacaoFRM
    ''' selects the stages: "Mesa" and "Cartão" get the service stage (when enabled) and the
    ''' discount stage, "Entrega" gets only the discount, and any other value gets only the
    ''' subtotal. descontoCombo is taken off the card consumption total and written to [Contas
    ''' Fechadas] when the account is already closed.
    ''' </summary>
    Public Function PropertyCalculaNumero( _
    ByVal Mesa As String, _
    ByVal OperacaoFRM As String, ByVal descontoCombo As Decimal) As Boolean
        Dim Con As SqlClient.SqlConnection
        Dim Contador As Integer = 0
        Dim Conexao As String
        Dim ArmazenaValorTotal As Decimal
        Dim descontoComboSetor As Decimal
        ' Because the result starts as False, each early Exit Function returns False, including
        ' the non-numeric Mesa exit and a failed discount lookup.
        PropertyCalculaNumero = False
        totalServicoSemConsumacao = 0
        totalServicoComConsumacao = 0
        descontoComboSetor = 0
        ' An offline terminal reads from the local database. The closed-account check and the
        ' [Contas Fechadas] update in the discount stage always use Config.ConexaoDados instead.
        If ComCLS.TerminalOffLine = True Then
            Conexao = Config.ConexaoDadosLocal
        Else
            Conexao = Config.ConexaoDados
        End If
        Try
            ZeraTotalFuncao()
            Dim RateiaBalcao As Boolean = False
            ' When this setting is on, fractions of one whole item are charged once at a single
            ' highest price instead of each at its own quantity times price.
            Dim Cobrar_Fracoes_Pelo_Preco_Maior As Boolean = Config.Config_Vendas_Cobrar_Fracoes_Pelo_Preco_Maior
            '------------------  SEMPRE CALCULAR O SUBTOTAL ----------------------
            Dim InteiroAtual As String = 0
            ' InteiroAtual and IdFracao identify the whole item currently being grouped. Val_0_5
            ' holds the price pending for that item until the next group starts or the loop ends.
            Dim IdFracao As Integer = 0
            Dim Val_0_5 As Double = 0
            Dim RetiradaBalcao As Boolean = False

            ' Mesa is concatenated straight into the SQL text below, so a blank or non-numeric
            ' value leaves the function with False and all totals at zero.
            If Trim(Mesa) <> "" AndAlso IsNumeric(Mesa) Then
                '--------  Calcula Dados -------------------
                Try
                    'TOTAL POR FUNÇÃO
                    Con = New SqlClient.SqlConnection(Conexao)
                    Dim Consulta As String = "SELECT Quantidade, Preço, [Contador Inteiros], " & _
                        "[1/3], [Retirada Balcão], [Código Produto], ISNULL([ID_FRACAO], 0) AS [ID_FRACAO],[Valor Desconto], [Adicional]"
                    ' The [descontoSocioTorcedor] column is selected only when
                    ' VerificarSocioTorcedor is true, and the row loop reads it under the same
                    ' test. Both checks must stay in step, or the read fails on a missing column.
                    If ComCLS.VerificarSocioTorcedor() Then
                        Consulta &= ", [descontoSocioTorcedor] "
                    End If
                    Consulta &= " FROM [Movimentação] WHERE Mesa = " & Mesa & " ORDER BY [Contador Inteiros]"
                    Dim Comando As New SqlCommand(Consulta, Con)
                    Con.Open()
                    Dim Dr As SqlDataReader = Comando.ExecuteReader()
                    Dim descontoSocioTorcedor As Decimal = 0
                    While Dr.Read
                        If IsDBNull(Dr.Item("Retirada Balcão")) = False Then
                            RetiradaBalcao = CBool(Dr.Item("Retirada Balcão"))
                        End If

                        ' descontoSocioTorcedor is declared outside the loop and is overwritten
                        ' per row only in this mode; otherwise it stays 0 for every row.
                        If ComCLS.VerificarSocioTorcedor() Then
                            descontoSocioTorcedor = CDec(Dr.Item("descontoSocioTorcedor"))
                        End If
                        '-------------------- RATEAR DESCONTO DO SETOR ----------------------
                        '------------- VERIFICAR SETOR ----------------
                        If GlobaisSetores.SetorSelecionado IsNot Nothing Then
                            descontoComboSetor = 0
                        End If
                        ' Rows with a null quantity or price are skipped and add nothing to the
                        ' subtotal.
                        If IsDBNull(Dr.Item("Quantidade")) = False And IsDBNull(Dr.Item("Preço")) = False Then
                            If Cobrar_Fracoes_Pelo_Preco_Maior = False Then
                                ' Each plain item adds its truncated two-decimal quantity × price,
                                ' minus the row's [descontoSocioTorcedor], minus quantity × [Valor
                                ' Desconto] only when there is no socio discount. Example:
                                ' quantity 2, price 10, Valor Desconto 1 and no socio discount add
                                ' 20 - 2 = 18. With a socio discount of 3 the row adds 20 - 3 =
                                ' 17, and the unit discount is ignored.
                                ArmazenaSubtotalFuncao = (CDec(ArmazenaSubtotalFuncao) + CDec(FormataPreco(CDec(Dr.Item("Quantidade")) * CDec(Dr.Item("Preço")))) - descontoSocioTorcedor) - (IIf(descontoSocioTorcedor > 0, 0, CDec(Dr.Item("Quantidade")) * CDec(Dr.Item("Valor Desconto"))) + descontoComboSetor)
                            Else
                                ' With fraction pricing on, a row missing [Contador Inteiros] or
                                ' [1/3] is charged as a whole item with the same formula, and so
                                ' is a row whose [1/3] is False.
                                If IsDBNull(Dr.Item("Contador Inteiros")) = True Or IsDBNull(Dr.Item("1/3")) = True Then
                                    ArmazenaSubtotalFuncao = (CDec(ArmazenaSubtotalFuncao) + CDec(FormataPreco(CDec(Dr.Item("Quantidade")) * CDec(Dr.Item("Preço")))) - descontoSocioTorcedor) - (IIf(descontoSocioTorcedor > 0, 0, CDec(Dr.Item("Quantidade")) * CDec(Dr.Item("Valor Desconto"))) + descontoComboSetor)
                                Else
                                    If CBool(Dr.Item("1/3")) = False Then
                                        ArmazenaSubtotalFuncao = (CDec(ArmazenaSubtotalFuncao) + CDec(FormataPreco(CDec(Dr.Item("Quantidade")) * CDec(Dr.Item("Preço")))) - descontoSocioTorcedor) - (IIf(descontoSocioTorcedor > 0, 0, CDec(Dr.Item("Quantidade")) * CDec(Dr.Item("Valor Desconto"))) + descontoComboSetor)
                                    Else
                                        '-----------  Verifica se o ID - FRACAO É diferente ---------------
                                        If CDec(Dr.Item("Contador Inteiros")) <> CDec(InteiroAtual) And _
                                           C_dblCampo(IdFracao) <> C_dblCampo(Dr.Item("ID_FRACAO")) Then
                                            ' A new group starts when both [Contador Inteiros] and
                                            ' ID_FRACAO differ from the current group. The pending
                                            ' price of the previous group is added, with the
                                            ' discount terms taken from this new row. On the first
                                            ' fraction row Val_0_5 is still 0, so only the new
                                            ' row's discounts are subtracted.
                                            ArmazenaSubtotalFuncao = (CDbl(CDec(ArmazenaSubtotalFuncao)) + Val_0_5 - descontoSocioTorcedor) - (IIf(descontoSocioTorcedor > 0, 0, CDec(Dr.Item("Quantidade")) * CDec(Dr.Item("Valor Desconto"))) + descontoComboSetor)
                                            ' The opening row's price is stored gross, without its
                                            ' own discounts, unlike a replacement in the branch
                                            ' below.
                                            Val_0_5 = CDbl(CDec(Dr.Item("Preço")))
                                        ElseIf CDbl(CDec(Dr.Item("Preço"))) > Val_0_5 Then
                                            ' A row of the same group (either key matches)
                                            ' replaces the pending value only when its price is
                                            ' higher, and the stored value is then net of this
                                            ' row's discounts; a cheaper row adds nothing.
                                            ' Example: rows (Contador 5, ID_FRACAO 7, price 40)
                                            ' then (5, 7, 50) leave 50 pending, so the whole item
                                            ' is charged once at 50.
                                            Val_0_5 = CDec(Dr.Item("Preço")) - descontoSocioTorcedor - (IIf(descontoSocioTorcedor > 0, 0, CDec(Dr.Item("Quantidade")) * CDec(Dr.Item("Valor Desconto"))) + descontoComboSetor)
                                        End If
                                    End If

                                    ' The group keys advance for every row that reaches this
                                    ' point, including whole items whose [1/3] is False. A whole
                                    ' item placed between fraction rows therefore changes
                                    ' InteiroAtual.
                                    InteiroAtual = Dr.Item("Contador Inteiros")
                                    ' Rows flagged [Adicional] leave IdFracao at the ID_FRACAO of
                                    ' the last row without that flag, so the next row is still
                                    ' compared against that fraction group.
                                    If IsDBNull(Dr.Item("Adicional")) OrElse Not CBool(Dr.Item("Adicional")) Then
                                        IdFracao = CDbl(C_dblCampo(Dr.Item("ID_FRACAO")))
                                    End If
                                End If
                            End If
                        End If
                    End While
                    Dr.Close()
                    'Se o Adicional for diferente do Item + Maior vai para o Subtotal 
                    'sem ter todas as frações do adicional
                    ArmazenaSubtotalFuncao = CDec(ArmazenaSubtotalFuncao) + Val_0_5


                Catch ex As Exception
                    ' Subtotal errors are shown and the function returns False, skipping the
                    ' service and discount steps.
                    MsgBox(ex.Message, , Nothing)
                    Exit Function
                Finally
                    ' Finally closes the connection on the normal path and also on the Exit
                    ' Function inside the Catch.
                    Con.Close()
                End Try
            Else
                Exit Function
            End If

            '------------------- CALCULA SERVIÇO -------------------------
            Dim HabilitaServico As Boolean = Config.Config_Vendas_Cobrar_Servico
            ' The fraction keys are reset so that the service loop groups its rows from scratch.
            InteiroAtual = 0
            IdFracao = 0
            ArmazenaValorTotal = 0
            ' When this test fails, for example for "Entrega" or with service charging off,
            ' ArmazenaServicoFuncao stays "0".
            If (OperacaoFRM = "Mesa" Or OperacaoFRM = "Cartão") And HabilitaServico Then
                Try
                    '---- TOTAL POR FUNÇÃO ----------
                    Dim homem As Boolean = False
                    ' The service base reads only rows with [Cobrar Serviço] = 1, and within each
                    ' [Contador Inteiros] the fraction rows ([1/3] true) come first.
                    Dim Consulta2 As String = "SELECT Quantidade, Preço, [Contador Inteiros], " & _
                    "[1/3], [Cobrar Consumação], [descontoSocioTorcedor], ISNULL([ID_FRACAO], 0) AS [ID_FRACAO], [Valor Desconto], [Adicional] FROM [Movimentação] " & _
                    "WHERE Mesa = " & Mesa & " AND [Cobrar Serviço] = 1 ORDER BY [Contador Inteiros], ISNULL([1/3], 0) DESC"
                    ' In card mode with consumption charging, the rows are joined to [Cartoes
                    ' Gerados] on the card number, so only rows whose Mesa matches a generated
                    ' card are returned.
                    If OperacaoFRM = "Cartão" And Config.Config_Cartao_Cobrar_Consumacao Then

                        Consulta2 = ""
                        Consulta2 &= " SELECT A.[Quantidade], A.[Preço], A.[Contador Inteiros], A.[1/3], B.[Homem], A.[Cobrar Consumação]" & _
                            ", A.[descontoSocioTorcedor], A.[Código Produto], A.[Cobrar Serviço], ISNULL(A.[ID_FRACAO], 0) AS [ID_FRACAO], A.[Valor Desconto], ISNULL(A.[Adicional], 0) AS [Adicional] "
                        Consulta2 &= " FROM   [Movimentação] A INNER JOIN [Cartoes Gerados] B ON A.[Mesa] = B.[Cartão] "
                        Consulta2 &= " WHERE  A.[Mesa] = " & Mesa
                        Consulta2 &= "   AND  A.[Cobrar Serviço] = 1 "
                        Consulta2 &= " ORDER BY A.[Contador Inteiros], ISNULL(A.[1/3], 0) DESC"

                    End If
                    Dim TBL_TOTAL_SERVICO As New DataSet

                    ' Loading the rows into a DataSet lets the fraction branch run
                    ' DataTable.Compute over all returned rows.
                    TBL_TOTAL_SERVICO = ComCLS.RetornaDataSet(Conexao, Consulta2, False, True)
                    Dim descontoSocioTorcedor As Decimal = 0
                    Dim InteiroAux As Integer = 0
                    Dim ArmazenaCodigoReferencia As String = ""
                    Dim PrecoMaiorFracao As Decimal = 0
                    For Contador = 0 To TBL_TOTAL_SERVICO.Tables(0).Rows.Count - 1

                        If ComCLS.VerificarSocioTorcedor() Then
                            descontoSocioTorcedor = CDec(TBL_TOTAL_SERVICO.Tables(0).Rows(Contador).Item("descontoSocioTorcedor"))
                        End If
                        '-------------------- RATEAR DESCONTO DO SETOR ----------------------
                        '------------- VERIFICAR SETOR ----------------
                        If GlobaisSetores.SetorSelecionado IsNot Nothing Then
                            descontoComboSetor = 0
                        End If

                        If Contador = 0 And OperacaoFRM = "Cartão" And Config.Config_Cartao_Cobrar_Consumacao Then
                            homem = TBL_TOTAL_SERVICO.Tables(0).Rows(Contador).Item("Homem")
                        End If

                        ' As in the subtotal, rows with a null quantity or price are skipped.
                        If IsDBNull(TBL_TOTAL_SERVICO.Tables(0).Rows(Contador).Item("Quantidade")) = False And IsDBNull(TBL_TOTAL_SERVICO.Tables(0).Rows(Contador).Item("Preço")) = False Then

                            If Cobrar_Fracoes_Pelo_Preco_Maior = False Then

                                ' Plain items add to the service base with the same formula the
                                ' subtotal uses.
                                ArmazenaServicoFuncao = CDec(ArmazenaServicoFuncao) + (CDec(FormataPreco(CDec(TBL_TOTAL_SERVICO.Tables(0).Rows(Contador).Item("Quantidade")) * CDec(TBL_TOTAL_SERVICO.Tables(0).Rows(Contador).Item("Preço")))) - descontoSocioTorcedor) - (IIf(descontoSocioTorcedor > 0, 0, CDec(TBL_TOTAL_SERVICO.Tables(0).Rows(Contador).Item("Quantidade")) * CDec(TBL_TOTAL_SERVICO.Tables(0).Rows(Contador).Item("Valor Desconto"))) + descontoComboSetor)

                                ' In card mode with consumption charging, each row is also split
                                ' by [Cobrar Consumação]: False adds to totalServicoSemConsumacao
                                ' and True adds to totalServicoComConsumacao. A row with a null
                                ' flag counts only in the service base.
                                If IsDBNull(TBL_TOTAL_SERVICO.Tables(0).Rows(Contador).Item("Cobrar Consumação")) = False And OperacaoFRM = "Cartão" And Config.Config_Cartao_Cobrar_Consumacao And HabilitaServico Then
                                    If TBL_TOTAL_SERVICO.Tables(0).Rows(Contador).Item("Cobrar Consumação") = False Then

                                        totalServicoSemConsumacao = CDec(totalServicoSemConsumacao) + (CDec(FormataPreco(CDec(TBL_TOTAL_SERVICO.Tables(0).Rows(Contador).Item("Quantidade")) * CDec(TBL_TOTAL_SERVICO.Tables(0).Rows(Contador).Item("Preço")))) - descontoSocioTorcedor) - (IIf(descontoSocioTorcedor > 0, 0, CDec(TBL_TOTAL_SERVICO.Tables(0).Rows(Contador).Item("Quantidade")) * CDec(TBL_TOTAL_SERVICO.Tables(0).Rows(Contador).Item("Valor Desconto"))) + descontoComboSetor)
                                    Else

                                        totalServicoComConsumacao = totalServicoComConsumacao + ((CDec(FormataPreco(CDec(TBL_TOTAL_SERVICO.Tables(0).Rows(Contador).Item("Quantidade")) * CDec(TBL_TOTAL_SERVICO.Tables(0).Rows(Contador).Item("Preço")))) - descontoSocioTorcedor) - (IIf(descontoSocioTorcedor > 0, 0, CDec(TBL_TOTAL_SERVICO.Tables(0).Rows(Contador).Item("Quantidade")) * CDec(TBL_TOTAL_SERVICO.Tables(0).Rows(Contador).Item("Valor Desconto"))) + descontoComboSetor))

                                    End If
                                End If
                            Else
                                If IsDBNull(TBL_TOTAL_SERVICO.Tables(0).Rows(Contador).Item("Contador Inteiros")) = True Or IsDBNull(TBL_TOTAL_SERVICO.Tables(0).Rows(Contador).Item("1/3")) = True Then

                                    ArmazenaServicoFuncao = CDec(ArmazenaServicoFuncao) + (CDec(FormataPreco(CDec(TBL_TOTAL_SERVICO.Tables(0).Rows(Contador).Item("Quantidade")) * CDec(TBL_TOTAL_SERVICO.Tables(0).Rows(Contador).Item("Preço")))) - descontoSocioTorcedor) - (IIf(descontoSocioTorcedor > 0, 0, CDec(TBL_TOTAL_SERVICO.Tables(0).Rows(Contador).Item("Quantidade")) * CDec(TBL_TOTAL_SERVICO.Tables(0).Rows(Contador).Item("Valor Desconto"))) + descontoComboSetor)

                                    If IsDBNull(TBL_TOTAL_SERVICO.Tables(0).Rows(Contador).Item("Cobrar Consumação")) = False And OperacaoFRM = "Cartão" And Config.Config_Cartao_Cobrar_Consumacao And HabilitaServico Then
                                        If TBL_TOTAL_SERVICO.Tables(0).Rows(Contador).Item("Cobrar Consumação") = False Then

                                            totalServicoSemConsumacao = CDec(totalServicoSemConsumacao) + (CDec(FormataPreco(CDec(TBL_TOTAL_SERVICO.Tables(0).Rows(Contador).Item("Quantidade")) * CDec(TBL_TOTAL_SERVICO.Tables(0).Rows(Contador).Item("Preço")))) - descontoSocioTorcedor) - (IIf(descontoSocioTorcedor > 0, 0, CDec(TBL_TOTAL_SERVICO.Tables(0).Rows(Contador).Item("Quantidade")) * CDec(TBL_TOTAL_SERVICO.Tables(0).Rows(Contador).Item("Valor Desconto"))) + descontoComboSetor)
                                        Else

                                            totalServicoComConsumacao = totalServicoComConsumacao + ((CDec(FormataPreco(CDec(TBL_TOTAL_SERVICO.Tables(0).Rows(Contador).Item("Quantidade")) * CDec(TBL_TOTAL_SERVICO.Tables(0).Rows(Contador).Item("Preço")))) - descontoSocioTorcedor) - (IIf(descontoSocioTorcedor > 0, 0, CDec(TBL_TOTAL_SERVICO.Tables(0).Rows(Contador).Item("Quantidade")) * CDec(TBL_TOTAL_SERVICO.Tables(0).Rows(Contador).Item("Valor Desconto"))) + descontoComboSetor))

                                        End If
                                    End If

                                Else

                                    If CBool(TBL_TOTAL_SERVICO.Tables(0).Rows(Contador).Item("1/3")) = False Then

                                        ArmazenaServicoFuncao = CDec(ArmazenaServicoFuncao) + (CDec(FormataPreco(CDec(TBL_TOTAL_SERVICO.Tables(0).Rows(Contador).Item("Quantidade")) * CDec(TBL_TOTAL_SERVICO.Tables(0).Rows(Contador).Item("Preço")))) - descontoSocioTorcedor) - (IIf(descontoSocioTorcedor > 0, 0, CDec(TBL_TOTAL_SERVICO.Tables(0).Rows(Contador).Item("Quantidade")) * CDec(TBL_TOTAL_SERVICO.Tables(0).Rows(Contador).Item("Valor Desconto"))) + descontoComboSetor)

                                        If IsDBNull(TBL_TOTAL_SERVICO.Tables(0).Rows(Contador).Item("Cobrar Consumação")) = False And OperacaoFRM = "Cartão" And Config.Config_Cartao_Cobrar_Consumacao And HabilitaServico Then
                                            If TBL_TOTAL_SERVICO.Tables(0).Rows(Contador).Item("Cobrar Consumação") = False Then

                                                totalServicoSemConsumacao = CDec(totalServicoSemConsumacao) + (CDec(FormataPreco(CDec(TBL_TOTAL_SERVICO.Tables(0).Rows(Contador).Item("Quantidade")) * CDec(TBL_TOTAL_SERVICO.Tables(0).Rows(Contador).Item("Preço")))) - descontoSocioTorcedor) - (IIf(descontoSocioTorcedor > 0, 0, CDec(TBL_TOTAL_SERVICO.Tables(0).Rows(Contador).Item("Quantidade")) * CDec(TBL_TOTAL_SERVICO.Tables(0).Rows(Contador).Item("Valor Desconto"))) + descontoComboSetor)
                                            Else

                                                totalServicoComConsumacao = totalServicoComConsumacao + ((CDec(FormataPreco(CDec(TBL_TOTAL_SERVICO.Tables(0).Rows(Contador).Item("Quantidade")) * CDec(TBL_TOTAL_SERVICO.Tables(0).Rows(Contador).Item("Preço")))) - descontoSocioTorcedor) - (IIf(descontoSocioTorcedor > 0, 0, CDec(TBL_TOTAL_SERVICO.Tables(0).Rows(Contador).Item("Quantidade")) * CDec(TBL_TOTAL_SERVICO.Tables(0).Rows(Contador).Item("Valor Desconto"))) + descontoComboSetor))

                                            End If
                                        End If
                                    Else

                                        '-----------  Verifica se o ID - FRACAO É diferente ---------------
                                        If CDec(TBL_TOTAL_SERVICO.Tables(0).Rows(Contador).Item("Contador Inteiros")) <> CDec(InteiroAtual) And _
                                            C_dblCampo(TBL_TOTAL_SERVICO.Tables(0).Rows(Contador).Item("ID_FRACAO")) <> C_dblCampo(IdFracao) Then

                                            ' When a new group starts, it is charged once at
                                            ' MAX(Preço) over every returned row with the same
                                            ' ID_FRACAO, not at the running maximum the subtotal
                                            ' uses. For example, halves priced 40 and 50 under
                                            ' ID_FRACAO 7 add 50 once. The discount terms again
                                            ' come from the opening row.
                                            InteiroAux = TBL_TOTAL_SERVICO.Tables(0).Rows(Contador).Item("Contador Inteiros")
                                            ArmazenaCodigoReferencia = "[ID_FRACAO] = " & TBL_TOTAL_SERVICO.Tables(0).Rows(Contador).Item("ID_FRACAO").ToString & ""
                                            PrecoMaiorFracao = CDec(TBL_TOTAL_SERVICO.Tables(0).Compute("MAX(Preço)", ArmazenaCodigoReferencia))

                                            ArmazenaServicoFuncao = CDec(ArmazenaServicoFuncao) + (PrecoMaiorFracao - descontoSocioTorcedor) - (IIf(descontoSocioTorcedor > 0, 0, CDec(TBL_TOTAL_SERVICO.Tables(0).Rows(Contador).Item("Quantidade")) * CDec(TBL_TOTAL_SERVICO.Tables(0).Rows(Contador).Item("Valor Desconto"))) + descontoComboSetor)

                                        End If
                                        ' Unlike the service base, the consumption split adds
                                        ' every fraction row at its own untruncated quantity ×
                                        ' price, so the 40 and 50 halves above add 90 to the split
                                        ' total.
                                        If IsDBNull(TBL_TOTAL_SERVICO.Tables(0).Rows(Contador).Item("Cobrar Consumação")) = False And OperacaoFRM = "Cartão" And Config.Config_Cartao_Cobrar_Consumacao And HabilitaServico Then
                                            If TBL_TOTAL_SERVICO.Tables(0).Rows(Contador).Item("Cobrar Consumação") = False Then
                                                totalServicoSemConsumacao = CDec(totalServicoSemConsumacao) + (CDec(TBL_TOTAL_SERVICO.Tables(0).Rows(Contador).Item("Quantidade")) * CDec(TBL_TOTAL_SERVICO.Tables(0).Rows(Contador).Item("Preço")) - descontoSocioTorcedor) - (IIf(descontoSocioTorcedor > 0, 0, CDec(TBL_TOTAL_SERVICO.Tables(0).Rows(Contador).Item("Quantidade")) * CDec(TBL_TOTAL_SERVICO.Tables(0).Rows(Contador).Item("Valor Desconto"))) + descontoComboSetor)
                                            Else

                                                totalServicoComConsumacao = totalServicoComConsumacao + ((CDec(TBL_TOTAL_SERVICO.Tables(0).Rows(Contador).Item("Quantidade")) * CDec(TBL_TOTAL_SERVICO.Tables(0).Rows(Contador).Item("Preço")) - descontoSocioTorcedor) - (IIf(descontoSocioTorcedor > 0, 0, CDec(TBL_TOTAL_SERVICO.Tables(0).Rows(Contador).Item("Quantidade")) * CDec(TBL_TOTAL_SERVICO.Tables(0).Rows(Contador).Item("Valor Desconto"))) + descontoComboSetor))

                                            End If
                                        End If

                                    End If

                                    ' As in the subtotal, the keys advance on each row here, and
                                    ' [Adicional] rows keep the previous ID_FRACAO.
                                    InteiroAtual = TBL_TOTAL_SERVICO.Tables(0).Rows(Contador).Item("Contador Inteiros")
                                    If IsDBNull(TBL_TOTAL_SERVICO.Tables(0).Rows(Contador).Item("Adicional")) OrElse Not CBool(TBL_TOTAL_SERVICO.Tables(0).Rows(Contador).Item("Adicional")) Then
                                        IdFracao = CDbl(C_dblCampo(TBL_TOTAL_SERVICO.Tables(0).Rows(Contador).Item("ID_FRACAO")))
                                    End If

                                End If
                            End If
                        End If
                    Next

                    TBL_TOTAL_SERVICO.Dispose()

                    ArmazenaValorTotal = 0
                    ' The consumption minimum is summed over the cards listed in [Mesa Original]
                    ' for this Mesa: [Valor Consumação Homem] is used when [Homem] is true,
                    ' otherwise [Valor Consumação Mulher]. Example: two cards with minimums 30 and
                    ' 20 give ArmazenaValorTotal 50.
                    If OperacaoFRM = "Cartão" And Config.Config_Cartao_Cobrar_Consumacao Then

                        Dim ExecutaQuery As String = ""

                        ExecutaQuery = "SELECT  [Homem], [Valor Consumação Homem], [Valor Consumação Mulher] FROM [Cartoes Gerados] C " & _
                        "WHERE C.[Cartão] in (select [Mesa Original] from [movimentação] x where x.Mesa= " & Mesa & ")"

                        Dim tbl_CartaoResultadoM As DataTable = ComCLS.GetDataTable(Conexao, ExecutaQuery, True)
                        For ContadorCartao As Integer = 0 To tbl_CartaoResultadoM.Rows.Count - 1

                            If tbl_CartaoResultadoM.Rows(ContadorCartao).Item("Homem") Then
                                ArmazenaValorTotal = ArmazenaValorTotal + CDec(tbl_CartaoResultadoM.Rows(ContadorCartao).Item("Valor Consumação Homem"))
                            Else
                                ArmazenaValorTotal = ArmazenaValorTotal + CDec(tbl_CartaoResultadoM.Rows(ContadorCartao).Item("Valor Consumação Mulher"))
                            End If

                        Next
                    End If

                    ' These rules run only when a minimum exists and the service base is positive,
                    ' and descontoCombo is first taken off the consumption total. Each rule
                    ' changes the base only while totalServicoComConsumacao is below the minimum;
                    ' otherwise the accumulated base is kept.
                    If OperacaoFRM = "Cartão" And Config.Config_Cartao_Cobrar_Consumacao And ArmazenaValorTotal > 0 And CDec(ArmazenaServicoFuncao) > 0 Then

                        'PESSOAL vamos aplicar a seguinte lógica
                        'Sempre irei separar mas itens que não possuem cobrar consumação e armazenar em uma nova varavel

                        totalServicoComConsumacao = totalServicoComConsumacao - descontoCombo

                        ' The four branches cover every combination of the two settings. Example
                        ' with minimum 50, a consumption total of 30 after descontoCombo and a
                        ' non-consumption total of 10: the branches give bases of 10, 60, 40 and
                        ' 60 in order. With no non-consumption items they give 0, 50, 30 and 50.
                        If Config.Config_Cartao_Nao_Cobrar_Servico_Abaixo_Da_Consumacao = True And _
                            Config.Config_Cartao_Cobrar_Servico_Sobre_Consumacao_Minima = False Then

                            If totalServicoComConsumacao < ArmazenaValorTotal And totalServicoSemConsumacao = 0 Then
                                ArmazenaServicoFuncao = 0
                            ElseIf totalServicoComConsumacao < ArmazenaValorTotal And totalServicoSemConsumacao > 0 Then
                                ArmazenaServicoFuncao = totalServicoSemConsumacao
                            End If


                        ElseIf Config.Config_Cartao_Nao_Cobrar_Servico_Abaixo_Da_Consumacao = False And _
                                Config.Config_Cartao_Cobrar_Servico_Sobre_Consumacao_Minima = True Then

                            If totalServicoComConsumacao < ArmazenaValorTotal And totalServicoSemConsumacao = 0 Then
                                ArmazenaServicoFuncao = ArmazenaValorTotal
                            ElseIf totalServicoComConsumacao < ArmazenaValorTotal And totalServicoSemConsumacao > 0 Then
                                ArmazenaServicoFuncao = totalServicoSemConsumacao + ArmazenaValorTotal

                            End If


                        ElseIf Config.Config_Cartao_Nao_Cobrar_Servico_Abaixo_Da_Consumacao = False And _
                                Config.Config_Cartao_Cobrar_Servico_Sobre_Consumacao_Minima = False Then

                            If totalServicoComConsumacao < ArmazenaValorTotal And totalServicoSemConsumacao = 0 Then
                                ArmazenaServicoFuncao = totalServicoComConsumacao
                            ElseIf totalServicoComConsumacao < ArmazenaValorTotal And totalServicoSemConsumacao > 0 Then
                                ArmazenaServicoFuncao = totalServicoSemConsumacao + totalServicoComConsumacao
                            End If

                        ElseIf Config.Config_Cartao_Nao_Cobrar_Servico_Abaixo_Da_Consumacao = True And _
                               Config.Config_Cartao_Cobrar_Servico_Sobre_Consumacao_Minima = True Then

                            If totalServicoComConsumacao < ArmazenaValorTotal And totalServicoSemConsumacao = 0 Then
                                ArmazenaServicoFuncao = ArmazenaValorTotal
                            ElseIf totalServicoComConsumacao < ArmazenaValorTotal And totalServicoSemConsumacao > 0 Then
                                ArmazenaServicoFuncao = totalServicoSemConsumacao + ArmazenaValorTotal
                            End If

                        End If

                    ElseIf (OperacaoFRM = "Cartão" And Config.Config_Cartao_Cobrar_Consumacao And Config.Config_Cartao_Cobrar_Servico_Sobre_Consumacao_Minima = True) And _
                        Config.Config_Cartao_Nao_Cobrar_Servico_Abaixo_Da_Consumacao = False Then


                        ' This branch is reached when card consumption charging and service over
                        ' the minimum are on, the setting for no service below the minimum is off,
                        ' and the branch above was skipped. The test below also needs a positive
                        ' minimum, so it can only apply when the service base was not positive.
                        Dim ExecutaQuery As String = String.Empty
                        Dim Totalsim As Decimal = 0
                        Dim TotalNao As Decimal = 0
                        ' Sales are summed per [Cobrar Consumação] value as plain quantity ×
                        ' price, without the discounts or the [Cobrar Serviço] filter used above.
                        ExecutaQuery = "SELECT ISNULL(SUM(ISNULL([Quantidade],0) * ISNULL([Preço],0)),0) AS Vendas, [Cobrar Consumação] AS Consumacao FROM [Movimentação] WHERE Mesa = " & Mesa & " GROUP BY [Cobrar Consumação]"
                        Dim tbl_ExecutaTotal As DataTable = ComCLS.GetDataTable(Conexao, ExecutaQuery, True)
                        For ContadorTotal As Integer = 0 To tbl_ExecutaTotal.Rows.Count - 1

                            If tbl_ExecutaTotal.Rows(ContadorTotal).Item("Consumacao") = "1" Then
                                Totalsim = Totalsim + CDec(tbl_ExecutaTotal.Rows(ContadorTotal).Item("Vendas"))

                            Else '-- Sem Valor de Cobrar o que for diferente de um 1 será nulo ainda assim cobra
                                TotalNao = TotalNao + CDec(tbl_ExecutaTotal.Rows(ContadorTotal).Item("Vendas"))
                            End If
                        Next
                        ' Service is charged on the full minimum only when a minimum exists,
                        ' something was sold and the consumption items did not exceed it.
                        If tbl_ExecutaTotal.Rows.Count > 0 AndAlso (Totalsim + TotalNao > 0 And Totalsim <= ArmazenaValorTotal And ArmazenaValorTotal > 0) Then
                            ' Example: with a minimum of 50 and 30 sold on consumption items, the
                            ' base becomes 50; with 60 sold on them, the base stays as
                            ' accumulated.
                            ArmazenaServicoFuncao = ArmazenaValorTotal
                        End If
                    End If

                    ' Whatever base was chosen is multiplied by Config_Vendas_Valor_Servico; for
                    ' example, a factor of 0.1 turns a base of 200 into 20.
                    ArmazenaServicoFuncao = CDec(ArmazenaServicoFuncao) * CDec(Config.Config_Vendas_Valor_Servico)

                Catch ex As Exception
                    ' On error the function returns False without running the discount step.
                    MsgBox(ex.Message, , Nothing)
                    ComCLS.cErro.GravaLogErro(ex, Nothing, "", True)
                    Exit Function
                End Try
            End If


            '---------------------- CALCULO DO DESCONTO ---------------------------
            If (OperacaoFRM = "Mesa" Or OperacaoFRM = "Cartão" Or OperacaoFRM = "Entrega") Then

                'Valor Desconto Combo
                'Caso estaja sendo cobrado combo e a conta já foi fechada é preciso atualizar a
                'tabela contas fechadas com o valor do combo,
                'pois mesmo depois de fechado o usuário pode utilizar o comando combo.
                If ComCLS.ProcuraCampos1("Mesa",
                Config.ConexaoDados,
                "Execute Recebimento_Verifica_Conta_Fechada " & Converters.crtNumero(Mesa), False) Then
                    ' Both values pass through Converters.crtNumero before they are placed into
                    ' the UPDATE text.
                    Dim sqlQuery = String.Format("UPDATE [Contas Fechadas] SET [ValorDescontoCombo] = {0} WHERE [Mesa] = {1}",
                         Converters.crtNumero(descontoCombo),
                         Converters.crtNumero(Mesa))

                    DBUtil.QueryExecuteBD(Config.ConexaoDados,
                    sqlQuery,
                    Config.TemWEB, True, False)
                End If

                ' Only the first two returned values are used: Retorno1 becomes
                ' ArmazenaDescontoFuncao through C_decCampo, so a blank value gives 0, and
                ' Retorno2 becomes RateiaBalcao through CBoolMister.
                If ComCLS.ProcuraCampoBD5(
                    "Valor Desconto",
                    "Sem Serviço",
                    "TaxaEntrega",
                    "ValorDescontoCombo",
                    "",
                    Conexao, "Execute Vendas_Calcula_Desconto " & Formata_Numerico_Dados(Mesa), False) Then
                    ArmazenaDescontoFuncao = C_decCampo(ComCLS.Retorno1)
                    RateiaBalcao = CBoolMister(ComCLS.Retorno2)
                    If ComCLS.Retorno3 <> "" Then
                        'DESCONTOS PERCENTUAIS
                    End If
                Else
                    ' When the procedure returns no row, the whole calculation returns False, even
                    ' though the subtotal and service fields are already filled.
                    PropertyCalculaNumero = False
                    Exit Function
                End If
            End If
            ' True only when the subtotal and service blocks completed without error.
            PropertyCalculaNumero = True
        Catch ex As Exception
            ' Errors the inner blocks do not catch, such as a failing discount lookup or
            ' closed-account update, are shown here, and the result stays False.
            MsgBox(ex.Message)
        End Try
    End Function

End Module
