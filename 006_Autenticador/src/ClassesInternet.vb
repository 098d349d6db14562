' Moves files between this machine and an FTP server through the WinINet API, and creates fixed
' local folder trees. Each FTP routine opens its own handle with InternetOpen and a session with
' InternetConnect on port 21 in passive mode. It then reads the server's starting directory,
' changes to a folder relative to it, does its work and closes both handles on its normal return
' paths. UploadArquivoFTP creates missing folders before sending a file, and SiteDownloadGenerico
' fetches and then deletes one matching file; VerificaBaixaArquivoFTP repeats that download until
' it fails. Lista_Arquivos_Site fills the shared Lista_Site array through EnumFiles, and errors
' are shown with MsgBox instead of being rethrown.
Option Strict Off
Option Explicit On 

Imports System
Imports System.Data.OleDb
Imports Microsoft.VisualBasic.Compatibility
Imports System.Text
Imports Microsoft.VisualBasic
Imports System.Configuration.Install
Imports System.Management
Imports System.Security.Cryptography
Imports System.DirectoryServices
Imports System.DirectoryServices.DirectoryEntry
Imports System.IO
Imports System.Security.Permissions
Imports System.Net
Imports SegurancaMisterChef
Imports System.Net.FtpWebResponse
Imports System.Net.FtpWebRequest
Imports ClassesMisterChefNet.ClasseFuncoesGerais

