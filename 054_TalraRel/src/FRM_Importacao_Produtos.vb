''' <summary>
''' Imports a store's product catalogue from zipped Access files fetched by FTP into the local SQL
''' Server database, and also into the main data server when it is a separate server. Load drives
''' the whole run: ValidaArquivo downloads and unzips the packages, links each .mdb under its file
''' path, and runs the Copy functions in a fixed order, products first. Each Copy function loads its
''' table's columns into the grid, fills the local table from the file, and fills the remote table
''' from the local one. When any package was imported, a dated marker file is uploaded, and then the
''' form closes itself.
''' </summary>
Public Class FRM_Importacao_Produtos
    ''' <summary>
    ''' Gate read by the Closing handler. The form refuses every close until code sets this to True,
    ''' so it cannot be dismissed while an import runs. Load and CloseFRM set it just before calling
    ''' Close.
    ''' </summary>
    Dim CloseAllow As Boolean
    ''' <summary>
    ''' Form-level connection to the local database. Most statements of the Copy steps go through
    ''' it, including those that reach the main server by four-part names or by an sp_executesql
    ''' call run on that server.
    ''' </summary>
    Dim conLocal As New ClassesDraveDex.claConnection(ClassesDraveDex.Configuracoes.Config.ConexaoDadosLocal)
    ''' <summary>
    ''' Connection to the main data server. It is used directly only for the XACT_ABORT switches,
    ''' the Estoque trigger toggles, the soft-delete updates of the PIS, COFINS and IPI tables, and
    ''' reading the remote Estoque rows. Remote inserts and deletes are sent through conLocal.
    ''' </summary>
    Dim conRemoto As New ClassesDraveDex.claConnection(ClassesDraveDex.Configuracoes.Config.ConexaoDados)

#Region "Form"


    ''' <summary>
    ''' The whole import runs synchronously inside Load. The form is made visible first so the
    ''' status label shows during the download. When FrmLoad returns False, CloseAllow is set before
    ''' Close so that the Closing handler lets the form go. Exceptions raised here are swallowed.
    ''' </summary>
    Private Sub FRM_Importacao_Produtos_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            Me.Visible = True
            lbltext.Visible = True
            If FrmLoad() = False Then
                CloseAllow = True
                Me.Close()
            End If
        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' Runs the complete import through ValidaArquivo and reports whether the form should stay
    ''' open. Result is False on both branches, so once the import finishes the Load handler closes
    ''' the form. An exception from ValidaArquivo is shown in a message box and still yields False.
    ''' </summary>
    Private Function FrmLoad() As Boolean
        Dim Result As Boolean = False

        Try
            Dim arquivoValido As Boolean = ValidaArquivo()

            If arquivoValido = True Then
                Result = False
            Else
                Result = False
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        Return Result
    End Function

    ''' <summary>
    ''' True when the local and main server names match after trimming and upper-casing; for
    ''' example, "srv01 " and "SRV01" match. Each Copy step tests it to skip its remote delete and
    ''' insert, because both names would point at the same server.
    ''' </summary>
    Private apenasLocal As Boolean
    ''' <summary>
    ''' Downloads, unpacks and imports every LJ*.mdb package for this store. It returns False as
    ''' soon as a linked-server check or a Copy step fails. It returns True once the loop and the
    ''' date upload finish, whether or not any file was found. The final Return False is reached
    ''' only after an exception has been shown. Finally re-enables constraints on every exit path.
    ''' If the current file still exists, Finally treats the import as failed: it warns, drops the
    ''' link and deletes the file.
    ''' </summary>
    Private Function ValidaArquivo() As Boolean
        ' ParametroFTP fills the domain, user, password and port, which are reused for the
        ' download below.
        Dim CaminhoFTP As New ClassesDraveDex.FTP
        CaminhoFTP.ParametroFTP()

        Dim FATALERRO As Boolean = False
        ' ConTemp and ConTemp2 are separate connections, used only to disable and re-enable
        ' constraints around the import. ConTemp2 is created only when a separate remote server
        ' exists, and each use of it is guarded by the same apenasLocal test.
        Dim ConTemp As New ClassesDraveDex.claConnection(ClassesDraveDex.Configuracoes.Config.ConexaoDadosLocal)
        ' The result is kept in the form field because the Copy functions, called later in this
        ' same run, read it rather than comparing the names again.
        apenasLocal = ClassesDraveDex.Configuracoes.Config.ServidorDadosLocal.Trim.ToUpper = ClassesDraveDex.Configuracoes.Config.ServidorDados.Trim.ToUpper
        Dim ConTemp2 As ClassesDraveDex.claConnection
        If apenasLocal = False Then
            ConTemp2 = New ClassesDraveDex.claConnection(ClassesDraveDex.Configuracoes.Config.ConexaoDados)
        End If

        ' Declared outside the Try so the Finally block can see the last file handled and clean it
        ' up after a failure.
        Dim FileTest As IO.FileInfo

        Try
            ' Becomes True once at least one .mdb reaches the import loop. Only then is the update
            ' date sent to the site.
            Dim ImportarUltDataRegistro As Boolean = False

            lbltext.Visible = True
            Cursor.Current = Cursors.WaitCursor


            Dim ci As New ClassesDraveDex.ClassesInternet
            ci.CaminhoImportaProduto()
            ' Fetches the store's *.zip packages into the local Recebidos folder. The FTP folder
            ' is built as the licence site directory, a slash, and the store number converted by
            ' CDbl2. The boolean flags are passed through as they stand.
            ci.DownloadFileFTP(ClassesDraveDex.Configuracoes.Config.PathSelleRioCadastrosCompartilhadosMs & "Recebidos\",
                               FuncoesDados.Licenca_DiretorioSite & "/" & Util.Conversoes.Converters.CDbl2(ClassesDraveDex.ClasseFuncoesGerais.ConfigLoja),
                               CaminhoFTP.Dominio,
                               CaminhoFTP.Usuario,
                               CaminhoFTP.Senha,
                               "*.zip",
                               False, True, True, CaminhoFTP.Porta)

            ' The label is hidden once the download returns. FrmEvento is called here, as it is
            ' after each later status change.
            lbltext.Visible = False
            Call FuncoesDados.FrmEvento()

            Dim DirTest As New IO.DirectoryInfo(ClassesDraveDex.Configuracoes.Config.PathSelleRioCadastrosCompartilhadosMs & "Recebidos\")

            Dim Result As Boolean = False

            ' Each LJ*.zip is extracted with the package password to an .mdb of the same base
            ' name. For example, "LJ00012.zip" has 11 characters; Mid keeps the first 7, giving
            ' "LJ00012.mdb". The zip is deleted only after a successful extraction; a failed one
            ' is reported and left in place.
            For Each FileTest In DirTest.GetFiles("LJ*.zip")
                If Not ClassesDraveDex.ZipHelper.ZipExtrairArquivo(FileTest.Directory.FullName & "\", FileTest.Name, FileTest.Directory.FullName & "\", Mid(FileTest.Name, 1, Len(FileTest.Name) - 4) & ".mdb", FuncoesDados.ConfigSenhaZip, True) Then
                    MsgBox("Erro ao extrair arquivo " & FileTest.Name,
                           MsgBoxStyle.Critical,
                           ClassesDraveDex.Configuracoes.Config.paf_nome)
                Else
                    If System.IO.File.Exists(FileTest.FullName) Then
                        System.IO.File.Delete(FileTest.FullName)
                    End If
                End If
            Next

            ' The folder is listed again so the .mdb files produced above are picked up, along
            ' with any left in the folder from earlier runs.
            DirTest = New IO.DirectoryInfo(ClassesDraveDex.Configuracoes.Config.PathSelleRioCadastrosCompartilhadosMs & "Recebidos\")
            For Each FileTest In DirTest.GetFiles("LJ*.mdb")
                ImportarUltDataRegistro = True
                ' Any existing link under this file path is dropped first. The Copy steps address
                ' the file's tables as [path]...[Table], so the path must be registered afresh
                ' before they run.
                ClassesDraveDex.BancoDados.Util.LinkedServer.linkedDelete(FileTest.FullName, ClassesDraveDex.Configuracoes.Config.ConexaoDadosLocal, False)

                ' Given the file path twice, this prepares the path for use as the linked-server
                ' name in the Copy queries. If it fails, the method returns False and Finally
                ' removes the file.
                If ClassesDraveDex.BancoDados.Util.LinkedServer.linkedMdbInsert(ClassesDraveDex.Configuracoes.Config.ConexaoMDB, FileTest.FullName, FileTest.FullName) = False Then
                    Return False
                End If
                ' Before any copying, the link to the main server must validate against the local
                ' connection. With a separate remote server, the remote server's link back to the
                ' local one must validate as well, because the remote inserts read through it.
                If ClassesDraveDex.BancoDados.Util.LinkedServer.linkedValida(ClassesDraveDex.Configuracoes.Config.ServidorDados, ClassesDraveDex.Configuracoes.Config.ConexaoDadosLocal) = False Then
                    Return False
                End If
                If apenasLocal = False Then
                    If ClassesDraveDex.BancoDados.Util.LinkedServer.linkedValidaRemoto(ClassesDraveDex.Configuracoes.Config.ServidorDadosLocal,
                                                                                            ClassesDraveDex.Configuracoes.Config.ServidorDados,
                                                                                            ClassesDraveDex.Configuracoes.Config.ConexaoDados) = False Then
                        Return False
                    End If
                End If
                ' Constraints are switched off on both databases before any table is rewritten,
                ' since the steps delete and reload related tables one at a time. Finally switches
                ' them back on whatever the outcome.
                If apenasLocal = False Then FuncoesDados.ComCLS.HabilitarDesabilitarConstraintTabela(False, ConTemp2)
                FuncoesDados.ComCLS.HabilitarDesabilitarConstraintTabela(False, ConTemp)

                ' Applied to the form-level local connection that every Copy step uses.
                ConLocal.OpenTransection = False


                ' Steps run in this fixed order and stop at the first one returning False, leaving
                ' the tables already processed in their new state. The order is: products,
                ' compositions, extras (unless the multi-store setting excludes them), subgroups,
                ' preparation modes, units, PIS, COFINS, IPI, combos, suppliers, happy hour and
                ' loyalty.
                If CopyProduto(FileTest.FullName) = False Then Return False

                If CopyComposicao(FileTest.FullName) = False Then Return False
                If ClassesDraveDex.Configuracoes.Config.Config_MultiLojas_Nao_Importar_Adicionais = False Then
                    If CopyEspecial(FileTest.FullName) = False Then Return False
                End If

                If CopySubgrupo(FileTest.FullName) = False Then Return False
                If CopyModoPreparo(FileTest.FullName) = False Then Return False
                If CopyUnidade(FileTest.FullName) = False Then Return False
                If CopyEstoquePIS(FileTest.FullName) = False Then Return False
                If CopyEstoqueCOFINS(FileTest.FullName) = False Then Return False
                If CopyEstoqueIPI(FileTest.FullName) = False Then Return False

                If CopyCombos(FileTest.FullName) = False Then Return False

                If CopyEstoqueFornecedores(FileTest.FullName) = False Then Return False

                If CopyHappyHour(FileTest.FullName) = False Then Return False

                If CopyFidelidade(FileTest.FullName) = False Then Return False

                ' After a successful package the link is dropped and the .mdb deleted. The Finally
                ' check then finds no file and shows no error.
                ClassesDraveDex.BancoDados.Util.LinkedServer.linkedDelete(FileTest.FullName, ClassesDraveDex.Configuracoes.Config.ConexaoDadosLocal, False)

                ' Result becomes True on both branches; they differ only in whether the file still
                ' has to be deleted.
                If Not System.IO.File.Exists(FileTest.FullName) Then
                    Result = True
                Else
                    Result = True
                    System.IO.File.Delete(FileTest.FullName)
                End If

            Next

            ' AndAlso skips the upload when no package was imported. A failed upload clears Result
            ' and suppresses the success message, but the method still returns True.
            If ImportarUltDataRegistro = True AndAlso EnviaDataAtualizacao() = False Then Result = False
            ' The success message appears only when a package went through and the date upload
            ' succeeded.
            If Result = True Then
                MsgBox("Importação concluída com sucesso !", MsgBoxStyle.Information, "CallaZa.net")
            End If
            ' Success exit. Finally still runs, and it finds the last package already deleted.
            Return True

        Catch ex As Exception
            ' The exception is shown to the user. Finally then cleans up, and execution falls
            ' through to the final Return False.
            MsgBox(ex.Message)
        Finally
            ' Finally runs after a normal return, after an early Return False and after an
            ' exception alike, so the constraints disabled above are switched back on in each
            ' case.
            If apenasLocal = False Then FuncoesDados.ComCLS.HabilitarDesabilitarConstraintTabela(True, ConTemp2)
            FuncoesDados.ComCLS.HabilitarDesabilitarConstraintTabela(True, ConTemp)

            ' A file still present here means its import stopped before the deletion at the end of
            ' the loop. It is removed together with its link, so a half-imported package is not
            ' picked up again and a new export has to be requested.
            If FileTest IsNot Nothing Then
                If System.IO.File.Exists(FileTest.FullName) Then
                    MsgBox("Ocorreu um erro com a importação dos produtos, solicite uma nova exportação a central !", MsgBoxStyle.Exclamation, ClassesDraveDex.Configuracoes.Config.paf_nome)

                    ClassesDraveDex.BancoDados.Util.LinkedServer.linkedDelete(FileTest.FullName, ClassesDraveDex.Configuracoes.Config.ConexaoMDB, False)

                    System.IO.File.Delete(FileTest.FullName)
                End If
            End If

            ' The status label and the wait cursor are reset on every exit path.
            lbltext.Visible = False
            Cursor.Current = Cursors.Default
        End Try

        ' Reached only when the Catch handled an exception, because each path through the Try ends
        ' in a Return.
        Return False
    End Function

    ''' <summary>
    ''' Marks the store's last import on the FTP site by uploading an empty text file whose name
    ''' carries the store number and today's date. It returns True only when the file was both
    ''' written and uploaded. Both failure paths leave by Exit Try and reach Return Nothing, which a
    ''' Boolean function returns as False.
    ''' </summary>
    Private Function EnviaDataAtualizacao() As Boolean
        Dim CaminhoFTP As New ClassesDraveDex.FTP
        CaminhoFTP.ParametroFTP()


        Try
            Dim Result As Boolean = False

            Dim ci As New ClassesDraveDex.ClassesInternet
            ci.CaminhoImportaProduto()

            Dim FileNome As String
            Dim FileTest As IO.FileInfo
            ' The marker is written in the shared folder itself, not in the Recebidos subfolder
            ' used for downloads.
            Dim Dir = ClassesDraveDex.Configuracoes.Config.PathSelleRioCadastrosCompartilhadosMs
            Dim DirTest As New IO.DirectoryInfo(Dir)

            ' Earlier LJ*.txt markers in that folder are deleted first, so the file written below
            ' is the only one left.
            For Each FileTest In DirTest.GetFiles("LJ*.txt")
                If IO.File.Exists(FileTest.FullName) Then
                    IO.File.Delete(FileTest.FullName)
                End If
            Next

            ' The name is built as LJ, the store number formatted to 5 positions, Dt, the day and
            ' the month formatted to 2 positions each, the full year, and .Txt. The date therefore
            ' reads day, month, year, and the name differs for each day and each store.
            FileNome = "LJ" & Util.Conversoes.Converters.Formata_Numero_Fixo(ClassesDraveDex.ClasseFuncoesGerais.ConfigLoja, 5, 0) _
                        & "Dt" & Util.Conversoes.Converters.Formata_Numero_Fixo(CStr(Now.Day), 2, 0) _
                        & Util.Conversoes.Converters.Formata_Numero_Fixo(CStr(Now.Month), 2, 0) _
                        & CStr(Now.Year) & ".Txt"

            ' The file is empty; only its name carries information. If it cannot be written, the
            ' method returns False without uploading.
            If Util.FileIO.Grava_Arquivo_Texto(Dir & FileNome, "") = False Then Exit Try


            ' Uploads to the store's folder on the site. The folder is built like the download
            ' folder, but the store number is converted by CDblMister.
            If ci.UploadArquivoFTP(CaminhoFTP.Dominio, CaminhoFTP.Usuario, CaminhoFTP.Senha, Licenca_DiretorioSite & "/" & Util.Conversoes.Converters.CDblMister(ClassesDraveDex.ClasseFuncoesGerais.ConfigLoja), Dir & FileNome, True, CaminhoFTP.Porta) = False Then
                MsgBox("Erro ao copiar (data ultima atualização) para o site !", MsgBoxStyle.Critical, ClassesDraveDex.Configuracoes.Config.paf_nome)
                Exit Try
            Else

            End If

            ' Reached only when both the write and the upload succeeded.
            Return True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        Return Nothing
    End Function

#Region "Menu"

    ''' <summary>
    ''' Closing goes through CloseFRM, which sets CloseAllow so the Closing handler does not cancel.
    ''' </summary>
    Private Sub PbMenuFim_Click(sender As System.Object, e As System.EventArgs)
        Try
            CloseFRM()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' CloseAllow must be set before Close; otherwise the Closing handler cancels the request.
    ''' </summary>
    Private Sub CloseFRM()
        Try
            CloseAllow = True
            Me.Close()
        Catch ex As Exception
        End Try
    End Sub


#End Region

#End Region

#Region "Grid"
    ''' <summary>
    ''' Keeps every group of the structure grid expanded each time its grouping changes.
    ''' </summary>
    Private Sub GridView1_EndGrouping(sender As Object, e As EventArgs) Handles GridView1.EndGrouping
        Try
            GridView1.ExpandAllGroups()
        Catch ex As Exception

        End Try
    End Sub
