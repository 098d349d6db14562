' Runs the shared database work of this class on a SQL Server connection or through the Servico2
' web service, chosen per call by a web flag. Terminal locks on a table, card, counter or delivery
' number are taken and released through Status_*_Insert and Status_*_Delete procedures; a
' primary-key clash on insert means another terminal already holds the number. The other methods
' run commands, return keys or fill DataSets and DataTables, and log timing through GravaLog or
' report errors through claErro, MontaMsgErro and MontaInsertErro. One more method checks that a
' text file ends with the 999 end marker.
Imports ClassesSelleRioNet.BancoDados
Imports ClassesSelleRioNet.BancoDados.Util
Imports System.Data.SqlClient
Imports System.Drawing.Printing
Imports System.IO
Imports System.Runtime.InteropServices

Imports System.Management
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Base.ViewInfo
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports System.ServiceProcess
Imports System.Drawing.Printing.PrinterSettings
Imports System.Web.Services.Protocols
Imports ClassesSelleRioNet.Configuracoes
Imports ClassesSelleRioNet.Configuracoes.Config
Imports ClassesSelleRioNet.BancoDados.Util.DBUtil
Imports ClassesSelleRioNet.ServicoWebRemoto1
Imports ClassesSelleRioNet.Classes.ClasseServicoWEB
Imports ClassesSelleRioNet.ServicoWebRemoto2

Imports ClassesSelleRioNet.ClassesAuxiliares
Imports ClassesSelleRioNet.ScriptsWEB

Imports Util.Conversoes.Converters
Imports Util.FileIO
Imports ClassesSelleRioNet.Scripts
Imports ClassesSelleRioNet.Classes
Imports ClasseIntegraToPay
Imports System.Drawing.Text
Imports ClassesSelleRioNet.Impressoras

