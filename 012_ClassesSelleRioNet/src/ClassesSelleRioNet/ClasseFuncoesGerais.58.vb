' Helpers that probe a SQL Server connection, count remote desktop sessions, drive the monthly
' SPED inventory, total scheduled-delivery amounts, check whether a scheduled-delivery order
' exists, filter lines between text files, and install a stored procedure. VerificaInventarioSPED
' runs the inventory path. It reads the latest reference date and status through
' UltimoDataInventarioSPED and compares that date with the first day of the previous month. It
' waits for the start hour from RetornaHorarioInventarioSPED, calls RealizaInventarioSPED, and on
' failure records status 2 with AlteraStatusInventarioSPED. Every catch logs through
' cErro.GravaLogErro, after which most methods return False or their type's default instead of
' throwing.
Imports ClassesSelleRioNet.Configuracoes
Imports ClassesSelleRioNet.BancoDados.Util
Imports ClassesSelleRioNet.BancoDados.Aplicacao
Imports Util.Conversoes.Converters
Imports System.IO
Namespace ClassesMisterChefNet
Partial Public Class ClasseFuncoesGerais


    ''' <summary>
    ''' Returns True only if a new connection with the given string opens; it is closed at once, and
    ''' any failure is logged and yields False.
    ''' </summary>
    Public Function TestaConexao(ByVal StringConexao As String) As Boolean
        Try
            Dim objConnection As New System.Data.SqlClient.SqlConnection(StringConexao)

            objConnection.Open()
            objConnection.Close()

            Return True
        Catch ex As Exception
            Me.cErro.GravaLogErro(ex, Me, "", True)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Counts sessions on the local terminal server whose window station name starts with
    ''' "RDP-TCP#" in any letter case, so the console and the listener station without a '#' are not
    ''' counted.
    ''' </summary>
    Public Function TSSessionCount() As Integer
        Try
            ' A value of 1 for IgnoraTS in section Caixa of the ini file skips the server query
            ' and reports zero sessions; a missing key reads as 0.
            If Util.ConfigFile.Ler("Caixa", "IgnoraTS", 0, "C:\ms\sellerionet\sellerionet.ini") = 1 Then
                Return 0
            End If

            Dim oTerminalServicesManager As New Bematech.TerminalServices.TerminalServicesManager()
            Dim counter As Integer = 0

            ' Obtém o servidor TS local

            Dim oTerminalServer As Bematech.TerminalServices.TerminalServer = oTerminalServicesManager.GetServer()

            ' Abre a conexão

            oTerminalServer.Open()
            ' The inner Try/Finally closes and disposes the server even when enumerating sessions
            ' throws; that exception then reaches the outer Catch.
            Try

            ' Conta as conexões RDP-TCP

            For Each oSession As Bematech.TerminalServices.TerminalServicesSession In oTerminalServer.GetSessions()

                If (oSession.WindowStationName.ToUpper().StartsWith("RDP-TCP#")) Then

                    counter = counter + 1

                End If

            Next

            Finally
            ' Fecha a conexão

            oTerminalServer.Close()

            oTerminalServer.Dispose()
            End Try

            Return counter
        Catch ex As Exception
            ' After logging, the function falls off its end and returns 0, the same value as the
            ' IgnoraTS shortcut.
            Me.cErro.GravaLogErro(ex, Me, "", False)
        End Try

    End Function

    ''' <summary>
    ''' Returns True when no run is due yet, when the inventory is already done, or when a run or
    ''' resume succeeds; it returns False when a run fails, when the status is a value other than 0,
    ''' 1 or 2, or when an exception is logged.
    ''' </summary>
    Public Function VerificaInventarioSPED() As Boolean
        Try
            Dim DataUltimoInventarioSPED As DateTime
            Dim retorno As Boolean
            Dim contador As Integer
            Dim data_SPED_comparar As DateTime
            Dim statusInventario As Short

            ' The comparison date is day 1 of the previous month: in month 1 it is December 1 of
            ' the prior year, and in month 7 it is day 1 of month 6.
            If DateTime.Today.Month = 1 Then
                data_SPED_comparar = New DateTime(DateTime.Today.Year - 1, 12, 1)
            Else
                data_SPED_comparar = New DateTime(DateTime.Today.Year, DateTime.Today.Month - 1, 1)
            End If

            retorno = False
            contador = 0
            'Obtém o último inventario realizado
            DataUltimoInventarioSPED = UltimoDataInventarioSPED(statusInventario)

            'Verifica se já atingiu a data para fazer o inventário SPED
            'E não deixa rodar o laço, caso a data do inventario já atingiu

            If DataUltimoInventarioSPED < data_SPED_comparar Then
                ' If the reference table is empty or its query fails, the last date is
                ' DateTime.MinValue, so it is earlier than any comparison date and a new run
                ' starts once the hour is reached.
                If RetornaHorarioInventarioSPED() <= Now Then
                    ' "N" starts a new run for the comparison month, whereas the status-2 branch
                    ' passes "S" to the same procedure.
                    retorno = RealizaInventarioSPED(data_SPED_comparar, "N")
                    If retorno = False Then
                        MsgBox("Ocorreu um erro durante a geração do inventário, por favor, abra o programa e tente novamente. !", MsgBoxStyle.Exclamation, Config.paf_nome)
                        ' The status update only touches a row that already has this reference
                        ' date; if none exists, nothing changes.
                        AlteraStatusInventarioSPED(data_SPED_comparar, 2)
                        Return False
                    End If
                    Return True
                Else
                    ' Before the configured hour, the method returns True without running, so a
                    ' later call retries.
                    Return True
                End If

            Else
                ' The branches below are reached when the latest reference date is on or after the
                ' comparison date; status 0 means there is nothing left to do.
                If statusInventario = 0 Then
                    Return True
                ElseIf statusInventario = 1 Then
                    ' Blocks the calling thread, re-reading the status once per second. It leaves
                    ' the wait once the status is no longer 1; a failed run (status 2) is resumed.
                    While statusInventario = 1
                        DataUltimoInventarioSPED = UltimoDataInventarioSPED(statusInventario)
                        ' An empty table, a failed query or a logged exception makes the helper
                        ' return MinValue, which ends the wait with the status still 1 and returns
                        ' True.
                        If DataUltimoInventarioSPED = Nothing Then Exit While
                        Threading.Thread.Sleep(1000)
                    End While
                    ' The recursive call recomputes the comparison date and re-reads the latest
                    ' row before choosing a branch.
                    If statusInventario = 2 Then Return VerificaInventarioSPED()
                    Return True
                ElseIf statusInventario = 2 Then
                    retorno = RealizaInventarioSPED(data_SPED_comparar, "S")
                    If retorno = False Then
                        MsgBox("Ocorreu um erro durante a geração do arquivo, por favor, abra o programa e tente novamente. !", MsgBoxStyle.Exclamation, Config.paf_nome)
                        AlteraStatusInventarioSPED(data_SPED_comparar, 2)
                        Return False
                    End If

                    Return True
                End If
            End If


        Catch ex As Exception
            ' After logging, the method returns the Boolean default, False.
            Me.cErro.GravaLogErro(ex, Me, "", True)
        End Try

    End Function

    ''' <summary>
    ''' Returns the most recent Data_Referencia and writes its STATUS into the ByRef argument. With
    ''' no row, or when RetornaConsulta reports failure, it returns DateTime.MinValue and leaves the
    ''' caller's status unchanged.
    ''' </summary>
    Private Function UltimoDataInventarioSPED(ByRef statusInventario As Short) As DateTime
        Try
            Dim strSQL As String
            Dim ds As DataSet

            strSQL = "SELECT TOP 1 [Data_Referencia], STATUS FROM [Invetario_SPED_Auxiliar] ORDER BY [Data_Referencia] DESC"

            If Not ds Is Nothing Then
                ds.Dispose()
            End If

            If Not RetornaConsulta(ds, Config.ConexaoDados, strSQL, False, True) Then
                Exit Function
            End If

            If ds.Tables(0).Rows.Count > 0 Then
                UltimoDataInventarioSPED = Convert.ToDateTime(ds.Tables(0).Rows(0)("Data_Referencia"))
                ' A null STATUS makes Convert.ToInt16 throw. The exception is logged, but the date
                ' assigned just above is still returned and the status keeps its previous value.
                statusInventario = Convert.ToInt16(ds.Tables(0).Rows(0)("STATUS"))
            Else
                UltimoDataInventarioSPED = Nothing
            End If

            ds.Dispose()

        Catch ex As Exception
            Me.cErro.GravaLogErro(ex, Me, "", True)
        End Try

    End Function
    ''' <summary>
    ''' Gives the time of day after which VerificaInventarioSPED may start a run; on query failure
    ''' or exception it returns MinValue, which lets a run start at once.
    ''' </summary>
    Private Function RetornaHorarioInventarioSPED() As DateTime
        Try
            Dim strSQL As String
            Dim ds As DataSet

            strSQL = "SELECT TOP 1 [hora_inicio_inventario_SPED] FROM [Configurações Controles]"

            If Not ds Is Nothing Then
                ds.Dispose()
            End If

            If Not RetornaConsulta(ds, Config.ConexaoDados, strSQL, False, True) Then
                Exit Function
            End If


            ' With no row, or a null hour, 08:00 is used.
            If ds.Tables(0).Rows.Count > 0 AndAlso Not IsDBNull(ds.Tables(0).Rows(0)("hora_inicio_inventario_SPED")) Then
                RetornaHorarioInventarioSPED = Convert.ToDateTime(ds.Tables(0).Rows(0)("hora_inicio_inventario_SPED"))
            Else
                ' A time-only string converts to today's date at that time, so the caller's check
                ' means at or after 08:00 today.
                RetornaHorarioInventarioSPED = Convert.ToDateTime("08:00:00")
            End If

            ds.Dispose()

        Catch ex As Exception
            Me.cErro.GravaLogErro(ex, Me, "", True)
        End Try

    End Function

    ''' <summary>
    ''' Sets the Status of the row whose Data_Referencia equals data; the date is written back
    ''' unchanged. It returns True unless the execute reports failure or throws, and no caller in
    ''' this file checks the result.
    ''' </summary>
    Private Function AlteraStatusInventarioSPED(ByVal data As String, ByVal status As Integer) As Boolean
        Try
            Dim strSQL As String
            AlteraStatusInventarioSPED = True


            ' The caller passes a DateTime into this String parameter, and C_dateCampo formats it
            ' back into a SQL date literal.
            strSQL = "UPDATE [Invetario_SPED_Auxiliar] SET [Data_Referencia] = " & C_dateCampo(data) & ",  [Status] = " & status.ToString & " WHERE [Data_Referencia] = " & C_dateCampo(data)

            If Not DBUtil.QueryExecuteBD(Config.ConexaoDados, strSQL, False, True, False) Then
                Return False
            End If


        Catch ex As Exception
            Me.cErro.GravaLogErro(ex, Me, "", True)
            AlteraStatusInventarioSPED = False
        End Try

    End Function


    ''' <summary>
    ''' Runs Inventario_Mensal_SPED with the reference date, the continue flag and this cashier's
    ''' number. It returns True only when the execute succeeds; after a logged exception it returns
    ''' the default, False.
    ''' </summary>
    Private Function RealizaInventarioSPED(ByVal data_ref As String, ByVal continua As String) As Boolean
        Dim consultaSQL As String

        Try
            consultaSQL = "Execute Inventario_Mensal_SPED "
            consultaSQL &= C_dateCampo(data_ref) & ", "
            consultaSQL &= C_strCampo(continua, False, 1, False) & ", "
            consultaSQL &= Config.CaixaNumero

            If DBUtil.QueryExecuteBD(Config.ConexaoDados, consultaSQL, False, True, False) Then
                RealizaInventarioSPED = True
            Else
                Return False
            End If


        Catch ex As Exception
            Me.cErro.GravaLogErro(ex, Me, "", True)
        End Try

    End Function

    ''' <summary>
    ''' Fills four ByRef strings with totals for scheduled deliveries, each kept as "0" when its SUM
    ''' is null. Sinal and the first part of Recebimentos come from the local cash table split on
    ''' the Sinal flag. Recebimentos also adds outgoing amounts from the signed current account for
    ''' the unified cashier, read from the main database. Produtos comes from local products, and
    ''' txEntrega from local delivery commissions that are not Repique.
    ''' </summary>
    Private Sub retornaTotaisZeraCaixaLocal(ByRef Sinal As String, ByRef Recebimentos As String, ByRef Produtos As String, ByRef txEntrega As String)
        Dim consultaSQL As String
        Dim ds As DataSet
        Dim j, i, k, zt As Int16
        Dim retorno As String

        retorno = "0"
        consultaSQL = "SELECT SUM([Valor Total]) [Total] FROM [Caixa Local] WHERE Entrega_Programada = 1 and Sinal =  1"
        ds = New DataSet

        Try
            ds = RetornaDataSet(Config.ConexaoDadosLocal, consultaSQL, False, True)
            ' A SUM query returns one row; the loop takes the first non-null Total, and a null
            ' total keeps "0".
            For k = 0 To ds.Tables(0).Rows.Count - 1
                If IsDBNull(ds.Tables(0).Rows(k)("Total")) Then
                Else
                    retorno = CStr(ds.Tables(0).Rows(k)("Total"))
                    Exit For
                End If
            Next

            Sinal = retorno
            retorno = "0"
            consultaSQL = "SELECT SUM([Valor Total]) [Total] FROM [Caixa Local] WHERE Entrega_Programada = 1 and Sinal =  0"
            ds.Clear()

            ds = RetornaDataSet(Config.ConexaoDadosLocal, consultaSQL, False, True)
            For j = 0 To ds.Tables(0).Rows.Count - 1
                If IsDBNull(ds.Tables(0).Rows(j)("Total")) Then
                Else
                    retorno = CStr(ds.Tables(0).Rows(j)("Total"))
                    Exit For
                End If
            Next

            Recebimentos = retorno
            retorno = "0"
            consultaSQL = "SELECT SUM([Saida]) [Total] FROM [Conta Corrente Assinada] WHERE [Nº Caixa Unificado] = " & crtNumero(Config.ConfigCxUnificado) & " AND [Gravar em Moviment] = 1 AND Deletado = 0 AND Entrega_Programada = 1"
            ds.Clear()

            ds = RetornaDataSet(Config.ConexaoDados, consultaSQL, False, True)
            For i = 0 To ds.Tables(0).Rows.Count - 1
                If IsDBNull(ds.Tables(0).Rows(i)("Total")) Then
                Else
                    retorno = CStr(ds.Tables(0).Rows(i)("Total"))
                    Exit For
                End If
            Next

            ' With a String operand, + here converts the text to a number and adds, so "10" plus 5
            ' gives 15, which is stored back as text.
            Recebimentos = (Recebimentos + C_decCampo(retorno))
            retorno = "0"
            ' ROUND with a non-zero third argument truncates, so each item is cut to two decimals
            ' before summing: 3 × 1.333 = 3.999 becomes 3.99.
            consultaSQL = "SELECT CONVERT(MONEY,(SUM(round(convert(DECIMAL(12, 4),(Quantidade * Preço)), 2, 2)))) [Total] FROM [Produto Local] WHERE Entrega_Programada = 1"
            ds.Clear()

            ds = RetornaDataSet(Config.ConexaoDadosLocal, consultaSQL, False, True)
            For zt = 0 To ds.Tables(0).Rows.Count - 1
                If IsDBNull(ds.Tables(0).Rows(zt)("Total")) Then
                Else
                    retorno = CStr(ds.Tables(0).Rows(zt)("Total"))
                    Exit For
                End If
            Next

            Produtos = retorno
            retorno = "0"
            consultaSQL = "SELECT SUM(Valor) [Total] FROM [Comissões Local] WHERE Repique = 0 and Entrega = 1 and Entrega_Programada = 1"
            ds.Clear()

            ds = RetornaDataSet(Config.ConexaoDadosLocal, consultaSQL, False, True)
            For zt = 0 To ds.Tables(0).Rows.Count - 1
                If IsDBNull(ds.Tables(0).Rows(zt)("Total")) Then
                Else
                    retorno = CStr(ds.Tables(0).Rows(zt)("Total"))
                    Exit For
                End If
            Next

            txEntrega = retorno
            retorno = "0"

        Catch ex As Exception
            ' The log records the query that was current when it failed; outputs set before the
            ' failure keep their new values, and later ones keep the caller's.
            Me.cErro.GravaLogErro(ex, Me, consultaSQL, False)
        End Try
    End Sub

    ''' <summary>
    ''' True when the main database has at least one movement row with a non-null product name, Nº
    ''' Entrega Programada 1, and the given number in Nº Cupom Entrega.
    ''' </summary>
    Private Function existeEP(ByVal ArmazenaPedido As String) As Boolean
        Dim consultaSQL As String
        Dim ds As DataSet
        Dim j As Int16
        Dim verifica As Boolean = False
        Dim numeroPedido As Long
        consultaSQL = "select [Nome Produto], [Quantidade] from [movimentação] where Isnull([Nº Entrega Programada],0) = 1 and Isnull([Nº Cupom Entrega],0) = "

        Try
            ' Text that does not parse as a Long makes the filter compare against -1 instead.
            If Long.TryParse(Trim(ArmazenaPedido), numeroPedido) Then
                consultaSQL = consultaSQL & numeroPedido.ToString
            Else
                consultaSQL = consultaSQL & "-1"
            End If
            ds = New DataSet

            ds = RetornaDataSet(Config.ConexaoDados, consultaSQL, False, True)
            For j = 0 To ds.Tables(0).Rows.Count - 1
                If IsDBNull(ds.Tables(0).Rows(j)("Nome Produto")) Then
                Else
                    verifica = True
                    Exit For
                End If
            Next

            existeEP = verifica

        Catch ex As Exception
            Me.cErro.GravaLogErro(ex, Me, consultaSQL, False)
            existeEP = verifica
        End Try
    End Function

    ''' <summary>
    ''' Copies to Arq2 the lines of Arq1 whose key appears inside Condicao. It returns True only
    ''' when the whole file was read without an exception, and False when Arq1 is missing.
    ''' </summary>
    Public Function LeGravaArq(ByVal Arq1 As String, ByVal Arq2 As String, Optional ByVal Condicao As String = "", Optional ByVal PosINI As Integer = 0, Optional ByVal Tamanho As Integer = 0) As Boolean
        Dim Linha As String
        Dim Lido As String = ""
        Dim Tentativa As Boolean = False

        'VERIFICA SE O ARQUIVO DESTINO EXISTE
        If File.Exists(Arq2) Then File.Delete(Arq2)


        'VERIFICA SE O ARQUIVO ORIGEM EXISTE
        If Not File.Exists(Arq1) Then Exit Function

        ' The reader is opened before the Try, so an error opening Arq1 reaches the caller instead
        ' of being logged. The destination has already been deleted by this point, even when Arq1
        ' turns out to be missing.
        Dim Origem As New System.IO.StreamReader(Arq1)
        Dim Destino As System.IO.StreamWriter = Nothing

        Try
            Destino = New System.IO.StreamWriter(Arq2)
            '//// LAÇO DE LEITURA E GRAVAÇAO ///
            Do
                'LE A LINHA 
                Linha = Origem.ReadLine()
                'VERIFICA SE TEM CONDIÇÃO PARA GRAVAR
                If PosINI <> 0 And Tamanho <> 0 Then
                    ' Mid is 1-based: PosINI 1 and Tamanho 3 on "E01xyz" give the key "E01". If
                    ' either argument is 0, the whole line is the key.
                    Lido = Trim(Mid(Linha, PosINI, Tamanho))
                Else
                    Lido = Linha
                End If
                ' InStr looks for the key inside Condicao, so Condicao "E01E02" accepts "E01" and
                ' "E02" but also "01E". With the default empty Condicao nothing matches. The final
                ' Nothing line yields an empty key and is not written.
                If InStr(Condicao, Lido) <> 0 And Trim(Linha) <> "" And Lido <> "" Then
                    'GRAVA A LINHA 
                    Destino.WriteLine(Linha)
                End If
                Lido = ""
            Loop Until Linha Is Nothing
            ' Set only after the loop has reached end of file.
            Tentativa = True
        Catch ex As Exception
            cErro.GravaLogErro(ex, Me, "", False)
            Exit Function
        Finally
            If Origem IsNot Nothing Then Origem.Close()
            If Destino IsNot Nothing Then Destino.Close()

            ' The Finally also runs after the Exit Function in the Catch, so the result is False
            ' there.
            LeGravaArq = Tentativa

        End Try

    End Function

    ''' <summary>
    ''' Reinstalls SPED_TrocaServicoAcrescimo: a first batch drops any existing version, and a
    ''' second batch creates it. This is needed because CREATE PROCEDURE must start its own batch.
    ''' </summary>
    Public Function CriarProcedureServicoAcrescimo() As Boolean
        Dim ds As DataSet
        Dim strSQL As String
        Dim retorno As Boolean = True

        Try

            strSQL = "IF EXISTS (SELECT * FROM dbo.sysobjects WHERE ID = object_id(N'[dbo].[SPED_TrocaServicoAcrescimo]') and OBJECTPROPERTY(id, N'IsProcedure') = 1) "
            strSQL += " BEGIN "
            strSQL += " DROP PROCEDURE [SPED_TrocaServicoAcrescimo] "
            strSQL += "End "

            If Not RetornaConsulta(ds, Config.ConexaoDados, strSQL, False, True) Then
                retorno = False
                Exit Function
            End If

            strSQL = "CREATE PROCEDURE [dbo].[SPED_TrocaServicoAcrescimo]  " & vbNewLine
            strSQL &= "	(  " & vbNewLine
            strSQL &= "		@LOJA_1		[INT],  " & vbNewLine
            strSQL &= "		@DATAINI_2	[SMALLDATETIME],  " & vbNewLine
            strSQL &= "		@DATAFIM_3	[SMALLDATETIME],  " & vbNewLine
            strSQL &= "		@SERIEEC_4	[VARCHAR](20)  " & vbNewLine
            strSQL &= "	)  " & vbNewLine
            strSQL &= "AS  " & vbNewLine
            strSQL &= " " & vbNewLine
            strSQL &= "DECLARE   " & vbNewLine
            strSQL &= "@COOCURSOR	[INT],  " & vbNewLine
            strSQL &= "@VALORDESC	[MONEY] " & vbNewLine
            strSQL &= "--@SERIEEC_4	[VARCHAR](20),  " & vbNewLine
            strSQL &= "--@DATAINI_2	[SMALLDATETIME],  " & vbNewLine
            strSQL &= "--@DATAFIM_3	[SMALLDATETIME],  " & vbNewLine
            strSQL &= "--@LOJA_1		[INT] " & vbNewLine
            strSQL &= " " & vbNewLine
            strSQL &= "--SET @SERIEEC_4 = 'DR0811BR000000304222' " & vbNewLine
            strSQL &= "--SET @DATAINI_2 = '2012-07-01' " & vbNewLine
            strSQL &= "--SET @DATAFIM_3 = '2012-07-31' " & vbNewLine
            strSQL &= "--SET @LOJA_1 = 52728 " & vbNewLine
            strSQL &= " " & vbNewLine
            strSQL &= "DECLARE CURSOR_OBJECTS CURSOR FOR  " & vbNewLine
            strSQL &= "	SELECT	DISTINCT(E.COO)  " & vbNewLine
            strSQL &= "	FROM	[ECF item Log] E  " & vbNewLine
            strSQL &= "	WHERE	[Nº Serie ECF]  = @SERIEEC_4 " & vbNewLine
            strSQL &= "	AND		E.[código item]= 999  " & vbNewLine
            strSQL &= "	AND		E.[DATA MOVIMENTO] BETWEEN @DATAINI_2 AND @DATAFIM_3 " & vbNewLine
            strSQL &= "	AND		E.[Cupom Fiscal] = 1 " & vbNewLine
            strSQL &= "	AND		E.[Nº LOJA] = @LOJA_1 " & vbNewLine
            strSQL &= "  " & vbNewLine
            strSQL &= "--INICIANDO TRANSAÇÃO  " & vbNewLine
            strSQL &= "BEGIN TRANSACTION  " & vbNewLine
            strSQL &= "  " & vbNewLine
            strSQL &= "-- ABRINDO CURSOR PARA LEITURA  " & vbNewLine
            strSQL &= "OPEN CURSOR_OBJECTS  " & vbNewLine
            strSQL &= "  " & vbNewLine
            strSQL &= "-- LENDO A PRÓXIMA LINHA  " & vbNewLine
            strSQL &= "FETCH NEXT FROM CURSOR_OBJECTS INTO @COOCURSOR  " & vbNewLine
            strSQL &= "  " & vbNewLine
            strSQL &= "--PERCORRENDO LINHAS DO CURSOR (ENQUANTO HOUVEREM)  " & vbNewLine
            strSQL &= "WHILE @@FETCH_STATUS = 0  " & vbNewLine
            strSQL &= "	BEGIN  " & vbNewLine
            strSQL &= " " & vbNewLine
            strSQL &= "		--OBTENDO O VALOR DO ACRESCIMO DO SERVIÇO " & vbNewLine
            strSQL &= "		SELECT @VALORDESC = SUM([Quantidade] * [Valor Unitario])   " & vbNewLine
            strSQL &= "		FROM [ECF Item Log]  " & vbNewLine
            strSQL &= "		WHERE COO = @COOCURSOR  " & vbNewLine
            strSQL &= "		AND [Código Item] = 999 " & vbNewLine
            strSQL &= "		AND [Nº Serie ECF] = @SERIEEC_4 " & vbNewLine
            strSQL &= "		AND [Nº LOJA] = @LOJA_1 " & vbNewLine
            strSQL &= " " & vbNewLine
            strSQL &= "		--INCLUINDO O VALOR DO ACRESCIMO DO ITEM 999 " & vbNewLine
            strSQL &= "		UPDATE [ECF Log] " & vbNewLine
            strSQL &= "		SET [Acrescimo Subtotal] =  [Acrescimo Subtotal] + @VALORDESC " & vbNewLine
            strSQL &= "		WHERE COO = @COOCURSOR  " & vbNewLine
            strSQL &= "		AND [Nº Serie ECF] = @SERIEEC_4 " & vbNewLine
            strSQL &= "		AND [Nº LOJA] = @LOJA_1 " & vbNewLine
            strSQL &= "			 " & vbNewLine
            strSQL &= "		--ALTERANDO O Nº SERIE DO ECF DO ITEM 999 PARA NÃO CONSTAR NO SPED ESTE ITEM " & vbNewLine
            strSQL &= "		UPDATE [ECF Item Log]  " & vbNewLine
            strSQL &= "		SET [Nº Serie ECF] = SUBSTRING([Nº Serie ECF],3,18) " & vbNewLine
            strSQL &= "		WHERE COO = @COOCURSOR  " & vbNewLine
            strSQL &= "		AND [Código Item] = 999 " & vbNewLine
            strSQL &= "		AND [Nº Serie ECF] = @SERIEEC_4 " & vbNewLine
            strSQL &= "		AND [Nº LOJA] = @LOJA_1 " & vbNewLine
            strSQL &= "			 " & vbNewLine
            strSQL &= "    -- LENDO A PRÓXIMA LINHA  " & vbNewLine
            strSQL &= "    FETCH NEXT FROM CURSOR_OBJECTS INTO @COOCURSOR       " & vbNewLine
            strSQL &= "	END  " & vbNewLine
            strSQL &= "  " & vbNewLine
            strSQL &= "	--DESFAZENDO O QUE FOI REALIZADO ANTERIORMENTE  " & vbNewLine
            strSQL &= "	--ROLLBACK TRANSACTION  " & vbNewLine
            strSQL &= "	COMMIT TRANSACTION  " & vbNewLine
            strSQL &= "  " & vbNewLine
            strSQL &= "CLOSE CURSOR_OBJECTS  " & vbNewLine
            strSQL &= "  " & vbNewLine
            strSQL &= "DEALLOCATE CURSOR_OBJECTS  " & vbNewLine
            strSQL &= " " & vbNewLine
            strSQL &= " " & vbNewLine
            strSQL &= "/*##REALIZAR AS MESMAS OPERAÇÕES PARA TABELAS LOCAIS ## */ " & vbNewLine
            ' The cursor is redeclared under the same name after DEALLOCATE, and the same work is
            ' repeated on the Local tables in a separate transaction.
            strSQL &= "DECLARE CURSOR_OBJECTS CURSOR FOR  " & vbNewLine
            strSQL &= "	SELECT	DISTINCT(E.COO)  " & vbNewLine
            strSQL &= "	FROM	[ECF item Log Local] E  " & vbNewLine
            strSQL &= "	WHERE	[Nº Serie ECF]  = @SERIEEC_4 " & vbNewLine
            strSQL &= "	AND		E.[código item]= 999  " & vbNewLine
            strSQL &= "	AND		E.[DATA MOVIMENTO] BETWEEN @DATAINI_2 AND @DATAFIM_3 " & vbNewLine
            strSQL &= "	AND		E.[Cupom Fiscal] = 1 " & vbNewLine
            strSQL &= "	AND		E.[Nº LOJA] = @LOJA_1 " & vbNewLine
            strSQL &= "  " & vbNewLine
            strSQL &= "--INICIANDO TRANSAÇÃO  " & vbNewLine
            strSQL &= "BEGIN TRANSACTION  " & vbNewLine
            strSQL &= "  " & vbNewLine
            strSQL &= "-- ABRINDO CURSOR PARA LEITURA  " & vbNewLine
            strSQL &= "OPEN CURSOR_OBJECTS  " & vbNewLine
            strSQL &= "  " & vbNewLine
            strSQL &= "-- LENDO A PRÓXIMA LINHA  " & vbNewLine
            strSQL &= "FETCH NEXT FROM CURSOR_OBJECTS INTO @COOCURSOR  " & vbNewLine
            strSQL &= "  " & vbNewLine
            strSQL &= "--PERCORRENDO LINHAS DO CURSOR (ENQUANTO HOUVEREM)  " & vbNewLine
            strSQL &= "WHILE @@FETCH_STATUS = 0  " & vbNewLine
            strSQL &= "	BEGIN  " & vbNewLine
            strSQL &= " " & vbNewLine
            strSQL &= "		--OBTENDO O VALOR DO ACRESCIMO DO SERVIÇO " & vbNewLine
            strSQL &= "		SELECT @VALORDESC = SUM([Quantidade] * [Valor Unitario])   " & vbNewLine
            strSQL &= "		FROM [ECF Item Log Local]  " & vbNewLine
            strSQL &= "		WHERE COO = @COOCURSOR  " & vbNewLine
            strSQL &= "		AND [Código Item] = 999 " & vbNewLine
            strSQL &= "		AND [Nº Serie ECF] = @SERIEEC_4 " & vbNewLine
            strSQL &= "		AND [Nº LOJA] = @LOJA_1 " & vbNewLine
            strSQL &= " " & vbNewLine
            strSQL &= "		--INCLUINDO O VALOR DO ACRESCIMO DO ITEM 999 " & vbNewLine
            strSQL &= "		UPDATE [ECF Log Local] " & vbNewLine
            strSQL &= "		SET [Acrescimo Subtotal] = [Acrescimo Subtotal] + @VALORDESC " & vbNewLine
            strSQL &= "		WHERE COO = @COOCURSOR  " & vbNewLine
            strSQL &= "		AND [Nº Serie ECF] = @SERIEEC_4 " & vbNewLine
            strSQL &= "		AND [Nº LOJA] = @LOJA_1 " & vbNewLine
            strSQL &= "			 " & vbNewLine
            strSQL &= "		--ALTERANDO O Nº SERIE DO ECF DO ITEM 999 PARA NÃO CONSTAR NO SPED ESTE ITEM " & vbNewLine
            strSQL &= "		UPDATE [ECF Item Log Local]  " & vbNewLine
            strSQL &= "		SET [Nº Serie ECF] = SUBSTRING([Nº Serie ECF],3,18) " & vbNewLine
            strSQL &= "		WHERE COO = @COOCURSOR  " & vbNewLine
            strSQL &= "		AND [Código Item] = 999 " & vbNewLine
            strSQL &= "		AND [Nº Serie ECF] = @SERIEEC_4 " & vbNewLine
            strSQL &= "		AND [Nº LOJA] = @LOJA_1 " & vbNewLine
            strSQL &= "			 " & vbNewLine
            strSQL &= "    -- LENDO A PRÓXIMA LINHA  " & vbNewLine
            strSQL &= "    FETCH NEXT FROM CURSOR_OBJECTS INTO @COOCURSOR       " & vbNewLine
            strSQL &= "	END  " & vbNewLine
            strSQL &= "  " & vbNewLine
            strSQL &= "	--DESFAZENDO O QUE FOI REALIZADO ANTERIORMENTE  " & vbNewLine
            strSQL &= "	--ROLLBACK TRANSACTION  " & vbNewLine
            strSQL &= "	COMMIT TRANSACTION  " & vbNewLine
            strSQL &= "  " & vbNewLine
            strSQL &= "CLOSE CURSOR_OBJECTS  " & vbNewLine
            strSQL &= "  " & vbNewLine
            strSQL &= "DEALLOCATE CURSOR_OBJECTS  " & vbNewLine

            If Not RetornaConsulta(ds, Config.ConexaoDados, strSQL, False, True) Then
                retorno = False
                Exit Function
            End If


        Catch ex As Exception
            ' Any failure is logged and also shown in a message box before False is returned.
            retorno = False
            Me.cErro.GravaLogErro(ex, Me, "", False)
            MsgBox(ex.Message)
        End Try

        Return retorno

    End Function

End Class

End Namespace
