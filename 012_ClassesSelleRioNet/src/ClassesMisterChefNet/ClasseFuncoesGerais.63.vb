' Gathers general helpers: XML files for an access turnstile, lists of grouped restaurant mesas,
' lookup or registration of a credit card from a TEF brand code, import of every table of an OLE
' DB file into SQL Server, reprint text for a POS printer, and stock movement history. The import
' is the most involved path. GravarDadosImportacao lists the source tables with carregarTabelas
' and reads each one into a DataTable with carregarDadosTabela. It then deletes matching client or
' order rows through AtualizaClientes and AtualizaPedidoVenda and bulk copies the data inside one
' transaction per table. Several helpers take their query result from the shared Retorno1 value
' right after a lookup call.
Imports System.IO
Imports System.Text
Imports System.Data.OleDb
Imports ClassesMisterChefNet.Configuracoes
Imports ClassesMisterChefNet.BancoDados.Util.DBUtil
Imports System.Transactions
Imports ICSharpCode.SharpZipLib.Zip
Imports System.Linq
Imports RenroNex
Imports System.Web.Script.Serialization
Imports Util

Namespace ClassesMisterChefNet
Partial Public Class ClasseFuncoesGerais

#Region "Geração arquivo integração catraca de acesso"


    ''' <summary>
    ''' Writes one XML file per mesa into the configured folder. It only runs when the integration
    ''' is on, the sale form name contains CARTÃO, and mesa converts to a number above zero;
    ''' otherwise it does nothing.
    ''' </summary>
    Public Sub GeraArquivoXmlIntegracaoCatracaAcesso(mesa As String, Optional saidaBloqueada As Boolean = False, Optional mesasAgrupadas As List(Of String) = Nothing, Optional liberarCartaoCatraca As Boolean = False)
        Try
            If Config_Perifericos_UsandoIntegracaoCatraca AndAlso FrmVenda.ToUpper.Contains("CARTÃO") AndAlso C_decCampo(mesa) > 0 Then
                If Directory.Exists(Config_Perifericos_CaminhoArquivoIntegracaoCatraca) Then
                    ' When the caller passes no list, it is built from the distinct original mesas
                    ' that MOVIMENTAÇÃO records under this mesa.
                    If mesasAgrupadas Is Nothing Then
                        mesasAgrupadas = New List(Of String)()
                        Dim tbMesasAgrupadas As DataTable = GetDataTable(Configuracoes.Config.ConexaoDados, "SELECT DISTINCT [MESA ORIGINAL] FROM MOVIMENTAÇÃO WHERE MESA = " & Numero.banco(mesa, False), True)

                        For Each row As DataRow In tbMesasAgrupadas.Rows
                            mesasAgrupadas.Add(row("MESA ORIGINAL").ToString())
                        Next
                    End If

                    ' An empty list, whether passed in or found in the database, falls back to the
                    ' mesa itself, so at least one file is written.
                    If mesasAgrupadas.Count = 0 Then
                        mesasAgrupadas.Add(mesa)
                    End If

                    ' Remembers whether the caller fixed saidaBloqueada. If not, the value is
                    ' recomputed for each mesa in the loop, so each file reflects its own mesa
                    ' rather than the previous iteration's.
                    Dim saidaBloqueadaInformada As Boolean = saidaBloqueada
                    For Each mesaItem In mesasAgrupadas
                        Dim id_arquivo As String = mesaItem

                        ' The padded id serves both as the file name and as the key of the
                        ' Movimentação count below.
                        If Not String.IsNullOrWhiteSpace(Config_Perifericos_MascaraIntegracaoCatraca) Then
                            id_arquivo = RenroNex.Extensions.MaskedStringExtensionMethods.FormartarZerosAEsquerda(id_arquivo, Config_Perifericos_MascaraIntegracaoCatraca)
                        End If

                        ' With neither a fixed value nor liberarCartaoCatraca, the event depends
                        ' on whether the padded id still has rows in Movimentação. With
                        ' liberarCartaoCatraca and no fixed value, saidaBloqueada keeps its
                        ' default False.
                        If Not saidaBloqueadaInformada And Not liberarCartaoCatraca Then
                            ' The count arrives through Retorno1 and is read immediately after the
                            ' call.
                            ProcuraCampoBD1("Total", Configuracoes.Config.ConexaoDados, "SELECT COUNT(MESA) AS Total FROM [Movimentação] WHERE Mesa = " & Numero.banco(id_arquivo, False), Configuracoes.Config.TemWEB, True)
                            saidaBloqueada = C_decCampo(Retorno1) > 0
                        End If

                        Dim strXmlArquivoIntegracaoCatraca As New StringBuilder
                        strXmlArquivoIntegracaoCatraca.AppendLine("<?xml version=""1.0"" standalone=""yes""?>")
                        strXmlArquivoIntegracaoCatraca.AppendLine("<DATAPACKET Version=""2.0"">")
                        strXmlArquivoIntegracaoCatraca.AppendLine("  <METADATA>")
                        strXmlArquivoIntegracaoCatraca.AppendLine("    <FIELDS>")
                        strXmlArquivoIntegracaoCatraca.AppendLine("      <FIELD attrname=""ID_COMANDA"" fieldtype=""string"" WIDTH=""20"" />")
                        strXmlArquivoIntegracaoCatraca.AppendLine("      <FIELD attrname=""EVENTO"" fieldtype=""string"" WIDTH=""1"" />")
                        strXmlArquivoIntegracaoCatraca.AppendLine("    </FIELDS>")
                        strXmlArquivoIntegracaoCatraca.AppendLine("    <PARAMS />")
                        strXmlArquivoIntegracaoCatraca.AppendLine("  </METADATA>")
                        strXmlArquivoIntegracaoCatraca.AppendLine("  <ROWDATA>")
                        ' The single row carries the padded id, with EVENTO C when saidaBloqueada
                        ' is True and L otherwise.
                        strXmlArquivoIntegracaoCatraca.AppendLine("    <ROW RowState=""4"" ID_COMANDA=""" & id_arquivo & """ EVENTO=""" & IIf(saidaBloqueada, "C", "L") & """ />")
                        strXmlArquivoIntegracaoCatraca.AppendLine("  </ROWDATA>")
                        strXmlArquivoIntegracaoCatraca.AppendLine("</DATAPACKET>")
                        ' The folder and the id are joined by plain concatenation, so the
                        ' configured path must already end with a separator. An existing file for
                        ' the same id is overwritten by WriteAllText.
                        System.IO.File.WriteAllText(Config_Perifericos_CaminhoArquivoIntegracaoCatraca + id_arquivo + ".xml", strXmlArquivoIntegracaoCatraca.ToString)
                    Next
                Else
                    ' When the folder is missing, no file is written for any mesa and the user
                    ' only sees this message.
                    MontaMsgBox("Não foi possível localizar o caminho para a geração do arquivo de integração com a catraca de acesso!", 2, paf_nome)
                End If
            End If
        Catch ex As Exception
            ' Exceptions are logged and not rethrown, so callers never see a failure from this
            ' method.
            cErro.GravaLogErro(ex, Me, "Não foi possível localizar o caminho para a geração do arquivo de integração com a catraca de acesso!", True)
        End Try
    End Sub

#End Region

#Region "Agrupamento mesas restaurante"

    ''' <summary>
    ''' Returns the mesas grouped with the given one, as listed by Seleciona_Numero_Mesa_Agrupadas,
    ''' under the same gate as the turnstile file. When the gate fails, the result is an empty list,
    ''' not Nothing.
    ''' </summary>
    Public Function ObterMesasAgrupadas(mesa As String) As List(Of String)
        Dim mesas As New List(Of String)
        If Config_Perifericos_UsandoIntegracaoCatraca AndAlso FrmVenda.ToUpper.Contains("CARTÃO") AndAlso C_decCampo(mesa) > 0 Then
            Dim tbMesas As DataTable = GetDataTable(Configuracoes.Config.ConexaoDados, " EXECUTE Seleciona_Numero_Mesa_Agrupadas " & Numero.banco(mesa, False), True)
            For Each row As DataRow In tbMesas.Rows
                mesas.Add(row("MESAS").ToString())
            Next
        End If
        Return mesas
    End Function