#End Region

    ''' <summary>
    ''' Reads a table's column schema straight from an Access file through the Jet OLE DB provider
    ''' and shows it in GridControl2. The restriction array follows the Columns schema order
    ''' (catalog, schema, table, column), so only the table name filters. It returns Nothing on
    ''' every path; its only effect is the grid's data source.
    ''' </summary>
    Private Function CarregaEstrutura2(arqName As String, TableName As String) As DataSet
        Try
            Dim StringConn As String = "Provider=Microsoft.jet.oledb.4.0;Data Source=" & arqName
            Dim conComposicao As New System.Data.OleDb.OleDbConnection
            conComposicao.ConnectionString = StringConn
            conComposicao.Open()

            Dim schemaHelper As New System.Data.OleDb.OleDbSchemaGuid
            Dim tblAux As DataTable = conComposicao.GetOleDbSchemaTable(System.Data.OleDb.OleDbSchemaGuid.Columns, New Object() {Nothing, Nothing, TableName, Nothing})

            GridControl2.DataSource = tblAux
            conComposicao.Close()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        Return Nothing
    End Function

    ''' <summary>
    ''' Loads the INFORMATION_SCHEMA.Columns rows of a local table into GridControl2, always through
    ''' conLocal. AtualizaProdutos later walks these rows through GridView1, reading COLUMN_NAME and
    ''' DATA_TYPE to decide which columns to update and how to format each value. Returns False,
    ''' after a message, when the query fails.
    ''' </summary>
    Private Function CarregaEstrutura(StringConnR As String, TableName As String) As Boolean
        Dim Result As Boolean = False
        Try



            ' Single quotes in the table name are doubled for the SQL literal, so O'X becomes
            ' O''X. Ordering by column name fixes the order of the SET list that AtualizaProdutos
            ' builds from the grid.
            GridControl2.DataSource = conLocal.GetDataTable("SELECT * FROM INFORMATION_SCHEMA.Columns WHERE TABLE_NAME = '" & TableName.Replace("'", "''") & "' ORDER BY [COLUMN_NAME]")

            Result = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Return Result
    End Function

