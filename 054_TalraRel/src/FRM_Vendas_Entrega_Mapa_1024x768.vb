' Shows the store's open delivery orders in a grid that refreshes on a timer, with the items of
' the focused order in a second grid, and lets the operator pick an order to hand back to the
' caller. FrmLoad drives each refresh: FrmPedido runs the order procedure, derives status, icon
' and elapsed-time columns on the loaded DataTable, and then loads items for the focused row
' through ProdutoSelect. FrmLinha copies the focused row into itemPedidoCapturado and
' itemEnderecoCliente, which the item query, the scheduling lookup and the map read later. When
' the scheduled-delivery box is checked, objEP supplies extra query arguments and per-order
' scheduling details. The form closes only when AllowClose is set, and the chosen order goes back
' through RetornoMesaMapa.
Imports System.ComponentModel
Imports Util
Imports System.Timers
Imports ClassesMisterChefNet
Imports ClassesMisterChefNet.Configuracoes

Public Class FRM_Vendas_Entrega_Mapa_1024x768

    ''' <summary>
    ''' The Closing handler checks this flag and cancels every close request unless it is True, so
    ''' FrmClose and EscolheItem set it before calling Close.
    ''' </summary>
    Public AllowClose As Boolean

    ''' <summary>
    ''' One couriers-return form is created with this form and reused on every menu click; it is
    ''' reloaded before each modal show.
    ''' </summary>
    Dim FRM As New FRM_Mapa_Retorno_Entregadores

    ''' <summary>
    ''' Address of the focused row, captured by FrmLinha and used by FrmMapa; it keeps its last
    ''' value when the grid has no rows.
    ''' </summary>
    Dim itemEnderecoCliente As String
    ''' <summary>
    ''' Order number of the focused row after PedidoClear has stripped it; the item query, the
    ''' scheduling lookup and EscolheItem all read it.
    ''' </summary>
    Dim itemPedidoCapturado As String
    Dim itemImagem As Integer
    Dim itemPedido As String
    Dim itemRetirada As Boolean
    Dim itemEntregadorSaida As Boolean
    Dim itemTelefone As String
    Dim itemNomeCliente As String
    Dim itemBairro As String
    Dim itemEndereco As String
    Dim itemHora As String
    Dim itemTempo As String
    Dim itemSaida As String
    Dim itemOperador As String
    Dim itemHoraCombinada As String
    Dim itemEntregador As String
    Dim itemCliente As String
    Dim itemMinutos As String
    Dim itemCodigo As String
    Dim itemProduto As String
    Dim itemQuantidade As String
    Dim itemCusto As String
    Dim itemObserver As String
    Dim itemContador As String
    Dim itemLoja As String

    Public Sub New()
        InitializeComponent()
        ' Column visibility depends only on configuration, so it is set once here instead of on
        ' every refresh.
        ConfigurarColunasGrid()
    End Sub

    Private Sub FRM_Lista_Produtos_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Registers the custom skin assembly; any failure is swallowed so the form still opens
            ' with the default look.
            DevExpress.Skins.SkinManager.Default.RegisterAssembly(GetType(DevExpress.UserSkins.TaldaviaMisterChefSkindefault).Assembly)
        Catch ex As Exception
        End Try
    End Sub

        ' *******************************************************
        ' Quando abre o formulario executa essa
        ' *******************************************************

    Public Function FrmLoad() As Boolean
        ' The caller gets False unless the order grid loads; on failure the timers stay in
        ' whatever state they had.
        FrmLoad = False
        Try
            ' The scheduled-delivery checkbox appears only when the setting and the licence are
            ' both on; otherwise the schedule label is also hidden and emptied.
            If ClassesMisterChefNet.Configuracoes.Config.Config_Entrega_Habilitar_Entrega_Programada And Licenca_Entrega_Programada Then
                chkEP.Visible = True
            Else
                chkEP.Visible = False
                lblFiltroPesquisa.Visible = False
                lblFiltroPesquisa.Text = ""
            End If
            If FrmPedido() = False Then
                FrmLoad = False
                Exit Function
            End If
            ' Timers are turned on only after a successful load; a Timer1 tick calls FrmLoad
            ' again, so each tick refreshes the whole form.
            Timer1.Enabled = True
            Timer2.Enabled = True
            FrmLoad = True
        Catch ex As Exception
            FuncoesDados.ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Function

    ' *******************************************************
    ' Caregando a consulta dos Pedidos
    ' *******************************************************

    Private Sub ConfigurarRegraLayoutGrid2()
        ' Works on the DataTable bound to GridControl1; if the source is not a DataTable nothing
        ' is computed and only a repaint happens.
        Dim Dt As DataTable = TryCast(GridControl1.DataSource, DataTable)
        ' The three timing settings are in minutes; a zero in either colour-change setting turns
        ' off the status 3 rule, the second half of the status 4 rule and the near-limit status 1
        ' rule.
        Dim Tempo_Limite As Integer = C_dblCampo(Config.Config_Entrega_Tempo_Limite_Padrao)
        Dim Mudar_Cor_Tempo_Padrao As Integer = C_dblCampo(Config.Config_Entrega_Muda_Cor_Faltando_Quanto_Para_Padrao)
        Dim Mudar_Cor_Tempo_Combinado As Integer = C_dblCampo(Config.Config_Entrega_Muda_Cor_Faltando_Quanto_Hora_Combinada)
        If Not (Dt Is Nothing) Then
            ' Derived columns are added only when the procedure did not return them, so the loop
            ' below can write them on every row.
            If Not (Dt.Columns.Contains("Status")) Then
                Dt.Columns.Add("Status", GetType(Integer))
            End If
            If Not (Dt.Columns.Contains("Icone")) Then
                Dt.Columns.Add("Icone", GetType(Integer))
            End If
            If Not (Dt.Columns.Contains("Tempo")) Then
                Dt.Columns.Add("Tempo", GetType(String))
            End If
            If Not (Dt.Columns.Contains("EntregaProgramada")) Then
                Dt.Columns.Add("EntregaProgramada", GetType(Boolean))
            End If
            For Each Dr As DataRow In Dt.Rows
                ' Calcula o Total de Tempo do Pedido
                ' A null Previsao leaves both far off, so no agreed-time rule applies.
                Dim hora_pedido As Long = Integer.MaxValue
                Dim hora_rest As Long = Integer.MaxValue
                ' hora_pedido is the promised span from order time to forecast; hora_rest is the
                ' time left until the forecast and turns negative once the forecast has passed.
                If Not IsDBNull(Dr("Previsao")) Then
                    hora_pedido = DateDiff(DateInterval.Minute, CDate(Dr("Hora")), CDate(Dr("Previsao")))
                    hora_rest = DateDiff(DateInterval.Minute, Now, CDate(Dr("Previsao")))
                End If
                ' A null Minutos counts as 0 minutes elapsed, both in the rules and in the Tempo
                ' text.
                Dim MinutosAcumulados As Integer
                If Not IsDBNull(Dr("Minutos")) Then
                    MinutosAcumulados = Convert.ToInt32(Dr("Minutos"))
                End If
                ' Status is set only when RetiradaBalcao has a value; otherwise the row's Status
                ' is left untouched. Branches are tried in order and the first match wins: 1 for
                ' counter pickup or courier gone, 2 once the forecast has passed, 3 near the
                ' agreed time, 4 past the default limit, 1 again near the default limit, else 5.
                ' In the status 4 test And binds tighter than Or, so it reads (limit 0 and at most
                ' 5 minutes left) or (minutes at least the limit with both colour settings
                ' positive).
                If Not (IsDBNull(Dr("RetiradaBalcao"))) Then
                    If CBool(Dr("RetiradaBalcao") = True Or Not IsDBNull(Dr("Saida"))) Then
                        ' Pedido de Retirada no Balcão ou enviado para o Entregador
                        Dr("Status") = 1
                    ElseIf hora_rest <= 0 Then
                        ' Ver Hora Combinada
                        Dr("Status") = 2
                    ElseIf Mudar_Cor_Tempo_Combinado > 0 And Tempo_Limite > 0 And Mudar_Cor_Tempo_Padrao > 0 And MinutosAcumulados >= hora_pedido - Mudar_Cor_Tempo_Combinado Then
                        ' Near-agreed-time rule: with the forecast 60 minutes after the order and
                        ' a 15 minute setting, this fires once accumulated minutes reach 45.
                        Dr("Status") = 3
                    ElseIf Tempo_Limite = 0 And hora_rest <= 5 Or MinutosAcumulados >= Tempo_Limite And Mudar_Cor_Tempo_Combinado > 0 And Mudar_Cor_Tempo_Padrao > 0 Then
                        ' Ver Hora Padrão
                        Dr("Status") = 4
                    ElseIf MinutosAcumulados >= Tempo_Limite - Mudar_Cor_Tempo_Padrao And Tempo_Limite > 0 And Mudar_Cor_Tempo_Combinado > 0 And Mudar_Cor_Tempo_Padrao > 0 Then
                        ' Example with limit 40, default warning 10, agreed warning 15, order at
                        ' 12:00, forecast at 13:00, now 12:35 and 35 minutes elapsed: 25 minutes
                        ' remain, 35 is below 45 and below 40, but it reaches 40 - 10 = 30, so the
                        ' row gets status 1.
                        Dr("Status") = 1 ' Proximo a Hora Padrão
                    Else
                        ' With the same settings, an order only 5 minutes old whose forecast is
                        ' still ahead misses 45, 40 and 30 and falls through to status 5.
                        Dr("Status") = 5
                    End If
                End If
                ' Calcula o Tempo
                Dr("Tempo") = RetornaDiffHora(CStr(MinutosAcumulados))
                ' Icon 1 marks orders that have left with a courier and takes precedence over
                ' counter pickup; rows that match neither keep their existing Icone value.
                If Not (IsDBNull(Dr("Saida"))) Then
                    ' quando entregador sair exibe um carro de entrega
                    Dr("Icone") = 1
                Else
                    If Not (IsDBNull(Dr("RetiradaBalcao"))) Then
                        If Dr("RetiradaBalcao") = True Then
                            ' quando for retirada no balcao exibe um cliente
                            Dr("Icone") = 2
                        End If
                    End If
                End If
            Next
        End If
        ' Repaints so the values written into the bound table show without rebinding.
        GridControl1.Refresh()
    End Sub

    ''' <summary>
    ''' Returns True once the order grid has loaded and been post-processed; a failed grid load or
    ''' any exception leaves it False.
    ''' </summary>
    Private Function FrmPedido() As Boolean
        FrmPedido = False
        Dim xSQL As String
        Dim Qtde As Integer
        Try
            ' Both grids are unbound and their filters cleared first, so stale rows and filters do
            ' not survive the reload.
            GridControl2.DataSource = Nothing
            GridControl1.DataSource = Nothing
            GridView2.ClearColumnsFilter()
            GridView1.ClearColumnsFilter()
            ' The arguments are the numeric store code and the client code from the text box, with
            ' 0 sent when the box does not hold a number.
            If IsNumeric(txtClienteMapa.Text) = True Then
                xSQL = "Execute Mapa_Entrega_Pedidos_Novo " & Conversoes.Converters.C_numCampo(ClasseFuncoesGerais.ConfigLoja, False) & "," & txtClienteMapa.Text
            Else
                xSQL = "Execute Mapa_Entrega_Pedidos_Novo " & Conversoes.Converters.C_numCampo(ClasseFuncoesGerais.ConfigLoja, False) & "," & "0"
            End If
            ' With scheduled delivery on, a third argument 1 is sent, followed by objEP's filter,
            ' when it names one of the known fields, as a quoted fragment that starts with And;
            ' single quotes are doubled so the fragment stays inside its SQL string literal.
            If chkEP.Checked Then
                xSQL = xSQL & ", 1 "
                If objEP.FiltroPesquisa.Length > 0 Then
                    If objEP.FiltroPesquisa.Contains("Horario Previsto") Then
                        xSQL = xSQL & ", 'And " & objEP.FiltroPesquisa.Replace("'", "''") & "'"
                    End If
                    If objEP.FiltroPesquisa.Contains("Data Entrega") Then
                        xSQL = xSQL & ", 'And " & objEP.FiltroPesquisa.Replace("'", "''") & "'"
                    End If
                    If objEP.FiltroPesquisa.Contains("Nº Cupom Entrega") Then
                        xSQL = xSQL & ", 'And " & objEP.FiltroPesquisa.Replace("'", "''") & "'"
                    End If
                    If objEP.FiltroPesquisa.Contains("Código Cliente") Then
                        ' Client-code and phone filters get the prefix C. or M. inside the
                        ' fragment; the other filter kinds are sent without a prefix.
                        xSQL = xSQL & ", 'And C." & objEP.FiltroPesquisa.Replace("'", "''") & "'"
                    End If
                    If objEP.FiltroPesquisa.Contains("Telefone") Then
                        xSQL = xSQL & ", 'And M." & objEP.FiltroPesquisa.Replace("'", "''") & "'"
                    End If
                End If
                ' Label mostra o pedido que existe
                lblFiltroPesquisa.Text = String.Format(objEP.DataHoraAgendamento, "dd/MM/yyyy hh:mm")
                lblFiltroPesquisa.Visible = True
                If Trim(objEP.Informacao) <> "" Then
                    txtInformacao.Text = objEP.Informacao
                End If
            End If
            If CarregaGridTotalLocal(ConexaoFuncoesDados, GridControl1, xSQL, False) = False Then
                MontaMsgBox("Erro ao carregar a Grade !", 3, Config.paf_nome)
                Exit Function
            End If
            Me.Cursor = Cursors.Default ' arrow cursor
            Qtde = GridView2.RowCount
            lblFiltroPesquisa.Text = ""
            lblFiltroPesquisa.Visible = False
            objEP.Informacao = ""
            txtInformacao.Text = ""
            ' The total uses GridView2's row count, the same view FrmLinha reads the focused order
            ' from.
            If GridView2.RowCount = 0 Then
                lblTotalEntregas.Text = "Total de Entregas: 0"
            End If
            If GridView2.RowCount > 0 Then
                lblTotalEntregas.Text = "Total de Entregas: " & GridView2.RowCount
            End If
            ' Order matters: derived columns are filled before best-fit so the widths account for
            ' Tempo, and items are loaded last for whichever row has focus after the reload.
            ConfigurarRegraLayoutGrid2()
            GridView2.BestFitColumns()
            ProdutoSelect()
            FrmPedido = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ' *******************************************************
    ' Produtos (itens do Pedido)
    ' *******************************************************

    Private Function FrmProduto() As Boolean
        ' Loads the items of itemPedidoCapturado into GridControl2, so FrmLinha must have set that
        ' field first.
        FrmProduto = False
        Dim xSQL As String
        Try
            ' The order number passes through C_numCampo before it is appended to the procedure
            ' call.
            xSQL = "Execute Mapa_Entrega_Produtos_Novo " & Conversoes.Converters.C_numCampo(itemPedidoCapturado, False)
            If CarregaGridTotalLocal(ConexaoFuncoesDados, GridControl2, xSQL, False) = False Then
                MontaMsgBox("Erro ao carregar a Grade !", 3, Config.paf_nome)
                Exit Function
            End If
            Me.Cursor = Cursors.Default ' arrow cursor
            FrmProduto = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ' *******************************************************
    ' KEY DOWN
    ' *******************************************************

    Private Sub FRM_Lista_Produtos_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Try
            ' Each handled key leaves e.Handled False, so the key still goes on to other handlers.
            If e.KeyCode = Keys.Escape Then ' Esc
                FrmClose()
                e.Handled = False
                Exit Sub
            End If
            If e.KeyCode = Keys.F7 Then ' F7
                e.Handled = False
                Exit Sub
            End If
            ' Chamada para o Mapa
            If e.KeyCode = Keys.F10 Then ' F10
                ' F10 opens the map for the address of the last focused order.
                FrmMapa()
                e.Handled = False
                Exit Sub
            End If
        Catch ex As Exception
        End Try
    End Sub

    ' *******************************************************
    ' BTN FIM
    ' *******************************************************

    Private Sub btnFim_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFim.ItemClick
        Try
            ' Ending always goes through FrmClose, so the close is allowed and no order is
            ' returned.
            FrmClose()
        Catch ex As Exception
        End Try
    End Sub

    ' *******************************************************
    ' Close
    ' *******************************************************

    Private Sub FrmClose()
        Try
            ' RetornoMesaMapa is emptied so the caller sees no selection; AllowClose must be set
            ' before Close, or the Closing handler would cancel it.
            AllowClose = True
            RetornoMesaMapa = ""
            Me.Close()
        Catch ex As Exception
        End Try
    End Sub

    '' *******************************************************
    '' FUNCAO PARA TIRAR / e - da linha item de pedido
    '' *******************************************************

    Private Function PedidoClear(ByVal NumeroPedido As String) As String
        ' Returns the text before the slash; text without a slash comes back unchanged, and a
        ' failure yields an empty string.
        PedidoClear = ""
        Try
            If InStr(NumeroPedido, "/") = 0 Then
                PedidoClear = NumeroPedido
                Exit Function
            End If
            ' The length passed to Meio is two less than the slash position: for "123 /1" the
            ' slash is at 5, which gives length 3 from position 1.
            PedidoClear = (Meio(NumeroPedido, 1, InStr(NumeroPedido, "/") - 2))
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    Private Function FrmLinha() As Boolean
        FrmLinha = False
        Try
            ' With no rows, the previously captured order and address are kept and the result is
            ' False.
            If GridView2.RowCount = 0 Then
                FrmLinha = False
                Exit Function
            Else
                ' Order number and address come from the focused row's display text, and then the
                ' scheduling details are refreshed for that order.
                itemPedidoCapturado = PedidoClear(GridView2.GetRowCellDisplayText(GridView2.FocusedRowHandle, "Pedido"))
                itemEnderecoCliente = GridView2.GetRowCellDisplayText(GridView2.FocusedRowHandle, "Endereco")
                buscaDataAgendamento()
            End If
            ' A captured value that converts to 0 counts as no order, so the caller gets False.
            If C_dblCampo(itemPedidoCapturado) <> 0 Then
                FrmLinha = True
                Exit Function
            Else
                FrmLinha = False
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    '' *******************************************************
    '' FUNCAO PARA SELECIONAR O ITEM DE PEDIDO
    '' *******************************************************

    Private Function ProdutoSelect() As Boolean
        ProdutoSelect = False
        Try
            ' Items are loaded only when a valid order has focus; otherwise the item grid is not
            ' reloaded.
            If FrmLinha() = False Then
                ProdutoSelect = False
                Exit Function
            End If
            If FrmProduto() = True Then
                ProdutoSelect = True
                Exit Function
            End If
            ProdutoSelect = False
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function


    '' *******************************************************
    '' KEY DOWN
    '' *******************************************************

    Private Sub lswPedido_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridControl1.KeyDown
        Try
            ' Enter picks the focused order, the same as a double click or the menu option.
            If e.KeyCode = Keys.Enter Then
                EscolheItem()
                e.Handled = False
                Exit Sub
            End If
        Catch ex As Exception
        End Try
    End Sub

    '' *******************************************************
    '' DOUBLE CLICK
    '' *******************************************************
    Private Sub lswPedido_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridControl1.DoubleClick
        Try
            EscolheItem()
        Catch ex As Exception
        End Try
    End Sub

    '' *******************************************************
    '' MENU ESCOLHE ITEM
    '' *******************************************************
    Private Sub btnMenuOperacoesSeleciona_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuOperacoesSeleciona.ItemClick
        Try
            EscolheItem()
        Catch ex As Exception
        End Try
    End Sub

    '' *******************************************************
    '' SELECIONANDO O PEDIDO
    '' *******************************************************

    Private Function EscolheItem() As Boolean
        ' Picks the focused order and closes the form, returning the order through
        ' RetornoMesaMapa; the function result stays False on every path, and the shown callers
        ' ignore it.
        EscolheItem = False
        Try
            If FrmLinha() = False Then
                EscolheItem = False
                Exit Function
            Else
                RetornoMesaMapa = itemPedidoCapturado
                AllowClose = True
                Me.Close()
            End If
            EscolheItem = False
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    '' *******************************************************
    '' TIMER 30 SEGUNDOS
    '' *******************************************************

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Try
            ' Each tick runs the full FrmLoad: it reloads orders, recomputes statuses and reloads
            ' items for the focused row.
            FrmLoad()
        Catch ex As Exception

        End Try
    End Sub

    '' *******************************************************
    '' RESIZE FULL SCREEN
    '' *******************************************************

    Private Sub FRM_Vendas_Entrega_Mapa_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        Try
            ' Any resize, including minimising, puts the window back to maximised.
            Me.WindowState = FormWindowState.Maximized
        Catch ex As Exception
        End Try
    End Sub

    '' *******************************************************
    '' CLOSING
    '' *******************************************************

    Private Sub FRM_Vendas_Entrega_Mapa_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        Try
            ' Timers stop only when the close goes ahead, so a cancelled close leaves the
            ' refreshes running.
            If AllowClose = True Then
                Timer1.Enabled = False
                Timer2.Enabled = False
                e.Cancel = False
            Else
                e.Cancel = True
            End If
        Catch ex As Exception
        End Try
    End Sub

    '' *******************************************************
    '' COLUNAS
    '' *******************************************************

    Private Sub ConfigurarColunasGrid()
        ' The store column appears only when central delivery is enabled and this store is the
        ' central one.
        Try
            ' Colunas
            ' Se a loja exibe a coluna do nome da loja
            ColLoja.Visible = Config.Config_Entrega_Central_de_Entrega_Habilitado And Config.Config_Entrega_Central_de_Entrega_Central
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    '' *******************************************************
    '' TIMER
    '' *******************************************************

    Private Sub Timer2_Elapsed(ByVal sender As System.Object, ByVal e As System.Timers.ElapsedEventArgs) Handles Timer2.Elapsed
        Try
        Catch ex As Exception
        End Try
    End Sub

    '' *******************************************************
    '' RETORNO ENTREGADORES
    '' *******************************************************

    Private Sub btnMenuMapaEntregadores_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuMapaEntregadores.ItemClick
        Try
            ' FrmLoad is called on the reused instance before ShowDialog, so each opening shows
            ' fresh data.
            FRM.FrmLoad()
            FRM.ShowDialog()
        Catch ex As Exception
        End Try
    End Sub


    '' *******************************************************
    '' MAPA
    '' *******************************************************

    Private Sub btnMapa_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMapa.ItemClick
        Try
            FrmMapa()
        Catch ex As Exception
        End Try
    End Sub

    '' *******************************************************
    '' FRM MAPA
    '' *******************************************************

    Private Sub FrmMapa()
        Try
            ' The address is built as street, " - ", then the configured city and state, and
            ' stored in ArmazenaEnderecoMapa before TelaMapaGoogle opens the map.
            ArmazenaEnderecoMapa = itemEnderecoCliente & " - " & Config.ConfigCidade & "," & Config.ConfigEstado
            TelaMapaGoogle()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub chkEP_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkEP.CheckedChanged
        Try
            ' objEP is cleared on every toggle, so an earlier filter never carries into the next
            ' query.
            objEP.clearMe()

            If chkEP.Checked = True Then
                ' Não executa nada enquanto na tela do Agendamento
                Timer1.Enabled = False
                Timer2.Enabled = False
                If TelaEntregaProgramada_FiltroMapaEntrega() = True Then
                    Formulario.evento()
                End If
            End If
            ' Timers are re-enabled and the grid reloaded whether the box was checked or cleared;
            ' the title then shows objEP's filter label when there is one.
            Timer1.Enabled = True
            Timer2.Enabled = True
            FrmLoad()
            Me.Text = "Mapa de Entregas" & IIf(Trim(objEP.labelFiltroPesquisa) = "", "", " - " & objEP.labelFiltroPesquisa)
            txtInformacao.Text = ""
            txtInformacao.Visible = False
            ' The free-text information box is visible only while scheduled delivery is on.
            If chkEP.Checked Then
                txtInformacao.Visible = True
            End If
        Catch ex As Exception
            FuncoesDados.ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub

    Private Sub buscaDataAgendamento()
        Try
            ' Label and information are reset first, so an order without a schedule shows nothing
            ' left over from the previously focused order.
            lblFiltroPesquisa.Text = ""
            objEP.DataHoraAgendamento = ""
            lblFiltroPesquisa.Visible = False
            objEP.Informacao = ""
            txtInformacao.Text = ""

            If chkEP.Checked Then
                ' FiltraPedidoEP fills objEP's date and information for the order; the date label
                ' shows only when it returns True, but the information shows whenever it is not
                ' blank.
                If objEP.FiltraPedidoEP(itemPedidoCapturado) = True Then
                    lblFiltroPesquisa.Text = String.Format(objEP.DataHoraAgendamento, "dd/MM/yyyy hh:mm")
                    lblFiltroPesquisa.Visible = True
                End If
                If Trim(objEP.Informacao) <> "" Then
                    txtInformacao.Text = objEP.Informacao
                End If
            End If
        Catch ex As Exception
            FuncoesDados.ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub

    Private Sub GridView2_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridView2.KeyUp
        Try
            ' KeyUp is used so the focused row has already moved when items are reloaded for it.
            If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.PageUp Or e.KeyCode = Keys.PageDown Then
                ProdutoSelect()
                e.Handled = False
                Exit Sub
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub GridView2_KeyDown(sender As Object, e As KeyEventArgs) Handles GridView2.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                EscolheItem()
                e.Handled = False
                Exit Sub
            End If
        Catch ex As Exception
        End Try
    End Sub


    Private Sub GridView2_Click(sender As Object, e As EventArgs) Handles GridView2.Click
        Try
            ' A single click reloads items for the clicked row, while a double click picks the
            ' order and closes the form.
            ProdutoSelect()
        Catch ex As Exception
        End Try
    End Sub


    '' *******************************************************
    '' DOUBLE CLICK
    '' *******************************************************
    Private Sub GridView2_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView2.DoubleClick
        Try
            EscolheItem()
        Catch ex As Exception
        End Try
    End Sub
End Class
