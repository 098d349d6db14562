Public Class IndexBDNet

    ''' <summary>
    ''' Tabela que será criado o Index
    ''' </summary>
    Public Property Tabela() As String

    ''' <summary>
    ''' Campo ou Campos que será criado o Index
    ''' </summary>
    Public Property Campo() As String()

    ''' <summary>
    ''' With no columns given, Campo is an empty array, not Nothing.
    ''' </summary>
    Public Sub New(ByVal Tabela As String, ByVal ParamArray Campo As String())
        Me.Tabela = Tabela
        ' A passed array is kept by reference; caller changes show here.
        Me.Campo = Campo
    End Sub

End Class
