' Extends the base consumer invoice item so that each validation error names the product it came
' from. The constructor only stores a general-functions helper and an NCM validation flag.
Imports EmissorEletronico.Business
Imports EmissorEletronico.Common
Imports EmissorEletronico.Enum
Imports EmissorEletronico.Interface
Imports EmissorEletronico.Utils
Imports EmissorEletronico
Imports ClassesSelleRioNet
Imports EmissorEletronico.Models
Imports System.Collections.Generic
Imports System.Transactions
Imports System.Windows.Forms

Namespace ClassesMisterChefNet
Public Class ItemNotaFiscalEletronicaNFCe
    Inherits ItemNotaConsumidorEletronica

    Dim m_comCLS As ClasseFuncoesGerais
    Dim m_ValidarCodigoNCM As Boolean

    Public Overrides Function Validar(itemNFe As Common.ItemNotaFiscalEletronicaDTO, regime As System.Nullable(Of [Enum].RegimeEnum)) As System.Collections.Generic.List(Of Common.DetalheErroNFe)
        Dim retorno = MyBase.Validar(itemNFe, regime)
        ' With no item or product there is no code to add, so the base errors are returned
        ' unchanged.
        If itemNFe IsNot Nothing AndAlso itemNFe.Produto IsNot Nothing Then

            For Each erro As EmissorEletronico.Common.DetalheErroNFe In retorno
                ' Example: the description "X" for product code 123 becomes "X (Código Produto:
                ' 123)".
                erro.Descricao = String.Format("{0} (Código Produto: {1})", erro.Descricao, itemNFe.Produto.Codigo)
            Next
        End If
        Return retorno
    End Function

    Sub New(ByVal comCLS As ClasseFuncoesGerais, ValidarCodigoNCM As Boolean)

        m_comCLS = comCLS
        m_ValidarCodigoNCM = ValidarCodigoNCM

    End Sub


End Class
End Namespace
