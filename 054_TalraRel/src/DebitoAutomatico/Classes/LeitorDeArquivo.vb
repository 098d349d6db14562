' Reads a remittance file from disk. Its first line becomes a RegistroA, each line starting with F
' becomes a RegistroF, and the whole text is kept in TextoArquivo. LerArquivo drives two private
' line readers, and each of them reads the file again.
Imports System.IO

Namespace DebitoAutomatico.Classes

Public Class LeitorDeArquivo

#Region "Propriedades"

    Private _TextoArquivo As String
    Public Property TextoArquivo() As String
        Get
            Return _TextoArquivo
        End Get
        Set(ByVal value As String)
            _TextoArquivo = value
        End Set
    End Property

    Private _RegistroA As RegistroA
    Public Property RegistroA() As RegistroA
        Get
            Return _RegistroA
        End Get
        Set(ByVal value As RegistroA)
            _RegistroA = value
        End Set
    End Property

    Private _RegistrosF As List(Of RegistroF)
    Public Property RegistrosF() As List(Of RegistroF)
        Get
            Return _RegistrosF
        End Get
        Set(ByVal value As List(Of RegistroF))
            _RegistrosF = value
        End Set
    End Property

#End Region

#Region "Métodos"

    Public Sub LerArquivo(ByVal nomeArquivo As String)
        ' A missing file exits silently and leaves all three properties as they were, so the
        ' caller cannot tell a missing file from an earlier read.
        If Not File.Exists(nomeArquivo) Then Exit Sub

        ' The first line is parsed as the header whatever its first character is; an empty file
        ' passes an empty string to the RegistroA constructor.
        RegistroA = New RegistroA(GetLinhaArquivoA(nomeArquivo))
        RegistrosF = New List(Of RegistroF)
        Dim linhas_F As List(Of String) = GetLinhasArquivoF(nomeArquivo)
        For Each l As String In linhas_F
            RegistrosF.Add(New RegistroF(l))
        Next
        TextoArquivo = File.ReadAllText(nomeArquivo)
    End Sub

    Private Function GetLinhaArquivoA(ByVal nomeArquivo As String) As String
        Dim linhas() = File.ReadAllLines(nomeArquivo)
        If linhas.Length > 0 Then
            Return linhas(0)
        End If
        Return ""
    End Function

    Private Function GetLinhasArquivoF(ByVal nomeArquivo As String) As List(Of String)
        Dim linhas As String() = File.ReadAllLines(nomeArquivo)
        Dim registrosF As New List(Of String)
        For Each linha As String In linhas
            ' The match is case-sensitive and looks only at the leading character, so the first
            ' line is also included if it starts with F.
            If (linha.StartsWith("F")) Then
                registrosF.Add(linha)
            End If
        Next
        Return registrosF
    End Function

#End Region

End Class
End Namespace