Public Class ClassesInternet
    Dim webreq As System.Net.HttpWebRequest
    Dim webresp As System.Net.HttpWebResponse

    Declare Function InternetDial Lib "wininet.dll" Alias "InternetDialA" (ByVal hwndParent As Integer, ByVal lpszConnectoid As String, ByVal dwFlags As Integer, ByRef lpdwConnection As Integer, ByVal dwReserved As Integer) As Integer
        ''' <summary>
        ''' Windows file time split into its low and high 32-bit halves, as WinINet writes it into
        ''' the find-data structure.
        ''' </summary>
        Public Structure FILETIME
            Dim dwLowDate As Integer
            Dim dwHighDate As Integer
        End Structure

        Public Structure SYSTEMTIME
            Dim wYear As Integer
            Dim wMonth As Integer
            Dim wDayOfWeek As Integer
            Dim wDay As Integer
            Dim wHour As Integer
            Dim wMinute As Integer
            Dim wSecond As Integer
            Dim wMillisecs As Integer
        End Structure

        ''' <summary>
        ''' Field order and sizes follow the Win32 find-data layout that FtpFindFirstFile and
        ''' InternetFindNextFile fill in, so fields must not be reordered or retyped.
        ''' </summary>
        Public Structure WIN32_FIND_DATA
            Dim dwFileAttributes As Integer
            Dim ftCreationTime As FILETIME
            Dim ftLastAccessTime As FILETIME
            Dim ftLastWriteTime As FILETIME
            Dim nFileSizeHigh As Integer
            Dim nFileSizeLow As Integer
            Dim dwReserved0 As Integer
            Dim dwReserved1 As Integer
            ''' <summary>
            ''' The name is marshalled as a fixed MAX_PATH character buffer, so callers prefill it
            ''' with Chr(0) and must treat the text after the first null as padding.
            ''' </summary>
            <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValTStr, SizeConst:=MAX_PATH)> _
            <VBFixedString(MAX_PATH)> Dim cFileName As String
            <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValTStr, SizeConst:=14)> _
            <VBFixedString(14)> Dim cAlternate As String
        End Structure

        Private Declare Function InternetCloseHandle Lib "wininet.dll" (ByVal hInet As Integer) As Short

        Private Declare Function InternetConnect Lib "wininet.dll" Alias "InternetConnectA" (ByVal hInternetSession As Integer, ByVal sServerName As String, ByVal nServerPort As Short, ByVal sUserName As String, ByVal sPassword As String, ByVal lService As Integer, ByVal lFlags As Integer, ByVal lContext As Integer) As Integer

        Private Declare Function InternetOpen Lib "wininet.dll" Alias "InternetOpenA" (ByVal sAgent As String, ByVal lAccessType As Integer, ByVal sProxyName As String, ByVal sProxyBypass As String, ByVal lFlags As Integer) As Integer


        Private Declare Function FtpSetCurrentDirectory Lib "wininet.dll" Alias "FtpSetCurrentDirectoryA" (ByVal hFtpSession As Integer, ByVal lpszDirectory As String) As Boolean

        ''' <summary>
        ''' The directory string must already hold room for the answer; the length argument is
        ''' passed by reference and tells the API how large that buffer is.
        ''' </summary>
        Private Declare Function FtpGetCurrentDirectory Lib "wininet.dll" Alias "FtpGetCurrentDirectoryA" (ByVal hFtpSession As Integer, ByVal lpszCurrentDirectory As String, ByRef lpdwCurrentDirectory As Integer) As Integer

        Private Declare Function FtpCreateDirectory Lib "wininet.dll" Alias "FtpCreateDirectoryA" (ByVal hFtpSession As Integer, ByVal lpszDirectory As String) As Boolean

        Private Declare Function FtpRemoveDirectory Lib "wininet.dll" Alias "FtpRemoveDirectoryA" (ByVal hFtpSession As Integer, ByVal lpszDirectory As String) As Boolean

        Private Declare Function FtpDeleteFile Lib "wininet.dll" Alias "FtpDeleteFileA" (ByVal hFtpSession As Integer, ByVal lpszFileName As String) As Boolean

        Private Declare Function FtpRenameFile Lib "wininet.dll" Alias "FtpRenameFileA" (ByVal hFtpSession As Integer, ByVal lpszExisting As String, ByVal lpszNew As String) As Boolean

        ''' <summary>
        ''' fFailIfExists is passed as False by the caller here, so an existing local file with the
        ''' same name is overwritten.
        ''' </summary>
        Private Declare Function FtpGetFile Lib "wininet.dll" Alias "FtpGetFileA" (ByVal hConnect As Integer, ByVal lpszRemoteFile As String, ByVal lpszNewFile As String, ByVal fFailIfExists As Integer, ByVal dwFlagsAndAttributes As Integer, ByVal dwFlags As Integer, ByRef dwContext As Integer) As Boolean

        Private Declare Function FtpPutFile Lib "wininet.dll" Alias "FtpPutFileA" (ByVal hConnect As Integer, ByVal lpszLocalFile As String, ByVal lpszNewRemoteFile As String, ByVal dwFlags As Integer, ByVal dwContext As Integer) As Boolean

        Private Declare Function InternetGetLastResponseInfo Lib "wininet.dll" Alias "InternetGetLastResponseInfoA" (ByRef lpdwError As Integer, ByVal lpszBuffer As String, ByRef lpdwBufferLength As Integer) As Boolean

        ''' <summary>
        ''' Returns zero when the search has no further entries, which is how EnumFiles ends its
        ''' loop.
        ''' </summary>
        Private Declare Function InternetFindNextFile Lib "wininet.dll" Alias "InternetFindNextFileA" (ByVal hFind As Integer, ByRef lpvFindData As WIN32_FIND_DATA) As Integer

        ' For listing directory contents
        Private Declare Function FtpFindFirstFile Lib "wininet.dll" Alias "FtpFindFirstFileA" (ByVal hFtpSession As Integer, ByVal lpszSearchFile As String, ByRef lpFindFileData As WIN32_FIND_DATA, ByVal dwFlags As Integer, ByVal dwContent As Integer) As Integer

        ' Transfer file across Internet options
        Private Const FTP_TRANSFER_TYPE_UNKNOWN As Short = &H0S

        ' Transfers a file in ASCII format.
        Private Const FTP_TRANSFER_TYPE_ASCII As Short = &H1S

        ' Transfers a file in Binary format.
        Private Const FTP_TRANSFER_TYPE_BINARY As Short = &H2S

        ' Default values for connecting to servers
        Private Const INTERNET_DEFAULT_FTP_PORT As Short = 21
        ''' <summary>
        ''' Selects the FTP service in InternetConnect; the three connect calls below all pass it.
        ''' </summary>
        Private Const INTERNET_SERVICE_FTP As Short = 1
        ' Internet option flags
        Private Const INTERNET_FLAG_PASSIVE As Integer = &H8000000 ' Uses passive FTP.

        ' Access method options for internet-based calls
        Private Const INTERNET_OPEN_TYPE_PRECONFIG As Short = &H0S ' Default value
        Private Const INTERNET_OPEN_TYPE_DIRECT As Short = &H1S ' Don't use a proxy
        Private Const INTERNET_OPEN_TYPE_PROXY As Short = &H3S ' Use a proxy
        Private Const INTERNET_OPEN_TYPE_PRECONFIG_WITH_NO_AUTOPROXY As Short = &H4S

        ' Other
        ' Max file path length
        Private Const MAX_PATH As Short = 260

    ''' <summary>
    ''' Shared result buffer written by EnumFiles, with slots 0 to 1000, giving 1001 names at most;
    ''' slots after the last name found stay Nothing.
    ''' </summary>
    Public Lista_Site(1000) As Sit

    Structure Sit
        Dim arquivo As String
    End Structure

    Dim UsarFuncao As New ClassesMisterChefNet.ClasseFuncoesGerais

    Const ConfigSenhaZip As String = "<senha-zip>"
    ''' <summary>
    ''' Because this is True, every InternetConnect call in the class receives INTERNET_FLAG_PASSIVE
    ''' through its IIf argument.
    ''' </summary>
    Const PassiveConnection As Boolean = True

    ''' <summary>
    ''' Sends local file Arquivo into database/Diretorio under the server's login directory and
    ''' creates each missing level of Diretorio on the way. Diretorio uses "/" separators, and the
    ''' remote name is the part of Arquivo after its last backslash. Returns False when the login
    ''' fails, when a folder cannot be reached after creation, or when FtpPutFile fails; Sobrepoe
    ''' deletes the remote file first.
    ''' </summary>
    Function UploadArquivoFTP(ByRef Endereco As String, ByRef Usuario As String, ByRef Password As String, ByRef Diretorio As String, ByRef Arquivo As String, ByVal Sobrepoe As Boolean) As Boolean
        UploadArquivoFTP = True

        Try

            Dim sCurrDir As String

            Dim ConX As Integer
            Dim ConX2 As Integer
            Dim hInternet As Integer
            Dim hFtpSession As Integer


            Dim sAgentString As String

            ' Get agent string
            sAgentString = "API-Guide sample program"

            ' Get connection handle
            hInternet = InternetOpen(sAgentString, INTERNET_OPEN_TYPE_PRECONFIG, vbNullString, vbNullString, 0)

            ' Get FTP session handle
            hFtpSession = InternetConnect(hInternet, Endereco, INTERNET_DEFAULT_FTP_PORT, Usuario, Password, INTERNET_SERVICE_FTP, IIf(PassiveConnection = True, INTERNET_FLAG_PASSIVE, 0), 0)
            ' A zero session handle means the connection or login failed, so only the internet
            ' handle exists to be closed.
            If hFtpSession = 0 Then
                UploadArquivoFTP = False
                InternetCloseHandle(hInternet)
                Exit Function
            Else

            End If

            ' Get the current directory
            sCurrDir = StrDup(MAX_PATH, Chr(0))
            ' The buffer starts as 260 nulls; the server path is written at its start and the
            ' remaining nulls are removed on the next line.
            FtpGetCurrentDirectory(hFtpSession, sCurrDir, Len(sCurrDir))
            ' For example, "/home/loja" followed by nulls becomes "/home/loja".
            sCurrDir = SeparaNomeDiretorio(sCurrDir)
            ' A trailing slash lets "database/" append as a child: "/home/loja" becomes
            ' "/home/loja/", and "/" is left as it is.
            If sCurrDir.Length > 0 AndAlso Not sCurrDir.EndsWith("/") Then sCurrDir = sCurrDir & "/"

            ' If the full target already exists, folder creation is skipped entirely.
            If FtpSetCurrentDirectory(hFtpSession, sCurrDir & "database/" & Diretorio) = False Then
                ConX = 1
                ConX2 = 1

                ' Each "/" in Diretorio marks the end of one level, and the prefix before it is
                ' created when it cannot be entered. For "a/b/c" the prefix is "a" at ConX 2 and
                ' "a/b" at ConX 4, and the last level is handled after the loop.
                For ConX = 1 To Diretorio.Length
                    If Mid(Diretorio, ConX, 1) = "/" Then

                        If FtpSetCurrentDirectory(hFtpSession, sCurrDir & "database/" & Mid(Diretorio, 1, ConX - 1)) = False Then
                            ' The result of FtpCreateDirectory is ignored; whether the level is
                            ' usable is decided by the FtpSetCurrentDirectory call that follows.
                            FtpCreateDirectory(hFtpSession, sCurrDir & "database/" & Mid(Diretorio, 1, ConX - 1))

                            If FtpSetCurrentDirectory(hFtpSession, sCurrDir & "database/" & Mid(Diretorio, 1, ConX - 1)) = False Then
                                MsgBox("O diretório " & Diretorio & " não está disponível, contate seu representante para verificar o problema !", MsgBoxStyle.Exclamation, "Envio de arquivo via internet")
                                InternetCloseHandle(hFtpSession)
                                InternetCloseHandle(hInternet)
                                Return False
                            End If
                        End If
                    End If
                Next ConX


                ' When the For loop ends, ConX is Diretorio.Length + 1, so this prefix is the
                ' whole Diretorio. Setting it leaves the session inside the target folder, which
                ' the relative remote name in FtpPutFile depends on.
                If FtpSetCurrentDirectory(hFtpSession, sCurrDir & "database/" & Mid(Diretorio, 1, ConX - 1)) = False Then
                    FtpCreateDirectory(hFtpSession, sCurrDir & "database/" & Mid(Diretorio, 1, ConX - 1))
                    If FtpSetCurrentDirectory(hFtpSession, sCurrDir & "database/" & Mid(Diretorio, 1, ConX - 1)) = False Then
                        MsgBox("O diretório " & Diretorio & " não está disponível, contate seu representante para verificar o problema !", MsgBoxStyle.Exclamation, "Envio de arquivo via internet")
                        InternetCloseHandle(hFtpSession)
                        InternetCloseHandle(hInternet)
                        Return False
                    End If
                End If

            End If

            ' The delete result is ignored, so overwrite mode also works when no remote file
            ' exists yet.
            If Sobrepoe = True Then
                FtpDeleteFile(hFtpSession, SeparaNomeArquivo(Arquivo))
            End If

            ' The remote name is relative to the folder entered above; "C:\envio\x.zip" is stored
            ' as "x.zip" with no explicit ASCII or binary mode.
            If FtpPutFile(hFtpSession, Arquivo, SeparaNomeArquivo(Arquivo), FTP_TRANSFER_TYPE_UNKNOWN, 0) = False Then

                InternetCloseHandle(hFtpSession)
                InternetCloseHandle(hInternet)
                Return False
            End If
            InternetCloseHandle(hFtpSession)
            InternetCloseHandle(hInternet)

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Returns the text before the first Chr(0) in Arquivo, which is how the null-padded buffer
    ''' from FtpGetCurrentDirectory is trimmed. The input must contain a null: without one Separador
    ''' stays 1 and the result is an empty string.
    ''' </summary>
    Function SeparaNomeDiretorio(ByRef Arquivo As String) As String

        Try
            Dim X
            Dim Separador

            Separador = 1

            For X = 1 To Len(Arquivo)
                If Mid(Arquivo, X, 1) = Chr(0) Then
                    Separador = X
                    Exit For
                End If

            Next
            ' With the first null at position 8, Mid keeps the 7 characters before it.
            SeparaNomeDiretorio = Mid(Arquivo, 1, (Separador - 1))

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Returns the text after the last backslash (Chr(92)), or the whole string when there is none,
    ''' because Separador then stays 0. For "C:\a\b.zip" the backslash is at 5, so Mid starts at 6
    ''' and Mid stops at the end of the string, giving "b.zip".
    ''' </summary>
    Function SeparaNomeArquivo(ByRef Arquivo As String) As String
        Try
            Dim X
            Dim Separador

            Separador = 0

            For X = Len(Arquivo) To 1 Step -1
                If Mid(Arquivo, X, 1) = Chr(92) Then
                    Separador = X
                    Exit For
                End If

            Next
            Return Mid(Arquivo, Separador + 1, Len(Arquivo) - Separador + 1)

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Downloads the first server file that matches the pattern Extensao (for example "*.zip") in
    ''' database/Diretorio to Destino plus its name, then deletes it from the server. Destino is
    ''' joined with no separator, so it needs a trailing backslash. Returns True only when both the
    ''' download and the delete succeed; a missing match or any failed step returns False.
    ''' </summary>
    Function SiteDownloadGenerico(ByVal Site As String, ByVal Usuario As String, ByVal Password As String, ByVal Diretorio As String, ByVal Destino As String, ByVal Extensao As String) As Boolean
        Dim varString As String
        Dim Ponteiro As WIN32_FIND_DATA
        Dim hFindFile As Integer

        SiteDownloadGenerico = False

        Try

            Dim sCurrDir As String

            Dim hInternet As Long
            Dim hFtpSession As Long


            Dim sAgentString As String

            ' Get agent string
            sAgentString = "API-Guide sample program"

            ' Get connection handle
            hInternet = InternetOpen(sAgentString, INTERNET_OPEN_TYPE_PRECONFIG, vbNullString, vbNullString, 0)

            ' Get FTP session handle
            hFtpSession = InternetConnect(hInternet, Site, INTERNET_DEFAULT_FTP_PORT, Usuario, Password, INTERNET_SERVICE_FTP, IIf(PassiveConnection = True, INTERNET_FLAG_PASSIVE, 0), 0)

            If hFtpSession = 0 Then
                SiteDownloadGenerico = False
                InternetCloseHandle(hInternet)
                Exit Function
            Else

            End If

            ' Get the current directory
            sCurrDir = StrDup(MAX_PATH, Chr(0))
            ' Same null-padded buffer and trimming as in UploadArquivoFTP, except that no trailing
            ' slash is added, so the "/" before database comes from the literal on the next line.
            FtpGetCurrentDirectory(hFtpSession, sCurrDir, Len(sCurrDir))
            sCurrDir = SeparaNomeDiretorio(sCurrDir)


            If FtpSetCurrentDirectory(hFtpSession, sCurrDir & "/database/" & Diretorio) = False Then
                If FtpSetCurrentDirectory(hFtpSession, sCurrDir & "/database/" & Diretorio) = False Then
                    InternetCloseHandle(hFtpSession)
                    InternetCloseHandle(hInternet)
                    SiteDownloadGenerico = False
                    Exit Function
                End If
            End If

            ' Prefills the name buffer so the fixed-length field has its full MAX_PATH size when
            ' it is marshalled.
            Ponteiro.cFileName = StrDup(MAX_PATH, Chr(0))

            ' Extensao is used as a search pattern relative to the folder just entered. A zero
            ' handle means nothing matched or the search failed, and the function then returns
            ' with its preset False.
            hFindFile = FtpFindFirstFile(hFtpSession, Extensao, Ponteiro, 0, 0)

            If hFindFile = 0 Then
                InternetCloseHandle(hFtpSession)
                InternetCloseHandle(hInternet)
                Exit Function
            End If

            ' Only the first match is taken; each call handles one file, and the caller drives the
            ' repetition.
            varString = Ponteiro.cFileName
            InternetCloseHandle(hFindFile)

            ' The server-supplied name is checked before it is appended to Destino, so a name
            ' holding a path separator or made only of dots cannot point outside that folder.
            If NomeArquivoLocalValido(varString) = False Then
                InternetCloseHandle(hFtpSession)
                InternetCloseHandle(hInternet)
                SiteDownloadGenerico = False
                Exit Function
            End If

            ' The fourth argument, False, overwrites an existing local file with the same name;
            ' for example Destino "C:\in\" and name "a.zip" give "C:\in\a.zip".
            If FtpGetFile(hFtpSession, varString, Destino & varString, False, 0, 0, 0) = False Then
                InternetCloseHandle(hFtpSession)
                InternetCloseHandle(hInternet)
                SiteDownloadGenerico = False
                Exit Function
            End If

            ' Deleting after a successful download means the next call finds the next file. If the
            ' delete fails, the local copy is kept but False is returned.
            If FtpDeleteFile(hFtpSession, varString) = False Then
                InternetCloseHandle(hFtpSession)
                InternetCloseHandle(hInternet)
                SiteDownloadGenerico = False
                Exit Function
            End If


            InternetCloseHandle(hFtpSession)
            InternetCloseHandle(hInternet)

            SiteDownloadGenerico = True


        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Accepts a bare file name: it rejects Nothing or "", any character that
    ''' Path.GetInvalidFileNameChars lists (which includes both slashes), and names made only of
    ''' spaces and dots. "a.zip" passes, while "..\x" and "..." fail.
    ''' </summary>
    Private Function NomeArquivoLocalValido(ByVal Nome As String) As Boolean
        If String.IsNullOrEmpty(Nome) Then Return False
        If Nome.IndexOfAny(Path.GetInvalidFileNameChars()) >= 0 Then Return False
        If Nome.Trim(" "c, "."c).Length = 0 Then Return False
        Return True
    End Function
    ''' <summary>
    ''' Connects, enters diretorio_site relative to the login directory, and lists its .zip files
    ''' into Lista_Site through EnumFiles. Unlike the other FTP routines, no "database" prefix is
    ''' added. Returns True when the listing succeeds, including when no file matches.
    ''' </summary>
    Function Lista_Arquivos_Site(ByVal site As String, ByVal log_in_site As String, ByVal senha_site As String, ByVal diretorio_site As String) As Boolean
        Lista_Arquivos_Site = False
        Try

            Dim sCurrDir As String

            Dim hInternet As Long
            Dim hFtpSession As Long


            Dim sAgentString As String

            ' Get agent string
            sAgentString = "API-Guide sample program"

            ' Get connection handle
            hInternet = InternetOpen(sAgentString, INTERNET_OPEN_TYPE_PRECONFIG, vbNullString, vbNullString, 0)

            ' Get FTP session handle
            hFtpSession = InternetConnect(hInternet, site, INTERNET_DEFAULT_FTP_PORT, log_in_site, senha_site, INTERNET_SERVICE_FTP, IIf(PassiveConnection = True, INTERNET_FLAG_PASSIVE, 0), 0)

            If hFtpSession = 0 Then
                Lista_Arquivos_Site = False
                InternetCloseHandle(hInternet)
                Exit Function
            Else

            End If

            ' Get the current directory
            sCurrDir = StrDup(MAX_PATH, Chr(0))
            FtpGetCurrentDirectory(hFtpSession, sCurrDir, Len(sCurrDir))
            sCurrDir = SeparaNomeDiretorio(sCurrDir)




            ' The two paths are joined with nothing between them, so diretorio_site must supply
            ' its own leading "/": "/home/loja" and "/in" give "/home/loja/in".
            If FtpSetCurrentDirectory(hFtpSession, sCurrDir & diretorio_site) = False Then
                If FtpSetCurrentDirectory(hFtpSession, sCurrDir & diretorio_site) = False Then
                    InternetCloseHandle(hFtpSession)
                    InternetCloseHandle(hInternet)
                    Lista_Arquivos_Site = False
                    Exit Function
                End If
            End If

            If EnumFiles(hFtpSession) = False Then
                InternetCloseHandle(hFtpSession)
                InternetCloseHandle(hInternet)
                Lista_Arquivos_Site = False
                Exit Function
            End If

            InternetCloseHandle(hFtpSession)
            InternetCloseHandle(hInternet)
            Lista_Arquivos_Site = True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Writes the names of *.zip files in the session's current folder into Lista_Site, starting at
    ''' index 0, without returning a count. Readers stop at the first Nothing entry. Returns True
    ''' when nothing matches; it returns False only when an exception is caught.
    ''' </summary>
    Function EnumFiles(ByVal hConnection As Long) As Boolean
        Dim hFindFile As Integer
        Try


            Dim WFD As WIN32_FIND_DATA
            Dim ret As Integer
            Dim X
            Dim ContaArquivo

            ' ReDim without Preserve discards the results of any previous call before the new
            ' listing starts.
            ReDim Lista_Site(1000)

            EnumFiles = True

            WFD.cFileName = StrDup(MAX_PATH, Chr(0))

            ' X is an unassigned Object, and concatenating Nothing gives "", so the pattern is
            ' just "*.zip".
            hFindFile = FtpFindFirstFile(hConnection, X & "*.zip", WFD, 0, 0)
            If hFindFile = 0 Then

                Exit Function

            Else
                ContaArquivo = 0
                Lista_Site(ContaArquivo).arquivo = WFD.cFileName
                Do
                    ' The index moves ahead before each fetch, so slot n holds the (n+1)th match.
                    ' A 1002nd match would raise an index error, which the Catch below turns into
                    ' a False result.
                    ContaArquivo = ContaArquivo + 1
                    WFD.cFileName = StrDup(MAX_PATH, Chr(0))
                    ret = InternetFindNextFile(hFindFile, WFD)
                    If ret = 0 Then Exit Do
                    ' Keeps only the text before the first null of the fixed-length name buffer.
                    Lista_Site(ContaArquivo).arquivo = Split(WFD.cFileName, Chr(0))(0)
                Loop
                InternetCloseHandle(hFindFile)

            End If

        Catch ex As Exception
            ' hFindFile is declared outside the Try, so the search handle can still be closed when
            ' an error interrupts the loop.
            If hFindFile <> 0 Then InternetCloseHandle(hFindFile)
            EnumFiles = False
            MsgBox(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Calls SiteDownloadGenerico repeatedly, and each pass reconnects, downloads one matching file
    ''' into Caminho and deletes it from the server, so the loop drains the folder. The first False
    ''' ends the loop, whether it came from "no file left" or from a failed step, and True is
    ''' returned in both cases.
    ''' </summary>
    Function VerificaBaixaArquivoFTP(ByVal Caminho As String, ByVal Diretorio As String, ByVal Endereco As String, ByVal Usuario As String, ByVal Password As String, ByVal Extensao As String) As Boolean
        VerificaBaixaArquivoFTP = False

        Try
            While True
                If SiteDownloadGenerico(Endereco, Usuario, Password, Diretorio, Caminho, Extensao) = False Then
                    Exit While
                End If
            End While
            VerificaBaixaArquivoFTP = True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Creates the fixed folder tree under Dados\Fechamentos when it is missing. CreateDirectory
    ''' also builds absent parents, so no folder depends on an earlier one. The function has no
    ''' return type and never assigns its result, so it returns Nothing.
    ''' </summary>
    Function CaminhoImportacao()
        Try

            ' The trailing backslash lets each subfolder name be appended directly.
            Dim DiretorioImportacao As String = "C:\Ms\MisterChefNet\Dados\Fechamentos\"

            If System.IO.Directory.Exists(DiretorioImportacao) = False Then
                System.IO.Directory.CreateDirectory(DiretorioImportacao)
            End If


            If System.IO.Directory.Exists(DiretorioImportacao & "Enviados\") = False Then
                System.IO.Directory.CreateDirectory(DiretorioImportacao & "Enviados\")
            End If

            If System.IO.Directory.Exists(DiretorioImportacao & "Enviados\Solicitacao\") = False Then
                System.IO.Directory.CreateDirectory(DiretorioImportacao & "Enviados\Solicitacao\")
            End If

            If System.IO.Directory.Exists(DiretorioImportacao & "Impressos\") = False Then
                System.IO.Directory.CreateDirectory(DiretorioImportacao & "Impressos\")
            End If

            If System.IO.Directory.Exists(DiretorioImportacao & "Pendentes\") = False Then
                System.IO.Directory.CreateDirectory(DiretorioImportacao & "Pendentes\")
            End If


            If System.IO.Directory.Exists(DiretorioImportacao & "Pendentes\Solicitacao\") = False Then
                System.IO.Directory.CreateDirectory(DiretorioImportacao & "Pendentes\Solicitacao\")
            End If

            If System.IO.Directory.Exists(DiretorioImportacao & "Recebidos\") = False Then
                System.IO.Directory.CreateDirectory(DiretorioImportacao & "Recebidos\")
            End If
            If System.IO.Directory.Exists(DiretorioImportacao & "Recebidos\Backup\") = False Then
                System.IO.Directory.CreateDirectory(DiretorioImportacao & "Recebidos\Backup\")
            End If

            If System.IO.Directory.Exists(DiretorioImportacao & "Recebidos\Pendentes\") = False Then
                System.IO.Directory.CreateDirectory(DiretorioImportacao & "Recebidos\Pendentes\")
            End If

            If System.IO.Directory.Exists(DiretorioImportacao & "Recebidos\Solicitacao\") = False Then
                System.IO.Directory.CreateDirectory(DiretorioImportacao & "Recebidos\Solicitacao\")
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function
    ''' <summary>
    ''' Creates Dados\Cadastros and its Recebidos subfolder when they are missing; it returns
    ''' Nothing like CaminhoImportacao.
    ''' </summary>
    Function CaminhoImportaProduto()
        Try

            Dim DiretorioProduto As String = "C:\Ms\MisterChefNet\Dados\Cadastros\"

            If System.IO.Directory.Exists(DiretorioProduto) = False Then
                System.IO.Directory.CreateDirectory(DiretorioProduto)
            End If

            DiretorioProduto = "C:\Ms\MisterChefNet\Dados\Cadastros\Recebidos\"

            If System.IO.Directory.Exists(DiretorioProduto) = False Then
                System.IO.Directory.CreateDirectory(DiretorioProduto)
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function
    ''' <summary>
    ''' Creates Caminho and any missing parents when the folder is absent. An invalid path or a
    ''' denied access is shown in a MsgBox instead of being raised.
    ''' </summary>
    Function VerificaCaminho(ByVal Caminho As String)
        Try

            If System.IO.Directory.Exists(Caminho) = False Then
                System.IO.Directory.CreateDirectory(Caminho)
            End If


        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Creates the Corporation folder and its four subfolders when they are missing. Returns True
    ''' only when all five calls complete without an exception.
    ''' </summary>
    Function CorporationPath() As Boolean
        CorporationPath = False
        Try
            Dim Caminho As String

            Caminho = "C:\Ms\MisterChefNet\Dados\Corporation\"

            If System.IO.Directory.Exists(Caminho) = False Then
                System.IO.Directory.CreateDirectory(Caminho)
            End If

            Caminho = "C:\Ms\MisterChefNet\Dados\Corporation\Backup\"

            If System.IO.Directory.Exists(Caminho) = False Then
                System.IO.Directory.CreateDirectory(Caminho)
            End If


            Caminho = "C:\Ms\MisterChefNet\Dados\Corporation\Clientes\"

            If System.IO.Directory.Exists(Caminho) = False Then
                System.IO.Directory.CreateDirectory(Caminho)
            End If


            Caminho = "C:\Ms\MisterChefNet\Dados\Corporation\Relatorio Diario\"

            If System.IO.Directory.Exists(Caminho) = False Then
                System.IO.Directory.CreateDirectory(Caminho)
            End If


            Caminho = "C:\Ms\MisterChefNet\Dados\Corporation\Relatorio Mensal\"

            If System.IO.Directory.Exists(Caminho) = False Then
                System.IO.Directory.CreateDirectory(Caminho)
            End If
            CorporationPath = True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

    Function RenomeiaArquivoFTP(ByVal Site As String, ByVal Login As String, ByVal Password As String) As Boolean
        RenomeiaArquivoFTP = False

        Try

            RenomeiaArquivoFTP = True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

End Class
