' Lists the pending delivery orders, meaning rows of Movimentação with Mesa = -8888 and Impresso
' Pendente = 1, as one row per customer in GridControl2 and shows the items of the focused order
' in GridControl1. Loading fills the order grid, focuses its first row and loads that row's items;
' clicks and arrow or page keys on the order grid reload the items. Enter, double-click or the
' select button copy the order's Telefone into the shared RetornoMesaMapa and close the form.
' Closing any other way clears RetornoMesaMapa, so after the form closes it holds either a phone
' or an empty string.
Imports System.Windows.Forms
Imports System.Math
Imports ClassesMisterChefNet
Imports System.IO.File
Imports FuncoesDados
Imports FuncoesDados.UsarCLS
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid
Imports System.Drawing.Printing

Public Class FRM_Entrega_Mapa_Espera
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' PageLoadFRM reports its own errors, so the empty Catch here only keeps an unexpected failure
    ''' from escaping the Load event.
    ''' </summary>
    Private Sub FRM_Visualiza_Caixas_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try

            ' When loading fails the form closes at once, and RetornoMesaMapa is cleared.
            If Not PageLoadFRM() Then
                CloseFRM()
                Exit Sub
            End If

        Catch ex As Exception

        Finally

        End Try
    End Sub

    ''' <summary>
    ''' Load do formulario.
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function PageLoadFRM() As Boolean
        ' Starting at False means any exception or early Return leaves the result False, which
        ' makes the Load handler close the form.
        PageLoadFRM = False
        ' Each called routine overwrites RotinaErro, so after a failure it names the last routine
        ' entered rather than this one.
        UsarCLS.RotinaErro = "PageLoadFRM1"
        Try

            UsarCLS.FormularioProgramaErro = "Mapa de Pedidos em Espera"
            UsarCLS.ExeProgramaErro = "TalraRel"

            ' The Finally block hides the wait indicator and restores the cursor even when loading
            ' returns early.
            PbAguarde.Visible = True
            Me.Cursor = Cursors.WaitCursor

            If CarregaPedidosAbertos() = False Then
                Return False
            End If

            ' Row 0 has to be focused first because CarregaProdutoGrade reads the focused row and
            ' does nothing while the handle is negative.
            If GridView2.DataRowCount > 0 Then
                GridView2.FocusedRowHandle = 0
                CarregaProdutoGrade()
            End If

            PageLoadFRM = True
        Catch EX As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        Finally
            PbAguarde.Visible = False
            Me.Cursor = Cursors.Default
        End Try
    End Function

    ''' <summary>
    ''' Carrega os pedidos em aberto no mapa.
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function CarregaPedidosAbertos() As Boolean
        CarregaPedidosAbertos = False
        UsarCLS.RotinaErro = "CarregaPedidosAbertos"
        Try

            ' Both grids are cleared first, so a failed query leaves them empty instead of showing
            ' the previous results.
            GridControl1.DataSource = Nothing
            GridControl2.DataSource = Nothing

            Dim strSql As String
            ' Grouping by every selected column gives one row per distinct combination of store,
            ' customer, phone, name, address and operator. For example, three item rows of the
            ' same customer with the same phone and operator become one row, while two different
            ' phones give two rows. The LEFT OUTER JOIN keeps orders whose customer has no
            ' Clientes record, with Nome Cliente and Endereço empty.
            strSql = "SELECT "
            strSql += vbTab & "M.[Loja Cliente], "
            strSql += vbTab & "M.[Código Cliente], "
            strSql += vbTab & "M.[Telefone], "
            strSql += vbTab & "C.[Nome Cliente], "
            strSql += vbTab & "C.[Endereço], "
            strSql += vbTab & "M.[Operador] "
            strSql += "FROM "
            strSql += vbTab & "Movimentação M "
            strSql += vbTab & vbTab & "LEFT OUTER JOIN Clientes C "
            strSql += vbTab & vbTab & vbTab & "ON M.[Código Cliente] = C.[Código Cliente] AND M.[Loja Cliente] = C.[Loja] "
            strSql += "WHERE "
            strSql += vbTab & "M.Mesa = -8888 AND M.[Impresso Pendente] = 1 "
            strSql += "GROUP BY "
            strSql += vbTab & "M.[Loja Cliente], "
            strSql += vbTab & "M.[Código Cliente], "
            strSql += vbTab & "M.[Telefone], "
            strSql += vbTab & "C.[Nome Cliente], "
            strSql += vbTab & "C.[Endereço], "
            strSql += vbTab & "M.[Operador]"


            ' On failure the function returns False, so PageLoadFRM fails and the form closes.
            If CarregaGridTotalLocal(UsarCLS.ConexaoDados, GridControl2, strSql, False) = False Then
                MontaMsgBox("Erro ao carregar os pedidos em espera !", 3, UsarCLS.paf_nome)
                Exit Function
            End If


            CarregaPedidosAbertos = True
        Catch EX As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Fecha o formulario.
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub PbMenuFim_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuFim.Click
        Try

            CloseFRM()

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Fecha o formulario com a tecla Esc.
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub FRM_Bloqueio2_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles MyBase.KeyDown
        Try
            If e.KeyCode = Keys.Escape Then
                CloseFRM()
                e.Handled = False
                Exit Sub
            End If

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Fecha o formulario e limpa o retorno do mapa.
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub CloseFRM()
        Try
            ' An empty RetornoMesaMapa separates closing without a choice from
            ' EscolhePedidoDelivery, which sets the phone before it closes.
            RetornoMesaMapa = ""

            Me.Close()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Expande os grupos de produtos.
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub GridView1_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            ' Expands every group after grouping so the order items are not hidden under collapsed
            ' group rows.
            GridView1.ExpandAllGroups()

        Catch ex As Exception

        End Try
    End Sub

    Private Sub GridView2_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridView2.KeyUp
        Try

            ' Handling KeyUp means the focus has already moved to the new row when the items are
            ' reloaded.
            If e.KeyCode = Keys.Down Or e.KeyCode = Keys.PageDown Or e.KeyCode = Keys.Up Or e.KeyCode = Keys.PageUp Then
                CarregaProdutoGrade()
                e.Handled = False
                Exit Sub
            End If

        Catch ex As Exception

        End Try
    End Sub

    Private Sub GridView2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView2.Click
        Try
            CarregaProdutoGrade()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Carrega o grid dos produtos de um pedido.
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function CarregaProdutoGrade() As Boolean
        CarregaProdutoGrade = False
        UsarCLS.RotinaErro = "CarregaProdutoGrade"
        Dim strCliente As String
        Dim strLoja As String
        Dim strSql As String
        Try

            ' With no rows or no focused row, the item grid keeps its current contents.
            If GridView2.DataRowCount = 0 Then
                Exit Function
            End If

            If GridView2.FocusedRowHandle < 0 Then
                Exit Function
            End If

            ' The item grid is cleared before the checks below, so a non-numeric code leaves it
            ' empty.
            GridControl1.DataSource = Nothing

            ' Display text is read here, and the IsNumeric check below makes sure only numeric
            ' text is joined into the WHERE clause; an empty code stops the load.
            strCliente = GridView2.GetRowCellDisplayText(GridView2.FocusedRowHandle, "Código Cliente")
            strLoja = GridView2.GetRowCellDisplayText(GridView2.FocusedRowHandle, "Loja Cliente")

            If Not IsNumeric(strCliente) OrElse Not IsNumeric(strLoja) Then
                Exit Function
            End If

            ' Uses the same Mesa and Impresso Pendente filter as the order list and matches only
            ' customer and store, so every pending item of that customer is shown whatever the
            ' phone or operator. Valor is computed per line; for example, Quantidade 2 with Preço
            ' 7.50 gives 15.00. The items are ordered by Contador Inteiros.
            strSql = "SELECT "
            strSql += vbTab & "[Código Produto], "
            strSql += vbTab & "[Nome Produto], "
            strSql += vbTab & "[Quantidade], "
            strSql += vbTab & "[Preço], "
            strSql += vbTab & "([Quantidade] * [Preço]) 'Valor', "
            strSql += vbTab & "[Contador Inteiros] 'Contador', "
            strSql += vbTab & "[Observação] "
            strSql += "FROM "
            strSql += vbTab & "[Movimentação] "
            strSql += "WHERE "
            strSql += vbTab & "Mesa = -8888 AND [Código Cliente] = " & strCliente & " AND [Loja Cliente] = " & strLoja & " AND [Impresso Pendente] = 1 "
            strSql += "ORDER BY "
            strSql += vbTab & "[Contador Inteiros]"

            If CarregaGridTotalLocal(UsarCLS.ConexaoDados, GridControl1, strSql, False) = False Then
                MontaMsgBox("Erro ao carregar os produtos do pedido !", 3, UsarCLS.paf_nome)
                Exit Function
            End If

            CarregaProdutoGrade = True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function

    Private Sub PbMenuOperacoesSeleciona_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuOperacoesSeleciona.Click
        Try
            EscolhePedidoDelivery()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Enter, double-click and the select button all go through EscolhePedidoDelivery, so each of
    ''' them chooses an order in the same way.
    ''' </summary>
    Private Sub GridView2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridView2.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                EscolhePedidoDelivery()
                e.Handled = False
                Exit Sub
            End If

        Catch ex As Exception

        End Try
    End Sub

    Private Sub GridView2_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView2.DoubleClick
        Try

            EscolhePedidoDelivery()

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Carrega um pedido do delivery que esta no mapa.
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function EscolhePedidoDelivery() As Boolean
        EscolhePedidoDelivery = False
        UsarCLS.RotinaErro = "EscolhePedidoDelivery"
        Try

            ' With no rows or no focused row nothing is chosen and the form stays open.
            If GridView2.DataRowCount = 0 Then
                Exit Function
            End If

            If GridView2.FocusedRowHandle < 0 Then
                Exit Function
            End If

            ' The phone is the display text of the focused row. The form closes with Me.Close
            ' instead of CloseFRM, so the value is not cleared.
            RetornoMesaMapa = GridView2.GetRowCellDisplayText(GridView2.FocusedRowHandle, "Telefone")
            Me.Close()
            EscolhePedidoDelivery = True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function

End Class
