' Lists every open, closed or received table (or card, depending on arzFRM) in a DevExpress master
' grid, and shows the items of the selected one in a detail grid. On load, an in-memory table with
' fixed columns is built. It is filled first from the central database and then with received
' orders queried from each register in [Caixas em Uso] that is reachable and passes the
' linked-server check. The shared fields ds, dtM, drM and TemRow carry state between these steps,
' so PreparaDataset must run before either loader. Clicking a master row, moving with the arrow or
' page keys, or the initial focus calls CarregaProdutoGrade, which chooses the database and the
' query from that row's Status and Computador.
Imports System.Windows.Forms
Imports System.Data.SqlClient

Public Class FRM_Visualiza_Mesa_Geral
    ''' <summary>
    ''' Data set bound to GridControl2; PreparaDataset replaces it with a new empty instance on each
    ''' load.
    ''' </summary>
    Dim ds As DataSet
    ''' <summary>
    ''' Row currently being built; every loader reuses this field and overwrites it for each record
    ''' it reads.
    ''' </summary>
    Dim drM As DataRow
    Dim dtM As DataTable
    ''' <summary>
    ''' Set True by any loader once it appends a row; LoadFrm attaches dtM and binds the master grid
    ''' only when this is True, so with no rows at all the grid stays unbound.
    ''' </summary>
    Dim TemRow As Boolean = False
    ''' <summary>
    ''' Mode chosen by the caller before the form loads: "MESA" in any letter case selects table
    ''' wording and statuses, and any other value selects card wording.
    ''' </summary>
    Public arzFRM As String
