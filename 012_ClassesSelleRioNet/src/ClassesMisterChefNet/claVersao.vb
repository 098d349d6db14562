' Holds fixed version, release, beta and build parts as two-character strings, exposes them
' through read-only properties and joins them into one display text in TextoVersao.
Namespace ClassesMisterChefNet
Public Class claVersao
    Private Const strVersao As String = "01"
    Private Const strRelease As String = "74"
    Private Const strBeta As String = "00"
    Private Const strBuild As String = "03"

    Public ReadOnly Property Versao() As String
        Get
            Return strVersao
        End Get
    End Property

    Public ReadOnly Property Release() As String
        Get
            Return strRelease
        End Get
    End Property
    Public ReadOnly Property Beta() As String
        Get
            Return strBeta
        End Get
    End Property
    Public ReadOnly Property Build() As String
        Get
            ' A one-character build such as "3" comes back as "03". The current "03" is returned
            ' unchanged.
            If strBuild.Length = 1 Then
                Return String.Format("0{0}", strBuild)
            End If
            Return strBuild
        End Get
    End Property
    Public Function TextoVersao() As String
        Dim strResp As String = "Versão "
        strResp += strVersao
        strResp += ".74"
        strResp += "." + Build
        ' Val("00") is 0, so no beta suffix is added and the text is "Versão 01.74.03".
        If Val(strBeta) <> 0 Then
            strResp += " Beta 00"
        End If
        Return strResp
    End Function
End Class
End Namespace
