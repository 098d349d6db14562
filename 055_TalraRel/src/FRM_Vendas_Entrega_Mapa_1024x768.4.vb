' Shows a board of pending delivery orders. FrmLoad runs the Mapa_Entrega_Pedidos procedure, fills
' lswPedido with one colour-coded row per order and then enables Timer1, whose ticks rebuild the
' list; Timer2 refreshes the clock label. Selecting a row by click or arrow keys loads that
' order's products into lswProduto through FrmLinha, FrmProduto and PreecheProdutos. Row data
' travels through form-level item* fields, which FrmClear and FrmClearP reset after each row. The
' form closes only once AllowClose is set: Enter, double-click or the select button return the
' chosen order number in RetornoMesaMapa, while Esc and the end button return an empty string.
Imports System.Data
Imports System.Data.SqlClient
Partial Public Class FRM_Vendas_Entrega_Mapa_1024x768
    Inherits DevExpress.XtraEditors.XtraForm
#Region " Windows Form Designer generated code "

#Region "VARIAVEIS ListBox"
#End Region
#End Region 'Lista de Pedidos
#Region " Código Inicial "
    ''' <summary>
    ''' The Load handler does nothing, so the list is filled only when a caller invokes FrmLoad
    ''' before showing the form.
    ''' </summary>
    Private Sub FRM_Lista_Produtos_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try

        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Fills the order list once and starts the timers only after that succeeds, so a failed first
    ''' query leaves auto-refresh off. Timer1 ticks call back into this method, so each refresh also
    ''' re-enables both timers.
    ''' </summary>
    Public Function FrmLoad() As Boolean
        FrmLoad = False
        Try

            If FrmPedido() = False Then
                FrmLoad = False
                Exit Function
            End If

            Timer1.Enabled = True
            Timer2.Enabled = True

            FrmLoad = True
        Catch ex As Exception

            MsgBox(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Resets the per-order fields before each row. itemImagem goes back to 6, the image an order
    ''' gets when it has neither a departure time nor counter pickup. itemLoja is not reset here, so
    ''' a row with a null Nome Loja keeps the previous row's value.
    ''' </summary>
    Private Sub FrmClear()
        Try

            itemPedido = ""
            itemTelefone = ""
            itemNomeCliente = ""
            itemEndereco = ""
            itemHora = "" 'Novo
            itemTempo = ""
            itemSaida = "" 'Novo
            itemHoraCombinada = "" 'Novo
            itemEntregador = ""
            itemCliente = ""
            itemMinutos = "" 'Novo
            itemRetirada = False 'Novo
            itemEntregadorSaida = False 'Novo

            itemImagem = 6


        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Rebuilds the order list for the configured store, then reselects the row at the previous
    ''' position and loads its products. The selection is restored by index, not by order number, so
    ''' a different order can end up selected when orders come or go between refreshes.
    ''' </summary>
    Private Function FrmPedido() As Boolean
        Dim cmdSql As DataSet = Nothing
        FrmPedido = False
        Dim x As Integer
        Dim lngIndex As Integer
        Try

            x = 0
            lngIndex = 0

            FrmClear()

            ' The index is read before the list is cleared. A negative result, meaning nothing is
            ' selected, is clamped to 0 so the first row gets picked.
            If lswPedido.Items.Count = 0 Then lngIndex = 0 Else lngIndex = GetLstIndex(lswPedido)
            If lngIndex < 0 Then lngIndex = 0

            ' On a failed query the method returns before clearing anything, so the previous list
            ' stays on screen.
            If RetornaConsulta(cmdSql, UsarCLS.ConexaoDados, "Execute Mapa_Entrega_Pedidos " & UsarCLS.C_numCampo(UsarCLS.ConfigLoja, False), False) = False Then
                FrmPedido = False
                Exit Function
            End If


            ' Products are cleared as well because they belong to the old selection; ProdutoSelect
            ' refills them after reselection.
            lswPedido.Items.Clear()
            lswProduto.Items.Clear()

            For x = 0 To cmdSql.Tables(0).Rows.Count - 1
                'Nº Cupom Entrega
                If Not IsDBNull(cmdSql.Tables(0).Rows(x).Item("Nº Cupom Entrega")) Then itemPedido = cmdSql.Tables(0).Rows(x).Item("Nº Cupom Entrega")
                ' When central delivery is on and this store is not the central, the central's
                ' number is appended as "local / central". PedidoClear later cuts at the slash, so
                ' lookups use only the local number.
                If UsarCLS.Config_Entrega_Central_de_Entrega_Habilitado = True And UsarCLS.Config_Entrega_Central_de_Entrega_Central = False Then
                    'Nº Cupom Entrega Central
                    If Not IsDBNull(cmdSql.Tables(0).Rows(x).Item("Nº Cupom Entrega Central")) Then itemPedido = itemPedido + (" / " & cmdSql.Tables(0).Rows(x).Item("Nº Cupom Entrega Central"))
                End If
                'Telefone
                If Not IsDBNull(cmdSql.Tables(0).Rows(x).Item("Telefone")) Then itemTelefone = cmdSql.Tables(0).Rows(x).Item("Telefone")
                'Nome Cliente
                If Not IsDBNull(cmdSql.Tables(0).Rows(x).Item("Nome Cliente")) Then itemNomeCliente = cmdSql.Tables(0).Rows(x).Item("Nome Cliente")
                'Endereço
                If Not IsDBNull(cmdSql.Tables(0).Rows(x).Item("Endereço")) Then itemEndereco = cmdSql.Tables(0).Rows(x).Item("Endereço")
                'Data Entrega
                If Not IsDBNull(cmdSql.Tables(0).Rows(x).Item("Data Entrega")) Then itemHora = cmdSql.Tables(0).Rows(x).Item("Data Entrega")
                'Minutos
                If Not IsDBNull(cmdSql.Tables(0).Rows(x).Item("Minutos")) Then itemMinutos = C_dblCampo(cmdSql.Tables(0).Rows(x).Item("Minutos"))
                'Tempo Decorrido
                If Not IsDBNull(cmdSql.Tables(0).Rows(x).Item("Minutos")) Then itemTempo = RetornaDiffHora(itemMinutos)
                'Horário Saída
                If Not IsDBNull(cmdSql.Tables(0).Rows(x).Item("Horário Saída")) Then
                    itemSaida = cmdSql.Tables(0).Rows(x).Item("Horário Saída")
                    ' The image and the departed flag are set only when the value parses as a
                    ' date. PreechePedidos shows a non-date value as a blank cell.
                    If IsDate(itemSaida) = True Then
                        itemImagem = 1
                        itemEntregadorSaida = True
                    End If
                End If

                'Horário Previsto
                If Not IsDBNull(cmdSql.Tables(0).Rows(x).Item("Horario Previsto")) Then itemHoraCombinada = cmdSql.Tables(0).Rows(x).Item("Horario Previsto")
                'Nome Funcionário
                If Not IsDBNull(cmdSql.Tables(0).Rows(x).Item("Nome Funcionário")) Then itemEntregador = cmdSql.Tables(0).Rows(x).Item("Nome Funcionário")
                'Código Cliente
                If Not IsDBNull(cmdSql.Tables(0).Rows(x).Item("Código Cliente")) Then itemCliente = cmdSql.Tables(0).Rows(x).Item("Código Cliente")
                'Retirada Balcão
                If Not IsDBNull(cmdSql.Tables(0).Rows(x).Item("Retirada Balcão")) Then
                    itemRetirada = cmdSql.Tables(0).Rows(x).Item("Retirada Balcão")
                    ' This check runs after the departure check, so a counter-pickup order gets
                    ' image 5 even when it also has a departure time.
                    If itemRetirada = True Then itemImagem = 5
                End If
                'Nome Loja
                If Not IsDBNull(cmdSql.Tables(0).Rows(x).Item("Nome Loja")) Then itemLoja = cmdSql.Tables(0).Rows(x).Item("Nome Loja")

                ' A null Minutos column leaves itemMinutos empty, and the order is then passed as
                ' 0 minutes. FrmClear runs only after the row is added, because PreechePedidos
                ' reads itemRetirada and itemEntregadorSaida. A failed row stops the loop, keeping
                ' the rows added so far and leaving the total label unchanged.
                If PreechePedidos(itemPedido, itemTelefone, itemNomeCliente, itemEndereco, itemHora, itemTempo, itemSaida, itemHoraCombinada, itemEntregador, itemCliente, If(itemMinutos = "", 0, CInt(itemMinutos)), itemImagem, itemLoja) = True Then
                    FrmNullo()
                    FrmClear()
                Else
                    FrmPedido = False
                    Exit Function
                End If
            Next

            If lswPedido.Items.Count = 0 Then
                lblTotalEntregas.Text = "Total de Entregas: 0"
            Else
                ' If the list shrank past the old index, selection falls back to the first row.
                ' Example: old index 7 with only 5 rows now selects row 0.
                If (lngIndex > lswPedido.Items.Count - 1) Then
                    lswPedido.EnsureVisible(0)
                    lswPedido.Items(0).Selected = True
                Else
                    lswPedido.EnsureVisible(lngIndex)
                    lswPedido.Items(lngIndex).Selected = True
                End If
                ' Products are loaded explicitly here because selecting a row in code does not
                ' raise the Click or KeyUp handlers.
                ProdutoSelect()
                lblTotalEntregas.Text = "Total de Entregas: " & CStr(lswPedido.Items.Count)
            End If

            FrmPedido = True
        Catch ex As Exception

            MsgBox(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Adds one order row. The item text is the order number and Imagem indexes the list's images.
    ''' Subitems follow in this order: phone, name, address (index 3, which FrmLinha reads back),
    ''' delivery time, agreed time, elapsed text, departure, driver, customer code, minutes and
    ''' store.
    ''' </summary>
    Private Function PreechePedidos(ByVal Pedido As String, _
                                    ByVal Telefone As String, _
                                    ByVal Nome As String, _
                                    ByVal Endereco As String, _
                                    ByVal Hora As String, _
                                    ByVal Tempo As String, _
                                    ByVal Saida As String, _
                                    ByVal HoraCombinada As String, _
                                    ByVal Entregador As String, _
                                    ByVal Cliente As String, _
                                    ByVal Minutos As Integer, _
                                    ByVal Imagem As Integer, _
                                    ByVal NumeroLoja As String) As Boolean
        PreechePedidos = False
        Try

            Dim ItemPesquisa As New System.Windows.Forms.ListViewItem(Pedido, Imagem)

            ItemPesquisa.SubItems.Add(Telefone)
            ItemPesquisa.SubItems.Add(Nome)
            ItemPesquisa.SubItems.Add(Endereco)

            ' Times are shown as short time strings. A value that is not a date becomes an empty
            ' cell, so later columns keep their positions.
            If IsDate(Hora) Then
                ItemPesquisa.SubItems.Add(CDate(Hora).ToShortTimeString)
            Else
                ItemPesquisa.SubItems.Add("")
            End If


            If IsDate(HoraCombinada) Then
                ItemPesquisa.SubItems.Add(CDate(HoraCombinada).ToShortTimeString)
            Else
                ItemPesquisa.SubItems.Add("")
            End If


            ItemPesquisa.SubItems.Add(Tempo)
            If IsDate(Saida) Then
                ItemPesquisa.SubItems.Add(CDate(Saida).ToShortTimeString)
            Else
                ItemPesquisa.SubItems.Add("")
            End If

            ItemPesquisa.SubItems.Add(Entregador)
            ItemPesquisa.SubItems.Add(Cliente)
            ItemPesquisa.SubItems.Add(CStr(Minutos))
            ItemPesquisa.SubItems.Add(NumeroLoja)

            Dim TempoLimite As Integer
            Dim Tempo1 As Integer
            Dim Tempo2 As Integer

            ' Settings used by the colour rules. Minutos is compared with Tempo1, Tempo2 is
            ' subtracted from Tempo1, and TempoLimite is subtracted from aTempo1. A rule that
            ' requires a setting above zero is skipped when that setting is 0.
            Tempo1 = CInt(C_dblCampo(UsarCLS.Config_Entrega_Tempo_Limite_Padrao))
            Tempo2 = CInt(C_dblCampo(UsarCLS.Config_Entrega_Muda_Cor_Faltando_Quanto_Para_Padrao))
            TempoLimite = CInt(C_dblCampo(UsarCLS.Config_Entrega_Muda_Cor_Faltando_Quanto_Hora_Combinada))

            ' An empty HoraCombinada leaves both far off, so no agreed-time rule applies.
            Dim aTempo1 As Long = Integer.MaxValue
            Dim aTempo2 As Long = Integer.MaxValue

            ' aTempo1 is the number of minutes from the delivery date to the agreed time, and
            ' aTempo2 the number of minutes from now until the agreed time. If Hora is not a date,
            ' aTempo1 stays at MaxValue and the purple rule cannot match.
            If IsDate(HoraCombinada) Then
                If IsDate(Hora) Then aTempo1 = DateDiff(DateInterval.Minute, CDate(Hora), CDate(HoraCombinada))
                aTempo2 = DateDiff(DateInterval.Minute, Now, CDate(HoraCombinada))
            End If

            ' The first matching rule sets the colour. These flags are the form fields FrmPedido
            ' set for the current row, not parameters.
            If itemRetirada = True Or itemEntregadorSaida = True Then
                ItemPesquisa.ForeColor = Color.Green
            ElseIf aTempo2 <= 0 Then
                ' Red once the agreed time has arrived or passed, i.e. aTempo2 is zero or
                ' negative.
                ItemPesquisa.ForeColor = Color.Red
            ElseIf ((TempoLimite > 0) And (Tempo1 > 0) And (Tempo2 > 0)) And (Minutos >= (aTempo1 - TempoLimite)) Then
                '0 NA DURAÇÃO MOSTRA PEDIDOS QUE JA ESTAO PARA SAIR
                '90 NA DISTANCIA MOSTRA PEDIDOS QUE AINDA CONTINUAM COM 90 MIN PRO TEMPO PREVISTO DE SAIDA
                ItemPesquisa.ForeColor = Color.FromArgb(147, 53, 255)

            ElseIf ((Tempo1 = 0) And (aTempo2 <= 5)) Or ((Minutos >= Tempo1) And (TempoLimite > 0) And (Tempo2 > 0)) Then
                ' Reached only if the purple rule failed. Example: Hora 18:00, agreed time 19:00
                ' and TempoLimite 15 give aTempo1 = 60, so 45 or more minutes already turned the
                ' row purple. Orange applies when Tempo1 is 0 and the agreed time is at most 5
                ' minutes away, or when Minutos has reached Tempo1 with the other two settings
                ' positive; with Tempo1 = 40, that means 40 minutes or more.
                ItemPesquisa.ForeColor = Color.Orange

            ElseIf (Minutos >= (Tempo1 - Tempo2)) And (Tempo1 > 0) And (TempoLimite > 0) And (Tempo2 > 0) Then
                ' With Tempo1 = 40 and Tempo2 = 10, rows at 30 to 39 minutes are green, since 40
                ' or more already matched orange.
                ItemPesquisa.ForeColor = System.Drawing.Color.Green

            Else
                ' Royal blue covers everything else, for example fewer than Tempo1 - Tempo2
                ' minutes with no agreed time close.
                ItemPesquisa.ForeColor = System.Drawing.Color.RoyalBlue
            End If
            lswPedido.Items.Add(ItemPesquisa)

            PreechePedidos = True

        Catch ex As Exception

            MsgBox(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Resets the product fields between rows, so a null column in one row does not inherit the
    ''' previous row's value.
    ''' </summary>
    Private Sub FrmClearP()
        Try

            itemCodigo = ""
            itemProduto = ""
            itemQuantidade = ""
            itemCusto = ""
            itemObserver = ""
            itemContador = ""

        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Loads the products of itemPedidoCapturado, which FrmLinha must set first. The product list
    ''' is cleared before the query, so a failed query leaves it empty.
    ''' </summary>
    Private Function FrmProduto() As Boolean 'Rastreador
        Dim cmdSql As DataSet = Nothing
        FrmProduto = False
        Dim x As Integer
        Try

            FrmClearP()
            lswProduto.Items.Clear()

            If RetornaConsulta(cmdSql, UsarCLS.ConexaoDados, "Execute Mapa_Entrega_Produtos " & UsarCLS.C_numCampo(itemPedidoCapturado, False), False) = False Then
                FrmProduto = False
                Exit Function
            End If

            For x = 0 To cmdSql.Tables(0).Rows.Count - 1

                'Codigo Produto
                If Not IsDBNull(cmdSql.Tables(0).Rows(x).Item("Código Produto")) Then itemCodigo = CStr(cmdSql.Tables(0).Rows(x).Item("Código Produto"))
                'Nome Produto
                If Not IsDBNull(cmdSql.Tables(0).Rows(x).Item("Nome Produto")) Then itemProduto = CStr(cmdSql.Tables(0).Rows(x).Item("Nome Produto"))
                'Quantidade
                If Not IsDBNull(cmdSql.Tables(0).Rows(x).Item("Quantidade")) Then itemQuantidade = CStr(cmdSql.Tables(0).Rows(x).Item("Quantidade"))
                'Valor Total
                If Not IsDBNull(cmdSql.Tables(0).Rows(x).Item("Valor Total")) Then itemCusto = CStr(cmdSql.Tables(0).Rows(x).Item("Valor Total"))
                'Observação
                If Not IsDBNull(cmdSql.Tables(0).Rows(x).Item("Observação")) Then itemObserver = CStr(cmdSql.Tables(0).Rows(x).Item("Observação"))
                'Contador Inteiros
                If Not IsDBNull(cmdSql.Tables(0).Rows(x).Item("Contador Inteiros")) Then itemContador = CStr(cmdSql.Tables(0).Rows(x).Item("Contador Inteiros"))

                ' After each row is added, the fields are reset; a failed row stops the loop and
                ' keeps the rows added so far.
                If PreecheProdutos(itemCodigo, itemProduto, itemQuantidade, itemCusto, itemObserver, itemContador) = True Then
                    FrmNullo()
                    FrmClearP()
                Else
                    FrmProduto = False
                    Exit Function
                End If
            Next
            FrmProduto = True
        Catch ex As Exception

            MsgBox(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Every product row uses image 0. An empty quantity or value becomes an empty cell and never
    ''' reaches the formatters.
    ''' </summary>
    Private Function PreecheProdutos(ByVal Codigo As String, _
                                     ByVal Produto As String, _
                                     ByVal Qtde As String, _
                                     ByVal Valor As String, _
                                     ByVal Observacao As String, _
                                     ByVal Item As String) As Boolean 'Rastreador
        PreecheProdutos = False
        Try

            Dim ItemPesquisa As New System.Windows.Forms.ListViewItem(Codigo, 0)
            ItemPesquisa.SubItems.Add(Produto)
            If Qtde <> "" Then
                ItemPesquisa.SubItems.Add(UsarCLS.FormataQTDE(Qtde))
            Else
                ItemPesquisa.SubItems.Add("")
            End If
            If Valor <> "" Then
                ItemPesquisa.SubItems.Add(FormataPreco(Valor))
            Else
                ItemPesquisa.SubItems.Add("")
            End If
            ItemPesquisa.SubItems.Add(Observacao)
            ItemPesquisa.SubItems.Add(Item)

            lswProduto.Items.Add(ItemPesquisa)

            PreecheProdutos = True
        Catch ex As Exception

            MsgBox(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Esc closes the form with no order chosen, F7 moves focus to the order list, and F10 opens
    ''' the map for the address last captured by FrmLinha.
    ''' </summary>
    Private Sub FRM_Lista_Produtos_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try

            If e.KeyCode = Keys.Escape Then 'ESC
                FrmClose()
                e.Handled = False
            ElseIf e.KeyCode = Keys.F7 Then
                lswPedido.Focus()
                e.Handled = False
            ElseIf e.KeyCode = Keys.F10 Then
                FrmMapa()
                e.Handled = False
            End If


        Catch ex As Exception
        End Try
    End Sub
    Private Sub PowerButtonFim_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PowerButtonFim.Click
        Try

            FrmClose()
        Catch ex As Exception

        End Try
    End Sub
#End Region 'Codigo Inicial
#Region " EVENTOS "
    ''' <summary>
    ''' AllowClose must be set before Close, or the Closing handler cancels it. Clearing
    ''' RetornoMesaMapa tells the caller that no order was chosen.
    ''' </summary>
    Private Sub FrmClose()
        Try

            AllowClose = True

            RetornoMesaMapa = ""
            Me.Close()

        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Keeps the text before the slash of a "local / central" number. For "123 / 45" the slash is
    ''' at 5 and length 3 is passed, which drops the space before the slash. Numbers without a slash
    ''' come back unchanged.
    ''' </summary>
    Private Function PedidoClear(ByVal NumeroPedido As String) As String
        PedidoClear = ""
        Try


            If InStr(NumeroPedido, "/") = 0 Then
                PedidoClear = NumeroPedido
            Else
                PedidoClear = Meio(NumeroPedido, 1, InStr(NumeroPedido, "/") - 2)
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Succeeds only when the list has rows and one is selected. It stores the selected order
    ''' number, cut at the slash, and the address. It returns True only when C_dblCampo gives a
    ''' non-zero value for the order number, so a blank or zero number blocks both product loading
    ''' and choosing the order.
    ''' </summary>
    Private Function FrmLinha() As Boolean
        FrmLinha = False
        Try

            If lswPedido.Items.Count = 0 Then
                FrmLinha = False
                Exit Function
            End If


            If GetLstIndex(lswPedido) < 0 Then
                FrmLinha = False
                Exit Function
            End If

            itemPedidoCapturado = PedidoClear(GetLstTexto(lswPedido, GetLstIndex(lswPedido), -1)) 'NumeroPedido
            ' Column 3 is the address, the third subitem PreechePedidos adds.
            itemEnderecoCliente = GetLstTexto(lswPedido, GetLstIndex(lswPedido), 3) 'endereço

            If C_dblCampo(itemPedidoCapturado) <> 0 Then
                FrmLinha = True
                Exit Function
            Else
                FrmLinha = False
                Exit Function
            End If
        Catch ex As Exception

            MsgBox(ex.Message)
        End Try
    End Function
    Private Sub lswPedido_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lswPedido.Click
        Try


            ProdutoSelect() 'Rastreador



        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Only navigation keys reload products; KeyUp fires after the ListView has already moved the
    ''' selection.
    ''' </summary>
    Private Sub lswPedido_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lswPedido.KeyUp
        Try

            If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.PageUp Or e.KeyCode = Keys.PageDown Then
                ProdutoSelect()
                e.Handled = False
            End If

        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Loads products for the selected row. If FrmLinha finds no valid order, the current product
    ''' list is left as it is.
    ''' </summary>
    Private Function ProdutoSelect() As Boolean 'Rastreador
        ProdutoSelect = False
        Try

            If FrmLinha() = False Then
                ProdutoSelect = False
                Exit Function
            End If

            If FrmProduto() = True Then
                ProdutoSelect = True
            Else
                ProdutoSelect = False
            End If
        Catch ex As Exception

            MsgBox(ex.Message)
        End Try
    End Function
    Private Sub lswPedido_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lswPedido.KeyDown
        Try

            If e.KeyCode = Keys.Enter Then
                EscolheItem()
                e.Handled = False
            End If

        Catch ex As Exception
        End Try
    End Sub
    Private Sub lswPedido_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lswPedido.DoubleClick
        Try

            EscolheItem()
        Catch ex As Exception

        End Try
    End Sub
    Private Sub PbMenuOperacoesSeleciona_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuOperacoesSeleciona.Click
        Try

            EscolheItem()
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Returns the selected order number to the caller through RetornoMesaMapa and closes, using
    ''' the same AllowClose handshake as FrmClose. Without a valid row the form stays open.
    ''' </summary>
    Private Function EscolheItem() As Boolean
        EscolheItem = False
        Try

            If FrmLinha() = False Then
                EscolheItem = False
                Exit Function
            End If

            RetornoMesaMapa = itemPedidoCapturado
            AllowClose = True
            Me.Close()
            EscolheItem = False
        Catch ex As Exception

            MsgBox(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Each tick rebuilds the whole order list, and through FrmPedido also reloads the products of
    ''' the reselected row.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Try

            FrmLoad()
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Forces the window back to maximized on any resize, so it cannot be restored or shrunk.
    ''' </summary>
    Private Sub FRM_Vendas_Entrega_Mapa_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        Try

            Me.WindowState = FormWindowState.Maximized
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Without AllowClose the close is cancelled, so the title-bar close button has no effect. On
    ''' an allowed close both timers stop first, so no refresh or clock update runs against a
    ''' closing form.
    ''' </summary>
    Private Sub FRM_Vendas_Entrega_Mapa_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        Try

            If AllowClose = True Then
                Timer1.Enabled = False
                Timer2.Enabled = False
                lswPedido.Items.Clear()
                e.Cancel = False
            Else
                e.Cancel = True
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Reapplies the store-column width on every repaint.
    ''' </summary>
    Private Sub FRM_Vendas_Entrega_Mapa_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        Try

            FrmLayout()

        Catch ex As Exception
        End Try
    End Sub
    Private Function FrmLayout() As Boolean
        FrmLayout = False
        Try
            If UsarCLS.Config_Entrega_Central_de_Entrega_Habilitado = True And UsarCLS.Config_Entrega_Central_de_Entrega_Central = True Then
                Col_Loja.Width = 160
                FrmLayout = True
                Exit Function
            End If

            Col_Loja.Width = 0

            FrmLayout = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Timer2 is a System.Timers timer. The clock shows day/month/two-digit year and 24-hour time.
    ''' </summary>
    Private Sub Timer2_Elapsed(ByVal sender As Object, ByVal e As System.Timers.ElapsedEventArgs) Handles Timer2.Elapsed
        Try

            txtHora.Text = Format(Now, "dd/MM/yy HH:mm")
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Loads FRM and shows it modally; this form waits until FRM closes.
    ''' </summary>
    Private Sub PbMenuMapaEntregadores_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuMapaEntregadores.Click

        Try
            FRM.FrmLoad()
            FRM.ShowDialog()
        Catch ex As Exception

        End Try

    End Sub


    Private Sub PbMapa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMapa.Click
        Try
            FrmMapa()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Combines the address FrmLinha last captured with the configured city and state as "address -
    ''' city,state", stores it in ArmazenaEnderecoMapa and opens the map screen. If no row was ever
    ''' captured, the address part is whatever itemEnderecoCliente holds.
    ''' </summary>
    Private Sub FrmMapa()
        Try
            ArmazenaEnderecoMapa = itemEnderecoCliente & " - " & UsarCLS.ConfigCidade & "," & UsarCLS.ConfigEstado
            TelaMapaGoogle()
        Catch ex As Exception

        End Try
    End Sub
#End Region 'Eventos

#Region " Fields "

#End Region

End Class
