' Appends error reports to a per-application log file and can also show them to the user. The
' constructor creates a Logs folder next to the executable and fixes the log path. GravaLogErro
' writes only when the ini flag is 1, deletes the file once it grows past a configured size,
' formats one dashed block per error and appends it. Whether or not anything was written, it shows
' a message box when asked to.
Imports System.Data.SqlClient
Imports RenroNex
Imports System.Windows.Forms

Namespace ClassesMisterChefNet
    Public Class claErro
        Dim arqConfig As String = "C:\ms\misterchefnet\misterchefnet.ini"

        Private NomeArq As String = "c:\ms\misterchefnet\MChefErr.log"
        Private cUtil As Util.ConfigFile
        Private strPathArquivoLog As String
        Public Sub New()
            Try
                Dim strCaminhoLog As String
                ' Both this folder and the log path use the executable's directory, so each
                ' application logs to its own folder.
                strCaminhoLog = IO.Path.Combine(My.Application.Info.DirectoryPath, "Logs")
                CriaDiretorio(strCaminhoLog)
                DefineArquivoLog()
            Catch ex As Exception

            End Try
        End Sub

        Public Sub GravaLogErro(ex As Exception, Optional Objeto As Object = Nothing, Optional TextoAdicional As String = "", Optional ExibeErro As Boolean = False)
            Dim ps As Process = Process.GetCurrentProcess()
            Dim strMensagem As String = ""
            Dim strMetodo As String = ""
            Try
                cUtil = New Util.ConfigFile
                ' The Exit Sub still runs the Finally block, so the message box appears even when
                ' logging is switched off.
                If Util.ConfigFile.Ler("Geral", "GravaLogErro", "0", arqConfig) <> 1 Then
                    Exit Sub
                End If
                Dim tamanhoMB = ClassesMisterChefNet.Configuracoes.Config.LeDadoArquivoIni("Geral", "TamanhoLogMb", "5", "C:\ms\misterchefnet\misterchefnet.ini")
                ' The size limit is read in megabytes, with a default of 5. A file over 5 × 1024 ×
                ' 1024 = 5,242,880 bytes is deleted, and the new entry starts a fresh log.
                If Dir(strPathArquivoLog, FileAttribute.Archive) <> "" AndAlso FileLen(strPathArquivoLog) > Util.Conversoes.Converters.CDbl2(tamanhoMB) * 1024 * 1024 Then
                    Kill(strPathArquivoLog)
                End If
                If ex IsNot Nothing Then
                    Dim oST As New StackTrace(ex, True)
                    ' The last frame of an exception's stack trace is the method whose handler
                    ' caught it, so that method's name is recorded.
                    If oST.FrameCount > 0 Then strMetodo = oST.GetFrame(oST.FrameCount - 1).GetMethod().Name
                End If

                strMensagem = New String("-", 80) + vbCrLf
                strMensagem += "Data: " + Format(Date.Now, "dd/MM/yyyy - HH:mm:ss") + vbCrLf
                If Trim(Application.ExecutablePath) <> "" Then strMensagem += "Executavel: " + Application.ExecutablePath + vbCrLf
                If ex IsNot Nothing Then strMensagem += "Mensagem: " + ex.Message + vbCrLf
                If Objeto IsNot Nothing Then strMensagem += "Objeto: " + Objeto.GetType().Name + vbCrLf
                If Trim(strMetodo) <> "" Then strMensagem += "Metodo: " + strMetodo + vbCrLf
                If Trim(TextoAdicional) <> "" Then strMensagem += "Adicional: " + TextoAdicional + vbCrLf

                ' For a wrapped SqlException, only its message and procedure are added. Other
                ' exceptions add their full ToString, including the stack trace.
                If ex IsNot Nothing AndAlso TypeOf ex.InnerException Is SqlException Then
                    Dim sqlEx As SqlException = ex.InnerException
                    If Trim(sqlEx.Message) <> "" Then strMensagem += "MensagemSQL: " + sqlEx.Message + vbCrLf
                    If Trim(sqlEx.Procedure) <> "" Then strMensagem += "ProcedureSQL: " + sqlEx.Procedure + vbCrLf
                ElseIf ex IsNot Nothing Then
                    strMensagem += ex.ToString() + vbCrLf
                End If

                strMensagem += New String("-", 80) + vbCrLf

                ' The same path guard as CriaDiretorio skips writing when the log path contains
                ' SYSTEM or SYSWOW, in any letter case.
                If strPathArquivoLog.ToUpper().Contains("SYSTEM") Or strPathArquivoLog.ToUpper().Contains("SYSWOW") Then Exit Sub

                Dim arq As New IO.StreamWriter(strPathArquivoLog, True)
                arq.WriteLine(strMensagem)
                arq.Close()

            Finally
                ' Runs even when the write above throws, so a requested message box always
                ' appears. Its title is the current process name.
                If ExibeErro Then
                    ClasseFuncoesGerais.KeyBloqueado(False)
                    MsgBox(TextoAdicional + Environment.NewLine + If(ex IsNot Nothing, ex.Message, ""), MsgBoxStyle.Critical + MsgBoxStyle.SystemModal, ps.ProcessName.Trim)
                End If
            End Try
        End Sub

        Private Sub DefineArquivoLog()
            Try
                strPathArquivoLog = IO.Path.Combine(My.Application.Info.DirectoryPath, "Logs", My.Application.Info.AssemblyName & ".Erro.log")
            Catch ex As Exception

            End Try
        End Sub

        Private Sub CriaDiretorio(Caminho As String)
            Try
                If Caminho.ToUpper().Contains("SYSTEM") Or Caminho.ToUpper().Contains("SYSWOW") Then Exit Sub

                If Not IO.Directory.Exists(Caminho) Then
                    IO.Directory.CreateDirectory(Caminho)
                End If
            Catch ex As Exception

            End Try
        End Sub

    End Class
End Namespace
