Imports EmissorEletronico
Imports EmissorEletronico.Common
Imports EmissorEletronico.Enum

Namespace ClassesMisterChefNet
''' <summary>
''' One sale's payment amounts, items and recipient for the invoice. Amounts are held as strings, so
''' any parsing and number format are up to whoever reads them.
''' </summary>
Public Class EmissaoNFCe

    Public Property ValorDinheiro As String
    Public Property ValorCheque As String
    ''' <summary>
    ''' Typed Object, unlike the other amounts, so any card breakdown can be assigned as it is.
    ''' </summary>
    Public Property ValorCartoes As Object
    Public Property ValorTicket As String
    Public Property ValorContraVale As String
    Public Property ValorAssinada As String
    Public Property ValorCortesia As String
    Public Property DescontoSubtotal As String
    Public Property Servico As String
    Public Property Consumacao As String
    Public Property TaxaEntrega As String
    Public Property Acrescimo As String
    Public Property Diferenca As String
    'Não cai mais para crédito de cliente e na impressão da NFC-e não apresentar o troco
    Public Property DiferencaDinheiro As String
    Public Property Itens As DataSet
    Public Property InformacaoAdicional As String
    Public Property CpfCnpjDestinatario As String
    Public Property NomeDestinatario As String
    Public Property CodigoCliente As Integer
    'Sempre passar a loja do cliente
    Public Property CodigoLojaCliente As Integer
    Public Property GuidNFCe As String
    Public Property GuidVendaGravar As String
    'Até o cabeçalho da DANFCE - Não setar o cliente quando não for entrega a domicilio.
    Public Property EntregaADomicilio As Boolean

End Class
End Namespace
