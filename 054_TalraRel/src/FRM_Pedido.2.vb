' Runs the sales-order screen. Loading checks configuration, fills the note-type combo, starts the
' clock and forces online stock posting on, and FormClosing later writes the saved setting back.
' Keys pressed in the input box go to AnalisaEnter, AnalisaEsc and AnalisaSetaParaBaixo according
' to the mode text in lblOperacoes. HabilitaMenuOperacao then sets which menu items are enabled
' from the item count, order status, user action and fiscal-print state, and ajustarRodape
' rebuilds the footer shortcut list from that result. BuscaTotais and BuscaCliente run stored
' procedures and copy the returned row into the screen, and BuscaCliente also attaches the
' customer to PedidoAtual.
Option Explicit On
Imports Propriedades = ClassesMisterChefNet.Configuracoes.Config
Imports RenroNex
Imports Objetos = ClassesMisterChefNet
Imports ProdServico = ClassesMisterChefNet.ClasseProduto_Servico
Imports RenroNex.MovimentoUtil

Partial Public Class FRM_Pedido
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Writes back the stock-posting setting that FrmLoad saved. The carregouForm guard stops a
    ''' failed load, which closes the form before estoqueOnlineTemp is assigned, from overwriting
    ''' the global setting.
    ''' </summary>
    Private Sub FRM_Pedido_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If carregouForm Then
            Propriedades.Config_Vendas_Baixar_Estoque_OnLine = estoqueOnlineTemp
        End If
    End Sub

    Private Sub FRM_Pedido_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Register the Skin Assembly in the Skin Manager
        DevExpress.Skins.SkinManager.Default.RegisterAssembly(GetType(DevExpress.UserSkins.TaldaviaMisterChefSkindefault).Assembly)

        ' FrmVenda is marked "PedidoVenda" before loading. If FrmLoad fails, FrmVenda is reset and
        ' AllowClose is set before Close, because the Closing handler cancels any close while
        ' AllowClose is False; the timer is stopped so its ticks stop writing to the form.
        Try
            ComCLS.FrmVenda = "PedidoVenda"
            If Not Me.FrmLoad Then
                ComCLS.FrmVenda = Nothing
                Me.AllowClose = True
                Me.timer_Orcamento.Enabled = False
                Me.Close()
                Exit Sub
            End If
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me)
        End Try

    End Sub

    ''' <summary>
    ''' Stretches the product column with the form. Above 820 px the column grows only by the width
    ''' past 1030 and never drops below 125: width 1130 gives 225, width 900 gives 125. At 820 or
    ''' below it is 125 + (width - 800): 810 gives 135, 780 gives 105.
    ''' </summary>
    Private Sub FRM_Pedido_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint

        If Me.Width > 820 Then
            Me.ColunaProduto.Width = Math.Max(125, 125 + (Me.Width - 1030))
        Else
            Me.ColunaProduto.Width = 125 + (Me.Width - 800)
        End If

    End Sub

    ''' <summary>
    ''' Cancels every close request unless AllowClose is True, so each exit path must set AllowClose
    ''' before calling Close.
    ''' </summary>
    Private Sub FRM_Pedido_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        Try
            If Me.AllowClose = True Then
                e.Cancel = False
            Else
                e.Cancel = True
            End If
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Left arrow moves focus to the product list and returns with no other handling. Esc, Enter
    ''' and Down each disable the input box before dispatching, which blocks typing while the
    ''' analysis runs, and then pass the box to LimpaeFoco. Only Enter also recalculates the menus.
    ''' </summary>
    Private Sub txtInputDado_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtInputDado.KeyDown
        Try
            If e.KeyCode = Keys.Left Then
                Try
                    Me.lstProduto.Focus()
                Catch ex As Exception

                End Try
                Exit Sub
            End If
            If e.KeyValue = Keys.Escape Then
                Me.txtInputDado.Enabled = False
                e.Handled = False
                Call AnalisaEsc()
                Call LimpaeFoco(Me.txtInputDado)
            ElseIf e.KeyValue = Keys.Space Then
                ' Space opens the product search only in "Código" mode; in any other mode the
                ' space goes on to the text box.
                If lblOperacoes.Text.Equals("Código") Then
                    Call btnMenuConsultaProduto_ItemClick(sender, Nothing)
                Else
                    e.Handled = False
                End If
            ElseIf e.KeyValue = Keys.Enter Then
                Me.txtInputDado.Enabled = False
                e.Handled = False
                Call AnalisaEnter()
                Call LimpaeFoco(Me.txtInputDado)
                Call HabilitaMenuOperacao()
            ElseIf e.KeyValue = Keys.Down Then
                Me.txtInputDado.Enabled = False
                e.Handled = False
                Call AnalisaSetaParaBaixo()
                Call LimpaeFoco(Me.txtInputDado)
            End If
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", True)
        End Try
    End Sub

    ''' <summary>
    ''' In product-code mode each key release passes the current text to SelecionaProdutoDigitado,
    ''' so the selection follows the typing. Other modes ignore KeyUp.
    ''' </summary>
    Private Sub txtInputDado_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtInputDado.KeyUp
        Try
            Select Case Me.lblOperacoes.Text
                Case "Código"
                    Call SelecionaProdutoDigitado(Me.txtInputDado.Text)
            End Select
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me)
        End Try
    End Sub

    Private Sub txtInputDado_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtInputDado.TextChanged
        Try
            Select Case Me.lblOperacoes.Text
                Case "Código"
                    ' Emptying the input in product-code mode also clears the lblExibicao display.
                    If Me.txtInputDado.Text = "" Then
                        Me.lblExibicao.Text = ""
                    End If
            End Select
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me)
        End Try
    End Sub

    Private Sub btnMenuFim_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuFim.ItemClick
        Try
            Call Me.CloseFRM()
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me)
        End Try
    End Sub

    Private Sub btnMenuLimpar_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuLimpar.ItemClick
        Try
            Call Me.FrmErase()
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Each timer tick refreshes the clock as a two-digit-year date with 24-hour time.
    ''' </summary>
    Private Sub timer_Orcamento_Elapsed(ByVal sender As Object, ByVal e As System.Timers.ElapsedEventArgs) Handles timer_Orcamento.Elapsed
        Me.txtHora.Text = Format(Now, "dd/MM/yy HH:mm")
    End Sub

    ''' <summary>
    ''' The note-type combo handles Esc and Enter the same way as the input box, except that Enter
    ''' here does not call HabilitaMenuOperacao.
    ''' </summary>
    Private Sub cbTipoNota_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cbTipoNota.KeyDown
        Try
            If e.KeyValue = Keys.Escape Then
                Me.txtInputDado.Enabled = False
                e.Handled = False
                Call AnalisaEsc()
                Call LimpaeFoco(Me.txtInputDado)
            ElseIf e.KeyValue = Keys.Enter Then
                Me.txtInputDado.Enabled = False
                e.Handled = False
                Call AnalisaEnter()
                Call LimpaeFoco(Me.txtInputDado)
            End If
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", True)
        End Try
    End Sub

    ''' <summary>
    ''' Returns True only when the whole setup finishes. If ConfiguracaoMrCHEF fails, or an
    ''' exception is logged, the function ends without Return and yields False, and the Load handler
    ''' then closes the form.
    ''' </summary>
    Public Function FrmLoad() As Boolean
        Try
            If Not ComCLS.ConfiguracaoMrCHEF(False, True) Then
                Exit Function
            End If

            ' Locks the cash-register and fiscal menu items through BloqueiaMenu during setup.
            Call BloqueiaMenu(Me.btnMenuVisualizaRecebimentos)
            Call BloqueiaMenu(Me.btnMenuVisualiza_Ultimo_Recebimento)
            Call BloqueiaMenu(Me.btnMenuResumo_Movimento)
            Call BloqueiaMenu(Me.btnMenuReimprimeCaixas)
            Call BloqueiaMenu(Me.btnMenuSangria)
            Call BloqueiaMenu(Me.btnMenuTroco_Extra)
            Call BloqueiaMenu(Me.btnMenuRetiradaCaixa)
            Call BloqueiaMenu(Me.btnMenuFiscalReducaoZ)

            Me.Focus()
            ' Customer lookup starts in phone mode. codigoLoja comes from the store configuration
            ' and is passed to the stored procedures below.
            Me.TipoBuscaCliente = TipoBuscaCliente.Telefone
            codigoLoja = ClassesMisterChefNet.ClasseFuncoesGerais.ConfigLoja
            Me.txtHora.Text = Format(Now, "dd/MM/yy HH:mm")
            Me.timer_Orcamento.Enabled = True
            Me.txtOperador.Text = Propriedades.ConfigUsuarioNome
            Me.lblBarraNomeProprietario.Text = Propriedades.ConfigNomeFantasia

            ' Each combo item pairs a numeric value with a label, and DisplayMember and
            ' ValueMember name ItemCombo properties. Index 0 preselects "Venda", whose value is 1.
            Me.cbTipoNota.Items.Clear()
            Me.cbTipoNota.Items.Add(New ItemCombo(1, "Venda"))
            Me.cbTipoNota.Items.Add(New ItemCombo(2, "Comodato"))
            Me.cbTipoNota.Items.Add(New ItemCombo(3, "Consignação"))
            Me.cbTipoNota.Items.Add(New ItemCombo(4, "Bonificação"))
            Me.cbTipoNota.DisplayMember = "DisplayMember"
            Me.cbTipoNota.ValueMember = "ValueMember"
            Me.cbTipoNota.SelectedIndex = 0

            ' FrmErase runs before Show so that the form opens on an empty order.
            Call Me.FrmErase()
            Me.Show()
            Me.Focus()
            Call MaximizarJanela()
            ' carregouForm is set first, then the current online-stock setting is saved and the
            ' global is forced to True while this form is open. FormClosing restores the saved
            ' value only once carregouForm is True.
            carregouForm = True
            estoqueOnlineTemp = Propriedades.Config_Vendas_Baixar_Estoque_OnLine
            Propriedades.Config_Vendas_Baixar_Estoque_OnLine = True
            Return True
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", True)
        End Try
    End Function

    ''' <summary>
    ''' Sets each item's Enabled state from the lstProduto item count, Status, AcaoUsuario,
    ''' PedidoOperacao, ImpressoECF and the mode label. Example: two items, an open order in
    ''' inclusion mode, no ECF print and DAV control off. Print, Receipt, Save, Cancel order, Cancel
    ''' item, Stock and Totals are on; Consult order and Consult customer are off. ajustarRodape
    ''' must run after all assignments because it reads these flags.
    ''' </summary>
    Private Function HabilitaMenuOperacao()

        Dim qtdade As Integer = Me.lstProduto.Items.Count

        Me.btnMenuConsultarPedido.Enabled = Not (Me.AcaoUsuario = UsuarioImputPedido.InclusaoPedido)
        Me.btnMenuImprimir.Enabled = ((qtdade > 0) And (Me.Status = PedidoStatus.Aberto))
        ' With DAV print control on, printing stays disabled until ECF_OK, overriding the count
        ' and status rule above.
        If Propriedades.Config_Controle_Impressao_DAV_ECF And ECF_OK = False Then
            Me.btnMenuImprimir.Enabled = False
        End If
        Me.btnMenuRecebimento.Enabled = ((qtdade > 0) And (Me.Status = PedidoStatus.Aberto))
        Me.btnMenuGravaPedido.Enabled = ((qtdade > 0) And (Me.AcaoUsuario = UsuarioImputPedido.InclusaoPedido) And (Me.Status = PedidoStatus.Aberto))
        Me.btnMenuCancelaPedido.Enabled = ((qtdade > 0) And ((Me.Status = PedidoStatus.Aberto) Or (Me.Status = PedidoStatus.Gravado)) And Me.AcaoUsuario = UsuarioImputPedido.InclusaoPedido)
        Me.btnMenuCancelaItem.Enabled = ((qtdade > 0) And (Me.Status = PedidoStatus.Aberto)) And (Not Me.ImpressoECF)
        Me.btnMenuConsultaCliente.Enabled = Not (AcaoUsuario = UsuarioImputPedido.InclusaoPedido) And (Me.PedidoOperacao = UsuarioImputPedido.SemAcao)
        Me.btnTotaisPorTipo.Enabled = (qtdade > 0)
        Me.btnMenuConsultaProduto.Enabled = (Me.AcaoUsuario = UsuarioImputPedido.InclusaoPedido) And (Me.lblOperacoes.Text = "Código") And (Me.Status = PedidoStatus.Aberto) And (Not Me.ImpressoECF)
        Me.btnMenuConsultaEstoque.Enabled = ((qtdade > 0) And (Me.Status = PedidoStatus.Aberto))
        Me.txtInputDado.Enabled = ((Me.Status = PedidoStatus.Aberto) And (Me.ImpressoECF = False))
        ' Clearing is allowed once the order is no longer open, or in inclusion mode with an empty
        ' list. Ctrl+L therefore cannot wipe an open order that has items.
        Me.btnMenuLimpar.Enabled = ((Me.Status <> PedidoStatus.Aberto) Or ((Me.AcaoUsuario = UsuarioImputPedido.InclusaoPedido) And (qtdade = 0)))
        ' The comodato contract requires a saved (Gravado) order with at least one item.
        Me.btnGerarContratoDeComodato.Enabled = ((qtdade > 0) And (Me.Status = PedidoStatus.Gravado))

        Call ajustarRodape()

    End Function

    ''' <summary>
    ''' Rebuilds the footer hint in txtVersaoAtual from the Enabled flags, appending each enabled
    ''' shortcut in fixed order (F2 to F11, then Ctrl+L), each followed by " | ". It starts from a
    ''' single space, so the text is never empty even when nothing is enabled.
    ''' </summary>
    Private Sub ajustarRodape()

        txtVersaoAtual.Text = " "

        If Me.btnMenuConsultarPedido.Enabled Then
            txtVersaoAtual.Text += "F2 - Consultar Pedido | [seta p/ baixo] - Mudar Tipo Consulta | "
        End If

        If Me.btnMenuImprimir.Enabled Then
            txtVersaoAtual.Text += "F3 - Imprimir | "
        End If

        If Me.btnMenuRecebimento.Enabled Then
            txtVersaoAtual.Text += "F4 - Recebimento | "
        End If

        If Me.btnMenuGravaPedido.Enabled Then
            txtVersaoAtual.Text += "F5 - Gravar | "
        End If

        If Me.btnMenuCancelaPedido.Enabled Then
            txtVersaoAtual.Text += "F6 - Cancelar Pedido | "
        End If

        If Me.btnMenuCancelaItem.Enabled Then
            txtVersaoAtual.Text += "F7 - Cancelar Item | "
        End If

        If Me.btnMenuConsultaCliente.Enabled Then
            txtVersaoAtual.Text += "F8 - Consultar Cliente | "
        End If

        If Me.btnMenuConsultaProduto.Enabled Then
            txtVersaoAtual.Text += "F9 - Consultar Produto | "
        End If

        If Me.btnMenuConsultaEstoque.Enabled Then
            txtVersaoAtual.Text += "F10 - Consultar Estoque | "
        End If

        If Me.btnTotaisPorTipo.Enabled Then
            txtVersaoAtual.Text += "F11 - Consultar Totais por Tipo de Nota | "
        End If

        If Me.btnMenuLimpar.Enabled Then
            txtVersaoAtual.Text += "[Ctrl + L] - Limpar Tela | "
        End If

    End Sub

    ''' <summary>
    ''' Returns True only in a lookup mode: phone, CPF, CNPJ, order number or sales-quote number. In
    ''' any other mode it returns False. It either refuses when Clear is available, or asks whether
    ''' to save through GravarPedido or discard through FrmErase. When opened from the sales
    ''' selector, a lost user connection closes the form first, and the checks below still run.
    ''' </summary>
    Private Function ValidaEmDigitacao(Optional ByVal ComJump As Boolean = False) As Boolean
        Try
            If Me.FormCalled = FormCalled.SeletorVendas Then
                If usuarioConectado(True) = False Then
                    Me.Close()
                End If
            End If
            If (Me.lblOperacoes.Text <> "Telefone") And
               (Me.lblOperacoes.Text <> "CPF") And
               (Me.lblOperacoes.Text <> "CNPJ") And
               (Me.lblOperacoes.Text <> "Nº Pedido") And
               (Me.lblOperacoes.Text <> "Nº Cotação de Vendas") Then

                If Me.btnMenuLimpar.Enabled Then
                    MsgBox("Saia do Pedido primeiro...", MsgBoxStyle.Information, Propriedades.paf_nome)
                    Exit Function
                End If

                If MsgBox("Deseja gravar o pedido antes de sair?", MsgBoxStyle.YesNo, Propriedades.paf_nome) = MsgBoxResult.Yes Then
                    Call Me.GravarPedido()
                Else
                    Call Me.FrmErase()
                End If
            Else
                Return True
            End If
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me)
        End Try
    End Function

    ''' <summary>
    ''' Calls PEDIDO_TOTAIS with the order code, store code, pickup flag and delivery-fee type.
    ''' Nothing happens without a current order whose code is non-zero.
    ''' </summary>
    Private Function BuscaTotais()
        Dim sql As String
        Dim ds As DataSet
        Dim countDS As Integer
        Dim tpDespesa As Integer

        If IsNothing(Me.PedidoAtual) Then
            Exit Function
        End If

        If Me.PedidoAtual.CodigoPedido = 0 Then
            Exit Function
        End If

        ' Percentage wins when both delivery-fee options are set; when neither is set, tpDespesa
        ' keeps 0.
        If ClassesMisterChefNet.Configuracoes.Config.Config_Entrega_Taxa_Porcentagem Then
            tpDespesa = TipoDespesa.Porcentagem
        ElseIf ClassesMisterChefNet.Configuracoes.Config.Config_Entrega_Taxa_Quantidade Then
            tpDespesa = TipoDespesa.Quantidade
        End If

        sql = "Execute [PEDIDO_TOTAIS] "
        sql = sql & crtNumero(Me.PedidoAtual.CodigoPedido)
        sql = sql & "," & crtNumero(Me.codigoLoja)
        sql = sql & "," & C_boolCampo(Me.chkRetirada.Checked)
        sql = sql & "," & CType(tpDespesa, String)

        ds = New DataSet
        ds = ComCLS.RetornaDataSet(Propriedades.ConexaoDados, sql)
        ' countDS indexes the last table of the result, so earlier tables are ignored and only its
        ' first row is read. An empty table writes "0,00" to all four totals, and each DBNull
        ' column falls back to "0,00" on its own.
        countDS = ds.Tables.Count - 1
        If ds.Tables(countDS).Rows.Count = 0 Then
            Me.txtTotal.Text = "0,00"
            Me.txtSubtotal.Text = "0,00"
            Me.txtDesconto.Text = "0,00"
            Me.txtTaxaEntrega.Text = "0,00"
        Else
            If Not IsDBNull(ds.Tables(countDS).Rows(0).Item("SUBTOTAL")) Then
                ' The format gives thousands grouping and two decimals, so 1234.5 becomes
                ' "1.234,50" in a comma-decimal culture, matching the "0,00" defaults.
                Me.txtSubtotal.Text = Format(Convert.ToDecimal(ds.Tables(countDS).Rows(0).Item("SUBTOTAL")), "###,###,##0.00")
            Else
                Me.txtSubtotal.Text = "0,00"
            End If
            If Not IsDBNull(ds.Tables(countDS).Rows(0).Item("TOTAL")) Then
                Me.txtTotal.Text = Format(Convert.ToDecimal(ds.Tables(countDS).Rows(0).Item("TOTAL")), "###,###,##0.00")
            Else
                Me.txtTotal.Text = "0,00"
            End If
            If Not IsDBNull(ds.Tables(countDS).Rows(0).Item("DESPESA_SERVICO")) Then
                Me.txtTaxaEntrega.Text = Format(Convert.ToDecimal(ds.Tables(countDS).Rows(0).Item("DESPESA_SERVICO")), "###,###,##0.00")
            Else
                Me.txtTaxaEntrega.Text = "0,00"
            End If


            If Not IsDBNull(ds.Tables(countDS).Rows(0).Item("DESCONTO")) Then
                Me.txtDesconto.Text = Format(Convert.ToDecimal(ds.Tables(countDS).Rows(0).Item("DESCONTO")), "###,###,##0.00")
            Else
                Me.txtDesconto.Text = "0,00"
            End If

        End If
    End Function

    ''' <summary>
    ''' Finds a customer through Cadastro_Portaria_Seleciona_Cliente, using the search type in
    ''' TipoBuscaCliente. No match opens the quick registration screen, and several matches open a
    ''' search screen. In both cases the customer is reloaded by "Código Cliente" from
    ''' txtInputDado.Text. Returns True only when a row is loaded and attached to PedidoAtual;
    ''' cancelling, refusing the fee warning or an exception returns False.
    ''' </summary>
    Private Function BuscaCliente(ByVal criterio As String)
        Dim sql As String
        Dim ds As DataSet
        Dim retorno As Boolean = False
        Dim CPF As String = "0"
        Dim tipo As String
        Try
            Select Case Me.TipoBuscaCliente

                Case TipoBuscaCliente.Codigo
                    tipo = "Código Cliente"
                Case TipoBuscaCliente.Telefone
                    tipo = "Telefone"
                Case TipoBuscaCliente.CPF
                    tipo = "CPF"
                Case TipoBuscaCliente.CNPJ
                    tipo = "CNPJ"
            End Select
            sql = "Execute Cadastro_Portaria_Seleciona_Cliente "
            sql = sql & crtTexto(tipo)
            sql = sql & "," & crtTexto(criterio)
            sql = sql & "," & crtNumero(Me.codigoLoja)
            ds = New DataSet
            ds = ComCLS.RetornaDataSet(Propriedades.ConexaoDados, sql)
            Select Case ds.Tables(0).Rows.Count
                Case 0
                    'caso o cliente nao seja encontrado, 
                    'um cadastro simplificado sera exibido
                    If TelaCadastro(Me.txtInputDado.Text) = False Then
                        retorno = False
                        Return retorno
                    Else
                        sql = "Execute Cadastro_Portaria_Seleciona_Cliente "
                        sql = sql & crtTexto("Código Cliente")
                        sql = sql & "," & crtTexto(Me.txtInputDado.Text)
                        sql = sql & "," & crtNumero(Me.codigoLoja)
                        ds.Dispose()
                        ds = ComCLS.RetornaDataSet(Propriedades.ConexaoDados, sql)
                    End If
                ' A single match is used as returned, with no extra screen.
                Case 1

                Case Else
                    If TelaPesquisa(Me.txtInputDado.Text, False) = False Then
                        retorno = False
                        Return retorno
                    Else
                        sql = "Execute Cadastro_Portaria_Seleciona_Cliente "
                        sql = sql & crtTexto("Código Cliente")
                        sql = sql & "," & crtTexto(Me.txtInputDado.Text)
                        sql = sql & "," & crtNumero(Me.codigoLoja)
                        ds.Dispose()
                        ds = ComCLS.RetornaDataSet(Propriedades.ConexaoDados, sql)
                    End If
            End Select
            If ds.Tables(0).Rows.Count = 0 Then
                retorno = False
                Return retorno
            Else
                ' When TaxaCliente returns False the user is asked to confirm. Answering No ends
                ' the lookup before any field is filled.
                If TaxaCliente(Convert.ToInt32(ds.Tables(0).Rows(0).Item("Código Cliente"))) = False Then
                    If MsgBox("Não haverá cobrança de taxa de despesa para este cliente por não haver produto associado cadastrado (997). Deseja continuar?", _
                              MsgBoxStyle.YesNo Or MsgBoxStyle.Information, Propriedades.paf_nome) = MsgBoxResult.No Then
                        retorno = False
                        Return retorno
                    End If
                End If
                ' A field is copied only when its column is not DBNull, so a null column leaves
                ' the earlier text in the box.
                If Not IsDBNull(ds.Tables(0).Rows(0).Item("Nome Cliente")) Then
                    Me.txtNome.Text = Convert.ToString(ds.Tables(0).Rows(0).Item("Nome Cliente"))
                End If
                If Not IsDBNull(ds.Tables(0).Rows(0).Item("Numero")) Then
                    Me.txtNumero.Text = Convert.ToString(ds.Tables(0).Rows(0).Item("Numero"))
                End If
                If Not IsDBNull(ds.Tables(0).Rows(0).Item("Complemento")) Then
                    Me.txtComplemento.Text = Convert.ToString(ds.Tables(0).Rows(0).Item("Complemento"))
                End If
                If Not IsDBNull(ds.Tables(0).Rows(0).Item("Endereço")) Then
                    Me.txtEndereco.Text = Convert.ToString(ds.Tables(0).Rows(0).Item("Endereço"))
                End If
                If Not IsDBNull(ds.Tables(0).Rows(0).Item("Bairro")) Then
                    Me.txtBairro.Text = Convert.ToString(ds.Tables(0).Rows(0).Item("Bairro"))
                End If
                If Not IsDBNull(ds.Tables(0).Rows(0).Item("Estado")) Then
                    Me.txtUF.Text = Convert.ToString(ds.Tables(0).Rows(0).Item("Estado"))
                End If
                If Not IsDBNull(ds.Tables(0).Rows(0).Item("Cidade")) Then
                    Me.txtCidade.Text = Convert.ToString(ds.Tables(0).Rows(0).Item("Cidade"))
                End If
                If Not IsDBNull(ds.Tables(0).Rows(0).Item("Observação")) Then
                    Me.txtObservacao.Text = Convert.ToString(ds.Tables(0).Rows(0).Item("Observação"))
                End If
                If Not IsDBNull(ds.Tables(0).Rows(0).Item("CEP")) Then
                    cepCliente = Convert.ToString(ds.Tables(0).Rows(0).Item("CEP"))
                End If

                ' With the supporter integration on, dots, dashes and slashes are stripped from
                ' the CPF, so "111.222.333-44" becomes 11122233344, and an empty value becomes
                ' "0". Only a positive number triggers EncontrarAssociado. A not-found result is
                ' replaced by an empty Associado, so AssociadoAtual is not Nothing after a lookup.
                If ComCLS.VerificarSocioTorcedor() Then
                    If Not IsDBNull(ds.Tables(0).Rows(0).Item("CPF")) Then
                        CPF = Convert.ToString(ds.Tables(0).Rows(0).Item("CPF")).Replace(".", "").Replace("-", "").Replace("/", "")
                    End If

                    If CPF = "" Then
                        CPF = "0"
                    End If
                    If Convert.ToInt64(CPF) > 0 Then
                        ComCLS.SocioTorcedor.AssociadoAtual = ComCLS.SocioTorcedor.EncontrarAssociado(Convert.ToInt64(CPF))

                        ' Cliente nao associado
                        If ComCLS.SocioTorcedor.AssociadoAtual Is Nothing Then
                            ComCLS.SocioTorcedor.AssociadoAtual = New IntegracaoSocioTorcedor.Associado
                        End If
                    End If
                End If

                ' A new Pedido is created when none exists, and the store and customer codes are
                ' then set on it. LimparCacheEnderecoEntrega is called once the customer code has
                ' changed.
                If (Me.PedidoAtual Is Nothing) Then
                    PedidoAtual = New Pedido
                End If
                Me.PedidoAtual.CodigoLoja = CInt(codigoLoja)
                Me.PedidoAtual.CodigoCliente = Convert.ToInt32(ds.Tables(0).Rows(0).Item("Código Cliente"))

                Call LimparCacheEnderecoEntrega()

                Try
                    ds.Dispose()
                Catch ex As Exception
                End Try
                retorno = True
            End If
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", True)
        End Try
        Return retorno
    End Function

End Class
