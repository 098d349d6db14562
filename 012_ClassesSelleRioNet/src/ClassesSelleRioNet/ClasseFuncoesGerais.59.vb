' The code corrects how a document-level surcharge is split across the items of each COO in the
' database, and adds small helpers for reading a file, formatting quantities and filtering a
' DataTable. CriarProcedureAcrescimo drops and recreates the stored procedure
' SPED_CORRIGE_ACRESCIMO. ExecutaProcAcrescimo then lists every [Nº Serie ECF] with movement for
' one store in a date range and calls that procedure once per serial. ExecutaProcDesconto follows
' the same path with SPED_CORRIGE_DESCONTO, which must already exist in the database. All SQL runs
' through RetornaConsulta against Configuracoes.Config.ConexaoDados, so the procedure has to be
' created before either Executa method is called.
Namespace ClassesMisterChefNet
Partial Public Class ClasseFuncoesGerais

    ''' <summary>
    ''' Runs SPED_CORRIGE_DESCONTO once for each serial that has movement in the period and store.
    ''' The SQL is built as text, with Util.Data.banco and Util.Numero.banco turning the arguments
    ''' into the literals that are inlined.
    ''' </summary>
    Public Function ExecutaProcDesconto(ByVal dataInicio As Date, ByVal dataFim As Date, ByVal loja As String)
        Dim sql As String
        Dim sqlCon As New SqlClient.SqlConnection(Configuracoes.Config.ConexaoDados)
        sqlCon.Open()
        Dim ds As DataSet = Nothing
        Dim dsCX As DataSet = Nothing

        Try
            ' A serial is listed only if it has [Mapa Resumo] rows for the store inside the range
            ' and also [ECF Log] rows inside the same range. DISTINCT keeps the loop below from
            ' calling the procedure twice for the same serial.
            sql = " SELECT DISTINCT(M.[Nº Serie ECF]) AS [Nº Serie ECF] "
            sql &= " FROM [Mapa Resumo] M INNER JOIN [ECF Log] E ON M.[Nº Serie ECF] = E.[Nº Serie ECF] AND E.[DATA MOVIMENTO] BETWEEN " & Util.Data.banco(dataInicio, False) & " AND " & Util.Data.banco(dataFim, False)
            sql &= " WHERE" & vbTab & "M.[Data Movimento] BETWEEN " & Util.Data.banco(dataInicio, False) & " AND " & Util.Data.banco(dataFim, False)
            sql &= " AND" & vbTab & "M.[Nº Loja] = " & Util.Numero.banco(loja, False)
            If (Not dsCX Is Nothing) Then dsCX.Dispose()
            ' The loop below reads dsCX.Tables(0), so this call is expected to leave dsCX filled
            ' with the serial list.
            RetornaConsulta(dsCX, Configuracoes.Config.ConexaoDados, sql, False, True)

            ' When no serial matches, the loop body never runs and nothing is corrected.
            For n As Integer = 0 To dsCX.Tables(0).Rows.Count - 1 Step 1
                ' Arguments are passed by position: store, start date, end date, serial.
                sql = "Execute SPED_CORRIGE_DESCONTO "
                sql &= Util.Numero.banco(loja, False)
                sql &= "," & Util.Data.banco(dataInicio, False)
                sql &= "," & Util.Data.banco(dataFim, False)
                sql &= "," & Util.Texto.banco(dsCX.Tables(0).Rows(n).Item("Nº Serie ECF"), 0, False)
                ' The procedure's result set is not read; ds is only disposed before the next call
                ' reuses it.
                If (Not ds Is Nothing) Then ds.Dispose()
                RetornaConsulta(ds, Configuracoes.Config.ConexaoDados, sql, False, True)
            Next
        Catch exc As SqlClient.SqlException
            MontaMsgBox("Ocorreu o seguinte erro ao corrigir os Descontos:: " & exc.Message, MsgBoxStyle.YesNoCancel, Configuracoes.Config.paf_nome)
            cErro.GravaLogErro(exc, Me, "", False)
        Finally
            ' Runs on success and on failure.
            sqlCon.Close()
        End Try

    End Function

    ''' <summary>
    ''' Returns True only when both batches succeed. Dropping and creating are sent as two batches
    ''' because SQL Server requires CREATE PROCEDURE to be the first statement of its batch.
    ''' </summary>
    Public Function CriarProcedureAcrescimo()
        Dim ds As DataSet = Nothing
        Dim sql As String
        ' The default result is True; every failure path below sets False.
        CriarProcedureAcrescimo = True
        Try
            ' The procedure is dropped only if sysobjects shows it exists as a procedure, so the
            ' CREATE below never collides with an older copy.
            sql = "IF EXISTS (SELECT * FROM dbo.sysobjects WHERE ID = object_id(N'[dbo].[SPED_CORRIGE_ACRESCIMO]') and OBJECTPROPERTY(id, N'IsProcedure') = 1) "
            sql &= " BEGIN "
            sql &= " DROP PROCEDURE [SPED_CORRIGE_ACRESCIMO] "
            sql &= "End "
            ' If the drop fails, the function stops before trying to create.
            If (Not RetornaConsulta(ds, Configuracoes.Config.ConexaoDados, sql, False, True)) Then
                CriarProcedureAcrescimo = False
                Exit Function
            End If
            ' The parameter order here (store, start, end, serial) is the order
            ' ExecutaProcAcrescimo passes its positional arguments.
            sql = "CREATE PROCEDURE [dbo].[SPED_CORRIGE_ACRESCIMO]  " & vbNewLine
            sql &= vbTab & "(  " & vbNewLine
            sql &= vbTab & vbTab & "@LOJA_1" & vbTab & vbTab & "[INT],  " & vbNewLine
            sql &= vbTab & vbTab & "@DATAINI_2" & vbTab & "[SMALLDATETIME],  " & vbNewLine
            sql &= vbTab & vbTab & "@DATAFIM_3" & vbTab & "[SMALLDATETIME],  " & vbNewLine
            sql &= vbTab & vbTab & "@SERIEEC_4" & vbTab & "[VARCHAR](20)  " & vbNewLine
            sql &= vbTab & ")  " & vbNewLine
            sql &= "AS   " & vbNewLine
            sql &= "  " & vbNewLine
            sql &= "DECLARE   " & vbNewLine
            sql &= "@CRZMIN" & vbTab & vbTab & "[INT],  " & vbNewLine
            sql &= "@CRZMAX" & vbTab & vbTab & "[INT],  " & vbNewLine
            sql &= "@COOINI" & vbTab & vbTab & "[INT],  " & vbNewLine
            sql &= "@COOFIM" & vbTab & vbTab & "[INT],  " & vbNewLine
            sql &= "@COOCURSOR" & vbTab & "[INT],  " & vbNewLine
            sql &= "@DIF" & vbTab & vbTab & "[MONEY]  " & vbNewLine
            sql &= " " & vbNewLine
            sql &= "--,@LOJA_1" & vbTab & vbTab & "[INT],  " & vbNewLine
            sql &= "--@DATAINI_2" & vbTab & "[SMALLDATETIME],  " & vbNewLine
            sql &= "--@DATAFIM_3" & vbTab & "[SMALLDATETIME],  " & vbNewLine
            sql &= "--@SERIEEC_4" & vbTab & "[VARCHAR](20)  " & vbNewLine
            sql &= " " & vbNewLine
            sql &= "--set @SERIEEC_4 = 'BE050775600700009921' " & vbNewLine
            sql &= "--set @DATAINI_2 = '2012-5-1' " & vbNewLine
            sql &= "--set @DATAFIM_3 = '2012-5-31' " & vbNewLine
            sql &= "--set @LOJA_1 = 1 " & vbNewLine
            sql &= " " & vbNewLine
            sql &= "  " & vbNewLine
            ' The CRZ window starts one below the smallest CRZ in the period. For example, if the
            ' period holds CRZ 120 to 150, then @CRZMIN = 119 and @CRZMAX = 150, so the COO range
            ' also covers the CRZ just before the period.
            sql &= "SELECT @CRZMIN = MIN(CRZ)-1, @CRZMAX = MAX(CRZ)  " & vbNewLine
            sql &= "FROM [MAPA RESUMO]   " & vbNewLine
            sql &= "WHERE [Nº LOJA] = @LOJA_1   " & vbNewLine
            sql &= "AND [DATA MOVIMENTO] BETWEEN @DATAINI_2 AND @DATAFIM_3  " & vbNewLine
            sql &= "AND [Nº SERIE ECF] = @SERIEEC_4  " & vbNewLine
            sql &= " " & vbNewLine
            ' When the serial has no rows in the period, both CRZ bounds are NULL. BETWEEN NULL
            ' then matches nothing, @COOFIM stays NULL, and the first cursor yields no rows.
            sql &= " SELECT @COOINI = MIN(COO), @COOFIM = MAX(COO)   " & vbNewLine
            sql &= "FROM [MAPA RESUMO]   " & vbNewLine
            sql &= "WHERE [Nº LOJA] = @LOJA_1   " & vbNewLine
            sql &= "AND [CRZ] BETWEEN @CRZMIN AND @CRZMAX  " & vbNewLine
            sql &= "AND [Nº SERIE ECF] = @SERIEEC_4  " & vbNewLine
            sql &= "  " & vbNewLine
            ' The first cursor visits each non-cancelled COO with a positive [ACRESCIMO SUBTOTAL]
            ' from the start date up to @COOFIM. The upper bound comes from COO, not from the end
            ' date.
            sql &= "DECLARE CURSOR_OBJECTS CURSOR FOR  " & vbNewLine
            sql &= vbTab & "SELECT COO  " & vbNewLine
            sql &= vbTab & "FROM   [ECF LOG]  " & vbNewLine
            sql &= vbTab & "WHERE  [COO] <= @COOFIM  " & vbNewLine
            sql &= vbTab & vbTab & "AND [DATA MOVIMENTO] >= @DATAINI_2" & vbTab & "AND [Nº LOJA] = @LOJA_1  " & vbNewLine
            sql &= vbTab & vbTab & "AND [Nº SERIE ECF] = @SERIEEC_4  " & vbNewLine
            sql &= vbTab & vbTab & "AND [ACRESCIMO SUBTOTAL] > 0  " & vbNewLine
            sql &= vbTab & vbTab & "AND [CANCELADO] = 'N'  " & vbNewLine
            sql &= vbTab & "ORDER BY COO  " & vbNewLine
            sql &= " " & vbNewLine
            sql &= "--INICIANDO TRANSAÇÃO  " & vbNewLine
            ' A single transaction covers the whole first pass and is committed after the loop.
            ' The cursor is closed and deallocated after the commit.
            sql &= "BEGIN TRANSACTION  " & vbNewLine
            sql &= "  " & vbNewLine
            sql &= "-- ABRINDO CURSOR PARA LEITURA  " & vbNewLine
            sql &= "OPEN CURSOR_OBJECTS  " & vbNewLine
            sql &= "  " & vbNewLine
            sql &= "-- LENDO A PRÓXIMA LINHA  " & vbNewLine
            sql &= "FETCH NEXT FROM CURSOR_OBJECTS INTO @COOCURSOR  " & vbNewLine
            sql &= "  " & vbNewLine
            sql &= "--PERCORRENDO LINHAS DO CURSOR (ENQUANTO HOUVEREM)  " & vbNewLine
            sql &= "WHILE @@FETCH_STATUS = 0  " & vbNewLine
            sql &= "BEGIN  " & vbNewLine
            sql &= "  " & vbNewLine
            sql &= vbTab & "UPDATE I  " & vbNewLine
            ' Each item gets a share proportional to QUANTIDADE × [VALOR LIQUIDO] over [SUBTOTAL
            ' DOCUMENTO]. ROUND with a nonzero third argument truncates. Example: a surcharge of
            ' 10.00 on a subtotal of 30.00, with item lines of 10.00 and 20.00, gives 3.333… →
            ' 3.33 and 6.666… → 6.66.
            sql &= vbTab & "SET I.[Acrescimo]  = CAST(ROUND((E.[Acrescimo Subtotal]  * ((I.[QUANTIDADE] * I.[VALOR LIQUIDO]) / E.[SUBTOTAL DOCUMENTO] )), 2,1) AS MONEY)   " & vbNewLine
            sql &= vbTab & "FROM   [ECF ITEM LOG] I, [ECF LOG] E  " & vbNewLine
            sql &= vbTab & "WHERE E.[Nº SERIE ECF] = @SERIEEC_4  " & vbNewLine
            sql &= vbTab & vbTab & "AND E.[Nº SERIE ECF] = I.[Nº SERIE ECF]  " & vbNewLine
            sql &= vbTab & vbTab & "AND E.[Nº LOJA] = @LOJA_1  " & vbNewLine
            sql &= vbTab & vbTab & "AND E.[Nº LOJA] = I.[Nº LOJA]  " & vbNewLine
            sql &= vbTab & vbTab & "AND I.[COO] = @COOCURSOR  " & vbNewLine
            sql &= vbTab & vbTab & "AND I.COO = E.COO" & vbTab & vbTab & "  " & vbNewLine
            sql &= vbTab & vbTab & "AND I.CANCELADO = 'N'  " & vbNewLine
            sql &= vbTab & vbTab & "  " & vbNewLine
            ' @DIF is what truncation left unassigned. In the example it is 10.00 − 9.99 = 0.01.
            ' Because every item's value is overwritten first, running the same COO again gives
            ' the same result.
            sql &= vbTab & "SELECT @DIF = (E.[Acrescimo Subtotal] - SUM(I.[Acrescimo]))  " & vbNewLine
            sql &= vbTab & "FROM   [ECF ITEM LOG] I, [ECF LOG] E  " & vbNewLine
            sql &= vbTab & "WHERE E.[Nº SERIE ECF] = @SERIEEC_4  " & vbNewLine
            sql &= vbTab & vbTab & "AND E.[Nº SERIE ECF] = I.[Nº SERIE ECF]  " & vbNewLine
            sql &= vbTab & vbTab & "AND E.[Nº LOJA] = @LOJA_1  " & vbNewLine
            sql &= vbTab & vbTab & "AND E.[Nº LOJA] = I.[Nº LOJA]  " & vbNewLine
            sql &= vbTab & vbTab & "AND I.[COO] = @COOCURSOR  " & vbNewLine
            sql &= vbTab & vbTab & "AND I.COO = E.COO" & vbTab & vbTab & "  " & vbNewLine
            sql &= vbTab & vbTab & "AND I.CANCELADO = 'N'  " & vbNewLine
            sql &= vbTab & "GROUP BY E.[Acrescimo Subtotal]  " & vbNewLine
            sql &= vbTab & vbTab & "  " & vbNewLine
            ' Only a positive remainder is added, and it goes to a single item.
            sql &= vbTab & "IF(@DIF > 0)  " & vbNewLine
            sql &= vbTab & "BEGIN  " & vbNewLine
            sql &= vbTab & vbTab & "UPDATE I  " & vbNewLine
            sql &= vbTab & vbTab & "SET I.[Acrescimo] =  I.[Acrescimo] + @DIF  " & vbNewLine
            sql &= vbTab & vbTab & "FROM   [ECF ITEM LOG] I, [ECF LOG] E  " & vbNewLine
            sql &= vbTab & vbTab & "WHERE E.[Nº SERIE ECF] = @SERIEEC_4  " & vbNewLine
            sql &= vbTab & vbTab & vbTab & "AND E.[Nº SERIE ECF] = I.[Nº SERIE ECF]  " & vbNewLine
            sql &= vbTab & vbTab & vbTab & "AND E.[Nº LOJA] = @LOJA_1  " & vbNewLine
            sql &= vbTab & vbTab & vbTab & "AND E.[Nº LOJA] = I.[Nº LOJA]  " & vbNewLine
            sql &= vbTab & vbTab & vbTab & "AND I.[COO] = @COOCURSOR  " & vbNewLine
            ' The chosen item is one for which no other non-cancelled item in the COO has a larger
            ' QUANTIDADE × [VALOR UNITARIO]. In the example, the 20.00 line becomes 6.67 and the
            ' total is 10.00 again. With tied items, TOP 1 without ORDER BY takes any one of them.
            sql &= vbTab & vbTab & vbTab & "AND I.[NUMERO ITEM] = (  " & vbNewLine
            sql &= vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "SELECT TOP 1 I1.[NUMERO ITEM]  " & vbNewLine
            sql &= vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "FROM   [ECF ITEM LOG] I1  " & vbNewLine
            sql &= vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "WHERE I1.COO = @COOCURSOR  " & vbNewLine
            sql &= vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "AND I1.[Nº LOJA] = @LOJA_1  " & vbNewLine
            sql &= vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "AND I1.[Nº SERIE ECF] = @SERIEEC_4  " & vbNewLine
            sql &= vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "AND I1.CANCELADO = 'N'  " & vbNewLine
            sql &= vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "AND NOT EXISTS(SELECT *  " & vbNewLine
            sql &= vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "FROM  " & vbNewLine
            sql &= vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & " [ECF ITEM LOG] X  " & vbNewLine
            sql &= vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "WHERE  " & vbNewLine
            sql &= vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "X.COO = I1.COO  " & vbNewLine
            sql &= vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "AND X.[Nº LOJA] = I1.[Nº LOJA]  " & vbNewLine
            sql &= vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "AND X.[Nº SERIE ECF] = I1.[Nº SERIE ECF]  " & vbNewLine
            sql &= vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "AND X.CANCELADO = 'N'  " & vbNewLine
            sql &= vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "AND (X.QUANTIDADE * X.[VALOR UNITARIO]) > (I1.QUANTIDADE * I1.[VALOR UNITARIO])  " & vbNewLine
            sql &= vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & ")  " & vbNewLine
            sql &= vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & ")  " & vbNewLine
            sql &= vbTab & vbTab & vbTab & "AND I.COO = E.COO" & vbTab & vbTab & "  " & vbNewLine
            sql &= vbTab & vbTab & vbTab & "AND I.CANCELADO = 'N'  " & vbNewLine
            sql &= vbTab & "END  " & vbNewLine
            sql &= vbTab & "  " & vbNewLine
            sql &= "  " & vbNewLine
            sql &= "    -- LENDO A PRÓXIMA LINHA  " & vbNewLine
            sql &= "    FETCH NEXT FROM CURSOR_OBJECTS INTO @COOCURSOR  " & vbNewLine
            sql &= "      " & vbNewLine
            sql &= "END  " & vbNewLine
            sql &= "  " & vbNewLine
            sql &= "--DESFAZENDO O QUE FOI REALIZADO ANTERIORMENTE  " & vbNewLine
            sql &= "--ROLBACK TRANSACTION  " & vbNewLine
            sql &= "COMMIT TRANSACTION  " & vbNewLine
            sql &= "  " & vbNewLine
            sql &= "CLOSE CURSOR_OBJECTS  " & vbNewLine
            sql &= "  " & vbNewLine
            sql &= "DEALLOCATE CURSOR_OBJECTS   " & vbNewLine
            sql &= " --#######################################################################################################  " & vbNewLine
            ' The second pass repeats the same split on the LOCAL tables. Reusing the cursor name
            ' works because the first cursor was deallocated just above. This cursor is limited
            ' only by store, positive surcharge and not cancelled, while the updates inside it
            ' still require the serial to be @SERIEEC_4.
            sql &= " DECLARE CURSOR_OBJECTS CURSOR FOR   " & vbNewLine
            sql &= " " & vbTab & "SELECT DISTINCT COO   " & vbNewLine
            sql &= " " & vbTab & "FROM   [ECF LOG LOCAL]   " & vbNewLine
            sql &= " " & vbTab & "WHERE  [Nº LOJA] = @LOJA_1   " & vbNewLine
            sql &= " " & vbTab & vbTab & "AND [ACRESCIMO SUBTOTAL] > 0   " & vbNewLine
            sql &= " " & vbTab & vbTab & "AND [CANCELADO] = 'N'   " & vbNewLine
            sql &= " " & vbTab & "ORDER BY COO   " & vbNewLine
            sql &= "    " & vbNewLine
            sql &= " --INICIANDO TRANSAÇÃO   " & vbNewLine
            ' The second pass has its own transaction, so the first pass is already committed
            ' whatever happens here.
            sql &= " BEGIN TRANSACTION   " & vbNewLine
            sql &= "    " & vbNewLine
            sql &= " -- ABRINDO CURSOR PARA LEITURA   " & vbNewLine
            sql &= " OPEN CURSOR_OBJECTS   " & vbNewLine
            sql &= "    " & vbNewLine
            sql &= " -- LENDO A PRÓXIMA LINHA   " & vbNewLine
            sql &= " FETCH NEXT FROM CURSOR_OBJECTS INTO @COOCURSOR   " & vbNewLine
            sql &= "    " & vbNewLine
            sql &= " --PERCORRENDO LINHAS DO CURSOR (ENQUANTO HOUVEREM)   " & vbNewLine
            sql &= " WHILE @@FETCH_STATUS = 0   " & vbNewLine
            sql &= " BEGIN   " & vbNewLine
            sql &= "    " & vbNewLine
            sql &= " " & vbTab & "UPDATE I  " & vbNewLine
            sql &= vbTab & "SET I.[Acrescimo]  = CAST(ROUND((E.[Acrescimo Subtotal]  * ((I.[QUANTIDADE] * I.[VALOR LIQUIDO]) / E.[SUBTOTAL DOCUMENTO] )), 2,1) AS MONEY)   " & vbNewLine
            sql &= vbTab & "FROM   [ECF ITEM LOG LOCAL] I, [ECF LOG LOCAL] E  " & vbNewLine
            sql &= vbTab & "WHERE E.[Nº SERIE ECF] = @SERIEEC_4  " & vbNewLine
            sql &= vbTab & vbTab & "AND E.[Nº SERIE ECF] = I.[Nº SERIE ECF]  " & vbNewLine
            sql &= vbTab & vbTab & "AND E.[Nº LOJA] = @LOJA_1  " & vbNewLine
            sql &= vbTab & vbTab & "AND E.[Nº LOJA] = I.[Nº LOJA]  " & vbNewLine
            sql &= vbTab & vbTab & "AND I.[COO] = @COOCURSOR  " & vbNewLine
            sql &= vbTab & vbTab & "AND I.COO = E.COO" & vbTab & vbTab & "  " & vbNewLine
            sql &= vbTab & vbTab & "AND I.CANCELADO = 'N'  " & vbNewLine
            sql &= vbTab & vbTab & "  " & vbNewLine
            sql &= vbTab & "SELECT @DIF = (E.[Acrescimo Subtotal] - SUM(I.[Acrescimo]))  " & vbNewLine
            sql &= vbTab & "FROM   [ECF ITEM LOG LOCAL] I, [ECF LOG LOCAL] E  " & vbNewLine
            sql &= vbTab & "WHERE E.[Nº SERIE ECF] = @SERIEEC_4  " & vbNewLine
            sql &= vbTab & vbTab & "AND E.[Nº SERIE ECF] = I.[Nº SERIE ECF]  " & vbNewLine
            sql &= vbTab & vbTab & "AND E.[Nº LOJA] = @LOJA_1  " & vbNewLine
            sql &= vbTab & vbTab & "AND E.[Nº LOJA] = I.[Nº LOJA]  " & vbNewLine
            sql &= vbTab & vbTab & "AND I.[COO] = @COOCURSOR  " & vbNewLine
            sql &= vbTab & vbTab & "AND I.COO = E.COO" & vbTab & vbTab & "  " & vbNewLine
            sql &= vbTab & vbTab & "AND I.CANCELADO = 'N'  " & vbNewLine
            sql &= vbTab & "GROUP BY E.[Acrescimo Subtotal]  " & vbNewLine
            sql &= vbTab & vbTab & "  " & vbNewLine
            sql &= vbTab & "IF(@DIF > 0)  " & vbNewLine
            sql &= vbTab & "BEGIN  " & vbNewLine
            sql &= vbTab & vbTab & "UPDATE I  " & vbNewLine
            sql &= vbTab & vbTab & "SET I.[Acrescimo] =  I.[Acrescimo] + @DIF  " & vbNewLine
            sql &= vbTab & vbTab & "FROM   [ECF ITEM LOG LOCAL] I, [ECF LOG LOCAL] E  " & vbNewLine
            sql &= vbTab & vbTab & "WHERE E.[Nº SERIE ECF] = @SERIEEC_4  " & vbNewLine
            sql &= vbTab & vbTab & vbTab & "AND E.[Nº SERIE ECF] = I.[Nº SERIE ECF]  " & vbNewLine
            sql &= vbTab & vbTab & vbTab & "AND E.[Nº LOJA] = @LOJA_1  " & vbNewLine
            sql &= vbTab & vbTab & vbTab & "AND E.[Nº LOJA] = I.[Nº LOJA]  " & vbNewLine
            sql &= vbTab & vbTab & vbTab & "AND I.[COO] = @COOCURSOR  " & vbNewLine
            sql &= vbTab & vbTab & vbTab & "AND I.[NUMERO ITEM] = (  " & vbNewLine
            sql &= vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "SELECT TOP 1 I1.[NUMERO ITEM]  " & vbNewLine
            sql &= vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "FROM   [ECF ITEM LOG LOCAL] I1  " & vbNewLine
            sql &= vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "WHERE I1.COO = @COOCURSOR  " & vbNewLine
            sql &= vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "AND I1.[Nº LOJA] = @LOJA_1  " & vbNewLine
            sql &= vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "AND I1.[Nº SERIE ECF] = @SERIEEC_4  " & vbNewLine
            sql &= vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "AND I1.CANCELADO = 'N'  " & vbNewLine
            sql &= vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "AND NOT EXISTS(SELECT *  " & vbNewLine
            sql &= vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "FROM  " & vbNewLine
            sql &= vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & " [ECF ITEM LOG LOCAL] X  " & vbNewLine
            sql &= vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "WHERE  " & vbNewLine
            sql &= vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "X.COO = I1.COO  " & vbNewLine
            sql &= vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "AND X.[Nº LOJA] = I1.[Nº LOJA]  " & vbNewLine
            sql &= vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "AND X.[Nº SERIE ECF] = I1.[Nº SERIE ECF]  " & vbNewLine
            sql &= vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "AND X.CANCELADO = 'N'  " & vbNewLine
            sql &= vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "AND (X.QUANTIDADE * X.[VALOR UNITARIO]) > (I1.QUANTIDADE * I1.[VALOR UNITARIO])  " & vbNewLine
            sql &= vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & ")  " & vbNewLine
            sql &= vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & ")  " & vbNewLine
            sql &= vbTab & vbTab & vbTab & "AND I.COO = E.COO" & vbTab & vbTab & "  " & vbNewLine
            sql &= vbTab & vbTab & vbTab & "AND I.CANCELADO = 'N'  " & vbNewLine
            sql &= vbTab & "END  " & vbNewLine
            sql &= " " & vbTab & "   " & vbNewLine
            sql &= "    " & vbNewLine
            sql &= "     -- LENDO A PRÓXIMA LINHA   " & vbNewLine
            sql &= "     FETCH NEXT FROM CURSOR_OBJECTS INTO @COOCURSOR   " & vbNewLine
            sql &= "        " & vbNewLine
            sql &= " END   " & vbNewLine
            sql &= "    " & vbNewLine
            sql &= "   " & vbNewLine
            sql &= " --DESFAZENDO O QUE FOI REALIZADO ANTERIORMENTE   " & vbNewLine
            sql &= " --ROLLBACK TRANSACTION   " & vbNewLine
            sql &= " COMMIT TRANSACTION   " & vbNewLine
            sql &= "    " & vbNewLine
            sql &= " CLOSE CURSOR_OBJECTS   " & vbNewLine
            sql &= "    " & vbNewLine
            sql &= " DEALLOCATE CURSOR_OBJECTS    " & vbNewLine
            ' This batch is the CREATE PROCEDURE itself. It is stored, not run; the corrections
            ' happen only when ExecutaProcAcrescimo executes it.
            If (Not RetornaConsulta(ds, Configuracoes.Config.ConexaoDados, sql, False, True)) Then
                CriarProcedureAcrescimo = False
                Exit Function
            End If
        Catch exc As Exception
            CriarProcedureAcrescimo = False
            cErro.GravaLogErro(exc, Me, "", False)
            MsgBox(exc.Message)
        End Try
    End Function

    ''' <summary>
    ''' Returns the whole file as one string. On any failure it shows the message and returns Nothing
    ''' instead of throwing. StreamReader with only a path reads UTF-8 and detects a byte-order
    ''' mark.
    ''' </summary>
    Public Shared Function Carrega_Arquivo_Valido(ByVal Arquivo As String) As String
        Dim Texto As String
        Dim objStream As System.IO.StreamReader = Nothing

        Try
            objStream = New System.IO.StreamReader(Arquivo)
            'abre o arquivo a ser importado...  
            Texto = objStream.ReadToEnd
            Return Texto

        Catch exc As Exception
            Texto = Nothing
            MsgBox(exc.Message & " Carrega_Arquivo_Valido", MsgBoxStyle.Critical, Configuracoes.Config.paf_nome)
        Finally
            ' Finally runs even after the Return inside Try, so the reader is closed on both the
            ' success and the failure path.
            If (objStream IsNot Nothing) Then objStream.Close()
        End Try
        Return Texto
    End Function

    ''' <summary>
    ''' Mirrors ExecutaProcDesconto but calls SPED_CORRIGE_ACRESCIMO, so CriarProcedureAcrescimo
    ''' must have succeeded at least once on this database beforehand.
    ''' </summary>
    Public Function ExecutaProcAcrescimo(ByVal dataInicio As Date, ByVal dataFim As Date, ByVal loja As String)
        Dim sql As String
        Dim sqlCon As New SqlClient.SqlConnection(Configuracoes.Config.ConexaoDados)
        sqlCon.Open()
        Dim ds As DataSet = Nothing
        Dim dsCX As DataSet = Nothing

        Try
            ' This is the same serial selection as the discount path. A serial must appear in both
            ' [Mapa Resumo] and [ECF Log] inside the range for the given store.
            sql = " SELECT DISTINCT(M.[Nº Serie ECF]) AS [Nº Serie ECF] "
            sql &= " FROM [Mapa Resumo] M INNER JOIN [ECF Log] E ON M.[Nº Serie ECF] = E.[Nº Serie ECF] AND E.[DATA MOVIMENTO] BETWEEN " & Util.Data.banco(dataInicio, False) & " AND " & Util.Data.banco(dataFim, False)
            sql &= " WHERE" & vbTab & "M.[Data Movimento] BETWEEN " & Util.Data.banco(dataInicio, False) & " AND " & Util.Data.banco(dataFim, False)
            sql &= " AND" & vbTab & "M.[Nº Loja] = " & Util.Numero.banco(loja, False)
            If (Not dsCX Is Nothing) Then dsCX.Dispose()
            RetornaConsulta(dsCX, Configuracoes.Config.ConexaoDados, sql, False, True)

            ' Each call commits its own two transactions inside the procedure, so serials
            ' processed before a failure stay corrected.
            For n As Integer = 0 To dsCX.Tables(0).Rows.Count - 1 Step 1
                ' The positional arguments line up with @LOJA_1, @DATAINI_2, @DATAFIM_3 and
                ' @SERIEEC_4 in the procedure created above.
                sql = "Execute SPED_CORRIGE_ACRESCIMO "
                sql &= Util.Numero.banco(loja, False)
                sql &= "," & Util.Data.banco(dataInicio, False)
                sql &= "," & Util.Data.banco(dataFim, False)
                sql &= "," & Util.Texto.banco(dsCX.Tables(0).Rows(n).Item("Nº Serie ECF"), 0, False)
                If (Not ds Is Nothing) Then ds.Dispose()
                RetornaConsulta(ds, Configuracoes.Config.ConexaoDados, sql, False, True)
            Next
        Catch exc As SqlClient.SqlException
            ' Any SqlException from the listing query or from a procedure call stops the loop at
            ' that point. The message is shown first, then the error is logged.
            MontaMsgBox("Ocorreu o seguinte erro ao corrigir os Acrescimos:: " & exc.Message, MsgBoxStyle.YesNoCancel, Configuracoes.Config.paf_nome)
            cErro.GravaLogErro(exc, Me, "", False)
        Finally
            sqlCon.Close()
        End Try

    End Function

    ''' <summary>
    ''' A whole quantity is shown without decimals. A fraction is shown either with three decimals
    ''' or, when the config flag is on, as one of a few common fractions. CDbl parses with the
    ''' current culture and throws on text that is not a number.
    ''' </summary>
    Public Shared Function FormataQTDE(ByVal Qtde As String) As String
        ' The quantity counts as whole when it equals its integer part. For example, "2" → 2 = 2
        ' is whole, while "2,5" → 2.5 ≠ 2 is a fraction.
        If (CDbl(Qtde) <> Int(CDbl(Qtde))) Then
            If (Not Configuracoes.Config.Config_Cartao_Exibir_Fracoes_Conta) Then
                FormataQTDE = Util.Conversoes.Converters.FormataDecimal3(Qtde)
            Else
                ' The match is on the raw text, not the value, so "0,50", "0.5" or "1,5" all fall
                ' through to Case Else and get three decimals.
                Select Case Qtde
                    Case "0,5"
                        FormataQTDE = "1/2"
                    Case "0,25"
                        FormataQTDE = "1/4"
                    ' Both three-decimal spellings of a third are shown as 1/3.
                    Case "0,333"
                        FormataQTDE = "1/3"
                    Case "0,334"
                        FormataQTDE = "1/3"
                    Case "0,666"
                        FormataQTDE = "2/3"
                    Case "0,75"
                        FormataQTDE = "3/4"
                    Case Else
                        FormataQTDE = Util.Conversoes.Converters.FormataDecimal3(Qtde)
                End Select
            End If
        Else
            ' FormatNumber with zero decimals applies the current culture's formatting to the
            ' whole number.
            FormataQTDE = FormatNumber(Qtde, 0)
        End If
    End Function

    ''' <summary>
    ''' Returns a new table holding copies of the rows of dt that match filtro, which uses
    ''' DataTable.Select expression syntax. dt itself is left unchanged.
    ''' </summary>
    Public Function FiltrarDataTable(ByVal filtro As String, ByVal dt As DataTable) As DataTable

        ' An empty or Nothing filter selects every row. A malformed expression throws here, before
        ' the result table is built.
        Dim dx() As DataRow = dt.Select(filtro)
        ' Clone copies only the columns and constraints, so when nothing matches, the caller still
        ' gets an empty table with the same schema.
        Dim dt_resultado As DataTable = dt.Clone
        For Each item As DataRow In dx
            ' ImportRow copies each row's values and row state into the new table, so edits to the
            ' result do not touch dt.
            dt_resultado.ImportRow(item)
        Next

        FiltrarDataTable = dt_resultado

    End Function

End Class
End Namespace