Namespace ClassesMisterChefNet
Partial Public Class ClasseFuncoesGerais

    '###############################################################################################
    'FUNCAO VALIDA STATUS MESA, BALCAO, CARTAO OU ENTREGA OCUPADO
    Public Function ValidaStatusNumero(ByVal StringConnR As String, ByVal arzNumero As String, ByVal arzTerminal As String, ByVal TelaTP As String, ByVal ComERRO As Boolean, ByVal TemWEB As Boolean) As Boolean
        Dim CmdTP As String
        Dim Retorno As Boolean = False

        ' MENSAGEM_ERRO is cleared first so that a caller passing ComERRO = False can read it
        ' afterwards and know it describes this call.
        MENSAGEM_ERRO = Nullo

        Try

            ' "CARTÃO", "CARTAO" and "MESA" all lock through the Status_Mesa procedure, and
            ' contingency screens share the Status_Balcao one. Both arguments pass through
            ' crtNumero, giving for example "Execute Status_Mesa_Insert 12,3" for table 12 on
            ' terminal 3.
            Select Case UCase(TelaTP)
                Case "CARTÃO", "CARTAO"
                    CmdTP = "Execute Status_Mesa_Insert "
                    CmdTP += crtNumero(arzNumero)
                    CmdTP += "," & crtNumero(arzTerminal)

                Case "MESA"
                    CmdTP = "Execute Status_Mesa_Insert "
                    CmdTP += crtNumero(arzNumero)
                    CmdTP += "," & crtNumero(arzTerminal)

                Case "BALCÃO", "CONTINGÊNCIA", "CONTINGÊNCIA TOUCH"
                    CmdTP = "Execute Status_Balcao_Insert "
                    CmdTP += crtNumero(arzNumero)
                    CmdTP += "," & crtNumero(arzTerminal)
                Case "ENTREGA"
                    CmdTP = "Execute Status_Entrega_Insert "
                    CmdTP += crtNumero(arzNumero)
                    CmdTP += "," & crtNumero(arzTerminal)
            End Select


            ' On the web path the service result is discarded; only an exception from the call
            ' tells the caller that the lock was not taken.
            If TemWEB Then
                Dim SRW As New Servico2
                SRW.Retorna_Selecao_1_18(Config.ConfigUserWEB, Config.ConfigSenhaWEB, CmdTP, Config.ConfigLojaWEB)
            Else
                Dim cnR As New System.Data.SqlClient.SqlConnection(StringConnR)
                Dim cmR As New SqlClient.SqlCommand(CmdTP, cnR)
                ' A timeout of 0 makes the command wait without limit for the procedure to finish.
                cmR.CommandTimeout = 0
                Try
                    'Abre a Conexão
                    cmR.Connection.Open()
                    cmR.ExecuteNonQuery()
                Finally
                    'FECHA CONEXAO
                    cmR.Connection.Close()
                End Try
            End If


            '######################################################################################################
            Return True
        Catch ex As Exception


            ' Any error other than a primary-key violation is a real failure: its message is
            ' stored in MENSAGEM_ERRO or shown, depending on ComERRO, and the call returns False.
            If InStr(ex.Message, "Violation of PRIMARY KEY constraint") = 0 Then

                If ComERRO = False Then
                    MENSAGEM_ERRO = ex.Message

                    Return False
                Else
                    MsgBox(ex.Message)
                    Return False
                End If
            Else

                ' A primary-key violation means the number is already locked by another terminal.
                ' The function then reaches its end without a Return, so it yields False. The
                ' message box appears only when ComERRO is set.
                If ComERRO Then


                    ' Only the accented "CARTÃO" and "BALCÃO" spellings get a message here, so a
                    ' clash on "CARTAO" or a contingency screen returns False silently.
                    Select Case UCase(TelaTP)

                        Case "MESA"
                            MsgBox("Esta mesa está sendo usada por outro computador ou terminal !", MsgBoxStyle.Exclamation, Config.paf_nome)

                        Case "CARTÃO"
                            MsgBox("Este cartão está sendo usada por outro computador ou terminal !", MsgBoxStyle.Exclamation, Config.paf_nome)

                        Case "BALCÃO"
                            MsgBox("Este pedido está sendo usada por outro computador ou terminal !", MsgBoxStyle.Exclamation, Config.paf_nome)

                        Case "ENTREGA"
                            MsgBox("Este cliente está sendo atendido por outro computador ou terminal !", MsgBoxStyle.Exclamation, Config.paf_nome)

                    End Select

                End If

            End If
        End Try

    End Function

    '########################################################################################################
    'FUNCAO INSERI MESA DA STATUS_MESAS
    Public Function EntraStatusTerminal(ByVal StrConn As String, ByVal Mesa As String, ByVal NTerminal As String) As Boolean

        Dim cn As SqlClient.SqlConnection
        Dim Cmd As SqlClient.SqlCommand

        Dim Result As Boolean = False

        Try

            'INSERI AS MESA QUE NAO ESTAO OCUPADAS PARA OS TERMINAIS
            cn = New SqlClient.SqlConnection(StrConn)


            ' Builds the same table-lock insert that ValidaStatusNumero runs for "MESA", but with
            ' no web path and no duplicate handling. Success returns True.
            Cmd = New SqlClient.SqlCommand("Execute Status_Mesa_Insert " & crtNumero(Mesa) & "," & crtNumero(NTerminal), cn)
            'Abre a Conexão
            Cmd.Connection.Open()
            'INSERI O COMANDO
            Cmd.ExecuteNonQuery()
            'FECHA CONEXAO
            cn.Close()

            Return True

        Catch ex As Exception
            If cn IsNot Nothing Then cn.Close()
            Result = False
        End Try

    End Function

    '#############################################################################################
    'FUNCAO DELETA STATUS DO NUMERO(MESA, BALCAO, CARTAO, ENTREGA OCUPADO)
    Public Function StatusNumeroDelete(ByVal StringConnR As String, ByVal arzNumero As String, ByVal arzTerminal As String, ByVal TelaTP As String, Optional ByVal TemWEB As Boolean = False, Optional ByVal confirmarLinhasAfetadas As Boolean = False) As Boolean
        Dim CmdTP As String
        Dim Retorno As Boolean = False
        Dim StrConnAux As String

        Try

            ' Maps each screen type to its unlock procedure, mirroring the lock procedures in
            ' ValidaStatusNumero so that a number locked there is released here.
            Select Case UCase(TelaTP)
                Case "MESA", "CARTÃO", "CARTAO"
                    CmdTP = "Execute Status_Mesa_Delete "
                    CmdTP += crtNumero(arzNumero)
                    CmdTP += "," & crtNumero(arzTerminal)
                Case "BALCÃO"
                    CmdTP = "Execute Status_Balcao_Delete "
                    CmdTP += crtNumero(arzNumero)
                    CmdTP += "," & crtNumero(arzTerminal)
                Case "ENTREGA"
                    CmdTP = "Execute Status_Entrega_Delete "
                    CmdTP += crtNumero(arzNumero)
                    CmdTP += "," & crtNumero(arzTerminal)
                Case "CONTINGÊNCIA", "CONTINGÊNCIA TOUCH"
                    CmdTP = "Execute Status_Balcao_Delete "
                    CmdTP += crtNumero(arzNumero)
                    CmdTP += "," & crtNumero(arzTerminal)
            End Select

            ' The connection comes from Config and not from StringConnR: the local database when
            ' the terminal is offline, the main database otherwise.
            If FTPFlexivel.ComCLS.TerminalOffLine Then

                StrConnAux = Config.ConexaoDadosLocal

            Else

                StrConnAux = Config.ConexaoDados

            End If

            ' With confirmarLinhasAfetadas False the result depends only on QueryExecuteBD. With
            ' it True, RowsAffected must also be above zero. For example, deleting a lock that no
            ' longer exists gives RowsAffected = 0 and returns False.
            If QueryExecuteBD(StrConnAux, CmdTP, TemWEB, True, False) AndAlso (Not confirmarLinhasAfetadas Or RowsAffected > 0) Then
                Return True
            Else
                Return False
            End If

        Catch ex As Exception
            ' On an exception the keyboard lock is released and the message shown. No explicit
            ' value is returned, so the result is False.
            KeyBloqueado(False)
            MsgBox(ex.Message)
        End Try

    End Function

    'Executa um comando SQL no banco de dados passado por parametro
    Public Shared Function InserirAtualizaRegistro(ByVal Conn As String, ByVal Comando As String, Optional ByVal Web As Boolean = False) As Boolean

        ' Shared, so callers can use it without an instance. With Web set, Conn is ignored and the
        ' command goes to the service with the configured user, password and store.
        Dim Retorno As Boolean = False
        Dim cmd As SqlClient.SqlCommand
        Dim cn As SqlClient.SqlConnection

        Dim Tempo As DateTime
        Dim Ret As Integer

        Try

            If Web Then

                Dim ws As Servico2

                ws = New Servico2

                ConfiguraProxy(ws)

                ws.Retorna_Selecao_1_18(Config.ConfigUserWEB, Config.ConfigSenhaWEB, Comando, Config.ConfigLojaWEB)
            Else

                cn = New SqlClient.SqlConnection(Conn)

                ' A local temporary table exists only for its own session, so it is created on the
                ' same open connection just before Comando runs. The IF OBJECT_ID check makes the
                ' step harmless when the table already exists.
                cmd = New SqlClient.SqlCommand("IF OBJECT_ID('tempdb..#PAFECF_BLOCOVII') IS NULL CREATE TABLE #PAFECF_BLOCOVII (CAMPO1 CHAR(1))", cn)

                cmd.CommandTimeout = 0

                'Abre a Conexão
                cmd.Connection.Open()

                'GARANTE A EXISTENCIA DA TABELA TEMPORARIA PARA VELOCIDADE DO AUDIT
                cmd.ExecuteNonQuery()

                '#########################################################################################
                'INSERI O COMANDO
                cmd.CommandText = Comando

                'GRAVA LOG
                Call GravaLog(Comando, True, False)

                Tempo = Now

                ' The affected row count goes only to the log line and does not change the result.
                ' Any completed command returns True, even one that touched 0 rows.
                Ret = cmd.ExecuteNonQuery()

                'IMPLEMENTACAO
                'GRAVA LOG
                Call GravaLog("Tempo:" & DateTime.Now.Subtract(Tempo).ToString & ";Rows=" & Ret & ";OK", False, True)
                '#########################################################################################

                'FECHA CONEXAO
                cmd.Connection.Close()
            End If

            Return True

        Catch exErro As System.Exception

            ' On failure the connection is closed, the keyboard lock released, an ERRO timing line
            ' logged and the exception recorded together with the command text. The function then
            ' returns False by default.
            If cn IsNot Nothing Then cn.Close()
            KeyBloqueado(False)

            Call GravaLog("Tempo:" & DateTime.Now.Subtract(Tempo).ToString & ";ERRO", False, True)

            Dim cErro As New claErro

            cErro.GravaLogErro(exErro, Nothing, "Comando: " & Comando, True)
        End Try

    End Function
    '##############################################################################################
    Public Function InserirRegistroIdentity(ByVal Conn As String, ByVal Comando As String, ByRef identityValue As Integer) As Boolean

        Dim Retorno As Boolean = False
        Dim cmd As SqlClient.SqlCommand
        Dim cn As SqlClient.SqlConnection
        Dim Tempo As DateTime

        Try

            cn = New SqlClient.SqlConnection(Conn)
            ' Comando must return the new key in the first column of its first row, for example a
            ' SELECT of the identity after the insert, because ExecuteScalar reads only that cell.
            cmd = New SqlClient.SqlCommand(Comando, cn)

            cmd.CommandTimeout = 0

            'Abre a Conexão
            cmd.Connection.Open()

            'GRAVA LOG
            Call GravaLog(Comando, True, False)

            Tempo = Now

            Dim Info As Object = cmd.ExecuteScalar()

            'GRAVA LOG
            Call GravaLog("Tempo:" & DateTime.Now.Subtract(Tempo).ToString & ";OK", False, True)

            'FECHA CONEXAO
            cmd.Connection.Close()

            ' With no row, ExecuteScalar gives Nothing and identityValue keeps the caller's value.
            ' A DBNull cell makes Convert.ToInt32 throw, which leads to the catch path.
            If Not (Info Is Nothing) Then
                identityValue = Convert.ToInt32(Info)
            End If

            Return True

        Catch exErro As System.Exception
            If cn IsNot Nothing Then cn.Close()
            'GRAVA LOG
            Call GravaLog("Tempo:" & DateTime.Now.Subtract(Tempo).ToString & ";ERRO", False, True)

            cErro.GravaLogErro(exErro, Me, "", True)
        End Try

    End Function
    '#######################################################################################################


    '#############################################################################################
    'VERSAO BD SISTEMA
    Public Function VersaoBD() As Integer
        Try
            ' RetornaDados reads the [Versão Sistema] column from the local database into Retorno,
            ' and element 1 holds the value. Val turns its text into a number that is scaled by
            ' 100, so "2.13" gives 213.
            If RetornaDados("[Versão Sistema]", "[Configurações Geral]", "", ConexaoDadosLocal, False) AndAlso Not Retorno Is Nothing Then
                Return Val(Retorno(1)) * 100

            End If
        Catch ex As Exception
            ' Errors are logged without a message box, and the function then returns 0.
            cErro.GravaLogErro(ex, Me, "", False)
        End Try

    End Function
    '###############################################################################################
    'FUNCAO DE CARREGAR DATAGRIDVIEW NA PESQUISA

    Public Function CarregaGridTotal(ByVal StrConn As String, ByVal Consulta As String, ByVal TemWEB As Boolean) As DataSet

        Dim ds As New DataSet()
        Dim Tempo As DateTime

        ' Both paths return the same ds variable. After a failure the caller gets an empty or
        ' partly filled DataSet rather than Nothing, so callers must check its tables.
        Try

            If TemWEB Then
                Dim SRW As New Servico2

                ds = SRW.Retorna_Selecao_1_18(Config.ConfigUserWEB, Config.ConfigSenhaWEB, Consulta, Config.ConfigLojaWEB)
            Else
                'define as variaveis
                Dim cn As New SqlConnection()
                Dim cmd As New SqlCommand()
                Dim da As New SqlDataAdapter()
                Dim dsa As New DataSet()

                'define as propriedas da conexão
                cn.ConnectionString = StrConn
                cmd.Connection = cn
                cmd.CommandText = Consulta
                cmd.CommandTimeout = 0

                'parametra o comando
                da.SelectCommand = cmd

                'GRAVA LOG
                Call GravaLog(Consulta, True, False)

                Tempo = Now

                'enche o dataset
                da.Fill(ds)

                'GRAVA LOG
                Call GravaLog("Tempo:" & DateTime.Now.Subtract(Tempo).ToString & ";OK", False, True)

                cn.Dispose()
                cmd.Dispose()
                da.Dispose()

                'Fecha Conexao
                cn.Close()
            End If

        Catch ex As Exception
            'GRAVA LOG
            Call GravaLog("Tempo:" & DateTime.Now.Subtract(Tempo).ToString & ";ERRO", False, True)

            cErro.GravaLogErro(ex, Me, "", True)
        End Try

        Return ds

    End Function

    Public Function CarregaGridTotalFotos(ByVal StrConn As String, ByVal Consulta As String, ByVal TemWEB As Boolean) As DataSet

        Dim ds As New DataSet

        Try

            If TemWEB Then
                Dim SRW As New Servico2

                ' Photo queries use a separate service method from ordinary queries, and its
                ' DataSet is returned directly.
                Return SRW.Retorna_Selecao_Fotos_1_24(Config.ConfigUserWEB, Config.ConfigSenhaWEB, Consulta, Config.ConfigLojaWEB)
            Else

                'define as variaveis
                Dim cn As New SqlConnection()
                Dim cmd As New SqlCommand()
                Dim da As New SqlDataAdapter()
                Dim ds2 As New DataSet()

                'define as propriedas da conexão
                cn.ConnectionString = StrConn
                cmd.Connection = cn
                cmd.CommandText = Consulta
                cmd.CommandTimeout = 0

                'parametra o comando
                da.SelectCommand = cmd

                'enche o dataset
                da.Fill(ds)

                cn.Dispose()
                cmd.Dispose()
                da.Dispose()

                'Fecha Conexao
                cn.Close()
            End If


        Catch ex As Exception
            'MONTA A MENSAGEM DE ERRO
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try

        Return ds

    End Function
    '#####################################################################################################
    Public Function CarregaDropGrid(ByVal strconn As String,
                                    ByVal consulta As String,
                                    Optional ByVal Chave_Geral As String = "",
                                    Optional ByVal TemWEB As Boolean = False) As DataTable

        Dim dt As DataTable
        Try
            dt = New DataTable
            If TemWEB Then
                Dim SRW As New Servico2

            Else

                'Abre a Conexão
                Dim cn As New SqlClient.SqlConnection(strconn)
                Dim da As New SqlClient.SqlDataAdapter(consulta, cn)

                ' The adapter opens and closes the connection around Fill. A failed query leaves
                ' dt empty but not Nothing.
                da.Fill(dt)

                'FECHA CONEXAO
                cn.Close()
            End If

        Catch ex As System.Exception

            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
        Return dt
    End Function
    '#############################################################################################
    'FUNCAO DE DELETE GERAL
    Public Function DeletaRegistro(ByVal strconn As String, ByVal consulta As String, ByVal TemWEB As Boolean) As Boolean
        Dim Retorno As Boolean = False

        Try

            If TemWEB Then
                Dim SRW As New Servico2

                SRW.Retorna_Selecao_1_18(Config.ConfigUserWEB, Config.ConfigSenhaWEB, consulta, Config.ConfigLojaWEB)
            Else
                Dim cn As SqlConnection = New SqlConnection(strconn)
                Dim cmd As SqlClient.SqlCommand
                Dim linhas As Integer

                cmd = New SqlCommand(consulta, cn)
                cmd.CommandTimeout = 0

                'Abre a Conexão
                cmd.Connection.Open()
                'Executa o comando
                linhas = cmd.ExecuteNonQuery()
                'FECHA CONEXAO
                cmd.Connection.Close()
            End If

            Retorno = True

        Catch ex As SqlClient.SqlException
            ' SQL Server error 547 is a constraint conflict, such as a foreign key still pointing
            ' at the row. It gets a readable message saying dependent records exist, while the raw
            ' text is still recorded.
            If ex.Number = 547 Then
                MontaMsgErro("Não é possível excluir este registro, pois há outros dependetes dele.", True)
                MontaInsertErro(ex.Message)
            Else
                MontaMsgErro(ex.Message, True)
                MontaInsertErro(ex.Message)
            End If
        Catch ex As System.Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
        ' True only when the command ran without an exception, whatever the number of rows
        ' deleted.
        Return Retorno
    End Function
    '##############################################################################################
    'GRAVA SEPARADOR NO FINAL DO DFSToKEN
    Public Function GravaSeparadorTxt(ByVal Arquivo As String)

        Try

            'RECEBE DADOS DO ARQUIVO
            Dim Cadeia As String = Carrega_Arquivo_Valido(Arquivo)
            ' When Carrega_Arquivo_Valido returns Nothing, the file is left untouched.
            If Cadeia Is Nothing Then Exit Function

            'GRAVA PULA LINHA DE IMPRESSAO
            Cadeia += PulaLinhaImpressao

            'CRIAR ARQUIVO OU INCLUIR INFORMACOES
            GravaArquivoTexto(Arquivo, Cadeia)

        Catch ex As System.Exception
        End Try
    End Function
    Public Shared Function Verifica_Arquivo_Valido(ByVal Arquivo As String) As Boolean

        Dim sr As StreamReader
        Try
            sr = New StreamReader(Arquivo)

            Dim Cadeia As String

            'CARREGA PARA VARIAVEL
            Cadeia = sr.ReadToEnd

            'VALIDA FINAL DE ARQUIVO
            If Microsoft.VisualBasic.Left(Microsoft.VisualBasic.Right(Cadeia, 5), 3) = "999" Then
                Return True
            Else
                Return False
            End If

        Catch ex As System.Exception
            'MONTA MSG DE ERRO
            MsgBox(ex.Message & " Verifica Arquivo Valido", MsgBoxStyle.Critical, Config.paf_nome)
            Return False
        Finally
            ' The Finally block closes the reader on both the success and the error paths, so the
            ' file is not left open.
            If Not sr Is Nothing Then
                sr.Close()
            End If
        End Try
    End Function
End Class
End Namespace
