' Builds comma-separated column lists for INSERT and SELECT statements from
' INFORMATION_SCHEMA.Columns, looks up identity columns through the syscolumns/sysobjects status
' bit, and drives TabelasMovimentoInsert over a fixed sequence of table-name pairs for one
' NumeroFechamento. Both list builders read column metadata in ORDINAL_POSITION order, so the text
' they return follows the table's physical column order. They check each integer column against a
' DataTable of (Tabela, Campo) identity pairs to decide whether to leave it out.
' TabelasMovimentoInsertALL processes its tables one after another and stops at the first one that
' reports failure.
Imports System.Data.SqlClient
Imports Util.Conversoes.Converters

Namespace ClassesMisterChefNet
    Partial Public Class ClasseFuncoesGerais

        ''' <summary>
        ''' Returns the table's columns as "[Col] ,[Col2] ..." in ordinal order for use in an INSERT
        ''' column list. An integer column that matches the table's identity entry is left out
        ''' unless MostraIdentity is True. temIndentity is set True only when an INT or BIGINT
        ''' column is reached and the identity lookup finds a row for the table. If it finds none,
        ''' the flag keeps the value the caller passed in. On any exception the error is logged and
        ''' shown, and "" is returned, because resulString is only assigned after the loop finishes.
        ''' </summary>
        Public Function PreparaCamposInsert(ByVal Conexao As String, ByVal Tabela As String, Optional ByVal MostraIdentity As Boolean = False, Optional ByRef temIndentity As Boolean = False) As String
            Dim resulString As String = ""
            Dim nomeCampo As String
            Dim objCMD As SqlCommand
            Dim sqlExec As String
            Dim objReader As SqlDataReader
            Dim nowData As DateTime
            Dim objConn As SqlConnection
            Dim strIdentity As String
            Dim rowsIdent() As DataRow
            Try
                objConn = New SqlConnection(Conexao)
                ' The table name is sent as a parameter. TABLE_NAME is matched regardless of
                ' schema, so tables with the same name in different schemas all contribute
                ' columns.
                sqlExec = "SELECT * FROM INFORMATION_SCHEMA.Columns WHERE TABLE_NAME = @Tabela ORDER BY ORDINAL_POSITION"
                objCMD = New SqlCommand(sqlExec, objConn)
                objCMD.Parameters.AddWithValue("@Tabela", If(Tabela, ""))
                objConn.Open()
                ' The query text is logged before execution and the elapsed time of ExecuteReader
                ' after it, taken from nowData.
                GravaLog(sqlExec, True, False)
                nowData = Now
                objReader = objCMD.ExecuteReader()
                GravaLog("Tempo:" & DateTime.Now.Subtract(nowData).ToString & ";OK", False, True)
                Do While (objReader.Read() = True)
                    ' Only NVARCHAR, CHAR, BIGINT and INT are named. Every other type, VARCHAR
                    ' included, goes to Case Else and is always emitted.
                    Select Case UCase(objReader("DATA_TYPE"))
                        Case "NVARCHAR", "CHAR"
                            nomeCampo = nomeCampo + ",[" & objReader("COLUMN_NAME") & "] "
                        Case "BIGINT", "INT"
                            ' The identity lookup runs again for every integer column. The table
                            ' name is turned into the filter literal by C_strCampo.
                            rowsIdent = tblIdentidadeTabelasMisterchef(Conexao).Select("Tabela = " & C_strCampo(Tabela, False, 1, False))
                            strIdentity = ""
                            If rowsIdent.Length > 0 Then
                                ' Column index 1 holds the identity column's name, which matches
                                ' the Campo column built by Identidade(Conexao).
                                strIdentity = rowsIdent(0).ItemArray(1)
                                temIndentity = True
                            End If

                            ' The empty Then branch drops the column only when all three
                            ' conditions hold: an identity is known, this column is that identity
                            ' (compared case-insensitively), and MostraIdentity is False.
                            If Not strIdentity = "" And UCase(objReader("COLUMN_NAME")) = UCase(strIdentity) And Not MostraIdentity Then
                            Else
                                nomeCampo = nomeCampo + ",[" & objReader("COLUMN_NAME") & "] "
                            End If
                        Case Else
                            nomeCampo = nomeCampo + ",[" & objReader("COLUMN_NAME") & "] "
                    End Select
                Loop
                objConn.Close()
                ' Every fragment starts with ",", so taking from position 2 drops the leading
                ' comma. For example ",[Nome] ,[Preco] " becomes "[Nome] ,[Preco] ".
                resulString = Mid(nomeCampo, 2, Len(nomeCampo))
            Catch ex As Exception
                cErro.GravaLogErro(ex, Me, "", False)
                MsgBox(ex.Message)
            End Try
            Return resulString

        End Function

        ''' <summary>
        ''' Builds a SELECT column list, prefixing each column with strAlias and "." when an alias
        ''' is given. The identity column is always omitted. When Loja is not empty, integer columns
        ''' named Loja or Código Loja become the literal Loja value. Non-character, non-integer
        ''' columns named Nao Vendavel or Não Exibir no Cardápio become ISNULL(MLD.[Removido],0).
        ''' That expression carries no column alias, so the caller's query must provide an MLD
        ''' source.
        ''' </summary>
        Public Function PreparaCamposSelect(ByVal Conexao, ByVal Tabela, Optional ByVal Loja = "", Optional ByVal strAlias = "") As String
            Dim resulString As String = ""
            Dim nomeCampo As String
            Dim objCMD As SqlCommand
            Dim sqlExec As String
            Dim objReader As SqlDataReader
            Dim nowData As DateTime
            Dim objConn As SqlConnection
            Dim strIdentity As String
            Dim rowsIdent() As DataRow
            Dim tblIdent As DataTable
            Dim flgDefinido As Boolean
            Try
                objConn = New SqlConnection(Conexao)

                sqlExec = "SELECT * FROM INFORMATION_SCHEMA.Columns WHERE TABLE_NAME = @Tabela ORDER BY ORDINAL_POSITION"
                objCMD = New SqlCommand(sqlExec, objConn)
                objCMD.Parameters.AddWithValue("@Tabela", If(CStr(Tabela), ""))
                objConn.Open()
                GravaLog(sqlExec, True, False)
                nowData = Now
                objReader = objCMD.ExecuteReader()
                GravaLog("Tempo:" & DateTime.Now.Subtract(nowData).ToString & ";OK", False, True)

                ' The identity table is loaded once per call, not once per integer column as in
                ' PreparaCamposInsert. If Identidade returns Nothing, the first integer column's
                ' Select throws into this method's Catch.
                tblIdent = Identidade(Conexao)
                Do While (objReader.Read() = True)
                    ' flgDefinido records that a case has already appended this column. Without
                    ' it, the default append at the end of the loop would add the column a second
                    ' time.
                    flgDefinido = False
                    Select Case UCase(objReader("DATA_TYPE"))
                        Case "NVARCHAR", "CHAR"
                            nomeCampo = nomeCampo + ", " & IIf(strAlias <> "", strAlias & ".", "") & "[" & objReader("COLUMN_NAME") & "] "
                            flgDefinido = True
                        Case "BIGINT", "INT"
                            rowsIdent = tblIdent.Select("Tabela = " & C_strCampo(Tabela, False, 1, False))
                            strIdentity = ""
                            If rowsIdent.Length > 0 Then
                                strIdentity = rowsIdent(0).ItemArray(1)
                            End If
                            If Not strIdentity = "" And UCase(objReader("COLUMN_NAME")) = UCase(strIdentity) Then
                                ' Continue Do skips the final default append, so the identity
                                ' column never appears, whatever strAlias or Loja are.
                                Continue Do
                            Else
                                ' The substituted value is emitted without an alias or brackets.
                                ' Example: with Loja "5", alias "P" and columns Nome (NVARCHAR)
                                ' and Loja (INT), the list becomes ", P.[Nome] ,5" before
                                ' trimming.
                                If Not Loja.Equals("") AndAlso (objReader("COLUMN_NAME") = "Loja" Or objReader("COLUMN_NAME") = "Código Loja") Then
                                    nomeCampo = nomeCampo & "," & Loja.ToString

                                    flgDefinido = True
                                End If
                            End If
                        Case Else
                            ' This replacement applies only to types that reach Case Else.
                            ' Character and integer columns with these names are emitted
                            ' unchanged.
                            If Not Loja.Equals("") AndAlso (objReader("COLUMN_NAME") = "Nao Vendavel" Or objReader("COLUMN_NAME") = "Não Exibir no Cardápio") Then
                                nomeCampo = nomeCampo + ", ISNULL(MLD.[Removido],0) "
                                flgDefinido = True
                            End If
                    End Select
                    ' Integer columns that are not replaced, and any unmatched Case Else column,
                    ' are appended here in the same alias-prefixed form as character columns.
                    If Not flgDefinido Then
                        nomeCampo = nomeCampo + ", " & IIf(strAlias <> "", strAlias & ".", "") & "[" & objReader("COLUMN_NAME") & "] "
                    End If
                Loop
                objConn.Close()
                ' Fragments start with ", ", so Mid removes only the comma and the result keeps a
                ' leading space, as in " P.[Nome] ,5".
                resulString = Mid(nomeCampo, 2, Len(nomeCampo))
            Catch ex As Exception
                cErro.GravaLogErro(ex, Me, "", False)
                MsgBox(ex.Message)
            End Try
            Return resulString

        End Function


        ''' <summary>
        ''' Returns the name of the first identity column of the given table, or "" when the table
        ''' has none or any error occurs.
        ''' </summary>
        Public Function Identidade(ByVal Conexao As String, ByVal Tabela As String) As String
            Dim objCMD As SqlCommand
            Dim sqlExec As String
            Dim objReader As SqlDataReader
            Dim resulString As String = ""
            Dim objConn As SqlConnection
            objConn = New SqlConnection(Conexao)
            ' SQL Server sets bit 128 of syscolumns.status on identity columns. The join on id
            ' limits the columns to the object whose name equals @Tabela.
            sqlExec = "select c.name from syscolumns c, sysobjects o where " & _
                        "c.status & 128 = 128 and " & _
                        "o.id = c.id and " & _
                        "o.name=@Tabela"
            objCMD = New SqlCommand(sqlExec, objConn)
            objCMD.Parameters.AddWithValue("@Tabela", If(Tabela, ""))

            Try
                objConn.Open()
                objReader = objCMD.ExecuteReader()
                ' No row leaves resulString as "". Only column 0 of the first row is read, so one
                ' name is returned at most.
                If Not objReader.Read Then
                    objReader.Close()
                Else
                    resulString = objReader(0)
                End If

            Catch ex As Exception
                ' Any failure in opening or reading is reported to the caller only as an empty
                ' name.
                resulString = ""
            Finally
                ' The cleanup sits inside its own Try because objReader can still be Nothing if
                ' Open or ExecuteReader failed, or already closed. Errors here are discarded.
                Try
                    objReader.Close()
                    objCMD.Dispose()
                    objConn.Dispose()
                    objConn.Close()
                Catch Ex As Exception
                End Try
            End Try
            Return resulString
        End Function

        ''' <summary>
        ''' Returns one row per identity column across all tables in the database, with columns
        ''' Tabela and Campo. Returns Nothing when RetornaConsulta reports failure.
        ''' </summary>
        Public Function Identidade(ByVal Conexao As String) As DataTable
            Dim DataSet As DataSet
            Dim dTable As DataTable


            Dim sqlExec As String

            sqlExec = "Select o.name as Tabela, c.name as Campo from syscolumns c, sysobjects o where " & _
                        "c.status & 128 = 128 and " & _
                        "o.id = c.id"

            ' Exit Function leaves the return value at its default, Nothing. Callers that call
            ' Select on the result must handle that case.
            If Not RetornaConsulta(DataSet, Conexao, sqlExec, False, True) Then
                Exit Function
            End If

            dTable = DataSet.Tables(0)

            Return dTable

        End Function


        ''' <summary>
        ''' Calls TabelasMovimentoInsert for each pair of table names, passing NumeroFechamento,
        ''' EmImport, NumeroCaixa, tratarErro and a connection string. The first call that returns
        ''' False ends the method with False and leaves the remaining tables unprocessed. The order
        ''' of the calls is the order in which tables are processed.
        ''' </summary>
        Public Function TabelasMovimentoInsertALL(ByVal NumeroFechamento As Decimal, ByVal EmImport As Boolean, ByVal NumeroCaixa As String, ByVal StringConnL As String, ByVal StringConnR As String, ByVal CxUnificado As String, Optional ByVal tratarErro As Boolean = True) As Boolean
            Dim sqlExec As String
            Try
                If Not TabelasMovimentoInsert(NumeroFechamento, "CUPOMREFERENCIADO", "CUPOMREFERENCIADO", EmImport, NumeroCaixa, StringConnL, tratarErro) Then
                    Return False
                End If
                If Not TabelasMovimentoInsert(NumeroFechamento, "DEVOLUCAO", "DEVOLUCAO", EmImport, NumeroCaixa, StringConnL, tratarErro) Then
                    Return False
                End If
                If Not TabelasMovimentoInsert(NumeroFechamento, "TRANSPORTE", "TRANSPORTE", EmImport, NumeroCaixa, StringConnL, tratarErro) Then
                    Return False
                End If
                If Not TabelasMovimentoInsert(NumeroFechamento, "NF_REFERENCIADA", "NF_REFERENCIADA", EmImport, NumeroCaixa, StringConnL, tratarErro) Then
                    Return False
                End If
                If Not TabelasMovimentoInsert(NumeroFechamento, "INVETARIO_SPED", "INVETARIO_SPED", EmImport, NumeroCaixa, StringConnL, tratarErro) Then
                    Return False
                End If
                If Not TabelasMovimentoInsert(NumeroFechamento, "ECF Log", "ECF Log Local", EmImport, NumeroCaixa, StringConnL, tratarErro) Then
                    Return False
                End If
                If Not TabelasMovimentoInsert(NumeroFechamento, "ECF Item Log", "ECF Item Log Local", EmImport, NumeroCaixa, StringConnL, tratarErro) Then
                    Return False
                End If
                If Not TabelasMovimentoInsert(NumeroFechamento, "Caixa", "Caixa Local", EmImport, NumeroCaixa, StringConnL, tratarErro) Then
                    Return False
                End If
                If Not TabelasMovimentoInsert(NumeroFechamento, "Comissões", "Comissões Local", EmImport, NumeroCaixa, StringConnL, tratarErro) Then
                    Return False
                End If
                If Not TabelasMovimentoInsert(NumeroFechamento, "Descontos", "Descontos Local", EmImport, NumeroCaixa, StringConnL, tratarErro) Then
                    Return False
                End If
                If Not TabelasMovimentoInsert(NumeroFechamento, "Produto", "Produto Local", EmImport, NumeroCaixa, StringConnL, tratarErro) Then
                    Return False
                End If
                ' Produto is used twice, once paired with Produto Local and once with Produto
                ' Composições. Both calls run, each with its own second name.
                If Not TabelasMovimentoInsert(NumeroFechamento, "Produto", "Produto Composições", EmImport, NumeroCaixa, StringConnL, tratarErro) Then
                    Return False
                End If
                If Not TabelasMovimentoInsert(NumeroFechamento, "Contra Vales Emitidos", "Contra Vales Emitidos Local", EmImport, NumeroCaixa, StringConnL, tratarErro) Then
                    Return False
                End If
                If Not TabelasMovimentoInsert(NumeroFechamento, "Conciliação de Caixa", "Conciliação de Caixa Local", EmImport, NumeroCaixa, StringConnL, tratarErro) Then
                    Return False
                End If
                If Not TabelasMovimentoInsert(NumeroFechamento, "Cartões Ocorrencias", "Cartões Ocorrencias Local", EmImport, NumeroCaixa, StringConnL, tratarErro) Then
                    Return False
                End If
                ' This is the only pair that is passed StringConnR instead of StringConnL.
                If Not TabelasMovimentoInsert(NumeroFechamento, "Cartões Pagos", "Cartões Pagos Local", EmImport, NumeroCaixa, StringConnR, tratarErro) Then
                    Return False
                End If
                If Not TabelasMovimentoInsert(NumeroFechamento, "Contas Canceladas", "Contas Canceladas Local", EmImport, NumeroCaixa, StringConnL, tratarErro) Then
                    Return False
                End If
                If Not TabelasMovimentoInsert(NumeroFechamento, "Pedidos Cancelados", "Pedidos Cancelados Local", EmImport, NumeroCaixa, StringConnL, tratarErro) Then
                    Return False
                End If
                If Not TabelasMovimentoInsert(NumeroFechamento, "Contas Reimpressas", "Contas Reimpressas Local", EmImport, NumeroCaixa, StringConnL, tratarErro) Then
                    Return False
                End If
                ' When EmImport is True, five more pairs are processed through
                ' TabelasMovimentoInsert. Otherwise the three UPDATEs below stamp NumeroFechamento
                ' directly on rows flagged [Gravar em Moviment] = 1.
                If EmImport Then
                    If Not TabelasMovimentoInsert(NumeroFechamento, "Conta Corrente Assinada", "Conta Corrente Assinada Local", EmImport, NumeroCaixa, StringConnL, tratarErro) Then
                        Return False
                    End If
                    If Not TabelasMovimentoInsert(NumeroFechamento, "Livros Fiscais", "Livros Fiscais Local", EmImport, NumeroCaixa, StringConnL, tratarErro) Then
                        Return False
                    End If
                    If Not TabelasMovimentoInsert(NumeroFechamento, "Mapa Resumo", "Mapa Resumo Local", EmImport, NumeroCaixa, StringConnL, tratarErro) Then
                        Return False
                    End If
                    If Not TabelasMovimentoInsert(NumeroFechamento, "PEDIDO", "PEDIDO", EmImport, NumeroCaixa, StringConnL, tratarErro) Then
                        Return False
                    End If
                    If Not TabelasMovimentoInsert(NumeroFechamento, "PEDIDO_ITEM", "PEDIDO_ITEM", EmImport, NumeroCaixa, StringConnL, tratarErro) Then
                        Return False
                    End If
                Else
                    ' Conta Corrente Assinada is selected by CxUnificado, while both Livros
                    ' Fiscais updates are selected by NumeroCaixa. Values are put into the SQL
                    ' text through C_numCampo rather than as parameters.
                    sqlExec = "UPDATE [Conta Corrente Assinada] SET [Nº Fechamento] = " & C_numCampo(NumeroFechamento, False) & " WHERE [Nº Caixa Unificado] = " & C_numCampo(CxUnificado, False) & " AND [Gravar em Moviment] = 1"
                    If Not DBUtil.QueryExecuteBD(StringConnR, sqlExec, False, tratarErro, False) Then
                        Return True
                    End If
                    'Retorna para o fechamento a sequencia da Conta Corrente Assinada

                    sqlExec = "UPDATE [Livros Fiscais] SET [Nº Fechamento] = " & C_numCampo(NumeroFechamento, False) & " WHERE [Nº Caixa] = " & C_numCampo(NumeroCaixa, False) & " AND [Gravar em Moviment] = 1"
                    If Not DBUtil.QueryExecuteBD(StringConnR, sqlExec, False, tratarErro, False) Then
                        Return True
                    End If
                    'Retorna para o fechamento a sequencia das Maquinas no caixa Local
                    sqlExec = "UPDATE [Livros Fiscais Local] SET [Nº Fechamento] = " & C_numCampo(NumeroFechamento, False) & " WHERE [Nº Caixa] = " & C_numCampo(NumeroCaixa, False) & " AND [Gravar em Moviment] = 1"
                    ' The Local table is updated through StringConnL, and the two updates before
                    ' it go through StringConnR.
                    If Not DBUtil.QueryExecuteBD(StringConnL, sqlExec, False, tratarErro, False) Then
                        Return True
                    End If
                End If

                ' The tables from here to the end are processed whatever the value of EmImport.
                If Not TabelasMovimentoInsert(NumeroFechamento, "Giro de Mesas", "Giro de Mesas Local", EmImport, NumeroCaixa, StringConnL, tratarErro) Then
                    Return False
                End If
                If Not TabelasMovimentoInsert(NumeroFechamento, "Transferencia Mesa", "Transferencia Mesa Local", EmImport, NumeroCaixa, StringConnL, tratarErro) Then
                    Return False
                End If
                If Not TabelasMovimentoInsert(NumeroFechamento, "Fidelidade", "Fidelidade Local", EmImport, NumeroCaixa, StringConnL, tratarErro) Then
                    Return False
                End If
                If Not TabelasMovimentoInsert(NumeroFechamento, "Sangrias", "Sangrias Local", EmImport, NumeroCaixa, StringConnL, tratarErro) Then
                    Return False
                End If
                If Not TabelasMovimentoInsert(NumeroFechamento, "CombosVendidos", "CombosVendidos Local", EmImport, NumeroCaixa, StringConnL, tratarErro) Then
                    Return False
                End If
                If Not TabelasMovimentoInsert(NumeroFechamento, "CombosVendidosItens", "CombosVendidosItens Local", EmImport, NumeroCaixa, StringConnL, tratarErro) Then
                    Return False
                End If
                If Not TabelasMovimentoInsert(NumeroFechamento, "Totalizador", "Totalizador Local", EmImport, NumeroCaixa, StringConnL, tratarErro) Then
                    Return False
                End If
                If Not TabelasMovimentoInsert(NumeroFechamento, "ComissoesCanceladas", "ComissoesCanceladas Local", EmImport, NumeroCaixa, StringConnL, tratarErro) Then
                    Return False
                End If

                If Not TabelasMovimentoInsert(NumeroFechamento, "PedidosOnline", "PedidosOnline Local", EmImport, NumeroCaixa, StringConnL, tratarErro) Then
                    Return False
                End If

                ' True is reached only when every call in both branches has succeeded.
                Return True
            Catch ex As Exception
                ' The exception is always logged first, whatever the value of tratarErro.
                cErro.GravaLogErro(ex, Me, "", False)
                ' With tratarErro the error is only shown. Execution then leaves the function
                ' without a Return, so it yields the Boolean default False.
                If tratarErro Then
                    MsgBox(ex.Message)
                Else
                    ' Without tratarErro the exception is passed on to the caller instead of being
                    ' turned into a False result.
                    Throw ex
                End If
            End Try

        End Function
    End Class
End Namespace