#Region "DadosForm"
    Private Sub FRM_Visualiza_Caixas_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            DevExpress.Skins.SkinManager.Default.RegisterAssembly(GetType(DevExpress.UserSkins.TaldaviaMisterChefSkindefault).Assembly)

            ' LoadFrm already shows its own error message on failure, so the form just closes here
            ' without adding another.
            If LoadFrm() = False Then Me.Close() : Exit Sub

        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Returns True only when the data set is built and both loaders succeed; each failing step
    ''' shows a message and exits early, and Finally still hides the wait label and restores the
    ''' cursor on every path.
    ''' </summary>
    Private Function LoadFrm() As Boolean
        LoadFrm = False
        Try
            ' Stores the form and executable names in shared fields of ClasseFuncoesGerais before
            ' any query runs.
            ClassesMisterChefNet.ClasseFuncoesGerais.FormularioProgramaErro = "Visualiza Mesas Geral"
            ClassesMisterChefNet.ClasseFuncoesGerais.ExeProgramaErro = "TalraRel"

            lblAguarde.Visible = True
            Me.Cursor = Cursors.WaitCursor

            ' The Telefone column holds the table or card number, so only its caption, the group
            ' panel text and the window title change with the mode; the column name stays the same
            ' for the loaders and CarregaProdutoGrade.
            If UCase(arzFRM) = "MESA" Then
                Col_Telefone.Caption = "Mesa"
                GridView2.GroupPanelText = "Mesas"
                Me.Text = ":: Visualiza Mesas Geral ::"
            Else
                Col_Telefone.Caption = "Cartão"
                GridView2.GroupPanelText = "Cartões"
                Me.Text = ":: Visualiza Cartões Geral ::"
            End If

            ' Order matters: PreparaDataset creates dtM, and both loaders append to it, so calling
            ' a loader first would find dtM unset.
            If PreparaDataset() = False Then MsgBox("Erro ao montar data set !", MsgBoxStyle.Critical,
                                                    ClassesMisterChefNet.Configuracoes.Config.paf_nome) : Exit Function

            ' Rows from the central database go in first; the received rows from the registers are
            ' appended after them.
            If CarregaPedidosAbertos() = False Then MsgBox("Erro ao carregar os pedidos abertos !", MsgBoxStyle.Critical,
                                                    ClassesMisterChefNet.Configuracoes.Config.paf_nome) : Exit Function

            If CarregaPedidosRecebidos() = False Then MsgBox("Erro ao carregar os pedidos recebidos !", MsgBoxStyle.Critical,
                                                    ClassesMisterChefNet.Configuracoes.Config.paf_nome) : Exit Function

            ' ds.Tables(0) is dtM here because PreparaDataset gave ds no other tables.
            If TemRow = True Then
                ds.Tables.Add(dtM)
                GridControl2.DataSource = ds.Tables(0)
            End If

            ' Focusing the first row and loading its items means the detail grid is filled as soon
            ' as the form opens, without a click.
            If GridView2.DataRowCount > 0 Then
                GridView2.FocusedRowHandle = 0
                CarregaProdutoGrade()
            End If

            LoadFrm = True

        Catch ex As Exception
            MsgBox(ex.Message)

        Finally
            lblAguarde.Visible = False
            Me.Cursor = Cursors.Default

        End Try
    End Function
    ''' <summary>
    ''' Builds a new data set and the eight-column table the loaders fill. Pedido and Telefone are
    ''' Decimal, so numeric values from the queries are converted when assigned; columns given no
    ''' DataType default to String.
    ''' </summary>
    Private Function PreparaDataset() As Boolean
        PreparaDataset = False
        Try
            Dim dcPedido, dcTelefone, dcNomeCliente, dcEndereco,
                dcStatus, dcOperador, dcEntregador, dcComputador As DataColumn

            ds = New DataSet
            dtM = New DataTable

            dcPedido = New DataColumn
            dcTelefone = New DataColumn
            dcNomeCliente = New DataColumn
            dcEndereco = New DataColumn
            dcStatus = New DataColumn
            dcOperador = New DataColumn
            dcEntregador = New DataColumn
            dcComputador = New DataColumn

            ds.Tables.Clear()

            dtM.TableName = "Tabela"

            ' These column names, spaces and accents included, are the keys used by the loaders
            ' and by CarregaProdutoGrade, so renaming one here breaks those lookups.
            dcPedido.ColumnName = "Pedido"
            dcPedido.DataType = System.Type.GetType("System.Decimal")
            dtM.Columns.Add(dcPedido)

            dcTelefone.ColumnName = "Telefone"
            dcTelefone.DataType = System.Type.GetType("System.Decimal")
            dtM.Columns.Add(dcTelefone)

            dcNomeCliente.ColumnName = "Nome Cliente"
            dtM.Columns.Add(dcNomeCliente)

            dcEndereco.ColumnName = "Endereço"
            dtM.Columns.Add(dcEndereco)

            dcStatus.ColumnName = "Status"
            dtM.Columns.Add(dcStatus)

            dcOperador.ColumnName = "Operador"
            dtM.Columns.Add(dcOperador)


            dcEntregador.ColumnName = "Entregador"
            dtM.Columns.Add(dcEntregador)

            dcComputador.ColumnName = "Computador"
            dtM.Columns.Add(dcComputador)

            PreparaDataset = True

        Catch ex As Exception
            MsgBox(ex.Message)

        End Try
    End Function
