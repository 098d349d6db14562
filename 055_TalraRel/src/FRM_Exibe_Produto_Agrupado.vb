''' <summary>
''' On load, fills lstProduto with the sales rows in [Movimentação] whose [Mesa] equals arzNumero,
''' and titles the window as a table or a card depending on UsarCLS.FrmVenda. Rows with [1/3] = 0
''' are summed per product and price, and rows with [1/3] = 1 follow one by one. An optional
''' subtotal/service/total footer and two blank lines come after them. Every line goes through
''' ProdutoListaAgrupado, and if any line fails, LoadFrm returns False and the load handler closes
''' the form through CloseFrm, the only path that lets Closing through. The caller must set the four
''' public fields before showing the form.
''' </summary>
Public Class FRM_Exibe_Produto_Agrupado

    ''' <summary>
    ''' Filled by the caller before Load: the number is used in the title and both queries, and the
    ''' three amounts are strings passed unchanged as footer prices.
    ''' </summary>
    Public arzNumero As String
    Public arzSubtotal As String
    Public arzTxServico As String
    Public arzTotal As String

    ''' <summary>
    ''' Closing cancels every close while this is False, and only CloseFrm sets it, so the end
    ''' button, Escape and a failed load are the only ways out.
    ''' </summary>
    Private CloseAllow As Boolean

    Private Sub FRM_Agrupamento_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' LoadFrm is also False after it caught and displayed an exception, so any load error
            ' ends with the form closing itself.
            If LoadFrm() = False Then
                CloseFrm()
                Exit Sub
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Function LoadFrm() As Boolean
        LoadFrm = False
        UsarCLS.RotinaErro = "LoadFrm"
        Try
            If UsarCLS.FrmVenda = "Mesa" Then
                Me.Text = ":: Produtos agrupados da Mesa " & arzNumero & " ::"
            Else
                Me.Text = ":: Produtos agrupados do Cartão " & arzNumero & " ::"
            End If
            Me.Cursor = Cursors.WaitCursor

            ' Empties the list first, so the counter a below counts exactly the lines this call
            ' adds.
            CancelaTxt()

            Dim sSQL As String = ""
            sSQL = "SELECT "
            sSQL = sSQL + vbTab + "[Código Produto], "
            sSQL = sSQL + vbTab + "[Nome Produto], "
            ' Rows sharing code, name and price collapse into one line, so quantities 2 and 3 of
            ' one product at one price show as a single line of 5. The same product at two prices
            ' stays as two lines.
            sSQL = sSQL + vbTab + "SUM([Quantidade]) 'Quantidade', "
            sSQL = sSQL + vbTab + "[Preço] "
            sSQL = sSQL + "FROM "
            sSQL = sSQL + vbTab + "[Movimentação] "
            sSQL = sSQL + "WHERE "
            ' The same [Mesa] column is filtered whether the title says table or card.
            sSQL = sSQL + vbTab + "[Mesa] = " & crtNumero(arzNumero) & " AND [1/3] = 0 "
            sSQL = sSQL + "GROUP BY "
            sSQL = sSQL + vbTab + "[Código Produto], "
            sSQL = sSQL + vbTab + "[Nome Produto], "
            sSQL = sSQL + vbTab + "[Preço] "
            sSQL = sSQL + "ORDER BY "
            sSQL = sSQL + vbTab + "[Código Produto], "
            sSQL = sSQL + vbTab + "[Nome Produto]"

            Dim _Rst As New DataSet
            Dim i As Integer
            Dim a As Integer = 0

            _Rst = UsarCLS.RetornaDataSet(UsarCLS.ConexaoDados, sSQL, False)
            For i = 0 To _Rst.Tables(0).Rows.Count - 1
                If ProdutoListaAgrupado(lstProduto, _Rst.Tables(0).Rows(i).Item("Código Produto"), _
                _Rst.Tables(0).Rows(i).Item("Nome Produto"), _Rst.Tables(0).Rows(i).Item("Quantidade"), _
                _Rst.Tables(0).Rows(i).Item("Preço")) = True Then
                    ' a counts every added line, footer and blank lines included, and later sets
                    ' the column width.
                    a = a + 1
                Else
                    LoadFrm = False
                    Exit Function
                End If
            Next
            ' Disposal sits in its own Try, so a failure there cannot abort the load or change its
            ' result.
            Try : _Rst.Dispose() : Catch ex As Exception : End Try

            sSQL = "SELECT "
            sSQL = sSQL + vbTab + "[Código Produto], "
            sSQL = sSQL + vbTab + "[Nome Produto], "
            sSQL = sSQL + vbTab + "[Quantidade], "
            sSQL = sSQL + vbTab + "[Preço] "
            sSQL = sSQL + "FROM "
            sSQL = sSQL + vbTab + "[Movimentação] "
            sSQL = sSQL + "WHERE "
            ' These rows are listed individually, ordered by [Contador Inteiros], not summed.
            sSQL = sSQL + vbTab + "[Mesa] = " & crtNumero(arzNumero) & " AND [1/3] = 1 "
            sSQL = sSQL + "ORDER BY "
            sSQL = sSQL + vbTab + "[Contador Inteiros], "
            sSQL = sSQL + vbTab + "[Código Produto]"

            _Rst = UsarCLS.RetornaDataSet(UsarCLS.ConexaoDados, sSQL, False)
            For i = 0 To _Rst.Tables(0).Rows.Count - 1
                If ProdutoListaAgrupado(lstProduto, _Rst.Tables(0).Rows(i).Item("Código Produto"), _
                _Rst.Tables(0).Rows(i).Item("Nome Produto"), _Rst.Tables(0).Rows(i).Item("Quantidade"), _
                _Rst.Tables(0).Rows(i).Item("Preço")) = True Then
                    a = a + 1
                Else
                    LoadFrm = False
                    Exit Function
                End If
            Next
            Try : _Rst.Dispose() : Catch ex As Exception : End Try

            ' FrmVenda is compared case-insensitively here, unlike the title check above. A card
            ' hides the footer only when Config_Cartao_NaoExibir_Total is True.
            If UCase(UsarCLS.FrmVenda) = "MESA" Or UsarCLS.Config_Cartao_NaoExibir_Total = False Then
                ' A price containing "=" is shown verbatim, which lets the separator through.
                ' Footer amounts go with an empty quantity, so they are formatted as a single
                ' price, not multiplied.
                If ProdutoListaAgrupado(lstProduto, "", "", "", "==========") = True Then
                    a = a + 1
                Else
                    LoadFrm = False
                    Exit Function
                End If

                If ProdutoListaAgrupado(lstProduto, "SUBTOTAL", "", "", arzSubtotal) = True Then
                    a = a + 1
                Else
                    LoadFrm = False
                    Exit Function
                End If

                If ProdutoListaAgrupado(lstProduto, "SERVICO", "", "", arzTxServico) = True Then
                    a = a + 1
                Else
                    LoadFrm = False
                    Exit Function
                End If

                If ProdutoListaAgrupado(lstProduto, "", "", "", "==========") = True Then
                    a = a + 1
                Else
                    LoadFrm = False
                    Exit Function
                End If

                If ProdutoListaAgrupado(lstProduto, "TOTAL", "", "", arzTotal) = True Then
                    a = a + 1
                Else
                    LoadFrm = False
                    Exit Function
                End If
            End If

            ' Two fully empty lines close the list, and they also count toward a.
            If ProdutoListaAgrupado(lstProduto, "", "", "", "") = True Then
                a = a + 1
            Else
                LoadFrm = False
                Exit Function
            End If

            If ProdutoListaAgrupado(lstProduto, "", "", "", "") = True Then
                a = a + 1
            Else
                LoadFrm = False
                Exit Function
            End If

            ' Example: 18 product lines plus 5 footer lines plus 2 blanks give a = 25, so the name
            ' column is narrowed to 260.
            If CDbl2(a) <= 24 Then
                lstProduto.Columns(1).Width = 277
                LoadFrm = True
            Else
                lstProduto.Columns(1).Width = 260
                LoadFrm = True
            End If

        Catch ex As Exception
            ' The message is shown and LoadFrm stays False. Finally restores the cursor on every
            ' path, including the early Exit Function returns.
            MsgBox(ex.Message)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Function

    Private Sub CancelaTxt()
        Try
            lstProduto.Items.Clear()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub PbMenuFim_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuFim.Click
        Try
            CloseFrm()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub FRM_Agrupamento_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        Try
            If CloseAllow = True Then
                e.Cancel = False
            Else
                e.Cancel = True
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub CloseFrm()
        Try
            CloseAllow = True
            Me.Close()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Builds one list line: the code with one leading space, the name, the quantity formatted by
    ''' FormataQTDE when present, and a price column. Returns True only after the line is added. On
    ''' error it shows the message and returns False.
    ''' </summary>
    Function ProdutoListaAgrupado(ByVal Controle As ListView, ByVal Codigo As String, ByVal Produto As String, ByVal Quantidade As String, ByVal Preco As String) As Boolean
        ProdutoListaAgrupado = False
        Try
            Dim _Lista As New ListViewItem(Space(1) & Codigo)

            _Lista.SubItems.Add(Produto)

            If Quantidade <> "" Then
                _Lista.SubItems.Add(UsarCLS.FormataQTDE(Quantidade))
            Else
                _Lista.SubItems.Add(Quantidade)
            End If

            ' InStr returns the match position, and any non-zero position counts as True.
            If InStr(Preco, "=") Then
                _Lista.SubItems.Add(Preco)
            ElseIf Not Quantidade = "" And Not Preco = "" Then
                ' With both values present, the column shows the line total: quantity 3 at price
                ' 2.50 shows FormataPreco(7.5). For grouped rows this is the summed quantity times
                ' the price.
                _Lista.SubItems.Add(FormataPreco(CDbl2(Quantidade) * CDbl2(Preco)))
            ElseIf Not Preco = "" Then
                _Lista.SubItems.Add(FormataPreco(CDbl2(Preco)))
            Else
                _Lista.SubItems.Add(Preco)
            End If
            Controle.Items.Add(_Lista)
            ' Scrolls so that the newest line is visible.
            Controle.EnsureVisible(Controle.Items.Count - 1)

            ProdutoListaAgrupado = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    Private Sub FRM_Exibe_Produto_Agrupado_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Try
            ' Escape goes through CloseFrm, so the Closing handler allows it.
            If e.KeyCode = Keys.Escape Then
                CloseFrm()
                e.Handled = False
            End If
        Catch ex As Exception

        End Try
    End Sub

End Class