#End Region

#Region "Cartão de Crédito"

    ''' <summary>
    ''' Maps a TEF brand code to a card of the current store. Only SITEF and AUTTAR are recognised;
    ''' any other TEF name leaves dtCartoes as Nothing and the function returns Nothing. When no
    ''' card matches, one is registered and the lookup is repeated.
    ''' </summary>
    Public Function ObterCodigoCartaoCredito(codigoBandeira As String, descricaoCartao As String, tipoPagamento As String) As CartaoCredito
        Dim dtCartoes As DataTable = Nothing

        If Config.ConfiguracaoTefDll.NomeTef.ToUpper = "SITEF" Then
            dtCartoes = GetDataTable(ConexaoDados, "SELECT [Código Cartão], [Nome Cartão] FROM [Cartões Crédito] WHERE [Loja] = " & ConfigLoja & " AND [OperadoraCartao] = " & Texto.banco(codigoBandeira), True)
        ElseIf Config.ConfiguracaoTefDll.NomeTef.ToUpper = "AUTTAR" Then
            dtCartoes = GetDataTable(ConexaoDados, "[ObterCartaoCreditoAuttar] " & Texto.banco(codigoBandeira), True)
        End If

        If dtCartoes Is Nothing Then
            Return Nothing
        End If

        If dtCartoes.Rows.Count = 0 Then
            ' For AUTTAR, the brand code is first translated through
            ' ObterCodigoBandeiraCartaoAuttar. The translated value feeds both the insert and the
            ' re-query, which reads [Cartões Crédito] directly instead of calling the AUTTAR
            ' procedure.
            If Config.ConfiguracaoTefDll.NomeTef.ToUpper = "AUTTAR" Then
                ProcuraCampos1("COD_BANDEIRA", Configuracoes.Config.ConexaoDados, "[ObterCodigoBandeiraCartaoAuttar] " & Texto.banco(codigoBandeira), Configuracoes.Config.TemWEB)
                codigoBandeira = Retorno1
            End If

            GravarCartaoCredito(codigoBandeira, descricaoCartao, tipoPagamento)
            dtCartoes = GetDataTable(ConexaoDados, "SELECT [Código Cartão], [Nome Cartão] FROM [Cartões Crédito] WHERE [Loja] = " & ConfigLoja & " AND [OperadoraCartao] = " & Texto.banco(codigoBandeira), True)
        End If

        ' If several cards share the operadora code, only the first row returned is used.
        If dtCartoes.Rows.Count > 0 Then
            Return New CartaoCredito With {.CartaoCod = dtCartoes.Rows(0).Item("Código Cartão").ToString(), .CartaoNome = dtCartoes.Rows(0).Item("Nome Cartão").ToString()}
        End If

        Return Nothing
    End Function

    ''' <summary>
    ''' Registers a card for the current store with a new GUID key, the current user name, zeroed
    ''' numeric fields and a False flag. The values are formatted by Texto.banco, Numero.banco and
    ''' Booleano.banco before being placed into the EXECUTE text.
    ''' </summary>
    Public Sub GravarCartaoCredito(codigoOperadora As String, descricaoCartao As String, tipoPagamento As String)
        Dim strComandoSql As String = "EXECUTE Cartoes_Credito_Inserir_Registro {0}, {1}, {2}, {3}, {5}, {6}, {7}, {8}, {9}, {10}"
        Dim valores(10) As Object
        valores(0) = Texto.banco(Guid.NewGuid.ToString)
        valores(1) = Texto.banco(descricaoCartao)
        valores(2) = Texto.banco(ConfigUsuarioNome)
        valores(3) = Numero.banco("0", False)
        valores(4) = Numero.banco("0", False)
        valores(5) = Numero.banco("0", False)
        valores(6) = Booleano.banco(False)
        valores(7) = Texto.banco(ConfigLoja)
        valores(8) = Texto.banco(tipoPagamento)
        valores(9) = Numero.banco("0", False)
        valores(10) = Texto.banco(codigoOperadora)
        QueryExecuteBD(ConexaoDados, String.Format(strComandoSql, valores), TemWEB, True)
    End Sub

