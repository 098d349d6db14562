' Shared helpers for a Windows Forms tools application. It holds modal pickers (password, stores,
' tables, period, value, e-mail and support screens) that report their outcome through
' module-level fields, query wrappers for SqlClient and a web-service proxy, and a
' one-file-per-session FTP downloader built on wininet. It also turns a fixed-width license key
' into global flags and runs a login check. Most data calls take a Web flag: True sends the
' command text through OpenWeb, False runs it through SqlClient on the given connection string.
' Lookups leave their results in ComCLS.Retorno1 to Retorno5, which callers read right after a
' True return.
Imports DevExpress.XtraGrid.Views.Grid
Imports System.Data.SqlClient
Imports System.IO
Imports Util.Conversoes.Converters


''' <summary>
''' Members are shared by the whole process, so results left in its public fields by one dialog or
''' lookup are what the next caller reads.
''' </summary>
Module Frm_FuncoesFerramentas

#Region "Declaração de conexões FTP"
    Private Const FTP_TRANSFER_TYPE_UNKNOWN As Short = 0
    Private Const FTP_TRANSFER_TYPE_ASCII As Short = 1
    Private Const FTP_TRANSFER_TYPE_BINARY As Short = 2
    ''' <summary>
    ''' Passed to InternetConnect as the server port for every session SiteDownloadGenerico opens.
    ''' </summary>
    Private Const INTERNET_DEFAULT_FTP_PORT As Short = 21
    Private Const INTERNET_SERVICE_FTP As Short = 1
    ''' <summary>
    ''' Added to the InternetConnect flags when PassiveConnection is True, asking wininet for a
    ''' passive-mode FTP session.
    ''' </summary>
    Private Const INTERNET_FLAG_PASSIVE As Integer = &H8000000
    ''' <summary>
    ''' Access type passed to InternetOpen, which makes wininet take its proxy settings from the
    ''' system configuration.
    ''' </summary>
    Private Const INTERNET_OPEN_TYPE_PRECONFIG As Short = 0
    Private Const INTERNET_OPEN_TYPE_DIRECT As Short = 1
    Private Const INTERNET_OPEN_TYPE_PROXY As Short = 3
    Private Const INTERNET_OPEN_TYPE_PRECONFIG_WITH_NO_AUTOPROXY As Short = 4
    ''' <summary>
    ''' Length in characters of the null-filled buffer handed to FtpGetCurrentDirectory and of the
    ''' fixed cFileName field of WIN32_FIND_DATA.
    ''' </summary>
    Private Const MAX_PATH As Short = 260
    ''' <summary>
    ''' Read by the IIf in SiteDownloadGenerico; while True every FTP session is opened in passive
    ''' mode.
    ''' </summary>
    Private Const PassiveConnection As Boolean = True
    Public ConfigSenhaZip As String = "SENHA_ZIP"
    ''' <summary>
    ''' Set by TelaVisitaMensalTELSAREX from its Atendimento argument instead of through a form
    ''' property, so the value stays here after that call returns.
    ''' </summary>
    Public arzAtendimentoFuncao As String
    Public AtivarCorte As Boolean
    ''' <summary>
    ''' Command text that ExeCMD writes to cmd's standard input; it has to be assigned before ExeCMD
    ''' runs.
    ''' </summary>
    Dim ScriptCommand As String
    ''' <summary>
    ''' Set False at the start of each SiteDownloadGenerico pass and True only after a file was
    ''' downloaded, and also deleted remotely when Mover is True; DownloadFileFTP reads it to decide
    ''' whether to ask for another file.
    ''' </summary>
    Private ArquivoBaixado As Boolean

    ''' <summary>
    ''' On each normal return after a successful InternetConnect, SiteDownloadGenerico closes the
    ''' connection handle before the session handle.
    ''' </summary>
    Private Declare Function InternetCloseHandle Lib "wininet.dll" (ByVal hInet As Integer) As Short
    Private Declare Function InternetConnect Lib "wininet.dll" Alias "InternetConnectA" (ByVal hInternetSession As Integer, ByVal sServerName As String, ByVal nServerPort As Short, ByVal sUserName As String, ByVal sPassword As String, ByVal lService As Integer, ByVal lFlags As Integer, ByVal lContext As Integer) As Integer
    Private Declare Function InternetOpen Lib "wininet.dll" Alias "InternetOpenA" (<System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.LPStr)> ByVal sAgent As String, ByVal lAccessType As Integer, <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.LPStr)> ByVal sProxyName As String, <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.LPStr)> ByVal sProxyBypass As String, ByVal lFlags As Integer) As Integer
    Private Declare Function FtpSetCurrentDirectory Lib "wininet.dll" Alias "FtpSetCurrentDirectoryA" (ByVal hFtpSession As Integer, ByVal lpszDirectory As String) As Boolean
    ''' <summary>
    ''' Writes the current remote directory into the caller's preallocated string and takes the
    ''' buffer length by reference; the unused tail stays null, which SeparaNomeDiretorio cuts off.
    ''' </summary>
    Private Declare Function FtpGetCurrentDirectory Lib "wininet.dll" Alias "FtpGetCurrentDirectoryA" (ByVal hFtpSession As Integer, ByVal lpszCurrentDirectory As String, ByRef lpdwCurrentDirectory As Integer) As Integer
    Private Declare Function FtpCreateDirectory Lib "wininet.dll" Alias "FtpCreateDirectoryA" (ByVal hFtpSession As Integer, ByVal lpszDirectory As String) As Boolean
    Private Declare Function FtpRemoveDirectory Lib "wininet.dll" Alias "FtpRemoveDirectoryA" (ByVal hFtpSession As Integer, ByVal lpszDirectory As String) As Boolean
    Private Declare Function FtpDeleteFile Lib "wininet.dll" Alias "FtpDeleteFileA" (ByVal hFtpSession As Integer, ByVal lpszFileName As String) As Boolean
    Private Declare Function FtpRenameFile Lib "wininet.dll" Alias "FtpRenameFileA" (ByVal hFtpSession As Integer, ByVal lpszExisting As String, ByVal lpszNew As String) As Boolean
    ''' <summary>
    ''' fFailIfExists 0 lets the download overwrite a local file, but SiteDownloadGenerico only
    ''' calls it after File.Exists has reported the target absent.
    ''' </summary>
    Private Declare Function FtpGetFile Lib "wininet.dll" Alias "FtpGetFileA" (ByVal hConnect As Integer, ByVal lpszRemoteFile As String, ByVal lpszNewFile As String, ByVal fFailIfExists As Integer, ByVal dwFlagsAndAttributes As Integer, ByVal dwFlags As Integer, ByRef dwContext As Integer) As Boolean
    Private Declare Function FtpPutFile Lib "wininet.dll" Alias "FtpPutFileA" (ByVal hConnect As Integer, ByVal lpszLocalFile As String, ByVal lpszNewRemoteFile As String, ByVal dwFlags As Integer, ByVal dwContext As Integer) As Boolean
    Private Declare Function InternetGetLastResponseInfo Lib "wininet.dll" Alias "InternetGetLastResponseInfoA" (ByRef lpdwError As Integer, ByVal lpszBuffer As String, ByRef lpdwBufferLength As Integer) As Boolean
    Private Declare Function InternetFindNextFile Lib "wininet.dll" Alias "InternetFindNextFileA" (ByVal hFind As Long, ByVal lpvFindData As WIN32_FIND_DATA) As Long
    ''' <summary>
    ''' Returns a search handle, or 0 when nothing matches or the search fails, and writes the first
    ''' matching entry into lpFindFileData with its name in the fixed-length cFileName field.
    ''' </summary>
    Private Declare Function FtpFindFirstFile Lib "wininet.dll" Alias "FtpFindFirstFileA" (ByVal hFtpSession As Integer, ByVal lpszSearchFile As String, ByRef lpFindFileData As WIN32_FIND_DATA, ByVal dwFlags As Integer, ByVal dwContent As Integer) As Integer
#End Region

    ''' <summary>
    ''' The two 32-bit halves of a 64-bit Windows file time, in the order the native structure lays
    ''' them out.
    ''' </summary>
    Public Structure FILETIME
        Dim dwLowDate As Integer
        Dim dwHighDate As Integer
    End Structure

    ''' <summary>
    ''' Element type of arzLoja, one store number per slot.
    ''' </summary>
    Public Structure Lojas
        Dim Numero As String
    End Structure

    ''' <summary>
    ''' Element type of TabelaEscolhida, one table name per slot.
    ''' </summary>
    Public Structure Tabelas
        Dim Tabela As String
    End Structure

    ''' <summary>
    ''' Managed copy of the native find-data record; the fixed-size string attributes make cFileName
    ''' and cAlternate marshal as inline character arrays of 260 and 14, so the layout matches what
    ''' FtpFindFirstFile writes.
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
        <VBFixedString(MAX_PATH), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValTStr, SizeConst:=MAX_PATH)> _
        Public cFileName As String
        <VBFixedString(14), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValTStr, SizeConst:=14)> _
        Public cAlternate As String

    End Structure

    ''' <summary>
    ''' Shared instance whose Retorno fields carry results out of ProcuraCampo1, ProcuraCampoBD2,
    ''' ProcuraCampoBD5 and the lookups in ChecaInicioPrograma, which all work on this same object.
    ''' </summary>
    Public ComCLS As New ClassesMisterChefNet.ClasseFuncoesGerais
    ''' <summary>
    ''' Provides CriptografaMisterChef, used to encrypt the password on the SQL login path and in
    ''' the password comparison inside ChecaInicioPrograma.
    ''' </summary>
    Public ComSEG As New ClassesMisterChefNet.ClasseSegurancaInterna

    ''' <summary>
    ''' Copied from Config once, when the module initializes; a later change to Config.ConexaoDados
    ''' does not reach this field, which ChecaInicioPrograma uses for its user lookup.
    ''' </summary>
    Public ConexaoFuncoesDados As String = ClassesMisterChefNet.Configuracoes.Config.ConexaoDados
    ''' <summary>
    ''' Built once at module initialization from the local server settings; Pooling=false makes
    ''' every Open create a new physical connection instead of reusing a pooled one.
    ''' </summary>
    Public ConexaoSemTimeOutLocal As String = "data source=" & ClassesMisterChefNet.Configuracoes.Config.ServidorDadosLocal & _
                                            ";DataBase=" & ClassesMisterChefNet.Configuracoes.Config.BancoDadosLocal & _
                                            ";UID=" & ClassesMisterChefNet.Configuracoes.Config.UsuarioDadosLocal & _
                                            "; pwd=" & ClassesMisterChefNet.Configuracoes.Config.SenhaDadosLocal & _
                                            ";Pooling = false;"

    ''' <summary>
    ''' Same layout as ConexaoSemTimeOutLocal, built from the main server settings rather than the
    ''' local ones.
    ''' </summary>
    Public ConexaoSemTimeOut As String = "data source=" & ClassesMisterChefNet.Configuracoes.Config.ServidorDados & _
                                            ";DataBase=" & ClassesMisterChefNet.Configuracoes.Config.BancoDados & _
                                            ";UID=" & ClassesMisterChefNet.Configuracoes.Config.UsuarioDados & _
                                            "; pwd=" & ClassesMisterChefNet.Configuracoes.Config.SenhaDados & _
                                            ";Pooling = false;"

    ''' <summary>
    ''' Upper bound 1000 gives 1001 slots, indexes 0 to 1000; TelaEscolheLoja only tests slot 1 to
    ''' decide whether a store was chosen.
    ''' </summary>
    Public arzLoja(1000) As Lojas
    ''' <summary>
    ''' Web-service proxy used by every Web=True branch in this module; its calls receive the
    ''' command text followed by a fixed pair of credential arguments.
    ''' </summary>
    Public OpenWeb As New WebReferenceTELSAREX.consultasmaster
    ''' <summary>
    ''' Same 1001-slot layout as arzLoja; TelaSeletorTabelas tests slot 1.
    ''' </summary>
    Public TabelaEscolhida(1000) As Tabelas
    ''' <summary>
    ''' TelaSenha does not read this field; it checks ClasseFuncoesGerais.AcessoPermitido instead.
    ''' </summary>
    Public AcessoPermitido As Boolean
    ''' <summary>
    ''' LimpaRetorno empties this before FRM_Valor opens, and TelaSeletorValor treats it still being
    ''' empty afterwards as no value chosen.
    ''' </summary>
    Public VarRetorno As String
    ''' <summary>
    ''' Cleared by LimpaPeriodos; TelaEscolhePeriodo succeeds only when this and PeriodoFinal are
    ''' both non-blank after its dialog closes.
    ''' </summary>
    Public PeriodoInicial As String
    Public PeriodoFinal As String
    Public GUID_Login_TELSAREX As String
    ''' <summary>
    ''' The fields from here to ClienteArmazenaTELSAREX hold the current TELSAREX login;
    ''' AutenticaUsuarioSiteTELSAREX fills them, and EnviaEmailSolucaoSuporte and
    ''' AtendimentoDetalhadoInsert read them.
    ''' </summary>
    Public CodigoLogadoTELSAREX As String
    Public OperadorLogadoTELSAREX As String
    Public LoginLogadoTELSAREX As String
    Public PasswordLogadoTELSAREX As String
    ''' <summary>
    ''' Receives the Empresa column at login and is later passed through crtNumero as the last
    ''' argument of Atendimento_Detalhado_Insert2.
    ''' </summary>
    Public EmpresaLogadoTELSAREX As Double
    Public PagamentoaVistaTELSAREX As Boolean
    Public ArmazenaTecnicoTELSAREX As Boolean
    Public ArmazenaComercialTELSAREX As Boolean
    Public ArmazenaAdministrativoTELSAREX As Boolean
    Public ArmazenaRevendaLogadaTELSAREX As Boolean
    Public ClienteArmazenaTELSAREX As String
    Public UsarInternet As New ClassesMisterChefNet.ClassesInternet


#Region " Variaveis que passam Licenças do sistema "
    ''' <summary>
    ''' AtribuiLicencaFRM sets the license fields below from fixed positions in the key; a Boolean
    ''' whose slot in the key is blank keeps the value it had before.
    ''' </summary>
    Public Licenca_Office As Boolean
    Public Licenca_BalcaoNFD As Boolean
    Public Licenca_MesaNFD As Boolean
    Public Licenca_CartaoNFD As Boolean
    Public Licenca_EntregaNFD As Boolean
    Public Licenca_TouchNFD As Boolean
    Public Licenca_BalcaoECF As Boolean
    Public Licenca_MesaECF As Boolean
    Public Licenca_CartaoECF As Boolean
    Public Licenca_EntregaECF As Boolean
    Public Licenca_TouchECF As Boolean
    Public Licenca_TEF As Boolean
    ''' <summary>
    ''' The counts MT, RF, Pocket and Monitoramento fall back to 0 when their slot in the key is
    ''' blank.
    ''' </summary>
    Public Licenca_MT As Integer
    Public Licenca_RF As Integer
    Public Licenca_Pocket As Integer
    ''' <summary>
    ''' True only when the store count parsed from the key is greater than zero.
    ''' </summary>
    Public Licenca_Multilojas As Boolean
    Public Licenca_Multilojas_Lojas As Integer
    Public Licenca_Monitoramento As Integer
    Public Licenca_DiretorioSite As String
    Public Licenca_VersaoLiberada As String

