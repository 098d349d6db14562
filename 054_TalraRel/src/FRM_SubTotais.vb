' Shows per-note-type subtotals for an order or a quote in a list. The caller runs TotaisPedido or
' TotaisOrcamento. Each one executes a stored procedure through ComCLS.CarregaDropGrid, formats
' every returned row into the shared subTotais object and passes it to AdicionarItemNaLista, which
' appends it to lstTotal. Nothing clears lstTotal, so calling both methods shows both result sets
' together.
Imports ClassesMisterChefNet.Vendas
Imports ClassesMisterChefNet.Configuracoes
Imports ClassesMisterChefNet

Public Class FRM_SubTotais

    Dim subTotais As SubTotais

    Public Sub New()

        InitializeComponent()

    End Sub

    Public Function TotaisPedido(ByVal codigoPedido As Integer, ByVal codigoLoja As Integer)

        Dim sql As New System.Text.StringBuilder

        ' One object is reused for every row; each row's values are copied into a new list item
        ' before the next row overwrites them.
        subTotais = New SubTotais

#Region " Sql Pedido "

        sql.Append(" Execute [dbo].[PEDIDO_SUBTOTAIS] ")
        ' Codes are concatenated into the EXEC text in positional order: the document id first,
        ' then the store code.
        sql.Append(" " & Formata_Texto_Dados(codigoPedido.ToString))
        sql.Append(", " & Formata_Texto_Dados(codigoLoja.ToString))

#End Region

        Dim dtTotal As DataTable = ComCLS.CarregaDropGrid(Config.ConexaoDados, sql.ToString.Trim, "", False)

        ' A Nothing table or zero rows leaves the list unchanged.
        If Not IsNothing(dtTotal) AndAlso dtTotal.Rows.Count > 0 Then

            Dim item As DataRow

            For Each item In dtTotal.Rows

                subTotais.TipoNotaId = item("ID_TIPO_NOTA")
                ' The pattern gives two decimals plus digit grouping under the current culture,
                ' for example 1234.5 becomes 1,234.50 with comma grouping.
                subTotais.Total = Format(Convert.ToDecimal(item("TOTAL")), "###,###,##0.00")
                subTotais.SubTotal = Format(Convert.ToDecimal(item("SUBTOTAL")), "###,###,##0.00")
                subTotais.Desconto = Format(Convert.ToDecimal(item("DESCONTO")), "###,###,##0.00")

                AdicionarItemNaLista(subTotais)

            Next

        End If


    End Function

    Public Function TotaisOrcamento(ByVal OrcamentoId As Integer, ByVal codigoLoja As Integer)

        Dim sql As New System.Text.StringBuilder

        subTotais = New SubTotais

#Region " Sql Pedido "

        sql.Append(" Execute [dbo].[ORCAMENTO_SUBTOTAIS] ")
        sql.Append(" " & Formata_Texto_Dados(OrcamentoId.ToString))
        sql.Append(", " & Formata_Texto_Dados(codigoLoja.ToString))

#End Region

        Dim dtTotal As DataTable = ComCLS.CarregaDropGrid(Config.ConexaoDados, sql.ToString.Trim, "", False)

        If Not IsNothing(dtTotal) AndAlso dtTotal.Rows.Count > 0 Then

            Dim item As DataRow

            For Each item In dtTotal.Rows

                subTotais.TipoNotaId = item("ID_TIPO_NOTA")
                subTotais.Total = Format(Convert.ToDecimal(item("TOTAL")), "###,###,##0.00")
                subTotais.SubTotal = Format(Convert.ToDecimal(item("SUBTOTAL")), "###,###,##0.00")
                subTotais.Desconto = Format(Convert.ToDecimal(item("DESCONTO")), "###,###,##0.00")

                AdicionarItemNaLista(subTotais)

            Next

        End If


    End Function

    Private Sub AdicionarItemNaLista(ByVal SubTotais As SubTotais)

        ' Column order is note type, subtotal, discount, total.
        Dim item As New System.Windows.Forms.ListViewItem(SubTotais.TipoNota)
        item.SubItems.Add(SubTotais.SubTotal)
        item.SubItems.Add(SubTotais.Desconto)
        item.SubItems.Add(SubTotais.Total)
        lstTotal.Items.Add(item)
        ' Scrolls so the row just added is visible.
        lstTotal.EnsureVisible(lstTotal.Items.Count - 1)

    End Sub

    Private Sub sbtFinaliza_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sbtFinaliza.Click
        Me.Close()


    End Sub

End Class
