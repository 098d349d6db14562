''' <summary>
''' The customer identified for the current receipt or invoice (CPF/CNPJ, address, loyalty).
''' </summary>
Public Class ClienteEcf
    Public Property Codigo As Integer
    Public Property Nome As String
    Public Property CPF As String
    Public Property TipoPessoa As String
    Public Property Telefone As String
    Public Property DDD As String
    Public Property Endereco As String
    Public Property Numero As String
    Public Property EnderecoNumero As String
    Public Property Complemento As String
    Public Property Bairro As String
    Public Property Cidade As String
    Public Property Estado As String
    Public Property CEP As String
    Public Property IBGECidade As String
    Public Property IGBEestado As String
    Public Property Inscricao As String
    Public Property Email As String
    Public Property DataNascimento As String
    Public Property ClientePadraoECF As Boolean
    Public Property CpfNoCupomFiscal As Boolean
    Public Property PontosFidelidade As Boolean
End Class
