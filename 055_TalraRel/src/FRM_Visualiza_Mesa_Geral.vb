''' <summary>
''' Lists table orders (or card orders) in a master grid with their status, and shows the items of
''' the focused order in a detail grid below it. On load, LoadFrm builds an eight-column in-memory
''' table. It then fills that table from the central database with open and closed tables, and after
''' that from each reachable checkout machine with received orders. The table is bound to the grid
''' only if some loader added a row. Each row keeps in Computador the server it came from, so
''' CarregaProdutoGrade can query that machine for the items of received orders and the central
''' Movimentação for the rest. Clicking or moving through the master grid reloads the detail grid,
''' and Escape or the close button shuts the form.
''' </summary>
Public Class FRM_Visualiza_Mesa_Geral
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' ds receives dtM only after rows were loaded, and ds.Tables(0) is then the master grid's data
    ''' source.
    ''' </summary>
    Private ds As DataSet
    ''' <summary>
    ''' drM is the row being built; every loader reuses this field for each new row before adding it
    ''' to dtM.
    ''' </summary>
    Private drM As DataRow
    ''' <summary>
    ''' dtM is created by PreparaDataset and appended to by every loader, so PreparaDataset must run
    ''' before any of them.
    ''' </summary>
    Private dtM As DataTable
    ''' <summary>
    ''' TemRow is set to True by any loader that adds a row, and it decides whether dtM is added to
    ''' ds and bound to the grid.
    ''' </summary>
    Private TemRow As Boolean = False
    ''' <summary>
    ''' arzFRM is read during Load, so it must be set before the form is shown. "MESA" in any letter
    ''' case selects table wording, and any other value selects card wording.
    ''' </summary>
    Public arzFRM As String

    Private Sub FRM_Visualiza_Caixas_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' A False result means a step already showed its error, so the form closes instead of
            ' opening with an empty grid.
            If LoadFrm() = False Then
                Me.Close()
                Exit Sub
            End If
        Catch ex As Exception

        End Try
    End Sub


    Private Function LoadFrm() As Boolean

        LoadFrm = False

        Try

            ' Sets the shared error context for this form; each loader then records its own
            ' routine name in RotinaErro.
            FuncoesDados.UsarCLS.FormularioProgramaErro = "Visualiza Mesas Geral"
            FuncoesDados.UsarCLS.ExeProgramaErro = "TalraRel"

            PbAguarde.Visible = True

            Me.Cursor = Cursors.WaitCursor

            ' The Telefone column carries the table or card number, so only its caption and the
            ' texts change between the two modes.
            If UCase(arzFRM) = "MESA" Then
                Col_Telefone.Caption = "Mesa"
                GridView2.GroupPanelText = "Mesas"
                Me.Text = ":: Visualiza Mesas Geral ::"
            Else
                Col_Telefone.Caption = "Cartão"
                GridView2.GroupPanelText = "Cartões"
                Me.Text = ":: Visualiza Cartões Geral ::"
            End If

            ' Order matters: dtM must exist before the loaders run, and open or closed rows from
            ' the central server are appended before received rows from the checkouts.
            If PreparaDataset() = False Then
                MsgBox("Erro ao montar data set !", MsgBoxStyle.Critical + MsgBoxStyle.ApplicationModal + MsgBoxStyle.OkOnly, FuncoesDados.UsarCLS.paf_nome)
                Exit Function
            End If

            If CarregaPedidosAbertos() = False Then
                MsgBox("Erro ao carregar os pedidos abertos !", MsgBoxStyle.Critical + MsgBoxStyle.ApplicationModal + MsgBoxStyle.OkOnly, FuncoesDados.UsarCLS.paf_nome)
                Exit Function
            End If

            If CarregaPedidosRecebidos() = False Then
                MsgBox("Erro ao carregar os pedidos recebidos !", MsgBoxStyle.Critical + MsgBoxStyle.ApplicationModal + MsgBoxStyle.OkOnly, FuncoesDados.UsarCLS.paf_nome)
                Exit Function
            End If

            ' If no loader added a row, dtM is never added to ds and the grid stays unbound.
            If TemRow = True Then
                ds.Tables.Add(dtM)
                GridControl2.DataSource = ds.Tables(0)
            End If

            ' DataRowCount is zero when nothing was bound. Otherwise the first row is focused and
            ' its items are loaded, so the detail grid is not empty when the form opens.
            If GridView2.DataRowCount > 0 Then
                GridView2.FocusedRowHandle = CInt(0)
                CarregaProdutoGrade()
            End If

            LoadFrm = True

        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            ' Runs even after an early Exit Function or an exception, so the wait indicator and
            ' cursor are always restored.
            PbAguarde.Visible = False
            Me.Cursor = Cursors.Default
        End Try

    End Function


    ''' <summary>
    ''' Creates a fresh ds and dtM. Pedido and Telefone are Decimal so the grid sorts them
    ''' numerically, while the other columns keep the default String type. The column names must
    ''' match those used by the loaders and by CarregaProdutoGrade.
    ''' </summary>
    Private Function PreparaDataset() As Boolean

        PreparaDataset = False

        FuncoesDados.UsarCLS.RotinaErro = "PreparaDataset"

        Try

            'Cria o dataset principal
            ds = New DataSet

            dtM = New DataTable()

            Dim col0 As New DataColumn()
            Dim col1 As New DataColumn()
            Dim col2 As New DataColumn()
            Dim col3 As New DataColumn()
            Dim col4 As New DataColumn()
            Dim col5 As New DataColumn()
            Dim col6 As New DataColumn()
            Dim col7 As New DataColumn()

            ds.Tables.Clear()

            dtM.TableName = "Tabela"

            col0.ColumnName = "Pedido"
            col0.DataType = System.Type.GetType("System.Decimal")
            dtM.Columns.Add(col0)

            col1.ColumnName = "Telefone"
            col1.DataType = System.Type.GetType("System.Decimal")
            dtM.Columns.Add(col1)

            col2.ColumnName = "Nome Cliente"
            dtM.Columns.Add(col2)

            col3.ColumnName = "Endereço"
            dtM.Columns.Add(col3)

            col4.ColumnName = "Status"
            dtM.Columns.Add(col4)

            col5.ColumnName = "Operador"
            dtM.Columns.Add(col5)

            col6.ColumnName = "Entregador"
            dtM.Columns.Add(col6)

            col7.ColumnName = "Computador"
            dtM.Columns.Add(col7)

            Return True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Reads from the central database every table with Encerrado = 1 and a number above zero, one
    ''' row per table and closing coupon pair, and marks each row open or closed.
    ''' </summary>
    Private Function CarregaPedidosAbertos() As Boolean

        CarregaPedidosAbertos = False

        FuncoesDados.UsarCLS.RotinaErro = "CarregaPedidosAbertos"

        Try

            Dim sqlConn As New SqlClient.SqlConnection(FuncoesDados.UsarCLS.ConexaoDados)
            Dim sSql As String
            Dim sqlCmd As SqlClient.SqlCommand
            Dim Dr As SqlClient.SqlDataReader

            sSql = "SELECT "
            sSql += "	CAST (F.[Nº Cupom] AS FLOAT) 'Pedido', "
            sSql += "	M.[Mesa] 'Telefone', "
            ' Operador comes from the table's Movimentação row with the highest Contador Inteiros,
            ' meaning the last item launched on that table.
            sSql += "	(SELECT [Operador] FROM [Movimentação] WHERE [Mesa] = M.[Mesa] AND [Contador Inteiros] = (SELECT MAX([Contador Inteiros]) FROM Movimentação WHERE [Mesa] = M.[Mesa])) AS 'Operador' "
            sSql += "FROM "
            sSql += "	Movimentação M LEFT JOIN "
            ' The left join keeps tables with no closed account; their coupon, and therefore
            ' Pedido, comes back null.
            sSql += "		[Contas Fechadas] F ON M.[Mesa] = F.[Mesa] "
            sSql += "WHERE "
            sSql += "	M.[Mesa] > 0 AND M.[Encerrado] = 1 "
            ' Grouping by coupon and table gives one row per pair, so a table with two closed
            ' accounts appears twice.
            sSql += "GROUP BY "
            sSql += "	F.[Nº Cupom], "
            sSql += "	M.[Mesa] "
            sSql += "ORDER BY "
            sSql += "	F.[Nº Cupom], "
            sSql += "	M.[Mesa]"

            sqlCmd = New SqlClient.SqlCommand(sSql, sqlConn)

            sqlConn.Open()

            ' The inner Try/Finally closes the connection even if reading fails. The exception
            ' still reaches the outer Catch, which shows it and returns False.
            Try

            Dr = sqlCmd.ExecuteReader

            While Dr.Read

                'cria uma linha na dataset
                drM = dtM.NewRow()

                If Not IsDBNull(Dr("Pedido")) Then
                    drM.Item("Pedido") = Dr("Pedido")
                End If

                If Not IsDBNull(Dr("Telefone")) Then
                    drM.Item("Telefone") = Dr("Telefone")
                End If

                If Not IsDBNull(Dr("Operador")) Then
                    drM.Item("Operador") = Dr("Operador")
                End If

                ' The status is derived from the coupon. For example, table 5 with no Contas
                ' Fechadas row has a null Pedido and becomes ABERTA, while table 7 with coupon
                ' 1234 becomes FECHADA. In card mode the masculine forms are used.
                If IsDBNull(Dr("Pedido")) Then
                    If UCase(arzFRM) = "MESA" Then
                        drM.Item("Status") = "ABERTA"
                    Else
                        drM.Item("Status") = "ABERTO"
                    End If
                Else
                    If UCase(arzFRM) = "MESA" Then
                        drM.Item("Status") = "FECHADA"
                    Else
                        drM.Item("Status") = "FECHADO"
                    End If
                End If

                ' Central rows record the central server, although CarregaProdutoGrade only uses
                ' Computador for received orders.
                drM.Item("Computador") = FuncoesDados.UsarCLS.ServidorDados

                'Adiciona  a linha ao dataset
                dtM.Rows.Add(drM)

                TemRow = True
            End While

            Finally
            Try
                sqlConn.Close()
            Catch ex As Exception

            End Try
            End Try

            Return True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Walks the checkouts listed in Caixas em Uso on the central server and, for each one that can
    ''' be reached, appends that checkout's received table orders to dtM.
    ''' </summary>
    Private Function CarregaPedidosRecebidos() As Boolean

        CarregaPedidosRecebidos = False

        FuncoesDados.UsarCLS.RotinaErro = "CarregaPedidosRecebidos"

        Try

            Dim sqlConn As New SqlClient.SqlConnection(FuncoesDados.UsarCLS.ConexaoDados)
            Dim sSql As String
            Dim sqlCmd, sqlCmd2 As SqlClient.SqlCommand
            Dim Dr, Dr2 As SqlClient.SqlDataReader
            Dim sqlCnxLoc As SqlClient.SqlConnection

            ' The first column of each Caixas em Uso row is used as the checkout's machine name
            ' for the later connections.
            sqlCmd = New SqlClient.SqlCommand("SELECT * FROM [Caixas em Uso] ORDER BY [Nome Caixa]", sqlConn)

            sqlConn.Open()

            Try
            Dr = sqlCmd.ExecuteReader

            While Dr.Read

                ' A checkout must pass both ConexaoRemotaPC and linkedValida; any that fails
                ' either check is skipped without a message, so its orders simply do not appear.
                If FuncoesDados.UsarCLS.ConexaoRemotaPC(Dr.Item(0)) Then

                    If FuncoesDados.UsarCLS.linkedValida(Dr.Item(0), FuncoesDados.UsarCLS.ConexaoDadosLocal) Then

                        ' A separate connection per checkout is built from the machine name and
                        ' the local credentials, with pooling disabled, and is closed in the
                        ' Finally below.
                        sqlCnxLoc = New SqlClient.SqlConnection("data source=" & Dr.Item(0) & ";DataBase=" & FuncoesDados.UsarCLS.BancoDados & ";UID=" & FuncoesDados.UsarCLS.UsuarioDadosLocal & "; pwd=" & FuncoesDados.UsarCLS.SenhaDadosLocal & ";Pooling = false;")

                        sSql = "SELECT "
                        sSql += "	CAST (CA.[Nº Cupom] AS FLOAT) as [Pedido], "
                        sSql += "	CA.[Mesa] as [Telefone], "
                        ' Operador is the Operador Venda of the coupon's last product line, found
                        ' by the highest Contador Inteiros.
                        sSql += "	(SELECT [Operador Venda] FROM [Produto Local] WHERE [Nº Cupom] = CA.[Nº Cupom] AND [Contador Inteiros] = (SELECT MAX([Contador Inteiros]) FROM [Produto Local] WHERE [Nº Cupom] = CA.[Nº Cupom])) as [Operador] "
                        sSql += "FROM "
                        sSql += "	[Caixa Local] CA "
                        sSql += "WHERE "
                        ' Only Mesa-sector coupons with at least one person are listed; the table
                        ' number is again returned under the Telefone alias.
                        sSql += "	CA.[Setor] = 'Mesa' AND CA.[Número Pessoas] > 0 "
                        sSql += "GROUP BY "
                        sSql += "	CA.[Nº Cupom], "
                        sSql += "	CA.[Mesa]"
                        sSql += "ORDER BY "
                        sSql += "	CA.[Nº Cupom], "
                        sSql += "	CA.[Mesa]"

                        sqlCmd2 = New SqlClient.SqlCommand(sSql, sqlCnxLoc)

                        sqlCnxLoc.Open()

                        Try
                        Dr2 = sqlCmd2.ExecuteReader

                        While Dr2.Read

                            'cria uma linha na dataset
                            drM = dtM.NewRow()

                            If Not IsDBNull(Dr2("Pedido")) Then
                                drM.Item("Pedido") = Dr2("Pedido")
                            End If

                            If Not IsDBNull(Dr2("Telefone")) Then
                                drM.Item("Telefone") = Dr2("Telefone")
                            End If

                            If Not IsDBNull(Dr2("Operador")) Then
                                drM.Item("Operador") = Dr2("Operador")
                            End If

                            ' Every checkout row is marked as received. CarregaProdutoGrade tests
                            ' for exactly these two literals to decide where to fetch items.
                            If UCase(arzFRM) = "MESA" Then
                                drM.Item("Status") = "RECEBIDA"
                            Else
                                drM.Item("Status") = "RECEBIDO"
                            End If


                            ' When the coupon is not null, the row stores the checkout's machine
                            ' name, which CarregaProdutoGrade later uses to reconnect to that
                            ' machine.
                            If Not IsDBNull(Dr2(0)) Then
                                drM.Item("Computador") = Dr.Item(0)
                            End If

                            'Adiciona  a linha ao dataset
                            dtM.Rows.Add(drM)

                            TemRow = True

                        End While

                        Finally
                        Try
                            sqlCnxLoc.Close()
                        Catch ex As Exception

                        End Try
                        End Try

                    End If

                End If

            End While

            Finally
                Try
                    sqlConn.Close()
                Catch ex As Exception

                End Try
            End Try

            ' Returns True even when no checkout was reachable; only an exception yields False.
            Return True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' For each checkout accepted by ConexaoRemotaPC, with no linkedValida check, runs a
    ''' delivery-sector query and appends one row to dtM per result row. Errors are reported through
    ''' MontaMsgErro and MontaInsertErro instead of MsgBox.
    ''' </summary>
    Private Function CarregaPedidosCancelados() As Boolean
        'Carrega pedidos cancelados

        CarregaPedidosCancelados = False
        FuncoesDados.UsarCLS.RotinaErro = "CarregaPedidosCancelados"

        Try
            Dim sqlConn As New SqlClient.SqlConnection(FuncoesDados.UsarCLS.ConexaoDados)
            Dim sSql As String
            Dim sqlCmd, sqlCmd2 As SqlClient.SqlCommand
            Dim Dr, Dr2 As SqlClient.SqlDataReader
            Dim sqlCnxLoc As SqlClient.SqlConnection

            sqlCmd = New SqlClient.SqlCommand("SELECT * FROM [Caixas em Uso] ORDER BY [Nome Caixa]", sqlConn)

            sqlConn.Open()

            Dr = sqlCmd.ExecuteReader

            While Dr.Read


                If FuncoesDados.UsarCLS.ConexaoRemotaPC(Dr.Item(0)) Then


                    sqlCnxLoc = New SqlClient.SqlConnection("data source=" & Dr.Item(0) & ";DataBase=" & FuncoesDados.UsarCLS.BancoDados & ";UID=" & FuncoesDados.UsarCLS.UsuarioDadosLocal & "; pwd=" & FuncoesDados.UsarCLS.SenhaDadosLocal & ";Pooling = false;")

                    sSql = "SELECT [Caixa Local].[Nº Cupom] 'Pedido', Clientes.[Telefone], Clientes.[Nome Cliente], Clientes.[Endereço], [Produto Local].[Operador Venda], "
                    ' The delivery person's name is looked up in Funcionários through the
                    ' commission's seller code, and the status is supplied as a literal by the
                    ' query itself.
                    sSql += "(SELECT [Nome Funcionário] FROM Funcionários WHERE [Código Funcionário] = [Comissões Local].[Código Vendedor] AND Loja = 13) AS [Entregador], 'RECEBIDO' 'Status' "
                    sSql += "FROM [Caixa Local] LEFT OUTER JOIN Clientes ON [Caixa Local].[Código Cliente] = Clientes.[Código Cliente] AND [Caixa Local].[Loja Cliente] = Clientes.[Loja] "
                    sSql += "LEFT OUTER JOIN [Comissões Local] ON [Caixa Local].[Nº Cupom] = [Comissões Local].[Nº Cupom] "
                    sSql += "LEFT OUTER JOIN [Produto Local] ON [Caixa Local].[Nº Cupom] = [Produto Local].[Nº Cupom] "
                    ' Only the ENTREGA sector is selected here, unlike the Mesa filter used by
                    ' CarregaPedidosRecebidos.
                    sSql += "WHERE [Caixa Local].[Setor] = 'ENTREGA'"
                    sSql += "GROUP BY [Caixa Local].[Nº Cupom], Clientes.[Telefone], Clientes.[Nome Cliente], Clientes.[Endereço], [Caixa Local].[Operador], [Comissões Local].[Código Vendedor], [Produto Local].[Operador Venda] "
                    sSql += "ORDER BY [Caixa Local].[Nº Cupom]"

                    sqlCmd2 = New SqlClient.SqlCommand(sSql, sqlCnxLoc)

                    sqlCnxLoc.Open()

                    Dr2 = sqlCmd2.ExecuteReader

                    While Dr2.Read

                        'cria uma linha na dataset
                        drM = dtM.NewRow()

                        If Not IsDBNull(Dr("Pedido")) Then
                            drM.Item("Pedido") = Dr("Pedido")
                        End If

                        If Not IsDBNull(Dr("Telefone")) Then
                            drM.Item("Telefone") = Dr("Telefone")
                        End If

                        If Not IsDBNull(Dr("Nome Cliente")) Then
                            drM.Item("Nome Cliente") = Dr("Nome Cliente")
                        End If

                        If Not IsDBNull(Dr("Endereço")) Then
                            drM.Item("Endereço") = Dr("Endereço")
                        End If

                        If Not IsDBNull(Dr("Operador")) Then
                            drM.Item("Operador") = Dr("Operador")
                        End If

                        If Not IsDBNull(Dr("Entregador")) Then
                            drM.Item("Entregador") = Dr("Entregador")
                        End If

                        If Not IsDBNull(Dr("Status")) Then
                            drM.Item("Status") = Dr("Status")
                        End If

                        'Adiciona  a linha ao dataset
                        dtM.Rows.Add(drM)

                        TemRow = True

                    End While

                    ' The checkout connection is closed after its rows are read, and a failure to
                    ' close is ignored.
                    Try
                        sqlCnxLoc.Close()
                    Catch ex As Exception

                    End Try

                End If

            End While

            Return True

        Catch ex As Exception
            FuncoesDados.UsarCLS.MontaMsgErro(ex.Message, True)
            FuncoesDados.UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function

    Private Sub PbMenuFim_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuFim.Click
        Try
            CloseFRM()
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Escape closes the form through the same path as the close button.
    ''' </summary>
    Private Sub FRM_Bloqueio2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Try
            If e.KeyCode = Keys.Escape Then
                CloseFRM()
                e.Handled = False
                Exit Sub
            End If
        Catch ex As Exception

        End Try

    End Sub

    Private Sub CloseFRM()
        Try
            Me.Close()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Re-expands every group after grouping changes, so all rows remain visible.
    ''' </summary>
    Private Sub GridView1_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            GridView1.ExpandAllGroups()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub GridView2_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridView2.KeyUp
        Try
            ' Only navigation keys reload the items. Because this runs on KeyUp, the focused row
            ' has already moved when CarregaProdutoGrade reads it.
            If e.KeyCode = Keys.Down Or e.KeyCode = Keys.PageDown Or e.KeyCode = Keys.Up Or e.KeyCode = Keys.PageUp Then
                CarregaProdutoGrade()
                e.Handled = False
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
    ''' Loads the items of the master grid's focused order into GridControl1. Received orders are
    ''' read from the checkout named in their Computador cell, and all other orders from the central
    ''' Movimentação by table number.
    ''' </summary>
    Private Function CarregaProdutoGrade() As Boolean

        Dim conexao, pedido, sSql, telefone, StatPed, Computador As String

        CarregaProdutoGrade = False

        Try

            ' A negative handle means no data row is focused, so nothing is loaded.
            If GridView2.FocusedRowHandle < 0 Then
                CarregaProdutoGrade = False
                Exit Function
            End If

            ' The old items are cleared first, so a failed load never leaves another order's items
            ' on screen.
            GridControl1.DataSource = Nothing

            ' The cell values are read as display text and inserted directly into the SQL below.
            pedido = GridView2.GetRowCellDisplayText(GridView2.FocusedRowHandle, "Pedido")

            telefone = GridView2.GetRowCellDisplayText(GridView2.FocusedRowHandle, "Telefone")

            StatPed = GridView2.GetRowCellDisplayText(GridView2.FocusedRowHandle, "Status")

            Computador = GridView2.GetRowCellDisplayText(GridView2.FocusedRowHandle, "Computador")

            ' Only the RECEBIDO or RECEBIDA status set by CarregaPedidosRecebidos routes the query
            ' to a checkout machine.
            If StatPed = "RECEBIDO" Or StatPed = "RECEBIDA" Then 'verifica o status do pedido

                If pedido <> "" Then

                    conexao = "data source=" & Computador & ";DataBase=" & FuncoesDados.UsarCLS.BancoDados & ";UID=" & FuncoesDados.UsarCLS.UsuarioDadosLocal & "; pwd=" & FuncoesDados.UsarCLS.SenhaDadosLocal & ";Pooling = false;"

                    sSql += "SELECT "
                    sSql += "	[Código Produto], "
                    sSql += "	[Nome Produto], "
                    sSql += "	[Quantidade], "
                    sSql += "	[Preço], "
                    ' Valor is computed per line; for example, a quantity of 2 at a price of 3.50
                    ' gives 7.00.
                    sSql += "	([Quantidade] * [Preço]) as [Valor], "
                    sSql += "	[Contador Inteiros] as [Contador], "
                    sSql += "	[Observação] "
                    sSql += "FROM "
                    sSql += "     [Produto Local] "
                    sSql += "WHERE "
                    ' Composição = 0 limits the list to lines where that column is zero, in launch
                    ' order.
                    sSql += "    [Nº Cupom] = " & pedido & " AND [Composição] = 0 "
                    sSql += "ORDER BY "
                    sSql += "    [Contador Inteiros]"

                End If

            Else

                If telefone <> "" Then

                    conexao = FuncoesDados.UsarCLS.ConexaoDados

                    sSql += "SELECT "
                    sSql += "	[Código Produto], "
                    sSql += "	[Nome Produto], "
                    sSql += "	[Quantidade], "
                    sSql += "	[Preço], "
                    sSql += "	([Quantidade] * [Preço]) as [Valor], "
                    sSql += "	[Contador Inteiros] as [Contador], "
                    sSql += "	[Observação] "
                    sSql += "FROM "
                    sSql += "    [Movimentação] "
                    sSql += "WHERE "
                    ' For open or closed rows, Telefone holds the table number, so items are
                    ' matched on Mesa in the central database.
                    sSql += "    [Mesa] = " & telefone & Space(1)
                    sSql += "ORDER BY "
                    sSql += "    [Contador Inteiros]"

                End If

            End If

            ' GridLoadModulo runs the chosen query on the chosen connection and fills
            ' GridControl1, and its success becomes this function's result.
            If FuncoesDados.GridLoadModulo(conexao, Me.GridControl1, sSql, False) Then
                CarregaProdutoGrade = True
            Else
                CarregaProdutoGrade = False
            End If
            Exit Function

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

End Class