#Region "Produto"


    ''' <summary>
    ''' Merges the file's Estoque rows into the local table, then into the remote one when it is a
    ''' separate server, one row at a time through AtualizaProdutos. New products are inserted and
    ''' existing ones updated column by column. Triggers on Estoque are disabled on both servers
    ''' during the merge and re-enabled afterwards, and also from the Catch. Any error is logged and
    ''' yields False, which stops the run in ValidaArquivo.
    ''' </summary>
    Private Function CopyProduto(arqName As String) As Boolean
        Dim Result As Boolean = False

        Try
            ' The progress bar is reset and shown for this step, and the form caption names the
            ' table being updated.
            pBar.Value = 0
            Me.Text = "Atualizando Tabela de Produtos..."
            pBar.Visible = True
            Call FuncoesDados.FrmEvento()

            Dim i As Long = 0

            ' Fills the grid with the Estoque column schema, which AtualizaProdutos reads for
            ' every existing product in both passes.
            Call CarregaEstrutura(ClassesDraveDex.Configuracoes.Config.ConexaoDados, "Estoque")
            Dim StringToAccess As String
            StringToAccess = "SELECT * FROM [Estoque] ORDER BY [Código Produto]"
            Dim StringConn As String = "Provider=Microsoft.jet.oledb.4.0;Data Source=" & arqName
            Dim ds As New DataSet
            ' Rows are read from the .mdb through OLE DB, ordered by product code. A null DataSet
            ' or an empty table aborts the step; the empty check also keeps Rows(0) below from
            ' failing.
            ds = FuncoesDados.ComCLS.RetornaDataSetAccess(StringConn, StringToAccess)
            If ds Is Nothing Then
                Throw New Exception("Erro ao ler arquivo " & arqName)
            End If
            If ds.Tables(0).Rows.Count = 0 Then
                Throw New Exception("Tabela de estoque do arquivo " & arqName & " não possui registros")
            End If


            ' Column list of the local Estoque table. It serves as both the INSERT target list and
            ' the SELECT list, so the two always line up.
            Dim campos As String = conLocal.GetCampos("Estoque", String.Empty)
            Dim countLinha As Long = 0
            ' The row count is the 100% mark for the progress bar in both passes.
            Dim maximo As Long = ds.Tables(0).Rows.Count
            ' With XACT_ABORT ON, a runtime error aborts the whole transaction. SQL Server needs
            ' it for data changes against most OLE DB linked servers inside a transaction.
            StringToAccess = "SET XACT_ABORT ON "
            If Not conLocal.ExecutaComando(StringToAccess) Then Throw New Exception("Não foi possível completar a importação")

            ' Existing local products are loaded once, for the store of the file's first row, so
            ' each file row is matched in memory instead of by a query. A row belonging to a
            ' different store would not be found and would go down the insert path.
            Dim dtAux As DataTable = conLocal.GetDataTable("SELECT * FROM [" & ClassesDraveDex.Configuracoes.Config.BancoDadosLocal & "].dbo.[Estoque] WHERE [Loja] = " & CLng(ds.Tables(0).Rows(i)("Loja")).ToString)
            ' A two-column primary key (product code, store) lets Rows.Find take both values, in
            ' that order.
            Dim pk(1) As DataColumn
            pk(0) = dtAux.Columns("Código Produto")
            pk(1) = dtAux.Columns("Loja")
            dtAux.PrimaryKey = pk

            ' Triggers on Estoque are disabled on both servers for the bulk changes. They are
            ' enabled again after both passes, or in the Catch if anything fails.
            StringToAccess = "ALTER TABLE [ESTOQUE] DISABLE TRIGGER ALL"
            If Not conLocal.ExecutaComando(StringToAccess) Then Throw New Exception
            StringToAccess = "ALTER TABLE [ESTOQUE] DISABLE TRIGGER ALL"
            If Not conRemoto.ExecutaComando(StringToAccess) Then Throw New Exception


            For i = 0 To ds.Tables(0).Rows.Count - 1
                ' Local pass: the destination is the local server and database, and missing
                ' products come straight from the linked file table [path]...[Estoque].
                Call AtualizaProdutos(dtAux, i, ds, ClassesDraveDex.Configuracoes.Config.ServidorDadosLocal, ClassesDraveDex.Configuracoes.Config.BancoDadosLocal, "[" & arqName & "]...[Estoque]",
                                      campos,
                                      True)
                Try
                    ' Percentage of rows done. With 200 rows, i = 49 gives 50 / 200 * 100 = 25.
                    ' The Try keeps a value the bar rejects from stopping the import.
                    pBar.Value = ((i + 1) / maximo) * 100
                Catch ex As Exception
                End Try
                Try
                    Call FuncoesDados.FrmEvento()
                Catch ex As Exception
                End Try
            Next

            ' Remote pass, run only with a separate server. Missing remote products are inserted
            ' from the local Estoque table just updated, so the remote rows end up matching the
            ' local ones.
            If apenasLocal = False Then
            i = 0

            ' i is reset to 0, so this lookup also uses the store of the file's first row, now
            ' against the main server's Estoque.
            Dim dt As DataTable = conRemoto.GetDataTable("SELECT * FROM [" & ClassesDraveDex.Configuracoes.Config.BancoDados & "].dbo.[Estoque] WHERE [Loja] = " & CLng(ds.Tables(0).Rows(i)("Loja")).ToString)
            Dim pk2(1) As DataColumn
            pk2(0) = dt.Columns("Código Produto")
            pk2(1) = dt.Columns("Loja")
            dt.PrimaryKey = pk2

            For i = 0 To ds.Tables(0).Rows.Count - 1
                ' The destination is the main server. The source is the local Estoque table named
                ' with the local server, so the main server reads it back through its link.
                Call AtualizaProdutos(dt, i, ds, ClassesDraveDex.Configuracoes.Config.ServidorDados, ClassesDraveDex.Configuracoes.Config.BancoDados, "[" & ClassesDraveDex.Configuracoes.Config.ServidorDadosLocal & "].[" & ClassesDraveDex.Configuracoes.Config.BancoDadosLocal & "].dbo.[Estoque]",
                                      campos,
                                      False)
                Try
                    pBar.Value = ((i + 1) / maximo) * 100
                Catch ex As Exception
                End Try
                Try
                    Call FuncoesDados.FrmEvento()
                Catch ex As Exception
                End Try
            Next
            End If


            ' Triggers are re-enabled on both connections only after both passes finish.
            StringToAccess = "ALTER TABLE [ESTOQUE] ENABLE TRIGGER ALL"
            If Not conLocal.ExecutaComando(StringToAccess) Then Throw New Exception
            StringToAccess = "ALTER TABLE [ESTOQUE] ENABLE TRIGGER ALL"
            If Not conRemoto.ExecutaComando(StringToAccess) Then Throw New Exception
            ds.Dispose()

            Result = True
        Catch ex As Exception
            ' The error is logged and triggers are switched back on before returning False, since
            ' the failure may have come between the disable and enable steps.
            FuncoesDados.ComCLS.cErro.GravaLogErro(ex, Me, "", True)
            conLocal.ExecutaComando("ALTER TABLE [ESTOQUE] ENABLE TRIGGER ALL")
            conRemoto.ExecutaComando("ALTER TABLE [ESTOQUE] ENABLE TRIGGER ALL")
        End Try

        Return Result
    End Function

    ''' <summary>
    ''' Brings file row x into the destination. The row is inserted when dtAux has no row with the
    ''' same product code and store; otherwise an UPDATE is built from the grid's column list. The
    ''' local flag chooses between running statements directly on the local database and wrapping
    ''' them in an sp_executesql call run on the main server. origem names the source table. Insert
    ''' failures throw; a failed local update only shows a message.
    ''' </summary>
    Private Sub AtualizaProdutos(ByRef dtAux As DataTable, x As Integer, ds As DataSet, destinoServidor As String, destinoBanco As String, origem As String, campos As String, local As Boolean)

        Dim valor As String
        Dim query As String = ""
        Dim campo As String = ""
        Dim cpoGuid As Guid
        ' Looks up the cached destination row by product code and store. Nothing means the product
        ' is new in this destination.
        Dim dr As DataRow = dtAux.Rows.Find(New Object() {ds.Tables(0).Rows(x)("Código Produto"), ds.Tables(0).Rows(x)("Loja")})

        If dr Is Nothing Then
            If local Then
                campo = " SET XACT_ABORT ON  "
                If Not conLocal.ExecutaComando(campo) Then Throw New Exception("Não foi possível completar a importação")

                ' Copies the single row from origem with an INSERT...SELECT filtered by product
                ' code and store. ISNULL turns a null ICMS base reduction into 0 in the SELECT
                ' list only; the INSERT column list keeps the plain name.
                campo = " INSERT INTO [" & destinoBanco & "].dbo.[Estoque] (" & campos & ") " &
                    "SELECT " & campos.Replace("[PER_REDUCAO_BC_ICMS]", "ISNULL([PER_REDUCAO_BC_ICMS], 0)") & " FROM " & origem & " WHERE [Código Produto] = " & CLng(ds.Tables(0).Rows(x)("Código Produto")).ToString & " AND [Loja] = " & CLng(ds.Tables(0).Rows(x)("Loja")).ToString
                ' A failed insert throws, and CopyProduto's Catch ends the step.
                If Not conLocal.ExecutaComando(campo) Then Throw New Exception("Não foi possível completar a importação")
                ' XACT_ABORT is set OFF after each inserted product and ON again before the next.
                campo = " SET XACT_ABORT OFF "
                If Not conLocal.ExecutaComando(campo) Then Throw New Exception("Não foi possível completar a importação")
            Else
                ' The remote insert is a single batch passed as an N'...' literal to sp_executesql
                ' on the main server, so it runs in that server's session. Any single quote in the
                ' SELECT list is doubled so it survives inside the literal.
                campo = " EXECUTE [" & ClassesDraveDex.Configuracoes.Config.ServidorDados & "].[" & ClassesDraveDex.Configuracoes.Config.BancoDados & "].[dbo].[sp_executesql] N'SET XACT_ABORT ON  "
                campo = campo + " INSERT INTO [" & destinoBanco & "].dbo.[Estoque] (" & campos & ") " &
                    "SELECT " & campos.Replace("[PER_REDUCAO_BC_ICMS]", "ISNULL([PER_REDUCAO_BC_ICMS], 0)").Replace("'", "''") & " FROM " & origem & " WHERE [Código Produto] = " & CLng(ds.Tables(0).Rows(x)("Código Produto")).ToString & " AND [Loja] = " & CLng(ds.Tables(0).Rows(x)("Loja")).ToString
                ' The closing quote ends the N'...' literal, so SET XACT_ABORT ON, the INSERT and
                ' SET XACT_ABORT OFF all run in one remote call.
                campo += " SET XACT_ABORT OFF '"
                If Not conLocal.ExecutaComando(campo) Then Throw New Exception("Não foi possível completar a importação")
            End If
            ' When the multi-store setting keeps touch ordering local, a newly inserted product is
            ' placed after the existing ones of its subgroup instead of keeping the file's
            ' position.
            If ClassesDraveDex.Configuracoes.Config.Config_MultiLojas_Nao_Importar_Ordenacao_touch = True Then
                Dim ordenacaoTouch As Integer = 0
                Dim aux As String = ""
                ' For a product flagged as hidden from the menu, the maximum is taken over visible
                ' products only. For a visible product it is taken over the whole subgroup.
                If CBool2(ds.Tables(0).Rows(x)("Não Exibir no Cardápio")) = False Then
                    aux = ""
                Else
                    aux = " [Não Exibir no Cardápio] = 0 AND "
                End If
                query = "SELECT MAX([Ordem Touch]) as [Ordem Touch] FROM "
                If Not local Then
                    query += "[" & destinoServidor & "]."
                End If
                ' In the remote pass the table is qualified with the destination server, so MAX
                ' covers the remote rows, read through conLocal.
                query += "[" & destinoBanco & "].dbo.[Estoque] WHERE " & aux & " [Subgrupo] = " & Util.Conversoes.Converters.crtTexto(ds.Tables(0).Rows(x)("Subgrupo")) & " AND [Loja] = " & Util.Conversoes.Converters.crtNumero(CLng(ds.Tables(0).Rows(x)("Loja")).ToString)
                ' The next touch position is the subgroup's highest value plus one. An empty
                ' subgroup gives a null MAX, read as 0, so the first product gets 1; a maximum of
                ' 14 gives 15. IIf evaluates both of its arguments, so the query runs twice.
                ordenacaoTouch = CInt(IIf(IsDBNull(conLocal.GetDataTable(query).Rows(0).Item(0)), "0", conLocal.GetDataTable(query).Rows(0).Item(0))) + 1
                If local Then
                    campo = "SET XACT_ABORT ON "
                    If Not conLocal.ExecutaComando(campo) Then Throw New Exception("Não foi possível completar a importação")
                    ' Writes the computed position onto the row just inserted, addressed by
                    ' product code and store.
                    campo = "UPDATE [" & destinoBanco & "].dbo.[Estoque] SET [Ordem Touch] = " & ordenacaoTouch.ToString & " WHERE [Código Produto] = " & Util.Conversoes.Converters.C_numCampo(CLng(ds.Tables(0).Rows(x)("Código Produto")).ToString, False) & " AND [Loja] = " & Util.Conversoes.Converters.C_numCampo(CLng(ds.Tables(0).Rows(x)("Loja")).ToString, False)
                    If Not conLocal.ExecutaComando(campo) Then Throw New Exception("Não foi possível Atualizar")
                    campo = "SET XACT_ABORT OFF "
                    If Not conLocal.ExecutaComando(campo) Then Throw New Exception("Não foi possível completar a importação")
                Else
                    ' Same sp_executesql wrapping as the remote insert, so the update runs in the
                    ' main server's session together with its XACT_ABORT switches.
                    campo = " EXECUTE [" & ClassesDraveDex.Configuracoes.Config.ServidorDados & "].[" & ClassesDraveDex.Configuracoes.Config.BancoDados & "].[dbo].[sp_executesql] N'SET XACT_ABORT ON  "
                    campo = campo + "UPDATE [" & destinoBanco & "].dbo.[Estoque] SET [Ordem Touch] = " & ordenacaoTouch.ToString & " WHERE [Código Produto] = " & Util.Conversoes.Converters.C_numCampo(CLng(ds.Tables(0).Rows(x)("Código Produto")).ToString, False) & " AND [Loja] = " & Util.Conversoes.Converters.C_numCampo(CLng(ds.Tables(0).Rows(x)("Loja")).ToString, False)
                    campo += "  SET XACT_ABORT OFF ' "
                    If Not conLocal.ExecutaComando(campo) Then Throw New Exception("Não foi possível completar a importação")
                End If
            End If
        Else
            ' Update path: txtUpdate collects "column = value" pairs, one for each schema row in
            ' the grid that survives the skips below.
            Dim txtUpdate As String = String.Empty
            ' j walks the schema rows loaded into the grid, so every product in this step uses the
            ' same column list.
            For j = 0 To GridView1.DataRowCount - 1
                ' Column names are compared in upper case. The keys and the locally kept values
                ' (stock quantity, purchase price, on order) are never overwritten. Each other
                ' group is skipped only when its multi-store setting says not to import it.
                Select Case UCase(GridView1.GetRowCellDisplayText(j, "COLUMN_NAME"))
                    Case "CÓDIGO PRODUTO"
                        Continue For
                    Case "LOJA"
                        Continue For
                    Case "QUANTIDADE ESTOQUE"
                        Continue For
                    Case "PREÇO COMPRA"
                        Continue For
                    Case "ENCOMENDADO"
                        Continue For
                    ' Tax, fiscal and chart-of-accounts fields are skipped as one block when
                    ' Config_MultiLojas_Nao_Importar_Tributos is set.
                    Case "IMPOSTO", "TRIBUTO", "COD_NCM", "COFINS", "COFINS_VALOR", "CST_COFINS", "COFINS_TIPO_CALCULO", "CST_CSOSN_VENDA", "CST_PIS", "IAT", "IPPT", "PER_REDUCAO_BC_ICMS", "PIS", "PIS_TIPO_CALCULO", "PIS_VALOR",
                         "CFOP_VENDA", "TIPO_ITEM", "COFINS_PER_ENTRADA", "COFINS_TIPO_CALCULO_ENTRADA", "COFINS_VALOR_ENTRADA", "CSOSN_ENTRADA", "CST_COFINS_ENTRADA", "CST_PIS_ENTRADA", "PIS_PER_ENTRADA", "PIS_TIPO_CALCULO_ENTRADA", "PIS_VALOR_ENTRADA", "TRIBUTO COMPRA", "VALOR_ICMSST_ENTRADA",
                         "IPI", "CFOP", "CST", "CSOSN", "REDUÇÃO ICMS",
                         "PLANO DE CONTAS", "PLANO DE CONTAS2",
                         "CODIGONATUREZARECEITA", "CODSERVICOABRASF", "INDICADOREXIGIBILIDADEISS", "INDICADORINCENTIVOFISCAL", "INDICADORNATUREZAOPERACAOISSQN"
                        If ClassesDraveDex.Configuracoes.Config.Config_MultiLojas_Nao_Importar_Tributos Then
                            Continue For
                        End If
                    ' The sale price is copied only when price import is allowed and the incoming
                    ' row has Bloquear Preço set. Otherwise the destination keeps its own price.
                    Case "PREÇO VENDA"
                        If ClassesDraveDex.Configuracoes.Config.Config_MultiLojas_Nao_Importar_Preco_Venda Then
                            Continue For
                        End If
                        If CBool(ds.Tables(0).Rows(x)("Bloquear Preço")) Then

                        Else
                            Continue For
                        End If
                    Case "LOCAL IMPRESSÃO"
                        If ClassesDraveDex.Configuracoes.Config.Config_MultiLojas_Nao_Importar_Local_Impressao Then
                            Continue For
                        End If
                    Case "EXIBE ADICIONAL", "EXIBE ADICIONAL EM CASCATA", "UM ADICIONAL", "NAO VENDER ADICIONAL"
                        If ClassesDraveDex.Configuracoes.Config.Config_MultiLojas_Nao_Importar_Adicionais Then
                            Continue For
                        End If
                    Case "PROMO HABILITADO",
                        "PROMO DATA INICIO",
                        "PROMO DATA FIM",
                        "PROMO HORA INICIO",
                        "PROMO HORA FIM",
                        "PROMO DOMINGO",
                        "PROMO SEGUNDA",
                        "PROMO TERÇA",
                        "PROMO QUARTA",
                        "PROMO QUINTA",
                        "PROMO SEXTA",
                        "PROMO SABADO",
                        "PROMO PREÇO",
                        "PROMO PERCENTUAL",
                        "VENDER APENAS EM PROMO"
                        If ClassesDraveDex.Configuracoes.Config.Config_MultiLojas_Nao_Importar_Promocoes Then
                            Continue For
                        End If
                    Case "ORDEM TOUCH"

                        If ClassesDraveDex.Configuracoes.Config.Config_MultiLojas_Nao_Importar_Ordenacao_touch Then
                            Continue For
                        End If
                    Case "ORDEM MAIS VENDIDOS", "MAIS VENDIDOS"

                        If ClassesDraveDex.Configuracoes.Config.Config_MultiLojas_Nao_Importar_Mais_Vendidos Then
                            Continue For
                        End If
                    Case "CÓDIGO FORNECEDOR", "FORNECEDOR"

                        If ClassesDraveDex.Configuracoes.Config.Config_MultiLojas_Nao_Importar_Fornecedor Then
                            Continue For
                        End If
                    Case "CÓDIGO REFERÊNCIA"

                        If ClassesDraveDex.Configuracoes.Config.Config_MultiLojas_Nao_Importar_Codigo_Referencia Then
                            Continue For
                        End If
                    Case "NÃO EXIBIR NO CARDÁPIO"
                        If ClassesDraveDex.Configuracoes.Config.Config_MultiLojas_Nao_Importar_Nao_Exibir_Cardapio Then
                            Continue For
                        End If
                End Select

                ' Picks the value. A non-null field becomes text in valor, a non-null OBJECTID
                ' goes to cpoGuid as a Guid, and a null field becomes an empty string.
                If Not IsDBNull(ds.Tables(0).Rows(x).Item(GridView1.GetRowCellDisplayText(j, "COLUMN_NAME"))) And Not UCase(GridView1.GetRowCellDisplayText(j, "COLUMN_NAME")) = "OBJECTID" Then
                    valor = ds.Tables(0).Rows(x).Item(GridView1.GetRowCellDisplayText(j, "COLUMN_NAME"))
                ElseIf Not IsDBNull(ds.Tables(0).Rows(x).Item(GridView1.GetRowCellDisplayText(j, "COLUMN_NAME"))) And UCase(GridView1.GetRowCellDisplayText(j, "COLUMN_NAME")) = "OBJECTID" Then
                    cpoGuid = CType(ds.Tables(0).Rows(x).Item(GridView1.GetRowCellDisplayText(j, "COLUMN_NAME")), Guid)
                Else
                    valor = ""
                End If

                ' The value is formatted by the SQL type from the schema: bits, dates, numbers and
                ' text each go through their own converter, and GUID columns use cpoGuid. Types
                ' outside these lists add nothing to the SET clause.
                Select Case UCase(GridView1.GetRowCellDisplayText(j, "DATA_TYPE"))
                    Case "BIT"
                        ' The first pair has no leading comma and each later pair starts with one,
                        ' giving for example [A] = 1,[B] = 0. For bits, an empty valor becomes
                        ' False.
                        If txtUpdate = "" Then
                            txtUpdate = txtUpdate & "[" & GridView1.GetRowCellDisplayText(j, "COLUMN_NAME") & "] = " & Util.Conversoes.Converters.crtBooleano(CBool(IIf(valor.Length > 0, valor, False)))
                        Else
                            txtUpdate = txtUpdate & ",[" & GridView1.GetRowCellDisplayText(j, "COLUMN_NAME") & "] = " & Util.Conversoes.Converters.crtBooleano(CBool(IIf(valor.Length > 0, valor, False)))
                        End If
                    Case "DATETIME", "SMALLDATETIME"
                        If txtUpdate = "" Then
                            txtUpdate = txtUpdate & "[" & GridView1.GetRowCellDisplayText(j, "COLUMN_NAME") & "] = " & Util.Conversoes.Converters.crtData(valor)
                        Else
                            txtUpdate = txtUpdate & ",[" & GridView1.GetRowCellDisplayText(j, "COLUMN_NAME") & "] = " & Util.Conversoes.Converters.crtData(valor)
                        End If
                    Case "FLOAT", "INT", "BIGINT", "MONEY", "DECIMAL", "NUMERIC", "REAL", "SMALLINT", "SMALLMONEY"
                        If txtUpdate = "" Then
                            txtUpdate = txtUpdate & "[" & GridView1.GetRowCellDisplayText(j, "COLUMN_NAME") & "] = " & Util.Conversoes.Converters.crtNumeroNullo(valor)
                        Else
                            txtUpdate = txtUpdate & ",[" & GridView1.GetRowCellDisplayText(j, "COLUMN_NAME") & "] = " & Util.Conversoes.Converters.crtNumeroNullo(valor)
                        End If
                    Case "NVARCHAR", "CHAR", "NCHAR", "NTEXT", "TEXT", "VARCHAR"
                        If txtUpdate = "" Then
                            txtUpdate = txtUpdate & "[" & GridView1.GetRowCellDisplayText(j, "COLUMN_NAME") & "] = " & Util.Conversoes.Converters.crtTexto(valor)
                        Else
                            txtUpdate = txtUpdate & ",[" & GridView1.GetRowCellDisplayText(j, "COLUMN_NAME") & "] = " & Util.Conversoes.Converters.crtTexto(valor)
                        End If
                    ' For GUID columns the value comes from cpoGuid, passed through Guid.Parse and
                    ' formatted by Util.Texto.banco.
                    Case "GUID", "UNIQUEIDENTIFIER"
                        If txtUpdate = "" Then
                            txtUpdate = txtUpdate & "[" & GridView1.GetRowCellDisplayText(j, "COLUMN_NAME") & "] = " & Util.Texto.banco(Guid.Parse(cpoGuid.ToString).ToString, 0, False)
                        Else
                            txtUpdate = txtUpdate & ",[" & GridView1.GetRowCellDisplayText(j, "COLUMN_NAME") & "] = " & Util.Texto.banco(Guid.Parse(cpoGuid.ToString).ToString, 0, False)
                        End If
                End Select

            Next


            ' A null ICMS base reduction is written as 0 by replacing the rendered text "null".
            ' The update is addressed by product code and store. On success txtUpdate is cleared;
            ' on failure a message is shown and the import continues.
            If local Then
                campo = "SET XACT_ABORT ON "
                If Not conLocal.ExecutaComando(campo) Then Throw New Exception("Não foi possível completar a importação")
                campo = "UPDATE [" & destinoBanco & "].dbo.[Estoque] SET " & txtUpdate.Replace("[PER_REDUCAO_BC_ICMS] = null", "[PER_REDUCAO_BC_ICMS] = 0") &
                " WHERE [Código Produto] = " & Util.Conversoes.Converters.crtNumero(CLng(ds.Tables(0).Rows(x)("Código Produto")).ToString) & " AND [Loja] = " & Util.Conversoes.Converters.crtNumero(CLng(ds.Tables(0).Rows(x)("Loja")).ToString)
                If conLocal.ExecutaComando(campo) Then
                    txtUpdate = Nullo
                Else
                    MsgBox("Erro ao atualizar produto !", MsgBoxStyle.Critical, ClassesDraveDex.Configuracoes.Config.paf_nome)
                End If
                campo = "SET XACT_ABORT OFF "
                If Not conLocal.ExecutaComando(campo) Then Throw New Exception("Não foi possível completar a importação")

            Else
                ' The remote update uses the same sp_executesql wrapping. Single quotes in the SET
                ' list are doubled so text values stay intact inside the N'...' literal; a value
                ' rendered as 'Pão' is sent as ''Pão''.
                campo = " EXECUTE [" & ClassesDraveDex.Configuracoes.Config.ServidorDados & "].[" & ClassesDraveDex.Configuracoes.Config.BancoDados & "].[dbo].[sp_executesql] N'SET XACT_ABORT ON  "
                campo = campo + "UPDATE [" & destinoBanco & "].dbo.[Estoque] SET " & txtUpdate.Replace("[PER_REDUCAO_BC_ICMS] = null", "[PER_REDUCAO_BC_ICMS] = 0").Replace("'", "''") &
                " WHERE [Código Produto] = " & Util.Conversoes.Converters.crtNumero(CLng(ds.Tables(0).Rows(x)("Código Produto")).ToString) & " AND [Loja] = " & Util.Conversoes.Converters.crtNumero(CLng(ds.Tables(0).Rows(x)("Loja")).ToString)
                campo += "  SET XACT_ABORT OFF ' "
                ' Unlike the local path, a failed remote update throws and ends the step.
                If Not conLocal.ExecutaComando(campo) Then Throw New Exception("Não foi possível completar a importação")
            End If

        End If

    End Sub