#End Region

#Region "Variaveis de Conexoes com BD Colibri"
    Public nomeBD_Colibri As String = ""
    Public usuarioBD_Colibri As String = ""
    Public senhaBD_Colibri As String = ""

#End Region


#Region "Carrega Grid Total"
    ''' <summary>
    ''' Blocks the calling thread, and with it the UI; ProcessoExecuta uses it to space out writing,
    ''' launching and deleting its script file.
    ''' </summary>
    Public Declare Sub Sleep Lib "Kernel32" (ByVal dwMilliseconds As Integer)

#End Region

#Region "Menssagem em Portugues"

    ''' <summary>
    ''' Maps a style code to MsgBox flags: 1 info, 2 warning, 3 error, 4 Yes/No, 5 Yes/No with No as
    ''' the default, 6 Abort/Retry/Ignore, 7 OK/Cancel, 8 Abort/Retry/Ignore with Ignore as the
    ''' default. Any other code shows nothing and returns Nothing; otherwise the clicked button
    ''' comes back converted to String.
    ''' </summary>
    Public Function MontaMsgBoxLocal(ByVal PromptMsg As String, ByVal BotaoMsg As Integer, ByVal TituloMsg As String) As String
        Try
            Select Case BotaoMsg
                Case 1 'OK
                    Return MsgBox(PromptMsg, vbInformation, TituloMsg)
                Case 2 'Aviso
                    Return MsgBox(PromptMsg, vbExclamation, TituloMsg)
                Case 3 'Erro 1
                    Return MsgBox(PromptMsg, vbCritical, TituloMsg)
                Case 4 'Sim/Não 
                    Return MsgBox(PromptMsg, vbQuestion + vbYesNo, TituloMsg)
                Case 5 'Sim/Não foco no Não escolhido
                    Return MsgBox(PromptMsg, vbQuestion + vbYesNo + vbDefaultButton2, TituloMsg)
                Case 6 'Cancela/Tenta/Ignora
                    Return MsgBox(PromptMsg, vbAbortRetryIgnore + vbQuestion, TituloMsg)
                Case 7  'OK/Cancel
                    Return MsgBox(PromptMsg, vbOKCancel + vbCritical + vbQuestion, TituloMsg)
                Case 8 'Cancela/Tenta/Ignora foco no ignora 
                    Return MsgBox(PromptMsg, vbAbortRetryIgnore + vbQuestion + vbDefaultButton3, TituloMsg)
            End Select
        Catch EX As Exception
            ' Errors go both to an on-screen message and to the error insert in
            ' ClasseFuncoesGerais; the same pair of calls closes many Try blocks in this module.
            Call ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(EX.Message, True)
            Call ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(EX.Message)
        End Try
    End Function

    ''' <summary>
    ''' Shows FRM_Senha modally with the start-up flag, the target screen and the operation type,
    ''' then returns the shared ClasseFuncoesGerais.AcessoPermitido flag as it stands once the form
    ''' has closed.
    ''' </summary>
    Public Function TelaSenha(ByVal InicioPrograma As Boolean, ByVal TelaAcesso As String, ByVal TipoOperacao As String) As Boolean
        TelaSenha = False
        Try
            Dim frm As New FRM_Senha
            frm.abertura = InicioPrograma
            frm.tela = TelaAcesso
            frm.tipoAcesso = TipoOperacao
            frm.ShowDialog()
            ' Disposed explicitly because a form shown with ShowDialog is only hidden when it
            ' closes, not disposed.
            frm.Dispose()
            If ClassesMisterChefNet.ClasseFuncoesGerais.AcessoPermitido = True Then
                TelaSenha = True
                Exit Function
            End If
            TelaSenha = False
        Catch EX As Exception
            Call ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(EX.Message, True)
            Call ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(EX.Message)
        End Try
    End Function

#End Region

#Region " Modulo Cliente de FTP para Delphi FtpClient "

    ''' <summary>
    ''' Downloads files matching the arqExtension pattern from database/&lt;arqDiretorio&gt; under
    ''' the FTP login directory into the local folder arqCaminho. With arqDelete True it repeats
    ''' single-file passes, deleting each remote file after download, until a pass transfers
    ''' nothing. With arqDelete False it makes one pass and fetches at most the first match. An
    ''' exception shows its message and returns False.
    ''' </summary>
    Public Function DownloadFileFTP(ByVal arqCaminho As String, ByVal arqDiretorio As String, ByVal ftpSite As String, ByVal ftpUsuario As String, ByVal ftpSenha As String, ByVal arqExtension As String, Optional ByVal arqDelete As Boolean = True) As Boolean
        DownloadFileFTP = False
        Try
            If arqDelete = True Then
                ' Repeats the one-file download while SiteDownloadGenerico returns True after
                ' transferring a file. Each pass opens a new FTP session and handles at most one
                ' matching file.
                Do
                Loop While SiteDownloadGenerico(ftpSite, ftpUsuario, ftpSenha, arqDiretorio, arqCaminho, arqExtension, arqDelete) AndAlso ArquivoBaixado
            Else
                ' Non-delete mode: a single pass, whose False result is returned as False.
                If SiteDownloadGenerico(ftpSite, ftpUsuario, ftpSenha, arqDiretorio, arqCaminho, arqExtension, arqDelete) = False Then
                    DownloadFileFTP = False
                    Exit Function
                End If
            End If
            DownloadFileFTP = True
        Catch EX As Exception
            MsgBox(EX.Message)
        End Try
    End Function

    ''' <summary>
    ''' One download pass. It opens a wininet session, moves to &lt;login
    ''' dir&gt;/database/&lt;Diretorio&gt;, takes the first entry matching Extensao, and downloads
    ''' it into Destino unless a file of that name is already there; with Mover True the remote copy
    ''' is then deleted. The result is True whenever the pass ends normally, even when nothing
    ''' matched or the local file already existed. ArquivoBaixado tells the caller whether a file
    ''' was actually transferred.
    ''' </summary>
    Public Function SiteDownloadGenerico(ByVal Site As String, ByVal Usuario As String, ByVal Password As String, ByVal Diretorio As String, ByVal Destino As String, ByVal Extensao As String, ByVal Mover As Boolean) As Boolean
        Dim pData As WIN32_FIND_DATA
        Dim hConnection As Long
        Dim hFind As Integer
        Dim hOpen As Long
        Dim NomeArquivo As String
        Dim sOrgPath As String
        SiteDownloadGenerico = False
        ' Reset on entry so that a True left by an earlier pass cannot keep DownloadFileFTP
        ' looping.
        ArquivoBaixado = False
        Try
            ' The agent text is only the name wininet reports to the server; access type 0 takes
            ' proxy settings from the system configuration.
            hOpen = InternetOpen("API-Guide sample program", INTERNET_OPEN_TYPE_PRECONFIG, vbNullString, vbNullString, 0)
            ' A zero handle means the connection or the login failed; only the session handle
            ' exists at that point, so only it is closed.
            hConnection = InternetConnect(hOpen, Site, INTERNET_DEFAULT_FTP_PORT, Usuario, Password, INTERNET_SERVICE_FTP, IIf(PassiveConnection, INTERNET_FLAG_PASSIVE, 0), 0)
            If hConnection = 0 Then
                InternetCloseHandle(hOpen)
                SiteDownloadGenerico = False
                Exit Function
            End If
            ' A buffer of 260 null characters for the native call to write into; everything after
            ' the returned path stays null.
            sOrgPath = New String(Chr(0), MAX_PATH)
            FtpGetCurrentDirectory(hConnection, sOrgPath, Len(sOrgPath))
            ' Cuts at the first null: '/home/ftp' followed by nulls becomes '/home/ftp', the next
            ' line turns it into '/home/ftp/', and the target becomes
            ' '/home/ftp/database/<Diretorio>'. An empty result leaves the relative path
            ' 'database/<Diretorio>'.
            sOrgPath = SeparaNomeDiretorio(sOrgPath)
            If sOrgPath <> "" AndAlso Not sOrgPath.EndsWith("/") Then sOrgPath &= "/"
            ' The same directory change is tried twice before the pass gives up and returns False.
            If FtpSetCurrentDirectory(hConnection, sOrgPath & "database/" & Diretorio) = False Then
                If FtpSetCurrentDirectory(hConnection, sOrgPath & "database/" & Diretorio) = False Then
                    InternetCloseHandle(hConnection)
                    InternetCloseHandle(hOpen)
                    SiteDownloadGenerico = False
                    Exit Function
                End If
            End If
            ' Pre-filled with nulls so the fixed-length field holds its full 260 characters before
            ' the native call writes into it.
            pData.cFileName = New String(Chr(0), MAX_PATH)
            ' Extensao is used as the wininet search pattern, so '*.zip' would take the first zip
            ' file in the current remote directory. A zero handle ends the pass as a success with
            ' ArquivoBaixado still False, which stops the delete-mode loop.
            hFind = FtpFindFirstFile(hConnection, Extensao, pData, 0, 0)
            If hFind = 0 Then
                InternetCloseHandle(hConnection)
                InternetCloseHandle(hOpen)
                SiteDownloadGenerico = True
                Exit Function
            End If
            NomeArquivo = pData.cFileName
            ' Ends the pass with False when the remote name would resolve outside Destino.
            If CaminhoDentroDoDiretorio(Destino, NomeArquivo) = False Then
                InternetCloseHandle(hConnection)
                InternetCloseHandle(hOpen)
                SiteDownloadGenerico = False
                Exit Function
            End If
            ' A file already present locally is neither downloaded nor deleted remotely; the pass
            ' still returns True, but ArquivoBaixado stays False, so the delete-mode loop in
            ' DownloadFileFTP ends here.
            If File.Exists(Destino & "\" & NomeArquivo) = False Then
                If FtpGetFile(hConnection, NomeArquivo, Destino & "\" & NomeArquivo, 0, 0, 0, 0) = False Then
                    InternetCloseHandle(hConnection)
                    InternetCloseHandle(hOpen)
                    SiteDownloadGenerico = False
                    Exit Function
                End If
                ' In move mode the remote delete must succeed as well; if it fails, the downloaded
                ' local copy remains, the pass returns False and ArquivoBaixado stays False.
                If Mover = True AndAlso FtpDeleteFile(hConnection, NomeArquivo) = False Then
                    InternetCloseHandle(hConnection)
                    InternetCloseHandle(hOpen)
                    SiteDownloadGenerico = False
                    Exit Function
                End If
                ' Only this assignment lets DownloadFileFTP run another pass, which then finds the
                ' next match because this one has been deleted remotely.
                ArquivoBaixado = True
            End If
            InternetCloseHandle(hConnection)
            InternetCloseHandle(hOpen)
            SiteDownloadGenerico = True
        Catch EX As Exception
            MsgBox(EX.Message)
        End Try
    End Function

    ''' <summary>
    ''' Accepts NomeArquivo only if Diretorio\NomeArquivo, normalized by Path.GetFullPath, lies
    ''' strictly inside Diretorio. With Diretorio 'C:\dados': 'a.txt' gives 'C:\dados\a.txt', which
    ''' starts with 'C:\dados\' and is longer, so True; '..\a.txt' gives 'C:\a.txt', so False; '.'
    ''' gives 'C:\dados\', the same length as the base, so False. An empty name, or any exception
    ''' from GetFullPath, also gives False.
    ''' </summary>
    Private Function CaminhoDentroDoDiretorio(ByVal Diretorio As String, ByVal NomeArquivo As String) As Boolean
        Try
            If String.IsNullOrEmpty(NomeArquivo) Then Return False
            Dim Base As String = Path.GetFullPath(Diretorio & "\")
            Dim Completo As String = Path.GetFullPath(Diretorio & "\" & NomeArquivo)
            ' The prefix test ignores case; the length test rejects a name that resolves to the
            ' directory itself.
            Return Completo.StartsWith(Base, StringComparison.OrdinalIgnoreCase) AndAlso Completo.Length > Base.Length
        Catch EX As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Checks and unpacks the fixed-width license key. Mid positions are 1-based, so
    ''' Mid(ChaveGeral, 1131, 100) covers characters 1131 to 1230. The machine serial and the expiry
    ''' date are checked first; if either fails, a message is shown and nothing is assigned. Store
    ''' details then go into Config, and feature flags and counts into the Licenca_ fields. A slot
    ''' that cannot be converted throws into the Catch, which reports it and leaves the result
    ''' False, keeping every field assigned before that point.
    ''' </summary>
    Public Function AtribuiLicencaFRM(ByVal ChaveGeral As String) As Boolean
        AtribuiLicencaFRM = False
        Try
            Dim ClasseCript As New SegurancaMisterChef.ClasseCriptografia
            ' Compared without regard to case against the trimmed serial slot; the computed key
            ' itself is not trimmed before the comparison.
            Dim ComputerKey As String = ClasseCript.RetornaSerialHD

            'LICENÇA SERIAL DO HD
            If UCase(ComputerKey) <> Trim(UCase(Mid(ChaveGeral, 1131, 100))) Then
                Call MontaMsgBoxLocal("A chave de segurança 1 encontrada no seu computador não confere com a da sua licença, entre em contato com seu revendedor !", 3, "Segurança Pririro Misterchef")
                Exit Function
            End If

            'LICENÇA DE TEMPO DE EXECUÇÃO
            If DateValue(Now.ToShortDateString) > CDate(Trim(UCase(Mid(ChaveGeral, 1331, 10)))) Then
                Call MontaMsgBoxLocal("Data de execução expirada !", 3, "Segurança Pririro Misterchef")
                Exit Function
            End If

            ClassesMisterChefNet.Configuracoes.Config.ConfigLicenca = Mid(ChaveGeral, 1, 10).Trim
            ' Characters 11 and 12 give both numbers: '03' makes CaixaNumero 3 and TerminalNumero
            ' 3 + 31 = 34.
            ClassesMisterChefNet.Configuracoes.Config.CaixaNumero = CDbl(Mid(ChaveGeral, 11, 2).Trim)
            ClassesMisterChefNet.Configuracoes.Config.TerminalNumero = CDbl(Mid(ChaveGeral, 11, 2).Trim) + 31
            ' These text slots are each 100 characters wide, upper-cased and trimmed; they are
            ' read at positions 31, 131, 831 and 631, in that order.
            ClassesMisterChefNet.Configuracoes.Config.ConfigProprietarioLicenca = UCase(Mid(ChaveGeral, 31, 100)).Trim
            ClassesMisterChefNet.Configuracoes.Config.ConfigNomeFantasia = UCase(Mid(ChaveGeral, 131, 100)).Trim
            ClassesMisterChefNet.Configuracoes.Config.ConfigTelefone = UCase(Mid(ChaveGeral, 831, 100)).Trim
            ClassesMisterChefNet.Configuracoes.Config.ConfigEstado = UCase(Mid(ChaveGeral, 631, 100)).Trim

            ' Boolean slots convert by VB's String-to-Boolean rules, so 'True', 'False' or a digit
            ' such as '1' or '0' work; a blank slot leaves the flag unchanged, and any other text
            ' throws into the Catch.
            If Mid(ChaveGeral, 1401, 10).Trim <> "" Then Licenca_Office = Mid(ChaveGeral, 1401, 10).Trim
            If Mid(ChaveGeral, 1411, 1).Trim <> "" Then Licenca_BalcaoNFD = Mid(ChaveGeral, 1411, 1).Trim
            If Mid(ChaveGeral, 1412, 1).Trim <> "" Then Licenca_MesaNFD = Mid(ChaveGeral, 1412, 1).Trim
            If Mid(ChaveGeral, 1413, 1).Trim <> "" Then Licenca_CartaoNFD = Mid(ChaveGeral, 1413, 1).Trim
            If Mid(ChaveGeral, 1414, 1).Trim <> "" Then Licenca_EntregaNFD = Mid(ChaveGeral, 1414, 1).Trim
            If Mid(ChaveGeral, 1415, 1).Trim <> "" Then Licenca_TouchNFD = Mid(ChaveGeral, 1415, 1).Trim
            If Mid(ChaveGeral, 1511, 1).Trim <> "" Then Licenca_BalcaoECF = Mid(ChaveGeral, 1511, 1).Trim
            If Mid(ChaveGeral, 1512, 1).Trim <> "" Then Licenca_MesaECF = Mid(ChaveGeral, 1512, 1).Trim
            If Mid(ChaveGeral, 1513, 1).Trim <> "" Then Licenca_CartaoECF = Mid(ChaveGeral, 1513, 1).Trim
            If Mid(ChaveGeral, 1514, 1).Trim <> "" Then Licenca_EntregaECF = Mid(ChaveGeral, 1514, 1).Trim
            If Mid(ChaveGeral, 1515, 1).Trim <> "" Then Licenca_TouchECF = Mid(ChaveGeral, 1515, 1).Trim
            ' Count slots are 10 characters wide; '5' followed by spaces sets Licenca_MT to 5, and
            ' a blank slot sets it to 0.
            If Mid(ChaveGeral, 1611, 10).Trim <> "" Then
                Licenca_MT = Mid(ChaveGeral, 1611, 10).Trim
            Else
                Licenca_MT = 0
            End If
            If Mid(ChaveGeral, 1621, 10).Trim <> "" Then
                Licenca_RF = Mid(ChaveGeral, 1621, 10).Trim
            Else
                Licenca_RF = 0
            End If
            If Mid(ChaveGeral, 1631, 10).Trim <> "" Then
                Licenca_Pocket = Mid(ChaveGeral, 1631, 10).Trim
            Else
                Licenca_Pocket = 0
            End If
            If Mid(ChaveGeral, 1641, 10).Trim <> "" Then Licenca_TEF = Mid(ChaveGeral, 1641, 10).Trim
            ' A blank store-count slot turns Licenca_Multilojas off but leaves
            ' Licenca_Multilojas_Lojas at its previous value.
            If Mid(ChaveGeral, 1651, 10).Trim <> "" Then
                Licenca_Multilojas_Lojas = Mid(ChaveGeral, 1651, 10).Trim
                If Licenca_Multilojas_Lojas > 0 Then
                    Licenca_Multilojas = True
                Else
                    Licenca_Multilojas = False
                End If
            Else
                Licenca_Multilojas = False
            End If
            If Mid(ChaveGeral, 1661, 10).Trim <> "" Then
                Licenca_Monitoramento = Mid(ChaveGeral, 1661, 10).Trim
            Else
                Licenca_Monitoramento = 0
            End If
            If Mid(ChaveGeral, 1671, 100).Trim <> "" Then
                Licenca_DiretorioSite = Mid(ChaveGeral, 1671, 10).Trim
            Else
                Licenca_DiretorioSite = ""
            End If

            If Mid(ChaveGeral, 1771, 10).Trim <> "" Then
                Licenca_VersaoLiberada = Mid(ChaveGeral, 1771, 10).Trim
            Else
                Licenca_VersaoLiberada = ""
            End If

            ' A key shorter than 1790 characters gets the default reseller phrase built from
            ' TelefoneMisterchefDivulgacao; a longer key uses the 40-character slot at 1821 unless
            ' that slot is blank.
            If ChaveGeral.Length < 1790 Then
                ClassesMisterChefNet.Configuracoes.Config.ConfigFraseRevenda = "MISTER CHEF " & ClassesMisterChefNet.Configuracoes.Config.TelefoneMisterchefDivulgacao
            Else
                If Mid(ChaveGeral, 1821, 40).Trim <> "" Then
                    ClassesMisterChefNet.Configuracoes.Config.ConfigFraseRevenda = Left(Mid(ChaveGeral, 1821, 40).Trim, 40)
                Else
                    ClassesMisterChefNet.Configuracoes.Config.ConfigFraseRevenda = "MISTER CHEF " & ClassesMisterChefNet.Configuracoes.Config.TelefoneMisterchefDivulgacao
                End If
            End If

            AtribuiLicencaFRM = True

        Catch EX As Exception
            Call ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(EX.Message, True)
            Call ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(EX.Message)
        End Try
    End Function

    ''' <summary>
    ''' Runs Configuracoes_Geral on Config.ConexaoDados and copies 'Nº Loja' into
    ''' ClasseFuncoesGerais.ConfigLoja. Each pass of the loop reads row 0, so ConfigLoja ends as the
    ''' first row's value. With zero rows, or a null value, ConfigLoja is left as it was and the
    ''' function still returns True.
    ''' </summary>
    Public Function SelecionaCarregaConfig() As Boolean
        SelecionaCarregaConfig = False
        Try
            Dim xDataSet As DataSet
            Dim intI As Short

            Dim strSelect1, strSelect2, strSelect3, strSelect4, strSelect5, strSelect6, strSelect7, strSelect8, strSelect9, strSelect10, strSelect11, _
            strSelect12, strSelect13, strSelect14, strSelect15, strSelect16, strSelect17, strSelect18, _
            strSelect19, strSelect20, strSelect21, strSelect22, strSelect23 As String

            strSelect1 = "Execute Configuracoes_Geral"

            xDataSet = ComCLS.RetornaDataSet(ClassesMisterChefNet.Configuracoes.Config.ConexaoDados, strSelect1, False, True)

            For intI = 0 To xDataSet.Tables(0).Rows.Count - 1
                If IsDBNull(xDataSet.Tables(0).Rows(0).Item("Nº Loja")) = False Then
                    ClassesMisterChefNet.ClasseFuncoesGerais.ConfigLoja = Convert.ToString(xDataSet.Tables(0).Rows(0).Item("Nº Loja"))
                End If
            Next intI

            SelecionaCarregaConfig = True
        Catch EX As Exception
            Call ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(EX.Message, True)
            Call ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(EX.Message)
        End Try

    End Function

    ''' <summary>
    ''' Controle is late-bound, so any object with a DataSource property works; it receives the
    ''' first table of the data set from ComCLS.CarregaGridTotal.
    ''' </summary>
    Public Function CarregaGridTotalLocal(ByVal strConn As String, ByVal Controle As Object, ByVal Consulta As String, ByVal WebService As Boolean) As Boolean
        CarregaGridTotalLocal = False
        Try
            Controle.DataSource = ComCLS.CarregaGridTotal(strConn, Consulta, WebService).Tables(0)
            CarregaGridTotalLocal = True
        Catch EX As Exception
            Call ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(EX.Message, True)
            Call ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(EX.Message)
        End Try
    End Function

    Public Sub ZeraArrayLoja()
        Try
            ' Resets every slot's Numero to Nothing, which VB's string <> treats as equal to an
            ' empty string, so TelaEscolheLoja sees no selection until slot 1 is filled again.
            Array.Clear(arzLoja, 0, arzLoja.Length)
        Catch EX As Exception
        End Try
    End Sub

    Public Sub LimpaArrayTabelas()
        Try
            Array.Clear(TabelaEscolhida, 0, TabelaEscolhida.Length)
        Catch EX As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Clears arzLoja, shows FRM_Escolhe_Lojas modally and returns True only when slot 1 holds a
    ''' non-empty Numero once the dialog closes; slot 0 is never examined.
    ''' </summary>
    Public Function TelaEscolheLoja() As Boolean
        TelaEscolheLoja = False
        ZeraArrayLoja()
        Try
            Dim frm As New FRM_Escolhe_Lojas
            frm.ShowDialog()
            If arzLoja(1).Numero <> "" Then
                TelaEscolheLoja = True
                Exit Function
            End If
            TelaEscolheLoja = False
        Catch EX As Exception
            MsgBox(EX.Message)
        End Try
    End Function

    ''' <summary>
    ''' Called by TelaEscolhePeriodo before its dialog, so a period left by an earlier call cannot
    ''' count as a new choice.
    ''' </summary>
    Public Sub LimpaPeriodos()
        Try
            PeriodoInicial = ""
            PeriodoFinal = ""
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Called by TelaSeletorValor before FRM_Valor opens, so only a value set during this dialog
    ''' counts.
    ''' </summary>
    Public Sub LimpaRetorno()
        Try
            VarRetorno = ""
        Catch ex As Exception
        End Try
    End Sub

    Public Function TelaEscolhePeriodo() As Boolean
        TelaEscolhePeriodo = False
        LimpaPeriodos()
        Try
            Dim frm As New FRM_Periodo
            frm.ShowDialog()
            ' Trim turns Nothing into an empty string, so a bound that was never set fails this
            ' test as well.
            If Trim(PeriodoInicial) <> "" And Trim(PeriodoFinal) <> "" Then
                TelaEscolhePeriodo = True
                Exit Function
            End If
            TelaEscolhePeriodo = False
        Catch EX As Exception
            MsgBox(EX.Message)
        End Try
    End Function

    ''' <summary>
    ''' Opens and closes a connection only to show that strConn works; any failure, including a
    ''' malformed string, returns False without a message.
    ''' </summary>
    Public Function TestaConexaoLocal(ByVal strConn As String) As Boolean
        TestaConexaoLocal = False
        Try
            Dim con As New SqlConnection(strConn)
            con.Open()
            con.Close()
            TestaConexaoLocal = True
        Catch ex As Exception

        End Try
    End Function

    ''' <summary>
    ''' Copies CaminhoArq to CaminhoArqCopy. An existing destination is deleted first when Excluir
    ''' is True; when Excluir is False the function returns True without copying. A missing source
    ''' also returns True with nothing copied. An I/O error is reported and the result is False.
    ''' </summary>
    Public Function CopiarArq(ByVal CaminhoArq As String, ByVal CaminhoArqCopy As String, ByVal Excluir As Boolean) As Boolean
        Try
            If IO.File.Exists(CaminhoArqCopy) Then
                If Excluir = True Then
                    IO.File.Delete(CaminhoArqCopy)
                Else
                    Return True
                End If
            End If
            If IO.File.Exists(CaminhoArq) Then
                IO.File.Copy(CaminhoArq, CaminhoArqCopy)
            End If
            Return True
        Catch EX As Exception
            Call ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(EX.Message, True)
            Call ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(EX.Message)
        End Try
    End Function

    ''' <summary>
    ''' Sets the numeric format of FRM_Valor's text box, shows the form and returns True only when
    ''' VarRetorno is non-empty afterwards; the caller then reads the chosen value from VarRetorno.
    ''' </summary>
    Public Function TelaSeletorValor(ByVal Formatacao As Controles.TextoNumerico.TipoFormatacao) As Boolean
        TelaSeletorValor = False
        Try
            LimpaRetorno()
            Dim frm As New FRM_Valor
            frm.txtValor.Formatacao = Formatacao
            frm.ShowDialog()
            If VarRetorno = "" Then
                TelaSeletorValor = False
                Exit Function
            End If
            TelaSeletorValor = True
        Catch ex As Exception
        End Try
    End Function

    ''' <summary>
    ''' Shows an OpenFileDialog preset with the suggested name, start directory and filter, and
    ''' returns the chosen path. Cancel, or any exception, returns an empty string.
    ''' </summary>
    Public Function ProcuraArquivoSalvar(ByVal NomeArquivoSugerido As String, ByVal DiretorioInicial As String, ByVal Filtro As String) As String
        ProcuraArquivoSalvar = ""
        Try
            Dim Caminho As New OpenFileDialog
            Caminho.InitialDirectory = DiretorioInicial
            Caminho.Filter = Filtro
            Caminho.FileName = NomeArquivoSugerido
            ' FilterIndex is 1-based, so the second pattern pair of Filtro is preselected: with
            ' 'Text|*.txt|All|*.*' that is All.
            Caminho.FilterIndex = 2
            Caminho.RestoreDirectory = True
            Caminho.ValidateNames = False
            If Caminho.ShowDialog = Windows.Forms.DialogResult.OK Then
                ProcuraArquivoSalvar = Caminho.FileName
                Exit Function
            End If
            ProcuraArquivoSalvar = ""
        Catch EX As Exception
        End Try
    End Function

    ''' <summary>
    ''' Works like TelaEscolheLoja: clears TabelaEscolhida, shows FRM_Escolhe_Tabelas with
    ''' OperacaoTela and needs a non-empty name in slot 1; exceptions are swallowed and return
    ''' False.
    ''' </summary>
    Public Function TelaSeletorTabelas(ByVal OperacaoTela As String) As Boolean
        TelaSeletorTabelas = False
        Try
            LimpaArrayTabelas()
            Dim frm As New FRM_Escolhe_Tabelas
            frm.OpTelaSuporte = OperacaoTela
            frm.ShowDialog()
            If TabelaEscolhida(1).Tabela <> "" Then
                TelaSeletorTabelas = True
                Exit Function
            End If
            TelaSeletorTabelas = False
        Catch EX As Exception
        End Try
    End Function

    ''' <summary>
    ''' Runs Comando inside an explicit transaction, committing on success and rolling back with a
    ''' message on a SqlException. Opening the connection and starting the transaction happen before
    ''' the Try, so failures there reach the caller, as does any exception from ExecuteNonQuery that
    ''' is not a SqlException.
    ''' </summary>
    Public Function FazTransacaoSQL(ByVal strConn As String, ByVal Comando As String) As Boolean
        FazTransacaoSQL = False
        Dim Conexao As New SqlConnection(strConn)
        Conexao.Open()
        Dim Transacao As SqlTransaction = Conexao.BeginTransaction
        Dim SQLComando As New SqlCommand(Comando, Conexao, Transacao)
        Try
            SQLComando.ExecuteNonQuery()
            Transacao.Commit()
            FazTransacaoSQL = True
        Catch ex As SqlException
            Transacao.Rollback()
            MsgBox(ex.Message)
        End Try
        Conexao.Close()
    End Function

    ''' <summary>
    ''' Runs a command without reading rows. With Web True the text goes to OpenWeb.RetonaConsulta,
    ''' its reply is ignored and Conn is not used, so callers pass Nothing or an empty string. With
    ''' Web False the command runs on a new connection to Conn and is logged before and after. Any
    ''' exception closes the connection if one was created, shows the message and returns False.
    ''' </summary>
    Public Function QueryExecuteBD(ByVal Conn As String, ByVal Consulta As String, ByVal Web As Boolean) As Boolean
        QueryExecuteBD = False
        Dim StringConnection As SqlConnection = Nothing
        Try
            If Web = True Then
                ' The reply is discarded, so on this path the result is True unless the web call
                ' throws.
                OpenWeb.RetonaConsulta(Consulta, "masternet", "SENHA_WEBSERVICE")
            Else
                StringConnection = New SqlConnection(Conn)
                ' Creates the session temp table #PAFECF_BLOCOVII if it does not exist, on the
                ' same connection that then runs Consulta, so Consulta can refer to it; the table
                ' disappears when the connection closes.
                Dim CommandTaxas As New SqlCommand("IF OBJECT_ID('tempdb..#PAFECF_BLOCOVII') IS NULL CREATE TABLE #PAFECF_BLOCOVII (CAMPO1 CHAR(1))", StringConnection)
                ' 0 removes the time limit, and the setting also applies to Consulta because the
                ' same SqlCommand object is reused with new text.
                CommandTaxas.CommandTimeout = 0
                CommandTaxas.Connection.Open()
                CommandTaxas.ExecuteNonQuery()
                CommandTaxas.CommandText = Consulta
                Call ClassesMisterChefNet.ClasseFuncoesGerais.GravaLog(Consulta, True, False)
                Dim InicioInsert As Date = Now
                Dim RowAffected As Integer = CommandTaxas.ExecuteNonQuery()
                ' Logs the elapsed time and affected rows, for example
                ' 'Tempo:00:00:01.5000000;Rows=12;OK'; ExecuteNonQuery gives -1 for statements
                ' that report no row count.
                Call ClassesMisterChefNet.ClasseFuncoesGerais.GravaLog("Tempo:" & DateTime.Now.Subtract(InicioInsert).ToString & ";Rows=" & RowAffected & ";OK", False, True)
                CommandTaxas.Connection.Close()
            End If
            QueryExecuteBD = True
        Catch ex As Exception
            If StringConnection IsNot Nothing Then StringConnection.Close()
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Opens the support-detail form modally with the client, company, protocol and lock state, and
    ''' returns its ArmazenaAtendimentoOK flag; Atendimento goes into the module field
    ''' arzAtendimentoFuncao instead of onto the form.
    ''' </summary>
    Public Function TelaVisitaMensalTELSAREX(ByVal Protocolo As String, ByVal Atendimento As String, ByVal Bloqueado As Boolean, ByVal Cliente As String, ByVal Empresa As String, ByVal DiretoTELSAREX As Boolean) As Boolean
        TelaVisitaMensalTELSAREX = False
        Try
            Dim frm As New FRM_Atendimento_Suporte_Detalhe
            frm.ArmazenaCliente = Cliente
            frm.ArmazenaEmpresa = Empresa
            frm.ArmazenaProtocolo = Protocolo
            frm.ArmazenaBloqueado = Bloqueado
            arzAtendimentoFuncao = Atendimento
            frm.ArmazenaDiretoTELSAREX = DiretoTELSAREX
            frm.ShowDialog()
            If frm.ArmazenaAtendimentoOK = True Then
                TelaVisitaMensalTELSAREX = True
            Else
                TelaVisitaMensalTELSAREX = False
                Exit Function
            End If
            TelaVisitaMensalTELSAREX = True
        Catch EX As Exception
            MsgBox(EX.Message)
        End Try
    End Function

    ''' <summary>
    ''' Runs Consulta and copies column Campo1 of the first row into ComCLS.Retorno1 when it is not
    ''' null. Returns True when at least one row comes back, even if Campo1 is empty or the value is
    ''' null; returns False when no row comes back, or on an exception, which is shown.
    ''' </summary>
    Public Function ProcuraCampo1(ByVal Campo1 As String, ByVal Conexao As String, ByVal Consulta As String, ByVal Web As Boolean) As Boolean
        Dim vIndice As Short
        ProcuraCampo1 = False
        Try
            ComCLS.ZeraRetornos10()
            If Web = True Then
                Dim xDataSet As DataSet = OpenWeb.RetonaConsulta(Consulta, "masternet", "SENHA_WEBSERVICE")
                If xDataSet.Tables(0).Rows.Count = 0 Then
                    ProcuraCampo1 = False
                    Exit Function
                Else
                    If Campo1 <> "" Then
                        If (Not IsDBNull(xDataSet.Tables(0).Rows(0).Item(Campo1))) Then
                            ' vIndice is never assigned, so it is 0 and this reads the same first
                            ' row that the null check above examined.
                            ComCLS.Retorno1 = xDataSet.Tables(0).Rows(vIndice).Item(Campo1)
                        End If
                    End If
                End If
                ProcuraCampo1 = True
            Else
                ' Exit Function inside this Using block still disposes Conexao1 on the way out.
                Using Conexao1 As New SqlConnection(Conexao)
                Dim Comando1 As SqlCommand
                Comando1 = New SqlCommand(Consulta, Conexao1)
                Dim reader1 As SqlDataReader
                Conexao1.Open()
                reader1 = Comando1.ExecuteReader()
                If reader1.Read = False Then
                    ProcuraCampo1 = False
                    Exit Function
                End If
                If Campo1 <> "" Then
                    If (Not IsDBNull(reader1(Campo1))) Then
                        ComCLS.Retorno1 = reader1(Campo1)
                    End If
                End If
                ProcuraCampo1 = True
                End Using
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Works late-bound on any control: optionally clears its text, then enables it and gives it
    ''' focus. A member missing on the object throws into the Catch, which reports the error.
    ''' </summary>
    Public Sub LimpaeFoco(ByVal Objeto As Object, ByVal Limpa As Boolean)
        Try
            If Limpa = True Then
                Objeto.text = ""
            End If
            Objeto.Enabled = True
            Objeto.Focus()
        Catch EX As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(EX.Message, True)
            Call ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(EX.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Fills the module-level TELSAREX login fields from the first matching row. Columns that are null
    ''' leave the value from any earlier login in place, except for the flags, which fall back to
    ''' False.
    ''' </summary>
    Public Function AutenticaUsuarioSiteTELSAREX(ByVal Banco As String, ByVal Usuario As String, ByVal Password As String, ByVal Web As Boolean) As Boolean
        Try
            ' On the web path the credentials go to RetonaConsultaUsuario as typed, so the plain
            ' password is what PasswordLogadoTELSAREX stores; only this path reads 'Pagamento a
            ' vista'. No row returns False without touching the login fields.
            If Web = True Then
                Dim xDadosUsuario As System.Data.DataTable = OpenWeb.RetonaConsultaUsuario(Usuario, Password, "masternet", "SENHA_WEBSERVICE").Tables(0)
                If xDadosUsuario.Rows.Count = 0 Then
                    Return False
                End If
                If (Not IsDBNull(xDadosUsuario.Rows(0).Item("Nome Funcionário"))) Then
                    OperadorLogadoTELSAREX = xDadosUsuario.Rows(0).Item("Nome Funcionário")
                End If
                If (Not IsDBNull(xDadosUsuario.Rows(0).Item("Login"))) Then
                    LoginLogadoTELSAREX = xDadosUsuario.Rows(0).Item("Login")
                End If
                If (Not IsDBNull(xDadosUsuario.Rows(0).Item("Código Funcionário"))) Then
                    CodigoLogadoTELSAREX = xDadosUsuario.Rows(0).Item("Código Funcionário")
                End If
                If (Not IsDBNull(xDadosUsuario.Rows(0).Item("Senha"))) Then
                    PasswordLogadoTELSAREX = Password
                End If
                If (Not IsDBNull(xDadosUsuario.Rows(0).Item("Empresa"))) Then
                    EmpresaLogadoTELSAREX = xDadosUsuario.Rows(0).Item("Empresa")
                End If
                If (Not IsDBNull(xDadosUsuario.Rows(0).Item("Revenda"))) Then
                    ArmazenaRevendaLogadaTELSAREX = CBool(xDadosUsuario.Rows(0).Item("Revenda"))
                Else
                    ArmazenaRevendaLogadaTELSAREX = False
                End If
                If (Not IsDBNull(xDadosUsuario.Rows(0).Item("Pagamento a vista"))) Then
                    PagamentoaVistaTELSAREX = CBool(xDadosUsuario.Rows(0).Item("Pagamento a vista"))
                Else
                    PagamentoaVistaTELSAREX = False
                End If
                If (Not IsDBNull(xDadosUsuario.Rows(0).Item("Administrativo"))) Then
                    ArmazenaAdministrativoTELSAREX = CBool(xDadosUsuario.Rows(0).Item("Administrativo"))
                Else
                    ArmazenaAdministrativoTELSAREX = False
                End If
                If (Not IsDBNull(xDadosUsuario.Rows(0).Item("Comercial"))) Then
                    ArmazenaComercialTELSAREX = CBool(xDadosUsuario.Rows(0).Item("Comercial"))
                Else
                    ArmazenaComercialTELSAREX = False
                End If
                If (Not IsDBNull(xDadosUsuario.Rows(0).Item("Tecnico"))) Then
                    ArmazenaTecnicoTELSAREX = CBool(xDadosUsuario.Rows(0).Item("Tecnico"))
                Else
                    ArmazenaTecnicoTELSAREX = False
                End If
                Return True
            End If

            Dim Conexao1 As New SqlConnection(Banco)
            Dim Comando1 As SqlCommand
            Dim reader1 As SqlDataReader
            ' On the SQL path the password is encrypted before the lookup, so PasswordLogadoTELSAREX
            ' ends up holding the encrypted form. EnviaEmailSolucaoSuporte sends whichever form
            ' was stored.
            Password = ComSEG.CriptografaMisterChef(Password, True)
            ' Usuario and the encrypted password are placed into the UsuariosSelect call through
            ' crtTexto.
            Comando1 = New SqlCommand("Execute UsuariosSelect " & crtTexto(Usuario) & "," & crtTexto(Password), Conexao1)
            Conexao1.Open()
            reader1 = Comando1.ExecuteReader()
            ' No matching row returns False. The SQL path never reads "Pagamento a vista", so
            ' PagamentoaVistaTELSAREX keeps its earlier value.
            If reader1.Read = False Then
                reader1.Close()
                AutenticaUsuarioSiteTELSAREX = False
            Else
                If (Not IsDBNull(reader1("Nome Funcionário"))) Then
                    OperadorLogadoTELSAREX = reader1("Nome Funcionário")
                End If
                If (Not IsDBNull(reader1("Login"))) Then
                    LoginLogadoTELSAREX = reader1("Login")
                End If
                If (Not IsDBNull(reader1("Código Funcionário"))) Then
                    CodigoLogadoTELSAREX = reader1("Código Funcionário")
                End If
                If (Not IsDBNull(reader1("Senha"))) Then
                    PasswordLogadoTELSAREX = Password
                End If
                If (Not IsDBNull(reader1("Empresa"))) Then
                    EmpresaLogadoTELSAREX = reader1("Empresa")
                End If
                If (Not IsDBNull(reader1("Revenda"))) Then
                    ArmazenaRevendaLogadaTELSAREX = CBool(reader1("Revenda"))
                Else
                    ArmazenaRevendaLogadaTELSAREX = False
                End If
                If (Not IsDBNull(reader1("Administrativo"))) Then
                    ArmazenaAdministrativoTELSAREX = CBool(reader1("Administrativo"))
                Else
                    ArmazenaAdministrativoTELSAREX = False
                End If
                If (Not IsDBNull(reader1("Comercial"))) Then
                    ArmazenaComercialTELSAREX = CBool(reader1("Comercial"))
                Else
                    ArmazenaComercialTELSAREX = False
                End If
                If (Not IsDBNull(reader1("Tecnico"))) Then
                    ArmazenaTecnicoTELSAREX = CBool(reader1("Tecnico"))
                Else
                    ArmazenaTecnicoTELSAREX = False
                End If
                AutenticaUsuarioSiteTELSAREX = True
                reader1.Close()
            End If
            ' Runs after both the match and the no-match outcome; an exception skips it, shows the
            ' message and returns False.
            Conexao1.Close()

        Catch ex As Exception
            Call MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Returns a DataSet from the web service or from SqlClient. On the SQL path
    ''' SqlDataAdapter.Fill opens the closed connection itself and closes it again. On any exception
    ''' the message is shown and the function returns Nothing, so a caller that then reads
    ''' .Tables(0) throws inside its own handler.
    ''' </summary>
    Public Function RetornaDataSet(ByVal Conexao As String, ByVal Consulta As String, ByVal Web As Boolean) As DataSet
        Try
            If Web = True Then
                RetornaDataSet = OpenWeb.RetonaConsulta(Consulta, "masternet", "SENHA_WEBSERVICE")
            Else
                Dim StrConexao As New SqlConnection
                Dim StrComando As New SqlCommand
                Dim StrDataAdapter As New SqlDataAdapter
                Dim StrDados As New DataSet
                StrConexao.ConnectionString = Conexao
                StrComando.Connection = StrConexao
                StrComando.CommandText = Consulta
                StrDataAdapter.SelectCommand = StrComando
                StrDataAdapter.Fill(StrDados)
                StrConexao.Dispose()
                StrComando.Dispose()
                StrDataAdapter.Dispose()
                StrConexao.Close()
                RetornaDataSet = StrDados
            End If
        Catch ex As Exception
            Call MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Inserts a support call through the web service and expects 'Código Atendimento' back in
    ''' ComCLS.Retorno1; a missing call result returns False, and a code of zero shows an error and
    ''' returns False.
    ''' </summary>
    Public Function AtendimentoSuporteInsert(ByVal HoraMinutoSegundo As String, ByVal Cliente As String, ByVal Representante As String, ByVal TipoAtendimento As String, ByVal Operador As String, ByVal Hora As String, ByVal GUID As String) As Boolean
        AtendimentoSuporteInsert = False
        Try
            Dim Comando1 As String = String.Empty
            Dim Noite As Boolean

            ' Hour parses the short time string, so night means hour 19 or later: 18:59 gives 18
            ' and False, 19:00 gives 19 and True.
            If Hour(Now().ToShortTimeString) > 18 Then
                Noite = True
            Else
                Noite = False
            End If

            ' Arguments are sent as HoraMinutoSegundo, Cliente, Representante, Operador,
            ' TipoAtendimento, Noite, Hora, GUID; Operador comes before TipoAtendimento, unlike
            ' this method's parameter list.
            Comando1 += "Execute Atendimento_Suporte_Insert "
            Comando1 += crtTexto(HoraMinutoSegundo)
            Comando1 += "," & crtTexto(Cliente)
            Comando1 += "," & crtTexto(Representante)
            Comando1 += "," & crtTexto(Operador)
            Comando1 += "," & crtTexto(TipoAtendimento)
            Comando1 += "," & crtBooleano(Noite)
            Comando1 += "," & crtTexto(Hora)
            Comando1 += "," & crtTexto(GUID)
            ' Web True with a Nothing connection, so the row returned by the insert is read
            ' through the web-service branch of ProcuraCampo1.
            If ProcuraCampo1("Código Atendimento", Nothing, Comando1, True) = False Then
                AtendimentoSuporteInsert = False
                Exit Function
            End If
            If CDbl2(ComCLS.Retorno1) = 0 Then
                MsgBox("Erro ao gerar o codigo do atendimento !", MsgBoxStyle.Critical, "Master.net")
                Exit Function
            End If
            AtendimentoSuporteInsert = True
        Catch EX As Exception
            MsgBox(EX.Message)
        End Try
    End Function

    ''' <summary>
    ''' Always sent through the web service, where QueryExecuteBD returns True whatever the
    ''' procedure replies; a False here means an exception was raised along the way.
    ''' </summary>
    Public Function AtendimentoSuporteFinaliza(ByVal Atendimento As String, ByVal Tempo As String, ByVal HoraFim As String, ByVal Cancelado As Boolean) As Boolean
        AtendimentoSuporteFinaliza = False
        Try
            Dim Comando As String
            Comando = "Execute Atendimento_Suporte_Finaliza "
            Comando += crtNumero(Atendimento)
            Comando += "," & crtTexto(Tempo)
            Comando += "," & crtTexto(HoraFim)
            Comando += "," & crtBooleano(Cancelado)
            If QueryExecuteBD(Nothing, Comando, True) = False Then
                AtendimentoSuporteFinaliza = False
                Exit Function
            End If
            AtendimentoSuporteFinaliza = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Binds a ComboBox to the first table the web service returns for Selecao; DataSource is set
    ''' first, then DisplayMember and ValueMember name its columns. If RetornaDataSet returns
    ''' Nothing, the resulting exception lands in this Catch and the result is False.
    ''' </summary>
    Public Function PreencheComboBox2(ByVal Controle As System.Windows.Forms.ComboBox, ByVal Selecao As String, ByVal Display As String, ByVal Value As String) As Boolean
        PreencheComboBox2 = False
        Try
            Dim Config As DataSet
            Config = RetornaDataSet(Nothing, Selecao, True)
            Controle.DataSource = Config.Tables(0)
            Controle.DisplayMember = Display
            Controle.ValueMember = Value
            PreencheComboBox2 = True
        Catch ex As Exception
            PreencheComboBox2 = False
            MessageBox.Show(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Two-column form of ProcuraCampo1 that fills Retorno1 and Retorno2, with one difference: it
    ''' returns True even when no row comes back, so callers have to judge the Retorno fields to
    ''' detect an empty result.
    ''' </summary>
    Public Function ProcuraCampoBD2(ByVal Campo1 As String, ByVal Campo2 As String, ByVal Conexao As String, ByVal Consulta As String, ByVal Web As Boolean) As Boolean
        ProcuraCampoBD2 = False
        Try
            ComCLS.ZeraRetornos10()
            If Web = True Then
                Dim xDataSet As New DataSet
                xDataSet = OpenWeb.RetonaConsulta(Consulta, "masternet", "SENHA_WEBSERVICE")
                If xDataSet.Tables(0).Rows.Count > 0 Then
                    If Campo1 <> "" Then
                        If (Not IsDBNull(xDataSet.Tables(0).Rows(0).Item(Campo1))) Then
                            ComCLS.Retorno1 = xDataSet.Tables(0).Rows(0).Item(Campo1)
                        End If
                    End If
                    If Campo2 <> "" Then
                        If (Not IsDBNull(xDataSet.Tables(0).Rows(0).Item(Campo2))) Then
                            ComCLS.Retorno2 = xDataSet.Tables(0).Rows(0).Item(Campo2)
                        End If
                    End If
                End If
            Else
                Using Conexao1 As New SqlConnection(Conexao)
                Dim Comando1 As SqlCommand
                Comando1 = New SqlCommand(Consulta, Conexao1)
                Dim reader1 As SqlDataReader
                Conexao1.Open()
                reader1 = Comando1.ExecuteReader()

                If reader1.Read = True Then
                    If Campo1 <> "" Then
                        If (Not IsDBNull(reader1(Campo1))) Then
                            ComCLS.Retorno1 = reader1(Campo1)
                        End If
                    End If
                    If Campo2 <> "" Then
                        If (Not IsDBNull(reader1(Campo2))) Then
                            ComCLS.Retorno2 = reader1(Campo2)
                        End If
                    End If
                End If
                Conexao1.Close()
                End Using
            End If
            ProcuraCampoBD2 = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

#End Region

#Region " Bloqueia menu "
    ''' <summary>
    ''' Hides a menu item and removes its shortcut through late binding; if the object has no
    ''' Shortcut member the call throws, Visible is never reached and the error is swallowed.
    ''' </summary>
    Public Sub BloqueiaMenu(ByVal Botao As Object)
        Try
            Botao.Shortcut = Shortcut.None
            Botao.Visible = False
        Catch EX As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Reverses BloqueiaMenu: enables the item, restores the given shortcut and shows it, stopping
    ''' silently at the first member the object lacks.
    ''' </summary>
    Public Sub DesbloqueiaMenu(ByVal Botao As Object, ByVal Atalho As Shortcut)
        Try
            Botao.Enabled = True
            Botao.Shortcut = Atalho
            Botao.Visible = True
        Catch EX As Exception

        End Try
    End Sub

#End Region

    ''' <summary>
    ''' Builds the Atendimento_Detalhado_Update2 call and runs it through QueryExecuteBD on Conn or
    ''' on the web service, as Web decides. The procedure receives Protocolo, Atendimento and
    ''' Cliente, then Operador before Problema, which is not this method's parameter order.
    ''' </summary>
    Public Function AtendimentoDetalhadoUpdate(ByVal Conn As String, ByVal Protocolo As String, ByVal Atendimento As String, ByVal Cliente As String, ByVal Problema As String, ByVal Classificacao As String, ByVal Prioridade As String, ByVal Versao As String, ByVal Release As String, ByVal Projeto As String, ByVal Modulo As String, ByVal ModeloECF As String, ByVal Impressora As String, ByVal MultiSerial As String, ByVal SO As String, ByVal TestouUltimaVersao As String, ByVal Rede As Boolean, ByVal BandaLarga As Boolean, ByVal AccessPoint As String, ByVal MT As String, ByVal MultiLojas As String, _
                                            ByVal EnviaCaixa As Boolean, ByVal Arquivos As String, ByVal Operador As String, ByVal Pessoa As String, ByVal Email As String, ByVal Web As Boolean, ByVal TipoContato As String) As Boolean

        AtendimentoDetalhadoUpdate = False
        Try
            Dim Comando1 As String
            Comando1 = "Execute Atendimento_Detalhado_Update2 "
            Comando1 += crtNumero(Protocolo)
            Comando1 += "," & crtNumero(Atendimento)
            Comando1 += "," & crtNumero(Cliente)
            Comando1 += "," & crtTexto(Operador)
            Comando1 += "," & crtTexto(Problema)
            Comando1 += "," & crtTexto(Classificacao)

            ' Only the first character of Prioridade is sent, so 'Alta' becomes 'A'.
            Comando1 += "," & crtTexto(Mid(Prioridade, 1, 1))
            Comando1 += "," & crtTexto(Versao)
            Comando1 += "," & crtTexto(Release)
            Comando1 += "," & crtTexto(Projeto)
            Comando1 += "," & crtTexto(Modulo)
            Comando1 += "," & crtTexto(ModeloECF)
            Comando1 += "," & crtTexto(Impressora)
            Comando1 += "," & crtTexto(MultiSerial)

            Comando1 += "," & crtTexto(SO)
            ' TestouUltimaVersao and MultiLojas arrive as strings but are written with
            ' crtBooleano, like the real Boolean parameters.
            Comando1 += "," & crtBooleano(TestouUltimaVersao)
            Comando1 += "," & crtBooleano(Rede)
            Comando1 += "," & crtBooleano(BandaLarga)
            Comando1 += "," & crtTexto(AccessPoint)
            Comando1 += "," & crtTexto(MT)
            Comando1 += "," & crtBooleano(MultiLojas)
            Comando1 += "," & crtBooleano(EnviaCaixa)
            Comando1 += "," & crtTexto(Arquivos)
            Comando1 += "," & crtTexto(Pessoa)
            Comando1 += "," & crtTexto(Email)
            Comando1 += "," & crtTexto(TipoContato)
            ' The result simply mirrors QueryExecuteBD; with Web True that is True unless an
            ' exception occurred.
            If QueryExecuteBD(Conn, Comando1, Web) = True Then
                AtendimentoDetalhadoUpdate = True
            Else
                AtendimentoDetalhadoUpdate = False
                Exit Function
            End If
        Catch EX As Exception
            MsgBox(EX.Message)
        End Try
    End Function
    ''' <summary>
    ''' Adds a request-for-information entry; Atendimento is sent before Protocolo, the reverse of
    ''' the parameter order, and DtSolicitacao goes through crtData.
    ''' </summary>
    Public Function AtendimentoInformacaoInsert(ByVal Conn As String, ByVal Protocolo As String, ByVal Atendimento As String, ByVal DtSolicitacao As String, ByVal Solicitante As String, ByVal Solicitacao As String, ByVal Web As Boolean) As Boolean
        AtendimentoInformacaoInsert = False
        Try
            Dim Comando1 As String = "Execute Atendimento_Suporte_Maior_Informacao "
            Comando1 += crtNumero(Atendimento)
            Comando1 += "," & crtNumero(Protocolo)
            Comando1 += "," & crtData(DtSolicitacao)
            Comando1 += "," & crtTexto(Solicitante)
            Comando1 += "," & crtTexto(Solicitacao)
            If QueryExecuteBD(Conn, Comando1, Web) = True Then
                AtendimentoInformacaoInsert = True
            Else
                AtendimentoInformacaoInsert = False
                Exit Function
            End If
        Catch EX As Exception
            MsgBox(EX.Message)
        End Try
    End Function

    ''' <summary>
    ''' Sends through the web service with the credentials stored at TELSAREX login. Alerta only controls
    ''' the messages. Exceptions are swallowed and return False.
    ''' </summary>
    Public Function EnviaEmailSolucaoSuporte(ByVal EmailRemetente As String, ByVal EmailEnvia As String, ByVal EmailAssunto As String, ByVal EmailTexto As String, ByVal Alerta As Boolean) As Boolean
        EnviaEmailSolucaoSuporte = False
        Try
            If OpenWeb.EnviaEmail(LoginLogadoTELSAREX, PasswordLogadoTELSAREX, EmailRemetente, EmailEnvia, EmailAssunto, EmailTexto, "") = True Then
                If Alerta = True Then
                    MontaMsgBoxLocal("E-mail enviado com sucesso para: " & EmailEnvia & "!", 1, "Master.net")
                End If
            Else
                If Alerta = True Then
                    MontaMsgBoxLocal("Erro ao enviar e-mail !", 3, "Master.net")
                End If
                Exit Function
            End If
            EnviaEmailSolucaoSuporte = True
        Catch EX As Exception
        End Try
    End Function

    ''' <summary>
    ''' Fills Controle.DataSource from the web service or, through a SqlDataAdapter, from Conexao,
    ''' showing the wait cursor meanwhile. A SqlConnection is created from Conexao even on the web
    ''' path. Finally restores the default cursor and closes that connection object, which the
    ''' adapter has already closed after Fill.
    ''' </summary>
    Public Function CarregaGridView(ByVal Controle As Object, ByVal Conexao As String, ByVal Consulta As String, ByVal Chave As String, ByVal Web As Boolean) As Boolean
        CarregaGridView = False
        Dim MSQLConexao As SqlConnection
        Try
            MSQLConexao = New SqlConnection(Conexao)
            Dim StrComando As String = Consulta
            If Web = True Then
                Dim StrDadosWeb As New DataSet
            End If
            Dim StrTelaCarrega As New DataTable
            Dim StrDados, StrTeste1 As DataTable
            Dim MSQLAdaptador As SqlDataAdapter
            Dim xDataSet As DataSet
            Cursor.Current = Cursors.WaitCursor
            If Web = True Then
                StrDados = OpenWeb.RetonaConsulta(Consulta, "masternet", "SENHA_WEBSERVICE").Tables(0)
                Controle.DataSource = StrDados
            Else
                MSQLAdaptador = New SqlDataAdapter(StrComando, MSQLConexao)
                MSQLAdaptador.Fill(StrTelaCarrega)
                Controle.DataSource = StrTelaCarrega
            End If
            CarregaGridView = True
        Catch EX As Exception
            MsgBox(EX.Message)
        Finally
            MSQLConexao.Close()
            Cursor.Current = Cursors.Default
        End Try
    End Function

    ''' <summary>
    ''' Returns True only when the procedure hands back a non-zero "Código Interno" in Retorno1. The
    ''' store code sent last comes from the current TELSAREX login.
    ''' </summary>
    Public Function AtendimentoDetalhadoInsert(ByVal Conn As String, ByVal Atendimento As String, ByVal Cliente As String, ByVal Representante As String, ByVal Problema As String, ByVal Classificacao As String, ByVal Prioridade As String, ByVal Versao As String, ByVal Release As String, ByVal Projeto As String, ByVal Modulo As String, ByVal ModeloECF As String, ByVal Impressora As String, ByVal MultiSerial As String, ByVal SO As String, ByVal TestouUltimaVersao As String, ByVal Rede As Boolean, ByVal BandaLarga As Boolean, ByVal AccessPoint As String, ByVal MT As String, ByVal MultiLojas As String, ByVal EnviaCaixa As Boolean, ByVal Arquivos As String, ByVal Operador As String, ByVal Previsao As String, ByVal GUID As String, ByVal Pessoa As String, ByVal Email As String, ByVal DtAtendimento As String, ByVal Web As Boolean, ByVal TipoContato As String) As Boolean
        AtendimentoDetalhadoInsert = False

        Try
            Dim Comando1 As String

            Comando1 = "Execute Atendimento_Detalhado_Insert2 "
            ' The order sent is Atendimento, Cliente, Representante, Operador, then the problem
            ' fields; Previsao and DtAtendimento go through crtData, and EmpresaLogadoTELSAREX
            ' comes last.
            Comando1 += crtNumero(Atendimento)
            Comando1 += "," & crtNumero(Cliente)
            Comando1 += "," & crtNumero(Representante)
            Comando1 += "," & crtTexto(Operador)
            Comando1 += "," & crtTexto(Problema)
            Comando1 += "," & crtTexto(Classificacao)

            ' As in the update call, only the first character of Prioridade is sent.
            Comando1 += "," & crtTexto(Mid(Prioridade, 1, 1))
            Comando1 += "," & crtTexto(Versao)
            Comando1 += "," & crtTexto(Release)
            Comando1 += "," & crtTexto(Projeto)
            Comando1 += "," & crtTexto(Modulo)
            Comando1 += "," & crtTexto(ModeloECF)
            Comando1 += "," & crtTexto(Impressora)
            Comando1 += "," & crtTexto(MultiSerial)

            Comando1 += "," & crtTexto(SO)
            Comando1 += "," & crtBooleano(TestouUltimaVersao)
            Comando1 += "," & crtBooleano(Rede)
            Comando1 += "," & crtBooleano(BandaLarga)
            Comando1 += "," & crtTexto(AccessPoint)
            Comando1 += "," & crtTexto(MT)
            Comando1 += "," & crtBooleano(MultiLojas)
            Comando1 += "," & crtBooleano(EnviaCaixa)
            Comando1 += "," & crtTexto(Arquivos)
            Comando1 += "," & crtData(Previsao)
            Comando1 += "," & crtTexto(GUID)
            Comando1 += "," & crtTexto(Pessoa)
            Comando1 += "," & crtTexto(Email)
            Comando1 += "," & crtData(DtAtendimento)
            Comando1 += "," & crtTexto(TipoContato)
            Comando1 += "," & crtNumero(EmpresaLogadoTELSAREX)

            ' ProcuraCampoBD2 returns True even when no row comes back, so an empty reply can only
            ' show up in the Retorno1 test below.
            If ProcuraCampoBD2("Código Interno", "", Nothing, Comando1, Web) = False Then
                AtendimentoDetalhadoInsert = False
                Exit Function
            End If
            If CDbl2(ComCLS.Retorno1) = 0 Then
                MontaMsgBoxLocal("Erro ao gerar o codigo interno do atendimento !", 3, "Master.net")
                Exit Function
            End If
            AtendimentoDetalhadoInsert = True
        Catch EX As Exception
            MsgBox(EX.Message)
        End Try
    End Function

    ''' <summary>
    ''' Records an external evaluation through QueryExecuteBD; Atendimento precedes Protocolo in the
    ''' call, and Empresa and Pontos are formatted as numbers.
    ''' </summary>
    Public Function AtendimentoAvaliacaoExternaInsert(ByVal Protocolo As String, ByVal Atendimento As String, ByVal DtSolucao As String, ByVal Avaliador As String, ByVal Avaliado As String, ByVal Empresa As String, ByVal Descricao As String, ByVal Pontos As String, ByVal Web As Boolean) As Boolean
        AtendimentoAvaliacaoExternaInsert = False
        Try
            Dim Comando1 As String
            Comando1 = "Execute Atendimento_Avaliacao_Externa_Insert "
            Comando1 += crtNumero(Atendimento)
            Comando1 += "," & crtNumero(Protocolo)
            Comando1 += "," & crtData(DtSolucao)
            Comando1 += "," & crtTexto(Avaliador)
            Comando1 += "," & crtTexto(Avaliado)
            Comando1 += "," & crtNumero(Empresa)
            Comando1 += "," & crtTexto(Descricao)
            Comando1 += "," & crtNumero(Pontos)

            If QueryExecuteBD(Nothing, Comando1, Web) = True Then
                AtendimentoAvaliacaoExternaInsert = True
            Else
                AtendimentoAvaliacaoExternaInsert = False
                Exit Function
            End If
        Catch EX As Exception
            MsgBox(EX.Message)
        End Try
    End Function

    ''' <summary>
    ''' Marks a call as solved through the web service; the solution date is taken from Now when the
    ''' command is built, not from a parameter, and Atendimento is the second-to-last argument.
    ''' </summary>
    Public Function AtendimentoSuporteSolucao(ByVal Solucao As String, ByVal QuemResolveu As String, ByVal Versao As String, ByVal TipoSolucao As String, ByVal Abandonado As Boolean, ByVal Release As String, ByVal Atendimento As String, ByVal Resolvido As Boolean) As Boolean
        AtendimentoSuporteSolucao = False
        Try
            Dim Comando As String
            Comando = "Execute Atendimento_Suporte_Solucao "
            Comando += crtTexto(Solucao)
            Comando += "," & crtTexto(QuemResolveu)
            Comando += "," & crtData(Now)
            Comando += "," & crtTexto(Versao)
            Comando += "," & crtTexto(TipoSolucao)
            Comando += "," & crtBooleano(Abandonado)
            Comando += "," & crtTexto(Release)
            Comando += "," & crtNumero(Atendimento)
            Comando += "," & crtBooleano(Resolvido)
            If QueryExecuteBD(Nothing, Comando, True) = True Then
                AtendimentoSuporteSolucao = True
            Else
                AtendimentoSuporteSolucao = False
                Exit Function
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Opens the solution form modally and returns its arzSolucao flag.
    ''' </summary>
    Public Function TelaSolucaoAtendimento(ByVal Protocolo As String, ByVal Atendimento As String, ByVal DiretoTELSAREX As Boolean) As Boolean
        TelaSolucaoAtendimento = False
        Try
            Dim frm1 As New FRM_Atendimento_Suporte_Soluciona
            frm1.arzProtocolo = Protocolo
            frm1.arzAtendimento = Atendimento
            frm1.arzDireto = DiretoTELSAREX
            frm1.ShowDialog()
            If frm1.arzSolucao = True Then
                TelaSolucaoAtendimento = True
            Else
                TelaSolucaoAtendimento = False
                Exit Function
            End If
            TelaSolucaoAtendimento = True
        Catch EX As Exception
            MsgBox(EX.Message)
        End Try
    End Function
    ''' <summary>
    ''' Hands every starting value to FRM_Envio_Email, shows it modally and returns its
    ''' EmailEnviadoOK flag; Comando goes to EmailSelecaoInicio.
    ''' </summary>
    Public Function AbreTelaEnvioEmail(ByVal Empresa As String, ByVal Remetente As String, ByVal Assunto As String, ByVal TextoCorpoHTML As String, ByVal Mascara As String, ByVal Direto As Boolean, ByVal Administrativo As Boolean, ByVal Comercial As Boolean, ByVal Tecnico As Boolean, ByVal TextoCorpo As String, ByVal Comando As String) As Boolean
        AbreTelaEnvioEmail = False
        Try
            Dim frm1 As New FRM_Envio_Email
            frm1.EmailEmpresaInicio = Empresa
            frm1.EmailRemetenteInicio = Remetente
            frm1.EmailAssuntoInicio = Assunto
            frm1.EmailCorpoTextoInicio = TextoCorpo
            frm1.EmailCorpoTextoHTML = TextoCorpoHTML
            frm1.EmailMascaraEndereco = Mascara
            frm1.EmailEnvioDireto = Direto
            frm1.EmailAdministrativo = Administrativo
            frm1.EmailComercial = Comercial
            frm1.EmailTecnico = Tecnico
            frm1.EmailSelecaoInicio = Comando
            frm1.ShowDialog()
            If frm1.EmailEnviadoOK = True Then
                AbreTelaEnvioEmail = True
            Else
                AbreTelaEnvioEmail = False
                Exit Function
            End If
            AbreTelaEnvioEmail = True
        Catch EX As Exception
            MsgBox(EX.Message)
        End Try
    End Function

    ''' <summary>
    ''' This overload shows FRM_Password_TELSAREX modeless and returns True right away, without waiting
    ''' for input.
    ''' </summary>
    Public Function TelaVisitaMensalTELSAREX() As Boolean
        TelaVisitaMensalTELSAREX = False
        Try
            Dim frm As New FRM_Password_TELSAREX
            frm.Show()
            TelaVisitaMensalTELSAREX = True
        Catch EX As Exception
            MsgBox(EX.Message)
        End Try
    End Function
    ''' <summary>
    ''' Updates the client's visit date, preventive date and report flag through the web service.
    ''' </summary>
    Public Function RelatorioMensalUpdate(ByVal Empresa As String, ByVal Visita As String, ByVal Preventiva As String, ByVal Relatorio As Boolean) As Boolean
        RelatorioMensalUpdate = False
        Try
            Dim Comando As String
            Comando = "Execute Clientes_Update_Visita_Suporte "
            Comando += crtNumero(Empresa)
            Comando += "," & crtData(Visita)
            Comando += "," & crtData(Preventiva)
            Comando += "," & crtBooleano(Relatorio)
            If QueryExecuteBD(Nothing, Comando, True) = True Then
                RelatorioMensalUpdate = True
            Else
                RelatorioMensalUpdate = False
                Exit Function
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Inserts a client visit through the web service; the same Data string is sent twice, once
    ''' through crtData and once through crtdtHora.
    ''' </summary>
    Public Function RelatorioVisitaInsert(ByVal Cliente As String, ByVal Data As String, ByVal Tecnico As String, ByVal Representante As String, ByVal Atendimento As String, ByVal Protocolo As String) As Boolean
        RelatorioVisitaInsert = False
        Try
            Dim Comando As String
            Comando = "Execute Visitas_Clientes_Insert "
            Comando += crtNumero(Cliente)
            Comando += "," & crtData(Data)
            Comando += "," & crtdtHora(Data)
            Comando += "," & crtTexto(Tecnico)
            Comando += "," & crtNumero(Representante)
            Comando += "," & crtNumero(Atendimento)
            Comando += "," & crtNumero(Protocolo)
            If QueryExecuteBD(Nothing, Comando, True) = True Then
                RelatorioVisitaInsert = True
            Else
                RelatorioVisitaInsert = False
                Exit Function
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Login gate. Operador must be all digits. The Funcionarios_Seleciona_Usuario lookup fills the
    ''' Retorno fields; an unknown operator is refused unless it is 9999, for which a master user is
    ''' created. Only operator 9999 gets past the next check, and then only when
    ''' RetornaMasterPassword accepts Password. Its code and name are then stored as the main or the
    ''' provisional user, depending on InicioMCheff. Every refusal shows 'Acesso negado' and returns
    ''' False.
    ''' </summary>
    Public Function ChecaInicioPrograma(ByVal FRM As String, ByVal Operador As String, ByVal Password As String, ByVal InicioMCheff As Boolean, ByVal ComandoSQL As String, ByVal Operacao As String) As Boolean
        Try
            ChecaInicioPrograma = False
            ' The pattern '*[!0-9]*' matches any text that contains a non-digit, so '0042' passes
            ' while '42a' or ' 42' is refused.
            If Operador = "" OrElse Operador Like "*[!0-9]*" Then
                Call MontaMsgBoxLocal("Acesso negado !", 2, ClassesMisterChefNet.Configuracoes.Config.paf_nome)
                Exit Function
            End If
            ' Looks up 'Senha' and 'Nome Funcionário' for this operator in the current store, on
            ' ConexaoFuncoesDados.
            If ComCLS.ProcuraCampos("Senha", "Nome Funcionário", Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, ConexaoFuncoesDados, "Execute Funcionarios_Seleciona_Usuario " & Operador & "," & ClassesMisterChefNet.ClasseFuncoesGerais.ConfigLoja, False) = False Then
                If Operador <> "9999" Then
                    Call MontaMsgBoxLocal("Acesso negado !", 2, ClassesMisterChefNet.Configuracoes.Config.paf_nome)
                    Exit Function
                Else
                    If ComCLS.UsuarioMasterInsert(ClassesMisterChefNet.ClasseFuncoesGerais.ConfigLoja) = False Then
                        Call MontaMsgBoxLocal("Erro ao criar usuário Master !", 2, ClassesMisterChefNet.Configuracoes.Config.paf_nome)
                        Exit Function
                    End If
                End If
            End If
            ' Any operator other than 9999 stops here with the master-only message, whether or not
            ' the lookup above found it.
            If Operador <> "9999" Then
                Call MontaMsgBoxLocal("Acesso negado !" & Chr(13) & "Somente usuário Master é permitido !", 2, ClassesMisterChefNet.Configuracoes.Config.paf_nome)
                Exit Function
            Else
                If Operador = "9999" Then
                    ' On success Retorno2 is overwritten, so the name stored for the session is
                    ' 'USUARIO MASTER'.
                    If ComCLS.RetornaMasterPassword(Password) = True Then
                        ComCLS.Retorno2 = "USUARIO MASTER"
                    Else
                        Call MontaMsgBoxLocal("Acesso negado !", 2, ClassesMisterChefNet.Configuracoes.Config.paf_nome)
                        Exit Function
                    End If
                Else
                    If ComSEG.CriptografaMisterChef(ComCLS.Retorno1.Trim, False).ToUpper <> Password.ToUpper Then
                        Call MontaMsgBoxLocal("Acesso negado !", 2, ClassesMisterChefNet.Configuracoes.Config.paf_nome)
                        Exit Function
                    End If
                End If
            End If

            ' This trimmed name is what gets stored below as the logged-in user's name.
            Dim Acesso As String = ComCLS.Retorno2.Trim

            If Operador <> "9999" Then
                Dim strMembroPerfil As String = String.Empty
                Dim strInserir As String = String.Empty
                Dim strAlterar As String = String.Empty
                Dim strExcluir As String = String.Empty
                Dim strConsultar As String = String.Empty
                'Quanto não é MasterChef testa acessos no Banco retaguarda caso contrario só permite menu configuração para acesso do MasterChef
                If InicioMCheff = True And Operacao = Nothing Then
                    If ComCLS.ProcuraCampoBD1("Membro de Perfil", ClassesMisterChefNet.Configuracoes.Config.ConexaoDados, "SELECT [Membro de Perfil] FROM [Funcionários] WHERE [Código Funcionário] = " & Operador & " AND [Loja] = " & ClassesMisterChefNet.ClasseFuncoesGerais.ConfigLoja, False, True) = False Then
                        Return False
                    Else
                        If CDbl2(ComCLS.Retorno1) <> 0 Then
                            strMembroPerfil = ComCLS.Retorno1
                        Else
                            strMembroPerfil = Operador
                        End If

                    End If

                    If ComCLS.ProcuraCampos1(ComandoSQL, ClassesMisterChefNet.Configuracoes.Config.ConexaoDados, "Execute FuncionariosAcessoSelect " & strMembroPerfil & "," & crtTexto(FRM) & "," & crtNumero(ClassesMisterChefNet.ClasseFuncoesGerais.ConfigLoja) & ", 'RETAGUARDA'", False) = False Then
                        Call MontaMsgBoxLocal("Acesso negado !", 2, ClassesMisterChefNet.Configuracoes.Config.paf_nome)
                        Exit Function
                    Else
                        GoTo RETAGUARDA
                    End If

                End If

                If Operacao = "Incluir" Then
                    strInserir = 1
                    strAlterar = 0
                    strExcluir = 0
                    strConsultar = 0
                End If
                If Operacao = "Gravar" Then
                    strInserir = 0
                    strAlterar = 1
                    strExcluir = 0
                    strConsultar = 0
                End If
                If Operacao = "Excluir" Then
                    strInserir = 0
                    strAlterar = 0
                    strExcluir = 1
                    strConsultar = 0
                End If
                If Operacao = "Visualizar" Then
                    strInserir = 0
                    strAlterar = 0
                    strExcluir = 0
                    strConsultar = 1
                End If
                If Operacao = Nothing Then
                    ClassesMisterChefNet.Configuracoes.Config.ConfigUsuarioCodigoProvisorio = Operador
                    ClassesMisterChefNet.Configuracoes.Config.ConfigUsuarioNomeProvisorio = Acesso
                    Exit Function

                End If

                If ComCLS.ChecaDireitoAcesso(FRM, Operador, 1, strInserir, strAlterar, strExcluir, strConsultar) = False Then
                    Call MontaMsgBoxLocal("Acesso negado !", 2, ClassesMisterChefNet.Configuracoes.Config.paf_nome)
                    Exit Function
                End If
            End If
' Target of the GoTo above and of the normal flow: InicioMCheff True writes the main
' ConfigUsuarioCodigo and ConfigUsuarioNome, False writes only the provisional pair.
RETAGUARDA:
            If InicioMCheff = True Then
                ClassesMisterChefNet.Configuracoes.Config.ConfigUsuarioCodigo = Operador
                ClassesMisterChefNet.Configuracoes.Config.ConfigUsuarioNome = Acesso
            Else
                ClassesMisterChefNet.Configuracoes.Config.ConfigUsuarioCodigoProvisorio = Operador
                ClassesMisterChefNet.Configuracoes.Config.ConfigUsuarioNomeProvisorio = Acesso
            End If


            ChecaInicioPrograma = True

        Catch EX As Exception
            Call ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(EX.Message, True)
            Call ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(EX.Message)
        End Try

    End Function

    ''' <summary>
    ''' Lets the message loop handle pending window messages, such as repaints, during long work on
    ''' the UI thread; exceptions are ignored.
    ''' </summary>
    Public Sub FrmEvento()
        Try
            Windows.Forms.Application.DoEvents()
        Catch EX As Exception

        End Try
    End Sub


    ''' <summary>
    ''' Five-column form of ProcuraCampoBD2 that fills Retorno1 to Retorno5 from the first row and
    ''' skips empty column names; like it, it returns True when no row comes back.
    ''' </summary>
    Public Function ProcuraCampoBD5(ByVal Campo1 As String, ByVal Campo2 As String, ByVal Campo3 As String, ByVal Campo4 As String, ByVal Campo5 As String, ByVal StringConnR As String, ByVal Comando As String, ByVal Web As Boolean) As Boolean
        ProcuraCampoBD5 = False
        Try
            ComCLS.ZeraRetornos10()
            If Web = True Then
                Dim xDataSet As New DataSet
                xDataSet = OpenWeb.RetonaConsulta(Comando, "masternet", "SENHA_WEBSERVICE")
                If xDataSet.Tables(0).Rows.Count > 0 Then
                    If Campo1 <> "" Then
                        If (Not IsDBNull(xDataSet.Tables(0).Rows(0).Item(Campo1))) Then
                            ComCLS.Retorno1 = xDataSet.Tables(0).Rows(0).Item(Campo1)
                        End If
                    End If
                    If Campo2 <> "" Then
                        If (Not IsDBNull(xDataSet.Tables(0).Rows(0).Item(Campo2))) Then
                            ComCLS.Retorno2 = xDataSet.Tables(0).Rows(0).Item(Campo2)
                        End If
                    End If
                    If Campo3 <> "" Then
                        If (Not IsDBNull(xDataSet.Tables(0).Rows(0).Item(Campo3))) Then
                            ComCLS.Retorno3 = xDataSet.Tables(0).Rows(0).Item(Campo3)
                        End If
                    End If
                    If Campo4 <> "" Then
                        If (Not IsDBNull(xDataSet.Tables(0).Rows(0).Item(Campo4))) Then
                            ComCLS.Retorno4 = xDataSet.Tables(0).Rows(0).Item(Campo4)
                        End If
                    End If
                    If Campo5 <> "" Then
                        If (Not IsDBNull(xDataSet.Tables(0).Rows(0).Item(Campo5))) Then
                            ComCLS.Retorno5 = xDataSet.Tables(0).Rows(0).Item(Campo5)
                        End If
                    End If

                End If
            Else
                Using Conexao1 As New SqlConnection(StringConnR)
                Dim Comando1 As SqlCommand
                Comando1 = New SqlCommand(Comando, Conexao1)
                Dim reader1 As SqlDataReader
                Conexao1.Open()
                reader1 = Comando1.ExecuteReader()

                If reader1.Read = True Then
                    If Campo1 <> "" Then
                        If (Not IsDBNull(reader1(Campo1))) Then
                            ComCLS.Retorno1 = reader1(Campo1)
                        End If
                    End If
                    If Campo2 <> "" Then
                        If (Not IsDBNull(reader1(Campo2))) Then
                            ComCLS.Retorno2 = reader1(Campo2)
                        End If
                    End If
                    If Campo3 <> "" Then
                        If (Not IsDBNull(reader1(Campo3))) Then
                            ComCLS.Retorno3 = reader1(Campo3)
                        End If
                    End If
                    If Campo4 <> "" Then
                        If (Not IsDBNull(reader1(Campo4))) Then
                            ComCLS.Retorno4 = reader1(Campo4)
                        End If
                    End If
                    If Campo5 <> "" Then
                        If (Not IsDBNull(reader1(Campo5))) Then
                            ComCLS.Retorno5 = reader1(Campo5)
                        End If
                    End If

                End If
                Conexao1.Close()
                End Using
            End If
            ProcuraCampoBD5 = True

        Catch EX As Exception
            MsgBox(EX.Message)
        End Try
    End Function

    ''' <summary>
    ''' Records a data cleanup through the web service, where the empty connection string is
    ''' ignored. arzData is sent twice, through crtData and through crtdtHora, followed by the
    ''' cleanup range start and end.
    ''' </summary>
    Public Function GravaLimpezaDado(ByVal Cliente As String, ByVal arzData As String, ByVal Tecnico As String, ByVal Representante As String, ByVal arzInicio As String, ByVal arzFim As String, ByVal Atualizar As Boolean) As Boolean
        GravaLimpezaDado = False
        Try
            Dim Comando As String = "Execute Limpeza_Dados_Insert "
            Comando += crtNumero(Cliente)
            Comando += "," & crtData(arzData)
            Comando += "," & crtdtHora(arzData)
            Comando += "," & crtTexto(Tecnico)
            Comando += "," & crtNumero(Representante)
            Comando += "," & crtData(arzInicio)
            Comando += "," & crtData(arzFim)
            Comando += "," & crtBooleano(Atualizar)
            If QueryExecuteBD("", Comando, True) = True Then
                GravaLimpezaDado = True
            Else
                GravaLimpezaDado = False
                Exit Function
            End If
        Catch EX As Exception
            MsgBox(EX.Message)
        End Try
    End Function


#Region "Novas funções de leitura e execução para importação de arquivos"

    ''' <summary>
    ''' Writes Script to the file arqName through ComCLS.WriteFileIO, waits one second and launches
    ''' the file minimized with Shell. Wait is False, so Shell returns at once. If the file is gone,
    ''' the not-executed message appears; otherwise the code waits two more seconds, deletes the
    ''' file and reports success. The success message only means the file still existed, not that
    ''' the script finished or worked.
    ''' </summary>
    Public Sub ProcessoExecuta(ByVal arqName As String, ByVal Script As String)
        Try
            ComCLS.WriteFileIO(arqName, Script, True)
            Sleep(1000)
            Shell(arqName, vbMinimizedFocus, False)

            If File.Exists(arqName) = False Then
                Sleep(2000)
                MsgBox("Função não executada !", MsgBoxStyle.Information, "Ferramentas")
            Else
                Sleep(2000)
                File.Delete(arqName)
                MsgBox("Função executada !", MsgBoxStyle.Information, "Ferramentas")
            End If

        Catch EX As Exception
            MsgBox(EX.Message)
        End Try

    End Sub
    ''' <summary>
    ''' Starts cmd with redirected input and output, writes ScriptCommand followed by exit, then
    ''' closes both streams without reading any output or waiting for cmd to end.
    ''' </summary>
    Private Sub ExeCMD()
        Try
            Dim p As New Process()
            Dim ps As New ProcessStartInfo()
            Dim sIN As StreamWriter
            Dim sOUT As StreamReader
            ps.FileName = "cmd"
            ps.RedirectStandardInput = True
            ps.RedirectStandardOutput = True
            ps.UseShellExecute = False
            p.StartInfo = ps
            p.Start()
            sOUT = p.StandardOutput
            sIN = p.StandardInput
            sIN.WriteLine(ScriptCommand)
            sIN.WriteLine("exit")
            sIN.Close()
            sOUT.Close()


        Catch EX As Exception
            MsgBox(EX.Message)
        End Try
    End Sub
#End Region

#Region "Separa No Caminho Nome do Diretório "
    ''' <summary>
    ''' Returns Arquivo up to, but not including, its first null character, so 'pub' followed by
    ''' nulls gives 'pub'. When there is no null, or the first character is one, NUM_CHAR is 1 and
    ''' the result is an empty string. Arquivo is taken ByRef but not changed.
    ''' </summary>
    Public Function SeparaNomeDiretorio(ByRef Arquivo As String) As String
        Try
            ' Declared as Object, so the loop counter and the Mid arithmetic run late-bound.
            Dim NUM_CHAR As Object = 1
            Dim I As Object

            For I = 1 To Len(Arquivo)
                If (Mid(Arquivo, I, 1) = vbNullChar) Then
                    NUM_CHAR = I
                    Exit For
                End If
            Next

            SeparaNomeDiretorio = Mid(Arquivo, 1, NUM_CHAR - 1)
        Catch EX As Exception
            MsgBox(EX.Message)
        End Try
    End Function
#End Region

End Module
