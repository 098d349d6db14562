' Builds the SQL that reads the items of a table (Mesa) for a fiscal document, turns date text
' into SQL literals, and holds small UI and data helpers used across the program. QueryProdutoNFD
' only returns the query text: the caller runs it and reads one result set per requested block, in
' the order not-cancelled then cancelled. The dialog launchers check access first (TelaPassword or
' ComCLS.acessoConfirma) and only then open a modal form. Most helpers catch their own errors,
' either silently or with a message box, so callers get a default result instead of an exception.
Imports System.Data.SqlClient
Imports System.BitConverter
Imports ClassesMisterChefNet.Configuracoes
Imports DevExpress.XtraBars
Imports ClassesMisterChefNet.ClasseMovimentacao

Partial Public Module FuncoesDados

#Region " Declarações Globais "

#End Region

#Region " Procedures "

    ''' <summary>
    ''' Returns a T-SQL batch with up to two SELECTs: the first (arzNaoCanceado) reads
    ''' [Movimentação], the second (arzCancelado) reads [Pedidos Cancelados ECF]. If both flags are
    ''' set, the texts are joined into one batch and the caller gets two result sets. If neither is
    ''' set, the starting value is returned unchanged. The two blocks do not return the same
    ''' columns, so a reader must treat them as different shapes. On an exception, a message box is
    ''' shown and whatever text was built so far is returned.
    ''' </summary>
    Function QueryProdutoNFD(arzMesa As String, arzNaoCanceado As Boolean, arzCancelado As Boolean, Optional vendaSat As Boolean = False) As String

        '==========================================================================================
        Dim StrSql As String = Nullo
        Try
            '==========================================================================================
            '01
            If arzNaoCanceado Then
                StrSql += "SELECT "
                StrSql += "    O.[Código Produto], "
                StrSql += "    O.[Nome Produto], "
                StrSql += vbTab & "O.[Preço], "
                StrSql += vbTab & "O.[Preço Original], "
                StrSql += vbTab & "O.[Imposto], "
                StrSql += vbTab & "O.[Tributo], "
                StrSql += vbTab & "SUM(O.[Quantidade]) as [Quantidade], "
                StrSql += "    E.[Unidade], "
                StrSql += vbTab & "E.[CFOP_Venda] as [CFOP], "
                StrSql += vbTab & "E.[CST_CSOSN_Venda] as [CST], "
                StrSql += vbTab & "O.[Cobrar Serviço], "
                StrSql += vbTab & "E.[COD_NCM], "
                StrSql += vbTab & "Isnull(E.[PIS_valor], 0)   AS [PIS_valor],"
                StrSql += vbTab & "Isnull(E.[PIS], 0)   AS [PIS],"
                StrSql += vbTab & "Isnull(E.[PIS_Tipo_Calculo], '')   AS [PIS_Tipo_Calculo],"
                StrSql += vbTab & "isnull(E.[CST_PIS], '')  AS [CST_PIS], "
                StrSql += vbTab & "isnull(E.[TIPO_ITEM], '')  AS [TIPO_ITEM],"
                StrSql += vbTab & "Isnull(E.[CST_COFINS], '')  AS [CST_COFINS],"
                StrSql += vbTab & "Isnull(E.[COFINS_TIPO_CALCULO], '')  AS [COFINS_TIPO_CALCULO],"
                StrSql += vbTab & "Isnull(E.[COFINS_VALOR], 0)   AS [COFINS_VALOR],"
                StrSql += vbTab & "Isnull(E.[COFINS], 0)   AS [COFINS], "
                StrSql += vbTab & "Isnull(E.[PER_REDUCAO_BC_ICMS], 0)   AS [PER_REDUCAO_BC_ICMS], "
                StrSql += vbTab & "Isnull(E.[CSOSN], 0)   AS [CSOSN], "
                StrSql += "    E.BC_ICMSST_Entrada, "
                StrSql += "    E.Valor_ICMSST_Entrada, "
                StrSql += "    E.Cod_Fornecedor_ST, "
                StrSql += "    E.NF_Fornec_ST, "
                StrSql += "    E.Serie_NF_ST, "
                StrSql += vbTab & "SUM(Isnull(O.descontoSocioTorcedor, 0))   AS [descontoSocioTorcedor],"
                StrSql += vbTab & "Isnull(O.cpfSocioTorcedor, 0)   AS [cpfSocioTorcedor]"
                ' The federal rate depends on the first character of E.[CST]: 0, 3, 4 or 5 selects
                ' oi.NacionalFederal, and anything else selects oi.ImportadosFederal. For example,
                ' a CST starting with 2, quantity 2, price 10, discount 1 and a rate of 13.45
                ' gives (20 - 1) * 13.45 / 100 = 2.5555, rounded to 2.56. The discount is taken
                ' off once per row here, while valorDesconto below multiplies it by the quantity.
                StrSql += "    ,ROUND(ISNULL(SUM(((O.[Quantidade] * O.[Preço]) - O.[Valor Desconto]) * (CASE WHEN SUBSTRING(ISNULL(CONVERT(VARCHAR, ISNULL(e.[CST], '0')), '0'), 1, 1) NOT IN ('0','3','4','5') THEN oi.ImportadosFederal ELSE oi.NacionalFederal END / 100)),0), 2) AS ValorTributosFederais"
                StrSql += "    ,ROUND(ISNULL(SUM(((O.[Quantidade] * O.[Preço]) - O.[Valor Desconto]) * (oi.Estadual / 100)),0), 2) AS ValorTributosEstaduais"
                StrSql += "    ,ROUND(ISNULL(SUM(((O.[Quantidade] * O.[Preço]) - O.[Valor Desconto]) * (oi.Municipal / 100)),0), 2) AS ValorTributosMunicipais"
                ' Gives the discount per unit times the quantity, summed over the grouped rows.
                ' For example, a discount of 1.5 on 3 units adds 4.5.
                StrSql += "    ,SUM(ISNULL([VALOR DESCONTO],0) * Quantidade) AS valorDesconto "
                StrSql += "    ,ID_FRACAO "
                StrSql += "    ,CodServicoAbrasf "
                StrSql += "    ,IndicadorExigibilidadeISS "
                StrSql += "    ,IndicadorIncentivoFiscal "
                StrSql += "    ,ISNULL(oi.Chave,'') AS Chave "
                StrSql += "    ,ISNULL(oi.Fonte,'') AS Fonte "
                StrSql += "    ,E.IndicadorNaturezaOperacaoISSQN "
                StrSql += "    ,O.[AcrescimoFracionado] "
                ' DescontoRateado and AcrescimoRateado are always returned as zero MONEY columns,
                ' so every row carries these fields with a fixed type.
                StrSql += "    ,CAST(0 AS MONEY) DescontoRateado "
                StrSql += "    ,CAST(0 AS MONEY) AcrescimoRateado "

                ' IDENTITY() is only allowed in SELECT ... INTO, so in SAT mode the grouped rows
                ' go into #temp with a running NumeroItem instead of being returned straight away.
                If vendaSat Then
                    StrSql += "    ,IDENTITY(int, 1,1) AS NumeroItem INTO #temp "
                End If

                StrSql += "FROM "
                StrSql += vbTab & "[Movimentação] O "
                StrSql += "INNER JOIN "
                StrSql += vbTab & "[Estoque] E ON O.[Código Produto] = E.[Código Produto] "
                ' This is a LEFT JOIN, so a product with no matching NCM row (or only rows whose
                ' EX is not 0) is still listed. Its tax amounts come out as 0 through the ISNULLs,
                ' and Chave and Fonte come out as empty text.
                StrSql += " LEFT JOIN [OlhoNoImpostoNova] oi ON ISNULL(E.[COD_NCM], 0) = Oi.CODIGO AND ISNULL(oi.[EX],0) = 0 "
                StrSql += "WHERE "
                ' Only rows of the given Mesa are read, for the configured store and with a
                ' non-zero price. Zero-priced items never appear in the result.
                StrSql += vbTab & "O.[Mesa] = " & crtNumero(arzMesa) & " AND E.[Loja] = " & crtNumero(ClassesMisterChefNet.ClasseFuncoesGerais.ConfigLoja) & " AND O.[Preço] <> 0 "
                ' Every non-aggregated column in the SELECT must appear here. When the same
                ' product has different prices, original prices or fractions, it stays on separate
                ' lines, and only the quantities and discounts of identical lines are summed.
                StrSql += "GROUP BY "
                StrSql += vbTab & "O.[Código Produto], "
                StrSql += vbTab & "O.[Nome Produto], "
                StrSql += vbTab & "O.[Preço], "
                StrSql += vbTab & "O.[Preço Original], "
                StrSql += vbTab & "O.[Imposto], "
                StrSql += vbTab & "O.[Tributo], "
                StrSql += vbTab & "E.[Unidade], "
                StrSql += vbTab & "E.[CFOP_Venda],"
                StrSql += vbTab & "E.[CST_CSOSN_Venda],"
                StrSql += vbTab & "O.[Cobrar Serviço], "
                StrSql += vbTab & "E.[COD_NCM], "
                StrSql += vbTab & "E.[PIS_valor],"
                StrSql += vbTab & "E.[PIS],"
                StrSql += vbTab & "E.[PIS_Tipo_Calculo],"
                StrSql += vbTab & "E.[CST_PIS],"
                StrSql += vbTab & "E.[TIPO_ITEM],"
                StrSql += vbTab & "E.[COFINS_valor],"
                StrSql += vbTab & "E.[COFINS],"
                StrSql += vbTab & "E.[COFINS_Tipo_Calculo],"
                StrSql += vbTab & "E.[CST_COFINS],"
                StrSql += vbTab & "E.[PER_REDUCAO_BC_ICMS],"
                StrSql += vbTab & "E.[CSOSN],"
                StrSql += "    E.BC_ICMSST_Entrada, "
                StrSql += "    E.Valor_ICMSST_Entrada, "
                StrSql += "    E.Cod_Fornecedor_ST, "
                StrSql += "    E.NF_Fornec_ST, "
                StrSql += "    E.Serie_NF_ST, "
                StrSql += vbTab & "O.cpfSocioTorcedor "
                StrSql += "    ,ID_FRACAO "
                StrSql += "    ,CodServicoAbrasf "
                StrSql += "    ,IndicadorExigibilidadeISS "
                StrSql += "    ,IndicadorIncentivoFiscal "
                StrSql += "    ,oi.Chave"
                StrSql += "    ,oi.Fonte "
                StrSql += "    ,E.IndicadorNaturezaOperacaoISSQN "
                StrSql += "    ,O.[AcrescimoFracionado] "
                StrSql += "ORDER BY "
                ' Lines of the same product come out together, with the highest original price
                ' first.
                StrSql += vbTab & "O.[Código Produto], [Preço Original] DESC "

                If vendaSat Then
                    ' In SAT mode the rows are returned from #temp in NumeroItem order, and the
                    ' table is then dropped within the same batch. This lets the cancelled block
                    ' create its own #temp afterwards when both flags are set.
                    StrSql += " SELECT * FROM #Temp ORDER BY NumeroItem " & _
                                " DROP TABLE #Temp "
                End If

            End If

            '02
            If arzCancelado Then
                ' Unlike the first block, Imposto, Tributo and Cobrar Serviço come from [Estoque]
                ' rather than from the order row. No discount is subtracted, AcrescimoFracionado
                ' is returned as zero, and ID_FRACAO and the socio-torcedor columns are not
                ' returned.
                StrSql += "SELECT "
                StrSql += vbTab & "O.[Código Produto], "
                StrSql += vbTab & "O.[Nome Produto], "
                StrSql += vbTab & "O.[Preço], "
                StrSql += vbTab & "E.[Imposto], "
                StrSql += vbTab & "E.[Tributo], "
                StrSql += vbTab & "SUM(O.[Quantidade]) as [Quantidade], "
                StrSql += vbTab & "E.[Unidade], "
                StrSql += vbTab & "E.[CFOP_Venda] AS [CFOP], "
                StrSql += vbTab & "E.[CST_CSOSN_Venda] as [CST], "
                StrSql += vbTab & "E.[Cobrar Serviço], "
                StrSql += vbTab & "E.[COD_NCM], "
                StrSql += vbTab & "Isnull(E.[PIS_valor], 0)   AS [PIS_valor],"
                StrSql += vbTab & "Isnull(E.[PIS], 0)   AS [PIS],"
                StrSql += vbTab & "Isnull(E.[PIS_Tipo_Calculo], '')   AS [PIS_Tipo_Calculo],"
                StrSql += vbTab & "isnull(E.[CST_PIS], '')  AS [CST_PIS], "
                StrSql += vbTab & "isnull(E.[TIPO_ITEM], '')  AS [TIPO_ITEM],"
                StrSql += vbTab & "Isnull(E.[CST_COFINS], '')  AS [CST_COFINS],"
                StrSql += vbTab & "Isnull(E.[COFINS_TIPO_CALCULO], '')  AS [COFINS_TIPO_CALCULO],"
                StrSql += vbTab & "Isnull(E.[COFINS_VALOR], 0)   AS [COFINS_VALOR],"
                StrSql += vbTab & "Isnull(E.[COFINS], 0)   AS [COFINS], "
                StrSql += vbTab & "Isnull(E.[PER_REDUCAO_BC_ICMS], 0)   AS [PER_REDUCAO_BC_ICMS], "
                StrSql += vbTab & "Isnull(E.[CSOSN], 0)   AS [CSOSN], "
                StrSql += "    E.BC_ICMSST_Entrada, "
                StrSql += "    E.Valor_ICMSST_Entrada, "
                StrSql += "    E.Cod_Fornecedor_ST, "
                StrSql += "    E.NF_Fornec_ST, "
                StrSql += "    E.Serie_NF_ST "
                ' Uses the same CST rule as the first block to choose between the national and
                ' imported federal rate, but the base is the plain quantity times price.
                StrSql += "    ,ROUND(ISNULL(SUM((O.[Quantidade] * O.[Preço]) * (CASE WHEN SUBSTRING(ISNULL(CONVERT(VARCHAR, ISNULL(e.[CST], '0')), '0'), 1, 1) NOT IN ('0','3','4','5') THEN oi.ImportadosFederal ELSE oi.NacionalFederal END / 100)),0), 2) AS ValorTributosFederais"
                StrSql += "    ,ROUND(ISNULL(SUM((O.[Quantidade] * O.[Preço]) * (oi.Estadual / 100)),0), 2) AS ValorTributosEstaduais"
                StrSql += "    ,ROUND(ISNULL(SUM((O.[Quantidade] * O.[Preço]) * (oi.Municipal / 100)),0), 2) AS ValorTributosMunicipais"
                StrSql += "    ,CodServicoAbrasf "
                StrSql += "    ,IndicadorExigibilidadeISS "
                StrSql += "    ,IndicadorIncentivoFiscal "
                StrSql += "    ,ISNULL(oi.Chave,'') AS Chave "
                StrSql += "    ,ISNULL(oi.Fonte,'') AS Fonte "
                StrSql += "    ,E.IndicadorNaturezaOperacaoISSQN "
                StrSql += "    ,CAST(0 AS MONEY) AS [AcrescimoFracionado] "
                StrSql += "    ,CAST(0 AS MONEY) DescontoRateado "
                StrSql += "    ,CAST(0 AS MONEY) AcrescimoRateado "

                If vendaSat Then
                    StrSql += "    ,IDENTITY(int, 1,1) AS NumeroItem INTO #temp "
                End If

                StrSql += "FROM "
                StrSql += vbTab & "[Pedidos Cancelados ECF] O "
                StrSql += "INNER JOIN "
                StrSql += vbTab & "[Estoque] E ON O.[Código Produto] = E.[Código Produto] "
                StrSql += " LEFT JOIN [OlhoNoImpostoNova] oi ON ISNULL(E.[COD_NCM], 0) = Oi.CODIGO AND ISNULL(oi.[EX],0) = 0 "
                StrSql += "WHERE "
                StrSql += vbTab & "O.[Mesa] = " & crtNumero(arzMesa) & " AND E.[Loja] = " & crtNumero(ClassesMisterChefNet.ClasseFuncoesGerais.ConfigLoja) & " AND O.[Preço] <> 0 "
                StrSql += "GROUP BY "
                StrSql += vbTab & "O.[Código Produto], "
                StrSql += vbTab & "O.[Nome Produto], "
                StrSql += vbTab & "O.[Preço], "
                StrSql += vbTab & "E.[Imposto], "
                StrSql += vbTab & "E.[Tributo], "
                StrSql += " " & vbTab & "E.[Unidade], "

                StrSql += vbTab & "E.[CFOP_Venda],"
                StrSql += vbTab & "E.[CST_CSOSN_Venda],"
                StrSql += vbTab & "E.[Cobrar Serviço], "
                StrSql += vbTab & "E.[COD_NCM], "
                StrSql += vbTab & "E.[PIS_valor],"
                StrSql += vbTab & "E.[PIS],"
                StrSql += vbTab & "E.[PIS_Tipo_Calculo],"
                StrSql += vbTab & "E.[CST_PIS],"
                StrSql += vbTab & "E.[TIPO_ITEM],"
                StrSql += vbTab & "E.[COFINS_valor],"
                StrSql += vbTab & "E.[COFINS],"
                StrSql += vbTab & "E.[COFINS_Tipo_Calculo],"
                StrSql += vbTab & "E.[CST_COFINS],"
                StrSql += vbTab & "E.[PER_REDUCAO_BC_ICMS],"
                StrSql += vbTab & "E.[CSOSN],"

                StrSql += "    E.BC_ICMSST_Entrada, "
                StrSql += "    E.Valor_ICMSST_Entrada, "
                StrSql += "    E.Cod_Fornecedor_ST, "
                StrSql += "    E.NF_Fornec_ST, "
                StrSql += "    E.Serie_NF_ST "
                StrSql += "    ,CodServicoAbrasf "
                StrSql += "    ,IndicadorExigibilidadeISS "
                StrSql += "    ,IndicadorIncentivoFiscal "
                StrSql += "    ,oi.Chave"
                StrSql += "    ,oi.Fonte "
                StrSql += "    ,E.IndicadorNaturezaOperacaoISSQN "
                StrSql += "ORDER BY "
                ' Cancelled lines are ordered by product and then by price, highest first, because
                ' this table offers no original price to sort on.
                StrSql += vbTab & "O.[Código Produto], O.[Preço] DESC "

                If vendaSat Then
                    StrSql += " SELECT * FROM #Temp ORDER BY NumeroItem " & _
                                " DROP TABLE #Temp "
                End If
            End If

        Catch ex As Exception

            MsgBox(ex.Message)

        End Try

        '==================================================================================================================
        Return StrSql
        '==================================================================================================================

    End Function
    Sub FrmEvento()

        Try
            ' Processes pending window messages so the screen can repaint and respond while a long
            ' loop runs. Any error it raises is ignored.
            Application.DoEvents()
        Catch ex As Exception
        End Try

    End Sub
    Sub FrmNullo()

        Try
        Catch ex As Exception
        End Try

    End Sub
    ''' <summary>
    ''' Turns date text into a quoted SQL literal in year-month-day hour:minute:second order, or
    ''' into the bare word null. The null result can be placed straight into a statement without
    ''' quotes.
    ''' </summary>
    Function crtdtHora(Texto As String) As String

        Dim StrTexto As String

        Try

            ' VB treats an empty string as equal to Nothing, so empty text also yields null, as do
            ' text that is not a date and dates before 1900.
            If Texto = Nothing Then StrTexto = "null" : Return StrTexto
            If Not IsDate(Texto) Then StrTexto = "null" : Return StrTexto
            If CDate(Texto) < DateValue("01/01/1900") Then StrTexto = "null" : Return StrTexto

            ' Text longer than ten characters is taken to carry a time and uses its own hour,
            ' minute and second. Shorter, date-only text is given the current clock time from
            ' Now.ToLongTimeString, whose format follows the machine's culture settings.
            If Texto.Length > 10 Then
                StrTexto = "'" & CDate(Texto).Year & "-" & _
                                 CDbl2(CDate(Texto).Month).ToString("00") & "-" & _
                                 CDbl2(CDate(Texto).Day).ToString("00") & Space(1) & _
                                 CDbl2(CDate(Texto).Hour).ToString("00") & ":" & _
                                 CDbl2(CDate(Texto).Minute).ToString("00") & ":" & _
                                 CDbl2(CDate(Texto).Second).ToString("00") & "'"
            Else
                StrTexto = "'" & CDate(Texto).Year & "-" & _
                                 CDbl2(CDate(Texto).Month).ToString("00") & "-" & _
                                 CDbl2(CDate(Texto).Day).ToString("00") & Space(1) & _
                                 Now.ToLongTimeString & "'"
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        ' If parsing fails inside the Try, StrTexto was never assigned and Nothing is returned
        ' after the message box.
        Return StrTexto

    End Function
    ''' <summary>
    ''' Asks for the password for cash withdrawal and, if it is accepted, shows the withdrawal form
    ''' modally. Returns True once that form closes, whatever was done in it. Returns False on
    ''' refusal or error.
    ''' </summary>
    Function TelaCaixaRemove() As Boolean

        TelaCaixaRemove = False

        Try

            If TelaPassword(False, "RETIRADA DE CAIXA", "Visualizar", True) = False Then
                TelaCaixaRemove = False
                Exit Function
            End If

            Dim Preparar = New FRM_Retirada_Caixa
            Preparar.ShowDialog()

            TelaCaixaRemove = True

        Catch ex As Exception

            MsgBox(ex.Message)

        End Try

    End Function
    ''' <summary>
    ''' View is late-bound, so any grid view exposing DataRowCount, GetRowCellDisplayText and
    ''' SetRowCellValue works. The first row whose "Código Loja" display text equals the configured
    ''' store number, compared as numbers, gets "Marcar" set to True, and the loop stops there. The
    ''' function result is never assigned, so it returns Nothing, and errors are swallowed.
    ''' </summary>
    Function ToNaLoja(View) As Object

        '=======================================================================================================================================
        Try
            '===================================================================================================================================

            For I As Integer = 0 To View.DataRowCount - 1

                If CDbl2(ClassesMisterChefNet.ClasseFuncoesGerais.ConfigLoja) = CDbl2(View.GetRowCellDisplayText(I, "Código Loja")) Then

                    View.SetRowCellValue(I, "Marcar", True)
                    Exit Function

                End If

            Next

        Catch ex As Exception

        End Try
        '==========================================================================================================================================
    End Function
    ''' <summary>
    ''' Reads the program path and arguments from the INI section "Aplicativo Remoto", with the
    ''' third argument of each call as the fallback value. It then starts that program.
    ''' </summary>
    Function CallAplicativoRemoto() As Boolean

        Try

            Dim Processos As New Process

            Processos.StartInfo.FileName = ComCLS.CampoRetornoINI("Aplicativo Remoto", "Caminho", "C:\Arquivos de programas\LogMeIn\x86\raabout.exe", "C:\ms\misterchefnet\misterchefnet.ini")
            Processos.StartInfo.Arguments = ComCLS.CampoRetornoINI("Aplicativo Remoto", "Argumentos", "Main", "C:\ms\misterchefnet\misterchefnet.ini")
            Processos.StartInfo.WindowStyle = ProcessWindowStyle.Normal
            Processos.EnableRaisingEvents = True
            Processos.Start()
            ' Close only frees this Process object's resources; the started program keeps running.
            ' True is returned once the start succeeded. Otherwise the failure is swallowed and
            ' the result stays False.
            Processos.Close()
            CallAplicativoRemoto = True

        Catch ex As Exception

        End Try

    End Function
    ''' <summary>
    ''' Opens the add-ons form for the given product code, but only after ComCLS.acessoConfirma
    ''' grants the current user access to "CADASTRO DE ADICIONAIS". Returns True once the modal form
    ''' closes.
    ''' </summary>
    Function TelaCadastroEspecial(Codigo As String) As Boolean

        TelaCadastroEspecial = False

        Try

            If ComCLS.acessoConfirma("CADASTRO DE ADICIONAIS", Config.ConfigUsuarioCodigo, "", 0, 0, 0, 1, True) = False Then
                TelaCadastroEspecial = False
                Exit Function
            End If

            Dim Preparar As New FRM_Adicional
            Preparar.CodigoProduto = Codigo
            Preparar.ShowDialog()

            TelaCadastroEspecial = True

        Catch ex As Exception

            MsgBox(ex.Message)

        End Try

    End Function
    ''' <summary>
    ''' Same flow as TelaCadastroEspecial, but checks access to "CADASTRO DE PRODUTOS HAPPY HOUR"
    ''' and opens the happy-hour form for the product code.
    ''' </summary>
    Function TelaCadastroHappyHour(Codigo As String) As Boolean

        TelaCadastroHappyHour = False

        Try

            If ComCLS.acessoConfirma("CADASTRO DE PRODUTOS HAPPY HOUR", Config.ConfigUsuarioCodigo, "", 0, 0, 0, 1, True) = False Then
                TelaCadastroHappyHour = False
                Exit Function
            End If

            Dim Preparar As New FRM_HappyHour
            Preparar.CodigoProduto = Codigo
            Preparar.ShowDialog()

            TelaCadastroHappyHour = True

        Catch ex As Exception

            MsgBox(ex.Message)

        End Try

    End Function
    ''' <summary>
    ''' Clears the Text property through late binding. A control without a Text property fails
    ''' silently.
    ''' </summary>
    Sub EmBranco(ByVal Controle As Object)

        Try
            Controle.Text = ""
        Catch ex As Exception
        End Try

    End Sub
    ''' <summary>
    ''' Overload for bar items, which show a Caption instead of Text. It is picked when the
    ''' argument's static type is BarStaticItem.
    ''' </summary>
    Sub EmBranco(ByVal Controle As BarStaticItem)

        Try
            Controle.Caption = ""
        Catch ex As Exception
        End Try

    End Sub
    ''' <summary>
    ''' Writes zero in comma-decimal form. Unlike EmBranco, a failure here is shown in a message
    ''' box.
    ''' </summary>
    Sub EmZero(ByVal Controle As Object)

        Try
            Controle.Text = "0,00"
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub
    ''' <summary>
    ''' Trim turns Nothing into an empty string, so both Nothing and whitespace-only text count as
    ''' empty.
    ''' </summary>
    Function SeVazio(ByVal Texto As String) As Boolean

        SeVazio = False

        Try

            If Trim(Texto) = "" Then SeVazio = True : Exit Function
            SeVazio = False

        Catch ex As Exception
        End Try

    End Function
    ''' <summary>
    ''' True only when CDbl2 turns the text into 0. If the conversion throws, the error is swallowed
    ''' and False is returned.
    ''' </summary>
    Function SeZero(ByVal Texto As String) As Boolean

        SeZero = False
        Try

            If CDbl2(Texto) = 0 Then SeZero = True : Exit Function
            SeZero = False

        Catch ex As Exception
        End Try

    End Function
    ''' <summary>
    ''' Sets Size through late binding. Objects without a settable Size are ignored silently.
    ''' </summary>
    Sub SystemSize(ByVal Controle As Object, ByVal width As Integer, ByVal height As Integer)

        Try
            Controle.Size = New Size(width, height)
        Catch ex As Exception
        End Try

    End Sub
    ''' <summary>
    ''' Sets Location through late binding. Errors are swallowed, as in SystemSize.
    ''' </summary>
    Sub SystemPoint(ByVal Controle As Object, ByVal x As Integer, ByVal y As Integer)

        Try
            Controle.Location = New Point(x, y)
        Catch ex As Exception
        End Try

    End Sub
    ''' <summary>
    ''' Looks up the level-2 account (Número Plano = 2) named PlanoDois that has a non-empty [Plano
    ''' 1], and selects the [Nome Conta] of the account whose code equals that [Plano 1]. The query,
    ''' the TemWEB flag, True and the column name are passed to ComCLS.CampoOptional. The function
    ''' returns True only when that call returns True, and False on any other result or on error.
    ''' </summary>
    Function CampoPlanoUm(StringConnR As String, PlanoDois As String, TemWEB As Boolean) As Boolean

        CampoPlanoUm = False

        Try

            If ComCLS.CampoOptional(StringConnR, "SELECT (SELECT [Nome Conta] FROM [Plano de Contas] WHERE [Código Conta] = P.[Plano 1]) as [Nome Conta] FROM [Plano de Contas] P WHERE (P.[Plano 1] IS NOT NULL And P.[Plano 1] <> '') AND P.[Número Plano] = 2 AND P.[Nome Conta] = " & crtTexto(PlanoDois), TemWEB, True, "Nome Conta") = True Then
                CampoPlanoUm = True
                Exit Function
            End If

            CampoPlanoUm = False

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

#End Region

End Module
