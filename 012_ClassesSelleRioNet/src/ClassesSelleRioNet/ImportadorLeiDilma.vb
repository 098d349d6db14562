' Loads a semicolon-separated tax rate file into the OlhoNoImposto table and records which file
' was loaded, so the same file is not imported twice. Download reads the last download record,
' skips the import when the file name matches a record that already has a download date, and
' otherwise hands the lines to TransferirDados. TransferirDados replaces the table's contents and
' stores the file name inside a single transaction. The web helpers build a new WebClient for each
' call, using the system proxy and the current user's credentials. Creating an instance installs a
' process-wide certificate check.
Imports System.IO
Imports System.Net
Imports System.Text.RegularExpressions
Imports ClassesSelleRioNet.BancoDados.Util
Imports System.Data.SqlClient
Imports System.Transactions

Namespace ClassesMisterChefNet
Public Class ImportadorLeiDilma

   Private client As New WebClient()

   ''' <summary>
   ''' Each helper below calls this, so every request gets its own client with the same proxy setup.
   ''' </summary>
   Public Function CreateWebClient() As WebClient
      Dim client = New WebClient
      client.Proxy = WebRequest.GetSystemWebProxy()
      client.Proxy.Credentials = CredentialCache.DefaultCredentials
      Return client
   End Function

   Public Function DownloadString(address As String) As String
      Return CreateWebClient.DownloadString(address)
   End Function

   Public Sub DownloadFile(address As String, fileName As String)
      CreateWebClient.DownloadFile(address, fileName)
   End Sub

   Public Function DownloadNodes(address As String) As Byte()
      Return CreateWebClient.DownloadData(address)
   End Function

   ''' <summary>
   ''' Returns True in every path. A failure is written to the error log rather than reported to the
   ''' caller, and so is a missing file, which simply means no import happens.
   ''' </summary>
   Public Function Download() As Boolean

      Dim arquivoDownload As String = ""
      Dim registroDownload As New OlhoNoImpostoDownload

      Try

         Dim dal As New OlhoNoImpostoDAL
         Dim conn As New SqlConnection

         conn.ConnectionString = Configuracoes.Config.ConexaoDados
         ' The connection is not opened here; TransferirDados opens it later, inside its
         ' transaction scope.
         registroDownload = dal.GetOlhoNoImpostoDownload(conn)
         arquivoDownload = "C:\ms\SelleRioNet\acsp_de_olho_no_imposto_ibpt_20130426_1848.csv"

         If Not String.IsNullOrEmpty(arquivoDownload) Then

            Dim downloadFilename As String = IO.Path.GetFileName(arquivoDownload)

            ' When the stored file name equals this file's name and DataDownload is non-empty, the
            ' file counts as already imported and is not read.
            If Not String.IsNullOrEmpty(arquivoDownload) AndAlso (registroDownload.NomeArquivo = downloadFilename And Not String.IsNullOrEmpty(registroDownload.DataDownload)) Then
               Return True
            End If

            Dim sr As String()
            If IO.File.Exists(arquivoDownload) Then
               sr = IO.File.ReadAllLines(arquivoDownload)
               TransferirDados(sr, downloadFilename, registroDownload, dal, conn)
            End If

         End If

      Catch ex As Exception
         FTPFlexivel.ComCLS.cErro.GravaLogErro(ex, Me, "", False)
      End Try

      Return True
   End Function

   ''' <summary>
   ''' Deletes all rows, inserts one row per data line, then saves the file name, all inside one
   ''' TransactionScope. Any exception skips Complete, so the deletion and inserts roll back
   ''' together; it is then logged and not rethrown.
   ''' </summary>
   Private Sub TransferirDados(csv() As String, arquivoDownload As String, registroDownload As OlhoNoImpostoDownload, dal As OlhoNoImpostoDAL, conn As SqlConnection)

      Try

         Using scope = New TransactionScope

            Dim csvsplit As String() = csv

            ' Opening inside the scope lets the connection enlist in the ambient transaction. If
            ' it were opened before the scope, the delete and inserts would not roll back.
            If conn.State <> ConnectionState.Open Then
               conn.Open()
            End If


            Try
               dal.Deletar(conn)
            Catch ex As Exception
               Throw New Exception("Não foi possível excluir os registros antigos da tabela OlhoNoImposto. Mensagem: " & ex.ToString)
            End Try

            Dim i As Integer = 0

            ' The counter i lets the first line, the header, be skipped.
            For Each item In csvsplit

               If i > 0 Then

                  Dim linha As String() = item.Split(";")

                  ' Lines with no semicolon, such as blank ones, produce a single field and are
                  ' skipped.
                  If linha.Length > 1 Then

                     Dim NovoImposto As New OlhoNoImposto
                     NovoImposto.Codigo = FTPFlexivel.ComCLS.C_longCampo(linha(0))
                     NovoImposto.EX = FTPFlexivel.ComCLS.C_intCampo(linha(1))
                     NovoImposto.Tabela = FTPFlexivel.ComCLS.C_intCampo(linha(2))
                     ' A rate written as 4.20 in the file reaches the converter as 4,20, with a
                     ' comma as the decimal mark.
                     NovoImposto.AliqNac = FTPFlexivel.ComCLS.C_decCampo(linha(3).Replace(".", ","))
                     NovoImposto.AliqImp = FTPFlexivel.ComCLS.C_decCampo(linha(4).Replace(".", ","))
                     NovoImposto.C001 = linha(5)

                     Try
                        dal.Inserir(NovoImposto, conn)
                     Catch ex As Exception
                        Throw New Exception("Não foi possível inserir registro na tabela OlhoNoImposto. Mensagem: " & ex.ToString)
                     End Try

                  End If

               End If

               i += 1

            Next

            ' Only the bare file name is stored, which is the form Download compares against on
            ' the next run.
            registroDownload.NomeArquivo = arquivoDownload
            dal.GravarDataDownload(registroDownload, conn)

            ' This line is reached only after every insert has succeeded. Leaving the Using block
            ' without it rolls back all the work.
            scope.Complete()

         End Using

      Catch ex As Exception
         FTPFlexivel.ComCLS.cErro.GravaLogErro(ex, Me, "", False)
      Finally
         ' The connection is closed whether the import succeeded or not.
         If conn.State <> ConnectionState.Closed Then
            conn.Close()
         End If
      End Try

   End Sub

   Private Function GetLinks(ByVal html As String) As List(Of String)
      Dim matches As List(Of String) = New List(Of String)()
      Try
         Dim regex As Regex = New Regex("<a href[^>]*>(.*?)</a>", RegexOptions.IgnoreCase)
         Dim match As Match = regex.Match(html)

         While match.Success
            matches.Add(match.Value)
            match = match.NextMatch()
         End While

         Return matches

      Catch ex As ArgumentException
         Return Nothing
      Catch ex As Exception
         Return Nothing
      End Try
   End Function

   ''' <summary>
   ''' ServicePointManager is process-wide, so this callback replaces any earlier one for every
   ''' HTTPS request in the process.
   ''' </summary>
   Public Sub New()
      System.Net.ServicePointManager.ServerCertificateValidationCallback = New System.Net.Security.RemoteCertificateValidationCallback(AddressOf ValidateCertificate)
   End Sub

   Private Shared Function ValidateCertificate(ByVal sender As Object, _
                                               ByVal certificate As System.Security.Cryptography.X509Certificates.X509Certificate, _
                                               ByVal chain As System.Security.Cryptography.X509Certificates.X509Chain, _
                                               ByVal sslPolicyErrors As System.Net.Security.SslPolicyErrors) As Boolean
      ' A certificate is accepted only when there are no policy errors.
      Return sslPolicyErrors = System.Net.Security.SslPolicyErrors.None
   End Function

End Class
End Namespace
