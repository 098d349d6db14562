' Reverses the stock, order-status and current-account effects of an electronic invoice identified
' by its GUID, as part of the FRM_Consulta_NFe form. EstornarEstoque builds the list of stock rows
' from order items linked to the GUID, or from the fiscal log tables when no such items exist, and
' posts a compensating movement for each one through VerificaBaixaEstoque. Depending on the note
' type stored in PEDIDO_NF, it also calls the comodato or consignação helpers, which reset order
' statuses and delete the PEDIDO_NF link. LiberarIdentificadores frees serial identifiers tied to
' outgoing notes, and EstornaAssinada deletes signed current-account entries and recalculates
' balances. Each method builds SQL text with helper formatters, runs it on Config.ConexaoDados,
' and does nothing when the GUID is blank.
Imports System.Data.SqlClient
Imports System.Text
Imports RenroNex
Imports ClassesMisterChefNet.Helper
Imports ClassesMisterChefNet.BancoDados.Util
Imports ClassesMisterChefNet.Configuracoes
Imports Microsoft.SqlServer
Imports Microsoft.SqlServer.Management.Smo
Imports Microsoft.SqlServer.Management.Common
Imports ClassesMisterChefNet.Models
Imports ClassesMisterChefNet.Enumeracoes
Imports System.Xml.XPath
Imports Util
Imports Util.Conversoes

