' Copies four SQL Server tables (Adicionais, Grupo Subgrupo, Modo Preparo and Unidades) into an
' Access file through OleDb, one store at a time, and shows progress on the form. Each Copy
' function takes the same path: it sets lblAguarde, tries CopyTableLinkedServer when the INI
' LinkedServer key is "1", and otherwise streams the source rows through a SqlDataReader. Each
' field becomes literal text chosen by its runtime type, and each row is sent as its own INSERT. A
' separate DataSet read of the same query supplies only the row total for PbControl3. Each
' function returns True when its path finishes and False after showing the exception message.
Imports ClassesMisterChefNet
Imports ClassesMisterChefNet.Configuracoes
Imports Util.Conversoes.Converters

Partial Public Class FRM_Exporta_Cadastro_Produtos
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Copies the Adicionais rows for store arqLoja into the Access file that arqName points to.
    ''' arqName is spliced in as a raw connection-string fragment between the Provider and Persist
    ''' Security Info parts.
    ''' </summary>
    Private Function CopyEspecial(ByVal arqName As String, ByVal arqLoja As String) As Boolean
        Dim ok As Boolean = False
        Dim cnx As SqlClient.SqlConnection = Nothing
        Dim dr As SqlClient.SqlDataReader = Nothing
        Dim cnxAccess As OleDb.OleDbConnection = Nothing
        Try
            lblAguarde.Text = "Copiando Adicionais Loja " & arqLoja
            FrmEvento()
            ' The INI default is "1", so when the key is absent the linked-server copy is tried
            ' first. If CopyTableLinkedServer returns False, the code falls through to the
            ' row-by-row copy below instead of failing.
            If ComCLS.CampoRetornoINI("Cadastros", "LinkedServer", "1", "C:\ms\misterchefnet\misterchefnet.ini") = "1" Then
                If Me.CopyTableLinkedServer(arqName, arqLoja, "Adicionais") Then
                    ok = True
                    Return ok
                End If
            End If
            ' The same vsql text feeds both the reader and the DataSet count. vsql is later
            ' overwritten with each INSERT, so the count must be taken before the loop.
            Dim vsql As String = PreparaSelect("Adicionais", arqLoja)
            cnx = New SqlClient.SqlConnection(Config.ConexaoDadosLocal)
            cnx.Open()
            ' Ordering by [Contador] fixes the order in which rows reach Access. The DataSet count
            ' query has no ORDER BY because only its row total is used.
            Dim cmd As New SqlClient.SqlCommand(vsql & " ORDER BY [Contador]", cnx)
            dr = cmd.ExecuteReader
            cnxAccess = New OleDb.OleDbConnection("Provider=" & Config.ProviderMDB & ";" & arqName & _
                                                        ";Persist Security Info=False")
            Dim ds As New DataSet
            ' The DataSet is used only for maxi, the progress denominator. If it returns zero rows
            ' while the reader has rows, cont / maxi has no finite value, and the Try around the
            ' progress update absorbs that.
            ds = ComCLS.RetornaDataSet(Config.ConexaoDadosLocal, vsql, False, True)
            Dim cont As Integer = 0
            Dim maxi As Integer = ds.Tables(0).Rows.Count
            ' Values are appended in the reader's field order, so this column list, read here from
            ' the Access side (Config.ConexaoMDB), must list the same columns in the same order
            ' that PreparaSelect selects.
            Dim cps As String = ComCLS.PreparaCamposInsert(Config.ConexaoMDB, "Adicionais", False, False)
            Dim x As Integer
            Dim Nulo As String
            ' For each source row, Nulo accumulates one literal per field followed by ", ".
            While dr.Read
                For x = 0 To dr.FieldCount - 1
                    ' The branch is chosen by the runtime value, not by the column's declared
                    ' type. A NULL in a text column therefore arrives as DBNull and becomes NULL,
                    ' not a quoted string.
                    Select Case Type.GetTypeCode(dr(x).GetType)
                        Case TypeCode.Boolean
                            Nulo = Nulo & crtBooleano(dr(x)) & ", "
                        Case TypeCode.String, TypeCode.Char
                            Nulo = Nulo & crtTexto(dr(x)) & ", "
                        Case TypeCode.DateTime
                            Nulo = Nulo & crtOptionalData(dr(x)) & ", "
                        Case TypeCode.Byte, TypeCode.Int16, TypeCode.Int32, TypeCode.Int64, TypeCode.Single, TypeCode.Double, TypeCode.Decimal
                            Nulo = Nulo & crtNumero(dr(x)) & ", "
                        Case TypeCode.DBNull
                            Nulo = Nulo & "NULL, "
                        Case Else
                            ' A Guid has TypeCode.Object, so it can only be recognised here by its
                            ' type name and is passed to crtTexto as its ToString text.
                            If dr(x).GetType.Name = "Guid" Then
                                Nulo = Nulo & crtTexto(dr(x).ToString) & ", "
                            Else
                                ' Any other type shows its TypeCode
                                ' number and is written as NULL, so the row is still inserted.
                                MsgBox("Campo Else: " & Type.GetTypeCode(dr(x).GetType))
                                Nulo = Nulo & "NULL, "
                            End If
                    End Select
                Next
                cont = cont + 1
                ' Mid trims the last two characters, the trailing ", ". For example, the fields 5
                ' and True build "5, <bool>, ", which becomes "5, <bool>". A row with no fields
                ' would make the length negative and fall to the Catch.
                vsql = "INSERT INTO [Adicionais] (" & cps & ") VALUES (" & Mid(Nulo, 1, Nulo.Length - 2) & ")" ' saida
                Dim cmdX As New OleDb.OleDbCommand(vsql, cnxAccess)
                If cmdX.Connection.State = ConnectionState.Closed Then
                    cmdX.Connection.Open()
                End If
                Dim drX As OleDb.OleDbDataReader
                ' ExecuteReader runs the INSERT, and the reader is closed straight away because an
                ' INSERT returns no rows to read.
                drX = cmdX.ExecuteReader(CommandBehavior.KeyInfo)
                drX.Close()
                drX = Nothing
                ' Nulo takes the value of Nullo before the next row starts accumulating.
                Nulo = Nullo
                cmdX.Dispose()
                ' The Access connection is opened before each INSERT and closed after it, so it is
                ' closed again when the loop ends. Each INSERT commits on its own, and rows
                ' already written stay in the file if a later row fails.
                If cnxAccess.State = ConnectionState.Open Then
                    cnxAccess.Close()
                End If
                Try
                    ' Example: after the 3rd of 12 rows, 3 / 12 * 100 gives 25. VB's / is floating
                    ' division, and the result is converted when it is assigned to Position. Any
                    ' conversion or range error is swallowed so the copy continues.
                    PbControl3.Position = cont / maxi * 100
                Catch ex As Exception
                End Try
                ' FrmEvento runs after each row, and its exceptions are swallowed so a UI step
                ' cannot abort the copy.
                Try
                    FrmEvento()
                Catch ex As Exception
                End Try
            End While
            Try
                ds.Dispose()
            Catch ex As Exception
            Finally
            End Try
            ' The reader is closed before its connection. cnxAccess needs no close here because
            ' the loop already closed it.
            If dr.IsClosed = False Then
                dr.Close()
            End If
            If cnx.State = ConnectionState.Open Then
                cnx.Close()
            End If
            ' ok becomes True only after every row is inserted. The Catch leaves it False.
            ok = True
        Catch ex As Exception
            ' The nulls are checked because the failure may come before the reader or either
            ' connection was created.
            If dr IsNot Nothing AndAlso Not dr.IsClosed Then dr.Close()
            If cnx IsNot Nothing Then cnx.Close()
            If cnxAccess IsNot Nothing Then cnxAccess.Close()
            MsgBox(ex.Message)
        End Try
        Return ok
    End Function

    ''' <summary>
    ''' Copies the Grupo Subgrupo rows for store arqLoja into the Access file. The steps match
    ''' CopyEspecial except for the ordering key and where the column list comes from.
    ''' </summary>
    Private Function CopySubgrupo(ByVal arqName As String, ByVal arqLoja As String) As Boolean
        Dim ok As Boolean = False
        Dim cnx As SqlClient.SqlConnection = Nothing
        Dim dr As SqlClient.SqlDataReader = Nothing
        Dim cnxAccess As OleDb.OleDbConnection = Nothing
        Try
            lblAguarde.Text = "Copiando Grupos e Subgrupos Loja " & arqLoja
            FrmEvento()
            ' As in CopyEspecial, a False result from the linked-server copy falls back to the
            ' row-by-row loop.
            If ComCLS.CampoRetornoINI("Cadastros", "LinkedServer", "1", "C:\ms\misterchefnet\misterchefnet.ini") = "1" Then
                If Me.CopyTableLinkedServer(arqName, arqLoja, "Grupo Subgrupo") Then
                    ok = True
                    Return ok
                End If
            End If
            Dim vsql As String = PreparaSelect("Grupo Subgrupo", arqLoja)
            cnx = New SqlClient.SqlConnection(Config.ConexaoDadosLocal)
            cnx.Open()
            ' Rows are read in [Código] order. The DataSet count query is the unordered vsql.
            Dim cmd As New SqlClient.SqlCommand(vsql & " ORDER BY [Código]", cnx)
            dr = cmd.ExecuteReader
            cnxAccess = New OleDb.OleDbConnection("Provider=" & Config.ProviderMDB & ";" & arqName & _
                                                        ";Persist Security Info=False")
            Dim ds As New DataSet
            ds = ComCLS.RetornaDataSet(Config.ConexaoDadosLocal, vsql, False, True)
            Dim cont As Integer = 0
            Dim maxi As Integer = ds.Tables(0).Rows.Count
            ' The column list is read from the SQL Server side (ConexaoDadosLocal), not from the
            ' Access file. Its order must still match the reader's field order for each value to
            ' land in its column.
            Dim cps As String = ComCLS.PreparaCamposInsert(Config.ConexaoDadosLocal, "Grupo Subgrupo", False, False)
            Dim x As Integer
            Dim Nulo As String
            While dr.Read
                For x = 0 To dr.FieldCount - 1
                    Select Case Type.GetTypeCode(dr(x).GetType)
                        Case TypeCode.Boolean
                            Nulo = Nulo & crtBooleano(dr(x)) & ", "
                        Case TypeCode.String, TypeCode.Char
                            Nulo = Nulo & crtTexto(dr(x)) & ", "
                        Case TypeCode.DateTime
                            Nulo = Nulo & crtOptionalData(dr(x)) & ", "
                        Case TypeCode.Byte, TypeCode.Int16, TypeCode.Int32, TypeCode.Int64, TypeCode.Single, TypeCode.Double, TypeCode.Decimal
                            Nulo = Nulo & crtNumero(dr(x)) & ", "
                        Case TypeCode.DBNull
                            Nulo = Nulo & "NULL, "
                        Case Else
                            If dr(x).GetType.Name = "Guid" Then
                                Nulo = Nulo & crtTexto(dr(x).ToString) & ", "
                            Else
                                MsgBox("Campo Else: " & Type.GetTypeCode(dr(x).GetType))
                                Nulo = Nulo & "NULL, "
                            End If
                    End Select
                Next
                cont = cont + 1
                ' Mid drops the final ", " from Nulo before it is placed in the VALUES list.
                vsql = "INSERT INTO [Grupo Subgrupo] (" & cps & ") VALUES (" & Mid(Nulo, 1, Nulo.Length - 2) & ")" ' saida
                Dim cmdX As New OleDb.OleDbCommand(vsql, cnxAccess)
                If cmdX.Connection.State = ConnectionState.Closed Then
                    cmdX.Connection.Open()
                End If
                Dim drX As OleDb.OleDbDataReader
                drX = cmdX.ExecuteReader(CommandBehavior.KeyInfo)
                drX.Close()
                drX = Nothing
                ' Nulo takes the value of Nullo so the next row builds its own value list.
                Nulo = Nullo
                cmdX.Dispose()
                If cnxAccess.State = ConnectionState.Open Then
                    cnxAccess.Close()
                End If
                Try
                    ' The progress percentage is cont of maxi rows. The swallowed Try keeps a zero
                    ' or mismatched count from stopping the copy.
                    PbControl3.Position = cont / maxi * 100
                Catch ex As Exception
                End Try
                Try
                    FrmEvento()
                Catch ex As Exception
                End Try
            End While
            Try
                ds.Dispose()
            Catch ex As Exception
            Finally
            End Try
            If dr.IsClosed = False Then
                dr.Close()
            End If
            If cnx.State = ConnectionState.Open Then
                cnx.Close()
            End If
            ' ok is set only after the loop and the closes finish without an exception.
            ok = True
        Catch ex As Exception
            If dr IsNot Nothing AndAlso Not dr.IsClosed Then dr.Close()
            If cnx IsNot Nothing Then cnx.Close()
            If cnxAccess IsNot Nothing Then cnxAccess.Close()
            MsgBox(ex.Message)
        End Try
        Return ok
    End Function

    ''' <summary>
    ''' Copies the Modo Preparo rows for store arqLoja into the Access file. Unlike the two copies
    ''' above, it reads the rows with no ORDER BY and takes its column list from con.GetCampos.
    ''' </summary>
    Private Function CopyModoPreparo(ByVal arqName As String, ByVal arqLoja As String) As Boolean
        Dim ok As Boolean = False
        Dim cnx As SqlClient.SqlConnection = Nothing
        Dim dr As SqlClient.SqlDataReader = Nothing
        Dim cnxAccess As OleDb.OleDbConnection = Nothing
        Try
            lblAguarde.Text = "Copiando Modo Preparo Loja " & arqLoja
            FrmEvento()
            ' The linked-server attempt uses the same INI key. Only a True result skips the
            ' row-by-row copy.
            If ComCLS.CampoRetornoINI("Cadastros", "LinkedServer", "1", "C:\ms\misterchefnet\misterchefnet.ini") = "1" Then
                If Me.CopyTableLinkedServer(arqName, arqLoja, "Modo Preparo") Then
                    ok = True
                    Return ok
                End If
            End If
            Dim vsql As String = PreparaSelect("Modo Preparo", arqLoja)
            cnx = New SqlClient.SqlConnection(Config.ConexaoDadosLocal)
            cnx.Open()
            ' No ORDER BY is added here, so the rows reach Access in whatever order SQL Server
            ' returns them.
            Dim cmd As New SqlClient.SqlCommand(vsql, cnx)
            dr = cmd.ExecuteReader
            cnxAccess = New OleDb.OleDbConnection("Provider=" & Config.ProviderMDB & ";" & arqName & _
                                                        ";Persist Security Info=False")
            Dim ds As New DataSet
            ds = ComCLS.RetornaDataSet(Config.ConexaoDadosLocal, vsql, False, True)
            Dim cont As Integer = 0
            Dim maxi As Integer = ds.Tables(0).Rows.Count
            ' con.GetCampos supplies the INSERT column names. The reader's fields come from
            ' PreparaSelect, and the two lists must line up position for position.
            Dim cps As String = con.GetCampos("Modo Preparo", String.Empty)
            Dim x As Integer
            Dim Nulo As String
            While dr.Read
                For x = 0 To dr.FieldCount - 1
                    Select Case Type.GetTypeCode(dr(x).GetType)
                        Case TypeCode.Boolean
                            Nulo = Nulo & crtBooleano(dr(x)) & ", "
                        Case TypeCode.String, TypeCode.Char
                            Nulo = Nulo & crtTexto(dr(x)) & ", "
                        Case TypeCode.DateTime
                            Nulo = Nulo & crtOptionalData(dr(x)) & ", "
                        Case TypeCode.Byte, TypeCode.Int16, TypeCode.Int32, TypeCode.Int64, TypeCode.Single, TypeCode.Double, TypeCode.Decimal
                            Nulo = Nulo & crtNumero(dr(x)) & ", "
                        Case TypeCode.DBNull
                            Nulo = Nulo & "NULL, "
                        Case Else
                            If dr(x).GetType.Name = "Guid" Then
                                Nulo = Nulo & crtTexto(dr(x).ToString) & ", "
                            Else
                                MsgBox("Campo Else: " & Type.GetTypeCode(dr(x).GetType))
                                Nulo = Nulo & "NULL, "
                            End If
                    End Select
                Next
                cont = cont + 1
                ' One INSERT is built per source row from the accumulated literals, with the
                ' trailing separator removed.
                vsql = "INSERT INTO [Modo Preparo] (" & cps & ") VALUES (" & Mid(Nulo, 1, Nulo.Length - 2) & ")" ' saida
                Dim cmdX As New OleDb.OleDbCommand(vsql, cnxAccess)
                If cmdX.Connection.State = ConnectionState.Closed Then
                    cmdX.Connection.Open()
                End If
                Dim drX As OleDb.OleDbDataReader
                drX = cmdX.ExecuteReader(CommandBehavior.KeyInfo)
                drX.Close()
                drX = Nothing
                ' Nulo takes the value of Nullo before the next row.
                Nulo = Nullo
                cmdX.Dispose()
                If cnxAccess.State = ConnectionState.Open Then
                    cnxAccess.Close()
                End If
                Try
                    PbControl3.Position = cont / maxi * 100
                Catch ex As Exception
                End Try
                Try
                    FrmEvento()
                Catch ex As Exception
                End Try
            End While
            Try
                ds.Dispose()
            Catch ex As Exception
            Finally
            End Try
            If dr.IsClosed = False Then
                dr.Close()
            End If
            If cnx.State = ConnectionState.Open Then
                cnx.Close()
            End If
            ' As in the other copies, True means every reader row was sent as an INSERT.
            ok = True
        Catch ex As Exception
            If dr IsNot Nothing AndAlso Not dr.IsClosed Then dr.Close()
            If cnx IsNot Nothing Then cnx.Close()
            If cnxAccess IsNot Nothing Then cnxAccess.Close()
            MsgBox(ex.Message)
        End Try
        Return ok
    End Function

    ''' <summary>
    ''' Copies the whole Unidades table, with no store filter, into the Access file. arqLoja appears
    ''' only in the label text.
    ''' </summary>
    Private Function CopyUnidade(ByVal arqName As String, ByVal arqLoja As String) As Boolean
        Dim ok As Boolean = False
        Dim cnx As SqlClient.SqlConnection = Nothing
        Dim dr As SqlClient.SqlDataReader = Nothing
        Dim cnxAccess As OleDb.OleDbConnection = Nothing
        Try
            lblAguarde.Text = "Copiando Unidades Loja " & arqLoja
            FrmEvento()
            If ComCLS.CampoRetornoINI("Cadastros", "LinkedServer", "1", "C:\ms\misterchefnet\misterchefnet.ini") = "1" Then
                ' An empty store is passed because Unidades is copied without a store filter.
                If Me.CopyTableLinkedServer(arqName, "", "Unidades") Then
                    ok = True
                    Return ok
                End If
            End If
            ' The same cps string is used for both the SELECT and the INSERT. The reader's field
            ' order therefore matches the INSERT columns by construction.
            Dim cps As String = con.GetCampos("Unidades", String.Empty)
            cnx = New SqlClient.SqlConnection(Config.ConexaoDadosLocal)
            cnx.Open()
            ' The table is named with four parts, server and database taken from Config, and the
            ' query runs on the ConexaoDadosLocal connection.
            Dim cmd As New SqlClient.SqlCommand("SELECT " & cps & " FROM [" & Config.ServidorDados & "].[" & Config.BancoDados & "].dbo.[Unidades] ", cnx)
            dr = cmd.ExecuteReader
            cnxAccess = New OleDb.OleDbConnection("Provider=" & Config.ProviderMDB & ";" & arqName & _
                                                        ";Persist Security Info=False")
            Dim ds As New DataSet
            ' The count query selects * instead of cps, but only its row total is used, so the
            ' column difference does not matter.
            ds = ComCLS.RetornaDataSet(Config.ConexaoDadosLocal, "SELECT * FROM [" & Config.ServidorDados & "].[" & Config.BancoDados & "].dbo.[Unidades] ", False, True)
            Dim cont As Integer = 0
            Dim maxi As Integer = ds.Tables(0).Rows.Count
            Dim x As Integer
            Dim Nulo As String
            While dr.Read
                For x = 0 To dr.FieldCount - 1
                    Select Case Type.GetTypeCode(dr(x).GetType)
                        Case TypeCode.Boolean
                            Nulo = Nulo & crtBooleano(dr(x)) & ", "
                        Case TypeCode.String, TypeCode.Char
                            Nulo = Nulo & crtTexto(dr(x)) & ", "
                        Case TypeCode.DateTime
                            Nulo = Nulo & crtOptionalData(dr(x)) & ", "
                        Case TypeCode.Byte, TypeCode.Int16, TypeCode.Int32, TypeCode.Int64, TypeCode.Single, TypeCode.Double, TypeCode.Decimal
                            Nulo = Nulo & crtNumero(dr(x)) & ", "
                        Case TypeCode.DBNull
                            Nulo = Nulo & "NULL, "
                        Case Else
                            If dr(x).GetType.Name = "Guid" Then
                                Nulo = Nulo & crtTexto(dr(x).ToString) & ", "
                            Else
                                MsgBox("Campo Else: " & Type.GetTypeCode(dr(x).GetType))
                                Nulo = Nulo & "NULL, "
                            End If
                    End Select
                Next
                cont = cont + 1
                ' vsql is declared inside the loop here, because no outer SELECT string needs
                ' reusing.
                Dim vsql As String = "INSERT INTO [Unidades] (" & cps & ") VALUES (" & Mid(Nulo, 1, Nulo.Length - 2) & ")" ' saida
                Dim cmdX As New OleDb.OleDbCommand(vsql, cnxAccess)
                If cmdX.Connection.State = ConnectionState.Closed Then
                    cmdX.Connection.Open()
                End If
                Dim drX As OleDb.OleDbDataReader
                drX = cmdX.ExecuteReader(CommandBehavior.KeyInfo)
                drX.Close()
                drX = Nothing
                ' Nulo takes the value of Nullo before the next row.
                Nulo = Nullo
                cmdX.Dispose()
                If cnxAccess.State = ConnectionState.Open Then
                    cnxAccess.Close()
                End If
                Try
                    PbControl3.Position = cont / maxi * 100
                Catch ex As Exception
                End Try
                Try
                    FrmEvento()
                Catch ex As Exception
                End Try
            End While
            Try
                ds.Dispose()
            Catch ex As Exception
            Finally
            End Try
            If dr.IsClosed = False Then
                dr.Close()
            End If
            If cnx.State = ConnectionState.Open Then
                cnx.Close()
            End If
            ' ok becomes True only after all rows are sent and the SQL reader and connection are
            ' closed.
            ok = True
        Catch ex As Exception
            If dr IsNot Nothing AndAlso Not dr.IsClosed Then dr.Close()
            If cnx IsNot Nothing Then cnx.Close()
            If cnxAccess IsNot Nothing Then cnxAccess.Close()
            MsgBox(ex.Message)
        End Try
        ' A False return means an exception was raised and shown. Rows inserted before it remain
        ' in the Access file.
        Return ok
    End Function

End Class
