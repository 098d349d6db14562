' Rebuilds a column and then the primary key of a SQL Server table from schema information read
' through several connections. fieldsMake turns one grid row describing a column into an ALTER
' TABLE ADD statement, calling fieldIdentity to decide on IDENTITY and fieldPrimaryKeyAll to
' decide whether a nullable column must still be NOT NULL. Once the column is added it calls
' PKeyFieldsMake. That method takes the key column list, name and clustering from
' fieldPrimaryKeyExist, drops any primary key already found through lcConexao and adds the key
' again. Each method catches its own exceptions and logs them through cErro.GravaLogErro.
Imports System.Data.SqlClient
Imports ClassesMisterChefNet.Configuracoes

Partial Public Class claScriptVersaoAntigo

#Region "Methods Privates-"
#Region "Fields"

    ''' <summary>
    ''' Reports the primary key columns of table tb, its constraint name and whether it is
    ''' clustered.
    ''' </summary>
    Private Sub fieldPrimaryKeyExist( _
        ByVal tb As String, _
        ByRef key As String, _
        ByRef name As String, _
        ByRef clutered As Boolean)

        ' Both datasets start as Nothing so the Finally block can run even when a query fails
        ' before they are assigned.
        Dim dsPKey As DataSet = Nothing
        Dim ds As DataSet = Nothing

        Try
            ' Returns one row per column of the table's primary key constraint, with the
            ' constraint name and CnstIsClustKey, which is 1 for a clustered key; quotes in the
            ' table name are doubled so it stays inside the SQL string literal.
            dsPKey = Modulo.ComCls.RetornaDataSet(Modulo.ogConexao, _
                                                  "SELECT B.COLUMN_NAME as 'Primary Key', B.CONSTRAINT_NAME as 'CONSTRAINT NAME', " & _
                                                  "objectproperty(object_id(A.CONSTRAINT_NAME),'CnstIsClustKey') as IsClustered " & _
                                                  "FROM INFORMATION_SCHEMA.TABLE_CONSTRAINTS A, INFORMATION_SCHEMA.CONSTRAINT_COLUMN_USAGE B " & _
                                                  "WHERE CONSTRAINT_TYPE = 'PRIMARY KEY' AND A.CONSTRAINT_NAME = B.CONSTRAINT_NAME " & _
                                                  "AND A.TABLE_NAME = '" & Replace(tb, "'", "''") & "'", False, False)

            ' The first key column must also exist in the same table through Config.ConexaoMDB;
            ' when it does not, key, name and clutered keep the values the caller passed in.
            If dsPKey.Tables(0).Rows.Count > 0 Then
                ds = Modulo.ComCls.RetornaDataSet(ClassesMisterChefNet.Configuracoes.Config.ConexaoMDB, _
                                           "SELECT [COLUMN_NAME] FROM INFORMATION_SCHEMA.Columns " & _
                                           "WHERE TABLE_NAME = '" & Replace(tb, "'", "''") & "' AND " & _
                                           "[COLUMN_NAME] = '" & UCase(dsPKey.Tables(0).Rows(0).Item("Primary Key")) & "' " & _
                                           "ORDER BY COLUMN_NAME", False, False)
                ' Only the first column is checked, and for a composite key all its columns are
                ' returned as a comma list.
                If Not IsDBNull(dsPKey.Tables(0).Rows(0).Item("Primary Key")) Then
                    If ds.Tables(0).Rows.Count > 0 AndAlso _
                        Not IsDBNull(ds.Tables(0).Rows(0).Item("COLUMN_NAME")) Then
                        If UCase(ds.Tables(0).Rows(0).Item("COLUMN_NAME")) = UCase(dsPKey.Tables(0).Rows(0).Item("Primary Key")) Then
                            ' For key rows Codigo and Loja, key becomes "Codigo, Loja"; name and
                            ' clutered come from the first row, and every row carries the same
                            ' constraint because the query joins on the constraint name.
                            key = dsPKey.Tables(0).Rows(0).Item("Primary Key")
                            For i As Integer = 1 To dsPKey.Tables(0).Rows.Count - 1
                                key = key & ", " & dsPKey.Tables(0).Rows(i).Item("Primary Key")
                            Next
                            name = dsPKey.Tables(0).Rows(0).Item("CONSTRAINT NAME")
                            clutered = (dsPKey.Tables(0).Rows(0).Item("IsClustered") = 1)
                        End If
                    End If
                End If
            End If

        Catch ex As Exception
            Modulo.ComCls.cErro.GravaLogErro(ex, Me, "", False)
        Finally
            ' The nested Try keeps an error from disposing a dataset that was never filled, such
            ' as ds when no key row exists, from leaving the Finally block.
            Try
                dsPKey.Dispose()
                ds.Dispose()
            Catch ex As Exception
            End Try
        End Try
    End Sub

    ''' <summary>
    ''' Runs the same key query as fieldPrimaryKeyExist but keeps only the first key column and does
    ''' not check it against ConexaoMDB. The outputs are set only when a row with a non-null column
    ''' exists. All outputs are optional ByRef, so fieldsMake passes only key.
    ''' </summary>
    Private Sub fieldPrimaryKeyAll( _
        ByVal tb As String, _
        Optional ByRef key As String = "", _
        Optional ByRef name As String = "", _
        Optional ByRef clustered As Boolean = False)

        Dim ds As DataSet = Nothing

        Try
            ds = Modulo.ComCls.RetornaDataSet(Modulo.ogConexao, _
                                              "SELECT B.COLUMN_NAME as 'Primary Key', B.CONSTRAINT_NAME as 'CONSTRAINT NAME', " & _
                                              "objectproperty(object_id(A.CONSTRAINT_NAME),'CnstIsClustKey') as IsClustered " & _
                                              "FROM INFORMATION_SCHEMA.TABLE_CONSTRAINTS A, INFORMATION_SCHEMA.CONSTRAINT_COLUMN_USAGE B " & _
                                              "WHERE CONSTRAINT_TYPE = 'PRIMARY KEY' AND A.CONSTRAINT_NAME = B.CONSTRAINT_NAME " & _
                                              "AND A.TABLE_NAME = '" & Replace(tb, "'", "''") & "'", False, False)

            ' With no key rows, or a null first column, key, name and clustered keep the values
            ' the caller passed in.
            If ds.Tables(0).Rows.Count > 0 AndAlso _
            Not IsDBNull(ds.Tables(0).Rows(0).Item("Primary Key")) Then
                key = ds.Tables(0).Rows(0).Item("Primary Key")
                name = ds.Tables(0).Rows(0).Item("CONSTRAINT NAME")
                clustered = (ds.Tables(0).Rows(0).Item("IsClustered") = 1)
            End If
        Catch ex As Exception
            Modulo.ComCls.cErro.GravaLogErro(ex, Me, "", False)
        Finally
            Try
                ds.Dispose()
            Catch ex As Exception
            End Try
        End Try
    End Sub

    ' retorna o field que é auto-numeração do banco
    Private Function fieldIdentity(ByVal tb As String) As String
        Dim dtInicio As DateTime
        Dim tblID As String = ""
        ' Uses its own SqlConnection to ogConexao rather than the dataset helper, logging the SQL
        ' before execution and the elapsed time after it.
        Dim myClientuConn As New SqlConnection(Modulo.ogConexao)
        Dim cSql As String = "SELECT COLUMN_NAME " & _
                                    "FROM INFORMATION_SCHEMA.COLUMNS " & _
                                    "WHERE " & _
                                    "TABLE_NAME = '" & Replace(tb, "'", "''") & "' AND " & _
                                    "COLUMNPROPERTY(object_id(TABLE_NAME), COLUMN_NAME, 'IsIdentity') = 1"

        Dim myReader As SqlDataReader = Nothing
        Dim myClientuComm As New SqlCommand(cSql, myClientuConn)

        Try
            ' A CommandTimeout of 0 lets the command wait without a time limit.
            myClientuComm.CommandTimeout = 0
            myClientuConn.Open()
            Modulo.GravaLog(cSql, True, False)
            dtInicio = Now
            myReader = myClientuComm.ExecuteReader
            Modulo.GravaLog("Tempo:" & DateTime.Now.Subtract(dtInicio).ToString + ";OK", False, True)
            ' Only the first identity column returned is taken; a table without one yields the
            ' empty string.
            If myReader.Read Then
                tblID = myReader.Item(0)
            Else
                myReader.Close()
            End If
        Catch ex As Exception
            ' On failure the elapsed time is logged with ERRO and the empty string is returned,
            ' which fieldsMake treats as having no identity column.
            Modulo.GravaLog("Tempo:" & DateTime.Now.Subtract(dtInicio).ToString + ";ERRO", False, True)
            Modulo.ComCls.cErro.GravaLogErro(ex, Me, "", True)
            tblID = ""
        Finally
            ' Cleanup has its own Try so a failure while closing cannot replace the value already
            ' in tblID.
            Try
                If myReader IsNot Nothing Then myReader.Close()
                myClientuComm.Dispose()
                myClientuConn.Dispose()
                myClientuConn.Close()
            Catch ex As Exception

            End Try
        End Try
        Return tblID
    End Function

    ' monta os fields para execucao em ALTER TABLE ADD 
    Private Function fieldsMake(ByVal tb As String, ByVal row As Integer) As Boolean
        Dim s As String
        Dim campo As String
        Dim pk As String, pk_name As String
        Dim default_ As Boolean = False
        Dim identity As String, identity_ As Boolean = False
        ' Every flag and text starts empty, so each call builds its statement from this row alone.
        Try
            campo = String.Empty
            pk = String.Empty
            pk_name = String.Empty
            identity = String.Empty
            default_ = False
            identity_ = False

            ' ADD 
            s = "ALTER TABLE  [dbo].[" & tb & "]  ADD "

            ' Nome e Tipo
            campo = campo & _
                "[" & gdvOriginal_C.GetRowCellDisplayText(row, "COLUMN_NAME") & "] " & _
                "[" & gdvOriginal_C.GetRowCellDisplayText(row, "DATA_TYPE") & "] "

            ' Type arguments depend on the type: a length for character types, precision and scale
            ' for DECIMAL and NUMERIC; only BIGINT, INT and NUMERIC are checked for identity.
            Select Case UCase(gdvOriginal_C.GetRowCellDisplayText(row, "DATA_TYPE"))
                Case "NVARCHAR", "CHAR", "VARCHAR", "NCHAR"
                    ' Character types take a length, copied as the grid displays it (-1 is max).
                    campo = campo & "(" & IIf(gdvOriginal_C.GetRowCellDisplayText(row, "CHARACTER_MAXIMUM_LENGTH") = "-1", "max", gdvOriginal_C.GetRowCellDisplayText(row, "CHARACTER_MAXIMUM_LENGTH")) & ")"
                Case "DECIMAL"
                    campo = campo & "(" & gdvOriginal_C.GetRowCellDisplayText(row, "NUMERIC_PRECISION") & ", " & gdvOriginal_C.GetRowCellDisplayText(row, "NUMERIC_SCALE") & ")"
                Case "BIGINT", "INT", "NUMERIC"
                    If UCase(gdvOriginal_C.GetRowCellDisplayText(row, "DATA_TYPE")) = "NUMERIC" Then campo = campo & "(" & gdvOriginal_C.GetRowCellDisplayText(row, "NUMERIC_PRECISION") & ", " & gdvOriginal_C.GetRowCellDisplayText(row, "NUMERIC_SCALE") & ")"
                    ' IDENTITY (1, 1) is added only when this row is the table's identity column;
                    ' identity_ then keeps a DEFAULT from being added below, since SQL Server
                    ' allows no default on an identity column.
                    identity = fieldIdentity(tb)
                    If UCase(identity) <> "" And _
                        UCase(gdvOriginal_C.GetRowCellDisplayText(row, "COLUMN_NAME")) = UCase(identity) Then
                        campo = campo & " IDENTITY (1, 1) "
                        identity_ = True
                    End If
            End Select

            ' primary key deve ser NOT NULL - pega já o campo NULL mas acrescenta depois das clausulas de valor DEFAULT
            fieldPrimaryKeyAll(tb, pk)

            ' default
            If gdvOriginal_C.GetRowCellDisplayText(row, "COLUMN_DEFAULT") <> "" Then
                ' The grid's default text is appended unchanged, so it must already be a valid SQL
                ' expression.
                campo = campo & " DEFAULT " & gdvOriginal_C.GetRowCellDisplayText(row, "COLUMN_DEFAULT")
                default_ = True
            End If

            ' null ou não
            If UCase(gdvOriginal_C.GetRowCellDisplayText(row, "IS_NULLABLE")) = "NO" Then
                ' A NOT NULL column with no default that is not identity gets a default by type,
                ' because SQL Server refuses to add a NOT NULL column without one to a table that
                ' already has rows. For example, a bit column Ativo with IS_NULLABLE NO becomes
                ' "[Ativo] [bit]  DEFAULT (0) Not NULL,".
                If Not default_ And Not identity_ Then
                    Select Case UCase(gdvOriginal_C.GetRowCellDisplayText(row, "DATA_TYPE"))
                        Case "NVARCHAR", "CHAR", "VARCHAR", "TEXT"
                            campo = campo & " DEFAULT ('')"
                        Case "BIGINT", "INT", "NUMERIC", "BIT", "MONEY", "FLOAT"
                            campo = campo & " DEFAULT (0)"
                        Case "DATE", "SMALLDATETIME", "DATETIME"
                            campo = campo & " DEFAULT (getdate())"
                        Case Else
                            campo = campo & " DEFAULT ('')"
                    End Select
                End If
                campo = campo & " Not NULL,"
            Else
                ' A nullable column is still made NOT NULL when it is the identity column or the
                ' first primary key column reported by fieldPrimaryKeyAll, since key columns
                ' cannot allow nulls; it gets the same type-based default as above, and every
                ' other column stays NULL.
                If (UCase(identity) <> "" And _
                     UCase(gdvOriginal_C.GetRowCellDisplayText(row, "COLUMN_NAME")) = UCase(identity)) Or _
                     (UCase(pk) <> "" And _
                      UCase(pk) = UCase(gdvOriginal_C.GetRowCellDisplayText(row, "COLUMN_NAME"))) Then
                    If Not default_ And Not identity_ Then
                        Select Case UCase(gdvOriginal_C.GetRowCellDisplayText(row, "DATA_TYPE"))
                            Case "NVARCHAR", "CHAR", "VARCHAR", "TEXT"
                                campo = campo & " DEFAULT ('')"
                            Case "BIGINT", "INT", "NUMERIC", "BIT", "MONEY", "FLOAT"
                                campo = campo & " DEFAULT (0)"
                            Case "DATE", "SMALLDATETIME", "DATETIME"
                                campo = campo & " DEFAULT (getdate())"
                            Case Else
                                campo = campo & " DEFAULT ('')"
                        End Select
                    End If
                    campo = campo & " Not NULL,"
                Else
                    campo = campo & " NULL,"
                End If
            End If

            ' add primary key
            s = s & Mid(campo, 1, campo.Length - 1) & pk_name


            ' The trailing comma of campo is cut before the statement runs. The column is added
            ' first and the key rebuilt afterwards by PKeyFieldsMake; if either step fails, False
            ' is returned.
            If Not Modulo.executeQuery(s, False) Then
                Return False
            Else
                If Not PKeyFieldsMake(tb) Then
                    Return False
                End If
                Return True
            End If


        Catch ex As Exception

            ' After an exception the function ends with no explicit Return, so Visual Basic gives
            ' the Boolean default False.
            Modulo.ComCls.cErro.GravaLogErro(ex, Me, "", True)
        End Try
    End Function

    ''' <summary>
    ''' Adds the table's primary key again from what fieldPrimaryKeyExist reports; when no key or
    ''' name is reported, nothing is changed and True is returned.
    ''' </summary>
    Private Function PKeyFieldsMake(ByVal TB As String) As Boolean
        Dim pk As String, pk_name As String, clutered As Boolean

        Dim sqlScript As String
        Dim sPart As String

        Try

            pk = String.Empty
            pk_name = String.Empty
            fieldPrimaryKeyExist(TB, pk, pk_name, clutered)

            If UCase(pk) <> "" And _
                UCase(pk_name) <> "" Then
                ' antes de adicionar - certifica se já não exite e tranca o script com erro
                If Modulo.ComCls.CampoOptional(Modulo.lcConexao, "SELECT B.[COLUMN_NAME], B.[CONSTRAINT_NAME] FROM INFORMATION_SCHEMA.TABLE_CONSTRAINTS A, " & _
                                      "INFORMATION_SCHEMA.CONSTRAINT_COLUMN_USAGE B WHERE CONSTRAINT_TYPE = 'PRIMARY KEY' " & _
                                      "AND A.CONSTRAINT_NAME = B.CONSTRAINT_NAME " & _
                                      "AND A.TABLE_NAME = '" & Replace(TB, "'", "''") & "'", False, True, "COLUMN_NAME", "CONSTRAINT_NAME") Then
                    ' CampoOptional gets the column and constraint field names, and Retorno1 and
                    ' Retorno2 are then read as those values for the key found through lcConexao.
                    ' That constraint is dropped first because a table can hold only one primary
                    ' key.
                    If Modulo.ComCls.Retorno1 <> "" And _
                        Modulo.ComCls.Retorno2 <> "" Then
                        sqlScript = "ALTER TABLE [" & TB & "] DROP CONSTRAINT [" & Modulo.ComCls.Retorno2 & "]"
                        If Not Modulo.executeQuery(sqlScript, False) Then
                            Return False
                        End If
                    End If
                End If
                sPart = IIf(clutered, "CLUSTERED", "NONCLUSTERED")
                ' pk holds the key's column list, so a composite key keeps all its columns. For
                ' example, pk "Codigo", pk_name "PK_Produto" and clustered True give "ALTER TABLE
                ' [tb] ADD CONSTRAINT [PK_Produto] PRIMARY KEY CLUSTERED (Codigo)  ON [PRIMARY] ".
                sqlScript = "ALTER TABLE [" & TB & "] ADD CONSTRAINT [" & pk_name & "] PRIMARY KEY " & sPart & " (" & pk & ") " & _
                                " ON [PRIMARY] "
                ' A failed DROP or ADD returns False, which fieldsMake passes on as its own
                ' result.
                If Not Modulo.executeQuery(sqlScript, False) Then
                    Return False
                End If
            End If
            Return True
        Catch ex As Exception
            ' As in fieldsMake, the exception is logged and the function returns the default
            ' False.
            Modulo.ComCls.cErro.GravaLogErro(ex, Me, "", True)

        End Try
    End Function

#End Region
#End Region

End Class
