' Wraps the ANSI WinINet FTP functions declared below to upload, download, check and list files on
' an FTP server. It also creates local working folders, sends e-mail through System.Net.Mail and
' posts XML sales reports to a web service. Each FTP method opens its own InternetOpen handle and
' a passive InternetConnect session, reads the login directory, and changes into a subfolder of it
' ("wwwroot/", "database/" or a caller-given path). It then acts on that folder, closes both
' handles and records the outcome through GravaLogFTP. Downloads run DownloadFileFTP →
' SiteDownloadGenerico → ValidaFileOK, each step opening its own connection. Listing fills the
' shared Lista_Site array, which callers read after Lista_Arquivos_Site returns.
Imports System.Runtime.InteropServices
Imports Util
Imports System.Net.Mail
Imports ClassesMisterChefNet.Configuracoes

Namespace ClassesMisterChefNet

Public Class ClassesInternet
    Public Structure FILETIME    '//file time is  64 bit structure that holds 2  unsigned
        Public dwLowDate As Integer   '- The low order 32 bits of the file time
        Public dwHighDate As Integer  '- The high order 32 bits of the file time
    End Structure

    Public Structure SYSTEMTIME
        Public wYear As Integer
        Public wMonth As Integer
        Public wDayOfWeek As Integer
        Public wDay As Integer
        Public wHour As Integer
        Public wMinute As Integer
        Public wSecond As Integer
        Public wMillisecs As Integer
    End Structure
    Private webreq As System.Net.HttpWebRequest
    Private webresp As System.Net.HttpWebResponse
    Const FTP_TRANSFER_TYPE_UNKNOWN As Short = &H0S
    Const FTP_TRANSFER_TYPE_ASCII As Short = &H1S
    Const FTP_TRANSFER_TYPE_BINARY As Short = &H2S
    Const INTERNET_DEFAULT_FTP_PORT As Short = 21&
    Const INTERNET_SERVICE_FTP As Short = 1&
    ''' <summary>
    ''' Every InternetConnect call in this class passes this flag, because IIf(True,
    ''' INTERNET_FLAG_PASSIVE, 0) always evaluates to it, so all sessions use passive-mode data
    ''' connections.
    ''' </summary>
    Const INTERNET_FLAG_PASSIVE As Integer = &H8000000
    Const INTERNET_OPEN_TYPE_PRECONFIG As Short = 0&
    Const INTERNET_OPEN_TYPE_DIRECT As Short = 1&
    Const INTERNET_OPEN_TYPE_PROXY As Short = 3&
    Const INTERNET_OPEN_TYPE_PRECONFIG_WITH_NO_AUTOPROXY As Short = 4&
    ''' <summary>
    ''' Sizes both the null-filled buffer handed to FtpGetCurrentDirectory and the inline cFileName
    ''' buffer of WIN32_FIND_DATA.
    ''' </summary>
    Const MAX_PATH As Short = 260

    ''' <summary>
    ''' Filled in place by FtpFindFirstFile and InternetFindNextFile. cFileName is marshalled as a
    ''' fixed 260-character inline text field, and the code refills it with nulls before every
    ''' search call. Of the size fields, only nFileSizeLow is read, by ValidaFileOK.
    ''' </summary>
    Public Structure WIN32_FIND_DATA
        Public dwFileAttributes As Integer
        Public ftCreationTime As FILETIME
        Public ftLastAccessTime As FILETIME
        Public ftLastWriteTime As FILETIME
        Public nFileSizeHigh As Integer
        Public nFileSizeLow As Integer
        Public dwReserved0 As Integer
        Public dwReserved1 As Integer
        <VBFixedString(MAX_PATH), MarshalAs(UnmanagedType.ByValTStr, SizeConst:=MAX_PATH)> Public cFileName As String
        <VBFixedString(14), MarshalAs(UnmanagedType.ByValTStr, SizeConst:=14)> Public cAlternate As String
    End Structure

    ''' <summary>
    ''' One entry of Lista_Site, holding a single remote file name found by EnumFiles.
    ''' </summary>
    Structure Sit
        Dim arquivo As String
    End Structure

    Public Declare Function InternetDial Lib "wininet.dll" Alias "InternetDialA" (ByVal hwndParent As Integer, ByVal lpszConnectoid As String, ByVal dwFlags As Integer, ByRef lpdwConnection As Integer, ByVal dwReserved As Integer) As Integer

    Private Declare Function InternetCloseHandle Lib "wininet.dll" (ByVal hInet As Integer) As Short
    Private Declare Function InternetConnect Lib "wininet.dll" Alias "InternetConnectA" (ByVal hInternetSession As Integer, ByVal sServerName As String, ByVal nServerPort As Short, ByVal sUserName As String, ByVal sPassword As String, ByVal lService As Integer, ByVal lFlags As Integer, ByVal lContext As Integer) As Integer
    ' the proxy arguments are passed as Nothing: plain ANSI strings (Mono's marshalling of a VB
    ' Declare's ByVal String as a string buffer fails on Nothing)
    Private Declare Function InternetOpen Lib "wininet.dll" Alias "InternetOpenA" (<MarshalAs(UnmanagedType.LPStr)> ByVal sAgent As String, ByVal lAccessType As Integer, <MarshalAs(UnmanagedType.LPStr)> ByVal sProxyName As String, <MarshalAs(UnmanagedType.LPStr)> ByVal sProxyBypass As String, ByVal lFlags As Integer) As Integer
    Private Declare Function FtpSetCurrentDirectory Lib "wininet.dll" Alias "FtpSetCurrentDirectoryA" (ByVal hFtpSession As Integer, ByVal lpszDirectory As String) As Boolean
    ''' <summary>
    ''' The String argument serves as the output buffer: each caller pre-sizes it to MAX_PATH nulls
    ''' and afterwards trims it at the first null with SeparaNomeDiretorio.
    ''' </summary>
    Private Declare Function FtpGetCurrentDirectory Lib "wininet.dll" Alias "FtpGetCurrentDirectoryA" (ByVal hFtpSession As Integer, ByVal lpszCurrentDirectory As String, ByRef lpdwCurrentDirectory As Integer) As Integer
    Private Declare Function FtpCreateDirectory Lib "wininet.dll" Alias "FtpCreateDirectoryA" (ByVal hFtpSession As Integer, ByVal lpszDirectory As String) As Boolean
    Private Declare Function FtpRemoveDirectory Lib "wininet.dll" Alias "FtpRemoveDirectoryA" (ByVal hFtpSession As Integer, ByVal lpszDirectory As String) As Boolean
    Private Declare Function FtpDeleteFile Lib "wininet.dll" Alias "FtpDeleteFileA" (ByVal hFtpSession As Integer, ByVal lpszFileName As String) As Boolean
    Private Declare Function FtpRenameFile Lib "wininet.dll" Alias "FtpRenameFileA" (ByVal hFtpSession As Integer, ByVal lpszExisting As String, ByVal lpszNew As String) As Boolean
    Private Declare Function FtpGetFile Lib "wininet.dll" Alias "FtpGetFileA" (ByVal hConnect As Integer, ByVal lpszRemoteFile As String, ByVal lpszNewFile As String, ByVal fFailIfExists As Integer, ByVal dwFlagsAndAttributes As Integer, ByVal dwFlags As Integer, ByRef dwContext As Integer) As Boolean
    Private Declare Function FtpPutFile Lib "wininet.dll" Alias "FtpPutFileA" (ByVal hConnect As Integer, ByVal lpszLocalFile As String, ByVal lpszNewRemoteFile As String, ByVal dwFlags As Integer, ByVal dwContext As Integer) As Boolean
    Private Declare Function InternetGetLastResponseInfo Lib "wininet.dll" Alias "InternetGetLastResponseInfoA" (ByRef lpdwError As Integer, ByVal lpszBuffer As String, ByRef lpdwBufferLength As Integer) As Boolean
    Private Declare Function InternetFindNextFile Lib "wininet.dll" Alias "InternetFindNextFileA" (ByVal hFind As Integer, ByRef lpvFindData As WIN32_FIND_DATA) As Integer
    Private Declare Function FtpFindFirstFile Lib "wininet.dll" Alias "FtpFindFirstFileA" (ByVal hFtpSession As Integer, ByVal lpszSearchFile As String, ByRef lpFindFileData As WIN32_FIND_DATA, ByVal dwFlags As Integer, ByVal dwContent As Integer) As Integer
    ''' <summary>
    ''' Holds 1001 slots (indexes 0 to 1000). EnumFiles resets it on each call and fills it from
    ''' index 0 upward, so slots after the last name found keep arquivo = Nothing.
    ''' </summary>
    Public Lista_Site(1000) As Sit


    ''' <summary>
    ''' ComCLS.cErro receives e-mail failures in EnviarEmail; the separate cErro instance receives
    ''' exceptions from SiteDownloadGenerico.
    ''' </summary>
    Dim ComCLS As New ClasseFuncoesGerais
    Dim cErro As New claErro

    Private Const ConfigSenhaZip As String = "CHANGE_ME"
    Private Const PassiveConnection As Boolean = True

    ''' <summary>
    ''' Uploads the local file Arquivo (a full Windows path) into the remote folder Diretorio,
    ''' keeping only its bare file name on the server. It looks first under the login directory's
    ''' "wwwroot/" folder. Failing that, it creates the folder chain under "database/" and enters
    ''' that instead. Returns False and logs with action type 1 on any failure.
    ''' </summary>
    Public Function UploadArquivoFTP(ByRef Endereco As String, ByRef Usuario As String, ByRef Password As String, ByRef Diretorio As String, ByRef Arquivo As String, ByVal Sobrepoe As Boolean, Optional ByVal FTPPorta As Integer = INTERNET_DEFAULT_FTP_PORT) As Boolean
        ' The result starts as True, and every failure path sets it to False before leaving, so
        ' reaching the end without error means success.
        UploadArquivoFTP = True
        Dim Data_Movimento_Agora As Date
        Data_Movimento_Agora = Now
        Try
            Dim hInternet As Integer
            Dim hFTPSession As Integer
            Dim Diretorio_Login As String
            Dim coluna As Integer
            Dim PosicaoDiretorio As Integer
            Dim PosicaoArquivo As Integer
            Dim strProxy, strBypass, strAgent As String
            strAgent = "API-Guide sample program"
            strProxy = Nothing
            strBypass = Nothing
            ' No proxy names are passed; INTERNET_OPEN_TYPE_PRECONFIG makes WinINet take its
            ' access settings from the system configuration.
            hInternet = InternetOpen(strAgent, INTERNET_OPEN_TYPE_PRECONFIG, strProxy, strBypass, 0)
            hFTPSession = InternetConnect(hInternet, Endereco, FTPPorta, Usuario, Password, INTERNET_SERVICE_FTP, IIf(True, INTERNET_FLAG_PASSIVE, 0), 0)

            ' A zero session handle means the connection or login failed, so only the InternetOpen
            ' handle exists to close here.
            If hFTPSession = 0 Then
                UploadArquivoFTP = False
                InternetCloseHandle(hInternet)
                GravaLogFTP(1, Diretorio & " - " & Arquivo, "Diretório de Origem não encontrado.", Data_Movimento_Agora)
                Exit Function
            End If

            Diretorio_Login = New String(Chr(0), MAX_PATH)
            Call FtpGetCurrentDirectory(hFTPSession, Diretorio_Login, Len(Diretorio_Login))

            ' Cuts the null padding off the buffer; the next line then adds a trailing "/" to a
            ' non-empty result. For example, "/home/u" becomes "/home/u/", while an empty login
            ' directory stays empty, so the later paths become relative, such as "wwwroot/x".
            Diretorio_Login = SeparaNomeDiretorio(Diretorio_Login)
            If Diretorio_Login.Length > 0 AndAlso Not Diretorio_Login.EndsWith("/") Then Diretorio_Login = Diretorio_Login & "/"
            ' Entering the folder under "wwwroot/" is tried first. Only when that fails does the
            ' code switch to "database/", creating any missing levels.
            If Not FtpSetCurrentDirectory(hFTPSession, Diretorio_Login & "wwwroot/" & Diretorio) Then
                PosicaoArquivo = 1
                PosicaoDiretorio = 1
                ' Walks Diretorio character by character. Each "/" marks a prefix to enter or
                ' create, so for "a/b/c" the loop handles "a" at column 2 and "a/b" at column 4.
                For coluna = 1 To Diretorio.Length
                    If Mid(Diretorio, coluna, 1) = "/" Then
                        ' The result of FtpCreateDirectory is ignored; whether the folder can be
                        ' entered afterwards is what decides success, so a folder that already
                        ' exists or was created concurrently still passes.
                        If Not FtpSetCurrentDirectory(hFTPSession, Diretorio_Login & "database/" & Mid(Diretorio, 1, coluna - 1)) Then
                            Call FtpCreateDirectory(hFTPSession, Diretorio_Login & "database/" & Mid(Diretorio, 1, coluna - 1))
                            If Not FtpSetCurrentDirectory(hFTPSession, Diretorio_Login & "database/" & Mid(Diretorio, 1, coluna - 1)) Then
                                GravaLogFTP(1, Diretorio & " - " & Arquivo, "O diretório " & Diretorio & " não está disponível.", Data_Movimento_Agora)
                                MsgBox("O diretório " & Diretorio & " não está disponível, contate seu representante para verificar o problema !", MsgBoxStyle.Exclamation, "Envio de arquivo via internet")
                                InternetCloseHandle(hFTPSession)
                                InternetCloseHandle(hInternet)
                                UploadArquivoFTP = False
                                Exit Function
                            End If
                        End If
                    End If
                Next coluna
                ' After the loop, coluna equals Diretorio.Length + 1, so Mid(Diretorio, 1, coluna
                ' - 1) is the whole path: "a/b/c" gives Mid(..., 1, 5) = "a/b/c". With an empty
                ' Diretorio, the loop never runs and this resolves to the "database/" folder
                ' itself.
                If Not FtpSetCurrentDirectory(hFTPSession, Diretorio_Login & "database/" & Mid(Diretorio, 1, coluna - 1)) Then
                    Call FtpCreateDirectory(hFTPSession, Diretorio_Login & "database/" & Mid(Diretorio, 1, coluna - 1))
                    If Not FtpSetCurrentDirectory(hFTPSession, Diretorio_Login & "database/" & Mid(Diretorio, 1, coluna - 1)) Then
                        GravaLogFTP(1, Diretorio & " - " & Arquivo, "O diretório " & Diretorio & " não está disponível.", Data_Movimento_Agora)
                        MsgBox("O diretório " & Diretorio & " não está disponível, contate seu representante para verificar o problema !", MsgBoxStyle.Exclamation, "Envio de arquivo via internet")
                        InternetCloseHandle(hFTPSession)
                        InternetCloseHandle(hInternet)
                        UploadArquivoFTP = False
                        Exit Function
                    End If
                End If
            End If
            ' When overwriting, the remote file is deleted first under its bare name. The delete
            ' result is ignored, so an absent remote file does not stop the upload.
            If Sobrepoe Then
                Call FtpDeleteFile(hFTPSession, SeparaNomeArquivo(Arquivo))
            End If

            ' The remote name is the part of the local path after the last backslash, written into
            ' the current remote folder. The flags value 0 equals FTP_TRANSFER_TYPE_UNKNOWN.
            If Not FtpPutFile(hFTPSession, Arquivo, SeparaNomeArquivo(Arquivo), 0, 0) Then
                InternetCloseHandle(hFTPSession)
                InternetCloseHandle(hInternet)
                UploadArquivoFTP = False
                GravaLogFTP(1, Diretorio & " - " & Arquivo, "Erro na tentativa de enviar o Arquivo.", Data_Movimento_Agora)
                Exit Function
            End If
            InternetCloseHandle(hFTPSession)
            InternetCloseHandle(hInternet)
            ' An empty description is logged on success, which GravaLogFTP records as Status 0.
            GravaLogFTP(1, Diretorio & " - " & Arquivo, "", Data_Movimento_Agora)
        Catch e As Exception
            UploadArquivoFTP = False
            GravaLogFTP(1, Diretorio & " - " & Arquivo, e.Message, Data_Movimento_Agora)
            MsgBox(e.Message)
        End Try
    End Function
    ''' <summary>
    ''' Returns the text before the first Chr(0) in a null-padded buffer. If the very first
    ''' character is a null, or no null is present, Separador stays 1 and the result is an empty
    ''' string.
    ''' </summary>
    Function SeparaNomeDiretorio(ByRef Arquivo As String) As String
        Try
            Dim Separador
            Dim i
            Separador = 1
            For i = 1 To Len(Arquivo)
                If Mid(Arquivo, i, 1) = Chr(0) Then
                    Separador = i
                    Exit For
                End If
            Next i
            ' For example, "/home/u" followed by 253 nulls has its first null at position 8, so
            ' Mid(..., 1, 7) returns "/home/u".
            SeparaNomeDiretorio = Mid(Arquivo, 1, Separador - 1)
        Catch e As Exception
            MsgBox(e.Message)
        End Try
    End Function
    ''' <summary>
    ''' Returns the part after the last backslash by scanning from the end.
    ''' </summary>
    Function SeparaNomeArquivo(ByRef Arquivo As String) As String
        Try
            Dim Separador
            Dim i
            Separador = 1
            For i = Len(Arquivo) To 1 Step -1
                If Mid(Arquivo, i, 1) = "\" Then
                    Separador = i
                    Exit For
                End If
            Next i
            ' For "C:\x\a.zip", the last backslash is at 5, so Mid(..., 6, 10 - 5 + 1) returns
            ' "a.zip"; Mid stops at the end of the string even though the length asked for exceeds
            ' what remains.
            SeparaNomeArquivo = Mid(Arquivo, Separador + 1, (Len(Arquivo) - Separador) + 1)
        Catch e As Exception
            MsgBox(e.Message)
        End Try
    End Function
    ''' <summary>
    ''' Builds an FTP log record and saves it. In this class, TipoAcao is 1 for uploads and 0 for
    ''' downloads, DataInicio is the moment the calling method started, and DataTermino is taken
    ''' now.
    ''' </summary>
    Function GravaLogFTP(ByVal TipoAcao As Integer, ByVal Arquivo As String, ByVal DescricaoErro As String, ByVal DataInicio As Date)
        Dim LogFTPCLS As New FTP
        LogFTPCLS.TipoAcao = TipoAcao
        LogFTPCLS.Arquivo = Arquivo
        LogFTPCLS.DataInicio = DataInicio
        LogFTPCLS.DataTermino = Now
        LogFTPCLS.ErroFtp = DescricaoErro
        ' Any non-empty description marks the record as failed (Status 1); an empty one marks
        ' success (Status 0).
        LogFTPCLS.Status = IIf(DescricaoErro <> "", 1, 0)
        LogFTPCLS.GravaLogFTP()
    End Function
    ''' <summary>
    ''' Downloads the first remote file matching the pattern arqExtension into arqDestino. It can
    ''' check the local size against the server's and retry. Unless arqDelete is False, it then
    ''' deletes the remote copy. Returns True only after all of these steps succeed, and logs every
    ''' outcome with action type 0.
    ''' </summary>
    Public Function SiteDownloadGenerico(ByVal ftpSite As String, ByVal ftpUsuario As String, ByVal ftpSenha As String, ByVal arqDiretorio As String, ByVal arqDestino As String, ByVal arqExtension As String, Optional ByVal arqValida As Boolean = False, Optional ByVal arqDelete As Boolean = True, Optional ByVal Diretorio_Padrao As Boolean = True, Optional ByVal FTPPorta As Integer = INTERNET_DEFAULT_FTP_PORT) As Boolean
        SiteDownloadGenerico = False
        Dim Data_Movimento_Agora As Date
        Data_Movimento_Agora = Now
        Try
            Dim hInternet As Long
            Dim hFTPSession As Long
            Dim DadosArquivo As WIN32_FIND_DATA
            Dim hFind As Integer
            Dim NomeArquivoServidor As String
            Dim strFileSize As String
            Dim strAgent, strProxy, strBypass As String
            Dim Diretorio_Login As String
            ' Counts failed size checks; together with the test further down, it allows at most
            ' four downloads per call.
            Dim tentativas As Integer = 0
            ' Each pass opens a fresh connection, because a failed check closes both handles
            ' before Continue Do, and ValidaFileOK uses its own separate connection.
            Do
                strAgent = "API-Guide sample program"
                strProxy = Nothing
                strBypass = Nothing

                hInternet = InternetOpen(strAgent, INTERNET_OPEN_TYPE_PRECONFIG, strProxy, strBypass, 0)
                hFTPSession = InternetConnect(hInternet, ftpSite, FTPPorta, ftpUsuario, ftpSenha, INTERNET_SERVICE_FTP, IIf(True, INTERNET_FLAG_PASSIVE, 0), 0)
                If hFTPSession = 0 Then
                    InternetCloseHandle(hInternet)
                    GravaLogFTP(0, arqDiretorio, "Diretório de Origem não encontrado.", Data_Movimento_Agora)
                    SiteDownloadGenerico = False
                    Exit Function
                End If

                ' Unlike the upload path, no trailing "/" is added here; "/database/" supplies its
                ' own leading slash, while the other branch joins arqDiretorio directly to the
                ' login directory.
                Diretorio_Login = New String(Chr(0), MAX_PATH)
                Call FtpGetCurrentDirectory(hFTPSession, Diretorio_Login, Len(Diretorio_Login))
                Diretorio_Login = SeparaNomeDiretorio(Diretorio_Login)
                ' When Diretorio_Padrao is True, the folder is looked for under the "database"
                ' subfolder of the login directory; otherwise arqDiretorio is taken relative to
                ' the login directory itself.
                If Diretorio_Padrao Then
                    If Not FtpSetCurrentDirectory(hFTPSession, Diretorio_Login & "/database/" & arqDiretorio) Then
                        If Not FtpSetCurrentDirectory(hFTPSession, Diretorio_Login & "/database/" & arqDiretorio) Then
                            InternetCloseHandle(hFTPSession)
                            InternetCloseHandle(hInternet)
                            GravaLogFTP(0, arqDiretorio, "O Diretório não pode ser listado.", Data_Movimento_Agora)
                            SiteDownloadGenerico = False
                            Exit Function
                        End If
                    End If
                Else
                    If Not FtpSetCurrentDirectory(hFTPSession, Diretorio_Login & arqDiretorio) Then
                        If Not FtpSetCurrentDirectory(hFTPSession, Diretorio_Login & arqDiretorio) Then
                            InternetCloseHandle(hFTPSession)
                            InternetCloseHandle(hInternet)
                            GravaLogFTP(0, arqDiretorio, "O Diretório de Origem não pode ser setado.", Data_Movimento_Agora)
                            SiteDownloadGenerico = False
                            Exit Function
                        End If
                    End If
                End If

                DadosArquivo.cFileName = New String(Chr(0), MAX_PATH)
                ' Only the first match is used. If nothing matches, the method leaves with its
                ' initial False, which is what ends the draining loop in DownloadFileFTP.
                hFind = FtpFindFirstFile(hFTPSession, arqExtension, DadosArquivo, 0, 0)
                If hFind = 0 Then
                    InternetCloseHandle(hFTPSession)
                    InternetCloseHandle(hInternet)
                    GravaLogFTP(0, arqDiretorio, "Arquivo de Origem não encontrado.", Data_Movimento_Agora)
                    Exit Function
                End If
                NomeArquivoServidor = DadosArquivo.cFileName
                ' The search handle is closed straight away, so each call handles exactly one
                ' file.
                InternetCloseHandle(hFind)
                ' The server-supplied name becomes part of a local path. Rejecting empty names,
                ' "." and "..", and names with invalid file-name characters (which include the
                ' directory separator) keeps the target a single file inside arqDestino.
                If Not NomeArquivoLocalValido(NomeArquivoServidor) Then
                    InternetCloseHandle(hFTPSession)
                    InternetCloseHandle(hInternet)
                    SiteDownloadGenerico = False
                    GravaLogFTP(0, arqDiretorio, "Nome de arquivo de origem inválido.", Data_Movimento_Agora)
                    Exit Function
                End If
                ' Passing fFailIfExists = 0 overwrites an existing local file. The local path is a
                ' plain concatenation, so arqDestino must end with a separator.
                If Not FtpGetFile(hFTPSession, NomeArquivoServidor, arqDestino & NomeArquivoServidor, 0, 0, 0, 0) Then
                    InternetCloseHandle(hFTPSession)
                    InternetCloseHandle(hInternet)
                    SiteDownloadGenerico = False
                    GravaLogFTP(0, arqDiretorio, "Erro na transferência do arquivo.", Data_Movimento_Agora)
                    Exit Function
                End If
                If arqValida Then
                    strFileSize = "0"
                    If System.IO.File.Exists(arqDestino & NomeArquivoServidor) Then strFileSize = FileLen(arqDestino & NomeArquivoServidor)
                    ' The exact downloaded name is passed as ValidaFileOK's search pattern.
                    ' Because DestinoPC is set, a size mismatch there deletes the local copy
                    ' before the next attempt.
                    If ValidaFileOK(ftpSite, ftpUsuario, ftpSenha, arqDiretorio, NomeArquivoServidor, strFileSize, arqDestino, FTPPorta) Then
                    Else
                        ' Retry trace: failures on passes 1, 2 and 3 raise tentativas to 1, 2 and
                        ' 3, and a failure on pass 4 finds tentativas >= 3 and gives up. That
                        ' makes four downloads at most.
                        If tentativas >= 3 Then
                            InternetCloseHandle(hFTPSession)
                            InternetCloseHandle(hInternet)
                            SiteDownloadGenerico = False
                            GravaLogFTP(0, arqDiretorio, "Arquivo não validado.", Data_Movimento_Agora)
                            Exit Function
                        End If
                        InternetCloseHandle(hFTPSession)
                        InternetCloseHandle(hInternet)
                        tentativas += 1
                        Continue Do
                    End If
                End If
                ' The loop body runs once, unless a failed size check sends it back through
                ' Continue Do.
                Exit Do
            Loop
            If arqDelete = False Then
            Else
                ' Deleting the remote copy is what lets the next call from DownloadFileFTP find
                ' the following file. A failed delete returns False even though the local file is
                ' already in place.
                If Not FtpDeleteFile(hFTPSession, NomeArquivoServidor) Then
                    InternetCloseHandle(hFTPSession)
                    InternetCloseHandle(hInternet)
                    SiteDownloadGenerico = False
                    GravaLogFTP(0, arqDiretorio, "Erro na deleção do arquivo.", Data_Movimento_Agora)
                    Exit Function
                End If
            End If
            InternetCloseHandle(hFTPSession)
            InternetCloseHandle(hInternet)
            SiteDownloadGenerico = True
            GravaLogFTP(0, arqDiretorio, "", Data_Movimento_Agora)
        Catch e As Exception
            GravaLogFTP(0, arqDiretorio, e.Message.ToString, Data_Movimento_Agora)
            MsgBox(e.Message)
            ' False is passed as the last argument here, while the MsgBox on the previous line
            ' already shows the message.
            cErro.GravaLogErro(e, Me, "", False)
        End Try
    End Function

    ''' <summary>
    ''' Connects on the default FTP port, enters diretorio_site under the login directory and fills
    ''' Lista_Site with the ".zip" names there. Returns False on connection or folder failure.
    ''' </summary>
    Public Function Lista_Arquivos_Site(ByVal site As String, ByVal log_in_site As String, ByVal senha_site As String, ByVal diretorio_site As String) As Boolean
        Lista_Arquivos_Site = False

        Dim hInternet As Long
        Dim hFTPSession As Long
        Dim strAgent, strProxy, strBypass As String
        Dim Diretorio_Login As String

        Try
            strAgent = "API-Guide sample program"
            strProxy = Nothing
            strBypass = Nothing

            hInternet = InternetOpen(strAgent, INTERNET_OPEN_TYPE_PRECONFIG, strProxy, strBypass, 0)
            hFTPSession = InternetConnect(hInternet, site, INTERNET_DEFAULT_FTP_PORT, log_in_site, senha_site, INTERNET_SERVICE_FTP, IIf(True, INTERNET_FLAG_PASSIVE, 0), 0)
            If hFTPSession = 0 Then
                InternetCloseHandle(hInternet)
                Lista_Arquivos_Site = False
                Exit Function
            End If

            Diretorio_Login = New String(Chr(0), MAX_PATH)
            Call FtpGetCurrentDirectory(hFTPSession, Diretorio_Login, Len(Diretorio_Login))
            Diretorio_Login = SeparaNomeDiretorio(Diretorio_Login)

            ' The login directory is not given a trailing "/" here, so diretorio_site must bring
            ' its own separator when the login directory is not empty.
            If Not FtpSetCurrentDirectory(hFTPSession, Diretorio_Login & diretorio_site) Then
                If Not FtpSetCurrentDirectory(hFTPSession, Diretorio_Login & diretorio_site) Then
                    InternetCloseHandle(hFTPSession)
                    InternetCloseHandle(hInternet)
                    Lista_Arquivos_Site = False
                    Exit Function
                End If
            End If

            ' On return, the names sit in Lista_Site for the caller to read.
            If Not EnumFiles(hFTPSession) Then
                InternetCloseHandle(hFTPSession)
                InternetCloseHandle(hInternet)
                Lista_Arquivos_Site = False
                Exit Function
            End If

            InternetCloseHandle(hFTPSession)
            InternetCloseHandle(hInternet)

            Lista_Arquivos_Site = True
        Catch e As Exception
            MsgBox(e.Message)
        End Try
    End Function

    ''' <summary>
    ''' Fills Lista_Site with the names of all ".zip" files in the session's current remote folder.
    ''' </summary>
    Public Function EnumFiles(ByVal hConnection As Long) As Boolean
        Try

            Dim wfdFiles As WIN32_FIND_DATA
            Dim lEnumHandle As Integer
            Dim iRet As Integer

            ' ReDim without Preserve discards the previous listing, so each call starts from 1001
            ' empty slots.
            ReDim Lista_Site(1000)
            ' The result is set to True before searching, so a folder with no ".zip" files still
            ' returns True with an empty list.
            EnumFiles = True


            wfdFiles.cFileName = New String(Chr(0), MAX_PATH)

            lEnumHandle = FtpFindFirstFile(hConnection, "*.zip", wfdFiles, 0, 0)
            If lEnumHandle = 0 Then
                Exit Function

            Else
                Dim i
                i = 0
                ' Slot 0 gets the first match; the marshalled cFileName already ends at the name's
                ' terminating null.
                Lista_Site(i).arquivo = wfdFiles.cFileName
                Do
                    i += 1
                    wfdFiles.cFileName = New String(Chr(0), MAX_PATH)
                    ' InternetFindNextFile returns 0 when no files remain, which ends the loop;
                    ' the slot just prepared stays empty.
                    iRet = InternetFindNextFile(lEnumHandle, wfdFiles)
                    If 0 = iRet Then Exit Do
                    ' Keeps only the text before the first null. If a folder holds more than 1001
                    ' matches, writing slot 1001 raises an exception, which is caught below, so
                    ' the list keeps the first 1001 names.
                    Lista_Site(i).arquivo = Split(wfdFiles.cFileName, Chr(0))(0)
                Loop

                InternetCloseHandle(lEnumHandle)
            End If

        Catch e As Exception
            MsgBox(e.Message)
        End Try
    End Function

    ''' <summary>
    ''' Runs SiteDownloadGenerico either repeatedly or once. Note that arqCaminho here is passed on
    ''' as the local destination folder.
    ''' </summary>
    Public Function DownloadFileFTP(ByVal arqCaminho As String, ByVal arqDiretorio As String, ByVal ftpSite As String, ByVal ftpUsuario As String, ByVal ftpSenha As String, ByVal arqExtension As String, Optional ByVal arqValida As Boolean = False, Optional ByVal arqDelete As Boolean = True, Optional ByVal Diretorio_Padrao As Boolean = True, Optional ByVal FTPPorta As Integer = INTERNET_DEFAULT_FTP_PORT) As Boolean
        DownloadFileFTP = False
        Try
            Dim Resultado As Boolean
            ' With deletion on, each successful call removes the remote file it fetched, so
            ' repeating until a call returns False drains every matching file. The loop ends on
            ' the first failure, including "no file found".
            If arqDelete = True Then
                Do
                    Resultado = SiteDownloadGenerico(ftpSite, ftpUsuario, ftpSenha, arqDiretorio, arqCaminho, arqExtension, arqValida, True, Diretorio_Padrao, FTPPorta)
                Loop Until Resultado = False
            Else
                ' Without deletion, the same first match would be fetched on every call, so a
                ' single call is made and its result decides.
                If SiteDownloadGenerico(ftpSite, ftpUsuario, ftpSenha, arqDiretorio, arqCaminho, arqExtension, arqValida, arqDelete, Diretorio_Padrao, FTPPorta) = False Then
                    DownloadFileFTP = False
                    Exit Function
                End If
            End If
            ' The draining branch reaches this line whatever its last call returned, so True here
            ' means the loop finished, not that any file arrived.
            DownloadFileFTP = True
        Catch e As Exception
            MsgBox(e.Message)
        End Try
    End Function

    ''' <summary>
    ''' Creates the folder tree under PathSistema &amp; "Dados\Fechamentos\". The path is
    ''' concatenated, so PathSistema must end with a backslash. Folders that already exist are left
    ''' as they are.
    ''' </summary>
    Public Function CriarCaminhoImportacao(ByVal PathSistema As String)
        Try
            Dim Path As String
            Path = PathSistema & "Dados\Fechamentos\"
            If Not System.IO.Directory.Exists(Path) Then System.IO.Directory.CreateDirectory(Path)
            If Not System.IO.Directory.Exists(Path & "Enviados\") Then System.IO.Directory.CreateDirectory(Path & "Enviados\")
            If Not System.IO.Directory.Exists(Path & "Enviados\Solicitacao\") Then System.IO.Directory.CreateDirectory(Path & "Enviados\Solicitacao\")
            If Not System.IO.Directory.Exists(Path & "Impressos\") Then System.IO.Directory.CreateDirectory(Path & "Impressos\")
            If Not System.IO.Directory.Exists(Path & "Pendentes\") Then System.IO.Directory.CreateDirectory(Path & "Pendentes\")
            If Not System.IO.Directory.Exists(Path & "Pendentes\Solicitacao\") Then System.IO.Directory.CreateDirectory(Path & "Pendentes\Solicitacao\")
            If Not System.IO.Directory.Exists(Path & "Recebidos\") Then System.IO.Directory.CreateDirectory(Path & "Recebidos\")
            If Not System.IO.Directory.Exists(Path & "Recebidos\Backup\") Then System.IO.Directory.CreateDirectory(Path & "Recebidos\Backup\")
            If Not System.IO.Directory.Exists(Path & "Recebidos\Pendentes\") Then System.IO.Directory.CreateDirectory(Path & "Recebidos\Pendentes\")
            If Not System.IO.Directory.Exists(Path & "Recebidos\Solicitacao\") Then System.IO.Directory.CreateDirectory(Path & "Recebidos\Solicitacao\")
        Catch e As Exception
            MsgBox(e.Message)
        End Try
    End Function

    ''' <summary>
    ''' Ensures the fixed product-import folder and its "Recebidos" subfolder exist.
    ''' </summary>
    Public Function CaminhoImportaProduto()
        Try
            Dim Path As String
            Path = "C:\Ms\MisterChefNet\Dados\Cadastros\"
            If Not System.IO.Directory.Exists(Path) Then System.IO.Directory.CreateDirectory(Path)
            Path = "C:\Ms\MisterChefNet\Dados\Cadastros\Recebidos\"
            If Not System.IO.Directory.Exists(Path) Then System.IO.Directory.CreateDirectory(Path)
        Catch e As Exception
            MsgBox(e.Message)
        End Try
    End Function

    ''' <summary>
    ''' Creates Caminho if it does not exist; failures only show a message box.
    ''' </summary>
    Public Function VerificaCaminho(ByVal Caminho As String)
        Try
            If Not System.IO.Directory.Exists(Caminho) Then System.IO.Directory.CreateDirectory(Caminho)
        Catch e As Exception
            MsgBox(e.Message)
        End Try
    End Function

    ''' <summary>
    ''' Ensures the fixed folder set exists. Returns True only when every folder was found or
    ''' created without an exception.
    ''' </summary>
    Public Function CaminhoCorporation() As Boolean
        CaminhoCorporation = False
        Try
            Dim Path As String
            Path = "C:\Ms\MisterChefNet\Dados\Corporation\"
            If Not System.IO.Directory.Exists(Path) Then System.IO.Directory.CreateDirectory(Path)
            Path = "C:\Ms\MisterChefNet\Dados\Corporation\Backup\"
            If Not System.IO.Directory.Exists(Path) Then System.IO.Directory.CreateDirectory(Path)
            Path = "C:\Ms\MisterChefNet\Dados\Corporation\Clientes\"
            If Not System.IO.Directory.Exists(Path) Then System.IO.Directory.CreateDirectory(Path)
            Path = "C:\Ms\MisterChefNet\Dados\Corporation\Relatorio Diario\"
            If Not System.IO.Directory.Exists(Path) Then System.IO.Directory.CreateDirectory(Path)
            Path = "C:\Ms\MisterChefNet\Dados\Corporation\Relatorio Mensal\"
            If Not System.IO.Directory.Exists(Path) Then System.IO.Directory.CreateDirectory(Path)
            CaminhoCorporation = True
        Catch e As Exception
            MsgBox(e.Message)
        End Try
    End Function


    Public Function RenomeiaArquivoFTP(ByVal Site As String, ByVal Login As String, ByVal Password As String) As Boolean

        RenomeiaArquivoFTP = False

        Try
            RenomeiaArquivoFTP = True

        Catch e As Exception
            MsgBox(e.Message)
        End Try
    End Function

    ''' <summary>
    ''' Método que realiza o envio de um e-mail.
    ''' </summary>
    ''' <param name="strTO">E-mail do destinatário.</param>
    ''' <param name="strFrom">E-mail do remetente.</param>
    ''' <param name="strSmtpServer">Servidor SMTP do remetente.</param>
    ''' <param name="strSubject">Assunto do e-mail.</param>
    ''' <param name="strPathAnexo">Caminho do anexo.</param>
    ''' <param name="strBody">Corpo da mensagem.</param>
    ''' <param name="smtpUser">Usuário de acesso do SMTP do remetente.</param>
    ''' <param name="smtpPassword">Senha de acesso do SMTP do remetente.</param>
    ''' <param name="smtpPort">Número da porta do servidor SMTP.</param>
    ''' <param name="useSSL">Parâmetro indicado quando o servidor SMTP do remetente necessita de autenticação por SSL.</param>
    ''' <param name="exibirErro">Parâmetro que indica se o erro será exibido na tela caso ocorra</param>
    ''' <returns>Retorna True quando o e-mail for enviado com SUCESSO, caso contrário retornará False.</returns>
    ''' <remarks>
    ''' OBSERVAÇÕES:
    ''' 
    ''' 1) Atualmente este método foi projetado para enviar e-mails utilizando contas do GOOGLE ou HOTMAIL.
    ''' 
    ''' 2) Se for utilizada uma conta do hotmail/gmail, o usuário de acesso do smtp deve ser o próprio e-mail.
    ''' </remarks>
    Public Function EnviarEmail(ByVal strTO As String, ByVal strFrom As String, ByVal strSmtpServer As String, ByVal strSubject As String, _
                                ByVal strPathAnexo As String, ByVal strBody As String, ByVal smtpUser As String, ByVal smtpPassword As String, _
                                Optional ByVal smtpPort As Integer = 25, Optional ByVal useSSL As Boolean = False, Optional ByVal exibirErro As Boolean = True, Optional ByVal strEmailCentral As String = "", _
                                Optional ByVal dispararExcecao As Boolean = False) As Boolean
        ' Stays False unless Send completes, so a caught failure that is not rethrown returns
        ' False.
        Dim retorno As Boolean = False
        Dim contAnexo As Integer = 0
        Dim strNomeArquivoAnexo As String = String.Empty
        Dim anexo As System.Net.Mail.Attachment = Nothing

        Try
            Dim emailMsg As New System.Net.Mail.MailMessage
            Dim emailClient As New System.Net.Mail.SmtpClient(strSmtpServer)

            ' The SMTP user doubles as the sender's address in emailMsg.From, with strFrom used
            ' only as its display name.
            emailClient.Credentials = New System.Net.NetworkCredential(smtpUser, smtpPassword)

            ' A port of 0 or less leaves the SmtpClient at its default port.
            If (smtpPort > 0) Then emailClient.Port = smtpPort
            emailClient.EnableSsl = useSSL

            'seta informações do email
            emailMsg.From = New System.Net.Mail.MailAddress(smtpUser, strFrom)
            ' strTO must be a single well-formed address; a malformed one makes MailAddress throw,
            ' which ends in the Catch block.
            emailMsg.To.Add(New System.Net.Mail.MailAddress(strTO))

            ' A copy goes to the central address only when the configuration flag is on and a
            ' central address was given.
            If (Config.Config_Email_Enviar_Copia_Para_Central = True And strEmailCentral <> "") Then
                emailMsg.CC.Add(New System.Net.Mail.MailAddress(strEmailCentral))
            End If

            ' The body is always sent as HTML, so plain-text bodies lose their line breaks unless
            ' they carry markup.
            emailMsg.IsBodyHtml = True
            emailMsg.Subject = strSubject
            emailMsg.Body = strBody

            'anexa arquivo ao email
            If (strPathAnexo <> String.Empty) Then
                anexo = New System.Net.Mail.Attachment(strPathAnexo)
                emailMsg.Attachments.Add(anexo)
            End If

            'envia email
            emailClient.Send(emailMsg)

            'libera recursos
            emailMsg.Dispose()
            emailMsg = Nothing
            emailClient = Nothing

            ' The attachment holds the file open until disposed, so it is released here after
            ' sending.
            If (anexo IsNot Nothing) Then
                anexo.Dispose()
                anexo = Nothing
            End If

            retorno = True
        Catch ex As Exception
            ' On failure, the attachment is still disposed. Then either the exception goes to the
            ' caller (dispararExcecao) or it is logged, with exibirErro deciding whether it is
            ' also shown.
            If (anexo IsNot Nothing) Then anexo.Dispose()
            If dispararExcecao Then Throw ex
            ComCLS.cErro.GravaLogErro(ex, Nothing, "", exibirErro)
        End Try

        Return retorno
    End Function

    ''' <summary>
    ''' Sends a daily sales XML to the web service for the one group name handled below. Returns
    ''' True only when the service answers "true" in any letter case.
    ''' </summary>
    Public Function CaixaEnviaDayXML(ByVal Grupo As String, ByVal TextoXML As String) As Boolean
        CaixaEnviaDayXML = False
        Try
            Dim Resposta As String
            ' Any other group matches no Case, so the method returns False without a message.
            Select Case Grupo
                Case "SALAD CREATIONS"
                    Dim SendToCaixa As New com.ixmenix.socket.scr.Service
                    ' the service's address is a setting of the XML sending ([Envio XML] Url)
                    SendToCaixa.Url = Config.LeDadoArquivoIni("Envio XML", "Url", SendToCaixa.Url, "C:\Ms\Sellerionet\Sellerionet.ini")
                    ' The URL set on the line above comes from the ini file, and the proxy's own
                    ' built-in URL serves as the default when the setting is absent.
                    Resposta = SendToCaixa.ReportDailySales(TextoXML)
                    If UCase(Resposta) = "TRUE" Then
                        CaixaEnviaDayXML = True
                    Else
                        MsgBox(Resposta, MsgBoxStyle.Critical, Config.paf_nome)
                        ' Exit Try leaves the result at its initial False after showing the
                        ' service's reply.
                        Exit Try
                    End If
            End Select
        Catch e As System.Exception
            MsgBox(e.Message)
        End Try
    End Function

    ''' <summary>
    ''' Same flow as CaixaEnviaDayXML, but calls ReportWeeklySales.
    ''' </summary>
    Public Function CaixaEnviaWeeklyXML(ByVal Grupo As String, ByVal TextoXML As String) As Boolean
        CaixaEnviaWeeklyXML = False
        Try
            Dim Resposta As String
            Select Case Grupo
                Case "SALAD CREATIONS"
                    Dim SendToCaixa As New com.ixmenix.socket.scr.Service
                    ' the service's address is a setting of the XML sending ([Envio XML] Url)
                    SendToCaixa.Url = Config.LeDadoArquivoIni("Envio XML", "Url", SendToCaixa.Url, "C:\Ms\Sellerionet\Sellerionet.ini")
                    Resposta = SendToCaixa.ReportWeeklySales(TextoXML)
                    If UCase(Resposta) = "TRUE" Then
                        CaixaEnviaWeeklyXML = True
                    Else
                        MsgBox(Resposta, MsgBoxStyle.Critical, Config.paf_nome)
                        Exit Try
                    End If
            End Select
        Catch e As System.Exception
            MsgBox(e.Message)
        End Try
    End Function

    ''' <summary>
    ''' Opens and closes an FTP session on the default port. Returns True only when InternetConnect
    ''' returned a non-zero handle.
    ''' </summary>
    Public Function ValidaConexao(ByVal ServerName As String, ByVal sUserName As String, ByVal sPassword As String) As Boolean
        ValidaConexao = False
        Try
            Dim hInternet As Long
            Dim hFTPSession As Long

            Dim strAgent, strProxy, strBypass As String

            strAgent = "API-Guide sample program"
            strProxy = Nothing
            strBypass = Nothing

            hInternet = InternetOpen(strAgent, INTERNET_OPEN_TYPE_PRECONFIG, strProxy, strBypass, 0)

            hFTPSession = InternetConnect(hInternet, ServerName, INTERNET_DEFAULT_FTP_PORT, sUserName, sPassword, INTERNET_SERVICE_FTP, IIf(True, INTERNET_FLAG_PASSIVE, 0), 0)
            If hFTPSession = 0 Then
                InternetCloseHandle(hInternet)
                ValidaConexao = False
                Exit Try
            End If

            InternetCloseHandle(hFTPSession)
            InternetCloseHandle(hInternet)
            ' Any exception is swallowed without a message, so the result stays False.
            ValidaConexao = True

        Catch e As Exception
        End Try
    End Function
    ''' <summary>
    ''' VERIFICA ARQUIVO.
    ''' </summary>
    ''' <param name="Site"> Site de validação do arquivo</param>
    ''' <param name="Usuario">Login utilizado para o site</param>
    ''' <param name="Password">Senha utilizada para o site</param>
    ''' <param name="Diretorio">Diretório do arquivo</param>
    ''' <param name="Extensao">Extensão do arquivo</param>
    ''' <param name="Tamanho_Arq_Original">Tamanho original do arquivo</param>
    Public Function ValidaFileOK(ByVal Site As String, ByVal Usuario As String, ByVal Password As String, ByVal Diretorio As String, ByVal Extensao As String, ByVal Tamanho_Arq_Original As String, Optional ByVal DestinoPC As String = "", Optional ByVal FTPPorta As Integer = INTERNET_DEFAULT_FTP_PORT) As Boolean
        ' Compares the size of the first remote file matching Extensao with Tamanho_Arq_Original,
        ' allowing 10% either way. On a mismatch it deletes either the remote file (no DestinoPC,
        ' upload check) or the local copy, then returns False.
        ValidaFileOK = False
        Try
            Dim hInternet As Long
            Dim hFTPSession As Long
            Dim ftp_class As WIN32_FIND_DATA

            Dim lEnumHandle As Integer
            Dim NomeArquivoServidor As String
            Dim Tamanho_Arq_Copiado As String
            Dim ArqErrado As Boolean
            Dim Diretorio_Login As String

            Dim strAgent, strProxy, strBypass As String

            strAgent = "API-Guide sample program"
            strProxy = Nothing
            strBypass = Nothing

            hInternet = InternetOpen(strAgent, INTERNET_OPEN_TYPE_PRECONFIG, strProxy, strBypass, 0)
            hFTPSession = InternetConnect(hInternet, Site, FTPPorta, Usuario, Password, INTERNET_SERVICE_FTP, IIf(True, INTERNET_FLAG_PASSIVE, 0), 0)
            If hFTPSession = 0 Then
                InternetCloseHandle(hInternet)
                ValidaFileOK = False
                Exit Function
            End If

            Diretorio_Login = New String(Chr(0), MAX_PATH)
            Call FtpGetCurrentDirectory(hFTPSession, Diretorio_Login, Len(Diretorio_Login))
            Diretorio_Login = SeparaNomeDiretorio(Diretorio_Login)
            ' Adds the same trailing "/" as UploadArquivoFTP so both build identical folder paths.
            If Diretorio_Login.Length > 0 AndAlso Not Diretorio_Login.EndsWith("/") Then Diretorio_Login = Diretorio_Login & "/"

            ' An upload's check (no DestinoPC) looks first under "wwwroot/", where UploadArquivoFTP
            ' writes when that folder exists; a download's check looks under "database/" only.
            If Not (DestinoPC = "" AndAlso FtpSetCurrentDirectory(hFTPSession, Diretorio_Login & "wwwroot/" & Diretorio)) AndAlso Not FtpSetCurrentDirectory(hFTPSession, Diretorio_Login & "database/" & Diretorio) Then
                ValidaFileOK = False
                InternetCloseHandle(hFTPSession)
                InternetCloseHandle(hInternet)
                Exit Function
            End If

            ftp_class.cFileName = New String(Chr(0), MAX_PATH)
            ' Extensao is a search pattern. SiteDownloadGenerico passes the exact downloaded name,
            ' so the first match is that file.
            lEnumHandle = FtpFindFirstFile(hFTPSession, Extensao, ftp_class, 0, 0)

            If lEnumHandle = 0 Then
                ValidaFileOK = False
                InternetCloseHandle(hFTPSession)
                InternetCloseHandle(hInternet)
                Exit Function
            End If
            NomeArquivoServidor = ftp_class.cFileName
            InternetCloseHandle(lEnumHandle)
            ' Only the low 32-bit half of the remote size is read.
            Tamanho_Arq_Copiado = ftp_class.nFileSizeLow
            ArqErrado = False
            ' The accepted range is original ± 10%, bounds included: an original of 1000 accepts
            ' 900 to 1100, so 1101 or 899 fails. An empty or blank original parses as 0, and then
            ' only a remote size of 0 passes.
            If CDbl2(Tamanho_Arq_Copiado) > CDbl2(CDbl2(Tamanho_Arq_Original) + CDbl2(Tamanho_Arq_Original) / 100 * 10) Then
                ArqErrado = True
            End If
            If CDbl2(Tamanho_Arq_Copiado) < CDbl2(CDbl2(Tamanho_Arq_Original) - CDbl2(Tamanho_Arq_Original) / 100 * 10) Then
                ArqErrado = True
            End If
            If ArqErrado Then
                If DestinoPC = "" Then
                    Call FtpDeleteFile(hFTPSession, NomeArquivoServidor)
                ElseIf NomeArquivoLocalValido(NomeArquivoServidor) Then
                    System.IO.File.Delete(DestinoPC & NomeArquivoServidor)
                End If
                InternetCloseHandle(hFTPSession)
                InternetCloseHandle(hInternet)
                ValidaFileOK = False
                Exit Function
            End If
            InternetCloseHandle(hFTPSession)
            InternetCloseHandle(hInternet)
            ValidaFileOK = True
        Catch e As Exception
            MsgBox(e.Message)
        End Try
    End Function
    ''' <summary>
    ''' Accepts only a non-empty single file name: "." and "..", and any name containing an invalid
    ''' file-name character (directory separators included), are refused.
    ''' </summary>
    Private Function NomeArquivoLocalValido(ByVal NomeArquivo As String) As Boolean
        If String.IsNullOrEmpty(NomeArquivo) Then Return False
        If NomeArquivo = "." OrElse NomeArquivo = ".." Then Return False
        Return NomeArquivo.IndexOfAny(System.IO.Path.GetInvalidFileNameChars()) < 0
    End Function
    ''' <summary>
    ''' Parses text to Double, treating Nothing and blank text as 0.
    ''' </summary>
    Private Function CDbl2(ByVal Texto As String) As Double
        CDbl2 = Nothing
        Try
            ' In VB, comparing a String with Nothing treats Nothing as "", so an empty string also
            ' takes this branch.
            If Texto = Nothing Then
                CDbl2 = 0
            Else
                If Texto.Trim = "" Then
                    CDbl2 = 0
                Else
                    ' CDbl follows the current culture's number format, so "1.5" and "1,5" can
                    ' parse differently depending on the machine's settings.
                    CDbl2 = CDbl(Texto)
                End If
            End If
        Catch e As Exception
            ' On unparseable text, a message box appears and the result stays at its initial
            ' Nothing, which for a Double is 0.
            MsgBox(e.Message)
        End Try
    End Function
End Class
End Namespace
