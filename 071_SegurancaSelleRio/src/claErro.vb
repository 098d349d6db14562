Imports System.IO
Imports Util

Public Class claErro
    Sub New()
    End Sub

    Private arqConfig As String = "C:\ms\misterchefnet\misterchefnet.ini"
    Private Const NomeArq As String = "c:\ms\misterchefnet\MChefErr.log"
    Private cUtil As ConfigFile 'Arquivo de configurações não generico (diferente do SysConfig)

    Public Sub GravaLogErro(ByVal ex As System.Exception, Optional ByVal Objeto As Object = Nothing, Optional ByVal TextoAdicional As String = "", Optional ByVal ExibeErro As Boolean = False)
        ' Pega processo atual
        Dim prcAtual As Process = Process.GetCurrentProcess

        ' Inicializar variaveis
        Dim Texto As String = ""
        Dim d As StreamWriter
        Dim Metodo As String = ""

        Try
            'Grava o log de erro somente se estiver habilitado no arquivo de configuração.
            cUtil = New ConfigFile
            If ConfigFile.Ler("Geral", "GravaLogErro", "0", arqConfig) <> 1 Then
                Exit Sub
            End If

            If ex IsNot Nothing Then
                ' Obtêm método a partir da Exception
                Dim tr As New StackTrace(ex, True)
                If tr.FrameCount > 0 Then Metodo = tr.GetFrame(tr.FrameCount - 1).GetMethod.Name
            End If

            Texto = Format(Date.Now, "dd/MMM/yy;HH:mm:ss") & ";"
            If Trim(prcAtual.MainModule.ModuleName) <> "" Then Texto = Texto & "Proc: " & prcAtual.MainModule.ModuleName & ";"
            If ex IsNot Nothing Then Texto = Texto & "Mensagem: " & ex.Message & ";"
            If Objeto IsNot Nothing Then Texto = Texto & "Objeto: " & Objeto.GetType().Name & ";"
            If Trim(Metodo) <> "" Then Texto = Texto & "Metodo: " & Metodo & ";"
            If Trim(TextoAdicional) <> "" Then Texto = Texto & "Adicional: " & TextoAdicional & ";"

            If ex IsNot Nothing AndAlso ex.StackTrace IsNot Nothing Then Texto = Texto & vbNewLine & ex.StackTrace.ToString()
            d = New StreamWriter(NomeArq, True) 'Grava arquivo de log dos erros
            d.WriteLine(Texto)
            d.Close()

        Finally
            If ExibeErro = True AndAlso ex IsNot Nothing Then
                MsgBox(ex.Message, MsgBoxStyle.Critical, prcAtual.ProcessName.Trim)
            End If

        End Try
    End Sub
End Class