#End Region

    ''' <summary>
    ''' Replaces this store's compositions. It deletes the local rows of the configured store and
    ''' reloads them from the file with their identity values, then does the same on the main server
    ''' from the local table. A failure returns False with no message, and ValidaArquivo then stops
    ''' the run.
    ''' </summary>
    Private Function CopyComposicao(arqName As String) As Boolean
        Dim Result As Boolean = False

        Try
            pBar.Value = 0
            Me.Text = "Atualizando Tabela de Composições..."
            pBar.Visible = True
            Call FuncoesDados.FrmEvento()

            Dim i As Long = 0

            Call CarregaEstrutura(ClassesDraveDex.Configuracoes.Config.ConexaoDados, "Composições")
            Dim StringToAccess As String
            StringToAccess = ""
            ' Column list of the local Composições table, reused for both the local and the remote
            ' insert.
            Dim campos As String = conLocal.GetCampos("Composições", String.Empty)
            StringToAccess = "SET XACT_ABORT ON "
            If Not conLocal.ExecutaComando(StringToAccess) Then Throw New Exception("Não foi possível completar a importação")
            ' Only rows of the configured store are deleted, so other stores' compositions remain.
            If Not conLocal.ExecutaComando("DELETE FROM [" & ClassesDraveDex.Configuracoes.Config.BancoDadosLocal & "].dbo.[Composições] WHERE [Loja] = " & crtNumero(ClassesDraveDex.ClasseFuncoesGerais.ConfigLoja)) Then Throw New Exception("Não foi possível completar a importação")
            ' IDENTITY_INSERT ON lets the rows keep the identity values they have in the file. ON,
            ' INSERT and OFF are sent in one batch because the setting belongs to the session, and
            ' only one table per session may have it ON at a time.
            StringToAccess = " SET IDENTITY_INSERT dbo.[Composições] ON " _
                           & " INSERT INTO [" & ClassesDraveDex.Configuracoes.Config.BancoDadosLocal & "].dbo.[Composições] (" & campos & ") " _
                           & "SELECT " & campos & " FROM [" & arqName & "]...[Composições] WHERE [Loja] = " & crtNumero(ClassesDraveDex.ClasseFuncoesGerais.ConfigLoja) & " "
            StringToAccess += " SET IDENTITY_INSERT dbo.[Composições] OFF "
            If Not conLocal.ExecutaComando(StringToAccess) Then Throw New Exception("Não foi possível completar a importação")
            ' Remote side: the delete goes through conLocal with a four-part name. The reload runs
            ' inside sp_executesql on the main server, because SET IDENTITY_INSERT cannot name a
            ' table on a linked server.
            If apenasLocal = False Then
                StringToAccess = "SET XACT_ABORT ON "
                If Not conRemoto.ExecutaComando(StringToAccess) Then Throw New Exception("Não foi possível completar a importação")
                If Not conLocal.ExecutaComando("DELETE FROM [" & ClassesDraveDex.Configuracoes.Config.ServidorDados & "].[" & ClassesDraveDex.Configuracoes.Config.BancoDados & "].dbo.[Composições] WHERE [Loja] = " & crtNumero(ClassesDraveDex.ClasseFuncoesGerais.ConfigLoja)) Then Throw New Exception("Não foi possível completar a importação")

                StringToAccess = " EXECUTE [" & ClassesDraveDex.Configuracoes.Config.ServidorDados & "].[" & ClassesDraveDex.Configuracoes.Config.BancoDados & "].[dbo].[sp_executesql] N'SET IDENTITY_INSERT dbo.[Composições] ON  " _
                           & " INSERT INTO [" & ClassesDraveDex.Configuracoes.Config.BancoDados & "].dbo.[Composições] (" & campos & ") " _
                           & "SELECT " & campos & " FROM [" & ClassesDraveDex.Configuracoes.Config.ServidorDadosLocal & "].[" & ClassesDraveDex.Configuracoes.Config.BancoDadosLocal & "].dbo.[Composições] WHERE [Loja] = " & crtNumero(ClassesDraveDex.ClasseFuncoesGerais.ConfigLoja) & " "
                StringToAccess += " SET IDENTITY_INSERT dbo.[Composições] OFF'"
                If Not conLocal.ExecutaComando(StringToAccess) Then Throw New Exception("Não foi possível completar a importação")
                StringToAccess = "SET XACT_ABORT OFF "
                If Not conRemoto.ExecutaComando(StringToAccess) Then Throw New Exception("Não foi possível completar a importação")
            End If
            ' XACT_ABORT is switched back OFF on the local connection before returning.
            StringToAccess = "SET XACT_ABORT OFF "
            If Not conLocal.ExecutaComando(StringToAccess) Then Throw New Exception("Não foi possível completar a importação")

            ' Result is set only after every command has succeeded. The Catch shows nothing, so
            ' the False result is the only sign of a failure.
            Result = True
        Catch ex As Exception

        End Try

        Return Result
    End Function


    ''' <summary>
    ''' Same delete-and-reload as CopyComposicao, applied to the store's Adicionais rows with their
    ''' identity values kept. ValidaArquivo calls it only when the multi-store setting allows extras
    ''' to be imported. Failures return False without a message.
    ''' </summary>
    Private Function CopyEspecial(arqName As String) As Boolean
        Dim Result As Boolean = False

        Try
            pBar.Value = 0
            Me.Text = "Atualizando Tabela de Adicionais..."
            pBar.Visible = True
            Call FuncoesDados.FrmEvento()

            Dim i As Long = 0

            Call CarregaEstrutura(ClassesDraveDex.Configuracoes.Config.ConexaoDados, "Adicionais")
            Dim StringToAccess As String
            StringToAccess = ""
            Dim campos As String = conLocal.GetCampos("Adicionais", String.Empty)
            StringToAccess = "SET XACT_ABORT ON "
            If Not conLocal.ExecutaComando(StringToAccess) Then Throw New Exception("Não foi possível completar a importação")
            If Not conLocal.ExecutaComando("DELETE FROM [" & ClassesDraveDex.Configuracoes.Config.BancoDadosLocal & "].dbo.[Adicionais] WHERE [Loja] = " & crtNumero(ClassesDraveDex.ClasseFuncoesGerais.ConfigLoja)) Then Throw New Exception("Não foi possível completar a importação")
            StringToAccess = " SET IDENTITY_INSERT [Adicionais] ON " _
                           & " INSERT INTO [" & ClassesDraveDex.Configuracoes.Config.BancoDadosLocal & "].dbo.[Adicionais] (" & campos & ") " _
                           & "SELECT " & campos & " FROM [" & arqName & "]...[Adicionais] WHERE [Loja] = " & crtNumero(ClassesDraveDex.ClasseFuncoesGerais.ConfigLoja)
            StringToAccess += " SET IDENTITY_INSERT [Adicionais] OFF "
            If Not conLocal.ExecutaComando(StringToAccess) Then Throw New Exception("Não foi possível completar a importação")
            If apenasLocal = False Then
                StringToAccess = "SET XACT_ABORT ON "
                If Not conRemoto.ExecutaComando(StringToAccess) Then Throw New Exception("Não foi possível completar a importação")
                If Not conLocal.ExecutaComando("DELETE FROM [" & ClassesDraveDex.Configuracoes.Config.ServidorDados & "].[" & ClassesDraveDex.Configuracoes.Config.BancoDados & "].dbo.[Adicionais] WHERE [Loja] = " & crtNumero(ClassesDraveDex.ClasseFuncoesGerais.ConfigLoja)) Then Throw New Exception("Não foi possível completar a importação")
                StringToAccess = "EXECUTE [" & ClassesDraveDex.Configuracoes.Config.ServidorDados & "].[" & ClassesDraveDex.Configuracoes.Config.BancoDados & "].[dbo].[sp_executesql] N'SET IDENTITY_INSERT [Adicionais] ON " _
                           & "INSERT INTO [" & ClassesDraveDex.Configuracoes.Config.BancoDados & "].dbo.[Adicionais] (" & campos & ") " _
                           & "SELECT " & campos & " FROM [" & ClassesDraveDex.Configuracoes.Config.ServidorDadosLocal & "].[" & ClassesDraveDex.Configuracoes.Config.BancoDadosLocal & "].dbo.[Adicionais] WHERE [Loja] = " & crtNumero(ClassesDraveDex.ClasseFuncoesGerais.ConfigLoja)
                StringToAccess += " SET IDENTITY_INSERT [Adicionais] OFF'"
                If Not conLocal.ExecutaComando(StringToAccess) Then Throw New Exception("Não foi possível completar a importação")
                StringToAccess = "SET XACT_ABORT OFF "
                If Not conRemoto.ExecutaComando(StringToAccess) Then Throw New Exception("Não foi possível completar a importação")
            End If
            StringToAccess = "SET XACT_ABORT OFF "
            If Not conLocal.ExecutaComando(StringToAccess) Then Throw New Exception("Não foi possível completar a importação")

            Result = True
        Catch ex As Exception

        End Try

        Return Result
    End Function

#Region "Subgrupo"

    ''' <summary>
    ''' Replaces the store's group and subgroup rows in the same way, both locally and on the main
    ''' server. Here the local IDENTITY_INSERT ON, the INSERT and the OFF are sent as separate
    ''' commands, so they rely on conLocal keeping one session between calls. A failure is shown in
    ''' a message box.
    ''' </summary>
    Private Function CopySubgrupo(arqName As String) As Boolean
        Dim Result As Boolean = False

        Try
            pBar.Value = 0
            Me.Text = "Atualizando Tabela de Grupos e Subgrupos..."
            pBar.Visible = True
            Call FuncoesDados.FrmEvento()

            Dim i As Long = 0

            Call CarregaEstrutura(ClassesDraveDex.Configuracoes.Config.ConexaoDados, "Grupo Subgrupo")
            Dim StringToAccess As String
            StringToAccess = ""
            Dim campos As String = conLocal.GetCampos("Grupo Subgrupo", String.Empty)
            StringToAccess = "SET XACT_ABORT ON "
            If Not conLocal.ExecutaComando(StringToAccess) Then Throw New Exception("Não foi possível completar a importação")
            If Not conLocal.ExecutaComando("DELETE FROM [" & ClassesDraveDex.Configuracoes.Config.BancoDadosLocal & "].dbo.[Grupo Subgrupo] WHERE [Loja] = " & crtNumero(ClassesDraveDex.ClasseFuncoesGerais.ConfigLoja)) Then Throw New Exception("Não foi possível completar a importação")
            StringToAccess = " SET IDENTITY_INSERT [Grupo Subgrupo] ON "
            If Not conLocal.ExecutaComando(StringToAccess) Then Throw New Exception("Não foi possível completar a importação")
            StringToAccess = " INSERT INTO [" & ClassesDraveDex.Configuracoes.Config.BancoDadosLocal & "].dbo.[Grupo Subgrupo] (" & campos & ") " _
                           & "SELECT " & campos & " FROM [" & arqName & "]...[Grupo Subgrupo] WHERE " _
                           & " [Loja] = " & crtNumero(ClassesDraveDex.ClasseFuncoesGerais.ConfigLoja)

            If Not conLocal.ExecutaComando(StringToAccess) Then Throw New Exception("Não foi possível completar a importação")


            StringToAccess = " SET IDENTITY_INSERT [Grupo Subgrupo] OFF "
            If Not conLocal.ExecutaComando(StringToAccess) Then Throw New Exception("Não foi possível completar a importação")
            If apenasLocal = False Then
                StringToAccess = "SET XACT_ABORT ON "
                If Not conRemoto.ExecutaComando(StringToAccess) Then Throw New Exception("Não foi possível completar a importação")
                If Not conLocal.ExecutaComando("DELETE FROM [" & ClassesDraveDex.Configuracoes.Config.ServidorDados & "].[" & ClassesDraveDex.Configuracoes.Config.BancoDados & "].dbo.[Grupo Subgrupo] WHERE [Loja] = " & crtNumero(ClassesDraveDex.ClasseFuncoesGerais.ConfigLoja)) Then Throw New Exception("Não foi possível completar a importação")
                StringToAccess = " EXECUTE [" & ClassesDraveDex.Configuracoes.Config.ServidorDados & "].[" & ClassesDraveDex.Configuracoes.Config.BancoDados & "].[dbo].[sp_executesql] N'SET IDENTITY_INSERT [Grupo Subgrupo] ON "
                StringToAccess += " INSERT INTO [" & ClassesDraveDex.Configuracoes.Config.BancoDados & "].dbo.[Grupo Subgrupo] (" & campos & ") " _
                               & "SELECT " & campos & " FROM [" & ClassesDraveDex.Configuracoes.Config.ServidorDadosLocal & "].[" & ClassesDraveDex.Configuracoes.Config.BancoDadosLocal & "].dbo.[Grupo Subgrupo] WHERE " _
                               & "[Loja] = " & crtNumero(ClassesDraveDex.ClasseFuncoesGerais.ConfigLoja)

                StringToAccess += " SET IDENTITY_INSERT [Grupo Subgrupo] OFF'"
                If Not conLocal.ExecutaComando(StringToAccess) Then Throw New Exception("Não foi possível completar a importação")
                StringToAccess = "SET XACT_ABORT OFF "
                If Not conRemoto.ExecutaComando(StringToAccess) Then Throw New Exception("Não foi possível completar a importação")
            End If
            StringToAccess = "SET XACT_ABORT OFF "
            If Not conLocal.ExecutaComando(StringToAccess) Then Throw New Exception("Não foi possível completar a importação")

            Result = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        Return Result
    End Function


    ''' <summary>
    ''' Replaces the store's preparation modes without any identity handling, so a plain four-part
    ''' INSERT is enough on the remote side.
    ''' </summary>
    Private Function CopyModoPreparo(arqName As String) As Boolean
        Dim Result As Boolean = False

        Try
            pBar.Value = 0
            Me.Text = "Atualizando Tabela de Modo Preparo..."
            pBar.Visible = True
            Call FuncoesDados.FrmEvento()

            Dim i As Long = 0

            Call CarregaEstrutura(ClassesDraveDex.Configuracoes.Config.ConexaoDados, "Modo Preparo")
            Dim StringToAccess As String
            StringToAccess = ""
            Dim campos As String = conLocal.GetCampos("Modo Preparo", String.Empty)
            StringToAccess = "SET XACT_ABORT ON "
            If Not conLocal.ExecutaComando(StringToAccess) Then Throw New Exception("Não foi possível completar a importação")
            If Not conLocal.ExecutaComando("DELETE FROM [" & ClassesDraveDex.Configuracoes.Config.BancoDadosLocal & "].dbo.[Modo Preparo] WHERE [Loja] = " & crtNumero(ClassesDraveDex.ClasseFuncoesGerais.ConfigLoja)) Then Throw New Exception("Não foi possível completar a importação")
            StringToAccess = "INSERT INTO [" & ClassesDraveDex.Configuracoes.Config.BancoDadosLocal & "].dbo.[Modo Preparo] (" & campos & ") " _
                           & "SELECT " & campos & " FROM [" & arqName & "]...[Modo Preparo] WHERE " _
                           & "[Loja] = " & crtNumero(ClassesDraveDex.ClasseFuncoesGerais.ConfigLoja)
            If Not conLocal.ExecutaComando(StringToAccess) Then Throw New Exception("Não foi possível completar a importação")

            If apenasLocal = False Then
                StringToAccess = "SET XACT_ABORT ON "
                If Not conRemoto.ExecutaComando(StringToAccess) Then Throw New Exception("Não foi possível completar a importação")

                If Not conLocal.ExecutaComando("DELETE FROM [" & ClassesDraveDex.Configuracoes.Config.ServidorDados & "].[" & ClassesDraveDex.Configuracoes.Config.BancoDados & "].dbo.[Modo Preparo] WHERE [Loja] = " & crtNumero(ClassesDraveDex.ClasseFuncoesGerais.ConfigLoja)) Then Throw New Exception("Não foi possível completar a importação")

                ' The source is the local database named without a server, so the statement reads
                ' the local rows and writes them to the main server through its four-part name.
                StringToAccess = "INSERT INTO [" & ClassesDraveDex.Configuracoes.Config.ServidorDados & "].[" & ClassesDraveDex.Configuracoes.Config.BancoDados & "].dbo.[Modo Preparo] (" & campos & ") " _
                               & "SELECT " & campos & " FROM [" & ClassesDraveDex.Configuracoes.Config.BancoDadosLocal & "].dbo.[Modo Preparo] WHERE " _
                               & "[Loja] = " & crtNumero(ClassesDraveDex.ClasseFuncoesGerais.ConfigLoja)
                If Not conLocal.ExecutaComando(StringToAccess) Then Throw New Exception("Não foi possível completar a importação")

                StringToAccess = "SET XACT_ABORT OFF "
                If Not conRemoto.ExecutaComando(StringToAccess) Then Throw New Exception("Não foi possível completar a importação")
            End If
            StringToAccess = "SET XACT_ABORT OFF "
            If Not conLocal.ExecutaComando(StringToAccess) Then Throw New Exception("Não foi possível completar a importação")

            Result = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        Return Result
    End Function
#End Region

#Region "PIS/COFINS"

    ''' <summary>
    ''' Versions the PIS table instead of deleting from it. Every active row (null DataExclusao),
    ''' for all stores, is stamped with the current time and the operator IMPORTACAO. Then every row
    ''' from the file is inserted. The remote copy gets the same stamping through conRemoto,
    ''' followed by an insert from the local table run in the remote session.
    ''' </summary>
    Private Function CopyEstoquePIS(arqName As String) As Boolean
        Dim Result As Boolean = False

        Try

            pBar.Value = 0
            Me.Text = "Atualizando Tabela de EstoquePIS..."
            pBar.Visible = True
            Call FuncoesDados.FrmEvento()

            Dim i As Long = 0

            Call CarregaEstrutura(ClassesDraveDex.Configuracoes.Config.ConexaoDados, "EstoquePIS")
            Dim StringToAccess As String
            StringToAccess = ""
            Dim campos As String = conLocal.GetCampos("EstoquePIS", String.Empty)
            StringToAccess = "SET XACT_ABORT ON "
            If Not conLocal.ExecutaComando(StringToAccess) Then Throw New Exception("Não foi possível completar a importação")
            ' The table name is unqualified, so the update targets the table in the connection's
            ' current database.
            StringToAccess = "Update [EstoquePIS] " _
                            & " SET [DataExclusao] = getdate(), [OperadorExclusao] = 'IMPORTACAO' " _
                            & " WHERE [DataExclusao] IS NULL "

            If Not conLocal.ExecutaComando(StringToAccess) Then Throw New Exception("Não foi possível completar a importação")

            ' Replace swaps the [Guid] column for newid() in the SELECT list only. The INSERT
            ' still targets Guid but receives a fresh value, so repeated imports of the same rows
            ' get distinct Guids.
            StringToAccess = " INSERT INTO [" & ClassesDraveDex.Configuracoes.Config.BancoDadosLocal & "].dbo.[EstoquePIS] (" & campos & ") " _
                           & "SELECT " & campos.Replace("[Guid]", " newid() ") & " FROM [" & arqName & "]...[EstoquePIS] "
            If Not conLocal.ExecutaComando(StringToAccess) Then Throw New Exception("Não foi possível completar a importação")

            If apenasLocal = False Then
                StringToAccess = "SET XACT_ABORT ON "
                If Not conRemoto.ExecutaComando(StringToAccess) Then Throw New Exception("Não foi possível completar a importação")
                StringToAccess = "Update [EstoquePIS] " _
                            & " SET [DataExclusao] = getdate(), [OperadorExclusao] = 'IMPORTACAO' " _
                            & " WHERE [DataExclusao] IS NULL "

                If Not conRemoto.ExecutaComando(StringToAccess) Then Throw New Exception("Não foi possível completar a importação")

                ' The remote insert reads the local table through the local server's four-part
                ' name, inside sp_executesql run on the main server.
                StringToAccess = " EXECUTE [" & ClassesDraveDex.Configuracoes.Config.ServidorDados & "].[" & ClassesDraveDex.Configuracoes.Config.BancoDados & "].[dbo].[sp_executesql] N' "
                StringToAccess += " INSERT INTO [" & ClassesDraveDex.Configuracoes.Config.BancoDados & "].dbo.[EstoquePIS] (" & campos & ") " _
                               & "SELECT " & campos.Replace("[Guid]", " newid() ") & " FROM [" & ClassesDraveDex.Configuracoes.Config.ServidorDadosLocal & "].[" & ClassesDraveDex.Configuracoes.Config.BancoDadosLocal & "].dbo.[EstoquePIS] "
                StringToAccess += " '"
                If Not conLocal.ExecutaComando(StringToAccess) Then Throw New Exception("Não foi possível completar a importação")
                StringToAccess = "SET XACT_ABORT OFF "
                If Not conRemoto.ExecutaComando(StringToAccess) Then Throw New Exception("Não foi possível completar a importação")
            End If
            StringToAccess = "SET XACT_ABORT OFF "
            If Not conLocal.ExecutaComando(StringToAccess) Then Throw New Exception("Não foi possível completar a importação")
            Result = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        Return Result
    End Function

    ''' <summary>
    ''' Same versioning as CopyEstoquePIS, applied to EstoqueCOFINS: active rows are stamped as
    ''' excluded, then the file's rows are inserted with new Guids, locally and then remotely.
    ''' </summary>
    Private Function CopyEstoqueCOFINS(arqName As String) As Boolean
        Dim Result As Boolean = False

        Try

            pBar.Value = 0
            Me.Text = "Atualizando Tabela de EstoqueCOFINS..."
            pBar.Visible = True
            Call FuncoesDados.FrmEvento()

            Dim i As Long = 0

            Call CarregaEstrutura(ClassesDraveDex.Configuracoes.Config.ConexaoDados, "EstoqueCOFINS")
            Dim StringToAccess As String
            StringToAccess = ""
            Dim campos As String = conLocal.GetCampos("EstoqueCOFINS", String.Empty)
            StringToAccess = "SET XACT_ABORT ON "
            If Not conLocal.ExecutaComando(StringToAccess) Then Throw New Exception("Não foi possível completar a importação")
            StringToAccess = "Update [EstoqueCOFINS] " _
                            & " SET [DataExclusao] = getdate(), [OperadorExclusao] = 'IMPORTACAO' " _
                            & " WHERE [DataExclusao] IS NULL "

            If Not conLocal.ExecutaComando(StringToAccess) Then Throw New Exception("Não foi possível completar a importação")

            StringToAccess = " INSERT INTO [" & ClassesDraveDex.Configuracoes.Config.BancoDadosLocal & "].dbo.[EstoqueCOFINS] (" & campos & ") " _
                           & "SELECT " & campos.Replace("[Guid]", " newid() ") & " FROM [" & arqName & "]...[EstoqueCOFINS] "

            If Not conLocal.ExecutaComando(StringToAccess) Then Throw New Exception("Não foi possível completar a importação")

            If apenasLocal = False Then
                StringToAccess = "SET XACT_ABORT ON "
                If Not conRemoto.ExecutaComando(StringToAccess) Then Throw New Exception("Não foi possível completar a importação")
                StringToAccess = "Update [EstoqueCOFINS] " _
                            & " SET [DataExclusao] = getdate(), [OperadorExclusao] = 'IMPORTACAO' " _
                            & " WHERE [DataExclusao] IS NULL "

                If Not conRemoto.ExecutaComando(StringToAccess) Then Throw New Exception("Não foi possível completar a importação")

                StringToAccess = " EXECUTE [" & ClassesDraveDex.Configuracoes.Config.ServidorDados & "].[" & ClassesDraveDex.Configuracoes.Config.BancoDados & "].[dbo].[sp_executesql] N'"
                StringToAccess += " INSERT INTO [" & ClassesDraveDex.Configuracoes.Config.BancoDados & "].dbo.[EstoqueCOFINS] (" & campos & ") " _
                               & "SELECT " & campos.Replace("[Guid]", " newid() ") & " FROM [" & ClassesDraveDex.Configuracoes.Config.ServidorDadosLocal & "].[" & ClassesDraveDex.Configuracoes.Config.BancoDadosLocal & "].dbo.[EstoqueCOFINS] "
                StringToAccess += " '"
                If Not conLocal.ExecutaComando(StringToAccess) Then Throw New Exception("Não foi possível completar a importação")
                StringToAccess = "SET XACT_ABORT OFF "
                If Not conRemoto.ExecutaComando(StringToAccess) Then Throw New Exception("Não foi possível completar a importação")
            End If
            StringToAccess = "SET XACT_ABORT OFF "
            If Not conLocal.ExecutaComando(StringToAccess) Then Throw New Exception("Não foi possível completar a importação")
            Result = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        Return Result
    End Function

    ''' <summary>
    ''' Same versioning as CopyEstoquePIS, applied to EstoqueIPI, with the same local-then-remote
    ''' order and failure handling.
    ''' </summary>
    Private Function CopyEstoqueIPI(arqName As String) As Boolean
        Dim Result As Boolean = False

        Try

            pBar.Value = 0
            Me.Text = "Atualizando Tabela de EstoqueIPI..."
            pBar.Visible = True
            Call FuncoesDados.FrmEvento()

            Dim i As Long = 0

            Call CarregaEstrutura(ClassesDraveDex.Configuracoes.Config.ConexaoDados, "EstoqueIPI")
            Dim StringToAccess As String
            StringToAccess = ""
            Dim campos As String = conLocal.GetCampos("EstoqueIPI", String.Empty)
            StringToAccess = "SET XACT_ABORT ON "
            If Not conLocal.ExecutaComando(StringToAccess) Then Throw New Exception("Não foi possível completar a importação")
            StringToAccess = "Update [EstoqueIPI] " _
                            & " SET [DataExclusao] = getdate(), [OperadorExclusao] = 'IMPORTACAO' " _
                            & " WHERE [DataExclusao] IS NULL "

            If Not conLocal.ExecutaComando(StringToAccess) Then Throw New Exception("Não foi possível completar a importação")

            StringToAccess = " INSERT INTO [" & ClassesDraveDex.Configuracoes.Config.BancoDadosLocal & "].dbo.[EstoqueIPI] (" & campos & ") " _
                           & "SELECT " & campos.Replace("[Guid]", " newid() ") & " FROM [" & arqName & "]...[EstoqueIPI] "

            If Not conLocal.ExecutaComando(StringToAccess) Then Throw New Exception("Não foi possível completar a importação")

            If apenasLocal = False Then
                StringToAccess = "SET XACT_ABORT ON "
                If Not conRemoto.ExecutaComando(StringToAccess) Then Throw New Exception("Não foi possível completar a importação")
                StringToAccess = "Update [EstoqueIPI] " _
                            & " SET [DataExclusao] = getdate(), [OperadorExclusao] = 'IMPORTACAO' " _
                            & " WHERE [DataExclusao] IS NULL "

                If Not conRemoto.ExecutaComando(StringToAccess) Then Throw New Exception("Não foi possível completar a importação")
                StringToAccess = " EXECUTE [" & ClassesDraveDex.Configuracoes.Config.ServidorDados & "].[" & ClassesDraveDex.Configuracoes.Config.BancoDados & "].[dbo].[sp_executesql] N'"
                StringToAccess += " INSERT INTO [" & ClassesDraveDex.Configuracoes.Config.BancoDados & "].dbo.[EstoqueIPI] (" & campos & ") " _
                               & "SELECT " & campos.Replace("[Guid]", " newid() ") & " FROM [" & ClassesDraveDex.Configuracoes.Config.ServidorDadosLocal & "].[" & ClassesDraveDex.Configuracoes.Config.BancoDadosLocal & "].dbo.[EstoqueIPI] "
                StringToAccess += " '"
                If Not conLocal.ExecutaComando(StringToAccess) Then Throw New Exception("Não foi possível completar a importação")
                StringToAccess = "SET XACT_ABORT OFF "
                If Not conRemoto.ExecutaComando(StringToAccess) Then Throw New Exception("Não foi possível completar a importação")
            End If
            StringToAccess = "SET XACT_ABORT OFF "
            If Not conLocal.ExecutaComando(StringToAccess) Then Throw New Exception("Não foi possível completar a importação")
            Result = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        Return Result
    End Function

#End Region

    ''' <summary>
    ''' Replaces the whole Unidades table, with no store filter, keeping identity values. The remote
    ''' copy is taken from the local table inside sp_executesql so that IDENTITY_INSERT applies in
    ''' the remote session.
    ''' </summary>
    Private Function CopyUnidade(arqName As String) As Boolean
        Dim Result As Boolean = False

        Try
            pBar.Value = 0
            Me.Text = "Atualizando Tabela de Unidades..."
            pBar.Visible = True
            Call FuncoesDados.FrmEvento()

            Dim i As Long = 0

            Call CarregaEstrutura(ClassesDraveDex.Configuracoes.Config.ConexaoDados, "Unidades")
            Dim StringToAccess As String
            StringToAccess = ""
            Dim campos As String = conLocal.GetCampos("Unidades", String.Empty)
            StringToAccess = "SET XACT_ABORT ON "
            If Not conLocal.ExecutaComando(StringToAccess) Then Throw New Exception("Não foi possível completar a importação")
            ' Every unit row is deleted, whatever its store, before the table is rebuilt from the
            ' file.
            If Not conLocal.ExecutaComando("DELETE FROM [" & ClassesDraveDex.Configuracoes.Config.BancoDadosLocal & "].dbo.[Unidades] ") Then Throw New Exception("Não foi possível completar a importação")
            StringToAccess = " SET IDENTITY_INSERT [Unidades] ON "
            If Not conLocal.ExecutaComando(StringToAccess) Then Throw New Exception("Não foi possível completar a importação")
            StringToAccess = " INSERT INTO [" & ClassesDraveDex.Configuracoes.Config.BancoDadosLocal & "].dbo.[Unidades] (" & campos & ") " _
                           & "SELECT " & campos & " FROM [" & arqName & "]...[Unidades] "

            If Not conLocal.ExecutaComando(StringToAccess) Then Throw New Exception("Não foi possível completar a importação")


            StringToAccess = " SET IDENTITY_INSERT [Unidades] OFF"
            If Not conLocal.ExecutaComando(StringToAccess) Then Throw New Exception("Não foi possível completar a importação")
            If apenasLocal = False Then
                StringToAccess = "SET XACT_ABORT ON "
                If Not conRemoto.ExecutaComando(StringToAccess) Then Throw New Exception("Não foi possível completar a importação")
                If Not conLocal.ExecutaComando("DELETE FROM [" & ClassesDraveDex.Configuracoes.Config.ServidorDados & "].[" & ClassesDraveDex.Configuracoes.Config.BancoDados & "].dbo.[Unidades] ") Then Throw New Exception("Não foi possível completar a importação")
                StringToAccess = " EXECUTE [" & ClassesDraveDex.Configuracoes.Config.ServidorDados & "].[" & ClassesDraveDex.Configuracoes.Config.BancoDados & "].[dbo].[sp_executesql] N'SET IDENTITY_INSERT [Unidades] ON "
                StringToAccess += " INSERT INTO [" & ClassesDraveDex.Configuracoes.Config.BancoDados & "].dbo.[Unidades] (" & campos & ") " _
                               & "SELECT " & campos & " FROM [" & ClassesDraveDex.Configuracoes.Config.ServidorDadosLocal & "].[" & ClassesDraveDex.Configuracoes.Config.BancoDadosLocal & "].dbo.[Unidades] "
                StringToAccess += " SET IDENTITY_INSERT [Unidades] OFF'"
                If Not conLocal.ExecutaComando(StringToAccess) Then Throw New Exception("Não foi possível completar a importação")
                StringToAccess = "SET XACT_ABORT OFF "
                If Not conRemoto.ExecutaComando(StringToAccess) Then Throw New Exception("Não foi possível completar a importação")
            End If
            StringToAccess = "SET XACT_ABORT OFF "
            If Not conLocal.ExecutaComando(StringToAccess) Then Throw New Exception("Não foi possível completar a importação")

            Result = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        Return Result
    End Function

