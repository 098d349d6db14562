' Asks the user how to print a sales order and exposes the answer through Escolha for the caller
' to read once the form has closed. Each of the three buttons stores its choice and closes the
' form.
Imports ClassesMisterChefNet

Public Class frmEscolhaImpressao

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub
    Public Property Escolha() As TipoImpressaoPedidoVenda
        Get
            Return _Escolha
        End Get
        Set(ByVal value As TipoImpressaoPedidoVenda)
            _Escolha = value
        End Set
    End Property
    ''' <summary>
    ''' This field keeps the enum's default value, or whatever was last assigned, when the form is
    ''' closed without pressing a button.
    ''' </summary>
    Private _Escolha As TipoImpressaoPedidoVenda

    Private Sub btnImpressoraNaoFiscal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImpressoraNaoFiscal.Click
        Escolha = TipoImpressaoPedidoVenda.ImprimirNaoFiscal
        Close()
    End Sub

    Private Sub btnImpressaoA4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImpressaoA4.Click
        Escolha = TipoImpressaoPedidoVenda.ImprimirA4
        Close()
    End Sub

    Private Sub btnNaoImprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNaoImprimir.Click
        Escolha = TipoImpressaoPedidoVenda.NaoImprimir
        Close()
    End Sub

End Class
