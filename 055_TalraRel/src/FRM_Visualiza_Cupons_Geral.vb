' Lists delivery orders from two sources in one grid and shows the item lines of whichever order
' is selected. Open orders come from the central database, and received orders come from each cash
' register listed in [Caixas em Uso], queried one by one on its own server. On load,
' PreparaDataset must run first, because both loaders add rows to the shared dtE table and set the
' shared TemRow flag. CarregaProdutoGrade then reads the focused row's Pedido, Status and
' Computador to decide where to fetch the items from. PrintVisualizaCaixas builds a text report
' from GridView1 and sends it either to a spool file or to the ECF.
Imports System.Data.SqlClient

Public Class FRM_Visualiza_Cupons_Geral

    ''' <summary>
    ''' Holds the table that is bound to GridControl2; it is created again by each call to
    ''' PreparaDataset.
    ''' </summary>
    Dim ds As DataSet = Nothing
    ''' <summary>
    ''' Row buffer shared by all loaders: each one takes a new row from dtE, fills it and adds it,
    ''' then reuses the variable for the next row.
    ''' </summary>
    Dim drE As DataRow = Nothing
    Dim dtE As DataTable = Nothing
    ''' <summary>
    ''' Becomes True when any loader adds its first row; LoadFrm attaches and binds the table only
    ''' when this is True.
    ''' </summary>
    Dim TemRow As Boolean = False
    ''' <summary>
    ''' These three hold the display text of the focused GridView2 row, captured by
    ''' CarregaProdutoGrade on each selection change.
    ''' </summary>
    Dim arzPedido As String = Nothing
    Dim arzPC As String = Nothing
    Dim arzSTT As String = Nothing

    ''' <summary>
    ''' If LoadFrm reports failure, the form closes itself before it is shown; any exception from
    ''' that sequence is ignored.
    ''' </summary>
    Private Sub FRM_Visualiza_Caixas_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' inicio - tratamento especial de multi-caixas - 09.08.10

        Try

            ' esta rotina carrega todos os caixas que estão abertos e mostra as vendas efetuadas
            ' utiliza tabelas locais e possiveis pc´s remotos -  22.06.2008

            If Not LoadFrm() Then
                Me.Close()
                Exit Sub
            End If

        Catch ex As Exception

        End Try

    End Sub


    ''' <summary>
    ''' Runs the three load steps in a fixed order and returns True only if all of them succeed and
    ''' binding completes. On the first failure it shows a message and jumps to Fim, so LoadFrm
    ''' stays False and the Load handler closes the form.
    ''' </summary>
    Private Function LoadFrm() As Boolean

        LoadFrm = False

        Try

            ' Stores the form and program labels on UsarCLS before any step runs, alongside the
            ' RotinaErro value each loader sets for itself.
            UsarCLS.FormularioProgramaErro = "Visualiza Cupons Geral"
            UsarCLS.ExeProgramaErro = "TalraRel"

            ' aguarda -  09.08.10
            PbAguarde.Visible = True
            Me.Cursor = Cursors.WaitCursor

            ' Must come before the loaders, since they call dtE.NewRow and address the columns
            ' created here by name.
            If Not PreparaDataset() Then
                MsgBox("Erro ao montar data set !", 16, UsarCLS.paf_nome)
                GoTo Fim
            End If

            ' Open orders are added first and received orders after them, so the table holds the
            ' ABERTO rows ahead of the RECEBIDO rows.
            If Not CarregaPedidosAbertos() Then
                MsgBox("Erro ao carregar os pedidos abertos !", 16, UsarCLS.paf_nome)
                GoTo Fim
            End If

            If Not CarregaPedidosRecebidos() Then
                MsgBox("Erro ao carregar os pedidos recebidos !", 16, UsarCLS.paf_nome)
                GoTo Fim
            End If

            ' When neither loader found a row, dtE is never added to ds and GridControl2 keeps no
            ' data source. Otherwise ds.Tables(0) is dtE, because PreparaDataset gives ds no other
            ' table.
            If TemRow Then
                ds.Tables.Add(dtE)
                GridControl2.DataSource = ds.Tables(0)
            End If

            ' Focuses the first order and loads its items, so the detail grid is filled as soon as
            ' the form opens.
            If GridView2.DataRowCount > 0 Then
                GridView2.FocusedRowHandle = 0
                CarregaProdutoGrade()
            End If

            LoadFrm = True

        Catch ex As Exception

            ' Unexpected errors are shown with their raw message, and the function still returns
            ' False.
            MsgBox(ex.Message)

        Finally

            ' aguarda -  09.08.10
            PbAguarde.Visible = False
            ' The Finally also runs on the GoTo Fim paths, so the wait indicator and cursor are
            ' reset on every exit.
            Me.Cursor = Cursors.Default

        End Try

' Jump target for the failure paths; reaching it this way leaves the return value at False.
Fim:

    End Function


    ''' <summary>
    ''' Builds a new DataSet and the eight-column "Tabela" table that both loaders fill. Only Pedido
    ''' is given a type (Decimal); the other columns keep the DataColumn default of String.
    ''' </summary>
    Private Function PreparaDataset() As Boolean

        PreparaDataset = False

        UsarCLS.RotinaErro = "PreparaDataset"

        Try

            ds = New DataSet

            dtE = New DataTable
            Dim Col_Pedido As New DataColumn
            Dim Col_Telefone As New DataColumn
            Dim Col_Nome_Cliente As New DataColumn
            Dim Col_Endereco As New DataColumn
            Dim Col_Status As New DataColumn
            Dim Col_Operador As New DataColumn
            Dim Col_Entregador As New DataColumn
            Dim Col_Computador As New DataColumn

            ds.Tables.Clear()

            dtE.TableName = "Tabela"

            Col_Pedido.ColumnName = "Pedido"
            ' The loaders return Pedido as a SQL float; assigning that value to this Decimal
            ' column converts it.
            Col_Pedido.DataType = System.Type.GetType("System.Decimal")
            dtE.Columns.Add(Col_Pedido)

            Col_Telefone.ColumnName = "Telefone"
            dtE.Columns.Add(Col_Telefone)

            ' Column names must match the aliases the loaders read and the field names
            ' CarregaProdutoGrade asks GridView2 for, including spaces and accents.
            Col_Nome_Cliente.ColumnName = "Nome Cliente"
            dtE.Columns.Add(Col_Nome_Cliente)

            Col_Endereco.ColumnName = "Endereço"
            dtE.Columns.Add(Col_Endereco)

            Col_Status.ColumnName = "Status"
            dtE.Columns.Add(Col_Status)

            Col_Operador.ColumnName = "Operador"
            dtE.Columns.Add(Col_Operador)

            Col_Entregador.ColumnName = "Entregador"
            dtE.Columns.Add(Col_Entregador)

            Col_Computador.ColumnName = "Computador"
            dtE.Columns.Add(Col_Computador)

            PreparaDataset = True

        Catch ex As Exception

            ' Reports the failure through UsarCLS and returns False, which makes LoadFrm stop
            ' before any query runs.
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)

        End Try

    End Function


    ''' <summary>
    ''' Reads the still-open delivery orders from the central database in a single query and appends
    ''' them to dtE with Status ABERTO and the central server name as Computador.
    ''' </summary>
    Private Function CarregaPedidosAbertos() As Boolean

        CarregaPedidosAbertos = False

        UsarCLS.RotinaErro = "CarregaPedidosAbertos"

        Try

            ' Connects with UsarCLS.ConexaoDados, the same connection string CarregaProdutoGrade
            ' uses for ABERTO rows.
            Dim cnE As New SqlClient.SqlConnection(UsarCLS.ConexaoDados)
            Dim sql As String = Nothing
            Dim cmd As SqlClient.SqlCommand
            Dim drrE As SqlDataReader

            ' sql é gerado diretamente do servidor
            sql = "SELECT "
            sql = sql + vbTab + "CAST (M.[Nº Cupom Entrega] AS FLOAT) 'Pedido', "
            sql = sql + vbTab + "M.[Telefone], "
            sql = sql + vbTab + "C.[Nome Cliente], "
            sql = sql + vbTab + "C.[Endereço], "
            sql = sql + vbTab + "(SELECT TOP 1(Operador) FROM Movimentação WHERE [Nº Cupom Entrega] = M.[Nº Cupom Entrega] AND [Contador Inteiros] = (SELECT MAX([Contador Inteiros]) FROM Movimentação WHERE [Nº Cupom Entrega] = M.[Nº Cupom Entrega])) AS 'Operador', "
            ' Resolves the waiter code to an employee name within the configured store; with no
            ' match the value is NULL and the Entregador cell stays empty. Status is the literal
            ' 'ABERTO', which selects the central query in CarregaProdutoGrade.
            sql = sql + vbTab + "(SELECT TOP 1([Nome Funcionário]) FROM Funcionários WHERE [Código Funcionário] = M.[Garçom] AND Loja = @Loja) AS [Entregador], 'ABERTO' 'Status' "
            sql = sql + "FROM "
            sql = sql + vbTab + "Movimentação M LEFT OUTER JOIN "
            ' Left join keeps orders whose client is not found; their name and address come back
            ' NULL and are skipped below.
            sql = sql + vbTab + vbTab + "Clientes C ON M.[Código Cliente] = C.[Código Cliente]  AND M.[Loja Cliente] = C.[Loja] "
            sql = sql + "WHERE "
            sql = sql + vbTab + "M.[Nº Cupom Entrega] IS NOT NULL AND M.[Nº Cupom Entrega] > 0 AND M.[Encerrado] = 1 "
            ' One row per distinct combination of coupon, phone, client, address and waiter. A
            ' coupon whose lines carry two different waiter codes therefore appears twice.
            sql = sql + "GROUP BY "
            sql = sql + vbTab + "M.[Nº Cupom Entrega], "
            sql = sql + vbTab + "M.[Telefone], "
            sql = sql + vbTab + "C.[Nome Cliente], "
            sql = sql + vbTab + "C.[Endereço], "
            sql = sql + vbTab + "M.[Garçom] "
            sql = sql + "ORDER BY "
            sql = sql + vbTab + "M.[Nº Cupom Entrega]"

            cmd = New SqlClient.SqlCommand(sql, cnE)
            ' Binds @Loja, used by the Entregador subquery, to the configured store.
            cmd.Parameters.AddWithValue("@Loja", UsarCLS.ConfigLoja)

            cnE.Open()

            ' The Finally closes the connection even if reading throws; the exception then reaches
            ' the outer Catch and the method returns False.
            Try

            drrE = cmd.ExecuteReader

            While drrE.Read()

                drE = dtE.NewRow()

                ' Each value is copied only when it is not NULL, so a missing value leaves that
                ' cell as DBNull.
                If Not IsDBNull(drrE("Pedido")) Then
                    drE("Pedido") = drrE("Pedido")
                End If

                If Not IsDBNull(drrE("Telefone")) Then
                    drE("Telefone") = drrE("Telefone")
                End If

                If Not IsDBNull(drrE("Nome Cliente")) Then
                    drE("Nome Cliente") = drrE("Nome Cliente")
                End If

                If Not IsDBNull(drrE("Endereço")) Then
                    drE("Endereço") = drrE("Endereço")
                End If

                If Not IsDBNull(drrE("Operador")) Then
                    drE("Operador") = drrE("Operador")
                End If

                If Not IsDBNull(drrE("Entregador")) Then
                    drE("Entregador") = drrE("Entregador")
                End If

                If Not IsDBNull(drrE("Status")) Then
                    drE("Status") = drrE("Status")
                End If

                ' Gives every open order a non-empty Computador, which CarregaProdutoGrade
                ' requires before it loads any items.
                drE("Computador") = UsarCLS.ServidorDados

                dtE.Rows.Add(drE)

                If Not TemRow Then
                    TemRow = True
                End If

            End While

            Finally
            Try
                cnE.Close()
            Catch ex As Exception

            End Try
            End Try

            CarregaPedidosAbertos = True

        Catch ex As Exception

            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)

        End Try

    End Function


    ''' <summary>
    ''' Lists the registers in [Caixas em Uso] from the central database. For each register that
    ''' passes both connection checks, it queries that register's own server for received delivery
    ''' coupons and appends them to dtE with Status RECEBIDO and the register's host as Computador.
    ''' A register that fails a check is skipped without a message.
    ''' </summary>
    Private Function CarregaPedidosRecebidos() As Boolean

        CarregaPedidosRecebidos = False

        UsarCLS.RotinaErro = "CarregaPedidosRecebidos"

        Try

            Dim cnE As New SqlClient.SqlConnection(UsarCLS.ConexaoDados)
            Dim sql As String
            Dim sqlR As String
            Dim cmd As SqlClient.SqlCommand
            Dim drrE As SqlDataReader
            Dim cmdR As SqlClient.SqlCommand
            Dim drrR As SqlDataReader
            Dim StringConexao As String

            sql = "SELECT * FROM [Caixas em Uso] ORDER BY [Nome Caixa]"
            cmd = New SqlClient.SqlCommand(sql, cnE)
            cnE.Open()
            ' The central reader stays open for the whole loop; each remote query uses its own
            ' separate connection.
            drrE = cmd.ExecuteReader

            Try

            While drrE.Read()

                ' verifica se a conexão do pc Remoto é valida
                If UsarCLS.ConexaoRemotaPC(drrE(0)) Then

                    ' Connects to the register's server with the local user and password. Because
                    ' pooling is off, each Close really ends that connection.
                    StringConexao = "data source=" & drrE(0) & ";DataBase=" & UsarCLS.BancoDados & ";UID=" & UsarCLS.UsuarioDadosLocal & "; pwd=" & UsarCLS.SenhaDadosLocal & ";Pooling = false;"

                    ' The query runs only when this second check also returns True for the
                    ' register.
                    If UsarCLS.linkedRemotoValida(drrE(0), StringConexao) Then

                        Dim cnrm As New SqlClient.SqlConnection(StringConexao)

                        sqlR = "SELECT "
                        sqlR = sqlR + vbTab + "CAST (CA.[Nº Cupom] AS FLOAT) as [Pedido], "
                        sqlR = sqlR + vbTab + "CL.[Telefone], "
                        sqlR = sqlR + vbTab + "CL.[Nome Cliente], "
                        sqlR = sqlR + vbTab + "CL.[Endereço], "
                        ' Same last-line rule as the open-order query, applied to the register's
                        ' product lines.
                        sqlR = sqlR + vbTab + "(SELECT TOP 1([Operador Venda]) FROM [Produto Local] WHERE [Nº Cupom] = CA.[Nº Cupom] AND [Contador Inteiros] = (SELECT MAX([Contador Inteiros]) FROM [Produto Local] WHERE [Nº Cupom] = CA.[Nº Cupom])) as [Operador], "
                        ' Central tables are named with four parts, server.database.dbo, so the
                        ' register's server must be able to resolve UsarCLS.ServidorDados by that
                        ' name.
                        sqlR = sqlR + vbTab + "(SELECT TOP 1([Nome Funcionário]) FROM [" + UsarCLS.ServidorDados + "].[" + UsarCLS.BancoDados + "].dbo.Funcionários WHERE [Código Funcionário] = CO.[Código Vendedor] AND Loja = @Loja) as [Entregador], "
                        sqlR = sqlR + vbTab + " 'RECEBIDO' 'Status' "
                        sqlR = sqlR + "FROM "
                        sqlR = sqlR + vbTab + "[Caixa Local] CA "
                        sqlR = sqlR + vbTab + vbTab + "LEFT OUTER JOIN [" + UsarCLS.ServidorDados + "].[" + UsarCLS.BancoDados + "].dbo.Clientes CL "
                        sqlR = sqlR + vbTab + vbTab + vbTab + "ON CA.[Código Cliente] = CL.[Código Cliente] AND CA.[Loja Cliente] = CL.[Loja] "
                        sqlR = sqlR + vbTab + vbTab + "LEFT OUTER JOIN [Comissões Local] CO "
                        sqlR = sqlR + vbTab + vbTab + vbTab + "ON CA.[Nº Cupom] = CO.[Nº Cupom] "
                        ' Joining product lines repeats each coupon once per line; the GROUP BY
                        ' collapses those repeats to one row per coupon, client and seller.
                        sqlR = sqlR + vbTab + vbTab + "LEFT OUTER JOIN [Produto Local] P "
                        sqlR = sqlR + vbTab + vbTab + vbTab + "ON CA.[Nº Cupom] = P.[Nº Cupom] "
                        sqlR = sqlR + "WHERE "
                        ' Only delivery coupons with more than zero in Número Pessoas are listed.
                        sqlR = sqlR + vbTab + "CA.[Setor] = 'ENTREGA' AND CA.[Número Pessoas] > 0 "
                        sqlR = sqlR + "GROUP BY "
                        sqlR = sqlR + vbTab + "CA.[Nº Cupom], "
                        sqlR = sqlR + vbTab + "CL.[Telefone], "
                        sqlR = sqlR + vbTab + "CL.[Nome Cliente], "
                        sqlR = sqlR + vbTab + "CL.[Endereço], "
                        sqlR = sqlR + vbTab + "CO.[Código Vendedor] "
                        sqlR = sqlR + "ORDER BY "
                        sqlR = sqlR + vbTab + "CA.[Nº Cupom]"

                        cmdR = New SqlClient.SqlCommand(sqlR, cnrm)
                        cmdR.Parameters.AddWithValue("@Loja", UsarCLS.ConfigLoja)

                        ' The Finally closes the remote connection. An exception from any register
                        ' still propagates, ending the whole loop with False, and LoadFrm then
                        ' closes the form.
                        Try
                        cnrm.Open()
                        drrR = cmdR.ExecuteReader

                        While drrR.Read()

                            drE = dtE.NewRow()

                            If Not IsDBNull(drrR("Pedido")) Then
                                drE("Pedido") = drrR("Pedido")
                            End If

                            If Not IsDBNull(drrR("Telefone")) Then
                                drE("Telefone") = drrR("Telefone")
                            End If

                            If Not IsDBNull(drrR("Nome Cliente")) Then
                                drE("Nome Cliente") = drrR("Nome Cliente")
                            End If

                            If Not IsDBNull(drrR("Endereço")) Then
                                drE("Endereço") = drrR("Endereço")
                            End If

                            If Not IsDBNull(drrR("Operador")) Then
                                drE("Operador") = drrR("Operador")
                            End If

                            If Not IsDBNull(drrR("Entregador")) Then
                                drE("Entregador") = drrR("Entregador")
                            End If

                            If Not IsDBNull(drrR("Status")) Then
                                drE("Status") = drrR("Status")
                            End If

                            ' Stores the register host from the outer reader, so
                            ' CarregaProdutoGrade can connect back to the same server. When the
                            ' coupon is NULL, Computador stays empty and selecting that row loads
                            ' no items.
                            If Not IsDBNull(drrR(0)) Then
                                drE("Computador") = drrE(0)
                            End If

                            dtE.Rows.Add(drE)

                            If Not TemRow Then
                                TemRow = True
                            End If

                        End While

                        Finally
                            Try
                                cnrm.Close()
                            Catch ex As Exception

                            End Try
                        End Try

                    End If

                End If

            End While

            Finally
                ' Closes the central reader and connection on every exit, including the exception
                ' paths of the inner loop.
                drrE.Close()
                cnE.Close()
            End Try

            CarregaPedidosRecebidos = True

        Catch ex As Exception

            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)

        End Try

    End Function


    ''' <summary>
    ''' Walks the same register list as CarregaPedidosRecebidos, but checks only ConexaoRemotaPC
    ''' before opening an unpooled connection to each register. It queries delivery coupons there
    ''' without the Número Pessoas filter, grouping by the operator columns as well.
    ''' </summary>
    Private Function CarregaPedidosCancelados() As Boolean

        CarregaPedidosCancelados = False

        UsarCLS.RotinaErro = "CarregaPedidosCancelados"

        Try

            Dim cnE As New SqlClient.SqlConnection(UsarCLS.ConexaoDados)
            Dim sqlE As String
            Dim cnR As SqlClient.SqlConnection
            Dim sqlR As String
            Dim cmd As SqlClient.SqlCommand
            Dim drrE As SqlDataReader
            Dim cmdR As SqlClient.SqlCommand
            Dim drrR As SqlDataReader

            sqlE = "SELECT * FROM [Caixas em Uso] ORDER BY [Nome Caixa]"

            cmd = New SqlClient.SqlCommand(sqlE, cnE)

            cnE.Open()

            drrE = cmd.ExecuteReader

            While drrE.Read()

                ' verifica se a conexão do pc Remoto é valida
                If UsarCLS.ConexaoRemotaPC(drrE(0)) Then

                    Dim StringConexao As String = "data source=" & drrE(0) & ";DataBase=" & UsarCLS.BancoDados & ";UID=" & UsarCLS.UsuarioDadosLocal & "; pwd=" & UsarCLS.SenhaDadosLocal & ";Pooling = false;"

                    cnR = New SqlClient.SqlConnection(StringConexao)

                    sqlR = "SELECT [Caixa Local].[Nº Cupom] 'Pedido', Clientes.[Telefone], Clientes.[Nome Cliente], Clientes.[Endereço], [Produto Local].[Operador Venda], "
                    ' The employee lookup here filters by a fixed store value instead of a bound
                    ' @Loja parameter.
                    sqlR = sqlR + "(SELECT [Nome Funcionário] FROM Funcionários WHERE [Código Funcionário] = [Comissões Local].[Código Vendedor] AND Loja = 13) AS [Entregador], 'RECEBIDO' 'Status' "
                    sqlR = sqlR + "FROM [Caixa Local] LEFT OUTER JOIN Clientes ON [Caixa Local].[Código Cliente] = Clientes.[Código Cliente] AND [Caixa Local].[Loja Cliente] = Clientes.[Loja] "
                    sqlR = sqlR + "LEFT OUTER JOIN [Comissões Local] ON [Caixa Local].[Nº Cupom] = [Comissões Local].[Nº Cupom] "
                    sqlR = sqlR + "LEFT OUTER JOIN [Produto Local] ON [Caixa Local].[Nº Cupom] = [Produto Local].[Nº Cupom] "
                    sqlR = sqlR + "WHERE [Caixa Local].[Setor] = 'ENTREGA'"
                    sqlR = sqlR + "GROUP BY [Caixa Local].[Nº Cupom], Clientes.[Telefone], Clientes.[Nome Cliente], Clientes.[Endereço], [Caixa Local].[Operador], [Comissões Local].[Código Vendedor], [Produto Local].[Operador Venda] "
                    sqlR = sqlR + "ORDER BY [Caixa Local].[Nº Cupom]"

                    cmdR = New SqlClient.SqlCommand(sqlR, cnR)

                    ' The connection is opened and closed once for each register in the list.
                    cnR.Open()

                    drrR = cmdR.ExecuteReader

                    While drrR.Read()

                        drE = dtE.NewRow()

                        If Not IsDBNull(drrE("Pedido")) Then
                            drE("Pedido") = drrE("Pedido")
                        End If

                        If Not IsDBNull(drrE("Telefone")) Then
                            drE("Telefone") = drrE("Telefone")
                        End If

                        If Not IsDBNull(drrE("Nome Cliente")) Then
                            drE("Nome Cliente") = drrE("Nome Cliente")
                        End If

                        If Not IsDBNull(drrE("Endereço")) Then
                            drE("Endereço") = drrE("Endereço")
                        End If

                        If Not IsDBNull(drrE("Operador")) Then
                            drE("Operador") = drrE("Operador")
                        End If

                        If Not IsDBNull(drrE("Entregador")) Then
                            drE("Entregador") = drrE("Entregador")
                        End If

                        If Not IsDBNull(drrE("Status")) Then
                            drE("Status") = drrE("Status")
                        End If

                        dtE.Rows.Add(drE)

                        If Not TemRow Then
                            TemRow = True
                        End If

                    End While

                    Try
                        cnR.Close()
                    Catch ex As Exception

                    End Try

                End If

            End While

            CarregaPedidosCancelados = True

        Catch ex As Exception

            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)

        End Try

    End Function


    ''' <summary>
    ''' Closes the form through FechaTela.
    ''' </summary>
    Private Sub PbMenuFim_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuFim.Click

        Try

            FechaTela()

        Catch ex As Exception

        End Try

    End Sub


    ''' <summary>
    ''' Escape closes the form; Handled is left False, so the key is not marked as consumed.
    ''' </summary>
    Private Sub FRM_Bloqueio2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown

        Try

            If e.KeyCode = Keys.Escape Then
                FechaTela()
                e.Handled = False
                Exit Sub
            End If

        Catch ex As Exception

        End Try

    End Sub


    ''' <summary>
    ''' Shared close path for the button and the Escape key; exceptions raised while closing are
    ''' ignored.
    ''' </summary>
    Private Sub FechaTela()

        Try

            Me.Close()

        Catch ex As Exception

        End Try

    End Sub


    ''' <summary>
    ''' After the user groups GridView1, expands every group so no rows stay hidden.
    ''' </summary>
    Private Sub GridView1_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs)
        Try

            GridView1.ExpandAllGroups()

        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' Builds a text report from GridView1 columns Caixa, Dinheiro, Cheque, Cartão, Ticket and
    ''' Total. When PrintTotal is False, one block is written per row; when PrintCaixa is False, a
    ''' grand-total block is written from the column summaries. For example, both False prints both
    ''' parts, and both True prints only the title and footer. The result is written to a spool file
    ''' or printed on the ECF.
    ''' </summary>
    Private Function PrintVisualizaCaixas(ByVal PrintCaixa As Boolean, ByVal PrintTotal As Boolean) As Boolean

        PrintVisualizaCaixas = False

        UsarCLS.RotinaErro = "PrintVisualizaCaixas"

        ' cria variaveis da rotina
        Dim CaminhoArquivoRetorno As String
        Dim arquivo_config As String
        Dim CorteParcial As String
        Dim CaracterCorte As String
        Dim CaracterAvanco As String
        Dim tipopagina As String
        Dim NumeroCaixa As String
        Dim arquivo_versao As String
        Dim I As Integer
        Dim CaminhoArquivoLocal As String
        Dim CaminhoArquivoImpressao As String
        Dim ComputadorLocal As String
        Dim CabecalhoModelo As String
        Dim CorpoModelo As String

        Try

            Try

                ' An empty grid ends the function with False; the outer Finally still restores the
                ' cursor.
                If GridView1.DataRowCount = 0 Then
                    MontaMsgBox("Lista sem dados para ser impresso!", 2, UsarCLS.paf_nome)
                    Exit Function
                End If

                Me.Cursor = Cursors.WaitCursor

                ' Passed as the page type to every configuration lookup below.
                tipopagina = "CAIXA"

                ' Estas variaveis são padrões para qualquer relatorio impresso

                NumeroCaixa = UsarCLS.TerminalNumero
                arquivo_config = "C:\Ms\MisterChefNet\MisterChefNet.ini"

                ' busca as configurações de fonte
                UsarCLS.CarregaFonteImpressao(ConexaoFuncoesDadosLocal, tipopagina, arquivo_config, UsarCLS.TerminalNumero)

                ' monda cabecalho modelo -  04.11.2003
                CabecalhoModelo = UsarCLS.MontaCabecalhoArquivoImpressao(arquivo_config, tipopagina, NumeroCaixa)

                ' Each line starts with a Normal or Expandido prefix and ends with
                ' PulaLinhaImpressao.
                CorpoModelo = UsarCLS.Normal & "========================================" & UsarCLS.PulaLinhaImpressao
                CorpoModelo = CorpoModelo & UsarCLS.Expandido & "   CAIXAS ABERTOS   " & UsarCLS.PulaLinhaImpressao
                CorpoModelo = CorpoModelo & UsarCLS.Normal & "========================================" & UsarCLS.PulaLinhaImpressao
                CorpoModelo = CorpoModelo & UsarCLS.Normal & "Data: " & Now.ToShortDateString & " " & Now.ToShortTimeString & UsarCLS.PulaLinhaImpressao

                ' ----------------------------------------------------------------
                '  INICIO 222 - DADOS GERADOS PELO MODELO DO CABECALHO
                ' ----------------------------------------------------------------
                If PrintTotal = False Then
                    For I = 0 To GridView1.DataRowCount - 1
                        CorpoModelo = CorpoModelo & UsarCLS.Expandido & "Caixa: " & GridView1.GetRowCellDisplayText(I, "Caixa") & UsarCLS.PulaLinhaImpressao
                        CorpoModelo = CorpoModelo & UsarCLS.Normal & "========================================" & UsarCLS.PulaLinhaImpressao
                        ' A payment line is printed only when the grid shows text for it. The
                        ' label and the value are each passed to Formata_Texto_Fixo with 20,
                        ' matching the 40-character separator lines.
                        If GridView1.GetRowCellDisplayText(I, "Dinheiro") <> "" Then
                            CorpoModelo = CorpoModelo & UsarCLS.Normal & UsarCLS.Formata_Texto_Fixo("Dinheiro", 20, 1) & UsarCLS.Formata_Texto_Fixo(GridView1.GetRowCellDisplayText(I, "Dinheiro"), 20, 3) & UsarCLS.PulaLinhaImpressao
                        End If
                        If GridView1.GetRowCellDisplayText(I, "Cheque") <> "" Then
                            CorpoModelo = CorpoModelo & UsarCLS.Normal & UsarCLS.Formata_Texto_Fixo("Cheque", 20, 1) & UsarCLS.Formata_Texto_Fixo(GridView1.GetRowCellDisplayText(I, "Cheque"), 20, 3) & UsarCLS.PulaLinhaImpressao
                        End If
                        If GridView1.GetRowCellDisplayText(I, "Cartão") <> "" Then
                            CorpoModelo = CorpoModelo & UsarCLS.Normal & UsarCLS.Formata_Texto_Fixo("Cartao", 20, 1) & UsarCLS.Formata_Texto_Fixo(GridView1.GetRowCellDisplayText(I, "Cartão"), 20, 3) & UsarCLS.PulaLinhaImpressao
                        End If
                        If GridView1.GetRowCellDisplayText(I, "Ticket") <> "" Then
                            CorpoModelo = CorpoModelo & UsarCLS.Normal & UsarCLS.Formata_Texto_Fixo("Ticket", 20, 1) & UsarCLS.Formata_Texto_Fixo(GridView1.GetRowCellDisplayText(I, "Ticket"), 20, 3) & UsarCLS.PulaLinhaImpressao
                        End If
                        CorpoModelo = CorpoModelo & UsarCLS.Normal & "========================================" & UsarCLS.PulaLinhaImpressao
                        If GridView1.GetRowCellDisplayText(I, "Total") <> "" Then
                            CorpoModelo = CorpoModelo & UsarCLS.Expandido & "Total " & UsarCLS.Formata_Texto_Fixo(GridView1.GetRowCellDisplayText(I, "Total"), 14, 3) & UsarCLS.PulaLinhaImpressao
                        End If
                        CorpoModelo = CorpoModelo & UsarCLS.Normal & " " & UsarCLS.PulaLinhaImpressao

                    Next
                End If

                If PrintCaixa = False Then
                    CorpoModelo = CorpoModelo & UsarCLS.Expandido & "Total Geral" & UsarCLS.PulaLinhaImpressao
                    CorpoModelo = CorpoModelo & UsarCLS.Normal & "========================================" & UsarCLS.PulaLinhaImpressao
                    ' Grand totals use each column's footer SummaryText, so they reflect the
                    ' summaries shown in GridView1.
                    CorpoModelo = CorpoModelo & UsarCLS.Normal & UsarCLS.Formata_Texto_Fixo("Dinheiro", 20, 1) & UsarCLS.Formata_Texto_Fixo(GridView1.Columns("Dinheiro").SummaryText, 20, 3) & UsarCLS.PulaLinhaImpressao
                    CorpoModelo = CorpoModelo & UsarCLS.Normal & UsarCLS.Formata_Texto_Fixo("Cheque", 20, 1) & UsarCLS.Formata_Texto_Fixo(GridView1.Columns("Cheque").SummaryText, 20, 3) & UsarCLS.PulaLinhaImpressao
                    CorpoModelo = CorpoModelo & UsarCLS.Normal & UsarCLS.Formata_Texto_Fixo("Cartao", 20, 1) & UsarCLS.Formata_Texto_Fixo(GridView1.Columns("Cartão").SummaryText, 20, 3) & UsarCLS.PulaLinhaImpressao
                    CorpoModelo = CorpoModelo & UsarCLS.Normal & UsarCLS.Formata_Texto_Fixo("Ticket", 20, 1) & UsarCLS.Formata_Texto_Fixo(GridView1.Columns("Ticket").SummaryText, 20, 3) & UsarCLS.PulaLinhaImpressao
                    CorpoModelo = CorpoModelo & UsarCLS.Normal & "========================================" & UsarCLS.PulaLinhaImpressao
                    CorpoModelo = CorpoModelo & UsarCLS.Expandido & "Total " & UsarCLS.Formata_Texto_Fixo(GridView1.Columns("Total").SummaryText, 14, 3) & UsarCLS.PulaLinhaImpressao
                    CorpoModelo = CorpoModelo & UsarCLS.Normal & " " & UsarCLS.PulaLinhaImpressao
                End If

                arquivo_versao = "V." & UsarCLS.ConfigVersao & "." & UsarCLS.ConfigRelease
                ' Footer line carries the version as "V.<ConfigVersao>.<ConfigRelease>".
                CorpoModelo = CorpoModelo & UsarCLS.Normal & "===MISTER CHEF.net===========" & arquivo_versao & "====" & UsarCLS.PulaLinhaImpressao

                ' ----------------------------------------------------------------
                '  FIM 222 - DADOS GERADOS PELO MODELO DO CABECALHO
                ' ----------------------------------------------------------------

                ' pega a linha de avanço em relação a configuração de total de linhas por pagina.
                CaracterAvanco = "997" & UsarCLS.MontaAvancoArquivoImpressao(arquivo_config, tipopagina, NumeroCaixa) & UsarCLS.PulaLinhaImpressao

                ' verifica se o caracter de corte é parcial
                CorteParcial = UsarCLS.MontaCorteArquivoImpressao(arquivo_config, tipopagina, NumeroCaixa)

                ' Only the value "1" adds the cut section. The cut text is read back from
                ' UsarCLS.Retorno1 after ProcuraCampos1 succeeds; if the lookup fails, nothing is
                ' printed and the function returns False.
                If CorteParcial = "1" Then
                    ' use modelo de corte parcial
                    ' procura caracteres de impressão do modelo de documento

                    If Not UsarCLS.ProcuraCampos1("Corte Parcial", UsarCLS.ConexaoDados, "ImpressoraCaracteres " & Formata_Texto_Dados(UsarCLS.MontaModeloArquivoImpressao(arquivo_config, tipopagina, NumeroCaixa)), False) Then
                        MontaMsgBox("Erro ao carregar o caracter de corte!", 3, UsarCLS.paf_nome)
                        Exit Function
                    End If

                    CaracterCorte = UsarCLS.Retorno1
                    CaracterAvanco = CaracterAvanco & "998" & CaracterCorte & UsarCLS.PulaLinhaImpressao

                End If

                ' The trailer always ends with "999". With a cut it reads
                ' "997<advance>998<cut>999", each section ending in a line break; without a cut
                ' the 998 part is absent.
                CaracterAvanco = CaracterAvanco & "999"

                ' File route. The file name is the local PC name plus the number from
                ' ControleImpressaoRetornaNumero. For example, PC "CAIXA1", number "0042" and
                ' destination "SERVIDOR" give \\SERVIDOR\Spool\CAIXA10042.txt. When the configured
                ' destination equals the local PC name, the file goes to C:\Ms\Spool instead.
                If Not UsarCLS.VerificaImprimirECF() Then

                    ComputadorLocal = UsarCLS.ConsultaNomePC()
                    CaminhoArquivoLocal = UsarCLS.MontaDestinoArquivoImpressao(arquivo_config, tipopagina, NumeroCaixa)
                    CaminhoArquivoRetorno = UsarCLS.ControleImpressaoRetornaNumero(ComputadorLocal)

                    ' caso usar IP no nome da impressora, na configuração
                    If Trim(UCase(CaminhoArquivoLocal)) = UsarCLS.ConsultaNomePC() Then
                        CaminhoArquivoImpressao = "C:\Ms\Spool\" & ComputadorLocal & CaminhoArquivoRetorno & ".txt"
                    Else
                        CaminhoArquivoImpressao = "\\" & CaminhoArquivoLocal & "\Spool\" & ComputadorLocal & CaminhoArquivoRetorno & ".txt"
                    End If

                    ' The file contains header, body and trailer together; a write failure reports
                    ' the destination plus MENSAGEM_ERRO.
                    If Not UsarCLS.Grava_Arquivo_Texto(CaminhoArquivoImpressao, CabecalhoModelo & CorpoModelo & CaracterAvanco) Then
                        MontaMsgBox("Erro ao tentar imprimir no computador: " & CaminhoArquivoLocal & vbCr & MENSAGEM_ERRO, 3, UsarCLS.paf_nome)
                        Exit Function
                    End If

                Else

                    ' verifica se usa a separação por parâmetros Normal ou Expandido - 04.11.2003
                    CorpoModelo = UsarCLS.ExpandidoECF(UsarCLS.Config_Perifericos_Modelo_ECF, CorpoModelo, UsarCLS.Expandido, UsarCLS.Normal)
                    'Rotina da ECF para impressão tipo Gerencial
                    If Not UsarECF.ImprimeRelatorioGerencialECF(UsarCLS.Config_Perifericos_Modelo_ECF, " " & UsarCLS.PulaLinhaImpressao & CorpoModelo, "GERAL", UsarCLS.ConfigEstado, UsarCLS.ComPAF, UsarCLS.Config_Perifericos_Serie_ECF, UsarCLS.ConexaoDadosLocal, UsarCLS.Config_Data_Movimento_ECF, UsarCLS.CaixaNumero, UsarCLS.ConfigLoja, UsarCLS.Config_Perifericos_Numero_ECF, True) Then
                        MontaMsgBox("Erro ao imprimir no ECF!", 3, "ECF")
                        Exit Function
                    End If

                End If

                ' Blocks the UI thread for one second before the success message.
                Threading.Thread.Sleep(1000)

                MontaMsgBox("Impresso OK!", 1, UsarCLS.paf_nome)
                PrintVisualizaCaixas = True

            Catch ex As Exception

                UsarCLS.MontaMsgErro(ex.Message, True)
                UsarCLS.MontaInsertErro(ex.Message)

            End Try

        Finally
            ' Restores the cursor on every path, including the early Exit Function returns.
            Me.Cursor = Cursors.Default
        End Try

    End Function


    ''' <summary>
    ''' Runs when a navigation key is released and reloads the items for whichever row is focused at
    ''' that moment.
    ''' </summary>
    Private Sub GridView2_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridView2.KeyUp

        Try

            ' cursores
            If e.KeyCode = Keys.Down Or e.KeyCode = Keys.PageDown Or e.KeyCode = Keys.Up Or e.KeyCode = Keys.PageUp Then
                CarregaProdutoGrade()
                e.Handled = False
                Exit Sub
            End If

        Catch ex As Exception

        End Try

    End Sub


    ''' <summary>
    ''' A mouse click on the orders grid also refreshes the item list.
    ''' </summary>
    Private Sub GridView2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView2.Click
        Try

            CarregaProdutoGrade()

        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' Loads the items of the focused order into GridControl1. ABERTO rows read Movimentação on the
    ''' central database; RECEBIDO rows open an unpooled connection to the host in Computador and
    ''' read Produto Local, skipping rows whose Composição is not 0. Valor is computed per line, so
    ''' 2 × 12.50 gives 25.00. Only these two status values build a query.
    ''' </summary>
    Private Function CarregaProdutoGrade() As Boolean

        CarregaProdutoGrade = False

        Try

            ' Negative handles are not data rows, so nothing is loaded for them.
            If GridView2.FocusedRowHandle < 0 Then
                Exit Function
            End If

            ' foi adicionado a separação de caixas diferentes e usa conexão específica - 07.10.09

            Dim StringConexao, sql As String

            arzPedido = GridView2.GetRowCellDisplayText(GridView2.FocusedRowHandle, "Pedido")
            arzSTT = GridView2.GetRowCellDisplayText(GridView2.FocusedRowHandle, "Status")
            arzPC = GridView2.GetRowCellDisplayText(GridView2.FocusedRowHandle, "Computador")

            ' Both the order number and the source computer are needed; rows missing either keep
            ' the previous item list.
            If arzPedido = "" Or arzPC = "" Then
                Exit Function
            End If

            ' Clears the detail grid before querying, so a failed load leaves it empty instead of
            ' showing the previous order's items.
            GridControl1.DataSource = Nothing

            If arzSTT = "ABERTO" Then

                StringConexao = UsarCLS.ConexaoDados

                sql = sql & "SELECT "
                sql = sql & vbTab & "[Código Produto], "
                sql = sql & vbTab & "[Nome Produto], "
                sql = sql & vbTab & "[Quantidade], "
                sql = sql & vbTab & "[Preço], "
                sql = sql & vbTab & "([Quantidade] * [Preço]) as [Valor], "
                sql = sql & vbTab & "[Contador Inteiros] as [Contador], "
                sql = sql & vbTab & "[Observação] "
                sql = sql & "FROM "
                sql = sql & "    [Movimentação] "
                sql = sql & "WHERE "
                ' The coupon number is the grid's display text, concatenated into the WHERE
                ' clause.
                sql = sql & "    [Nº Cupom Entrega] = " & arzPedido & Space(1)
                sql = sql & "ORDER BY "
                sql = sql & "    [Contador Inteiros]"

            ElseIf arzSTT = "RECEBIDO" Then

                ' Reconnects to the register whose host name CarregaPedidosRecebidos stored in
                ' Computador.
                StringConexao = "data source=" & arzPC & ";DataBase=" & UsarCLS.BancoDados & ";UID=" & UsarCLS.UsuarioDadosLocal & "; pwd=" & UsarCLS.SenhaDadosLocal & ";Pooling = false;"

                sql = sql & "SELECT "
                sql = sql & vbTab & "[Código Produto], "
                sql = sql & vbTab & "[Nome Produto], "
                sql = sql & vbTab & "[Quantidade], "
                sql = sql & vbTab & "[Preço], "
                sql = sql & vbTab & "([Quantidade] * [Preço]) as [Valor], "
                sql = sql & vbTab & "[Contador Inteiros] as [Contador], "
                sql = sql & vbTab & "[Observação] "
                sql = sql & "FROM "
                sql = sql & "    [Produto Local] "
                sql = sql & "WHERE "
                sql = sql & "    [Nº Cupom] = " & arzPedido & " AND [Composição] = 0 "
                sql = sql & "ORDER BY "
                sql = sql & "    [Contador Inteiros]"

            End If

            ' The return value mirrors GridLoadModulo, which receives the chosen connection string
            ' and query.
            If GridLoadModulo(StringConexao, GridControl1, sql, False) Then
                CarregaProdutoGrade = True
            Else
                CarregaProdutoGrade = False
            End If

        Catch ex As Exception

            ' Any exception is shown with its message and the function returns False.
            MsgBox(ex.Message)

        End Try

    End Function

End Class
