''' <summary>
''' Decides which portal page to open and opens it in the browser. It first checks that the portal's
''' base address is reachable. When both user and password are filled, it fetches a session token as
''' JSON and builds a profile link from its token, user_uuid and tenant_id values. Otherwise it uses
''' the base address. Its properties only read and write the module-level fields of
''' FuncoesGenericas, so every Login instance shares the credentials that getJSON and ValidaLink
''' use.
''' </summary>
Public Class Login

    Private Const strLinkConecta As String = "http://www.portal.example"
    Private Const strLinkToken As String = "http://www.portal.example/session/token"
    ''' <summary>
    ''' This is a pass-through to the module field, so setting it on one instance changes what every
    ''' later request sends.
    ''' </summary>
    Public Property Usuario As String
        Get
            Return strUsuario
        End Get
        Set(value As String)
            strUsuario = value
        End Set
    End Property

    Public Property Senha As String
        Get
            Return strSenha
        End Get
        Set(value As String)
            strSenha = value
        End Set
    End Property

    Public Property UsuarioProxy As String
        Get
            Return strUsuarioProxy
        End Get
        Set(value As String)
            strUsuarioProxy = value
        End Set
    End Property

    Public Property SenhaProxy As String
        Get
            Return strSenhaProxy
        End Get
        Set(value As String)
            strSenhaProxy = value
        End Set
    End Property

    Public Property DominioProxy As String
        Get
            Return strdominioProxy
        End Get
        Set(value As String)
            strdominioProxy = value
        End Set
    End Property

    ''' <summary>
    ''' The reachability test runs before any token request, so an unreachable portal ends with a
    ''' message and no browser window.
    ''' </summary>
    Public Sub ExibeBrowser()
        Try
            If Not ValidaLink(strLinkConecta) Then
                MsgBox("Não foi possível acessar o endereço: " & vbCrLf & vbCrLf & "http://www.portal.example", MsgBoxStyle.Exclamation, "Pririro Conecta")
                Exit Sub
            End If
            Dim strLink As String
            If UsuarioPreenchido() Then
                strLink = MontaLinkLoginConecta()
            Else
                strLink = strLinkConecta
            End If
            ExecutaNavegador(strLink)
        Catch ex As Exception
            GravaLogErro(ex, Me)
        End Try
    End Sub

    Private Function MontaLinkLoginConecta() As String
        Dim strLink As String
        Dim strJson As String
        Dim strToken, strUser_uuid, strTenantId As String
        Try
            ' getJSON returns Nothing after a web error, and Trim turns that into an empty string,
            ' so a failed token request falls back to the base address.
            strJson = getJSON(strLinkToken)
            If Trim(strJson) <> "" Then
                strToken = getValueJSON(strJson, "token")
                strUser_uuid = getValueJSON(strJson, "user_uuid")
                strTenantId = getValueJSON(strJson, "tenant_id")
                strLink = "http://www.portal.example/"
                strLink = strLink & "profile?token=" & strToken
                strLink = strLink & "&user_uuid=" & strUser_uuid
                strLink = strLink & "&tenant_id=" & strTenantId
            Else
                strLink = strLinkConecta
            End If
            Return strLink
        Catch ex As Exception
            GravaLogErro(ex, Me)
        End Try
    End Function

    ''' <summary>
    ''' Does minimal extraction for a flat JSON object. Double quotes become single quotes, the
    ''' outer braces are dropped and the text is split on commas. The first segment containing the
    ''' field name anywhere is then cut at a fixed offset. For {"token":"abc"}, the segment
    ''' 'token':'abc' taken from position 10 is abc', and removing single quotes leaves abc. The
    ''' offsets 10 and 13 assume no spaces around the colon. If no segment matches, the loop ends
    ''' with intCont one past UBound and the result is empty.
    ''' </summary>
    Private Function getValueJSON(Value As String, Campo As String) As String
        Dim strVet() As String
        Dim strTexto As String
        Dim intCont As Integer
        Try
            strTexto = Replace(Value, Chr(34), Chr(39))
            strTexto = Mid(strTexto, 2)
            strTexto = Left(strTexto, Len(strTexto) - 1)
            strVet = Split(strTexto, ",")
            For intCont = 0 To UBound(strVet)
                strTexto = strVet(intCont)
                If InStr(strTexto, Campo) Then
                    If Campo = "token" Then
                        strTexto = Mid(strTexto, 10)
                        Exit For
                    ElseIf Campo = "user_uuid" Then
                        strTexto = Mid(strTexto, 13)
                        Exit For
                    ElseIf Campo = "tenant_id" Then
                        strTexto = Mid(strTexto, 13)
                        Exit For
                    End If
                End If
            Next
            If intCont > UBound(strVet) Then strTexto = ""
            strTexto = Replace(strTexto, Chr(39), "")
            Return strTexto
        Catch ex As Exception
            GravaLogErro(ex, Me)
        End Try
    End Function

    ''' <summary>
    ''' Trim of an unset field yields an empty string, so missing credentials count as not filled.
    ''' Both must be non-blank for the token path to be taken.
    ''' </summary>
    Private Function UsuarioPreenchido() As Boolean
        Try
            If Trim(strUsuario) = "" Or Trim(strSenha) = "" Then
                Return False
            End If
            Return True
        Catch ex As Exception
            GravaLogErro(ex, Me)
            Return False
        End Try
    End Function
End Class
