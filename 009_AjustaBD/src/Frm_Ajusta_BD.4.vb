' Generates SQL Server DDL from schema rows read into DevExpress grids and runs each statement
' through executeQuery. fieldsMake adds one column to an existing table and then calls
' PKeyFieldsMake to drop and re-add the table's primary key. tableMake first reloads the column
' grid with every column of the chosen table and then emits one CREATE TABLE statement. Both apply
' the same rules for type, identity, default and nullability. triggers gets trigger names through
' listaTriggers, drops each trigger and re-runs the definition that textoObjeto reads with
' sp_helptext. loadStored lists procedure names the same way.
Imports System.Data.SqlClient

Partial Public Class Frm_Ajusta_BD
    Inherits System.Windows.Forms.Form

#Region "Atualizar Campo"
    ''' <summary>
    ''' Builds "ALTER TABLE [dbo].[tb] ADD &lt;column&gt;" from row `row` of gdvOriginal_C, which
    ''' must already hold the columns of that table. It runs the statement and then rebuilds the
    ''' primary key through PKeyFieldsMake. It returns False if either step fails. If an exception
    ''' is logged, it returns the default False.
    ''' </summary>
    Private Function fieldsMake(ByVal tb As String, ByVal row As Integer) As Boolean
        Try
            Dim sSQL, sql, PrimarykeyMake, portype, il As String
            Dim applydefaultValue, inIdentity As Boolean
            applydefaultValue = False
            inIdentity = False
            sSQL = "ALTER TABLE  [dbo].[" & tb & "]  ADD " 'colunas
            ' sql starts as Nothing, which VB concatenates as an empty string. So the column
            ' clause starts as "[Name] [type] ".
            sql = sql & "[" & gdvOriginal_C.GetRowCellDisplayText(row, "COLUMN_NAME") & "] [" & gdvOriginal_C.GetRowCellDisplayText(row, "DATA_TYPE") & "] "
            portype = UCase(gdvOriginal_C.GetRowCellDisplayText(row, "DATA_TYPE"))
            If portype = "NVARCHAR" Or portype = "CHAR" Or portype = "VARCHAR" Or portype = "NCHAR" Then
                ' A CHARACTER_MAXIMUM_LENGTH of -1 marks a MAX column. So length -1 gives
                ' "[varchar] (max)" and length 50 gives "[varchar] (50)".
                sql = sql & "(" & IIf(gdvOriginal_C.GetRowCellDisplayText(row, "CHARACTER_MAXIMUM_LENGTH") = "-1", "max", gdvOriginal_C.GetRowCellDisplayText(row, "CHARACTER_MAXIMUM_LENGTH")) & ")"
            ElseIf portype = "DECIMAL" Then
                ' Precision and scale are copied as displayed. For example, precision 18 and scale
                ' 2 give "[decimal] (18, 2)".
                sql = sql & "(" & gdvOriginal_C.GetRowCellDisplayText(row, "NUMERIC_PRECISION") & ", " & gdvOriginal_C.GetRowCellDisplayText(row, "NUMERIC_SCALE") & ")"
            ElseIf portype = "BIGINT" Or portype = "INT" Or portype = "NUMERIC" Then
                If portype = "NUMERIC" Then sql = sql & "(" & gdvOriginal_C.GetRowCellDisplayText(row, "NUMERIC_PRECISION") & ", " & gdvOriginal_C.GetRowCellDisplayText(row, "NUMERIC_SCALE") & ")"
                ' The identity column is looked up only for BIGINT, INT and NUMERIC columns, and
                ' the names are compared case-insensitively. Seed and increment are always written
                ' as (1, 1), whatever the source column uses.
                il = fieldIdentity(tb)
                If Not UCase(il) = "" And UCase(gdvOriginal_C.GetRowCellDisplayText(row, "COLUMN_NAME")) = UCase(il) Then
                    ' campo é identity
                    sql = sql & " IDENTITY (1, 1) "
                    inIdentity = True
                End If
            End If
            ' PrimarykeyMake is used below: a nullable column whose name matches it is still
            ' written as NOT NULL.
            fieldPrimaryKeyAll(tb, PrimarykeyMake, "", False)
            ' COLUMN_DEFAULT is appended exactly as stored. For example, "((0))" yields " DEFAULT
            ' ((0))". Setting applydefaultValue stops a second, type-based DEFAULT from being
            ' added below.
            If Not gdvOriginal_C.GetRowCellDisplayText(row, "COLUMN_DEFAULT") = "" Then
                'campo com valor default
                sql = sql & " DEFAULT " & gdvOriginal_C.GetRowCellDisplayText(row, "COLUMN_DEFAULT")
                applydefaultValue = True
            End If
            Select Case UCase(gdvOriginal_C.GetRowCellDisplayText(row, "IS_NULLABLE"))
                Case "NO" '' se a coluna não aceita valores nulos
                    ' SQL Server rejects adding a NOT NULL column without a default to a table
                    ' that already has rows. So a default is chosen by type: INT gives " DEFAULT
                    ' (0) Not NULL,", DATETIME gives getdate(), and character or unknown types,
                    ' NCHAR included, give ''. Identity columns get no default because IDENTITY
                    ' and DEFAULT can't be combined.
                    If Not applydefaultValue And Not inIdentity Then 'não pode ser identity e fazer default
                        portype = UCase(gdvOriginal_C.GetRowCellDisplayText(row, "DATA_TYPE"))
                        If portype = "NVARCHAR" Or portype = "CHAR" Or portype = "VARCHAR" Or portype = "TEXT" Then
                            sql = sql & " DEFAULT ('')"
                        ElseIf portype = "BIGINT" Or portype = "INT" Or portype = "NUMERIC" Or portype = "BIT" Or portype = "MONEY" Or portype = "FLOAT" Then
                            sql = sql & " DEFAULT (0)"
                        ElseIf portype = "DATE" Or portype = "SMALLDATETIME" Or portype = "DATETIME" Then
                            sql = sql & " DEFAULT (getdate())"

                        Else
                            sql = sql & " DEFAULT ('')"
                        End If
                    End If
                    sql = sql & " Not NULL,"
                Case Else
                    ' And binds tighter than Or, so either test is enough. A nullable column is
                    ' made NOT NULL when it is the identity column or matches PrimarykeyMake,
                    ' because key columns can't be nullable.
                    If Not UCase(il) = "" And UCase(gdvOriginal_C.GetRowCellDisplayText(row, "COLUMN_NAME")) = UCase(il) Or _
                            (Not UCase(PrimarykeyMake) = "" And UCase(PrimarykeyMake) = UCase(gdvOriginal_C.GetRowCellDisplayText(row, "COLUMN_NAME"))) Then
                        If Not applydefaultValue And Not inIdentity Then
                            portype = UCase(gdvOriginal_C.GetRowCellDisplayText(row, "DATA_TYPE"))
                            If portype = "NVARCHAR" Or portype = "CHAR" Or portype = "VARCHAR" Or portype = "TEXT" Then
                                sql = sql & " DEFAULT ('')"
                            ElseIf portype = "BIGINT" Or portype = "INT" Or portype = "NUMERIC" Or portype = "BIT" Or portype = "MONEY" Or portype = "FLOAT" Then
                                sql = sql & " DEFAULT (0)"
                            ElseIf portype = "DATE" Or portype = "SMALLDATETIME" Or portype = "DATETIME" Then
                                sql = sql & " DEFAULT (getdate())"
                            Else
                                sql = sql & " DEFAULT ('')"
                            End If
                        End If
                        sql = sql & " Not NULL,"
                    Else
                        sql = sql & " NULL,"
                    End If

            End Select
            ' Every branch ends the clause with a comma. Mid drops that last character, so "[Qtd]
            ' [int] DEFAULT (0) Not NULL," becomes "[Qtd] [int] DEFAULT (0) Not NULL".
            sSQL = sSQL & Mid(sql, 1, sql.Length - 1)
            If Not executeQuery(sSQL, False) Then Return False
            If Not PKeyFieldsMake(tb) Then
                Return False
            Else
                Return True
            End If

        Catch ex As Exception
            ComCls.cErro.GravaLogErro(ex, Me, "", True)
        End Try

    End Function
    ''' <summary>
    ''' Reads the expected key column list and constraint name through fieldPrimaryKeyExist. If
    ''' either is empty, it changes nothing and returns True. Otherwise it drops the key the table
    ''' now has, if there is one, and adds the expected one. A failed statement returns False.
    ''' </summary>
    Private Function PKeyFieldsMake(ByVal TB) As Boolean
        Try
            Dim pkeyString, pkeyName, sql As String
            Dim issqlTable As Boolean
            fieldPrimaryKeyExist(TB, pkeyString, pkeyName, issqlTable)
            If Not UCase(pkeyString) = "" And Not UCase(pkeyName) = "" Then
                ' The existing primary key is looked up in INFORMATION_SCHEMA by table name only.
                ' ComCls.Retorno2 is then used as the constraint name to drop.
                If ComCls.CampoOptional(lcConexao, "SELECT B.[COLUMN_NAME], B.[CONSTRAINT_NAME] FROM INFORMATION_SCHEMA.TABLE_CONSTRAINTS A, INFORMATION_SCHEMA.CONSTRAINT_COLUMN_USAGE B " & _
                                        "WHERE CONSTRAINT_TYPE = 'PRIMARY KEY' AND A.CONSTRAINT_NAME = B.CONSTRAINT_NAME AND A.TABLE_NAME = '" & Replace(TB, "'", "''") & "'", False, True, "COLUMN_NAME", "CONSTRAINT_NAME") _
                                        AndAlso (Not ComCls.Retorno1 = "" And Not ComCls.Retorno2 = "") Then

                    sql = "ALTER TABLE [" & TB & "] DROP CONSTRAINT [" & ComCls.Retorno2 & "]"
                    If Not executeQuery(sql, False) Then Return False
                End If
                ' issqlTable decides whether the re-created key is CLUSTERED or NONCLUSTERED.
                sql = IIf(issqlTable, "CLUSTERED", "NONCLUSTERED")
                ' pkeyString goes inside the parentheses unchanged, so it must already be a valid
                ' column list.
                sql = "ALTER TABLE [" & TB & "] ADD CONSTRAINT [" & pkeyName & "] PRIMARY KEY " & sql & " (" & pkeyString & ")  ON [PRIMARY] "
                If Not executeQuery(sql, False) Then Return False
            End If
            Return True
        Catch ex As Exception
            ComCls.cErro.GravaLogErro(ex, Me, "", True)
        End Try
    End Function

#End Region

#Region "Atualizar Tabela"
    ''' <summary>
    ''' Creates the table named in row `row` of gdvOriginal with all of its columns and, when one is
    ''' known, its primary key, in a single CREATE TABLE. It returns True only when the statement
    ''' runs.
    ''' </summary>
    Private Function tableMake(ByVal row As Integer) As Boolean
        Dim sql, PrimarykeyMake, pkeyType, pkeyName As String
        Dim issqlTable As Boolean
        tableMake = False

        Try
            ' gdvOriginal_C is reloaded from ogConexao with this table's columns, and the loop
            ' below reads it. If the load fails, the method returns False before anything is
            ' built. Quotes are doubled only inside the string literal; the bracketed table name
            ' is used as shown.
            If loadGrid(gdcOriginal_C, ogConexao, "SELECT * FROM INFORMATION_SCHEMA.Columns WHERE TABLE_NAME = '" & Replace(gdvOriginal.GetRowCellDisplayText(row, "TABLE_NAME"), "'", "''") & "'") Then
                sql = "CREATE TABLE [dbo].[" & gdvOriginal.GetRowCellDisplayText(row, "TABLE_NAME") & "] ( "
            Else
                Return False
            End If

            'colunas
            fieldPrimaryKeyAll(gdvOriginal.GetRowCellDisplayText(row, "TABLE_NAME"), PrimarykeyMake, pkeyName, issqlTable)

            Dim insertValue, pkeyN As String
            Dim applydefaultValue, inIdentity As Boolean
            ' Each column gets the same type, identity, default and NOT NULL rules as in
            ' fieldsMake, and each definition ends with a comma.
            For i As Integer = 0 To gdvOriginal_C.RowCount - 1 Step 1
                applydefaultValue = False
                inIdentity = False
                insertValue = insertValue & "[" & gdvOriginal_C.GetRowCellDisplayText(i, "COLUMN_NAME") & "] "
                insertValue = insertValue & "[" & gdvOriginal_C.GetRowCellDisplayText(i, "DATA_TYPE") & "] "
                Select Case UCase(gdvOriginal_C.GetRowCellDisplayText(i, "DATA_TYPE"))
                    Case "NVARCHAR", "CHAR", "VARCHAR", "NCHAR"
                        insertValue = insertValue & "(" & IIf(gdvOriginal_C.GetRowCellDisplayText(i, "CHARACTER_MAXIMUM_LENGTH") = "-1", "max", gdvOriginal_C.GetRowCellDisplayText(i, "CHARACTER_MAXIMUM_LENGTH")) & ")"
                    Case "DECIMAL"
                        insertValue = insertValue & "(" & gdvOriginal_C.GetRowCellDisplayText(i, "NUMERIC_PRECISION") & ", " & gdvOriginal_C.GetRowCellDisplayText(i, "NUMERIC_SCALE") & ")"
                    Case "BIGINT", "INT", "NUMERIC"
                        If UCase(gdvOriginal_C.GetRowCellDisplayText(i, "DATA_TYPE")) = "NUMERIC" Then
                            insertValue = insertValue & "(" & gdvOriginal_C.GetRowCellDisplayText(i, "NUMERIC_PRECISION") & ", " & gdvOriginal_C.GetRowCellDisplayText(i, "NUMERIC_SCALE") & ")"
                        End If
                        ' pkeyN keeps its value across iterations. It is set only once an
                        ' integer-type column has been reached, and the nullable test below also
                        ' reads it.
                        pkeyN = fieldIdentity(gdvOriginal.GetRowCellDisplayText(row, "TABLE_NAME"))
                        If Not UCase(pkeyN) = "" And UCase(gdvOriginal_C.GetRowCellDisplayText(i, "COLUMN_NAME")) = UCase(pkeyN) Then
                            insertValue = insertValue & " IDENTITY (1, 1) "
                            inIdentity = True
                        End If
                End Select
                If Not gdvOriginal_C.GetRowCellDisplayText(i, "COLUMN_DEFAULT") = "" Then
                    'campo com valor default
                    insertValue = insertValue & " DEFAULT " & gdvOriginal_C.GetRowCellDisplayText(i, "COLUMN_DEFAULT")
                    applydefaultValue = True
                End If
                Select Case UCase(gdvOriginal_C.GetRowCellDisplayText(i, "IS_NULLABLE"))
                    Case "NO"
                        If Not applydefaultValue And Not inIdentity Then
                            Select Case UCase(gdvOriginal_C.GetRowCellDisplayText(i, "DATA_TYPE"))
                                Case "NVARCHAR", "CHAR", "VARCHAR", "TEXT"
                                    insertValue = insertValue & " DEFAULT ('')"
                                Case "BIGINT", "INT", "NUMERIC", "BIT", "MONEY", "FLOAT"
                                    insertValue = insertValue & " DEFAULT (0)"
                                Case "DATE", "SMALLDATETIME", "DATETIME"
                                    insertValue = insertValue & " DEFAULT (getdate())"
                                Case Else
                                    insertValue = insertValue & " DEFAULT ('')"
                            End Select
                        End If
                        insertValue = insertValue & " Not NULL,"
                    Case Else
                        ' A nullable column that is the primary key or the identity column is
                        ' still written as NOT NULL, with a type default unless it already has
                        ' one.
                        If (Not PrimarykeyMake = "" And UCase(PrimarykeyMake) = UCase(gdvOriginal_C.GetRowCellDisplayText(i, "COLUMN_NAME"))) Or (Not UCase(pkeyN) = "" And _
                                      UCase(gdvOriginal_C.GetRowCellDisplayText(i, "COLUMN_NAME")) = UCase(pkeyN)) Then
                            If Not applydefaultValue And Not inIdentity Then
                                Select Case UCase(gdvOriginal_C.GetRowCellDisplayText(i, "DATA_TYPE"))
                                    Case "NVARCHAR", "CHAR", "VARCHAR", "TEXT"
                                        insertValue = insertValue & " DEFAULT ('')"
                                    Case "BIGINT", "INT", "NUMERIC", "BIT", "MONEY", "FLOAT"
                                        insertValue = insertValue & " DEFAULT (0)"
                                    Case "DATE", "SMALLDATETIME", "DATETIME"
                                        insertValue = insertValue & " DEFAULT (getdate())"
                                    Case Else
                                        insertValue = insertValue & " DEFAULT ('')"
                                End Select
                            End If
                            insertValue = insertValue & " Not NULL,"
                        Else
                            insertValue = insertValue & " NULL,"
                        End If
                End Select
            Next
            ' pkeyName and issqlTable are the values fieldPrimaryKeyAll was given to fill above.
            pkeyType = IIf(issqlTable, "CLUSTERED", "NONCLUSTERED")
            ' The key constraint is appended after the last column. Its trailing character is a
            ' space, not a comma.
            If Not PrimarykeyMake = "" Then
                insertValue = insertValue & "CONSTRAINT [" & pkeyName & "] PRIMARY KEY " & pkeyType & " (" & PrimarykeyMake & ")  ON [PRIMARY] "
            End If
            ' Mid removes the final character. With a key, that is the space after "ON [PRIMARY]".
            ' Without one, it is the comma after the last column. For example, "[Id] [int]
            ' IDENTITY (1, 1)  Not NULL," becomes "CREATE TABLE [dbo].[T] ( [Id] [int] IDENTITY
            ' (1, 1)  Not NULL)  ".
            sql = sql & Mid(insertValue, 1, insertValue.Length - 1) & ")  " ' "CONSTRAINT........ ) ON [PRIMARY]"
            If Not executeQuery(sql, False) Then Return False

            Return True
        Catch ex As Exception
            ComCls.cErro.GravaLogErro(ex, Me, "", True)
        End Try


    End Function

    ''' <summary>
    ''' Returns the definition text of object `nome`, read from ogConexao with sp_helptext. It
    ''' appends the first column of every returned row with no separator added. On error it logs,
    ''' writes an ERRO timing line and rethrows, so the caller receives the exception.
    ''' </summary>
    Private Function textoObjeto(ByVal nome As String) As String
        Dim cn As New SqlConnection(ogConexao)
        Dim stSQL As String = "sp_helptext " & nome
        Dim comm As New SqlCommand("sp_helptext", cn)
        Dim dr As SqlDataReader
        Dim dtHora As DateTime
        Dim texto As String
        ' The object name is passed as the @objname parameter rather than spliced into the command
        ' text. stSQL is used only for the log.
        comm.CommandType = CommandType.StoredProcedure
        comm.Parameters.AddWithValue("@objname", nome)
        ' A CommandTimeout of 0 lets the command run without a time limit.
        comm.CommandTimeout = 0
        Try
            logbd("sp_helptext " & nome, False)
            cn.Open()
            GravaLog(stSQL, True, False)

            dtHora = Now
            comm.ExecuteNonQuery()
            dr = comm.ExecuteReader

            ' dtHora marks the start, so the logged time covers the execution of the procedure.
            GravaLog("Tempo:" & DateTime.Now.Subtract(dtHora).ToString() & ";OK", False, True)

            Do While dr.Read
                texto = texto + dr(0)
            Loop

            ' Definitions that refer to [SELLERIONET] are pointed at the configured database before
            ' they are run.
            texto = Replace(texto, "[SELLERIONET]", "[" + bancoConfig + "]")
            Return texto

        Catch ex As Exception

            ComCls.cErro.GravaLogErro(ex, Me, "", False)
            GravaLog("Tempo:" & DateTime.Now.Subtract(dtHora).ToString() & ";ERRO", False, True)
            Throw ex

        Finally
            ' The reader is closed before its command and connection are released.
            If Not dr Is Nothing Then dr.Close()
            comm.Dispose()
            cn.Dispose()
            cn.Close()
        End Try
    End Function

    ''' <summary>
    ''' Loads the names of all trigger objects (xtype 'TR') from ogConexao into GridControl5. It
    ''' returns True only when loadGrid succeeds. An exception is shown in a message box and the
    ''' method returns False.
    ''' </summary>
    Private Function listaTriggers() As Boolean
        Try
            If loadGrid(GridControl5, ogConexao, "select name from sysobjects where (xtype = 'TR')") Then
                Return True
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Drops and re-creates, one at a time, every trigger that listaTriggers returns, reading names
    ''' from GridView9. It returns True once the loop ends. If the trigger list can't be loaded, it
    ''' returns False.
    ''' </summary>
    Private Function triggers() As Boolean
        Dim i, j As Integer
        Try
            i = 0
            j = 0
            gbxStatus.Text = "Checando Triggers ..."
            ' DoEvents lets the status caption repaint before the loop blocks the UI thread.
            Application.DoEvents()
            If listaTriggers() Then
                For i = 0 To GridView9.RowCount - 1 Step 1
                    'recriação das triggers
                    executeQuery("if exists (select * from dbo.sysobjects where id = object_id(N'[dbo].[" & Replace(GridView9.GetRowCellDisplayText(i, "name"), "'", "''") & "]') and OBJECTPROPERTY(id, N'IsTrigger') = 1)" & _
                                 " drop trigger [dbo].[" & GridView9.GetRowCellDisplayText(i, "name") & "]", False)
                    ' Each trigger is dropped before its text is run again, so the CREATE TRIGGER
                    ' in that text doesn't collide with the existing object. If textoObjeto
                    ' throws, the exception is logged, the remaining triggers are skipped and the
                    ' method returns False.
                    executeQuery(textoObjeto(GridView9.GetRowCellDisplayText(i, "name")), False)
                    j = j + 1
                Next
                Return True
            End If
        Catch ex As Exception
            ComCls.cErro.GravaLogErro(ex, Me, "", True)
        End Try
    End Function

    ''' <summary>
    ''' Loads distinct stored procedure names (sysobjects type 'P') from ogConexao into
    ''' GridControl5. It returns True only when loadGrid succeeds, and logs any exception.
    ''' </summary>
    Private Function loadStored() As Boolean
        Try
            If loadGrid(GridControl5, ogConexao, "SELECT DISTINCT(so.name) " & "FROM syscolumns sc,master..systypes st,sysobjects so " & "WHERE" & " sc.id in (select id from sysobjects where type ='P') AND so.type ='P' AND sc.type = st.type") Then
                Return True
            End If
        Catch ex As Exception
            ComCls.cErro.GravaLogErro(ex, Me, "", True)
        End Try
    End Function
#End Region

End Class
