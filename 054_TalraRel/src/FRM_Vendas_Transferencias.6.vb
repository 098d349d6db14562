' Keeps the socio-torcedor data on the destination table's [Movimentação] rows in step after a
' transfer. TransferenciaTotalSocioTorcedor chooses which CPF the destination should carry and
' writes it to every row of that table. It then has RecalcularDescontoSocioTorcedor recompute and
' store each row's discount. Both methods first get the table number from MesaDestinoSql and do
' nothing when it is not numeric.
Imports System.Globalization
Imports DevExpress.Data
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors

Partial Public Class FRM_Vendas_Transferencias
    Inherits XtraForm

    ''' <summary>
    ''' Gives the table number as culture-neutral SQL text, e.g. "12" gives "12" and "1.5" stays
    ''' "1.5" whatever the UI culture; non-numeric input gives Nothing.
    ''' </summary>
    Private Function MesaDestinoSql() As String
        Dim numero As Decimal
        If Decimal.TryParse(NumeroDestino, NumberStyles.Float, CultureInfo.InvariantCulture, numero) Then
            Return numero.ToString(CultureInfo.InvariantCulture)
        End If
        Return Nothing
    End Function

    Private Function RecalcularDescontoSocioTorcedor(ByVal cpfSocioTocedor As String)

        Dim queryBuscaProduto As String
        Dim itens As DataTable
        Dim descontoSocioTorcedor As Decimal
        Dim mesaDestino As String = MesaDestinoSql()

        If mesaDestino Is Nothing Then Exit Function

        queryBuscaProduto = String.Format("SELECT [Código Produto], [Quantidade], [Preço], [Contador Inteiros] FROM [Movimentação] WHERE MESA = {0}", mesaDestino)
        itens = FuncoesDados.ComCLS.GetDataTable(ClassesMisterChefNet.Configuracoes.Config.ConexaoDados, queryBuscaProduto, True)

        ' Set once before the loop, so when the CPF compares equal to 0 every row is written with
        ' 0, clearing its stored discount.
        descontoSocioTorcedor = 0D

        If itens IsNot Nothing AndAlso itens.Rows.Count > 0 Then
            For Each itemBusca As DataRow In itens.Rows

                If FuncoesDados.ComCLS.VerificarSocioTorcedor() Then

                    ' The string is compared as a number, so "0" counts as no member.
                    If cpfSocioTocedor <> 0 Then
                        descontoSocioTorcedor = FuncoesDados.ComCLS.SocioTorcedor.CalcularDescontoSocioTorcedor(itemBusca("Código Produto"), itemBusca("Preço"), itemBusca("Quantidade"))
                    End If

                    Dim StrUpdate As String = "UPDATE [Movimentação] SET [descontoSocioTorcedor] = {0} WHERE MESA = {1} AND [Código Produto] = {2} AND [Contador Inteiros] = {3}"
                    ' Decimal.ToString follows the current culture, so a comma is swapped for a
                    ' dot to give SQL a decimal point, e.g. 1,50 becomes 1.50.
                    queryBuscaProduto = String.Format(StrUpdate, descontoSocioTorcedor.ToString.Replace(",", "."), mesaDestino, itemBusca("Código Produto"), itemBusca("Contador Inteiros"))

                    ' Rows are matched by table, product code and [Contador Inteiros]; the first
                    ' failed update stops the loop, and earlier rows keep their new discount.
                    If ClassesMisterChefNet.BancoDados.Util.DBUtil.QueryExecuteBD(ClassesMisterChefNet.Configuracoes.Config.ConexaoDados, queryBuscaProduto, False, True, False) = False Then
                        Exit Function
                    End If

                End If

            Next
        End If


    End Function

    Private Function TransferenciaTotalSocioTorcedor(ByVal mesaDestinoTemSocio As Boolean, ByVal transferenciaTotal As Boolean, ByVal cpfSocioTocedorDestino As String, ByVal cpfSocioTocedorOrigem As String)

        Dim strQuery As String = String.Empty
        Dim mesaDestino As String = MesaDestinoSql()

        If mesaDestino Is Nothing Then Exit Function

        If mesaDestinoTemSocio Then 'Caso tenha no destino, já entra no destino
            ' Quotes are doubled because the CPF sits inside a SQL string literal; the discount
            ' recalculation runs only if this write succeeds.
            strQuery = String.Format("UPDATE [Movimentação] SET [cpfSocioTorcedor] = '{0}' WHERE MESA = {1} ", Replace(cpfSocioTocedorDestino, "'", "''"), mesaDestino)
            If ClassesMisterChefNet.BancoDados.Util.DBUtil.QueryExecuteBD(ClassesMisterChefNet.Configuracoes.Config.ConexaoDados, strQuery, False, True, False) = False Then Exit Function
            RecalcularDescontoSocioTorcedor(cpfSocioTocedorDestino)
        ElseIf transferenciaTotal = False Then 'Caso seja transferencia parcial, zera o sócio na mesa de destino
            strQuery = String.Format("UPDATE [Movimentação] SET [cpfSocioTorcedor] = '0', [descontoSocioTorcedor] = 0 WHERE MESA = {0} ", mesaDestino)
            If ClassesMisterChefNet.BancoDados.Util.DBUtil.QueryExecuteBD(ClassesMisterChefNet.Configuracoes.Config.ConexaoDados, strQuery, False, True, False) = False Then Exit Function
        ElseIf cpfSocioTocedorOrigem <> 0 And cpfSocioTocedorDestino = 0 Then 'Caso seja transferencia total, sem sócio no destino, joga o mesmo da origem no destino
            strQuery = String.Format("UPDATE [Movimentação] SET [cpfSocioTorcedor] = '{0}' WHERE MESA = {1} ", Replace(cpfSocioTocedorOrigem, "'", "''"), mesaDestino)
            If ClassesMisterChefNet.BancoDados.Util.DBUtil.QueryExecuteBD(ClassesMisterChefNet.Configuracoes.Config.ConexaoDados, strQuery, False, True, False) = False Then Exit Function
            RecalcularDescontoSocioTorcedor(cpfSocioTocedorOrigem)
        End If

    End Function

End Class
