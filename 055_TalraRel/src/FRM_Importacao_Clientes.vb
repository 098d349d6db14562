' Imports customer records sent as zipped Access databases into the server's Clientes table. Load
' only starts Timer1. Its first tick runs PageLoad, which calls ModoCarregamentoGrade. That
' routine fetches zips by FTP and extracts each LJ*.zip into a same-named .mdb. It then links that
' file as a server and hands it to CopiaClienteSQL, which inserts new customers and updates
' existing ones, keyed by customer code and store. ArmazenaFechaFRM is shared by the close paths:
' the Closing handler cancels every close unless it is set, so the form closes only through
' CloseFRM or the timer.
Imports ClassesMisterChefNet

Public Class FRM_Importacao_Clientes

    ''' <summary>
    ''' Must be True before Me.Close is called. While it is False, every close attempt is cancelled,
    ''' including the window's close box.
    ''' </summary>
    Private ArmazenaFechaFRM As Boolean

    Private Sub FRM_Importacao_Clientes_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Deferring the work to Timer1 lets Load return first, so the form and wait indicator
            ' are painted before the blocking download and import start.
            Me.PbAguarde.Visible = True
            Timer1.Enabled = True
        Catch ex As Exception

        End Try
    End Sub

    'Carrega programação
    Private Function PageLoad() As Boolean

        ' PageLoad is never set to True on any path, so Timer1_Tick closes the form after this
        ' returns, whether the import succeeded or failed.
        PageLoad = False

        UsarCLS.RotinaErro = "PageLoad1"
        Try
            UsarCLS.FormularioProgramaErro = "Importacao de Cadadastro de Clientes"
            UsarCLS.ExeProgramaErro = "Mister Chef Office"

            'Prepara tela
            LimpaTxtTela()

            'Muda modo carregamento grade
            If Me.ModoCarregamentoGrade = True Then Exit Function

            PageLoad = False
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function

    'Limpa os txt da tela
    Private Sub LimpaTxtTela()
        Try

        Catch ex As Exception
        End Try
    End Sub

    'Muda modo de carregamento dos dados
    Private Function ModoCarregamentoGrade() As Boolean
        ' Returns True only when the whole pass reaches its end. A failed link, validation or copy
        ' exits early with False and leaves the current .mdb on disk.
        ModoCarregamentoGrade = False

        UsarCLS.RotinaErro = "ModoCarregamentoGrade1"
        Try

            Me.PbAguarde.Visible = True
            Me.Cursor = Cursors.WaitCursor

            Dim SubPath As String

            'Exemplo de download
            Dim objClasseInternet As New ClassesMisterChefNet.ClassesInternet

            'Verificar se o caminho existe senao cria caminho
            objClasseInternet.VerificaCaminho("C:\Ms\MisterChefNet\Dados\Cadastros\Clientes\Recebidos\")

            ' The download result is ignored because both branches are empty, so a failed FTP
            ' fetch still goes on to process whatever is already in the folder. The remote folder
            ' is Licenca_DiretorioSite, then ConfigLoja passed through CDblMister and CStr, then
            ' Clientes, joined by slashes.
            If objClasseInternet.DownloadFileFTP("C:\Ms\MisterChefNet\Dados\Cadastros\Clientes\Recebidos\", Licenca_DiretorioSite & _
             "/" & CStr(UsarCLS.CDblMister(UsarCLS.ConfigLoja)) & "/" & "Clientes", _
             UsarCLS.ConfigEnderecoFTP, _
             UsarCLS.ConfigUsuarioFTP, _
             UsarCLS.ConfigPaswordFTP, "*.zip", False, True, True) = False Then

            Else

            End If

            ' Hiding the indicator and calling DoEvents lets the screen repaint before extraction
            ' begins.
            Me.PbAguarde.Visible = False
            Application.DoEvents()

            'Subdiretório onde estão os arquivos
            SubPath = "C:\Ms\MisterChefNet\Dados\Cadastros\Clientes\Recebidos\"

            'Crio o objeto diretório com o caminho do SubPath
            Dim objDi As New System.IO.DirectoryInfo(SubPath)

            Dim blnArquivoImportado As Boolean

            blnArquivoImportado = False

            'Listo todos os arquivos .ZIP que estão dentro do SubPath
            For Each arquivo As System.IO.FileInfo In objDi.GetFiles("LJ*.zip")
                ' The .mdb name drops the last four characters and adds .mdb, so LJ0001.zip yields
                ' LJ0001.mdb. Only LJ-prefixed zips are extracted, although every *.zip is
                ' downloaded. A zip is deleted only after a successful extraction; a failed one is
                ' reported, stays in the folder and is attempted again on the next run.
                If ZipExtrairArquivo(AxActiveZip1, SubPath, arquivo.Name, SubPath, Mid(arquivo.Name, 1, Len(arquivo.Name) - 4) & ".mdb", CStr(ConfigSenhaZip)) Then
                    If System.IO.File.Exists(SubPath & arquivo.Name) Then
                        System.IO.File.Delete(SubPath & arquivo.Name)
                    End If
                Else
                    MontaMsgBox("Erro ao extrair arquivo " & arquivo.Name, 3, UsarCLS.paf_nome)
                End If
            Next

            ' GetFiles runs after extraction, so it sees the .mdb files just created and any left
            ' over from an earlier failed run.
            For Each arquivo As System.IO.FileInfo In objDi.GetFiles("LJ*.mdb")
                Try
                    ' Removes any link already registered under this path before it is created
                    ' again. Errors here are swallowed and do not stop the import.
                    UsarCLS.linkedDelete(SubPath & arquivo.Name, UsarCLS.ConexaoMDB, False)
                Catch ex As Exception

                End Try

                ' The full file path is passed both as link name and as file. CopiaClienteSQL
                ' receives that same path as ServidorAccess and uses it to name the source server
                ' in its INSERT ... SELECT.
                If UsarCLS.linkedMdbInsert(UsarCLS.ConexaoMDB, SubPath & arquivo.Name, SubPath & arquivo.Name) = False Then
                    MontaMsgBox("Erro ao tentar fazer link com o arquivo.mdb !", 3, UsarCLS.paf_nome)
                    ' Exiting here returns False without the success message and leaves this file
                    ' and any later .mdb files in place for the next run.
                    Exit Function
                End If

                If Not UsarCLS.linkedValida(UsarCLS.ServidorDados, UsarCLS.ConexaoMDB) Then
                    MontaMsgBox("Erro ao tentar fazer link com servidor !", 3, UsarCLS.paf_nome)
                    Exit Function
                End If

                'Copiar Clientes
                If CopiaClienteSQL("Clientes", SubPath & arquivo.Name, "", SubPath & arquivo.Name) = False Then
                    MontaMsgBox("Erro ao importar clientes!", 3, UsarCLS.paf_nome)
                    Exit Function
                End If

                Try
                    ' The link and file are removed only after a successful copy, so a file whose
                    ' import failed remains for another attempt.
                    UsarCLS.linkedDelete(SubPath & arquivo.Name, UsarCLS.ConexaoMDB, False)
                Catch ex As Exception

                End Try

                If System.IO.File.Exists(SubPath & arquivo.Name) Then
                    System.IO.File.Delete(SubPath & arquivo.Name)
                End If

                blnArquivoImportado = True
            Next

            ' The success message appears only if at least one .mdb was fully imported; an empty
            ' folder ends silently.
            If blnArquivoImportado Then
                MontaMsgBox("Importação concluída com sucesso !", 1, "Mister Cher.net")
            End If

            ModoCarregamentoGrade = True

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        Finally
            ' Finally restores the indicator and cursor on every exit, including the early Exit
            ' Function returns.
            Me.PbAguarde.Visible = False
            Me.Cursor = Cursors.Default
        End Try
    End Function

    Private Sub PbMenuFim_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            CloseFRM()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub CloseFRM()
        Try
            ' The flag is set before Close, otherwise the Closing handler would cancel this close
            ' too.
            ArmazenaFechaFRM = True
            Me.Close()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub GridView1_EndGrouping(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GridView1.EndGrouping
        Try
            ' Runs after each regrouping so every group of the grid is shown expanded.
            GridView1.ExpandAllGroups()
        Catch ex As Exception

        End Try
    End Sub
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Try
            ' The timer is disabled first so the import runs only once instead of on every tick.
            Me.Timer1.Enabled = False
            If Me.PageLoad = False Then
                ArmazenaFechaFRM = True
                Me.Close()
                Exit Sub
            End If

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Copies every row of the Access Clientes table in Arquivo to the server, one row at a time. A
    ''' lookup by Código Cliente and Loja chooses between an INSERT taken straight from the linked
    ''' source and a parameterised UPDATE. Each statement runs on its own, so rows handled before an
    ''' error stay written; the error is then reported and False returned.
    ''' </summary>
    Public Function CopiaClienteSQL(ByVal Tabela As String, ByVal ServidorAccess As String, ByVal SelecaoWhere As String, ByVal Arquivo As String) As Boolean

        ' Appends rather than replaces, so the routine name follows what the caller set, for
        ' example ModoCarregamentoGrade1CopiaClienteSQL.
        UsarCLS.RotinaErro &= "CopiaClienteSQL"
        CopiaClienteSQL = False
        Dim conn As System.Data.SqlClient.SqlConnection = Nothing
        Try
            Dim qtregistros As Long


            Dim insert, selecao As String

            Dim X, Y, Z As System.Data.SqlClient.SqlCommand

            Me.pbControl3.Position = 0
            Me.Text = "Atualizando Cadastro de Clientes..."
            Me.pbControl3.Visible = True
            Application.DoEvents()

            'SELECIONA TABELA
            selecao = "SELECT * FROM [Clientes] ORDER BY [Código Cliente], [Loja]"

            'CONEXAO PARA CRIAR O DATASET
            Dim arquivo_acesso_select As String
            ' The Access file is read directly through Jet OLE DB to get each row's key and
            ' values, while the writes below go through the SQL connection.
            arquivo_acesso_select = "Provider=Microsoft.jet.oledb.4.0;Data Source=" & Arquivo

            'RETORNA DATASET DA TABELA ORIGINAL
            Dim ds_tabela As New DataSet
            ds_tabela = UsarCLS.RetornaDataSetAccess(arquivo_acesso_select, selecao)

            'MONTA CAMPOS INSERT
            insert = UsarCLS.PreparaCamposInsert(UsarCLS.ConexaoDados, "Clientes")

            'CONEXAO SQL
            conn = New System.Data.SqlClient.SqlConnection(UsarCLS.ConexaoMDB)
            conn.Open()

            ' qtregistros is only the progress divisor. With zero rows the loop body never runs,
            ' so the division is never reached.
            qtregistros = ds_tabela.Tables(0).Rows.Count
            'SE NÃO EXISTIR FAZ COMANDO PARA IMPORTAR REGISTRO
            For cont As Long = 0 To ds_tabela.Tables(0).Rows.Count - 1
                ' The same code under another Loja counts as a different customer, because both
                ' columns form the key.
                Z = New System.Data.SqlClient.SqlCommand("SELECT [Código Cliente] FROM [" & UsarCLS.ServidorDados & "].[" & UsarCLS.BancoDados & "].dbo.[Clientes] WHERE [Código Cliente] = @CodigoCliente AND Loja = @Loja", conn)
                Z.Parameters.AddWithValue("@CodigoCliente", ds_tabela.Tables(0).Rows(cont)("Código Cliente"))
                Z.Parameters.AddWithValue("@Loja", ds_tabela.Tables(0).Rows(cont)("Loja"))
                Dim codigoExistente As Object = Z.ExecuteScalar()
                If codigoExistente Is Nothing OrElse IsDBNull(codigoExistente) Then

                    ' One column list from PreparaCamposInsert serves both sides, so the Access
                    ' table must hold every column the server table lists. The three dots address
                    ' the linked server named by ServidorAccess with its default catalog and
                    ' schema.
                    selecao = "INSERT INTO [" & UsarCLS.ServidorDados & "].[" & UsarCLS.BancoDados & "].dbo.[Clientes] (" & insert & ") SELECT " & insert & " FROM [" & ServidorAccess & "]...[Clientes] WHERE [Código Cliente] = @CodigoCliente AND Loja = @Loja"

                    X = New System.Data.SqlClient.SqlCommand(selecao, conn)
                    X.Parameters.AddWithValue("@CodigoCliente", ds_tabela.Tables(0).Rows(cont)("Código Cliente"))
                    X.Parameters.AddWithValue("@Loja", ds_tabela.Tables(0).Rows(cont)("Loja"))
                    X.ExecuteNonQuery()

                Else

                    Y = New System.Data.SqlClient.SqlCommand()
                    Y.Connection = conn

                    selecao = "  UPDATE "
                    selecao &= "    [" & UsarCLS.ServidorDados & "].[" & UsarCLS.BancoDados & "].[dbo].[Clientes]"

                    selecao = selecao & " SET "
                    ' Nome Cliente is always assigned first, either from the parameter or as the
                    ' literal NOME EM BRANCO when null, so each later clause can start with a
                    ' comma.
                    If IsDBNull(ds_tabela.Tables(0).Rows(cont)("Nome Cliente")) = True Then
                        selecao = selecao & "     [Nome Cliente] = 'NOME EM BRANCO'"
                    Else
                        selecao = selecao & "     [Nome Cliente] = @NomeCliente"
                        Y.Parameters.AddWithValue("@NomeCliente", CStr(ds_tabela.Tables(0).Rows(cont)("Nome Cliente")))
                    End If

                    ' Each remaining column is set only when the Access value is not null; a null
                    ' leaves the server value unchanged rather than clearing it.
                    If IsDBNull(ds_tabela.Tables(0).Rows(cont)("Endereço")) = False Then
                        selecao = selecao & "    ,[Endereço] = @Endereco"
                        Y.Parameters.AddWithValue("@Endereco", CStr(ds_tabela.Tables(0).Rows(cont)("Endereço")))
                    End If

                    If IsDBNull(ds_tabela.Tables(0).Rows(cont)("Cidade")) = False Then
                        selecao = selecao & "    ,[Cidade] = @Cidade"
                        Y.Parameters.AddWithValue("@Cidade", CStr(ds_tabela.Tables(0).Rows(cont)("Cidade")))
                    End If

                    If IsDBNull(ds_tabela.Tables(0).Rows(cont)("Estado")) = False Then
                        selecao = selecao & "    ,[Estado] = @Estado"
                        Y.Parameters.AddWithValue("@Estado", CStr(ds_tabela.Tables(0).Rows(cont)("Estado")))
                    End If

                    If IsDBNull(ds_tabela.Tables(0).Rows(cont)("CEP")) = False Then
                        selecao = selecao & "    ,[CEP] = @CEP"
                        Y.Parameters.AddWithValue("@CEP", CStr(ds_tabela.Tables(0).Rows(cont)("CEP")))
                    End If

                    If IsDBNull(ds_tabela.Tables(0).Rows(cont)("Bairro")) = False Then
                        selecao = selecao & "    ,[Bairro] = @Bairro"
                        Y.Parameters.AddWithValue("@Bairro", CStr(ds_tabela.Tables(0).Rows(cont)("Bairro")))
                    End If

                    If IsDBNull(ds_tabela.Tables(0).Rows(cont)("DDD")) = False Then
                        selecao = selecao & "    ,[DDD] = @DDD"
                        Y.Parameters.AddWithValue("@DDD", CStr(ds_tabela.Tables(0).Rows(cont)("DDD")))
                    End If

                    If IsDBNull(ds_tabela.Tables(0).Rows(cont)("Telefone")) = False Then
                        selecao = selecao & "    ,[Telefone] = @Telefone"
                        Y.Parameters.AddWithValue("@Telefone", CStr(ds_tabela.Tables(0).Rows(cont)("Telefone")))
                    End If

                    If IsDBNull(ds_tabela.Tables(0).Rows(cont)("Fax")) = False Then
                        selecao = selecao & "    ,[Fax] = @Fax"
                        Y.Parameters.AddWithValue("@Fax", CStr(ds_tabela.Tables(0).Rows(cont)("Fax")))
                    End If

                    If IsDBNull(ds_tabela.Tables(0).Rows(cont)("e-mail")) = False Then
                        selecao = selecao & "    ,[e-mail] = @Email"
                        Y.Parameters.AddWithValue("@Email", CStr(ds_tabela.Tables(0).Rows(cont)("e-mail")))
                    End If

                    If IsDBNull(ds_tabela.Tables(0).Rows(cont)("RG")) = False Then
                        selecao = selecao & "    ,[RG] = @RG"
                        Y.Parameters.AddWithValue("@RG", CStr(ds_tabela.Tables(0).Rows(cont)("RG")))
                    End If

                    If IsDBNull(ds_tabela.Tables(0).Rows(cont)("CPF")) = False Then
                        selecao = selecao & "    ,[CPF] = @CPF"
                        Y.Parameters.AddWithValue("@CPF", CStr(ds_tabela.Tables(0).Rows(cont)("CPF")))
                    End If

                    If IsDBNull(ds_tabela.Tables(0).Rows(cont)("Data Nascimento")) = False Then
                        selecao = selecao & "    ,[Data Nascimento] = @DataNascimento"
                        ' Birth date and Homem go through CDate and CBool, while the other
                        ' optional columns are sent as strings.
                        Y.Parameters.AddWithValue("@DataNascimento", CDate(ds_tabela.Tables(0).Rows(cont)("Data Nascimento")))
                    End If

                    If IsDBNull(ds_tabela.Tables(0).Rows(cont)("Tipo")) = False Then
                        selecao = selecao & "    ,[Tipo] = @Tipo"
                        Y.Parameters.AddWithValue("@Tipo", CStr(ds_tabela.Tables(0).Rows(cont)("Tipo")))
                    End If

                    If IsDBNull(ds_tabela.Tables(0).Rows(cont)("Homem")) = False Then
                        selecao = selecao & "    ,[Homem] = @Homem"
                        Y.Parameters.AddWithValue("@Homem", CBool(ds_tabela.Tables(0).Rows(cont)("Homem")))
                    End If

                    If IsDBNull(ds_tabela.Tables(0).Rows(cont)("Texto Sugestão")) = False Then
                        selecao = selecao & "    ,[Texto Sugestão] = @TextoSugestao"
                        Y.Parameters.AddWithValue("@TextoSugestao", CStr(ds_tabela.Tables(0).Rows(cont)("Texto Sugestão")))
                    End If

                    If IsDBNull(ds_tabela.Tables(0).Rows(cont)("Novo")) = False Then
                        ' Novo is reset to 0 whenever the source holds any non-null value,
                        ' whatever that value is.
                        selecao = selecao & "    ,[Novo] = 0"
                    End If


                    selecao = selecao & " WHERE "
                    selecao = selecao & "    [Código Cliente] = @CodigoCliente AND [Loja] = @Loja"
                    ' Key parameters are added after the optional ones; the named parameters are
                    ' matched by name, not position.
                    Y.Parameters.AddWithValue("@CodigoCliente", ds_tabela.Tables(0).Rows(cont)("Código Cliente"))
                    Y.Parameters.AddWithValue("@Loja", ds_tabela.Tables(0).Rows(cont)("Loja"))
                    Y.CommandText = selecao
                    Y.ExecuteNonQuery()

                End If

                Try
                    ' Percent done, for example the 3rd of 8 rows gives 3 / 8 * 100 = 37.5, which
                    ' CInt rounds to 38. Errors from the bar are ignored.
                    Me.pbControl3.Position = CInt((cont + 1) / qtregistros * 100)
                Catch ex As Exception

                End Try

                Try
                    ' DoEvents after each row keeps the form repainting and the bar moving during
                    ' a long import.
                    Application.DoEvents()
                Catch ex As Exception

                End Try

            Next

            Try
                conn.Close()
            Catch ex As Exception

            End Try

            Return True

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)

        Finally
            ' Dispose in Finally releases the connection both after success and after an exception
            ' thrown in the middle of the loop.
            If conn IsNot Nothing Then
                conn.Dispose()
            End If
        End Try
    End Function

    Private Sub FRM_Importacao_Clientes_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        Try
            ' A close requested through the close box, even during the DoEvents calls of a running
            ' import, is refused until the flag has been set.
            If ArmazenaFechaFRM = True Then
                e.Cancel = False
            Else
                e.Cancel = True
            End If
        Catch ex As Exception

        End Try
    End Sub
End Class
