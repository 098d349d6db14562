''' <summary>
''' Holds one order's header data as plain properties with no validation: store, customer, audit
''' stamps, money totals, state, an item list, a linked id and a sale Guid. It also offers two
''' database lookups. Clone copies only the identity, state, link and item fields, so the copy
''' shares the same Itens list. ConsultaIdDav sets IdDAV on an instance by matching its number and
''' customer name against DAV_EMITIDOS, and ConsultaValorEstoque reads a product's sale price. Both
''' lookups build SQL text and run it through a shared query helper on the configured data
''' connection.
''' </summary>
Public Class Orcamento
    Private _Numero As Integer
    Private _CodigoLoja As Integer
    Private _CodigoCliente As Long
    Private _NomeCliente As String
    Private _DocumentoCliente As String
    Private _DataCadastro As Date
    Private _OperadorCadastro As String
    Private _DataAlteracao As Date
    Private _OperadorAlteracao As String
    Private _SubTotal As Decimal
    Private _Total As Decimal
    Private _Desconto As Decimal
    Private _ValorEntrega As Decimal
    Private _Estado As EstadoOrcamento
    ''' <summary>
    ''' Itens is an untyped ArrayList, and the property hands out the same list reference, so a
    ''' caller that changes it changes this order's items.
    ''' </summary>
    Private _Itens As ArrayList
    Private _IdDAV As Integer
    Private _ImpressoECF As Boolean

    Public Property Numero() As Integer
        Get
            Return Me._Numero
        End Get
        Set(ByVal value As Integer)
            Me._Numero = value
        End Set
    End Property

    Public Property CodigoLoja() As Integer
        Get
            Return Me._CodigoLoja
        End Get
        Set(ByVal value As Integer)
            Me._CodigoLoja = value
        End Set
    End Property

    Public Property CodigoCliente() As Long
        Get
            Return Me._CodigoCliente
        End Get
        Set(ByVal value As Long)
            Me._CodigoCliente = value
        End Set
    End Property

    Public Property NomeCliente() As String
        Get
            Return Me._NomeCliente
        End Get
        Set(ByVal value As String)
            Me._NomeCliente = value
        End Set
    End Property

    Public Property DocumentoCliente() As String
        Get
            Return Me._DocumentoCliente
        End Get
        Set(ByVal value As String)
            Me._DocumentoCliente = value
        End Set
    End Property

    Public Property DataCadastro() As Date
        Get
            Return Me._DataCadastro
        End Get
        Set(ByVal value As Date)
            Me._DataCadastro = value
        End Set
    End Property

    Public Property OperadorCadastro() As String
        Get
            Return Me._OperadorCadastro
        End Get
        Set(ByVal value As String)
            Me._OperadorCadastro = value
        End Set
    End Property

    Public Property DataAlteracao() As Date
        Get
            Return Me._DataAlteracao
        End Get
        Set(ByVal value As Date)
            Me._DataAlteracao = value
        End Set
    End Property

    Public Property OperadorAlteracao() As String
        Get
            Return Me._OperadorAlteracao
        End Get
        Set(ByVal value As String)
            Me._OperadorAlteracao = value
        End Set
    End Property

    Public Property SubTotal() As Decimal
        Get
            Return Me._SubTotal
        End Get
        Set(ByVal value As Decimal)
            Me._SubTotal = value
        End Set
    End Property

    Public Property Total() As Decimal
        Get
            Return Me._Total
        End Get
        Set(ByVal value As Decimal)
            Me._Total = value
        End Set
    End Property

    Public Property Desconto() As Decimal
        Get
            Return Me._Desconto
        End Get
        Set(ByVal value As Decimal)
            Me._Desconto = value
        End Set
    End Property

    Public Property ValorEntrega() As Decimal
        Get
            Return Me._ValorEntrega
        End Get
        Set(ByVal value As Decimal)
            Me._ValorEntrega = value
        End Set
    End Property

    Public Property Estado() As EstadoOrcamento
        Get
            Return Me._Estado
        End Get
        Set(ByVal value As EstadoOrcamento)
            Me._Estado = value
        End Set
    End Property

    Public Property IdDAV() As Integer
        Get
            Return Me._IdDAV
        End Get
        Set(ByVal value As Integer)
            Me._IdDAV = value
        End Set
    End Property

    Public Property ImpressoECF() As Boolean
        Get
            Return Me._ImpressoECF
        End Get
        Set(ByVal value As Boolean)
            Me._ImpressoECF = value
        End Set
    End Property

    Public Property Itens() As ArrayList
        Get
            Return Me._Itens
        End Get
        Set(ByVal value As ArrayList)
            Me._Itens = value
        End Set
    End Property
    Public Property GuidVenda() As Guid
        Get
            Return _GuidVenda
        End Get
        Set(ByVal value As Guid)
            _GuidVenda = value
        End Set
    End Property


    Private _GuidVenda As Guid
    
    ''' <summary>
    ''' Names, document, audit stamps and every money field are not copied, so the clone holds
    ''' Nothing, the zero date and 0 for them.
    ''' </summary>
    Public Function Clone() As TalraRel.Orcamento

        Dim orcamento As New TalraRel.Orcamento

        orcamento.Numero = _Numero
        orcamento.CodigoLoja = _CodigoLoja
        orcamento.CodigoCliente = _CodigoCliente
        orcamento.Estado = _Estado
        orcamento.IdDAV = Me.IdDAV
        orcamento.ImpressoECF = Me.ImpressoECF
        ' Itens is assigned by reference, so the clone and the original share one ArrayList, and
        ' an item added to either shows in both.
        orcamento.Itens = _Itens
        orcamento.GuidVenda = _GuidVenda
        Return orcamento

    End Function

    ''' <summary>
    ''' Updates and returns the instance passed in, not Me and not a copy; Me is used only as the
    ''' error-log source. Any exception, such as a failed query or a non-numeric id_dav in CInt, is
    ''' logged, and the argument comes back with IdDAV unchanged.
    ''' </summary>
    Public Function ConsultaIdDav(ByVal orcamento As TalraRel.Orcamento) As TalraRel.Orcamento

        Try

            ' Both the number and the customer code must be positive. For example, Numero 15 with
            ' CodigoCliente 0 skips the query and returns the input untouched.
            If orcamento.Numero > 0 And orcamento.CodigoCliente > 0 Then
                Dim sql As String = " select id_dav from [DAV_EMITIDOS] a  "
                sql &= " where  a.ID_REFERENCIA =" & orcamento.Numero.ToString
                ' Matches by customer name rather than code: the subquery takes the name stored
                ' for that code in that store, and DAV_EMITIDOS must hold exactly that name.
                sql &= " and a.NM_ADQUIRENTE = ( "
                sql &= " select [Nome Cliente] from Clientes c  "
                sql &= " where c.[Código Cliente] = " & orcamento.CodigoCliente.ToString
                sql &= " and c.[Loja] = " & orcamento.CodigoLoja.ToString
                sql &= " ) "

                Dim c As New ClassesMisterChefNet.ClasseFuncoesGerais

                ' When the helper reports a hit, its Retorno1 holds the id_dav column's value;
                ' otherwise IdDAV keeps whatever it held before.
                If c.CampoOptional(ClassesMisterChefNet.Configuracoes.Config.ConexaoDados, sql, False, True, "id_dav") Then

                    orcamento.IdDAV = CInt(c.Retorno1)

                End If

            End If

            Return orcamento

        Catch ex As Exception

            FuncoesDados.ComCLS.cErro.GravaLogErro(ex, Me)
            Return orcamento

        End Try

    End Function

    ''' <summary>
    ''' Has no Try, so query errors reach the caller. For IdProduto of 0 or less, or when no row
    ''' matches, the function ends without a Return and VB yields 0D.
    ''' </summary>
    Public Function ConsultaValorEstoque(ByVal IdProduto As Double) As Decimal

        If IdProduto > 0 Then
            Dim sql As String = " select [Preço Venda] as PrecoVenda from estoque e (nolock)  "
            ' Double.ToString writes a whole code without decimals, so 42.0 becomes "42".
            sql &= " where [Código Produto]= " & IdProduto.ToString

            Dim c As New ClassesMisterChefNet.ClasseFuncoesGerais

            If c.CampoOptional(ClassesMisterChefNet.Configuracoes.Config.ConexaoDados, sql, False, True, "PrecoVenda") Then

                Return Convert.ToDecimal(c.Retorno1)

            End If
        End If

    End Function

End Class