#Region "Combos"

    ''' <summary>
    ''' Replaces the store's rows in three combo tables, one table at a time, filtered by
    ''' CodigoLoja. The first failing table stops the loop, and the method returns False after a
    ''' message.
    ''' </summary>
    Private Function CopyCombos(arqName As String) As Boolean
        ' Result starts as False by default, so any exception returns False.
        Dim Result As Boolean
        Try

            pBar.Value = 0
            Me.Text = "Atualizando Tabelas de Combos..."
            pBar.Visible = True
            Call FuncoesDados.FrmEvento()

            Dim tabelas() As String = {"Combo", "ComboSubgrupo", "ComboEstoque"}
            Dim campos As String
            Dim StringToAccess As String
            Dim i As Long
            For Each s As String In tabelas
                i = 0
                Call CarregaEstrutura(ClassesDraveDex.Configuracoes.Config.ConexaoDados, s)
                campos = conLocal.GetCampos(s, String.Empty)
                StringToAccess = "SET XACT_ABORT ON "
                If Not conLocal.ExecutaComando(StringToAccess) Then Throw New Exception("Não foi possível completar a importação")
                ' Combo tables are keyed by CodigoLoja; only the configured store's rows are
                ' deleted.
                If Not conLocal.ExecutaComando("DELETE FROM [" & ClassesDraveDex.Configuracoes.Config.BancoDadosLocal & "].dbo.[" & s & "]  WHERE [CodigoLoja] = " & crtNumero(ClassesDraveDex.ClasseFuncoesGerais.ConfigLoja)) Then Throw New Exception("Não foi possível completar a importação")
                StringToAccess = ""
                ' IDENTITY_INSERT is switched on and off around the insert only when the table is
                ' Combo.
                If s = "Combo" Then
                    StringToAccess = " SET IDENTITY_INSERT [Combo] ON "
                    If Not conLocal.ExecutaComando(StringToAccess) Then Throw New Exception("Não foi possível completar a importação")
                End If
                StringToAccess = " INSERT INTO [" & ClassesDraveDex.Configuracoes.Config.BancoDadosLocal & "].dbo.[" & s & "]  (" & campos & ") " _
                               & "SELECT " & campos & " FROM [" & arqName & "]...[" & s & "] WHERE [CodigoLoja] = " & crtNumero(ClassesDraveDex.ClasseFuncoesGerais.ConfigLoja)
                If Not conLocal.ExecutaComando(StringToAccess) Then Throw New Exception("Não foi possível completar a importação")
                If s = "Combo" Then
                    StringToAccess = " SET IDENTITY_INSERT [Combo] OFF "
                    If Not conLocal.ExecutaComando(StringToAccess) Then Throw New Exception("Não foi possível completar a importação")
                End If


                If apenasLocal = False Then
                    StringToAccess = "SET XACT_ABORT ON "
                    If Not conRemoto.ExecutaComando(StringToAccess) Then Throw New Exception("Não foi possível completar a importação")
                    If Not conLocal.ExecutaComando("DELETE FROM [" & ClassesDraveDex.Configuracoes.Config.ServidorDados & "].[" & ClassesDraveDex.Configuracoes.Config.BancoDados & "].dbo.[" & s & "]  WHERE [CodigoLoja] = " & crtNumero(ClassesDraveDex.ClasseFuncoesGerais.ConfigLoja)) Then Throw New Exception("Não foi possível completar a importação")
                    StringToAccess = ""
                    If s = "Combo" Then
                        ' For Combo, the remote reload runs inside sp_executesql on the main
                        ' server so that IDENTITY_INSERT applies in that session.
                        StringToAccess = "EXECUTE [" & ClassesDraveDex.Configuracoes.Config.ServidorDados & "].[" & ClassesDraveDex.Configuracoes.Config.BancoDados & "].[dbo].[sp_executesql] N'SET IDENTITY_INSERT [Combo] ON "
                        StringToAccess += " INSERT INTO [" & ClassesDraveDex.Configuracoes.Config.BancoDados & "].dbo.[" & s & "]  (" & campos & ") " _
                                       & "SELECT " & campos & " FROM [" & ClassesDraveDex.Configuracoes.Config.ServidorDadosLocal & "].[" & ClassesDraveDex.Configuracoes.Config.BancoDadosLocal & "].dbo.[" & s & "] WHERE [CodigoLoja] = " & crtNumero(ClassesDraveDex.ClasseFuncoesGerais.ConfigLoja)
                        StringToAccess += " SET IDENTITY_INSERT [Combo] OFF'"
                        If Not conLocal.ExecutaComando(StringToAccess) Then Throw New Exception("Não foi possível completar a importação")
                    Else
                        ' ComboSubgrupo and ComboEstoque are copied with a plain four-part INSERT
                        ' that reads the local database.
                        StringToAccess = " INSERT INTO [" & ClassesDraveDex.Configuracoes.Config.ServidorDados & "].[" & ClassesDraveDex.Configuracoes.Config.BancoDados & "].dbo.[" & s & "]  (" & campos & ") " _
                                       & "SELECT " & campos & " FROM [" & ClassesDraveDex.Configuracoes.Config.BancoDadosLocal & "].dbo.[" & s & "] WHERE [CodigoLoja] = " & crtNumero(ClassesDraveDex.ClasseFuncoesGerais.ConfigLoja)
                        If Not conLocal.ExecutaComando(StringToAccess) Then Throw New Exception("Não foi possível completar a importação")
                    End If

                    StringToAccess = "SET XACT_ABORT OFF "
                    If Not conRemoto.ExecutaComando(StringToAccess) Then Throw New Exception("Não foi possível completar a importação")
                End If
                StringToAccess = "SET XACT_ABORT OFF "
                If Not conLocal.ExecutaComando(StringToAccess) Then Throw New Exception("Não foi possível completar a importação")

                Try
                    Call FuncoesDados.FrmEvento()
                Catch ex As Exception

                End Try
            Next

            Result = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        Return Result
    End Function
#End Region

#Region "Fidelidade"

    ''' <summary>
    ''' Replaces the store's rows in the two loyalty tables, filtered by CodigoLoja, without
    ''' identity handling. MensagemRodape and DescricaoOferta pass through CONVERT(VARCHAR, ...) in
    ''' the SELECT list of both the local and the remote insert.
    ''' </summary>
    Private Function CopyFidelidade(arqName As String) As Boolean
        Dim Result As Boolean
        Try

            pBar.Value = 0
            Me.Text = "Atualizando Tabelas de Fidelidade..."
            pBar.Visible = True
            Call FuncoesDados.FrmEvento()

            Dim tabelas() As String = {"FidelidadeMensagemSaldo", "FidelidadeOferta"}
            Dim campos As String
            Dim StringToAccess As String
            Dim i As Long
            For Each s As String In tabelas
                i = 0
                Call CarregaEstrutura(ClassesDraveDex.Configuracoes.Config.ConexaoDados, s)
                campos = conLocal.GetCampos(s, String.Empty)
                StringToAccess = "SET XACT_ABORT ON "
                If Not conLocal.ExecutaComando(StringToAccess) Then Throw New Exception("Não foi possível completar a importação")
                If Not conLocal.ExecutaComando("DELETE FROM [" & ClassesDraveDex.Configuracoes.Config.BancoDadosLocal & "].dbo.[" & s & "]  WHERE [CodigoLoja] = " & crtNumero(ClassesDraveDex.ClasseFuncoesGerais.ConfigLoja)) Then Throw New Exception("Não foi possível completar a importação")
                StringToAccess = ""
                StringToAccess = " INSERT INTO [" & ClassesDraveDex.Configuracoes.Config.BancoDadosLocal & "].dbo.[" & s & "]  (" & campos & ") " _
                               & "SELECT " & campos.Replace("[MensagemRodape]", "CONVERT(VARCHAR,[MensagemRodape])").Replace("[DescricaoOferta]", "CONVERT(VARCHAR,[DescricaoOferta])") & " FROM [" & arqName & "]...[" & s & "] WHERE [CodigoLoja] = " & crtNumero(ClassesDraveDex.ClasseFuncoesGerais.ConfigLoja)
                If Not conLocal.ExecutaComando(StringToAccess) Then Throw New Exception("Não foi possível completar a importação")


                If apenasLocal = False Then
                    StringToAccess = "SET XACT_ABORT ON "
                    If Not conRemoto.ExecutaComando(StringToAccess) Then Throw New Exception("Não foi possível completar a importação")
                    If Not conLocal.ExecutaComando("DELETE FROM [" & ClassesDraveDex.Configuracoes.Config.ServidorDados & "].[" & ClassesDraveDex.Configuracoes.Config.BancoDados & "].dbo.[" & s & "]  WHERE [CodigoLoja] = " & crtNumero(ClassesDraveDex.ClasseFuncoesGerais.ConfigLoja)) Then Throw New Exception("Não foi possível completar a importação")
                    StringToAccess = ""
                    ' The remote insert is a plain four-part INSERT through conLocal. It reads the
                    ' local rows and applies the same conversions.
                    StringToAccess = " INSERT INTO  [" & ClassesDraveDex.Configuracoes.Config.ServidorDados & "].[" & ClassesDraveDex.Configuracoes.Config.BancoDados & "].dbo.[" & s & "]  (" & campos & ") " _
                                   & "SELECT " & campos.Replace("[MensagemRodape]", "CONVERT(VARCHAR,[MensagemRodape])").Replace("[DescricaoOferta]", "CONVERT(VARCHAR,[DescricaoOferta])") & " FROM [" & ClassesDraveDex.Configuracoes.Config.ServidorDadosLocal & "].[" & ClassesDraveDex.Configuracoes.Config.BancoDadosLocal & "].dbo.[" & s & "] WHERE [CodigoLoja] = " & crtNumero(ClassesDraveDex.ClasseFuncoesGerais.ConfigLoja)

                    If Not conLocal.ExecutaComando(StringToAccess) Then Throw New Exception("Não foi possível completar a importação")

                    StringToAccess = "SET XACT_ABORT OFF "
                    If Not conRemoto.ExecutaComando(StringToAccess) Then Throw New Exception("Não foi possível completar a importação")
                End If
                StringToAccess = "SET XACT_ABORT OFF "
                If Not conLocal.ExecutaComando(StringToAccess) Then Throw New Exception("Não foi possível completar a importação")

                Try
                    Call FuncoesDados.FrmEvento()
                Catch ex As Exception

                End Try
            Next

            Result = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        Return Result
    End Function
