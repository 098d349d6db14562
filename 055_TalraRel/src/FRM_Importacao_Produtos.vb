' Downloads zipped catalog packages over FTP and unpacks each into an Access database. It merges
' that database's product, composition, add-on, group, preparation-mode and unit tables into the
' SQL Server database, then uploads a dated marker file. Load only shows the status text and
' starts Timer1. The first tick runs FrmLoad, which runs ValidaArquivo and then closes the form.
' ValidaArquivo calls the Copy methods in a fixed order for each package and stops at the first
' one that returns False. Each Copy method reads the source rows through the Jet OLE DB provider
' and writes them through a SqlConnection, and CloseAllow decides whether a close request is
' honoured.
Partial Public Class FRM_Importacao_Produtos

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Read by the Closing handler, which cancels every close while this is False. It starts False
    ''' and is set to True only by CloseFRM and Timer1_Tick, so the user cannot close the form while
    ''' an import is running.
    ''' </summary>
    Dim CloseAllow As Boolean

    ''' <summary>
    ''' No import work is done here. Enabling Timer1 moves the import to a Tick event that is raised
    ''' from the message loop after Load returns, so the form and PbText can appear before the
    ''' long-running work starts.
    ''' </summary>
    Private Sub FRM_Importacao_Produtos_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try

            PbText.Visible = True
            Timer1.Enabled = True

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' FrmLoad is False on every path, whether ValidaArquivo succeeds, fails or throws. As a
    ''' result, Timer1_Tick closes the form once the import has finished. Any exception is shown in
    ''' a message box before returning.
    ''' </summary>
    Private Function FrmLoad() As Boolean
        FrmLoad = False

        Try

            If ValidaArquivo() = True Then
                FrmLoad = False
            Else
                FrmLoad = False
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Returns True only when the download, extraction and every package in the mdb loop finish
    ''' without an early exit. Each failing step sets False and leaves through Exit Function. The
    ''' Finally block still runs on those exits, so the cleanup and cursor reset below always
    ''' happen.
    ''' </summary>
    Private Function ValidaArquivo() As Boolean
        ValidaArquivo = False

        ' Shared by both loops and read again in Finally. After the loops it still refers to the
        ' last file either loop visited, which the cleanup uses to detect an unfinished file.
        Dim Arquivo As System.IO.FileInfo

        Try

            Dim temImportacao As Boolean

            temImportacao = False

            PbText.Visible = True

            ' The wait cursor covers the download, extraction and all table copies. Finally
            ' restores it on every exit path.
            System.Windows.Forms.Cursor.Current = Cursors.WaitCursor

            Dim Internet As New ClassesMisterChefNet.ClassesInternet

            Internet.CaminhoImportaProduto()

            ' The download result is not acted on. Even if the download fails, the loops below
            ' still process any LJ*.zip or LJ*.mdb files already in the local received folder. The
            ' remote folder is the site directory followed by "/" and the store number from
            ' ConfigLoja.
            If Internet.DownloadFileFTP("C:\Ms\MisterChefNet\Dados\Cadastros\Recebidos\", Licenca_DiretorioSite & "/" & UsarCLS.CDbl2(UsarCLS.ConfigLoja), UsarCLS.ConfigEnderecoFTP, UsarCLS.ConfigUsuarioFTP, UsarCLS.ConfigPaswordFTP, "*.zip", False, True, True) = False Then

            End If

            PbText.Visible = False

            FrmEvento()

            Dim Dir As System.IO.DirectoryInfo = New System.IO.DirectoryInfo("C:\Ms\MisterChefNet\Dados\Cadastros\Recebidos\")

            Dim haArquivos = False

            ' Each package is extracted into its own folder. The name of the database expected
            ' inside is the zip name minus its last four characters plus ".mdb", so LJ00001.zip
            ' yields LJ00001.mdb. A zip is deleted only after a successful extraction. A failed
            ' one is reported and left on disk while the loop moves on to the next file.
            For Each Arquivo In Dir.GetFiles("LJ*.zip")

                If ZipExtrairArquivo(AxActiveZip1, Arquivo.Directory.FullName & "\", Arquivo.Name, Arquivo.Directory.FullName & "\", Mid(Arquivo.Name, 1, Len(Arquivo.Name) - 4) & ".mdb", ConfigSenhaZip) = False Then
                    MsgBox("Erro ao extrair arquivo " & Arquivo.Name, MsgBoxStyle.Critical, UsarCLS.paf_nome)
                Else

                    If System.IO.File.Exists(Arquivo.FullName) Then
                        System.IO.File.Delete(Arquivo.FullName)
                    End If

                End If

            Next

            ' Each database goes through a fixed sequence: drop any previous link to it, link it,
            ' validate, then copy products, compositions, add-ons (unless disabled by
            ' configuration), groups, preparation modes and units. The sequence is ordered because
            ' products come first and units last. Any failing step aborts the whole import, and
            ' the Finally block then handles the file that was left behind.
            For Each Arquivo In Dir.GetFiles("LJ*.mdb")

                ' Set before any step runs, so even a package that later fails marks the run as
                ' having had something to import. EnviaDataAtualizacao is only reached, though, if
                ' the loop completes.
                temImportacao = True

                '[APAGAR BD]
                If UsarCLS.linkedDelete(Arquivo.FullName, UsarCLS.ConexaoMDB, False) = False Then

                End If

                '[COPIAR TABELAS]
                If UsarCLS.linkedMdbInsert(UsarCLS.ConexaoMDB, Arquivo.FullName, Arquivo.FullName) = False Then
                    ' Returning here skips EnviaDataAtualizacao and the success message. The mdb
                    ' file still exists, so the Finally block warns the user and removes it.
                    ValidaArquivo = False
                    Exit Function
                End If

                '[VALIDAR]
                If UsarCLS.linkedValida(UsarCLS.ServidorDados, UsarCLS.ConexaoMDB) = False Then
                    ValidaArquivo = False
                    Exit Function
                End If

                '[COPIAR PRODUTO]
                If CopyProduto(Arquivo.FullName) = False Then
                    ValidaArquivo = False
                    Exit Function
                End If

                '[COPIAR COMPOSICOES]
                If CopyComposicao(Arquivo.FullName) = False Then
                    ValidaArquivo = False
                    Exit Function
                End If

                '[COPIAR ADICIONAIS]
                If UsarCLS.Config_MultiLojas_Nao_Importar_Adicionais = False Then

                    ' This step is skipped when the add-ons option is set. In that case the
                    ' Adicionais table keeps its current rows, because CopyEspecial is the only
                    ' place that deletes them for the store.
                    If CopyEspecial(Arquivo.FullName) = False Then
                        ValidaArquivo = False
                        Exit Function
                    End If


                End If

                '[COPIAR SUBGRUPOS]
                If CopySubgrupo(Arquivo.FullName) = False Then
                    ValidaArquivo = False
                    Exit Function
                End If

                '[COPIAR MODO PREPARO]
                If CopyModoPreparo(Arquivo.FullName) = False Then
                    ValidaArquivo = False
                    Exit Function
                End If

                '[COPIAR UNIDADES]
                If CopyUnidade(Arquivo.FullName) = False Then
                    ValidaArquivo = False
                    Exit Function
                End If

                ' The link is removed after the copies and before the file is deleted. The result
                ' is ignored, just as it is for the first removal.
                If UsarCLS.linkedDelete(Arquivo.FullName, UsarCLS.ConexaoMDB, False) = False Then

                End If

                ' Both branches set haArquivos, so the success message appears whenever at least
                ' one database completes every step. Deleting the file here is also what stops the
                ' Finally block from treating it as a failed import.
                If System.IO.File.Exists(Arquivo.FullName) = False Then

                    haArquivos = True

                Else

                    haArquivos = True

                    '[APAGAR BD]
                    System.IO.File.Delete(Arquivo.FullName)

                End If

            Next

            ' The date marker is uploaded only after at least one package was processed and the
            ' loop finished. Its Boolean result is not checked here.
            If temImportacao = True Then
                EnviaDataAtualizacao()
            End If

            If haArquivos = True Then
                MsgBox("Importação concluída com sucesso !", MsgBoxStyle.Information, "Mister Cher.net")
            End If

            ' Success is reported only after every package and the marker upload were attempted.
            ' An exception caught below leaves the result False.
            ValidaArquivo = True

        Catch ex As Exception
            MsgBox(ex.Message)
        Finally

            ' A file that still exists at this point means the last one visited was not fully
            ' processed. This covers a failed copy step, an exception, or a zip that failed
            ' extraction when no database followed. The user is asked to request a new export, and
            ' the link and the file are removed.
            If Not Arquivo Is Nothing Then
                If System.IO.File.Exists(Arquivo.FullName) Then
                    MsgBox("Ocorreu um erro com a importação dos produtos, solicite uma nova exportação a central !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                    UsarCLS.linkedDelete(Arquivo.FullName, UsarCLS.ConexaoMDB, False)
                    System.IO.File.Delete(Arquivo.FullName)
                End If
            End If

            ' Cleared again here because an early exit skips the other places where the status
            ' text is hidden.
            PbText.Visible = False

            System.Windows.Forms.Cursor.Current = Cursors.Default

        End Try

    End Function

    ''' <summary>
    ''' Replaces every old LJ*.txt marker in the local Cadastros folder with one new empty file and
    ''' uploads it to the store's site folder. Returns False if writing the file fails or the upload
    ''' fails, and also when any exception occurs, which is caught without a message.
    ''' </summary>
    Private Function EnviaDataAtualizacao() As Boolean
        Try

            EnviaDataAtualizacao = False

            Dim Arquivo As System.IO.FileInfo

            UsarCLS.RotinaErro = "EnviaDataAtualizacao"

            Dim Internet As New ClassesMisterChefNet.ClassesInternet

            Internet.CaminhoImportaProduto()

            Dim nomeArquivoTXT As String
            Dim PathLocalArq As String = "C:\Ms\MisterChefNet\Dados\Cadastros\"
            Dim Dir As System.IO.DirectoryInfo = New System.IO.DirectoryInfo(PathLocalArq)

            ' Deleting old markers first leaves only the newest file in the folder.
            For Each Arquivo In Dir.GetFiles("LJ*.txt")
                If System.IO.File.Exists(Arquivo.FullName) Then
                    System.IO.File.Delete(Arquivo.FullName)
                End If
            Next

            ' The name is "LJ", the store number formatted to width 5, "Dt", then the day and
            ' month each formatted to width 2 and the four-digit year. The result reads
            ' day-month-year in that order.
            nomeArquivoTXT = "LJ" & UsarCLS.Formata_Numero_Fixo(UsarCLS.ConfigLoja, 5, 0) & "Dt" & _
                                            UsarCLS.Formata_Numero_Fixo(Now.Day, 2, 0) & UsarCLS.Formata_Numero_Fixo(Now.Month, 2, 0) & Now.Year & ".Txt"

            ' The file is written with empty content. Only its name carries the date information.
            If UsarCLS.Grava_Arquivo_Texto(PathLocalArq & nomeArquivoTXT, "") = False Then
                Exit Function
            End If

            ' The upload target is the site directory plus "/" and the store number, the same
            ' place ValidaArquivo downloads from. Failure is reported to the user before returning
            ' False.
            If Internet.UploadArquivoFTP(Config_Site, Config_Site_Usuario, Config_Site_Senha, Licenca_DiretorioSite & "/" & UsarCLS.CDblMister(UsarCLS.ConfigLoja), PathLocalArq & nomeArquivoTXT, True) = False Then
                MsgBox("Erro ao copiar (data ultima atualização) para o site !", MsgBoxStyle.Critical, UsarCLS.paf_nome)
                Exit Function
            End If

            EnviaDataAtualizacao = True


        Catch ex As Exception
        End Try
    End Function

    ''' <summary>
    ''' Closes through CloseFRM so that the Closing handler sees CloseAllow as True and does not
    ''' cancel.
    ''' </summary>
    Private Sub PbMenuFim_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try

            CloseFRM()

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' CloseAllow must be set before Me.Close. The Closing handler runs during that call and
    ''' cancels if the flag is still False.
    ''' </summary>
    Private Sub CloseFRM()
        Try
            CloseAllow = True
            Me.Close()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Expands every group as soon as grouping ends, so the rows in each group stay visible.
    ''' </summary>
    Private Sub GridView1_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView1.EndGrouping
        Try

            GridView1.ExpandAllGroups()

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The timer is turned off first so the import runs only once per form load. If FrmLoad returns
    ''' False the form closes, which, as written, happens after every run.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        Try

            Timer1.Enabled = False

            If FrmLoad() = False Then
                CloseAllow = True
                Me.Close()
            End If

        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Opens a Jet connection to the given mdb and asks for its column schema. The restriction
    ''' array is catalog, schema, table and column, so only the table name filters the rows. The
    ''' returned schema table becomes GridControl2's data source. The function never assigns its
    ''' DataSet result. Errors are shown in a message box.
    ''' </summary>
    Private Function CarregaEstrutura2(ByVal arqName As String, ByVal TableName As String) As DataSet
        Try

            'Cria a Coneção com o DataBase usando o provedor Jet4.0Ole e atribuindo o arquivo como origem dos dados 
            Dim ConexaoOleDb As String = "Provider=Microsoft.jet.oledb.4.0;Data Source=" & arqName
            Dim BD As OleDb.OleDbConnection = New OleDb.OleDbConnection()
            BD.ConnectionString = ConexaoOleDb

            'Abre a Coneção 
            BD.Open()

            Dim sheldb As OleDb.OleDbSchemaGuid = New OleDb.OleDbSchemaGuid()

            'Pede o esquema das Colunas da Tabela informada
            Dim Tabela = BD.GetOleDbSchemaTable(OleDb.OleDbSchemaGuid.Columns, New Object() {Nothing, Nothing, TableName, Nothing})

            'Define a DataGrid que vai exibir o Schema  
            GridControl2.DataSource = Tabela

            'Fecha a Coneção com o BD 
            BD.Close()

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Loads the SQL Server column list of one table, ordered by column name, into GridControl2.
    ''' CopyProduto then walks GridView1 reading COLUMN_NAME and DATA_TYPE, so this grid content
    ''' determines which fields an update writes and how each value is formatted. The callers ignore
    ''' the Boolean result.
    ''' </summary>
    Private Function CarregaEstrutura(ByVal StringConnR As String, ByVal TableName As String) As Boolean
        CarregaEstrutura = False
        Try

            ' The table name is placed directly inside the quoted literal, so a name that contains
            ' a quote would break the query.
            If GridLoadModulo(StringConnR, GridControl2, "SELECT * FROM INFORMATION_SCHEMA.Columns WHERE TABLE_NAME = '" & TableName & "' ORDER BY [COLUMN_NAME]", False) = True Then
                CarregaEstrutura = True
            Else
                CarregaEstrutura = False
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Imports the Estoque table row by row, matching on product code plus store. A row missing
    ''' from the local database is inserted whole from the linked mdb. An existing row is updated
    ''' field by field with a SET list built from the schema grid, leaving out identity and stock
    ''' fields and any group of fields the import options disable. Returns True only after every row
    ''' is handled. Any failure shows a message and returns False.
    ''' </summary>
    Private Function CopyProduto(ByVal arqName As String) As Boolean

        CopyProduto = False

        Dim Sql As String

        Try

            Dim T_Registro As Long

            pbControl3.Position = 0
            Me.Text = "Atualizando Tabela de " & "Produtos" & "..."

            pbControl3.Visible = True

            FrmEvento()

            Dim T_Tabela As String
            Dim Valor_Campo As String
            Dim Controle_Registro As Long = 0

            '[CARREGA ESTRUTURA DA TABELA]
            CarregaEstrutura(UsarCLS.ConexaoDados, "Estoque")

            ' Reads the source rows ordered by product code so the progress bar advances in code
            ' order. The rows of the local Estoque table drive nothing here; only the source rows
            ' are processed.
            Dim SqlConsulta As String = "SELECT * FROM [" & "Estoque" & "] ORDER BY [Código Produto]"

            Dim ConexaoOleDb As String = "Provider=Microsoft.jet.oledb.4.0;Data Source=" & arqName
            Dim ds As New System.Data.DataSet

            ds = UsarCLS.RetornaDataSetAccess(ConexaoOleDb, SqlConsulta)

            Dim Contador1 As Long = 0

            ' The row count is saved for the progress calculation further down.
            T_Registro = ds.Tables(0).Rows.Count

            '[PREENCHE VARIAVEIS]
            T_Tabela = UsarCLS.PreparaCamposInsert(UsarCLS.ConexaoDados, "Estoque")

            Dim server_connectionString As String = UsarCLS.ConexaoMDB
            ' Inserts go through this connection opened with ConexaoMDB. Existence checks and
            ' updates use ConexaoDados through UsarCLS helpers, so the two kinds of writes are not
            ' on one connection or transaction.
            Using server_connection As New SqlClient.SqlConnection(server_connectionString)
                server_connection.Open()

                For Contador1 = 0 To ds.Tables(0).Rows.Count - 1 Step 1

                    ' The existence test is by product code and store together. The same code
                    ' under another store counts as a different product and is inserted.
                    If UsarCLS.ProcuraCampos1("Código Produto", UsarCLS.ConexaoDados, "SELECT [Código Produto] FROM Estoque WHERE [Código Produto] = " & UsarCLS.crtNumero(ds.Tables(0).Rows(Contador1).Item("Código Produto")) & " AND [Loja] = " & UsarCLS.crtNumero(ds.Tables(0).Rows(Contador1).Item("Loja")), False) = False Then

                        ' The mdb path is the server part of a four-part name, the same path
                        ' ValidaArquivo passed to linkedMdbInsert. The product code and store
                        ' travel as parameters, so exactly the matching source rows are copied.
                        Dim Command2 As New SqlClient.SqlCommand("INSERT INTO [" & UsarCLS.ServidorDados & "].[" & UsarCLS.BancoDados & "].dbo.[Estoque] (" & T_Tabela & ") SELECT " & T_Tabela & " FROM [" & arqName & "]...[Estoque]" & _
                          " WHERE [Código Produto] = @CodigoProduto AND [Loja] = @Loja", server_connection)
                        Command2.Parameters.AddWithValue("@CodigoProduto", ds.Tables(0).Rows(Contador1).Item("Código Produto"))
                        Command2.Parameters.AddWithValue("@Loja", ds.Tables(0).Rows(Contador1).Item("Loja"))
                        Command2.ExecuteNonQuery()

                        ' With touch ordering import switched off, a newly inserted product gets
                        ' its Ordem Touch from MaximaOrdemTouch for its store, subgroup and
                        ' hide-from-menu flag instead of the value copied from the source. A
                        ' failure here aborts the whole import.
                        If UsarCLS.Config_MultiLojas_Nao_Importar_Ordenacao_touch = True Then
                            If UsarCLS.QueryExecuteBD(UsarCLS.ConexaoDados, "UPDATE [Estoque] SET [Ordem Touch] = " & UsarCLS.C_numCampo(UsarCLS.MaximaOrdemTouch(UsarCLS.ConexaoDados, ds.Tables(0).Rows(Contador1).Item("Loja"), False, ds.Tables(0).Rows(Contador1).Item("Subgrupo"), CBool2(ds.Tables(0).Rows(Contador1).Item("Não Exibir no Cardápio"))), False) & " WHERE [Código Produto] = " & UsarCLS.C_numCampo(ds.Tables(0).Rows(Contador1).Item("Código Produto"), False) & " AND [Loja] = " & UsarCLS.C_numCampo(ds.Tables(0).Rows(Contador1).Item("Loja"), False), False) = False Then
                                CopyProduto = False
                                Exit Function
                            End If
                        End If

                    Else

                        ' Update path. Each destination column in GridView1 is either skipped with
                        ' GoTo Proximo or appended to Sql as one "[column] = value" pair. One
                        ' UPDATE is then run for the row.
                        Dim Contador3 As Long
                        Dim CampoSelecionado As String

                        For Contador3 = 0 To GridView1.DataRowCount - 1 Step 1

                            ' Names are compared in upper case so a column matches regardless of
                            ' the case stored in the schema.
                            CampoSelecionado = UCase(GridView1.GetRowCellDisplayText(Contador3, "COLUMN_NAME"))

                            '[VALIDIANDO OS IMPORTADORES]
                            If CampoSelecionado <> "CÓDIGO PRODUTO" And CampoSelecionado <> "LOJA" And CampoSelecionado <> "QUANTIDADE ESTOQUE" And CampoSelecionado <> "PREÇO COMPRA" And CampoSelecionado <> "ENCOMENDADO" Then

                                If CampoSelecionado = "IMPOSTO" Or CampoSelecionado = "TRIBUTO" Then

                                    If UsarCLS.Config_MultiLojas_Nao_Importar_Tributos = True Then
                                        GoTo Proximo
                                    End If

                                ElseIf CampoSelecionado = "PREÇO VENDA" Then

                                    ' The sale price is copied only when the price option is off
                                    ' and the source row has Bloquear Preço set. That case jumps
                                    ' to ValidaProximo and writes the price. With the option off
                                    ' and Bloquear Preço False, GoTo Proximo keeps the local
                                    ' price.
                                    If UsarCLS.Config_MultiLojas_Nao_Importar_Preco_Venda = True Then
                                        GoTo Proximo
                                    Else
                                        If ds.Tables(0).Rows(Contador1).Item("Bloquear Preço") = True Then
                                            GoTo ValidaProximo
                                        End If
                                        GoTo Proximo
                                    End If

                                ElseIf CampoSelecionado = "LOCAL IMPRESSÃO" Then

                                    If UsarCLS.Config_MultiLojas_Nao_Importar_Local_Impressao = True Then
                                        GoTo Proximo
                                    End If

                                ElseIf CampoSelecionado = "EXIBE ADICIONAL" Or CampoSelecionado = "EXIBE ADICIONAL EM CASCATA" Or CampoSelecionado = "UM ADICIONAL" Or CampoSelecionado = "NAO VENDER ADICIONAL" Then

                                    If UsarCLS.Config_MultiLojas_Nao_Importar_Adicionais = True Then
                                        GoTo Proximo
                                    End If

                                ElseIf CampoSelecionado = "PROMO HABILITADO" Or CampoSelecionado = "PROMO DATA INICIO" Or CampoSelecionado = "PROMO DATA FIM" Or CampoSelecionado = "PROMO HORA INICIO" Or CampoSelecionado = "PROMO HORA FIM" Or _
                                CampoSelecionado = "PROMO DOMINGO" Or CampoSelecionado = "PROMO SEGUNDA" Or CampoSelecionado = "PROMO TERÇA" Or CampoSelecionado = "PROMO QUARTA" Or CampoSelecionado = "PROMO QUINTA" Or CampoSelecionado = "PROMO SEXTA" Or CampoSelecionado = "PROMO SABADO" Or _
                                CampoSelecionado = "PROMO PREÇO" Or CampoSelecionado = "PROMO PERCENTUAL" Then

                                    If UsarCLS.Config_MultiLojas_Nao_Importar_Promocoes = True Then
                                        GoTo Proximo
                                    End If

                                ElseIf CampoSelecionado = "ORDEM TOUCH" Then

                                    If UsarCLS.Config_MultiLojas_Nao_Importar_Ordenacao_touch = True Then
                                        GoTo Proximo
                                    End If

                                ElseIf CampoSelecionado = "ORDEM MAIS VENDIDOS" Or CampoSelecionado = "MAIS VENDIDOS" Then

                                    If UsarCLS.Config_MultiLojas_Nao_Importar_Mais_Vendidos = True Then
                                        GoTo Proximo
                                    End If

                                End If

' Reached by falling through from every column not skipped above, and by the GoTo for a locked
' sale price.
ValidaProximo:

                                ' The column name from the grid is used as the lookup key in the
                                ' source row. A destination column missing from the source table
                                ' raises an exception and aborts the import. A DBNull value
                                ' becomes an empty string, and the formatter picked below decides
                                ' how that appears.
                                If IsDBNull(ds.Tables(0).Rows(Contador1).Item(GridView1.GetRowCellDisplayText(Contador3, "COLUMN_NAME"))) = False Then
                                    Valor_Campo = ds.Tables(0).Rows(Contador1).Item(GridView1.GetRowCellDisplayText(Contador3, "COLUMN_NAME"))
                                Else
                                    Valor_Campo = ""
                                End If

                                ' The SQL Server data type chooses the formatter. A type not
                                ' listed in these branches adds nothing to the SET list, so that
                                ' column keeps its current value.
                                Dim Tipo_Campo As String = UCase(GridView1.GetRowCellDisplayText(Contador3, "DATA_TYPE"))

                                If Tipo_Campo = "BIT" Then

                                    ' An empty Sql means this is the first pair and needs no
                                    ' leading comma. A Nothing string equals "" in Visual Basic,
                                    ' so the first column of the first row also takes this branch.
                                    ' After "[Descrição] = 'x'", the next pair is appended as
                                    ' ",[Ativo] = 1".
                                    If Sql = "" Then
                                        Sql = Sql & "[" & GridView1.GetRowCellDisplayText(Contador3, "COLUMN_NAME") & "] = " & UsarCLS.crtBooleano(Valor_Campo)
                                    Else
                                        Sql = Sql & ",[" & GridView1.GetRowCellDisplayText(Contador3, "COLUMN_NAME") & "] = " & UsarCLS.crtBooleano(Valor_Campo)
                                    End If

                                ElseIf Tipo_Campo = "DATETIME" Or Tipo_Campo = "SMALLDATETIME" Then

                                    If Sql = "" Then
                                        Sql = Sql & "[" & GridView1.GetRowCellDisplayText(Contador3, "COLUMN_NAME") & "] = " & UsarCLS.crtData(Valor_Campo)
                                    Else
                                        Sql = Sql & ",[" & GridView1.GetRowCellDisplayText(Contador3, "COLUMN_NAME") & "] = " & UsarCLS.crtData(Valor_Campo)
                                    End If

                                ElseIf Tipo_Campo = "FLOAT" Or Tipo_Campo = "INT" Or Tipo_Campo = "BIGINT" Or Tipo_Campo = "MONEY" Or Tipo_Campo = "DECIMAL" Or Tipo_Campo = "NUMERIC" Or Tipo_Campo = "REAL" Or Tipo_Campo = "SMALLINT" Or Tipo_Campo = "SMALLMONEY" Then

                                    If Sql = "" Then
                                        Sql = Sql & "[" & GridView1.GetRowCellDisplayText(Contador3, "COLUMN_NAME") & "] = " & UsarCLS.crtNumeroNullo(Valor_Campo)
                                    Else
                                        Sql = Sql & ",[" & GridView1.GetRowCellDisplayText(Contador3, "COLUMN_NAME") & "] = " & UsarCLS.crtNumeroNullo(Valor_Campo)
                                    End If

                                ElseIf Tipo_Campo = "NVARCHAR" Or Tipo_Campo = "CHAR" Or Tipo_Campo = "NCHAR" Or Tipo_Campo = "NTEXT" Or Tipo_Campo = "TEXT" Or Tipo_Campo = "VARCHAR" Then

                                    If Sql = "" Then
                                        Sql = Sql & "[" & GridView1.GetRowCellDisplayText(Contador3, "COLUMN_NAME") & "] = " & UsarCLS.crtTexto(Valor_Campo)
                                    Else
                                        Sql = Sql & ",[" & GridView1.GetRowCellDisplayText(Contador3, "COLUMN_NAME") & "] = " & UsarCLS.crtTexto(Valor_Campo)
                                    End If

                                End If

                            End If

' Every skipped column jumps here, so no pair is added for it.
Proximo:

                        Next

                        '[ATUALIZA]
                        If UsarCLS.QueryExecuteBD(UsarCLS.ConexaoDados, "UPDATE [Estoque] SET " & Sql & " WHERE [Código Produto] = " & UsarCLS.crtNumero(ds.Tables(0).Rows(Contador1).Item("Código Produto")) & " AND [Loja] = " & UsarCLS.crtNumero(ds.Tables(0).Rows(Contador1).Item("Loja")), False) = True Then
                            Sql = Nullo
                        Else

                            ' Leaves with CopyProduto still False. ValidaArquivo then stops, and
                            ' the mdb file is removed by its cleanup.
                            MsgBox("Erro ao atualizar produto !", MsgBoxStyle.Critical, UsarCLS.paf_nome)
                            Exit Function

                        End If

                    End If

                    Try
                        ' Progress is the one-based row number over the total, times 100. For
                        ' example, index 49 of 200 rows gives 50 / 200 * 100 = 25. The Try keeps a
                        ' failed update of the progress bar from stopping the import.
                        pbControl3.Position = CInt(((Contador1 + 1) / (T_Registro) * 100))
                    Catch ex As Exception
                    End Try

                    Try
                        FrmEvento()
                    Catch ex As Exception
                    End Try

                Next

                ds.Dispose()

                server_connection.Close()
            End Using

            ' Reached only when every source row has been inserted or updated.
            CopyProduto = True

            Exit Function

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Replaces the compositions of the configured store. It first deletes all of that store's
    ''' rows, then inserts each source row matched by Contador and store. Exceptions are swallowed
    ''' without a message and leave the result False, which makes ValidaArquivo stop.
    ''' </summary>
    Private Function CopyComposicao(ByVal arqName As String) As Boolean
        CopyComposicao = False

        Dim Sql As String

        Try

            Dim T_Registro As Long

            pbControl3.Position = 0
            Me.Text = "Atualizando Tabela de " & "Composições" & "..."

            pbControl3.Visible = True

            FrmEvento()

            Dim T_Tabela As String
            Dim Controle_Registro As Long = 0

            '[CARREGA ESTRUTURA DA TABELA]
            CarregaEstrutura(UsarCLS.ConexaoDados, "Composições")

            Sql = "SELECT * FROM [" & "Composições" & "] ORDER BY [Contador]"

            Dim ConexaoOleDb As String = "Provider=Microsoft.jet.oledb.4.0;Data Source=" & arqName
            Dim ds As New System.Data.DataSet

            '[PREENCHE VARIAVEIS]
            ds = UsarCLS.RetornaDataSetAccess(ConexaoOleDb, Sql)
            T_Tabela = UsarCLS.PreparaCamposInsert(UsarCLS.ConexaoDados, "Composições")

            Dim server_connectionString As String = UsarCLS.ConexaoMDB
            Using server_connection As New SqlClient.SqlConnection(server_connectionString)
                server_connection.Open()

                T_Registro = ds.Tables(0).Rows.Count
                Controle_Registro = 0

                '[EXCLUIR REGISTROS DA LOJA ORIGEM E PERMANECER OUTROS]
                If UsarCLS.QueryExecuteBD(UsarCLS.ConexaoDados, "DELETE FROM [Composições] WHERE [Loja] = " & crtNumero(UsarCLS.ConfigLoja), False) = False Then
                    CopyComposicao = False
                    Exit Function
                End If

                Dim Contador1 As Long

                For Contador1 = 0 To ds.Tables(0).Rows.Count - 1 Step 1

                    ' Here the key values are formatted straight into the text with crtNumero,
                    ' while the other copy methods pass them as parameters.
                    Sql = "INSERT INTO [" & UsarCLS.ServidorDados & "].[" & UsarCLS.BancoDados & "].dbo.[Composições] (" & T_Tabela & ") SELECT " & T_Tabela & " FROM [" & arqName & "]...[Composições]" & _
                                " WHERE [Contador] = " & crtNumero(ds.Tables(0).Rows(Contador1).Item("Contador")) & " AND [Loja] = " & crtNumero(ds.Tables(0).Rows(Contador1).Item("Loja"))
                    Dim Command2 As New SqlClient.SqlCommand(Sql, server_connection)
                    Command2.ExecuteNonQuery()

                    Try
                        pbControl3.Position = CInt(((Contador1 + 1) / (T_Registro) * 100))
                    Catch ex As Exception
                    End Try

                    Try
                        FrmEvento()
                    Catch ex As Exception
                    End Try

                Next

                ds.Dispose()

                server_connection.Close()
            End Using

            CopyComposicao = True

            Exit Function

        Catch ex As Exception
        End Try


    End Function

    ''' <summary>
    ''' Replaces the configured store's add-ons using the same delete-then-insert pattern as
    ''' CopyComposicao, matching each source row by Contador and store. ValidaArquivo calls it only
    ''' when the add-ons option is off. Exceptions are swallowed and return False.
    ''' </summary>
    Private Function CopyEspecial(ByVal arqName As String) As Boolean
        CopyEspecial = False

        Dim Sql As String

        Try

            Dim T_Registro As Long

            pbControl3.Position = 0
            Me.Text = "Atualizando Tabela de " & "Adicionais" & "..."

            pbControl3.Visible = True

            FrmEvento()

            Dim T_Tabela As String
            Dim Controle_Registro As Long = 0

            '[CARREGA ESTRUTURA DA TABELA]
            CarregaEstrutura(UsarCLS.ConexaoDados, "Adicionais")

            Sql = "SELECT * FROM [" & "Adicionais" & "] ORDER BY [Contador]"

            Dim ConexaoOleDb As String = "Provider=Microsoft.jet.oledb.4.0;Data Source=" & arqName
            Dim ds As New System.Data.DataSet

            '[PREENCHE VARIAVEIS]
            ds = UsarCLS.RetornaDataSetAccess(ConexaoOleDb, Sql)
            T_Tabela = UsarCLS.PreparaCamposInsert(UsarCLS.ConexaoDados, "Adicionais")

            Dim server_connectionString As String = UsarCLS.ConexaoMDB
            Using server_connection As New SqlClient.SqlConnection(server_connectionString)
                server_connection.Open()

                T_Registro = ds.Tables(0).Rows.Count
                Controle_Registro = 0

                '[EXCLUIR REGISTROS DA LOJA ORIGEM E PERMANECER OUTROS]
                If UsarCLS.QueryExecuteBD(UsarCLS.ConexaoDados, "DELETE FROM [Adicionais] WHERE [Loja] = " & crtNumero(UsarCLS.ConfigLoja), False) = False Then
                    CopyEspecial = False
                    Exit Function
                End If

                Dim Contador1 As Long

                For Contador1 = 0 To ds.Tables(0).Rows.Count - 1 Step 1

                    Sql = "INSERT INTO [" & UsarCLS.ServidorDados & "].[" & UsarCLS.BancoDados & "].dbo.[Adicionais] (" & T_Tabela & ") SELECT " & T_Tabela & " FROM [" & arqName & "]...[Adicionais]" & _
                                " WHERE [Contador] = " & crtNumero(ds.Tables(0).Rows(Contador1).Item("Contador")) & " AND [Loja] = " & crtNumero(ds.Tables(0).Rows(Contador1).Item("Loja"))
                    Dim Command2 As New SqlClient.SqlCommand(Sql, server_connection)
                    Command2.ExecuteNonQuery()

                    Try
                        pbControl3.Position = CInt(((Contador1 + 1) / (T_Registro) * 100))
                    Catch ex As Exception
                    End Try

                    Try
                        FrmEvento()
                    Catch ex As Exception
                    End Try

                Next

                ds.Dispose()

                server_connection.Close()
            End Using

            CopyEspecial = True

            Exit Function

        Catch ex As Exception
        End Try


    End Function

    ''' <summary>
    ''' Replaces the configured store's groups and subgroups. It deletes that store's rows and
    ''' inserts each source row matched by Código and store, with both passed as parameters. Errors
    ''' are shown and return False.
    ''' </summary>
    Private Function CopySubgrupo(ByVal arqName As String) As Boolean
        CopySubgrupo = False

        Dim Sql As String

        Try

            Dim T_Registro As Long

            pbControl3.Position = 0
            Me.Text = "Atualizando Tabela de " & "Grupos e Subgrupos" & "..."

            pbControl3.Visible = True

            FrmEvento()

            Dim T_Tabela As String
            Dim Controle_Registro As Long = 0

            '[CARREGA ESTRUTURA DA TABELA]
            CarregaEstrutura(UsarCLS.ConexaoDados, "Grupo Subgrupo")

            Sql = "SELECT * FROM [" & "Grupo Subgrupo" & "] ORDER BY [Código]"

            Dim ConexaoOleDb As String = "Provider=Microsoft.jet.oledb.4.0;Data Source=" & arqName
            Dim ds As New System.Data.DataSet

            '[PREENCHE VARIAVEIS]
            ds = UsarCLS.RetornaDataSetAccess(ConexaoOleDb, Sql)
            T_Tabela = UsarCLS.PreparaCamposInsert(UsarCLS.ConexaoDados, "Grupo Subgrupo")

            Dim server_connectionString As String = UsarCLS.ConexaoMDB
            Using server_connection As New SqlClient.SqlConnection(server_connectionString)
                server_connection.Open()

                T_Registro = ds.Tables(0).Rows.Count
                Controle_Registro = 0

                '[EXCLUIR REGISTROS DA LOJA ORIGEM E PERMANECER OUTROS]
                If UsarCLS.QueryExecuteBD(UsarCLS.ConexaoDados, "DELETE FROM [Grupo Subgrupo] WHERE [Loja] = " & crtNumero(UsarCLS.ConfigLoja), False) = False Then
                    CopySubgrupo = False
                    Exit Function
                End If

                Dim Contador1 As Long

                For Contador1 = 0 To ds.Tables(0).Rows.Count - 1 Step 1

                    Sql = "INSERT INTO [" & UsarCLS.ServidorDados & "].[" & UsarCLS.BancoDados & "].dbo.[Grupo Subgrupo] (" & T_Tabela & ") SELECT " & T_Tabela & " FROM [" & arqName & "]...[Grupo Subgrupo]" & _
                                " WHERE [Código] = @Codigo AND [Loja] = @Loja"

                    Dim Command2 As New SqlClient.SqlCommand(Sql, server_connection)
                    Command2.Parameters.AddWithValue("@Codigo", ds.Tables(0).Rows(Contador1).Item("Código"))
                    Command2.Parameters.AddWithValue("@Loja", ds.Tables(0).Rows(Contador1).Item("Loja"))
                    Command2.ExecuteNonQuery()

                    Try
                        pbControl3.Position = CInt(((Contador1 + 1) / (T_Registro) * 100))
                    Catch ex As Exception
                    End Try

                    Try
                        FrmEvento()
                    Catch ex As Exception
                    End Try

                Next

                ds.Dispose()

                server_connection.Close()
            End Using

            CopySubgrupo = True

            Exit Function

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try


    End Function

    ''' <summary>
    ''' Replaces the configured store's preparation modes. It deletes that store's rows, then for
    ''' each source row inserts every linked row that has the same product code and store. Errors
    ''' are shown and return False.
    ''' </summary>
    Private Function CopyModoPreparo(ByVal arqName As String) As Boolean
        CopyModoPreparo = False

        Dim Sql As String

        Try

            Dim T_Registro As Long

            pbControl3.Position = 0
            Me.Text = "Atualizando Tabela de " & "Modo Preparo" & "..."

            pbControl3.Visible = True

            FrmEvento()

            Dim T_Tabela As String
            Dim Controle_Registro As Long = 0

            '[CARREGA ESTRUTURA DA TABELA]
            CarregaEstrutura(UsarCLS.ConexaoDados, "Modo Preparo")

            Sql = "SELECT * FROM [" & "Modo Preparo" & "] ORDER BY [Código Produto]"

            Dim ConexaoOleDb As String = "Provider=Microsoft.jet.oledb.4.0;Data Source=" & arqName
            Dim ds As New System.Data.DataSet

            '[PREENCHE VARIAVEIS]
            ds = UsarCLS.RetornaDataSetAccess(ConexaoOleDb, Sql)
            T_Tabela = UsarCLS.PreparaCamposInsert(UsarCLS.ConexaoDados, "Modo Preparo")

            Dim server_connectionString As String = UsarCLS.ConexaoMDB
            Using server_connection As New SqlClient.SqlConnection(server_connectionString)
                server_connection.Open()

                T_Registro = ds.Tables(0).Rows.Count
                Controle_Registro = 0

                '[EXCLUIR REGISTROS DA LOJA ORIGEM E PERMANECER OUTROS]
                If UsarCLS.QueryExecuteBD(UsarCLS.ConexaoDados, "DELETE FROM [Modo Preparo] WHERE [Loja] = " & crtNumero(UsarCLS.ConfigLoja), False) = False Then
                    CopyModoPreparo = False
                    Exit Function
                End If

                Dim Contador1 As Long

                For Contador1 = 0 To ds.Tables(0).Rows.Count - 1 Step 1

                    Sql = "INSERT INTO [" & UsarCLS.ServidorDados & "].[" & UsarCLS.BancoDados & "].dbo.[Modo Preparo] (" & T_Tabela & ") SELECT " & T_Tabela & " FROM [" & arqName & "]...[Modo Preparo]" & _
                                " WHERE [Código Produto] = @CodigoProduto AND [Loja] = @Loja"
                    Dim Command2 As New SqlClient.SqlCommand(Sql, server_connection)
                    Command2.Parameters.AddWithValue("@CodigoProduto", ds.Tables(0).Rows(Contador1).Item("Código Produto"))
                    Command2.Parameters.AddWithValue("@Loja", ds.Tables(0).Rows(Contador1).Item("Loja"))
                    Command2.ExecuteNonQuery()

                    Try
                        pbControl3.Position = CInt(((Contador1 + 1) / (T_Registro) * 100))
                    Catch ex As Exception
                    End Try

                    Try
                        FrmEvento()
                    Catch ex As Exception
                    End Try

                Next

                ds.Dispose()

                server_connection.Close()
            End Using

            CopyModoPreparo = True

            Exit Function

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try


    End Function


    ''' <summary>
    ''' Units are not split by store. Every destination row is deleted, whatever its store, and then
    ''' each source row is inserted by its id. After this step the unit table matches the package
    ''' exactly.
    ''' </summary>
    Private Function CopyUnidade(ByVal arqName As String) As Boolean
        CopyUnidade = False

        Dim Sql As String

        Try

            Dim T_Registro As Long

            pbControl3.Position = 0
            Me.Text = "Atualizando Tabela de " & "Unidades" & "..."

            pbControl3.Visible = True

            FrmEvento()

            Dim T_Tabela As String
            Dim Controle_Registro As Long = 0

            '[CARREGA ESTRUTURA DA TABELA]
            CarregaEstrutura(UsarCLS.ConexaoDados, "Unidades")

            Sql = "SELECT * FROM [" & "Unidades" & "] "

            Dim ConexaoOleDb As String = "Provider=Microsoft.jet.oledb.4.0;Data Source=" & arqName
            Dim ds As New System.Data.DataSet

            '[PREENCHE VARIAVEIS]
            ds = UsarCLS.RetornaDataSetAccess(ConexaoOleDb, Sql)
            T_Tabela = UsarCLS.PreparaCamposInsert(UsarCLS.ConexaoDados, "Unidades")

            Dim server_connectionString As String = UsarCLS.ConexaoMDB
            Using server_connection As New SqlClient.SqlConnection(server_connectionString)
                server_connection.Open()

                T_Registro = ds.Tables(0).Rows.Count
                Controle_Registro = 0

                '[EXCLUIR TODOS OS REGISTROS]
                If UsarCLS.QueryExecuteBD(UsarCLS.ConexaoDados, "DELETE FROM [Unidades] ", False) = False Then
                    CopyUnidade = False
                    Exit Function
                End If

                Dim Contador1 As Long

                For Contador1 = 0 To ds.Tables(0).Rows.Count - 1 Step 1

                    Sql = "INSERT INTO [" & UsarCLS.ServidorDados & "].[" & UsarCLS.BancoDados & "].dbo.[Unidades] (" & T_Tabela & ") SELECT " & T_Tabela & " FROM [" & arqName & "]...[Unidades]" & _
                                " WHERE [id] = @Id"

                    Dim Command2 As New SqlClient.SqlCommand(Sql, server_connection)
                    Command2.Parameters.AddWithValue("@Id", ds.Tables(0).Rows(Contador1).Item("id"))
                    Command2.ExecuteNonQuery()

                    Try
                        pbControl3.Position = CInt(((Contador1 + 1) / (T_Registro) * 100))
                    Catch ex As Exception
                    End Try

                    Try
                        FrmEvento()
                    Catch ex As Exception
                    End Try

                Next

                ds.Dispose()

                server_connection.Close()
            End Using

            CopyUnidade = True

            Exit Function

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try


    End Function

    ''' <summary>
    ''' Uses the older Closing event. Any close request, including the user's, is cancelled unless
    ''' CloseAllow has been set beforehand by CloseFRM or Timer1_Tick.
    ''' </summary>
    Private Sub FRM_Importacao_Produtos_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        Try

            If CloseAllow = True Then
                e.Cancel = False
            Else
                e.Cancel = True
            End If

        Catch ex As Exception
        End Try
    End Sub

End Class
