' Represents a sales order read from the database through stored procedures, and holds the shared
' routines that cancel, close and re-status orders. ConsultarPedido reads the header row and then
' fills Itens, Pagamentos, NotasFiscais and Historicos from four more procedures, so those lists
' exist only on objects it returns. CancelarPedido and EncerrarPedido read those lists and undo
' stock, cash, reconciliation or receivables according to the status and the user's choice. Both
' finish through AtualizaStatusPedido. All database work goes through Config connection strings
' and ComCLS helpers, whose Retorno fields carry looked-up values back to the caller.
Option Strict Off
Imports ClassesDraveDex
Imports ClassesDraveDex.Configuracoes
Imports ClassesDraveDex.ClasseFuncoesGerais
Imports Util.Conversoes
Imports System.Text
''' <summary>
''' Every property is a direct get/set over its backing field with no validation, so each value is
''' exactly what ConsultarPedido or a caller stored.
''' </summary>
Public Class Pedido

#Region "Propriedades"

    ''' <summary>
    ''' Filled from ID_PEDIDO by ConsultarPedido, and the child queries there use this value rather
    ''' than the caller's argument.
    ''' </summary>
    Private _codigoPedido As Integer
    Public Property CodigoPedido() As Integer
        Get
            Return Me._codigoPedido
        End Get
        Set(value As Integer)
            Me._codigoPedido = value
        End Set
    End Property

    Private _codigoLoja As Integer
    Public Property CodigoLoja() As Integer
        Get
            Return Me._codigoLoja
        End Get
        Set(value As Integer)
            Me._codigoLoja = value
        End Set
    End Property

    Private _codigoCliente As Long
    Public Property CodigoCliente() As Long
        Get
            Return Me._codigoCliente
        End Get
        Set(value As Long)
            Me._codigoCliente = value
        End Set
    End Property

    Private _nomeCliente As String = String.Empty
    Public Property NomeCliente() As String
        Get
            Return Me._nomeCliente
        End Get
        Set(value As String)
            Me._nomeCliente = value
        End Set
    End Property

    Private _codigoImpressao As String = String.Empty
    Public Property CodigoImpressao() As String
        Get
            Return Me._codigoImpressao
        End Get
        Set(value As String)
            Me._codigoImpressao = value
        End Set
    End Property

    ''' <summary>
    ''' String fields that start as String.Empty stay empty when their column is NULL, because
    ''' ConsultarPedido skips the assignment for DBNull.
    ''' </summary>
    Private _documentoCliente As String = String.Empty
    Public Property DocumentoCliente() As String
        Get
            Return Me._documentoCliente
        End Get
        Set(value As String)
            Me._documentoCliente = value
        End Set
    End Property

    ''' <summary>
    ''' The phone fields have no initialiser, unlike the String.Empty fields, so they remain Nothing
    ''' when the matching column is NULL. Callers that concatenate or trim them must allow for that.
    ''' </summary>
    Private _dddTelefoneCliente As String
    Public Property DDDTelefoneCliente() As String
        Get
            Return Me._dddTelefoneCliente
        End Get
        Set(value As String)
            Me._dddTelefoneCliente = value
        End Set
    End Property

    Private _telefoneCliente As String
    Public Property TelefoneCliente() As String
        Get
            Return Me._telefoneCliente
        End Get
        Set(value As String)
            Me._telefoneCliente = value
        End Set
    End Property

    Private _dddTelefoneCelular As String
    Public Property DDDTelefoneCelular() As String
        Get
            Return Me._dddTelefoneCelular
        End Get
        Set(value As String)
            Me._dddTelefoneCelular = value
        End Set
    End Property

    Private _telefoneCelular As String
    Public Property TelefoneCelular() As String
        Get
            Return Me._telefoneCelular
        End Get
        Set(value As String)
            Me._telefoneCelular = value
        End Set
    End Property

    Private _dddTelefoneComercial As String
    Public Property DDDTelefoneComercial() As String
        Get
            Return Me._dddTelefoneComercial
        End Get
        Set(value As String)
            Me._dddTelefoneComercial = value
        End Set
    End Property

    Private _telefoneComercial As String
    Public Property TelefoneComercial() As String
        Get
            Return Me._telefoneComercial
        End Get
        Set(value As String)
            Me._telefoneComercial = value
        End Set
    End Property

    ''' <summary>
    ''' Set from the integer STATUS column by a cast, which does not check that StatusPedido has a
    ''' matching member. CancelarPedido branches on Aberto and Liberado.
    ''' </summary>
    Private _status As StatusPedido
    Public Property Status() As StatusPedido
        Get
            Return Me._status
        End Get
        Set(value As StatusPedido)
            Me._status = value
        End Set
    End Property

    Private _codigoOrcamento As Integer
    Public Property CodigoOrcamento() As Integer
        Get
            Return Me._codigoOrcamento
        End Get
        Set(value As Integer)
            Me._codigoOrcamento = value
        End Set
    End Property

    Private _codigoPedidoOrigem As Integer
    Public Property CodigoPedidoOrigem() As Integer
        Get
            Return Me._codigoPedidoOrigem
        End Get
        Set(value As Integer)
            Me._codigoPedidoOrigem = value
        End Set
    End Property

    ''' <summary>
    ''' Backing field for TotalMercadrias. Like the other Decimal totals, it stays 0 when its column
    ''' is NULL.
    ''' </summary>
    Private _totalMercadorias As Decimal
    Public Property TotalMercadrias() As Decimal
        Get
            Return Me._totalMercadorias
        End Get
        Set(value As Decimal)
            Me._totalMercadorias = value
        End Set
    End Property

    Private _subTotal As Decimal
    Public Property SubTotal() As Decimal
        Get
            Return Me._subTotal
        End Get
        Set(value As Decimal)
            Me._subTotal = value
        End Set
    End Property

    Private _despesaServico As Decimal
    Public Property DespesaServico() As Decimal
        Get
            Return Me._despesaServico
        End Get
        Set(value As Decimal)
            Me._despesaServico = value
        End Set
    End Property

    Private _desconto As Decimal
    Public Property Desconto() As Decimal
        Get
            Return Me._desconto
        End Get
        Set(value As Decimal)
            Me._desconto = value
        End Set
    End Property

    ''' <summary>
    ''' Total is the amount that CancelarPedido withdraws from the register or credits to the
    ''' customer's current account when a released order is cancelled.
    ''' </summary>
    Private _total As Decimal
    Public Property Total() As Decimal
        Get
            Return Me._total
        End Get
        Set(value As Decimal)
            Me._total = value
        End Set
    End Property

    Private _retirada As Boolean
    Public Property Retirada() As Boolean
        Get
            Return Me._retirada
        End Get
        Set(value As Boolean)
            Me._retirada = value
        End Set
    End Property

    ''' <summary>
    ''' The DateTime fields keep the type's default, DateTime.MinValue, when their column is NULL,
    ''' because the assignment is skipped.
    ''' </summary>
    Private _dataEntrega As DateTime
    Public Property DataEntrega() As DateTime
        Get
            Return Me._dataEntrega
        End Get
        Set(value As DateTime)
            Me._dataEntrega = value
        End Set
    End Property

    Private _cep As String = String.Empty
    Public Property Cep() As String
        Get
            Return Me._cep
        End Get
        Set(value As String)
            Me._cep = value
        End Set
    End Property

    Private _logradouro As String = String.Empty
    Public Property Logradouro() As String
        Get
            Return Me._logradouro
        End Get
        Set(value As String)
            Me._logradouro = value
        End Set
    End Property

    Private _bairro As String = String.Empty
    Public Property Bairro() As String
        Get
            Return Me._bairro
        End Get
        Set(value As String)
            Me._bairro = value
        End Set
    End Property

    ''' <summary>
    ''' Unlike the other address fields, Numero starts as Nothing instead of String.Empty.
    ''' </summary>
    Private _numero As String
    Public Property Numero() As String
        Get
            Return Me._numero
        End Get
        Set(value As String)
            Me._numero = value
        End Set
    End Property

    Private _complemento As String = String.Empty
    Public Property Complemento() As String
        Get
            Return Me._complemento
        End Get
        Set(value As String)
            Me._complemento = value
        End Set
    End Property

    Private _cidade As String = String.Empty
    Public Property Cidade() As String
        Get
            Return Me._cidade
        End Get
        Set(value As String)
            Me._cidade = value
        End Set
    End Property

    Private _uf As String = String.Empty
    Public Property UF() As String
        Get
            Return Me._uf
        End Get
        Set(value As String)
            Me._uf = value
        End Set
    End Property

    Private _observacao As String = String.Empty
    Public Property Observacao() As String
        Get
            Return Me._observacao
        End Get
        Set(value As String)
            Me._observacao = value
        End Set
    End Property

    Private _dataRetornoPrevisto As DateTime
    Public Property DataRetornoPrevisto() As DateTime
        Get
            Return Me._dataRetornoPrevisto
        End Get
        Set(value As DateTime)
            Me._dataRetornoPrevisto = value
        End Set
    End Property

    Private _dataRetorno As DateTime
    Public Property DataRetorno() As DateTime
        Get
            Return Me._dataRetorno
        End Get
        Set(value As DateTime)
            Me._dataRetorno = value
        End Set
    End Property

    Private _dataAtualizacao As DateTime
    Public Property DataAtualizacao() As DateTime
        Get
            Return Me._dataAtualizacao
        End Get
        Set(value As DateTime)
            Me._dataAtualizacao = value
        End Set
    End Property

    Private _dataCriacao As DateTime
    Public Property DataCriacao() As DateTime
        Get
            Return Me._dataCriacao
        End Get
        Set(value As DateTime)
            Me._dataCriacao = value
        End Set
    End Property

    ''' <summary>
    ''' Filled from the OPERADOR column. Status changes and the consignment return order record
    ''' Config.ConfigUsuarioNome instead of this value.
    ''' </summary>
    Private _operador As String = String.Empty
    Public Property Operador() As String
        Get
            Return Me._operador
        End Get
        Set(value As String)
            Me._operador = value
        End Set
    End Property

    ''' <summary>
    ''' Itens, Pagamentos, NotasFiscais and Historicos are Nothing on a new instance.
    ''' ConsultarPedido creates each list, possibly empty. RecuperaItemPedido, CancelarPedido and
    ''' EncerrarPedido iterate these lists without checking for Nothing.
    ''' </summary>
    Private _itens As ArrayList
    Public Property Itens() As ArrayList
        Get
            Return Me._itens
        End Get
        Set(value As ArrayList)
            Me._itens = value
        End Set
    End Property

    Private _pagamentos As ArrayList
    Public Property Pagamentos() As ArrayList
        Get
            Return Me._pagamentos
        End Get
        Set(value As ArrayList)
            Me._pagamentos = value
        End Set
    End Property

    Private _historicos As ArrayList
    Public Property Historicos() As ArrayList
        Get
            Return Me._historicos
        End Get
        Set(value As ArrayList)
            Me._historicos = value
        End Set
    End Property

    ''' <summary>
    ''' Coupon number. CancelaValoresCaixa selects the CAIXA LOCAL rows by this number.
    ''' </summary>
    Private _NumeroCupom As Integer
    Public Property NumeroCupom() As Integer
        Get
            Return Me._NumeroCupom
        End Get
        Set(value As Integer)
            Me._NumeroCupom = value
        End Set
    End Property

    Private _notasFiscais As ArrayList
    Public Property NotasFiscais() As ArrayList
        Get
            Return Me._notasFiscais
        End Get
        Set(value As ArrayList)
            Me._notasFiscais = value
        End Set
    End Property

    ''' <summary>
    ''' NumeroCaixa and NumeroFechamento together identify the register closing that the
    ''' cancellation routines filter the reconciliation and receivable rows on.
    ''' </summary>
    Private _numeroCaixa As Integer
    Public Property NumeroCaixa() As Integer
        Get
            Return Me._numeroCaixa
        End Get
        Set(value As Integer)
            Me._numeroCaixa = value
        End Set
    End Property

    Private _numeroFechamento As Int64
    Public Property NumeroFechamento() As Int64
        Get
            Return Me._numeroFechamento
        End Get
        Set(value As Int64)
            Me._numeroFechamento = value
        End Set
    End Property

    ''' <summary>
    ''' For a returned order that has Consignacao items, EncerrarPedido requires Consignado to be
    ''' True before it closes the order.
    ''' </summary>
    Private _consignado As Boolean
    Public Property Consignado() As Boolean
        Get
            Return Me._consignado
        End Get
        Set(value As Boolean)
            Me._consignado = value
        End Set
    End Property

    ''' <summary>
    ''' Backing field for PermiteFaturar, read from FATURA_DATA_ATUAL. That column is converted
    ''' without a DBNull test, so it must hold a value.
    ''' </summary>
    Private _faturamento As Boolean
    Public Property PermiteFaturar() As Boolean
        Get
            Return Me._faturamento
        End Get
        Set(value As Boolean)
            Me._faturamento = value
        End Set
    End Property

    ''' <summary>
    ''' Filled from ID_DAV by ConsultarPedido, or looked up afterwards by ConsultaIdDav.
    ''' </summary>
    Private _idDAV As Integer
    Public Property IdDAV() As Integer
        Get
            Return Me._idDAV
        End Get
        Set(value As Integer)
            Me._idDAV = value
        End Set
    End Property

    Private _impressoECF As Boolean
    Public Property ImpressoECF() As Boolean
        Get
            Return Me._impressoECF
        End Get
        Set(value As Boolean)
            Me._impressoECF = value
        End Set
    End Property

    ''' <summary>
    ''' Guid.Empty until ConsultarPedido or a caller sets it. AtualizaStatusPedido and
    ''' mtdCriarNotaDevolucaoConsignacao pass its ToString text to their procedures.
    ''' </summary>
    Private _guidVenda As Guid
    Public Property GuidVenda() As Guid
        Get
            Return Me._guidVenda
        End Get
        Set(ByVal value As Guid)
            Me._guidVenda = value
        End Set
    End Property
