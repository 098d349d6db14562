' Copies a store's product tables (Estoque, Composições) from the local SQL Server database into a
' target that arqName identifies. Each copy routine reads an INI setting. When it is "1", the
' routine first tries one INSERT … SELECT through a linked server named by arqName, and falls back
' to a row-by-row copy only if that attempt returns False. The fallback reads rows with a
' SqlDataReader over the query from PreparaSelect. It turns each value into a SQL literal by its
' runtime type and runs one INSERT per row over an OLE DB connection built from Config.ProviderMDB
' and arqName, moving a progress bar as it goes. PreparaSelect is the one place that decides the
' source query: store filtering, mix-model joins and the partial-export date window.
Imports DevExpress.XtraEditors
Imports ClassesDraveDex.ClasseFuncoesGerais
Imports Microsoft.VisualBasic.Interaction
Imports ClassesDraveDex
Imports ClassesDraveDex.Configuracoes
Imports ClassesDraveDex.BancoDados.Util


Imports Microsoft.VisualBasic.FileIO
Imports Sellerio.ZipManager
Imports System.Data.DataTable
Imports System.Data.DataRow
Imports Microsoft.VisualBasic.CompilerServices
Imports RenroNex
Imports System.Data.OleDb
Imports System.Data.SqlClient


Partial Public Class FRM_Exporta_Cadastro_Produtos
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Builds a single statement that inserts into the four-part name [arqName]...[arqTable], using
    ''' the column list from con.GetCampos and the SELECT text from PreparaSelect. It runs the
    ''' statement on the local database, so the whole table moves on the server without any rows
    ''' passing through this process.
    ''' </summary>
    Private Function CopyTableLinkedServer(
                  ByVal arqName As String,
                  ByVal arqLoja As String,
                  ByVal arqTable As String) As Boolean

        Try
            Dim campos As String = con.GetCampos(arqTable)
            Dim strSQL As Object = PreparaSelect(arqTable, arqLoja)

            ' 1o monta o insert com o select do sql local 
            Dim strInsert As String = "INSERT INTO [" & arqName & "]...[" & arqTable & "] (" & campos & ") " &
                                      CType(strSQL, String).Replace("[PERMITE_NUMIDENTIFICACAO]", "ISNULL([PERMITE_NUMIDENTIFICACAO],0)").
                                                            Replace("[CSOSN_Entrada]", "ISNULL([CSOSN_Entrada],0)").
                                                            Replace("[ExibirComoHappyHour]", "ISNULL([ExibirComoHappyHour],0)")

            ' 2o executa o insert no banco local, que acessa o linked server
            DBUtil.QueryExecuteBD(Config.ConexaoDadosLocal, strInsert, False, False, False)

            ' A True result tells CopyProduto and CopyComposicao to skip their row-by-row copy.
            Return True

        Catch ex As Exception
            ' Any exception, including one rethrown by PreparaSelect, is logged and shown but not
            ' rethrown. The False result is what makes the callers fall back to the row-by-row
            ' path.
            ComCLS.cErro.GravaLogErro(ex, CType(Me, Object))
            MsgBox(ex.Message)
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Copies the store's Estoque rows. It returns True when the linked-server copy succeeds or the
    ''' row loop finishes. The return value is set to False up front, so any exception ends with
    ''' False after the open objects are closed.
    ''' </summary>
    Private Function CopyProduto(ByVal arqName As String, ByVal arqLoja As String) As Boolean

        CopyProduto = False
        Dim nreg, k As Integer
        Dim strSQL, campos, strvalues As String
        Dim conSQL As SqlClient.SqlConnection = Nothing, reader As SqlClient.SqlDataReader = Nothing, conOledb As OleDbConnection = Nothing
        Try
            lblAguarde.Text = "Copiando Produtos Loja " & arqLoja
            FrmEvento()

            ' Only the value "1" enables the linked-server attempt. If that attempt fails,
            ' execution continues below with the same rows copied one at a time.
            Dim LinkedServer = ComCLS.CampoRetornoINI("Cadastros", "LinkedServer", "1", "C:\ms\dravedex\dravedex.ini")

            If LinkedServer = "1" Then
                If CopyTableLinkedServer(arqName, arqLoja, "Estoque") Then
                    Return True
                End If
            End If

            ' This uses the same query text as the linked-server path, so both paths select the
            ' same rows.
            strSQL = PreparaSelect("Estoque", arqLoja)

            Dim Comando As SqlClient.SqlCommand
            conSQL = New SqlClient.SqlConnection(Config.ConexaoDadosLocal)
            conSQL.Open()

            ' ORDER BY 1 sorts by the first selected column. It is appended after any WHERE or
            ' date condition that PreparaSelect added.
            Comando = New SqlClient.SqlCommand(strSQL & " ORDER BY 1", conSQL)
            reader = Comando.ExecuteReader()

            ' The connection is only created here. It is opened before each row's INSERT and
            ' closed right after it.
            conOledb = New OleDbConnection("Provider=" & Config.ProviderMDB & ";" & arqName & ";Persist Security Info=False")

            Dim ds_pedido As New DataSet
            ' The same query runs a second time, only so its row count can serve as the
            ' progress-bar denominator k.
            ds_pedido = ComCLS.RetornaDataSet(Config.ConexaoDadosLocal, strSQL)

            nreg = 0
            k = ds_pedido.Tables(0).Rows.Count

            ' The INSERT lists columns from this call and takes its values in the reader's column
            ' order, so the two must match position for position.
            campos = con.GetCampos("Estoque")

            Do While reader.Read()
                ' Each column adds its literal plus ", " to strvalues. The first concatenation
                ' works even though strvalues starts as Nothing, because VB's & treats Nothing as
                ' an empty string.
                For i = 0 To reader.FieldCount - 1

                    ' A NULL column reports TypeCode.DBNull. Types not listed fall to Case Else
                    ' and are written as NULL after a message box. Guid
                    ' reports TypeCode.Object, so it is matched by name and written as text.
                    Select Case Type.GetTypeCode(reader(i).GetType())
                        Case TypeCode.Boolean
                            strvalues = strvalues & crtBooleano(reader(i)) & ", "
                        Case TypeCode.Char, TypeCode.String
                            strvalues = strvalues & crtTexto(reader(i)) & ", "
                        Case TypeCode.DateTime
                            strvalues = strvalues & Util.Conversoes.Converters.crtOptionalData(reader(i)) & ", "
                        Case TypeCode.Byte, TypeCode.Int16, TypeCode.Int32, TypeCode.Int64, TypeCode.Single, TypeCode.Double, TypeCode.Decimal
                            strvalues = strvalues & crtNumero(reader(i)) & ", "
                        Case TypeCode.DBNull
                            strvalues = strvalues & "NULL, "
                        Case Else
                            If reader(i).GetType().Name = "Guid" Then
                                strvalues = strvalues & crtTexto(reader(i).ToString()) & ", "
                            Else
                                MsgBox("Campo Else: " & Type.GetTypeCode(reader(i).GetType()))
                                strvalues = strvalues & "NULL, "
                            End If
                    End Select
                Next
                nreg = nreg + 1
                ' Mid drops the final two characters, the trailing ", ". For example, values a, b,
                ' c build "a, b, c, ", which trims to "a, b, c".
                strSQL = "INSERT INTO [Estoque] (" & campos & ") VALUES (" & Mid(strvalues, 1, strvalues.Length - 2) & ")"

                Dim cmd1 As New OleDbCommand(strSQL, conOledb)
                If cmd1.Connection.State = ConnectionState.Closed Then
                    cmd1.Connection.Open()
                End If
                ' The INSERT runs through ExecuteReader and the reader is closed at once, before
                ' the connection is closed below. Each row is its own statement, so rows inserted
                ' before a later failure stay in the target.
                Dim dr As OleDbDataReader = cmd1.ExecuteReader(CommandBehavior.KeyInfo)
                dr.Close()
                dr = Nothing

                ' The accumulator is reset here so the next row starts its own value list.
                strvalues = FuncoesDados.Nullo
                cmd1.Dispose()
                If conOledb.State = ConnectionState.Open Then
                    conOledb.Close()
                End If

                Try
                    ' Percent done is nreg/k. For example, row 50 of k=250 gives CInt(0.2*100)=20.
                    ' Because k comes from a separate query, the two counts can differ. A k of 0
                    ' makes nreg/k Infinity and CInt overflow, and the empty Catch swallows that.
                    PbControl3.Position = CInt((nreg / k) * 100)
                Catch ex2 As Exception
                End Try
                Try
                    FrmEvento()
                Catch ex As Exception
                End Try
            Loop
            Try
                ds_pedido.Dispose()
            Catch ex As Exception
            End Try

            ' This cleanup covers only the success path. The OLE DB connection is already closed
            ' after the last row.
            If Not reader.IsClosed Then
                reader.Close()
            End If

            If conSQL.State = ConnectionState.Open Then
                conSQL.Close()
            End If

            CopyProduto = True

        Catch ex As Exception
            ' Only objects that were actually created are closed. The False result set at the
            ' start is what gets returned.
            If conOledb IsNot Nothing Then conOledb.Close()
            If reader IsNot Nothing Then reader.Close()
            If conSQL IsNot Nothing Then conSQL.Close()
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Returns the SELECT text for one table and store, reading the tables through
    ''' [Config.ServidorDados].[Config.BancoDados].dbo. On any error it shows a message and
    ''' rethrows.
    ''' </summary>
    Private Function PreparaSelect(strTabela As String, arqLoja As String) As String
        Dim strSQL As String = String.Empty
        Dim campos As String = String.Empty

        Try
            ' In mix mode, rows are read from store ConfigLoja and limited to products in the
            ' target store's mix model. Those are MIX_MODELO_LOJA rows whose CODIGO_MODELO equals
            ' that store's ID_MODELOLOJA, with ML.[Código Loja] equal to arqLoja or NULL. A table
            ' not listed below leaves strSQL empty.
            If Config.Config_MultiLojas_Replicacao_Por_Mix Then
                Select Case strTabela
                    Case "Estoque"
                        campos = con.GetCampos(strTabela, "E")

                        ' DISTINCT is needed because the same product can match both a
                        ' store-specific ML row and one with a NULL store code, which would
                        ' otherwise duplicate its Estoque row.
                        strSQL = "SELECT DISTINCT " & campos & " FROM [" & Config.ServidorDados & "].[" & Config.BancoDados & "].dbo.[MIX_MODELO_LOJA] ML LEFT JOIN [" & Config.ServidorDados & "].[" & Config.BancoDados & "].dbo.[MIX_MODELO_LOJA] MLD ON (ML.[Código Produto] = MLD.[Código Produto] and ML.[CODIGO_MODELO] = MLD.[CODIGO_MODELO] and MLD.[Código Loja] = " & arqLoja.ToString & ") INNER JOIN [" & Config.ServidorDados & "].[" & Config.BancoDados & "].dbo.[Estoque] E ON (E.[Código Produto] = ML.[Código Produto] AND E.[Loja] = " & ConfigLoja & ") WHERE ML.[CODIGO_MODELO]= (SELECT ID_MODELOLOJA FROM [" & Config.ServidorDados & "].[" & Config.BancoDados & "].dbo.[Lojas] where [Código Loja] = " & arqLoja.ToString & " ) and (ML.[Código Loja] = " & arqLoja.ToString & " or ML.[Código Loja] IS NULL )"

                    Case "Composições"
                        campos = con.GetCampos(strTabela)

                        strSQL = "SELECT " & campos & " FROM [" & Config.ServidorDados & "].[" & Config.BancoDados & "].dbo.[Composições] WHERE [Loja] = " & ConfigLoja & " AND [Código Composto] in (SELECT DISTINCT ML.[código produto] From [" & Config.ServidorDados & "].[" & Config.BancoDados & "].dbo.[MIX_MODELO_LOJA] ML where ML.[CODIGO_MODELO]= (SELECT ID_MODELOLOJA FROM [" & Config.ServidorDados & "].[" & Config.BancoDados & "].dbo.[Lojas] where [Código Loja] = " & arqLoja.ToString & " ) and (ML.[Código Loja] = " & arqLoja.ToString & " OR ML.[Código Loja] IS NULL))"

                    Case "Adicionais"
                        campos = con.GetCampos(strTabela)

                        strSQL = "SELECT " & campos & " FROM [" & Config.ServidorDados & "].[" & Config.BancoDados & "].dbo.[Adicionais] WHERE [Loja] = " & ConfigLoja & " AND [Código Produto] in (SELECT DISTINCT ML.[código produto] From [" & Config.ServidorDados & "].[" & Config.BancoDados & "].dbo.[MIX_MODELO_LOJA] ML where ML.[CODIGO_MODELO]= (SELECT ID_MODELOLOJA FROM [" & Config.ServidorDados & "].[" & Config.BancoDados & "].dbo.[Lojas] where [Código Loja] = " & arqLoja.ToString & " ) and (ML.[Código Loja] = " & arqLoja.ToString & " OR ML.[Código Loja] IS NULL))"

                    Case "Grupo Subgrupo"
                        campos = con.GetCampos(strTabela)

                        ' Groups are filtered only by ConfigLoja, not by the target store's mix.
                        strSQL = "SELECT " & campos & " FROM [" & Config.ServidorDados & "].[" & Config.BancoDados & "].dbo.[Grupo Subgrupo] WHERE [Loja] = " & ConfigLoja

                    Case "Modo Preparo"
                        campos = con.GetCampos(strTabela)

                        strSQL = "SELECT " & campos & " FROM [" & Config.ServidorDados & "].[" & Config.BancoDados & "].dbo.[Modo Preparo] WHERE [Loja] = " & ConfigLoja & " AND [Código Produto] in (SELECT DISTINCT ML.[código produto] From [" & Config.ServidorDados & "].[" & Config.BancoDados & "].dbo.[MIX_MODELO_LOJA] ML where ML.[CODIGO_MODELO]= (SELECT ID_MODELOLOJA FROM [" & Config.ServidorDados & "].[" & Config.BancoDados & "].dbo.[Lojas] where [Código Loja] = " & arqLoja.ToString & " ) and (ML.[Código Loja] = " & arqLoja.ToString & " OR ML.[Código Loja] IS NULL))"

                    Case "Unidades"
                        campos = con.GetCampos(strTabela)

                        ' Unidades and the three Combo tables are selected unfiltered in mix mode.
                        strSQL = "SELECT " & campos & " FROM [" & Config.ServidorDados & "].[" & Config.BancoDados & "].dbo.[Unidades] "

                    Case "Combo"
                        campos = con.GetCampos(strTabela)

                        strSQL = "SELECT " & campos & " FROM [" & Config.ServidorDados & "].[" & Config.BancoDados & "].dbo.[Combo] "

                    Case "ComboSubgrupo"
                        campos = con.GetCampos(strTabela)

                        strSQL = "SELECT " & campos & " FROM [" & Config.ServidorDados & "].[" & Config.BancoDados & "].dbo.[ComboSubgrupo] "

                    Case "ComboEstoque"
                        campos = con.GetCampos(strTabela)

                        strSQL = "SELECT " & campos & " FROM [" & Config.ServidorDados & "].[" & Config.BancoDados & "].dbo.[ComboEstoque] "
                End Select

                ' The appended condition starts with AND when the base query already has a
                ' WHERE clause, otherwise with WHERE. Modo Preparo and Unidades are never filtered by date.
                If tipoExportacao = FRM_Exporta_Cadastro_Produtos_Seleciona.TipoExportacao.Parcial And
                   strTabela <> "Modo Preparo" And
                   strTabela <> "Unidades" Then
                    ' Pega somente registros atualizados a partir da ultima exportacao feita para esta loja
                    If strTabela = "Estoque" Then
                        ' The Estoque query already ends in a WHERE clause, so the condition is
                        ' joined with AND. It tests the mix row's ML.[DT_ULTIMA_ATUALIZACAO], not
                        ' a date on the product. The parenthesis opened here closes at the end of
                        ' the following line.
                        strSQL = strSQL & " AND (ML.[DT_ULTIMA_ATUALIZACAO] "
                    Else
                        strSQL = strSQL & If(strSQL.Contains(" WHERE "), " AND", " WHERE") & " ([Data Atualização] "
                    End If
                    ' Rows pass when their date is on or after the target store's [Ultimo Envio].
                    ' They also pass when that value is NULL, so a store with no recorded send
                    ' gets every row even in a partial export.
                    strSQL = strSQL & " >= (SELECT [Ultimo Envio] FROM [" & Config.ServidorDados & "].[" & Config.BancoDados & "].dbo.[Lojas] WHERE [Código Loja] = " & crtNumero(arqLoja) & ")"
                    strSQL = strSQL & " OR (SELECT [Ultimo Envio] FROM [" & Config.ServidorDados & "].[" & Config.BancoDados & "].dbo.[Lojas] WHERE [Código Loja] = " & crtNumero(arqLoja) & ") IS NULL) "
                End If
            Else
                ' In non-mix mode there is no date window, so a partial export still copies every
                ' row that matches the store filter.
                campos = con.GetCampos(strTabela)

                ' Alias E is added but nothing below uses it. The store column name depends on the
                ' table. An empty arqLoja adds no WHERE, which selects all stores.
                strSQL = "SELECT " & campos & " FROM [" & Config.ServidorDados & "].[" & Config.BancoDados & "].dbo.[" & strTabela & "] E "
                If strTabela = "Combo" Or strTabela = "ComboSubgrupo" Or strTabela = "ComboEstoque" Or strTabela = "FidelidadeOferta" Or strTabela = "FidelidadeMensagemSaldo" Then
                    strSQL += _
                        IIf(arqLoja <> "", " WHERE [CodigoLoja] = " & crtNumero(arqLoja), "")
                ElseIf strTabela = "ProdutoHappyHour" Then
                    strSQL += _
                        IIf(arqLoja <> "", " WHERE [CodLoja] = " & crtNumero(arqLoja), "")
                ElseIf strTabela = "EstoquePIS" Or strTabela = "EstoqueCOFINS" Then
                    ' The tax tables also skip rows whose DataExclusao is set.
                    strSQL += _
                        IIf(arqLoja <> "", " WHERE [Loja] = " & crtNumero(arqLoja) & " AND [DataExclusao] IS NULL", "")
                ElseIf strTabela = "EstoqueFornecedores" Then
                    strSQL += _
                        IIf(arqLoja <> "", " WHERE [CodigoLoja_FK] = " & crtNumero(arqLoja), "")
                Else
                    strSQL += _
                        IIf(arqLoja <> "", " WHERE [Loja] = " & crtNumero(arqLoja), "")
                End If
            End If

            ' On an error a message is shown and the error is passed on to the caller.
            PreparaSelect = strSQL
        Catch ex As Exception
            MsgBox(ex.Message)
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Copies the store's Composições rows with the same linked-server-first, row-by-row-fallback
    ''' flow as CopyProduto, and the same True/False result.
    ''' </summary>
    Private Function CopyComposicao(ByVal arqName As String, ByVal arqLoja As String) As Boolean

        CopyComposicao = False
        Dim nreg, k As Integer
        Dim strSQL, campos, strvalues As String
        Dim conSQL As SqlClient.SqlConnection = Nothing, reader As SqlClient.SqlDataReader = Nothing
        Try
            lblAguarde.Text = "Copiando Composições Loja " & arqLoja
            FrmEvento()

            Dim LinkedServer = ComCLS.CampoRetornoINI("Cadastros", "LinkedServer", "1", "C:\ms\dravedex\dravedex.ini")

            If LinkedServer = "1" Then
                If CopyTableLinkedServer(arqName, arqLoja, "Composições") Then
                    Return True
                End If
            End If

            strSQL = PreparaSelect("Composições", arqLoja)

            Dim Comando As SqlClient.SqlCommand
            conSQL = New SqlClient.SqlConnection(Config.ConexaoDadosLocal)
            conSQL.Open()

            ' Rows are ordered by [Contador] instead of by ordinal, so that column must be in the
            ' Composições source table.
            Comando = New SqlClient.SqlCommand(strSQL & " ORDER BY [Contador]", conSQL)
            reader = Comando.ExecuteReader()

            ' This connection is opened and closed around each row's INSERT, as in CopyProduto.
            Dim conOledb As New OleDbConnection("Provider=" & Config.ProviderMDB & ";" & arqName & ";Persist Security Info=False")

            Dim ds_pedido As New DataSet
            ds_pedido = ComCLS.RetornaDataSet(Config.ConexaoDadosLocal, strSQL)

            nreg = 0
            k = ds_pedido.Tables(0).Rows.Count

            campos = con.GetCampos("Composições")

            Do While reader.Read()
                For i = 0 To reader.FieldCount - 1

                    ' This is the same type-to-literal mapping as in CopyProduto. NULL maps to
                    ' NULL, Guid is written as text, and any unlisted type raises a message box
                    ' and becomes NULL.
                    Select Case Type.GetTypeCode(reader(i).GetType())
                        Case TypeCode.Boolean
                            strvalues = strvalues & crtBooleano(reader(i)) & ", "
                        Case TypeCode.Char, TypeCode.String
                            strvalues = strvalues & crtTexto(reader(i)) & ", "
                        Case TypeCode.DateTime
                            strvalues = strvalues & Util.Conversoes.Converters.crtOptionalData(reader(i)) & ", "
                        Case TypeCode.Byte, TypeCode.Int16, TypeCode.Int32, TypeCode.Int64, TypeCode.Single, TypeCode.Double, TypeCode.Decimal
                            strvalues = strvalues & crtNumero(reader(i)) & ", "
                        Case TypeCode.DBNull
                            strvalues = strvalues & "NULL, "
                        Case Else
                            If reader(i).GetType().Name = "Guid" Then
                                strvalues = strvalues & crtTexto(reader(i).ToString()) & ", "
                            Else
                                MsgBox("Campo Else: " & Type.GetTypeCode(reader(i).GetType()))
                                strvalues = strvalues & "NULL, "
                            End If
                    End Select
                Next
                nreg = nreg + 1
                ' Trimming the trailing ", " follows the same rule as in CopyProduto.
                strSQL = "INSERT INTO [Composições] (" & campos & ") VALUES (" & Mid(strvalues, 1, strvalues.Length - 2) & ")"

                Dim cmd1 As New OleDbCommand(strSQL, conOledb)
                If cmd1.Connection.State = ConnectionState.Closed Then
                    cmd1.Connection.Open()
                End If
                Dim dr As OleDbDataReader = cmd1.ExecuteReader(CommandBehavior.KeyInfo)
                dr.Close()
                dr = Nothing

                strvalues = FuncoesDados.Nullo
                cmd1.Dispose()
                If conOledb.State = ConnectionState.Open Then
                    conOledb.Close()
                End If

                Try
                    ' Progress uses the row count of the second query. Any overflow or control
                    ' error is ignored.
                    PbControl3.Position = CInt((nreg / k) * 100)
                Catch ex2 As Exception
                End Try
                Try
                    FrmEvento()
                Catch ex As Exception
                End Try
            Loop
            Try
                ds_pedido.Dispose()
            Catch ex As Exception
            End Try

            If Not reader.IsClosed Then
                reader.Close()
            End If

            If conSQL.State = ConnectionState.Open Then
                conSQL.Close()
            End If

            CopyComposicao = True

        Catch ex As Exception
            ' The reader and the SQL connection are closed if they were created. The function then
            ' returns False, as set at its start.
            If reader IsNot Nothing Then reader.Close()
            If conSQL IsNot Nothing Then conSQL.Close()
            MsgBox(ex.Message)
        End Try
    End Function

End Class
