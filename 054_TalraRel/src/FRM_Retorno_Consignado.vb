' Drives the return of consigned goods for an invoiced sales order: the user loads an order,
' records for each consigned item how much came back, and then settles it. An order comes from the
' search dialog or from the number box, and PopulaPedido lists only eligible consignment items in
' lstProduto. A row is double-clicked, the returned quantity is typed, and Enter saves it through
' CONSIGNACAO_ITEM_RETORNO. FinalizaConsignacao then creates one order for the retained quantities
' and another for the returned ones, emits the return NF-e and closes the original order. Several
' methods use the ListView sub-item columns as per-row working storage, together with PedidoAtual,
' ItemAtual, IndexGrid and the AcaoUsuario state.
Imports ClassesMisterChefNet
Imports ClassesMisterChefNet.Configuracoes
Imports ClassesMisterChefNet.ClasseFuncoesGerais

''' <summary>
''' The form has three states in AcaoUsuario. SemAcao means no order is loaded, Pesquisa means an
''' order is listed, and Selecionado means a row is chosen for entry. HabilitaMenu turns that state,
''' together with blnConsignado, into the enabled controls, so every state change is followed by a
''' call to it.
''' </summary>
Public Class FRM_Retorno_Consignado

#Region " Código gerado pelo Windows Form Designer "

    Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

#End Region

#Region "Propriedades"
    Private AllowClose As Boolean
    Private PedidoAtual As Pedido
    Private ItemAtual As ItemPedido
    Private AcaoUsuario As OperacaoStatus
    ''' <summary>
    ''' Copied from the loaded order's Consignado flag. When it is True, the rows cannot be selected
    ''' and both the returned-quantity box and the settle button stay disabled.
    ''' </summary>
    Private blnConsignado As Boolean

    Public Enum OperacaoStatus
        SemAcao = 0
        Pesquisa = 1
        Selecionado = 2
    End Enum
