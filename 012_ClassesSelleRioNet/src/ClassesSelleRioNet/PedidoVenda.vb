' Loads, edits and saves the sales-order settings and offers a table of freight modes for
' selection. The constructor takes the ClasseFuncoesGerais used for reading and builds
' ModalidadesFrete. PesquisaConfiguracao then fills the public fields and properties from the
' first row returned by CONFIG_PEDIDO_VENDA_Select on the local connection. GravarConfiguracao
' writes the same values back through CONFIG_PEDIDO_VENDA_Update. Calling PesquisaConfiguracao
' first keeps a later save from overwriting stored values with the zero defaults of a new
' instance.
Imports Util
Imports System.Data.SqlClient
Imports ClassesSelleRioNet.BancoDados.Util
Imports EmissorEletronico
Imports EmissorEletronico.[Enum]
Imports RenroNex
Imports RenroNex.Extensions

Namespace ClassesMisterChefNet
Public Class PedidoVenda
    ''' <summary>
    ''' Used only by PesquisaConfiguracao to read the configuration; saving goes through DBUtil
    ''' directly.
    ''' </summary>
    Private ComCLS As ClasseFuncoesGerais

    ''' <summary>
    ''' The four priorities map to the columns PRIORIDADE_NOTA_1 to PRIORIDADE_NOTA_4 and are
    ''' written back in this order.
    ''' </summary>
    Public PrioridadeNota1 As Integer
    Public PrioridadeNota2 As Integer
    Public PrioridadeNota3 As Integer
    Public PrioridadeNota4 As Integer
    Public QtdDiasAntecedenciaContratoComodato As Integer

    Private _CobrarTaxaEntregaComoFrete As Boolean
    Public Property CobrarTaxaEntregaComoFrete As Boolean
        Get
            Return _CobrarTaxaEntregaComoFrete
        End Get
        Set(value As Boolean)
            _CobrarTaxaEntregaComoFrete = value
        End Set
    End Property


    Private _ModalidadeFrete As Int16
    Public Property ModalidadeFrete() As Int16
        Get
            Return _ModalidadeFrete
        End Get
        Set(value As Int16)
            _ModalidadeFrete = value
        End Set
    End Property

    Private _ModalidadesFrete As DataTable
    Public Property ModalidadesFrete() As DataTable
        Get
            Return _ModalidadesFrete
        End Get
        Set(value As DataTable)
            _ModalidadesFrete = value
        End Set
    End Property

    Public Sub PesquisaConfiguracao()
        Dim dsConfig = ComCLS.RetornaDataSet(Configuracoes.Config.ConexaoDadosLocal, "Execute [CONFIG_PEDIDO_VENDA_Select]", False, True)

        ' Only the first row is used. Each column must be non-NULL, because Convert.ToInt32 and
        ' Convert.ToBoolean throw InvalidCastException on DBNull.
        If dsConfig.Tables(0).Rows.Count > 0 Then
            PrioridadeNota1 = Convert.ToInt32(dsConfig.Tables(0).Rows(0)("PRIORIDADE_NOTA_1"))
            PrioridadeNota2 = Convert.ToInt32(dsConfig.Tables(0).Rows(0)("PRIORIDADE_NOTA_2"))
            PrioridadeNota3 = Convert.ToInt32(dsConfig.Tables(0).Rows(0)("PRIORIDADE_NOTA_3"))
            PrioridadeNota4 = Convert.ToInt32(dsConfig.Tables(0).Rows(0)("PRIORIDADE_NOTA_4"))
            QtdDiasAntecedenciaContratoComodato = Convert.ToInt32(dsConfig.Tables(0).Rows(0)("CTR_COMODATO_QTD_DIAS_ANTECEDENCIA"))
            CobrarTaxaEntregaComoFrete = Convert.ToBoolean(dsConfig.Tables(0).Rows(0)("CobrarTaxaEntregaComoFrete"))
            ' Int16 storage means ModalidadeFrete holds the enum's numeric value, matching the
            ' Codigo column of ModalidadesFrete.
            ModalidadeFrete = Convert.ToInt16(dsConfig.Tables(0).Rows(0)("ModalidadeFrete"))
        Else
            ' With no stored row, everything falls back to zero or False, and the freight mode
            ' falls back to PorContaDoEmitente.
            PrioridadeNota1 = 0
            PrioridadeNota2 = 0
            PrioridadeNota3 = 0
            PrioridadeNota4 = 0
            QtdDiasAntecedenciaContratoComodato = 0
            CobrarTaxaEntregaComoFrete = False
            ModalidadeFrete = ModalidadeFreteEnum.PorContaDoEmitente
        End If

        If Not dsConfig Is Nothing Then
            dsConfig.Dispose()
        End If
    End Sub

    Public Function GravarConfiguracao(ByVal operador As String) As Boolean
        Dim Retorno As Boolean
        Dim sqlStr As String

        ' Arguments are positional, so the order of the appends must match the procedure's
        ' parameter list. Each value is formatted into the text by the banco helpers.
        sqlStr = "Execute [CONFIG_PEDIDO_VENDA_Update] "
        sqlStr &= Numero.banco(PrioridadeNota1.ToString, False) & ", "
        sqlStr &= Numero.banco(PrioridadeNota2.ToString, False) & ", "
        sqlStr &= Numero.banco(PrioridadeNota3.ToString, False) & ", "
        sqlStr &= Numero.banco(PrioridadeNota4.ToString, False) & ", "
        sqlStr &= Numero.banco(QtdDiasAntecedenciaContratoComodato.ToString, False) & ", "
        sqlStr &= Texto.banco(operador, 3, False) & ", "
        ' Boolean.ToString gives "True" or "False", which is what Booleano.banco receives.
        sqlStr &= Booleano.banco(CobrarTaxaEntregaComoFrete.ToString) & ", "
        sqlStr &= Numero.banco(ModalidadeFrete.ToString, False)

        'executa a query
        Retorno = DBUtil.QueryExecuteBD(Configuracoes.Config.ConexaoDadosLocal, sqlStr, False, True, False)

        Return Retorno
    End Function

    Public Sub New(pComCLS As ClasseFuncoesGerais)
        Me.ComCLS = pComCLS

        ' A two-column lookup built in memory rather than read from the database. Codigo holds the
        ' enum's numeric value and Descricao the text from GetEnumDescription.
        ModalidadesFrete = New DataTable("ModalidadesFrete")
        ModalidadesFrete.Columns.Add(New DataColumn("Codigo", GetType(Int32)))
        ModalidadesFrete.Columns.Add(New DataColumn("Descricao", GetType(String)))

        Dim linha As DataRow = ModalidadesFrete.NewRow()
        linha.Item("Codigo") = ModalidadeFreteEnum.SemFrete
        linha.Item("Descricao") = EnumExtensionMethods.GetEnumDescription(ModalidadeFreteEnum.SemFrete)
        ModalidadesFrete.Rows.Add(linha)

        linha = ModalidadesFrete.NewRow()
        linha.Item("Codigo") = ModalidadeFreteEnum.PorContaDoEmitente
        linha.Item("Descricao") = EnumExtensionMethods.GetEnumDescription(ModalidadeFreteEnum.PorContaDoEmitente)
        ModalidadesFrete.Rows.Add(linha)

        linha = ModalidadesFrete.NewRow()
        linha.Item("Codigo") = ModalidadeFreteEnum.PorContaDoDestinatarioRemetente
        linha.Item("Descricao") = EnumExtensionMethods.GetEnumDescription(ModalidadeFreteEnum.PorContaDoDestinatarioRemetente)
        ModalidadesFrete.Rows.Add(linha)

        linha = ModalidadesFrete.NewRow()
        linha.Item("Codigo") = ModalidadeFreteEnum.SemFrete
        linha.Item("Descricao") = EnumExtensionMethods.GetEnumDescription(ModalidadeFreteEnum.SemFrete)
        ModalidadesFrete.Rows.Add(linha)
    End Sub
End Class
End Namespace
