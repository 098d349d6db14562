' Copies one store's product-related tables between databases for the export form, in two styles.
' CopyCombos and CopyFidelidade act only when the dravedex.ini switch LinkedServer is "1" and
' CopyTableLinkedServer returns False for a table. They then read that store's rows from the
' server database and write each row to the OLE DB target as a generated INSERT. The WS functions
' read a store's rows through ComCLS.RetornaDataSet, delete that store's rows in
' Config.ConexaoDados, then insert the read rows again. The per-table copies share lblAguarde for
' status text, PbControl3 for progress and FrmEvento, which runs after the label is set and after
' each row.
Imports System.Windows.Forms
Imports ClassesDraveDex.Configuracoes
Imports ClassesDraveDex.BancoDados.Util
Imports System.Data.OleDb
Imports ClassesDraveDex
Imports System.Data.SqlClient
Imports Util.Conversoes

Partial Public Class FRM_Exporta_Cadastro_Produtos
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Copiar Combos"

    ''' <summary>
    ''' Copies the Combo, ComboSubgrupo and ComboEstoque rows of store arqLoja into the OLE DB
    ''' target named by arqName. Any exception escaping a table's work ends the whole loop, so later
    ''' tables in the list are not copied and False is returned.
    ''' </summary>
    Private Function CopyCombos(ByVal arqName As String, ByVal arqLoja As String) As Boolean
        ' Tables are copied in this array order, one full pass per table before the next begins.
        Dim Tabelas(2) As String
        Tabelas(0) = "Combo"
        Tabelas(1) = "ComboSubgrupo"
        Tabelas(2) = "ComboEstoque"
        Dim tb As String
        Dim idx As Integer
        Dim Limite As Integer
        Dim campos As String
        Try
            lblAguarde.Text = "Copiando Combos Loja " & arqLoja
            FrmEvento()

            For Each tb In Tabelas
                ' The INI is read again for every table; when the key is not "1" the table is
                ' skipped with no message.
                If ComCLS.CampoRetornoINI("Cadastros", "LinkedServer", "1", "C:\ms\dravedex\dravedex.ini") = "1" Then
                    ' The row-by-row copy below runs only when the linked-server copy reports
                    ' failure; a True result means the table needs nothing more here.
                    If Not CopyTableLinkedServer(arqName, arqLoja, tb) Then
                        ' The same column list drives both the SELECT and the INSERT, so each
                        ' value built below lands in the column at the same position.
                        campos = con.GetCampos(tb, "")
                        Dim cnE As New SqlConnection(Config.ConexaoDadosLocal)
                        Dim cmdE As SqlCommand
                        Dim r As SqlDataReader = Nothing
                        ' arqName is placed into the connection string as a raw segment between
                        ' the provider and the security setting, so it must already be a valid
                        ' key=value fragment.
                        Dim cn As New OleDbConnection("Provider=" & Config.ProviderMDB & ";" & arqName & ";Persist Security Info=False")

                        Try
                        cnE.Open()

                        ' The source is addressed by server, database and table names from Config,
                        ' and arqLoja is inserted unquoted, so it must be a numeric store code.
                        cmdE = New SqlCommand("SELECT " & campos & " FROM [" & _
                            Config.ServidorDados & "].[" & _
                            Config.BancoDados & "].dbo.[" & _
                            tb & "] WHERE CodigoLoja = " & arqLoja, cnE)

                        r = cmdE.ExecuteReader

                        Dim Sqlins As String
                        Dim SQL As String
                        Dim dsOrigem As New DataSet
                        ' This second read of the same rows only supplies the row count that
                        ' scales the progress bar; its data is not used for the inserts.
                        dsOrigem = ComCLS.RetornaDataSet(Config.ConexaoDadosLocal, "SELECT * FROM [" & _
                            Config.ServidorDados & "].[" & _
                            Config.BancoDados & "].dbo.[" & _
                            tb & "] WHERE CodigoLoja = " & arqLoja, False, True)
                        idx = 0
                        Limite = dsOrigem.Tables(0).Rows.Count
                        Dim i As Integer
                        While r.Read
                            ' Each value is formatted by its runtime type, so a DBNull column
                            ' becomes the literal NULL whatever the column's declared type is.
                            For i = 0 To r.FieldCount - 1
                                Select Case Type.GetTypeCode(r.Item(i).GetType)
                                    Case TypeCode.Boolean
                                        Sqlins = Sqlins & crtBooleano(r.Item(i)) & ", "
                                    Case TypeCode.Char, TypeCode.String
                                        Sqlins = Sqlins & crtTexto(r.Item(i)) & ", "
                                    Case TypeCode.DateTime
                                        Sqlins = Sqlins & crtOptionalData(r.Item(i)) & ", "
                                    Case TypeCode.Byte, TypeCode.Int16, TypeCode.Int32, TypeCode.Int64, TypeCode.Single, TypeCode.Double, TypeCode.Decimal
                                        Sqlins = Sqlins & crtNumero(r.Item(i)) & ", "
                                    Case TypeCode.DBNull
                                        Sqlins = Sqlins & "NULL" & ", "
                                    Case Else
                                        ' A Guid has TypeCode.Object and falls through to here; it
                                        ' is written as quoted text built from its string form.
                                        If r.Item(i).GetType.Name = "Guid" Then
                                            Sqlins = Sqlins & crtTexto(r.Item(i).ToString) & ", "
                                        Else
                                            ' Any other type shows its numeric TypeCode in a
                                            ' message box and is written as NULL, so the row is
                                            ' still inserted.
                                            MsgBox("Campo Else: " & Type.GetTypeCode(r.Item(i).GetType))
                                            Sqlins = Sqlins & "NULL" & ", "
                                        End If
                                End Select
                            Next
                            idx = idx + 1
                            ' Mid drops the trailing ", " left by the last field; for example "1,
                            ' 'A', " becomes "1, 'A'", giving VALUES (1, 'A').
                            SQL = "INSERT INTO [" & tb & "]" & " (" & campos & ")" & " VALUES (" & Mid(Sqlins, 1, Sqlins.Length - 2) & ")"
                            Dim cmd As New OleDbCommand(SQL, cn)
                            ' The target connection is opened for each row and closed again after
                            ' that row's insert, so no connection stays open between rows.
                            If cmd.Connection.State = ConnectionState.Closed Then cmd.Connection.Open()
                            ' The INSERT is run through a reader that is closed at once, since the
                            ' statement returns no rows to read.
                            Dim r1 As OleDbDataReader = cmd.ExecuteReader(CommandBehavior.KeyInfo)
                            r1.Close()
                            r1 = Nothing

                            'limpa a variável
                            Sqlins = Nullo
                            cmd.Dispose()
                            If cn.State = ConnectionState.Open Then cn.Close()

                            Try
                                ' Progress is the share of rows done; row 3 of 12 gives CInt(3 /
                                ' 12 * 100) = 25. Any failure in this assignment is swallowed, so
                                ' it never stops the copy.
                                PbControl3.Position = CInt(idx / Limite * 100)
                            Catch ex As Exception
                            End Try
                            Try
                                FrmEvento()
                            Catch ex As Exception
                            End Try
                        End While

                        Try
                            dsOrigem.Dispose()
                        Catch ex As Exception
                        End Try

                        Finally
                        ' Runs whether the copy succeeds or throws, closing the source reader and
                        ' both connections before the exception reaches the outer handler.
                        If r IsNot Nothing AndAlso Not r.IsClosed Then r.Close()
                        If cnE.State = ConnectionState.Open Then cnE.Close()
                        If cn.State = ConnectionState.Open Then cn.Close()
                        End Try
                    End If
                End If
            Next

            ' True is also returned when the INI switch is off or every table was handled by the
            ' linked-server copy, even though no rows were copied here.
            Return True

        Catch ex As Exception
            ' The first exception is shown and reported as False; rows already inserted into the
            ' target stay there.
            MsgBox(ex.Message)
            Return False

        End Try
    End Function

    ''' <summary>
    ''' Copies the FidelidadeMensagemSaldo and FidelidadeOferta rows of store arqLoja the same way
    ''' CopyCombos does, with the same INI switch, linked-server fallback, per-row INSERT and
    ''' progress updates.
    ''' </summary>
    Private Function CopyFidelidade(ByVal arqName As String, ByVal arqLoja As String) As Boolean
        Dim Tabelas(1) As String
        Tabelas(0) = "FidelidadeMensagemSaldo"
        Tabelas(1) = "FidelidadeOferta"

        Dim tb As String
        Dim idx As Integer
        Dim Limite As Integer
        Dim campos As String
        Try
            lblAguarde.Text = "Copiando Fidelidade Loja " & arqLoja
            FrmEvento()

            For Each tb In Tabelas
                ' When the INI key is not "1" both tables are skipped and the function still
                ' returns True.
                If ComCLS.CampoRetornoINI("Cadastros", "LinkedServer", "1", "C:\ms\dravedex\dravedex.ini") = "1" Then
                    If Not CopyTableLinkedServer(arqName, arqLoja, tb) Then
                        campos = con.GetCampos(tb, "")
                        Dim cnE As New SqlConnection(Config.ConexaoDadosLocal)
                        Dim cmdE As SqlCommand
                        Dim r As SqlDataReader = Nothing
                        Dim cn As New OleDbConnection("Provider=" & Config.ProviderMDB & ";" & arqName & ";Persist Security Info=False")

                        Try
                        cnE.Open()

                        cmdE = New SqlCommand("SELECT " & campos & " FROM [" & _
                            Config.ServidorDados & "].[" & _
                            Config.BancoDados & "].dbo.[" & _
                            tb & "] WHERE CodigoLoja = " & arqLoja, cnE)

                        r = cmdE.ExecuteReader

                        Dim Sqlins As String
                        Dim SQL As String
                        Dim dsOrigem As New DataSet
                        dsOrigem = ComCLS.RetornaDataSet(Config.ConexaoDadosLocal, "SELECT * FROM [" & _
                            Config.ServidorDados & "].[" & _
                            Config.BancoDados & "].dbo.[" & _
                            tb & "] WHERE CodigoLoja = " & arqLoja, False, True)
                        idx = 0
                        ' Limite comes from a separate count query, so rows added or removed
                        ' between the two reads can push the progress value past or short of 100.
                        Limite = dsOrigem.Tables(0).Rows.Count
                        Dim i As Integer
                        While r.Read
                            For i = 0 To r.FieldCount - 1
                                Select Case Type.GetTypeCode(r.Item(i).GetType)
                                    Case TypeCode.Boolean
                                        Sqlins = Sqlins & crtBooleano(r.Item(i)) & ", "
                                    Case TypeCode.Char, TypeCode.String
                                        Sqlins = Sqlins & crtTexto(r.Item(i)) & ", "
                                    Case TypeCode.DateTime
                                        Sqlins = Sqlins & crtOptionalData(r.Item(i)) & ", "
                                    Case TypeCode.Byte, TypeCode.Int16, TypeCode.Int32, TypeCode.Int64, TypeCode.Single, TypeCode.Double, TypeCode.Decimal
                                        Sqlins = Sqlins & crtNumero(r.Item(i)) & ", "
                                    Case TypeCode.DBNull
                                        Sqlins = Sqlins & "NULL" & ", "
                                    Case Else
                                        If r.Item(i).GetType.Name = "Guid" Then
                                            Sqlins = Sqlins & crtTexto(r.Item(i).ToString) & ", "
                                        Else
                                            MsgBox("Campo Else: " & Type.GetTypeCode(r.Item(i).GetType))
                                            Sqlins = Sqlins & "NULL" & ", "
                                        End If
                                End Select
                            Next
                            idx = idx + 1
                            ' The value list loses its final ", " through Mid before it is wrapped
                            ' in VALUES (...).
                            SQL = "INSERT INTO [" & tb & "]" & " (" & campos & ")" & " VALUES (" & Mid(Sqlins, 1, Sqlins.Length - 2) & ")"
                            Dim cmd As New OleDbCommand(SQL, cn)
                            If cmd.Connection.State = ConnectionState.Closed Then cmd.Connection.Open()
                            Dim r1 As OleDbDataReader = cmd.ExecuteReader(CommandBehavior.KeyInfo)
                            r1.Close()
                            r1 = Nothing

                            'limpa a variável
                            Sqlins = Nullo
                            cmd.Dispose()
                            If cn.State = ConnectionState.Open Then cn.Close()

                            Try
                                ' The progress position follows idx over Limite, and any failure
                                ' in this assignment is ignored.
                                PbControl3.Position = CInt(idx / Limite * 100)
                            Catch ex As Exception
                            End Try
                            Try
                                FrmEvento()
                            Catch ex As Exception
                            End Try
                        End While

                        Try
                            dsOrigem.Dispose()
                        Catch ex As Exception
                        End Try

                        Finally
                        If r IsNot Nothing AndAlso Not r.IsClosed Then r.Close()
                        If cnE.State = ConnectionState.Open Then cnE.Close()
                        If cn.State = ConnectionState.Open Then cn.Close()
                        End Try
                    End If
                End If
            Next

            ' Reaching here means every selected table either was copied by the linked-server
            ' call, was copied row by row, or was skipped by the INI switch.
            Return True

        Catch ex As Exception
            MsgBox(ex.Message)
            Return False

        End Try
    End Function

