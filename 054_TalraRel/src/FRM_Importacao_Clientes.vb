''' <summary>
''' Downloads zipped Access files of customer data over FTP, unpacks each "LJ" archive into an .mdb,
''' and merges its Clientes and TimesFutebol tables into the SQL Server database through a linked
''' server named by the .mdb path. Load calls PageLoad, which calls ModoCarregamentoGrade to run the
''' whole import. For each file, ModoCarregamentoGrade calls CopiaClienteSQL and then
''' CopiaTimesFutebolSQL; both insert missing rows with INSERT...SELECT from the linked file and
''' update existing rows with a SET list built from the row values. ArmazenaFechaFRM is shared with
''' the Closing handler, which cancels every close until code sets the flag. PageLoad returns False
''' on every path, so the form sets the flag and closes itself once the import ends.
''' </summary>
Public Class FRM_Importacao_Clientes
    ''' <summary>
    ''' Gate read by the Closing handler: False cancels the close and True lets it proceed. It is
    ''' set only in Load and in CloseFRM, each time just before Me.Close.
    ''' </summary>
    Private ArmazenaFechaFRM As Boolean

    ''' <summary>
    ''' Shows the wait label and forces the form visible before the import, which runs synchronously
    ''' inside this handler, so the window is on screen while files download and copy. PageLoad
    ''' returns False on every path, so the flag is set and the form closes as soon as the import
    ''' ends, whether it succeeded or not.
    ''' </summary>
    Private Sub FRM_Importacao_Clientes_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            lblAguarde.Visible = True
            Me.Visible = True

            If Not PageLoad() Then
                ArmazenaFechaFRM = True
                Me.Close()
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Runs the import once and reports whether the form should stay open. bRetorno starts False
    ''' and neither branch nor the Catch changes it, so the caller always closes the form. An
    ''' exception that ModoCarregamentoGrade does not catch is shown and logged here, such as one
    ''' from its FTP setup, which sits before its Try.
    ''' </summary>
    Private Function PageLoad() As Boolean
        Dim bRetorno As Boolean = False

        Try
            ' Written to shared fields on ClasseFuncoesGerais before anything else runs.
            ' MontaMsgErro and MontaInsertErro on the same class are the calls that report
            ' failures below.
            ClassesDraveDex.ClasseFuncoesGerais.FormularioProgramaErro = "Importacao de Cadadastro de Clientes"
            ClassesDraveDex.ClasseFuncoesGerais.ExeProgramaErro = "SelleRio Office"

            '----- limpa campos
            LimpaTxtTela()

            ' Both outcomes leave bRetorno False. The import reports its own success or failure
            ' through message boxes, not through this return value.
            If ModoCarregamentoGrade() = True Then
                bRetorno = False
            Else
                bRetorno = False
            End If
        Catch ex As Exception
            ' Shows the message and logs it. bRetorno stays False, so Load still closes the form.
            ClassesDraveDex.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesDraveDex.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try

        Return bRetorno
    End Function

    Private Sub LimpaTxtTela()
        Try

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Runs the full import in order: FTP download into the local Clientes\Recebidos folder, unzip
    ''' of each LJ*.zip, then for each .mdb a link, the client copy, the team copy, link removal and
    ''' file deletion. Returns True only when both loops finish. A failing step shows a message and
    ''' exits with False, and that .mdb and any later ones stay on disk for the next run. The
    ''' Finally block restores the label and cursor on every exit, including Exit Function.
    ''' </summary>
    Private Function ModoCarregamentoGrade() As Boolean


        ' Created and loaded outside the Try, so an exception from ParametroFTP escapes to
        ' PageLoad's Catch instead of this method's. Its Dominio, Usuario, Senha and Porta feed
        ' the download below.
        Dim clsFTP As New ClassesDraveDex.FTP

        clsFTP.ParametroFTP()

        Dim bRetorno As Boolean = False

        Try
            lblAguarde.Visible = True
            Me.Cursor = Cursors.WaitCursor

            '----- Baixando os arquivos via FTP.
            Dim clsInternet As New ClassesDraveDex.ClassesInternet
            ' Runs against the local receive folder before the download writes into it. The same
            ' path is rebuilt below as strPath.
            clsInternet.VerificaCaminho(ClassesDraveDex.Configuracoes.Config.PathSelleRioCadastrosCompartilhadosMs & "Clientes\Recebidos\")
            ' The remote folder is Licenca_DiretorioSite, a slash, the store code from ConfigLoja
            ' passed through CDblMister, then "/Clientes". For example, directory "site" and store
            ' 3 give "site/3/Clientes". Only "*.zip" files are requested.
            clsInternet.DownloadFileFTP(ClassesDraveDex.Configuracoes.Config.PathSelleRioCadastrosCompartilhadosMs & "Clientes\Recebidos\", (FuncoesDados.Licenca_DiretorioSite & "/") & Util.Conversoes.Converters.CDblMister(ClassesDraveDex.ClasseFuncoesGerais.ConfigLoja) & "/Clientes", clsFTP.Dominio, clsFTP.Usuario, clsFTP.Senha, "*.zip", False, True, True, clsFTP.Porta) 'nova chamada

            ' Hidden before DoEvents so the form repaints without the label. From here on,
            ' progress shows through pBar and the caption set by the copy methods.
            lblAguarde.Visible = False

            System.Windows.Forms.Application.DoEvents()

            ' The folder the download wrote to. Both loops below read files from it and delete
            ' them.
            Dim strPath As String = ClassesDraveDex.Configuracoes.Config.PathSelleRioCadastrosCompartilhadosMs & "Clientes\Recebidos\"
            Dim destDir As New System.IO.DirectoryInfo(strPath)
            ' Set only after a file has passed every step, so the success message appears only
            ' when at least one .mdb was fully imported.
            Dim fImportou As Boolean = False

            '---- Primeiro passo, descompactando os arquivos
            For Each File As System.IO.FileInfo In destDir.GetFiles("LJ*.zip")
                ' Only archives whose names start with LJ are unpacked, even though the download
                ' fetched every .zip. Each is extracted in place to a name made by dropping the
                ' last four characters and adding ".mdb": "LJ12.zip" has length 8, Mid(name, 1, 4)
                ' gives "LJ12", so the target is "LJ12.mdb". A failed extraction shows a message
                ' and keeps the zip, and the loop goes on to the next archive.
                If ClassesDraveDex.ZipHelper.ZipExtrairArquivo(strPath, File.Name, strPath, (Mid(File.Name, 1, Len(File.Name) - 4) & ".mdb"), FuncoesDados.ConfigSenhaZip, True) = False Then
                    FuncoesDados.MontaMsgBox("Erro ao extrair arquivo " & File.Name, 3, ClassesDraveDex.Configuracoes.Config.paf_nome)
                Else
                    ' The zip is deleted only after a successful extraction, so an archive that
                    ' failed still matches LJ*.zip and is extracted again on a later run.
                    If IO.File.Exists(strPath & File.Name) Then IO.File.Delete(strPath & File.Name)
                End If
            Next

            '---- Agora começar a importar
            For Each File As System.IO.FileInfo In destDir.GetFiles("LJ*.mdb")

                '----- Liberando o Link com o Access
                Try
                    ' Called before linkedMdbInsert for the same path, with errors ignored, so
                    ' nothing here can stop the import. The same call runs again after both copies
                    ' succeed.
                    ClassesDraveDex.BancoDados.Util.LinkedServer.linkedDelete(strPath & File.Name, ClassesDraveDex.Configuracoes.Config.ConexaoMDB, False)
                Catch ex As Exception
                End Try

                '----- Abrindo o Link com o Access
                If ClassesDraveDex.BancoDados.Util.LinkedServer.linkedMdbInsert(ClassesDraveDex.Configuracoes.Config.ConexaoMDB, strPath & File.Name, strPath & File.Name) = False Then
                    ' The full .mdb path is both the link name and its data source. Exit Function
                    ' returns False and leaves this .mdb and any remaining ones in the folder.
                    FuncoesDados.MontaMsgBox("Erro ao tentar fazer link com o arquivo.mdb !", 3, ClassesDraveDex.Configuracoes.Config.paf_nome)
                    Exit Function
                End If

                '----- Validar o Link com o Access
                If ClassesDraveDex.BancoDados.Util.LinkedServer.linkedValida(ClassesDraveDex.Configuracoes.Config.ServidorDados, ClassesDraveDex.Configuracoes.Config.ConexaoMDB) = False Then
                    ' The link is checked from ServidorDados with ConexaoMDB. A failure aborts the
                    ' same way as a failed link.
                    FuncoesDados.MontaMsgBox("Erro ao tentar fazer link com servidor !", 3, ClassesDraveDex.Configuracoes.Config.paf_nome)
                    Exit Function
                End If

                '----- Copiar os Clientes
                If CopiaClienteSQL("Clientes", strPath & File.Name, "", strPath & File.Name) = False Then
                    ' Both copy methods get the .mdb path twice: as ServidorAccess, the
                    ' linked-server name in their INSERT...SELECT, and as Arquivo, the Jet data
                    ' source they read rows from directly.
                    FuncoesDados.MontaMsgBox("Erro ao importar clientes!", 3, ClassesDraveDex.Configuracoes.Config.paf_nome)
                    Exit Function
                End If

                '----- Copiar os Times de Futebol
                If CopiaTimesFutebolSQL("TimesFutebol", strPath & File.Name, "", strPath & File.Name) = False Then
                    ' Clients are copied before teams. If the team copy fails after the client
                    ' copy succeeded, the client changes stay written and the .mdb stays on disk.
                    ' A later run copies those clients again and updates rows that now exist
                    ' instead of inserting them.
                    FuncoesDados.MontaMsgBox("Erro ao importar Times de Futebol!", 3, ClassesDraveDex.Configuracoes.Config.paf_nome)
                    Exit Function
                End If


                '----- Liberando o Link com o Access
                Try
                    ' The link is removed only after both copies succeed. The .mdb is then deleted
                    ' so the next run does not import it again.
                    ClassesDraveDex.BancoDados.Util.LinkedServer.linkedDelete(strPath & File.Name, ClassesDraveDex.Configuracoes.Config.ConexaoMDB, False)
                Catch ex As Exception
                End Try
                If IO.File.Exists(strPath & File.Name) Then IO.File.Delete(strPath & File.Name)
                fImportou = True
            Next

            ' Nothing is shown when no LJ*.mdb was present, yet bRetorno still becomes True in
            ' that case.
            If fImportou = True Then
                FuncoesDados.MontaMsgBox("Importação concluída com sucesso !", 1, "Mister Cher.net")
            End If
            '----- Terminando a função
            bRetorno = True
        Catch ex As Exception
            ' Any exception inside the Try, including one from the download or the unzip, is shown
            ' and logged. Exit Function returns False after the Finally block runs.
            ClassesDraveDex.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesDraveDex.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
            Exit Function
        Finally
            ' Runs on every exit, including each Exit Function above, so the cursor does not stay
            ' as WaitCursor.
            lblAguarde.Visible = False
            Me.Cursor = Cursors.Default
        End Try

        Return bRetorno
    End Function

    ''' <summary>
    ''' Goes through CloseFRM rather than calling Me.Close directly, so the flag is set and the
    ''' Closing handler lets the close through.
    ''' </summary>
    Private Sub PbMenuFim_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            CloseFRM()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Setting the flag before Close is required, because the Closing handler cancels whenever
    ''' ArmazenaFechaFRM is False.
    ''' </summary>
    Private Sub CloseFRM()
        Try
            ArmazenaFechaFRM = True
            Me.Close()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Expands every group as soon as grouping ends, so grouped rows show open instead of collapsed
    ''' under their headers.
    ''' </summary>
    Private Sub GridView1_EndGrouping(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GridView1.EndGrouping
        Try
            GridView1.ExpandAllGroups()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Merges the Access Clientes table into the SQL Server Clientes table, keyed by Código Cliente
    ''' plus Loja. Rows are read from the .mdb through Jet using Arquivo, and each key is looked up
    ''' through ConexaoDados. Writes go through a connection on ConexaoMDB using four-part names
    ''' built from ServidorDados and BancoDados. Returns True once every row is processed. An
    ''' exception stops the loop, is shown and logged, and the method returns False with earlier
    ''' rows already written, since no transaction wraps the commands.
    ''' </summary>
    Public Function CopiaClienteSQL(ByVal Tabela As String, ByVal ServidorAccess As String, ByVal SelecaoWhere As String, ByVal Arquivo As String) As Boolean
        Dim blnRet As Boolean = False
        Dim cn As Data.SqlClient.SqlConnection = Nothing

        Try

            Dim Registros As Long
            Dim strCommand As String, strCaminho As String
            Dim rsAccess As Data.DataSet

            Dim strSQLCampos As String

            ' Progress is reset and the caption changed before DoEvents, so the user sees which
            ' table is being copied.
            pBar.Value = 0
            Me.Text = "Atualizando Cadastro de Clientes..."

            pBar.Visible = True

            System.Windows.Forms.Application.DoEvents()
            '------------------------------------------
            '----- Abrindo a tabela de Clientes da Loja
            '------------------------------------------

            strCommand = "SELECT * FROM [Clientes] ORDER BY [Loja], [Código Cliente]"
            ' Jet 4.0 OLE DB reads the .mdb file directly. Rows come back ordered by store and
            ' client code, which fixes the order of the writes and of the progress.
            strCaminho = "Provider=Microsoft.jet.oledb.4.0;Data Source=" & Arquivo
            rsAccess = New Data.DataSet
            rsAccess = FuncoesDados.ComCLS.RetornaDataSetAccess(strCaminho, strCommand)

            ' The column list comes from the SQL Server Clientes table and is used on both sides
            ' of the INSERT...SELECT. The Access table therefore needs every one of those columns
            ' under the same names, or the insert fails.
            strSQLCampos = FuncoesDados.ComCLS.PreparaCamposInsert(ClassesDraveDex.Configuracoes.Config.ConexaoDados, "Clientes", False, False)

            ' Uses ConexaoMDB, the same connection string given to linkedMdbInsert, rather than
            ' ConexaoDados. Target tables are named in full, so the statements reach ServidorDados
            ' through this connection.
            cn = New Data.SqlClient.SqlConnection(ClassesDraveDex.Configuracoes.Config.ConexaoMDB)
            Dim cmSQL As Data.SqlClient.SqlCommand
            Dim cmSQL2 As Data.SqlClient.SqlCommand

            cn.Open()

            ' Registros is the divisor for the progress bar. An empty table skips the loop, and
            ' the method returns True without writing anything.
            Registros = rsAccess.Tables(0).Rows.Count
            Dim iCont As Long = 0
            For iCont = 0 To rsAccess.Tables(0).Rows.Count - 1
                '----- Existe no banco de dados ?
                If FuncoesDados.ComCLS.ProcuraCampos1("Código Cliente", ClassesDraveDex.Configuracoes.Config.ConexaoDados, "SELECT [Código Cliente] FROM Clientes WHERE [Código Cliente] = " & FuncoesDados.Formata_Numerico_Dados(rsAccess.Tables(0).Rows(iCont)("Código Cliente")) & " AND Loja = " & FuncoesDados.Formata_Numerico_Dados(rsAccess.Tables(0).Rows(iCont)("Loja")), False) = False Then
                    ' The insert copies the row straight from the linked Access table. The key
                    ' values go in as parameters, so every column in strSQLCampos comes from the
                    ' file itself rather than from rsAccess.
                    strCommand = "" & _
                            "INSERT INTO [" & ClassesDraveDex.Configuracoes.Config.ServidorDados & "].[" & ClassesDraveDex.Configuracoes.Config.BancoDados & "].dbo.[Clientes] (" & strSQLCampos & ")" & _
                            " SELECT " & strSQLCampos & _
                            " FROM [" & ServidorAccess & "]...[Clientes]" & _
                            " WHERE [Código Cliente] = @CodigoCliente AND Loja = @Loja"
                    cmSQL = New Data.SqlClient.SqlCommand(strCommand, cn)
                    cmSQL.Parameters.AddWithValue("@CodigoCliente", rsAccess.Tables(0).Rows(iCont)("Código Cliente"))
                    cmSQL.Parameters.AddWithValue("@Loja", rsAccess.Tables(0).Rows(iCont)("Loja"))
                    cmSQL.ExecuteNonQuery()
                Else '--- Atualizar o Registro
                    ' The update is built as literal SQL from the rsAccess values, with one clause
                    ' per non-null column. A null in the file therefore never overwrites a value
                    ' already on the server.
                    strCommand = "  UPDATE " & _
                            "    [" & ClassesDraveDex.Configuracoes.Config.ServidorDados & "].[" & ClassesDraveDex.Configuracoes.Config.BancoDados & "].dbo.[Clientes]"


                    strCommand = strCommand & " SET "

                    '----- Mudar o campo Nome Cliente
                    If IsDBNull(rsAccess.Tables(0).Rows(iCont)("Nome Cliente")) = True Then
                        strCommand = strCommand & "     [Nome Cliente] = 'NOME EM BRANCO'"
                    Else
                        strCommand = strCommand & "     [Nome Cliente] = " & FuncoesDados.Formata_Texto_Dados(rsAccess.Tables(0).Rows(iCont)("Nome Cliente"))
                    End If

                    ' Text columns go through Formata_Texto_Dados, numbers through
                    ' Formata_Numerico_Dados, flags through Formata_Booelano_Dados and dates
                    ' through the _ST formatters. Each returns the literal placed after the equals
                    ' sign.
                    If IsDBNull(rsAccess.Tables(0).Rows(iCont)("Endereço")) = False Then _
                        strCommand = strCommand & "    ,[Endereço] = " & FuncoesDados.Formata_Texto_Dados(rsAccess.Tables(0).Rows(iCont)("Endereço"))

                    If IsDBNull(rsAccess.Tables(0).Rows(iCont)("Numero")) = False Then _
                        strCommand = strCommand & "    ,[Numero] = " & FuncoesDados.Formata_Numerico_Dados(rsAccess.Tables(0).Rows(iCont)("Numero"))

                    If IsDBNull(rsAccess.Tables(0).Rows(iCont)("Complemento")) = False Then _
                        strCommand = strCommand & "    ,[Complemento] = " & FuncoesDados.Formata_Texto_Dados(rsAccess.Tables(0).Rows(iCont)("Complemento"))

                    If IsDBNull(rsAccess.Tables(0).Rows(iCont)("Cidade")) = False Then _
                        strCommand = strCommand & "    ,[Cidade] = " & FuncoesDados.Formata_Texto_Dados(rsAccess.Tables(0).Rows(iCont)("Cidade"))

                    If IsDBNull(rsAccess.Tables(0).Rows(iCont)("Estado")) = False Then _
                        strCommand = strCommand & "    ,[Estado] = " & FuncoesDados.Formata_Texto_Dados(rsAccess.Tables(0).Rows(iCont)("Estado"))

                    If IsDBNull(rsAccess.Tables(0).Rows(iCont)("CEP")) = False Then _
                        strCommand = strCommand & "    ,[CEP] = " & FuncoesDados.Formata_Texto_Dados(rsAccess.Tables(0).Rows(iCont)("CEP"))

                    If IsDBNull(rsAccess.Tables(0).Rows(iCont)("Bairro")) = False Then _
                        strCommand = strCommand & "    ,[Bairro] = " & FuncoesDados.Formata_Texto_Dados(rsAccess.Tables(0).Rows(iCont)("Bairro"))

                    If IsDBNull(rsAccess.Tables(0).Rows(iCont)("DDD")) = False Then _
                        strCommand = strCommand & "    ,[DDD] = " & FuncoesDados.Formata_Texto_Dados(rsAccess.Tables(0).Rows(iCont)("DDD"))

                    If IsDBNull(rsAccess.Tables(0).Rows(iCont)("Telefone")) = False Then _
                        strCommand = strCommand & "    ,[Telefone] = " & FuncoesDados.Formata_Texto_Dados(rsAccess.Tables(0).Rows(iCont)("Telefone"))

                    If IsDBNull(rsAccess.Tables(0).Rows(iCont)("DDD_FAX")) = False Then _
                        strCommand = strCommand & "    ,[DDD_FAX] = " & FuncoesDados.Formata_Texto_Dados(rsAccess.Tables(0).Rows(iCont)("DDD_FAX"))

                    If IsDBNull(rsAccess.Tables(0).Rows(iCont)("Fax")) = False Then _
                        strCommand = strCommand & "    ,[Fax] = " & FuncoesDados.Formata_Texto_Dados(rsAccess.Tables(0).Rows(iCont)("Fax"))

                    If IsDBNull(rsAccess.Tables(0).Rows(iCont)("e-mail")) = False Then _
                        strCommand = strCommand & "    ,[e-mail] = " & FuncoesDados.Formata_Texto_Dados(rsAccess.Tables(0).Rows(iCont)("e-mail"))

                    If IsDBNull(rsAccess.Tables(0).Rows(iCont)("RG")) = False Then _
                        strCommand = strCommand & "    ,[RG] = " & FuncoesDados.Formata_Texto_Dados(rsAccess.Tables(0).Rows(iCont)("RG"))

                    If IsDBNull(rsAccess.Tables(0).Rows(iCont)("CPF")) = False Then _
                        strCommand = strCommand & "    ,[CPF] = " & FuncoesDados.Formata_Texto_Dados(rsAccess.Tables(0).Rows(iCont)("CPF"))

                    ' The birth date is formatted with "-" and False as extra arguments. Data
                    ' Delete below uses the date-time variant with "-".
                    If IsDBNull(rsAccess.Tables(0).Rows(iCont)("Data Nascimento")) = False Then _
                        strCommand = strCommand & "    ,[Data Nascimento] = " & FuncoesDados.Formata_Data_Dados_ST(rsAccess.Tables(0).Rows(iCont)("Data Nascimento"), "-", False)

                    If IsDBNull(rsAccess.Tables(0).Rows(iCont)("Tipo")) = False Then _
                        strCommand = strCommand & "    ,[Tipo] = " & FuncoesDados.Formata_Texto_Dados(rsAccess.Tables(0).Rows(iCont)("Tipo"))

                    If IsDBNull(rsAccess.Tables(0).Rows(iCont)("Homem")) = False Then _
                        strCommand = strCommand & "    ,[Homem] = " & FuncoesDados.Formata_Booelano_Dados(rsAccess.Tables(0).Rows(iCont)("Homem"))

                    If IsDBNull(rsAccess.Tables(0).Rows(iCont)("Texto Sugestão")) = False Then _
                        strCommand = strCommand & "    ,[Texto Sugestão] = " & FuncoesDados.Formata_Texto_Dados(rsAccess.Tables(0).Rows(iCont)("Texto Sugestão"))

                    ' Novo is set to 0 whenever the file holds any non-null value there; the value
                    ' itself is ignored. A null leaves the server's Novo unchanged.
                    If IsDBNull(rsAccess.Tables(0).Rows(iCont)("Novo")) = False Then _
                        strCommand = strCommand & "    ,[Novo] = " & 0

                    If IsDBNull(rsAccess.Tables(0).Rows(iCont)("Mala Direta")) = False Then _
                        strCommand = strCommand & "    ,[Mala Direta] = " & FuncoesDados.Formata_Booelano_Dados(rsAccess.Tables(0).Rows(iCont)("Mala Direta"))

                    If IsDBNull(rsAccess.Tables(0).Rows(iCont)("Cheque Sem Fundo")) = False Then _
                        strCommand = strCommand & "    ,[Cheque Sem Fundo] = " & FuncoesDados.Formata_Booelano_Dados(rsAccess.Tables(0).Rows(iCont)("Cheque Sem Fundo"))

                    If IsDBNull(rsAccess.Tables(0).Rows(iCont)("Observação Bloqueio")) = False Then _
                        strCommand = strCommand & "    ,[Observação Bloqueio] = " & FuncoesDados.Formata_Texto_Dados(rsAccess.Tables(0).Rows(iCont)("Observação Bloqueio"))

                    If IsDBNull(rsAccess.Tables(0).Rows(iCont)("Observação")) = False Then _
                        strCommand = strCommand & "    ,[Observação] = " & FuncoesDados.Formata_Texto_Dados(rsAccess.Tables(0).Rows(iCont)("Observação"))

                    If IsDBNull(rsAccess.Tables(0).Rows(iCont)("www")) = False Then _
                        strCommand = strCommand & "    ,[www] = " & FuncoesDados.Formata_Texto_Dados(rsAccess.Tables(0).Rows(iCont)("www"))

                    If IsDBNull(rsAccess.Tables(0).Rows(iCont)("Tipo Midia")) = False Then _
                        strCommand = strCommand & "    ,[Tipo Midia] = " & FuncoesDados.Formata_Texto_Dados(rsAccess.Tables(0).Rows(iCont)("Tipo Midia"))

                    If IsDBNull(rsAccess.Tables(0).Rows(iCont)("Tipo Moradia")) = False Then _
                        strCommand = strCommand & "    ,[Tipo Moradia] = " & FuncoesDados.Formata_Texto_Dados(rsAccess.Tables(0).Rows(iCont)("Tipo Moradia"))

                    If IsDBNull(rsAccess.Tables(0).Rows(iCont)("Fidelidade")) = False Then _
                        strCommand = strCommand & "    ,[Fidelidade] = " & FuncoesDados.Formata_Booelano_Dados(rsAccess.Tables(0).Rows(iCont)("Fidelidade"))

                    If IsDBNull(rsAccess.Tables(0).Rows(iCont)("Desconto")) = False Then _
                        strCommand = strCommand & "    ,[Desconto] = " & FuncoesDados.Formata_Numerico_Dados(rsAccess.Tables(0).Rows(iCont)("Desconto"))

                    If IsDBNull(rsAccess.Tables(0).Rows(iCont)("Taxa Entrega")) = False Then _
                        strCommand = strCommand & "    ,[Taxa Entrega] = " & FuncoesDados.Formata_Numerico_Dados(rsAccess.Tables(0).Rows(iCont)("Taxa Entrega"))

                    If IsDBNull(rsAccess.Tables(0).Rows(iCont)("Não aceitar Pendura")) = False Then _
                        strCommand = strCommand & "    ,[Não aceitar Pendura] = " & FuncoesDados.Formata_Booelano_Dados(rsAccess.Tables(0).Rows(iCont)("Não aceitar Pendura"))

                    If IsDBNull(rsAccess.Tables(0).Rows(iCont)("Limite")) = False Then _
                        strCommand = strCommand & "    ,[Limite] = " & FuncoesDados.Formata_Numerico_Dados(rsAccess.Tables(0).Rows(iCont)("Limite"))

                    If IsDBNull(rsAccess.Tables(0).Rows(iCont)("Código Externo")) = False Then _
                        strCommand = strCommand & "    ,[Código Externo] = " & FuncoesDados.Formata_Texto_Dados(rsAccess.Tables(0).Rows(iCont)("Código Externo"))

                    If IsDBNull(rsAccess.Tables(0).Rows(iCont)("CNPJ Empresa")) = False Then _
                        strCommand = strCommand & "    ,[CNPJ Empresa] = " & FuncoesDados.Formata_Texto_Dados(rsAccess.Tables(0).Rows(iCont)("CNPJ Empresa"))

                    If IsDBNull(rsAccess.Tables(0).Rows(iCont)("Nome Empresa")) = False Then _
                        strCommand = strCommand & "    ,[Nome Empresa] = " & FuncoesDados.Formata_Texto_Dados(rsAccess.Tables(0).Rows(iCont)("Nome Empresa"))

                    If IsDBNull(rsAccess.Tables(0).Rows(iCont)("Numero Cracha")) = False Then _
                        strCommand = strCommand & "    ,[Numero Cracha] = " & FuncoesDados.Formata_Texto_Dados(rsAccess.Tables(0).Rows(iCont)("Numero Cracha"))

                    If IsDBNull(rsAccess.Tables(0).Rows(iCont)("Código Setor Empresa")) = False Then _
                        strCommand = strCommand & "    ,[Código Setor Empresa] = " & FuncoesDados.Formata_Numerico_Dados(rsAccess.Tables(0).Rows(iCont)("Código Setor Empresa"))

                    If IsDBNull(rsAccess.Tables(0).Rows(iCont)("Nome Setor Empresa")) = False Then _
                        strCommand = strCommand & "    ,[Nome Setor Empresa] = " & FuncoesDados.Formata_Texto_Dados(rsAccess.Tables(0).Rows(iCont)("Nome Setor Empresa"))

                    If IsDBNull(rsAccess.Tables(0).Rows(iCont)("Código Tipo Funcionário")) = False Then _
                        strCommand = strCommand & "    ,[Código Tipo Funcionário] = " & FuncoesDados.Formata_Numerico_Dados(rsAccess.Tables(0).Rows(iCont)("Código Tipo Funcionário"))

                    If IsDBNull(rsAccess.Tables(0).Rows(iCont)("Nome Tipo Funcionário")) = False Then _
                        strCommand = strCommand & "    ,[Nome Tipo Funcionário] = " & FuncoesDados.Formata_Texto_Dados(rsAccess.Tables(0).Rows(iCont)("Nome Tipo Funcionário"))

                    If IsDBNull(rsAccess.Tables(0).Rows(iCont)("Cartão de Crédito")) = False Then _
                        strCommand = strCommand & "    ,[Cartão de Crédito] = " & FuncoesDados.Formata_Texto_Dados(rsAccess.Tables(0).Rows(iCont)("Cartão de Crédito"))

                    If IsDBNull(rsAccess.Tables(0).Rows(iCont)("Nº Cartão")) = False Then _
                        strCommand = strCommand & "    ,[Nº Cartão] = " & FuncoesDados.Formata_Texto_Dados(rsAccess.Tables(0).Rows(iCont)("Nº Cartão"))

                    If IsDBNull(rsAccess.Tables(0).Rows(iCont)("Código Segurança Cartão")) = False Then _
                        strCommand = strCommand & "    ,[Código Segurança Cartão] = " & FuncoesDados.Formata_Texto_Dados(rsAccess.Tables(0).Rows(iCont)("Código Segurança Cartão"))

                    If IsDBNull(rsAccess.Tables(0).Rows(iCont)("Validade Cartão")) = False Then _
                        strCommand = strCommand & "    ,[Validade Cartão] = " & FuncoesDados.Formata_Texto_Dados(rsAccess.Tables(0).Rows(iCont)("Validade Cartão"))

                    If IsDBNull(rsAccess.Tables(0).Rows(iCont)("Cliente Especial")) = False Then _
                        strCommand = strCommand & "    ,[Cliente Especial] = " & FuncoesDados.Formata_Booelano_Dados(rsAccess.Tables(0).Rows(iCont)("Cliente Especial"))

                    If IsDBNull(rsAccess.Tables(0).Rows(iCont)("DDD_Celular")) = False Then _
                        strCommand = strCommand & "    ,[DDD_Celular] = " & FuncoesDados.Formata_Texto_Dados(rsAccess.Tables(0).Rows(iCont)("DDD_Celular"))

                    If IsDBNull(rsAccess.Tables(0).Rows(iCont)("Telefone_Celular")) = False Then _
                        strCommand = strCommand & "    ,[Telefone_Celular] = " & FuncoesDados.Formata_Texto_Dados(rsAccess.Tables(0).Rows(iCont)("Telefone_Celular"))

                    If IsDBNull(rsAccess.Tables(0).Rows(iCont)("DDD_Comercial")) = False Then _
                        strCommand = strCommand & "    ,[DDD_Comercial] = " & FuncoesDados.Formata_Texto_Dados(rsAccess.Tables(0).Rows(iCont)("DDD_Comercial"))

                    If IsDBNull(rsAccess.Tables(0).Rows(iCont)("Telefone_comercial")) = False Then _
                        strCommand = strCommand & "    ,[Telefone_comercial] = " & FuncoesDados.Formata_Texto_Dados(rsAccess.Tables(0).Rows(iCont)("Telefone_comercial"))

                    If IsDBNull(rsAccess.Tables(0).Rows(iCont)("Email_Alternativo")) = False Then _
                        strCommand = strCommand & "    ,[Email_Alternativo] = " & FuncoesDados.Formata_Texto_Dados(rsAccess.Tables(0).Rows(iCont)("Email_Alternativo"))

                    If IsDBNull(rsAccess.Tables(0).Rows(iCont)("Deletado")) = False Then _
                        strCommand = strCommand & "    ,[Deletado] = " & FuncoesDados.Formata_Booelano_Dados(rsAccess.Tables(0).Rows(iCont)("Deletado"))

                    If IsDBNull(rsAccess.Tables(0).Rows(iCont)("Data Delete")) = False Then _
                        strCommand = strCommand & "    ,[Data Delete] = " & FuncoesDados.Formata_DataHora_Dados_ST(rsAccess.Tables(0).Rows(iCont)("Data Delete"), "-")


                    If IsDBNull(rsAccess.Tables(0).Rows(iCont)("Operador Delete")) = False Then _
                        strCommand = strCommand & "    ,[Operador Delete] = " & FuncoesDados.Formata_Texto_Dados(rsAccess.Tables(0).Rows(iCont)("Operador Delete"))


                    If IsDBNull(rsAccess.Tables(0).Rows(iCont)("NomeTimeFutebol")) = False Then _
                        strCommand = strCommand & "    ,[NomeTimeFutebol] = " & FuncoesDados.Formata_Texto_Dados(rsAccess.Tables(0).Rows(iCont)("NomeTimeFutebol"))

                    ' The key uses the same row values as the lookup, so the update targets the
                    ' row that lookup found.
                    strCommand = strCommand & " WHERE "

                    '----- Código do Cliente
                    strCommand = strCommand & "" & _
                        "    [Código Cliente] = " & FuncoesDados.Formata_Numerico_Dados(rsAccess.Tables(0).Rows(iCont)("Código Cliente")) & _
                        " AND [Loja] = " & FuncoesDados.Formata_Numerico_Dados(rsAccess.Tables(0).Rows(iCont)("Loja"))

                    ' Runs without parameters, because every value is already embedded in
                    ' strCommand.
                    cmSQL2 = New Data.SqlClient.SqlCommand(strCommand, cn)
                    cmSQL2.ExecuteNonQuery()
                End If

                Try
                    ' The percentage of rows done is assigned to the Integer Value. For example,
                    ' the 3rd of 8 rows gives 37.5, which VB rounds to 38. Any exception here is
                    ' ignored, so the progress display cannot stop the copy.
                    pBar.Value = (((iCont + 1) / Registros) * 100)
                Catch ex As Exception
                End Try
                Try
                    ' Lets the form repaint and handle input between rows, since the loop runs on
                    ' the UI thread.
                    System.Windows.Forms.Application.DoEvents()
                Catch ex As Exception
                End Try
            Next
            ' Closed here on success and again in Finally on every path. Close on an already
            ' closed SqlConnection does nothing.
            Try
                cn.Close()
            Catch ex As Exception
            End Try
            blnRet = True
        Catch ex As Exception
            ' Any failure, including a rejected SQL statement, is shown and logged. blnRet stays
            ' False, and the caller then aborts the import.
            ClassesDraveDex.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesDraveDex.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        Finally
            If cn IsNot Nothing Then cn.Close()
        End Try

        Return blnRet

    End Function

    ''' <summary>
    ''' Does the same merge as CopiaClienteSQL for TimesFutebol, keyed instead by NomeTime plus
    ''' CodigoLoja, with NomeTime compared as text. Missing teams are inserted from the linked file.
    ''' Existing teams get NomeTime plus DataAtualizacao and Operador whenever those are non-null.
    ''' </summary>
    Public Function CopiaTimesFutebolSQL(ByVal Tabela As String, ByVal ServidorAccess As String, ByVal SelecaoWhere As String, ByVal Arquivo As String) As Boolean
        Dim blnRet As Boolean = False
        Dim cn As Data.SqlClient.SqlConnection = Nothing

        Try

            Dim Registros As Long
            Dim strCommand As String, strCaminho As String
            Dim rsAccess As Data.DataSet

            Dim strSQLCampos As String

            pBar.Value = 0
            Me.Text = "Atualizando Cadastro de Times de Futebol..."

            pBar.Visible = True

            System.Windows.Forms.Application.DoEvents()
            '------------------------------------------
            '----- Abrindo a tabela de Times da Loja
            '------------------------------------------

            strCommand = "SELECT * FROM [TimesFutebol]"
            ' Reads every team row from the .mdb through Jet, with no ORDER BY.
            strCaminho = "Provider=Microsoft.jet.oledb.4.0;Data Source=" & Arquivo
            rsAccess = New Data.DataSet
            rsAccess = FuncoesDados.ComCLS.RetornaDataSetAccess(strCaminho, strCommand)

            ' The column list comes from the SQL Server TimesFutebol table and is used on both
            ' sides of the INSERT...SELECT.
            strSQLCampos = FuncoesDados.ComCLS.PreparaCamposInsert(ClassesDraveDex.Configuracoes.Config.ConexaoDados, "TimesFutebol", False, False)

            cn = New Data.SqlClient.SqlConnection(ClassesDraveDex.Configuracoes.Config.ConexaoMDB)
            Dim cmSQL As Data.SqlClient.SqlCommand
            Dim cmSQL2 As Data.SqlClient.SqlCommand

            cn.Open()

            Registros = rsAccess.Tables(0).Rows.Count
            Dim iCont As Long = 0
            For iCont = 0 To rsAccess.Tables(0).Rows.Count - 1
                '----- Existe no banco de dados ?
                If FuncoesDados.ComCLS.ProcuraCampos1("NomeTime", ClassesDraveDex.Configuracoes.Config.ConexaoDados, "SELECT [NomeTime] FROM [TimesFutebol] WHERE [NomeTime] = " & _
                    FuncoesDados.Formata_Texto_Dados(rsAccess.Tables(0).Rows(iCont)("NomeTime")) & " AND [CodigoLoja] = " & FuncoesDados.Formata_Numerico_Dados(rsAccess.Tables(0).Rows(iCont)("CodigoLoja")), False) = False Then
                    ' Reached when the lookup by formatted team name and store finds nothing. The
                    ' row is copied from the linked file, with the two key values passed as
                    ' parameters.
                    strCommand = "" & _
                            "INSERT INTO [" & ClassesDraveDex.Configuracoes.Config.ServidorDados & "].[" & ClassesDraveDex.Configuracoes.Config.BancoDados & "].dbo.[TimesFutebol] (" & strSQLCampos & ")" & _
                            " SELECT " & strSQLCampos & _
                            " FROM [" & ServidorAccess & "]...[TimesFutebol]" & _
                            " WHERE [NomeTime] = @NomeTime AND [CodigoLoja] = @CodigoLoja"

                    cmSQL = New Data.SqlClient.SqlCommand(strCommand, cn)
                    cmSQL.Parameters.AddWithValue("@NomeTime", rsAccess.Tables(0).Rows(iCont)("NomeTime"))
                    cmSQL.Parameters.AddWithValue("@CodigoLoja", rsAccess.Tables(0).Rows(iCont)("CodigoLoja"))
                    cmSQL.ExecuteNonQuery()
                Else '--- Atualizar o Registro
                    ' NomeTime is set first, so later clauses start with a comma. When the name is
                    ' non-null it is set to the same value the WHERE matches, so only
                    ' DataAtualizacao and Operador actually change.
                    strCommand = "  UPDATE " & _
                            "    [" & ClassesDraveDex.Configuracoes.Config.ServidorDados & "].[" & ClassesDraveDex.Configuracoes.Config.BancoDados & "].dbo.[TimesFutebol]"


                    strCommand = strCommand & " SET "

                    '----- Mudar o campo Nome Time
                    If IsDBNull(rsAccess.Tables(0).Rows(iCont)("NomeTime")) = True Then
                        strCommand = strCommand & "     [NomeTime] = 'NOME TIME EM BRANCO'"
                    Else
                        strCommand = strCommand & "     [NomeTime] = " & FuncoesDados.Formata_Texto_Dados(rsAccess.Tables(0).Rows(iCont)("NomeTime"))
                    End If

                    ' DataAtualizacao goes through the text formatter, not a date formatter.
                    If IsDBNull(rsAccess.Tables(0).Rows(iCont)("DataAtualizacao")) = False Then _
                    strCommand = strCommand & "    ,[DataAtualizacao] = " & FuncoesDados.Formata_Texto_Dados(rsAccess.Tables(0).Rows(iCont)("DataAtualizacao"))

                    If IsDBNull(rsAccess.Tables(0).Rows(iCont)("Operador")) = False Then _
                    strCommand = strCommand & "    ,[Operador] = " & FuncoesDados.Formata_Texto_Dados(rsAccess.Tables(0).Rows(iCont)("Operador"))


                    ' The key clause repeats the formatted values used in the lookup.
                    strCommand = strCommand & " WHERE "

                    '----- Nome do Time
                    strCommand = strCommand & "" & _
                        "    [NomeTime] = " & FuncoesDados.Formata_Texto_Dados(rsAccess.Tables(0).Rows(iCont)("NomeTime")) & _
                        " AND [CodigoLoja] = " & FuncoesDados.Formata_Numerico_Dados(rsAccess.Tables(0).Rows(iCont)("CodigoLoja"))

                    cmSQL2 = New Data.SqlClient.SqlCommand(strCommand, cn)
                    cmSQL2.ExecuteNonQuery()
                End If

                Try
                    ' Uses the same progress formula as CopiaClienteSQL, with errors ignored.
                    pBar.Value = (((iCont + 1) / Registros) * 100)
                Catch ex As Exception
                End Try
                Try
                    System.Windows.Forms.Application.DoEvents()
                Catch ex As Exception
                End Try
            Next
            Try
                ' Closed here on success and again in Finally on every path.
                cn.Close()
            Catch ex As Exception
            End Try
            blnRet = True
        Catch ex As Exception
            ' The failure is shown and logged. blnRet stays False, so ModoCarregamentoGrade stops
            ' before removing the link or deleting the .mdb.
            ClassesDraveDex.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesDraveDex.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        Finally
            If cn IsNot Nothing Then cn.Close()
        End Try

        Return blnRet

    End Function

    ''' <summary>
    ''' Cancels every close request unless ArmazenaFechaFRM is True. The window's close button and
    ''' any other close attempt do nothing until Load or CloseFRM sets the flag.
    ''' </summary>
    Private Sub FRM_Importacao_Clientes_Closing(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        Try

            If ArmazenaFechaFRM = True Then
                e.Cancel = False
            Else
                e.Cancel = True
            End If
        Catch ex As Exception
        End Try
    End Sub

End Class
