''' <summary>
''' One line of a quote. Totals are not stored: they are derived from Preco, Quantidade and
''' ValorDesconto each time they are read.
''' </summary>
Public Class ItemOrcamento

    ''' <summary>
    ''' The fields back the properties one to one, and Clone reads them directly instead of going
    ''' through the getters.
    ''' </summary>
    Private _Sequencial As Integer
    Private _CodigoProduto As Double
    Private _NomeProduto As String
    ''' <summary>
    ''' Quantidade is held as Double, so fractional amounts such as 1.5 are kept, and each derived
    ''' total mixes it with Decimal values.
    ''' </summary>
    Private _Quantidade As Double
    Private _Preco As Decimal
    ''' <summary>
    ''' ValorDesconto is an absolute amount for the whole line, not per unit and not a percentage;
    ''' PercentualDesconto works out the percentage from it.
    ''' </summary>
    Private _ValorDesconto As Decimal
    Private _TipoNota As TipoNota
    Private _DataAlteracao As DateTime
    Private _Operador As String
    Private _Cancelado As Boolean
    Private _baixaOnline As Boolean
    Private _permiteIdentificacao As Boolean
    ''' <summary>
    ''' DescontoSocioTorcedor is stored on its own and is not subtracted by ValorTotal, Subtotal or
    ''' PercentualDesconto.
    ''' </summary>
    Private _descontoSocioTorcedor As Decimal
    ''' <summary>
    ''' An unset GuidVenda stays Guid.Empty, and Clone copies whatever value is held here.
    ''' </summary>
    Private _guidVenda As Guid

#Region "Propriedades"

    Public Property Sequencial() As Integer
        Get
            Return _Sequencial
        End Get
        Set(ByVal Value As Integer)
            _Sequencial = Value
        End Set
    End Property

    Public Property BaixaOnLine() As Boolean
        Get
            Return _baixaOnline
        End Get
        Set(ByVal Value As Boolean)
            _baixaOnline = Value
        End Set
    End Property

    Public Property PermiteIdentificacao() As Boolean
        Get
            Return _permiteIdentificacao
        End Get
        Set(ByVal Value As Boolean)
            _permiteIdentificacao = Value
        End Set
    End Property

    Public Property CodigoProduto() As Double
        Get
            Return _CodigoProduto
        End Get
        Set(ByVal Value As Double)
            _CodigoProduto = Value
        End Set
    End Property

    Public Property NomeProduto() As String
        Get
            Return _NomeProduto
        End Get
        Set(ByVal Value As String)
            _NomeProduto = Value
        End Set
    End Property

    Public Property Quantidade() As Double
        Get
            Return _Quantidade
        End Get
        Set(ByVal Value As Double)
            _Quantidade = Value
        End Set
    End Property

    Public Property Preco() As Decimal
        Get
            Return _Preco
        End Get
        Set(ByVal Value As Decimal)
            _Preco = Value
        End Set
    End Property

    ''' <summary>
    ''' Quantidade is Double, so the product is computed as Double and then converted back to
    ''' Decimal. For example, Preco 10.00, Quantidade 3 and ValorDesconto 5.00 give 25.00.
    ''' </summary>
    Public ReadOnly Property ValorTotal() As Decimal
        Get
            ' Nothing caps the discount, so a ValorDesconto larger than Subtotal gives a negative
            ' total: Preco 10.00, Quantidade 1 and ValorDesconto 15.00 give -5.00. CDec throws
            ' OverflowException if the Double result lies outside the Decimal range.
            Return CDec((Preco) * _Quantidade - ValorDesconto)
        End Get
    End Property

    Public ReadOnly Property Subtotal() As Decimal
        Get
            ' Subtotal is before any discount: 10.00 × 3 = 30.00.
            Return CDec((Preco) * _Quantidade)
        End Get
    End Property

    ''' <summary>
    ''' The result is not rounded, so 5.00 over 30.00 comes back as about 16.6666666666667; round it
    ''' wherever it is shown.
    ''' </summary>
    Public ReadOnly Property PercentualDesconto() As Decimal
        Get
            ' The discount is taken as a share of Subtotal: 5.00 / 30.00 × 100 ≈ 16.67.
            If (Preco) * _Quantidade = 0 Then Return 0
            ' The zero check above is needed because this division is done in Double. Dividing by
            ' zero would give infinity or NaN, and CDec throws OverflowException on those instead
            ' of returning a number.
            Return CDec(((ValorDesconto) / ((Preco) * _Quantidade)) * 100)
        End Get
    End Property

    Public Property ValorDesconto() As Decimal
        Get
            Return _ValorDesconto
        End Get
        Set(ByVal Value As Decimal)
            _ValorDesconto = Value
        End Set
    End Property

    Public Property TipoNota() As TipoNota
        Get
            Return _TipoNota
        End Get
        Set(ByVal Value As TipoNota)
            _TipoNota = Value
        End Set
    End Property

    Public Property DataAlteracao() As DateTime
        Get
            Return _DataAlteracao
        End Get
        Set(ByVal Value As DateTime)
            _DataAlteracao = Value
        End Set
    End Property

    Public Property Operador() As String
        Get
            Return _Operador
        End Get
        Set(ByVal Value As String)
            _Operador = Value
        End Set
    End Property

    Public Property Cancelado() As String
        Get
            Return _Cancelado
        End Get
        Set(ByVal Value As String)
            _Cancelado = Value
        End Set
    End Property

    Public Property DescontoSocioTorcedor() As Decimal
        Get
            Return _descontoSocioTorcedor
        End Get
        Set(ByVal value As Decimal)
            _descontoSocioTorcedor = value
        End Set
    End Property

    Public Property GuidVenda As Guid
        Get
            Return _guidVenda
        End Get
        Set(ByVal value As Guid)
            _guidVenda = value
        End Set
    End Property

#End Region

#Region "métodos"

    ''' <summary>
    ''' Copies every backing field except _baixaOnline, so the clone's BaixaOnLine is always
    ''' False. Add any new field here as well.
    ''' </summary>
    Public Function Clone() As ItemOrcamento
        ' The initializer goes through the property setters, which only assign. The clone
        ' therefore holds its own copies of the value-type fields and shares only immutable
        ' strings, so changing the clone afterwards leaves this item untouched.
        Dim itemClone As New ItemOrcamento With {
            .CodigoProduto = Me._CodigoProduto,
            .DataAlteracao = Me._DataAlteracao,
            .NomeProduto = Me._NomeProduto,
            .Operador = Me._Operador,
            .Preco = Me._Preco,
            .Quantidade = Me._Quantidade,
            .Sequencial = Me._Sequencial,
            .TipoNota = Me._TipoNota,
            .ValorDesconto = Me._ValorDesconto,
            .Cancelado = Me._Cancelado,
            .PermiteIdentificacao = Me._permiteIdentificacao,
            .DescontoSocioTorcedor = Me._descontoSocioTorcedor,
            .GuidVenda = Me._guidVenda
            }

        Return itemClone
    End Function

    ''' <summary>
    ''' Returns an empty string for any TipoNota not listed. The texts match
    ''' ItemPedido.TipoNotaDescricao and MovimentoUtil.GetDescricaoTipoNota, so change all three
    ''' together.
    ''' </summary>
    Public Function TipoNotaDescricao() As String
        Dim retorno As String = String.Empty

        ' Seven TipoNota members are mapped here. Any other value, including a member later added
        ' to the enum, yields the empty string unless a case is added.
        Select Case _TipoNota
            Case TipoNota.Venda
                retorno = "Venda"
            Case TipoNota.Comodato
                retorno = "Comodato"
            Case TipoNota.Consignacao
                retorno = "Consignação"
            Case TipoNota.Bonificacao
                retorno = "Bonificação"
            Case TipoNota.DevolucaoConsignacao
                retorno = "Devolução Consignação"
            Case TipoNota.RetornoComodato
                retorno = "Retorno Comodato"
            Case TipoNota.VendaConsignado
                retorno = "Venda Consignada"
        End Select
        Return retorno
    End Function

#End Region

End Class