#End Region

#Region "Web Service Puro"

    ''' <summary>
    ''' Replaces the store's Grupo Subgrupo rows with those returned by RetornaDataSet. The read
    ''' comes first, so a failed read leaves the table untouched.
    ''' </summary>
    Private Function CopiaGrupoSubgrupoWS(ByVal Loja As String) As Boolean
        ' funçao criada para retirar o select que utiliza o linked server (OPENDATASOURCE) 
        ' da rotina de copiar cadastro que faz a copia de cadastro atravez do webservice
        ' onde foi criado dois metodos um para INSERT e o outro para SELECT dos dados
        ' desta function realiza a copia da tabela [Grupo Subgrupo]
        Dim retorno As Boolean = False
        Try
            Dim msg As String = "Erro ao importar informações do WebService"
            Dim ds As DataSet
            ' seleciona as informações
            ds = ComCLS.RetornaDataSet("", "Select * From [Grupo Subgrupo] Where Loja=" & crtNumero(Loja) & "ORDER BY [Grupo], [Descrição]", True, True)
            ' Exit Function here returns the Boolean default False, before anything is deleted.
            If ds Is Nothing Then Exit Function

            ' The store's rows are deleted after the new ones are read. If an insert fails later,
            ' the delete stays in place and the function returns False.
            If Not DBUtil.QueryExecuteBD(Config.ConexaoDados, "Delete [Grupo Subgrupo] Where Loja=" & crtNumero(Loja), False, True, False) Then
                MsgBox(msg, MsgBoxStyle.Critical, Config.paf_nome)
                ' A failed delete returns False with nothing inserted.
                Exit Function
            End If

            ' Each field is fetched by column name with "" as its default, and every row is passed
            ' to GrupoSubgrupoInsert in the order the query sorted them.
            For i As Integer = 0 To ds.Tables(0).Rows.Count - 1
                ComCLS.GrupoSubgrupoInsert(Config.ConexaoDados,
                                           C_dsNullCampo(ds.Tables(0).Rows(i), "Descrição", False, ""),
                                           C_dsNullCampo(ds.Tables(0).Rows(i), "Operador", False, ""),
                                           C_dsNullCampo(ds.Tables(0).Rows(i), "Data Atualização", False, ""),
                                           C_dsNullCampo(ds.Tables(0).Rows(i), "Grupo", False, ""),
                                           C_dsNullCampo(ds.Tables(0).Rows(i), "GUID", False, ""),
                                           C_dsNullCampo(ds.Tables(0).Rows(i), "Loja", False, ""),
                                           CBool(C_dsNullCampo(ds.Tables(0).Rows(i), "Exibir na Venda", False, "")),
                                           C_dsNullCampo(ds.Tables(0).Rows(i), "Ordem", False, ""),
                                           C_dsNullCampo(ds.Tables(0).Rows(i), "Pedido Completo", False, ""),
                                           False, "")
            Next
            ' Reached only when no insert or conversion threw an exception.
            retorno = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Return retorno
    End Function

    ''' <summary>
    ''' Replaces the store's Composições rows with those returned by RetornaDataSet, read first and
    ''' sorted by composed code, then component code.
    ''' </summary>
    Private Function CopiaCoposicoesWS(ByVal Loja As String) As Boolean
        ' funçao criada para retirar o select que utiliza o linked server (OPENDATASOURCE) 
        ' da rotina de copiar cadastro que faz a copia de cadastro atravez do webservice
        ' onde foi criado dois metodos um para INSERT e o outro para SELECT dos dados
        ' desta function realiza a copia da tabela Composições
        Dim retorno As Boolean = False
        Try
            Dim msg As String = "Erro ao importar informações do WebService"
            Dim ds As DataSet
            ' seleciona as informações
            ds = ComCLS.RetornaDataSet("", "Select * From Composições Where Loja=" & crtNumero(Loja) & "ORDER BY [Código Composto], [Código Composição]", True, True)
            ' A missing DataSet ends the function with False, and the store's existing
            ' compositions stay in place.
            If ds Is Nothing Then Exit Function

            ' The delete runs after the read, so only a failed insert leaves the store's
            ' compositions removed.
            If Not DBUtil.QueryExecuteBD(Config.ConexaoDados, "Delete Composições Where Loja=" & crtNumero(Loja), False, True, False) Then
                MsgBox(msg, MsgBoxStyle.Critical, Config.paf_nome)
                Exit Function
            End If

            ' Each row's composed code, component code, quantity, store, operator and update date
            ' are passed as fetched, and "Exibir Venda" is converted with CBool.
            For i As Integer = 0 To ds.Tables(0).Rows.Count - 1
                ComCLS.ComposiçãoInsert(Config.ConexaoDados,
                                        C_dsNullCampo(ds.Tables(0).Rows(i), "Código Composto", False, ""),
                                        C_dsNullCampo(ds.Tables(0).Rows(i), "Código Composição", False, ""),
                                        C_dsNullCampo(ds.Tables(0).Rows(i), "Quantidade", False, ""),
                                        C_dsNullCampo(ds.Tables(0).Rows(i), "Loja", False, ""),
                                        C_dsNullCampo(ds.Tables(0).Rows(i), "Operador", False, ""),
                                        C_dsNullCampo(ds.Tables(0).Rows(i), "Data Atualização", False, ""),
                                           False,
                                           CBool(C_dsNullCampo(ds.Tables(0).Rows(i), "Exibir Venda", False, "")))
            Next
            ' True means the delete and every insert call completed without an exception.
            retorno = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Return retorno
    End Function

    ''' <summary>
    ''' Replaces the store's Adicionais rows with those returned by RetornaDataSet, read first and
    ''' sorted by product code, then add-on code.
    ''' </summary>
    Private Function CopiaAdicionaisWS(ByVal loja As String) As Boolean
        ' funçao criada para retirar o select que utiliza o linked server (OPENDATASOURCE) 
        ' da rotina de copiar cadastro que faz a copia de cadastro atravez do webservice
        ' onde foi criado dois metodos um para INSERT e o outro para SELECT dos dados
        ' desta function realiza a copia da tabela Adicionais
        Dim retorno As Boolean = False
        Try
            Dim msg As String = "Erro ao importar informações do WebService"
            Dim ds As DataSet
            ' seleciona as informações
            ds = ComCLS.RetornaDataSet("", "Select * From Adicionais Where Loja=" & crtNumero(loja) & " ORDER BY [Código Produto], [Código Adicional]", True, True)
            ' Exit Function returns False here, before anything is deleted.
            If ds Is Nothing Then Exit Function

            ' The delete runs after the read, so only a failed insert leaves the store's add-ons
            ' removed.
            If Not DBUtil.QueryExecuteBD(Config.ConexaoDados, "Delete Adicionais Where Loja=" & crtNumero(loja), False, True, False) Then
                MsgBox(msg, MsgBoxStyle.Critical, Config.paf_nome)
                Exit Function
            End If

            ' Each add-on row goes through ProdutoEspecialInsert with its product code, add-on
            ' code, store, operator and update date.
            For i As Integer = 0 To ds.Tables(0).Rows.Count - 1
                ComCLS.ProdutoEspecialInsert(Config.ConexaoDados,
                                             C_dsNullCampo(ds.Tables(0).Rows(i), "Código Produto", False, ""),
                                             C_dsNullCampo(ds.Tables(0).Rows(i), "Código Adicional", False, ""),
                                             C_dsNullCampo(ds.Tables(0).Rows(i), "Loja", False, ""),
                                             C_dsNullCampo(ds.Tables(0).Rows(i), "Operador", False, ""),
                                             C_dsNullCampo(ds.Tables(0).Rows(i), "Data Atualização", False, ""),
                                             False)
            Next
            ' An exception in any insert skips this line, so the function returns False and rows
            ' already inserted stay.
            retorno = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Return retorno
    End Function

    ''' <summary>
    ''' Replaces the store's Modo Preparo rows by calling the stored procedure Modo_Preparo_Insert
    ''' once for each row read.
    ''' </summary>
    Private Function CopiaModoPreparoWS(ByVal Loja As String) As Boolean
        ' funçao criada para retirar o select que utiliza o linked server (OPENDATASOURCE) 
        ' da rotina de copiar cadastro que faz a copia de cadastro atravez do webservice
        ' onde foi criado dois metodos um para INSERT e o outro para SELECT dos dados
        ' desta function realiza a copia da tabela [Modo Preparo]
        Dim retorno As Boolean = False
        Try
            Dim msg As String = "Erro ao importar informações do WebService"
            Dim ds As DataSet
            ' seleciona as informações
            ds = ComCLS.RetornaDataSet("", "Select * From [Modo Preparo] Where Loja=" & crtNumero(Loja), True, True)
            ' A missing DataSet returns False with the table unchanged.
            If ds Is Nothing Then Exit Function

            ' The delete runs after the read, so only a failed insert leaves the store's
            ' preparation notes removed.
            If Not DBUtil.QueryExecuteBD(Config.ConexaoDados, "Delete [Modo Preparo] Where Loja=" & crtNumero(Loja), False, True, False) Then
                MsgBox(msg, MsgBoxStyle.Critical, Config.paf_nome)
                Exit Function
            End If

            ' The flag is set before the loop so that any failed row can turn it to False.
            retorno = True

            For i As Integer = 0 To ds.Tables(0).Rows.Count - 1
                ' Product code and store go in as numbers and the preparation text as quoted text;
                ' a failed call marks the result False but the remaining rows are still tried.
                If Not DBUtil.QueryExecuteBD(Config.ConexaoDados, "Exec Modo_Preparo_Insert " & crtNumero(C_dsNullCampo(ds.Tables(0).Rows(i), "Código Produto", False, "")) & "," & crtNumero(C_dsNullCampo(ds.Tables(0).Rows(i), "Loja", False, "")) & "," & crtTexto(C_dsNullCampo(ds.Tables(0).Rows(i), "Modo Preparo", False, "")), False, True, False) Then
                    retorno = False
                End If
            Next
        Catch ex As Exception
            ' An exception also clears the result, since it was already set to True before the
            ' loop.
            retorno = False
            MsgBox(ex.Message)
        End Try
        Return retorno
    End Function

#End Region

End Class
