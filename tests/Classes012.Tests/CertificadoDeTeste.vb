Imports System.IO
Imports System.Security.Cryptography
Imports System.Security.Cryptography.X509Certificates

''' <summary>
''' A self-signed test certificate with its private key put in the user's store (My) the way Mono
''' keeps one (certmgr; X509Store.Add leaves the key out), made by openssl as a .pfx.
''' </summary>
Public Module CertificadoDeTeste

    Private Const Senha As String = "senha"

    ''' <summary>Puts a certificate for CN=nome in the store. Mono's key container cannot give back
    ''' a key whose private parameters start with a zero byte (about one key in thirty): such a key
    ''' is made again.</summary>
    Public Sub PoeNaLoja(ByVal nome As String)
        Dim pasta = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(pasta)
        Do
            Executa("openssl", "req -x509 -newkey rsa:2048 -nodes -days 2 -subj ""/CN=" & nome & """ -keyout key.pem -out cert.pem", pasta)
            Executa("openssl", "pkcs12 -export -inkey key.pem -in cert.pem -out cert.pfx -passout pass:" & Senha &
                    " -keypbe PBE-SHA1-3DES -certpbe PBE-SHA1-3DES -macalg sha1", pasta)
        Loop Until ChaveLegivel(Path.Combine(pasta, "cert.pfx"))
        Executa("certmgr", "-add -c -p " & Senha & " My cert.pfx", pasta)
        Directory.Delete(pasta, True)
    End Sub

    ''' <summary>Takes the certificate of the subject given (CN=...) out of the store.</summary>
    Public Sub Remove(ByVal assunto As String)
        ' certmgr removes a certificate by the unique hash its list shows
        Dim lista = Executa("certmgr", "-list -c My", Path.GetTempPath())
        Dim hash = Text.RegularExpressions.Regex.Match(lista, "Subject Name:\s+" & assunto & "\s[\s\S]*?Unique Hash:\s+(\w+)").Groups(1).Value
        If hash <> "" Then Executa("certmgr", "-del -c My " & hash, Path.GetTempPath())
    End Sub

    Private Function ChaveLegivel(ByVal pfx As String) As Boolean
        Dim p = CType(New X509Certificate2(pfx, Senha, X509KeyStorageFlags.Exportable).PrivateKey, RSA).ExportParameters(True)
        Return {p.D, p.P, p.Q, p.DP, p.DQ, p.InverseQ}.All(Function(b) b(0) <> 0)
    End Function

    Private Function Executa(ByVal programa As String, ByVal argumentos As String, ByVal pasta As String) As String
        Using p = Process.Start(New ProcessStartInfo(programa, argumentos) With {.WorkingDirectory = pasta, .UseShellExecute = False, .RedirectStandardOutput = True, .RedirectStandardError = True})
            Dim saida = p.StandardOutput.ReadToEnd() & p.StandardError.ReadToEnd()
            p.WaitForExit()
            If p.ExitCode <> 0 Then Throw New InvalidOperationException(programa & " " & argumentos & ": " & saida)
            Return saida
        End Using
    End Function

End Module
