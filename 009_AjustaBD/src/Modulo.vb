' Brings a local SQL Server database up to the schema the installed libraries expect, with a
' progress form shown while it runs. Main reads connection settings from the shared ini file into
' module fields, makes sure the working database can be opened (attaching it from its data files
' if it cannot), and cleans up the key columns of the Lojas, Estoque and Grupo Subgrupo tables
' before turning them into primary keys. It then runs the version scripts on a background task,
' detaching the separate original database before and after. The helper functions share the
' connection strings built in Main and record each SQL command and its duration in a text log.
Imports System.IO
Imports System.Data.SqlClient

Imports ClassesMisterChefNet
Imports ClassesMisterChefNet.Configuracoes

''' <summary>
''' All members are shared module state, so the connection fields must be filled by Main before any
''' helper that reads lcConexao, ogConexao, userConfig or passConfig is called.
''' </summary>
Module Modulo

    ''' <summary>
    ''' Shared helper instance used for ini reads, queries, file writes and error logging. Main
    ''' creates it first; every other member depends on it being set.
    ''' </summary>
    Public ComCls As ClassesMisterChefNet.ClasseFuncoesGerais

    ''' <summary>
    ''' Set by inicioConexao when the data files had to be copied from the Original folder, meaning
    ''' the database is a fresh copy. Main then skips the backup prompt.
    ''' </summary>
    Private bancoOriginal As Boolean = False
    Private cSenhaConexao As ClassesMisterChefNet.claSenhaConexao

    ''' <summary>
    ''' Password text for zipped ini files. It is not read anywhere else in this module.
    ''' </summary>
    Public zipConfig As String

    ''' <summary>
    ''' Data source for the local database. It starts as this PC's name and is then combined with
    ''' the ini instance name by TestarInstancia.
    ''' </summary>
    Public sourceConfig As String
    Public instanciaConfig As String
    ''' <summary>
    ''' The S-suffixed fields describe the server database from the [Rede] section. Each falls back
    ''' to the matching local value when the ini has no entry.
    ''' </summary>
    Public instanciaConfigS, sourceConfigS As String
    ''' <summary>
    ''' Database name: [Rede MDB] Banco, else [Rede Local] Banco, else MISTERCHEFNET.
    ''' </summary>
    Public baseConfig As String
    Public userConfig As String
    ''' <summary>
    ''' Filled from GetSenhaConexao rather than from the ini, so the same password goes into every
    ''' local connection string.
    ''' </summary>
    Public passConfig As String

    'Dados de conexão do banco servidor
    Public baseConfigS, userConfigS, passConfigS As String

    ''' <summary>
    ''' Starts as a copy of baseConfig; nothing else in this module changes it.
    ''' </summary>
    Public bancoConfig As String
    ''' <summary>
    ''' ogConexao targets the original database and lcConexao targets the configured one.
    ''' executeQuery chooses between them with its bdOrigem flag.
    ''' </summary>
    Public ogConexao, lcConexao As String
    ''' <summary>
    ''' Store number from [Dados do Cliente] Loja, defaulting to "1".
    ''' </summary>
    Public lojaConfig As String

    ''' <summary>
    ''' Order matters. Settings are read first, then the connection is tested or the database
    ''' attached, then key columns are prepared, checked for duplicates and converted to primary
    ''' keys, and only after that do the version scripts run. Finally always detaches the original
    ''' database, appends the total run time to the performance log and ends the process.
    ''' </summary>
    Sub Main()
        Dim Versao As Integer

        ' Both helper objects must exist before the first ReadConfig call below.
        ComCls = New ClassesMisterChefNet.ClasseFuncoesGerais
        cSenhaConexao = New ClassesMisterChefNet.claSenhaConexao

        'Texto que é usado para compactar o arquivo ini
        zipConfig = "<ZIP_PASSWORD>"

        'Dados de Configuração do servidor
        'Temos que buscar por uma instancia caso ela exista no arquivo .ini
        'Isso para versão MDB
        sourceConfig = ClassesMisterChefNet.Configuracoes.Config.ConsultaNomePC

        ' Each ReadConfig call passes a default as its third argument. Here the default is the
        ' field's current value, which is still Nothing on the first run.
        instanciaConfig = ComCls.ReadConfig("Rede MDB", "Instancia", instanciaConfig, "C:\ms\misterchefnet\misterchefnet.ini")
        'Valida o nome da instancia aqui portanto define a variavel de conexão corretamente passando em todos os módulos pelo 
        'parametro de sourceConfig
        sourceConfig = ClassesMisterChefNet.Configuracoes.Config.TestarInstancia(instanciaConfig, sourceConfig)
        ' Nested reads form a fallback chain. If [Rede MDB] has no Banco entry, the inner read of
        ' [Rede Local] Banco supplies the default, and that read defaults to MISTERCHEFNET.
        baseConfig = ComCls.ReadConfig("Rede MDB", "Banco", ComCls.ReadConfig("Rede Local", "Banco", "MISTERCHEFNET", "C:\ms\misterchefnet\misterchefnet.ini"), "C:\ms\misterchefnet\misterchefnet.ini")
        userConfig = ComCls.ReadConfig("Rede MDB", "Usuario", ComCls.ReadConfig("Rede Local", "Usuario", "sa", "C:\ms\misterchefnet\misterchefnet.ini"), "C:\ms\misterchefnet\misterchefnet.ini")
        ' The password comes from the connection-password helper, keyed by the enum value, not
        ' from the ini file.
        passConfig = claSenhaConexao.GetSenhaConexao(claSenhaConexao.EnuSenhaConexao.Enum_pwdIdMDB)

        ' The server defaults to the local data source, so with no [Rede] section the server
        ' settings mirror the local ones.
        sourceConfigS = ComCls.ReadConfig("Rede", "Servidor", sourceConfig, "C:\ms\misterchefnet\misterchefnet.ini")
        'Verificando se o arquivo ini tem nome de instancia 
        instanciaConfigS = ComCls.ReadConfig("Rede", "Instancia", instanciaConfigS, "C:\ms\misterchefnet\misterchefnet.ini")
        ' Same instance resolution as for the local source, applied to the server name read from
        ' [Rede].
        sourceConfigS = ClassesMisterChefNet.Configuracoes.Config.TestarInstancia(instanciaConfigS, sourceConfigS)
        'Dados de Conexão do banco servidor
        baseConfigS = ComCls.ReadConfig("Rede", "Banco", baseConfig, "C:\ms\misterchefnet\misterchefnet.ini")
        userConfigS = ComCls.ReadConfig("Rede", "Usuario", userConfig, "C:\ms\misterchefnet\misterchefnet.ini")
        ' The server password uses a different enum key than the local one.
        passConfigS = claSenhaConexao.GetSenhaConexao(claSenhaConexao.EnuSenhaConexao.Enum_SenhaDados)

        'Recebendo arquivo de banco sera padão o configurado
        bancoConfig = baseConfig

        ' Uses the same server and credentials as lcConexao but a fixed database name for the
        ' original copy. Pooling=false means closing a connection really releases it, so later
        ' detach and kill steps are not blocked by idle pooled sessions.
        ogConexao = "data source=" & ClassesMisterChefNet.Configuracoes.Config.ServidorDadosLocal & ";DataBase=MISTERCHEFNET ORIGINAL;UID=" & userConfig & "; pwd=" & passConfig & ";Pooling=false;"
        ' This string is used by executeQuery by default, by the duplicate-key queries and by the
        ' linked-login step.
        lcConexao = "data source=" & ClassesMisterChefNet.Configuracoes.Config.ServidorDadosLocal & ";DataBase=" & baseConfig & ";UID=" & userConfig & "; pwd=" & passConfig & ";Pooling=false"
        ' Store number read from the ini; it is not used later in this module.
        lojaConfig = ComCls.ReadConfig("Dados do Cliente", "Loja", "1", "C:\ms\misterchefnet\misterchefnet.ini")

        'LOG
        Dim CaminhoLog As String = IO.Directory.GetCurrentDirectory & "\Logs\Performance.csv"
        ' The writer is opened twice, once for the header here and once in Finally for the total,
        ' and it is closed after each use.
        Dim sw As IO.StreamWriter = Nothing
        Dim DataInicial As Date
        Dim DataFinal As Date

        ' Exceptions from settings are not covered here; only the steps from log creation onward
        ' are inside this Try.
        Try
            ' The Logs folder is created if missing, and any previous CSV is deleted so each run
            ' starts with a single header line.
            IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(CaminhoLog))
            If IO.File.Exists(CaminhoLog) Then IO.File.Delete(CaminhoLog)
            sw = New IO.StreamWriter(CaminhoLog, True)
            sw.WriteLine("Script;TempoTotal;DataHoraInicial;DataHoraFinal")
            sw.Close()

            ' Start time for the "Processo Geral" line written in Finally.
            DataInicial = Date.Now

            ' Visual styles must be enabled before the first form or message box is created.
            Application.EnableVisualStyles()
            Application.DoEvents()

            ' sRemoto is False, so a failed connection leads to an attach attempt instead of
            ' ending the process.
            inicioConexao(lcConexao, False)
            frmEvent()

            ' PreparaPrimakeys runs first so that rows with a NULL Loja get a store number before
            ' the duplicate check. Any duplicates that fill-in creates are therefore reported too.
            If PreparaPrimakeys() Then

                Dim blnEncontrouErro As Boolean
                ' The return value only says whether the check itself ran. blnEncontrouErro starts
                ' as False and becomes True if any table has repeated keys.
                If ProblemaPK(blnEncontrouErro) Then

                    ' With duplicates present, creating the keys would fail, so the user is
                    ' pointed to the report file and the process ends.
                    If blnEncontrouErro Then
                        MsgBox("Foram encontrados alguns problemas de registros duplicados na base de dados." & vbCrLf + vbCrLf _
                               & "Os problemas identificados podem ser visualizados no arquivo: c:\ms\misterchefnet\ProblemaPK.log" & vbCrLf + vbCrLf _
                             & "Após as correções das informações favor executar a atualização novamente.", MsgBoxStyle.Exclamation, Config.paf_nome)
                        End
                    Else
                        ' Reached only when the check ran and found no repeated keys.
                        SetPrimaryKeys()
                    End If

                ElseIf MsgBox("Problema ao verificar itens duplicados nas tabelas. Continuar atualização mesmo assim?", MsgBoxStyle.YesNo + MsgBoxStyle.Question) = MsgBoxResult.No Then
                    End
                End If

            ElseIf MsgBox("Problema ao verificar Preparar as Chaves Primárias nas tabelas. Continuar atualização mesmo assim?", MsgBoxStyle.YesNo + MsgBoxStyle.Question) = MsgBoxResult.No Then
                End
            End If

            ' The progress form is created here and handed both to the async manager and to the
            ' script runner, so both report to the same window.
            Dim Principal As New frmProgressoAjustaBD

            ' The caption set here is shown first and is restored after the date-format step
            ' changes it.
            Dim asyncManager As New Util.AsyncManager()
            asyncManager.MessageProgressBar = "Ajuste de banco de dados Pririro Chef"
            asyncManager.FormLoading = Principal

            ' Main's local Versao is captured and updated inside this lambda. A
            ' FileNotFoundException is caught here with the progress form as owner; other
            ' exceptions are not caught inside the lambda.
            asyncManager.InvokeAsync(Sub()
                                         Try

                                             ' The script runner needs FormProgresso set before
                                             ' ExecutaScript so it can report progress.
                                             Dim v As New claScriptVersao
                                             v.FormProgresso = Principal

                                             'Ajusta o banco de dados na versão da dll
                                             If Not File.Exists("C:\Ms\Misterchefnet\EmAtualizacao.txt") Then 'Se estiver atualizando não deve pedir para atualizar no servidor
                                                 ' Reduces the server to its host part for
                                                 ' comparison. For example "SRV01\SQLEXPRESS" becomes
                                                 ' "SRV01", which is then compared with this PC's
                                                 ' name in upper case.
                                                 Dim nomeserv = Config.ServidorDadosLocal.Trim.ToUpper
                                                 If Config.ServidorDadosLocal.Contains("\") Then
                                                     nomeserv = nomeserv.Split("\")(0)
                                                 End If
                                                 ' A mismatch means the database is on another
                                                 ' machine. Answering No exits the lambda before any
                                                 ' change is made.
                                                 If Not nomeserv = Config.ConsultaNomePC.Trim.ToUpper Then
                                                     Dim resp = MessageBox.Show(Principal, "O servidor de [Rede Local] configurado no arquivo INI está direcionado para acessar um computador remoto." & vbCrLf & "Este procedimento será mais lento, o recomendado é executar o BDNet diretamente do computador do servidor de banco de dados." & vbCrLf & "Deseja continuar?", "BDNet", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button2)
                                                     If resp = Windows.Forms.DialogResult.No Then Exit Sub
                                                 End If

                                                 ' The backup prompt is skipped when bancoOriginal is
                                                 ' True, that is, when the database files were just
                                                 ' copied from the Original folder.
                                                 If Not bancoOriginal AndAlso MessageBox.Show(Principal, "O seu banco de dados será atualizado, realizar backup?", "BDNet", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = DialogResult.Yes Then
                                                     v.CriarBackupBancoDeDados()
                                                 End If
                                             End If

                                             ' The bar is reset before the update steps begin.
                                             asyncManager.ProgressValue = 0
                                             asyncManager.MessageProgressBar = "Atualizando banco de dados"
                                             Application.DoEvents()


                                             ' Adds both entries to the globally open ports of the
                                             ' current firewall profile; 1433 is SQL Server's
                                             ' default port. A failure is logged and does not stop
                                             ' the update.
                                             allowPort("MISTERCHEFSQL1", "1433")
                                             allowPort("MISTERCHEFSQL2", "1434")

                                             asyncManager.MessageProgressBar = "Ajustando formato de data do Windows..."
                                             ' The external tool runs hidden, and this step waits
                                             ' for it to finish before continuing.
                                             setWindowsDate()
                                             asyncManager.MessageProgressBar = "Ajuste de banco de dados Pririro Chef"

                                             'Retirado o ini porque ninguém usa isso e iniciar o sqlserver é um risco muito grande em virtualização numa configuração nada usual.

                                             baseDetach("MISTERCHEFNET ORIGINAL")

                                             ' The version is read from the database by the shared
                                             ' helper.
                                             Versao = ComCls.VersaoBD
                                             ' Databases below 140 first get the Original folder
                                             ' refreshed and the old script run, then continue
                                             ' from 140, so ExecutaScript only applies the newer
                                             ' steps.
                                             If Versao < 140 Then
                                                 CopiaBaseOriginal()
                                                 Dim script As New claScriptVersaoAntigo()
                                                 script.start()
                                                 Versao = 140
                                             End If


                                             'Executa o ajuste de banco de dados conforme a necessidade para as novas versões
                                             If Not v.ExecutaScript(Versao) Then MsgBox("Erro ao atualizar a base de dados!" & vbCrLf & vbCrLf & "Por favor, entre em contato com o suporte.", MsgBoxStyle.Critical, Config.paf_nome)

                                             ' Detached again after the scripts so the original
                                             ' database does not stay attached. If it is not
                                             ' attached, baseDetach returns False without logging.
                                             baseDetach("MISTERCHEFNET ORIGINAL")

                                         Catch ex As FileNotFoundException
                                             ' The progress form is passed as owner so the message
                                             ' shows in front of it; the application exits
                                             ' afterwards.
                                             MessageBox.Show(asyncManager.FormLoading, ex.Message, "Atenção", MessageBoxButtons.OK, MessageBoxIcon.Error)
                                             Application.Exit()
                                         End Try

                                     End Sub, True)

        Catch ex As FileNotFoundException
            ' A missing file outside the async work is shown and the application exits; Finally
            ' still runs.
            MessageBox.Show(ex.Message, "Atenção", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Application.Exit()
        Catch ex As Exception
            ' Any other error is only logged, and control passes to Finally.
            ComCls.cErro.GravaLogErro(ex, Nothing, "", True)
        Finally
            'Retirado o ini porque ninguém usa isso e iniciar o sqlserver é um risco muito grande em virtualização numa configuração nada usual.

            desanexarBancoOriginal()

            'LOG
            DataFinal = Date.Now
            ' The file is reopened in append mode, so the total line goes below the header written
            ' at the start.
            sw = New IO.StreamWriter(CaminhoLog, True)
            ' Example line: "Processo Geral;00:03:12.4500000;<start>;<end>", using the TimeSpan
            ' and Date string forms.
            sw.WriteLine("{0};{1};{2};{3}", "Processo Geral", DataFinal.Subtract(DataInicial).ToString, DataInicial.ToString, DataFinal.ToString)
            sw.Close()
            End
        End Try
    End Sub


    ''' <summary>
    ''' Fills a NULL Loja in Estoque and Grupo Subgrupo with the configured store number, since both
    ''' columns later become NOT NULL primary-key parts. A table with no NULLs is left untouched.
    ''' The function returns False as soon as an update fails; a failed SELECT counts as no rows.
    ''' </summary>
    Private Function PreparaPrimakeys() As Boolean

        Dim tbl As New DataTable
        Dim lComando As String = ""

        ' A Nothing result is replaced by an empty table, which has zero rows, so a failed query
        ' skips the update.
        tbl = ComCls.GetDataTable(ClassesMisterChefNet.Configuracoes.Config.ConexaoDadosLocal, "SELECT [LOJA] FROM [ESTOQUE] WHERE [LOJA] IS NULL", True)
        If tbl Is Nothing Then tbl = New DataTable
        If tbl.Rows.Count > 0 Then
            ' The store number comes from ClasseFuncoesGerais.ConfigLoja, not from the lojaConfig
            ' field read in Main.
            lComando = "UPDATE [Estoque] SET [Loja] = " & ClassesMisterChefNet.ClasseFuncoesGerais.ConfigLoja & "WHERE [LOJA] IS NULL"
            If Not ClassesMisterChefNet.ClasseFuncoesGerais.InserirAtualizaRegistro(ClassesMisterChefNet.Configuracoes.Config.ConexaoDadosLocal, lComando, False) Then
                Return False
            End If
        End If

        ' Same check and fill for Grupo Subgrupo.
        tbl = ComCls.GetDataTable(ClassesMisterChefNet.Configuracoes.Config.ConexaoDadosLocal, "SELECT [LOJA] FROM [Grupo Subgrupo] WHERE [LOJA] IS NULL", True)
        If tbl Is Nothing Then tbl = New DataTable
        If tbl.Rows.Count > 0 Then
            lComando = "UPDATE [Grupo Subgrupo] SET [Loja] = " & ClassesMisterChefNet.ClasseFuncoesGerais.ConfigLoja & "WHERE [LOJA] IS NULL"
            If Not ClassesMisterChefNet.ClasseFuncoesGerais.InserirAtualizaRegistro(ClassesMisterChefNet.Configuracoes.Config.ConexaoDadosLocal, lComando, False) Then
                Return False
            End If
        End If

        ' Reached when both tables either had no NULL Loja or were updated.
        Return True
    End Function

    ''' <summary>
    ''' For each of three tables it drops the non-PK indexes that use the key columns, makes those
    ''' columns NOT NULL, and adds a clustered primary key if one does not exist. Indexes go first
    ''' because ALTER COLUMN cannot change a column that an index depends on. The key columns match
    ''' the groups checked in ProblemaPK. Results of the individual commands are not checked.
    ''' </summary>
    Private Sub SetPrimaryKeys()

        Dim tbl As DataTable
        Dim lComando As String = ""

        'grupo subgrupo
        tbl = ComCls.GetDataTable(ClassesMisterChefNet.Configuracoes.Config.ConexaoDadosLocal, "sp_helpIndex [Grupo Subgrupo]", True)
        ' sp_helpIndex returns index_name and index_keys per index; a Nothing result becomes an
        ' empty table, so no index is dropped.
        If tbl Is Nothing Then tbl = New DataTable
        ' Every index that is not a primary key and includes Loja is dropped. A text match on
        ' "Loja" also matches a column such as "Código Loja".
        For Each r As DataRow In tbl.Rows
            ' Primary-key indexes are kept; the name prefix "PK" is what separates them here.
            If CStr(r("index_name")).StartsWith("PK") = False AndAlso CStr(r("index_keys")).IndexOf("Loja") <> -1 Then
                lComando = "Drop Index [Grupo Subgrupo]." + r("index_name")
                ClassesMisterChefNet.ClasseFuncoesGerais.InserirAtualizaRegistro(ClassesMisterChefNet.Configuracoes.Config.ConexaoDadosLocal, lComando, False)
            End If
        Next

        ' A primary key cannot include a nullable column, so the column is made NOT NULL first.
        lComando = "ALTER TABLE [Grupo Subgrupo] ALTER COLUMN [Loja] INT NOT NULL"
        ClassesMisterChefNet.ClasseFuncoesGerais.InserirAtualizaRegistro(ClassesMisterChefNet.Configuracoes.Config.ConexaoDadosLocal, lComando, False)

        ' The existence test against sysobjects keeps this step repeatable: on a second run the
        ' key is found and nothing is added.
        lComando = " IF NOT EXISTS (SELECT name FROM sysobjects WHERE id = OBJECT_ID(N'[PK_Grupo Subgrupo]') AND type = 'K')"
        lComando += "BEGIN "
        lComando += "    ALTER TABLE [Grupo Subgrupo] ADD  CONSTRAINT [PK_Grupo Subgrupo] PRIMARY KEY CLUSTERED ([Código] ASC, [Loja] ASC)ON [PRIMARY]"
        lComando += "END"
        ClassesMisterChefNet.ClasseFuncoesGerais.InserirAtualizaRegistro(ClassesMisterChefNet.Configuracoes.Config.ConexaoDadosLocal, lComando, False)

        'Lojas
        tbl = ComCls.GetDataTable(ClassesMisterChefNet.Configuracoes.Config.ConexaoDadosLocal, "sp_helpIndex [Lojas]", True)
        If tbl Is Nothing Then tbl = New DataTable
        ' For Lojas the match is on the full column name "Código Loja".
        For Each r As DataRow In tbl.Rows
            If CStr(r("index_name")).StartsWith("PK") = False AndAlso CStr(r("index_keys")).IndexOf("Código Loja") <> -1 Then
                lComando = "Drop Index [Lojas]." + r("index_name")
                ClassesMisterChefNet.ClasseFuncoesGerais.InserirAtualizaRegistro(ClassesMisterChefNet.Configuracoes.Config.ConexaoDadosLocal, lComando, False)
            End If
        Next

        ' Same NOT NULL conversion for the single-column key of Lojas.
        lComando = "ALTER TABLE [Lojas] ALTER COLUMN [Código Loja] INT NOT NULL"
        ClassesMisterChefNet.ClasseFuncoesGerais.InserirAtualizaRegistro(ClassesMisterChefNet.Configuracoes.Config.ConexaoDadosLocal, lComando, False)

        ' One-column clustered key on Código Loja, added only when PK_Lojas is missing.
        lComando = " IF NOT EXISTS (SELECT name FROM sysobjects WHERE id = OBJECT_ID(N'[PK_Lojas]') AND type = 'K')"
        lComando += "BEGIN "
        lComando += "    ALTER TABLE [Lojas] ADD  CONSTRAINT [PK_Lojas] PRIMARY KEY CLUSTERED ([Código Loja] ASC) ON [PRIMARY]"
        lComando += "END"
        ClassesMisterChefNet.ClasseFuncoesGerais.InserirAtualizaRegistro(ClassesMisterChefNet.Configuracoes.Config.ConexaoDadosLocal, lComando, False)

        'Estoque
        tbl = ComCls.GetDataTable(ClassesMisterChefNet.Configuracoes.Config.ConexaoDadosLocal, "sp_helpIndex [Estoque]", True)
        If tbl Is Nothing Then tbl = New DataTable
        ' In Estoque both key columns are checked.
        For Each r As DataRow In tbl.Rows
            ' Inside the non-PK branch, an index whose keys contain both Loja and Código Produto
            ' matches both tests.
            If CStr(r("index_name")).StartsWith("PK") = False Then
                If CStr(r("index_keys")).IndexOf("Loja") <> -1 Then
                    lComando = "Drop Index [Estoque]." + r("index_name")
                    ClassesMisterChefNet.ClasseFuncoesGerais.InserirAtualizaRegistro(ClassesMisterChefNet.Configuracoes.Config.ConexaoDadosLocal, lComando, False)
                End If
                ' Indexes on the product column are dropped as well, since that column is also
                ' altered below.
                If CStr(r("index_keys")).IndexOf("Código Produto") <> -1 Then
                    lComando = "Drop Index [Estoque]." + r("index_name")
                    ClassesMisterChefNet.ClasseFuncoesGerais.InserirAtualizaRegistro(ClassesMisterChefNet.Configuracoes.Config.ConexaoDadosLocal, lComando, False)
                End If
            End If
        Next

        ' Both Estoque key columns are altered: Loja to INT and Código Produto to FLOAT, both NOT
        ' NULL.
        lComando = "ALTER TABLE [Estoque] ALTER COLUMN [Loja] INT NOT NULL"
        ClassesMisterChefNet.ClasseFuncoesGerais.InserirAtualizaRegistro(ClassesMisterChefNet.Configuracoes.Config.ConexaoDadosLocal, lComando, False)

        lComando = "ALTER TABLE [Estoque] ALTER COLUMN [Código Produto] FLOAT NOT NULL"
        ClassesMisterChefNet.ClasseFuncoesGerais.InserirAtualizaRegistro(ClassesMisterChefNet.Configuracoes.Config.ConexaoDadosLocal, lComando, False)

        ' Composite clustered key on product and store, so the same product may appear once per
        ' store.
        lComando = " IF NOT EXISTS (SELECT name FROM sysobjects WHERE id = OBJECT_ID(N'[PK_Estoque]') AND type = 'K')"
        lComando += "BEGIN "
        lComando += "    ALTER TABLE [Estoque] ADD  CONSTRAINT [PK_Estoque] PRIMARY KEY CLUSTERED ([Código Produto] ASC, [Loja] ASC) ON [PRIMARY]"
        lComando += "END"
        ClassesMisterChefNet.ClasseFuncoesGerais.InserirAtualizaRegistro(ClassesMisterChefNet.Configuracoes.Config.ConexaoDadosLocal, lComando, False)

    End Sub

    ''' <summary>
    ''' Shrinks one database file in two passes. The first DBCC SHRINKFILE with TRUNCATEONLY
    ''' releases free space at the end of the file and returns a row; the second shrinks the file to
    ''' a size worked out from that row. Each command is logged with its duration. The function
    ''' returns True only when both passes complete.
    ''' </summary>
    Function baseCompact(ByVal strCon As String, ByVal indice As Integer, ByVal Tamanho As Integer) As Boolean
        Dim ret As Boolean = False
        Dim DataHoraInicio As DateTime
        Dim Conexao As SqlConnection = Nothing
        Dim Con1 As SqlConnection = Nothing
        Dim rs As SqlDataReader = Nothing
        Try
            Dim Comando As String
            Conexao = New SqlConnection(strCon)
            ' The file is chosen by its id (indice), and the text is built directly from the
            ' integer.
            Comando = "DBCC shrinkfile(" & indice & ",truncateonly)   "
            Dim cmd As New SqlCommand(Comando, Conexao)
            ' A timeout of zero means no limit, since shrinking large files can take a long time.
            cmd.CommandTimeout = 0
            Conexao.Open()
            GravaLog(Comando, True, False)
            DataHoraInicio = Now
            ' Read with ExecuteReader because DBCC SHRINKFILE returns a result row describing the
            ' file.
            rs = cmd.ExecuteReader
            GravaLog("Tempo:" & Date.Now.Subtract(DataHoraInicio).ToString & ";OK", False, True)
            ' If no row is returned, the Tamanho passed in by the caller is used for the second
            ' pass.
            If rs.Read Then
                ' The fifth column of the result row is taken as a count of 8 KB pages.
                Tamanho = rs.Item(4)
                If Tamanho <> 0 Then
                    ' Pages are converted to about a megabyte and rounded up by one. For example,
                    ' 1280 pages gives 1280*8/1000 = 10.24, Int gives 10 and +1 gives 11 MB. A
                    ' value of zero stays 0.
                    Tamanho = Int(Tamanho * 8 / 1000) + 1
                End If
            End If
            rs.Close()
            Conexao.Close()

            ' The second pass uses a fresh connection.
            Con1 = New SqlConnection(strCon)
            Con1.Open()
            ' Shrinks to the target in MB computed above, for example "DBCC SHRINKfile (1,11)".
            Comando = "DBCC SHRINKfile (" & indice & "," & Tamanho & ") "
            Dim Cmd1 As New SqlCommand(Comando, Con1)
            Cmd1.CommandTimeout = 0
            GravaLog(Comando, True, False)
            DataHoraInicio = Now
            Cmd1.ExecuteNonQuery()
            GravaLog("Tempo:" & Date.Now.Subtract(DataHoraInicio).ToString & ";OK", False, True)
            Con1.Close()

            ret = True
        Catch ex As Exception
            GravaLog("Tempo:" & Date.Now.Subtract(DataHoraInicio).ToString & ";ERRO", False, True)
            ComCls.cErro.GravaLogErro(ex, Nothing, "", True)
        Finally
            If rs IsNot Nothing Then rs.Close()
            If Conexao IsNot Nothing Then Conexao.Dispose()
            If Con1 IsNot Nothing Then Con1.Dispose()
        End Try
        Return ret
    End Function

    ''' <summary>
    ''' Runs an attach command against master with the local credentials. It returns True if the
    ''' command runs and False on any error. Errors whose message contains "EXIST", such as a
    ''' database that is already present, are not written to the error log.
    ''' </summary>
    Function baseAtach(ByVal ComandoAtachar As String) As Boolean
        Dim ret As Boolean = False
        Dim Conexao As SqlConnection = Nothing
        Dim DataHoraInicio As DateTime
        Try
            ' Connecting to master is required because the target database is not attached yet.
            Conexao = New SqlConnection("data source=" & ClassesMisterChefNet.Configuracoes.Config.ServidorDadosLocal & ";Database=master; UID=" & userConfig & "; pwd=" & passConfig & ";")

            Dim Cmd1 As New SqlCommand(ComandoAtachar, Conexao)
            Cmd1.CommandTimeout = 0
            Cmd1.Connection.Open()
            GravaLog(ComandoAtachar, True, False)
            DataHoraInicio = Now
            Cmd1.ExecuteNonQuery()
            GravaLog("Tempo:" & Date.Now.Subtract(DataHoraInicio).ToString & ";OK", False, True)
            Cmd1.Dispose()
            Conexao.Dispose()
            Conexao.Close()
            ret = True
        Catch ex As Exception
            GravaLog("Tempo:" & Date.Now.Subtract(DataHoraInicio).ToString & ";ERRO", False, True)
            Conexao.Close()
            ' The case-insensitive text match decides which failures are logged; other messages go
            ' to the error log.
            If InStr(UCase(ex.Message), "EXIST") = 0 Then
                ComCls.cErro.GravaLogErro(ex, Nothing, "", True)
            End If
        End Try
        Return ret
    End Function

    ''' <summary>
    ''' Detaches the named database from the local server. It returns False without running anything
    ''' when the name is not in sysdatabases, and returns True only after sp_detach_db succeeds.
    ''' Single quotes in the name are doubled before being placed in the SQL text.
    ''' </summary>
    Function baseDetach(ByVal bd As String) As Boolean

        Dim Conexao As SqlConnection = Nothing
        Dim DataHoraInicio As DateTime
        Dim Cmd1 As SqlCommand = Nothing

        Dim ret As Boolean = False
        Try
            Conexao = New SqlConnection("data source=" & ClassesMisterChefNet.Configuracoes.Config.ServidorDadosLocal & ";Database=master; UID=" & userConfig & "; pwd=" & passConfig & ";")

            ' Doubling quotes keeps a name such as O'Neil a valid literal: 'O''Neil'.
            Dim comando = "select * from sysdatabases where name = '" & Replace(bd, "'", "''") & "'"
            Dim tbl As DataTable = ComCls.GetDataTable(Conexao.ConnectionString, comando, True)
            ' A failed lookup (Nothing) is treated the same as "not attached".
            If tbl Is Nothing OrElse tbl.Rows.Count = 0 Then
                'Não existe, então está desanexado
                Return False
            End If

            ' The second argument 'TRUE' tells sp_detach_db to skip updating statistics.
            comando = "sp_detach_db '" & Replace(bd, "'", "''") & "','TRUE'"
            Cmd1 = New SqlCommand(comando, Conexao)
            Cmd1.CommandTimeout = 0
            Cmd1.Connection.Open()
            GravaLog(comando, True, False)
            DataHoraInicio = Now
            Cmd1.ExecuteNonQuery()
            GravaLog("Tempo:" & Date.Now.Subtract(DataHoraInicio).ToString & ";OK", False, True)
            Cmd1.Dispose()
            Conexao.Dispose()
            Conexao.Close()
            ret = True
        Catch ex As Exception
            GravaLog("Tempo:" & Date.Now.Subtract(DataHoraInicio).ToString & ";ERRO", False, True)
            Cmd1.Dispose()
            Conexao.Dispose()
            Conexao.Close()
            If InStr(UCase(ex.Message), "EXIST") = 0 Then
                ComCls.cErro.GravaLogErro(ex, Nothing, "", True)
            End If
        End Try
        Return ret

    End Function

    ''' <summary>
    ''' Tests whether the connection string can be opened. On failure with sRemoto True, it logs and
    ''' ends the process. Otherwise it makes sure the data files exist and tries to attach them
    ''' under the configured name. The result is True only when the first open succeeds; after an
    ''' attach it stays False.
    ''' </summary>
    Function inicioConexao(ByVal lConexao As String, ByVal sRemoto As Boolean) As Boolean
        inicioConexao = False

        Try
            Dim ConTeste As New SqlConnection(lConexao)
            ConTeste.Open()
            ConTeste.Close()
            inicioConexao = True
        Catch ex As Exception
            ' A remote connection cannot be repaired by attaching local files, so the process
            ' stops here.
            If sRemoto Then
                ComCls.cErro.GravaLogErro(ex, Nothing, "", True)
                End
            End If

            ' The empty Then branch means existing data files are kept; only missing ones are
            ' copied from the Original folder.
            If File.Exists("C:\Ms\MisterChefNet\Dados\MISTERCHEFNET.MDF") = True Then
            Else
                ' Recorded so Main knows the database is a fresh copy and skips the backup prompt.
                bancoOriginal = True
                FileCopy("C:\Ms\MisterChefNet\Dados\Original\MISTERCHEFNET.MDF", "C:\Ms\MisterChefNet\Dados\MISTERCHEFNET.MDF")
                FileCopy("C:\Ms\MisterChefNet\Dados\Original\MISTERCHEFNET_log.LDF", "C:\Ms\MisterChefNet\Dados\MISTERCHEFNET_log.LDF")
            End If

            ' The attach uses baseConfig as the database name, so it matches the DataBase of
            ' lcConexao.
            If Not baseAtach("EXEC sp_attach_db '" & Replace(baseConfig, "'", "''") & "','C:\Ms\MisterChefNet\Dados\MISTERCHEFNET.MDF','C:\Ms\MisterChefNet\Dados\MISTERCHEFNET_log.LDF'") Then
                MsgBox("Não foi possível anexar o banco de dados, reinicie o Windows e tente novamente!", MsgBoxStyle.Exclamation, "bd.bet")
            End If
        End Try

    End Function

    ''' <summary>
    ''' Creates a password-protected zip containing a single file through a late-bound zip control.
    ''' Any existing zip at the target path is deleted first. If the source file is missing, no zip
    ''' is created and the function still returns True.
    ''' </summary>
    Function ZipaArquivo(ByVal Controle As Object, ByVal CaminhoZIP As String, ByVal NomeArquivoZip As String, ByVal Caminho As String, ByVal NomeArquivo As String, ByVal Senha As String) As Boolean
        Dim ret As Boolean = False
        Dim Aberto As Boolean = False
        Try
            ' The zip path is plain concatenation, so CaminhoZIP must end with a separator.
            If File.Exists(CaminhoZIP & NomeArquivoZip) = True Then
                File.Delete(CaminhoZIP & NomeArquivoZip)
            End If

            ' The control's members are late-bound, so their names are only checked at run time.
            If File.Exists(Caminho & NomeArquivo) = True Then
                Controle.Password = Senha
                Controle.CreateZip(CaminhoZIP & NomeArquivoZip, "")
                ' Aberto marks that the zip is open, so the error path can close it; the close
                ' there ignores its own errors.
                Aberto = True
                Controle.PreservePaths = False
                Controle.BasePath = ""
                Controle.AddFile(Caminho & NomeArquivo, "")
                Controle.Close()
                Aberto = False
            End If
            ret = True
        Catch ex As Exception
            ComCls.cErro.GravaLogErro(ex, Nothing, "", True)
            If Aberto Then
                Try
                    Controle.Close()
                Catch
                End Try
            End If
        End Try
        Return ret
    End Function

    ''' <summary>
    ''' Adds a named port to the globally open ports of the Windows Firewall current profile through
    ''' the HNetCfg COM objects. It returns True once Add is called and False after a logged error.
    ''' </summary>
    Function allowPort(ByVal NomePorta As String, ByVal Porta As String) As Boolean

        Dim fireWallSet, policy, firewallPorts, firewallPort As Object
        allowPort = False
        Try
            ' CreateObject with late binding keeps the code free of a compile-time reference to
            ' the firewall library.
            fireWallSet = CreateObject("HNetCfg.FwMgr")
            policy = fireWallSet.LocalPolicy.CurrentProfile
            firewallPort = CreateObject("HNetCfg.FwOpenPort")
            ' The port arrives as text and is assigned to the COM property, which converts it.
            firewallPort.Port = Porta
            firewallPort.Name = NomePorta
            firewallPort.Enabled = True
            firewallPorts = policy.GloballyOpenPorts
            ' The port is added only after its port, name and enabled state are set.
            firewallPorts.Add(firewallPort)

            allowPort = True
        Catch ex As Exception
            ComCls.cErro.GravaLogErro(ex, Nothing, "", True)
        End Try
    End Function

    ''' <summary>
    ''' Runs the date-format tool hidden and waits for it to exit. If the tool is not installed,
    ''' nothing runs and the function still returns True; False is returned only after a logged
    ''' error.
    ''' </summary>
    Function setWindowsDate() As Boolean
        Dim ret As Boolean = False
        Try

            ' The check for the tool's presence makes this step optional.
            If File.Exists("C:\Ms\MisterChefNet\ConfigDataWindowsBDNet.exe") = True Then
                frmEvent()
                Dim Processo As New System.Diagnostics.Process
                Processo.StartInfo.FileName = "C:\Ms\MisterChefNet\ConfigDataWindowsBDNet.exe"
                Processo.StartInfo.WindowStyle = ProcessWindowStyle.Hidden
                ' WaitForExit blocks the calling thread until the tool ends, so later steps see
                ' the changed settings.
                Processo.Start()
                Processo.WaitForExit()
                Processo.Close()
            End If
            ret = True
        Catch ex As Exception
            ComCls.cErro.GravaLogErro(ex, Nothing, "", True)
        End Try
        Return ret
    End Function

    Public Function fncFormatDate(ByVal strDateTimeFormat As String) As String
        Try
            Dim dtfi As System.Globalization.DateTimeFormatInfo
            dtfi = New System.Globalization.DateTimeFormatInfo
            dtfi.DateSeparator = "-"
            dtfi.ShortDatePattern = "dd/MM/yyyy"
        Catch ex As Exception
            Return String.Empty
        End Try

    End Function

    ''' <summary>
    ''' Lets the Windows message queue run so the UI can repaint during long steps.
    ''' </summary>
    Sub frmEvent()
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Makes sure a linked server with the given name exists. It returns True if the name is found
    ''' (case-insensitive) or after both the server and its login mapping are added. A failed add
    ''' returns False, and an error anywhere outside the login step is logged and ends the process.
    ''' </summary>
    Public Function linkedServer(ByVal sName As String, ByVal StringConexao As String) As Boolean
        Dim Conexao As SqlConnection = Nothing
        Dim DataHoraInicio As DateTime
        linkedServer = False
        Try
            Conexao = New SqlConnection(StringConexao)
            ' sp_linkedservers lists one row per linked server, and the first column holds its
            ' name.
            Dim Comando As String = "sp_linkedservers"
            Dim Rs As SqlDataReader
            Dim Cmd As New SqlCommand(Comando, Conexao)
            Conexao.Open()
            GravaLog(Comando, True, False)
            DataHoraInicio = Now
            Rs = Cmd.ExecuteReader
            GravaLog("Tempo:" & Date.Now.Subtract(DataHoraInicio).ToString & ";OK", False, True)
            ' For example, "srv01" matches "SRV01" because both sides are lower-cased.
            Do While Rs.Read
                If LCase(Rs(0)) = LCase(sName) Then
                    linkedServer = True
                    Exit Function
                End If
            Loop

            ' The server is added through executeQuery, which uses lcConexao, not the
            ' StringConexao that was used for the lookup.
            If Not executeQuery("Execute sp_addlinkedserver '" & Replace(sName, "'", "''") & "'") Then Exit Function

            Try
                ' The login mapping is sent as a parameterized stored-procedure call, so the user
                ' and password values are not pasted into SQL text.
                Using ConLogin As New SqlConnection(lcConexao), CmdLogin As New SqlCommand("sp_addlinkedsrvlogin", ConLogin)
                    CmdLogin.CommandType = CommandType.StoredProcedure
                    ' A Nothing name or credential becomes an empty string.
                    CmdLogin.Parameters.AddWithValue("@rmtsrvname", If(sName, ""))
                    CmdLogin.Parameters.AddWithValue("@useself", "false")
                    CmdLogin.Parameters.AddWithValue("@locallogin", DBNull.Value)
                    CmdLogin.Parameters.AddWithValue("@rmtuser", If(userConfigS, ""))
                    CmdLogin.Parameters.AddWithValue("@rmtpassword", If(passConfigS, ""))
                    ConLogin.Open()
                    CmdLogin.ExecuteNonQuery()
                End Using
            Catch exLogin As Exception
                ComCls.cErro.GravaLogErro(exLogin, Nothing, "", True)
                ' A failed login mapping leaves the function returning False. The linked server
                ' itself stays added.
                Exit Function
            End Try
            ' Set only after both the server and its login mapping have been added.
            linkedServer = True
        Catch ex As Exception
            GravaLog("Tempo:" & Date.Now.Subtract(DataHoraInicio).ToString & ";ERRO", False, True)
            ComCls.cErro.GravaLogErro(ex, Nothing, "", True)
            End
        Finally
            Conexao.Close()
        End Try

    End Function

    ''' <summary>
    ''' Runs a non-query command on the configured database, or on the original one when bdOrigem is
    ''' True. The command text is appended to the command file, and the command and its duration are
    ''' written to the SQL log. It returns True only when execution succeeds, and logs the command
    ''' text with any error.
    ''' </summary>
    Function executeQuery(ByVal QueryCmd As String, Optional ByVal bdOrigem As Boolean = False) As Boolean
        Dim Conexao As SqlConnection = Nothing
        Dim DataHoraInicio As DateTime
        Dim Command As SqlCommand = Nothing
        Dim conStr As String

        executeQuery = False
        Try
            ' The text is written to the command file before the connection is opened, so failed
            ' commands are recorded too.
            logbd(QueryCmd)
            If bdOrigem = False Then
                conStr = lcConexao
            Else
                conStr = ogConexao
            End If
            Conexao = New SqlConnection(conStr)
            Command = New SqlCommand(QueryCmd, Conexao)
            ' No timeout, since scripts and KILL or detach commands may run long.
            Command.CommandTimeout = 0
            Conexao.Open()
            GravaLog(QueryCmd, True, False)
            DataHoraInicio = Now
            Command.ExecuteNonQuery()
            GravaLog("Tempo:" & Date.Now.Subtract(DataHoraInicio).ToString & ";OK", False, True)
            executeQuery = True
        Catch ex As Exception
            GravaLog("Tempo:" & Date.Now.Subtract(DataHoraInicio).ToString & ";ERRO", False, True)
            ComCls.cErro.GravaLogErro(ex, Nothing, "Comando: " & QueryCmd, True)
        Finally
            Command.Dispose()
            Conexao.Dispose()
            Conexao.Close()
        End Try
    End Function

    ''' <summary>
    ''' Appends a message to the error file when erro is True, otherwise to the command file. Any
    ''' write error is ignored so logging cannot interrupt the update.
    ''' </summary>
    Sub logbd(ByVal msg As String, Optional ByVal erro As Boolean = False)
        Try
            If erro = True Then
                ComCls.WriteFileIO("C:\Ms\Misterchefnet\errobdnet.txt", msg, True)
            Else
                ComCls.WriteFileIO("C:\Ms\Misterchefnet\Comando.txt", msg, True)
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Appends to the SQL log. The helpers call it in pairs: first with GravaHora True and
    ''' QuebraLinha False ("dd/MMM/yy;HH:mm:ss;&lt;command&gt;;" with no newline), then with the
    ''' opposite flags (";Tempo:&lt;span&gt;;OK;" and a newline), so each command and its result
    ''' share one line.
    ''' </summary>
    Sub GravaLog(ByVal Texto As String, Optional ByVal GravaHora As Boolean = True, Optional ByVal QuebraLinha As Boolean = True)
        ' The String "20" is converted when multiplied, giving 20*1024*1024 = 20971520 bytes.
        Dim LimiteLogMB As String = 20
        Try
            Dim NomeArq As String
            NomeArq = "c:\ms\misterchefnet\MChefSql.log"
            'Limita o arquivo de Log a Maximo do valor de LimiteLogMB MB. 
            If Dir(NomeArq, FileAttribute.Archive) <> "" Then
                ' A log larger than the limit is deleted, and writing starts again in a new file.
                If FileLen(NomeArq) > (LimiteLogMB * 1024 * 1024) Then
                    Kill(NomeArq)
                End If
            End If

            Dim sw As StreamWriter
            Dim strGrava As String
            If GravaHora Then
                ' The date uses the current culture's month names, for example
                ' "05/mar/24;14:03:09".
                strGrava = Format(Date.Now, "dd/MMM/yy;HH:mm:ss") & ";" & Texto
            Else
                strGrava = ";" & Texto
            End If
            sw = New StreamWriter(NomeArq, True)

            ' Without the line break, the next call continues on the same line.
            If QuebraLinha Then
                sw.WriteLine(strGrava & ";")
            Else
                sw.Write(strGrava & ";")
            End If
            sw.Close()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Frees and detaches the original database. Sessions using it are killed first, because a
    ''' database with open sessions cannot be detached. All errors are logged, not raised.
    ''' </summary>
    Private Sub desanexarBancoOriginal()
        Try
            Dim comando As String

            comando = ""
            ' Joins sysprocesses with sysdatabases so each session id (spid) using the original
            ' database is returned.
            comando &= " select d.name, d.dbid, spid, login_time, nt_domain, nt_username, loginame "
            comando &= " from sysprocesses p inner join sysdatabases d on p.dbid = d.dbid "
            comando &= " where d.name = 'MISTERCHEFNET ORIGINAL'"
            Dim tbl As DataTable = ComCls.GetDataTable(ClassesMisterChefNet.Configuracoes.Config.ConexaoMasterTable, comando, True)
            'Derruba alguma conexão que esteja com o banco original em uso
            If tbl.Rows.Count > 0 Then
                ' Each KILL is sent through executeQuery on lcConexao.
                For Each r As DataRow In tbl.Rows
                    Dim spid As String = r("spid").ToString
                    executeQuery("KILL " & spid)
                Next
            End If

            ' The lookup uses master..sysdatabases, so it works from the configured database's
            ' connection.
            comando = " SELECT name, filename FROM master..sysdatabases WHERE name = 'MISTERCHEFNET ORIGINAL'"
            tbl = ComCls.GetDataTable(ClassesMisterChefNet.Configuracoes.Config.ConexaoDadosLocal, comando, True)
            ' The detach runs only if the database is still listed.
            If tbl.Rows.Count > 0 Then
                'Já existe o banco original
                executeQuery("sp_detach_db 'MISTERCHEFNET ORIGINAL'")
            End If
        Catch ex As Exception
            ComCls.cErro.GravaLogErro(ex, Nothing, "", True)
        End Try

    End Sub

    ''' <summary>
    ''' Replaces the files in the Original folder with those in Original2 when an Original2 data
    ''' file exists, then deletes the Original2 copies. Main calls this only for versions below 140,
    ''' before the old script runs.
    ''' </summary>
    Private Sub CopiaBaseOriginal()
        Try
            ' With no data file in Original2, nothing happens.
            If File.Exists("C:\ms\MisterChefNet\Dados\Original2\MISTERCHEFNET.MDF") Then
                If File.Exists("C:\ms\MisterChefNet\Dados\Original\MISTERCHEFNET.MDF") Then
                    ' The original database is detached first, since the server holds its file
                    ' open and the delete would fail.
                    desanexarBancoOriginal()
                    File.Delete("C:\ms\MisterChefNet\Dados\Original\MISTERCHEFNET.MDF")
                End If
                If File.Exists("C:\ms\MisterChefNet\Dados\Original\MISTERCHEFNET_log.LDF") Then
                    File.Delete("C:\ms\MisterChefNet\Dados\Original\MISTERCHEFNET_log.LDF")
                End If

                ' The copies are made after the old files are deleted, because File.Copy without
                ' overwrite fails on an existing target.
                File.Copy("C:\ms\MisterChefNet\Dados\Original2\MISTERCHEFNET.MDF", "C:\ms\MisterChefNet\Dados\Original\MISTERCHEFNET.MDF")
                File.Copy("C:\ms\MisterChefNet\Dados\Original2\MISTERCHEFNET_log.LDF", "C:\ms\MisterChefNet\Dados\Original\MISTERCHEFNET_log.LDF")

                ' The staging copies are deleted only after both copies succeed, so a failed copy
                ' leaves them in place for the next run.
                File.Delete("C:\ms\MisterChefNet\Dados\Original2\MISTERCHEFNET_log.LDF")
                File.Delete("C:\ms\MisterChefNet\Dados\Original2\MISTERCHEFNET.MDF")
            End If
        Catch ex As Exception
            ComCls.cErro.GravaLogErro(ex, Nothing, "", True)
        End Try
    End Sub

    ''' <summary>
    ''' Looks for repeated key values in the three tables that SetPrimaryKeys will key, grouping by
    ''' the same columns as the future primary keys. blnEncontrouErro is only ever OR-ed, so it ends
    ''' True if any table has repeats. The function returns True when all three queries ran, and
    ''' each table's repeats are appended to the report file.
    ''' </summary>
    Public Function ProblemaPK(ByRef blnEncontrouErro As Boolean) As Boolean
        Try
            Dim _DataSet As DataSet
            Dim strTabela, strCampoCodigo, strCampoDescricao, strSelect, strGroupBy, strHaving As String

            ' Lojas is grouped by its single key column, Código Loja.
            strTabela = "[Lojas]"
            strSelect = "[Código Loja] as Codigo, COUNT(*) as Contador"
            strCampoCodigo = "[Código Loja]"
            strCampoDescricao = "[Nome Loja]"
            strGroupBy = "[Código Loja]"
            strHaving = "COUNT(*) > 1"

            _DataSet = SelecionaItens(strTabela, strCampoCodigo, strCampoDescricao, strSelect, strGroupBy, strHaving)
            ' A query failure in SelecionaItens yields an empty DataSet, and then Tables(0) raises
            ' an error, which the Catch turns into a False return.
            blnEncontrouErro = blnEncontrouErro Or _DataSet.Tables(0).Rows.Count > 0
            GravaLogPK(strTabela, _DataSet)

            ' Estoque is grouped by product and store, the same pair as PK_Estoque.
            strTabela = "[Estoque]"
            strSelect = "[Código Produto] as Codigo, Loja, COUNT(*) as Contador"
            strCampoCodigo = "[Código Produto]"
            strCampoDescricao = "[Nome Produto]"
            strGroupBy = "[Código Produto], Loja"
            strHaving = "COUNT(*) > 1"

            _DataSet = SelecionaItens(strTabela, strCampoCodigo, strCampoDescricao, strSelect, strGroupBy, strHaving)
            blnEncontrouErro = blnEncontrouErro Or _DataSet.Tables(0).Rows.Count > 0
            GravaLogPK(strTabela, _DataSet)

            ' Grupo Subgrupo is grouped by Código and Loja, the same pair as its primary key.
            strTabela = "[Grupo Subgrupo]"
            strSelect = "Código as Codigo, Loja, COUNT(*) as Contador"
            strCampoCodigo = "Código"
            strCampoDescricao = "Descrição"
            strGroupBy = "Código, Loja"
            strHaving = "COUNT(*) > 1"

            _DataSet = SelecionaItens(strTabela, strCampoCodigo, strCampoDescricao, strSelect, strGroupBy, strHaving)
            blnEncontrouErro = blnEncontrouErro Or _DataSet.Tables(0).Rows.Count > 0
            GravaLogPK(strTabela, _DataSet)

            ' True means only that every check ran, whether or not repeats were found.
            Return True
        Catch ex As Exception
            ComCls.cErro.GravaLogErro(ex, Nothing, "", False)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Builds a GROUP BY ... HAVING query with a correlated subquery for a display name and runs it
    ''' on lcConexao. It returns an empty DataSet when the query fails.
    ''' </summary>
    Private Function SelecionaItens(ByVal lTable As String, lCodigo As String, lNome As String, lSelect As String, lGroup As String, lHaving As String) As DataSet
        Dim Ret As New DataSet
        Try
            Dim lCom As String

            ' For Lojas this yields "Select [Código Loja] as Codigo, COUNT(*) as Contador, (SELECT
            ' TOP 1 [Nome Loja] FROM [Lojas] B WHERE A.[Código Loja] = B.[Código Loja]) as Nome
            ' from [Lojas] A  Group By [Código Loja] Having COUNT(*) > 1". The subquery matches on
            ' the code alone, so the name may come from any store's row.
            lSelect = "Select " & lSelect & ", (SELECT TOP 1 " & lNome & " FROM " & lTable & " B WHERE A." & lCodigo & " = B." & lCodigo & ") as Nome from " & lTable & " A "
            lGroup = " Group By " & lGroup
            lHaving = " Having " & lHaving

            lCom = lSelect & lGroup & lHaving

            ' A failed query returns a new DataSet with no tables.
            If Not ComCls.RetornaConsulta(Ret, lcConexao, lCom, False, True) Then Return New DataSet

            Return Ret

        Catch ex As Exception
            ComCls.cErro.GravaLogErro(ex, Nothing, "", False)
        End Try

    End Function

    ''' <summary>
    ''' Appends one fixed-width report block per table that has repeated keys. Empty results write
    ''' nothing. The layout is chosen by the exact bracketed table name, and the Loja column appears
    ''' only for Estoque and Grupo Subgrupo.
    ''' </summary>
    Private Sub GravaLogPK(ByVal lTable As String, ByVal dsC As DataSet)

        Dim CaminhoLog As String = "c:\ms\misterchefnet\ProblemaPK.log"
        Dim strLog As String
        ' Separator line of 85 dashes, matching the width of the header rows.
        Dim strTraco As String = New String("-", 85) & vbCrLf

        Dim sw As StreamWriter = Nothing
        Dim x As Integer

        Try
            ' Exits before the file is opened, so tables without repeats add nothing to the
            ' report.
            If dsC.Tables(0).Rows.Count = 0 Then Exit Sub

            strLog = "Tabela: " & lTable & " - Data/Hora: " & Now & vbCrLf
            strLog &= strTraco
            sw = New StreamWriter(CaminhoLog, True)

            ' A name other than these three writes nothing, although the file is still opened and
            ' closed.
            Select Case lTable
                Case "[Lojas]"
                    strLog &= "Codigo      Nome Lojas                                          Repeticao" & vbCrLf
                    strLog &= strTraco
                    ' Fixed widths of 10, 50, 10 and 5 characters, separated by two spaces, line
                    ' the rows up under the headers.
                    For x = 0 To dsC.Tables(0).Rows.Count - 1
                        strLog &= Util.Conversoes.Converters.C_fixoCampo(dsC.Tables(0).Rows(x)("Codigo"), 10, 3) & "  "
                        strLog &= Util.Conversoes.Converters.C_fixoCampo(dsC.Tables(0).Rows(x)("Nome"), 50, 1) & "  "
                        strLog &= Util.Conversoes.Converters.C_fixoCampo(dsC.Tables(0).Rows(x)("Contador"), 5, 1) & vbCrLf
                    Next
                    strLog &= strTraco & vbCrLf
                    sw.Write(strLog)

                Case "[Estoque]"
                    strLog &= "Codigo      Nome Produto                                        Loja        Repeticao" & vbCrLf
                    strLog &= strTraco
                    For x = 0 To dsC.Tables(0).Rows.Count - 1
                        strLog &= Util.Conversoes.Converters.C_fixoCampo(dsC.Tables(0).Rows(x)("Codigo"), 10, 3) & "  "
                        strLog &= Util.Conversoes.Converters.C_fixoCampo(dsC.Tables(0).Rows(x)("Nome"), 50, 1) & "  "
                        strLog &= Util.Conversoes.Converters.C_fixoCampo(dsC.Tables(0).Rows(x)("Loja"), 10, 1) & "  "
                        strLog &= Util.Conversoes.Converters.C_fixoCampo(dsC.Tables(0).Rows(x)("Contador"), 5, 1) & vbCrLf
                    Next
                    strLog &= strTraco & vbCrLf
                    sw.Write(strLog)

                Case "[Grupo Subgrupo]"
                    strLog &= "Codigo      Nome Grupo Subgrupo                                 Loja        Repeticao" & vbCrLf
                    strLog &= strTraco
                    For x = 0 To dsC.Tables(0).Rows.Count - 1
                        strLog &= Util.Conversoes.Converters.C_fixoCampo(dsC.Tables(0).Rows(x)("Codigo"), 10, 3) & "  "
                        strLog &= Util.Conversoes.Converters.C_fixoCampo(dsC.Tables(0).Rows(x)("Nome"), 50, 1) & "  "
                        strLog &= Util.Conversoes.Converters.C_fixoCampo(dsC.Tables(0).Rows(x)("Loja"), 10, 1) & "  "
                        strLog &= Util.Conversoes.Converters.C_fixoCampo(dsC.Tables(0).Rows(x)("Contador"), 5, 1) & vbCrLf
                    Next
                    strLog &= strTraco & vbCrLf
                    sw.Write(strLog)
            End Select

            ' The whole block is written with one Write, then the file is closed.
            sw.Close()

        Catch ex As Exception
            ComCls.cErro.GravaLogErro(ex, Nothing, "", False)
        End Try
    End Sub


End Module
