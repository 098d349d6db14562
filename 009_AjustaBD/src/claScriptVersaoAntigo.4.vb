' Rebuilds database objects from the source connection held in ogConexao. tableMake turns
' INFORMATION_SCHEMA column rows into a CREATE TABLE statement. triggers and ajustaStoreds list
' object names into GridControl5, then drop each object and run the definition text that
' textoObjeto reads through sp_helptext. limpaCompactaOriginal empties most base tables, drops one
' table and compacts the database twice. The list queries must run before their loops, because the
' loops read the rows back through GridView9 and gdvOriginal_C; errors are logged and give a False
' result, except in textoObjeto, which rethrows.
Imports System.IO

Partial Public Class claScriptVersaoAntigo

    Inherits System.Windows.Forms.Form


#Region " Windows Form Designer generated code "


#End Region

    ''' <summary>
    ''' Builds and runs a CREATE TABLE for the table named in row row of gdvOriginal, one column
    ''' definition per INFORMATION_SCHEMA row; returns False if loading the columns or running the
    ''' statement fails, or after logging any exception.
    ''' </summary>
    Private Function tableMake(ByVal row As Integer) As Boolean
        Dim Cad_Statement, identityColumn As String
        Dim Cad_Table, Cad_Field, PrimaryKey As String
        Dim tipoChave As Boolean
        Dim TemDefault, TemIdentity As Boolean
        Try
            Cad_Statement = String.Empty
            PrimaryKey = String.Empty
            Cad_Field = String.Empty

            'Trabalha a matriz Principal do destino
            If Not loadGrid(gdcOriginal_C, ogConexao, "SELECT * FROM INFORMATION_SCHEMA.Columns WHERE TABLE_NAME = '" & Replace(gdvOriginal.GetRowCellDisplayText(row, "TABLE_NAME"), "'", "''") & "'") Then
                Return False
            Else
                'Monta a tabela
                Cad_Table = "CREATE TABLE [dbo].[" + gdvOriginal.GetRowCellDisplayText(row, "TABLE_NAME") & "] ( "
            End If

            '-- PEGA A FIELD DE CHAVE PRIMARIA
            fieldPrimaryKeyAll(gdvOriginal.GetRowCellDisplayText(row, "TABLE_NAME"), PrimaryKey, Cad_Field, tipoChave)

            Dim x As Integer
            ' Every column definition ends with a comma, so the statement always has one trailing
            ' character to trim before the closing parenthesis.
            For x = 0 To gdvOriginal_C.RowCount - 1
                TemDefault = False
                TemIdentity = False
                '-- NOME FIELD E TIPO
                Cad_Statement = Cad_Statement & "[" & gdvOriginal_C.GetRowCellDisplayText(x, "COLUMN_NAME") & "] "
                Cad_Statement = Cad_Statement & "[" & gdvOriginal_C.GetRowCellDisplayText(x, "DATA_TYPE") & "] "


                ' Character types get a length, for example "[Nome] [varchar] (50)" for
                ' CHARACTER_MAXIMUM_LENGTH 50. The display text is inserted as it stands.
                If UCase(gdvOriginal_C.GetRowCellDisplayText(x, "DATA_TYPE")) = "NUMERIC" Or UCase(gdvOriginal_C.GetRowCellDisplayText(x, "DATA_TYPE")) = "DECIMAL" Then
                    ' Precision and scale are appended from their own columns, for example
                    ' "[Valor] [decimal] (18, 2)".
                    Cad_Statement = Cad_Statement + "(" + gdvOriginal_C.GetRowCellDisplayText(x, "NUMERIC_PRECISION") + ", " + gdvOriginal_C.GetRowCellDisplayText(x, "NUMERIC_SCALE") + ")"
                End If
                Select Case UCase(gdvOriginal_C.GetRowCellDisplayText(x, "DATA_TYPE"))
                    Case "NVARCHAR", "CHAR", "VARCHAR", "NCHAR"
                        '-- TAMANHO
                        Cad_Statement = Cad_Statement + "(" + IIf(gdvOriginal_C.GetRowCellDisplayText(x, "CHARACTER_MAXIMUM_LENGTH") = "-1", "max", gdvOriginal_C.GetRowCellDisplayText(x, "CHARACTER_MAXIMUM_LENGTH")) + ")"

                    Case "BIGINT", "INT", "NUMERIC"
                        ' Looked up again for each integer-type column; only the column whose name
                        ' matches, compared case-insensitively, gets IDENTITY (1, 1), for example
                        ' "[Id] [int]  IDENTITY (1, 1)  Not NULL,".
                        identityColumn = fieldIdentity(gdvOriginal.GetRowCellDisplayText(row, "TABLE_NAME"))
                        If UCase(identityColumn) <> "" And UCase(gdvOriginal_C.GetRowCellDisplayText(x, "COLUMN_NAME")) = UCase(identityColumn) Then
                            Cad_Statement = Cad_Statement + " IDENTITY (1, 1) "
                            TemIdentity = True
                        End If
                End Select

                ' The stored default text already carries its own parentheses, so it is appended
                ' as it stands, and TemDefault stops a second DEFAULT from being added below.
                If gdvOriginal_C.GetRowCellDisplayText(x, "COLUMN_DEFAULT") <> "" Then
                    Cad_Statement = Cad_Statement & " DEFAULT " & gdvOriginal_C.GetRowCellDisplayText(x, "COLUMN_DEFAULT")
                    TemDefault = True
                End If

                Select Case UCase(gdvOriginal_C.GetRowCellDisplayText(x, "IS_NULLABLE"))
                    Case "NO"
                        ' A NOT NULL column with no default and no identity is given one by type:
                        ' empty string for text types, 0 for numeric ones, getdate() for dates and
                        ' empty string for anything else.
                        If Not TemDefault And Not TemIdentity Then
                            Select Case UCase(gdvOriginal_C.GetRowCellDisplayText(x, "DATA_TYPE"))
                                Case "NVARCHAR", "CHAR", "VARCHAR", "TEXT"
                                    Cad_Statement = Cad_Statement & " DEFAULT ('')"
                                Case "BIGINT", "INT", "NUMERIC", "BIT", "MONEY", "FLOAT"
                                    Cad_Statement = Cad_Statement & " DEFAULT (0)"
                                Case "DATE", "SMALLDATETIME", "DATETIME"
                                    Cad_Statement = Cad_Statement & " DEFAULT (getdate())"
                                Case Else
                                    Cad_Statement = Cad_Statement & " DEFAULT ('')"
                            End Select
                        End If
                        Cad_Statement = Cad_Statement & " Not NULL,"
                    Case Else
                        ' A nullable column is still made NOT NULL, with the same typed default,
                        ' when it is the primary key or the identity column; a nullable varchar
                        ' key becomes "[Cod] [varchar] (10) DEFAULT ('') Not NULL,".
                        If PrimaryKey <> "" And UCase(PrimaryKey) = UCase(gdvOriginal_C.GetRowCellDisplayText(x, "COLUMN_NAME")) Or (UCase(identityColumn) <> "" And UCase(gdvOriginal_C.GetRowCellDisplayText(x, "COLUMN_NAME")) = UCase(identityColumn)) Then
                            If Not TemDefault And Not TemIdentity Then
                                Select Case UCase(gdvOriginal_C.GetRowCellDisplayText(x, "DATA_TYPE"))
                                    Case "NVARCHAR", "CHAR", "VARCHAR", "TEXT"
                                        Cad_Statement = Cad_Statement & " DEFAULT ('')"
                                    Case "BIGINT", "INT", "NUMERIC", "BIT", "MONEY", "FLOAT"
                                        Cad_Statement = Cad_Statement & " DEFAULT (0)"
                                    Case "DATE", "SMALLDATETIME", "DATETIME"
                                        Cad_Statement = Cad_Statement & " DEFAULT (getdate())"
                                    Case Else
                                        Cad_Statement = Cad_Statement & " DEFAULT ('')"
                                End Select
                            End If
                            Cad_Statement = Cad_Statement & " Not NULL,"
                        Else
                            Cad_Statement = Cad_Statement & " NULL,"
                        End If
                End Select
            Next

            '-- MONTA PK TABELA
            Dim RetTipo As String = IIf(tipoChave, "CLUSTERED", "NONCLUSTERED")

            '-- ADICIONAR PRIMARY KEY
            If PrimaryKey <> "" Then
                ' The constraint follows the last column's comma; because it ends in "ON [PRIMARY]
                ' ", the trim below removes that trailing space instead of a comma.
                Cad_Statement = Cad_Statement & "CONSTRAINT [" & Cad_Field & "] PRIMARY KEY " & RetTipo & " (" & PrimaryKey
                Cad_Statement = Cad_Statement & ")  ON [PRIMARY] "
            End If

            ' Drops the last character of the accumulated text; with no column rows and no key the
            ' length would be -1, Mid rejects it, and the exception is logged.
            Cad_Table = Cad_Table + Mid(Cad_Statement, 1, Cad_Statement.Length - 1)
            Cad_Table = Cad_Table + ")  "

            '-- CRIAR TABELA
            If Not executeQuery(Cad_Table, False) Then
                Return False
            End If

            Return True

        Catch ex As Exception
            ComCls.cErro.GravaLogErro(ex, Me, "", True)
        End Try
    End Function

    ''' <summary>
    ''' Returns the definition text of the named object by joining the first column of every row
    ''' that sp_helptext returns, with a fixed bracketed database name replaced by "[" &amp;
    ''' bancoConfig &amp; "]".
    ''' </summary>
    Private Function textoObjeto(ByVal nome As String) As String
        Dim conn As New SqlClient.SqlConnection(ogConexao)
        Dim dr As SqlClient.SqlDataReader = Nothing, cmd As SqlClient.SqlCommand
        Dim strCmd As String = "sp_helptext N'" & Replace(nome, "'", "''") & "'", tempo As DateTime
        Dim resTxt As String

        cmd = New SqlClient.SqlCommand(strCmd, conn)
        ' A timeout of 0 means the command never times out.
        cmd.CommandTimeout = 0
        resTxt = String.Empty

        Try
            logbd("sp_helptext " & nome, False)
            conn.Open()

            GravaLog(strCmd, True, False)

            tempo = Now
            cmd.ExecuteNonQuery()

            ' The rows from this reader are the ones concatenated; each row holds one piece of the
            ' object's text in column 0.
            dr = cmd.ExecuteReader()
            GravaLog("Tempo:" & DateTime.Now.Subtract(tempo).ToString & ";OK", False, True)

            While dr.Read
                resTxt += dr(0)
            End While

            resTxt = Replace(resTxt, "[MISTERCHEFNET]", "[" & bancoConfig & "]")

            Return resTxt
        Catch ex As Exception
            ComCls.cErro.GravaLogErro(ex, Me, "", False)
            GravaLog("Tempo:" & DateTime.Now.Subtract(tempo).ToString & ";ERRO", False, True)
            ' Rethrown after logging, so a failure here also surfaces in the caller that passes
            ' the text to executeQuery.
            Throw ex
        Finally
            If dr IsNot Nothing Then dr.Close()
            cmd.Dispose()
            conn.Dispose()
            conn.Close()
        End Try
    End Function

    ''' <summary>
    ''' Loads the names of all trigger objects (xtype 'TR') into GridControl5; returns True only
    ''' when loadGrid succeeds, and an exception is shown in a message box and gives False.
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
    ''' Recreates every listed trigger by dropping it and then running the text from textoObjeto;
    ''' returns True once the loop ends, or False when the list cannot be loaded or an error is
    ''' logged.
    ''' </summary>
    Private Function triggers() As Boolean
        Dim x, Cont As Integer
        Try
            x = 0
            Cont = 0

            gbxStatus.Text = "Checando Triggers ..."
            Application.DoEvents()

            If listaTriggers() Then
                For x = 0 To GridView9.RowCount - 1
                    ' The OBJECTPROPERTY IsTrigger test limits the drop to a trigger of that name,
                    ' so another object type with the same name is left alone.
                    executeQuery("if exists (select * from dbo.sysobjects where id = object_id(N'[dbo].[" & GridView9.GetRowCellDisplayText(x, "name") & "]') and OBJECTPROPERTY(id, N'IsTrigger') = 1) drop trigger [dbo].[" & GridView9.GetRowCellDisplayText(x, "name") & "]", False)

                    executeQuery(textoObjeto(GridView9.GetRowCellDisplayText(x, "name")), False)

                    Cont = Cont + 1
                Next
                Return True
            End If

        Catch ex As Exception
            ComCls.cErro.GravaLogErro(ex, Me, "", True)
        End Try
    End Function

    ''' <summary>
    ''' Loads procedure names into GridControl5; sysobjects is not joined to syscolumns by id, so
    ''' DISTINCT yields every type 'P' name whenever any procedure has a syscolumns row whose type
    ''' matches master..systypes.
    ''' </summary>
    Private Function loadStored() As Boolean
        Try
            If loadGrid(GridControl5, ogConexao, "SELECT DISTINCT(so.name) " & _
            "FROM syscolumns sc,master..systypes st,sysobjects so " & _
            "WHERE sc.id in (select id from sysobjects where type ='P') AND so.type ='P' " & _
            "AND sc.type = st.type") Then

                Return True
            End If
        Catch ex As Exception
            ComCls.cErro.GravaLogErro(ex, Me, "", True)
        End Try
    End Function
    ''' <summary>
    ''' Drops and recreates each listed stored procedure from its own sp_helptext text, with
    ''' progress shown in pbStatus and gbxStatus, then removes a fixed marker file.
    ''' </summary>
    Private Function ajustaStoreds() As Boolean
        Dim x, Cont As Integer
        Try
            x = 0
            Cont = 0

            If Not loadStored() Then Return False

            For x = 0 To GridView9.RowCount - 1
                ' Progress is x over the last index, e.g. row 2 of 5 gives 2 / 4 * 100 = 50; a
                ' single row is shown as 100, since the last index would be 0.
                pbStatus.Value = IIf(GridView9.RowCount > 1, (x / (GridView9.RowCount - 1)) * 100, 100)
                gbxStatus.Text = "Checando stored procedures [" & GridView9.GetRowCellDisplayText(x, "name") _
                & "] [" & x + 1 & " de " & GridView9.RowCount & "] ..."
                frmEvent()

                ' Names are uppercased first, so names starting with DT_, SYS or ** are skipped in
                ' any case.
                If (Mid(UCase(GridView9.GetRowCellDisplayText(x, "name")), 1, 3) = "DT_" _
                Or Mid(UCase(GridView9.GetRowCellDisplayText(x, "name")), 1, 3) = "SYS" _
                Or Mid(UCase(GridView9.GetRowCellDisplayText(x, "name")), 1, 2) = "**") Then
                Else
                    executeQuery("if exists (select * from dbo.sysobjects where id = object_id(N'[dbo].[" & GridView9.GetRowCellDisplayText(x, "name") & "]') and OBJECTPROPERTY(id, N'IsProcedure') = 1) drop procedure [dbo].[" & GridView9.GetRowCellDisplayText(x, "name") & "]", False)
                    executeQuery(textoObjeto(GridView9.GetRowCellDisplayText(x, "name")), False)
                    Cont = Cont + 1
                End If
            Next

            ' The marker file is deleted only after every procedure has been processed; an
            ' exception earlier in the loop leaves it in place.
            If File.Exists("C:\Ms\MisterChefNet\novainstalacao.txt") Then
                Kill("C:\Ms\MisterChefNet\novainstalacao.txt")
            End If

            Return True
        Catch ex As Exception
            ComCls.cErro.GravaLogErro(ex, Me, "", True)
        End Try
    End Function

    ''' <summary>
    ''' Deletes all rows from each base table whose name contains none of the listed substrings,
    ''' drops Hardlocks, then compacts the database in two baseCompact passes; returns False on
    ''' failure.
    ''' </summary>
    Private Function limpaCompactaOriginal() As Boolean
        Dim TIni As DateTime
        Dim sql As String
        Dim i As Integer
        Dim sq As String
        Dim cn As SqlClient.SqlConnection
        Dim cm As SqlClient.SqlCommand

        Try
            pbStatus.Value = 0
            frmEvent()
            '---------DELETANDO TABELAS --------------'
            If Not loadGrid(gdcOriginal, ogConexao, "SELECT * FROM INFORMATION_SCHEMA.TABLES WHERE TABLE_TYPE = 'BASE TABLE' ORDER BY TABLE_TYPE") Then
                Return False
            Else
                For i = 0 To gdvOriginal.RowCount - 1
                    pbStatus.Value = IIf(gdvOriginal.RowCount > 1, (i / (gdvOriginal.RowCount - 1)) * 100, 100)
                    frmEvent()
                    ' InStr matches substrings anywhere in the name, so "CST" alone already keeps
                    ' every table whose name contains CST, including the CST COFINS and CST PIS
                    ' tables.
                    If (InStr(gdvOriginal.GetRowCellDisplayText(i, "TABLE_NAME"), "Config") = 0 _
                    And InStr(gdvOriginal.GetRowCellDisplayText(i, "TABLE_NAME"), "Funcion") = 0 _
                    And InStr(gdvOriginal.GetRowCellDisplayText(i, "TABLE_NAME"), "TEFADM") = 0 _
                    And InStr(gdvOriginal.GetRowCellDisplayText(i, "TABLE_NAME"), "Meses") = 0 _
                    And InStr(gdvOriginal.GetRowCellDisplayText(i, "TABLE_NAME"), "Plano de Contas") = 0 _
                    And InStr(gdvOriginal.GetRowCellDisplayText(i, "TABLE_NAME"), "CFOP") = 0 _
                    And InStr(gdvOriginal.GetRowCellDisplayText(i, "TABLE_NAME"), "CST") = 0 _
                    And InStr(gdvOriginal.GetRowCellDisplayText(i, "TABLE_NAME"), "Tef Funções ADM") = 0 _
                    And InStr(gdvOriginal.GetRowCellDisplayText(i, "TABLE_NAME"), "ImpressorasCodigos") = 0 _
                    And InStr(gdvOriginal.GetRowCellDisplayText(i, "TABLE_NAME"), "Tabelas Copiar Local") = 0 _
                    And InStr(gdvOriginal.GetRowCellDisplayText(i, "TABLE_NAME"), "Motivo Almoxarifado") = 0 _
                    And InStr(gdvOriginal.GetRowCellDisplayText(i, "TABLE_NAME"), "IBGE") = 0 _
                    And InStr(gdvOriginal.GetRowCellDisplayText(i, "TABLE_NAME"), "Mega_b") = 0 _
                    And InStr(gdvOriginal.GetRowCellDisplayText(i, "TABLE_NAME"), "TSNCLJA0") = 0 _
                    And InStr(gdvOriginal.GetRowCellDisplayText(i, "TABLE_NAME"), "NFe") = 0 _
                    And InStr(gdvOriginal.GetRowCellDisplayText(i, "TABLE_NAME"), "CST COFINS") = 0 _
                    And InStr(gdvOriginal.GetRowCellDisplayText(i, "TABLE_NAME"), "CST PIS") = 0 _
                    And InStr(gdvOriginal.GetRowCellDisplayText(i, "TABLE_NAME"), "Vigencia_Campos_SPED") = 0) Then

                        gbxStatus.Text = "Deletando tabela [" & gdvOriginal.GetRowCellDisplayText(i, "TABLE_NAME") & "]"
                        frmEvent()

                        ' Each DELETE uses its own connection, closed in the Finally block even
                        ' when the delete fails.
                        cn = New SqlClient.SqlConnection(ogConexao)
                        Try
                        cn.Open()
                        ' A closing bracket in the table name is doubled so the name stays inside
                        ' one bracketed identifier.
                        sql = "DELETE FROM [" + Replace(gdvOriginal.GetRowCellDisplayText(i, "TABLE_NAME"), "]", "]]") + "]"
                        GravaLog(sql, True, False)
                        TIni = Now
                        cm = New SqlClient.SqlCommand(sql, cn)
                        cm.CommandTimeout = 0
                        cm.ExecuteNonQuery()

                        GravaLog("Tempo:" & DateTime.Now.Subtract(TIni).ToString & ";OK", False, True)

                        Finally
                            cn.Close()
                            ' cm is tested because cn.Open can throw before any command has been
                            ' created.
                            If cm IsNot Nothing Then cm.Dispose()
                        End Try

                    End If
                Next

                sq = "IF EXISTS (select * from dbo.sysobjects where type = 'U' and name = 'Hardlocks') DROP TABLE [dbo].[Hardlocks]"
                executeQuery(sq, False)
                ' The same conditional DROP is run once with each value of the second argument to
                ' executeQuery.
                executeQuery(sq, True)

                pbStatus.Value = 0
                gbxStatus.Text = "Compactando base original..."
                frmEvent()
                ' The progress bar reads 0, then 50 after the first pass and 100 after the second.
                baseCompact(ogConexao, 1, 20)
                pbStatus.Value = 50
                frmEvent()
                baseCompact(ogConexao, 2, 20)
                pbStatus.Value = 100
                frmEvent()
                Return True

            End If
        Catch ex As Exception
            ' TIni holds the start of the last DELETE; when the failure happens before any delete,
            ' the elapsed time is measured from its default value.
            GravaLog("Tempo:" & DateTime.Now.Subtract(TIni).ToString & ";ERRO", False, True)
            ComCls.cErro.GravaLogErro(ex, Me, "", True)
        End Try
    End Function

End Class
