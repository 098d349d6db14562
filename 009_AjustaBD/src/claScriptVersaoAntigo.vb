' Runs a database adjustment on a Windows form and reports each stage through pbStatus, gbxStatus
' and frmEvent. The stages are an optional backup, then a detach, reattach and compaction of the
' "MISTERCHEFNET ORIGINAL" database, then a loop that loads table metadata, compacts the database
' and adjusts it. The adjustment compares tables and fields, corrects fields, checks stored
' procedures and triggers, and applies configuration. The loop makes a first pass with lcConexao.
' It may make a second pass against the server described by the ...S settings, with DedicKit
' marking that pass. Any failed adjustment step detaches the original database and ends the
' process.
Imports System.Threading
Imports DevExpress.Data
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors
Imports Util
Imports System.IO

Partial Public Class claScriptVersaoAntigo
    Inherits System.Windows.Forms.Form
    Friend WithEvents Timer1 As System.Windows.Forms.Timer

    ''' <summary>
    ''' Hands the whole run to start.
    ''' </summary>
    Private Sub btnBegin_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        start()
    End Sub

    ''' <summary>
    ''' Backs up only when the Backup key of section "Ajuste BD" in the ini reads "1". Any other
    ''' value returns True without a backup. An exception is logged and the function returns its
    ''' default False, which makes start stop.
    ''' </summary>
    Private Function BackupBD() As Boolean
        Try
            If ComCls.ReadConfig("Ajuste BD", "Backup", "0", "C:\ms\misterchefnet\misterchefnet.ini") = "1" Then
                'BACKUP
                pbStatus.Value = 0
                frmEvent()
                gbxStatus.Text = "Fazendo backup da base..."
                frmEvent()
                'BACKUP MISTERCHEF
                If ComCls.BackupSelleRioRapido("AjusteBD") Then 'Backup banco de dados Mister Chef
                    pbStatus.Value = 100
                    frmEvent()
                Else
                    ' DefaultButton2 makes No the default answer, so pressing Enter ends the
                    ' process at once through End.
                    If MsgBox("Erro ao efetuar backup da base, continuar assim mesmo ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "bd.net") = MsgBoxResult.No Then
                        End
                    Else
                        pbStatus.Value = 100
                        frmEvent()
                    End If
                End If
            End If
            Return True
        Catch ex As Exception
            ComCls.cErro.GravaLogErro(ex, Me, "", True)
        End Try
    End Function

    ''' <summary>
    ''' Detaches the original database, reattaches it from fixed MDF and LDF paths, then compacts
    ''' it. Each step resets the progress bar to 0 and ends it at 100. An exception is logged and
    ''' returns False, so start stops before loading any tables.
    ''' </summary>
    Public Function ManutencaoBD() As Boolean

        Try

            pbStatus.Value = 0
            frmEvent()
            gbxStatus.Text = "Desconectando base original..."
            frmEvent()

            'DETACH banco de dados Mister Chef Original
            baseDetach("MISTERCHEFNET ORIGINAL")

            pbStatus.Value = 100
            frmEvent()

            pbStatus.Value = 0
            frmEvent()
            gbxStatus.Text = "Anexando base original..."
            frmEvent()

            'Attach banco de dados Mister Chef Original
            baseAtach("EXEC sp_attach_db 'MISTERCHEFNET ORIGINAL','C:\Ms\MisterChefNet\Dados\Original\MISTERCHEFNET.MDF','C:\Ms\MisterChefNet\Dados\Original\MISTERCHEFNET_log.LDF'")

            pbStatus.Value = 100
            frmEvent()

            pbStatus.Value = 0
            gbxStatus.Text = "Compactando banco original..."
            frmEvent()


            limpaCompactaOriginal()

            pbStatus.Value = 100
            frmEvent()


            Return True
        Catch ex As Exception
            ComCls.cErro.GravaLogErro(ex, Me, "", True)
        End Try

    End Function

    Public Sub start()

        ' False on the first pass. It becomes True once the loop switches to the dedicated server.
        ' It is passed to fieldsCorrige and DefaultCampos and also forces the loop to exit after
        ' that pass.
        Dim DedicKit As Boolean

        Try

            DedicKit = False

            If Not BackupBD() Then Exit Sub

            If Not ManutencaoBD() Then Exit Sub

            pbStatus.Value = 0
            frmEvent()
            gbxStatus.Text = "Carregando tabelas..."
            frmEvent()


            'MISTERCHEF ORIGINAL
            'Abre conexao
            loadGrid(gdcOriginal, ogConexao, "SELECT * FROM INFORMATION_SCHEMA.TABLES WHERE TABLE_TYPE = 'BASE TABLE' ORDER BY TABLE_TYPE")

            pbStatus.Value = 100
            frmEvent()

            ' The loop runs at most twice: once with lcConexao as it is on entry, and once more
            ' with the dedicated connection built further down.
            Do

                pbStatus.Value = 0
                frmEvent()
                tableLoads()

                pbStatus.Value = 100
                frmEvent()

                '*********************************************************
                'Compacta Tlog do banco de dados Mister Chef depois dos ajustes
                pbStatus.Value = 0
                gbxStatus.Text = "Compactando base ..."

                frmEvent()
                baseCompact(lcConexao, 1, 20)

                baseCompact(lcConexao, 2, 20)

                pbStatus.Value = 100
                frmEvent()
                '*********************************************************

                'Inicio de acerto do banco de dados

                'Tabelas a mais no banco de dados
                If tablesCompare() Then
                    pbStatus.Value = 0
                    frmEvent()
                Else
                    ' A failed table comparison detaches the original database and then End
                    ' terminates the process, so later steps and the file copy never run.
                    baseDetach("MISTERCHEFNET ORIGINAL")
                    End
                End If

                'Verficiacao de campos inexistentes no banco de dados
                If fieldsCompare() Then
                    pbStatus.Value = 0
                    gbxStatus.Text = "Atualizando acessos ..."
                    frmEvent()
                    '*********************************************************
                    TablesOriginal(bancoConfig)
                    '*********************************************************
                    pbStatus.Value = 100
                    frmEvent()
                Else
                    baseDetach("MISTERCHEFNET ORIGINAL")
                    End
                End If

                ' Correcao de campos

                If fieldsCorrige(DedicKit) Then
                    pbStatus.Value = 0
                    gbxStatus.Text = "Atribuindo valor aos campos ..."
                    frmEvent()
                    '*********************************************************

                    'Default dos campos
                    DefaultCampos(DedicKit, bancoConfig)
                    '*********************************************************
                    pbStatus.Value = 100
                    frmEvent()
                Else
                    baseDetach("MISTERCHEFNET ORIGINAL")
                    End
                End If

                ' Or does not short-circuit, so triggers runs even when ajustaStoreds returned
                ' False. Either result being False still ends the process.
                If Not ajustaStoreds() Or Not triggers() Then
                    baseDetach("MISTERCHEFNET ORIGINAL")
                    End
                Else
                    pbStatus.Value = 0
                    gbxStatus.Text = "Verificando configurações ..."
                    frmEvent()

                    '*********************************************************
                    'Ajuste de configuracoes
                    ajusteConfigs(bancoConfig)

                    'Impressora Cadastro
                    impressoraAllCadastro(ogConexao)

                    ' The printer registration is applied to both the original connection and the
                    ' current connection.
                    impressoraAllCadastro(lcConexao)
                    '*********************************************************

                    pbStatus.Value = 100
                    frmEvent()
                End If

                ' The loop exits when the ini Dedicado key is "0", or when both server names match
                ' without regard to case, or when this is already the dedicated pass. For example,
                ' "SRV1" and "srv1" match, so no second pass is made. The original database is
                ' detached before leaving the loop.
                If ComCls.ReadConfig("Rede", "Dedicado", "0", "C:\ms\misterchefnet\misterchefnet.ini") = "0" Or LCase(sourceConfig) = LCase(sourceConfigS) Or DedicKit Then
                    baseDetach("MISTERCHEFNET ORIGINAL")
                    Exit Do
                End If

                ' Builds the dedicated server connection from the ...S settings with pooling
                ' turned off.
                lcConexao = "data source=" & sourceConfigS & _
                            ";DataBase=" & baseConfigS & _
                            ";UID=" & userConfigS & _
                            "; pwd=" & passConfigS & ";Pooling=false"

                formProgresso.Text = "Ajuste de banco de dados Mister Chef.net (Dedicado)"

                inicioConexao(lcConexao, True)

                ' Links the original server to the dedicated connection before the second pass
                ' runs.
                linkedServer(sourceConfig, lcConexao) 'Link Server

                ' From here on, bancoConfig names the dedicated database, so TablesOriginal,
                ' DefaultCampos and ajusteConfigs work on it in the next pass.
                bancoConfig = baseConfigS

                DedicKit = True

            Loop

            ' Copies the original data and log files only when the target MDF already exists,
            ' overwriting the targets. The database was detached just before the loop exited,
            ' which releases these files for copying.
            If System.IO.File.Exists("C:\Ms\ProjetosNet\MisterChefNet\SQL Zerado\MISTERCHEFNET.MDF") Then
                FileCopy("c:\ms\misterchefnet\dados\original\MisterChefnet.mdf", "C:\Ms\ProjetosNet\MisterChefNet\SQL Zerado\MISTERCHEFNET.MDF")
                FileCopy("c:\ms\misterchefnet\dados\original\MISTERCHEFNET_log.LDF", "C:\Ms\ProjetosNet\MisterChefNet\SQL Zerado\MISTERCHEFNET_log.LDF")
            End If


        Catch ex As Exception
            ComCls.cErro.GravaLogErro(ex, Me, "", True)
        End Try

    End Sub

    ''' <summary>
    ''' Fills a DataSet table named "Teste" from the command and binds its DefaultView to Controle.
    ''' Controle is typed as Object, so datasource is resolved late and needs a control that exposes
    ''' that property. Returns True only when every step succeeds; otherwise the error is logged and
    ''' it returns False.
    ''' </summary>
    Private Function loadGrid(ByVal Controle As Object, ByVal Conexao As String, ByVal Comando As String) As Boolean
        'Funtion para preencher grids
        Dim ano As Boolean = False
        Try
            'Conexao
            Dim lcConn As New SqlConnection(Conexao)
            Dim strComando As String = Comando

            'dataset
            Dim dstdados As New DataSet()
            'adaptador (ponte entre o banco e o dataset)
            Dim dadapter As New SqlDataAdapter(strComando, lcConn)

            'busca no banco de dados
            dadapter.Fill(dstdados, "Teste")
            'dataview
            Dim dv As DataView = dstdados.Tables("Teste").DefaultView
            'define o datasource do grid
            Controle.datasource = dv

            'fecha o adapter
            dadapter.Dispose()

            'fecha conexao
            lcConn.Dispose()
            lcConn.Close()
            ano = True
        Catch ex As Exception
            ComCls.cErro.GravaLogErro(ex, Me, "", True)
        End Try

        Return ano

    End Function

    ''' <summary>
    ''' Loads the column metadata of one table, sorted by column name, from the original connection
    ''' into gdcOriginal_C and from the current connection into gdcComum_C. Single quotes are
    ''' doubled, so O'Brien becomes 'O''Brien' in the literal. If the first load fails, the second
    ''' is not attempted and the function returns False.
    ''' </summary>
    Private Function fieldsTable(ByVal Tabela As String) As Boolean
        fieldsTable = False
        Try

            If Not loadGrid(gdcOriginal_C, ogConexao, "SELECT * FROM INFORMATION_SCHEMA.Columns WHERE TABLE_NAME = '" & Replace(Tabela, "'", "''") & "' ORDER BY COLUMN_NAME") Then
                Return False
            End If

            If Not loadGrid(gdcComum_C, lcConexao, "SELECT * FROM INFORMATION_SCHEMA.Columns WHERE TABLE_NAME = '" & Replace(Tabela, "'", "''") & "' ORDER BY COLUMN_NAME") Then
                Return False
            End If

            fieldsTable = True
        Catch ex As Exception
            ComCls.cErro.GravaLogErro(ex, Me, "", True)
        End Try
    End Function

End Class