#End Region

#Region "Importação"

    ''' <summary>
    ''' Imports every table of the OLE DB file at caminho &amp; arquivo into the SQL Server at
    ''' conexaoSQL. Tables named in pularTabelas are skipped, and so are tables that recebidoCaixa
    ''' already reports as received for this arquivo. Returns False as soon as a table yields no
    ''' field mapping or its receipt can't be recorded. An error inside a table is rolled back and
    ''' rethrown with the table name.
    ''' </summary>
    Public Function GravarDadosImportacao(ByVal caminho As String, arquivo As String, ByVal conexaoSQL As String, Optional pularTabelas As String() = Nothing) As Boolean
        Dim nomeArquivo As String = caminho & arquivo

        Dim mapeamentoCampos As New Hashtable()
        Dim conexaoOleDb As New OleDbConnection()
        Dim dtDadosTabela As New DataTable()
        Dim tabelas As ArrayList = New ArrayList()

        ' The OLE DB connection stays open for the whole loop and is closed only in the outer
        ' Finally.
        conexaoOleDb.ConnectionString = "Provider=Microsoft.jet.oledb.4.0;Data Source=" & nomeArquivo & ";Persist Security Info=False"
        conexaoOleDb.Open()
        Try

        tabelas = carregarTabelas(conexaoOleDb)
        If (pularTabelas Is Nothing) Then
            pularTabelas = {}
        End If
        ' Lower-cases the skip list so the match ignores case; for example, {"Clientes"} becomes
        ' {"clientes"} and then matches a source table named CLIENTES.
        pularTabelas = pularTabelas.Select(Of String)(Function(x) x.ToLower()).ToArray()

        If Not tabelas Is Nothing AndAlso tabelas.Count > 0 Then
            For Each nomeTabela As String In tabelas
                If pularTabelas.Contains(nomeTabela.ToLower) Then
                    Continue For
                End If
                ' The check uses arquivo and the upper-cased table name, the same key
                ' CaixaRecebidoInsert writes after a successful copy. A rerun with the same file
                ' therefore handles only the tables not yet recorded.
                If recebidoCaixa(ConexaoDados, arquivo, nomeTabela.ToUpper()) = False Then
                    dtDadosTabela = carregarDadosTabela(conexaoOleDb, nomeTabela)

                    ' Each table gets its own SQL Server connection and transaction, so tables
                    ' committed earlier stay committed if a later one fails.
                    Dim conexaoSQLSvr As New SqlClient.SqlConnection(conexaoSQL)

                    Dim transacao As SqlClient.SqlTransaction = Nothing
                    Try
                        conexaoSQLSvr.Open()
                        Dim bulkCopyConSql As SqlClient.SqlBulkCopy
                        transacao = conexaoSQLSvr.BeginTransaction

                        ' When carregarDadosTabela logged an error and returned Nothing, the table
                        ' is neither copied nor recorded, and the loop moves on to the next table.
                        If Not dtDadosTabela Is Nothing Then
                            mapeamentoCampos = prepararMapeamentoCampos(dtDadosTabela, conexaoSQL, nomeTabela)

                            ' An exact-case match on Clientes deletes the existing clients inside
                            ' the transaction. A Clientes Local table, matched in any case,
                            ' instead deletes from Clientes on ConexaoDados outside the
                            ' transaction, while its bulk copy still targets [Clientes Local].
                            If nomeTabela = "Clientes" Then
                                AtualizaClientes(dtDadosTabela, conexaoSQL, nomeTabela, transacao)
                            End If

                            If String.Equals("Clientes Local", nomeTabela, StringComparison.CurrentCultureIgnoreCase) Then
                                AtualizaClientes(dtDadosTabela, ConexaoDados, "Clientes")
                            End If


                            If String.Equals("pedido", nomeTabela, StringComparison.CurrentCultureIgnoreCase) Then
                                ' The rows of conexaoSQL are deleted inside transacao, so a failed bulk copy
                                ' restores them. A delete of the same database on its own connection would
                                ' wait on those rows until the commit.
                                AtualizaPedidoVenda(dtDadosTabela, conexaoSQL, transacao)
                                ' When ConexaoDados is a different database, the same orders are
                                ' also removed there, outside the transaction.
                                If ConexaoDados <> conexaoSQL Then AtualizaPedidoVenda(dtDadosTabela, ConexaoDados)
                            End If

                            If Not mapeamentoCampos Is Nothing Then
                                ' Creates the #PAFECF_BLOCOVII temp table on this connection,
                                ' inside the transaction, when it doesn't exist yet.
                                Dim cmdVariavelTabela As New SqlClient.SqlCommand("IF OBJECT_ID('tempdb..#PAFECF_BLOCOVII') IS NULL CREATE TABLE #PAFECF_BLOCOVII (CAMPO1 CHAR(1))", conexaoSQLSvr)
                                cmdVariavelTabela.Transaction = transacao
                                Dim rowsAffectedVariavelTabela As Integer = cmdVariavelTabela.ExecuteNonQuery()

                                ' For PEDIDO and PEDIDO_ITEM, KeepIdentity inserts the source
                                ' identity values, so orders deleted above come back with their
                                ' original ids. Every table fires triggers during the copy.
                                If String.Equals(nomeTabela, "PEDIDO", StringComparison.CurrentCultureIgnoreCase) Or String.Equals(nomeTabela, "PEDIDO_ITEM", StringComparison.CurrentCultureIgnoreCase) Then
                                    bulkCopyConSql = New SqlClient.SqlBulkCopy(conexaoSQLSvr, SqlClient.SqlBulkCopyOptions.KeepIdentity Or SqlClient.SqlBulkCopyOptions.FireTriggers, transacao)
                                Else
                                    bulkCopyConSql = New SqlClient.SqlBulkCopy(conexaoSQLSvr, SqlClient.SqlBulkCopyOptions.FireTriggers, transacao)
                                End If

                                ' Each value in the map is used as the destination column, and
                                ' looking that value up upper-cased in the same map gives the
                                ' source column.
                                For Each nomeCampo As String In mapeamentoCampos.Values
                                    bulkCopyConSql.ColumnMappings.Add(mapeamentoCampos(nomeCampo.ToUpper()), nomeCampo)
                                Next

                                bulkCopyConSql.DestinationTableName = "[" & nomeTabela & "]"
                                bulkCopyConSql.BulkCopyTimeout = 600
                                ' Rows are sent in batches of 10 within the single transaction,
                                ' and the whole copy may take up to 600 seconds.
                                bulkCopyConSql.BatchSize = 10
                                bulkCopyConSql.WriteToServer(dtDadosTabela)
                                bulkCopyConSql.Close()

                                transacao.Commit()
                            End If

                            ' The receipt is recorded on ConexaoDados only after the commit. If
                            ' recording fails, the method returns False even though this table's
                            ' data is already committed.
                            If mapeamentoCampos Is Nothing OrElse CaixaRecebidoInsert(ConexaoDados, arquivo, nomeTabela.ToUpper()) = False Then
                                Return False
                            End If
                        End If
                    Catch ex As Exception

                        If Not transacao Is Nothing Then
                            transacao.Rollback()
                        End If
                        Throw New Exception(String.Format("Erro tabela [{0}] - {1}", nomeTabela, ex.Message), ex)
                    Finally
                        If conexaoSQLSvr.State <> ConnectionState.Closed Then
                            conexaoSQLSvr.Close()
                        End If
                    End Try
                End If
            Next
        End If

        Finally
            conexaoOleDb.Close()
            conexaoOleDb.Dispose()
        End Try

        Return True
    End Function

    ''' <summary>
    ''' Returns the names of tables whose type is Table, taken from the OLE DB schema. The
    ''' restriction sits in the fourth slot (table type), column 2 of each schema row holds the
    ''' name, and duplicates are dropped. Returns Nothing on error, which the caller treats as
    ''' having no tables.
    ''' </summary>
    Private Function carregarTabelas(conexaoOleDb As OleDbConnection) As ArrayList
        Try
            Dim criterio As String() = New String(3) {}
            Dim tabelas As ArrayList = New ArrayList()
            criterio(3) = "Table"
            Dim schema As DataTable = conexaoOleDb.GetSchema("Tables", criterio)
            If Not schema Is Nothing Then
                For i As Integer = 0 To schema.Rows.Count - 1
                    Dim nomeTabela = schema.Rows(i)(2).ToString()
                    If Not tabelas.Contains(nomeTabela) Then
                        tabelas.Add(nomeTabela)
                    End If
                Next
            End If
            Return tabelas
        Catch ex As Exception
            cErro.GravaLogErro(ex, Nothing, "carregarTabelas")
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Loads the whole source table into a DataTable named after it, taking each column's type from
    ''' the reader.
    ''' </summary>
    Private Function carregarDadosTabela(conexaoOleDb As OleDbConnection, nomeTabela As String) As DataTable

        Try

            Dim oleDbCommand As OleDbCommand = New OleDbCommand("SELECT * FROM [" & nomeTabela & "]", conexaoOleDb)

            Dim oleDbDataReader As OleDbDataReader = oleDbCommand.ExecuteReader()

            Dim dtDadosTabela As DataTable = New DataTable(nomeTabela)

            Dim nomeColuna As String

            If Not oleDbDataReader Is Nothing And oleDbDataReader.FieldCount > 0 Then
                For i As Integer = 0 To oleDbDataReader.FieldCount - 1
                    nomeColuna = oleDbDataReader.GetName(i)
                    ' A GUIDNFE column, in any case, is typed as Guid whatever type the source
                    ' reports.
                    If nomeColuna.ToUpper() = "GUIDNFE" Then
                        dtDadosTabela.Columns.Add(oleDbDataReader.GetName(i), GetType(System.Guid))
                        Continue For
                    End If
                    dtDadosTabela.Columns.Add(oleDbDataReader.GetName(i), oleDbDataReader.GetFieldType(i))

                Next

                While oleDbDataReader.Read()
                    Dim rowDadosTabela As DataRow = dtDadosTabela.NewRow()

                    For Each column As DataColumn In dtDadosTabela.Columns
                        rowDadosTabela(column) = oleDbDataReader(column.ColumnName)
                        ' Null Int32 values become 0 before the row is added; nulls in columns of
                        ' other types stay DBNull.
                        If column.DataType = Type.GetType("System.Int32") Then
                            If (rowDadosTabela(column) Is DBNull.Value) Then
                                rowDadosTabela(column) = 0
                            End If
                        End If
                    Next

                    dtDadosTabela.Rows.Add(rowDadosTabela)
                End While
            End If

            oleDbDataReader.Close()
            oleDbCommand.Dispose()

            Return dtDadosTabela

        Catch ex As Exception
            ' On error, the exception is logged and the function returns Nothing, which the import
            ' loop skips.
            cErro.GravaLogErro(ex, Nothing, "carregarDadosTabela")
            Return Nothing
        End Try


    End Function

    ''' <summary>
    ''' Builds one batch of DELETE statements, one for each row that has both Código Cliente and
    ''' LOJA, and runs it through ExecutaAtualizacao. Rows missing either value are left out, and
    ''' nothing runs when no row qualifies.
    ''' </summary>
    Private Sub AtualizaClientes(dadosTabela As DataTable, ConexaoSQL As String, nomeTabela As String, Optional transacao As SqlClient.SqlTransaction = Nothing)
        Dim strComandoSql As String = ""
        For Each rowDadosTabela As DataRow In dadosTabela.Rows
            If Not IsDBNull(rowDadosTabela.Item("Código Cliente")) And Not IsDBNull(rowDadosTabela.Item("LOJA")) Then
                strComandoSql += " DELETE CLIENTES WHERE [CÓDIGO CLIENTE] =" & rowDadosTabela("Código Cliente").ToString & "AND LOJA = " & rowDadosTabela("LOJA").ToString
            End If
        Next
        If Not strComandoSql = "" Then
            ExecutaAtualizacao(ConexaoSQL, strComandoSql, transacao)
        End If
    End Sub

    ''' <summary>
    ''' Returns True when LOJA_USUARIO has a row for this user and store. With no row, the function
    ''' ends without a Return and yields the Boolean default False. It uses parameters and its own
    ''' connection to Config.ConexaoDados.
    ''' </summary>
    Public Function ChecarUsuarioAcessaLoja(Usuario As String, Loja As String) As Boolean
        Using conexaoUsuarioLoja As New SqlClient.SqlConnection(Config.ConexaoDados)
            Using cmdUsuarioLoja As New SqlClient.SqlCommand("SELECT LOJA FROM  LOJA_USUARIO WHERE USUARIO = @Usuario AND  LOJA = @Loja", conexaoUsuarioLoja)
                cmdUsuarioLoja.Parameters.AddWithValue("@Usuario", Usuario)
                cmdUsuarioLoja.Parameters.AddWithValue("@Loja", Loja)
                conexaoUsuarioLoja.Open()
                Using leitorUsuarioLoja As SqlClient.SqlDataReader = cmdUsuarioLoja.ExecuteReader()
                    If leitorUsuarioLoja.HasRows Then
                        Return True
                    End If
                End Using
            End Using
        End Using
    End Function

    ' Runs the statement inside transacao when one is given, else on its own connection.
    Private Sub ExecutaAtualizacao(ConexaoSQL As String, comandoSql As String, transacao As SqlClient.SqlTransaction)
        ' The command runs on the transaction's own connection, which is the same connection the
        ' bulk copy uses.
        If transacao Is Nothing Then InserirAtualizaRegistro(ConexaoSQL, comandoSql) Else Call New SqlClient.SqlCommand(comandoSql, transacao.Connection, transacao).ExecuteNonQuery()
    End Sub

    ''' <summary>
    ''' For each row with ID_PEDIDO and Código Loja, queues deletes of the order and of its items.
    ''' The items are matched on their Loja column. For example, ID_PEDIDO 15 with Código Loja 2
    ''' yields DELETE pedido_item WHERE ID_PEDIDO =15 AND [Loja] = 2 and DELETE pedido WHERE
    ''' ID_PEDIDO =15 AND [Código Loja] = 2.
    ''' </summary>
    Private Sub AtualizaPedidoVenda(dadosTabela As DataTable, ConexaoSQL As String, Optional transacao As SqlClient.SqlTransaction = Nothing)
        Dim strComandoSql As String = ""
        Dim strComandoSqlItem As String = ""

        For Each rowDadosTabela As DataRow In dadosTabela.Rows
            If Not IsDBNull(rowDadosTabela.Item("ID_PEDIDO")) And Not IsDBNull(rowDadosTabela.Item("Código Loja")) Then
                strComandoSql += " DELETE pedido WHERE ID_PEDIDO =" & rowDadosTabela("ID_PEDIDO").ToString & " AND [Código Loja] = " & rowDadosTabela("Código Loja").ToString
                strComandoSqlItem += " DELETE pedido_item WHERE ID_PEDIDO =" & rowDadosTabela("ID_PEDIDO").ToString & " AND [Loja] = " & rowDadosTabela("Código Loja").ToString
            End If
        Next

        ' The item batch runs before the order batch, so item rows referencing an order are gone
        ' before the order itself is deleted.
        If Not strComandoSqlItem = "" Then
            ExecutaAtualizacao(ConexaoSQL, strComandoSqlItem, transacao)
        End If

        If Not strComandoSql = "" Then
            ExecutaAtualizacao(ConexaoSQL, strComandoSql, transacao)
        End If
    End Sub

#End Region

#Region "Funções utilizadas pelos programas EXE"

    ''' <summary>
    ''' Formats reprint text for a POS printer after loading the print font settings for the
    ''' production point and terminal from the given INI file.
    ''' </summary>
    Public Function FormatacaoReimpressaoDeCaixa(strConn As String, PontoProducao As String, TextoImpressao As String, ArquivoINI As String, terminal As String) As String

        Dim strTextoImpressaoPOS As String = ""
        Dim str As String = ""

        CarregaFonteImpressao(strConn, PontoProducao, ArquivoINI, terminal)

        ' Each non-empty line returned by Le_Linha loses its first two characters and gets the
        ' Expandido prefix at indexes 2, 6 and 7, or the Normal prefix otherwise, followed by
        ' CRLF. For example, "  TOTAL" at index 2 becomes Expandido & "TOTAL" & CRLF.
        For i = 0 To TextoImpressao.Length

            str = Util.FileIO.Le_Linha(TextoImpressao, CShort(i))

            If Not str = "" Then
                str = str.Substring(2)
                If i = 2 Or i = 6 Or i = 7 Then
                    strTextoImpressaoPOS = strTextoImpressaoPOS & Expandido & str & vbCrLf
                Else
                    strTextoImpressaoPOS = strTextoImpressaoPOS & Normal & str & vbCrLf
                End If
            End If
        Next

        Return strTextoImpressaoPOS

    End Function


#End Region

#Region "Historico Movimentação Estoque"

    ''' <summary>
    ''' Records a stock movement. It reads the current quantity from Estoque or Estoque Auxiliar,
    ''' then inserts it together with the prior quantity, the moved amount, the operation, the cash
    ''' date and the cash number through HistoricoMovimentacaoEstoque_Insert. The read uses conexao,
    ''' but the insert always goes to Config.ConexaoDados, and errors are logged, not rethrown.
    ''' </summary>
    Public Sub GravarHistoricoMovimentacaoEstoque(conexao As String, codigoProduto As String, quantidadeAnterior As String, quantidadeMovimentacao As String, tipoOperacao As String, descricaoTipoOperacao As String,
                                                     numeroLoja As String, Optional estoqueAuxiliar As Boolean = False, Optional codigoEstoqueAuxiliar As String = "")
        Try

            Dim quantidadeAtual As String = GetQuantidadeAtualEstoque(conexao, codigoProduto, numeroLoja, estoqueAuxiliar, codigoEstoqueAuxiliar)

            Dim strComandoSql As String
            strComandoSql = String.Format("EXEC HistoricoMovimentacaoEstoque_Insert {0}, {1}, {2}, {3}, {4}, {5}, {6}, {7}, {8}, {9}, {10}",
                                                Texto.banco(numeroLoja), _
                                                Numero.banco(codigoProduto), _
                                                Numero.banco(quantidadeAnterior), _
                                                Numero.banco(quantidadeMovimentacao), _
                                                Numero.banco(quantidadeAtual), _
                                                Texto.banco(tipoOperacao), _
                                                Texto.banco(descricaoTipoOperacao), _
                                                Util.Data.banco(ConfigDataCaixa), _
                                                Numero.banco(CaixaNumero), _
                                                Booleano.banco(estoqueAuxiliar), _
                                                Numero.banco(codigoEstoqueAuxiliar))

            QueryExecuteBD(Config.ConexaoDados, strComandoSql, Config.TemWEB, , False)
        Catch ex As Exception
            cErro.GravaLogErro(ex, , "GravarHistoricoMovimentacaoEstoque")
        End Try
    End Sub

    ''' <summary>
    ''' Reads [Quantidade Estoque] from [Estoque Auxiliar], filtered by product, store and stock
    ''' code, when estoqueAuxiliar is set, and from [Estoque] by product and store otherwise. The
    ''' value comes back through Retorno1; on an exception, the error is logged and the function
    ''' returns Nothing.
    ''' </summary>
    Public Function GetQuantidadeAtualEstoque(conexao As String, codigoProduto As String, numeroLoja As String, _
                                               Optional estoqueAuxiliar As Boolean = False, Optional codigoEstoqueAuxiliar As String = "") As String
        Try
            Dim strCampoRetorno As String

            Dim strComandoSql As String = ""
            If estoqueAuxiliar Then
                strComandoSql = String.Format("SELECT [Quantidade Estoque] FROM [Estoque Auxiliar] WHERE [Código Produto] = {0} AND [Loja] = {1} AND [Código Estoque] = {2}",
                                                Numero.banco(codigoProduto), _
                                                Numero.banco(numeroLoja), _
                                                Numero.banco(codigoEstoqueAuxiliar))

            Else
                strComandoSql = String.Format("SELECT [Quantidade Estoque] FROM [Estoque] WHERE [Código Produto] = {0} AND [Loja] = {1}",
                                                Numero.banco(codigoProduto), _
                                                Numero.banco(numeroLoja))

            End If

            ProcuraCampos1("Quantidade Estoque", conexao, strComandoSql, Config.TemWEB)
            strCampoRetorno = Retorno1


            Return strCampoRetorno
        Catch ex As Exception
            cErro.GravaLogErro(ex, , "GetQuantidadeAtualEstoque")

        End Try
    End Function

#End Region

End Class
End Namespace
