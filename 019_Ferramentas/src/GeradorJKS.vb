' Converts a PFX (PKCS#12) certificate into a Java JKS keystore by running keytool. ObterAliasPFX
' reads the private-key alias with BouncyCastle. GerarJKS then validates a JKSConfiguracao, builds
' a quoted and escaped argument line, and runs keytool.exe from the configured Java folder.
Imports System.Text
Imports System.Text.RegularExpressions
Imports System.IO

Public Class GeradorJKS

    Public Function ObterAliasPFX(pathPFX As String, passwordPFX As String) As String
        Using readerPFX As New FileStream(pathPFX, System.IO.FileMode.Open, System.IO.FileAccess.Read)
            Dim storePKCS12 As New Org.BouncyCastle.Pkcs.Pkcs12Store(readerPFX, passwordPFX.ToCharArray())
            If storePKCS12 IsNot Nothing Then
                Dim [alias] As String
                ' Returns the first key entry that holds a private key, so certificate-only
                ' entries are skipped; errors opening the file or the store reach the caller.
                For Each [alias] In storePKCS12.Aliases
                    If storePKCS12.IsKeyEntry([alias]) AndAlso storePKCS12.GetKey([alias]).Key.IsPrivate Then
                        Return [alias]
                    End If
                Next
            End If
            Return ""
        End Using
    End Function

    Private Sub validarGeracaoJKS(jksConfiguracao As JKSConfiguracao)
        If String.IsNullOrWhiteSpace(jksConfiguracao.Alias) Then
            Throw New Exception("Carregue o arquivo PFX antes de gerar o JKS.")
        End If
        If String.IsNullOrWhiteSpace(jksConfiguracao.PathJava) Then
            Throw New Exception("Informe a pasta raiz do JAVA instalado na maquina.")
        End If
        If String.IsNullOrWhiteSpace(jksConfiguracao.PasswordJKS) Then
            Throw New Exception("Informe uma senha para o arquivo JKS.")
        End If
        If String.IsNullOrWhiteSpace(jksConfiguracao.Output) Then
            Throw New Exception("Informe um local para salvar o JKS.")
        End If
    End Sub

    Private Function escaparArgumento(valor As String) As String
        If valor Is Nothing Then Return ""
        ' Applies Windows command-line quoting: backslashes before a quote are doubled and the
        ' quote is escaped, so a\"b becomes a\\\"b. Trailing backslashes are doubled, so C:\dir\
        ' becomes C:\dir\\ and the closing quote appended by montarParametroKeytool still ends the
        ' argument.
        Return Regex.Replace(Regex.Replace(valor, "(\\*)""", "$1$1\"""), "(\\+)$", "$1$1")
    End Function

    Private Function montarParametroKeytool(jksConfiguracao As JKSConfiguracao) As String
        Dim sb As New StringBuilder
        sb.Append("-importkeystore -srcstoretype pkcs12 -deststoretype JKS")
        sb.AppendFormat(" -srckeystore ""{0}""", escaparArgumento(jksConfiguracao.PathPFX))
        sb.AppendFormat(" -srcstorepass ""{0}"" ", escaparArgumento(jksConfiguracao.PasswordPFX))
        sb.AppendFormat(" -alias ""{0}"" -destalias ""{0}""", escaparArgumento(jksConfiguracao.Alias))
        ' One password protects both the keystore and the imported key.
        sb.AppendFormat(" -deststorepass ""{0}"" -destkeypass ""{0}""", escaparArgumento(jksConfiguracao.PasswordJKS))
        sb.AppendFormat(" -destkeystore ""{0}""", escaparArgumento(jksConfiguracao.Output))
        Return sb.ToString()
    End Function

    Public Function GerarJKS(jksConfiguracao As JKSConfiguracao) As Boolean
        ' Throws before starting keytool when Alias, PathJava, PasswordJKS or Output is blank.
        validarGeracaoJKS(jksConfiguracao)
        Using process As New Process
        process.StartInfo.UseShellExecute = False
        process.StartInfo.RedirectStandardOutput = True
        process.StartInfo.WorkingDirectory = jksConfiguracao.PathJava
        process.StartInfo.FileName = Path.Combine(jksConfiguracao.PathJava, "keytool.exe")
        process.StartInfo.Arguments = montarParametroKeytool(jksConfiguracao)
        process.Start()
        ' Any non-blank standard output is raised as the error message, so the method either
        ' returns True or throws.
        Dim retorno As String = process.StandardOutput.ReadToEnd()
        If Not String.IsNullOrWhiteSpace(retorno) Then
            Throw New Exception(retorno)
        End If
        Return True
        End Using
    End Function

End Class