#End Region
    ''' <summary>
    ''' Reads the central database through Config.ConexaoDados and returns one row per coupon and
    ''' table pair among Movimentação rows with Mesa above zero and Encerrado = 1. The left join
    ''' keeps tables that have no Contas Fechadas match, and the subquery takes the Operador from
    ''' that table's row with the highest Contador Inteiros.
    ''' </summary>
    Private Function CarregaPedidosAbertos() As Boolean
        CarregaPedidosAbertos = False
        Dim cnABERTO_EntregaPC As SqlConnection = Nothing
        Try
            cnABERTO_EntregaPC = New SqlConnection(ClassesMisterChefNet.Configuracoes.Config.ConexaoDados)
            Dim ABERTO_EntregaSQLPC As String = "SELECT " & _
                                                "	CAST (F.[Nº Cupom] AS FLOAT) 'Pedido', " & _
                                                "	M.[Mesa] 'Telefone', " & _
                                                "	(SELECT [Operador] FROM [Movimentação] WHERE [Mesa] = M.[Mesa] AND [Contador Inteiros] = (SELECT MAX([Contador Inteiros]) FROM Movimentação WHERE [Mesa] = M.[Mesa])) AS 'Operador' " & _
                                                "FROM " & _
                                                "	Movimentação M LEFT JOIN " & _
                                                "		[Contas Fechadas] F ON M.[Mesa] = F.[Mesa] " & _
                                                "WHERE " & _
                                                "	M.[Mesa] > 0 AND M.[Encerrado] = 1 " & _
                                                "GROUP BY " & _
                                                "	F.[Nº Cupom], " & _
                                                "	M.[Mesa] " & _
                                                "ORDER BY " & _
                                                "	F.[Nº Cupom], " & _
                                                "	M.[Mesa]"

            Dim cmABERTO_EntregaPC As New SqlCommand(ABERTO_EntregaSQLPC, cnABERTO_EntregaPC)
            cnABERTO_EntregaPC.Open()

            Dim drABERTO_EntregaPC As SqlClient.SqlDataReader = cmABERTO_EntregaPC.ExecuteReader()
            While drABERTO_EntregaPC.Read()
                drM = dtM.NewRow()

                ' Each field is copied only when not DBNull, so a missing value leaves the cell
                ' empty instead of raising a conversion error.
                If Not IsDBNull(drABERTO_EntregaPC("Pedido")) Then drM("Pedido") = drABERTO_EntregaPC("Pedido")
                If Not IsDBNull(drABERTO_EntregaPC("Telefone")) Then drM("Telefone") = drABERTO_EntregaPC("Telefone")
                If Not IsDBNull(drABERTO_EntregaPC("Operador")) Then drM("Operador") = drABERTO_EntregaPC("Operador")
                ' A null Pedido means the left join found no Contas Fechadas row. For example,
                ' table 5 with no match gives Status "ABERTA" in table mode and "ABERTO" in card
                ' mode; a matched coupon gives "FECHADA" or "FECHADO".
                If IsDBNull(drABERTO_EntregaPC("Pedido")) Then
                    If UCase(arzFRM) = "MESA" Then drM("Status") = "ABERTA" Else drM("Status") = "ABERTO"
                Else
                    If UCase(arzFRM) = "MESA" Then drM("Status") = "FECHADA" Else drM("Status") = "FECHADO"
                End If
                ' Only displayed; for these non-received statuses, CarregaProdutoGrade looks up
                ' items on the central database by table number and does not read Computador.
                drM("Computador") = ClassesMisterChefNet.Configuracoes.Config.ServidorDados

                dtM.Rows.Add(drM)
                TemRow = True
            End While

            ' The close is wrapped so that a failure here does not skip setting the success
            ' result; Finally disposes the connection in any case.
            Try
                cnABERTO_EntregaPC.Close()
            Catch ex As Exception
            End Try

            CarregaPedidosAbertos = True

        Catch ex As Exception
            MsgBox(ex.Message)

        Finally
            If cnABERTO_EntregaPC IsNot Nothing Then cnABERTO_EntregaPC.Dispose()
        End Try
    End Function
    ''' <summary>
    ''' Loops over the rows of [Caixas em Uso] and uses column 0 of each as the register name. For
    ''' every register that is reachable and passes linkedValida, it queries that register's own
    ''' database for Caixa Local rows in the Mesa sector with more than zero people, and appends
    ''' them as received entries.
    ''' </summary>
    Private Function CarregaPedidosRecebidos() As Boolean
        CarregaPedidosRecebidos = False
        Dim cn As SqlConnection = Nothing
        Dim cnABERTO_EntregaPC As SqlConnection = Nothing
        Try
            cn = New SqlConnection(ClassesMisterChefNet.Configuracoes.Config.ConexaoDados)
            Dim sql = "SELECT * FROM [Caixas em Uso] ORDER BY [Nome Caixa]"
            Dim cm As New SqlClient.SqlCommand(sql, cn)
            cn.Open()
            Dim dr As SqlClient.SqlDataReader = cm.ExecuteReader()

            Dim ConexaoRemotaPC As String
            Dim ABERTO_EntregaSQLPC As String
            While dr.Read()
                ' TestarInstancia turns the local instance setting plus the register name into the
                ' data source used for the reachability test and the remote connection.
                ConexaoRemotaPC = ClassesMisterChefNet.Configuracoes.Config.TestarInstancia(ClassesMisterChefNet.Configuracoes.Config.InstanciaDadosLocal, dr(0).ToString)

                If FuncoesDados.ComCLS.ConexaoRemotaPC(ConexaoRemotaPC) = True Then
                    ' A register that fails the linked-server check contributes no rows; the loop
                    ' moves on to the next one.
                    If ClassesMisterChefNet.BancoDados.Util.LinkedServer.linkedValida(CStr(dr(0)), ClassesMisterChefNet.Configuracoes.Config.ConexaoDadosLocal) = False Then

                    Else
                        ' Built per register with pooling off, from the configured database name
                        ' and local credentials.
                        cnABERTO_EntregaPC = New SqlConnection("data source=" & ConexaoRemotaPC & ";DataBase=" & ClassesMisterChefNet.Configuracoes.Config.BancoDados & ";UID=" & ClassesMisterChefNet.Configuracoes.Config.UsuarioDadosLocal & "; pwd=" & ClassesMisterChefNet.Configuracoes.Config.SenhaDadosLocal & ";Pooling = false;")
                        ' Operador comes from the Produto Local row with the highest Contador
                        ' Inteiros for the same coupon, which mirrors the central query's rule per
                        ' table.
                        ABERTO_EntregaSQLPC = "SELECT " & _
                                                                    "	CAST (CA.[Nº Cupom] AS FLOAT) as [Pedido], " & _
                                                                    "	CA.[Mesa] as [Telefone], " & _
                                                                    "	(SELECT [Operador Venda] FROM [Produto Local] WHERE [Nº Cupom] = CA.[Nº Cupom] AND [Contador Inteiros] = (SELECT MAX([Contador Inteiros]) FROM [Produto Local] WHERE [Nº Cupom] = CA.[Nº Cupom])) as [Operador] " & _
                                                                    "FROM " & _
                                                                    "	[Caixa Local] CA " & _
                                                                    "WHERE " & _
                                                                    "	CA.[Setor] = 'Mesa' AND CA.[Número Pessoas] > 0 " & _
                                                                    "GROUP BY " & _
                                                                    "	CA.[Nº Cupom], " & _
                                                                    "	CA.[Mesa]" & _
                                                                    "ORDER BY " & _
                                                                    "	CA.[Nº Cupom], " & _
                                                                    "	CA.[Mesa]"

                        Dim cmABERTO_EntregaPC As New SqlCommand(ABERTO_EntregaSQLPC, cnABERTO_EntregaPC)
                        cnABERTO_EntregaPC.Open()

                        Dim drABERTO_EntregaPC As SqlClient.SqlDataReader = cmABERTO_EntregaPC.ExecuteReader()
                        While drABERTO_EntregaPC.Read()
                            drM = dtM.NewRow()

                            If Not IsDBNull(drABERTO_EntregaPC("Pedido")) Then drM("Pedido") = drABERTO_EntregaPC("Pedido")
                            If Not IsDBNull(drABERTO_EntregaPC("Telefone")) Then drM("Telefone") = drABERTO_EntregaPC("Telefone")
                            If Not IsDBNull(drABERTO_EntregaPC("Operador")) Then drM("Operador") = drABERTO_EntregaPC("Operador")
                            ' Status is always RECEBIDA or RECEBIDO here, and CarregaProdutoGrade
                            ' relies on exactly these strings to send the item lookup to the
                            ' register instead of the central database.
                            If UCase(arzFRM) = "MESA" Then drM("Status") = "RECEBIDA" Else drM("Status") = "RECEBIDO"
                            ' Computador takes the register name from the outer reader, not from
                            ' the remote query. For example, register "CX02" stores "CX02", and
                            ' CarregaProdutoGrade later rebuilds a connection from that name. It
                            ' is set only when Pedido is not null.
                            If Not IsDBNull(drABERTO_EntregaPC(0)) Then drM("Computador") = dr(0)

                            dtM.Rows.Add(drM)
                            TemRow = True
                        End While

                        Try
                            cnABERTO_EntregaPC.Close()
                        Catch ex As Exception
                        End Try
                    End If
                End If
            End While


            CarregaPedidosRecebidos = True

        Catch ex As Exception
            MsgBox(ex.Message)

        Finally
            ' The remote connection variable is reassigned for each register and closed inside the
            ' loop; Finally disposes the last one assigned and then the register-list connection.
            If cnABERTO_EntregaPC IsNot Nothing Then cnABERTO_EntregaPC.Dispose()
            If cn IsNot Nothing Then cn.Dispose()

        End Try
    End Function

    ''' <summary>
    ''' Uses the same register loop without the linked-server check, and reads Caixa Local rows in
    ''' the ENTREGA sector joined to customer, commission and product data. It fills customer name,
    ''' address, operator and delivery person, takes Status from the query literal, and reports
    ''' errors through MontaMsgErro and MontaInsertErro instead of MsgBox.
    ''' </summary>
    Private Function CarregaPedidosCancelados() As Boolean
        CarregaPedidosCancelados = False
        Try
            Dim cn As New SqlConnection(ClassesMisterChefNet.Configuracoes.Config.ConexaoDados)
            Dim sql = "SELECT * FROM [Caixas em Uso] ORDER BY [Nome Caixa]"
            Dim cm As New SqlClient.SqlCommand(sql, cn)
            cn.Open()
            Dim dr As SqlClient.SqlDataReader = cm.ExecuteReader()

            Dim ConexaoRemotaPC As String
            Dim cnABERTO_EntregaPC As SqlConnection
            Dim ABERTO_EntregaSQLPC As String
            While dr.Read()
                ConexaoRemotaPC = ClassesMisterChefNet.Configuracoes.Config.TestarInstancia(ClassesMisterChefNet.Configuracoes.Config.InstanciaDadosLocal, dr(0).ToString)

                If FuncoesDados.ComCLS.ConexaoRemotaPC(ConexaoRemotaPC) = True Then
                    cnABERTO_EntregaPC = New SqlConnection("data source=" & ConexaoRemotaPC & ";DataBase=" & ClassesMisterChefNet.Configuracoes.Config.BancoDados & ";UID=" & ClassesMisterChefNet.Configuracoes.Config.UsuarioDadosLocal & "; pwd=" & ClassesMisterChefNet.Configuracoes.Config.SenhaDadosLocal & ";Pooling = false;")
                    ' The GROUP BY collapses the duplicates that the product and commission joins
                    ' would otherwise produce per coupon, leaving one row per coupon, customer,
                    ' vendor and operator combination.
                    ABERTO_EntregaSQLPC = "SELECT [Caixa Local].[Nº Cupom] 'Pedido', Clientes.[Telefone], Clientes.[Nome Cliente], Clientes.[Endereço], [Produto Local].[Operador Venda], " & _
                                          "(SELECT [Nome Funcionário] FROM Funcionários WHERE [Código Funcionário] = [Comissões Local].[Código Vendedor] AND Loja = 13) AS [Entregador], 'RECEBIDO' 'Status' " & _
                                          "FROM [Caixa Local] LEFT OUTER JOIN Clientes ON [Caixa Local].[Código Cliente] = Clientes.[Código Cliente] AND [Caixa Local].[Loja Cliente] = Clientes.[Loja] " & _
                                          "LEFT OUTER JOIN [Comissões Local] ON [Caixa Local].[Nº Cupom] = [Comissões Local].[Nº Cupom] " & _
                                          "LEFT OUTER JOIN [Produto Local] ON [Caixa Local].[Nº Cupom] = [Produto Local].[Nº Cupom] " & _
                                          "WHERE [Caixa Local].[Setor] = 'ENTREGA'" & _
                                          "GROUP BY [Caixa Local].[Nº Cupom], Clientes.[Telefone], Clientes.[Nome Cliente], Clientes.[Endereço], [Caixa Local].[Operador], [Comissões Local].[Código Vendedor], [Produto Local].[Operador Venda] " & _
                                          "ORDER BY [Caixa Local].[Nº Cupom]"

                    Dim cmABERTO_EntregaPC As New SqlCommand(ABERTO_EntregaSQLPC, cnABERTO_EntregaPC)
                    cnABERTO_EntregaPC.Open()

                    Dim drABERTO_EntregaPC As SqlClient.SqlDataReader = cmABERTO_EntregaPC.ExecuteReader()
                    While drABERTO_EntregaPC.Read()
                        drM = dtM.NewRow()

                        If Not IsDBNull(drABERTO_EntregaPC("Pedido")) Then drM("Pedido") = drABERTO_EntregaPC("Pedido")
                        If Not IsDBNull(drABERTO_EntregaPC("Telefone")) Then drM("Telefone") = drABERTO_EntregaPC("Telefone")
                        If Not IsDBNull(drABERTO_EntregaPC("Nome Cliente")) Then drM("Nome Cliente") = drABERTO_EntregaPC("Nome Cliente")
                        If Not IsDBNull(drABERTO_EntregaPC("Endereço")) Then drM("Endereço") = drABERTO_EntregaPC("Endereço")
                        If Not IsDBNull(drABERTO_EntregaPC("Operador Venda")) Then drM("Operador") = drABERTO_EntregaPC("Operador Venda")
                        If Not IsDBNull(drABERTO_EntregaPC("Entregador")) Then drM("Entregador") = drABERTO_EntregaPC("Entregador")
                        ' Because Status is the SQL literal 'RECEBIDO', these rows are routed by
                        ' CarregaProdutoGrade down the received-order branch.
                        If Not IsDBNull(drABERTO_EntregaPC("Status")) Then drM("Status") = drABERTO_EntregaPC("Status")

                        dtM.Rows.Add(drM)
                        TemRow = True
                    End While

                    Try
                        cnABERTO_EntregaPC.Close()
                    Catch ex As Exception
                    End Try
                End If
            End While

            CarregaPedidosCancelados = True

        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)

        End Try
    End Function
    Private Sub FRM_Bloqueio2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Try
            ' Escape closes the form through CloseFRM.
            If e.KeyCode = Keys.Escape Then CloseFRM() : e.Handled = False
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
    ''' Expands every group in GridView1 after grouping, so grouped rows stay visible without manual
    ''' expansion.
    ''' </summary>
    Private Sub GridView1_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            GridView1.ExpandAllGroups()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Handled on key release, so the focused row has already moved when the detail grid is
    ''' reloaded for it.
    ''' </summary>
    Private Sub GridView2_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridView2.KeyUp
        Try
            If e.KeyCode = Keys.Down Or e.KeyCode = Keys.PageDown Or e.KeyCode = Keys.Up Or e.KeyCode = Keys.PageUp Then
                CarregaProdutoGrade()
                e.Handled = False
            End If

        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' A click can change the focused row, so the items are reloaded to match it.
    ''' </summary>
    Private Sub GridView2_Click(sender As Object, e As EventArgs) Handles GridView2.Click
        Try
            CarregaProdutoGrade()

        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Reads the focused master row. Received rows with a coupon number query Produto Local on the
    ''' register named in Computador, filtered to that coupon and Composição = 0. All other rows
    ''' with a table number query Movimentação on the central database by table. Valor is computed
    ''' in SQL, for example 2 × 7.50 = 15.00.
    ''' </summary>
    Private Function CarregaProdutoGrade() As Boolean
        CarregaProdutoGrade = False
        Try
            Dim ConexaoTela As String = Nothing

            ' A negative handle means no data row is focused, so the function returns False and
            ' the detail grid keeps its current contents.
            If GridView2.FocusedRowHandle < 0 Then CarregaProdutoGrade = False : Exit Function
            ' Cleared before the query so the previous row's items are not left on screen while
            ' the new ones load.
            GridControl1.DataSource = Nothing

            ' Display text is used, so a null cell comes back as an empty string, which is what
            ' the Codigo and Mesa checks below test for.
            Dim Codigo As String = GridView2.GetRowCellDisplayText(GridView2.FocusedRowHandle, "Pedido")
            Dim Mesa As String = GridView2.GetRowCellDisplayText(GridView2.FocusedRowHandle, "Telefone")
            Dim Status As String = GridView2.GetRowCellDisplayText(GridView2.FocusedRowHandle, "Status")
            Dim ConexaoRemota As String = GridView2.GetRowCellDisplayText(GridView2.FocusedRowHandle, "Computador")
            Dim gridSQL As String = Nothing

            ' Must match the status strings the loaders write exactly, or a received row would be
            ' looked up on the central database by table number.
            If Status = "RECEBIDO" Or Status = "RECEBIDA" Then
                If Codigo <> "" Then
                    ConexaoTela = ClassesMisterChefNet.Configuracoes.Config.TestarInstancia(ClassesMisterChefNet.Configuracoes.Config.InstanciaDados, ConexaoRemota)
                    ' Same connection-string format as the loaders, but the instance comes from
                    ' Config.InstanciaDados combined with the stored register name.
                    ConexaoTela = "data source=" & ConexaoTela & ";DataBase=" & ClassesMisterChefNet.Configuracoes.Config.BancoDados & ";UID=" & ClassesMisterChefNet.Configuracoes.Config.UsuarioDadosLocal & "; pwd=" & ClassesMisterChefNet.Configuracoes.Config.SenhaDadosLocal & ";Pooling = false;"

                    gridSQL += "SELECT " & _
                               "	[Código Produto], " & _
                               "	[Nome Produto], " & _
                               "	[Quantidade], " & _
                               "	[Preço], " & _
                               "	([Quantidade] * [Preço]) as [Valor], " & _
                               "	[Contador Inteiros] as [Contador], " & _
                               "	[Observação] " & _
                               "FROM " & _
                               "     [Produto Local] " & _
                               "WHERE " & _
                               "    [Nº Cupom] = " & Codigo & " AND [Composição] = 0 " & _
                               "ORDER BY " & _
                               "    [Contador Inteiros]"
                End If
            Else
                ' Open and closed entries are looked up by table number on the central database,
                ' since their items are still in Movimentação.
                If Mesa <> "" Then
                    ConexaoTela = ClassesMisterChefNet.Configuracoes.Config.ConexaoDados

                    gridSQL += "SELECT " & _
                               "	[Código Produto], " & _
                               "	[Nome Produto], " & _
                               "	[Quantidade], " & _
                               "	[Preço], " & _
                               "	([Quantidade] * [Preço]) as [Valor], " & _
                               "	[Contador Inteiros] as [Contador], " & _
                               "	[Observação] " & _
                               "FROM " & _
                               "    [Movimentação] " & _
                               "WHERE " & _
                               "    [Mesa] = " & Mesa & Space(1) & _
                               "ORDER BY " & _
                               "    [Contador Inteiros]"
                End If
            End If

            ' GridLoadModulo receives the connection string, the target grid and the query; its
            ' Boolean result becomes this function's result.
            If GridLoadModulo(ConexaoTela, GridControl1, gridSQL, False) = True Then
                CarregaProdutoGrade = True
            Else
                CarregaProdutoGrade = False
            End If

        Catch ex As Exception
            MsgBox(ex.Message)

        End Try
    End Function

    ''' <summary>
    ''' The toolbar button closes the form the same way Escape does.
    ''' </summary>
    Private Sub btnFim_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFim.ItemClick
        Try
            CloseFRM()
        Catch ex As Exception
        End Try
    End Sub
End Class
