' Shows the pending orders in two linked grids and lets the user pick one. On load, an order list
' grouped by customer fills GridControl2 and the first row is focused. Its items are then loaded
' into GridControl1, and that detail grid is reloaded whenever the focus moves by click or by
' arrow and page keys. Choosing an order with Enter, double-click or the select menu writes that
' row's phone into the shared field FuncoesDados.RetornoMesaMapa and closes the form. Escape or
' the finish button clears that field to empty before closing, so an empty value means nothing was
' chosen.
Imports ClassesMisterChefNet

Public Class FRM_Entrega_Mapa_Espera

    ''' <summary>
    ''' The skin assembly is registered before any data is loaded. If loading fails, the form closes
    ''' through CloseFRM, so the shared return field is left empty. Exceptions here are swallowed.
    ''' </summary>
    Private Sub FRM_Visualiza_Caixas_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Try
            DevExpress.Skins.SkinManager.Default.RegisterAssembly(GetType(DevExpress.UserSkins.TaldaviaMisterChefSkindefault).Assembly)

            If PageLoadFRM() = False Then
                CloseFRM()
                Exit Sub
            End If

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The form and executable names are set on ClasseFuncoesGerais before any query runs. Returns
    ''' True only when the order list loads without error.
    ''' </summary>
    Function PageLoadFRM() As Boolean
        Dim bRetorno As Boolean = False

        Try

            ClasseFuncoesGerais.FormularioProgramaErro = "Mapa de Pedidos em Espera"
            ClasseFuncoesGerais.ExeProgramaErro = "TalraRel"

            Me.lblAguarde.Visible = True
            Me.Cursor = Cursors.WaitCursor

            If CarregaPedidosAbertos() = False Then
                bRetorno = False
                ' Exit Function inside the Try still runs the Finally block, so the wait label and
                ' cursor are reset even on failure.
                Exit Function
            End If

            ' Focusing row 0 and loading its items means the detail grid is filled on open. With
            ' no orders, both grids stay cleared by CarregaPedidosAbertos.
            If Me.GridView2.DataRowCount > 0 Then
                Me.GridView2.FocusedRowHandle = 0

                CarregaProdutoGrade()
            End If


            bRetorno = True
        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        Finally
            Me.lblAguarde.Visible = False

            Me.Cursor = Cursors.Default
        End Try

        Return bRetorno
    End Function

    ''' <summary>
    ''' Both grids are cleared first so no stale items stay under a new order list. GROUP BY
    ''' collapses item rows into one row per distinct customer, store, phone, name, address and
    ''' operator. For example, three items for the same customer and phone show as a single row. The
    ''' LEFT JOIN keeps orders that have no matching Clientes row; for those, name and address come
    ''' back empty.
    ''' </summary>
    Private Function CarregaPedidosAbertos() As Boolean
        Dim bRetorno As Boolean = False

        Try

            Me.GridControl1.DataSource = Nothing
            Me.GridControl2.DataSource = Nothing

            'DESATIVA OS PEDIDOS ABERTOS, PARA ATIVAR É NECESSÁRIO MUDAR PARA IMPRESSO PENDENTE = 0 

            Dim strSQL As String = "SELECT "
            strSQL += ControlChars.Tab & "M.[Loja Cliente], "
            strSQL += ControlChars.Tab & "M.[Código Cliente], "
            strSQL += ControlChars.Tab & "M.[Telefone], "
            strSQL += ControlChars.Tab & "C.[Nome Cliente], "
            strSQL += ControlChars.Tab & "C.[Endereço], "
            strSQL += ControlChars.Tab & "M.[Operador] "

            strSQL += "FROM "
            strSQL += ControlChars.Tab & "Movimentação M "
            strSQL += ControlChars.Tab & ControlChars.Tab & "LEFT OUTER JOIN Clientes C "
            strSQL += ControlChars.Tab & ControlChars.Tab & ControlChars.Tab & "ON M.[Código Cliente] = C.[Código Cliente] AND M.[Loja Cliente] = C.[Loja] "

            strSQL += "WHERE "
            ' This filter must stay identical to the one in CarregaProdutoGrade, or the detail
            ' grid would show items that don't belong to the listed orders.
            strSQL += ControlChars.Tab & "M.Mesa = -8888 AND M.[Impresso Pendente] = 1 "

            strSQL += "GROUP BY "
            strSQL += ControlChars.Tab & "M.[Loja Cliente], "
            strSQL += ControlChars.Tab & "M.[Código Cliente], "
            strSQL += ControlChars.Tab & "M.[Telefone], "
            strSQL += ControlChars.Tab & "C.[Nome Cliente], "
            strSQL += ControlChars.Tab & "C.[Endereço], "
            strSQL += ControlChars.Tab & "M.[Operador]"

            ' On a load failure, a message is shown and Exit Try skips the success flag, so the
            ' function returns False.
            If FuncoesDados.CarregaGridTotalLocal(Configuracoes.Config.ConexaoDados, Me.GridControl2, strSQL, False) = False Then
                FuncoesDados.MontaMsgBox("Erro ao carregar os pedidos em espera !", 3, Configuracoes.Config.paf_nome)
                Exit Try
            End If

            bRetorno = True
        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try

        Return bRetorno
    End Function

    Private Sub FRM_Bloqueio2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            If e.KeyCode = Keys.Escape Then
                CloseFRM()

                e.Handled = False
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Clearing RetornoMesaMapa before closing separates a cancel from a selection, which
    ''' EscolhePedidoDelivery stores in the same field.
    ''' </summary>
    Private Sub CloseFRM()
        Try
            FuncoesDados.RetornoMesaMapa = ""

            Me.Close()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub GridView1_EndGrouping(ByVal sender As Object, ByVal e As EventArgs)
        Try
            GridView1.ExpandAllGroups()
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Handled on KeyUp, so the grid has already moved focus to the new row when its items are
    ''' reloaded. Next and Prior are Page Down and Page Up.
    ''' </summary>
    Private Sub GridView2_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridView2.KeyUp
        Try
            If e.KeyCode = Keys.Down Or e.KeyCode = Keys.Next _
            Or e.KeyCode = Keys.Up Or e.KeyCode = Keys.Prior Then
                CarregaProdutoGrade()

                e.Handled = False
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub GridView2_Click(ByVal sender As Object, ByVal e As EventArgs) Handles GridView2.Click
        Try


            CarregaProdutoGrade()

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Returns False without querying when the grid is empty or no data row is focused. The
    ''' customer code and store are read as display text from the focused row.
    ''' </summary>
    Private Function CarregaProdutoGrade() As Boolean
        Dim bRetorno As Boolean = False

        Try
            If Me.GridView2.DataRowCount = 0 Then
                bRetorno = False
                Exit Function
            End If
            If Me.GridView2.FocusedRowHandle < 0 Then
                bRetorno = False
                Exit Function
            End If

            ' The detail grid is cleared before the numeric check, so a row with a non-numeric
            ' code or store leaves it empty rather than showing the previous order.
            Me.GridControl1.DataSource = Nothing
            Dim strCodigo As String = Me.GridView2.GetRowCellDisplayText(Me.GridView2.FocusedRowHandle, "Código Cliente")
            Dim strLjCliente As String = Me.GridView2.GetRowCellDisplayText(Me.GridView2.FocusedRowHandle, "Loja Cliente")

            ' Both values are placed into the WHERE clause as bare numbers, so only numeric text
            ' is let through.
            If Not IsNumeric(strCodigo) OrElse Not IsNumeric(strLjCliente) Then
                bRetorno = False
                Exit Function
            End If

            'DESATIVA OS PEDIDOS ABERTOS, PARA ATIVAR É NECESSÁRIO MUDAR PARA IMPRESSO PENDENTE = 0 

            Dim strSQL As String = "SELECT "
            strSQL += ControlChars.Tab & "[Código Produto], "
            strSQL += ControlChars.Tab & "[Nome Produto], "
            strSQL += ControlChars.Tab & "[Quantidade], "
            strSQL += ControlChars.Tab & "[Preço], "
            ' The computed column is quantity times price, for example 2 × 12.50 = 25.00, and it
            ' is returned under the alias Valor.
            strSQL += ControlChars.Tab & "([Quantidade] * [Preço]) 'Valor', "
            strSQL += ControlChars.Tab & "[Contador Inteiros] 'Contador', "
            strSQL += ControlChars.Tab & "[Observação] "

            strSQL += "FROM "
            strSQL += ControlChars.Tab & "[Movimentação] "

            strSQL += "WHERE "
            ' The customer code and store pair is the same key the master query groups on,
            ' combined with the same table and pending-print filter.
            strSQL += ControlChars.Tab & "Mesa = -8888 AND [Código Cliente] = " & strCodigo & " AND [Loja Cliente] = " & strLjCliente & " AND [Impresso Pendente] = 1 "

            strSQL += "ORDER BY "
            ' Ordering by the counter lists items in the sequence they were recorded.
            strSQL += ControlChars.Tab & "[Contador Inteiros]"

            If FuncoesDados.CarregaGridTotalLocal(Configuracoes.Config.ConexaoDados, Me.GridControl1, strSQL, False) = False Then
                FuncoesDados.MontaMsgBox("Erro ao carregar os produtos do pedido !", 3, Configuracoes.Config.paf_nome)
                Exit Try
            End If

            bRetorno = True
        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try

        Return bRetorno
    End Function

    ''' <summary>
    ''' Enter selects the focused order, the same as a double-click or the menu item.
    ''' </summary>
    Private Sub GridView2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridView2.KeyDown
        Try
            If e.KeyCode = Keys.Return Then
                EscolhePedidoDelivery()

                e.Handled = False
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub GridView2_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles GridView2.DoubleClick
        Try
            EscolhePedidoDelivery()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' With an empty grid or no focused row, nothing is written and the form stays open. Otherwise
    ''' the focused row's phone text is stored in RetornoMesaMapa before closing, and the value
    ''' stays there after the form is gone.
    ''' </summary>
    Private Function EscolhePedidoDelivery() As Boolean
        Dim bRetorno As Boolean = False

        Try
            If Me.GridView2.DataRowCount = 0 Then
                bRetorno = False
                Exit Function
            End If
            If Me.GridView2.FocusedRowHandle < 0 Then
                bRetorno = False
                Exit Function
            End If

            FuncoesDados.RetornoMesaMapa = Me.GridView2.GetRowCellDisplayText(Me.GridView2.FocusedRowHandle, "Telefone")
            Me.Close()

            bRetorno = True
        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try

        Return bRetorno
    End Function

    ''' <summary>
    ''' The finish button cancels through CloseFRM, which empties the return field.
    ''' </summary>
    Private Sub btnFim_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFim.ItemClick
        Try
            CloseFRM()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The menu's select option goes through the same path as Enter and double-click.
    ''' </summary>
    Private Sub btnMenuOperacoesSeleciona_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuOperacoesSeleciona.ItemClick
        Try
            EscolhePedidoDelivery()
        Catch ex As Exception

        End Try
    End Sub
End Class
