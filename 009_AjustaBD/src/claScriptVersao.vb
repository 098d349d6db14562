' Upgrades the local database schema and data to the program's current version from SQL scripts
' embedded as assembly resources, reporting each step to a progress form and timing steps into a
' Performance.csv log. ExecutaScript drives the whole run: it switches the database to SIMPLE
' recovery, shares folders, drops old constraints, runs each version's DDL then DML script from
' the stored version up to the current one, then the Function, Triggers and Procedures scripts, an
' optional tax table, seed and cleanup procedures, and finally records the new version. One
' connection opened in the constructor is shared by the plain commands and by the SMO Server used
' for multi-batch scripts and backups. FormProgresso must be assigned before ExecutaScript or
' CriarBackupBancoDeDados is called, because both dereference it.
Imports ClassesMisterChefNet.Configuracoes
Imports System.Text
Imports Microsoft.SqlServer.Management.Smo
Imports Microsoft.SqlServer.Management.Common
Imports System.Security.AccessControl
Imports System.Security.Principal
Imports Util
Imports System.IO
Imports ClassesMisterChefNet

''' <summary>
''' Holds one open connection for the whole upgrade; after ExecutaScript finishes, m_cConexao is
''' replaced and then set to Nothing, so an instance serves a single run.
''' </summary>
Public Class claScriptVersao
    Private m_ComCLS As ClasseFuncoesGerais
    Private m_cConexao As claConnection
    ''' <summary>
    ''' Index passed to the progress form before it is advanced, so the first message is shown at
    ''' position 0.
    ''' </summary>
    Private m_contadorProgresso As Integer = 0
    ''' <summary>
    ''' Base count of fixed progress steps: two in ExecutaScript, one each for the Function,
    ''' Triggers and Procedures scripts, and one for the tax archive; the per-version steps are
    ''' added in ZeraProgresso.
    ''' </summary>
    Private m_quantidadeScripts As Integer = 6
    ''' <summary>
    ''' Backup folder used when the database's data file location cannot be read.
    ''' </summary>
    Private Const DIRETORIO_BACKUP_PADRAO As String = "C:"
    ''' <summary>
    ''' Wraps the same SqlConnection as m_cConexao, so SMO batches and plain commands run on one
    ''' session.
    ''' </summary>
    Private m_svrConnection As Microsoft.SqlServer.Management.Common.ServerConnection
    Private m_server As Microsoft.SqlServer.Management.Smo.Server
    ''' <summary>
    ''' Sizes the progress bar from the number of versions still to apply and resets the counter.
    ''' </summary>
    Private Sub ZeraProgresso(intVersaoBD As Integer)
        ' The & joins the two numbers as text before the result is converted to Integer, so a
        ' version of 1 and a release of 70 give "170", i.e. 170.
        Dim versaoAtual As Integer = Val(Config.ConfigVersao) & Val(Config.ConfigRelease)
        ' Adds two steps (DDL and DML) for every version from the stored one to the current one
        ' inclusive; stored 166 and current 170 give (170 - 166 + 1) * 2 = 10, for a total of 16
        ' with the base 6.
        m_quantidadeScripts += ((versaoAtual - intVersaoBD) + 1) * 2
        FormProgresso.DefineProgressoMaximo(m_quantidadeScripts)
        m_contadorProgresso = 0
    End Sub
    ''' <summary>
    ''' Shows the message at the current position and then moves forward, so each call takes one
    ''' slot of the maximum set in ZeraProgresso.
    ''' </summary>
    Private Sub AvancaProgresso(mensagem As String)
        FormProgresso.AtualizaProgresso(mensagem, m_contadorProgresso)
        m_contadorProgresso += 1
    End Sub
    Public Property FormProgresso As frmProgressoAjustaBD
    ''' <summary>
    ''' Empties the [Controle Acesso] table; returns True only when the delete reports success, and
    ''' logs any exception, in which case False is returned.
    ''' </summary>
    Private Function limpaRegistroControleAcesso() As Boolean
        Dim retorno As Boolean = False

        Try

            If (Not executeQuery("DELETE FROM [Controle Acesso]", False)) Then
                retorno = False
                Exit Function
            End If

            retorno = True
        Catch ex As Exception
            m_ComCLS.cErro.GravaLogErro(ex, Me, "", True)
        End Try

        Return retorno
    End Function
    ''' <summary>
    ''' Installs the AlterarRecovery procedure, which saves the database's current recovery model
    ''' into the TempInfo table and then switches it to SIMPLE, so the upgrade's large scripts are
    ''' not fully logged.
    ''' </summary>
    Private Sub CriarProcRecovery()
        Dim strSQL As New StringBuilder

        strSQL.AppendLine(" ")
        ' Dropped first and sent as its own command because CREATE PROCEDURE must be the first
        ' statement of its batch.
        strSQL.AppendLine(" IF EXISTS (SELECT *	FROM sysobjects	WHERE ID = object_id(N'[AlterarRecovery]') AND OBJECTPROPERTY(id, N'IsProcedure') = 1) ")
        strSQL.AppendLine(" BEGIN ")
        strSQL.AppendLine("     DROP PROCEDURE [AlterarRecovery] ")
        strSQL.AppendLine(" END ")

        m_cConexao.ExecutaComando(strSQL.ToString)

        strSQL.Clear()

        strSQL.AppendLine(" CREATE PROCEDURE [AlterarRecovery] (@BANCO VARCHAR(500)) ")
        strSQL.AppendLine(" AS ")
        strSQL.AppendLine(" BEGIN ")
        ' A leftover TempInfo from an earlier run is removed so only the model read now is kept.
        strSQL.AppendLine("     IF OBJECT_ID('TempInfo') IS NOT NULL ")
        strSQL.AppendLine("         DROP TABLE TempInfo ")
        strSQL.AppendLine("  ")
        strSQL.AppendLine("     CREATE TABLE TEMPInfo (RecoveryModel VARCHAR(50)) ")
        strSQL.AppendLine("  ")
        strSQL.AppendLine("     INSERT INTO TEMPInfo ")
        ' DATABASEPROPERTYEX returns the model as text such as 'FULL' or 'SIMPLE'; a database name
        ' that doesn't match leaves TempInfo empty and @RecoveryModel NULL, so the IF below is not
        ' taken.
        strSQL.AppendLine("     SELECT CONVERT(VARCHAR(25), DATABASEPROPERTYEX(NAME, 'Recovery')) ")
        strSQL.AppendLine("     FROM master.dbo.sysdatabases ")
        strSQL.AppendLine("     WHERE NAME = @BANCO ")
        strSQL.AppendLine("  ")
        strSQL.AppendLine("     DECLARE @RecoveryModel VARCHAR(100) ")
        strSQL.AppendLine("  ")
        strSQL.AppendLine("     SELECT @RecoveryModel = RecoveryModel ")
        strSQL.AppendLine("     FROM TempInfo ")
        strSQL.AppendLine("  ")
        strSQL.AppendLine("     IF (@RecoveryModel <> 'SIMPLE') ")
        strSQL.AppendLine("     BEGIN ")
        ' The ALTER DATABASE statement names its database directly, while the model is read for
        ' the @BANCO argument.
        strSQL.AppendLine("         ALTER DATABASE MisterChefNet ")
        strSQL.AppendLine("  ")
        strSQL.AppendLine("         SET RECOVERY SIMPLE ")
        strSQL.AppendLine("         WITH ")
        strSQL.AppendLine("  ")
        strSQL.AppendLine("         ROLLBACK IMMEDIATE ")
        strSQL.AppendLine("     END ")
        strSQL.AppendLine(" END ")

        m_cConexao.ExecutaComando(strSQL.ToString)
    End Sub
    ''' <summary>
    ''' Installs DesfazAlterarRecovery, which restores the model saved in TempInfo and drops that
    ''' table; it depends on AlterarRecovery having run first in the same database.
    ''' </summary>
    Private Sub CriarProcVoltaRecovery()
        Dim strSQL As New StringBuilder

        strSQL.AppendLine(" ")
        strSQL.AppendLine(" IF EXISTS (SELECT *	FROM sysobjects	WHERE ID = object_id(N'[DesfazAlterarRecovery]') AND OBJECTPROPERTY(id, N'IsProcedure') = 1) ")
        strSQL.AppendLine(" BEGIN ")
        strSQL.AppendLine("     DROP PROCEDURE [DesfazAlterarRecovery] ")
        strSQL.AppendLine(" END ")

        m_cConexao.ExecutaComando(strSQL.ToString)

        strSQL.Clear()

        strSQL.AppendLine(" CREATE PROCEDURE [DesfazAlterarRecovery] (@BANCO VARCHAR(500)) ")
        strSQL.AppendLine(" AS ")
        strSQL.AppendLine(" BEGIN ")
        strSQL.AppendLine("     DECLARE @Comando VARCHAR(1000) ")
        ' Builds dynamic SQL because ALTER DATABASE cannot take the database name or model from
        ' variables; with @BANCO 'Loja' and a saved 'FULL' the command is ALTER DATABASE Loja SET
        ' RECOVERY FULL.
        strSQL.AppendLine("     SELECT @COMANDO = 'ALTER DATABASE ' + @BANCO + ' SET RECOVERY ' + RecoveryModel FROM TempInfo ")
        strSQL.AppendLine("     EXEC(@Comando) ")
        strSQL.AppendLine("     DROP TABLE TempInfo ")
        strSQL.AppendLine(" END ")

        m_cConexao.ExecutaComando(strSQL.ToString)
    End Sub
    ''' <summary>
    ''' Runs the complete upgrade from intVersaoBD, the version stored in the database, to the
    ''' program's version; returns True only after everything has run and been committed, and False
    ''' when a step reports failure or throws.
    ''' </summary>
    Public Function ExecutaScript(intVersaoBD As Integer) As Boolean
        CriarProcRecovery()
        CriarProcVoltaRecovery()
        ' The recovery model is switched before anything else so every later script runs under
        ' SIMPLE; the Finally block puts it back whatever the outcome.
        m_cConexao.ExecutaComando(String.Format("AlterarRecovery {0}", Config.BancoDadosLocal))

        Dim intVerMrChef As Integer = Val(Config.ConfigVersao) & Val(Config.ConfigRelease)
        Dim strScript As String
        Dim arrVersoes() As String = Nothing
        Dim strTextoVersao As String = ""
        Dim dDataInicio As Date
        Dim dDataFim As Date
        Dim strArquivoLog As String
        Dim arqStream As StreamWriter
        strArquivoLog = System.IO.Directory.GetCurrentDirectory() & "\Logs\Performance.csv"
        ' Opened in append mode so each run adds rows to the same CSV rather than overwriting it.
        arqStream = New IO.StreamWriter(strArquivoLog, True, System.Text.Encoding.Default)
        Try
            m_cConexao.OpenTransection = False

            dDataInicio = DateTime.Now
            ' A database at 168 is treated as 166, so versions 166 and 167 are applied again as
            ' well.
            If intVersaoBD = 168 Then
                intVersaoBD = 166
            End If
            ZeraProgresso(intVersaoBD)
            AvancaProgresso("Compartilhando diretórios")
            ' Shares the program folders under the given share names before any script runs.
            m_ComCLS.CompartilhaPath("c:\Ms", "Ms")
            m_ComCLS.CompartilhaPath("c:\Ms\Spool", "Spool")
            m_ComCLS.CompartilhaPath("c:\Ms\MisterChefNet\Dados\Clientes", "Clientes")
            m_ComCLS.CompartilhaPath("c:\Ms\MisterChefNet\Retaguarda\Dados\Cadastros", "Cadastros")
            m_ComCLS.CompartilhaPath("C:\Ms\Misterchefnet\Dados\Cadastros", "CadastrosMs")
            ' Grants the built-in Network identity full control on the Cadastros folder; the
            ' ContainerInherit and ObjectInherit flags make subfolders and files created there
            ' inherit the rule.
            Dim sid As New SecurityIdentifier(WellKnownSidType.NetworkSid, Nothing)
            Dim di As New IO.DirectoryInfo("C:\Ms\Misterchefnet\Dados\Cadastros")
            Dim acl As DirectorySecurity = di.GetAccessControl()
            acl.AddAccessRule(New FileSystemAccessRule(sid, FileSystemRights.FullControl, InheritanceFlags.ContainerInherit Or InheritanceFlags.ObjectInherit, PropagationFlags.None, AccessControlType.Allow))
            di.SetAccessControl(acl)
            dDataFim = DateTime.Now
            ' Each CSV row is label;elapsed;start;end, separated by semicolons.
            arqStream.WriteLine("{0};{1};{2};{3}", "Compartilhamento de Pastas. 3 pastas(Ms, Spool, Clientes)", dDataFim.Subtract(dDataInicio).ToString(), dDataInicio.ToString(), dDataFim.ToString())
            dDataInicio = DateTime.Now

            AvancaProgresso("Preparando scripts")

            ' These drops run before the versioned scripts so the DDL can recreate the constraints
            ' and columns in their new form; each one logs its own errors without stopping the
            ' run.
            DeletaPK_DAVEmitidos()
            DeletaPK_RecebimentoComandaTef()
            DropaColuna()
            LimpaRegistroControleAcesso()
            dDataFim = DateTime.Now
            arqStream.WriteLine("{0};{1};{2};{3}", "Instancia da claConection, DeletaPK_DAVEmitidos, LimpaRegistroControleAcesso", dDataFim.Subtract(dDataInicio).ToString(), dDataInicio.ToString(), dDataFim.ToString())
            ' Closed here and reopened for each later timing row, so rows are flushed while the
            ' long version loop runs.
            arqStream.Close()

            'Efetua os scripts incluido na versao
            For i As Integer = intVersaoBD To intVerMrChef
                ' Versions are applied in ascending order, each DDL before its DML; the first
                ' version that fails throws, so the catch block logs it and no later version is
                ' attempted.
                If Not AtualizarVersoes(arrVersoes, strTextoVersao, i) Then
                    Throw New Exception("Não foi possível completar a atualização do banco de dados, por favor entre em contato com o administrador do sistema.")
                End If
            Next

            'Função
            dDataInicio = DateTime.Now
            ' The Function, Triggers and Procedures scripts are reapplied on every run after all
            ' versions, so they always match the current schema.
            strScript = LeArquivoSqlRetornaString("Function")
            ' A failed script returns False straight away; the Finally block still restores the
            ' recovery model.
            If Not AplicarScript(strScript, intVerMrChef.ToString) Then
                Return False
            End If
            dDataFim = DateTime.Now
            arqStream = New IO.StreamWriter(strArquivoLog, True, System.Text.Encoding.Default)
            arqStream.WriteLine("{0};{1};{2};{3}", "Function.sql", dDataFim.Subtract(dDataInicio).ToString(), dDataInicio.ToString(), dDataFim.ToString())
            arqStream.Close()
            'Trigger
            dDataInicio = DateTime.Now
            strScript = LeArquivoSqlRetornaString("Triggers")
            If Not AplicarScript(strScript, intVerMrChef.ToString) Then
                Return False
            End If
            dDataFim = DateTime.Now
            arqStream = New IO.StreamWriter(strArquivoLog, True, System.Text.Encoding.Default)
            arqStream.WriteLine("{0};{1};{2};{3}", "Triggers.sql", dDataFim.Subtract(dDataInicio).ToString(), dDataInicio.ToString(), dDataFim.ToString())
            arqStream.Close()
            'Procedures
            dDataInicio = DateTime.Now
            strScript = LeArquivoSqlRetornaString("Procedures")
            If Not AplicarScript(strScript, intVerMrChef.ToString) Then
                Return False
            End If
            dDataFim = DateTime.Now
            arqStream = New IO.StreamWriter(strArquivoLog, True, System.Text.Encoding.Default)
            arqStream.WriteLine("{0};{1};{2};{3}", "Procedures.sql", dDataFim.Subtract(dDataInicio).ToString(), dDataInicio.ToString(), dDataFim.ToString())

            ' Reads the tax table version currently loaded in the local database, using '1.1.A'
            ' when the column is NULL.
            Dim dtOlhoNoImposto As DataTable = ComCls.GetDataTable(Config.ConexaoDadosLocal, "SELECT TOP 1 ISNULL([Versao], '1.1.A') AS Versao, CONVERT(VARCHAR, [VigenciaFim], 103) AS DataFim FROM [OlhoNoImpostoNova]", True)

            Dim strArquivoOlhoNoImpostoNova As String
            Dim strPath As String
            Dim strVersaoOlhoNoImpostoAntes As String

            ' Same default when the query returns no table or no rows, so an empty database is
            ' always treated as holding the oldest version.
            strVersaoOlhoNoImpostoAntes = "1.1.A"

            If dtOlhoNoImposto IsNot Nothing AndAlso dtOlhoNoImposto.Rows.Count > 0 Then
                strVersaoOlhoNoImpostoAntes = dtOlhoNoImposto.Rows(0)("Versao").ToString
            End If

            Dim strVersaoOlhoNoImpostoScript As String 'Sempre pegará o que está no recurso
            ' The version shipped with the program comes from an embedded text resource; on
            ' failure it is an empty string.
            strVersaoOlhoNoImpostoScript = LeVersaoOlhoNoImposto()

            ' The two versions are compared as strings, character by character, so "1.2.A" is
            ' greater than "1.1.A" because '2' sorts after '1'; only a newer shipped version
            ' triggers the reload.
            If strVersaoOlhoNoImpostoScript > strVersaoOlhoNoImpostoAntes Then

                ' This call also advances the progress bar, which is why the base step count
                ' includes one slot for it.
                Dim dadosOolhoNaNota As Byte() = LeArquivoSqlRetornaByteArray("OlhoNoImpostoNova.zip")
                strPath = "c:\ms\misterchefnet\OlhoNoImposto\"
                strArquivoOlhoNoImpostoNova = "OlhoNoImpostoNova.zip"

                ' criação do arquivo Olho no Imposto 
                If System.IO.Directory.Exists(strPath) Then
                    ' The whole folder is removed with its contents first, so files from an older
                    ' tax table never remain beside the new ones.
                    System.IO.Directory.Delete(strPath, True)
                End If

                System.IO.Directory.CreateDirectory(strPath)

                Using bw As New System.IO.BinaryWriter(System.IO.File.OpenWrite(strPath & strArquivoOlhoNoImpostoNova))
                    bw.Write(dadosOolhoNaNota)
                    bw.Flush()
                    bw.Close()
                End Using

                Dim strArquivoOlhoNoImpostoZip As String

                ' The extraction is called with the zip's folder and name and a target name made
                ' by replacing .zip with .sql, all within the same folder.
                ZipHelper.ZipExtrairArquivo(strPath, strArquivoOlhoNoImpostoNova, strPath, strArquivoOlhoNoImpostoNova.Replace(".zip", ".sql"))

                ' The shipped version is written next to the extracted files so later runs can
                ' tell which table they came from.
                System.IO.File.WriteAllText(strPath + "VersaoOlhoNoImposto.txt", strVersaoOlhoNoImpostoScript)

                ComCls.ConfiguracaoMrCHEF(Config.TemWEB, False)

                If Config.ConfigEstado IsNot Nothing AndAlso Config.ConfigEstado.Trim.Length > 0 Then
                    ' Only the table for the configured state is loaded; state "SP" and version
                    ' "1.2.A" give TabelaIBPTaxSP1.2.A.sql, and when no such file exists the load
                    ' is skipped without an error.
                    strArquivoOlhoNoImpostoZip = strPath & "TabelaIBPTax" & Config.ConfigEstado & strVersaoOlhoNoImpostoScript & ".sql"
                    If IO.File.Exists(strArquivoOlhoNoImpostoZip) Then

                        ' The file is read as ISO-8859-1 so accented characters in product
                        ' descriptions are decoded as single-byte text.
                        strScript = System.IO.File.ReadAllText(strArquivoOlhoNoImpostoZip, System.Text.Encoding.GetEncoding("ISO-8859-1"))
                        If Not AplicarScript(strScript, intVerMrChef.ToString) Then
                            Return False
                        End If

                    End If
                End If

            End If

            ' Runs the seed procedure once for each store listed in [Lojas]; the first failure
            ' ends the function with False, before the version is recorded and before the commit.
            Dim dt As DataTable = ComCls.GetDataTable(Config.ConexaoDados, "SELECT [Código Loja] FROM [Lojas]", True)
            If (dt IsNot Nothing AndAlso dt.Rows.Count > 0) Then
                Dim texto As String = ""
                For j As Integer = 0 To dt.Rows.Count - 1
                    ' The store code is passed through Numero.banco so it goes into the command
                    ' text in the form the database expects for a number.
                    texto = String.Format("EXECUTE TimesFutebol_InsertInicial {0}", Numero.banco(dt.Rows(j).Item("Código Loja").ToString, False))
                    If Not m_cConexao.ExecutaComando(texto) Then
                        Exit Function
                    End If
                Next
            End If

            'deleta mapa resumos duplicado
            dDataInicio = DateTime.Now
            ' Exit Function here returns the default False, so a failed cleanup leaves the stored
            ' version unchanged.
            If Not m_cConexao.ExecutaComando("EXEC MapaResumo_DeletarDuplicados ") Then Exit Function
            dDataFim = DateTime.Now
            arqStream.WriteLine("{0};{1};{2};{3}", "EXEC MapaResumo_DeletarDuplicados", dDataFim.Subtract(dDataInicio).ToString(), dDataInicio.ToString(), dDataFim.ToString())

            'Atualiza versão do banco
            dDataInicio = DateTime.Now
            ' The new version is recorded only after every script has succeeded, so an interrupted
            ' run is retried from the same starting version next time.
            If Not AtualizaVersaoBD(intVerMrChef) Then Exit Function
            dDataFim = DateTime.Now
            arqStream.WriteLine("{0};{1};{2};{3}", "AtualizaVersaoBD", dDataFim.Subtract(dDataInicio).ToString(), dDataInicio.ToString(), dDataFim.ToString())

            DesabilitarImportacaoMDB()

            ' Transaction handling was switched off at the start of the run, yet the commit is
            ' still requested on the shared connection at the end.
            m_cConexao.CommitTransection()
            arqStream.Close()
            Return True
        Catch ex As Exception
            m_ComCLS.cErro.GravaLogErro(ex, Me, "", True)
        Finally
            ' a step that failed leaves the log open, and Main writes its last line to the same file
            arqStream.Close()
            'Reseta a recovery do banco de dados
            m_cConexao = New claConnection(Config.ConexaoDadosLocal)
            ' A fresh connection is used because the shared one may be unusable after a failure;
            ' this restore runs on success and on failure alike.
            m_cConexao.ExecutaComando(String.Format("DesfazAlterarRecovery {0}", Config.BancoDadosLocal))
            m_cConexao = Nothing
        End Try
    End Function

    ''' <summary>
    ''' Drops the primary key of DAV_EMITIDOS only when an index with that name exists, so running
    ''' it again on an upgraded database does nothing; errors are logged and the run continues.
    ''' </summary>
    Public Sub DeletaPK_DAVEmitidos()
        Dim strCmd As String
        Try
            strCmd = " IF EXISTS (SELECT NAME FROM SYSINDEXES WHERE ID = (SELECT OBJECT_ID('DAV_EMITIDOS')) AND NAME = 'PK_DAV_EMITIDOS') "
            strCmd &= " ALTER TABLE DAV_EMITIDOS DROP CONSTRAINT PK_DAV_EMITIDOS "

            m_cConexao.ExecutaComando(strCmd)
        Catch ex As Exception
            m_ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub
    Public Sub DeletaPK_RecebimentoComandaTef()
        Dim strSQL As String
        Try
            ' deleta index o que estava bugado 
            strSQL = " IF EXISTS (SELECT name FROM sysobjects WHERE id = OBJECT_ID(N'[PK_RecebimentoComandaTef]') AND type = 'K')"
            strSQL &= " BEGIN"
            strSQL &= " ALTER TABLE [RecebimentoComandaTef] DROP CONSTRAINT PK_RecebimentoComandaTef "
            strSQL &= " END"

            m_cConexao.ExecutaComando(strSQL)
        Catch ex As Exception
            m_ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub
    Public Sub DropaColuna()
        Dim strSql As String
        Try

            ' The drop of [Gravar em Moviment] is guarded by two catalog queries on the same table
            ' and column: one that the column exists and one on the column's default through
            ' syscomments; errors are logged and the run continues.
            strSql = " IF EXISTS (SELECT so.name FROM sysobjects AS so INNER JOIN syscolumns AS sc on (so.id = sc.id) "
            strSql &= " WHERE so.id = OBJECT_ID(N'[Totalizador Local]') AND so.type in (N'U') and sc.name = 'Gravar em Moviment') AND NOT EXISTS ( SELECT sm.TEXT AS default_value "
            strSql &= " FROM sysobjects so JOIN syscolumns sc ON sc.id = so.id LEFT JOIN syscomments SM ON sm.id = sc.cdefault WHERE so.xtype = 'U' "
            strSql &= " AND SO.NAME = 'Totalizador Local' AND sc.NAME = 'Gravar em Moviment') "
            strSql &= "    ALTER TABLE [Totalizador Local] DROP COLUMN [Gravar em Moviment] "

            m_cConexao.ExecutaComando(strSql)
        Catch ex As Exception
            ComCls.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub
    ''' <summary>
    ''' Clears comment and blank lines from the array and joins the lines that remain into strScript
    ''' with no separator between them; the array passed in is replaced by the filtered one.
    ''' </summary>
    Public Sub GerarLinhas(ByRef arStrScript() As String, ByRef strScript As String)
        strScript = ""
        LimpaScript(arStrScript)

        For Each strTexto As String In arStrScript
            strScript &= strTexto
        Next
    End Sub

    ''' <summary>
    ''' Applies one version: it first drops the indexes and the foreign key that the scripts
    ''' recreate, installs the TemValorDefault helper for the scripts to use, runs the DDL script
    ''' then the DML script, recreates indexes, and removes the helper again.
    ''' </summary>
    Private Function AtualizarVersoes(ByRef arStrScript() As String, ByRef strTextoVersao As String, intVersao As Integer) As Boolean
        Try
            ' Turns the version number into a dotted label: 166 / 100 formatted as "00.00" gives
            ' "01.66", and under a culture with a decimal comma "01,66" becomes "01.66" through
            ' the Replace.
            strTextoVersao = String.Format("{0:00.00}", intVersao / 100).Replace(",", ".")
            Dim strArquivoLog As String = System.IO.Directory.GetCurrentDirectory() & "\Logs\Performance.csv"
            Dim dDataInicio As Date = DateTime.Now
            AvancaProgresso("Aplicando Script DDL da versão " & strTextoVersao)

            Dim strArquivoScriptDDL As String
            Dim strArquivoScriptDML As String
            ' IX_Produto_04 is dropped before the scripts for version 159 and rebuilt by
            ' CriaIndexes after its DML, so the DDL can change the columns it covers.
            If intVersao = 159 Then
                Dim strStatment2 As String = " IF EXISTS (SELECT 'X' FROM sysindexes WHERE id = (SELECT OBJECT_ID('Produto')) AND name = 'IX_Produto_04') "
                strStatment2 += " DROP INDEX Produto.IX_Produto_04 "
                ' These drops are best effort: an error is ignored because the scripts that follow
                ' do not depend on the object having existed.
                Try
                    m_cConexao.ExecutaComando(strStatment2)
                Catch ex As Exception

                End Try

            End If
            Dim strStatment As String = " IF EXISTS (SELECT 'X' FROM sysindexes WHERE id = (SELECT OBJECT_ID('EstoqueFornecedores')) AND name = 'IX_EstoqueFornecedores') "
            strStatment += "DROP INDEX [EstoqueFornecedores].[IX_EstoqueFornecedores] "

            Try
                m_cConexao.ExecutaComando(strStatment)
            Catch ex As Exception

            End Try


            Dim strStatment1 As String = " IF EXISTS(SELECT * FROM INFORMATION_SCHEMA.REFERENTIAL_CONSTRAINTS WHERE CONSTRAINT_NAME ='FK_EstoqueFornecedores_Estoque') "
            strStatment1 &= " ALTER TABLE [EstoqueFornecedores] DROP CONSTRAINT [FK_EstoqueFornecedores_Estoque] "
            Try
                m_cConexao.ExecutaComando(strStatment1)
            Catch ex As Exception

            End Try

            Dim strFunction As New StringBuilder
            Try
                ' The helper is dropped before it is created so a copy left by an interrupted run
                ' does not make CREATE FUNCTION fail.
                strFunction.AppendLine("IF EXISTS (SELECT * FROM sysobjects WHERE ID = object_id(N'TemValorDefault') and type = 'FN')  ")
                strFunction.AppendLine("BEGIN ")
                strFunction.AppendLine("    DROP FUNCTION [TemValorDefault] ")
                strFunction.AppendLine("END")

                m_cConexao.ExecutaComando(strFunction.ToString)
                strFunction.Clear()

                ' TemValorDefault returns 1 when the column has a default bound to it and 0
                ' otherwise; a missing table or column also gives 0, because the subquery then
                ' yields NULL.
                strFunction.AppendLine("CREATE FUNCTION dbo.TemValorDefault ( ")
                strFunction.AppendLine("    @tabela VARCHAR(300) ")
                strFunction.AppendLine("    ,@Coluna VARCHAR(300) ")
                strFunction.AppendLine("    ) ")
                strFunction.AppendLine("RETURNS BIT ")
                strFunction.AppendLine(" ")
                strFunction.AppendLine("BEGIN ")
                strFunction.AppendLine("    DECLARE @ValorDefault VARCHAR(300) ")
                strFunction.AppendLine(" ")
                strFunction.AppendLine("    SET @ValorDefault = ( ")
                strFunction.AppendLine("        SELECT sm.TEXT AS default_value ")
                strFunction.AppendLine("        FROM sysobjects so ")
                strFunction.AppendLine("        JOIN syscolumns sc ON sc.id = so.id ")
                strFunction.AppendLine("        LEFT JOIN syscomments SM ON sm.id = sc.cdefault ")
                strFunction.AppendLine("        WHERE so.xtype = 'U' ")
                strFunction.AppendLine("            AND SO.NAME = @tabela ")
                strFunction.AppendLine("            AND sc.NAME = @Coluna ")
                strFunction.AppendLine("        ) ")
                strFunction.AppendLine(" ")
                strFunction.AppendLine("    IF @ValorDefault IS NULL ")
                strFunction.AppendLine("        RETURN 0 ")
                strFunction.AppendLine(" ")
                strFunction.AppendLine("    RETURN 1 ")
                strFunction.AppendLine("END ")

                m_cConexao.ExecutaComando(strFunction.ToString)
            Catch ex As Exception

            End Try

            'ALTER TABLE. Primeiro irá rodar o arquivo DDL e após isto os DMLs
            strArquivoScriptDDL = LeArquivoDDLRetornaString(intVersao)

            ' A version without a DDL resource yields an empty or Nothing string and is skipped
            ' without being treated as a failure.
            If Not String.IsNullOrEmpty(strArquivoScriptDDL) Then
                If Not AplicarScript(strArquivoScriptDDL, intVersao.ToString) Then
                    Return False
                End If
            End If

            Dim dDataFim As Date = DateTime.Now
            Dim arqStream As System.IO.StreamWriter = New IO.StreamWriter(strArquivoLog, True, System.Text.Encoding.Default)
            arqStream.WriteLine("{0};{1};{2};{3}", "DDL" & strTextoVersao & ".sql", dDataFim.Subtract(dDataInicio).ToString(), dDataInicio.ToString(), dDataFim.ToString())
            arqStream.Close()

            dDataInicio = DateTime.Now
            AvancaProgresso("Aplicando Script DML da versão " & strTextoVersao)

            ' The DML script is always sent, even when its resource is missing, in which case an
            ' empty string is run.
            strArquivoScriptDML = LeArquivoDML(intVersao)

            'Aplica script DML
            If Not AplicarScript(strArquivoScriptDML, intVersao.ToString) Then
                Return False
            End If
            ' Indexes are built after the DML so they are created on tables already holding the
            ' version's data.
            CriaIndexes(intVersao)

            strFunction.Clear()
            ' The helper is dropped after each version, so it exists only while that version's
            ' scripts run.
            strFunction.AppendLine("IF EXISTS (SELECT * FROM sysobjects WHERE ID = object_id(N'TemValorDefault') and type = 'FN')  ")
            strFunction.AppendLine("BEGIN ")
            strFunction.AppendLine("    DROP FUNCTION [TemValorDefault] ")
            strFunction.AppendLine("END")

            m_cConexao.ExecutaComando(strFunction.ToString)

            dDataFim = DateTime.Now
            arqStream = New IO.StreamWriter(strArquivoLog, True, System.Text.Encoding.Default)
            arqStream.WriteLine("{0};{1};{2};{3}", "DML" & strTextoVersao & ".sql", dDataFim.Subtract(dDataInicio).ToString(), dDataInicio.ToString(), dDataFim.ToString())
            arqStream.Close()

            Return True
        Catch ex As Exception
            m_ComCLS.cErro.GravaLogErro(ex, Me, "", True)
        End Try

    End Function

    ''' <summary>
    ''' Runs a whole script through SMO rather than ADO.NET, because SMO's ExecuteNonQuery splits
    ''' the text on GO separators into separate batches.
    ''' </summary>
    Private Function AplicarScript(strScript As String, versao As String) As Boolean
        Try
            'Executa script
            m_server.ConnectionContext.ExecuteNonQuery(strScript)
            ' On an exception the function falls through its catch block and returns the default
            ' False.
            Return True
        Catch ex As Exception
            Dim exRoot As Exception = ex
            ' Walks down to the innermost exception, which carries the SQL Server error text
            ' instead of the SMO wrapper message.
            While exRoot.InnerException IsNot Nothing
                exRoot = exRoot.InnerException
            End While
            ' Builds the version label for the log by dividing the version by 100 and prefixing
            ' "0", with any decimal comma changed to a dot.
            Dim i As String = Replace("0" & ((m_ComCLS.C_decCampo(versao)) / 100), ",", ".")

            m_ComCLS.cErro.GravaLogErro(exRoot, Me, "Script da versao:" & i, True)
        End Try
    End Function

    ''' <summary>
    ''' Takes a full backup of the local database through SMO, writing it beside the database's data
    ''' file and reporting progress as a percentage on the form.
    ''' </summary>
    Public Sub CriarBackupBancoDeDados()
        Try
            Dim strBackupName As String
            FormProgresso.DefineProgressoMaximo(100)
            FormProgresso.Mensagem = "Criando Backup do Banco de Dados"

            ' Looks up the database by name among the server's databases; when it is missing or
            ' has no filegroups the default folder is kept.
            Dim db = (From p As Database In m_server.Databases Where p.Name = Config.BancoDadosLocal).FirstOrDefault()
            Dim backupDir As String = DIRETORIO_BACKUP_PADRAO
            If (db IsNot Nothing AndAlso db.FileGroups.Count > 0) Then
                ' The folder of the first file of the first filegroup is used as the backup
                ' folder.
                Dim fileInfo As FileInfo = New FileInfo(db.FileGroups.Item(0).Files.Item(0).FileName)
                backupDir = fileInfo.DirectoryName
            End If

            Dim objBackup As New Backup

            ' The name begins with a backslash so it can be joined straight onto the folder, e.g.
            ' "C:" plus "\bkp_..." gives a file in the root of C:.
            strBackupName = String.Format("\bkp_{0}_{1}", Configuracoes.Config.BancoDadosLocal, DateTime.Now.ToString("yyyyMMddHHmmsss"))

            If Not Directory.Exists(backupDir) Then
                Directory.CreateDirectory(backupDir)
            End If

            objBackup.Action = BackupActionType.Database
            objBackup.Database = Configuracoes.Config.BancoDadosLocal

            objBackup.Devices.AddDevice(String.Format("{0}{1}.bak", backupDir, strBackupName), DeviceType.File)
            objBackup.BackupSetName = strBackupName
            objBackup.BackupSetDescription = String.Format("BDNet Backup Automático {0}", Configuracoes.Config.BancoDadosLocal)

            ' Initialize = True makes the backup overwrite any backup sets already in the target
            ' file instead of appending to them.
            objBackup.Initialize = True
            AddHandler objBackup.PercentComplete, AddressOf Event_BackupPercentComplete
            ' SqlBackup blocks until the backup finishes while PercentComplete events update the
            ' progress bar.
            objBackup.SqlBackup(m_server)

        Catch ex As Exception
            m_ComCLS.cErro.GravaLogErro(ex, Me, "criação do backup", True)
        End Try
    End Sub
    ''' <summary>
    ''' Runs for each PercentComplete event; the maximum of 100 set before the backup makes the
    ''' percent usable directly as the position.
    ''' </summary>
    Private Sub Event_BackupPercentComplete(sender As Object, e As Microsoft.SqlServer.Management.Smo.PercentCompleteEventArgs)
        FormProgresso.Progresso = e.Percent
    End Sub

    ''' <summary>
    ''' Writes the version to the database as a dotted label, e.g. 170 becomes '01.70'; returns
    ''' False when the procedure reports failure or when an exception is logged.
    ''' </summary>
    Private Function AtualizaVersaoBD(intVersaoMC As Integer) As Boolean
        Try
            Dim texto As String = String.Format("{0:00.00}", intVersaoMC / 100).Replace(",", ".")
            If Not m_cConexao.ExecutaComando("Execute ConfiguracoesGeral_Versao_Update '" & texto & "'") Then Exit Function
            Return True
        Catch ex As Exception
            m_ComCLS.cErro.GravaLogErro(ex, Me, "", True)
        End Try
    End Function
    ''' <summary>
    ''' Keeps only lines that are not blank and do not start with "--"; the checks use a trimmed
    ''' copy without "[dbo].", but the untrimmed original line is what is kept.
    ''' </summary>
    Private Sub LimpaScript(ByRef strScriptArr() As String)
        Dim intPosicaoAdicionar As Integer
        Dim arSQLFinal() As String = Nothing
        Dim strLinha As String = ""
        Try
            For i As Integer = 0 To strScriptArr.Length - 1
                strLinha = strScriptArr(i).Trim
                strLinha = Replace(strLinha, "[dbo].", "")
                If strLinha = "" Then
                    Continue For
                End If
                If Left(strLinha, 2) = "--" Then
                    Continue For
                End If
                ' The result array grows by one element for each kept line, so it ends with
                ' exactly as many elements as lines kept.
                ReDim Preserve arSQLFinal(intPosicaoAdicionar)
                arSQLFinal(intPosicaoAdicionar) = strScriptArr(i)
                intPosicaoAdicionar += 1
            Next
            ' When no line is kept, arSQLFinal is still Nothing and the caller's array becomes
            ' Nothing.
            strScriptArr = arSQLFinal
        Catch ex As Exception
            m_ComCLS.cErro.GravaLogErro(ex, Me, "", True)
        End Try
    End Sub

    ''' <summary>
    ''' Reads an embedded resource of the entry assembly as text in the system's default code page;
    ''' a missing resource or a read error gives an empty string.
    ''' </summary>
    Private Function LeArquivoResource(strArquivo As String) As String
        Dim assm As System.Reflection.Assembly = System.Reflection.Assembly.GetEntryAssembly()
        Dim myStream As System.IO.Stream = assm.GetManifestResourceStream(strArquivo)

        Try
            If Not (myStream Is Nothing) Then
                Dim sR As New System.IO.StreamReader(myStream, System.Text.Encoding.Default)
                Return sR.ReadToEnd
            End If
        Catch ex As Exception
            m_ComCLS.cErro.GravaLogErro(ex, Me, "", True)
        End Try

        Return ""
    End Function

    ''' <summary>
    ''' Reads an embedded resource of the executing assembly as raw bytes, copying it in 2048-byte
    ''' chunks into a MemoryStream; the returned array holds exactly the bytes read, since the
    ''' preallocated one is replaced by m.ToArray.
    ''' </summary>
    Private Function LeArquivoRetornaByteArray(strArquivo As String) As Byte()
        Dim myStream As Stream = Reflection.Assembly.GetExecutingAssembly().GetManifestResourceStream(strArquivo)
        Dim r As New StreamReader(myStream)
        Dim chunkSize%, bytesRead%
        Dim data() As Byte

        chunkSize = 2048
        ReDim data(CInt(myStream.Length))

        Using m As New MemoryStream
            Dim buffer(chunkSize - 1) As Byte
            bytesRead = myStream.Read(buffer, 0, chunkSize)

            While (bytesRead > 0)
                m.Write(buffer, 0, bytesRead)
                bytesRead = myStream.Read(buffer, 0, chunkSize)
            End While

            data = m.ToArray()
        End Using

        myStream.Close() : myStream = Nothing

        Return data
    End Function

    ''' <summary>
    ''' Same as LeArquivoResource, except that a missing resource or a read error gives Nothing
    ''' instead of an empty string.
    ''' </summary>
    Private Function LeArquivoRetornaString(strArquivo As String) As String
        Dim assm As System.Reflection.Assembly = System.Reflection.Assembly.GetEntryAssembly()
        Dim myStream As System.IO.Stream = assm.GetManifestResourceStream(strArquivo)
        Dim strTExto As String

        Try
            If Not (myStream Is Nothing) Then
                Dim sR As New System.IO.StreamReader(myStream, System.Text.Encoding.Default)
                strTExto = sR.ReadToEnd
                Return strTExto
            End If
        Catch ex As Exception
            m_ComCLS.cErro.GravaLogErro(ex, Me, "", True)
        End Try

        Return Nothing
    End Function

    ''' <summary>
    ''' Returns the resource split into lines by writing its text to C:\Temp\tempTexto.txt and
    ''' reading it back with ReadAllLines, then deleting the file; a missing resource gives Nothing.
    ''' </summary>
    Private Function LeArquivo(strArquivo As String) As String()
        Dim assm As System.Reflection.Assembly = System.Reflection.Assembly.GetEntryAssembly()
        Dim myStream As System.IO.Stream = assm.GetManifestResourceStream(strArquivo)
        Dim texto As String
        Try
            If Not (myStream Is Nothing) Then
                Dim sR As New System.IO.StreamReader(myStream, System.Text.Encoding.Default)
                texto = sR.ReadToEnd

                If Not Directory.Exists("C:\Temp") Then
                    Directory.CreateDirectory("C:\Temp")
                End If

                IO.File.WriteAllText("C:\Temp\tempTexto.txt", texto)

                Dim RetornoLeitura() As String = IO.File.ReadAllLines("C:\Temp\tempTexto.txt")

                Try
                    IO.File.Delete("C:\Temp\tempTexto.txt")
                Catch ex As Exception
                End Try
                Return RetornoLeitura
            End If
        Catch ex As Exception
            m_ComCLS.cErro.GravaLogErro(ex, Me, "", True)
        End Try
        Return Nothing
    End Function

    ''' <summary>
    ''' Resource names follow the pattern AjustaBD.vs&lt;version&gt;DDL.sql, so version 166 reads
    ''' AjustaBD.vs166DDL.sql.
    ''' </summary>
    Private Function LeArquivoDDL(intVersaoScript As Integer) As String()
        Dim arrRet As String()
        Dim strArquivoScript As String = "AjustaBD.vs" & intVersaoScript & "DDL.sql"

        Try
            arrRet = LeArquivo(strArquivoScript)
        Catch ex As Exception
            m_ComCLS.cErro.GravaLogErro(ex, Me, "", True)
            Exit Function
        End Try

        Return arrRet
    End Function

    ''' <summary>
    ''' Returns the DDL script for a version as one string, or Nothing when the resource is missing
    ''' or cannot be read.
    ''' </summary>
    Private Function LeArquivoDDLRetornaString(intVersaoScript As Integer) As String
        Dim strRet As String
        Dim strArquivoScript As String = "AjustaBD.vs" & intVersaoScript & "DDL.sql"

        Try
            strRet = LeArquivoRetornaString(strArquivoScript)
        Catch ex As Exception
            m_ComCLS.cErro.GravaLogErro(ex, Me, "", True)
            Return Nothing
        End Try

        Return strRet
    End Function

    ''' <summary>
    ''' Loads one of the shared scripts, such as AjustaBD.Function.sql, and advances the progress
    ''' bar by one step before reading it.
    ''' </summary>
    Private Function LeArquivoSqlRetornaString(comando As String) As String
        Dim strRet As String
        Dim strArquivoScript As String = "AjustaBD." & comando & ".sql"
        Try
            AvancaProgresso("Aplicando Script " & comando)
            strRet = LeArquivoRetornaString(strArquivoScript)
        Catch ex As Exception
            m_ComCLS.cErro.GravaLogErro(ex, Me, "", True)
            Return Nothing
        End Try

        Return strRet
    End Function

    ''' <summary>
    ''' The text of this resource is compared as a string against the version held in the database.
    ''' </summary>
    Private Function LeVersaoOlhoNoImposto() As String
        Dim strRet As String
        Dim strArquivoScript As String = "AjustaBD.VersaoOlhoNoImposto.txt"
        Try
            strRet = LeArquivoResource(strArquivoScript)
        Catch ex As Exception
            m_ComCLS.cErro.GravaLogErro(ex, Me, "", True)
            Return ""
        End Try

        Return strRet
    End Function

    ''' <summary>
    ''' A missing DML resource yields an empty string rather than Nothing.
    ''' </summary>
    Private Function LeArquivoDML(intVersaoScript As Integer) As String
        Dim strRet As String
        Dim strArquivoScript As String = "AjustaBD.vs" & intVersaoScript & "DML.sql"
        Try
            strRet = LeArquivoResource(strArquivoScript)
        Catch ex As Exception
            m_ComCLS.cErro.GravaLogErro(ex, Me, "", True)
            Return ""
        End Try

        Return strRet
    End Function

    ''' <summary>
    ''' Resource names are formed from the full file name given, so "OlhoNoImpostoNova.zip" reads
    ''' AjustaBD.OlhoNoImpostoNova.zip; the progress message drops the extension.
    ''' </summary>
    Private Function LeArquivoSqlRetornaByteArray(comando As String) As Byte()
        Dim bytes As Byte()
        Dim strArquivoScript As String = "AjustaBD." & comando
        Try
            AvancaProgresso("Aplicando Script " & comando.Replace(".zip", ""))
            bytes = LeArquivoRetornaByteArray(strArquivoScript)
        Catch ex As Exception
            m_ComCLS.cErro.GravaLogErro(ex, Me, "", True)
            Return Nothing
        End Try

        Return bytes
    End Function

    ''' <summary>
    ''' Splits on CRLF only, so a script with bare LF line endings stays a single element.
    ''' </summary>
    Private Function ArrayScript(strScript As String) As String()
        Try
            Return Split(strScript, vbNewLine)
        Catch ex As Exception
            m_ComCLS.cErro.GravaLogErro(ex, Me, "", True)
        End Try
        Return Nothing
    End Function

    ''' <summary>
    ''' Opens the local connection at construction and hands its SqlConnection to SMO, so the class
    ''' is ready to run scripts and backups as soon as it is created.
    ''' </summary>
    Public Sub New()
        m_ComCLS = New ClasseFuncoesGerais
        m_cConexao = New claConnection(Config.ConexaoDadosLocal)

        m_cConexao.AbreConexao()

        m_svrConnection = New Microsoft.SqlServer.Management.Common.ServerConnection(m_cConexao.sqlConexao)
        m_server = New Microsoft.SqlServer.Management.Smo.Server(m_svrConnection)
    End Sub

    ''' <summary>
    ''' Creates the nonclustered indexes that the upgrade expects; version 159 rebuilds only
    ''' IX_Produto_04, and every other version goes through the whole table and column list.
    ''' </summary>
    Public Function CriaIndexes(versao As Integer) As Boolean
        Dim tabelasIndexes As New List(Of IndexBDNet)
        tabelasIndexes.Add(New IndexBDNet("Produto", {"GuidNfe"}))
        tabelasIndexes.Add(New IndexBDNet("Comissões", {"GuidNfe"}))
        tabelasIndexes.Add(New IndexBDNet("Descontos", {"GuidNfe"}))
        tabelasIndexes.Add(New IndexBDNet("Caixa", {"GuidNfe"}))
        tabelasIndexes.Add(New IndexBDNet("ECF Log", {"GuidNfe"}))
        tabelasIndexes.Add(New IndexBDNet("ECF Item Log", {"GuidNfe"}))
        tabelasIndexes.Add(New IndexBDNet("ECF Log", {"StatusNFCe"}))
        tabelasIndexes.Add(New IndexBDNet("ECF Log Local", {"StatusNFCe"}))


        ' Each entry is a table with one or more columns; an entry with several columns becomes
        ' one composite index.
        tabelasIndexes.Add(New IndexBDNet("Movimentação", {"Mesa"}))
        tabelasIndexes.Add(New IndexBDNet("Fechamentos Recebidos", {"Loja", "Nº Caixa"}))
        tabelasIndexes.Add(New IndexBDNet("Transferencia Estoques", {"Nº Caixa"}))
        tabelasIndexes.Add(New IndexBDNet("Clientes", {"Novo"}))

        Dim stmt As String = String.Empty
        If versao = 159 Then
            stmt = " IF NOT EXISTS (SELECT 'X' FROM sysindexes WHERE id = (SELECT OBJECT_ID('Produto')) AND name = 'IX_Produto_04') "
            stmt &= " CREATE NONCLUSTERED INDEX [IX_Produto_04] ON [Produto] "
            stmt &= " ("
            stmt &= "     [Hora] ASC,"
            stmt &= "     [Loja] ASC,"
            stmt &= "     [Data Venda] ASC,"
            stmt &= "     [Código Produto] ASC,"
            stmt &= "     [Nome Produto] ASC"
            stmt &= " ) ON [PRIMARY]"
            ' The result of this command is not checked, so a failure here does not stop the
            ' version.
            If Not m_cConexao.ExecutaComando(stmt) Then
            End If
        Else
            For Each index As IndexBDNet In tabelasIndexes

                ' The name joins the table and the columns with underscores and then replaces
                ' spaces, so "Fechamentos Recebidos" with Loja and "Nº Caixa" gives
                ' IX_Fechamentos_Recebidos_Loja_Nº_Caixa.
                Dim indexName As String = String.Format("IX_{0}_{1}", index.Tabela, String.Join("_", index.Campo)).Replace(" ", "_")
                stmt = " IF NOT EXISTS (SELECT 'X' FROM sysindexes WHERE id = (SELECT OBJECT_ID('{1}')) AND name = '{0}') "
                ' The index is created only when it does not exist yet and the table has at least
                ' one of the listed columns, since the IN list matches any of them.
                stmt &= "     AND EXISTS (SELECT b.* FROM sysobjects a INNER JOIN syscolumns b ON b.id = a.id WHERE a.name = '{1}' AND b.name in('{2}'))"
                stmt &= " CREATE NONCLUSTERED INDEX [{0}] ON [{1}] "
                stmt &= " ({3})"


                ' Placeholders: {0} the index name, {1} the table, {2} the column names joined as
                ' 'a','b' for the IN list, and {3} the column list as [a] ASC,[b] ASC.
                m_cConexao.ExecutaComando(String.Format(stmt, indexName, index.Tabela, String.Join("','", index.Campo), String.Join(",", index.Campo.Select(Function(a) String.Format("[{0}] ASC", a)))))

            Next
        End If
    End Function

    ''' <summary>
    ''' When a SyncData table exists in the main database, MDB file generation is turned off in the
    ''' cash-close settings; this runs only after the version has been recorded.
    ''' </summary>
    Private Sub DesabilitarImportacaoMDB()
        Dim dt As DataTable = ComCls.GetDataTable(Config.ConexaoDados, "SELECT name FROM sysobjects WHERE id = OBJECT_ID(N'[SyncData]') AND OBJECTPROPERTY(id, N'IsUserTable') = 1", True)
        If (dt.Rows.Count > 0) Then
            m_cConexao.ExecutaComando("UPDATE [Configurações Fechamento Caixa] SET GerarArquivoFechamentoMDB = 0")
        End If
    End Sub
End Class
