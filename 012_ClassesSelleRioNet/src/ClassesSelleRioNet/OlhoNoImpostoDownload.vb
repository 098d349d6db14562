' Carries the download settings of OlhoNoImpostoDownload between OlhoNoImpostoDAL and its callers.
' All three values are kept as strings, including DataDownload, which GetOlhoNoImpostoDownload
' fills with the column's text form.
Namespace ClassesMisterChefNet
Public Class OlhoNoImpostoDownload
    Private _site As String
    Public Property Site As String
        Get
            Return _site
        End Get
        Set(value As String)
            _site = value
        End Set
    End Property

    Private _nomeArquivo As String
    Public Property NomeArquivo As String
        Get
            Return _nomeArquivo
        End Get
        Set(value As String)
            _nomeArquivo = value
        End Set
    End Property

    Private _dataDownload As String
    Public Property DataDownload As String
        Get
            Return _dataDownload
        End Get
        Set(value As String)
            _dataDownload = value
        End Set
    End Property
End Class
End Namespace
