' Lists delivery orders in one grid and shows the items of whichever order is selected.
' PreparaDataset first builds the shared table dtE. CarregaPedidosAbertos then adds ABERTO rows
' from the central Movimentação table, and CarregaPedidosRecebidos appends RECEBIDO rows from each
' register's own database. LoadFrm binds the table to GridControl2 only after these steps succeed,
' in that order. Clicking or arrowing through GridView2 makes CarregaProdutoGrade load that
' order's lines into GridControl1, and the Status and Computador columns decide which database it
' queries. A separate routine builds a text report from GridView1 and sends it to a spool file or
' to the fiscal printer.
Imports FuncoesDados

Public Class FRM_Visualiza_Cupons_Geral
#Region " Private Form Dados "

    ''' <summary>
    ''' Created empty in PreparaDataset; it only gets dtE as its single table once LoadFrm decides
    ''' there are rows to show.
    ''' </summary>
    Dim ds As DataSet
    ''' <summary>
    ''' Scratch row shared by every loader: each loop iteration replaces it with a fresh NewRow
    ''' before adding it to dtE.
    ''' </summary>
    Private drE As DataRow
    ''' <summary>
    ''' Table behind GridControl2. All loaders fill the same eight columns, so a column name changed
    ''' in PreparaDataset must also change in each loader and in CarregaProdutoGrade.
    ''' </summary>
    Private dtE As DataTable
    ''' <summary>
    ''' Set by the loaders as soon as any row is added. LoadFrm attaches and binds dtE only when it
    ''' is True, so with no orders at all the grid stays unbound.
    ''' </summary>
    Private TemRow As Boolean = False
    ''' <summary>
    ''' Display text of the focused row's Pedido, Computador and Status, refreshed by
    ''' CarregaProdutoGrade on every selection. For RECEBIDO rows arzPC is then replaced by the
    ''' resolved instance name.
    ''' </summary>
    Private arzPedido As String
    Private arzPC As String
    Private arzSTT As String


#End Region

#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

#End Region

#Region " Windows Form Eventos "
    ''' <summary>
    ''' The skin assembly is registered before any control is filled, then the whole load runs. A
    ''' False result from LoadFrm closes the form, and any exception raised here is swallowed.
    ''' </summary>
    Private Sub FRM_Visualiza_Caixas_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try

            DevExpress.Skins.SkinManager.Default.RegisterAssembly(GetType(DevExpress.UserSkins.FcamaraMisterChefSkindefault).Assembly)

            If Not LoadFrm() Then
                Me.Close()
                Exit Sub
            End If

        Catch ex As Exception
        End Try
    End Sub
#End Region

#Region " Funcoes Visualiza Cupons "
    ''' <summary>
    ''' Runs the load steps in a fixed order and stops at the first one that fails, after showing
    ''' its message. Exit Try skips the final assignment, so the result stays False and the Load
    ''' handler closes the form. Finally always hides the wait label and restores the cursor.
    ''' </summary>
    Private Function LoadFrm() As Boolean
        LoadFrm = False
        Try
            ' Assigned before any step can fail, so the shared error helpers called by the loaders
            ' already hold this screen's names.
            ClassesMisterChefNet.ClasseFuncoesGerais.FormularioProgramaErro = "Visualiza Cupons Geral"
            ClassesMisterChefNet.ClasseFuncoesGerais.ExeProgramaErro = "TalraRel"
            lblAguarde.Visible = True
            Me.Cursor = Cursors.WaitCursor

            ' Must run first: both loaders call dtE.NewRow, and without a table they would fail
            ' inside their own Try and return False.
            If Not PreparaDataset() Then
                MsgBox("Erro ao montar data set !", MsgBoxStyle.Critical, ClassesMisterChefNet.Configuracoes.Config.paf_nome)
                Exit Try
            End If

            If Not CarregaPedidosAbertos() Then
                MsgBox("Erro ao carregar os pedidos abertos !", MsgBoxStyle.Critical, ClassesMisterChefNet.Configuracoes.Config.paf_nome)
                Exit Try
            End If

            ' Open orders are loaded before received ones, so the grid lists every ABERTO row in
            ' coupon order, followed by the RECEBIDO rows register by register.
            If Not CarregaPedidosRecebidos() Then
                MsgBox("Erro ao carregar os pedidos recebidos !", MsgBoxStyle.Critical, ClassesMisterChefNet.Configuracoes.Config.paf_nome)
                Exit Try
            End If

            ' When no order was found the table is never attached. DataRowCount then stays 0, the
            ' item grid is left empty, and LoadFrm still returns True, so the form stays open.
            If TemRow Then
                ds.Tables.Add(dtE)
                ' ds was created empty in PreparaDataset, so index 0 is always dtE here.
                GridControl2.DataSource = ds.Tables(0)
            End If

            ' Focusing the first row before calling CarregaProdutoGrade gives it a valid row
            ' handle, so the first order's items show without a click.
            If GridView2.DataRowCount > 0 Then
                GridView2.FocusedRowHandle = 0
                Call CarregaProdutoGrade()
            End If

            LoadFrm = True

        Catch ex As Exception
            ' Any unexpected error shows its raw message and leaves the result False, which closes
            ' the form.
            MsgBox(ex.Message)
        Finally
            lblAguarde.Visible = False
            Me.Cursor = Cursors.Default
        End Try
    End Function

    ''' <summary>
    ''' Creates a new DataSet and table on every call, so a second load starts empty instead of
    ''' appending to old rows. Returns False only if building the columns throws, after reporting
    ''' and logging the error.
    ''' </summary>
    Private Function PreparaDataset() As Boolean

        PreparaDataset = False

        Try
            Dim colPedido As New DataColumn
            Dim colTelefone As New DataColumn
            Dim colCliente As New DataColumn
            Dim colEndereco As New DataColumn
            Dim colStatus As New DataColumn
            Dim colOperador As New DataColumn
            Dim colEntregador As New DataColumn
            Dim comPC As New DataColumn

            ds = New DataSet
            dtE = New DataTable

            ds.Tables.Clear()
            dtE.TableName = "Tabela"

            colPedido.ColumnName = "Pedido"
            ' Pedido is the only typed column; both order queries return it as FLOAT and it is
            ' stored here as Decimal, so the grid sorts coupons numerically. A column created
            ' without a DataType holds strings.
            colPedido.DataType = Type.GetType("System.Decimal")
            dtE.Columns.Add(colPedido)

            colTelefone.ColumnName = "Telefone"
            dtE.Columns.Add(colTelefone)

            colCliente.ColumnName = "Nome Cliente"
            dtE.Columns.Add(colCliente)

            colEndereco.ColumnName = "Endereço"
            dtE.Columns.Add(colEndereco)

            colStatus.ColumnName = "Status"
            dtE.Columns.Add(colStatus)

            colOperador.ColumnName = "Operador"
            dtE.Columns.Add(colOperador)

            colEntregador.ColumnName = "Entregador"
            dtE.Columns.Add(colEntregador)

            ' Records where an order's data lives: the central server name for ABERTO rows and the
            ' register value for RECEBIDO rows. CarregaProdutoGrade refuses a row whose Computador
            ' is empty.
            comPC.ColumnName = "Computador"
            dtE.Columns.Add(comPC)

            PreparaDataset = True

        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Adds one ABERTO row per delivery coupon from the central Movimentação table. It returns True
    ''' even when no coupon matches, and False after reporting and logging any exception.
    ''' </summary>
    Private Function CarregaPedidosAbertos() As Boolean

        CarregaPedidosAbertos = False
        ' Declared outside the Try so the Finally block can dispose it whether or not the query
        ' succeeded.
        Dim cnx As SqlClient.SqlConnection = Nothing

        Try

            cnx = New SqlClient.SqlConnection(ClassesMisterChefNet.Configuracoes.Config.ConexaoDados)
            Dim scmd As SqlClient.SqlCommand
            Dim drCarreg As SqlClient.SqlDataReader
            Dim strSQL As String

            strSQL = "SELECT "
            strSQL += vbTab & "CAST (M.[Nº Cupom Entrega] AS FLOAT) 'Pedido', "
            strSQL += vbTab & "M.[Telefone], "
            strSQL += vbTab & "C.[Nome Cliente], "
            strSQL += vbTab & "C.[Endereço], "
            strSQL += vbTab & "(SELECT TOP 1(Operador) FROM Movimentação WHERE [Nº Cupom Entrega] = M.[Nº Cupom Entrega] AND [Contador Inteiros] = (SELECT MAX([Contador Inteiros]) FROM Movimentação WHERE [Nº Cupom Entrega] = M.[Nº Cupom Entrega])) AS 'Operador', "
            ' The deliverer is the employee whose code is in M.[Garçom], looked up only in the
            ' current store through @Loja. Status is the literal ABERTO, which is how
            ' CarregaProdutoGrade later knows to read Movimentação.
            strSQL += vbTab & "(SELECT TOP 1([Nome Funcionário]) FROM Funcionários WHERE [Código Funcionário] = M.[Garçom] AND Loja = @Loja) AS [Entregador], 'ABERTO' 'Status' "
            strSQL += "FROM "
            strSQL += vbTab & "Movimentação M LEFT OUTER JOIN "
            ' A LEFT join keeps coupons whose client is missing; their name and address come back
            ' NULL and stay blank in the grid.
            strSQL += vbTab & vbTab & "Clientes C ON M.[Código Cliente] = C.[Código Cliente]  AND M.[Loja Cliente] = C.[Loja] "
            strSQL += "WHERE "
            ' Only coupons with a positive delivery number and Encerrado = 1 are listed.
            strSQL += vbTab & "M.[Nº Cupom Entrega] IS NOT NULL AND M.[Nº Cupom Entrega] > 0 AND M.[Encerrado] = 1 "
            ' Grouping collapses the coupon's item lines into one row. Because Garçom is also
            ' grouped, a coupon whose lines carry two different Garçom values yields two rows.
            strSQL += "GROUP BY "
            strSQL += vbTab & "M.[Nº Cupom Entrega], "
            strSQL += vbTab & "M.[Telefone], "
            strSQL += vbTab & "C.[Nome Cliente], "
            strSQL += vbTab & "C.[Endereço], "
            strSQL += vbTab & "M.[Garçom] "
            strSQL += "ORDER BY "
            strSQL += vbTab & "M.[Nº Cupom Entrega]"

            scmd = New SqlClient.SqlCommand(strSQL, cnx)
            scmd.Parameters.AddWithValue("@Loja", ClassesMisterChefNet.ClasseFuncoesGerais.ConfigLoja)

            cnx.Open()

            drCarreg = scmd.ExecuteReader

            ' NULL fields are skipped rather than assigned, so they stay DBNull in the new row.
            Do While drCarreg.Read
                drE = dtE.NewRow

                If Not IsDBNull(drCarreg("Pedido")) Then
                    drE("Pedido") = drCarreg("Pedido")
                End If

                If Not IsDBNull(drCarreg("Telefone")) Then
                    drE("Telefone") = drCarreg("Telefone")
                End If

                If Not IsDBNull(drCarreg("Nome Cliente")) Then
                    drE("Nome Cliente") = drCarreg("Nome Cliente")
                End If

                If Not IsDBNull(drCarreg("Endereço")) Then
                    drE("Endereço") = drCarreg("Endereço")
                End If

                If Not IsDBNull(drCarreg("Operador")) Then
                    drE("Operador") = drCarreg("Operador")
                End If

                If Not IsDBNull(drCarreg("Entregador")) Then
                    drE("Entregador") = drCarreg("Entregador")
                End If


                If Not IsDBNull(drCarreg("Status")) Then
                    drE("Status") = drCarreg("Status")
                End If

                ' Every open row gets ServidorDados. CarregaProdutoGrade uses the central
                ' connection for ABERTO regardless, but it still needs this column to be
                ' non-empty.
                drE("Computador") = ClassesMisterChefNet.Configuracoes.Config.ServidorDados

                dtE.Rows.Add(drE)

                TemRow = True

            Loop

            ' Closing in its own Try keeps a failed Close from turning a finished load into a
            ' False result.
            Try
                cnx.Close()
            Catch ex2ame As Exception
            End Try

            CarregaPedidosAbertos = True

        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        Finally
            ' Runs on success and on error, so the connection is released on both paths.
            If cnx IsNot Nothing Then cnx.Dispose()
        End Try

    End Function

    ''' <summary>
    ''' Reads the register list from the central database. For every register that is reachable and
    ''' passes the linked-server check, it queries that register's local database and appends
    ''' RECEBIDO rows. A register that fails either check is skipped silently, but an exception on
    ''' any register ends the whole method with False.
    ''' </summary>
    Private Function CarregaPedidosRecebidos() As Boolean

        CarregaPedidosRecebidos = False
        Dim cnxCaixa As SqlClient.SqlConnection = Nothing
        ' cnx is reassigned for each register, so Finally disposes the last one created; the
        ' earlier ones are closed inside the loop.
        Dim cnx As SqlClient.SqlConnection = Nothing

        Try

            Dim sInstanciaTeste As String
            cnxCaixa = New SqlClient.SqlConnection(ClassesMisterChefNet.Configuracoes.Config.ConexaoDados)
            ' Only the first column of each row (drCaixa(0)) is used, so the result depends on the
            ' column order of Caixas em Uso.
            Dim sCmd As New SqlClient.SqlCommand("SELECT * FROM [Caixas em Uso] ORDER BY [Nome Caixa]", cnxCaixa)
            Dim drCaixa As SqlClient.SqlDataReader
            Dim sConn As String

            ' cnxCaixa and its reader stay open for the whole loop, which is why each register's
            ' query runs on a separate connection.
            cnxCaixa.Open()

            drCaixa = sCmd.ExecuteReader

            Do While drCaixa.Read

                ' The register value combined with the local instance setting gives the data
                ' source used for the reachability test and the connection string.
                sInstanciaTeste = ClassesMisterChefNet.Configuracoes.Config.TestarInstancia(ClassesMisterChefNet.Configuracoes.Config.InstanciaDadosLocal, drCaixa(0).ToString)

                If FuncoesDados.ComCLS.ConexaoRemotaPC(sInstanciaTeste) Then

                    ' Pooling is off, so each register gets a fresh physical connection that is
                    ' fully released when it is closed.
                    sConn = "data source=" & sInstanciaTeste & ";DataBase=" & ClassesMisterChefNet.Configuracoes.Config.BancoDados & ";UID=" & ClassesMisterChefNet.Configuracoes.Config.UsuarioDadosLocal & "; pwd=" & ClassesMisterChefNet.Configuracoes.Config.SenhaDadosLocal & ";Pooling = false;"

                    ' The query below reaches Clientes and Funcionários through four-part names on
                    ' ServidorDados. SQL Server resolves those through a linked server on the
                    ' register's instance, so a register that fails this check is never queried.
                    If ClassesMisterChefNet.BancoDados.Util.LinkedServer.linkedRemotoValida(drCaixa(0), sConn) Then

                        cnx = New SqlClient.SqlConnection(sConn)
                        Dim scmdPedido As SqlClient.SqlCommand
                        Dim drCarreg As SqlClient.SqlDataReader
                        Dim strSQL As String

                        strSQL = "SELECT "
                        ' Cast to FLOAT like the open-order query, so rows from both sources fill
                        ' the same Decimal Pedido column.
                        strSQL += vbTab & "CAST (CA.[Nº Cupom] AS FLOAT) as [Pedido], "
                        strSQL += vbTab & "CL.[Telefone], "
                        strSQL += vbTab & "CL.[Nome Cliente], "
                        strSQL += vbTab & "CL.[Endereço], "
                        ' As in the open-order query, the operator comes from the coupon's Produto
                        ' Local line with the highest Contador Inteiros.
                        strSQL += vbTab & "(SELECT TOP 1([Operador Venda]) FROM [Produto Local] WHERE [Nº Cupom] = CA.[Nº Cupom] AND [Contador Inteiros] = (SELECT MAX([Contador Inteiros]) FROM [Produto Local] WHERE [Nº Cupom] = CA.[Nº Cupom])) as [Operador], "
                        ' The deliverer is looked up on the central server from the commission's
                        ' Código Vendedor, again limited to the current store by @Loja.
                        strSQL += vbTab & "(SELECT TOP 1([Nome Funcionário]) FROM [" & ClassesMisterChefNet.Configuracoes.Config.ServidorDados & "].[" & ClassesMisterChefNet.Configuracoes.Config.BancoDados & "].dbo.Funcionários WHERE [Código Funcionário] = CO.[Código Vendedor] AND Loja = @Loja) as [Entregador], "
                        strSQL += vbTab & " 'RECEBIDO' 'Status' "
                        strSQL += "FROM "
                        strSQL += vbTab & "[Caixa Local] CA "
                        strSQL += vbTab & vbTab & "LEFT OUTER JOIN [" & ClassesMisterChefNet.Configuracoes.Config.ServidorDados & "].[" & ClassesMisterChefNet.Configuracoes.Config.BancoDados & "].dbo.Clientes CL "
                        strSQL += vbTab & vbTab & vbTab & "ON CA.[Código Cliente] = CL.[Código Cliente] AND CA.[Loja Cliente] = CL.[Loja] "
                        strSQL += vbTab & vbTab & "LEFT OUTER JOIN [Comissões Local] CO "
                        strSQL += vbTab & vbTab & vbTab & "ON CA.[Nº Cupom] = CO.[Nº Cupom] "
                        strSQL += vbTab & vbTab & "LEFT OUTER JOIN [Produto Local] P "
                        ' The join to Produto Local repeats each coupon once per item line, and
                        ' the GROUP BY below collapses them again. A coupon with two commission
                        ' vendor codes still yields two rows.
                        strSQL += vbTab & vbTab & vbTab & "ON CA.[Nº Cupom] = P.[Nº Cupom] "
                        strSQL += "WHERE "
                        ' Only delivery-sector coupons with Número Pessoas above zero are listed.
                        strSQL += vbTab & "CA.[Setor] = 'ENTREGA' AND CA.[Número Pessoas] > 0 "
                        strSQL += "GROUP BY "
                        strSQL += vbTab & "CA.[Nº Cupom], "
                        strSQL += vbTab & "CL.[Telefone], "
                        strSQL += vbTab & "CL.[Nome Cliente], "
                        strSQL += vbTab & "CL.[Endereço], "
                        strSQL += vbTab & "CO.[Código Vendedor] "
                        strSQL += "ORDER BY "
                        strSQL += vbTab & "CA.[Nº Cupom]"

                        scmdPedido = New SqlClient.SqlCommand(strSQL, cnx)
                        scmdPedido.Parameters.AddWithValue("@Loja", ClassesMisterChefNet.ClasseFuncoesGerais.ConfigLoja)

                        cnx.Open()

                        drCarreg = scmdPedido.ExecuteReader

                        Do While drCarreg.Read
                            drE = dtE.NewRow

                            If Not IsDBNull(drCarreg("Pedido")) Then
                                drE("Pedido") = drCarreg("Pedido")
                            End If

                            If Not IsDBNull(drCarreg("Telefone")) Then
                                drE("Telefone") = drCarreg("Telefone")
                            End If

                            If Not IsDBNull(drCarreg("Nome Cliente")) Then
                                drE("Nome Cliente") = drCarreg("Nome Cliente")
                            End If

                            If Not IsDBNull(drCarreg("Endereço")) Then
                                drE("Endereço") = drCarreg("Endereço")
                            End If

                            If Not IsDBNull(drCarreg("Operador")) Then
                                drE("Operador") = drCarreg("Operador")
                            End If

                            If Not IsDBNull(drCarreg("Entregador")) Then
                                drE("Entregador") = drCarreg("Entregador")
                            End If

                            If Not IsDBNull(drCarreg("Status")) Then
                                drE("Status") = drCarreg("Status")
                            End If

                            ' Stores the raw register value, not the resolved instance name;
                            ' CarregaProdutoGrade resolves it again through TestarInstancia when
                            ' the row is selected.
                            If Not IsDBNull(drCarreg(0)) Then
                                drE("Computador") = drCaixa(0)
                            End If

                            dtE.Rows.Add(drE)

                            TemRow = True

                        Loop

                        Try
                            cnx.Close()
                        Catch ex2 As Exception
                        End Try

                    End If

                End If

            Loop

            ' Returns True even when no register was reachable. Rows already added before an
            ' exception stay in dtE, but the False result makes LoadFrm close the form.
            CarregaPedidosRecebidos = True

        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        Finally
            If cnx IsNot Nothing Then cnx.Dispose()
            If cnxCaixa IsNot Nothing Then cnxCaixa.Dispose()
        End Try

    End Function

    ''' <summary>
    ''' Follows the same register loop as CarregaPedidosRecebidos, with these differences: it uses
    ''' InstanciaDados, skips the linked-server check, reads Clientes and Funcionários unqualified
    ''' from the register's database, and puts the store filter as literal SQL text, so no parameter
    ''' is added. Its rows are also labelled RECEBIDO and leave Computador empty.
    ''' </summary>
    Private Function CarregaPedidosCancelados() As Boolean

        CarregaPedidosCancelados = False

        Try

            Dim sInstanciaTeste As String
            Dim cnxCaixa As New SqlClient.SqlConnection(ClassesMisterChefNet.Configuracoes.Config.ConexaoDados)
            Dim sCmd As New SqlClient.SqlCommand("SELECT * FROM [Caixas em Uso] ORDER BY [Nome Caixa]", cnxCaixa)
            Dim drCaixa As SqlClient.SqlDataReader
            Dim sConn As String

            cnxCaixa.Open()

            drCaixa = sCmd.ExecuteReader

            Do While drCaixa.Read

                sInstanciaTeste = ClassesMisterChefNet.Configuracoes.Config.TestarInstancia(ClassesMisterChefNet.Configuracoes.Config.InstanciaDados, drCaixa(0).ToString)

                If FuncoesDados.ComCLS.ConexaoRemotaPC(sInstanciaTeste) Then

                    sConn = "data source=" & sInstanciaTeste & ";DataBase=" & ClassesMisterChefNet.Configuracoes.Config.BancoDados & ";UID=" & ClassesMisterChefNet.Configuracoes.Config.UsuarioDadosLocal & "; pwd=" & ClassesMisterChefNet.Configuracoes.Config.SenhaDadosLocal & ";Pooling = false;"

                    Dim cnx As New SqlClient.SqlConnection(sConn)
                    Dim scmdPedido As SqlClient.SqlCommand
                    Dim drCarreg As SqlClient.SqlDataReader
                    Dim strSQL As String

                    ' Pedido is not cast here, and Operador Venda is selected directly and
                    ' grouped, so a coupon handled by several operators produces one row per
                    ' operator.
                    strSQL = "SELECT [Caixa Local].[Nº Cupom] 'Pedido', Clientes.[Telefone], Clientes.[Nome Cliente], Clientes.[Endereço], [Produto Local].[Operador Venda], "
                    strSQL += "(SELECT [Nome Funcionário] FROM Funcionários WHERE [Código Funcionário] = [Comissões Local].[Código Vendedor] AND Loja = 13) AS [Entregador], 'RECEBIDO' 'Status' "
                    strSQL += "FROM [Caixa Local] LEFT OUTER JOIN Clientes ON [Caixa Local].[Código Cliente] = Clientes.[Código Cliente] AND [Caixa Local].[Loja Cliente] = Clientes.[Loja] "
                    strSQL += "LEFT OUTER JOIN [Comissões Local] ON [Caixa Local].[Nº Cupom] = [Comissões Local].[Nº Cupom] "
                    strSQL += "LEFT OUTER JOIN [Produto Local] ON [Caixa Local].[Nº Cupom] = [Produto Local].[Nº Cupom] "
                    strSQL += "WHERE [Caixa Local].[Setor] = 'ENTREGA'"
                    strSQL += "GROUP BY [Caixa Local].[Nº Cupom], Clientes.[Telefone], Clientes.[Nome Cliente], Clientes.[Endereço], [Caixa Local].[Operador], [Comissões Local].[Código Vendedor], [Produto Local].[Operador Venda] "
                    strSQL += "ORDER BY [Caixa Local].[Nº Cupom]"

                    scmdPedido = New SqlClient.SqlCommand(strSQL, cnx)

                    cnx.Open()

                    drCarreg = scmdPedido.ExecuteReader

                    Do While drCarreg.Read
                        drE = dtE.NewRow

                        If Not IsDBNull(drCarreg("Pedido")) Then
                            drE("Pedido") = drCarreg("Pedido")
                        End If

                        If Not IsDBNull(drCarreg("Telefone")) Then
                            drE("Telefone") = drCarreg("Telefone")
                        End If

                        If Not IsDBNull(drCarreg("Nome Cliente")) Then
                            drE("Nome Cliente") = drCarreg("Nome Cliente")
                        End If

                        If Not IsDBNull(drCarreg("Endereço")) Then
                            drE("Endereço") = drCarreg("Endereço")
                        End If

                        ' The reader's Operador Venda column is copied into the table's Operador
                        ' column.
                        If Not IsDBNull(drCarreg("Operador Venda")) Then
                            drE("Operador") = drCarreg("Operador Venda")
                        End If

                        If Not IsDBNull(drCarreg("Entregador")) Then
                            drE("Entregador") = drCarreg("Entregador")
                        End If

                        If Not IsDBNull(drCarreg("Status")) Then
                            drE("Status") = drCarreg("Status")
                        End If

                        dtE.Rows.Add(drE)

                        TemRow = True

                    Loop

                    Try
                        cnx.Close()
                    Catch ex2 As Exception
                    End Try

                End If

            Loop

            CarregaPedidosCancelados = True

        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Esc closes the form through FechaTela. Handled is left False, so the key is not marked as
    ''' consumed.
    ''' </summary>
    Private Sub FRM_Bloqueio2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown

        Try

            If e.KeyCode = Keys.Escape Then
                Call FechaTela()
                e.Handled = False
                Exit Sub
            End If

        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Single close path shared by the Esc key and the Fim button.
    ''' </summary>
    Private Sub FechaTela()
        Try

            Me.Close()

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Expands every group once grouping ends, so grouped rows stay visible instead of collapsed.
    ''' </summary>
    Private Sub GridView1_EndGrouping(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            GridView1.ExpandAllGroups()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Builds a text report of GridView1's Caixa, Dinheiro, Cheque, Cartão, Ticket and Total
    ''' columns and prints it. PrintTotal = True skips the per-row section and PrintCaixa = True
    ''' skips the grand-total section, so (False, False) prints both and (True, False) prints only
    ''' the grand totals. Returns True only after the output was written or printed.
    ''' </summary>
    Private Function PrintVisualizaCaixas(ByVal PrintCaixa As Boolean, ByVal PrintTotal As Boolean) As Boolean
        PrintVisualizaCaixas = False

        Try

            ' With nothing to print it returns False before the wait cursor is set.
            If GridView1.DataRowCount = 0 Then
                FuncoesDados.MontaMsgBox("Lista sem dados para ser impresso!", 2, ClassesMisterChefNet.Configuracoes.Config.paf_nome)
                Exit Try
            End If

            Me.Cursor = Cursors.WaitCursor

            Dim isetor As String = "CAIXA"
            Dim terminal As String
            Dim arquivo As String
            Dim primeiravia As String
            Dim strCupom As String
            Dim Avanco As String
            Dim Corte As String
            Dim Retorno1 As String
            Dim Linha As String
            Dim ct As Integer

            terminal = ClassesMisterChefNet.Configuracoes.Config.TerminalNumero
            arquivo = "C:\Ms\MisterChefNet\MisterChefNet.ini"

            ' Loaded before the header and body are built, since both use the shared Normal,
            ' Expandido and PulaLinhaImpressao markers.
            Call FuncoesDados.ComCLS.CarregaFonteImpressao(ClassesMisterChefNet.Configuracoes.Config.ConexaoDadosLocal, isetor, arquivo, ClassesMisterChefNet.Configuracoes.Config.TerminalNumero)

            primeiravia = FuncoesDados.ComCLS.MontaCabecalhoArquivoImpressao(arquivo, isetor, terminal)
            strCupom = FuncoesDados.ComCLS.Normal & "========================================" & FuncoesDados.ComCLS.PulaLinhaImpressao
            ' The title is padded to 20 characters (3 spaces, 14 letters, 3 spaces), the same
            ' width as the Total lines below.
            strCupom &= FuncoesDados.ComCLS.Expandido & "   CAIXAS ABERTOS   " & FuncoesDados.ComCLS.PulaLinhaImpressao
            strCupom &= FuncoesDados.ComCLS.Normal & "========================================" & FuncoesDados.ComCLS.PulaLinhaImpressao
            strCupom &= FuncoesDados.ComCLS.Normal & "Data: " & Now.ToShortDateString & " " & Now.ToShortTimeString & FuncoesDados.ComCLS.PulaLinhaImpressao

            If PrintTotal Then
            Else
                For ct = 0 To GridView1.DataRowCount - 1
                    strCupom &= FuncoesDados.ComCLS.Expandido & "Caixa: " & GridView1.GetRowCellDisplayText(ct, "Caixa") & FuncoesDados.ComCLS.PulaLinhaImpressao
                    strCupom &= FuncoesDados.ComCLS.Normal & "========================================" & FuncoesDados.ComCLS.PulaLinhaImpressao
                    ' A payment line is written only when its display text is non-empty. Label and
                    ' value are each formatted to 20 characters, 40 in all, matching the
                    ' 40-character separator lines.
                    If GridView1.GetRowCellDisplayText(ct, "Dinheiro") <> "" Then
                        strCupom &= FuncoesDados.ComCLS.Normal & Util.Conversoes.Converters.Formata_Texto_Fixo("Dinheiro", 20, 1) & Util.Conversoes.Converters.Formata_Texto_Fixo(GridView1.GetRowCellDisplayText(ct, "Dinheiro"), 20, 3) & FuncoesDados.ComCLS.PulaLinhaImpressao
                    End If

                    If GridView1.GetRowCellDisplayText(ct, "Cheque") <> "" Then
                        strCupom &= FuncoesDados.ComCLS.Normal & Util.Conversoes.Converters.Formata_Texto_Fixo("Cheque", 20, 1) & Util.Conversoes.Converters.Formata_Texto_Fixo(GridView1.GetRowCellDisplayText(ct, "Cheque"), 20, 3) & FuncoesDados.ComCLS.PulaLinhaImpressao
                    End If

                    If GridView1.GetRowCellDisplayText(ct, "Cartão") <> "" Then
                        strCupom &= FuncoesDados.ComCLS.Normal & Util.Conversoes.Converters.Formata_Texto_Fixo("Cartao", 20, 1) & Util.Conversoes.Converters.Formata_Texto_Fixo(GridView1.GetRowCellDisplayText(ct, "Cartão"), 20, 3) & FuncoesDados.ComCLS.PulaLinhaImpressao
                    End If

                    If GridView1.GetRowCellDisplayText(ct, "Ticket") <> "" Then
                        strCupom &= FuncoesDados.ComCLS.Normal & Util.Conversoes.Converters.Formata_Texto_Fixo("Ticket", 20, 1) & Util.Conversoes.Converters.Formata_Texto_Fixo(GridView1.GetRowCellDisplayText(ct, "Ticket"), 20, 3) & FuncoesDados.ComCLS.PulaLinhaImpressao
                    End If

                    strCupom &= FuncoesDados.ComCLS.Normal & "========================================" & FuncoesDados.ComCLS.PulaLinhaImpressao
                    If GridView1.GetRowCellDisplayText(ct, "Total") <> "" Then
                        ' "Total " (6 characters) plus a 14-character value gives 20, the same
                        ' width as the expanded title.
                        strCupom &= FuncoesDados.ComCLS.Expandido & "Total " & Util.Conversoes.Converters.Formata_Texto_Fixo(GridView1.GetRowCellDisplayText(ct, "Total"), 14, 3) & FuncoesDados.ComCLS.PulaLinhaImpressao
                    End If

                    strCupom &= FuncoesDados.ComCLS.Normal & " " & FuncoesDados.ComCLS.PulaLinhaImpressao
                Next ct
            End If

            If PrintCaixa Then
            Else
                strCupom &= FuncoesDados.ComCLS.Expandido & "Total Geral" & FuncoesDados.ComCLS.PulaLinhaImpressao
                strCupom &= FuncoesDados.ComCLS.Normal & "========================================" & FuncoesDados.ComCLS.PulaLinhaImpressao
                ' Grand totals come from each column's footer SummaryText, so they show whatever
                ' summary the grid currently holds.
                strCupom &= FuncoesDados.ComCLS.Normal & Util.Conversoes.Converters.Formata_Texto_Fixo("Dinheiro", 20, 1) & Util.Conversoes.Converters.Formata_Texto_Fixo(GridView1.Columns("Dinheiro").SummaryText, 20, 3) & FuncoesDados.ComCLS.PulaLinhaImpressao
                strCupom &= FuncoesDados.ComCLS.Normal & Util.Conversoes.Converters.Formata_Texto_Fixo("Cheque", 20, 1) & Util.Conversoes.Converters.Formata_Texto_Fixo(GridView1.Columns("Cheque").SummaryText, 20, 3) & FuncoesDados.ComCLS.PulaLinhaImpressao
                strCupom &= FuncoesDados.ComCLS.Normal & Util.Conversoes.Converters.Formata_Texto_Fixo("Cartao", 20, 1) & Util.Conversoes.Converters.Formata_Texto_Fixo(GridView1.Columns("Cartão").SummaryText, 20, 3) & FuncoesDados.ComCLS.PulaLinhaImpressao
                strCupom &= FuncoesDados.ComCLS.Normal & Util.Conversoes.Converters.Formata_Texto_Fixo("Ticket", 20, 1) & Util.Conversoes.Converters.Formata_Texto_Fixo(GridView1.Columns("Ticket").SummaryText, 20, 3) & FuncoesDados.ComCLS.PulaLinhaImpressao
                strCupom &= FuncoesDados.ComCLS.Normal & "========================================" & FuncoesDados.ComCLS.PulaLinhaImpressao
                strCupom &= FuncoesDados.ComCLS.Expandido & "Total " & Util.Conversoes.Converters.Formata_Texto_Fixo(GridView1.Columns("Total").SummaryText, 14, 3) & FuncoesDados.ComCLS.PulaLinhaImpressao
                strCupom &= FuncoesDados.ComCLS.Normal & " " & FuncoesDados.ComCLS.PulaLinhaImpressao
            End If

            Linha = "V." & ClassesMisterChefNet.Configuracoes.Config.ConfigTextoVersao

            strCupom &= FuncoesDados.ComCLS.Normal & "==PRIRIRO MISTERCHEF=" & Linha & "=" & FuncoesDados.ComCLS.PulaLinhaImpressao
            ' The trailer starts with the literal 997 and the feed value. When Corte is "1" it
            ' adds 998 and the cut characters, and it always ends with 999.
            Avanco = "997" & FuncoesDados.ComCLS.MontaAvancoArquivoImpressao(arquivo, isetor, terminal) & FuncoesDados.ComCLS.PulaLinhaImpressao
            Corte = FuncoesDados.ComCLS.MontaCorteArquivoImpressao(arquivo, isetor, terminal)

            If Corte = "1" Then
                ' The cut characters are looked up for the printer model. If the lookup fails, the
                ' method stops without printing anything; Retorno1 is read only after a successful
                ' lookup.
                If Not FuncoesDados.ComCLS.ProcuraCampos1("Corte Parcial", ClassesMisterChefNet.Configuracoes.Config.ConexaoDados, "ImpressoraCaracteres " & FuncoesDados.Formata_Texto_Dados(FuncoesDados.ComCLS.MontaModeloArquivoImpressao(arquivo, isetor, terminal)), False) Then
                    FuncoesDados.MontaMsgBox("Erro ao carregar o caracter de corte!", 3, ClassesMisterChefNet.Configuracoes.Config.paf_nome)
                    Exit Try
                Else
                    Retorno1 = FuncoesDados.ComCLS.Retorno1
                    Avanco = Avanco & "998" & Retorno1 & FuncoesDados.ComCLS.PulaLinhaImpressao
                End If
            End If

            Avanco = Avanco & "999"

            ' When VerificaImprimirECF returns False the report goes to a spool text file;
            ' otherwise it is sent to the fiscal printer as a gerencial report.
            If Not FuncoesDados.ComCLS.VerificaImprimirECF(False) Then

                Dim strnomepc As String = ClassesMisterChefNet.Configuracoes.Config.ConsultaNomePC()
                Dim strcomputador As String = FuncoesDados.ComCLS.MontaDestinoArquivoImpressao(arquivo, isetor, terminal)

                Dim NomeArquivo As String
                Dim strNumIp As String = FuncoesDados.ComCLS.ControleImpressaoRetornaNumero(strnomepc)

                ' The local spool folder is used only when the destination matches this PC's name;
                ' otherwise the file is written to that computer's Spool share. Example: PC
                ' CAIXA1, number 05 and destination SERVIDOR give \\SERVIDOR\Spool\CAIXA105.txt.
                If Trim(UCase(strcomputador)) = ClassesMisterChefNet.Configuracoes.Config.ConsultaNomePC Then
                    NomeArquivo = "C:\Ms\Spool\" & strnomepc & strNumIp & ".txt"
                Else
                    NomeArquivo = "\\" & strcomputador & "\Spool\" & strnomepc & strNumIp & ".txt"
                End If

                ' The file holds the header, the body and the feed/cut trailer, in that order.
                If Not Util.FileIO.Grava_Arquivo_Texto(NomeArquivo, primeiravia & strCupom & Avanco) Then
                    FuncoesDados.MontaMsgBox("Erro ao tentar imprimir no computador: " & strcomputador & vbCr & FuncoesDados.MENSAGEM_ERRO, 3, ClassesMisterChefNet.Configuracoes.Config.paf_nome)
                    Exit Try
                End If
            Else
                ' The Expandido and Normal markers are rewritten for the configured fiscal printer
                ' model before the text is sent.
                strCupom = FuncoesDados.ComCLS.ExpandidoECF(ClassesMisterChefNet.Configuracoes.Config.Config_Perifericos_Modelo_ECF, strCupom, FuncoesDados.ComCLS.Expandido, FuncoesDados.ComCLS.Normal, "C:\ms\misterchefnet\misterchefnet.ini", "")

                If Not UsarECF.ImprimeRelatorioGerencialECF(ClassesMisterChefNet.Configuracoes.Config.Config_Perifericos_Modelo_ECF, " " & FuncoesDados.ComCLS.PulaLinhaImpressao & strCupom, "Gerenciais", ClassesMisterChefNet.Configuracoes.Config.ConfigEstado, FuncoesDados.ComCLS.comTempECF, ClassesMisterChefNet.Configuracoes.Config.Config_Perifericos_Serie_ECF, ClassesMisterChefNet.Configuracoes.Config.ConexaoDadosLocal, ClassesMisterChefNet.Configuracoes.Config.Config_Data_Movimento_ECF, ClassesMisterChefNet.Configuracoes.Config.CaixaNumero, ClassesMisterChefNet.ClasseFuncoesGerais.ConfigLoja, ClassesMisterChefNet.Configuracoes.Config.Config_Perifericos_Numero_ECF, True, FuncoesDados.ComCLS.Verifica_GECF_Remoto, True, "") Then
                    FuncoesDados.MontaMsgBox("Erro ao imprimir no ECF!", 3, "ECF")
                    Exit Try
                End If
            End If

            ' Waits one second before confirming to the user.
            System.Threading.Thread.Sleep(1000)

            FuncoesDados.MontaMsgBox("Impresso OK!", 1, ClassesMisterChefNet.Configuracoes.Config.paf_nome)

            PrintVisualizaCaixas = True

        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        Finally
            Me.Cursor = Cursors.Default
        End Try

    End Function

    ''' <summary>
    ''' KeyUp fires after the grid has already moved focus, so the items shown match the row just
    ''' reached with Up, Down, PageUp or PageDown.
    ''' </summary>
    Private Sub GridView2_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridView2.KeyUp
        Try

            If e.KeyCode = Keys.Down Or e.KeyCode = Keys.Next Or e.KeyCode = Keys.Up Or e.KeyCode = Keys.Prior Then
                Call CarregaProdutoGrade()
                e.Handled = False
                Exit Sub
            End If

        Catch ex As Exception
        End Try
    End Sub

    Private Sub GridView2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView2.Click
        Try

            Call CarregaProdutoGrade()

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Loads the focused order's item lines into GridControl1. Status selects both the connection
    ''' and the table: ABERTO reads Movimentação centrally and RECEBIDO reads Produto Local on the
    ''' register. Returns False when no valid row is focused or the load fails.
    ''' </summary>
    Private Function CarregaProdutoGrade() As Boolean

        CarregaProdutoGrade = False

        Try
            Dim strSQL As String
            Dim strConexao As String

            ' A negative handle means no data row is focused, for example a group row or an empty
            ' grid.
            If GridView2.FocusedRowHandle < 0 Then
                CarregaProdutoGrade = False
                Exit Try
            End If

            arzPedido = GridView2.GetRowCellDisplayText(GridView2.FocusedRowHandle, "Pedido")
            arzSTT = GridView2.GetRowCellDisplayText(GridView2.FocusedRowHandle, "Status")
            arzPC = GridView2.GetRowCellDisplayText(GridView2.FocusedRowHandle, "Computador")

            ' Pedido must be numeric because it is concatenated straight into the WHERE clause. A
            ' row with an empty Computador is skipped as well.
            If arzPedido = "" Or arzPC = "" Or Not IsNumeric(arzPedido) Then
                CarregaProdutoGrade = False
                Exit Try
            End If

            ' Cleared first, so a failed load leaves the item grid empty instead of showing the
            ' previous order.
            GridControl1.DataSource = Nothing

            If arzSTT = "ABERTO" Then
                strConexao = ClassesMisterChefNet.Configuracoes.Config.ConexaoDados

                strSQL += "SELECT "
                strSQL += vbTab & "[Código Produto], "
                strSQL += vbTab & "[Nome Produto], "
                strSQL += vbTab & "[Quantidade], "
                strSQL += vbTab & "[Preço], "
                ' Each line's value is quantity times price; for example 2 × 12.50 gives 25.00.
                strSQL += vbTab & "([Quantidade] * [Preço]) as [Valor], "
                strSQL += vbTab & "[Contador Inteiros] as [Contador], "
                strSQL += vbTab & "[Observação] "
                strSQL += "FROM "
                strSQL += "    [Movimentação] "
                strSQL += "WHERE "
                ' Space(1) keeps the number from running into ORDER BY. Example: Pedido 15 gives
                ' "[Nº Cupom Entrega] = 15 ORDER BY".
                strSQL += "    [Nº Cupom Entrega] = " & arzPedido & Space(1)
                strSQL += "ORDER BY "
                strSQL += "    [Contador Inteiros]"

            ElseIf arzSTT = "RECEBIDO" Then
                ' Resolved the same way CarregaPedidosRecebidos built its connection, so the items
                ' come from the register database the row was read from.
                arzPC = ClassesMisterChefNet.Configuracoes.Config.TestarInstancia(ClassesMisterChefNet.Configuracoes.Config.InstanciaDadosLocal, arzPC)
                strConexao = "data source=" & arzPC & ";DataBase=" & ClassesMisterChefNet.Configuracoes.Config.BancoDados & ";UID=" & ClassesMisterChefNet.Configuracoes.Config.UsuarioDadosLocal & "; pwd=" & ClassesMisterChefNet.Configuracoes.Config.SenhaDadosLocal & ";Pooling = false;"

                strSQL += "SELECT "
                strSQL += vbTab & "[Código Produto], "
                strSQL += vbTab & "[Nome Produto], "
                strSQL += vbTab & "[Quantidade], "
                strSQL += vbTab & "[Preço], "
                strSQL += vbTab & "([Quantidade] * [Preço]) as [Valor], "
                strSQL += vbTab & "[Contador Inteiros] as [Contador], "
                strSQL += vbTab & "[Observação] "
                strSQL += "FROM "
                strSQL += "    [Produto Local] "
                strSQL += "WHERE "
                ' Only lines with Composição = 0 are listed.
                strSQL += "    [Nº Cupom] = " & arzPedido & " AND [Composição] = 0 "
                strSQL += "ORDER BY "
                strSQL += "    [Contador Inteiros]"

            End If

            ' GridLoadModulo runs the query on the chosen connection and fills GridControl1; a
            ' False result leaves the grid cleared.
            If Not GridLoadModulo(strConexao, GridControl1, strSQL, False) Then
                CarregaProdutoGrade = False
                Exit Try
            End If

            CarregaProdutoGrade = True

        Catch ex As Exception
            ' Errors are shown as a raw message and the result stays False.
            MsgBox(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' The Fim toolbar button closes the form through the same path as the Esc key.
    ''' </summary>
    Private Sub btnFim_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFim.ItemClick
        Try

            Call FechaTela()

        Catch ex As Exception
        End Try
    End Sub
#End Region
End Class