#End Region

    Private rowID As Integer

    Private identID As Integer

    ''' <summary>
    ''' Opens the order search modally and loads the chosen order, if there is one, through the same
    ''' PopulaPedido path as typing a number.
    ''' </summary>
    Private Sub btnMenuConsultar_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuConsultar.ItemClick
        Dim Consulta As New FRM_Consulta_Pedido_Venda
        Consulta.ShowDialog()
        If Consulta.PedidoSelecionado IsNot Nothing Then
            PopulaPedido(Consulta.PedidoSelecionado)
        End If
    End Sub

    Private Sub btnMenuFim_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuFim.ItemClick
        Try
            CloseFRM()
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub

    ''' <summary>
    ''' ValidaRetorno with its default of True demands that every listed row already has a returned
    ''' quantity. Only after that check passes and the user confirms does the settlement run.
    ''' </summary>
    Private Sub btnMenuEfetivarDevolucao_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuEfetivarDevolucao.ItemClick
        If ValidaRetorno() AndAlso MsgBox("Confirma a Devolução dos Itens?", vbYesNo, Config.paf_nome) = MsgBoxResult.Yes Then
            FinalizaConsignacao()
        End If
    End Sub

    ''' <summary>
    ''' ValidaRetorno(False) returns True when at least one row already has a saved quantity. In
    ''' that case the user must confirm, and the saved entries are undone through LimparEntradas
    ''' before the form is reset. Answering No leaves everything as it is.
    ''' </summary>
    Private Sub btnMenuOperacoesCancelar_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuOperacoesCancelar.ItemClick
        If ValidaRetorno(False) Then
            If MsgBox("Existem atualizações de entrada para o presente pedido. Confirma o cancelamento?", vbYesNo, Config.paf_nome) <> MsgBoxResult.Yes Then
                Exit Sub
            Else
                LimparEntradas()
            End If
        End If
        FrmErase()
    End Sub

    ''' <summary>
    ''' Sends CONSIGNACAO_ITEM_RETORNO for every listed row with only order, store and item sequence
    ''' (column 1). Unlike TrataRetorno, no quantity argument is passed. Rows that never got an
    ''' entry are included too. The loop stops at the first call that fails, so rows after it are
    ''' not sent.
    ''' </summary>
    Private Sub LimparEntradas()
        For I = 0 To lstProduto.Items.Count - 1
            Dim StrSQL As String = "Execute CONSIGNACAO_ITEM_RETORNO "
            StrSQL = StrSQL + FuncoesDados.Formata_Numerico_Dados(PedidoAtual.CodigoPedido.ToString)
            StrSQL = StrSQL + "," + FuncoesDados.Formata_Numerico_Dados(PedidoAtual.CodigoLoja.ToString)
            StrSQL = StrSQL + "," + FuncoesDados.Formata_Numerico_Dados(lstProduto.Items.Item(I).SubItems(1).Text)
            If Not InserirAtualizaRegistro(Config.ConexaoDados, StrSQL, False) Then
                Exit For
            End If
        Next
    End Sub

    ''' <summary>
    ''' Clears the shared ComCLS.FrmVenda marker that the Load handler sets, whatever way the form
    ''' is closed.
    ''' </summary>
    Private Sub FRM_Retorno_Consignado_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ComCLS.FrmVenda = Nothing
    End Sub

    Private Sub FRM_Retorno_Consignado_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        DevExpress.Skins.SkinManager.Default.RegisterAssembly(GetType(DevExpress.UserSkins.TaldaviaMisterChefSkindefault).Assembly)
        ' Marks the shared ComCLS.FrmVenda value while this form is open, then starts from a blank
        ' SemAcao state.
        ComCLS.FrmVenda = "PedidoVenda"
        FrmErase()
    End Sub

    ''' <summary>
    ''' Selects a row for return entry. The row index also lands in IndexGrid through
    ''' RetornaLinhaSelecionada, and TrataRetorno and ValidaLancamentoQuantidade later depend on it.
    ''' </summary>
    Private Sub lstProduto_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstProduto.DoubleClick
        If blnConsignado Then Exit Sub

        Dim linha As Integer = RetornaLinhaSelecionada()
        ' A row is accepted only after an order is loaded, in the Pesquisa or Selecionado state.
        ' With no row selected, the entry fields are cleared and the state is left unchanged.
        If linha > -1 And (AcaoUsuario = OperacaoStatus.Pesquisa Or AcaoUsuario = OperacaoStatus.Selecionado) Then
            ' Loads the product's pesável and fractional-sale flags for the code in column 2. If
            ' the lookup fails, nothing changes, not even the menu.
            If Not SelecionaProduto(lstProduto.Items(linha).SubItems(2).Text) Then Exit Sub
            txtItemPedido.Text = lstProduto.Items(linha).SubItems(1).Text
            txtProduto.Text = lstProduto.Items(linha).SubItems(3).Text
            txtQuantidade.Text = lstProduto.Items(linha).SubItems(4).Text
            ' Moving to Selecionado makes HabilitaMenu enable the returned-quantity box and put
            ' the focus on it, unless the order is already marked consigned.
            AcaoUsuario = OperacaoStatus.Selecionado
        Else
            txtItemPedido.Text = String.Empty
            txtProduto.Text = String.Empty
            txtQuantidade.Text = String.Empty
            txtQuantidadeRetornada.Text = String.Empty
        End If

        Me.HabilitaMenu()
    End Sub

    Private Sub txtQuantidadeRetornada_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtQuantidadeRetornada.KeyDown
        Try
            '-- Tecla Esc --
            If e.KeyValue = System.Windows.Forms.Keys.Escape Then
                LimpaEntrada()
                e.Handled = False
                LimpaeFoco(txtQuantidadeRetornada, False)
                Exit Sub
            End If

            '-- Tecla Enter --
            If e.KeyCode = System.Windows.Forms.Keys.Enter Then
                TrataRetorno()
                e.Handled = False
                Exit Sub
            End If
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", True)
        End Try
    End Sub

    Private Sub txtNumeroPedido_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtNumeroPedido.KeyDown
        Try
            '-- Tecla Esc --
            If e.KeyValue = System.Windows.Forms.Keys.Escape Then
                txtNumeroPedido.Text = ""
                e.Handled = False
                LimpaeFoco(txtNumeroPedido, False)
                Exit Sub
            End If

            '-- Tecla Enter --
            If e.KeyCode = System.Windows.Forms.Keys.Enter Then
                If txtNumeroPedido.Text <> "" Then
                    ' Convert.ToInt32 throws on non-numeric or out-of-range text, and the Catch
                    ' below logs the error.
                    PesquisaPedido(Convert.ToInt32(txtNumeroPedido.Text))
                End If
                e.Handled = False
                ' After an order with eligible items is loaded, HabilitaMenu disables the number
                ' box, so the focus is not sent back to it. PopulaPedido re-enables it only when
                ' no consignment item was found.
                If txtNumeroPedido.Enabled Then LimpaeFoco(txtNumeroPedido, False)
                Exit Sub
            End If
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", True)
        End Try
    End Sub

    Private Sub btnMenuProximo_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuProximo.ItemClick

    End Sub

    Private Sub btnMenuAnterior_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuAnterior.ItemClick

    End Sub

    ''' <summary>
    ''' Looks the client up by code through a stored procedure and writes the name into txtCliente.
    ''' Declared without a return type, so it returns Object: False when no row comes back or an
    ''' exception is logged, otherwise True. PopulaPedido ignores the result.
    ''' </summary>
    Private Function BuscaCliente(ByVal criterio As String)
        Dim resp As Object = False
        Try
            Dim strSQL As String = "Execute Cadastro_Portaria_Seleciona_Cliente "
            ' The first argument names the search column and the third restricts the search to the
            ' configured store.
            strSQL = strSQL + FuncoesDados.crtTexto("Código Cliente")
            strSQL = strSQL + "," + FuncoesDados.crtTexto(criterio)
            strSQL = strSQL + "," + FuncoesDados.crtNumero(ClasseFuncoesGerais.ConfigLoja)

            Dim DS As New DataSet
            DS = FuncoesDados.ComCLS.RetornaDataSet(Config.ConexaoDados, strSQL, False, True)
            With DS
                If .Tables(0).Rows.Count = 0 Then
                    Return False
                End If
                If Not IsDBNull(.Tables(0).Rows(0)("Nome Cliente")) Then
                    txtCliente.Text = Convert.ToString(.Tables(0).Rows(0)("Nome Cliente"))
                End If

                ' PopulaPedido already creates a new Pedido before calling this, so here a new one
                ' is created only when BuscaCliente is reached with none loaded.
                If PedidoAtual Is Nothing Then
                    PedidoAtual = New Pedido
                End If


                Try
                    DS.Dispose()
                Catch ex As Exception
                End Try

                Return True
            End With
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", True)
        End Try
        Return resp
    End Function

    ''' <summary>
    ''' Appends one row and fixes the column layout every other method relies on. Column 1 holds the
    ''' item sequence, 2 the product code, 3 the name, 4 the consigned quantity, 5 the retained
    ''' quantity, 6 the returned quantity and 7 a second copy of the quantity. Columns 8 to 11 hold
    ''' price, item discount, order discount and unit price. Column 12 is -1 until a return is
    ''' entered, and column 13 holds DescontoSocioTorcedor.
    ''' </summary>
    Private Sub AdicionarItemNaLista(ByVal item As ItemPedido, ByVal Armazenavel As Boolean)
        Dim lviItem As New ListViewItem
        lviItem.SubItems.Add(item.SeqItemPedido.ToString)
        lviItem.SubItems.Add(item.CodigoProduto)
        lviItem.SubItems.Add(item.NomeProduto)
        ' Pesável products show three decimals. For example, a quantity of 12 shows as 12.000 for
        ' a pesável product and as 12 otherwise, with the separators of the current culture.
        ' ArmazenaPesavel must therefore be loaded by SelecionaProduto before this call.
        If Armazenavel Then
            lviItem.SubItems.Add(Format(Convert.ToDecimal(item.Quantidade.ToString), "###,###,##0.000"))
        Else
            lviItem.SubItems.Add(Format(Convert.ToDecimal(item.Quantidade.ToString), "###,###,##0"))
        End If
        lviItem.SubItems.Add("")
        lviItem.SubItems.Add(0)
        If Armazenavel Then
            lviItem.SubItems.Add(Format(Convert.ToDecimal(item.Quantidade.ToString), "###,###,##0.000"))
        Else
            lviItem.SubItems.Add(Format(Convert.ToDecimal(item.Quantidade.ToString), "###,###,##0"))
        End If
        lviItem.SubItems.Add(item.Preco.ToString)
        lviItem.SubItems.Add(item.DescontoItem.ToString)
        lviItem.SubItems.Add(item.DescontoPedido.ToString)
        lviItem.SubItems.Add(item.PrecoUnitario.ToString)
        ' The -1 in column 12 marks a row with no entry yet. ValidaRetorno lists rows still
        ' holding it, and TrataRetorno overwrites it with the returned quantity.
        lviItem.SubItems.Add(-1)
        lviItem.SubItems.Add(item.DescontoSocioTorcedor.ToString)
        lstProduto.Items.Add(lviItem)
        lstProduto.EnsureVisible(lstProduto.Items.Count - 1)
        System.Threading.Thread.Sleep(100)
        ' Image 1 marks a pending row. TrataRetorno switches it to image 0 once the return is
        ' saved.
        lstProduto.Items.Item(lstProduto.Items.Count - 1).ImageIndex = 1
    End Sub

    ''' <summary>
    ''' Resets ItemAtual and PedidoAtual, then accepts only orders in the Faturado status.
    ''' Encerrado, Cancelado and every other status show a message and stop, leaving PedidoAtual as
    ''' an empty Pedido and the list untouched. Declared without a return type, so callers get
    ''' Nothing.
    ''' </summary>
    Private Function PopulaPedido(ByVal PedidoRetorno As Pedido)
        Try
            If PedidoRetorno Is Nothing Then Exit Function
            ItemAtual = New ItemPedido
            PedidoAtual = New Pedido
            Select Case PedidoRetorno.Status
                Case StatusPedido.Faturado

                Case StatusPedido.Encerrado
                    MsgBox("O pedido já foi encerrado!", MsgBoxStyle.Information, Config.paf_nome)
                    Exit Function
                Case StatusPedido.Cancelado
                    MsgBox("Pedido cancelado!", MsgBoxStyle.Information, Config.paf_nome)
                    Exit Function
                Case Else
                    MsgBox("O Pedido não esta Faturado.", MsgBoxStyle.Information, Config.paf_nome)
                    Exit Function
            End Select
            PedidoAtual.CodigoPedido = PedidoRetorno.CodigoPedido
            PedidoAtual.Status = PedidoRetorno.Status
            PedidoAtual.CodigoLoja = PedidoRetorno.CodigoLoja
            PedidoAtual.CodigoCliente = PedidoRetorno.CodigoCliente
            PedidoAtual.Numero = PedidoRetorno.Numero
            PedidoAtual.Consignado = PedidoRetorno.Consignado
            ' Set here, before any item is listed, so the consigned flag also governs the final
            ' message and HabilitaMenu.
            blnConsignado = PedidoAtual.Consignado

            ' The client name goes straight to txtCliente; the returned value is not checked.
            BuscaCliente(PedidoRetorno.CodigoCliente)

            PedidoAtual.Total = PedidoRetorno.Total
            PedidoAtual.Bairro = PedidoRetorno.Bairro
            PedidoAtual.Cep = PedidoRetorno.Cep
            PedidoAtual.Cidade = PedidoRetorno.Cidade
            PedidoAtual.Complemento = PedidoRetorno.Complemento
            PedidoAtual.DataEntrega = PedidoRetorno.DataEntrega
            PedidoAtual.DataRetorno = PedidoRetorno.DataRetorno
            PedidoAtual.DataRetornoPrevisto = PedidoRetorno.DataRetornoPrevisto
            PedidoAtual.Logradouro = PedidoRetorno.Logradouro
            PedidoAtual.NomeCliente = PedidoRetorno.NomeCliente
            PedidoAtual.Observacao = PedidoRetorno.Observacao
            PedidoAtual.UF = PedidoRetorno.UF
            PedidoAtual.NotasFiscais = PedidoRetorno.NotasFiscais
            PedidoAtual.Consignado = PedidoRetorno.Consignado
            PedidoAtual.GuidVenda = PedidoRetorno.GuidVenda
            PedidoAtual.Itens = PedidoRetorno.Itens

            txtNumeroPedido.Text = PedidoAtual.CodigoPedido.ToString()
            txtValorTotal.Text = Format(Convert.ToDecimal(PedidoAtual.Total.ToString), "###,###,##0.00")
            txtDtRetorno.Value = PedidoAtual.DataRetornoPrevisto
            lstProduto.Items.Clear()

            Dim sql As String
            Dim ds As DataSet
            Dim StatusItem As String
            ' Every item of the order is checked, but only eligible consignment items reach the
            ' grid. They are copied one at a time into the single ItemAtual object, which is
            ' reused for each item.
            For Each item As ItemPedido In PedidoRetorno.Itens
                sql = ""
                StatusItem = ""
                '======================== Verificar se o item foi cancelado manual ========================================================
                sql = "SELECT" + vbCrLf
                sql = sql + "    Cancelado" + vbCrLf
                sql = sql + "From" + vbCrLf
                sql = sql + "    [ECF Log]" + vbCrLf
                sql = sql + "where" + vbCrLf
                sql = sql + "     (GuidNfe = " + FuncoesDados.Formata_Texto_Dados(item.GuideNfe) + ")" + vbCrLf
                sql = sql + "  UNION" + vbCrLf
                sql = sql + "SELECT" + vbCrLf
                sql = sql + "    Cancelado" + vbCrLf
                sql = sql + "From" + vbCrLf
                sql = sql + "    [ECF Log LOCAL]" + vbCrLf
                sql = sql + "where" + vbCrLf
                sql = sql + "     (GuidNfe = " + FuncoesDados.Formata_Texto_Dados(item.GuideNfe) + ")" + vbCrLf
                ds = FuncoesDados.ComCLS.RetornaDataSet(Config.ConexaoDados, sql, False, True)
                If ds.Tables(0).Rows.Count > 0 Then
                    StatusItem = ds.Tables(0).Rows(0).Item("Cancelado").ToString
                Else
                    StatusItem = "N"
                End If
                '==========================================================================================================================
                If Not ItemAtual.Status And item.TipoNota = TipoNota.Consignacao And StatusItem = "N" And Not item.Status Then
                    ItemAtual.CodigoProduto = item.CodigoProduto
                    ItemAtual.NomeProduto = item.NomeProduto
                    ItemAtual.Operador = item.Operador
                    ItemAtual.Preco = item.Preco
                    ItemAtual.Quantidade = item.Quantidade
                    ItemAtual.SeqItemPedido = item.SeqItemPedido
                    ItemAtual.TipoNota = item.TipoNota
                    ItemAtual.DescontoItem = item.DescontoItem
                    ItemAtual.Status = item.Status
                    ItemAtual.PercentualDesconto = item.PercentualDesconto
                    ItemAtual.DescontoSocioTorcedor = item.DescontoSocioTorcedor
                    ItemAtual.QuantidadeRetornada = item.QuantidadeRetornada
                    ItemAtual.Preco = item.Preco
                    ItemAtual.DescontoItem = item.DescontoItem
                    ItemAtual.DescontoPedido = item.DescontoPedido
                    ItemAtual.PrecoUnitario = item.PrecoUnitario
                    ItemAtual.GuidVenda = item.GuidVenda

                    ' Loads ArmazenaPesavel for this product so that AdicionarItemNaLista picks
                    ' the right quantity format.
                    Me.SelecionaProduto(ItemAtual.CodigoProduto)
                    Me.AdicionarItemNaLista(ItemAtual, ArmazenaPesavel)
                End If
            Next

            ' Moves to Pesquisa even when nothing was listed. This disables the consult button and
            ' the number box until the form is reset, except for the re-enable in the empty case
            ' below.
            AcaoUsuario = OperacaoStatus.Pesquisa
            Me.HabilitaMenu()

            Dim strMensagem As String
            ' An already-consigned order shows its message even when items were listed. Those rows
            ' stay read-only because blnConsignado blocks the double-click.
            If blnConsignado = True Then
                strMensagem = "Itens consignados já recebidos."
            Else
                ' With no eligible item, the order header fields are cleared and the number box is
                ' enabled again so another order can be typed.
                If lstProduto.Items.Count = 0 Then
                    '                   Popula Pedido n possui itens consignados para retorno
                    strMensagem = "Não há Itens Consignados no Pedido."
                    '                   Limpa campos de informações do Pedido
                    txtCliente.Text = String.Empty
                    txtObservacao.Text = String.Empty
                    txtValorTotal.Text = String.Empty
                    txtDtRetorno.Value = Now
                    txtNumeroPedido.Enabled = True
                End If
            End If
            ' strMensagem stays Nothing when items were listed for a non-consigned order. VB
            ' compares Nothing as equal to "", so no message box appears then.
            If strMensagem <> "" Then
                MsgBox(strMensagem, MsgBoxStyle.Information, Config.paf_nome)
            End If
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", True)
        End Try
    End Function

    Private Function ValidaRetorno(Optional ByVal todos As Boolean = True) As Boolean
        Dim obs As String
        Dim result As Boolean = False

        For I = 0 To lstProduto.Items.Count - 1
            ' obs starts as Nothing. VB string concatenation treats Nothing as empty, so the first
            ' pending row starts the list cleanly.
            If lstProduto.Items(I).SubItems(12).Text = "-1" Then
                obs = obs + vbCrLf + "Item " + lstProduto.Items(I).SubItems(1).Text & " - " + lstProduto.Items(I).SubItems(2).Text & " - " + lstProduto.Items(I).SubItems(3).Text
            Else
                result = True
            End If
        Next

        If todos And obs <> "" Then
            MsgBox("O(s) Item(s) abaixo não foram devolvidos." + obs, MsgBoxStyle.Information, Config.paf_nome)
            Return False
        Else
            Return result
        End If
    End Function

    ''' <summary>
    ''' Returns the form to SemAcao with an empty grid and blank fields. blnConsignado is left as it
    ''' is; the next PopulaPedido sets it again once an order passes the status check.
    ''' </summary>
    Private Sub FrmErase()
        Try
            ItemAtual = Nothing
            PedidoAtual = Nothing
            lstProduto.Items.Clear()

            txtCliente.Text = String.Empty
            txtNumeroPedido.Text = String.Empty
            txtQuantidade.Text = String.Empty
            txtDtRetorno.Value = Now
            txtItemPedido.Text = String.Empty
            txtObservacao.Text = String.Empty
            txtProduto.Text = String.Empty
            txtObservacao.Text = String.Empty
            txtQuantidade.Text = String.Empty
            txtQuantidadeRetornada.Text = String.Empty
            txtValorTotal.Text = String.Empty

            AcaoUsuario = OperacaoStatus.SemAcao
            Me.HabilitaMenu()
            txtNumeroPedido.Focus()

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", True)
        End Try
    End Sub

    ''' <summary>
    ''' Turns AcaoUsuario and blnConsignado into control states. Cancel is always enabled, consult
    ''' and the number box need SemAcao, and quantity entry and settling need Selecionado on a
    ''' non-consigned order. Focus then moves to the control that matches the state.
    ''' </summary>
    Private Function HabilitaMenu()
        btnMenuConsultar.Enabled = AcaoUsuario = OperacaoStatus.SemAcao
        btnMenuOperacoesCancelar.Enabled = True
        ' In VB, = binds tighter than And, so this reads as (AcaoUsuario = Selecionado) And (Not
        ' blnConsignado).
        btnMenuEfetivarDevolucao.Enabled = AcaoUsuario = OperacaoStatus.Selecionado And Not blnConsignado
        txtNumeroPedido.Enabled = AcaoUsuario = OperacaoStatus.SemAcao
        txtQuantidadeRetornada.Enabled = AcaoUsuario = OperacaoStatus.Selecionado And Not blnConsignado
        txtObservacao.Enabled = AcaoUsuario = OperacaoStatus.Selecionado

        If AcaoUsuario = OperacaoStatus.SemAcao Then txtNumeroPedido.Focus()
        If AcaoUsuario = OperacaoStatus.Selecionado Then txtQuantidadeRetornada.Focus()
    End Function

    ''' <summary>
    ''' Settles the order from the grid columns in two phases. Rows with a retained quantity (column
    ''' 5) go into one new order with item type 7. Rows with a returned quantity (column 6) go into
    ''' a second new order with item type 5, which is then used to emit the return NF-e. The
    ''' original order is then closed. The Finally block always resets the form, even after the
    ''' early Return and Exit Function paths.
    ''' </summary>
    Private Function FinalizaConsignacao()
        Dim StrSQL As String = ""
        Dim CodigoPedidoCriado As Double
        Dim lIntNotaNova As Boolean = False
        Dim Mensagem As String
        Try
            ' A single timestamp text is taken once so that both date arguments of each
            ' PEDIDO_INSERT, and both created orders, carry the same moment.
            Dim sup As String = DateTime.Now.ToString
            For I = 0 To lstProduto.Items.Count - 1
                ' Any row with a returned quantity above zero switches on the second phase that
                ' builds the return order.
                If Convert.ToDouble(lstProduto.Items(I).SubItems(6).Text) > 0 Then
                    lIntNotaNova = True
                End If
                If Convert.ToDouble(lstProduto.Items(I).SubItems(5).Text) > 0 Then
                    '===================== Verifica se já foi gerada nova nota de entrada ================================================
                    If CodigoPedidoCriado = Nothing Then
                        ' When the original order already has invoices, the retained-quantity
                        ' order is created through mtdCriarNotaDevolucaoConsignacao. Otherwise it
                        ' is inserted directly with blank address fields, and the identity value
                        ' comes back in IDPEDIDO.
                        If Not IsNothing(PedidoAtual.NotasFiscais) AndAlso PedidoAtual.NotasFiscais.Count > 0 Then
                            CodigoPedidoCriado = PedidoAtual.mtdCriarNotaDevolucaoConsignacao(PedidoAtual.CodigoPedido, PedidoAtual.CodigoLoja, PedidoAtual.CodigoCliente)
                        Else
                            StrSQL = "Execute PEDIDO_INSERT "
                            StrSQL += Formata_Texto_Dados(ClasseFuncoesGerais.ConfigLoja)
                            StrSQL += "," + Formata_Texto_Nulo(PedidoAtual.CodigoCliente)
                            StrSQL += ", 0"
                            StrSQL += ", null"
                            StrSQL += "," + Formata_Numerico_Dados(PedidoAtual.CodigoPedido)
                            StrSQL += "," + Formata_Data_Dados_ST(sup, "-", False)
                            StrSQL += "," + Formata_Texto_Nulo("")
                            StrSQL += "," + Formata_Texto_Nulo("")
                            StrSQL += "," + Formata_Texto_Nulo("")
                            StrSQL += "," + Formata_Numerico_Dados("")
                            StrSQL += "," + Formata_Texto_Nulo("")
                            StrSQL += "," + Formata_Texto_Nulo("")
                            StrSQL += "," + Formata_Texto_Nulo("")
                            StrSQL += "," + Formata_Texto_Nulo(txtObservacao.Text)
                            StrSQL += "," + Formata_Data_Dados_ST(sup, "-", False)
                            StrSQL += "," + Formata_Texto_Dados(Config.ConfigUsuarioNome)
                            StrSQL += ",-1"
                            StrSQL += "," + Formata_Texto_Dados(PedidoAtual.GuidVenda.ToString)

                            Dim IDPEDIDO As Integer
                            ' Returning here skips the remaining rows. StrSQL does not start with
                            ' CONSIGNACAO_RETORNO at this point, so Finally only resets the form.
                            If Not FuncoesDados.ComCLS.InserirRegistroIdentity(Config.ConexaoDados, StrSQL, IDPEDIDO) Then
                                Return False
                            End If
                            CodigoPedidoCriado = IDPEDIDO
                        End If
                    End If
                    '================================================================================================================================
                    StrSQL = "Execute PEDIDO_ITEM_INSERT "
                    StrSQL += Formata_Numerico_Dados(CodigoPedidoCriado.ToString)
                    StrSQL += "," + Formata_Texto_Dados(ClasseFuncoesGerais.ConfigLoja)
                    StrSQL += "," + Formata_Numerico_Dados(lstProduto.Items(I).SubItems(2).Text)
                    StrSQL += "," + Formata_Numerico_Dados(lstProduto.Items(I).SubItems(5).Text)
                    ' Prorates column 9 (the item discount) by retained over consigned quantity.
                    ' For example, a discount of 10 on 4 units with 1 unit retained gives 10 / 4 ×
                    ' 1 = 2.5, which is then formatted by FormataPreco. A consigned quantity of
                    ' zero in column 4 would divide by zero here.
                    Dim valor As String = ComCLS.FormataPreco((((FuncoesDados.CDbl2(lstProduto.Items(I).SubItems(9).Text) / FuncoesDados.CDbl2(lstProduto.Items(I).SubItems(4).Text)) * (FuncoesDados.CDbl2(lstProduto.Items(I).SubItems(5).Text)))))
                    StrSQL += "," + Formata_Numerico_Dados(valor)
                    StrSQL += "," + Formata_Numerico_Dados(lstProduto.Items(I).SubItems(13).Text)
                    StrSQL += "," + Formata_Texto_Dados(Config.ConfigUsuarioNome)
                    StrSQL += "," + Formata_Numerico_Dados(7)
                    StrSQL += ",0,0"
                    StrSQL += ",null"
                    StrSQL += "," + Formata_Texto_Dados(PedidoAtual.GuidVenda.ToString)

                    If Not InserirAtualizaRegistro(Config.ConexaoDados, StrSQL, False) Then
                        Exit Function
                    End If
                End If
                '=======================================================================================================================================
            Next

            ' Totals run only when a retained-quantity order was created. The third argument is
            ' the configured delivery-fee mode: 1 for a percentage and 2 otherwise.
            If CodigoPedidoCriado > 0 Then
                '----------------------------- Totaliza o Pedido de Entrada ----------------------------------
                Dim IdTaxaJurosTroco As Integer
                If Config.Config_Entrega_Taxa_Porcentagem Then
                    IdTaxaJurosTroco = 1
                Else
                    IdTaxaJurosTroco = 2
                End If
                StrSQL = "Execute [PEDIDO_TOTAIS] "
                StrSQL += FuncoesDados.crtNumero(CodigoPedidoCriado.ToString)
                StrSQL += "," + FuncoesDados.crtNumero(PedidoAtual.CodigoLoja.ToString)
                StrSQL += ", 0"
                StrSQL += "," + FuncoesDados.crtNumero(IdTaxaJurosTroco)
                If Not InserirAtualizaRegistro(Config.ConexaoDados, StrSQL, False) Then
                    Exit Function
                End If
                '---------------------------------------------------------------------------
                Mensagem = Mensagem & "Gerado Pedido Nº: " & CodigoPedidoCriado.ToString
            End If

            ' ItemAtual still holds the last item copied in PopulaPedido. Only Consignacao items
            ' are listed, so the GUID is requested for that note type.
            If lIntNotaNova Then
                Dim Venda As New GUIDVenda
                Dim guid As String = Venda(ItemAtual.TipoNota)
                '==========================================================================================
                CodigoPedidoCriado = 0
                For I = 0 To lstProduto.Items.Count - 1
                    If Convert.ToDouble(lstProduto.Items(I).SubItems(6).Text) > 0 Then
                    If CodigoPedidoCriado = Nothing Then
                        StrSQL = "Execute PEDIDO_INSERT "
                        StrSQL += Formata_Texto_Dados(ClasseFuncoesGerais.ConfigLoja)
                        StrSQL += "," + Formata_Texto_Nulo(PedidoAtual.CodigoCliente)
                        StrSQL += ", 0"
                        StrSQL += ", null"
                        StrSQL += "," + Formata_Numerico_Dados(PedidoAtual.CodigoPedido)
                        StrSQL += "," + Formata_Data_Dados_ST(sup, "-", False)
                        StrSQL += "," + Formata_Texto_Nulo(PedidoAtual.Cep)
                        StrSQL += "," + Formata_Texto_Nulo(PedidoAtual.Logradouro)
                        StrSQL += "," + Formata_Texto_Nulo(PedidoAtual.Bairro)
                        StrSQL += "," + Formata_Numerico_Dados(PedidoAtual.Numero)
                        StrSQL += "," + Formata_Texto_Nulo(PedidoAtual.Complemento)
                        StrSQL += "," + Formata_Texto_Nulo(PedidoAtual.Cidade)
                        StrSQL += "," + Formata_Texto_Nulo(PedidoAtual.UF)
                        StrSQL += "," + Formata_Texto_Nulo(txtObservacao.Text)
                        StrSQL += "," + Formata_Data_Dados_ST(sup, "-", False)
                        StrSQL += "," + Formata_Texto_Dados(Config.ConfigUsuarioNome)
                        StrSQL += ",-1"
                        StrSQL += "," + Formata_Texto_Dados(PedidoAtual.GuidVenda.ToString)

                        Dim IDPEDIDO As Integer
                        If Not FuncoesDados.ComCLS.InserirRegistroIdentity(Config.ConexaoDados, StrSQL, IDPEDIDO) Then
                            Return False
                        Else
                            ' The return order also receives the configured cash register number
                            ' right after insertion. The result of this update is not checked.
                            Dim CMD As String = "UPDATE [PEDIDO] SET [Nº Caixa] = " & Config.CaixaNumero & " WHERE [ID_PEDIDO] = " & IDPEDIDO
                            InserirAtualizaRegistro(Config.ConexaoDados, CMD, False)
                        End If
                        CodigoPedidoCriado = IDPEDIDO
                    End If
                    '================================================================================================================================
                    StrSQL = "Execute PEDIDO_ITEM_INSERT "
                    StrSQL += Formata_Numerico_Dados(CodigoPedidoCriado.ToString)
                    StrSQL += "," + Formata_Texto_Dados(ClasseFuncoesGerais.ConfigLoja)
                    StrSQL += "," + Formata_Numerico_Dados(lstProduto.Items(I).SubItems(2).Text)
                    StrSQL += "," + Formata_Numerico_Dados(lstProduto.Items(I).SubItems(6).Text)
                    ' Same proration as the first phase, but with the returned quantity. For
                    ' example, a discount of 10 on 4 units with 3 units returned gives 7.5.
                    Dim valor As String = ComCLS.FormataPreco((((FuncoesDados.CDbl2(lstProduto.Items(I).SubItems(9).Text) / FuncoesDados.CDbl2(lstProduto.Items(I).SubItems(4).Text)) * (FuncoesDados.CDbl2(lstProduto.Items(I).SubItems(6).Text)))))
                    StrSQL += "," + Formata_Numerico_Dados(valor)
                    StrSQL += "," + Formata_Numerico_Dados(lstProduto.Items(I).SubItems(13).Text)
                    StrSQL += "," + Formata_Texto_Dados(Config.ConfigUsuarioNome)
                    StrSQL += "," + Formata_Numerico_Dados(5)
                    StrSQL += ",0,0"
                    StrSQL += "," + Formata_Texto_Dados(guid)
                    StrSQL += "," + Formata_Texto_Dados(PedidoAtual.GuidVenda.ToString)

                    If Not InserirAtualizaRegistro(Config.ConexaoDados, StrSQL, False) Then
                        Exit Function
                    End If
                    End If
                Next
                '=====================================================================================================
                Dim lotePedido As Pedido = PedidoAtual.ConsultarPedido(CInt(CodigoPedidoCriado.ToString), CInt(ClasseFuncoesGerais.ConfigLoja), False, False, False)

                '----------------------------- EMITE NOTA DE ENTRADA --------------------------------
                If Not PedidoFuncoesFiscais.EmitirNFeDevolucao(lotePedido, TipoNota.Consignacao) Then
                    MsgBox("A Nota Fiscal de Entrada do Consignado não foi gerada." + vbCrLf + "Por favor emita a Nota Fiscal manualmente.", vbInformation, Config.paf_nome)
                    Me.FrmErase()
                    AcaoUsuario = OperacaoStatus.SemAcao
                    '   Atualiza o Menu de Acordo com a Ação do Usuário
                    Me.HabilitaMenu()
                    Exit Function
                Else
                    '------------------------- Informa a Nota Gerada -------------------------------------------------------------------------------------
                    Dim FRM As New FRM_Visualiza_Notas
                    ' The note viewer is limited to DevolucaoConsignacao notes of the new return
                    ' order.
                    FRM.OnlyTipoNota = TipoNota.DevolucaoConsignacao
                    FRM.ShowDialog(lotePedido.CodigoPedido, "Devolução de consignação realizada com sucesso!")
                End If
            End If

            '--- Inativa Consignação
            Pedido.EncerrarPedido(PedidoAtual, OrigemEncerramento.Devolucao)

            ' Shown only when an order ID is still held and Mensagem was built in the totals step,
            ' which happens only when a retained-quantity order exists.
            If CodigoPedidoCriado > 0 And Not Mensagem Is Nothing Then
                MsgBox(Mensagem, vbInformation, Config.paf_nome)
            End If

            ' Flags every item of the original order whose note type ID is 3 as returned. The
            ' result of this update is ignored.
            StrSQL = "update PEDIDO_ITEM set StatusDevolucao = 1 where ID_PEDIDO =" & PedidoAtual.CodigoPedido & " and ID_TIPO_NOTA = 3"
            Call InserirAtualizaRegistro(Config.ConexaoDados, StrSQL, False)

            ' Built here but executed in Finally. This success form passes only order and store,
            ' while the Catch form adds the created order ID as a third argument.
            StrSQL = "Execute [CONSIGNACAO_RETORNO] "
            StrSQL = StrSQL & FuncoesDados.Formata_Numerico_Dados(PedidoAtual.CodigoPedido.ToString)
            StrSQL = StrSQL & "," & FuncoesDados.Formata_Numerico_Dados(PedidoAtual.CodigoLoja.ToString)
        Catch ex As Exception
            ' When an order was already created, the failure path prepares CONSIGNACAO_RETORNO
            ' with that new ID. If the failure happened before any order existed, StrSQL keeps its
            ' last insert text and Finally skips the call.
            If CodigoPedidoCriado > 0 Then
                '                   Inativa Pedido de Entrada
                StrSQL = "Execute [CONSIGNACAO_RETORNO] "
                StrSQL = StrSQL & FuncoesDados.Formata_Numerico_Dados(PedidoAtual.CodigoPedido.ToString)
                StrSQL = StrSQL & "," & FuncoesDados.Formata_Numerico_Dados(PedidoAtual.CodigoLoja.ToString)
                StrSQL = StrSQL & "," & FuncoesDados.Formata_Numerico_Dados(CodigoPedidoCriado)
            End If
            ComCLS.cErro.GravaLogErro(ex, Me, "", True)
            MsgBox("Falha no processo de devolução!", vbInformation, Config.paf_nome)
        Finally
            '=========================================================================================
            '=================== Inativa Consignação do Pedido de Encerramento =======================
            '=========================================================================================
            If StrSQL.StartsWith("Execute [CONSIGNACAO_RETORNO] ") Then
                ' Finally runs on every exit from the Try, including the early Return and Exit
                ' Function statements. It executes StrSQL only when it holds the
                ' CONSIGNACAO_RETORNO call, and always clears the form.
                If Not InserirAtualizaRegistro(Config.ConexaoDados, StrSQL, False) Then
                    MsgBox("Falha ao atualizar estado do pedido!", vbInformation, Config.paf_nome)
                End If
            End If
            '-------------------------------------------------------------------------------------

            Me.FrmErase()
            AcaoUsuario = OperacaoStatus.SemAcao
            '   Atualiza o Menu de Acordo com a Ação do Usuário
            Me.HabilitaMenu()
        End Try

    End Function

    ''' <summary>
    ''' Looks the order up in the configured store and passes it to PopulaPedido. A missing order
    ''' only shows a message, and lookup errors are logged.
    ''' </summary>
    Private Function PesquisaPedido(ByVal IDPedido As Integer)
        Dim p As New Pedido
        Try
            Dim pedidoRetorno As Pedido = p.ConsultarPedido(IDPedido, CInt(ClasseFuncoesGerais.ConfigLoja), False, False, False)
            If pedidoRetorno IsNot Nothing Then
                '   Consulta Cliente vinculado ao Pedido
                PopulaPedido(pedidoRetorno)
            Else
                MsgBox("Pedido não encontrado!", MsgBoxStyle.Information, Config.paf_nome)
            End If
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", True)
        End Try
    End Function

    ''' <summary>
    ''' Guards closing in the same way as cancelling. Saved entries need explicit confirmation and
    ''' are undone by LimparEntradas, while a form with no entries asks a plain close question.
    ''' Answering No at either prompt keeps the form open.
    ''' </summary>
    Private Sub CloseFRM()
        Try
            If ValidaRetorno(False) Then
                If MsgBox("A saída da tela realiza o cancelamento das entradas efetuadas até o momento. Confirma operação?", vbYesNo, Config.paf_nome) = MsgBoxResult.Yes Then
                    LimparEntradas()
                Else
                    Exit Sub
                End If
            Else
                If MsgBox("Encerrar esta tela ?", vbYesNo, Config.paf_nome) = MsgBoxResult.No Then
                    Exit Sub
                End If
            End If

            FrmErase()
            Me.AllowClose = True
            ComCLS.FrmVenda = Nothing
            Me.Close()
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", True)
        End Try
    End Sub

#Region "Grid Itens da Venda"
    Private IndexGrid As Integer
    Private ArmazenaPesavel As Boolean
    Private ArmazenaQtdeMaxima As String
    Private ArmazenaVendaFracionada As Boolean

    ''' <summary>
    ''' Returns the index of the first selected row, or -1 when none is selected. It also stores the
    ''' index in IndexGrid, the field that TrataRetorno and ValidaLancamentoQuantidade read later.
    ''' </summary>
    Private Function RetornaLinhaSelecionada()
        Dim I As Integer
        IndexGrid = -1
        For I = 0 To lstProduto.Items.Count - 1
            If lstProduto.Items.Item(I).Selected Then
                IndexGrid = I
                Exit For
            End If
        Next
        Return IndexGrid
    End Function

    ''' <summary>
    ''' Uses late binding on Object, so any control with Text, Enabled and Focus members works. A
    ''' member that is missing raises an exception, which is logged.
    ''' </summary>
    Public Function LimpaeFoco(ByVal Objeto As Object, ByVal Limpa As Boolean)
        Try
            If Limpa = True Then
                Objeto.text = ""
            End If
            Objeto.Enabled = True
            Objeto.Focus()
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", True)
        End Try
    End Function

    ''' <summary>
    ''' Fetches the product's sale data by code and store and keeps three of the returned values in
    ''' the Armazena fields. It returns False for an empty code, for a lookup that throws, and for
    ''' an empty Retorno1; Exit Function and the outer Catch fall through to the Boolean default of
    ''' False.
    ''' </summary>
    Private Function SelecionaProduto(ByVal produto As String) As Boolean
        Try
            If produto = "" Then Return False
            Try
                ComCLS.ProcuraCampos("Nome Produto", "Pesável", "Quantidade Venda", "Preço Venda", "Permitir Venda Fracionada", "Código Produto", "", "", "", "", FuncoesDados.ConexaoFuncoesDados, "Execute Produto_Seleciona_Dados_Venda " & FuncoesDados.crtTexto(produto) & "," & FuncoesDados.crtNumero(ClasseFuncoesGerais.ConfigLoja), False)
                ArmazenaPesavel = ComCLS.Retorno2
                ArmazenaQtdeMaxima = ComCLS.Retorno3
                ArmazenaVendaFracionada = ComCLS.Retorno5
            Catch ex As Exception
                Return False
            End Try
            If ComCLS.Retorno1 = "" Then
                Exit Function
            End If
            Return True
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", True)
        End Try
    End Function

#End Region

    ''' <summary>
    ''' Rejects a returned quantity larger than the consigned quantity in column 4 of the IndexGrid
    ''' row. Non-numeric text, or IndexGrid at -1, throws here, and the caller's KeyDown Catch logs
    ''' the error.
    ''' </summary>
    Public Function ValidaLancamentoQuantidade() As Boolean
        Dim Retorno As Boolean
        If Convert.ToDouble(txtQuantidadeRetornada.Text) > Convert.ToDouble(lstProduto.Items(IndexGrid).SubItems(4).Text) Then
            MsgBox("A Quantidade recebida não pode ser Maior que a do Pedido.", MsgBoxStyle.Information, Config.paf_nome)
        Else
            Retorno = True
        End If
        Return Retorno
    End Function

    ''' <summary>
    ''' Saves the typed returned quantity for the row in IndexGrid. Empty text or a quantity above
    ''' the consigned amount leaves the row unchanged.
    ''' </summary>
    Private Sub TrataRetorno()
        If txtQuantidadeRetornada.Text = "" Then
            Exit Sub
        End If
        If Not ValidaLancamentoQuantidade() Then
            Exit Sub
        End If
        ' Column 6 feeds the return order in FinalizaConsignacao. Overwriting column 12 removes
        ' the -1 marker, so ValidaRetorno treats the row as done.
        lstProduto.Items(IndexGrid).SubItems(6).Text = txtQuantidadeRetornada.Text
        lstProduto.Items(IndexGrid).SubItems(12).Text = txtQuantidadeRetornada.Text

        ' Column 5 is the retained quantity, the consigned amount minus the returned amount. For
        ' example, 10 consigned and 3 returned gives 7.000 for products that allow fractional
        ' sale, and 7 otherwise.
        If ArmazenaVendaFracionada = True Then
            lstProduto.Items(IndexGrid).SubItems(5).Text = Format(Convert.ToDecimal(CDbl(lstProduto.Items(IndexGrid).SubItems(4).Text) - CDbl(txtQuantidadeRetornada.Text)), "###,###,##0.000")
        Else
            lstProduto.Items(IndexGrid).SubItems(5).Text = CDbl(lstProduto.Items(IndexGrid).SubItems(4).Text) - CDbl(txtQuantidadeRetornada.Text)
        End If

        ' Stores the returned quantity for this item sequence right away. LimparEntradas later
        ' sends the same procedure without a quantity to undo these entries.
        Dim StrSQL As String = "Execute CONSIGNACAO_ITEM_RETORNO "
        StrSQL = StrSQL + FuncoesDados.Formata_Numerico_Dados(PedidoAtual.CodigoPedido.ToString)
        StrSQL = StrSQL + "," + FuncoesDados.Formata_Numerico_Dados(PedidoAtual.CodigoLoja.ToString)
        StrSQL = StrSQL + "," + FuncoesDados.Formata_Numerico_Dados(lstProduto.Items(IndexGrid).SubItems(1).Text)
        StrSQL = StrSQL + "," + FuncoesDados.Formata_Numerico_Dados(lstProduto.Items(IndexGrid).SubItems(6).Text)
        ' If the call fails, the method stops here. The grid columns keep the new values, but the
        ' row icon stays pending and the entry fields keep their contents.
        If Not InserirAtualizaRegistro(Config.ConexaoDados, StrSQL, False) Then
            Exit Sub
        End If
        System.Threading.Thread.Sleep(100)
        ' Image 0 marks the row as entered. The quantity box is then disabled until another row is
        ' double-clicked.
        lstProduto.Items.Item(IndexGrid).ImageIndex = 0
        LimpaEntrada()
        txtQuantidadeRetornada.Enabled = False
    End Sub

    ''' <summary>
    ''' Clears the entry fields and drops the row selection by setting IndexGrid to -1. A new
    ''' double-click must therefore pick a row before another quantity can be saved.
    ''' </summary>
    Private Sub LimpaEntrada()
        txtItemPedido.Text = String.Empty
        txtProduto.Text = String.Empty
        txtQuantidade.Text = String.Empty
        txtQuantidadeRetornada.Text = String.Empty
        txtObservacao.Text = String.Empty

        IndexGrid = -1
    End Sub

End Class
