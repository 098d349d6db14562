' Downloads zipped store packages from FTP into a shared folder, extracts each LJ*.zip into an
' Access .mdb, and copies that file's employee, access and store-user rows into SQL Server tables,
' replacing the current store's rows. Load only shows the waiting label and starts Timer1, whose
' single tick runs PageLoadFRM, then CarregaArquivoImporta, then the three Importa*SQL functions
' in a fixed order, stopping at the first failure. Each .mdb is reached through a linked server
' named by its full path, created before the copy and dropped afterwards. ArmazenaFechaFRM is the
' shared gate: the Closing handler cancels every close unless it was set first.
Imports System.ComponentModel
Imports System.Data.SqlClient
Imports Util
Imports Util.Conversoes
Imports ClassesMisterChefNet.BancoDados

Public Class FRM_Importa_Cadastro_Funcionario

#Region "Funções FRM"

    ''' <summary>
    ''' Close permission flag, False by default; only Timer1_Tick and CloseFRM set it, and the
    ''' Closing handler cancels any close attempted while it is still False.
    ''' </summary>
    Dim ArmazenaFechaFRM As Boolean

    ''' <summary>
    ''' The import is not run here; the timer lets the form show and paint the waiting label before
    ''' the long, UI-thread-blocking import starts.
    ''' </summary>
    Private Sub FRM_Importacao_Clientes_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            lblAguarde.Visible = True
            Timer1.Enabled = True
        Catch ex As Exception

        End Try
    End Sub

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Timer1.Tick
        Try
            ' Disabled before the work starts so the tick runs once; the import calls
            ' Application.DoEvents, which could otherwise deliver another tick and re-enter the
            ' import.
            Timer1.Enabled = False
            ' PageLoadFRM returns False in every path, so the form always closes after one import
            ' run, whether it succeeded, failed or threw.
            If (Not PageLoadFRM()) Then
                ArmazenaFechaFRM = True
                Close()
                Exit Sub
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Function PageLoadFRM() As Boolean
        PageLoadFRM = False
        Try
            ' Stores the form and program names in shared fields of ClasseFuncoesGerais before the
            ' import runs.
            ClassesMisterChefNet.ClasseFuncoesGerais.FormularioProgramaErro = "Importacao de Cadadastro de Funcionários"
            ClassesMisterChefNet.ClasseFuncoesGerais.ExeProgramaErro = "Mister Chef Office"

            ' Both branches return False; the import's own message boxes report the outcome, and
            ' the caller only uses the result to close the form.
            If CarregaArquivoImporta() Then
                PageLoadFRM = False
            Else
                PageLoadFRM = False
            End If

        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function

    Private Function CarregaArquivoImporta() As Boolean

        ' Created and loaded outside the Try below, so an exception from ParametroFTP skips the
        ' Finally here and is caught by PageLoadFRM.
        Dim FTPCls As New ClassesMisterChefNet.FTP
        FTPCls.ParametroFTP()
        CarregaArquivoImporta = False
        Try
            Dim Arquivo As System.IO.FileInfo
            Dim PathImportacao As String
            Try
                lblAguarde.Visible = True
                Me.Cursor = Cursors.WaitCursor
                Dim ClIt As New ClassesMisterChefNet.ClassesInternet
                ' The local receive folder is the shared cadastros path plus
                ' Funcionarios\Recebidos\, and it goes to VerificaCaminho before any download.
                PathImportacao = ClassesMisterChefNet.Configuracoes.Config.PathMisterChefCadastrosCompartilhadosMs + "Funcionarios\Recebidos\"
                ClIt.VerificaCaminho(PathImportacao)

                Dim acheiLoja1 As Boolean = False
                ' The remote folder is Licenca_DiretorioSite, then the store number from
                ' ConfigLoja converted by CDblMister, then Funcionarios; only *.zip files are
                ' requested.
                ClIt.DownloadFileFTP(PathImportacao, Licenca_DiretorioSite & "/" & Converters.CDblMister(ClassesMisterChefNet.ClasseFuncoesGerais.ConfigLoja) & "/Funcionarios", FTPCls.Dominio, FTPCls.Usuario, FTPCls.Senha, "*.zip", False, True, True, FTPCls.Porta)
                lblAguarde.Visible = False
                Application.DoEvents()
                Dim path As New System.IO.DirectoryInfo(PathImportacao)

                ' Only zips whose names start with LJ are extracted; the .mdb name is the zip name
                ' minus its last four characters, so LJ12.zip yields LJ12.mdb. A zip is deleted
                ' only after a successful extraction; a failed one stays in the folder for the
                ' next run.
                For Each Arquivo In path.GetFiles("LJ*.zip")
                    If Not ClassesMisterChefNet.ZipHelper.ZipExtrairArquivo(PathImportacao, Arquivo.Name, PathImportacao, Mid(Arquivo.Name, 1, Len(Arquivo.Name) - 4) & ".mdb", ConfigSenhaZip, True) Then
                        MontaMsgBox("Erro ao extrair arquivo " & Arquivo.Name, 3, ClassesMisterChefNet.Configuracoes.Config.paf_nome)
                    Else
                        If System.IO.File.Exists(PathImportacao & Arquivo.Name) Then
                            System.IO.File.Delete(PathImportacao & Arquivo.Name)
                        End If
                    End If
                Next
                ' Every LJ*.mdb in the folder is processed, including any left over from an
                ' earlier run that stopped before cleanup.
                For Each Arquivo In path.GetFiles("LJ*.mdb")
                    Try
                        ' Drops any leftover link for this path first, ignoring errors, because a
                        ' link may not exist yet.
                        ClassesMisterChefNet.BancoDados.Util.LinkedServer.linkedDelete(PathImportacao & Arquivo.Name, ClassesMisterChefNet.Configuracoes.Config.ConexaoMDB, False)
                    Catch ex As Exception
                    End Try

                    ' The file path is used as the linked server's name, which is why the INSERT
                    ' statements later address the Access tables as [path]...[table].
                    If Not ClassesMisterChefNet.BancoDados.Util.LinkedServer.linkedMdbInsert(ClassesMisterChefNet.Configuracoes.Config.ConexaoMDB, PathImportacao & Arquivo.Name, PathImportacao & Arquivo.Name) Then
                        MontaMsgBox("Erro ao tentar fazer link com o arquivo.mdb !", 3, ClassesMisterChefNet.Configuracoes.Config.paf_nome)
                        ' Exit Function returns False from the value set at the start. The
                        ' remaining files are not processed, and this .mdb stays on disk. The
                        ' Finally still restores the label and cursor.
                        Exit Function
                    End If
                    'Valida Link com servidor
                    If Not ClassesMisterChefNet.BancoDados.Util.LinkedServer.linkedValida(ClassesMisterChefNet.Configuracoes.Config.ServidorDados, ClassesMisterChefNet.Configuracoes.Config.ConexaoMDB) Then
                        MontaMsgBox("Erro ao tentar fazer link com servidor !", 3, ClassesMisterChefNet.Configuracoes.Config.paf_nome)
                        Exit Function
                    End If

                    ' Employees are imported first. Access and store-user rows are imported only
                    ' if that succeeds, and any failure stops the whole run.
                    If ImportaFuncionarioSQL(PathImportacao & Arquivo.Name) Then
                        If Not ImportaAcessoSQL(PathImportacao & Arquivo.Name) Then
                            MontaMsgBox("Erro ao importar acesso dos funcionarios !", 3, ClassesMisterChefNet.Configuracoes.Config.paf_nome)
                            Exit Function
                        End If

                        If Not ImportaLojaUsuarioSQL(PathImportacao & Arquivo.Name) Then
                            MontaMsgBox("Erro ao importar Usuários por Loja !", 3, ClassesMisterChefNet.Configuracoes.Config.paf_nome)
                            Exit Function
                        End If


                    Else
                        MontaMsgBox("Erro ao importar funcionarios !", 3, ClassesMisterChefNet.Configuracoes.Config.paf_nome)
                        Exit Function
                    End If

                    ' Link removal and file deletion happen only after all three imports succeed,
                    ' so a file that failed is left in place to be retried.
                    Try
                        ClassesMisterChefNet.BancoDados.Util.LinkedServer.linkedDelete(PathImportacao & Arquivo.Name, ClassesMisterChefNet.Configuracoes.Config.ConexaoMDB, False)
                    Catch ex As Exception
                    End Try

                    If System.IO.File.Exists(PathImportacao & Arquivo.Name) Then
                        System.IO.File.Delete(PathImportacao & Arquivo.Name)
                    End If
                    ' Marks that at least one file was fully imported; with an empty folder no
                    ' success message appears, but the function still returns True.
                    acheiLoja1 = True
                Next

                If acheiLoja1 Then
                    MontaMsgBox("Importação concluída com sucesso !", 1, "Mister Cher.net")
                End If


                Return True

            Catch ex As Exception
                ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
                ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
            End Try
        Finally
            lblAguarde.Visible = False
            Me.Cursor = Cursors.Default
        End Try
    End Function

    ''' <summary>
    ''' Sets the close flag through CloseFRM so the Closing handler lets the form close.
    ''' </summary>
    Private Sub PbMenuFim_Click(sender As Object, e As EventArgs)
        Try
            CloseFRM()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub CloseFRM()
        Try
            ArmazenaFechaFRM = True
            Me.Close()
        Catch ex As Exception
        End Try
    End Sub

#End Region


#Region "Funções"

    Private Sub GridView1_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView1.EndGrouping
        Try
            ' Keeps every group expanded whenever the grid's grouping changes.
            GridView1.ExpandAllGroups()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Reads the employee rows from the Access file with the Jet provider, deletes the current
    ''' store's rows in SQL Server, then copies the file's rows one employee at a time through the
    ''' linked server. Returns True only if every step completes; any exception is reported and
    ''' yields False.
    ''' </summary>
    Public Function ImportaFuncionarioSQL(ByVal Arquivo As String) As Boolean
        ImportaFuncionarioSQL = False
        Try

            pbControl3.Position = 0
            Me.Text = "Atualizando Tabela de Funcionários..."
            pbControl3.Visible = True
            Application.DoEvents()

            Dim SQL As String
            Dim Impfin As String
            Dim Ext_Dados As String
            Dim Ext_DadosCls As New System.Data.DataSet

            SQL = "SELECT * FROM [Funcionários] ORDER BY [Código Funcionário]"

            Ext_Dados = "Provider=Microsoft.jet.oledb.4.0;Data Source=" & Arquivo

            Ext_DadosCls = ComCLS.RetornaDataSetAccess(Ext_Dados, SQL)

            ' The column list comes from the SQL table, and the same list is used on both sides of
            ' INSERT ... SELECT, so the Access table must have every one of those columns.
            Impfin = ComCLS.PreparaCamposInsert(ClassesMisterChefNet.Configuracoes.Config.ConexaoDados, "Funcionários", False, False)

            ' Inserts run on ConexaoMDB, the connection the linked server was created with, while
            ' the delete goes through ConexaoDados.
            Using _cn1 As New SqlClient.SqlConnection(ClassesMisterChefNet.Configuracoes.Config.ConexaoMDB)
            Dim _cmd As SqlClient.SqlCommand
            _cn1.Open()

            Dim Tam As Long = Ext_DadosCls.Tables(0).Rows.Count
            Dim I As Long = 0

            ' The delete runs before any insert, filtered by ConfigLoja rather than by the Loja
            ' values in the file. If an insert then throws, the store's rows are already gone and
            ' only the rows copied so far remain.
            If Not ComCLS.DeletaRegistro(ClassesMisterChefNet.Configuracoes.Config.ConexaoDados, "DELETE FROM [Funcionários] WHERE Loja = " & ClassesMisterChefNet.ClasseFuncoesGerais.ConfigLoja, False) Then
                Exit Function
            End If

            For I = 0 To Ext_DadosCls.Tables(0).Rows.Count - 1
                ' Server, database and file path are concatenated into the identifiers, and only
                ' the employee code and store are parameters. Each statement copies every Access
                ' row matching that pair, so a pair that appears twice in the file is copied twice
                ' on each of its two passes.
                SQL = "INSERT INTO  [" & ClassesMisterChefNet.Configuracoes.Config.ServidorDados & "].[" & ClassesMisterChefNet.Configuracoes.Config.BancoDados & "].dbo.[Funcionários] (" & Impfin & ") " & _
                "SELECT " & Impfin & " FROM [" & Arquivo & "]...[" _
                & "Funcionários] WHERE [Código Funcionário] = @CodigoFuncionario AND Loja = @Loja"
                _cmd = New SqlClient.SqlCommand(SQL, _cn1)
                _cmd.Parameters.AddWithValue("@CodigoFuncionario", Ext_DadosCls.Tables(0).Rows(I).Item("Código Funcionário"))
                _cmd.Parameters.AddWithValue("@Loja", Ext_DadosCls.Tables(0).Rows(I).Item("Loja"))
                _cmd.ExecuteNonQuery()

                Try
                    ' Percentage done, for example 4 rows: I=0 gives 25, and I=3 gives 100. With 0
                    ' rows the loop never runs, so there is no division by zero.
                    pbControl3.Position = ((I + 1) / Tam) * 100
                Catch ex As Exception
                End Try
                Try
                    ' Errors from progress updates and message pumping are swallowed so that the
                    ' display never aborts the import.
                    Application.DoEvents()
                Catch ex As Exception
                End Try
            Next

            Try
                _cn1.Close()
            Catch ex As Exception
            End Try
            End Using

            ImportaFuncionarioSQL = True

        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Same delete-then-copy sequence as ImportaFuncionarioSQL, applied to the employee access
    ''' table.
    ''' </summary>
    Public Function ImportaAcessoSQL(ByVal Arquivo As String) As Boolean
        ImportaAcessoSQL = False
        Try

            pbControl3.Position = 0
            Me.Text = "Atualizando Tabela de Acessos..."
            pbControl3.Visible = True
            Application.DoEvents()

            Dim SQL As String
            Dim Impfin As String
            Dim Ext_Dados As String
            Dim Ext_DadosCls As New System.Data.DataSet

            ' Grouping yields each employee and store pair once. The INSERT ... SELECT then copies
            ' all access rows for that pair in one statement, so an employee with several access
            ' rows is not copied once per row.
            SQL = "SELECT [Código Funcionário], [Loja] FROM [Funcionários Acesso] GROUP BY [Código Funcionário], [Loja] ORDER BY [Código Funcionário]"

            Ext_Dados = "Provider=Microsoft.jet.oledb.4.0;Data Source=" & Arquivo

            Ext_DadosCls = ComCLS.RetornaDataSetAccess(Ext_Dados, SQL)

            Impfin = ComCLS.PreparaCamposInsert(ClassesMisterChefNet.Configuracoes.Config.ConexaoDados, "Funcionários Acesso", False, False)

            Using _cn1 As New SqlClient.SqlConnection(ClassesMisterChefNet.Configuracoes.Config.ConexaoMDB)
            Dim _cmd As SqlClient.SqlCommand
            _cn1.Open()

            Dim Tam As Long = Ext_DadosCls.Tables(0).Rows.Count
            Dim I As Long = 0

            If Not ComCLS.DeletaRegistro(ClassesMisterChefNet.Configuracoes.Config.ConexaoDados, "DELETE FROM [Funcionários Acesso] WHERE Loja = " & ClassesMisterChefNet.ClasseFuncoesGerais.ConfigLoja, False) Then
                Exit Function
            End If

            For I = 0 To Ext_DadosCls.Tables(0).Rows.Count - 1
                SQL = "INSERT INTO [" & ClassesMisterChefNet.Configuracoes.Config.ServidorDados & "].[" & ClassesMisterChefNet.Configuracoes.Config.BancoDados & "].dbo.[Funcionários Acesso] (" & Impfin & ") " & _
                "SELECT " & Impfin & " FROM [" & Arquivo & "]...[" _
                & "Funcionários Acesso] WHERE [Código Funcionário] = @CodigoFuncionario AND Loja = @Loja"
                _cmd = New SqlClient.SqlCommand(SQL, _cn1)
                _cmd.Parameters.AddWithValue("@CodigoFuncionario", Ext_DadosCls.Tables(0).Rows(I).Item("Código Funcionário"))
                _cmd.Parameters.AddWithValue("@Loja", Ext_DadosCls.Tables(0).Rows(I).Item("Loja"))
                _cmd.ExecuteNonQuery()

                Try
                    pbControl3.Position = ((I + 1) / Tam) * 100
                Catch ex As Exception
                End Try
                Try
                    Application.DoEvents()
                Catch ex As Exception
                End Try
            Next

            Try
                _cn1.Close()
            Catch ex As Exception
            End Try
            End Using

            ImportaAcessoSQL = True

        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Same delete-then-copy sequence for the store-user table, except that the column list is
    ''' fixed instead of read from the SQL table.
    ''' </summary>
    Public Function ImportaLojaUsuarioSQL(ByVal Arquivo As String) As Boolean
        ImportaLojaUsuarioSQL = False
        Try

            pbControl3.Position = 0
            Me.Text = "Atualizando Tabela de Usuários por Lojas..."
            pbControl3.Visible = True
            Application.DoEvents()

            Dim SQL As String
            Dim Impfin As String
            Dim Ext_Dados As String
            Dim Ext_DadosCls As New System.Data.DataSet

            SQL = "SELECT loja, usuario FROM [LOJA_USUARIO] "

            Ext_Dados = "Provider=Microsoft.jet.oledb.4.0;Data Source=" & Arquivo

            Ext_DadosCls = ComCLS.RetornaDataSetAccess(Ext_Dados, SQL)

            ' Fixed columns, so the INSERT and SELECT below use exactly loja and usuario on both
            ' sides.
            Impfin = " loja, usuario "

            Using _cn1 As New SqlClient.SqlConnection(ClassesMisterChefNet.Configuracoes.Config.ConexaoMDB)
            Dim _cmd As SqlClient.SqlCommand
            _cn1.Open()

            Dim Tam As Long = Ext_DadosCls.Tables(0).Rows.Count
            Dim I As Long = 0

            If Not ComCLS.DeletaRegistro(ClassesMisterChefNet.Configuracoes.Config.ConexaoDados, "DELETE FROM [LOJA_USUARIO] WHERE Loja = " & ClassesMisterChefNet.ClasseFuncoesGerais.ConfigLoja, False) Then
                Exit Function
            End If

            ' Each store and user pair read from the file inserts every matching Access row. A
            ' pair listed twice in the file is therefore inserted twice per pass, four rows in
            ' total.
            For I = 0 To Ext_DadosCls.Tables(0).Rows.Count - 1
                SQL = "INSERT INTO [" & ClassesMisterChefNet.Configuracoes.Config.ServidorDados & "].[" & ClassesMisterChefNet.Configuracoes.Config.BancoDados & "].dbo.[LOJA_USUARIO] (" & Impfin & ") " & _
                "SELECT " & Impfin & " FROM [" & Arquivo & "]...[" _
                & "LOJA_USUARIO] WHERE Loja = @Loja AND usuario = @Usuario"
                _cmd = New SqlClient.SqlCommand(SQL, _cn1)
                _cmd.Parameters.AddWithValue("@Loja", Ext_DadosCls.Tables(0).Rows(I).Item("Loja"))
                _cmd.Parameters.AddWithValue("@Usuario", Ext_DadosCls.Tables(0).Rows(I).Item("usuario"))
                _cmd.ExecuteNonQuery()

                Try
                    pbControl3.Position = ((I + 1) / Tam) * 100
                Catch ex As Exception
                End Try
                Try
                    Application.DoEvents()
                Catch ex As Exception
                End Try
            Next

            Try
                _cn1.Close()
            Catch ex As Exception
            End Try
            End Using

            ImportaLojaUsuarioSQL = True

        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function


    ''' <summary>
    ''' Cancels every close, including the title-bar button, unless ArmazenaFechaFRM was set first.
    ''' This forces closing through Timer1_Tick or CloseFRM.
    ''' </summary>
    Private Sub FRM_Importacao_Clientes_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        Try
            If ArmazenaFechaFRM = True Then
                e.Cancel = False
            Else
                e.Cancel = True
            End If
        Catch ex As Exception

        End Try
    End Sub

#End Region
End Class
