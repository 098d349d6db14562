Imports System
Imports System.IO
Imports ClassesSelleRioNet
Imports Util
Imports System.Windows.Forms
Imports ICSharpCode.SharpZipLib.Zip

Namespace ClassesMisterChefNet
	''' <summary>
	''' Shared helpers for building and extracting zip archives, plus a standard message box wrapper
	''' used by the zip routines.
	''' </summary>
	Public Class ZipHelper
        Public Shared ComCLS As New ClasseFuncoesGerais
		''' <summary>
		''' Botao picks the box style, from 1 to 9. The result is the MsgBoxResult name as a string,
		''' for example "Yes" or "No". Any other Botao shows nothing and returns Nothing, and so
		''' does an exception after it is shown and logged.
		''' </summary>
		Public Shared Function MontaMsgBox(ByVal Prompt As String, ByVal Botao As Integer, ByVal Titulo As String) As String
			Try
				' Pending window messages are processed before the modal box blocks the UI thread.
				Application.DoEvents()

				Select Case Botao
					Case 1 : Return MsgBox(Prompt, MsgBoxStyle.Information, Titulo).ToString
					Case 2 : Return MsgBox(Prompt, MsgBoxStyle.Exclamation, Titulo).ToString
					Case 3 : Return MsgBox(Prompt, MsgBoxStyle.Critical, Titulo).ToString
					' Cases 4 and 5 differ only in the default button: case 5 focuses No, so
					' pressing Enter answers "No".
					Case 4 : Return MsgBox(Prompt, MsgBoxStyle.YesNo Or MsgBoxStyle.Question, Titulo).ToString
					Case 5 : Return MsgBox(Prompt, MsgBoxStyle.YesNo Or MsgBoxStyle.Question Or MsgBoxStyle.DefaultButton2, Titulo).ToString
					Case 6 : Return MsgBox(Prompt, MsgBoxStyle.OkCancel Or MsgBoxStyle.AbortRetryIgnore Or MsgBoxStyle.Question, Titulo).ToString
					Case 7 : Return MsgBox(Prompt, MsgBoxStyle.OkCancel Or MsgBoxStyle.Critical, Titulo).ToString
					Case 8 : Return MsgBox(Prompt, MsgBoxStyle.OkCancel Or MsgBoxStyle.AbortRetryIgnore Or MsgBoxStyle.Question Or MsgBoxStyle.DefaultButton2, Titulo).ToString
					Case 9 : Return MsgBox(Prompt, MsgBoxStyle.OkCancel Or MsgBoxStyle.AbortRetryIgnore Or MsgBoxStyle.Question Or MsgBoxStyle.DefaultButton3, Titulo).ToString
				End Select
			Catch erro As Exception
                ClasseFuncoesGerais.MontaMsgErro(erro.Message, True)
                ClasseFuncoesGerais.MontaInsertErro(erro.Message)
            End Try
		End Function

#Region "Compactar"
        ''' <summary>
        ''' Compress the specified file by adding it into a Zip-File
        ''' </summary>
        ''' <param name="fileToZipPath">Name and path how the file appears in the Zip-File</param>
        ''' <param name="zipFilePath">Name and path of the Zip-File</param>
        ''' <param name="password">Optional password for the Zip-File</param>
        Public Shared Sub Compress(ByVal fileToZipPath As String, ByVal zipFilePath As String, Optional ByVal password As String = "", Optional ByVal deleteZipFileIfExists As Boolean = False)
            ' A single path is wrapped in a one-element array so that both overloads share one
            ' implementation.
            Compress(New String() {fileToZipPath}, zipFilePath, password, deleteZipFileIfExists)
        End Sub
        ''' <summary>
        ''' Compress the specified files by adding it into a Zip-File
        ''' </summary>
        ''' <param name="filesToZipPath">Files to Compress. <param>
        ''' <param name="zipFilePath">Name and path of the Zip-File</param>
        ''' <param name="password">Optional password for the Zip-File</param>
        Public Shared Sub Compress(ByVal filesToZipPath() As String, ByVal zipFilePath As String, Optional ByVal password As String = "", Optional ByVal deleteZipFileIfExists As Boolean = False)
            If deleteZipFileIfExists AndAlso System.IO.File.Exists(zipFilePath) Then
                System.IO.File.Delete(zipFilePath)
            End If

            Using zip As ZipFile = ZipFile.Create(zipFilePath)
                ' A password of Nothing or an empty string leaves the archive unencrypted.
                If Not String.IsNullOrEmpty(password) Then
                    zip.Password = password
                End If

                ' Each file is committed on its own. If a later Add throws, the files before it
                ' are already written to the archive.
                For Each fileToZipPath As String In filesToZipPath
                    zip.BeginUpdate()
                    zip.Add(fileToZipPath)
                    zip.CommitUpdate()
                Next
            End Using

        End Sub

#End Region

        ''' <summary>
        ''' Unpack a Zip-file contained in fileToUnzipPath to the folder unpackDirectory that is protected with password
        ''' </summary>
        ''' <param name="fileToUnzipPath">Path of the Zip-file</param>
        ''' <param name="unpackDirectory">Path to the extraction directory</param>
        ''' <param name="password">The Zip-File password or empty string if the Zip-File is not protected</param>
        Public Shared Sub Decompress(ByVal fileToUnzipPath As String, ByVal unpackDirectory As String, Optional ByVal password As String = "")
            Dim fz As FastZip = New FastZip()
            fz.Password = password
            ' Exceptions propagate to the caller. Unlike ZipExtrairArquivo, nothing is shown or
            ' logged here.
            fz.ExtractZip(fileToUnzipPath, unpackDirectory, "")
        End Sub

        ''' <summary>
        ''' Returns True once the file is added. Callers can only
        ''' detect failure through an exception.
        ''' </summary>
        Public Shared Function AdicionaArquivo(ByVal zipPath As String, ByVal filePath As String) As Boolean
            Using zip As ZipFile = If(IO.File.Exists(zipPath), New ZipFile(zipPath), ZipFile.Create(zipPath))
                zip.BeginUpdate()
                zip.Add(filePath)
                zip.CommitUpdate()
            End Using
            Return True
        End Function

        ''' <summary>
        ''' Método antigo de compactar, porém com o uso do controle de Zip que existe na pasta "InnerApps"
        ''' </summary>
        Public Shared Function MetodoAntigoZipaArquivo(ByVal CaminhoZIP As String, ByVal NomeArquivoZip As String, ByVal Caminho As String, ByVal NomeArquivo As String, ByVal ComprimiDirInteiro As Boolean, ByVal Password As String, Optional ByVal Controle As AxACTIVEZIPLib.AxActiveZip = Nothing) As Boolean
            ' The paths are joined by plain concatenation, so CaminhoZIP and Caminho must end with
            ' a directory separator, e.g. "C:\Dados\" + "venda.zip".
            Dim Origem As String = CaminhoZIP + NomeArquivoZip
            Dim Destino As String = Caminho + NomeArquivo
            Try

                'APAGA O ARQUIVO 
                If System.IO.File.Exists(CaminhoZIP + NomeArquivoZip) Then System.IO.File.Delete(CaminhoZIP + NomeArquivoZip)

                ' By this point any earlier zip has already been deleted, so a missing source
                ' leaves no archive behind.
                If Not System.IO.File.Exists(Caminho + NomeArquivo) Then
                    MontaMsgBox("Arquivo " + Caminho + NomeArquivo + " não foi encontrado para ser comprimido!", 3, ClassesSelleRioNet.Configuracoes.Config.paf_nome)
                    Return False
                End If

                'C R I A   
                Controle.Password = Password
                ' Controle defaults to Nothing. Without a control instance this throws, and the
                ' Catch shows the error and returns False.
                Controle.CreateZip(CaminhoZIP + NomeArquivoZip, "")
                Try
                    Controle.PreservePaths = 0
                    Controle.BasePath = ""
                    Controle.AddFile(Caminho + NomeArquivo, "")
                Finally
                    Controle.Close()
                End Try

                Return True

            Catch ae As Exception

                ClasseFuncoesGerais.MontaMsgErro(ae.Message, True)
                ClasseFuncoesGerais.MontaInsertErro(ae.Message)
                Return False

            End Try
        End Function

        ''' <summary>
        ''' Responsável por compactar um arquivo ou todos os arquivos do diretório indicado
        ''' </summary>
        ''' <param name="CaminhoZIP">Caminho do arquivo .ZIP</param>
        ''' <param name="NomeArquivoZip">Nome do aquivo .ZIP</param>
        ''' <param name="Caminho">Caminho do diretório do arquivo</param>
        ''' <param name="NomeArquivo">Nome do arquivo a ser compactado</param>
        ''' <param name="ComprimiDirInteiro">Quando True, compacta todo o diretório, quando False, compacta o arquivo em NomeArquivo</param>
        ''' <param name="Password">Senha do ZIP</param>
        Public Shared Function ZipaArquivo(ByVal CaminhoZIP As String, ByVal NomeArquivoZip As String, ByVal Caminho As String, ByVal NomeArquivo As String, ByVal ComprimiDirInteiro As Boolean, ByVal Password As String) As Boolean
            ' Same concatenation rule as above: CaminhoZIP and Caminho need a trailing separator.
            Dim Origem As String = CaminhoZIP + NomeArquivoZip
            Dim Destino As String = Caminho + NomeArquivo
            Try

                'Apaga arquivo .zip se já existir
                Call SafeFileDelete(Origem)

                ' In whole-directory mode the check is skipped. A missing directory makes GetFiles
                ' throw, and the Catch returns False.
                If Not ComprimiDirInteiro AndAlso Not IO.File.Exists(Destino) Then
                    MontaMsgBox($"Arquivo {Destino} não foi encontrado para ser comprimido!", 3, ClassesSelleRioNet.Configuracoes.Config.paf_nome)
                    Return False
                End If

                Using zip As ZipFile = ZipFile.Create(Origem)
                    ' Entries are stored relative to Caminho. For example, Caminho "C:\Dados\" and
                    ' file "C:\Dados\venda.txt" give the entry "venda.txt".
                    zip.NameTransform = New ZipNameTransform(Caminho)
                    zip.Password = Password

                    'Se ComprimiDirInteiro = False, compacta apenas o arquivo NomeArquivo
                    If Not ComprimiDirInteiro Then
                        zip.BeginUpdate()
                        zip.Add(Destino)
                        zip.CommitUpdate()
                    Else
                        'Senão, compacta todos os arquivos do diretório
                        Dim infoDir As DirectoryInfo = New DirectoryInfo(Caminho)

                        ' Only top-level files are added; subdirectories are not walked.
                        For Each arquivo In infoDir.GetFiles("*.*")
                            'O próprio arquivo .ZIP recém criado não deve ser compactado
                            If arquivo.FullName <> Origem Then
                                zip.BeginUpdate()
                                zip.Add(arquivo.FullName)
                                zip.CommitUpdate()
                            End If
                        Next

                    End If
                End Using

                Return True

            Catch ae As Exception

                ClasseFuncoesGerais.MontaMsgErro(ae.Message, True)
                ClasseFuncoesGerais.MontaInsertErro(ae.Message)
                Return False

            End Try
        End Function
        ''' <summary>
        ''' Método antigo de compactar, porém com o uso do controle de Zip que existe na pasta "InnerApps"
        ''' </summary>
        Public Shared Function MetodoAntigoZipaArquivo(ByVal CaminhoZIP As String, ByVal NomeArquivoZip As String, ByVal Caminho As String, ByVal NomeArquivo As String, ByVal Senha As String, Optional ByVal Controle As AxACTIVEZIPLib.AxActiveZip = Nothing) As Boolean
            ' Always compresses a single file (ComprimiDirInteiro = False).
            Return MetodoAntigoZipaArquivo(CaminhoZIP, NomeArquivoZip, Caminho, NomeArquivo, False, Senha, Controle)
        End Function
        ''' <summary>
        ''' Responsável por compactar um arquivo
        ''' </summary>
        ''' <param name="CaminhoZIP">Caminho do arquivo .ZIP</param>
        ''' <param name="NomeArquivoZip">Nome do aquivo .ZIP</param>
        ''' <param name="Caminho">Caminho do diretório do arquivo</param>
        ''' <param name="NomeArquivo">Nome do arquivo a ser compactado</param>
        ''' <param name="Senha">Senha do ZIP</param>
        Public Shared Function ZipaArquivo(ByVal CaminhoZIP As String, ByVal NomeArquivoZip As String, ByVal Caminho As String, ByVal NomeArquivo As String, ByVal Senha As String) As Boolean
            ' Always compresses a single file (ComprimiDirInteiro = False).
            Return ZipaArquivo(CaminhoZIP, NomeArquivoZip, Caminho, NomeArquivo, False, Senha)
        End Function
        ''' <summary>
        ''' Responsável por compactar um arquivo sem senha
        ''' </summary>
        ''' <param name="CaminhoZIP">Caminho do arquivo .ZIP</param>
        ''' <param name="NomeArquivoZip">Nome do aquivo .ZIP</param>
        ''' <param name="Caminho">Caminho do diretório do arquivo</param>
        ''' <param name="NomeArquivo">Nome do arquivo a ser compactado</param>
        Public Shared Function ZipaArquivo(ByVal CaminhoZIP As String, ByVal NomeArquivoZip As String, ByVal Caminho As String, ByVal NomeArquivo As String) As Boolean
            Return ZipaArquivo(CaminhoZIP, NomeArquivoZip, Caminho, NomeArquivo, False, "")
        End Function

        ''' <summary>
        ''' Creates the directory together with any missing parent folders. Every exception is
        ''' swallowed and reported only as a False result.
        ''' </summary>
        Public Shared Function VerificaCaminho(ByVal Caminho As String) As Boolean

            Dim Sucesso As Boolean = False
            Try

                If Not Directory.Exists(Caminho) Then
                    Directory.CreateDirectory(Caminho)
                End If
                Sucesso = True

            Catch ex As Exception

            End Try

            Return Sucesso

        End Function

        ''' <summary>
        ''' Responsável por extrair o arquivo
        ''' </summary>
        ''' <param name="CaminhoZIP">Caminho do arquivo .ZIP</param>
        ''' <param name="NomeArquivoZip">Nome do aquivo .ZIP</param>
        ''' <param name="Caminho">Caminho do diretório do arquivo</param>
        ''' <param name="NomeArquivo">Nome do arquivo a ser extraido</param>
        Public Shared Function ZipExtrairArquivo(ByVal CaminhoZIP As String, ByVal NomeArquivoZip As String, ByVal Caminho As String, NomeArquivo As String) As Boolean
            ' Uses no password and shows errors.
            Return ZipExtrairArquivo(CaminhoZIP, NomeArquivoZip, Caminho, NomeArquivo, "", True)
        End Function

        ''' <summary>
        ''' Responsável por extrair o arquivo
        ''' </summary>
        ''' <param name="CaminhoZIP">Caminho do arquivo .ZIP</param>
        ''' <param name="NomeArquivoZip">Nome do aquivo .ZIP</param>
        ''' <param name="Caminho">Caminho do diretório do arquivo</param>
        ''' <param name="NomeArquivo">Nome do arquivo a ser extraido</param>
        Public Shared Function ZipExtrairArquivo(ByVal CaminhoZIP As String, ByVal NomeArquivoZip As String, ByVal Caminho As String, NomeArquivo As String, ByVal Senha As String, Optional ByVal mostrarErro As Boolean = True) As Boolean
            ' Sucesso stays False when the zip is missing or extraction fails.
            Dim Origem As String
            Dim Sucesso As Boolean = False
            Origem = CaminhoZIP + NomeArquivoZip
            Try
                'C H E C A   A   E X I S T E N C I A   D O   A R Q U I V O . Z I P 
                If Not IO.File.Exists(Origem) Then
                    ' This box appears only when mostrarErro is True.
                    If mostrarErro Then MsgBox($"Arquivo {Origem} nao foi encontrado !", MsgBoxStyle.Critical, ClassesSelleRioNet.Configuracoes.Config.paf_nome)
                    Exit Function
                End If

                ' The result is ignored. If creation failed, the extraction below fails and is
                ' logged.
                Call VerificaCaminho(Caminho)
                ' Removing the old copy means a stale file cannot remain when the archive lacks
                ' that entry.
                If IO.File.Exists(Caminho + NomeArquivo) Then Call SafeFileDelete(Caminho + NomeArquivo)

                Dim fz As New FastZip
                fz.Password = Senha
                ' Every entry in the archive is extracted, not only NomeArquivo.
                fz.ExtractZip(Origem, Caminho, "")
                Sucesso = True
            Catch ae As Exception
                ' mostrarErro is passed through to the error log call together with the archive
                ' path.
                ComCLS.cErro.GravaLogErro(ae, Nothing, "ArquivoZip:" & Origem, mostrarErro)
            End Try

            Return Sucesso

        End Function

        ''' <summary>
        ''' A missing file is ignored. Errors from Delete itself, such as a locked file, propagate.
        ''' </summary>
        Public Shared Sub SafeFileDelete(ByVal filePath As String)
            If IO.File.Exists(filePath) Then IO.File.Delete(filePath)
        End Sub

    End Class
End Namespace
