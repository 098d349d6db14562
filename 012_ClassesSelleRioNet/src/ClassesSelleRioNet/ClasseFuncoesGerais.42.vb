' Computes how much a card still owes to reach its minimum-consumption charge, across the card and
' any tables grouped under it. CalculaDIFF_CONSUMO first returns 0 for uncharged calls, for the
' table screen and during happy hour. Otherwise it reads the grouped table numbers and runs one
' aggregated query that joins the generated cards to their summed movements. It then walks the
' rows in either a per-card mode or a grouped mode. Each step is traced through
' GravarLogConsumacao. Unless semConsumacao returns earlier, the figure is clamped at zero and
' then replaced by a recalculated difference when that difference is positive.
Imports Util.Conversoes
Imports Util.Conversoes.Converters
Imports Util.Criptografia.Abstracao
Imports ClassesSelleRioNet.Configuracoes
Imports ClassesSelleRioNet.MisterDebug
Imports System.Text
Imports RenroNex
Imports RenroNex.Modelo
Imports System.ComponentModel.DataAnnotations
Imports System.Data.SqlClient
Imports System.Math
Namespace ClassesMisterChefNet
Partial Public Class ClasseFuncoesGerais


    ''' <summary>
    ''' All parameters are ByVal, so changes to valorSubTotal and the others stay local and results
    ''' leave only through the return value. The rows read depend on Cartao and the tables grouped
    ''' under it, or only on NumCartao when AtualizaGrade is set. Individual picks between the
    ''' per-card and grouped computations below, and semConsumacao makes either of them return
    ''' early.
    ''' </summary>
    Public Function CalculaDIFF_CONSUMO(Cobrado As Boolean, TelaTP As String, HpInicio As String, HpFinal As String,
                                        Individual As Boolean, Cartao As String,
                                        NaoCSAC As Boolean, vlrServico As String, ConexaoBD As String,
                                        Optional SrvSemConsumacao As Decimal = 0, Optional valorSubTotal As Decimal = 0,
                                        Optional AcumularConsumacao As Boolean = False,
                                        Optional AtualizaGrade As Boolean = False, Optional NumCartao As String = "",
                                        Optional SubtotalVenda As Boolean = True, Optional semConsumacao As Boolean = False,
                                        Optional origemChamada As String = "") As Decimal
        Try
            ' TelaTP is compared through UCase on both sides, so "Mesa", "MESA" or "mesa" all
            ' return 0 here, before any logging or database access.
            If Cobrado = False Or UCase(TelaTP) = UCase("Mesa") Then
                CalculaDIFF_CONSUMO = 0
                Exit Function
            End If

            ' One StringBuilder is reused for every trace block: a block is normally cleared,
            ' filled and then flushed with GravarLogConsumacao. Every call passes Not
            ' AtualizaGrade and False as its other two arguments.
            Dim sbLog As New StringBuilder
            sbLog.AppendFormat("**** CARTÃO == {0} ****", Cartao).AppendLine()
            If origemChamada <> "" Then
                sbLog.AppendLine("Origem da Chamada: Metodo fechaConta do FRM_Vendas_Cartao_Consumo")
            End If
            ' This first block records every incoming parameter, so the inputs of any single call
            ' can be read back from the consumption log.
            sbLog.AppendFormat("{0} - Linha: {1} Trecho do Código: Parametros recebidos pelo Método CalculaDIFF_CONSUMO", DateTime.Now, 35355).AppendLine()
            sbLog.AppendFormat("Valores: Cobrado == {0}, UCase(TelaTP) == {1}", Cobrado.ToString(), UCase(TelaTP)).AppendLine()
            sbLog.AppendFormat("Valores: HpInicio == {0}, HpFinal == {1}", HpInicio, HpFinal).AppendLine()
            sbLog.AppendFormat("Valores: Individual == {0}, Cartao == {1}", Individual.ToString(), Cartao).AppendLine()
            sbLog.AppendFormat("Valores: NaoCSAC == {0}, vlrServico == {1}", NaoCSAC.ToString(), vlrServico).AppendLine()
            ' ConexaoBD is written as "***" here and in the later query traces, so the connection
            ' string itself is kept out of the consumption log.
            sbLog.AppendFormat("Valores: ConexaoBD == {0}, SrvSemConsumacao == {1}", "***", SrvSemConsumacao).AppendLine()
            sbLog.AppendFormat("Valores: valorSubTotal == {0}, AcumularConsumacao == {1}", valorSubTotal.ToString(), AcumularConsumacao.ToString()).AppendLine()
            sbLog.AppendFormat("Valores: AtualizaGrade == {0}, NumCartao == {1}", AtualizaGrade.ToString(), NumCartao).AppendLine()
            sbLog.AppendFormat("Valores: SubtotalVenda == {0}, semConsumacao == {1}", SubtotalVenda.ToString(), semConsumacao).AppendLine()
            GravarLogConsumacao(sbLog.ToString(), Not AtualizaGrade, False)
            sbLog.AppendFormat("{0} - Linha: {1} Trecho do Código: If para saber se o metodo foi chamado por mesa ou cartao", DateTime.Now, 35377).AppendLine()
            sbLog.AppendLine("If Cobrado = False Or UCase(TelaTP) = UCase(""Mesa"") Then")
            sbLog.AppendLine("    CalculaDIFF_CONSUMO = 0")
            sbLog.AppendLine("    Exit Function")
            sbLog.AppendLine("End If")
            sbLog.AppendFormat("Valores: Cobrado == {0}, UCase(TelaTP) == {1}", Cobrado.ToString(), UCase(TelaTP)).AppendLine()
            GravarLogConsumacao(sbLog.ToString(), Not AtualizaGrade, False)

            sbLog.Clear()
            sbLog.AppendFormat("{0} - Linha: {1} Trecho do Código: If para saber se está em happy hour versão antiga", DateTime.Now, 35376).AppendLine()
            sbLog.AppendLine("If TimeValue(Now) >= TimeValue(HpInicio) And TimeValue(Now) <= TimeValue(HpFinal) Then")
            sbLog.AppendLine("    CalculaDIFF_CONSUMO = 0")
            sbLog.AppendLine("    Exit Function")
            sbLog.AppendLine("End If")
            ' TimeValue already parses HpInicio and HpFinal here for the trace. An unparseable
            ' time string therefore throws at this point and lands in the outer Catch, and the
            ' function returns 0 because nothing has been assigned yet.
            sbLog.AppendFormat("Valores: TimeValue(Now) == {0}, TimeValue(HpInicio) == {1}, TimeValue(HpFinal) == {2}", TimeValue(Now), TimeValue(HpInicio), TimeValue(HpFinal)).AppendLine()
            GravarLogConsumacao(sbLog.ToString(), Not AtualizaGrade, False)
            ' Happy hour applies when the current time of day lies between the two times, both
            ' ends included. For example, with 18:00 and 20:00 a call at 19:30 returns 0. Both
            ' comparisons must hold, so a window whose start is later than its end, such as 22:00
            ' to 02:00, never matches.
            If TimeValue(Now) >= TimeValue(HpInicio) And TimeValue(Now) <= TimeValue(HpFinal) Then
                CalculaDIFF_CONSUMO = 0
                Exit Function
            End If

            sbLog.Clear()
            sbLog.AppendFormat("{0} - Linha: {1} Trecho do Código: Declarando variaveis para controle do iterações e consulta se a mesa é agrupadas", DateTime.Now, 35390).AppendLine()
            sbLog.AppendLine("Dim x As Integer")
            sbLog.AppendLine("Dim y As Integer")
            sbLog.AppendLine("Dim ehMesaAgrupada As Boolean = False")
            sbLog.AppendLine("Dim ds As New DataSet")
            sbLog.AppendLine("Valores: Apenas declaração")
            GravarLogConsumacao(sbLog.ToString(), Not AtualizaGrade, False)

            ' x is shared by the grouped-table loop and by both row loops below, and it keeps its
            ' last value between them. That is the value the grouped-mode trace prints before its
            ' own loop starts.
            Dim x As Integer
            Dim ehMesaAgrupada As Boolean = False
            Dim ds As DataSet = New DataSet

            sbLog.Clear()
            sbLog.AppendFormat("{0} - Linha: {1} Trecho do Código: Consulta no banco para saber se tem mesa agrupada", DateTime.Now, 35412).AppendLine()
            sbLog.AppendLine("ds = RetornaDataSet(ConexaoBD, ""SELECT * FROM [Mesas Agrupadas] WHERE [Mesa Principal] = "" & Converters.crtNumero(Cartao) & "" ORDER BY [Mesa Agrupada]"", False)")
            sbLog.AppendFormat("Valores: ConexaoBD == {0} QUERY USADA == {1}", "***", "SELECT * FROM [Mesas Agrupadas] WHERE [Mesa Principal] = " & Converters.crtNumero(Cartao) & " ORDER BY [Mesa Agrupada]").AppendLine()
            GravarLogConsumacao(sbLog.ToString(), Not AtualizaGrade, False)

            ' Reads the tables whose [Mesa Principal] is this card. Cartao goes through
            ' Converters.crtNumero before it is concatenated into the SQL text.
            ds = RetornaDataSet(ConexaoBD, "SELECT * FROM [Mesas Agrupadas] WHERE [Mesa Principal] = " & Converters.crtNumero(Cartao) & " ORDER BY [Mesa Agrupada]", False, True)

            sbLog.Clear()
            sbLog.AppendFormat("{0} - Linha: {1} Trecho do Código: Declarando variaveis para auxiliar a query para a próxima consulta", DateTime.Now, 35390).AppendLine()
            sbLog.AppendLine("Dim Comando As String")
            sbLog.AppendLine("Dim cmdGroup As String = Cartao")
            sbLog.AppendFormat("Valores: Cartao == {0}", Cartao).AppendLine()
            GravarLogConsumacao(sbLog.ToString(), Not AtualizaGrade, False)

            Dim Comando As String
            ' cmdGroup starts as the card's own number, and each grouped table is appended after a
            ' comma. Card 12 with grouped tables 15 and 18 gives "12,15,18", ready for the IN list
            ' below. With no grouped rows it stays a single number.
            Dim cmdGroup As String = Converters.crtNumero(Cartao)

            sbLog.Clear()
            sbLog.AppendFormat("{0} - Linha: {1} Trecho do Código: Iteração FOR para obter as mesas agrupadas para filtro na próxima consulta", DateTime.Now, 35421).AppendLine()
            sbLog.AppendLine("For x = 0 To ds.Tables(0).Rows.Count - 1")
            sbLog.AppendLine("    If Not IsDBNull(ds.Tables(0).Rows(x)(""Mesa Agrupada"")) Then cmdGroup += "","" & ds.Tables(0).Rows(x)(""Mesa Agrupada"")")
            sbLog.AppendLine("Next")
            For x = 0 To ds.Tables(0).Rows.Count - 1
                sbLog.AppendFormat("Valores: x == {0}", x).AppendLine()
                sbLog.AppendFormat("Valores: ds.Tables(0).Rows.Count - 1 == {0}", ds.Tables(0).Rows.Count - 1).AppendLine()
                sbLog.AppendFormat("Valores: ds.Tables(0).Rows(x)(""Mesa Agrupada"") == {0}", ds.Tables(0).Rows(x)("Mesa Agrupada")).AppendLine()
                sbLog.AppendFormat("Valores: cmdGroup == {0}", cmdGroup).AppendLine()
                ' Rows whose [Mesa Agrupada] is DBNull are skipped, so no empty entry ever appears
                ' between two commas in the IN list.
                If Not IsDBNull(ds.Tables(0).Rows(x)("Mesa Agrupada")) Then cmdGroup += "," & ds.Tables(0).Rows(x)("Mesa Agrupada")
            Next
            GravarLogConsumacao(sbLog.ToString(), Not AtualizaGrade, False)

            ' Builds one query over [cartoes gerados] (C), left-joined to movement totals (M) per
            ' original table. The left join keeps cards that have no movement at all, and Isnull
            ' turns their missing Consumido and CobrarConsumacao into 0.
            Comando = "SELECT " & vbNewLine
            Comando += "	C.[Cartão], " & vbNewLine
            Comando += "	C.[Valor Consumação Homem], " & vbNewLine
            Comando += "	C.[Valor Consumação Mulher], " & vbNewLine
            Comando += "	Isnull(M.Consumido, 0) as Consumido, " & vbNewLine
            Comando += "	C.[homem], " & vbNewLine
            Comando += "	C.[consumação], " & vbNewLine
            Comando += "	Isnull(M.CobrarConsumacao, 0) AS CobrarConsumacao, " & vbNewLine
            Comando += "	C.[Valor Consumação] " & vbNewLine
            Comando += "FROM " & vbNewLine
            Comando += "	[cartoes gerados] C (nolock) " & vbNewLine
            ' M groups every movement row that has a product code by [mesa original] and [cobrar
            ' consumação]. A card whose items differ in that flag therefore yields one result row
            ' per flag value, each repeating the same card fields. A null flag and a 0 flag form
            ' separate groups, even though both are shown as 0.
            Comando += "	LEFT OUTER JOIN (select " & vbNewLine
            Comando += "	             	    x.[mesa original], " & vbNewLine

            ' With Config_Vendas_Cobrar_Fracoes_Pelo_Preco_Maior set, quantity times price is
            ' summed as is. Otherwise each line is cut to two decimals first, because ROUND with a
            ' nonzero third argument truncates: 3 × 1.115 = 3.345 counts as 3.34, and the
            ' fractions dropped on each line are lost from the total.
            If Config.Config_Vendas_Cobrar_Fracoes_Pelo_Preco_Maior Then
                Comando += "   	                ISNULL(SUM(x.[Quantidade] * x.[Preço]), 0)  As Consumido, " & vbNewLine
            Else
                Comando += "   	                ISNULL(SUM(CAST(ROUND( x.[Quantidade] * x.[Preço],2,1) AS DECIMAL(18,2))), 0) As Consumido, " & vbNewLine
            End If

            Comando += "	             	    Isnull(x.[cobrar consumação], 0) AS CobrarConsumacao " & vbNewLine
            Comando += "	             	 from " & vbNewLine
            Comando += "	             	    [movimentação] x with(nolock) " & vbNewLine
            Comando += "	             	 where " & vbNewLine
            Comando += "	             	    x.[Código Produto] Is Not Null " & vbNewLine
            Comando += "	             	 group by " & vbNewLine
            Comando += "	             	 	x.[mesa original], " & vbNewLine
            Comando += "	             	 	x.[cobrar consumação] " & vbNewLine
            Comando += "	             	) M "
            Comando += "	                ON C.[cartão] = M.[mesa original] " & vbNewLine
            Comando += "WHERE "
            ' Normally every card in cmdGroup is queried. When AtualizaGrade is set, only
            ' NumCartao is queried, so the grouped-table list built above has no effect on the
            ' result.
            If AtualizaGrade = False Then
                Comando += "	    C.[Cartão] IN (" & cmdGroup & ") " & vbNewLine
            Else
                ' NumCartao also goes through Converters.crtNumero before it is placed inside the
                ' parentheses of the SQL text.
                Comando += "	    C.[Cartão] = (" & Converters.crtNumero(NumCartao) & ") " & vbNewLine
            End If

            ' Sorting by card keeps all rows of one card next to each other. The grouped branch
            ' relies on this when it compares each row with UltimoCartaoLido.
            Comando += "ORDER  BY " & vbNewLine
            Comando += " C.[cartão]   " & vbNewLine

            ' The grouped-table DataSet is released before ds is reused to hold the main query
            ' result.
            ds.Dispose()
            ' The loops below read columns such as "Homem" and "Consumação" with a capitalisation
            ' different from the SELECT. DataRow lookup by name ignores case when only one column
            ' matches, so those reads resolve to homem and consumação.
            ds = RetornaDataSet(ConexaoBD, Comando, False, True)

            sbLog.Clear()
            sbLog.AppendFormat("{0} - Linha: {1} Resultado da consulta", DateTime.Now, 35429).AppendLine().AppendLine()
            sbLog.Append("| C.[Cartão] | C.[Valor Consumação Homem] | C.[Valor Consumação Mulher] | Isnull(M.Consumido, 0) as Consumido | C.[homem] | C.[consumação] | ")
            sbLog.Append("Isnull(M.CobrarConsumacao, 0) AS CobrarConsumacao | C.[Valor Consumação] |").AppendLine()
            ' The result table is dumped inside its own Try. An unexpected column or formatting
            ' error while tracing then goes into the log text instead of reaching the outer
            ' handler and cutting the calculation short.
            Try
                For Each linha As DataRow In ds.Tables(0).Rows
                    sbLog.AppendFormat("|{0, 11} | {1, 26} | {2, 27} | {3, 35} | {4, 9} | {5, 14} | {6, 49} | {7, 20} |",
                                       linha("Cartão"),
                                       linha("Valor Consumação Homem"),
                                       linha("Valor Consumação Mulher"),
                                       linha("Consumido"),
                                       linha("homem"),
                                       linha("consumação"),
                                       linha("CobrarConsumacao"),
                                       linha("Valor Consumação")).AppendLine()
                Next
            Catch erro As Exception
                sbLog.AppendLine(erro.ToString())
            End Try
            sbLog.AppendLine()
            GravarLogConsumacao(sbLog.ToString(), Not AtualizaGrade, False)

            sbLog.Clear()
            sbLog.AppendFormat("{0} - Linha: {1} Query para trazer os produtos que entram e não entram na consumação para calculo de valores", DateTime.Now, 35429).AppendLine()
            sbLog.AppendFormat("Valores: ConexaoBD == {0}", "***").AppendLine()
            sbLog.AppendFormat("Comando == {0}", Comando).AppendLine()
            GravarLogConsumacao(sbLog.ToString(), Not AtualizaGrade, False)

            sbLog.Clear()
            sbLog.AppendFormat("{0} - Linha: {1} Trecho do Código: Declarando variaveis para controle do iterações e consulta se a mesa é agrupadas", DateTime.Now, 35483).AppendLine()
            sbLog.AppendLine("Dim vlrTotal As Decimal = 0")
            sbLog.AppendLine("Dim vlrMinimo As Decimal = 0")
            sbLog.AppendLine("Dim valorProdutoSemConsumacao As Decimal = 0")
            sbLog.AppendLine("Valores: Apenas declaração")
            GravarLogConsumacao(sbLog.ToString(), Not AtualizaGrade, False)

            ' vlrTotal sums consumption in grouped mode. vlrMinimo holds the minimum charge that
            ' the final adjustment compares against. valorProdutoSemConsumacao collects
            ' consumption from rows whose CobrarConsumacao is 0, which must not count toward the
            ' minimum.
            Dim vlrTotal As Decimal = 0
            Dim vlrMinimo As Decimal = 0
            Dim valorProdutoSemConsumacao As Decimal = 0

            ' Per-card mode. valorSubTotal is reset so that only the consumption of the rows read
            ' below feeds the final adjustment. Whatever the caller passed is discarded.
            If Individual = True Then
                valorSubTotal = 0
                sbLog.Clear()
                sbLog.AppendFormat("{0} - Linha: {1} Trecho do Código: If se estiver configurado para cobrar cartão consumação individual", DateTime.Now, 35487).AppendLine()
                sbLog.AppendLine("If Individual = True Then")
                sbLog.AppendLine("    valorSubTotal = 0")
                sbLog.AppendLine("Valores: Apenas declaração")
                GravarLogConsumacao(sbLog.ToString(), Not AtualizaGrade, False)

                sbLog.Clear()
                sbLog.AppendFormat("{0} - Linha: {1} Trecho do Código: Iteração FOR dentro dos produtos retornados pela Query", DateTime.Now, 35487).AppendLine()
                sbLog.AppendLine("For x = 0 To ds.Tables(0).Rows.Count - 1")
                sbLog.AppendLine("Valores: Apenas declaração")
                GravarLogConsumacao(sbLog.ToString(), Not AtualizaGrade, False)

                ' Every row of the result is visited, so grouped cards and the split rows of one
                ' card each go through the same three steps.
                For x = 0 To ds.Tables(0).Rows.Count - 1
                    sbLog.Clear()
                    sbLog.AppendFormat("{0} - Linha: {1} Trecho do Código: Analisando a Lógica dentro da Iteração", DateTime.Now, 35525).AppendLine()
                    sbLog.AppendFormat("****ITERAÇÃO {0} *****", x).AppendLine()
                    sbLog.AppendLine("If (Converters.C_boolCampo(ds.Tables(0).Rows(x)(""Consumação"")) And (Converters.C_decCampo(ds.Tables(0).Rows(x)(""Valor Consumação"")) > Converters.C_decCampo(ds.Tables(0).Rows(x)(""Consumido"")))) Then")
                    sbLog.AppendFormat("Cartao: {0} - Se for consumação e valor da consumação for maior do que o que foi consumido, acumula o valor no retorno do método", ds.Tables(0).Rows(x)("Cartão")).AppendLine()
                    sbLog.AppendFormat("Valores: Converters.C_decCampo(ds.Tables(0).Rows(x)(""Valor Consumação Homem"")) == {0}, Converters.C_decCampo(ds.Tables(0).Rows(x)(""Valor Consumação Mulher"")) == {1}, Converters.C_decCampo(ds.Tables(0).Rows(x)(""homem"")) == {2}",
                                       Converters.C_decCampo(ds.Tables(0).Rows(x)("Valor Consumação Homem")),
                                       Converters.C_decCampo(ds.Tables(0).Rows(x)("Valor Consumação Mulher")),
                                       Converters.C_boolCampo(ds.Tables(0).Rows(x)("homem"))).AppendLine()
                    sbLog.AppendFormat("Valores: Converters.C_boolCampo(ds.Tables(0).Rows(x)(""consumação"")) == {0}, Converters.C_boolCampo(ds.Tables(0).Rows(x)(""CobrarConsumacao"")) == {1}",
                                       Converters.C_boolCampo(ds.Tables(0).Rows(x)("consumação")),
                                       Converters.C_boolCampo(ds.Tables(0).Rows(x)("CobrarConsumacao"))).AppendLine()
                    sbLog.AppendFormat("Valores: Converters.C_boolCampo(ds.Tables(0).Rows(x)(""Consumação"")) == {0}, Converters.C_decCampo(ds.Tables(0).Rows(x)(""Valor Consumação"")) == {1}, Converters.C_decCampo(ds.Tables(0).Rows(x)(""Consumido"")) == {2}",
                                       Converters.C_boolCampo(ds.Tables(0).Rows(x)("Consumação")),
                                       Converters.C_decCampo(ds.Tables(0).Rows(x)("Valor Consumação")),
                                       Converters.C_decCampo(ds.Tables(0).Rows(x)("Consumido"))).AppendLine()
                    GravarLogConsumacao(sbLog.ToString(), Not AtualizaGrade, False)

                    ' The first step for a row: when the card is a consumption card and [Valor
                    ' Consumação] exceeds Consumido, a minimum is added to the result. The test
                    ' reads [Valor Consumação], but the amount added is the Homem or Mulher value,
                    ' chosen by the Homem column.
                    If Converters.C_boolCampo(ds.Tables(0).Rows(x)("Consumação")) And (Converters.C_decCampo(ds.Tables(0).Rows(x)("Valor Consumação")) > Converters.C_decCampo(ds.Tables(0).Rows(x)("Consumido"))) Then
                        sbLog.Clear()
                        sbLog.AppendFormat("{0} - Linha: {1} Trecho do Código: Dentro do If da linha {2}", DateTime.Now, 35535, 35525).AppendLine()
                        sbLog.AppendLine("If ds.Tables(0).Rows(0)(""Homem"") Then")
                        sbLog.AppendLine("    CalculaDIFF_CONSUMO += C_decCampo(ds.Tables(0).Rows(0)(""Valor Consumação Homem""))")
                        sbLog.AppendLine("Else")
                        sbLog.AppendLine("    CalculaDIFF_CONSUMO += C_decCampo(ds.Tables(0).Rows(0)(""Valor Consumação Mulher""))")
                        sbLog.AppendLine("End If")
                        If ds.Tables(0).Rows(x)("Homem") Then
                            CalculaDIFF_CONSUMO += C_decCampo(ds.Tables(0).Rows(x)("Valor Consumação Homem"))
                        Else
                            CalculaDIFF_CONSUMO += C_decCampo(ds.Tables(0).Rows(x)("Valor Consumação Mulher"))
                        End If
                        sbLog.AppendFormat("Valores: CalculaDIFF_CONSUMO == {0}", CalculaDIFF_CONSUMO).AppendLine()
                        GravarLogConsumacao(sbLog.ToString(), Not AtualizaGrade, False)
                    End If

                    sbLog.Clear()
                    sbLog.AppendFormat("{0} - Linha: {1} Trecho do Código: If pra testar se o cartao é Consumacao e os campos homem, Valor consumação homem, valor consumação mulher e consumido não são nulos", DateTime.Now, 35535).AppendLine()
                    sbLog.AppendLine("If Not IsDBNull(ds.Tables(0).Rows(x)(""Consumação"")) And Not IsDBNull(ds.Tables(0).Rows(x)(""Homem"")) And Not IsDBNull(ds.Tables(0).Rows(x)(""Valor Consumação Homem"")) And Not IsDBNull(ds.Tables(0).Rows(x)(""Valor Consumação Mulher"")) And Not IsDBNull(ds.Tables(0).Rows(x)(""Consumido"")) Then")
                    GravarLogConsumacao(sbLog.ToString(), Not AtualizaGrade, False)

                    ' The remaining per-card logic runs only when all five fields are present.
                    ' Convert.ToDecimal and the CBool2 tests below need real values, and
                    ' Convert.ToDecimal on DBNull throws.
                    If Not IsDBNull(ds.Tables(0).Rows(x)("Consumação")) And Not IsDBNull(ds.Tables(0).Rows(x)("Homem")) And
                       Not IsDBNull(ds.Tables(0).Rows(x)("Valor Consumação Homem")) And Not IsDBNull(ds.Tables(0).Rows(x)("Valor Consumação Mulher")) And
                       Not IsDBNull(ds.Tables(0).Rows(x)("Consumido")) Then
                        sbLog.Clear()
                        sbLog.AppendFormat("{0} - Linha: {1} Trecho do Código: Verifica se cobrar consumacao e e for consumacao ", DateTime.Now, 35557).AppendLine()
                        sbLog.AppendLine("If Converters.CBool2(ds.Tables(0).Rows(x)(""CobrarConsumacao"")) = True And Converters.CBool2(ds.Tables(0).Rows(x)(""Consumação"")) Then")
                        GravarLogConsumacao(sbLog.ToString(), Not AtualizaGrade, False)
                        ' For charged consumption rows, the result is overwritten, not added to,
                        ' with the sex-specific minimum minus consumption, and vlrMinimo takes
                        ' that minimum. For example, Homem with minimum 50 and Consumido 30 gives
                        ' 20 and vlrMinimo 50. When consumption already reaches the minimum, both
                        ' keep their earlier values.
                        If Converters.CBool2(ds.Tables(0).Rows(x)("CobrarConsumacao")) = True And Converters.CBool2(ds.Tables(0).Rows(x)("Consumação")) Then
                            sbLog.Clear()
                            sbLog.AppendFormat("{0} - Linha: {1} Trecho do Código: verifica se é homem e se o valor da consumação homem/mulher é maior do que o valor consumido ", DateTime.Now, 35557).AppendLine()
                            sbLog.AppendLine("If Converters.CBool2(ds.Tables(0).Rows(x)(""Homem"")) = True Then")
                            sbLog.AppendLine("    If Convert.ToDecimal(ds.Tables(0).Rows(x)(""Valor Consumação Homem"")) > Convert.ToDecimal(ds.Tables(0).Rows(x)(""Consumido"")) Then")
                            sbLog.AppendLine("        CalculaDIFF_CONSUMO = Convert.ToDecimal(Convert.ToDecimal(ds.Tables(0).Rows(x)(""Valor Consumação Homem"")) - Convert.ToDecimal(ds.Tables(0).Rows(x)(""Consumido"")))")
                            sbLog.AppendLine("        vlrMinimo = Convert.ToDecimal(ds.Tables(0).Rows(x)(""Valor Consumação Homem""))")
                            sbLog.AppendLine("    End If")
                            sbLog.AppendLine("Else")
                            sbLog.AppendLine("    If Convert.ToDecimal(ds.Tables(0).Rows(x)(""Valor Consumação Mulher"")) > Convert.ToDecimal(ds.Tables(0).Rows(x)(""Consumido"")) Then")
                            sbLog.AppendLine("        CalculaDIFF_CONSUMO = Convert.ToDecimal(Convert.ToDecimal(ds.Tables(0).Rows(x)(""Valor Consumação Mulher"")) - Convert.ToDecimal(ds.Tables(0).Rows(x)(""Consumido"")))")
                            sbLog.AppendLine("        vlrMinimo = Convert.ToDecimal(ds.Tables(0).Rows(x)(""Valor Consumação Mulher""))")
                            sbLog.AppendLine("    End If")
                            sbLog.AppendLine("End If")
                            If Converters.CBool2(ds.Tables(0).Rows(x)("Homem")) = True Then
                                If Convert.ToDecimal(ds.Tables(0).Rows(x)("Valor Consumação Homem")) > Convert.ToDecimal(ds.Tables(0).Rows(x)("Consumido")) Then
                                    CalculaDIFF_CONSUMO = Convert.ToDecimal(Convert.ToDecimal(ds.Tables(0).Rows(x)("Valor Consumação Homem")) - Convert.ToDecimal(ds.Tables(0).Rows(x)("Consumido")))
                                    vlrMinimo = Convert.ToDecimal(ds.Tables(0).Rows(x)("Valor Consumação Homem"))
                                End If
                            Else
                                If Convert.ToDecimal(ds.Tables(0).Rows(x)("Valor Consumação Mulher")) > Convert.ToDecimal(ds.Tables(0).Rows(x)("Consumido")) Then
                                    CalculaDIFF_CONSUMO = Convert.ToDecimal(Convert.ToDecimal(ds.Tables(0).Rows(x)("Valor Consumação Mulher")) - Convert.ToDecimal(ds.Tables(0).Rows(x)("Consumido")))
                                    vlrMinimo = Convert.ToDecimal(ds.Tables(0).Rows(x)("Valor Consumação Mulher"))
                                End If
                            End If
                            sbLog.AppendFormat("Valores: CalculaDIFF_CONSUMO == {0}", CalculaDIFF_CONSUMO).AppendLine()
                            sbLog.AppendFormat("Valores: ds.Tables(0).Rows(x)(""Valor Consumação Homem"") == {0}", ds.Tables(0).Rows(x)("Valor Consumação Homem")).AppendLine()
                            sbLog.AppendFormat("Valores: ds.Tables(0).Rows(x)(""Consumido"") == {0}", ds.Tables(0).Rows(x)("Consumido")).AppendLine()
                            sbLog.AppendFormat("Valores: vlrMinimo == {0}", vlrMinimo).AppendLine()
                            sbLog.AppendFormat("Valores: ds.Tables(0).Rows(x)(""Valor Consumação Mulher"") == {0}", ds.Tables(0).Rows(x)("Valor Consumação Mulher")).AppendLine()
                            GravarLogConsumacao(sbLog.ToString(), Not AtualizaGrade, False)
                        End If


                    End If

                    sbLog.Clear()
                    sbLog.AppendFormat("{0} - Linha: {1} Trecho do Código: Se não for cobrar consumação, variável valorProdutoSemConsumacao recebe o valor consumido", DateTime.Now, 35605).AppendLine()
                    sbLog.AppendLine("If Converters.CBool2(ds.Tables(0).Rows(x)(""CobrarConsumacao"")) = False Then")
                    sbLog.AppendLine("    valorProdutoSemConsumacao = Convert.ToDecimal(FormataPreco(ds.Tables(0).Rows(x)(""Consumido"")))")
                    sbLog.AppendLine("    'If Not SubtotalVenda Then")
                    sbLog.AppendLine("    '    valorSubTotal += valorProdutoSemConsumacao")
                    sbLog.AppendLine("    'End If")
                    sbLog.AppendLine("End If")
                    sbLog.AppendLine("valorSubTotal += Convert.ToDecimal(FormataPreco(ds.Tables(0).Rows(x)(""Consumido"")))")

                    ' As in the grouped branch, the Consumido of every uncounted row is added up.
                    If Converters.CBool2(ds.Tables(0).Rows(x)("CobrarConsumacao")) = False Then
                        valorProdutoSemConsumacao += Convert.ToDecimal(FormataPreco(ds.Tables(0).Rows(x)("Consumido")))
                    End If

                    ' Every row's consumption, counted or not, goes into valorSubTotal. The final
                    ' adjustment subtracts valorProdutoSemConsumacao back out, so items outside
                    ' the minimum do not reduce the shortfall.
                    valorSubTotal += Convert.ToDecimal(FormataPreco(ds.Tables(0).Rows(x)("Consumido")))

                    sbLog.AppendFormat("Valores: ds.Tables(0).Rows(x)(""CobrarConsumacao"") == {0}", ds.Tables(0).Rows(x)("CobrarConsumacao")).AppendLine()
                    sbLog.AppendFormat("Valores: valorProdutoSemConsumacao == {0}", valorProdutoSemConsumacao).AppendLine()
                    sbLog.AppendFormat("Valores: ds.Tables(0).Rows(x)(""Consumido"") == {0}", ds.Tables(0).Rows(x)("Consumido")).AppendLine()
                    sbLog.AppendFormat("Valores: valorSubTotal == {0}", valorSubTotal).AppendLine()
                    GravarLogConsumacao(sbLog.ToString(), Not AtualizaGrade, False)

                Next
                sbLog.Clear()
                sbLog.AppendFormat("{0} - Linha: {1} Trecho do Código: se a variável semConsumacao for true, retorna o valor da CalculaDIFF_CONSUMO", DateTime.Now, 35629).AppendLine()
                sbLog.AppendLine("If semConsumacao = True Then Return CalculaDIFF_CONSUMO")
                sbLog.AppendFormat("Valores: semConsumacao == {0}", semConsumacao).AppendLine()
                sbLog.AppendFormat("Valores: CalculaDIFF_CONSUMO == {0}", CalculaDIFF_CONSUMO).AppendLine()
                GravarLogConsumacao(sbLog.ToString(), Not AtualizaGrade, False)
                ' With semConsumacao set, the per-card result is returned as it stands, skipping
                ' both the clamp to zero and the final adjustment.
                If semConsumacao = True Then Return CalculaDIFF_CONSUMO
            Else
                sbLog.Clear()
                sbLog.AppendFormat("{0} - Linha: {1} Trecho do Código: Dentro do else da Validação de verificação se é pra cobrar a consumação individual", DateTime.Now, 35630).AppendLine()
                sbLog.AppendFormat("****ITERAÇÃO {0} *****", x).AppendLine()
                sbLog.AppendLine("If Individual = True Then")
                sbLog.AppendLine("Else")
                sbLog.AppendLine("    Dim UltimoCartaoLido As Integer = 0")
                sbLog.AppendLine("    For x = 0 To ds.Tables(0).Rows.Count - 1")
                sbLog.AppendFormat(" Valores: Individual == {0}", Individual.ToString()).AppendLine()
                sbLog.AppendFormat(" Valores: x == {0}", x.ToString()).AppendLine()
                GravarLogConsumacao(sbLog.ToString(), Not AtualizaGrade, False)

                ' Grouped mode. UltimoCartaoLido holds the card number of the previous row.
                ' Because rows are sorted by card, a change in this value marks the first row of
                ' each card, so per-card minimums are taken once even when a card spans several
                ' rows. Starting at 0 makes the first row count as new, unless a card is numbered
                ' 0.
                Dim UltimoCartaoLido As Integer = 0
                For x = 0 To ds.Tables(0).Rows.Count - 1
                    sbLog.Clear()
                    sbLog.AppendFormat("{0} - Linha: {1} Trecho do Código: Dentro do FOR", DateTime.Now, 35658).AppendLine()
                    sbLog.AppendLine("If ds.Tables(0).Rows(0)(""Homem"") Then")
                    sbLog.AppendLine("    CalculaDIFF_CONSUMO += C_decCampo(ds.Tables(0).Rows(0)(""Valor Consumação Homem""))")
                    sbLog.AppendLine("Else")
                    sbLog.AppendLine("    CalculaDIFF_CONSUMO += C_decCampo(ds.Tables(0).Rows(0)(""Valor Consumação Mulher""))")
                    sbLog.AppendLine("End If")
                    sbLog.AppendFormat(" Valores: ds.Tables(0).Rows.Count - 1 == {0}", (ds.Tables(0).Rows.Count - 1).ToString()).AppendLine()
                    sbLog.AppendFormat(" Valores: ds.Tables(0).Rows(0)(""Homem"") == {0}", ds.Tables(0).Rows(0)("Homem")).AppendLine()
                    sbLog.AppendFormat(" Valores: Antes CalculaDIFF_CONSUMO == {0}", CalculaDIFF_CONSUMO).AppendLine()
                    sbLog.AppendFormat(" Valores: ds.Tables(0).Rows(0)(""Valor Consumação Homem"") == {0}", ds.Tables(0).Rows(0)("Valor Consumação Homem")).AppendLine()
                    sbLog.AppendFormat(" Valores: ds.Tables(0).Rows(0)(""Valor Consumação Mulher"") == {0}", ds.Tables(0).Rows(0)("Valor Consumação Mulher")).AppendLine()
                    ' The sex-specific minimum of each distinct card is added here, before the
                    ' null checks below and regardless of the consumption flag. For example, cards
                    ' 12 (Homem, 50) and 15 (Mulher, 40) give 90. This sum is what semConsumacao
                    ' returns; otherwise it is overwritten after the loop.
                    If UltimoCartaoLido <> ds.Tables(0).Rows(x)("Cartão") Then
                        If ds.Tables(0).Rows(x)("Homem") Then
                            CalculaDIFF_CONSUMO += C_decCampo(ds.Tables(0).Rows(x)("Valor Consumação Homem"))
                        Else
                            CalculaDIFF_CONSUMO += C_decCampo(ds.Tables(0).Rows(x)("Valor Consumação Mulher"))
                        End If
                    End If
                    sbLog.AppendFormat(" Valores: Depois CalculaDIFF_CONSUMO == {0}", CalculaDIFF_CONSUMO).AppendLine()
                    GravarLogConsumacao(sbLog.ToString(), Not AtualizaGrade, False)

                    sbLog.Clear()
                    sbLog.AppendFormat("{0} - Linha: {1} Trecho do Código: If pra testar se o cartao é Consumacao e os campos homem, Valor consumação homem, valor consumação mulher e consumido não são nulos", DateTime.Now, 35669).AppendLine()
                    sbLog.AppendLine("If Not IsDBNull(ds.Tables(0).Rows(x)(""Consumação"")) And Not IsDBNull(ds.Tables(0).Rows(x)(""Homem"")) And Not IsDBNull(ds.Tables(0).Rows(x)(""Valor Consumação Homem"")) And Not IsDBNull(ds.Tables(0).Rows(x)(""Valor Consumação Mulher"")) And Not IsDBNull(ds.Tables(0).Rows(x)(""Consumido"")) Then")
                    GravarLogConsumacao(sbLog.ToString(), Not AtualizaGrade, False)

                    ' This is the same five-field null guard as in per-card mode. Only rows that
                    ' pass it add to vlrMinimo, vlrTotal and valorProdutoSemConsumacao.
                    If Not IsDBNull(ds.Tables(0).Rows(x)("Consumação")) And Not IsDBNull(ds.Tables(0).Rows(x)("Homem")) And
                        Not IsDBNull(ds.Tables(0).Rows(x)("Valor Consumação Homem")) And Not IsDBNull(ds.Tables(0).Rows(x)("Valor Consumação Mulher")) And
                        Not IsDBNull(ds.Tables(0).Rows(x)("Consumido")) Then
                        sbLog.Clear()
                        sbLog.AppendFormat("{0} - Linha: {1} Trecho do Código: comparação do cartão atual é diferente do ultimoCartaoLido ", DateTime.Now, 35715).AppendLine()
                        sbLog.AppendLine("If UltimoCartaoLido <> ds.Tables(0).Rows(x)(""Cartão"") Then")
                        sbLog.AppendLine("    If (Converters.CBool2(ds.Tables(0).Rows(x)(""Consumação"")) = True)")
                        sbLog.AppendLine("        If UsandoTouch Or AcumularConsumacao Then")
                        sbLog.AppendLine("            If Converters.CBool2(ds.Tables(0).Rows(x)(""Homem"")) = True Then")
                        sbLog.AppendLine("                vlrMinimo += Convert.ToDecimal(ds.Tables(0).Rows(x)(""Valor Consumação Homem""))")
                        sbLog.AppendLine("            Else")
                        sbLog.AppendLine("                vlrMinimo += Convert.ToDecimal(ds.Tables(0).Rows(x)(""Valor Consumação Mulher""))")
                        sbLog.AppendLine("            End If")
                        sbLog.AppendLine("        Else")
                        sbLog.AppendLine("            If Converters.CBool2(ds.Tables(0).Rows(x)(""Homem"")) = True Then")
                        sbLog.AppendLine("                vlrMinimo = Convert.ToDecimal(ds.Tables(0).Rows(x)(""Valor Consumação Homem""))")
                        sbLog.AppendLine("            Else")
                        sbLog.AppendLine("                vlrMinimo = Convert.ToDecimal(ds.Tables(0).Rows(x)(""Valor Consumação Mulher""))")
                        sbLog.AppendLine("            End If")
                        sbLog.AppendLine("        End If")
                        sbLog.AppendLine("    End If")
                        sbLog.AppendLine("End If")
                        If UltimoCartaoLido <> ds.Tables(0).Rows(x)("Cartão") Then
                            If Converters.CBool2(ds.Tables(0).Rows(x)("Consumação")) = True Then
                                ' With UsandoTouch or AcumularConsumacao, the minimums of all
                                ' consumption cards add up in vlrMinimo, giving 50 + 40 = 90 for
                                ' the two cards above. Otherwise each new consumption card
                                ' replaces the value, so the last one in card order decides,
                                ' giving 40.
                                If UsandoTouch Or AcumularConsumacao Then
                                    If Converters.CBool2(ds.Tables(0).Rows(x)("Homem")) = True Then
                                        vlrMinimo += Convert.ToDecimal(ds.Tables(0).Rows(x)("Valor Consumação Homem"))
                                    Else
                                        vlrMinimo += Convert.ToDecimal(ds.Tables(0).Rows(x)("Valor Consumação Mulher"))
                                    End If
                                Else
                                    If Converters.CBool2(ds.Tables(0).Rows(x)("Homem")) = True Then
                                        vlrMinimo = Convert.ToDecimal(ds.Tables(0).Rows(x)("Valor Consumação Homem"))
                                    Else
                                        vlrMinimo = Convert.ToDecimal(ds.Tables(0).Rows(x)("Valor Consumação Mulher"))
                                    End If
                                End If
                            End If
                        End If
                        sbLog.AppendFormat(" Valores: UltimoCartaoLido == {0}", UltimoCartaoLido).AppendLine()
                        sbLog.AppendFormat(" Valores: ds.Tables(0).Rows(x)(""Cartão"") == {0}", ds.Tables(0).Rows(x)("Cartão")).AppendLine()
                        sbLog.AppendFormat(" Valores: ds.Tables(0).Rows(x)(""Consumação"") == {0}", ds.Tables(0).Rows(x)("Consumação").ToString()).AppendLine()
                        sbLog.AppendFormat(" Valores: ds.Tables(0).Rows(0)(""Homem"") == {0}", ds.Tables(0).Rows(0)("Homem")).AppendLine()
                        sbLog.AppendFormat(" Valores: ds.Tables(0).Rows(0)(""Valor Consumação Homem"") == {0}", ds.Tables(0).Rows(0)("Valor Consumação Homem")).AppendLine()
                        sbLog.AppendFormat(" Valores: ds.Tables(0).Rows(0)(""Valor Consumação Mulher"") == {0}", ds.Tables(0).Rows(0)("Valor Consumação Mulher")).AppendLine()
                        sbLog.AppendFormat(" Valores: vlrMinimo == {0}", vlrMinimo).AppendLine()
                        GravarLogConsumacao(sbLog.ToString(), Not AtualizaGrade, False)

                        sbLog.Clear()
                        sbLog.AppendFormat("{0} - Linha: {1} Trecho do Código: comparação do cartão atual é diferente do ultimoCartaoLido ", DateTime.Now, 35750).AppendLine()
                        sbLog.AppendLine("If Converters.CBool2(ds.Tables(0).Rows(x)(""CobrarConsumacao"")) = False Then")
                        sbLog.AppendLine("    valorProdutoSemConsumacao += Convert.ToDecimal(FormataPreco(ds.Tables(0).Rows(x)(""Consumido"")))")
                        sbLog.AppendLine("End If")
                        sbLog.AppendLine("vlrTotal += Convert.ToDecimal(FormataPreco(ds.Tables(0).Rows(x)(""Consumido"")))")
                        sbLog.AppendLine("If UltimoCartaoLido <> ds.Tables(0).Rows(x)(""Cartão"") Then")
                        ' Unlike the minimum, consumption is taken from every guarded row of a
                        ' card, not only the first. A card split into counted and uncounted rows
                        ' therefore adds both amounts to vlrTotal, and only the uncounted one to
                        ' valorProdutoSemConsumacao.
                        If Converters.CBool2(ds.Tables(0).Rows(x)("CobrarConsumacao")) = False Then
                            valorProdutoSemConsumacao += Convert.ToDecimal(FormataPreco(ds.Tables(0).Rows(x)("Consumido")))
                        End If

                        vlrTotal += Convert.ToDecimal(FormataPreco(ds.Tables(0).Rows(x)("Consumido")))
                        sbLog.AppendFormat(" Valores: ds.Tables(0).Rows(x)(""CobrarConsumacao"") == {0}", ds.Tables(0).Rows(x)("CobrarConsumacao")).AppendLine()
                        sbLog.AppendFormat(" Valores: valorProdutoSemConsumacao == {0}", valorProdutoSemConsumacao).AppendLine()
                        sbLog.AppendFormat(" Valores: ds.Tables(0).Rows(x)(""Consumido"") == {0}", ds.Tables(0).Rows(x)("Consumido")).AppendLine()
                        sbLog.AppendFormat(" Valores: vlrTotal == {0}", vlrTotal).AppendLine()
                        GravarLogConsumacao(sbLog.ToString(), Not AtualizaGrade, False)
                    End If

                    sbLog.Clear()
                    sbLog.AppendFormat("{0} - Linha: {1} Trecho do Código: setando a variavel ultimoCartaoLido ", DateTime.Now, 35669).AppendLine()
                    sbLog.AppendLine("UltimoCartaoLido = ds.Tables(0).Rows(x)(""Cartão"")")
                    sbLog.AppendFormat(" Valores: Antes de Receber Valor: UltimoCartaoLido == {0}", UltimoCartaoLido).AppendLine()
                    ' Updated after the checks so that the next row is compared with this one. It
                    ' is also updated for rows skipped by the null guard.
                    UltimoCartaoLido = ds.Tables(0).Rows(x)("Cartão")
                    sbLog.AppendFormat(" Valores:  Depois de Receber Valor: UltimoCartaoLido == {0}", UltimoCartaoLido).AppendLine()
                    sbLog.AppendFormat(" Valores: ds.Tables(0).Rows(x)(""Cartão"") == {0}", ds.Tables(0).Rows(x)("Cartão")).AppendLine()
                    GravarLogConsumacao(sbLog.ToString(), Not AtualizaGrade, False)

                Next
                sbLog.Clear()
                sbLog.AppendFormat("{0} - Linha: {1} Trecho do Código: calculando valores de retorno do método ", DateTime.Now, 35669).AppendLine()
                sbLog.AppendLine("If semConsumacao = True Then Return CalculaDIFF_CONSUMO")
                sbLog.AppendLine("valorSubTotal = vlrTotal")
                sbLog.AppendLine("CalculaDIFF_CONSUMO = vlrMinimo - vlrTotal")
                sbLog.AppendFormat(" Valores: semConsumacao == {0}", semConsumacao.ToString()).AppendLine()
                sbLog.AppendFormat(" Valores: CalculaDIFF_CONSUMO == {0}", CalculaDIFF_CONSUMO).AppendLine()
                ' In grouped mode, semConsumacao returns the summed card minimums from the loop
                ' rather than a difference, again without the clamp or the final adjustment.
                If semConsumacao = True Then
                    GravarLogConsumacao(sbLog.ToString(), Not AtualizaGrade, False)
                    Return CalculaDIFF_CONSUMO
                End If
                ' Otherwise the result becomes minimum minus total consumption. With 40 consumed,
                ' that is 90 − 40 = 50 with the accumulated minimum, or 40 − 40 = 0 when only the
                ' last card counts. valorSubTotal takes vlrTotal so that the final adjustment sees
                ' the grouped total.
                valorSubTotal = vlrTotal
                CalculaDIFF_CONSUMO = vlrMinimo - vlrTotal
                sbLog.AppendFormat(" Valores: valorSubTotal == {0}", valorSubTotal).AppendLine()
                sbLog.AppendFormat(" Valores: vlrTotal == {0}", vlrTotal).AppendLine()
                sbLog.AppendFormat(" Valores: CalculaDIFF_CONSUMO == {0}", CalculaDIFF_CONSUMO).AppendLine()
                sbLog.AppendFormat(" Valores: vlrMinimo == {0}", vlrMinimo).AppendLine()
                GravarLogConsumacao(sbLog.ToString(), Not AtualizaGrade, False)
            End If

            sbLog.Clear()
            sbLog.AppendFormat("{0} - Linha: {1} Trecho do Código: se o valor calculado for negativo, retorna 0 ", DateTime.Now, 35669).AppendLine()
            sbLog.AppendLine("If CalculaDIFF_CONSUMO < 0 Then")
            sbLog.AppendLine("    CalculaDIFF_CONSUMO = 0")
            sbLog.AppendLine("End If")
            sbLog.AppendFormat(" Valores: Antes do if CalculaDIFF_CONSUMO == {0}", CalculaDIFF_CONSUMO).AppendLine()
            ' A negative difference, where consumption already exceeds the minimum, becomes 0 for
            ' both modes.
            If CalculaDIFF_CONSUMO < 0 Then
                CalculaDIFF_CONSUMO = 0
            End If
            sbLog.AppendFormat(" Valores: depois do If CalculaDIFF_CONSUMO == {0}", CalculaDIFF_CONSUMO).AppendLine()
            GravarLogConsumacao(sbLog.ToString(), Not AtualizaGrade, False)

            sbLog.Clear()
            sbLog.AppendFormat("{0} - Linha: {1} Trecho do Código: ajustes finais no calculo", DateTime.Now, 35669).AppendLine()
            sbLog.AppendLine("Dim diferencaPrograma As Decimal = vlrMinimo - (Math.Abs(valorSubTotal - valorProdutoSemConsumacao))")
            sbLog.AppendLine("If diferencaPrograma > 0 Then")
            sbLog.AppendLine("    If CalculaDIFF_CONSUMO <> diferencaPrograma Then")
            sbLog.AppendLine("        CalculaDIFF_CONSUMO = diferencaPrograma")
            sbLog.AppendLine("    End If")
            sbLog.AppendLine("End If")
            sbLog.AppendFormat(" Valores: vlrMinimo == {0}", vlrMinimo).AppendLine()
            sbLog.AppendFormat(" Valores: (Math.Abs(valorSubTotal - valorProdutoSemConsumacao)) == {0}", Math.Abs(valorSubTotal - valorProdutoSemConsumacao)).AppendLine()
            sbLog.AppendFormat(" Valores: valorSubTotal == {0}", valorSubTotal).AppendLine()
            sbLog.AppendFormat(" Valores: valorProdutoSemConsumacao == {0}", valorProdutoSemConsumacao).AppendLine()
            ' diferencaPrograma measures the shortfall only against consumption that counts toward
            ' the minimum. With vlrMinimo 90, valorSubTotal 40 and valorProdutoSemConsumacao 10,
            ' it is 90 − |30| = 60, which replaces the 50 found above. When it is zero or
            ' negative, the clamped result stands. In per-card mode with no charged card,
            ' vlrMinimo stays 0, so no replacement happens.
            Dim diferencaPrograma As Decimal = vlrMinimo - (Math.Abs(valorSubTotal - valorProdutoSemConsumacao))
            If diferencaPrograma > 0 Then
                If CalculaDIFF_CONSUMO <> diferencaPrograma Then
                    CalculaDIFF_CONSUMO = diferencaPrograma
                End If
            End If
            sbLog.AppendFormat(" Valores: diferencaPrograma == {0}", diferencaPrograma).AppendLine()
            sbLog.AppendFormat(" Valores: Antes do if CalculaDIFF_CONSUMO == {0}", CalculaDIFF_CONSUMO).AppendLine()
            sbLog.AppendFormat(" Valores: depois do If CalculaDIFF_CONSUMO == {0}", CalculaDIFF_CONSUMO).AppendLine()
            GravarLogConsumacao(sbLog.ToString(), Not AtualizaGrade, False)
        Catch ex As Exception
            ' A failure anywhere above is shown in a message box, and the function then returns
            ' the value reached so far. Examples are a bad happy-hour time, a missing column, or a
            ' null where a conversion needs a value.
            MsgBox(ex.Message)
        End Try
    End Function
End Class
End Namespace
