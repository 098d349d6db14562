' Copies one store's rows from four SQL Server tables (ProdutoHappyHour, EstoquePIS,
' EstoqueCOFINS, EstoqueIPI) into same-named tables of an MDB database reached through OleDb, with
' one function per table following the same steps. Each function first tries CopyTableLinkedServer
' when the dravedex.ini LinkedServer setting reads 1, and stops there if that succeeds. Otherwise
' it streams the source rows with a data reader, turns each value into SQL literal text by its
' runtime type, and sends one INSERT per row. A second query loads the same rows into a DataSet
' only to count them for the progress bar. The functions share the form's lblAguarde label,
' PbControl3 progress control and con field-list helper, and return True on success or False after
' showing the error text.
Imports ClassesDraveDex.Configuracoes
Imports ClassesDraveDex

Partial Public Class FRM_Exporta_Cadastro_Produtos
    Inherits DevExpress.XtraEditors.XtraForm


    ''' <summary>
    ''' Copies ProdutoHappyHour rows whose CodLoja equals arqLoja. arqName goes unchanged into the
    ''' OleDb connection string between the provider and the Persist Security Info setting, so it
    ''' must itself carry the data source part. Returns True when either the linked-server copy or
    ''' the row-by-row copy finishes, and False when an exception was caught and shown.
    ''' </summary>
    Private Function CopyProdutoHappyHour(ByVal arqName As String, ByVal arqLoja As String) As Boolean
        Dim CopyOk As Boolean = False
        ' These are declared outside the Try so Finally can close whatever was opened; they stay
        ' Nothing when the linked-server path returns early.
        Dim conSourceSql As SqlClient.SqlConnection = Nothing
        Dim resSourceSql As SqlClient.SqlDataReader = Nothing
        Dim conTargetMDB As OleDb.OleDbConnection = Nothing

        Try


            lblAguarde.Text = "Copiando ProdutoHappyHour Loja " & arqLoja

            FrmEvento()

            ' When the INI LinkedServer entry reads 1, the whole table goes to
            ' CopyTableLinkedServer; only if that returns False does the code fall through to the
            ' row-by-row copy below.
            If ComCLS.CampoRetornoINI("Cadastros", "LinkedServer", "1", "C:\ms\dravedex\dravedex.ini") = "1" Then
                If CopyTableLinkedServer(arqName, arqLoja, "ProdutoHappyHour") Then
                    CopyOk = True
                    ' Returning from inside Try still runs Finally, where the Nothing checks make
                    ' the cleanup do nothing on this path.
                    Return CopyOk
                End If
            End If

            ' The column list drives both the SELECT and the INSERT, so the reader's field order
            ' matches the INSERT column order and the i-th value built below lands in the i-th
            ' named column.
            Dim nFields As String = con.GetCampos("ProdutoHappyHour", String.Empty)

            Dim dFields As String

            conSourceSql = New SqlClient.SqlConnection(Config.ConexaoDadosLocal)
            conSourceSql.Open()

            ' The table is addressed by server and database names taken from Config. arqLoja is
            ' spliced in unquoted, so it must be text the server accepts as a value for CodLoja,
            ' such as 12.
            Dim SQLCONSULTA As String = "SELECT " & nFields & " FROM [" & Config.ServidorDados & "].[" & Config.BancoDados & "].dbo.[ProdutoHappyHour] WHERE [CodLoja] = " & arqLoja
            Dim cmdSourceSql As New SqlClient.SqlCommand(SQLCONSULTA, conSourceSql)


            resSourceSql = cmdSourceSql.ExecuteReader

            ' instanciando os objetos para conexao
            conTargetMDB = New OleDb.OleDbConnection("Provider=" & Config.ProviderMDB & ";" & arqName & ";Persist Security Info=False")
            Dim cmdTargetMDB As OleDb.OleDbCommand
            Dim resTargetMDB As OleDb.OleDbDataReader
            Dim strSQLcmdTargetMDB As String

            ' executo os comandos
            Dim dSContatosSql As New DataSet
            ' This second query reads the same rows again only to count them; the count becomes
            ' the progress denominator, while the copied data comes from resSourceSql.
            dSContatosSql = ComCLS.RetornaDataSet(Config.ConexaoDadosLocal, "SELECT * FROM [" & Config.ServidorDados & "].[" & Config.BancoDados & "].dbo.[ProdutoHappyHour] WHERE [CodLoja] = " & arqLoja, False, True)

            Dim y As Integer = 0
            ' If no rows match, the While body never runs, so a zero count never reaches the
            ' division below.
            Dim PCalc As Integer = dSContatosSql.Tables(0).Rows.Count

            ' percorro os dados do select
            While resSourceSql.Read

                ' preparo o cmd para executar (INSERT)
                ' percorro os fields dos dados dentro do While
                For i As Integer = 0 To resSourceSql.FieldCount - 1

                    ' Dispatches on the value's runtime TypeCode. A null value has its own DBNull
                    ' TypeCode, so nulls reach the DBNull case whatever their column type.
                    Select Case Type.GetTypeCode(resSourceSql.Item(i).GetType)

                        Case TypeCode.Boolean
                            dFields += crtBooleano(CBool(resSourceSql.Item(i))) & ", "

                        Case TypeCode.DateTime
                            ' CType first turns the date into text in the current culture's
                            ' format, and crtOptionalData builds the literal from that text.
                            dFields += Util.Conversoes.Converters.crtOptionalData(CType(resSourceSql.Item(i), String)) & ", "

                        Case TypeCode.String, TypeCode.Char
                            dFields += crtTexto(CType(resSourceSql.Item(i), String)) & ", "

                        Case TypeCode.Single, TypeCode.Double, TypeCode.Decimal, TypeCode.Byte, TypeCode.Int16, TypeCode.Int32, TypeCode.Int64
                            ' Numbers are likewise turned into culture-formatted text before
                            ' crtNumero builds the literal.
                            dFields += crtNumero(CType(resSourceSql.Item(i), String)) & ", "
                        Case TypeCode.DBNull
                            dFields += "NULL, "

                        Case Else
                            ' Guid values report TypeCode.Object, so they are matched by type name
                            ' and written as text through crtTexto.
                            If resSourceSql.Item(i).GetType().Name = "Guid" Then
                                dFields += crtTexto(resSourceSql.Item(i).ToString()) & ", "
                            Else
                                ' Any other type shows a message and is inserted as NULL, and the
                                ' row is still written. The message appears once per such field on
                                ' every row.
                                MsgBox("Campo Else: " & CInt(Type.GetTypeCode(resSourceSql.Item(i).GetType)))
                                dFields += "NULL, "
                            End If
                    End Select

                Next

                y += 1

                ' Mid with length minus 2 drops the trailing comma and space after the last value.
                ' Example: a row of True, "abc" and a null builds crtBooleano(True) & ", " &
                ' crtTexto("abc") & ", NULL, ", and the last two characters are cut before it goes
                ' into VALUES(...).
                strSQLcmdTargetMDB = "INSERT INTO [ProdutoHappyHour] (" & nFields & ") VALUES (" & Mid(dFields, 1, dFields.Length - 2) & ")"
                cmdTargetMDB = New OleDb.OleDbCommand(strSQLcmdTargetMDB, conTargetMDB)
                ' The target connection is opened here and closed at the end of each row, so every
                ' INSERT opens and closes it once.
                If cmdTargetMDB.Connection.State = ConnectionState.Closed Then cmdTargetMDB.Connection.Open()

                ' ExecuteReader runs the INSERT; the reader it returns is closed at once, before
                ' the connection is closed further down.
                resTargetMDB = cmdTargetMDB.ExecuteReader(CommandBehavior.KeyInfo)
                resTargetMDB.Close()
                resTargetMDB = Nothing
                ' Setting dFields to Nullo starts the next row's value list over. Because +=
                ' appends to whatever is there, skipping this would carry earlier rows' values
                ' into later INSERTs.
                dFields = Nullo

                cmdTargetMDB.Dispose()

                If conTargetMDB.State = ConnectionState.Open Then conTargetMDB.Close()

                Try
                    ' y / PCalc is floating-point division, so row 1 of 3 gives 33.33, which CType
                    ' rounds to 33, and the last row gives 100. Any error here is swallowed so it
                    ' cannot abort the copy.
                    PbControl3.Position = CType(((y / PCalc) * 100), Integer)
                Catch ex As Exception

                End Try

                Try
                    ' FrmEvento runs once per row, and any exception from it is ignored so it
                    ' cannot abort the copy.
                    FrmEvento()
                Catch ex As Exception

                End Try

            End While

            Try
                dSContatosSql.Dispose()
            Catch ex As Exception

            End Try

            ' This is the normal-path cleanup. Finally repeats these closes, and its IsClosed
            ' guard keeps the reader from being closed twice.
            If Not resSourceSql.IsClosed Then resSourceSql.Close()

            If conSourceSql.State = ConnectionState.Open Then conSourceSql.Close()

            ' Reached only when every row was inserted; any exception above skips this line and
            ' leaves the result False.
            CopyOk = True

        Catch ex As Exception
            ' Errors are shown, not rethrown. No transaction wraps the INSERTs, so earlier ones
            ' are not rolled back and a failed run can leave part of the store's rows in the
            ' target.
            MsgBox(ex.Message)
        Finally
            ' Runs on every exit path. It closes the reader before its connection and also covers
            ' an exception thrown mid-row while the target connection was open.
            If resSourceSql IsNot Nothing AndAlso Not resSourceSql.IsClosed Then resSourceSql.Close()
            If conSourceSql IsNot Nothing Then conSourceSql.Close()
            If conTargetMDB IsNot Nothing Then conTargetMDB.Close()
        End Try

        Return CopyOk
    End Function

    ''' <summary>
    ''' Follows the same steps as the ProdutoHappyHour copy, for EstoquePIS, but filters on the LOJA
    ''' column instead of CodLoja. Returns True on completion by either path, and False after
    ''' showing a caught exception.
    ''' </summary>
    Private Function CopyEstoquePIS(ByVal arqName As String, ByVal arqLoja As String) As Boolean
        Dim CopyOk As Boolean = False
        Dim conSourceSql As SqlClient.SqlConnection = Nothing
        Dim resSourceSql As SqlClient.SqlDataReader = Nothing
        Dim conTargetMDB As OleDb.OleDbConnection = Nothing

        Try


            lblAguarde.Text = "Copiando EstoquePIS Loja " & arqLoja

            FrmEvento()

            ' If CopyTableLinkedServer reports failure, no message is shown here and the
            ' row-by-row path below runs as the fallback.
            If ComCLS.CampoRetornoINI("Cadastros", "LinkedServer", "1", "C:\ms\dravedex\dravedex.ini") = "1" Then
                If CopyTableLinkedServer(arqName, arqLoja, "EstoquePIS") Then
                    CopyOk = True
                    Return CopyOk
                End If
            End If

            Dim nFields As String = con.GetCampos("EstoquePIS", String.Empty)

            Dim dFields As String

            conSourceSql = New SqlClient.SqlConnection(Config.ConexaoDadosLocal)
            conSourceSql.Open()

            ' Filters on LOJA. The count query below uses the same filter, so the two must be kept
            ' in step or the progress percentage drifts.
            Dim SQLCONSULTA As String = "SELECT " & nFields & " FROM [" & Config.ServidorDados & "].[" & Config.BancoDados & "].dbo.[EstoquePIS] WHERE [LOJA] = " & arqLoja
            Dim cmdSourceSql As New SqlClient.SqlCommand(SQLCONSULTA, conSourceSql)


            resSourceSql = cmdSourceSql.ExecuteReader

            ' instanciando os objetos para conexao
            conTargetMDB = New OleDb.OleDbConnection("Provider=" & Config.ProviderMDB & ";" & arqName & ";Persist Security Info=False")
            Dim cmdTargetMDB As OleDb.OleDbCommand
            Dim resTargetMDB As OleDb.OleDbDataReader
            Dim strSQLcmdTargetMDB As String

            ' executo os comandos
            Dim dSContatosSql As New DataSet
            ' SELECT * here instead of the column list makes no difference to the count; only the
            ' WHERE clause matters.
            dSContatosSql = ComCLS.RetornaDataSet(Config.ConexaoDadosLocal, "SELECT * FROM [" & Config.ServidorDados & "].[" & Config.BancoDados & "].dbo.[EstoquePIS] WHERE [LOJA] = " & arqLoja, False, True)

            Dim y As Integer = 0
            Dim PCalc As Integer = dSContatosSql.Tables(0).Rows.Count

            ' percorro os dados do select
            While resSourceSql.Read

                ' preparo o cmd para executar (INSERT)
                ' percorro os fields dos dados dentro do While
                For i As Integer = 0 To resSourceSql.FieldCount - 1

                    ' Types outside the listed cases, such as byte arrays or unsigned integers,
                    ' fall into Case Else.
                    Select Case Type.GetTypeCode(resSourceSql.Item(i).GetType)

                        Case TypeCode.Boolean
                            dFields += crtBooleano(CBool(resSourceSql.Item(i))) & ", "

                        Case TypeCode.DateTime
                            dFields += Util.Conversoes.Converters.crtOptionalData(CType(resSourceSql.Item(i), String)) & ", "

                        Case TypeCode.String, TypeCode.Char
                            dFields += crtTexto(CType(resSourceSql.Item(i), String)) & ", "

                        Case TypeCode.Single, TypeCode.Double, TypeCode.Decimal, TypeCode.Byte, TypeCode.Int16, TypeCode.Int32, TypeCode.Int64
                            dFields += crtNumero(CType(resSourceSql.Item(i), String)) & ", "
                        Case TypeCode.DBNull
                            dFields += "NULL, "

                        Case Else
                            If resSourceSql.Item(i).GetType().Name = "Guid" Then
                                dFields += crtTexto(resSourceSql.Item(i).ToString()) & ", "
                            Else
                                ' The message shows the numeric TypeCode of the unhandled value,
                                ' for example 1 for Object.
                                MsgBox("Campo Else: " & CInt(Type.GetTypeCode(resSourceSql.Item(i).GetType)))
                                dFields += "NULL, "
                            End If
                    End Select

                Next

                y += 1

                ' Values are inlined as literals built by the crt helpers, so the INSERT text
                ' depends on how those helpers quote and format each value.
                strSQLcmdTargetMDB = "INSERT INTO [EstoquePIS] (" & nFields & ") VALUES (" & Mid(dFields, 1, dFields.Length - 2) & ")"
                cmdTargetMDB = New OleDb.OleDbCommand(strSQLcmdTargetMDB, conTargetMDB)
                If cmdTargetMDB.Connection.State = ConnectionState.Closed Then cmdTargetMDB.Connection.Open()

                resTargetMDB = cmdTargetMDB.ExecuteReader(CommandBehavior.KeyInfo)
                resTargetMDB.Close()
                resTargetMDB = Nothing
                dFields = Nullo

                cmdTargetMDB.Dispose()

                ' After this close, the Closed check before the next INSERT reopens the
                ' connection.
                If conTargetMDB.State = ConnectionState.Open Then conTargetMDB.Close()

                Try
                    ' Example: row 3 of 8 gives 37.5, which CType rounds half to even, giving 38.
                    PbControl3.Position = CType(((y / PCalc) * 100), Integer)
                Catch ex As Exception

                End Try

                Try
                    FrmEvento()
                Catch ex As Exception

                End Try

            End While

            Try
                dSContatosSql.Dispose()
            Catch ex As Exception

            End Try

            If Not resSourceSql.IsClosed Then resSourceSql.Close()

            If conSourceSql.State = ConnectionState.Open Then conSourceSql.Close()

            CopyOk = True

        Catch ex As Exception
            ' Only the exception text is shown; the caller learns of the failure through the False
            ' return alone.
            MsgBox(ex.Message)
        Finally
            If resSourceSql IsNot Nothing AndAlso Not resSourceSql.IsClosed Then resSourceSql.Close()
            If conSourceSql IsNot Nothing Then conSourceSql.Close()
            If conTargetMDB IsNot Nothing Then conTargetMDB.Close()
        End Try

        Return CopyOk
    End Function

    ''' <summary>
    ''' The EstoqueCOFINS counterpart of the copies above, filtered on LOJA. The target MDB must
    ''' already hold an EstoqueCOFINS table with the columns GetCampos returns, because no table is
    ''' created here.
    ''' </summary>
    Private Function CopyEstoqueCOFINS(ByVal arqName As String, ByVal arqLoja As String) As Boolean
        Dim CopyOk As Boolean = False
        Dim conSourceSql As SqlClient.SqlConnection = Nothing
        Dim resSourceSql As SqlClient.SqlDataReader = Nothing
        Dim conTargetMDB As OleDb.OleDbConnection = Nothing

        Try


            lblAguarde.Text = "Copiando EstoqueCOFINS Loja " & arqLoja

            FrmEvento()

            ' The INI path is fixed, so every copier reads the same LinkedServer switch.
            If ComCLS.CampoRetornoINI("Cadastros", "LinkedServer", "1", "C:\ms\dravedex\dravedex.ini") = "1" Then
                If CopyTableLinkedServer(arqName, arqLoja, "EstoqueCOFINS") Then
                    CopyOk = True
                    Return CopyOk
                End If
            End If

            ' The result is pasted into SQL as it is, so it must be a comma-separated column list
            ' valid in both the SQL Server SELECT and the MDB INSERT.
            Dim nFields As String = con.GetCampos("EstoqueCOFINS", String.Empty)

            Dim dFields As String

            conSourceSql = New SqlClient.SqlConnection(Config.ConexaoDadosLocal)
            conSourceSql.Open()

            Dim SQLCONSULTA As String = "SELECT " & nFields & " FROM [" & Config.ServidorDados & "].[" & Config.BancoDados & "].dbo.[EstoqueCOFINS] WHERE [LOJA] = " & arqLoja
            Dim cmdSourceSql As New SqlClient.SqlCommand(SQLCONSULTA, conSourceSql)


            resSourceSql = cmdSourceSql.ExecuteReader

            ' instanciando os objetos para conexao
            conTargetMDB = New OleDb.OleDbConnection("Provider=" & Config.ProviderMDB & ";" & arqName & ";Persist Security Info=False")
            Dim cmdTargetMDB As OleDb.OleDbCommand
            Dim resTargetMDB As OleDb.OleDbDataReader
            Dim strSQLcmdTargetMDB As String

            ' executo os comandos
            Dim dSContatosSql As New DataSet
            dSContatosSql = ComCLS.RetornaDataSet(Config.ConexaoDadosLocal, "SELECT * FROM [" & Config.ServidorDados & "].[" & Config.BancoDados & "].dbo.[EstoqueCOFINS] WHERE [LOJA] = " & arqLoja, False, True)

            Dim y As Integer = 0
            Dim PCalc As Integer = dSContatosSql.Tables(0).Rows.Count

            ' percorro os dados do select
            While resSourceSql.Read

                ' preparo o cmd para executar (INSERT)
                ' percorro os fields dos dados dentro do While
                For i As Integer = 0 To resSourceSql.FieldCount - 1

                    ' The type is checked on each row's value, so a column that is null in one row
                    ' and filled in another is handled either way.
                    Select Case Type.GetTypeCode(resSourceSql.Item(i).GetType)

                        Case TypeCode.Boolean
                            dFields += crtBooleano(CBool(resSourceSql.Item(i))) & ", "

                        Case TypeCode.DateTime
                            dFields += Util.Conversoes.Converters.crtOptionalData(CType(resSourceSql.Item(i), String)) & ", "

                        Case TypeCode.String, TypeCode.Char
                            dFields += crtTexto(CType(resSourceSql.Item(i), String)) & ", "

                        Case TypeCode.Single, TypeCode.Double, TypeCode.Decimal, TypeCode.Byte, TypeCode.Int16, TypeCode.Int32, TypeCode.Int64
                            dFields += crtNumero(CType(resSourceSql.Item(i), String)) & ", "
                        Case TypeCode.DBNull
                            dFields += "NULL, "

                        Case Else
                            If resSourceSql.Item(i).GetType().Name = "Guid" Then
                                dFields += crtTexto(resSourceSql.Item(i).ToString()) & ", "
                            Else
                                MsgBox("Campo Else: " & CInt(Type.GetTypeCode(resSourceSql.Item(i).GetType)))
                                dFields += "NULL, "
                            End If
                    End Select

                Next

                y += 1

                ' One INSERT is sent per source row, so for N rows the target connection is opened
                ' and closed N times.
                strSQLcmdTargetMDB = "INSERT INTO [EstoqueCOFINS] (" & nFields & ") VALUES (" & Mid(dFields, 1, dFields.Length - 2) & ")"
                cmdTargetMDB = New OleDb.OleDbCommand(strSQLcmdTargetMDB, conTargetMDB)
                If cmdTargetMDB.Connection.State = ConnectionState.Closed Then cmdTargetMDB.Connection.Open()

                resTargetMDB = cmdTargetMDB.ExecuteReader(CommandBehavior.KeyInfo)
                resTargetMDB.Close()
                resTargetMDB = Nothing
                dFields = Nullo

                cmdTargetMDB.Dispose()

                If conTargetMDB.State = ConnectionState.Open Then conTargetMDB.Close()

                Try
                    PbControl3.Position = CType(((y / PCalc) * 100), Integer)
                Catch ex As Exception

                End Try

                Try
                    FrmEvento()
                Catch ex As Exception

                End Try

            End While

            Try
                dSContatosSql.Dispose()
            Catch ex As Exception

            End Try

            If Not resSourceSql.IsClosed Then resSourceSql.Close()

            If conSourceSql.State = ConnectionState.Open Then conSourceSql.Close()

            ' The True result covers only the row-by-row path here; the linked-server path set it
            ' earlier and returned.
            CopyOk = True

        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            If resSourceSql IsNot Nothing AndAlso Not resSourceSql.IsClosed Then resSourceSql.Close()
            If conSourceSql IsNot Nothing Then conSourceSql.Close()
            If conTargetMDB IsNot Nothing Then conTargetMDB.Close()
        End Try

        Return CopyOk
    End Function

    ''' <summary>
    ''' The EstoqueIPI counterpart, filtered on LOJA, with the same linked-server fallback, value
    ''' formatting and per-row INSERT as the other copiers.
    ''' </summary>
    Private Function CopyEstoqueIPI(ByVal arqName As String, ByVal arqLoja As String) As Boolean
        Dim CopyOk As Boolean = False
        Dim conSourceSql As SqlClient.SqlConnection = Nothing
        Dim resSourceSql As SqlClient.SqlDataReader = Nothing
        Dim conTargetMDB As OleDb.OleDbConnection = Nothing

        Try


            lblAguarde.Text = "Copiando EstoqueIPI Loja " & arqLoja

            FrmEvento()

            If ComCLS.CampoRetornoINI("Cadastros", "LinkedServer", "1", "C:\ms\dravedex\dravedex.ini") = "1" Then
                If CopyTableLinkedServer(arqName, arqLoja, "EstoqueIPI") Then
                    CopyOk = True
                    Return CopyOk
                End If
            End If

            Dim nFields As String = con.GetCampos("EstoqueIPI", String.Empty)

            Dim dFields As String

            conSourceSql = New SqlClient.SqlConnection(Config.ConexaoDadosLocal)
            conSourceSql.Open()

            ' Example: an arqLoja of "7" gives WHERE [LOJA] = 7 against EstoqueIPI on the
            ' configured server and database.
            Dim SQLCONSULTA As String = "SELECT " & nFields & " FROM [" & Config.ServidorDados & "].[" & Config.BancoDados & "].dbo.[EstoqueIPI] WHERE [LOJA] = " & arqLoja
            Dim cmdSourceSql As New SqlClient.SqlCommand(SQLCONSULTA, conSourceSql)


            resSourceSql = cmdSourceSql.ExecuteReader

            ' instanciando os objetos para conexao
            conTargetMDB = New OleDb.OleDbConnection("Provider=" & Config.ProviderMDB & ";" & arqName & ";Persist Security Info=False")
            Dim cmdTargetMDB As OleDb.OleDbCommand
            Dim resTargetMDB As OleDb.OleDbDataReader
            Dim strSQLcmdTargetMDB As String

            ' executo os comandos
            Dim dSContatosSql As New DataSet
            ' The whole matching row set is loaded into memory here just for its row count.
            dSContatosSql = ComCLS.RetornaDataSet(Config.ConexaoDadosLocal, "SELECT * FROM [" & Config.ServidorDados & "].[" & Config.BancoDados & "].dbo.[EstoqueIPI] WHERE [LOJA] = " & arqLoja, False, True)

            Dim y As Integer = 0
            Dim PCalc As Integer = dSContatosSql.Tables(0).Rows.Count

            ' percorro os dados do select
            While resSourceSql.Read

                ' preparo o cmd para executar (INSERT)
                ' percorro os fields dos dados dentro do While
                For i As Integer = 0 To resSourceSql.FieldCount - 1

                    Select Case Type.GetTypeCode(resSourceSql.Item(i).GetType)

                        Case TypeCode.Boolean
                            dFields += crtBooleano(CBool(resSourceSql.Item(i))) & ", "

                        Case TypeCode.DateTime
                            dFields += Util.Conversoes.Converters.crtOptionalData(CType(resSourceSql.Item(i), String)) & ", "

                        Case TypeCode.String, TypeCode.Char
                            dFields += crtTexto(CType(resSourceSql.Item(i), String)) & ", "

                        Case TypeCode.Single, TypeCode.Double, TypeCode.Decimal, TypeCode.Byte, TypeCode.Int16, TypeCode.Int32, TypeCode.Int64
                            dFields += crtNumero(CType(resSourceSql.Item(i), String)) & ", "
                        Case TypeCode.DBNull
                            dFields += "NULL, "

                        Case Else
                            If resSourceSql.Item(i).GetType().Name = "Guid" Then
                                dFields += crtTexto(resSourceSql.Item(i).ToString()) & ", "
                            Else
                                MsgBox("Campo Else: " & CInt(Type.GetTypeCode(resSourceSql.Item(i).GetType)))
                                dFields += "NULL, "
                            End If
                    End Select

                Next

                y += 1

                ' Column names come from nFields and values from this row's dFields. Both lists
                ' have FieldCount entries because the reader selected exactly the nFields columns.
                strSQLcmdTargetMDB = "INSERT INTO [EstoqueIPI] (" & nFields & ") VALUES (" & Mid(dFields, 1, dFields.Length - 2) & ")"
                cmdTargetMDB = New OleDb.OleDbCommand(strSQLcmdTargetMDB, conTargetMDB)
                If cmdTargetMDB.Connection.State = ConnectionState.Closed Then cmdTargetMDB.Connection.Open()

                resTargetMDB = cmdTargetMDB.ExecuteReader(CommandBehavior.KeyInfo)
                resTargetMDB.Close()
                resTargetMDB = Nothing
                dFields = Nullo

                cmdTargetMDB.Dispose()

                If conTargetMDB.State = ConnectionState.Open Then conTargetMDB.Close()

                Try
                    PbControl3.Position = CType(((y / PCalc) * 100), Integer)
                Catch ex As Exception

                End Try

                Try
                    FrmEvento()
                Catch ex As Exception

                End Try

            End While

            Try
                ' Disposing the count DataSet is wrapped so a failure there cannot turn a finished
                ' copy into a False return.
                dSContatosSql.Dispose()
            Catch ex As Exception

            End Try

            If Not resSourceSql.IsClosed Then resSourceSql.Close()

            If conSourceSql.State = ConnectionState.Open Then conSourceSql.Close()

            CopyOk = True

        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            ' Finally closes only what was created; a reader or connection that is still Nothing
            ' was never opened.
            If resSourceSql IsNot Nothing AndAlso Not resSourceSql.IsClosed Then resSourceSql.Close()
            If conSourceSql IsNot Nothing Then conSourceSql.Close()
            If conTargetMDB IsNot Nothing Then conTargetMDB.Close()
        End Try

        Return CopyOk
    End Function

End Class
