' Repairs fiscal-printer sales data in SQL Server for a store and date range. One routine runs the
' SPED_TrocaServicoAcrescimo procedure once for each ECF serial number it finds. The other drops
' and recreates SPED_CORRIGE_DESCONTO, a procedure that spreads each receipt's subtotal discount
' over its items. Both build SQL as text, hand it to RetornaConsulta with Config.ConexaoDados,
' treat its Boolean return as success and log failures through cErro.GravaLogErro. The recreated
' procedure must exist before it is called with a store, start date, end date and serial, and it
' commits its item updates itself.
Imports System.Drawing.Printing
Imports System.Drawing
Imports System.Data
Imports System.Data.SqlClient
Imports Bematech.Device
Imports System.Management
Imports ACTIVEZIPLib
Imports EmissorEletronico
Imports ElroTor
Imports System.Security.Cryptography
Imports System.Windows.Forms
Imports ClassesMisterChefNet.Configuracoes
Imports RalreTix.Models

Namespace ClassesMisterChefNet
    Partial Public Class ClasseFuncoesGerais


#Region "Variaveis"

#End Region

#Region "Funções Utilizadas para corrigir Impostos e descontos - Off Topic"

        ''' <summary>
        ''' Finds each ECF serial number that has Mapa Resumo rows and ECF Log rows in the period
        ''' for the given store, then executes SPED_TrocaServicoAcrescimo for each serial in turn.
        ''' The function always returns Nothing. Only SqlException is caught, so any other exception
        ''' reaches the caller after the Finally block has run.
        ''' </summary>
        Function ExecutaProcedureServicoAcrescimo(ByVal dataInicio As Date, ByVal dataFim As Date, ByVal loja As String)
            Dim strSql As String
            Dim conn As New SqlConnection(Config.ConexaoDados)
            conn.Open()
            Try
                Dim DsMapa As DataSet
                Dim DsLog As DataSet
                ' DISTINCT keeps one row per serial even when the join matches many log or summary
                ' rows, so the procedure runs once per printer rather than once per matched row.
                strSql = " SELECT DISTINCT(M.[Nº Serie ECF]) AS [Nº Serie ECF] "
                ' The date filter sits in the join condition for ECF Log and in the WHERE clause
                ' for Mapa Resumo. A serial therefore qualifies only if both tables have movement
                ' between dataInicio and dataFim inclusive.
                strSql += " FROM [Mapa Resumo] M INNER JOIN [ECF Log] E ON M.[Nº Serie ECF] = E.[Nº Serie ECF] AND E.[DATA MOVIMENTO] BETWEEN " & Util.Data.Banco(CStr(dataInicio), False) & " AND " & Util.Data.Banco(CStr(dataFim), False)
                strSql += " WHERE" & vbTab & "M.[Data Movimento] BETWEEN " & Util.Data.Banco(CStr(dataInicio), False) & " AND " & Util.Data.Banco(CStr(dataFim), False)
                ' The store number restricts only the summary side; the log side is matched by
                ' serial and date alone.
                strSql = strSql & " AND" & vbTab & "M.[Nº Loja] = " & Util.Numero.Banco(loja, False)

                If DsMapa IsNot Nothing Then
                    DsMapa.Dispose()
                End If
                ' The loop below reads DsMapa.Tables(0), so it relies on this call having filled
                ' DsMapa; a result with no rows simply means no procedure call is made.
                Call Me.RetornaConsulta(DsMapa, Config.ConexaoDados, strSql, False, True)
                For index As Integer = 0 To DsMapa.Tables(0).Rows.Count - 1
                    ' Arguments are passed by position in the order store, start date, end date,
                    ' serial, which must match the parameter order of SPED_TrocaServicoAcrescimo.
                    strSql = "Execute SPED_TrocaServicoAcrescimo "
                    strSql = strSql & Util.Numero.Banco(loja, False)
                    strSql += "," & Util.Data.Banco(CStr(dataInicio), False)
                    strSql += "," & Util.Data.Banco(CStr(dataFim), False)
                    strSql += "," & Util.Texto.Banco(CStr(DsMapa.Tables(0).Rows(index)("Nº Serie ECF")), 0, False)
                    ' DsLog is reused across iterations, so the previous iteration's DataSet is
                    ' disposed before the next call replaces it.
                    If DsLog IsNot Nothing Then
                        DsLog.Dispose()
                    End If
                    Call Me.RetornaConsulta(DsLog, Config.ConexaoDados, strSql, False, True)
                Next
            Catch ex As SqlException
                ' A database error on one serial ends the loop there, and this code does not undo
                ' the calls already made for earlier serials.
                Me.cErro.GravaLogErro(ex, Me, "", False)
            Finally
                conn.Close()
            End Try
            ' Callers get Nothing whether or not a SqlException occurred, so such failures show up
            ' only in the error log.
            Return Nothing
        End Function


        ''' <summary>
        ''' Drops SPED_CORRIGE_DESCONTO if it exists and recreates it. Returns True when both
        ''' RetornaConsulta calls report success and False otherwise. The drop and the CREATE
        ''' PROCEDURE are sent as two separate calls because SQL Server requires CREATE PROCEDURE to
        ''' be the first statement in its batch. Any exception is logged and shown in a message box,
        ''' and False is returned.
        ''' </summary>
        Public Function CriarProcedureDesconto()
            Dim strSql As String
            Dim ds As DataSet
            ' Declared as Object holding True; it becomes False at the first failed step and is
            ' the function's only result.
            Dim resultado As Object = True

            Try
                ' Checking sysobjects first keeps the DROP from raising an error on a database
                ' where the procedure was never created.
                strSql = "IF EXISTS (SELECT * FROM dbo.sysobjects WHERE ID = object_id(N'[dbo].[SPED_CORRIGE_DESCONTO]') and OBJECTPROPERTY(id, N'IsProcedure') = 1) "
                strSql += " BEGIN "
                strSql += " DROP PROCEDURE [SPED_CORRIGE_DESCONTO] "
                strSql += "End "

                If Not RetornaConsulta(ds, ClassesMisterChefNet.Configuracoes.Config.ConexaoDados, strSql, False, True) Then
                    resultado = False

                    ' Exit Try skips the CREATE step, since creating a procedure over an existing
                    ' one of the same name would fail.
                    Exit Try
                End If

                ' The procedure takes store, start date, end date and ECF serial. Store and serial
                ' narrow most of its queries, while the dates bound the Z-reduction range and the
                ' first cursor.
                strSql = "CREATE PROCEDURE [DBO].[SPED_CORRIGE_DESCONTO] " & vbCrLf
                strSql += "	( " & vbCrLf
                strSql += "		@LOJA_1		[INT], " & vbCrLf
                strSql += "		@DATAINI_2	[SMALLDATETIME], " & vbCrLf
                strSql += "		@DATAFIM_3	[SMALLDATETIME], " & vbCrLf
                strSql += "		@SERIEEC_4	[VARCHAR](20) " & vbCrLf
                strSql += "	) " & vbCrLf
                strSql += "AS  " & vbCrLf
                strSql += " " & vbCrLf

                ' @DIF is MONEY, like the CAST in the share calculation, so the remainder is held
                ' at the same precision as the item discounts.
                strSql += "DECLARE  " & vbCrLf
                strSql += "@CRZMIN		[INT], " & vbCrLf
                strSql += "@CRZMAX		[INT], " & vbCrLf
                strSql += "@COOINI		[INT], " & vbCrLf
                strSql += "@COOFIM		[INT], " & vbCrLf
                strSql += "@COOCURSOR	[INT], " & vbCrLf
                strSql += "@DIF		[MONEY] " & vbCrLf
                strSql += " " & vbCrLf
                strSql += " " & vbCrLf
                ' Each run of the procedure creates these clustered indexes only when SYSINDEXES
                ' has no index of that name, so repeated runs do not try to create them twice.
                ' They cover the COO, store and serial columns that the cursor loops join and
                ' filter on.
                strSql += "IF NOT EXISTS (SELECT NAME FROM SYSINDEXES WHERE NAME = 'IX_ECFITEMLOG_01')  " & vbCrLf
                strSql += "	CREATE CLUSTERED INDEX [IX_ECFITEMLOG_01] ON [DBO].[ECF ITEM LOG]  " & vbCrLf
                strSql += "	( " & vbCrLf
                strSql += "		 [COO] ASC, " & vbCrLf
                strSql += "		 [Nº LOJA] ASC, " & vbCrLf
                strSql += "		 [Nº SERIE ECF] ASC " & vbCrLf
                strSql += "	) ON [PRIMARY] " & vbCrLf
                strSql += " " & vbCrLf
                strSql += " " & vbCrLf
                strSql += "IF NOT EXISTS (SELECT NAME FROM SYSINDEXES WHERE NAME = 'IX_ECFLOG_01')  " & vbCrLf
                strSql += "	CREATE CLUSTERED INDEX [IX_ECFLOG_01] ON [DBO].[ECF LOG]  " & vbCrLf
                strSql += "	( " & vbCrLf
                strSql += "	 [Nº LOJA] ASC, " & vbCrLf
                strSql += "	 [Nº SERIE ECF] ASC, " & vbCrLf
                strSql += "	 [CUPOM FISCAL] ASC " & vbCrLf
                strSql += "	) ON [PRIMARY] " & vbCrLf
                strSql += "	 " & vbCrLf
                strSql += " " & vbCrLf
                ' Subtracting one from the lowest CRZ widens the range by one reduction. If the
                ' period's rows carry CRZ 120 through 125, @CRZMIN is 119, and the COO range below
                ' also takes in the reduction just before the period.
                strSql += "SELECT @CRZMIN = MIN(CRZ)-1, @CRZMAX = MAX(CRZ) " & vbCrLf
                strSql += "FROM [MAPA RESUMO]  " & vbCrLf
                strSql += "WHERE [Nº LOJA] = @LOJA_1  " & vbCrLf
                strSql += "AND [DATA MOVIMENTO] BETWEEN @DATAINI_2 AND @DATAFIM_3 " & vbCrLf
                strSql += "AND [Nº SERIE ECF] = @SERIEEC_4 " & vbCrLf
                strSql += " " & vbCrLf
                ' @COOFIM becomes the highest COO recorded across that CRZ range and is the upper
                ' limit for the first cursor.
                strSql += "SELECT @COOINI = MIN(COO), @COOFIM = MAX(COO)  " & vbCrLf
                strSql += "FROM [MAPA RESUMO]  " & vbCrLf
                strSql += "WHERE [Nº LOJA] = @LOJA_1  " & vbCrLf
                strSql += "AND [CRZ] BETWEEN @CRZMIN AND @CRZMAX " & vbCrLf
                strSql += "AND [Nº SERIE ECF] = @SERIEEC_4 " & vbCrLf
                strSql += " " & vbCrLf
                ' The first block walks, in COO order, the ECF Log receipts for this store and
                ' serial that have a subtotal discount, are not cancelled, fall on or after the
                ' start date and are at most @COOFIM.
                strSql += "DECLARE CURSOR_OBJECTS CURSOR FOR " & vbCrLf
                strSql += "	SELECT COO " & vbCrLf
                strSql += "	FROM   [ECF LOG] " & vbCrLf
                strSql += "	WHERE  [COO] <= @COOFIM " & vbCrLf
                strSql += "		AND [DATA MOVIMENTO] >= @DATAINI_2"
                strSql += "		AND [Nº LOJA] = @LOJA_1 " & vbCrLf
                strSql += "		AND [Nº SERIE ECF] = @SERIEEC_4 " & vbCrLf
                strSql += "		AND [DESCONTO SUBTOTAL] > 0 " & vbCrLf
                strSql += "		AND [CANCELADO] = 'N' " & vbCrLf
                strSql += "	ORDER BY COO " & vbCrLf
                strSql += " " & vbCrLf
                strSql += "--INICIANDO TRANSAÇÃO " & vbCrLf
                ' One transaction spans the whole cursor loop, so the updates for every receipt in
                ' this block are committed together at the COMMIT below.
                strSql += "BEGIN TRANSACTION " & vbCrLf
                strSql += " " & vbCrLf
                strSql += "-- ABRINDO CURSOR PARA LEITURA " & vbCrLf
                strSql += "OPEN CURSOR_OBJECTS " & vbCrLf
                strSql += " " & vbCrLf
                strSql += "-- LENDO A PRÓXIMA LINHA " & vbCrLf
                strSql += "FETCH NEXT FROM CURSOR_OBJECTS INTO @COOCURSOR " & vbCrLf
                strSql += " " & vbCrLf
                strSql += "--PERCORRENDO LINHAS DO CURSOR (ENQUANTO HOUVEREM) " & vbCrLf
                strSql += "WHILE @@FETCH_STATUS = 0 " & vbCrLf
                strSql += "BEGIN " & vbCrLf
                strSql += " " & vbCrLf
                strSql += "	UPDATE I " & vbCrLf
                ' Each non-cancelled item gets a share of the receipt's subtotal discount in
                ' proportion to QUANTIDADE times VALOR LIQUIDO over SUBTOTAL DOCUMENTO. ROUND with
                ' a third argument of 1 truncates instead of rounding. Example: a 10.00 discount
                ' on a 30.00 receipt with three items of 10.00 gives 3.3333 each, truncated to
                ' 3.33, for a total of 9.99.
                strSql += "	SET I.[DESCONTO] = CAST(ROUND((E.[DESCONTO SUBTOTAL] * ((I.[QUANTIDADE] * I.[VALOR LIQUIDO]) / E.[SUBTOTAL DOCUMENTO] )), 2,1) AS MONEY)  " & vbCrLf
                strSql += "	FROM   [ECF ITEM LOG] I, [ECF LOG] E " & vbCrLf
                strSql += "	WHERE E.[Nº SERIE ECF] = @SERIEEC_4 " & vbCrLf
                strSql += "		AND E.[Nº SERIE ECF] = I.[Nº SERIE ECF] " & vbCrLf
                strSql += "		AND E.[Nº LOJA] = @LOJA_1 " & vbCrLf
                strSql += "		AND E.[Nº LOJA] = I.[Nº LOJA] " & vbCrLf
                strSql += "		AND I.[COO] = @COOCURSOR " & vbCrLf
                strSql += "		AND I.COO = E.COO		 " & vbCrLf
                strSql += "		AND I.CANCELADO = 'N' " & vbCrLf
                strSql += "		 " & vbCrLf
                ' @DIF is what truncation left undistributed; in the example above it is 10.00
                ' minus 9.99, or 0.01. Because shares are cut down and never up, the remainder is
                ' expected to be zero or positive.
                strSql += "	SELECT @DIF = (E.[DESCONTO SUBTOTAL] - SUM(I.[DESCONTO])) " & vbCrLf
                strSql += "	FROM   [ECF ITEM LOG] I, [ECF LOG] E " & vbCrLf
                strSql += "	WHERE E.[Nº SERIE ECF] = @SERIEEC_4 " & vbCrLf
                strSql += "		AND E.[Nº SERIE ECF] = I.[Nº SERIE ECF] " & vbCrLf
                strSql += "		AND E.[Nº LOJA] = @LOJA_1 " & vbCrLf
                strSql += "		AND E.[Nº LOJA] = I.[Nº LOJA] " & vbCrLf
                strSql += "		AND I.[COO] = @COOCURSOR " & vbCrLf
                strSql += "		AND I.COO = E.COO		 " & vbCrLf
                strSql += "		AND I.CANCELADO = 'N' " & vbCrLf
                strSql += "	GROUP BY E.[DESCONTO SUBTOTAL] " & vbCrLf
                strSql += "		 " & vbCrLf
                ' Only a positive remainder is corrected, and all of it goes to a single item so
                ' that the item discounts add up to the receipt's subtotal discount; in the
                ' example one item ends at 3.34.
                strSql += "	IF(@DIF > 0) " & vbCrLf
                strSql += "	BEGIN " & vbCrLf
                strSql += "		UPDATE I " & vbCrLf
                strSql += "		SET I.[DESCONTO] =  I.[DESCONTO] + @DIF " & vbCrLf
                strSql += "		FROM   [ECF ITEM LOG] I, [ECF LOG] E " & vbCrLf
                strSql += "		WHERE E.[Nº SERIE ECF] = @SERIEEC_4 " & vbCrLf
                strSql += "			AND E.[Nº SERIE ECF] = I.[Nº SERIE ECF] " & vbCrLf
                strSql += "			AND E.[Nº LOJA] = @LOJA_1 " & vbCrLf
                strSql += "			AND E.[Nº LOJA] = I.[Nº LOJA] " & vbCrLf
                strSql += "			AND I.[COO] = @COOCURSOR " & vbCrLf
                ' The item chosen is one for which no other non-cancelled item on the receipt has
                ' a larger QUANTIDADE times VALOR UNITARIO, that is, the most valuable line. When
                ' lines tie, TOP 1 without ORDER BY returns any one of them.
                strSql += "			AND I.[NUMERO ITEM] = ( " & vbCrLf
                strSql += "									SELECT TOP 1 I1.[NUMERO ITEM] " & vbCrLf
                strSql += "									FROM   [ECF ITEM LOG] I1 " & vbCrLf
                strSql += "									WHERE I1.COO = @COOCURSOR " & vbCrLf
                strSql += "									AND I1.[Nº LOJA] = @LOJA_1 " & vbCrLf
                strSql += "									AND I1.[Nº SERIE ECF] = @SERIEEC_4 " & vbCrLf
                strSql += "									AND I1.CANCELADO = 'N' " & vbCrLf
                strSql += "									AND NOT EXISTS(SELECT * " & vbCrLf
                strSql += "													FROM " & vbCrLf
                strSql += "													 [ECF ITEM LOG] X " & vbCrLf
                strSql += "													WHERE " & vbCrLf
                strSql += "														X.COO = I1.COO " & vbCrLf
                strSql += "														AND X.[Nº LOJA] = I1.[Nº LOJA] " & vbCrLf
                strSql += "														AND X.[Nº SERIE ECF] = I1.[Nº SERIE ECF] " & vbCrLf
                strSql += "														AND X.CANCELADO = 'N' " & vbCrLf
                strSql += "														AND (X.QUANTIDADE * X.[VALOR UNITARIO]) > (I1.QUANTIDADE * I1.[VALOR UNITARIO]) " & vbCrLf
                strSql += "													) " & vbCrLf
                strSql += "								) " & vbCrLf
                strSql += "			AND I.COO = E.COO		 " & vbCrLf
                strSql += "			AND I.CANCELADO = 'N' " & vbCrLf
                strSql += "	END " & vbCrLf
                strSql += "	 " & vbCrLf
                strSql += " " & vbCrLf
                strSql += "    -- LENDO A PRÓXIMA LINHA " & vbCrLf
                strSql += "    FETCH NEXT FROM CURSOR_OBJECTS INTO @COOCURSOR " & vbCrLf
                strSql += "     " & vbCrLf
                strSql += "END " & vbCrLf
                strSql += " " & vbCrLf
                strSql += "--DESFAZENDO O QUE FOI REALIZADO ANTERIORMENTE " & vbCrLf
                strSql += "--ROLBACK TRANSACTION " & vbCrLf
                ' The COMMIT comes before CLOSE and DEALLOCATE. The cursor is deallocated so that
                ' the same name CURSOR_OBJECTS can be declared again for the next block.
                strSql += "COMMIT TRANSACTION " & vbCrLf
                strSql += " " & vbCrLf
                strSql += "CLOSE CURSOR_OBJECTS " & vbCrLf
                strSql += " " & vbCrLf
                strSql += "DEALLOCATE CURSOR_OBJECTS  " & vbCrLf

                strSql += " --####################################################################################################### " & vbCrLf
                ' The second block works on the LOCAL tables for the whole store, with no serial
                ' or date filter, and matches items to receipts by Nº CAIXA instead of serial.
                ' DISTINCT lists each COO once even when several caixas used it.
                strSql += " DECLARE CURSOR_OBJECTS CURSOR FOR  " & vbCrLf
                strSql += " 	SELECT DISTINCT COO  " & vbCrLf
                strSql += " 	FROM   [ECF LOG LOCAL]  " & vbCrLf
                strSql += " 	WHERE  [Nº LOJA] = @LOJA_1  " & vbCrLf
                strSql += " 		AND [DESCONTO SUBTOTAL] > 0  " & vbCrLf
                strSql += " 		AND [CANCELADO] = 'N'  " & vbCrLf
                strSql += " 	ORDER BY COO  " & vbCrLf
                strSql += "   " & vbCrLf
                strSql += " --INICIANDO TRANSAÇÃO  " & vbCrLf
                strSql += " BEGIN TRANSACTION  " & vbCrLf
                strSql += "   " & vbCrLf
                strSql += " -- ABRINDO CURSOR PARA LEITURA  " & vbCrLf
                strSql += " OPEN CURSOR_OBJECTS  " & vbCrLf
                strSql += "   " & vbCrLf
                strSql += " -- LENDO A PRÓXIMA LINHA  " & vbCrLf
                strSql += " FETCH NEXT FROM CURSOR_OBJECTS INTO @COOCURSOR  " & vbCrLf
                strSql += "   " & vbCrLf
                strSql += " --PERCORRENDO LINHAS DO CURSOR (ENQUANTO HOUVEREM)  " & vbCrLf
                strSql += " WHILE @@FETCH_STATUS = 0  " & vbCrLf
                strSql += " BEGIN  " & vbCrLf
                strSql += "   " & vbCrLf
                strSql += " 	UPDATE I  " & vbCrLf
                ' Same truncated proportional split as in the first block, applied at once to
                ' every caixa's receipt with this COO.
                strSql += " 	SET I.[DESCONTO] = CAST(ROUND((E.[DESCONTO SUBTOTAL] * ((I.[QUANTIDADE] * I.[VALOR LIQUIDO]) / E.[SUBTOTAL DOCUMENTO] )), 2,1) AS MONEY)   " & vbCrLf
                strSql += " 	FROM   [ECF ITEM LOG LOCAL] I, [ECF LOG LOCAL] E  " & vbCrLf
                strSql += " 	WHERE E.[Nº LOJA] = @LOJA_1  " & vbCrLf
                strSql += " 		AND E.[Nº LOJA] = I.[Nº LOJA]  " & vbCrLf
                strSql += " 		AND E.[Nº CAIXA] = I.[Nº CAIXA] " & vbCrLf
                strSql += " 		AND I.[COO] = @COOCURSOR  " & vbCrLf
                strSql += " 		AND I.COO = E.COO		  " & vbCrLf
                strSql += " 		AND I.CANCELADO = 'N' " & vbCrLf
                strSql += " 		  " & vbCrLf
                strSql += " 		  " & vbCrLf
                ' The inner query computes one remainder per caixa for this COO, and MAX keeps the
                ' largest, so the correction below runs if any caixa's receipt is short.
                strSql += " 	SELECT @DIF = MAX(T.DIF)  " & vbCrLf
                strSql += " 	FROM (SELECT (E.[DESCONTO SUBTOTAL] - SUM(I.[DESCONTO])) AS DIF  " & vbCrLf
                strSql += " 	FROM   [ECF ITEM LOG LOCAL] I, [ECF LOG LOCAL] E  " & vbCrLf
                strSql += " 	WHERE   " & vbCrLf
                strSql += " 		    E.[Nº LOJA] = @LOJA_1  " & vbCrLf
                strSql += " 		AND E.[Nº LOJA] = I.[Nº LOJA]  " & vbCrLf
                strSql += " 		AND E.[Nº CAIXA] = I.[Nº CAIXA]  " & vbCrLf
                strSql += " 		AND I.[COO] = @COOCURSOR  " & vbCrLf
                strSql += " 		AND I.COO = E.COO		  " & vbCrLf
                strSql += " 		AND I.CANCELADO = 'N'  " & vbCrLf
                strSql += " 	GROUP BY E.[Nº CAIXA], E.[DESCONTO SUBTOTAL]) T  " & vbCrLf
                strSql += " 		  " & vbCrLf
                strSql += "  " & vbCrLf
                ' This SELECT returns the COO and its remainder as a result set on every loop
                ' iteration. The two SELECT * statements after the loop return the full LOCAL
                ' tables.
                strSql += " SELECT @COOCURSOR, @DIF " & vbCrLf
                strSql += "  " & vbCrLf
                strSql += " 	IF(@DIF > 0)  " & vbCrLf
                strSql += " 	BEGIN  " & vbCrLf
                strSql += " 		UPDATE I  " & vbCrLf
                ' Here, unlike the other blocks, the top-up is recomputed per row as that
                ' receipt's subtotal discount minus the current sum of its item discounts, because
                ' @DIF may belong to a different caixa. The WHERE condition limits the update to
                ' receipts that are still short.
                strSql += " 		SET I.[DESCONTO] =  I.[DESCONTO] + (E.[DESCONTO SUBTOTAL] - (SELECT SUM(I2.[DESCONTO]) FROM [ECF ITEM LOG LOCAL] I2 WHERE I2.COO = I.COO AND I2.[Nº LOJA] = I.[Nº LOJA] AND I2.[Nº CAIXA] = I.[Nº CAIXA] AND I2.CANCELADO = 'N'))  " & vbCrLf
                strSql += " 		FROM   [ECF ITEM LOG LOCAL] I, [ECF LOG LOCAL] E  " & vbCrLf
                strSql += " 		WHERE  " & vbCrLf
                strSql += " 			    E.[DESCONTO SUBTOTAL] > (SELECT SUM(I2.[DESCONTO]) FROM [ECF ITEM LOG LOCAL] I2 WHERE I2.COO = I.COO AND I2.[Nº LOJA] = I.[Nº LOJA] AND I2.[Nº CAIXA] = I.[Nº CAIXA] AND I2.CANCELADO = 'N') AND  " & vbCrLf
                strSql += " 			    E.[Nº LOJA] = @LOJA_1  " & vbCrLf
                strSql += " 			AND E.[Nº LOJA] = I.[Nº LOJA]  " & vbCrLf
                strSql += " 			AND E.[Nº CAIXA] = I.[Nº CAIXA]  " & vbCrLf
                strSql += " 			AND I.[COO] = @COOCURSOR  " & vbCrLf
                strSql += " 			AND I.[NUMERO ITEM] = (  " & vbCrLf
                strSql += " 									SELECT TOP 1 I1.[NUMERO ITEM]  " & vbCrLf
                strSql += " 									FROM   [ECF ITEM LOG LOCAL] I1  " & vbCrLf
                strSql += " 									WHERE I1.COO = @COOCURSOR  " & vbCrLf
                strSql += " 									AND I1.[Nº LOJA] = @LOJA_1  " & vbCrLf
                ' The largest line is chosen within the same caixa as the row being updated, using
                ' the same no-larger-item test as the first block.
                strSql += " 									AND I1.[Nº CAIXA] = I.[Nº CAIXA] " & vbCrLf
                strSql += " 									AND I1.CANCELADO = 'N'  " & vbCrLf
                strSql += " 									AND NOT EXISTS(SELECT *  " & vbCrLf
                strSql += " 													FROM  " & vbCrLf
                strSql += " 													 [ECF ITEM LOG LOCAL] X  " & vbCrLf
                strSql += " 													WHERE  " & vbCrLf
                strSql += " 														X.COO = I1.COO  " & vbCrLf
                strSql += " 														AND X.[Nº LOJA] = I1.[Nº LOJA]  " & vbCrLf
                strSql += " 														AND X.[Nº CAIXA] = I1.[Nº CAIXA]  " & vbCrLf
                strSql += " 														AND X.CANCELADO = 'N'  " & vbCrLf
                strSql += " 														AND (X.QUANTIDADE * X.[VALOR UNITARIO]) > (I1.QUANTIDADE * I1.[VALOR UNITARIO])  " & vbCrLf
                strSql += " 													)  " & vbCrLf
                strSql += " 								)  " & vbCrLf
                strSql += " 			AND I.COO = E.COO		  " & vbCrLf
                strSql += " 			AND I.CANCELADO = 'N'  " & vbCrLf
                strSql += " 	END  " & vbCrLf
                strSql += " 	  " & vbCrLf
                strSql += "   " & vbCrLf
                strSql += "     -- LENDO A PRÓXIMA LINHA  " & vbCrLf
                strSql += "     FETCH NEXT FROM CURSOR_OBJECTS INTO @COOCURSOR  " & vbCrLf
                strSql += "       " & vbCrLf
                strSql += " END  " & vbCrLf
                strSql += "   " & vbCrLf
                strSql += "   " & vbCrLf
                ' These result sets come after the loop but before the commit, so they show the
                ' updated discounts inside the open transaction.
                strSql += " SELECT * FROM [ECF LOG LOCAL] order by coo " & vbCrLf
                strSql += " SELECT * FROM [ECF item LOG LOCAL] order by coo " & vbCrLf
                strSql += "  " & vbCrLf
                strSql += "  " & vbCrLf
                strSql += " --DESFAZENDO O QUE FOI REALIZADO ANTERIORMENTE  " & vbCrLf
                strSql += " --ROLLBACK TRANSACTION  " & vbCrLf
                strSql += " COMMIT TRANSACTION  " & vbCrLf
                strSql += "   " & vbCrLf
                strSql += " CLOSE CURSOR_OBJECTS  " & vbCrLf
                strSql += "   " & vbCrLf
                strSql += " DEALLOCATE CURSOR_OBJECTS   " & vbCrLf

                strSql += " --####################################################################################################### " & vbCrLf
                strSql += "  " & vbCrLf
                ' The third block repeats the first block's logic on the LOCAL tables, filtered by
                ' store and serial but with no COO or date limit. Every qualifying local receipt
                ' for that serial is reprocessed on each call.
                strSql += " DECLARE CURSOR_OBJECTS CURSOR FOR  " & vbCrLf
                strSql += " 	SELECT COO  " & vbCrLf
                strSql += " 	FROM   [ECF LOG LOCAL]  " & vbCrLf
                strSql += " 	WHERE  [Nº LOJA] = @LOJA_1  " & vbCrLf
                strSql += " 		AND [Nº SERIE ECF] = @SERIEEC_4  " & vbCrLf
                strSql += " 		AND [DESCONTO SUBTOTAL] > 0  " & vbCrLf
                strSql += " 		AND [CANCELADO] = 'N'  " & vbCrLf
                strSql += " 	ORDER BY COO  " & vbCrLf
                strSql += "   " & vbCrLf
                strSql += " --INICIANDO TRANSAÇÃO  " & vbCrLf
                strSql += " BEGIN TRANSACTION  " & vbCrLf
                strSql += "   " & vbCrLf
                strSql += " -- ABRINDO CURSOR PARA LEITURA  " & vbCrLf
                strSql += " OPEN CURSOR_OBJECTS  " & vbCrLf
                strSql += "   " & vbCrLf
                strSql += " -- LENDO A PRÓXIMA LINHA  " & vbCrLf
                strSql += " FETCH NEXT FROM CURSOR_OBJECTS INTO @COOCURSOR  " & vbCrLf
                strSql += "   " & vbCrLf
                strSql += " --PERCORRENDO LINHAS DO CURSOR (ENQUANTO HOUVEREM)  " & vbCrLf
                strSql += " WHILE @@FETCH_STATUS = 0  " & vbCrLf
                strSql += " BEGIN  " & vbCrLf
                strSql += "   " & vbCrLf
                strSql += " 	UPDATE I  " & vbCrLf
                ' Same truncated proportional share as in the first block, here read from and
                ' written to the LOCAL tables.
                strSql += " 	SET I.[DESCONTO] = CAST(ROUND((E.[DESCONTO SUBTOTAL] * ((I.[QUANTIDADE] * I.[VALOR LIQUIDO]) / E.[SUBTOTAL DOCUMENTO] )), 2,1) AS MONEY)   " & vbCrLf
                strSql += " 	FROM   [ECF ITEM LOG LOCAL] I, [ECF LOG LOCAL] E  " & vbCrLf
                strSql += " 	WHERE E.[Nº SERIE ECF] = @SERIEEC_4  " & vbCrLf
                strSql += " 		AND E.[Nº SERIE ECF] = I.[Nº SERIE ECF]  " & vbCrLf
                strSql += " 		AND E.[Nº LOJA] = @LOJA_1  " & vbCrLf
                strSql += " 		AND E.[Nº LOJA] = I.[Nº LOJA]  " & vbCrLf
                strSql += " 		AND I.[COO] = @COOCURSOR  " & vbCrLf
                strSql += " 		AND I.COO = E.COO		  " & vbCrLf
                strSql += " 		AND I.CANCELADO = 'N'  " & vbCrLf
                strSql += " 		  " & vbCrLf
                ' As in the first block, @DIF is computed for the single receipt identified by
                ' store, serial and COO.
                strSql += " 	SELECT @DIF = (E.[DESCONTO SUBTOTAL] - SUM(I.[DESCONTO]))  " & vbCrLf
                strSql += " 	FROM   [ECF ITEM LOG LOCAL] I, [ECF LOG LOCAL] E  " & vbCrLf
                strSql += " 	WHERE E.[Nº SERIE ECF] = @SERIEEC_4  " & vbCrLf
                strSql += " 		AND E.[Nº SERIE ECF] = I.[Nº SERIE ECF]  " & vbCrLf
                strSql += " 		AND E.[Nº LOJA] = @LOJA_1  " & vbCrLf
                strSql += " 		AND E.[Nº LOJA] = I.[Nº LOJA]  " & vbCrLf
                strSql += " 		AND I.[COO] = @COOCURSOR  " & vbCrLf
                strSql += " 		AND I.COO = E.COO		  " & vbCrLf
                strSql += " 		AND I.CANCELADO = 'N'  " & vbCrLf
                strSql += " 	GROUP BY E.[DESCONTO SUBTOTAL]  " & vbCrLf
                strSql += " 		  " & vbCrLf
                ' A positive remainder again goes entirely to the most valuable non-cancelled line
                ' of that receipt, chosen by the same no-larger-item test.
                strSql += " 	IF(@DIF > 0)  " & vbCrLf
                strSql += " 	BEGIN  " & vbCrLf
                strSql += " 		UPDATE I  " & vbCrLf
                strSql += " 		SET I.[DESCONTO] =  I.[DESCONTO] + @DIF  " & vbCrLf
                strSql += " 		FROM   [ECF ITEM LOG LOCAL] I, [ECF LOG LOCAL] E  " & vbCrLf
                strSql += " 		WHERE E.[Nº SERIE ECF] = @SERIEEC_4  " & vbCrLf
                strSql += " 			AND E.[Nº SERIE ECF] = I.[Nº SERIE ECF]  " & vbCrLf
                strSql += " 			AND E.[Nº LOJA] = @LOJA_1  " & vbCrLf
                strSql += " 			AND E.[Nº LOJA] = I.[Nº LOJA]  " & vbCrLf
                strSql += " 			AND I.[COO] = @COOCURSOR  " & vbCrLf
                strSql += " 			AND I.[NUMERO ITEM] = (  " & vbCrLf
                strSql += " 									SELECT TOP 1 I1.[NUMERO ITEM]  " & vbCrLf
                strSql += " 									FROM   [ECF ITEM LOG LOCAL] I1  " & vbCrLf
                strSql += " 									WHERE I1.COO = @COOCURSOR  " & vbCrLf
                strSql += " 									AND I1.[Nº LOJA] = @LOJA_1  " & vbCrLf
                strSql += " 									AND I1.[Nº SERIE ECF] = @SERIEEC_4  " & vbCrLf
                strSql += " 									AND I1.CANCELADO = 'N'  " & vbCrLf
                strSql += " 									AND NOT EXISTS(SELECT *  " & vbCrLf
                strSql += " 													FROM  " & vbCrLf
                strSql += " 													 [ECF ITEM LOG LOCAL] X  " & vbCrLf
                strSql += " 													WHERE  " & vbCrLf
                strSql += " 														X.COO = I1.COO  " & vbCrLf
                strSql += " 														AND X.[Nº LOJA] = I1.[Nº LOJA]  " & vbCrLf
                strSql += " 														AND X.[Nº SERIE ECF] = I1.[Nº SERIE ECF]  " & vbCrLf
                strSql += " 														AND X.CANCELADO = 'N'  " & vbCrLf
                strSql += " 														AND (X.QUANTIDADE * X.[VALOR UNITARIO]) > (I1.QUANTIDADE * I1.[VALOR UNITARIO])  " & vbCrLf
                strSql += " 													)  " & vbCrLf
                strSql += " 								)  " & vbCrLf
                strSql += " 			AND I.COO = E.COO		  " & vbCrLf
                strSql += " 			AND I.CANCELADO = 'N'  " & vbCrLf
                strSql += " 	END  " & vbCrLf
                strSql += " 	  " & vbCrLf
                strSql += "   " & vbCrLf
                strSql += "     -- LENDO A PRÓXIMA LINHA  " & vbCrLf
                strSql += "     FETCH NEXT FROM CURSOR_OBJECTS INTO @COOCURSOR  " & vbCrLf
                strSql += "       " & vbCrLf
                strSql += " END  " & vbCrLf
                strSql += "   " & vbCrLf
                strSql += " --DESFAZENDO O QUE FOI REALIZADO ANTERIORMENTE  " & vbCrLf
                strSql += " --ROLBACK TRANSACTION  " & vbCrLf
                ' As in the other blocks, this commit covers every receipt processed in the third
                ' loop at once.
                strSql += " COMMIT TRANSACTION  " & vbCrLf
                strSql += "   " & vbCrLf
                strSql += " CLOSE CURSOR_OBJECTS  " & vbCrLf
                strSql += "   " & vbCrLf
                strSql += " DEALLOCATE CURSOR_OBJECTS   " & vbCrLf

                ' This second call sends the whole CREATE PROCEDURE text, and creating the
                ' procedure only stores the script. The indexes, cursors and updates run when
                ' SPED_CORRIGE_DESCONTO is executed, not here.
                If Not RetornaConsulta(ds, ClassesMisterChefNet.Configuracoes.Config.ConexaoDados, strSql, False, True) Then
                    resultado = False

                    Exit Try
                End If

            Catch ex As Exception
                ' An exception in either step, including one raised while building or sending the
                ' SQL, is logged, shown to the user with MsgBox and turns the result into False.
                resultado = False

                Me.cErro.GravaLogErro(ex, Me, "", False)
                MsgBox(ex.Message)
            End Try

            ' True only when the drop and the create both reported success.
            Return resultado
        End Function

#End Region


    End Class
End Namespace
