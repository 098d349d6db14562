' Handles the supplier, carrier and account-plan parts of a purchase-entry form. Pressing Enter on
' RdTipoPedido calls FrmPedido, which loads one of two things into GridControl1 through the shared
' DataSET_Pedido. When the type is "Pedido", CarregarPendente loads the outstanding lines of a
' chosen pending order and copies its header into the text boxes. Otherwise FrmNovoPedido loads
' the lines stored under order number zero. Both paths set PedidoSelecionado and read results back
' from UsarCLS.Retorno fields filled by lookups. Key handlers for the carrier and account-plan
' boxes open pickers with F2 or with Enter on an empty box, and clear the boxes on Back or Delete.
Partial Public Class FRM_Entrada_Compras
    Inherits DevExpress.XtraEditors.XtraForm

#Region " Windows Form Designer generated code "

#End Region

    ''' <summary>
    ''' The supplier fields can only be cleared when RdTipoPedido reads "Avulso"; for any other type
    ''' the user only sees a warning and the five fields are left alone. Any exception is swallowed.
    ''' </summary>
    Private Sub ForncedorCancela()
        Try
            If RdTipoPedido.Text = "Avulso" Then
                EmBranco(txtCodigoFornecedor)
                EmBranco(txtFornecedor)
                EmBranco(txtCNPJFornecedor)
                EmBranco(txtInscricaoFornecedor)
                EmBranco(txtEstadoFornecedor)
            Else
                MsgBox("Não é possível trocar o fornecedor deste pedido !", 48, UsarCLS.paf_nome)
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Only Enter reacts here. It passes True, so CarregarPendente opens the pending-order screen
    ''' and skips its own inventory check.
    ''' </summary>
    Private Sub RdTipoPedido_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles RdTipoPedido.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                FrmPedido(True)
                ' Setting Handled to False lets the key keep moving through normal processing
                ' after the order has loaded.
                e.Handled = False
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Starts an order entry. It sets the form to "order started" only when the type-specific
    ''' loader returns True. On every failure it re-enables RdTipoPedido so the user can choose
    ''' again.
    ''' </summary>
    Private Sub FrmPedido(ByVal arzPesquisa As Boolean)
        Try
            ' A disabled supplier box is taken as "no order open". An enabled one means an entry
            ' is in progress, so the method stops here before touching any state.
            If txtFornecedor.Enabled = False Then
                ' RdTipoPedido is locked while loading. Each failure branch below must re-enable
                ' it, or the user could not pick a type again.
                RdTipoPedido.Enabled = False
            Else
                MsgBox("Encerre o pedido antes de iniciar um novo !", 48, UsarCLS.paf_nome)
                Exit Sub
            End If

            ' The radio text chooses the path. "Pedido" loads an existing pending order; any other
            ' value starts a new order built from order-number-zero lines.
            If RdTipoPedido.Text = "Pedido" Then
                If CarregarPendente(arzPesquisa) = False Then
                    RdTipoPedido.Enabled = True
                    LimpaeFoco(RdTipoPedido, False)
                    Exit Sub
                End If
            Else
                If FrmNovoPedido() = False Then
                    RdTipoPedido.Enabled = True
                    LimpaeFoco(RdTipoPedido, False)
                    Exit Sub
                Else
                    'Verifica se existe inventario
                    If UsarCLS.CampoOptional(UsarCLS.ConexaoDados, "SELECT [Código Produto] FROM [Inventario Pendente] WHERE [Loja] = " & CRTNumero(UsarCLS.ConfigLoja), UsarCLS.TemWEB, False, "Código Produto", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "") = True Then
                        MsgBox("Existem produtos com inventário pendente, estes produtos não poderão ser utilizados nesta entrada !", 48, UsarCLS.paf_nome)
                    End If

                End If
            End If

            ' Reached only when a loader succeeded. The form is unlocked, focus moves to the
            ' supplier, the menu caption flips to "Finalizar Pedido" and PedidoIniciado marks the
            ' entry as open.
            FrmDesbloqueia()
            LimpaeFoco(txtFornecedor, False)
            PbMenuOperacoesIniciarPedido.Text = "Finalizar Pedido"
            PedidoIniciado = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Builds a new order from the lines saved in [Pedidos Compras] under order number 0 and binds
    ''' them to the grid. It returns True only when every step, including the store lookup,
    ''' succeeds.
    ''' </summary>
    Private Function FrmNovoPedido() As Boolean
        Dim retorno As Boolean = False
        Dim ComandoSQL As String
        Try
            ' PedidoSelecionado is reset to 0, which matches the order number the query below
            ' filters on.
            PedidoSelecionado = 0

            DataSET_Pedido = New DataSet

            ' ComandoSQL starts as Nothing, and VB concatenation treats Nothing as an empty
            ' string, so the first append gives a plain SELECT.
            ComandoSQL = ComandoSQL & "SELECT " & vbNewLine
            ComandoSQL = ComandoSQL & "	P.[Código Produto], " & vbNewLine
            ComandoSQL = ComandoSQL & "	E.[Nome Produto], " & vbNewLine
            ComandoSQL = ComandoSQL & "	E.[Grupo], " & vbNewLine
            ComandoSQL = ComandoSQL & "	E.[Subgrupo], " & vbNewLine
            ComandoSQL = ComandoSQL & "	E.[CFOP], " & vbNewLine
            ComandoSQL = ComandoSQL & "	CAST(E.[CST] as [nvarchar](50)) as CST, " & vbNewLine
            ComandoSQL = ComandoSQL & "	E.[Unidade Compra] as [Unidade], " & vbNewLine
            ' Quantidade is what is still to be delivered. For example, 10 ordered and 4 delivered
            ' gives 6. The WHERE clause drops lines where this is 0 or less, so a 10/10 line never
            ' appears.
            ComandoSQL = ComandoSQL & "	(P.[Quantidade Pedido] - P.[Quantidade Entregue]) as [Quantidade], " & vbNewLine
            ComandoSQL = ComandoSQL & "	P.[Preço], " & vbNewLine
            ComandoSQL = ComandoSQL & "	P.[Valor], " & vbNewLine
            ComandoSQL = ComandoSQL & "	E.[Redução ICMS] as [Alíquota ICMS], " & vbNewLine
            ComandoSQL = ComandoSQL & "	E.[IPI] as [Alíquota IPI], " & vbNewLine
            ComandoSQL = ComandoSQL & "	P.[Valor IPI], " & vbNewLine
            ComandoSQL = ComandoSQL & "	P.Fornecedor, " & vbNewLine
            ComandoSQL = ComandoSQL & "	F.[Código Fornecedor], " & vbNewLine
            ComandoSQL = ComandoSQL & "	F.[Estado], " & vbNewLine
            ComandoSQL = ComandoSQL & "	F.[CGC], " & vbNewLine
            ComandoSQL = ComandoSQL & "	F.[Inscrição Estadual], " & vbNewLine
            ComandoSQL = ComandoSQL & "	L.[Nome Loja] as [Nome Loja], " & vbNewLine
            ComandoSQL = ComandoSQL & "	P.[Loja] as [Código Loja], " & vbNewLine
            ComandoSQL = ComandoSQL & "	E.[Tributo Compra], " & vbNewLine
            ComandoSQL = ComandoSQL & "	P.[Plano de Contas], " & vbNewLine
            ComandoSQL = ComandoSQL & "	P.[Plano de Contas2], " & vbNewLine
            ComandoSQL = ComandoSQL & "	P.[%]," & vbNewLine
            ComandoSQL = ComandoSQL & "	P.[Base Calculo ICMS], " & vbNewLine
            ComandoSQL = ComandoSQL & "	P.[Base Calculo ICMS ST], " & vbNewLine
            ComandoSQL = ComandoSQL & "	P.[Valor ICMS], " & vbNewLine
            ComandoSQL = ComandoSQL & "	P.[Valor ICMS ST], " & vbNewLine
            ComandoSQL = ComandoSQL & "	E.[Dividido por],  " & vbNewLine
            ' Acréscimo and Desconto are zero money columns. They give the grid editable columns
            ' with a numeric type even though the table has no such fields.
            ComandoSQL = ComandoSQL & "	CAST('0' as [money]) as [Valor Acrescimo],  " & vbNewLine
            ComandoSQL = ComandoSQL & "	CAST('0' as [money]) as [Valor Desconto]  " & vbNewLine
            ComandoSQL = ComandoSQL & "FROM " & vbNewLine
            ComandoSQL = ComandoSQL & "	[Pedidos Compras] P " & vbNewLine
            ComandoSQL = ComandoSQL & "INNER JOIN " & vbNewLine
            ComandoSQL = ComandoSQL & "	[Estoque] E " & vbNewLine
            ComandoSQL = ComandoSQL & "ON " & vbNewLine
            ComandoSQL = ComandoSQL & "	P.[Código Produto] = E.[Código Produto] AND P.[Loja] = E.[Loja] " & vbNewLine
            ComandoSQL = ComandoSQL & "INNER JOIN " & vbNewLine
            ComandoSQL = ComandoSQL & "	[Fornecedores] F " & vbNewLine
            ComandoSQL = ComandoSQL & "ON " & vbNewLine
            ComandoSQL = ComandoSQL & "	P.[Código Fornecedor] = F.[Código Fornecedor] " & vbNewLine
            ComandoSQL = ComandoSQL & "INNER JOIN " & vbNewLine
            ComandoSQL = ComandoSQL & "	[Lojas] L " & vbNewLine
            ComandoSQL = ComandoSQL & "ON " & vbNewLine
            ComandoSQL = ComandoSQL & "	P.[Loja] = L.[Código Loja] " & vbNewLine
            ComandoSQL = ComandoSQL & "WHERE " & vbNewLine
            ' Unlike CarregarPendente, this query has no store filter. It takes all order-zero
            ' lines of any store, joined to Estoque on both product and store.
            ComandoSQL = ComandoSQL & "	P.[Nº Pedido] = 0 AND(P.[Quantidade Pedido] - P.[Quantidade Entregue]) > 0"

            DataSET_Pedido = UsarCLS.RetornaDataSet(UsarCLS.ConexaoDados, ComandoSQL, UsarCLS.TemWEB)

            ' The grid is bound to the first table of the result, so RetornaDataSet must return at
            ' least one table or an exception is raised and caught below.
            GridControl1.DataSource = DataSET_Pedido.Tables(0)

            PropertyCalcula()

            ' A hidden store code means a single-store setup, so the configured store is used with
            ' no lookup.
            If txtCodigoLoja.Visible = False Then
                txtCodigoLoja.Text = UsarCLS.ConfigLoja
            Else
                'Recupera a loja
                If UsarCLS.CampoOptional(UsarCLS.ConexaoDados, "Execute Lojas_Seleciona_Registro " & CRTNumero(UsarCLS.ConfigLoja), UsarCLS.TemWEB, False, "Nome Loja", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "") = False Then MsgBox("O cadastro da loja não foi encontrado !", 48, UsarCLS.paf_nome) : Exit Function
                ' Reached only when the lookup found the store. The stored procedure's "Nome Loja"
                ' value comes back through UsarCLS.Retorno1. When the lookup fails, Exit Function
                ' returns False while the grid stays bound to the lines already loaded.
                txtCodigoLoja.Text = UsarCLS.ConfigLoja
                txtLoja.Text = UsarCLS.Retorno1
            End If

            ' The supplier box becomes read-only, so the supplier can no longer be typed once the
            ' order is loaded.
            txtFornecedor.ReadOnly = True

            EmBranco(txtNumeroPedidoEncomenda)
            ' A new order takes the current date and time, formatted by CDate2, as its order date.
            txtDataPedido.Text = CDate2(Now)

            ' F4 and the products menu are only unlocked after the lines are in the grid.
            DesbloqueiaMenu(PbMenuOperacoesProdutos, Shortcut.F4)

            retorno = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Return retorno
    End Function
    ''' <summary>
    ''' Loads a pending purchase order into the grid and header boxes. Tela True opens the picker
    ''' screen first. Tela False reuses the order number already held in ArmazenaCodigoCardapio and
    ''' also checks it for pending inventory.
    ''' </summary>
    Private Function CarregarPendente(ByVal Tela As Boolean) As Boolean
        Dim Retorno As Boolean = False
        Dim ComandoSQL As String
        Try
            PedidoSelecionado = 0

            If Tela = True Then
                FrmPendentge()
            End If

            ' The order number comes from ArmazenaCodigoCardapio. If it is blank after trimming,
            ' nothing was chosen and the function returns False, so FrmPedido re-enables the type
            ' selector.
            If Trim(ArmazenaCodigoCardapio) <> "" Then
                PedidoSelecionado = ArmazenaCodigoCardapio
            Else
                Retorno = False
                Exit Function
            End If

            ' The inventory check runs only when no picker was shown. Any outstanding line of this
            ' order whose product has a pending inventory in the configured store blocks the load.
            If Tela = False Then
                ComandoSQL = ComandoSQL & "SELECT "
                ComandoSQL = ComandoSQL & "	P.[Código Produto] "
                ComandoSQL = ComandoSQL & "FROM "
                ComandoSQL = ComandoSQL & "	[Pedidos Compras] P "
                ComandoSQL = ComandoSQL & "INNER JOIN "
                ComandoSQL = ComandoSQL & "	[Inventario Pendente] I ON "
                ComandoSQL = ComandoSQL & "    P.[Código Produto] = I.[Código Produto] AND P.[Loja] = I.[Loja] "
                ComandoSQL = ComandoSQL & "WHERE "
                ComandoSQL = ComandoSQL & "	P.[Nº Pedido] = " & CRTNumero(PedidoSelecionado) & " AND "
                ComandoSQL = ComandoSQL & "   (P.[Quantidade Pedido] - P.[Quantidade Entregue]) > 0 AND "
                ComandoSQL = ComandoSQL & "    P.[Loja] = " & CRTNumero(UsarCLS.ConfigLoja)

                Dim DataSET_Inventario As New DataSet
                DataSET_Inventario = UsarCLS.RetornaDataSet(UsarCLS.ConexaoDados, ComandoSQL, UsarCLS.TemWEB)

                If DataSET_Inventario.Tables(0).Rows.Count <> 0 Then
                    MsgBox("Foram encontrados produtos com inventário pendente neste pedido, não é possível continuar a entrada atual ! ", MsgBoxStyle.ApplicationModal + MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                    DataSET_Inventario.Dispose()
                    ' Clearing the stored order number means the next attempt cannot silently
                    ' reuse the blocked order.
                    ArmazenaCodigoCardapio = Nullo
                    Retorno = False
                    Exit Function
                Else
                    DataSET_Inventario.Dispose()
                End If

            End If

            ' The two queries differ in one thing. With a visible store code the Lojas table is
            ' joined and "Nome Loja" is returned; the other query has no such column. ICMS bases
            ' and values start at zero, and the account plans come from Estoque, not from the
            ' order line.
            If txtCodigoLoja.Visible = True Then
                ComandoSQL = "SELECT  " & vbNewLine
                ComandoSQL = ComandoSQL & "    P.[Código Produto], " & vbNewLine
                ComandoSQL = ComandoSQL & "    P.[Data Pedido],  " & vbNewLine
                ComandoSQL = ComandoSQL & "    E.[Nome Produto], " & vbNewLine
                ComandoSQL = ComandoSQL & "    E.[Grupo],  " & vbNewLine
                ComandoSQL = ComandoSQL & "    E.[Subgrupo],  " & vbNewLine
                ComandoSQL = ComandoSQL & "    E.[CFOP],  " & vbNewLine
                ComandoSQL = ComandoSQL & "    E.[CST], " & vbNewLine
                ComandoSQL = ComandoSQL & "    E.[Unidade Compra] AS [Unidade],  " & vbNewLine
                ComandoSQL = ComandoSQL & "   (P.[Quantidade Pedido] - P.[Quantidade Entregue]) as [Quantidade],  " & vbNewLine
                ComandoSQL = ComandoSQL & "    P.[Preço],  " & vbNewLine
                ComandoSQL = ComandoSQL & "    P.[Valor],  " & vbNewLine
                ComandoSQL = ComandoSQL & "    E.[Redução ICMS] AS [Alíquota ICMS],  " & vbNewLine
                ComandoSQL = ComandoSQL & "    E.[IPI] AS [Alíquota IPI],  " & vbNewLine
                ComandoSQL = ComandoSQL & "    P.[Valor IPI],  " & vbNewLine
                ComandoSQL = ComandoSQL & "    P.[Fornecedor],  " & vbNewLine
                ComandoSQL = ComandoSQL & "    F.[Código Fornecedor], " & vbNewLine
                ComandoSQL = ComandoSQL & "    F.[Estado],  " & vbNewLine
                ComandoSQL = ComandoSQL & "    F.[CGC],  " & vbNewLine
                ComandoSQL = ComandoSQL & "    F.[Inscrição Estadual],  " & vbNewLine
                ComandoSQL = ComandoSQL & "    L.[Nome Loja] as [Nome Loja],  " & vbNewLine
                ComandoSQL = ComandoSQL & "    P.[Loja] as [Código Loja],  " & vbNewLine
                ComandoSQL = ComandoSQL & "    E.[Tributo Compra],  " & vbNewLine
                ComandoSQL = ComandoSQL & "    E.[Plano de Contas],  " & vbNewLine
                ComandoSQL = ComandoSQL & "    E.[Plano de Contas2], " & vbNewLine
                ComandoSQL = ComandoSQL & "    CAST('0' as [money]) as [Base Calculo ICMS], " & vbNewLine
                ComandoSQL = ComandoSQL & "	CAST('0' as [money]) as [Base Calculo ICMS ST], " & vbNewLine
                ComandoSQL = ComandoSQL & "	CAST('0' as [money]) as [Valor ICMS], " & vbNewLine
                ComandoSQL = ComandoSQL & "	CAST('0' as [money]) as [Valor ICMS ST], " & vbNewLine
                ComandoSQL = ComandoSQL & "    E.[Dividido por], " & vbNewLine
                ComandoSQL = ComandoSQL & "	CAST('0' as [money]) as [Valor Acrescimo],  " & vbNewLine
                ComandoSQL = ComandoSQL & "	CAST('0' as [money]) as [Valor Desconto]  " & vbNewLine
                ComandoSQL = ComandoSQL & "FROM " & vbNewLine
                ComandoSQL = ComandoSQL & "    [Pedidos Compras] P " & vbNewLine
                ComandoSQL = ComandoSQL & "INNER JOIN " & vbNewLine
                ComandoSQL = ComandoSQL & "    [Estoque] E " & vbNewLine
                ComandoSQL = ComandoSQL & "ON " & vbNewLine
                ComandoSQL = ComandoSQL & "    P.[Código Produto] = E.[Código Produto] AND " & vbNewLine
                ComandoSQL = ComandoSQL & "    P.[Loja] = E.[Loja] " & vbNewLine
                ComandoSQL = ComandoSQL & "INNER JOIN " & vbNewLine
                ComandoSQL = ComandoSQL & "    [Fornecedores] F " & vbNewLine
                ComandoSQL = ComandoSQL & "ON " & vbNewLine
                ComandoSQL = ComandoSQL & "    P.[Código Fornecedor] = F.[Código Fornecedor] " & vbNewLine
                ComandoSQL = ComandoSQL & "INNER JOIN " & vbNewLine
                ComandoSQL = ComandoSQL & "    [Lojas] L " & vbNewLine
                ComandoSQL = ComandoSQL & "ON " & vbNewLine
                ComandoSQL = ComandoSQL & "    P.[Loja] = L.[Código Loja]" & vbNewLine
                ComandoSQL = ComandoSQL & "WHERE " & vbNewLine
                ' Both branches filter only by order number and outstanding quantity. The store is
                ' not checked here, so an order number shared by several stores returns the lines
                ' of all of them.
                ComandoSQL = ComandoSQL & "    P.[Nº Pedido] = " & CRTNumero(PedidoSelecionado) & vbNewLine & " AND "
                ComandoSQL = ComandoSQL & "    (P.[Quantidade Pedido] - P.[Quantidade Entregue]) > 0" & vbNewLine
            Else
                ComandoSQL = "SELECT " & vbNewLine
                ComandoSQL = ComandoSQL & "    P.[Código Produto],  " & vbNewLine
                ComandoSQL = ComandoSQL & "    P.[Data Pedido],  " & vbNewLine
                ComandoSQL = ComandoSQL & "    E.[Nome Produto], " & vbNewLine
                ComandoSQL = ComandoSQL & "    E.[Grupo], " & vbNewLine
                ComandoSQL = ComandoSQL & "    E.[Subgrupo],  " & vbNewLine
                ComandoSQL = ComandoSQL & "    E.[CFOP],  " & vbNewLine
                ComandoSQL = ComandoSQL & "    E.[CST],  " & vbNewLine
                ComandoSQL = ComandoSQL & "    E.[Unidade Compra] as [Unidade], " & vbNewLine
                ComandoSQL = ComandoSQL & "   (P.[Quantidade Pedido] - P.[Quantidade Entregue]) as [Quantidade],  " & vbNewLine
                ComandoSQL = ComandoSQL & "    P.[Preço], " & vbNewLine
                ComandoSQL = ComandoSQL & "    P.[Valor],  " & vbNewLine
                ComandoSQL = ComandoSQL & "    E.[Redução ICMS] AS [Alíquota ICMS],  " & vbNewLine
                ComandoSQL = ComandoSQL & "    E.[IPI] AS [Alíquota IPI],  " & vbNewLine
                ComandoSQL = ComandoSQL & "    P.[Valor IPI], " & vbNewLine
                ComandoSQL = ComandoSQL & "    P.[Fornecedor],  " & vbNewLine
                ComandoSQL = ComandoSQL & "    F.[Código Fornecedor],  " & vbNewLine
                ComandoSQL = ComandoSQL & "    F.[Estado],  " & vbNewLine
                ComandoSQL = ComandoSQL & "    F.[CGC],  " & vbNewLine
                ComandoSQL = ComandoSQL & "    F.[Inscrição Estadual],  " & vbNewLine
                ComandoSQL = ComandoSQL & "    P.[Loja] as [Código Loja],  " & vbNewLine
                ComandoSQL = ComandoSQL & "    E.[Tributo Compra],  " & vbNewLine
                ComandoSQL = ComandoSQL & "    E.[Plano de Contas],  " & vbNewLine
                ComandoSQL = ComandoSQL & "    E.[Plano de Contas2], " & vbNewLine
                ComandoSQL = ComandoSQL & "    CAST('0' as [money]) as [Base Calculo ICMS], " & vbNewLine
                ComandoSQL = ComandoSQL & "	CAST('0' as [money]) as [Base Calculo ICMS ST], " & vbNewLine
                ComandoSQL = ComandoSQL & "	CAST('0' as [money]) as [Valor ICMS], " & vbNewLine
                ComandoSQL = ComandoSQL & "	CAST('0' as [money]) as [Valor ICMS ST], " & vbNewLine
                ComandoSQL = ComandoSQL & "    E.[Dividido por], " & vbNewLine
                ComandoSQL = ComandoSQL & "	CAST('0' as [money]) as [Valor Acrescimo],  " & vbNewLine
                ComandoSQL = ComandoSQL & "	CAST('0' as [money]) as [Valor Desconto]  " & vbNewLine
                ComandoSQL = ComandoSQL & "FROM " & vbNewLine
                ComandoSQL = ComandoSQL & "    [Pedidos Compras] P " & vbNewLine
                ComandoSQL = ComandoSQL & "INNER JOIN " & vbNewLine
                ComandoSQL = ComandoSQL & "    [Estoque] E " & vbNewLine
                ComandoSQL = ComandoSQL & "ON " & vbNewLine
                ComandoSQL = ComandoSQL & "    P.[Código Produto] = E.[Código Produto] AND " & vbNewLine
                ComandoSQL = ComandoSQL & "    P.[Loja] = E.[Loja] " & vbNewLine
                ComandoSQL = ComandoSQL & "INNER JOIN " & vbNewLine
                ComandoSQL = ComandoSQL & "    [Fornecedores] F " & vbNewLine
                ComandoSQL = ComandoSQL & "ON " & vbNewLine
                ComandoSQL = ComandoSQL & "    P.[Código Fornecedor] = F.[Código Fornecedor]" & vbNewLine
                ComandoSQL = ComandoSQL & "WHERE " & vbNewLine
                ComandoSQL = ComandoSQL & "    P.[Nº Pedido] = " & CRTNumero(PedidoSelecionado) & " AND " & vbNewLine
                ComandoSQL = ComandoSQL & "    (P.[Quantidade Pedido] - P.[Quantidade Entregue]) > 0" & vbNewLine
            End If

            ' The final SQL text is written to a fixed file path before it runs. If the write
            ' throws, the catch below shows the message and the function returns False.
            UsarCLS.Grava_Arquivo_Texto("C:\ms\sellerionet\Comando.txt", ComandoSQL)

            ' The grid is detached before the data set is replaced, so it never points at the old
            ' table while the new one is being fetched.
            GridControl1.DataSource = Nothing

            DataSET_Pedido = New DataSet
            DataSET_Pedido = UsarCLS.RetornaDataSet(UsarCLS.ConexaoDados, ComandoSQL, UsarCLS.TemWEB)

            GridControl1.DataSource = DataSET_Pedido.Tables(0)

            ' The order number is shown in the order-number box even when the query returns no
            ' rows.
            txtNumeroPedidoEncomenda.Text = PedidoSelecionado

            ' Both calculation routines run only after the grid is bound to the freshly loaded
            ' table.
            CalculaLinhas()

            PropertyCalcula()


            ' Header fields are copied from the first row only. With zero rows they keep their
            ' previous values and the function still returns True.
            If DataSET_Pedido.Tables(0).Rows.Count > 0 Then
                If IsDBNull(DataSET_Pedido.Tables(0).Rows(0)("Data Pedido")) = False Then
                    txtDataPedido.Text = Convert.ToString(DataSET_Pedido.Tables(0).Rows(0)("Data Pedido"))
                End If

                If IsDBNull(DataSET_Pedido.Tables(0).Rows(0)("Fornecedor")) = False Then
                    txtFornecedor.Text = Convert.ToString(DataSET_Pedido.Tables(0).Rows(0)("Fornecedor"))
                End If
                If IsDBNull(DataSET_Pedido.Tables(0).Rows(0)("Código Fornecedor")) = False Then
                    txtCodigoFornecedor.Text = Convert.ToString(DataSET_Pedido.Tables(0).Rows(0)("Código Fornecedor"))
                End If
                If IsDBNull(DataSET_Pedido.Tables(0).Rows(0)("Inscrição Estadual")) = False Then
                    txtInscricaoFornecedor.Text = Convert.ToString(DataSET_Pedido.Tables(0).Rows(0)("Inscrição Estadual"))
                    ' CampoFormata runs only when Inscrição Estadual is not null, so the CNPJ mask
                    ' is chosen before the CGC value is written into that box.
                    CampoFormata()
                End If
                If IsDBNull(DataSET_Pedido.Tables(0).Rows(0)("CGC")) = False Then
                    txtCNPJFornecedor.Text = Convert.ToString(DataSET_Pedido.Tables(0).Rows(0)("CGC"))
                End If
                If IsDBNull(DataSET_Pedido.Tables(0).Rows(0)("Estado")) = False Then
                    txtEstadoFornecedor.Text = Convert.ToString(DataSET_Pedido.Tables(0).Rows(0)("Estado"))
                End If
                ' "Nome Loja" exists only in the query used when the store code is visible. This
                ' guard keeps the code from reading a column the other query never returns.
                If txtCodigoLoja.Visible = True Then
                    If IsDBNull(DataSET_Pedido.Tables(0).Rows(0)("Nome Loja")) = False Then
                        txtLoja.Text = Convert.ToString(DataSET_Pedido.Tables(0).Rows(0)("Nome Loja"))
                    End If
                End If
                If IsDBNull(DataSET_Pedido.Tables(0).Rows(0)("Código Loja")) = False Then
                    txtCodigoLoja.Text = Convert.ToString(DataSET_Pedido.Tables(0).Rows(0)("Código Loja"))
                End If

            End If

            txtFornecedor.ReadOnly = True

            DesbloqueiaMenu(PbMenuOperacoesProdutos, Shortcut.F4)

            Retorno = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Return Retorno
    End Function
    ''' <summary>
    ''' Chooses the mask of the supplier's CNPJ box from the text in the Inscrição box. For example,
    ''' " pr " is trimmed and uppercased to "PR" and gets the CPF mask; any other text gets CNPJ.
    ''' </summary>
    Private Sub CampoFormata()
        Try

            If UCase(Trim(txtInscricaoFornecedor.Text)) = "PR" Then
                txtCNPJFornecedor.Formatacao = Controles.TextoNumerico.TipoFormatacao.CPF
            Else
                txtCNPJFornecedor.Formatacao = Controles.TextoNumerico.TipoFormatacao.CNPJ
            End If

        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Enter opens the carrier picker only when the box is empty, while F2 always opens it. Back or
    ''' Delete clears the name, CNPJ and state together.
    ''' </summary>
    Private Sub txtTransportadora_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles txtTransportadora.KeyDown
        Try
            If e.KeyCode = Keys.Enter And txtTransportadora.Text = "" Then
                TransportadoraSelect()
                e.Handled = False
            ElseIf e.KeyCode = Keys.F2 Then
                TransportadoraSelect()
                e.Handled = False
            ElseIf e.KeyCode = Keys.Back Or e.KeyCode = Keys.Delete Then
                Me.TransportadoraCancela()
                e.Handled = False
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub TransportadoraCancela()
        Try
            EmBranco(txtTransportadora)
            EmBranco(txtCNPJTransportadora)
            EmBranco(txtEstadoTransportadora)
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Fills the carrier fields from a "Fornecedor" picker. The UsarCLS.Retorno2 to Retorno5 slots
    ''' are cleared first, so values from an earlier lookup are not copied in if this one leaves
    ''' them unchanged.
    ''' </summary>
    Private Sub TransportadoraSelect()
        Try
            UsarCLS.Retorno2 = VazioTxt
            UsarCLS.Retorno3 = VazioTxt
            UsarCLS.Retorno4 = VazioTxt
            UsarCLS.Retorno5 = VazioTxt
            TelaEscolheItem("Fornecedor", txtTransportadora, "")

            ' The mask is set from Retorno4 before Retorno3 is written into the CNPJ box, so the
            ' new text is shown in the chosen format. Retorno5 supplies the state.
            CampoFormata2(UsarCLS.Retorno4)
            txtCNPJTransportadora.Text = UsarCLS.Retorno3
            txtEstadoTransportadora.Text = UsarCLS.Retorno5
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Same rule as CampoFormata, but applied to the carrier's CNPJ box: text equal to "PR" after
    ''' trimming and uppercasing selects CPF, anything else CNPJ.
    ''' </summary>
    Private Sub CampoFormata2(ByVal Texto As String)
        Try

            If UCase(Trim(Texto)) = "PR" Then
                txtCNPJTransportadora.Formatacao = Controles.TextoNumerico.TipoFormatacao.CPF
            Else
                txtCNPJTransportadora.Formatacao = Controles.TextoNumerico.TipoFormatacao.CNPJ
            End If

        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' After a plan-one code is chosen, PlanoUmEdita receives both plan texts and both boxes. Back
    ''' or Delete clears only the first plan and leaves the second one as it is.
    ''' </summary>
    Private Sub txtPlano1_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles txtPlano1.KeyDown
        Try
            If e.KeyCode = Keys.Enter And txtPlano1.Text = "" Then
                TelaEscolheItem("PlanoContas1", txtPlano1, "")
                PlanoUmEdita(txtPlano1.Text, txtPlano2.Text, txtPlano1, txtPlano2)
                e.Handled = False
            ElseIf e.KeyCode = Keys.F2 Then
                TelaEscolheItem("PlanoContas1", txtPlano1, "")
                PlanoUmEdita(txtPlano1.Text, txtPlano2.Text, txtPlano1, txtPlano2)
                e.Handled = False
            ElseIf e.KeyCode = Keys.Back Or e.KeyCode = Keys.Delete Then
                EmBranco(txtPlano1)
                e.Handled = False
            End If

        Catch ex As Exception
        End Try
    End Sub
    Private Sub txtPlano2_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles txtPlano2.KeyDown
        ' RotinaErro is set before the Try so it already names this routine if anything inside
        ' fails.
        UsarCLS.RotinaErro = "txtPlanoContas2_KeyDown1"
        Try
            If e.KeyCode = Keys.Enter And txtPlano2.Text = "" Then
                ' When PlanoContasSelect returns False the handler exits early. Handled is set to
                ' False on both outcomes, so the key is never consumed here.
                If PlanoContasSelect(txtPlano1, txtPlano2, txtPlano1.Text, txtPlano2.Text) = False Then
                    e.Handled = False
                    Exit Sub
                End If
                e.Handled = False
            ElseIf e.KeyCode = Keys.F2 Then
                If PlanoContasSelect(txtPlano1, txtPlano2, txtPlano1.Text, txtPlano2.Text) = False Then
                    e.Handled = False
                    Exit Sub
                End If
                e.Handled = False
            ElseIf e.KeyCode = Keys.Back Then
                EmBranco(txtPlano2)
                e.Handled = False
            End If
        Catch Erro As Exception
        End Try
    End Sub
End Class
