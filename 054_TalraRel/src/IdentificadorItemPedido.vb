' Reads and updates the identification numbers attached to order items by building EXECUTE strings
' for stored procedures and passing them to shared data helpers. Consultar loads the identifier
' rows for one order and store into new instances of this same class, so the class serves both as
' a row record and as the object that runs the commands. The two update methods each take only an
' identifier code and send independent commands. The code imposes no call order between them.
Imports ClassesMisterChefNet
Imports FuncoesDados
Imports System.Text

Public Class IdentificadorItemPedido

    ''' <summary>
    ''' Sent as the enum's underlying integer by AtualizarStatusIdentificador, where the default
    ''' numbering gives Disponivel = 0 through Inativo = 4.
    ''' </summary>
    Public Enum StatusItemIdentificador
        Disponivel
        Transito
        Higienizacao
        Manutencao
        Inativo
    End Enum

#Region "propriedades"

    Public Property CodigoPedido As Integer
    Public Property CodigoLoja As Integer
    Public Property Seq As Integer
    Public Property CodigoIdentificacao As Integer
    ''' <summary>
    ''' Stays at DateTime.MinValue, the default, when the DT_RETORNO column is null.
    ''' </summary>
    Public Property DataRetorno As DateTime

#End Region

#Region "métodos"
    Public Function Consultar(ByVal codigoPedido As Integer, _
                              ByVal codigoLoja As Integer) As ArrayList

        Dim cmdText As New StringBuilder
        cmdText.Append(" EXECUTE [dbo].[PRODUTO_IDENTIFICADORES_SELECT]")
        cmdText.Append(" @ID_PEDIDO = " & Formata_Texto_Dados(codigoPedido.ToString) & ",")
        cmdText.Append(" @LOJA = " & Formata_Texto_Dados(codigoLoja.ToString))

        Dim listaIdentificadores = New ArrayList()
        ' A Nothing table and an empty table both fall through to an empty list, so callers always
        ' receive a list and never Nothing.
        Dim dt = ComCLS.CarregaDropGrid(Config.ConexaoDados, cmdText.ToString.Trim, "", False)
        If Not IsNothing(dt) Then
            If dt.Rows.Count > 0 Then
                For Each dtr As DataRow In dt.Rows
                    Dim itemIdentificador As New IdentificadorItemPedido
                    ' Convert.ToInt32 throws on DBNull, so these four columns must be non-null in
                    ' the procedure's result. Only DT_RETORNO is checked for null.
                    itemIdentificador.CodigoPedido = Convert.ToInt32(dtr("ID_PEDIDO"))
                    itemIdentificador.CodigoLoja = Convert.ToInt32(dtr("ID_LOJA"))
                    itemIdentificador.Seq = Convert.ToInt32(dtr("SEQ_ITEM_PEDIDO"))
                    itemIdentificador.CodigoIdentificacao = Convert.ToInt32(dtr("ID_IDENTIFICACAO"))
                    If Not IsDBNull(dtr("DT_RETORNO")) Then
                        itemIdentificador.DataRetorno = Convert.ToDateTime(dtr("DT_RETORNO"))
                    End If
                    listaIdentificadores.Add(itemIdentificador)
                Next
            End If
        End If

        Return listaIdentificadores
    End Function


    Public Sub AtualizarStatusIdentificador(ByVal codigoIdentificador As Integer, ByVal status As StatusItemIdentificador)
        Dim cmdText As New StringBuilder
        cmdText.Append("EXECUTE [dbo].[PRODUTO_NUMIDENT_UPDATE]")
        cmdText.Append(" @ID_IDENT = " & Formata_Numerico_Dados(codigoIdentificador.ToString) & ",")
        ' Convert.ToInt32(status) yields the enum's integer, e.g. Manutencao becomes 3.
        cmdText.Append(" @COD_STATUS = " & Formata_Numerico_Dados(Convert.ToInt32(status)) & ",")
        ' The operator name comes from the shared configuration, not from a parameter of this
        ' method.
        cmdText.Append(" @OPERADOR = " & Formata_Texto_Dados(Config.ConfigUsuarioNome))
        ClasseFuncoesGerais.InserirAtualizaRegistro(Config.ConexaoDados, cmdText.ToString, Config.TemWEB)
    End Sub


    Public Sub AtualizarDataRetornoIdentificador(ByVal codigoIdentificador As Integer)
        Dim cmdText As New StringBuilder
        cmdText.Append("EXECUTE [dbo].[PEDIDOITEM_IDENTIFICADOR_Update]")
        cmdText.Append(" @ID_IDENTIFICACAO = " & Formata_Numerico_Dados(codigoIdentificador.ToString))
        ClasseFuncoesGerais.InserirAtualizaRegistro(Config.ConexaoDados, cmdText.ToString, Config.TemWEB)
    End Sub

#End Region

End Class