#End Region

    ''' <summary>
    ''' Skipped, reporting success, when both supplier import and reference-code import are turned
    ''' off. Otherwise it replaces the whole EstoqueFornecedores table from the file, then the main
    ''' server's table from the local one.
    ''' </summary>
    Private Function CopyEstoqueFornecedores(arqName As String) As Boolean
        Dim Result As Boolean = False
        Try
            If ClassesDraveDex.Configuracoes.Config.Config_MultiLojas_Nao_Importar_Fornecedor = True And ClassesDraveDex.Configuracoes.Config.Config_MultiLojas_Nao_Importar_Codigo_Referencia = True Then
                Result = True
                Exit Try
            End If
            pBar.Value = 0
            Me.Text = "Atualizando Tabela de EstoqueFornecedores..."
            pBar.Visible = True
            Call FuncoesDados.FrmEvento()

            Dim i As Long = 0

            Call CarregaEstrutura(ClassesDraveDex.Configuracoes.Config.ConexaoDados, "EstoqueFornecedores")
            Dim StringToAccess As String
            StringToAccess = ""
            Dim campos As String = conLocal.GetCampos("EstoqueFornecedores", String.Empty)
            StringToAccess = "SET XACT_ABORT ON "
            If Not conLocal.ExecutaComando(StringToAccess) Then Throw New Exception("Não foi possível completar a importação")
            ' Every supplier row is deleted, with no store filter.
            If Not conLocal.ExecutaComando("DELETE FROM [" & ClassesDraveDex.Configuracoes.Config.BancoDadosLocal & "].dbo.[EstoqueFornecedores] ") Then Throw New Exception("Não foi possível completar a importação")

            StringToAccess = " INSERT INTO [" & ClassesDraveDex.Configuracoes.Config.BancoDadosLocal & "].dbo.[EstoqueFornecedores] (" & campos & ") " _
                           & "SELECT " & campos & " FROM [" & arqName & "]...[EstoqueFornecedores] "

            If Not conLocal.ExecutaComando(StringToAccess) Then Throw New Exception("Não foi possível completar a importação")

            If apenasLocal = False Then
                StringToAccess = "SET XACT_ABORT ON "
                If Not conRemoto.ExecutaComando(StringToAccess) Then Throw New Exception("Não foi possível completar a importação")
                If Not conLocal.ExecutaComando("DELETE FROM [" & ClassesDraveDex.Configuracoes.Config.ServidorDados & "].[" & ClassesDraveDex.Configuracoes.Config.BancoDados & "].dbo.[EstoqueFornecedores] ") Then Throw New Exception("Não foi possível completar a importação")

                ' The remote insert runs through sp_executesql on the main server with no identity
                ' settings, reading the local table by its four-part name.
                StringToAccess = " EXECUTE [" & ClassesDraveDex.Configuracoes.Config.ServidorDados & "].[" & ClassesDraveDex.Configuracoes.Config.BancoDados & "].[dbo].[sp_executesql] N' "
                StringToAccess += " INSERT INTO [" & ClassesDraveDex.Configuracoes.Config.BancoDados & "].dbo.[EstoqueFornecedores] (" & campos & ") " _
                               & "SELECT " & campos & " FROM [" & ClassesDraveDex.Configuracoes.Config.ServidorDadosLocal & "].[" & ClassesDraveDex.Configuracoes.Config.BancoDadosLocal & "].dbo.[EstoqueFornecedores] "
                StringToAccess += "'"
                If Not conLocal.ExecutaComando(StringToAccess) Then Throw New Exception("Não foi possível completar a importação")
                StringToAccess = "SET XACT_ABORT OFF "
                If Not conRemoto.ExecutaComando(StringToAccess) Then Throw New Exception("Não foi possível completar a importação")
            End If
            StringToAccess = "SET XACT_ABORT OFF "
            If Not conLocal.ExecutaComando(StringToAccess) Then Throw New Exception("Não foi possível completar a importação")
            Result = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Return Result
    End Function


    ''' <summary>
    ''' Cancels every close attempt until CloseAllow is True, whether the close was started by the
    ''' user or by code.
    ''' </summary>
    Private Sub FRM_Importacao_Produtos_Closing(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        Try
            If CloseAllow = True Then
                e.Cancel = False
            Else
                e.Cancel = True
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Replaces the store's ProdutoHappyHour rows, filtered by CodLoja, locally from the file and
    ''' then remotely from the local table with a plain four-part INSERT.
    ''' </summary>
    Private Function CopyHappyHour(arqName As String) As Boolean
        Dim Result As Boolean
        Try

            pBar.Value = 0
            Me.Text = "Atualizando Tabelas de ProdutoHappyHour..."
            pBar.Visible = True
            Call FuncoesDados.FrmEvento()

            Dim tabelas() As String = {"ProdutoHappyHour"}
            Dim campos As String
            Dim StringToAccess As String
            Dim i As Long
            For Each s As String In tabelas
                i = 0
                Call CarregaEstrutura(ClassesDraveDex.Configuracoes.Config.ConexaoDados, s)
                campos = conLocal.GetCampos(s, String.Empty)
                StringToAccess = "SET XACT_ABORT ON "
                If Not conLocal.ExecutaComando(StringToAccess) Then Throw New Exception("Não foi possível completar a importação")
                ' Happy-hour rows are keyed by CodLoja rather than CodigoLoja, so the delete and
                ' both inserts filter on that column.
                If Not conLocal.ExecutaComando("DELETE FROM [" & ClassesDraveDex.Configuracoes.Config.BancoDadosLocal & "].dbo.[" & s & "]  WHERE [CodLoja] = " & crtNumero(ClassesDraveDex.ClasseFuncoesGerais.ConfigLoja)) Then Throw New Exception("Não foi possível completar a importação")
                StringToAccess = ""
                If s = "Combo" Then
                    StringToAccess = " SET IDENTITY_INSERT [Combo] ON "
                    If Not conLocal.ExecutaComando(StringToAccess) Then Throw New Exception("Não foi possível completar a importação")
                End If
                StringToAccess = " INSERT INTO [" & ClassesDraveDex.Configuracoes.Config.BancoDadosLocal & "].dbo.[" & s & "]  (" & campos & ") " _
                               & "SELECT " & campos & " FROM [" & arqName & "]...[" & s & "] WHERE [CodLoja] = " & crtNumero(ClassesDraveDex.ClasseFuncoesGerais.ConfigLoja)
                If Not conLocal.ExecutaComando(StringToAccess) Then Throw New Exception("Não foi possível completar a importação")
                If s = "Combo" Then
                    StringToAccess = " SET IDENTITY_INSERT [Combo] OFF "
                    If Not conLocal.ExecutaComando(StringToAccess) Then Throw New Exception("Não foi possível completar a importação")
                End If


                If apenasLocal = False Then
                    StringToAccess = "SET XACT_ABORT ON "
                    If Not conRemoto.ExecutaComando(StringToAccess) Then Throw New Exception("Não foi possível completar a importação")
                    If Not conLocal.ExecutaComando("DELETE FROM [" & ClassesDraveDex.Configuracoes.Config.ServidorDados & "].[" & ClassesDraveDex.Configuracoes.Config.BancoDados & "].dbo.[" & s & "]  WHERE [CodLoja] = " & crtNumero(ClassesDraveDex.ClasseFuncoesGerais.ConfigLoja)) Then Throw New Exception("Não foi possível completar a importação")
                    StringToAccess = ""
                    If s = "Combo" Then
                        StringToAccess = "EXECUTE [" & ClassesDraveDex.Configuracoes.Config.ServidorDados & "].[" & ClassesDraveDex.Configuracoes.Config.BancoDados & "].[dbo].[sp_executesql] N'SET IDENTITY_INSERT [Combo] ON "
                        StringToAccess += " INSERT INTO [" & ClassesDraveDex.Configuracoes.Config.BancoDados & "].dbo.[" & s & "]  (" & campos & ") " _
                                       & "SELECT " & campos & " FROM [" & ClassesDraveDex.Configuracoes.Config.ServidorDadosLocal & "].[" & ClassesDraveDex.Configuracoes.Config.BancoDadosLocal & "].dbo.[" & s & "] WHERE [CodLoja] = " & crtNumero(ClassesDraveDex.ClasseFuncoesGerais.ConfigLoja)
                        StringToAccess += " SET IDENTITY_INSERT [Combo] OFF'"
                        If Not conLocal.ExecutaComando(StringToAccess) Then Throw New Exception("Não foi possível completar a importação")
                    Else
                        StringToAccess = " INSERT INTO [" & ClassesDraveDex.Configuracoes.Config.ServidorDados & "].[" & ClassesDraveDex.Configuracoes.Config.BancoDados & "].dbo.[" & s & "]  (" & campos & ") " _
                                       & "SELECT " & campos & " FROM [" & ClassesDraveDex.Configuracoes.Config.BancoDadosLocal & "].dbo.[" & s & "] WHERE [CodLoja] = " & crtNumero(ClassesDraveDex.ClasseFuncoesGerais.ConfigLoja)
                        If Not conLocal.ExecutaComando(StringToAccess) Then Throw New Exception("Não foi possível completar a importação")
                    End If

                    StringToAccess = "SET XACT_ABORT OFF "
                    If Not conRemoto.ExecutaComando(StringToAccess) Then Throw New Exception("Não foi possível completar a importação")
                End If
                StringToAccess = "SET XACT_ABORT OFF "
                If Not conLocal.ExecutaComando(StringToAccess) Then Throw New Exception("Não foi possível completar a importação")

                Try
                    Call FuncoesDados.FrmEvento()
                Catch ex As Exception

                End Try
            Next

            Result = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        Return Result
    End Function

End Class
