' Computes the bill for one table or card number and writes the subtotal, service, discount,
' delivery fee and total into controls the caller supplies, setting each one's Text property
' late-bound. The item rows in [Movimentação] are first read through a data reader to build the
' subtotal. A second query, held in a DataSet, builds the service base, and for cards it applies
' the minimum-consumption rules. Stored procedures then supply the discount and may override the
' delivery fee, and the total is derived from the formatted text. Results also stay in
' module-level accumulators, and the ByRef discount arguments carry a recorded discount from one
' call to the next. A read failure or a missing discount result returns False before any control
' is written.
Imports System.Data.SqlClient
Imports ClassesMisterChefNet
Imports ClassesMisterChefNet.Funcoes
Imports ClassesMisterChefNet.MisterchefFuncoesGerais
Imports ClassesMisterChefNet.Configuracoes
Imports ClassesMisterChefNet.BancoDados.Util
Imports SegurancaMisterChef
Imports Util.Conversoes

Partial Public Module FuncoesDados

#Region "Conta"

    ''' <summary>
    ''' The controls are typed as Object and used late-bound, so any object with a writable Text
    ''' property works. OperacaoFRM selects the stages: service only for "Mesa" or "Cartão",
    ''' discount for those two and "Entrega", and the delivery fee only for "Entrega". It returns
    ''' True only after the total has been written.
    ''' </summary>
    Public Function PropertyCalculaNumero(Mesa As String, ByVal txtSubtotal As System.Object, ByVal txtServico As System.Object, ByVal txtDesconto As System.Object, _
                                            ByVal txtTotal As System.Object, ByVal ContadorInteiros As System.Object, OperacaoFRM As String, ByVal txtEntrega As Object, TxEntrega As String, descontoCombo As Decimal, Optional ByRef descontoGravado As Decimal = 0, Optional ByRef contadorDesconto As Decimal = 0, Optional pedidoOnline As Boolean = False _
                                            , Optional descontoFidelidade As Decimal = 0) As Boolean
        Dim I As Integer = 0
        Dim idFracao As Integer
        Dim Servico_Integer As String
        Dim AplicaServico As Boolean
        Dim Cn As SqlClient.SqlConnection
        Dim _DRConsulta As SqlDataReader
        Dim _CmdConsulta As SqlCommand
        Dim retorno As Boolean = False
        Dim maiorFracao As Double
        Dim ConexaoAtiva As String
        Dim taxaEntregaOriginal As Object
        Dim numeroMesa As Long

        'variaveis alteradas para publica para que ela possa ser zerada por evento no caso quando o desconto é completo
        totalServicoSemConsumacao = 0
        totalServicoComConsumacao = 0
        Dim buscaMaiorValorServico1_3 As Boolean

        Dim Comando As String
        Dim cobrarServico As Boolean
        Dim ProcuraServico As String

        Dim descontoServico As Decimal = 0
        Dim retiraBalcao As Boolean

        ' An offline terminal reads every query from the local database. The closed-account update
        ' further down always uses Config.ConexaoDados.
        If ComCLS.TerminalOffLine Then
            ConexaoAtiva = Config.ConexaoDadosLocal
        Else
            ConexaoAtiva = Config.ConexaoDados
        End If

        Try
            ' ZeraTotalFuncao runs before the table number is checked, so an empty or non-numeric
            ' number still clears the shared totals and then returns False.
            ZeraTotalFuncao()
            AplicaServico = False
            ' When this is set, fraction items (rows with [1/3] true) are charged once per
            ' fraction group at the group's highest unit price instead of quantity times price.
            buscaMaiorValorServico1_3 = Config.Config_Vendas_Cobrar_Fracoes_Pelo_Preco_Maior
            ' Servico_Integer holds the [Contador Inteiros] of the previous fraction-path row. It
            ' starts at 0, so the first fraction row always differs from it.
            Servico_Integer = 0
            idFracao = 0
            maiorFracao = 0
            retiraBalcao = False

            ' Exit Try skips to the end with retorno still False, and no control is touched.
            If Trim(Mesa) = "" Then Exit Try
            ' Only a value that parses as a whole number gets past this check. The untrimmed Mesa
            ' string is the one concatenated into the SQL below.
            If Not Long.TryParse(Trim(Mesa), numeroMesa) Then Exit Try

            Try
                Cn = New SqlClient.SqlConnection(ConexaoAtiva)

                ' ISNULL turns a missing fraction id or item discount into 0, so the arithmetic
                ' below never meets DBNull in those two columns.
                Comando = "SELECT Quantidade, Preço, [Contador Inteiros], [1/3], [Retirada Balcão], [Código Produto], ISNULL([ID_FRACAO], 0) AS [ID_FRACAO], ISNULL([Valor Desconto], 0) AS [Valor Desconto], [Adicional]"
                If ComCLS.VerificarSocioTorcedor Then
                    Comando = Comando & ", ISNULL([descontoSocioTorcedor], 0) AS [descontoSocioTorcedor] "
                End If

                Comando = Comando & " FROM [Movimentação] WHERE Mesa = " & Mesa & " ORDER BY [Contador Inteiros]"

                _CmdConsulta = New SqlClient.SqlCommand(Comando, Cn)

                Cn.Open()


                _DRConsulta = _CmdConsulta.ExecuteReader

                ' When the supporter feature is off, this value stays 0 for every row. When it is
                ' on, each row overwrites it with that row's own discount.
                Dim desconto As Decimal = 0
                While _DRConsulta.Read

                    ' A later row with a non-null value overwrites an earlier one, so the pickup
                    ' flag that decides the delivery fee comes from the last such row.
                    If Not IsDBNull(_DRConsulta("Retirada Balcão")) Then retiraBalcao = Convert.ToBoolean(_DRConsulta("Retirada Balcão"))

                    If ComCLS.VerificarSocioTorcedor Then
                        desconto = Convert.ToDecimal(_DRConsulta("descontoSocioTorcedor"))
                    End If

                    ' descontoServico is 0 on every path shown, so the `+ descontoServico` terms
                    ' add nothing.
                    If SetorSelecionado IsNot Nothing Then
                        descontoServico = 0
                    End If

                    ' Rows missing either quantity or price add nothing to any total, and they do
                    ' not update the fraction trackers either.
                    If Not IsDBNull(_DRConsulta("Quantidade")) And Not IsDBNull(_DRConsulta("Preço")) Then

                        If buscaMaiorValorServico1_3 = False Then

                            ' Each item adds quantity times price, formatted, and then subtracts
                            ' either the supporter discount or quantity times [Valor Desconto],
                            ' never both. Example: quantity 2, price 10.00 and [Valor Desconto]
                            ' 1.50 with no supporter discount add 20 − 3 = 17. With a supporter
                            ' discount of 5 they add 20 − 5 = 15.
                            ArmazenaSubtotalFuncao = ((Convert.ToDecimal(ArmazenaSubtotalFuncao) + Convert.ToDecimal(FormataPreco(CStr(Convert.ToDecimal(_DRConsulta("Quantidade")) * Convert.ToDecimal(_DRConsulta("Preço")))))) - desconto) - (IIf(desconto > 0, 0, Convert.ToDecimal(_DRConsulta("Quantidade")) * Convert.ToDecimal(_DRConsulta("Valor Desconto"))) + descontoServico)
                        Else
                            ' Rows with no counter or no fraction flag cannot be grouped, so they
                            ' are summed like ordinary items.
                            If IsDBNull(_DRConsulta("Contador Inteiros")) = True Or IsDBNull(_DRConsulta("1/3")) = True Then
                                ArmazenaSubtotalFuncao = ((Convert.ToDecimal(ArmazenaSubtotalFuncao) + Convert.ToDecimal(FormataPreco(CStr(Convert.ToDecimal(_DRConsulta("Quantidade")) * Convert.ToDecimal(_DRConsulta("Preço")))))) - desconto) - (IIf(desconto > 0, 0, Convert.ToDecimal(_DRConsulta("Quantidade")) * Convert.ToDecimal(_DRConsulta("Valor Desconto"))) + descontoServico)
                            Else
                                If Not CBool(_DRConsulta("1/3")) Then
                                    'deveria retornar somente aqui
                                    ArmazenaSubtotalFuncao = ((Convert.ToDecimal(ArmazenaSubtotalFuncao) + Convert.ToDecimal(FormataPreco(CStr(Convert.ToDecimal(_DRConsulta("Quantidade")) * Convert.ToDecimal(_DRConsulta("Preço")))))) - desconto) - (IIf(desconto > 0, 0, Convert.ToDecimal(_DRConsulta("Quantidade")) * Convert.ToDecimal(_DRConsulta("Valor Desconto"))) + descontoServico)
                                Else

                                    ' A new group is recognised only when both the counter and the
                                    ' fraction id differ from the previous ones. The highest price
                                    ' held for the previous group is then added, less the current
                                    ' row's discounts, and tracking restarts at this row's price.
                                    ' Example: rows (counter 5, id 1, 30), (5, 1, 36) and (6, 2,
                                    ' 40) add 0, keep 36 as the maximum, add 36, and then 40 is
                                    ' added after the loop, for 76.
                                    If Convert.ToDecimal(_DRConsulta("Contador Inteiros")) <> Convert.ToDecimal(Servico_Integer) And Not C_dblCampo(idFracao) = C_dblCampo(_DRConsulta("ID_FRACAO")) Then
                                        ArmazenaSubtotalFuncao = (Convert.ToDecimal(ArmazenaSubtotalFuncao) + maiorFracao - desconto) - (IIf(desconto > 0, 0, Convert.ToDecimal(_DRConsulta("Quantidade")) * Convert.ToDecimal(_DRConsulta("Valor Desconto"))) + descontoServico)
                                        ' Only the unit price is kept here, so quantity is not
                                        ' applied to a fraction group's charge.
                                        maiorFracao = Convert.ToDecimal(_DRConsulta("Preço"))

                                    Else
                                        ' If either the counter or the id matches the previous
                                        ' row, the row is treated as part of the current group and
                                        ' can only raise the kept maximum.
                                        If Convert.ToDouble(Convert.ToDecimal(_DRConsulta("Preço"))) > maiorFracao Then
                                            maiorFracao = Convert.ToDecimal(_DRConsulta("Preço"))
                                        End If
                                    End If

                                End If
                                ' The counter is updated for every grouped row, including rows
                                ' whose [1/3] is false. An ordinary item therefore shifts the
                                ' reference the next fraction row is compared against.
                                Servico_Integer = _DRConsulta("Contador Inteiros")
                                ' Add-on rows leave the tracked fraction id unchanged, so an
                                ' add-on between the pieces of a fraction does not start a new
                                ' group.
                                If IsDBNull(_DRConsulta("Adicional")) OrElse Not CBool(_DRConsulta("Adicional")) Then idFracao = C_dblCampo(_DRConsulta("ID_FRACAO"))
                            End If
                        End If
                    End If
                End While
                ' The last fraction group has no following row to flush it, so its maximum is
                ' added after the loop. In non-fraction mode maiorFracao is still 0, so that
                ' addition changes nothing.
                _DRConsulta.Close()
                'lancar pela ultima fração
                ArmazenaSubtotalFuncao = Convert.ToDecimal(ArmazenaSubtotalFuncao) + maiorFracao
            Catch erro As Exception
                ' A read failure is shown and the function ends with False before any text box is
                ' written.
                KeyBloqueado(False)
                MsgBox(erro.Message)
                Return False
            Finally
                ' The connection is closed on both the success path and the failure path, before
                ' the service stage opens its own query.
                Cn.Close()
            End Try

            '------------------------------------------------------------CÀLCULA SERVIÇO FUNÇÂO-------------------------------------«--------------------------------------

            'CALCULA SERVIÇO
            cobrarServico = Config.Config_Vendas_Cobrar_Servico
            ' The fraction trackers are reset so that the service pass groups its rows
            ' independently of the subtotal pass.
            Servico_Integer = 0
            idFracao = 0
            Dim valorServico As Decimal = 0

            ' For any other operation, or when service is not charged, ArmazenaServicoFuncao keeps
            ' the value left after the reset and is multiplied by nothing.
            If (OperacaoFRM = "Mesa" Or OperacaoFRM = "Cartão") And cobrarServico = True Then
                Dim comandoAlias As String

                Try
                    Dim totalHomem As Boolean = False
                    ' Only rows flagged [Cobrar Serviço] = 1 count toward the service base. Within
                    ' each counter, the [1/3] rows are ordered first.
                    ProcuraServico = "SELECT Quantidade, Preço, [Contador Inteiros], [1/3], [Cobrar Consumação], ISNULL([descontoSocioTorcedor], 0) AS [descontoSocioTorcedor], ISNULL([ID_FRACAO], 0) AS [ID_FRACAO], ISNULL([Valor Desconto], 0) AS [Valor Desconto], [Adicional] " +
                           "FROM [Movimentação] " +
                           "WHERE Mesa = " & Mesa & " AND [Cobrar Serviço] = 1 " +
                           "ORDER BY [Contador Inteiros], ISNULL([1/3], 0) DESC"
                    ' Card accounts that charge minimum consumption replace the query with a join
                    ' to [Cartoes Gerados]. The join drops movement rows that have no matching
                    ' card.
                    If OperacaoFRM = "Cartão" And Config.Config_Cartao_Cobrar_Consumacao Then
                        ProcuraServico = ""
                        ProcuraServico += " SELECT A.[Quantidade], A.[Preço], A.[Contador Inteiros], A.[1/3], B.[Homem], A.[Cobrar Consumação], ISNULL(A.[descontoSocioTorcedor], 0) AS [descontoSocioTorcedor], A.[Código Produto], A.[Cobrar Serviço], ISNULL(A.[ID_FRACAO], 0) AS [ID_FRACAO], ISNULL(A.[Valor Desconto], 0) AS [Valor Desconto], ISNULL(A.[Adicional], 0) AS [Adicional] "
                        ProcuraServico += " FROM   [Movimentação] A INNER JOIN [Cartoes Gerados] B ON A.[Mesa] = B.[Cartão] "
                        ProcuraServico += " WHERE  A.[Mesa] = " & Mesa
                        ProcuraServico += "   AND  A.[Cobrar Serviço] = 1 "
                        ProcuraServico += " ORDER BY A.[Contador Inteiros], ISNULL(A.[1/3], 0) DESC"
                    End If

                    Dim dst As New DataSet
                    dst = ComCLS.RetornaDataSet(ConexaoAtiva, ProcuraServico, False, True)

                    Dim desconto As Decimal = 0
                    Dim contadorInteiroAntigo As Integer = 0
                    Dim comandoFracao As String = ""
                    Dim valorMaximoFracaoServico1_3 As Decimal = 0

                    ' Each ordinary row adds to the service base using the same formula as the
                    ' subtotal. For cards with consumption charging, it also adds to one of two
                    ' module-level totals, chosen by the row's [Cobrar Consumação] flag. Rows with
                    ' that flag null go to neither total.
                    For I = 0 To dst.Tables(0).Rows.Count - 1
                        If ComCLS.VerificarSocioTorcedor Then
                            desconto = Convert.ToDecimal(dst.Tables(0).Rows(I)("descontoSocioTorcedor"))
                        End If

                        If SetorSelecionado IsNot Nothing Then
                            descontoServico = 0
                        End If

                        If I = 0 And OperacaoFRM = "Cartão" And Config.Config_Cartao_Cobrar_Consumacao Then
                            totalHomem = dst.Tables(0).Rows(I)("Homem")
                        End If

                        If Not IsDBNull(dst.Tables(0).Rows(I)("Quantidade")) And Not IsDBNull(dst.Tables(0).Rows(I)("Preço")) Then

                            If buscaMaiorValorServico1_3 = False Then

                                ArmazenaServicoFuncao = Convert.ToDecimal(ArmazenaServicoFuncao) + (Convert.ToDecimal(FormataPreco(CStr(Convert.ToDecimal(dst.Tables(0).Rows(I)("Quantidade")) * Convert.ToDecimal(dst.Tables(0).Rows(I)("Preço"))))) - desconto) - (IIf(desconto > 0, 0, Convert.ToDecimal(dst.Tables(0).Rows(I)("Quantidade")) * Convert.ToDecimal(dst.Tables(0).Rows(I)("Valor Desconto"))) + descontoServico)

                                If IsDBNull(dst.Tables(0).Rows(I)("Cobrar Consumação")) = False And OperacaoFRM = "Cartão" And Config.Config_Cartao_Cobrar_Consumacao = True And cobrarServico = True Then
                                    If dst.Tables(0).Rows(I)("Cobrar Consumação") = False Then
                                        totalServicoSemConsumacao = Convert.ToDecimal(totalServicoSemConsumacao) + (Convert.ToDecimal(FormataPreco(CStr(Convert.ToDecimal(dst.Tables(0).Rows(I)("Quantidade")) * Convert.ToDecimal(dst.Tables(0).Rows(I)("Preço"))))) - desconto) - (IIf(desconto > 0, 0, Convert.ToDecimal(dst.Tables(0).Rows(I)("Quantidade")) * Convert.ToDecimal(dst.Tables(0).Rows(I)("Valor Desconto"))) + descontoServico)
                                    Else
                                        totalServicoComConsumacao = totalServicoComConsumacao + ((Convert.ToDecimal(FormataPreco(CStr(Convert.ToDecimal(dst.Tables(0).Rows(I)("Quantidade")) * Convert.ToDecimal(dst.Tables(0).Rows(I)("Preço"))))) - desconto) - (IIf(desconto > 0, 0, Convert.ToDecimal(dst.Tables(0).Rows(I)("Quantidade")) * Convert.ToDecimal(dst.Tables(0).Rows(I)("Valor Desconto"))) + descontoServico))
                                    End If
                                End If
                            Else

                                If IsDBNull(dst.Tables(0).Rows(I)("Contador Inteiros")) = True Or IsDBNull(dst.Tables(0).Rows(I)("1/3")) = True Then
                                    ArmazenaServicoFuncao = Convert.ToDecimal(ArmazenaServicoFuncao) + (Convert.ToDecimal(FormataPreco(CStr(Convert.ToDecimal(dst.Tables(0).Rows(I)("Quantidade")) * Convert.ToDecimal(dst.Tables(0).Rows(I)("Preço"))))) - desconto) - (IIf(desconto > 0, 0, Convert.ToDecimal(dst.Tables(0).Rows(I)("Quantidade")) * Convert.ToDecimal(dst.Tables(0).Rows(I)("Valor Desconto"))) + descontoServico)

                                    If IsDBNull(dst.Tables(0).Rows(I)("Cobrar Consumação")) = False And OperacaoFRM = "Cartão" And Config.Config_Cartao_Cobrar_Consumacao = True And cobrarServico = True Then
                                        If dst.Tables(0).Rows(I)("Cobrar Consumação") = False Then
                                            totalServicoSemConsumacao = Convert.ToDecimal(totalServicoSemConsumacao) + (Convert.ToDecimal(FormataPreco(CStr(Convert.ToDecimal(dst.Tables(0).Rows(I)("Quantidade")) * Convert.ToDecimal(dst.Tables(0).Rows(I)("Preço"))))) - desconto) - (IIf(desconto > 0, 0, Convert.ToDecimal(dst.Tables(0).Rows(I)("Quantidade")) * Convert.ToDecimal(dst.Tables(0).Rows(I)("Valor Desconto"))) + descontoServico)
                                        Else
                                            totalServicoComConsumacao = totalServicoComConsumacao + ((Convert.ToDecimal(FormataPreco(CStr(Convert.ToDecimal(dst.Tables(0).Rows(I)("Quantidade")) * Convert.ToDecimal(dst.Tables(0).Rows(I)("Preço"))))) - desconto) - (IIf(desconto > 0, 0, Convert.ToDecimal(dst.Tables(0).Rows(I)("Quantidade")) * Convert.ToDecimal(dst.Tables(0).Rows(I)("Valor Desconto"))) + descontoServico))
                                        End If
                                    End If

                                Else
                                    If Not CBool(dst.Tables(0).Rows(I)("1/3")) Then
                                        'deveria retornar somente aqui
                                        ArmazenaServicoFuncao = Convert.ToDecimal(ArmazenaServicoFuncao) + (Convert.ToDecimal(FormataPreco(CStr(Convert.ToDecimal(dst.Tables(0).Rows(I)("Quantidade")) * Convert.ToDecimal(dst.Tables(0).Rows(I)("Preço"))))) - desconto) - (IIf(desconto > 0, 0, Convert.ToDecimal(dst.Tables(0).Rows(I)("Quantidade")) * Convert.ToDecimal(dst.Tables(0).Rows(I)("Valor Desconto"))) + descontoServico)

                                        If IsDBNull(dst.Tables(0).Rows(I)("Cobrar Consumação")) = False And OperacaoFRM = "Cartão" And Config.Config_Cartao_Cobrar_Consumacao = True And cobrarServico = True Then
                                            If dst.Tables(0).Rows(I)("Cobrar Consumação") = False Then
                                                totalServicoSemConsumacao = Convert.ToDecimal(totalServicoSemConsumacao) + (Convert.ToDecimal(FormataPreco(CStr(Convert.ToDecimal(dst.Tables(0).Rows(I)("Quantidade")) * Convert.ToDecimal(dst.Tables(0).Rows(I)("Preço"))))) - desconto) - (IIf(desconto > 0, 0, Convert.ToDecimal(dst.Tables(0).Rows(I)("Quantidade")) * Convert.ToDecimal(dst.Tables(0).Rows(I)("Valor Desconto"))) + descontoServico)
                                            Else
                                                totalServicoComConsumacao = totalServicoComConsumacao + ((Convert.ToDecimal(FormataPreco(CStr(Convert.ToDecimal(dst.Tables(0).Rows(I)("Quantidade")) * Convert.ToDecimal(dst.Tables(0).Rows(I)("Preço"))))) - desconto) - (IIf(desconto > 0, 0, Convert.ToDecimal(dst.Tables(0).Rows(I)("Quantidade")) * Convert.ToDecimal(dst.Tables(0).Rows(I)("Valor Desconto"))) + descontoServico))
                                            End If
                                        End If
                                    Else
                                        ' For fraction rows the service base takes the maximum
                                        ' price over every row in the result with the same
                                        ' [ID_FRACAO], found with DataTable.Compute, and adds it
                                        ' once when the group starts. Later rows of that group add
                                        ' nothing to the base.
                                        If Convert.ToDecimal(dst.Tables(0).Rows(I)("Contador Inteiros")) <> Convert.ToDecimal(Servico_Integer) And Not C_dblCampo(dst.Tables(0).Rows(I)("ID_FRACAO")) = C_dblCampo(idFracao) Then
                                            contadorInteiroAntigo = dst.Tables(0).Rows(I)("Contador Inteiros")
                                            ' The id is inserted into the Compute filter as plain
                                            ' text. Because the column was selected through
                                            ' ISNULL, it is always a number.
                                            comandoFracao = "[ID_FRACAO] = " & dst.Tables(0).Rows(I)("ID_FRACAO").ToString & ""
                                            valorMaximoFracaoServico1_3 = dst.Tables(0).Compute("MAX(Preço)", comandoFracao)
                                            ArmazenaServicoFuncao = Convert.ToDecimal(ArmazenaServicoFuncao) + (Convert.ToDecimal(valorMaximoFracaoServico1_3) - desconto) - (IIf(desconto > 0, 0, Convert.ToDecimal(dst.Tables(0).Rows(I)("Quantidade")) * Convert.ToDecimal(dst.Tables(0).Rows(I)("Valor Desconto"))) + descontoServico)
                                        End If

                                        ' Unlike the base, the consumption split for fraction rows
                                        ' adds each row's full quantity times price, unformatted,
                                        ' and ignores the group maximum.
                                        If IsDBNull(dst.Tables(0).Rows(I)("Cobrar Consumação")) = False And OperacaoFRM = "Cartão" And Config.Config_Cartao_Cobrar_Consumacao = True And cobrarServico = True Then
                                            If dst.Tables(0).Rows(I)("Cobrar Consumação") = False Then
                                                totalServicoSemConsumacao = Convert.ToDecimal(totalServicoSemConsumacao) + (Convert.ToDecimal(dst.Tables(0).Rows(I)("Quantidade")) * Convert.ToDecimal(dst.Tables(0).Rows(I)("Preço")) - desconto) - (IIf(desconto > 0, 0, Convert.ToDecimal(dst.Tables(0).Rows(I)("Quantidade")) * Convert.ToDecimal(dst.Tables(0).Rows(I)("Valor Desconto"))) + descontoServico)
                                            Else
                                                totalServicoComConsumacao = totalServicoComConsumacao + ((Convert.ToDecimal(dst.Tables(0).Rows(I)("Quantidade")) * Convert.ToDecimal(dst.Tables(0).Rows(I)("Preço")) - desconto) - (IIf(desconto > 0, 0, Convert.ToDecimal(dst.Tables(0).Rows(I)("Quantidade")) * Convert.ToDecimal(dst.Tables(0).Rows(I)("Valor Desconto"))) + descontoServico))
                                            End If
                                        End If
                                    End If
                                    Servico_Integer = dst.Tables(0).Rows(I)("Contador Inteiros")
                                    If IsDBNull(dst.Tables(0).Rows(I)("Adicional")) OrElse Not CBool(dst.Tables(0).Rows(I)("Adicional")) Then idFracao = C_dblCampo(dst.Tables(0).Rows(I)("ID_FRACAO"))
                                End If
                            End If
                        End If
                    Next I

                    ' Every service figure has been taken from the table at this point, so the
                    ' DataSet is disposed before the consumption lookups.
                    dst.Dispose()

                    valorServico = 0

                    ' valorServico is reused here as the total minimum consumption of the cards
                    ' linked to this account through [Mesa Original]. A man's or a woman's minimum
                    ' is chosen per card from [Homem].
                    If OperacaoFRM = "Cartão" And Config.Config_Cartao_Cobrar_Consumacao = True Then

                        comandoAlias = ""
                        comandoAlias = "SELECT  [Homem], [Valor Consumação Homem], [Valor Consumação Mulher], [Consumação] FROM [Cartoes Gerados] C WHERE C.[Cartão] in (select [Mesa Original] from [movimentação] x where x.Mesa= " & Mesa & ")"
                        Dim dtconsumacao As DataTable = ComCLS.GetDataTable(ConexaoAtiva, comandoAlias, True)

                        For I = 0 To dtconsumacao.Rows.Count - 1

                            ' A card with its [Consumação] flag off adds no minimum.
                            If C_boolCampo(dtconsumacao.Rows(I)("Consumação"), False) Then
                                If CBool(dtconsumacao.Rows(I)("Homem")) = True Then
                                    valorServico += Convert.ToDecimal(dtconsumacao.Rows(I)("Valor Consumação Homem"))
                                Else
                                    valorServico += Convert.ToDecimal(dtconsumacao.Rows(I)("Valor Consumação Mulher"))
                                End If

                            End If

                        Next

                    End If


                    ' The consumption rules apply only when there is both a minimum and a positive
                    ' service base. The combo and loyalty discounts are first taken from the
                    ' consumption-eligible total, so discounts can push an account below its
                    ' minimum.
                    If OperacaoFRM = "Cartão" And Config.Config_Cartao_Cobrar_Consumacao = True And valorServico > 0 And Convert.ToDecimal(ArmazenaServicoFuncao) > 0 Then

                        totalServicoComConsumacao = totalServicoComConsumacao - (descontoCombo + descontoFidelidade)

                        ' Each of the four flag combinations acts only when the eligible total is
                        ' below the minimum. At or above the minimum, the accumulated base stands
                        ' unchanged. With this combination, an account below the minimum pays
                        ' service only on the items that are not eligible for consumption, or none
                        ' at all.
                        If Config.Config_Cartao_Nao_Cobrar_Servico_Abaixo_Da_Consumacao And Config.Config_Cartao_Cobrar_Servico_Sobre_Consumacao_Minima = False Then
                            If totalServicoComConsumacao < valorServico And totalServicoSemConsumacao = 0 Then
                                ArmazenaServicoFuncao = 0

                            ElseIf totalServicoComConsumacao < valorServico And totalServicoSemConsumacao > 0 Then
                                'cobrar serviço somente sobre pessoa que consumirá
                                ArmazenaServicoFuncao = totalServicoSemConsumacao

                            End If
                        ElseIf Config.Config_Cartao_Nao_Cobrar_Servico_Abaixo_Da_Consumacao = False And Config.Config_Cartao_Cobrar_Servico_Sobre_Consumacao_Minima Then
                            ' Below the minimum, the minimum itself becomes the base, plus any
                            ' non-eligible items. Example: minimum 50, eligible 40 and
                            ' non-eligible 10 give a base of 60.
                            If totalServicoComConsumacao < valorServico And totalServicoSemConsumacao = 0 Then
                                ArmazenaServicoFuncao = valorServico

                            ElseIf totalServicoComConsumacao < valorServico And totalServicoSemConsumacao > 0 Then
                                'cobrar consumação na pessoa que pagará serviço
                                ArmazenaServicoFuncao = totalServicoSemConsumacao + valorServico
                            End If
                        ElseIf Config.Config_Cartao_Nao_Cobrar_Servico_Abaixo_Da_Consumacao = False And Config.Config_Cartao_Cobrar_Servico_Sobre_Consumacao_Minima = False Then
                            ' With both flags off, an account below the minimum keeps its eligible
                            ' total as the base, plus any non-eligible items. This equals the
                            ' accumulated base only when the two split totals cover every base
                            ' row.
                            If totalServicoComConsumacao < valorServico And totalServicoSemConsumacao = 0 Then
                                'se é uma consumação com determinada pontuação, então não pode cobrar consumação
                                ArmazenaServicoFuncao = totalServicoComConsumacao

                            ElseIf totalServicoComConsumacao < valorServico And totalServicoSemConsumacao > 0 Then
                                'cobra consumação de uma conta que não cobra consumação para pontuar
                                ArmazenaServicoFuncao = totalServicoSemConsumacao + totalServicoComConsumacao

                            End If
                        ElseIf Config.Config_Cartao_Nao_Cobrar_Servico_Abaixo_Da_Consumacao And Config.Config_Cartao_Cobrar_Servico_Sobre_Consumacao_Minima Then
                            If totalServicoComConsumacao < valorServico And totalServicoSemConsumacao = 0 Then
                                ArmazenaServicoFuncao = valorServico

                            ElseIf totalServicoComConsumacao < valorServico And totalServicoSemConsumacao > 0 Then
                                ArmazenaServicoFuncao = totalServicoSemConsumacao + valorServico

                            End If
                        End If

                    ElseIf OperacaoFRM = "Cartão" And Config.Config_Cartao_Cobrar_Consumacao = True And Config.Config_Cartao_Cobrar_Servico_Sobre_Consumacao_Minima And Config.Config_Cartao_Nao_Cobrar_Servico_Abaixo_Da_Consumacao = False Then

                        ' This branch is reached only when the first condition failed. Because it
                        ' also needs a positive minimum, it handles accounts whose service base
                        ' came out zero or negative.
                        Dim comandoSomaValorConsumacao As String = String.Empty
                        Dim somaConsuamacao1 As Decimal = Decimal.Zero
                        Dim somaConsumacao2 As Decimal = Decimal.Zero

                        ' The sales for the whole account are summed from [Movimentação] and
                        ' grouped by the consumption flag, whether or not each row charges
                        ' service.
                        comandoSomaValorConsumacao = "SELECT ISNULL(SUM(ISNULL([Quantidade],0) * ISNULL([Preço],0)),0) AS Vendas, [Cobrar Consumação] AS Consumacao FROM [Movimentação] WHERE Mesa = " & Mesa & " GROUP BY [Cobrar Consumação]"
                        Dim dtSomaValoresConsumacao As DataTable = ComCLS.GetDataTable(ConexaoAtiva, comandoSomaValorConsumacao, True)

                        For I = 0 To dtSomaValoresConsumacao.Rows.Count - 1
                            ' Only the group whose flag equals "1" counts as consumption sales.
                            ' The false group and the null group are both added to the second sum.
                            If dtSomaValoresConsumacao.Rows(I)("Consumacao") = "1" Then
                                somaConsuamacao1 += Convert.ToDecimal(dtSomaValoresConsumacao.Rows(I)("Vendas"))
                            Else
                                somaConsumacao2 += Convert.ToDecimal(dtSomaValoresConsumacao.Rows(I)("Vendas"))
                            End If
                        Next
                        'coloquei a consumação porque se for menor vai valer apenas a consumação int ceconm =20, suma coonsum 20
                        'caso contrario somconsum2=1 suma consumacao 15
                        If dtSomaValoresConsumacao.Rows.Count > 0 AndAlso ((somaConsuamacao1 + somaConsumacao2) > 0 And (somaConsuamacao1 <= valorServico) And valorServico > 0) Then
                            ' The minimum becomes the service base when the account has sales at
                            ' all and its consumption sales do not exceed the minimum.
                            ArmazenaServicoFuncao = valorServico
                        End If

                    End If

                    ' The base becomes the service amount by multiplying it by the configured
                    ' service factor. Example: a base of 60 with a factor of 0.10 gives 6.
                    ArmazenaServicoFuncao = (Convert.ToDecimal(ArmazenaServicoFuncao)) * Convert.ToDecimal(Config.Config_Vendas_Valor_Servico)

                Catch erro As Exception
                    ' Unlike the subtotal stage, a service failure is also written to the error
                    ' log before the function returns False.
                    KeyBloqueado(False)
                    MsgBox(erro.Message)
                    ComCLS.cErro.GravaLogErro(erro, Nothing, "", True)
                    Return False
                End Try
            End If

            ' The caller's delivery fee is kept before the discount procedure can replace
            ' TxEntrega, so AplicaTaxaEntrega receives both values.
            taxaEntregaOriginal = TxEntrega

            'CALCULA DESCONTO
            If OperacaoFRM = "Mesa" Or OperacaoFRM = "Cartão" Or OperacaoFRM = "Entrega" Then
                ' When the account is already in [Contas Fechadas], the combo discount is recorded
                ' there so that the discount procedure below can return it.
                If ComCLS.ProcuraCampos1("Mesa", Config.ConexaoDados, "Execute Recebimento_Verifica_Conta_Fechada " & crtNumero(Mesa), False) Then

                    Dim comandoValorComboSql As String = String.Format("UPDATE [Contas Fechadas] SET [ValorDescontoCombo] = {0} WHERE [Mesa] = {1}", crtNumero(descontoCombo), crtNumero(Mesa))
                    DBUtil.QueryExecuteBD(Config.ConexaoDados, comandoValorComboSql, Config.TemWEB, True, False)
                End If

                ' The stored procedure returns four fields: the discount, a no-service flag, an
                ' optional delivery fee and the combo value. When it returns no result, the
                ' function returns False before any control is written.
                If ComCLS.ProcuraCampoBD5("Valor Desconto", "Sem Serviço", "TaxaEntrega", "ValorDescontoCombo", "", ConexaoAtiva, "Execute Vendas_Calcula_Desconto " & Formata_Numerico_Dados(Mesa), False) Then
                    ' The recorded discount passed in by the caller is added to the procedure's
                    ' discount. Example: the procedure returns 5 and the caller passes 0, giving
                    ' 5. That 5 is then stored back in descontoGravado, and a later call that
                    ' passes it back adds it again.
                    ArmazenaDescontoFuncao = C_decCampo(ComCLS.Retorno1) + descontoGravado
                    AplicaServico = CBoolMister(ComCLS.Retorno2)
                    ' An empty third field keeps the delivery fee passed in by the caller.
                    If ComCLS.Retorno3 <> "" Then TxEntrega = ComCLS.Retorno3
                    ' The discount is stored back in the ByRef arguments only the first time it is
                    ' found. contadorDesconto = 1 tells the caller a discount has been recorded.
                    If C_decCampo(ArmazenaDescontoFuncao) > 0 And descontoGravado = 0 Then
                        descontoGravado = C_decCampo(ArmazenaDescontoFuncao)
                        contadorDesconto = 1
                    End If
                Else
                    retorno = False
                    Exit Try
                End If
            End If

            ' Counter pickups and online orders keep the fee from the procedure or the caller,
            ' without adjustment against the subtotal.
            If OperacaoFRM = "Entrega" And retiraBalcao = False And pedidoOnline = False Then
                AplicaTaxaEntrega(TxEntrega, taxaEntregaOriginal, CDec(ArmazenaSubtotalFuncao))
            End If

            txtSubtotal.Text = FormataPreco(ArmazenaSubtotalFuncao)
            ' The discount shown is the procedure's discount plus the combo and loyalty discounts
            ' passed in, so the combo discount is counted here even though the procedure may also
            ' return it.
            txtDesconto.Text = FormataPreco((C_decCampo(ArmazenaDescontoFuncao) + descontoCombo) + descontoFidelidade)
            txtEntrega.Text = FormataPreco(TxEntrega)
            ContadorInteiros.Text = NumeroContadorGlobal

            ' When the flag is true, the shared service value is zeroed as well as the text box,
            ' so later readers of ArmazenaServicoFuncao see the same 0.
            If AplicaServico = True Then
                txtServico.Text = FormataPreco(0)
                ArmazenaServicoFuncao = FormataPreco(0)
            Else
                txtServico.Text = FormataPreco(ArmazenaServicoFuncao)
            End If

            ' The total is rebuilt from the formatted text, so it uses the displayed, rounded
            ' figures. Example: 76 + 6 + 5 − 10 = 77.
            ArmazenaTotalFuncao = ((Convert.ToDecimal(txtSubtotal.Text) + Convert.ToDecimal(txtServico.Text)) + Convert.ToDecimal(txtEntrega.Text)) - Convert.ToDecimal(txtDesconto.Text)
            txtTotal.Text = FormataPreco(ArmazenaTotalFuncao)
            ' retorno becomes True only here, after every control has been written.
            retorno = True


        Catch erro As Exception
            ' An unexpected error is only shown, and the function returns False. Controls written
            ' before the error keep their new values.
            KeyBloqueado(False)
            MsgBox(erro.Message)
        End Try

        Return retorno
    End Function
#End Region

End Module
