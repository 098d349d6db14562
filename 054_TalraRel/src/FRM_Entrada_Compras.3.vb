' Runs the opening steps of a purchase entry on this form. It sets a locked waiting state, opens
' the purchase-order list filtered to pending or delivered orders, picks or clears the supplier,
' and starts either a new entry or one based on a pending order. Several pieces of state are
' shared between the methods. ArmazenaCodigoCardapio carries the chosen order number back from the
' list dialog. A non-empty GridView2 blocks any new search. An enabled txtFornecedor is read as an
' entry already in progress. FrmBloqueia sets the waiting state first, and FrmPedido ends it
' through FrmDesbloqueia, renaming the start button and setting PedidoIniciado.
Imports ClassesMisterChefNet

Partial Public Class FRM_Entrada_Compras
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Puts the form in its waiting state. The F7 and F9 list shortcuts are re-enabled, every
    ''' header field is disabled so nothing can be typed before an entry starts, freight and
    ''' situation are reset, and focus goes to the order-type selector. Any exception is only shown
    ''' in a message box.
    ''' </summary>
    Private Sub FrmBloqueia()
        Try
            btnMenuOperacoesPedidosPendentes.Enabled = True
            btnMenuOperacoesPedidosPendentes.ItemShortcut = New DevExpress.XtraBars.BarShortcut(Keys.F7)
            btnMenuOperacoesPedidosEntregues.Enabled = True
            btnMenuOperacoesPedidosEntregues.ItemShortcut = New DevExpress.XtraBars.BarShortcut(Keys.F9)
            txtBaseICMS.Enabled = False
            txtBaseICMSST.Enabled = False
            txtBaseICMSST.Enabled = False
            txtCNPJFornecedor.Enabled = False
            txtCNPJTransportadora.Enabled = False
            txtCodigoFornecedor.Enabled = False
            txtDataEmissao.Enabled = False
            txtDataEntrada.Enabled = False
            txtDataVencimento.Enabled = False
            txtEstadoFornecedor.Enabled = False
            txtEstadoTransportadora.Enabled = False
            txtFornecedor.Enabled = False
            txtInscricaoFornecedor.Enabled = False
            txtModeloNota.Enabled = False
            txtNumeroNotaFiscal.Enabled = False
            txtAcrescimo.Enabled = False
            txtDesconto.Enabled = False
            txtPedido.Enabled = False
            txtPlacaVeiculo.Enabled = False
            txtPlano1.Enabled = False
            txtPlano2.Enabled = False
            txtSerieNota.Enabled = False
            txtTotalNota.Enabled = False
            txtTotalProdutos.Enabled = False
            txtChaveNFe.Enabled = False
            txtTransportadora.Enabled = False

            txtValorFrete.Enabled = False

            txtValorICMS.Enabled = False

            txtValorICMSST.Enabled = False
            txtValorICMSST.Enabled = False

            txtValorIPI.Enabled = False
            txtValorSeguro.Enabled = False
            chkBonificado.Enabled = False
            cbFreteporConta.Enabled = False
            ' Index 0 is the default freight option for a fresh entry.
            cbFreteporConta.SelectedIndex = 0
            RdTipoPedido.Focus()
            ' The situation is selected by the value "00" before the box is disabled, so a locked
            ' form always carries that situation.
            cbSituacao.SelectedValue = "00"
            cbSituacao.Enabled = False
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Any exception escaping FrmPendentge is discarded here; FrmPendentge already reports its own
    ''' errors with MsgBox.
    ''' </summary>
    Private Sub btnMenuOperacoesPedidosPendentes_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuOperacoesPedidosPendentes.ItemClick
        Try
            FrmPendentge()
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Opens the purchase-order list restricted to pending orders. If an order comes back, the form
    ''' loads it through FrmPedido(False). A search is refused while the item grid holds rows.
    ''' ArmazenaCodigoCardapio is cleared beforehand so that a non-empty value after the dialog
    ''' closes can be taken as the chosen order.
    ''' </summary>
    Private Sub FrmPendentge()
        Try
            ' Zero rows means no entry is loaded. Even one loaded item blocks the search and shows
            ' a warning instead.
            If GridView2.DataRowCount <= 0 Then
                ArmazenaCodigoCardapio = Nullo
            Else
                MsgBox("Cancele ou finalize o pedido antes de iniciar uma pesquisa !", MsgBoxStyle.Exclamation, Config.paf_nome)
                Exit Sub
            End If
            ' The list is locked to pending orders: the delivered option, the filter button, the
            ' quick search and the search combo are all disabled.
            Dim lstPed As New FRM_Lista_Pedidos_Compras
            lstPed.RdEntregues.Checked = False
            lstPed.RdEntregues.Enabled = False
            lstPed.RdPendentes.Checked = True
            lstPed.RdPendentes.Enabled = True
            lstPed.btFiltrar.Enabled = False
            lstPed.txtBuscaRapida.Enabled = False
            lstPed.cbPesquisa.Enabled = False
            lstPed.ShowDialog()
            ' If the value is still empty, the dialog was closed without a choice, and only the
            ' focus is restored.
            If SeVazio(ArmazenaCodigoCardapio) Then

                RdTipoPedido.Focus()
                Exit Sub
            Else
                ' FrmPedido takes the CarregarPendente path only when RdTipoPedido.Text reads
                ' "Pedido". The first option is selected here before the call, and False is passed
                ' through to CarregarPendente.
                RdTipoPedido.SelectedIndex = 0
                FrmPedido(False)
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub btnMenuOperacoesPedidosEntregues_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuOperacoesPedidosEntregues.ItemClick
        Try
            FrmEntregues()
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Opens the list restricted to delivered orders, with filtering and quick search enabled. The
    ''' same non-empty-grid guard applies. Here the chosen number is read from the dialog's
    ''' strNumeroPedido and copied into ArmazenaCodigoCardapio before CarregaEntregue(True) loads
    ''' it.
    ''' </summary>
    Private Sub FrmEntregues()
        Try
            If GridView2.DataRowCount > 0 Then
                MsgBox("Cancele ou finalize o pedido antes de iniciar uma pesquisa !", MsgBoxStyle.Exclamation, Config.paf_nome)
                Exit Sub
            End If
            Dim lstPed As New FRM_Lista_Pedidos_Compras
            lstPed.RdEntregues.Checked = True
            lstPed.RdEntregues.Enabled = True
            lstPed.RdPendentes.Checked = False
            lstPed.RdPendentes.Enabled = False
            lstPed.btFiltrar.Enabled = True
            lstPed.txtBuscaRapida.Enabled = True
            lstPed.cbPesquisa.Enabled = True
            lstPed.ShowDialog()
            ' An empty number means nothing was chosen, so the form is left unchanged.
            If lstPed.strNumeroPedido <> "" Then
                ArmazenaCodigoCardapio = lstPed.strNumeroPedido
                CarregaEntregue(True)
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Enter on an empty supplier box, or F2 at any time, opens the supplier picker. Backspace or
    ''' Delete clears the supplier. Enter with text already present does nothing. e.Handled stays
    ''' False, so the key continues its normal processing.
    ''' </summary>
    Private Sub txtFornecedor_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtFornecedor.KeyDown
        Try
            If e.KeyCode = Keys.Enter And txtFornecedor.Text = "" Then
                FornecedorSelect()
                e.Handled = False
                Exit Sub
            End If
            If e.KeyCode = Keys.F2 Then
                FornecedorSelect()
                e.Handled = False
                Exit Sub
            End If
            If e.KeyCode = Keys.Back Or e.KeyCode = Keys.Delete Then
                ForncedorCancela()
                e.Handled = False
                Exit Sub
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Clears Retorno2 to Retorno7 before the picker runs, so values from an earlier lookup cannot
    ''' leak into the fields if nothing is chosen. TelaEscolheItem fills txtFornecedor, and the
    ''' Retorno fields supply the code, CNPJ, state registration, state and the two account plans.
    ''' </summary>
    Private Sub FornecedorSelect()
        Try
            ComCLS.Retorno2 = ""
            ComCLS.Retorno3 = ""
            ComCLS.Retorno4 = ""
            ComCLS.Retorno5 = ""
            ComCLS.Retorno6 = ""
            ComCLS.Retorno7 = ""
            TelaEscolheItem("Fornecedor", txtFornecedor, "", True, "", "")
            txtCodigoFornecedor.Text = ComCLS.Retorno2
            txtInscricaoFornecedor.Text = ComCLS.Retorno4

            CampoFormata()
            txtCNPJFornecedor.Text = ComCLS.Retorno3
            txtEstadoFornecedor.Text = ComCLS.Retorno5
            ' The account plans are filled only while they still equal Nullo, so plans already
            ' present on the form are kept.
            If txtPlano1.Text = Nullo Then txtPlano1.Text = ComCLS.Retorno6
            If txtPlano2.Text = Nullo Then txtPlano2.Text = ComCLS.Retorno7
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Clears the five supplier fields only when the order type reads "Avulso". Any other type gets
    ''' a warning that the supplier cannot be changed. Exceptions are ignored silently.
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
                MsgBox("Não é possível trocar o fornecedor deste pedido !", MsgBoxStyle.Exclamation, Config.paf_nome)
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Enter on the order-type selector starts an entry with arzPesquisa True.
    ''' </summary>
    Private Sub RdTipoPedido_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles RdTipoPedido.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                FrmPedido(True)
                e.Handled = False
                Exit Sub
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Starts an entry, refusing if the supplier box is enabled, since that means an entry is
    ''' already open. Any type other than "Pedido" builds a new entry through FrmNovoPedido.
    ''' "Pedido" loads a pending order through CarregarPendente. Either failure re-enables the type
    ''' selector and stops. On success the form is unlocked, focus moves to the supplier, and the
    ''' button becomes "Finalizar Pedido".
    ''' </summary>
    Private Sub FrmPedido(ByVal arzPesquisa As Boolean)
        Try
            If txtFornecedor.Enabled = False Then
                ' The type selector is locked at once and re-enabled only on the failure paths
                ' below.
                RdTipoPedido.Enabled = False
            Else
                MsgBox("Encerre o pedido antes de iniciar um novo !", MsgBoxStyle.Exclamation, Config.paf_nome)
                Exit Sub
            End If
            If RdTipoPedido.Text <> "Pedido" Then
                If FrmNovoPedido() = False Then
                    RdTipoPedido.Enabled = True
                    LimpaeFoco(RdTipoPedido, False)

                    Exit Sub
                Else
                    ' A True result is treated as pending-inventory rows existing for this store.
                    ' The entry still goes ahead; only a warning is shown.
                    If ComCLS.CampoOptional(Config.ConexaoDados, "SELECT [Código Produto] FROM [Inventario Pendente] (nolock) WHERE [Loja] = " & crtNumero(ConfigLoja), Config.TemWEB, False, "Código Produto", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "") = True Then
                        MsgBox("Existem produtos com inventário pendente, estes produtos não poderão ser utilizados nesta entrada !", MsgBoxStyle.Exclamation, Config.paf_nome)
                    End If
                End If
            Else
                If CarregarPendente(arzPesquisa) = False Then
                    RdTipoPedido.Enabled = True
                    LimpaeFoco(RdTipoPedido, False)

                    Exit Sub
                End If
            End If
            FrmDesbloqueia()
            LimpaeFoco(txtFornecedor, False)
            btnMenuOperacoesIniciarPedido.Caption = "Finalizar Pedido"
            PedidoIniciado = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Returns True only after every step below succeeds; an exception or a missing store leaves it
    ''' False. It loads outstanding purchase-order lines into a new DataSet and binds its first
    ''' table to GridControl1, then runs PropertyCalcula. After that it fills the store fields and
    ''' the order date and enables the Products menu.
    ''' </summary>
    Private Function FrmNovoPedido() As Boolean

        FrmNovoPedido = False
        Try

            PedidoSelecionado = Nothing

            DataSET_Pedido = New DataSet

            Dim SelectPedidos As String = Nothing

            SelectPedidos = SelectPedidos & "SELECT " & vbCrLf
            SelectPedidos = SelectPedidos & vbTab & "P.[Código Produto], " & vbCrLf
            SelectPedidos = SelectPedidos & vbTab & "E.[Nome Produto], " & vbCrLf
            SelectPedidos = SelectPedidos & vbTab & "E.[Grupo], " & vbCrLf
            SelectPedidos = SelectPedidos & vbTab & "E.[Subgrupo], " & vbCrLf
            SelectPedidos = SelectPedidos & vbTab & "CONVERT(VARCHAR, E.[CFOP]) AS [CFOP], " & vbCrLf
            SelectPedidos = SelectPedidos & vbTab & "CAST(E.[CST] as [nvarchar](50)) as CST, " & vbCrLf
            SelectPedidos = SelectPedidos & vbTab & "E.[CSOSN_Entrada], " & vbCrLf
            SelectPedidos = SelectPedidos & vbTab & "E.[Unidade Compra] as [Unidade], " & vbCrLf
            ' The quantity is the outstanding amount. For example, ordered 10 and delivered 4
            ' gives 6.
            SelectPedidos = SelectPedidos & vbTab & "(P.[Quantidade Pedido] - P.[Quantidade Entregue]) as [Quantidade], " & vbCrLf
            SelectPedidos = SelectPedidos & vbTab & "P.[Preço], " & vbCrLf
            SelectPedidos = SelectPedidos & vbTab & "P.[Valor], " & vbCrLf
            SelectPedidos = SelectPedidos & vbTab & "E.[Redução ICMS] as [Alíquota ICMS], " & vbCrLf
            SelectPedidos = SelectPedidos & vbTab & "E.[IPI] as [Alíquota IPI], " & vbCrLf
            SelectPedidos = SelectPedidos & vbTab & "P.[Valor IPI], " & vbCrLf
            SelectPedidos = SelectPedidos & vbTab & "P.Fornecedor, " & vbCrLf
            SelectPedidos = SelectPedidos & vbTab & "F.[Código Fornecedor], " & vbCrLf
            SelectPedidos = SelectPedidos & vbTab & "F.[Estado], " & vbCrLf
            SelectPedidos = SelectPedidos & vbTab & "F.[CGC], " & vbCrLf
            SelectPedidos = SelectPedidos & vbTab & "F.[Inscrição Estadual], " & vbCrLf
            SelectPedidos = SelectPedidos & vbTab & "L.[Nome Loja] as [Nome Loja], " & vbCrLf
            SelectPedidos = SelectPedidos & vbTab & "P.[Loja] as [Código Loja], " & vbCrLf
            SelectPedidos = SelectPedidos & vbTab & "E.[Tributo Compra], " & vbCrLf
            SelectPedidos = SelectPedidos & vbTab & "P.[Plano de Contas], " & vbCrLf
            SelectPedidos = SelectPedidos & vbTab & "P.[Plano de Contas2], " & vbCrLf
            SelectPedidos = SelectPedidos & vbTab & "P.[%]," & vbCrLf
            SelectPedidos = SelectPedidos & vbTab & "P.[Base Calculo ICMS], " & vbCrLf
            SelectPedidos = SelectPedidos & vbTab & "P.[Base Calculo ICMS ST], " & vbCrLf
            SelectPedidos = SelectPedidos & vbTab & "P.[Valor ICMS], " & vbCrLf
            SelectPedidos = SelectPedidos & vbTab & "P.[Valor ICMS ST], " & vbCrLf
            SelectPedidos = SelectPedidos & vbTab & "E.[Dividido por],  " & vbCrLf
            ' Surcharge and discount start at 0 as money. The PIS, COFINS and CSON_Entrada columns
            ' start as empty strings, so the grid has these columns before any values exist.
            SelectPedidos = SelectPedidos & vbTab & "CAST('0' as [money]) as [Valor Acrescimo],  " & vbCrLf
            SelectPedidos = SelectPedidos & vbTab & "CAST('0' as [money]) as [Valor Desconto],  " & vbCrLf
            SelectPedidos = SelectPedidos & vbTab & "'' as CstPis,  " & vbCrLf
            SelectPedidos = SelectPedidos & vbTab & "'' as TipoCalcPis,  " & vbCrLf
            SelectPedidos = SelectPedidos & vbTab & "'' as AliqPerPis,  " & vbCrLf
            SelectPedidos = SelectPedidos & vbTab & "'' as AliqValorPis,  " & vbCrLf
            SelectPedidos = SelectPedidos & vbTab & "'' as BaseCalcPis,  " & vbCrLf
            SelectPedidos = SelectPedidos & vbTab & "'' as CstCofins,  " & vbCrLf
            SelectPedidos = SelectPedidos & vbTab & "'' as TipoCalcCofins,  " & vbCrLf
            SelectPedidos = SelectPedidos & vbTab & "'' as AliqPerCofins,  " & vbCrLf
            SelectPedidos = SelectPedidos & vbTab & "'' as AliqValorCofins,  " & vbCrLf
            SelectPedidos = SelectPedidos & vbTab & "'' as BaseCalcCofins,  " & vbCrLf
            SelectPedidos = SelectPedidos & vbTab & "'' as CSON_Entrada  " & vbCrLf
            SelectPedidos = SelectPedidos & "FROM " & vbCrLf
            SelectPedidos = SelectPedidos & vbTab & "[Pedidos Compras] P (nolock) " & vbCrLf
            SelectPedidos = SelectPedidos & "INNER JOIN " & vbCrLf
            SelectPedidos = SelectPedidos & vbTab & "[Estoque] E (nolock) " & vbCrLf
            SelectPedidos = SelectPedidos & "ON " & vbCrLf
            SelectPedidos = SelectPedidos & vbTab & "P.[Código Produto] = E.[Código Produto] AND P.[Loja] = E.[Loja] " & vbCrLf
            SelectPedidos = SelectPedidos & "INNER JOIN " & vbCrLf
            SelectPedidos = SelectPedidos & vbTab & "[Fornecedores] F (nolock) " & vbCrLf
            SelectPedidos = SelectPedidos & "ON " & vbCrLf
            SelectPedidos = SelectPedidos & vbTab & "P.[Código Fornecedor] = F.[Código Fornecedor] " & vbCrLf
            SelectPedidos = SelectPedidos & "INNER JOIN " & vbCrLf
            SelectPedidos = SelectPedidos & vbTab & "[Lojas] L (nolock) " & vbCrLf
            SelectPedidos = SelectPedidos & "ON " & vbCrLf
            SelectPedidos = SelectPedidos & vbTab & "P.[Loja] = L.[Código Loja] " & vbCrLf
            SelectPedidos = SelectPedidos & "WHERE " & vbCrLf
            ' Only lines with order number 0 and a positive outstanding quantity are returned.
            ' With a delivery of 10 against an order of 10, the difference is 0 and the line is
            ' dropped. The inner joins also drop lines with no matching product in the same store,
            ' no matching supplier or no matching store.
            SelectPedidos = SelectPedidos & vbTab & "P.[Nº Pedido] = 0 AND(P.[Quantidade Pedido] - P.[Quantidade Entregue]) > 0"

            DataSET_Pedido = ComCLS.RetornaDataSet(Config.ConexaoDados, SelectPedidos, Config.TemWEB, True)

            ' The new table replaces the grid's data source, so any rows shown before are
            ' discarded.
            GridControl1.DataSource = DataSET_Pedido.Tables(0)
            PropertyCalcula()
            ' When the store code box is hidden, only the configured store code is set. When it is
            ' visible, the store name is looked up and written from Retorno1. If that lookup
            ' fails, the function returns False even though the grid has already been bound.
            If txtCodigoLoja.Visible = False Then
                txtCodigoLoja.Text = ConfigLoja
            Else
                If ComCLS.CampoOptional(Config.ConexaoDados, "Execute Lojas_Seleciona_Registro " & crtNumero(ConfigLoja), Config.TemWEB, False, "Nome Loja", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "") = False Then
                    MsgBox("O cadastro da loja não foi encontrado !", MsgBoxStyle.Exclamation, Config.paf_nome)
                    Exit Function
                End If
                txtCodigoLoja.Text = ConfigLoja
                txtLoja.Text = ComCLS.Retorno1
            End If
            ' The supplier box becomes read-only while the order-number box is cleared.
            txtFornecedor.ReadOnly = True
            EmBranco(txtNumeroPedidoEncomenda)
            ' The order date is the current date and time passed through CDate2.
            txtDataPedido.Text = CDate2(CStr(Now))
            ' Enables the Products menu with F4 as its shortcut.
            DesbloqueiaMenu(btnMenuOperacoesProdutos, Shortcut.F4)

            FrmNovoPedido = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function
End Class