#End Region

#Region "Métodos"

    ''' <summary>
    ''' This is an instance method, but it ignores Me's state and builds a new Pedido. It returns
    ''' Nothing when the header query gives no table or no rows. When ehDAV is True, codigoPedido is
    ''' treated as a DAV id. The servico and view_identificadores flags only add parameters to the
    ''' items query.
    ''' </summary>
    Public Function ConsultarPedido(ByVal codigoPedido As Integer, ByVal codigoLoja As Integer, _
                                    Optional ByVal ehDAV As Boolean = False, _
                                    Optional ByVal servico As Boolean = False, _
                                    Optional ByVal view_identificadores As Boolean = False) As Pedido

        Dim sql As New StringBuilder
        ' Take codigoPedido 150, codigoLoja 3 and ehDAV False. The text reads Execute
        ' [PEDIDO_Listar] @ID_PEDIDO = 150, @ID_LOJA = 3, with each number passed through
        ' Formata_Texto_Dados. When ehDAV is True, the first argument is named @ID_DAV instead.
        sql.Append(" Execute [PEDIDO_Listar]")
        If ehDAV Then
            sql.Append(" @ID_DAV = " & Formata_Texto_Dados(codigoPedido.ToString) & ",")
        Else
            sql.Append(" @ID_PEDIDO = " & Formata_Texto_Dados(codigoPedido.ToString) & ",")
        End If
        sql.Append(" @ID_LOJA = " & Formata_Texto_Dados(codigoLoja.ToString))

        Dim tabelaPedido As DataTable
        Dim tabelaPedidoItens As DataTable
        Dim tabelaHistorico As DataTable
        Dim tabelaNotasFiscais As DataTable
        Dim tabelaPagamentos As DataTable

        Dim novoPedido As Pedido = Nothing
        ' Only the first row is read, and any further rows from PEDIDO_Listar are ignored. There
        ' is no Try in this method, so conversion and database exceptions reach the caller.
        tabelaPedido = ComCLS.CarregaDropGrid(Config.ConexaoDados, sql.ToString.Trim, "")
        Dim dr As DataRow
        If Not IsNothing(tabelaPedido) AndAlso tabelaPedido.Rows.Count > 0 Then
            dr = tabelaPedido.Rows(0)

            novoPedido = New Pedido()
            ' ID_PEDIDO, ID_LOJA, ID_CLIENTE, STATUS, DT_ATUALIZACAO and FATURA_DATA_ATUAL are
            ' converted without a DBNull test, and Convert throws on DBNull for these numeric,
            ' date and Boolean types. Convert.ToString turns a NULL NM_CLIENTE or OPERADOR into an
            ' empty string. The remaining columns are optional.
            novoPedido.CodigoPedido = Convert.ToInt32(dr.Item("ID_PEDIDO"))
            novoPedido.CodigoLoja = Convert.ToInt32(dr.Item("ID_LOJA"))
            novoPedido.CodigoCliente = Convert.ToInt64(dr.Item("ID_CLIENTE"))
            novoPedido.NomeCliente = Convert.ToString(dr.Item("NM_CLIENTE"))

            If Not IsDBNull(dr.Item("DOCUMENTO_CLIENTE")) Then
                novoPedido.DocumentoCliente = Convert.ToString(dr.Item("DOCUMENTO_CLIENTE"))
            End If

            If Not IsDBNull(dr.Item("DDD_TELEFONE_CLIENTE")) Then
                ' CType to String is applied only to non-null values, and it needs the column to
                ' hold text or something convertible to it.
                novoPedido.DDDTelefoneCliente = CType(dr.Item("DDD_TELEFONE_CLIENTE"), String)
            End If

            If Not IsDBNull(dr.Item("TELEFONE_CLIENTE")) Then
                novoPedido.TelefoneCliente = CType(dr.Item("TELEFONE_CLIENTE"), String)
            End If

            If Not IsDBNull(dr.Item("DDD_CELULAR")) Then
                novoPedido.DDDTelefoneCelular = CType(dr.Item("DDD_CELULAR"), String)
            End If

            If Not IsDBNull(dr.Item("TELEFONE_CELULAR")) Then
                novoPedido.TelefoneCelular = CType(dr.Item("TELEFONE_CELULAR"), String)
            End If

            If Not IsDBNull(dr.Item("DDD_COMERCIAL")) Then
                novoPedido.DDDTelefoneComercial = CType(dr.Item("DDD_COMERCIAL"), String)
            End If

            If Not IsDBNull(dr.Item("TELEFONE_COMERCIAL")) Then
                novoPedido.TelefoneComercial = CType(dr.Item("TELEFONE_COMERCIAL"), String)
            End If

            novoPedido.Status = CType(Convert.ToInt32(dr.Item("STATUS")), StatusPedido)

            If Not IsDBNull(dr.Item("ID_ORCAMENTO")) Then
                novoPedido.CodigoOrcamento = Convert.ToInt32(dr.Item("ID_ORCAMENTO"))
            End If

            If Not IsDBNull(dr.Item("ID_PEDIDO_ORIGEM")) Then
                novoPedido.CodigoPedidoOrigem = Convert.ToInt32(dr.Item("ID_PEDIDO_ORIGEM"))
            End If

            If Not IsDBNull(dr.Item("TOTAL_MERCADORIAS")) Then
                novoPedido.TotalMercadrias = Convert.ToDecimal(dr.Item("TOTAL_MERCADORIAS"))
            End If

            If Not IsDBNull(dr.Item("SUBTOTAL")) Then
                novoPedido.SubTotal = Convert.ToDecimal(dr.Item("SUBTOTAL"))
            End If

            If Not IsDBNull(dr.Item("DESPESA_SERVICO")) Then
                novoPedido.DespesaServico = Convert.ToDecimal(dr.Item("DESPESA_SERVICO"))
            End If

            If Not IsDBNull(dr.Item("DESCONTO")) Then
                novoPedido.Desconto = Convert.ToDecimal(dr.Item("DESCONTO"))
            End If

            If Not IsDBNull(dr.Item("TOTAL")) Then
                novoPedido.Total = Convert.ToDecimal(dr.Item("TOTAL"))
            End If

            If Not IsDBNull(dr.Item("FLG_RETIRADA")) Then
                novoPedido.Retirada = Convert.ToBoolean(dr.Item("FLG_RETIRADA"))
            End If

            If Not IsDBNull(dr.Item("DT_ENTREGA")) Then
                novoPedido.DataEntrega = Convert.ToDateTime(dr.Item("DT_ENTREGA"))
            End If

            If Not IsDBNull(dr.Item("ENT_CEP")) Then
                novoPedido.Cep = Convert.ToString(dr.Item("ENT_CEP"))
            End If

            If Not IsDBNull(dr.Item("ENT_LOGRADOURO")) Then
                novoPedido.Logradouro = Convert.ToString(dr.Item("ENT_LOGRADOURO"))
            End If

            If Not IsDBNull(dr.Item("ENT_BAIRRO")) Then
                novoPedido.Bairro = Convert.ToString(dr.Item("ENT_BAIRRO"))
            End If

            If Not IsDBNull(dr.Item("ENT_NUMERO")) Then
                novoPedido.Numero = Convert.ToString(dr.Item("ENT_NUMERO"))
            End If

            If Not IsDBNull(dr.Item("ENT_COMPLEMENTO")) Then
                novoPedido.Complemento = Convert.ToString(dr.Item("ENT_COMPLEMENTO"))
            End If

            If Not IsDBNull(dr.Item("ENT_CIDADE")) Then
                novoPedido.Cidade = Convert.ToString(dr.Item("ENT_CIDADE"))
            End If

            If Not IsDBNull(dr.Item("ENT_UF")) Then
                novoPedido.UF = Convert.ToString(dr.Item("ENT_UF"))
            End If

            If Not IsDBNull(dr.Item("OBSERVACAO")) Then
                novoPedido.Observacao = Convert.ToString(dr.Item("OBSERVACAO"))
            End If

            If Not IsDBNull(dr.Item("CONSIGNADO")) Then
                ' Assigned without Convert: Option Strict Off lets the Object value be converted
                ' to Boolean at run time.
                novoPedido.Consignado = dr.Item("CONSIGNADO")
            End If

            If Not IsDBNull(dr.Item("DT_RETORNO_PREVISTO")) Then
                novoPedido.DataRetornoPrevisto = Convert.ToDateTime(dr.Item("DT_RETORNO_PREVISTO"))
            End If

            If Not IsDBNull(dr.Item("DT_RETORNO_PREVISTO")) Then
                novoPedido.DataRetorno = Convert.ToDateTime(dr.Item("DT_RETORNO_PREVISTO"))
            End If

            ' These three names must match the procedure's result columns exactly, including the
            ' Nº sign and the spaces.
            If Not IsDBNull(dr.Item("Nº Cupom")) Then
                novoPedido.NumeroCupom = Convert.ToInt32(dr.Item("Nº Cupom"))
            End If

            If Not IsDBNull(dr.Item("Nº Caixa")) Then
                novoPedido.NumeroCaixa = Convert.ToInt32(dr.Item("Nº Caixa"))
            End If

            If Not IsDBNull(dr.Item("Nº Fechamento")) Then
                novoPedido.NumeroFechamento = Convert.ToInt32(dr.Item("Nº Fechamento"))
            End If

            novoPedido.DataAtualizacao = Convert.ToDateTime(dr.Item("DT_ATUALIZACAO"))

            novoPedido.Operador = Convert.ToString(dr.Item("OPERADOR"))

            novoPedido.PermiteFaturar = Convert.ToBoolean(dr.Item("FATURA_DATA_ATUAL"))

            If Not IsDBNull(dr.Item("ID_DAV")) Then
                novoPedido.IdDAV = Convert.ToInt32(dr.Item("ID_DAV"))
            End If

            If Not IsDBNull(dr.Item("FLG_ECF")) Then
                novoPedido.ImpressoECF = Convert.ToBoolean(dr.Item("FLG_ECF"))
            End If

            If Not IsDBNull(dr.Item("DT_CRIACAO")) Then
                novoPedido.DataCriacao = Convert.ToDateTime(dr.Item("DT_CRIACAO"))
            End If

            If Not IsDBNull(dr.Item("GuidVenda")) Then
                ' Option Strict Off converts the Object to Guid at run time, so the column is
                ' expected to hold a Guid value.
                novoPedido.GuidVenda = dr.Item("GuidVenda")
            End If

            '=========================== Recupera itens de pedido ==========================
            sql = New StringBuilder
            ' The child lookups use novoPedido.CodigoPedido, read from the header row. So with
            ' ehDAV True they still receive the order number, not the DAV id that was passed in.
            ' The store stays the caller's codigoLoja.
            sql.Append(" Execute [PEDIDO_ITEM_Listar]")
            sql.Append(" @ID_PEDIDO = " & Formata_Texto_Dados(novoPedido.CodigoPedido.ToString) & ",")
            sql.Append(" @ID_LOJA = " & Formata_Texto_Dados(codigoLoja.ToString))

            ' With both flags True, the call ends with ,@SERVICO = 1 ,@IDENTIFICADORES = 1. A
            ' False flag leaves its parameter out of the call entirely.
            If servico Then
                sql.Append(",@SERVICO = 1 ")
            End If

            If view_identificadores Then
                sql.Append(",@IDENTIFICADORES = 1 ")
            End If

            tabelaPedidoItens = ComCLS.CarregaDropGrid(Config.ConexaoDados, sql.ToString.Trim, "")
            novoPedido.Itens = New ArrayList
            Dim drItem As DataRow
            Dim item As ItemPedido
            ' Each row becomes one ItemPedido, appended in the order the procedure returns them.
            ' RecuperaItemPedido later finds the first item in that order with a given sequence
            ' number.
            For Each drItem In tabelaPedidoItens.Rows
                item = New ItemPedido()
                item.CodigoPedido = Convert.ToInt32(drItem.Item("ID_PEDIDO"))
                item.CodigoLoja = Convert.ToInt32(drItem.Item("ID_LOJA"))
                item.SeqItemPedido = Convert.ToInt32(drItem.Item("SEQ_ITEM_PEDIDO"))
                item.CodigoProduto = Convert.ToDouble(drItem.Item("ID_PRODUTO"))
                item.NomeProduto = Convert.ToString(drItem.Item("NM_PRODUTO"))
                item.Quantidade = Convert.ToDecimal(drItem.Item("QUANTIDADE"))
                item.Preco = Convert.ToDecimal(drItem.Item("PRECO"))
                item.DescontoItem = Convert.ToDecimal(drItem.Item("DESCONTO_ITEM"))
                item.DescontoPedido = Convert.ToDecimal(drItem.Item("DESCONTO_PEDIDO"))
                item.DescontoSocioTorcedor = Convert.ToDecimal(drItem.Item("DescontoSocioTorcedor"))
                item.SubTotal = Convert.ToDecimal(drItem.Item("SUBTOTAL"))
                item.Total = Convert.ToDecimal(drItem.Item("TOTAL"))

                ' When ID_TIPO_NOTA is NULL, TipoNota keeps whatever value ItemPedido starts with.
                ' The description below is still computed from that value.
                If Not IsDBNull(drItem.Item("ID_TIPO_NOTA")) Then
                    item.TipoNota = CType(Convert.ToInt32(drItem.Item("ID_TIPO_NOTA")), TipoNota)
                End If

                item.DescricaoTipoNota = MovimentoUtil.GetDescricaoTipoNota(item.TipoNota)

                item.Status = Convert.ToBoolean(drItem.Item("STATUS"))
                item.DataAtualizacao = Convert.ToDateTime(drItem.Item("DT_ATUALIZACAO"))
                item.Operador = Convert.ToString(drItem.Item("OPERADOR"))
                item.CodigoProdutoImpressao = Convert.ToString(drItem.Item("ID_PRODUTO_IMPRESSAO"))

                ' The Object is assigned directly and converted at run time to the property's
                ' type.
                If Not IsDBNull(drItem.Item("QTDE_RETORNADA")) Then
                    item.QuantidadeRetornada = drItem.Item("QTDE_RETORNADA")
                End If

                ' PERMITE_NUMIDENTIFICACAO, BAIXOU_ESTOQUE and ESTOQUE ONLINE must be non-null,
                ' because Convert.ToBoolean throws on DBNull.
                item.PermiteNumeroIdentificacao = Convert.ToBoolean(drItem.Item("PERMITE_NUMIDENTIFICACAO"))

                If Not IsDBNull(drItem.Item("COD_IDENTIFICACAO")) Then
                    item.CodigoIdentificacao = Convert.ToString(drItem.Item("COD_IDENTIFICACAO"))
                End If

                item.BaixouEstoque = Convert.ToBoolean(drItem.Item("BAIXOU_ESTOQUE"))
                item.BaixaEstoqueOnLine = Convert.ToBoolean(drItem.Item("ESTOQUE ONLINE"))

                If Not IsDBNull(drItem.Item("GuidNfe")) Then
                    item.GuideNfe = Convert.ToString(drItem.Item("GuidNfe"))
                Else
                    item.GuideNfe = "'00000000-0000-0000-0000-000000000000'"
                End If

                If Not IsDBNull(drItem.Item("GuidVenda")) Then
                    item.GuidVenda = drItem.Item("GuidVenda")
                End If

                novoPedido.Itens.Add(item)
            Next

            '================================= Recupera pagamentos ==================================
            sql = New StringBuilder
            sql.Append(" Execute [PEDIDO_PAGAMENTO_Listar]")
            sql.Append(" @ID_PEDIDO = " & Formata_Texto_Dados(novoPedido.CodigoPedido.ToString) & ",")
            sql.Append(" @ID_LOJA = " & Formata_Texto_Dados(codigoLoja.ToString))

            tabelaPagamentos = ComCLS.CarregaDropGrid(Config.ConexaoDados, sql.ToString.Trim, "")
            novoPedido.Pagamentos = New ArrayList
            Dim drPagamento As DataRow
            Dim pagamento As PagamentoPedido
            ' Payments keep the returned order. FORMA is cast to TiposFormaPagamento, and
            ' CancelaConciliacao and CancelaContasReceber compare that value against Cartao,
            ' Cheque and Ticket.
            For Each drPagamento In tabelaPagamentos.Rows
                pagamento = New PagamentoPedido()
                pagamento.CodigoPedido = Convert.ToInt32(drPagamento("ID_PEDIDO"))
                pagamento.CodigoLoja = Convert.ToInt32(drPagamento("ID_LOJA"))
                pagamento.CodigoPagamento = Convert.ToInt32(drPagamento("ID_PAGAMENTO"))
                pagamento.FormaPagamento = CType(Convert.ToInt32(drPagamento("FORMA")), PagamentoPedido.TiposFormaPagamento)
                pagamento.Valor = Convert.ToDecimal(drPagamento("VALOR"))
                pagamento.TipoCartao = Convert.ToString(drPagamento("TP_CARTAO"))
                pagamento.Tipo = Convert.ToString(drPagamento("TIPO"))
                ' IIf evaluates both of its arguments and returns Object. Reading the column twice
                ' is harmless here. Option Strict Off converts the result to Guid, so a NULL
                ' column becomes Guid.Empty.
                pagamento.GuidVenda = IIf(IsDBNull(drPagamento("GuidVenda")), Guid.Empty, drPagamento("GuidVenda"))
                novoPedido.Pagamentos.Add(pagamento)
            Next

            '============================= Recupera notas fiscais emitidas ============================
            sql = New StringBuilder
            sql.Append(" Execute [PEDIDO_NF_Listar]")
            sql.Append(" @ID_PEDIDO = " & Formata_Texto_Dados(novoPedido.CodigoPedido.ToString) & ",")
            sql.Append(" @ID_LOJA = " & Formata_Texto_Dados(codigoLoja.ToString))

            tabelaNotasFiscais = ComCLS.CarregaDropGrid(Config.ConexaoDados, sql.ToString.Trim, "")
            novoPedido.NotasFiscais = New ArrayList
            Dim drNotaFiscal As DataRow
            Dim notaFiscal As NotaFiscalPedido
            For Each drNotaFiscal In tabelaNotasFiscais.Rows
                notaFiscal = New NotaFiscalPedido()
                notaFiscal.CodigoPedido = Convert.ToInt32(drNotaFiscal.Item("ID_PEDIDO"))
                ' The store comes from the column named Código Loja, not from ID_LOJA as in the
                ' other result sets.
                notaFiscal.CodigoLoja = Convert.ToInt32(drNotaFiscal.Item("Código Loja"))
                notaFiscal.NumeroNF = Convert.ToInt32(drNotaFiscal.Item("NUMERO_NF"))
                notaFiscal.TipoNota = CType(Convert.ToInt32(drNotaFiscal.Item("ID_TIPO_NOTA")), TipoNota)
                notaFiscal.Operador = CType(drNotaFiscal.Item("OPERADOR"), String)
                notaFiscal.DataAtualizacao = Convert.ToDateTime(drNotaFiscal.Item("DT_ATUALIZACAO"))
                notaFiscal.GuidVenda = IIf(IsDBNull(drNotaFiscal("GuidVenda")), Guid.Empty, drNotaFiscal("GuidVenda"))
                novoPedido.NotasFiscais.Add(notaFiscal)
            Next

            '=============================== Recupera histórico de pedidos ==========================
            sql = New StringBuilder
            sql.Append(" Execute [PEDIDO_HISTORICO_Listar]")
            sql.Append(" @ID_PEDIDO = " & Formata_Texto_Dados(novoPedido.CodigoPedido.ToString) & ",")
            sql.Append(" @ID_LOJA = " & Formata_Texto_Dados(codigoLoja.ToString))

            tabelaHistorico = ComCLS.CarregaDropGrid(Config.ConexaoDados, sql.ToString.Trim, "")
            novoPedido.Historicos = New ArrayList
            Dim drHistorico As DataRow
            Dim historico As HistoricoPedido
            For Each drHistorico In tabelaHistorico.Rows
                historico = New HistoricoPedido()
                historico.CodigoPedido = Convert.ToInt32(drHistorico.Item("ID_PEDIDO"))
                historico.CodigoLoja = Convert.ToInt32(drHistorico.Item("ID_LOJA"))

                'pode ser nulo (NULL) em caso de criação de um pedido liberado
                'no servidor (nesse caso, seu STATUS_FINAL "inicial" é "Liberado"
                If Not drHistorico.Item("STATUS_INICIAL") Is DBNull.Value Then
                    historico.StatusInicial = CType(Convert.ToInt32(drHistorico.Item("STATUS_INICIAL")), StatusPedido)
                End If

                ' STATUS_FINAL is converted without a DBNull test, unlike STATUS_INICIAL, so every
                ' history row must carry it.
                historico.StatusFinal = CType(Convert.ToInt32(drHistorico.Item("STATUS_FINAL")), StatusPedido)

                historico.DataAlteracao = Convert.ToDateTime(drHistorico.Item("DT_ALTERACAO"))

                historico.Operador = Convert.ToString(drHistorico.Item("OPERADOR"))
                historico.GuidVenda = IIf(IsDBNull(drHistorico("GuidVenda")), Guid.Empty, drHistorico("GuidVenda"))

                novoPedido.Historicos.Add(historico)
            Next

        End If

        ' Nothing when the header was not found. Otherwise all four lists are created, even if
        ' empty.
        Return novoPedido

    End Function

    ''' <summary>
    ''' Shared, and independent of any Pedido. It passes the configured store, the register and the
    ''' closing to PEDIDO_ATUALIZA_DADOS_CAIXA by position. ConfigLoja is concatenated as it stands,
    ''' followed by ,2,345 for register 2 and closing 345.
    ''' </summary>
    Public Shared Function AtualizarDadosCaixa(numeroCaixa As Integer, numeroFechamento As Long) As Boolean
        Dim ok As Boolean = True

        ' Any exception is logged under Pedido and reported as False, the same result as a failed
        ' execution.
        Try
            Dim cmdSql As String = "Execute [PEDIDO_ATUALIZA_DADOS_CAIXA] "

            cmdSql &= ConfigLoja

            cmdSql &= "," & numeroCaixa.ToString
            cmdSql &= "," & numeroFechamento.ToString

            ' executa o cmdSql no Banco de dados atual.
            If Not InserirAtualizaRegistro(Config.ConexaoDados, cmdSql) Then
                ok = False
            End If

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, "Pedido", ex.Message)
            ok = False
        End Try

        Return ok
    End Function

    ''' <summary>
    ''' Header of the order that returns consigned goods (its items go in with TipoNota 7): a new
    ''' order referring to codigoPedido, with this billed order's delivery address, dated now.
    ''' Returns the new order's code, or 0 when the insert fails.
    ''' </summary>
    Public Function mtdCriarNotaDevolucaoConsignacao(ByVal codigoPedido As Integer, ByVal codigoLoja As Integer, ByVal codigoCliente As Integer) As Integer
        ' Reads the loaded order's address from Me, so the method must be called on an instance
        ' that already holds the billed order's data.
        Dim codigoCriado As Integer = 0

        Try
            Using cn As New SqlClient.SqlConnection(Config.ConexaoDados)
                ' A positional call: the 0, null, null and -1 literals fill their slots unchanged.
                ' @Data is bound once but used in two positions, so both receive the same
                ' timestamp.
                Using cmd As New SqlClient.SqlCommand("Execute PEDIDO_INSERT @Loja, @Cliente, 0, null, @PedidoOrigem, @Data, @Cep, @Logradouro, @Bairro, @Numero, @Complemento, @Cidade, @UF, null, @Data, @Operador, -1, @GuidVenda", cn)
                    cmd.Parameters.AddWithValue("@Loja", codigoLoja)
                    cmd.Parameters.AddWithValue("@Cliente", codigoCliente)
                    cmd.Parameters.AddWithValue("@PedidoOrigem", codigoPedido)
                    cmd.Parameters.AddWithValue("@Data", Now)
                    ' If() substitutes DBNull only when the property is Nothing, so an empty
                    ' string is sent as an empty string. With the field defaults, only Numero
                    ' starts as Nothing, and so only Numero goes out as NULL unless a caller
                    ' changed the others.
                    cmd.Parameters.AddWithValue("@Cep", If(Me.Cep, CObj(DBNull.Value)))
                    cmd.Parameters.AddWithValue("@Logradouro", If(Me.Logradouro, CObj(DBNull.Value)))
                    cmd.Parameters.AddWithValue("@Bairro", If(Me.Bairro, CObj(DBNull.Value)))
                    cmd.Parameters.AddWithValue("@Numero", If(Me.Numero, CObj(DBNull.Value)))
                    cmd.Parameters.AddWithValue("@Complemento", If(Me.Complemento, CObj(DBNull.Value)))
                    cmd.Parameters.AddWithValue("@Cidade", If(Me.Cidade, CObj(DBNull.Value)))
                    cmd.Parameters.AddWithValue("@UF", If(Me.UF, CObj(DBNull.Value)))
                    ' The operator sent is the logged-in user from Config, not this order's
                    ' Operador property.
                    cmd.Parameters.AddWithValue("@Operador", Config.ConfigUsuarioNome)
                    ' The sale Guid goes as text, so the procedure receives the string form of
                    ' Me.GuidVenda.
                    cmd.Parameters.AddWithValue("@GuidVenda", Me.GuidVenda.ToString)
                    cn.Open()
                    ' The procedure ends by selecting the new order's identity.
                    codigoCriado = CInt(cmd.ExecuteScalar())
                End Using
            End Using
        Catch ex As Exception
            ' Exceptions from opening the connection, executing the call or converting the scalar
            ' with CInt are all logged here and never rethrown.
            ComCLS.cErro.GravaLogErro(ex, "Pedido", ex.Message)
            codigoCriado = 0
        End Try

        Return codigoCriado
    End Function

    ''' <summary>
    ''' Scans Itens in order and returns the first item with the given sequence number. When none
    ''' matches, it returns a fresh ItemPedido rather than Nothing, so callers cannot detect a miss
    ''' with IsNothing. Itens must already be filled, because a Nothing list makes the loop throw.
    ''' </summary>
    Public Function RecuperaItemPedido(ByVal seqItem As Integer) As ItemPedido
        Dim itemEncontrado As ItemPedido = New ItemPedido
        For Each item As ItemPedido In Me.Itens
            If item.SeqItemPedido = seqItem Then
                itemEncontrado = item
                Exit For
            End If
        Next
        Return itemEncontrado
    End Function

    ''' <summary>
    ''' Realiza o cancelamento do pedido passado na classe, com tratamento diferenciado 
    ''' para os estados retirado e encerrado, atualizando o estoque, etc ... somente para orcamento, nao tem problema
    ''' </summary>
    Public Shared Function CancelarPedido(ByVal pedido As Pedido, ByVal pdv As Boolean) As Boolean
        ' processado carries the outcome through every branch. The Finally block copies it into
        ' the function result, so each Exit Try below returns whatever processado holds at that
        ' moment.
        Dim processado As Boolean = True
        ' Kept as text because it is passed as a string argument to ContaCorrenteInsert. It
        ' starts at the text of a zero Decimal until the balance is read.
        Dim saldoAtual As String = CType(0, Decimal).ToString
        Dim cupom As Int32 = 0

        Try
            '================= Pedido pode ser cancelado sem maiores ajustes ========================
            If pedido.Status = StatusPedido.Aberto Then
                ' An open order only needs its stock returned and its status changed. Stock goes
                ' first, so a failed stock update leaves the status as it was.
                processado = VoltaEstoque(pedido)
                If Not processado Then
                    Exit Try
                End If
                processado = AtualizaStatusPedido(pedido, StatusPedido.Cancelado, "Pedido cancelado com sucesso!")
            ElseIf pedido.Status = StatusPedido.Liberado Then
                '================= Pedido liberado ======================================================
                If Not pdv Then
                    ' Released orders are cancelled only at the point of sale, where the money can
                    ' be given back. Anywhere else, the user is told and False is returned.
                    MsgBox("Pedidos liberados só podem ser cancelados no PDV", MsgBoxStyle.Information, Config.paf_nome)
                    processado = False
                    Exit Try
                End If

                '============================= Seleciona opção de onde será retirado o dinheiro =========
                Using frmVendasCanc As FRM_Cancelamento_Vendas = New FRM_Cancelamento_Vendas
                    frmVendasCanc.ShowDialog()
                    Select Case frmVendasCanc.TipoCancelamentoEscolhido
                        Case FRM_Cancelamento_Vendas.TipoCancelamento.Nenhum
                            processado = False
                        Case FRM_Cancelamento_Vendas.TipoCancelamento.Sangria
                            ' Sangria withdraws the order total from the register through
                            ' CaixaRealizaSangria, with a description that includes the order
                            ' number.
                            processado = CaixaRealizaSangria(Config.ConexaoDadosLocal, Config.ConexaoDados, pedido.Total, ComCLS.FrmVenda, True, , , "Cancelamento do Pedido de Venda Nº " & pedido.CodigoPedido.ToString)
                        Case FRM_Cancelamento_Vendas.TipoCancelamento.Credito
                            ' Credito returns the total to the customer's current account. It
                            ' reads the balance for the customer and store, draws a new coupon
                            ' number, inserts the account entry and prints a credit receipt.
                            Dim cmdDB1 As String = "Execute Conta_Corrente_Seleciona_Saldo "
                            cmdDB1 &= Converters.C_numCampo(CType(pedido.CodigoCliente, String), False)
                            cmdDB1 &= "," & Converters.C_numCampo(CType(pedido.CodigoLoja, String), False)

                            If Not ComCLS.ProcuraCampoBD1("Saldo Atual", Config.ConexaoDados, cmdDB1) Then
                                processado = False
                                Exit Try
                            Else
                                ' Decimal.Parse uses the current culture and throws on text it
                                ' cannot parse, and the Catch below logs that exception. The
                                ' parsed value is turned back into text when it is stored in
                                ' saldoAtual.
                                saldoAtual = Decimal.Parse(ComCLS.Retorno1)
                            End If

                            If ComCLS.ProcuraCampos1("Nº Cupom Atual", Config.ConexaoDados, "Execute Numero_Cupom_Gera_Sequencial") Then
                                ' Retorno1 now holds the generated coupon number. It is converted
                                ' to Integer here and passed on as text.
                                cupom = CType(ComCLS.Retorno1, Integer)
                                If Not ComCLS.ContaCorrenteInsert(Config.ConexaoDados, Now, Config.ConfigDataCaixa, CType(pedido.CodigoCliente, String), CType(pedido.Total, String), "0", saldoAtual, CStr(cupom), Config.CaixaNumero, ConfigLoja, ConfigLoja, Config.ConfigPeriodo, False, Config.ConfigCxUnificado, , Config.Config_Data_Movimento_ECF, False, ComCLS.NumeroBNF) Then
                                    processado = False
                                    MsgBox("Erro ao tentar inserir dados na tabela [Conta Corrente Assinada] - Método ContaCorrenteInsert.")
                                    Exit Try
                                Else
                                    PedidoFuncoesFiscais.EmitirComprovanteCredito(pedido)
                                End If
                            Else
                                processado = False
                            End If
                        ' PorProcesso touches the financial side only when the dialog's
                        ' CancelarFinanceiro is True. Otherwise processado stays True, and the
                        ' stock and status steps still run.
                        Case FRM_Cancelamento_Vendas.TipoCancelamento.PorProcesso
                            If frmVendasCanc.CancelarFinanceiro Then
                                Dim vendaConciliada As Boolean
                                Dim cmdDB1 As String
                                ' The reconciliation row for this register and closing decides the
                                ' route. If the row is not reconciled, its totals are reduced. If
                                ' it is already reconciled, receivables are adjusted. If no row is
                                ' found, the cash records are marked cancelled.
                                cmdDB1 = "SELECT CONCILIADO FROM [CONCILIAÇÃO DE CAIXA] WHERE "
                                cmdDB1 &= "[Nº Caixa] = " & pedido.NumeroCaixa.ToString
                                cmdDB1 &= " AND [Nº Fechamento] = " & pedido.NumeroFechamento.ToString
                                If ComCLS.ProcuraCampos1("Conciliado", Config.ConexaoDados, cmdDB1) Then
                                    ' Option Strict Off converts Retorno1 to Boolean here.
                                    vendaConciliada = ComCLS.Retorno1
                                    If Not vendaConciliada Then
                                        processado = CancelaConciliacao(pedido)
                                    Else
                                        processado = CancelaContasReceber(pedido)
                                    End If
                                Else
                                    processado = CancelaValoresCaixa(pedido)
                                End If
                            End If
                    End Select
                End Using

                '========================== Atualiza estoque e status do pedido =========================
                If processado Then
                    ' Reached on every Liberado route that left processado True, including
                    ' PorProcesso without financial cancellation. Stock is returned first, then
                    ' the status changes to Cancelado. The cancellation receipt is printed only
                    ' after both succeed.
                    processado = VoltaEstoque(pedido)
                    If Not processado Then
                        MsgBox("Erro na chamada do método VoltaEstoque")
                        Exit Try
                    End If
                    processado = AtualizaStatusPedido(pedido, StatusPedido.Cancelado, "Pedido cancelado com sucesso!")
                    If Not processado Then
                        MsgBox("Erro na chamada do método AtualizaStatusPedido")
                        Exit Try
                    End If

                    PedidoFuncoesFiscais.EmitirComprovanteCancelamento(pedido)
                End If
            Else
                '================ Cancelamento não permitido ======================================
                MsgBox("Cancelamento não permitido no estado " & MovimentoUtil.GetDescricaoStatusPedido(pedido.Status), MsgBoxStyle.Information, Config.paf_nome)
                ' Any status other than Aberto and Liberado is refused, and the message shows that
                ' status's description.
                processado = False
            End If
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, "Pedido", ex.Message)
            processado = False
        Finally
            CancelarPedido = processado
        End Try

    End Function

    ''' <summary>
    ''' Calls PEDIDO_RETORNO_ESTOQUE_BAIXADO with the order and store as positional numbers, so
    ''' order 150 in store 3 gives ... 150,3. Exceptions are not caught here; they reach
    ''' CancelarPedido's Try.
    ''' </summary>
    Private Shared Function VoltaEstoque(pedido As Pedido) As Boolean
        Dim processado As Boolean = True
        ' Atualiza a quantidade de produtos cancelados na hora de vendas
        Dim cmdDB1 As String = "EXECUTE [dbo].[PEDIDO_RETORNO_ESTOQUE_BAIXADO] "

        cmdDB1 &= pedido.CodigoPedido.ToString

        cmdDB1 &= "," & pedido.CodigoLoja.ToString

        ' Executa cmdDB1 no Banco de dados atual.
        If Not InserirAtualizaRegistro(Config.ConexaoDados, cmdDB1) Then
            processado = False
        End If
        Return processado
    End Function

    ''' <summary>
    ''' Reduces this closing's reconciliation by each payment and records the reversal through
    ''' ConciliacaoInsert. The register must be open on the local database. If it is not, a message
    ''' is shown and, because the function name is never assigned on that path, False is returned.
    ''' </summary>
    Private Shared Function CancelaConciliacao(pedido As Pedido) As Boolean

        Dim processado As Boolean = True
        Dim linha As String
        Dim idCaixa As String
        Dim nomeCaixa As String
        Dim tipoPagamento As String

        If Not ComCLS.abertoCaixa(Config.ConexaoDadosLocal, True) Then
            MsgBox("O caixa nao foi aberto, este aplicativo será encerrado, abra o caixa normalmente !", MsgBoxStyle.Information, Config.paf_nome)
        Else
            ' The register id, register name and payment type are copied from ComCLS's Retorno
            ' fields right after abertoCaixa, before the loop makes further ComCLS calls.
            idCaixa = ComCLS.Retorno1
            nomeCaixa = ComCLS.Retorno2

            tipoPagamento = ComCLS.Retorno5

            For Each pagamento As PagamentoPedido In pedido.Pagamentos
                ' This payment type text is the key that matches the reconciliation row.
                Dim tipo As String = PagamentoPedido.ObterTipoPagamentoAsString(pagamento)

                ' Each payment subtracts its value from three totals of the matching row. A
                ' payment of 50 turns a Valor Apurado of 300 into 250, and likewise for Valor
                ' Banco Dados and Valor Apurado Original.
                linha = "UPDATE [CONCILIAÇÃO DE CAIXA] SET "
                linha &= "  [Valor Apurado]          = [Valor Apurado] - " & Formata_Numerico_Dados(CType(pagamento.Valor, String))
                linha &= ", [Valor Banco Dados]      = [Valor Banco Dados] - " & Formata_Numerico_Dados(CType(pagamento.Valor, String))
                linha &= ", [Valor Apurado Original] = [Valor Apurado Original] - " & Formata_Numerico_Dados(CType(pagamento.Valor, String))
                linha &= "  WHERE [Nº Caixa] = " & Formata_Numerico_Dados(CType(pedido.NumeroCaixa, String))
                linha &= "    AND [Nº Fechamento] = " & Formata_Numerico_Dados(CType(pedido.NumeroFechamento, String))
                linha &= "    AND [Tipo Pagamento] = " & Formata_Texto_Dados(tipo)

                ' executa linha no Banco de dados atual.
                If Not InserirAtualizaRegistro(Config.ConexaoDados, linha) Then
                    ' Each statement runs on its own. Leaving at the first failure skips the later
                    ' payments, while rows already updated for earlier payments stay changed.
                    processado = False
                    Exit For
                End If

                ' atualiza conciliação no Banco de dados Anterior.
                If Not ComCLS.ConciliacaoInsert(Config.ConexaoDadosLocal, Config.ConexaoDados, nomeCaixa, idCaixa, tipo, FormataPreco(CType(pagamento.Valor, String)), ConfigLoja, FormataPreco(CType(pagamento.Valor, String)), pagamento.FormaPagamento = PagamentoPedido.TiposFormaPagamento.Cartao, pagamento.FormaPagamento = PagamentoPedido.TiposFormaPagamento.Ticket, Config.ConfigUsuarioNome, Format(Now, "dd/MM/yyyy HH:mm:ss"), tipoPagamento, False, False, True, Config.ConfigUsuarioNome, pedido.NumeroFechamento.ToString, Config.CaixaNumero, True, pedido.CodigoPedido) Then
                    processado = False
                    Exit For
                End If
            Next

            ' The success message appears only when every payment went through both steps.
            If processado Then
                MsgBox("Conciliação atualizada com sucesso", MsgBoxStyle.Information, Config.paf_nome)
            End If
            CancelaConciliacao = processado
        End If
    End Function

    ''' <summary>
    ''' Only card, cheque and ticket payments are looked up in RECEBIMENTOS, and every other form is
    ''' skipped. Entries already compensated are left untouched and only change the final message.
    ''' The return value reflects update failures alone.
    ''' </summary>
    Private Shared Function CancelaContasReceber(pedido As Pedido) As Boolean
        Dim processado As Boolean = True
        Dim contasReceberAtualizadas As Boolean = True
        For Each pagamento As PagamentoPedido In pedido.Pagamentos
            Dim tipo As String = PagamentoPedido.ObterTipoPagamentoAsString(pagamento)
            If pagamento.FormaPagamento = PagamentoPedido.TiposFormaPagamento.Cartao _
            OrElse pagamento.FormaPagamento = PagamentoPedido.TiposFormaPagamento.Cheque _
            OrElse pagamento.FormaPagamento = PagamentoPedido.TiposFormaPagamento.Ticket Then
                Dim cmdDB1 As String
                cmdDB1 = "SELECT COMPENSADO FROM RECEBIMENTOS "
                cmdDB1 &= "  WHERE [Nº Caixa] = " & Formata_Numerico_Dados(CType(pedido.NumeroCaixa, String))
                cmdDB1 &= "    AND [Nº Fechamento] = " & Formata_Numerico_Dados(CType(pedido.NumeroFechamento, String))
                cmdDB1 &= "    AND [Tipo Pagamento] = " & Formata_Texto_Dados(tipo)
                ' A payment whose RECEBIMENTOS lookup fails or finds nothing is skipped without a
                ' message of its own.
                If ComCLS.ProcuraCampos1("COMPENSADO", Config.ConexaoDados, cmdDB1) Then
                    Dim contaCompensada As Boolean = CBool(ComCLS.Retorno1)
                    If Not contaCompensada Then ' Se a conta não foi compensada, corrige os valores
                        cmdDB1 = "UPDATE [RECEBIMENTOS] SET "
                        cmdDB1 &= "  [VALOR TOTAL] = [VALOR TOTAL] - " & Formata_Numerico_Dados(CType(pagamento.Valor, String))
                        ' In a SQL UPDATE, every right-hand side reads the row as it was before
                        ' the update. So [VALOR TOTAL] inside the net-value expression is still
                        ' the old total and has to be reduced again. With VALOR TOTAL 200, a
                        ' payment of 50 and TAXA 3, the total becomes 150 and the net value 150 -
                        ' 4.5 = 145.5.
                        cmdDB1 &= ", [VALOR LÍQUIDO] = ([VALOR TOTAL] - " & Formata_Numerico_Dados(CType(pagamento.Valor, String)) & ") - (([VALOR TOTAL] - " & Formata_Numerico_Dados(CType(pagamento.Valor, String)) & ") * ([TAXA] / 100))"
                        cmdDB1 &= "  WHERE [Nº Caixa] = " & Formata_Numerico_Dados(CType(pedido.NumeroCaixa, String))
                        cmdDB1 &= "    AND [Nº Fechamento] = " & Formata_Numerico_Dados(CType(pedido.NumeroFechamento, String))
                        cmdDB1 &= "    AND [Tipo Pagamento] = " & Formata_Texto_Dados(tipo)
                        If Not InserirAtualizaRegistro(Config.ConexaoDados, cmdDB1) Then
                            processado = False
                            Exit For
                        End If
                    Else
                        contasReceberAtualizadas = False
                    End If
                End If
            End If
        Next
        If contasReceberAtualizadas Then
            MsgBox("Todas as contas a receber foram atualizadas com sucesso!", MsgBoxStyle.Information, Config.paf_nome)
        Else
            MsgBox("Algumas contas a receber já estavam compensadas, por isso não foram atualizadas!", MsgBoxStyle.Information, Config.paf_nome)
        End If
        Return processado
    End Function

    ''' <summary>
    ''' This route is used when the closing has no reconciliation row. It marks the coupon's CAIXA
    ''' LOCAL rows as cancelled and reports only whether that update succeeded.
    ''' </summary>
    Private Shared Function CancelaValoresCaixa(pedido As Pedido) As Boolean
        Dim processado As Boolean = True
        Dim cmdDB1 As String = ""
        ' Marca o cupom como cancelado no Banco de dados atual.
        cmdDB1 = "UPDATE [CAIXA LOCAL] SET "
        ' Rewrites the payment type of each matching row. A row typed X for order 150 becomes
        ' CANCELADO X - Ref. Pedido de Venda 150, and Informativo_Cancelamento is set to 1.
        cmdDB1 &= "  [TIPO PAGAMENTO] = 'CANCELADO ' + [TIPO PAGAMENTO] + ' - Ref. Pedido de Venda " & pedido.CodigoPedido.ToString & "'"
        cmdDB1 &= ", [Informativo_Cancelamento] = 1"
        cmdDB1 &= "  WHERE [Nº Cupom] = " & Formata_Numerico_Dados(CType(pedido.NumeroCupom, String))

        ' Executa cmdDB1 no Banco de dados atual.
        If Not InserirAtualizaRegistro(Config.ConexaoDados, cmdDB1) Then
            processado = False
        End If

        cmdDB1 = "UPDATE [PRODUTO LOCAL] SET "
        cmdDB1 &= ", [Baixa de Estoque] = 1"
        cmdDB1 &= "  WHERE [Nº Cupom] = " & Formata_Numerico_Dados(CType(pedido.NumeroCupom, String))
        Return processado
    End Function

    ''' <summary>
    ''' Altera o status do pedido, gravando o histórico de mudanças.
    ''' </summary>
    ''' <param name="pedido">Pedido que será atualizado.</param>
    ''' <param name="status">Status para o qual o Pedido será alterado.</param>
    Public Shared Function AtualizaStatusPedido(pedido As Pedido, status As StatusPedido, Optional mensagem As String = Nothing) As Boolean

        ' Vamos usar esta variável para receber a identidade do registro
        ' que será inserido na tabela de histórico dos pedidos.
        Dim idHistorico As Integer

        ' Calls PEDIDO_TROCAR_STATUS through InserirRegistroIdentity with the order, store, user,
        ' status number and sale Guid text, in that order. The status number comes from an
        ' int-to-text-to-int round trip, so a status whose value is 4 is sent as 4. The function
        ' name is set only on success, so a failed call or an exception returns the Boolean
        ' default, False.
        Try
            ' Inserir um novo registro na tabela de histórico dos pedidos.
            Dim cmdDB1 As String = "Execute PEDIDO_TROCAR_STATUS "

            ' Número do pedido para o qual será alterado o status.
            cmdDB1 &= crtNumero(CType(pedido.CodigoPedido, String))

            ' Número da loja na qual o pedido será alterado replicamos o pedido na nova loja, por isso a necessidade de definir novamente em qual loja o pedido será salvo.
            cmdDB1 &= "," & Formata_Texto_Dados(CType(pedido.CodigoLoja, String))

            ' Replicamos o Usuário para que possamos saber, em caso de erro,
            ' qual foi o Usuário que alterou o status do pedido.
            cmdDB1 &= "," & Formata_Texto_Dados(Config.ConfigUsuarioNome)

            ' Criamos a variável que armazena o status do histórico de pedido na tabela de mesmo
            ' nome. Para recuperar o código de status do pedido, utilizamos a variável do status do
            ' pedido como string e convertemos em inteiro. Isso resolve o problema das mudanças de 
            ' posição ou inserção de novo status.
            cmdDB1 = cmdDB1 & "," & CType(Int32.Parse(CType(CType(status, Int32), String)), String)

            'Replicamos o GUID da venda para que quando sincronizar esse status com outras bases, possa haver referência ao ID da nota fiscal eletrônica.
            cmdDB1 = cmdDB1 & "," & Formata_Texto_Dados(pedido.GuidVenda.ToString)

            ' Inserimos o comando criado na primeira etapa no banco de dados.
            If ComCLS.InserirRegistroIdentity(Config.ConexaoDados, cmdDB1, idHistorico) Then
                ' The message is shown only after a successful call, and only when it is not
                ' blank. Passing Nothing keeps the change silent, as EncerrarPedido does.
                If Not IsNothing(mensagem) AndAlso Not mensagem.Trim.Equals(String.Empty) Then
                    MsgBox(mensagem, MsgBoxStyle.Information, Config.paf_nome)
                End If
                AtualizaStatusPedido = True
            End If
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, "Pedido", ex.Message)
            AtualizaStatusPedido = False
        End Try

    End Function

    ''' <summary>
    ''' Altera o status do pedido para encerrado quando este está com nota fiscal de remessa (devolução, faturamento, etc)
    ''' e obteve todos os itens (identificados por uma nota fiscal de devolução ou de baixa de produtos de forma geral).
    ''' </summary>
    ''' <param name="pedido">Pedido que está com Notas Fiscais de Remessa.</param>
    Public Shared Function EncerrarPedido(pedido As Pedido, origemEncerramento As OrigemEncerramento) As Boolean
        ' Starts as True, and each check below can only turn it False. An origin other than
        ' Devolucao or Faturamento skips every check and goes straight to the status update.
        Dim encerrado As Boolean = True

        Select Case origemEncerramento
            Case OrigemEncerramento.Devolucao
                Dim temItemComodato As Boolean = False
                Dim temItemConsignacao As Boolean = False

                ' The scan stops early once both Comodato and Consignacao have been seen. If only
                ' one kind is present, it runs to the end of Itens.
                For Each item As ItemPedido In pedido.Itens
                    If item.TipoNota = TipoNota.Comodato Then
                        temItemComodato = True
                    End If
                    If item.TipoNota = TipoNota.Consignacao Then
                        temItemConsignacao = True
                    End If
                    If temItemComodato = True Then
                        If temItemConsignacao = True Then
                            Exit For
                        End If
                    End If
                Next

                If temItemComodato = True Then
                    Dim listaIdentificadores As Collections.ArrayList
                    Dim identificadorItem As New IdentificadorItemPedido
                    ' The lookup receives only the order and store, and every identifier it
                    ' returns is checked.
                    listaIdentificadores = identificadorItem.Consultar(pedido.CodigoPedido, pedido.CodigoLoja)
                    For Each identificador As IdentificadorItemPedido In listaIdentificadores
                        ' A DataRetorno equal to Nothing, the default of its type, counts as not
                        ' yet returned. One such identifier is enough to keep the order open.
                        If identificador.DataRetorno = Nothing Then
                            encerrado = False
                            Exit For
                        End If
                    Next
                End If

                If encerrado Then
                    If temItemConsignacao Then
                        ' A returned order with one Consignacao item and Consignado False stays
                        ' open even when every Comodato identifier has a return date.
                        If Not pedido.Consignado Then
                            encerrado = False
                        End If
                    End If
                End If

            Case OrigemEncerramento.Faturamento
                For Each item As ItemPedido In pedido.Itens
                    If item.TipoNota = TipoNota.Comodato _
                    OrElse item.TipoNota = TipoNota.Consignacao Then
                        encerrado = False
                        Exit For
                    End If
                Next

        End Select

        If encerrado Then
            ' Closing reuses AtualizaStatusPedido with no message. If that call fails, the result
            ' becomes False even though every check passed.
            encerrado = AtualizaStatusPedido(pedido, StatusPedido.Encerrado, Nothing)
        End If

        Return encerrado
    End Function

    ''' <summary>
    ''' Acts on the order passed in, not on Me. It sets IdDAV from the DAV whose reference is
    ''' the order number and whose acquirer name equals the customer's registered name in that
    ''' store. It returns the same object, also when an exception is logged.
    ''' </summary>
    Public Function ConsultaIdDav(ByVal pedido As Pedido) As Pedido
        ' Holds the order passed in on both the success and the exception paths.
        Dim result As Pedido

        Try

            ' Under Option Strict Off this mixed And is bitwise: True And True is -1 as an
            ' Integer, and -1 And CodigoLoja equals CodigoLoja. So the test passes when both codes
            ' are positive and CodigoLoja is non-zero; store 3 gives 3, which counts as True. And
            ' does not short-circuit, so every operand is evaluated.
            If pedido.CodigoPedido > 0 And pedido.CodigoCliente > 0 And pedido.CodigoLoja Then
                ' The subquery takes the client's [Nome Cliente] by code and store, and the outer
                ' query matches it against NM_ADQUIRENTE. All three numbers are concatenated into
                ' the text.
                Dim query As String = " select id_dav from [DAV_EMITIDOS] a  " & _
                                      " where  a.ID_REFERENCIA =" & pedido.CodigoPedido.ToString & _
                                      " and a.NM_ADQUIRENTE = ( " & _
                                      " select [Nome Cliente] from Clientes c  " & _
                                      " where c.[Código Cliente] = " & pedido.CodigoCliente.ToString & _
                                      " and c.[Loja] = " & pedido.CodigoLoja.ToString & " ) "


                Dim funcoes As ClasseFuncoesGerais = New ClasseFuncoesGerais
                ' IdDAV changes only when CampoOptional reports a value, so otherwise the order
                ' keeps its earlier IdDAV. Retorno1 is converted to Integer at run time.
                If funcoes.CampoOptional(Config.ConexaoDados, query, False, True, "id_dav") Then
                    pedido.IdDAV = funcoes.Retorno1
                End If
            End If

            result = pedido
        Catch ex As Exception
            ' The exception is logged with Me as its context.
            ComCLS.cErro.GravaLogErro(ex, Me)
            result = pedido
        End Try

        Return result

    End Function


    ''' <summary>
    ''' Looks up the sale price of one product in the configured store. It returns 0, the Decimal
    ''' default, when IdProduto is not positive or CampoOptional reports nothing, because no Return
    ''' is reached on those paths. An empty Retorno1 throws an exception that this method does not
    ''' catch. Otherwise C_decCampo converts the text.
    ''' </summary>
    Public Function ConsultaValorEstoque(ByVal IdProduto As Long) As Decimal
        If IdProduto > 0 Then
            Dim query As String = " select [Preço Venda] as PrecoVenda from estoque e (nolock)  " & _
                                  " where [Código Produto]= " & IdProduto.ToString & " AND LOJA = " & ConfigLoja

            Dim funcoes As ClasseFuncoesGerais = New ClasseFuncoesGerais
            If funcoes.CampoOptional(Config.ConexaoDados, query, False, True, "PrecoVenda") Then
                If String.IsNullOrEmpty(funcoes.Retorno1) Then
                    Throw New Exception("Preço de Venda Zerado ou inexistente para essa a Loja " & ConfigLoja)
                Else
                    Return C_decCampo(funcoes.Retorno1)
                End If
            End If
        End If
    End Function


#End Region

End Class
