' Shared helpers that reach a web portal over HTTP with Basic authentication and optional proxy
' credentials, open Internet Explorer through COM automation, report connection errors to the user
' and append error lines to a log file. The five public fields are module-wide state. They are
' filled before any request and read by getJSON and ValidaLink when each builds its request. Each
' helper catches its own failures and routes them to GravaLogErro, and the web helpers also show a
' message box through ExibeMensagemErro.
Imports System.IO
Imports System.Net
Imports System.Text

Module FuncoesGenericas
    ''' <summary>
    ''' Portal credentials that getJSON puts in the Basic header. They are read when the request is
    ''' built, so they must be set before the call.
    ''' </summary>
    Public strUsuario As String
    Public strSenha As String
    ''' <summary>
    ''' Proxy credentials are applied to the request's default proxy only when the user or the
    ''' password is non-blank. A domain on its own never causes them to be applied.
    ''' </summary>
    Public strUsuarioProxy As String
    Public strSenhaProxy As String
    Public strdominioProxy As String

    ''' <summary>
    ''' Starts Internet Explorer through COM and sizes it to the primary screen's working area,
    ''' which excludes the taskbar. It hides the menu and address bars and navigates before making
    ''' the window visible. Any failure is only logged.
    ''' </summary>
    Public Sub ExecutaNavegador(Link As String)
        Dim vIE As SHDocVw.InternetExplorer
        Try
            Dim clsid As New Guid("0002DF01-0000-0000-C000-000000000046")
            vIE = CreateObject("InternetExplorer.Application")

            vIE.Top = 0
            vIE.Left = 0
            vIE.Width = Screen.PrimaryScreen.WorkingArea.Width
            vIE.Height = Screen.PrimaryScreen.WorkingArea.Height
            vIE.MenuBar = False
            vIE.AddressBar = False
            vIE.Navigate(Link)
            vIE.Visible = True
        Catch ex As Exception
            GravaLogErro(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Performs a GET with proxy and Basic credentials and returns the whole body as text. On a
    ''' WebException, such as a connection failure or an error status, the link is logged, a message
    ''' is shown and the function returns Nothing. Other exception types are not caught here and
    ''' reach the caller.
    ''' </summary>
    Public Function getJSON(Link As String) As String
        Try
            Dim oRequest As HttpWebRequest
            Dim oReader As StreamReader
            oRequest = HttpWebRequest.Create(Link)
            If Trim(strUsuarioProxy) <> "" Or Trim(strSenhaProxy) <> "" Then
                oRequest.Proxy.Credentials = New NetworkCredential(strUsuarioProxy, strSenhaProxy, strdominioProxy)
            End If

            SetBasicAuthHeader(oRequest, strUsuario, strSenha)

            Using oResponse As HttpWebResponse = oRequest.GetResponse()
                oReader = New StreamReader(oResponse.GetResponseStream())
                Dim strResult As String = oReader.ReadToEnd()
                oReader.Close()
                Return strResult
            End Using
        Catch ex As System.Net.WebException
            GravaLogErro(ex, , Link)
            ExibeMensagemErro(ex)
        End Try
    End Function

    Public Sub ExibeMensagemErro(ByVal Value As System.Net.WebException)
        Try
            Dim strMsg As String
            ' InStr returns a 1-based position, so the code must be found after the first
            ' character, as in a message ending "(500) Internal Server Error.". 500 is tested
            ' before 401, and any other message is shown as it stands.
            If InStr(Value.Message, 500) > 1 Then
                strMsg = "Erro interno do servidor"
            ElseIf InStr(Value.Message, 401) > 1 Then
                strMsg = "Usuário ou senha inválidos"
            Else
                strMsg = "Mensagem: " & Value.Message
            End If
            MsgBox("Não foi possível se conectar. Identificação do problema:" & vbCrLf & vbCrLf & strMsg, MsgBoxStyle.Exclamation, "Pririro Conecta")
        Catch ex As Exception
            GravaLogErro(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Joins the pair as "user:password", encodes it with the system's default ANSI code page and
    ''' then Base64, and sets it as the Authorization header. For example, user a and password b
    ''' become "a:b" before encoding.
    ''' </summary>
    Public Sub SetBasicAuthHeader(ByVal request As WebRequest, ByVal userName As [String], ByVal userPassword As [String])
        Try
            Dim authInfo As [String] = userName & ":" & userPassword
            authInfo = Convert.ToBase64String(Encoding.Default.GetBytes(authInfo))
            request.Headers("Authorization") = "Basic " & authInfo
        Catch ex As Exception
            GravaLogErro(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Sends a request without the Basic header and returns True for any response GetResponse
    ''' accepts. Error statuses and connection failures raise WebException, which is logged, shown
    ''' and turned into False. The response is closed at once because only its success matters.
    ''' </summary>
    Public Function ValidaLink(link As String) As Boolean
        Try
            Dim oRequest As HttpWebRequest
            Dim oResponse As HttpWebResponse
            oRequest = HttpWebRequest.Create(link)
            If Trim(strUsuarioProxy) <> "" Or Trim(strSenhaProxy) <> "" Then
                oRequest.Proxy.Credentials = New NetworkCredential(strUsuarioProxy, strSenhaProxy, strdominioProxy)
            End If
            oResponse = oRequest.GetResponse
            oResponse.Close()
            Return True
        Catch ex As System.Net.WebException
            GravaLogErro(ex)
            ExibeMensagemErro(ex)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Appends one semicolon-separated line to the log: date and time, message, object type name,
    ''' method and optional extra text. Only the type name of Objeto is recorded, not its value.
    ''' </summary>
    Public Sub GravaLogErro(ex As System.Exception, Optional Objeto As Object = Nothing, Optional TextoAdicional As String = "")
        Dim strObjeto As String = String.Empty
        ' Any failure while building or writing the line is swallowed, so logging raises no
        ' further error into the caller.
        Try
            Dim strMensagemErro As String
            Dim trace As New System.Diagnostics.StackTrace(ex, True)
            ' The last frame of the exception's stack trace is the method whose handler caught it,
            ' so that method's name is logged rather than the one that threw.
            Dim mtdName As String = trace.GetFrame(trace.FrameCount - 1).GetMethod().Name
            If Not Objeto Is Nothing Then
                strObjeto = Objeto.GetType.Name
            End If
            strMensagemErro = Format(Now, "dd/MMM/yy;HH:mm:ss") & ";"
            strMensagemErro = strMensagemErro & "Mensagem: " & ex.Message & ";"
            strMensagemErro = strMensagemErro & "Objeto: " & strObjeto & ";"
            strMensagemErro = strMensagemErro & "Metodo: " & mtdName & ";"
            If TextoAdicional <> "" Then
                strMensagemErro = strMensagemErro & "Adicional: " & TextoAdicional & ";"
            End If
            ' The leading backslash makes the path relative to the root of the current drive. The
            ' writer opens in append mode and creates the file if it does not exist.
            Dim strArquivoLogErro As String = "\ConectaLog.log"
            Dim sw As StreamWriter = New StreamWriter(strArquivoLogErro, True)
            sw.WriteLine(strMensagemErro)
            sw.Close()
        Catch ex2 As Exception
            'Falha completa
        End Try
    End Sub

End Module