Partial Public Class FRM_Consulta_NFe
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Works in three stages: choose the source of the item rows, read the note type and order from
    ''' PEDIDO_NF, then loop the rows, applying the type-specific helpers and signed stock
    ''' movements.
    ''' </summary>
    Private Sub EstornarEstoque(ByVal NumNFe As Long, ByVal NumLoja As Integer, ByVal ChaveNfe As String, ByVal guidNfe As String)
        ' Every query below filters on this GUID, so a blank value would match nothing useful and
        ' the method returns at once.
        If String.IsNullOrWhiteSpace(guidNfe) Then Exit Sub
        Dim Str As New StringBuilder
        Dim ret As Boolean = True
        ' Only the row count of this probe matters: if any order item carries the GUID, stock is
        ' taken from order items, otherwise from the fiscal log tables.
        Str.AppendLine("    SELECT  0  ")
        Str.AppendLine("    FROM [PEDIDO_ITEM] ")
        Str.AppendLine("    WHERE [GuidNfe] = " & FuncoesDados.crtTexto(guidNfe))

        Dim dtItens As DataTable = FuncoesDados.ComCLS.GetDataTable(Config.ConexaoDados, Str.ToString(), True)
        Str.Clear()

        ' Order-item source: quantities are summed per product, note type, terminal and date. Only
        ' items already flagged BAIXOU_ESTOQUE = 1, with status 0 or null, a product code and a
        ' stock-controlling note type are included. A null ID_TIPO_NOTA counts as type 1, and
        ' MovimentaEstoque is always null here, so every row moves stock later.
        If dtItens.Rows.Count > 0 Then
            Str.AppendLine("    SELECT  i.[Código Produto], ISNULL(i.[ID_TIPO_NOTA], 1) AS [ID_TIPO_NOTA]")
            Str.AppendLine("     ,Sum(i.[Quantidade]) AS [Quantidade] ")
            Str.AppendLine("     ,p.[Nº Caixa] AS [Nº Terminal] ")
            Str.AppendLine("     ,'' AS [Local Impressão] ")
            ' Style 103 renders the date as dd/mm/yyyy, and that text is passed on as the cashier
            ' date of the movement.
            Str.AppendLine("     ,CONVERT(VARCHAR,p.[DT_ATUALIZACAO], 103) AS [Data Caixa] ")
            Str.AppendLine("     ,tn.[Saida] ")
            Str.AppendLine("     ,Null As [MovimentaEstoque]")
            Str.AppendLine("    FROM [PEDIDO_ITEM] i ")
            Str.AppendLine("    INNER JOIN [PEDIDO] p ON i.ID_PEDIDO = p.ID_PEDIDO ")
            Str.AppendLine("    INNER JOIN [PEDIDO_NF] nf ON p.ID_PEDIDO = nf.ID_PEDIDO AND i.[GuidNfe] = nf.[GuidNfe]")
            Str.AppendLine("    INNER JOIN [TipoNota] tn ON i.[ID_TIPO_NOTA] = tn.Codigo ")
            Str.AppendLine("    WHERE i.[BAIXOU_ESTOQUE] = 1 AND ISNULL(I.[STATUS], 0) = 0 ")
            Str.AppendLine("     AND i.[Código Produto] IS NOT NULL ")
            Str.AppendLine("     AND i.[GuidNfe] = " & FuncoesDados.crtTexto(guidNfe))
            Str.AppendLine("     AND tn.[ControlaEstoque] = 1 ")
            Str.AppendLine("    GROUP BY i.[Código Produto], ISNULL(i.[ID_TIPO_NOTA], 1) ")
            Str.AppendLine("     ,p.[Nº Caixa] ")
            Str.AppendLine("     ,CONVERT(VARCHAR,p.[DT_ATUALIZACAO], 103) ")
            Str.AppendLine("     ,tn.[Saida] ")
        Else
            ' Fallback source: four branches over the local and main fiscal log tables, restricted
            ' to headers with Cancelado = 'S'. Each row gets note type 8 and Saida from
            ' TIPO_EMISSAO, which defaults to 1. Because these are UNION and not UNION ALL, a row
            ' that is identical in two branches is returned only once.
            Str.AppendLine("SELECT X.* ")
            Str.AppendLine("FROM ( ")
            Str.AppendLine("    SELECT i.[código item] AS [Código Produto] ")
            Str.AppendLine("        ,8 AS [ID_TIPO_NOTA] ")
            Str.AppendLine("        ,i.[Quantidade] AS [Quantidade] ")
            Str.AppendLine("        ,i.[Nº Caixa] AS [Nº Terminal] ")
            Str.AppendLine("        ,'' AS [Local Impressão] ")
            Str.AppendLine("        ,CONVERT(VARCHAR, e.[Data Movimento], 103) AS [Data Caixa] ")
            Str.AppendLine("        ,IsNull(i.[TIPO_EMISSAO],1) AS [Saida] ")
            Str.AppendLine("        ,i.[MovimentaEstoque]")
            Str.AppendLine("    FROM [ecf item log local] i ")
            Str.AppendLine("    INNER JOIN [ecf log local] e ON i.[GuidNfe] = e.[GuidNfe]")
            Str.AppendLine("    INNER JOIN [Produto local] p ON i.[GuidNfe] = p.[GuidNfe] ")
            ' The first two branches need a product row with the same GuidNfe, Baixa de Estoque =
            ' 1 and a sector other than 'NFE'. They group by Quantidade without summing it, so
            ' each distinct quantity of an item becomes its own row.
            Str.AppendLine("    WHERE e.[Cancelado] = 'S' AND p.[Baixa de Estoque] = 1 ")
            Str.AppendLine("    AND e.[GuidNfe] = " & FuncoesDados.crtTexto(guidNfe))
            Str.AppendLine("    AND P.Setor <> 'NFE' ")
            Str.AppendLine("    GROUP BY i.[código item] ")
            Str.AppendLine("        ,i.[Nº Caixa] ")
            Str.AppendLine("        ,i.[Quantidade] ")
            Str.AppendLine("        ,CONVERT(VARCHAR, e.[Data Movimento], 103) ")
            Str.AppendLine("        ,i.[MovimentaEstoque] ")
            Str.AppendLine("        ,i.[TIPO_EMISSAO]")
            Str.AppendLine(" ")
            Str.AppendLine("    UNION ")
            Str.AppendLine(" ")
            Str.AppendLine("    SELECT i.[código item] AS [Código Produto] ")
            Str.AppendLine("        ,8 AS [ID_TIPO_NOTA] ")
            Str.AppendLine("        ,i.[Quantidade] AS [Quantidade] ")
            Str.AppendLine("        ,i.[Nº Caixa] AS [Nº Terminal] ")
            Str.AppendLine("        ,'' AS [Local Impressão] ")
            Str.AppendLine("        ,CONVERT(VARCHAR, e.[Data Movimento], 103) AS [Data Caixa] ")
            Str.AppendLine("        ,IsNull(i.[TIPO_EMISSAO],1) AS [Saida] ")
            Str.AppendLine("        ,i.[MovimentaEstoque]")
            Str.AppendLine("    FROM [ecf item log] i ")
            Str.AppendLine("    INNER JOIN [ecf log] e ON i.[GuidNfe] = e.[GuidNfe] ")
            Str.AppendLine("    INNER JOIN [Produto] p ON i.[GuidNfe] = p.[GuidNfe] ")
            Str.AppendLine("    WHERE e.[Cancelado] = 'S' AND p.[Baixa de Estoque] = 1")
            Str.AppendLine("    AND e.[GuidNfe] = " & FuncoesDados.crtTexto(guidNfe))
            Str.AppendLine("    AND P.Setor <> 'NFE' ")
            Str.AppendLine("    GROUP BY i.[código item] ")
            Str.AppendLine("        ,i.[Nº Caixa] ")
            Str.AppendLine("        ,i.[Quantidade] ")
            Str.AppendLine("        ,CONVERT(VARCHAR, e.[Data Movimento], 103) ")
            Str.AppendLine("        ,i.[MovimentaEstoque] ")
            Str.AppendLine("        ,i.[TIPO_EMISSAO]")
            Str.AppendLine(" ")
            Str.AppendLine("    UNION ")
            Str.AppendLine(" ")
            ' The last two branches skip the product join and take headers whose TipoNota is above
            ' 8. They sum the quantity per item code, terminal, date, MovimentaEstoque and
            ' emission type.
            Str.AppendLine("    SELECT i.[código item] AS [Código Produto] ")
            Str.AppendLine("        ,8 AS [ID_TIPO_NOTA] ")
            Str.AppendLine("        ,Sum(i.[Quantidade]) AS [Quantidade] ")
            Str.AppendLine("        ,i.[Nº Caixa] AS [Nº Terminal] ")
            Str.AppendLine("        ,'' AS [Local Impressão] ")
            Str.AppendLine("        ,CONVERT(VARCHAR, e.[Data Movimento], 103) AS [Data Caixa] ")
            Str.AppendLine("        ,IsNull(i.[TIPO_EMISSAO],1) AS [Saida] ")
            Str.AppendLine("        ,i.[MovimentaEstoque]")
            Str.AppendLine("    FROM [ecf item log] i ")
            Str.AppendLine("    INNER JOIN [ecf log] e ON i.[GuidNfe] = e.[GuidNfe] ")
            Str.AppendLine("    WHERE e.[Cancelado] = 'S'")
            Str.AppendLine("    AND e.[GuidNfe] = " & FuncoesDados.crtTexto(guidNfe))
            Str.AppendLine("    AND ISNULL(e.[TipoNota],0) > 8 ")
            Str.AppendLine("    GROUP BY i.[código item] ")
            Str.AppendLine("        ,i.[Nº Caixa] ")
            Str.AppendLine("        ,CONVERT(VARCHAR, e.[Data Movimento], 103) ")
            Str.AppendLine("        ,i.[MovimentaEstoque] ")
            Str.AppendLine("        ,i.[TIPO_EMISSAO]")
            Str.AppendLine(" ")
            Str.AppendLine("    UNION ")
            Str.AppendLine(" ")
            Str.AppendLine("    SELECT i.[código item] AS [Código Produto] ")
            Str.AppendLine("        ,8 AS [ID_TIPO_NOTA] ")
            Str.AppendLine("        ,Sum(i.[Quantidade]) AS [Quantidade] ")
            Str.AppendLine("        ,i.[Nº Caixa] AS [Nº Terminal] ")
            Str.AppendLine("        ,'' AS [Local Impressão] ")
            Str.AppendLine("        ,CONVERT(VARCHAR, e.[Data Movimento], 103) AS [Data Caixa] ")
            Str.AppendLine("        ,IsNull(i.[TIPO_EMISSAO],1) AS [Saida] ")
            Str.AppendLine("        ,i.[MovimentaEstoque]")
            Str.AppendLine("    FROM [ecf item log Local] i ")
            Str.AppendLine("    INNER JOIN [ecf log Local] e ON i.[GuidNfe] = e.[GuidNfe] ")
            Str.AppendLine("    WHERE e.[Cancelado] = 'S'")
            Str.AppendLine("    AND e.[GuidNfe] = " & FuncoesDados.crtTexto(guidNfe))
            Str.AppendLine("    AND ISNULL(e.[TipoNota],0) > 8 ")
            Str.AppendLine("    GROUP BY i.[código item] ")
            Str.AppendLine("        ,i.[Nº Caixa] ")
            Str.AppendLine("        ,CONVERT(VARCHAR, e.[Data Movimento], 103) ")
            Str.AppendLine("        ,i.[MovimentaEstoque] ")
            Str.AppendLine("        ,i.[TIPO_EMISSAO]")
            Str.AppendLine("    ) X ")
        End If

        Dim DtItensNFe As DataTable = FuncoesDados.ComCLS.GetDataTable(Config.ConexaoDados, Str.ToString(), True)
        Str.Clear()

        ' The note is found by store and number, not by GUID. If no row exists, idTipoNota and
        ' idPedido stay 0 and none of the comodato or consignação helpers run.
        Str.AppendFormat("SELECT ID_TIPO_NOTA, ID_PEDIDO FROM [PEDIDO_NF] WHERE [Código Loja] = {0} AND NUMERO_NF = {1}", NumLoja, NumNFe)


        Dim idTipoNota As Integer = 0
        Dim idPedido As Integer = 0
        Dim dtTipoNota As DataTable = FuncoesDados.ComCLS.GetDataTable(Config.ConexaoDados, Str.ToString(), True)
        If dtTipoNota.Rows.Count > 0 Then
            idTipoNota = FuncoesDados.ComCLS.C_intCampo(dtTipoNota.Rows(0)(0).ToString())
            idPedido = FuncoesDados.ComCLS.C_intCampo(dtTipoNota.Rows(0)(1).ToString())
        End If

        ' Note types 6 and 5 call their helper inside this loop, so the helper runs once for every
        ' item row and not once per note. With type 6 no stock movement is posted for the rows.
        Dim item As Integer = 0
        For item = 0 To DtItensNFe.Rows.Count - 1
            If idTipoNota = 6 Then
                VoltarEstoqueRetornoComodato(NumLoja, CInt(NumNFe), idPedido)
            Else
                If idTipoNota = 5 Then
                    VoltarEstoqueRetornoConsignacao(NumLoja, CInt(NumNFe), idPedido)
                End If

                ' The sign reverses the original movement. With Quantidade 3 and Saida true the
                ' movement is -3; with Saida false it is +3.
                Dim saida As Boolean = Convert.ToBoolean(DtItensNFe.Rows(item)("Saida"))
                Dim quantidadeItem As Decimal = Convert.ToDecimal(DtItensNFe.Rows(item)("Quantidade")) * IIf(saida, -1, 1)
                Dim ProdutoLocal As Boolean = True
                ' A null MovimentaEstoque, which is always the case on the order-item path, means
                ' the row moves stock. Otherwise CBool2 of the flag decides.
                If IsDBNull(DtItensNFe.Rows(item)("MovimentaEstoque")) = True Then
                    ProdutoLocal = True
                Else
                    ProdutoLocal = Converters.CBool2(DtItensNFe.Rows(item)("MovimentaEstoque"))
                End If
                If (IsDBNull(DtItensNFe.Rows(item)("MovimentaEstoque")) Or ProdutoLocal = True) Then
                    ' The call receives the signed quantity, terminal, an empty print location,
                    ' the store and the cashier date, with ret passed in. A False result ends the
                    ' whole method, so the remaining rows and the type 7 handling after the loop
                    ' are skipped.
                    If (Not FuncoesDados.ComCLS.VerificaBaixaEstoque(Config.ConexaoDados, False, DtItensNFe.Rows(item)("Código Produto"), quantidadeItem, DtItensNFe.Rows(item)("Nº Terminal"), DtItensNFe.Rows(item)("Local Impressão"), NumLoja, False, False, DtItensNFe.Rows(item)("Data Caixa"), True, ret, False, False, False, True)) Then
                        Exit Sub
                    End If
                End If

            End If
        Next

        ' Type 7 is handled once after the loop, even when the item query returned no rows.
        If idTipoNota = 7 Then
            VoltarEstoqueVendaConsignacao(NumLoja, CInt(NumNFe), idPedido)
        End If

    End Sub
    ''' <summary>
    ''' Undoes a comodato return for one order: moves the order status back, removes one unit of
    ''' stock for each identifier with status 0, clears return dates, marks identifiers with status
    ''' 1 and deletes the PEDIDO_NF link.
    ''' </summary>
    Private Sub VoltarEstoqueRetornoComodato(ByVal numloja As Integer, ByVal numNfe As Integer, ByVal numPedido As Integer)
        Try
            Dim str As New StringBuilder
            Dim dta As DataTable = Nothing
            Dim codStatus As Integer = 0
            Dim codProduto As Double = 0
            Dim idIdentificador As Integer = 0
            Dim qtdEstoque As String = ""


            ''Atualizar status do pedido
            str.Clear()
            ' Only an order whose current status is 11 is moved to 2. An order in any other status
            ' is left as it is.
            str.AppendFormat("UPDATE PEDIDO SET [STATUS] = 2 WHERE  [Código Loja] = {0} AND  [ID_PEDIDO] = {1} AND [STATUS] = 11", numloja, numPedido)
            DBUtil.QueryExecuteBD(Config.ConexaoDados, str.ToString, Config.TemWEB, True, False)

            ''Selecionar os identificadores do pedido
            str.Clear()
            ' Lists each identifier linked to the order, with its status and product code from
            ' PRODUTO_NUMIDENT.
            str.AppendLine(" SELECT PN.[COD_STATUS], PII.[Id_Identificacao], PN.[Código Produto]")
            str.AppendLine(" FROM [PEDIDOITEM_IDENTIFICADOR] PII INNER JOIN [PRODUTO_NUMIDENT]  PN ON PII.ID_IDENTIFICACAO = PN.ID_IDENT")
            str.AppendFormat(" WHERE PII.[Código Loja] = {0} AND PII.ID_PEDIDO = {1}", numloja, numPedido)
            codStatus = -1
            idIdentificador = 0
            codProduto = 0
            dta = FuncoesDados.ComCLS.GetDataTable(Config.ConexaoDados, str.ToString(), True)
            Dim i As Integer = 0
            For i = 0 To dta.Rows.Count - 1
                codStatus = FuncoesDados.ComCLS.C_intCampo(dta.Rows(i)(0).ToString())
                idIdentificador = FuncoesDados.ComCLS.C_intCampo(dta.Rows(i)(1).ToString())
                codProduto = FuncoesDados.C_dblCampo(dta.Rows(i)(2).ToString())

                ' For an identifier with status 0, the current quantity is read before the UPDATE.
                ' The history record written next therefore logs the quantity before the one-unit
                ' SAIDA movement.
                If codStatus = 0 Then
                    qtdEstoque = FuncoesDados.ComCLS.GetQuantidadeAtualEstoque(Config.ConexaoDados, codProduto, numloja, False, "")
                    str.Clear()
                    str.AppendFormat("UPDATE Estoque SET [Quantidade Estoque] = [Quantidade Estoque] - 1 WHERE [Código Produto] = {0} AND [Loja] = {1}", codProduto, numloja)
                    DBUtil.QueryExecuteBD(Config.ConexaoDados, str.ToString(), Config.TemWEB, True, False)
                    FuncoesDados.ComCLS.GravarHistoricoMovimentacaoEstoque(Config.ConexaoDados, codProduto, qtdEstoque, "1", "SAIDA", "VOLTAR ESTOQUE RETORNO COMODATO", numloja, False, "")
                End If
                ''Atualiza status do identificador  e a Data de retorno
                str.Clear()
                ' These two updates run for every identifier, whatever its status, so each one
                ' ends with no return date and COD_STATUS 1.
                str.AppendFormat("UPDATE [PEDIDOITEM_IDENTIFICADOR] SET [DT_RETORNO] = NULL WHERE [Código Loja] = {0} AND ID_PEDIDO = {1} AND  [ID_IDENTIFICACAO] = {2} ", numloja, numPedido, idIdentificador)
                DBUtil.QueryExecuteBD(Config.ConexaoDados, str.ToString, Config.TemWEB, True, False)
                str.Clear()
                str.AppendFormat("UPDATE [PRODUTO_NUMIDENT] SET [COD_STATUS] = 1 WHERE [ID_IDENT] = {0} ", idIdentificador)
                DBUtil.QueryExecuteBD(Config.ConexaoDados, str.ToString, Config.TemWEB, True, False)
            Next

            ''Excluir a nota vinculada
            str.Clear()
            ' The link is deleted by store, order and invoice number.
            str.AppendFormat("DELETE FROM [PEDIDO_NF]  WHERE [Código Loja] = {0} AND ID_PEDIDO = {1} AND NUMERO_NF = {2} ", numloja, numPedido, numNfe)
            DBUtil.QueryExecuteBD(Config.ConexaoDados, str.ToString, Config.TemWEB, True, False)

        Catch ex As Exception
            FuncoesDados.ComCLS.cErro.GravaLogErro(ex, Me, ex.Message, True)
        End Try

    End Sub
    ''' <summary>
    ''' Undoes a consignment return: finds the origin order, restores its status and the status of
    ''' the orders derived from it, and deletes this order's PEDIDO_NF link. The Boolean result is
    ''' never assigned, so it is False, and EstornarEstoque ignores it.
    ''' </summary>
    Private Function VoltarEstoqueRetornoConsignacao(ByVal numloja As Integer, ByVal numNfe As Integer, ByVal numPedido As Integer) As Boolean
        Try
            Dim str As New StringBuilder
            Dim dta As DataTable = Nothing
            Dim idOriginal As Integer = 0
            str.Clear()
            ' If the order has no row, idOriginal stays 0 and both updates below target ID 0.
            str.AppendFormat("SELECT ID_PEDIDO_ORIGEM FROM [PEDIDO] WHERE [Código Loja] = {0} AND ID_PEDIDO = {1}", numloja, numPedido)
            idOriginal = 0
            dta = FuncoesDados.ComCLS.GetDataTable(Config.ConexaoDados, str.ToString(), True)
            If dta.Rows.Count > 0 Then
                idOriginal = FuncoesDados.ComCLS.C_intCampo(dta.Rows(0)(0).ToString())
            End If

            ''Atualizar status do pedido retorno simbólico
            str.Clear()
            ' The origin order goes back to status 2 and its Consignado flag is cleared.
            str.AppendFormat("UPDATE PEDIDO SET [STATUS] = 2, [Consignado] = NULL WHERE  [Código Loja] = {0} AND [ID_PEDIDO] = {1} ", numloja, idOriginal)
            DBUtil.QueryExecuteBD(Config.ConexaoDados, str.ToString, Config.TemWEB, True, False)

            ''Atualizar status do pedido Venda consignação
            str.Clear()
            ' Every order whose ID_PEDIDO_ORIGEM points to the origin order, in this store, is set
            ' to status 9.
            str.AppendFormat("UPDATE PEDIDO SET [STATUS] = 9 WHERE  [Código Loja] = {0} AND [ID_PEDIDO_ORIGEM] = {1} ", numloja, idOriginal)
            DBUtil.QueryExecuteBD(Config.ConexaoDados, str.ToString, Config.TemWEB, True, False)

            ''Excluir a nota vinculada
            str.Clear()
            ' The link removed belongs to the return order passed in, not to the origin order.
            str.AppendFormat("DELETE FROM [PEDIDO_NF]  WHERE [Código Loja] = {0} AND ID_PEDIDO = {1} AND NUMERO_NF = {2} ", numloja, numPedido, numNfe)
            DBUtil.QueryExecuteBD(Config.ConexaoDados, str.ToString, Config.TemWEB, True, False)

        Catch ex As Exception
            FuncoesDados.ComCLS.cErro.GravaLogErro(ex, Me, ex.Message, True)
        End Try

    End Function
    ''' <summary>
    ''' Undoes a consignment sale: sets the order passed in to status 0, clears Consignado and
    ''' deletes its PEDIDO_NF link. It runs once, after EstornarEstoque's item loop.
    ''' </summary>
    Private Function VoltarEstoqueVendaConsignacao(ByVal numloja As Integer, ByVal numNfe As Integer, ByVal numPedido As Integer) As Boolean
        Try
            Dim str As New StringBuilder
            Dim dta As DataTable = Nothing
            ''Atualizar status do pedido retorno simbólico
            str.Clear()
            str.AppendFormat("UPDATE PEDIDO SET [STATUS] = 0, [Consignado] = NULL WHERE  [Código Loja] = {0} AND [ID_PEDIDO] = {1} ", numloja, numPedido)
            DBUtil.QueryExecuteBD(Config.ConexaoDados, str.ToString, Config.TemWEB, True, False)

            ''Excluir a nota vinculada
            str.Clear()
            str.AppendFormat("DELETE FROM [PEDIDO_NF]  WHERE [Código Loja] = {0} AND ID_PEDIDO = {1} AND NUMERO_NF = {2} ", numloja, numPedido, numNfe)
            DBUtil.QueryExecuteBD(Config.ConexaoDados, str.ToString, Config.TemWEB, True, False)

        Catch ex As Exception
            FuncoesDados.ComCLS.cErro.GravaLogErro(ex, Me, ex.Message, True)
        End Try
    End Function

    ''' <summary>
    ''' Returns to availability the serial identifiers that an outgoing note took, using the
    ''' IdentificadorItemPedido model methods.
    ''' </summary>
    Private Sub LiberarIdentificadores(ByVal NumNFe As Long, ByVal NumLoja As Integer, ByVal ChaveNfe As String, ByVal guidNfe As String)

        If String.IsNullOrWhiteSpace(guidNfe) Then Exit Sub

        Dim str As New StringBuilder

        str.AppendLine(" SELECT ID_IDENTIFICACAO, tn.Saida  ")
        str.AppendLine(" FROM [PEDIDO_NF] nf ")
        str.AppendLine(" INNER JOIN [TipoNota] tn ")
        str.AppendLine(" 	ON nf.[ID_TIPO_NOTA] = tn.Codigo ")
        str.AppendLine(" INNER JOIN PEDIDOITEM_IDENTIFICADOR id ")
        str.AppendLine(" 	ON id.GuidNfe = nf.GuidNfe ")
        ' The note is matched by number and by the identifiers' GUID, with no store filter. Only
        ' identifiers that have no return date are still pending.
        str.AppendLine(" WHERE nf.[NUMERO_NF] = " & FuncoesDados.crtNumero(NumNFe))
        str.AppendLine(" 	AND id.GuidNfe = " & FuncoesDados.crtTexto(guidNfe))
        str.AppendLine(" 	AND id.DT_RETORNO is null ")


        Dim ItemPedido As New IdentificadorItemPedido

        Dim dt As DataTable = FuncoesDados.ComCLS.GetDataTable(Config.ConexaoDados, str.ToString(), True)

        For idx As Int32 = 0 To dt.Rows.Count - 1

            Dim saida As Boolean = Convert.ToBoolean(dt.Rows(idx)("Saida"))
            Dim idIdentificador As Integer = Convert.ToInt32(dt.Rows(idx)("ID_IDENTIFICACAO"))

            ' Only note types marked Saida free identifiers. For each one, the status is set to
            ' Disponivel and then the return date is updated.
            If saida Then

                ItemPedido.AtualizarStatusIdentificador(idIdentificador, IdentificadorItemPedido.StatusItemIdentificador.Disponivel)

                ItemPedido.AtualizarDataRetornoIdentificador(idIdentificador)

            End If

        Next

    End Sub

    ''' <summary>
    ''' Deletes the signed current-account movements of the invoice through a stored procedure, then
    ''' recalculates the balance of every entry still linked to the GUID.
    ''' </summary>
    Private Sub EstornaAssinada(ByVal NumNFe As Long, ByVal NumLoja As Integer, ByVal ChaveNfe As String, ByVal guidNfe As String, ByVal MotivoDelete As String)

        If String.IsNullOrWhiteSpace(guidNfe) Then Exit Sub

        ' The arguments follow the procedure's parameter order: cashier date, invoice number,
        ' store, True flag, user name, current date and time, reason and GUID.
        Dim str As String = "Execute Conta_Corrente_Assinada_Delete "

        str = str & Converters.Formata_Data_Dados_ST(Config.ConfigDataCaixa)
        str = str & "," & Converters.Formata_Numerico_Dados(NumNFe)
        str = str & "," & Converters.Formata_Numerico_Dados(NumLoja)
        str = str & "," & Converters.Formata_Booelano_Dados(True)
        str = str & "," & Converters.Formata_Texto_Dados(Config.ConfigUsuarioNomeProvisorio)
        str = str & "," & Converters.Formata_DataHora_Dados_ST(Now)
        str = str & "," & Converters.Formata_Texto_Dados(MotivoDelete)
        str = str & "," & Converters.Formata_Texto_Dados(guidNfe)

        ' If the delete reports failure, the balances are not touched.
        If Not FuncoesDados.ComCLS.DeletaRegistro(Config.ConexaoDados, str, False) Then Exit Sub

        ' The rows are read in control-number order, so the balance updates below run in that same
        ' order.
        Dim StrAssin As String = " SELECT * FROM [Conta Corrente Assinada] " & _
                                        " WHERE GuidNfe = " & Converters.Formata_Texto_Dados(guidNfe) & _
                                        " ORDER BY [N Controle] "

        Dim dtSqlAssin As DataTable = FuncoesDados.ComCLS.GetDataTable(Config.ConexaoDados, StrAssin, True)
        Dim NumFicha As String
        Dim CodCliente As String
        Dim Entrada As String
        Dim Saida As String
        ' The variables are cleared at the start of each row, so a null field is never taken
        ' from the previous row.
        For Each DRAssin As DataRow In dtSqlAssin.Rows
            Entrada = Nothing : Saida = Nothing : NumFicha = Nothing : CodCliente = Nothing
            If IsDBNull(DRAssin("Entrada")) = False Then Entrada = DRAssin("Entrada")
            If IsDBNull(DRAssin("Saida")) = False Then Saida = DRAssin("Saida")
            If IsDBNull(DRAssin("N Controle")) = False Then NumFicha = DRAssin("N Controle")
            If IsDBNull(DRAssin("Código Cliente")) = False Then CodCliente = DRAssin("Código Cliente")
            ' The update value is Saida minus Entrada. For example, Saida 150 and Entrada 40 give
            ' 110. The Double result is converted implicitly to the String variable.
            Dim ValorAtualizar As String = (Converters.CDbl2(Saida) - Converters.CDbl2(Entrada))
            ' The first failed balance update ends the method, and the remaining entries are left
            ' unprocessed.
            If Not FuncoesDados.ComCLS.ContaCorrenteUpdateSaldo(Config.ConexaoDados, NumFicha, CodCliente, NumLoja, ValorAtualizar) Then Exit Sub
        Next
    End Sub

    ''' <summary>
    ''' The Delete key reuses the double-click handler, passing the KeyEventArgs as its event
    ''' argument.
    ''' </summary>
    Private Sub GridView1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridView1.KeyDown
        If e.KeyCode = Keys.Delete Then
            GridView1_DoubleClick(sender, e)
        End If
    End Sub

End Class
