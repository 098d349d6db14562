' Copies cash-register closing data between SQL Server databases and Access files, and stamps
' movement tables with closing and register numbers. TabelasCaixaInsertAC reads rows from SQL
' Server and passes the open reader to TabelasCaixaInsertRegistroAC, which writes each row into an
' Access file as a literal INSERT; QueryExecuteAC runs a single statement against such a file.
' RegistroAccessInsertSQL and InsereTabelaEmOutroServidor build cross-server INSERT ... SELECT
' statements and run them through InserirAtualizaRegistro. TabelasMovimentoInsert stamps local
' tables, bulk-copies the stamped rows into the main data connection inside one transaction, and
' then clears the transfer flag. Most steps log the statement before it runs and log the elapsed
' time after it through GravaLog.
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.Data.Common
Imports Util.Conversoes
Imports Util.Conversoes.Converters
Imports ClassesSelleRioNet.BancoDados.Util

Namespace ClassesMisterChefNet
Partial Public Class ClasseFuncoesGerais

    ''' <summary>
    ''' Returns True only when both the read and the row-by-row copy finish without an exception.
    ''' Errors are logged with the file name and command through cErro, and the function then
    ''' returns False. The reader must stay open until TabelasCaixaInsertRegistroAC has consumed it,
    ''' so it is closed only after that call.
    ''' </summary>
    Public Function TabelasCaixaInsertAC(ByVal StringConnL As String, ByVal Comando As String, ByVal arqMDB As String, ByVal TableName As String, ByVal Campos As String) As Boolean
        TabelasCaixaInsertAC = False
        Dim comInsert As SqlCommand
        Dim DtTempo As Date : Dim connw As SqlConnection
        Dim cDados As SqlDataReader
        Try
            connw = New SqlConnection(StringConnL)
            ' Drops any text before the first "SELECT" in the upper-cased command, so "INSERT INTO
            ' X SELECT a FROM t" runs as "SELECT a FROM t". If the command has no SELECT, InStr
            ' returns 0, and Mid with a start of 0 raises an ArgumentException that lands in the
            ' Catch.
            comInsert = New SqlCommand(Mid(Comando, InStr(UCase(Comando), "SELECT", CompareMethod.Binary), Comando.Length), connw)
            connw.Open()
            GravaLog(Comando, True, False)
            DtTempo = Now
            cDados = comInsert.ExecuteReader()
            ' The entry holds the time elapsed since the reader started executing and is marked
            ' OK. The Catch writes the same kind of entry marked ERRO.
            GravaLog("Tempo:" & Date.Now.Subtract(DtTempo).ToString & ";OK;ACCESS", False, True)
            TabelasCaixaInsertRegistroAC(cDados, arqMDB, TableName, Campos)
            If Not (cDados.IsClosed) Then cDados.Close()
            If connw.State = ConnectionState.Open Then
                connw.Close()
            End If
            TabelasCaixaInsertAC = True
        Catch Ex As Exception
            GravaLog("Tempo:" & Date.Now.Subtract(DtTempo).ToString & ";ERRO;ACCESS", False, True)
            If cDados IsNot Nothing AndAlso Not cDados.IsClosed Then cDados.Close()
            If connw IsNot Nothing Then connw.Close()
            Me.cErro.GravaLogErro(Ex, Me, "arqMDB: " & arqMDB & "/Comando: " & Comando, True)
        End Try
    End Function

    ''' <summary>
    ''' Runs one INSERT per reader row into TableName in the named Access file, found in a fixed
    ''' closing-files folder. Campos must list the destination columns in the same order and number
    ''' as the reader's fields. The connection opens on the first insert, is reused for every later
    ''' row, and is closed in Finally. Closing the reader is left to the caller.
    ''' </summary>
    Public Sub TabelasCaixaInsertRegistroAC(ByVal dr As DbDataReader, ByVal arqMDB As String, ByVal TableName As String, ByVal Campos As String)
        Dim linhainsert As String
        Dim I As Integer
        Dim InsertSQL As String
        Dim comInsert As OleDbCommand
        Dim dr1 As OleDbDataReader
        Dim DtTempo As Date
        Dim connw As OleDbConnection
        connw = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=c:\ms\sellerionet\PDV\Dados\Fechamentos\" & arqMDB & ";Persist Security Info=False")
        Try
        While dr.Read()
            For I = 0 To dr.FieldCount - 1
                ' The type code comes from the runtime type of each value, not from the schema. A
                ' DBNull field gives TypeCode.DBNull and becomes NULL. Types without a case, such
                ' as Single or Byte, also become NULL. For example, a row (5, "ab", DBNull) yields
                ' crtNumero(5), crtTexto("ab") and NULL.
                Select Case Type.GetTypeCode(dr.Item(I).GetType())
                    Case TypeCode.Object
                        linhainsert = linhainsert & crtTexto(dr.Item(I).ToString()) & ", "
                    Case TypeCode.Boolean
                        linhainsert = linhainsert & crtBooleano(dr.Item(I)) & ", "
                    Case TypeCode.Char, TypeCode.String
                        linhainsert = linhainsert & crtTexto(dr.Item(I)) & ", "
                    Case TypeCode.DateTime
                        ' Dates are first turned into a string with CStr, so the text given to
                        ' crtOptionalData follows the current culture's format.
                        linhainsert = linhainsert & crtOptionalData(CStr(dr.Item(I))) & ", "
                    Case TypeCode.Decimal, TypeCode.Double, TypeCode.Int16, TypeCode.Int32, TypeCode.Int64
                        linhainsert = linhainsert & crtNumero(dr.Item(I)) & ", "
                    Case TypeCode.DBNull
                        linhainsert = linhainsert & "NULL, "
                    Case Else
                        linhainsert = linhainsert & "NULL, "
                End Select
            Next
            ' Mid trims the trailing ", " added after the last value. For example, "1, 'a', " (8
            ' characters) becomes "1, 'a'".
            InsertSQL = "INSERT INTO [" & TableName & "] (" & Campos & ") VALUES (" & Mid(linhainsert, 1, linhainsert.Length - 2) & ")"
            comInsert = New OleDbCommand(InsertSQL, connw)
            If comInsert.Connection.State = ConnectionState.Closed Then
                comInsert.Connection.Open()
            End If
            GravaLog(InsertSQL, True, False)
            DtTempo = Now
            ' ExecuteReader is used to run the INSERT. Only its side effect matters, so the reader
            ' is closed straight away.
            dr1 = comInsert.ExecuteReader(CommandBehavior.KeyInfo)
            GravaLog("Tempo:" & DateTime.Now.Subtract(DtTempo).ToString & ";OK;ACCESS", False, True)
            dr1.Close()
            dr1 = Nothing
            ' Resets the accumulator to the shared Nullo value so the next row's VALUES list
            ' starts empty. The command is then disposed, while the connection is kept.
            linhainsert = ClasseFuncoesGerais.Nullo
            comInsert.Dispose()
        End While
        Finally
        If connw.State = ConnectionState.Open Then
            connw.Close()
        End If
        End Try
    End Sub

    ''' <summary>
    ''' Opens the named Access file in the fixed folder and runs Comando once, returning True when
    ''' it completes. On error it logs the elapsed time marked ERRO, closes the connection, records
    ''' the exception with the file name and command, and returns False.
    ''' </summary>
    Public Function QueryExecuteAC(ByVal StringConnL As String, ByVal Comando As String, ByVal arqMDB As String) As Boolean
        Dim dr As OleDbDataReader : Dim Comandosql As OleDbCommand : Dim conex As OleDbConnection : QueryExecuteAC = False
        Dim DtTempo As Date
        Try
            conex = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=c:\ms\sellerionet\PDV\Dados\Fechamentos\" & arqMDB & ";Persist Security Info=False")
            Comandosql = New OleDbCommand(Comando, conex)
            If Comandosql.Connection.State = ConnectionState.Closed Then
                Comandosql.Connection.Open()
            End If
            GravaLog(Comando, True, False)
            DtTempo = Now
            dr = Comandosql.ExecuteReader(CommandBehavior.KeyInfo)
            GravaLog("Tempo:" & DateTime.Now.Subtract(DtTempo).ToString & ";OK;ACCESS", False, True)
            dr.Close()
            dr = Nothing
            Comandosql.Dispose()
            conex.Close()
            QueryExecuteAC = True
        Catch Ex As Exception
            GravaLog("Tempo:" & DateTime.Now.Subtract(DtTempo).ToString & ";ERRO;ACCESS", False, True)
            If conex IsNot Nothing Then conex.Close()
            Me.cErro.GravaLogErro(Ex, Me, "arqMDB: " & arqMDB & "/Comando: " & Comando, True)
        End Try
    End Function

    ''' <summary>
    ''' Builds a single INSERT ... SELECT between a SQL Server table and an Access file. The file is
    ''' addressed as a linked-server name, "[file]...[table]". SQLparaAccess sets the direction. The
    ''' same column list is used on both sides, so the source and destination must share those
    ''' column names. Exceptions go to MontaMsgErro and MontaInsertErro, and the function then
    ''' returns False.
    ''' </summary>
    Public Function RegistroAccessInsertSQL(ByVal TabelaDestino As String, ByVal TabelaLocal As String, ByVal ArquivoAccess As String, ByVal SQLparaAccess As Boolean, ByVal ComandoWhere As String, ByVal strLocal As String, _
                                            ByVal strConn As String) As Boolean

        RegistroAccessInsertSQL = False
        Dim ComandoInsertCampos As String
        Try
            Dim comandoInsert As String
            'Se for SQL para access
            If SQLparaAccess Then
                ' When the copy goes to Access, and also for Estoque, Composições and Grupo
                ' Subgrupo, the column list comes from the local SQL table. For other tables it is
                ' read from the Access file.
                ComandoInsertCampos = PreparaCamposInsert(strLocal, TabelaLocal, False, False)
            Else
                Select Case TabelaDestino
                    Case "Estoque", "Composições", "Grupo Subgrupo"
                        ComandoInsertCampos = PreparaCamposInsert(strLocal, TabelaLocal, False, False)
                    Case Else
                        ComandoInsertCampos = PreparaCamposInsertAccess(ArquivoAccess, TabelaLocal)
                End Select
            End If

            If SQLparaAccess Then
                ' Example: with SQLparaAccess True, the result is "INSERT INTO [file]...[Dest]
                ' (cols) SELECT cols FROM [localserver].[localdb].dbo.[Local] " followed by
                ' ComandoWhere. ComandoWhere is appended as it stands, so it must carry its own
                ' WHERE keyword or be empty.
                comandoInsert = "INSERT INTO [" & ArquivoAccess & "]...[" & TabelaDestino & "] (" & ComandoInsertCampos & ") SELECT " & ComandoInsertCampos & " FROM [" & ClassesSelleRioNet.Configuracoes.Config.ServidorDadosLocal & "].[" & _
                    Configuracoes.Config.BancoDadosLocal & "].dbo.[" & TabelaLocal & "] " & ComandoWhere
            Else
                comandoInsert = "INSERT INTO [" & ClassesSelleRioNet.Configuracoes.Config.ServidorDados & "].[" & Configuracoes.Config.BancoDados & "].dbo.[" & _
                TabelaLocal & "] (" & ComandoInsertCampos & ") SELECT " & ComandoInsertCampos & " FROM [" & ArquivoAccess & "]...[" & TabelaDestino & "] " & ComandoWhere
            End If

            ' The statement is saved to a text file before it runs, so the last statement built
            ' can be inspected.
            Util.FileIO.GravaArquivoTexto("C:\Ms\Sellerionet\Comando.txt", comandoInsert)
            If Me.InserirAtualizaRegistro(strLocal, comandoInsert, False) Then
                RegistroAccessInsertSQL = True
            Else
                RegistroAccessInsertSQL = False
                Exit Function
            End If

        Catch Ex As Exception
            MontaMsgErro(Ex.Message, True)
            MontaInsertErro(Ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Replaces every row of the local TabelaDestino with rows read from TabelaOrigem on the main
    ''' server, filtered by Condicao. The steps run in order: check the linked server, clear
    ''' dependent tables, delete, disable triggers, insert, then re-enable triggers. If the link
    ''' check fails, the function returns False before anything is deleted.
    ''' </summary>
    Public Function InsereTabelaEmOutroServidor(ByVal TabelaOrigem As String, ByVal TabelaDestino As String, ByVal Condicao As String) As Boolean
        InsereTabelaEmOutroServidor = False
        Dim comandoSQL As String

        Dim comandoInsertCampos As String
        Try

            If Not ClassesSelleRioNet.BancoDados.Util.LinkedServer.linkedValida(Configuracoes.Config.ServidorDados, Configuracoes.Config.ConexaoMDB) Then
                InsereTabelaEmOutroServidor = False
                Exit Function
            End If

            If TabelaDestino = "Estoque" Then
                ' Only for Estoque, these four tables are emptied before the Estoque delete. The
                ' result of QueryExecuteBD is not checked here.
                comandoSQL = "DELETE FROM [COMBOESTOQUE]; DELETE FROM [COMBOSUBGRUPO]; DELETE FROM [COMBO]; DELETE FROM [ESTOQUEFORNECEDORES]"
                ClassesSelleRioNet.BancoDados.Util.DBUtil.QueryExecuteBD(ClassesSelleRioNet.Configuracoes.Config.ConexaoDadosLocal, comandoSQL, False, True, False)
            End If

            ' If this delete fails, the function stops before any trigger has been touched.
            comandoSQL = "Delete From [" & TabelaDestino & "] "
            If Not InserirAtualizaRegistro(Configuracoes.Config.ConexaoDadosLocal, comandoSQL, False) Then
                InsereTabelaEmOutroServidor = False
                Exit Function
            End If

            ' Triggers stay off while the rows are reloaded and are turned back on after the
            ' insert, whether or not it succeeds.
            comandoSQL = "ALTER TABLE [" & TabelaDestino & "] DISABLE TRIGGER ALL"

            ClassesSelleRioNet.BancoDados.Util.DBUtil.QueryExecuteBD(ClassesSelleRioNet.Configuracoes.Config.ConexaoDadosLocal, comandoSQL, False, True, False)

            comandoSQL = ""
            If TabelaDestino = "Combo" Then
                ' For Combo, IDENTITY_INSERT is switched on at the start of the same batch as the
                ' INSERT, so the identity values from the origin table are inserted as they are.
                comandoSQL = "SET IDENTITY_INSERT [" & TabelaDestino & "]  ON;"
            End If

            ' The column list is read from the origin table on the main connection and reused for
            ' the destination, so the destination must have every one of those columns.
            comandoInsertCampos = PreparaCamposInsert(Configuracoes.Config.ConexaoDados, TabelaOrigem, False, False)
            comandoSQL = comandoSQL & "INSERT INTO [" & Configuracoes.Config.ServidorDadosLocal & "].[" & Configuracoes.Config.BancoDadosLocal & "].dbo.[" & TabelaDestino & "] (" & comandoInsertCampos & ") SELECT " & comandoInsertCampos & " FROM [" & _
                Configuracoes.Config.ServidorDados & "].[" & Configuracoes.Config.BancoDados & "].dbo.[" & _
                TabelaOrigem & "] " & Condicao

            If Not InserirAtualizaRegistro(Configuracoes.Config.ConexaoDadosLocal, comandoSQL, False) Then
                ' When the insert fails, the triggers are re-enabled before returning False, so
                ' the table is not left with its triggers off.
                ClassesSelleRioNet.BancoDados.Util.DBUtil.QueryExecuteBD(ClassesSelleRioNet.Configuracoes.Config.ConexaoDadosLocal, "ALTER TABLE [" & TabelaDestino & "] ENABLE TRIGGER ALL", False, True, False)
                InsereTabelaEmOutroServidor = False
                Exit Function
            End If

            comandoSQL = "ALTER TABLE [" & TabelaDestino & "] ENABLE TRIGGER ALL"

            ClassesSelleRioNet.BancoDados.Util.DBUtil.QueryExecuteBD(ClassesSelleRioNet.Configuracoes.Config.ConexaoDadosLocal, comandoSQL, False, True, False)

            If TabelaDestino = "Combo" Then
                comandoSQL = "SET IDENTITY_INSERT [" & TabelaDestino & "] OFF"
                ClassesSelleRioNet.BancoDados.Util.DBUtil.QueryExecuteBD(ClassesSelleRioNet.Configuracoes.Config.ConexaoDadosLocal, comandoSQL, False, True, False)
            End If
            InsereTabelaEmOutroServidor = True

        Catch Ex As Exception
            MontaMsgErro(Ex.Message, True)
            MontaInsertErro(Ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Inserir informação, que o registro em questão para a transferencia estoques foi para o fechamento de caixa
    ''' </summary>
    Public Function DefineRegistrosTransferenciaEstoquesParaMDB(ByVal numeroFechamento As String, ByVal emImport As Boolean, ByVal numeroCaixa As String, _
                                                                ByVal stringConexao As String) As Boolean


        Dim Comandosql As String
        Try
            Comandosql = ""

            If Not emImport Then

                ' Placeholder {1} takes the register number and {0} the closing number. Only rows
                ' with no register number yet are stamped. When emImport is True, nothing runs and
                ' True is returned. A failed update throws, is logged, and makes the function
                ' return False.
                Comandosql = String.Format("UPDATE [Transferencia Estoques] SET [Nº Caixa] = {1}, [Nº Fechamento] = {0} WHERE [Nº Caixa] IS NULL", C_numCampo(numeroFechamento, False), C_numCampo(numeroCaixa, False))
                If Not DBUtil.QueryExecuteBD(stringConexao, Comandosql, False, True, False) Then Throw New Exception("Não foi possível gravar o número do fechamento de caixa.")

            End If


            Return True

        Catch ex As Exception

            cErro.GravaLogErro(ex, Me, "", True)
            Return False

        End Try

    End Function
    ''' <summary>
    ''' Função para gravar o número do fechamento de caixa nas tabelas de movimento  de pedidos, mesas, abterturas, fechamentos e reservas. 
    ''' </summary>
    Public Function TabelasMovimentoInsert(ByVal NumeroFechamento As String, ByVal TbDestino As String, ByVal TbLocal As String, _
                                           ByVal EmImport As Boolean, ByVal NumeroCaixa As String, ByVal StringConexao As String, _
                                           Optional ByVal tratarErro As Boolean = True) As Boolean

        ' Runs in three phases: stamp the local rows, copy the stamped rows to the main data
        ' connection, then reset [Gravar em moviment]. Several tables return True early, before
        ' any of these phases. With tratarErro True, an error is shown in a message box and the
        ' function returns False; otherwise the exception is rethrown.
        TabelasMovimentoInsert = False
        Dim Comandosql As String
        Dim tr As SqlTransaction
        Dim conecta As SqlConnection
        Dim cx As SqlConnection
        Try

            ' PEDIDO and PEDIDO_ITEM are skipped when StringConexao is the main data connection,
            ' because the copy below writes to that same connection.
            If (String.Equals(TbLocal, "PEDIDO", StringComparison.CurrentCultureIgnoreCase) Or _
             String.Equals(TbLocal, "PEDIDO_ITEM", StringComparison.CurrentCultureIgnoreCase)) And _
             String.Equals(Configuracoes.Config.ConexaoDados, StringConexao, StringComparison.CurrentCultureIgnoreCase) Then
                Return True
            End If


            ' These four tables return True with no change. Only the NF_REFERENCIADA test ignores
            ' case; the other three must match exactly.
            If TbLocal.ToUpper = "NF_REFERENCIADA" Or TbLocal = "TRANSPORTE" _
              Or TbLocal = "DEVOLUCAO" Or TbLocal = "CUPOMREFERENCIADO" Then
                Return True
            End If

            ' INVETARIO_SPED is skipped when the main and local server names are the same.
            If Configuracoes.Config.ServidorDados = Configuracoes.Config.ServidorDadosLocal And TbLocal.ToUpper = "INVETARIO_SPED" Then
                Return True
            End If

            '040613
            'Se update de todos itens gasto por produção, apenas transferir registros
            'esta condição foi colocada para alterar de uma vez só todos os itens do gasto.
            If Not EmImport Or (TbLocal.ToUpper = "PRODUTO COMPOSIÇÕES") Then

                'FB #26684
                Dim DataEnvioECF As String = CampoRetornoINI("Caixa", "Envia Pendencias Tabelas ECF", "01/01/2014", "C:\ms\sellerionet\sellerionet.ini")

                If TbLocal = "TRANSPORTE" Or TbLocal = "DEVOLUCAO" Or TbLocal = "CUPOMREFERENCIADO" _
                Or TbLocal = "ECF Item Log Local" Or TbLocal = "ECF Log Local" _
                Or TbLocal = "PedidosOnline Local" Then

                    ' For the two ECF log tables, when the ini entry holds a valid date, only
                    ' unstamped rows whose Data Movimento is after that date get both numbers. The
                    ' other listed tables stamp all of their unstamped rows.
                    If (TbLocal = "ECF Item Log Local" Or TbLocal = "ECF Log Local") And
                        Not String.IsNullOrWhiteSpace(DataEnvioECF) And
                        IsDate(DataEnvioECF) Then
                        Comandosql = "UPDATE [" & TbLocal & "] SET [Nº Fechamento] = " & C_numCampo(NumeroFechamento, False) & ", [Nº Caixa] = " & C_numCampo(NumeroCaixa, False) & _
                         " WHERE [nº Fechamento] IS NULL AND [Data Movimento] > " & Util.Data.banco(DataEnvioECF, False)
                    Else
                        Comandosql = "UPDATE [" & TbLocal & "] SET [Nº Fechamento] = " & C_numCampo(NumeroFechamento, False) & ", [Nº Caixa] = " & C_numCampo(NumeroCaixa, False) & _
                          " WHERE [nº Fechamento] IS NULL"
                    End If

                ElseIf TbLocal <> "Cartões Pagos Local" Then
                    ' Any other table, except Cartões Pagos Local, gets the closing number on
                    ' every row, because there is no WHERE clause. Cartões Pagos Local is limited
                    ' to the current register.
                    Comandosql = "UPDATE [" & TbLocal & "] SET [Nº Fechamento] = " & C_numCampo(NumeroFechamento, False)
                Else
                    Comandosql = "UPDATE [" & TbLocal & "] SET [Nº Fechamento] = " & C_numCampo(NumeroFechamento, False) & " WHERE [Nº Caixa] = " & C_numCampo(NumeroCaixa, False)

                End If

                If Not String.IsNullOrWhiteSpace(Comandosql) Then

                    If Not DBUtil.QueryExecuteBD(StringConexao, Comandosql, False, True, False) Then
                        Return False
                    End If

                End If
            End If


            ' The copy phase runs only when local copy is configured or during an import.
            If Configuracoes.Config.Config_Caixa_Copia_Local Or EmImport Then

                Dim comando As SqlCommand

                Dim tabela As New DataTable
                Dim dadosColunas As New Hashtable

                conecta = New SqlConnection(StringConexao)
                comando = New SqlCommand(String.Empty, conecta)
                conecta.Open()

                ' pedido_item is read whole. Every other table is filtered by closing number and
                ' by [Gravar em moviment] = 1, and Cartões Pagos Local is also filtered by
                ' register. The Replace calls below can then remove the flag condition.
                comando.CommandText = "SELECT * FROM [" & TbLocal & "] "

                If TbLocal.ToLower <> "pedido_item" Then

                    If TbLocal <> "Cartões Pagos Local" Then
                        comando.CommandText = comando.CommandText & "WHERE [Nº Fechamento] = " & C_numCampo(NumeroFechamento, False) & " AND [Gravar em moviment] = 1"
                    Else
                        If EmImport Then
                            comando.CommandText = comando.CommandText & "WHERE [Nº Fechamento] = " & C_numCampo(NumeroFechamento, False) & " AND [Gravar em moviment] = 1 AND [Nº Caixa] = " & C_numCampo(NumeroCaixa, False)
                        Else
                            comando.CommandText = comando.CommandText & "WHERE [Nº Fechamento] = " & C_numCampo(NumeroFechamento, False) & " AND [Gravar em moviment] = 1 AND [Nº Caixa] = " & C_numCampo(NumeroCaixa, False)
                        End If
                    End If
                End If

                If TbLocal.ToUpper = "INVETARIO_SPED" Or (TbLocal = "ECF Item Log Local" Or TbLocal = "ECF Log Local") Then 'Como os registros já viram com 1 nessa tabela, não vamos dar update
                    comando.CommandText = Replace(comando.CommandText, "AND [Gravar em moviment] = 1", "")
                End If

                If TbLocal = "ECF Item Log Local" Or TbLocal = "ECF Log Local" Then 'Atualizar somente os registros coletados
                    comando.CommandText = Replace(comando.CommandText, "AND [Gravar em moviment] = 1", "AND [Nº Caixa] = " & C_numCampo(NumeroCaixa, False))
                End If

                ' During an import the flag condition is removed, so every row of the closing is
                ' copied whether or not it was already sent.
                If EmImport Then
                    comando.CommandText = Replace(comando.CommandText, "AND [Gravar em moviment] = 1", "")
                End If

                Dim adaptador As New SqlDataAdapter(comando)

                adaptador.Fill(tabela)

                'Aqui continua o processo apenas caso hajam registros para inserir
                If tabela.Rows.Count > 0 Then

                    ' If the mapping comes back as Nothing, the copy is skipped, but the later
                    ' flag reset still runs.
                    dadosColunas = prepararMapeamentoCampos(tabela, Configuracoes.Config.ConexaoDados, TbDestino)

                    If dadosColunas IsNot Nothing Then


                        cx = New SqlConnection(ClassesSelleRioNet.Configuracoes.Config.ConexaoDados)
                        cx.Open()


                        ' The temp-table creation and the bulk copy share one transaction on a
                        ' separate connection to the main data. Nothing is kept until Commit, and
                        ' the Catch rolls back the transaction if it exists.
                        tr = cx.BeginTransaction()

                        ' Makes sure the session temp table exists on this connection, inside the
                        ' transaction, before the copy runs with FireTriggers set.
                        Dim cmTemp As New SqlCommand("IF OBJECT_ID('tempdb..#PAFECF_BLOCOVII') IS NULL CREATE TABLE #PAFECF_BLOCOVII (CAMPO1 CHAR(1))", cx)
                        cmTemp.Transaction = tr
                        Dim dsTemp As Integer = cmTemp.ExecuteNonQuery()

                        Dim destino As SqlBulkCopy
                        If String.Equals(TbLocal, "PEDIDO", StringComparison.CurrentCultureIgnoreCase) Or _
                            String.Equals(TbLocal, "PEDIDO_ITEM", StringComparison.CurrentCultureIgnoreCase) Then
                            'Incluir mantém a identidade do registro para que o código do pedido,seja mantido nas tabelas de pedidos, evitando 
                            'a duplicidade daquele código. 
                            destino = New SqlBulkCopy(cx, SqlBulkCopyOptions.KeepIdentity Or SqlBulkCopyOptions.FireTriggers, tr)
                        Else
                            ' For tables other than the order tables, the destination generates
                            ' its own identity values.
                            destino = New SqlBulkCopy(cx, SqlBulkCopyOptions.FireTriggers, tr)
                        End If

                        For Each coluna As String In dadosColunas.Values

                            ' For each map value, the source column is the entry whose key is that
                            ' value in upper case. The map therefore has to hold upper-cased keys
                            ' that match its values.
                            destino.ColumnMappings.Add(dadosColunas(coluna.ToUpper), coluna)


                        Next

                        destino.DestinationTableName = "[" & TbDestino & "]"
                        ' Rows are sent in batches of 10, with a 600-second timeout. Because a
                        ' transaction is passed in, 25 rows go as 10, 10 and 5, and all of them
                        ' become permanent only at tr.Commit.
                        destino.BulkCopyTimeout = 600
                        destino.BatchSize = 10

                        destino.WriteToServer(tabela)

                        destino.Close()

                        tr.Commit()

                        'Fechando conexão
                        cx.Close()
                        cx.Dispose()


                    End If

                End If

                comando.Dispose()
                conecta.Close()
                conecta.Dispose()


            End If

            ' Imports and INVETARIO_SPED return here, so their [Gravar em moviment] flags are left
            ' as they are.
            If EmImport Or TbLocal.ToUpper = "INVETARIO_SPED" Then Return True

            If TbLocal <> "Cartões Pagos Local" Then
                ' The flag is reset on every row of the table, or for Cartões Pagos Local only on
                ' the current register's rows. The function's result is the result of this update.
                Comandosql = "UPDATE [" & TbLocal & "] SET [Gravar em moviment] = 0"
            Else
                Comandosql = "UPDATE [" & TbLocal & "] SET [Gravar em moviment] = 0 WHERE [Nº Caixa] = " & C_numCampo(NumeroCaixa, False)
            End If
            If DBUtil.QueryExecuteBD(StringConexao, Comandosql, False, True, False) Then

                Return True

            Else
                Return False
            End If

        Catch ex As Exception

            ' Rolls back any open copy and disposes both connections before the error is reported
            ' or rethrown.
            If tr IsNot Nothing Then
                tr.Rollback()
            End If
            If cx IsNot Nothing Then cx.Dispose()
            If conecta IsNot Nothing Then conecta.Dispose()


            If tratarErro Then
                MsgBox(ex.Message)
            Else
                Throw ex
            End If



        End Try
    End Function

    ''' <summary>
    ''' Runs the procedure Fechamento_Caixa_Finalizar with positional arguments: register, opening
    ''' date-time, closing number. For example, Caixa "3" and Fechamento "12" give crtNumero("3"),
    ''' crtdtHora(AberturaData) and crtNumero("12"), separated by commas. Errors are shown in a
    ''' message box and the function returns False.
    ''' </summary>
    Public Function CaixaFinalizaInsert(ByVal StringConnL As String, ByVal AberturaData As String, ByVal Fechamento As String, ByVal Caixa As String) As Boolean
        CaixaFinalizaInsert = False
        Dim CaixaFinalizaQuery As String
        Try
            CaixaFinalizaQuery = "Execute Fechamento_Caixa_Finalizar "
            CaixaFinalizaQuery = CaixaFinalizaQuery & crtNumero(Caixa)
            CaixaFinalizaQuery = CaixaFinalizaQuery & "," & crtdtHora(AberturaData)
            CaixaFinalizaQuery = CaixaFinalizaQuery & "," & crtNumero(Fechamento)

            If InserirAtualizaRegistro(StringConnL, CaixaFinalizaQuery, False) Then
                CaixaFinalizaInsert = True
            Else
                CaixaFinalizaInsert = False
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Runs the procedure Limpa_Contas_Fechadas with no arguments on ConnR. It returns the result
    ''' of InserirAtualizaRegistro, or False after a message box if an exception occurs.
    ''' </summary>
    Public Function LimpaContasFechadas(ByVal ConnR As String) As Boolean
        LimpaContasFechadas = False
        Dim CaixaFinalizaQuery As String
        Try
            CaixaFinalizaQuery = "Execute Limpa_Contas_Fechadas "
            If InserirAtualizaRegistro(ConnR, CaixaFinalizaQuery, False) Then
                LimpaContasFechadas = True
            Else
                LimpaContasFechadas = False
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

End Class
End Namespace
