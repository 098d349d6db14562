' Shows a live list of pending delivery orders for the current store and lets the user pick one,
' returning its number through RetornoMesaMapa. The caller must run PageLoad to fill the list and
' start both timers. Each Timer1 tick runs PageLoad again, which rebuilds the list from the stored
' procedure Mapa_Entrega_Pedidos while keeping the selected row. Moving to a row fills the product
' list from Mapa_Entrega_Produtos. The form only closes once PodeFechar is set, and the
' scheduled-delivery checkbox switches the list between showing only orders matched by objEP and
' hiding them.
Imports ClassesMisterChefNet
Imports ClassesMisterChefNet.ClasseFuncoesGerais
Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars
Imports ClassesMisterChefNet.Configuracoes
Imports Controles.Cst_Padrao

Public Class FRM_Vendas_Entrega_Mapa
    ''' <summary>
    ''' One instance of the drivers-return form is created with this form and reused on every click
    ''' of btnMenuMapaEntregadores, so its state carries over between openings.
    ''' </summary>
    Dim FRM As New FRM_Mapa_Retorno_Entregadores

    ''' <summary>
    ''' Set by SelecionaLinhaGrid from the selected row. CarregaProdutos, buscaDataAgendamento,
    ''' EscolheItem and ChamaMapa read them, so they hold the last selection and not necessarily the
    ''' current one.
    ''' </summary>
    Dim ArmazenaEnderecoClienteMapa, ArmazenaPedidoSelecionado As String
    ''' <summary>
    ''' The Closing handler cancels every close attempt while this is False, so any path that closes
    ''' the form must set it first.
    ''' </summary>
    Public PodeFechar As Boolean

    ''' <summary>
    ''' Image index of the order row being built: 6 after LimpaPedido, 1 once a departure time is
    ''' found, 5 for counter pickup.
    ''' </summary>
    Dim ArmazenaImagem As Integer
    Dim ArmazenaPedido As String
    ''' <summary>
    ''' CarregaPedidos sets these two flags per row, and PreechePedidos reads them (not its
    ''' parameters) to colour the row green. They must be set before that call and are reset by
    ''' LimpaPedido after it.
    ''' </summary>
    Dim ArmazenaRetiradaBalcao As Boolean
    Dim ArmazenaSaidaMotoqueiro As Boolean
    Dim ArmazenaTelefone As String
    Dim ArmazenaNome As String
    Dim ArmazenaEndereco As String
    Dim ArmazenaHora As String
    Dim ArmazenaTempo As String
    Dim ArmazenaSaida As String
    Dim ArmazenaHoraCombinada As String
    Dim ArmazenaEntregador As String
    Dim ArmazenaCliente As String
    Dim ArmazenaMinutos As String

    ''' <summary>
    ''' Scratch values for one product row, filled by CarregaProdutos and cleared by LimpaProduto
    ''' after each row.
    ''' </summary>
    Dim ArmazenaCodigo As String
    Dim ArmazenaProduto As String
    Dim ArmazenaQtde As String
    Dim ArmazenaValor As String
    Dim ArmazenaObservacao As String
    Dim ArmazenaItem As String

    ''' <summary>
    ''' The fiscal menu is only attached to the bar in Paf mode. In any other mode cboMenuPaf stays
    ''' Nothing and its Popup handler never fires.
    ''' </summary>
    Friend WithEvents menu1 As New MenuPAF.TaldaviaMenuFiscal
    Friend WithEvents cboMenuPaf As DevExpress.XtraBars.BarSubItem

    Private Sub FRM_Lista_Produtos_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If Config.MODO_SISTEMA = ModoSistema.Paf Then
            cboMenuPaf = menu1.AddMenuPaf(barMenu, bmrMenu, 3, 1)
        End If
        DevExpress.Skins.SkinManager.Default.RegisterAssembly(GetType(DevExpress.UserSkins.TaldaviaMisterChefSkindefault).Assembly)
        Try

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Returns True only when the order list was rebuilt. The timers are enabled afterwards, so
    ''' every call, including those from Timer1 and chkEP, leaves both timers running.
    ''' </summary>
    Public Function PageLoad() As Boolean
        PageLoad = False
        Try
            ' Sets the shared error context used by MontaMsgErro and MontaInsertErro before any
            ' query runs.
            FormularioProgramaErro = "Mapa de Entregas"
            ExeProgramaErro = "Mister Chef Principal"
            ' The scheduled-delivery checkbox is offered only when both the configuration flag and
            ' the licence allow it.
            If Config.Config_Entrega_Habilitar_Entrega_Programada And Licenca_Entrega_Programada Then
                chkEP.Visible = True
            Else
                chkEP.Visible = False
            End If
            If CarregaPedidos() = False Then

                PageLoad = False
                Exit Function
            End If

            Timer1.Enabled = True
            Timer2.Enabled = True
            PageLoad = True
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Resets the order scratch fields to their defaults, so a column that is NULL in the next row
    ''' comes out blank and not as the previous order's value.
    ''' </summary>
    Private Sub LimpaPedido()
        Try
            ArmazenaPedido = ""
            ArmazenaTelefone = ""
            ArmazenaNome = ""
            ArmazenaEndereco = ""
            ArmazenaHora = ""
            ArmazenaTempo = ""
            ArmazenaSaida = ""
            ArmazenaHoraCombinada = ""
            ArmazenaEntregador = ""
            ArmazenaCliente = ""
            ArmazenaMinutos = ""
            ArmazenaRetiradaBalcao = False
            ArmazenaSaidaMotoqueiro = False
            ArmazenaImagem = 6
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds both lists from the database. It saves the selected index first so the same
    ''' position is selected again after the reload. It returns False if a row fails to be added,
    ''' leaving the list partly filled.
    ''' </summary>
    Private Function CarregaPedidos() As Boolean
        CarregaPedidos = False
        Try

            Dim I As Integer
            Dim PosItem As Integer
            ' Clears leftovers so the first row starts from the defaults, including image 6.
            LimpaPedido()
            If ListaPedidos.Items.Count = 0 Then
                PosItem = 0
            Else
                PosItem = GetLstIndex(ListaPedidos)
            End If


            ' A negative index from GetLstIndex is clamped so the restore below always has a valid
            ' starting point.
            If PosItem < 0 Then PosItem = 0

            ' The product list is cleared too. It is refilled only when a row is selected again at
            ' the end.
            ListaPedidos.Items.Clear()
            ListaProdutos.Items.Clear()

            Dim rs As New DataSet
            Dim sSql As String

            ' A numeric client code in txtClienteMapa is passed as the second procedure argument.
            ' Any other text, including an empty box, sends 0.
            If IsNumeric(txtClienteMapa.Text) Then
                sSql = "Execute Mapa_Entrega_Pedidos " & crtNumero(ClasseFuncoesGerais.ConfigLoja) & "," & txtClienteMapa.Text
            Else
                sSql = "Execute Mapa_Entrega_Pedidos " & crtNumero(ClasseFuncoesGerais.ConfigLoja) & ",0"
            End If

            rs = ComCLS.RetornaDataSet(Config.ConexaoDados, sSql, False, True)

            ' Each column is copied only when it is not NULL. Otherwise the field keeps the
            ' default that LimpaPedido set.
            For I = 0 To rs.Tables(0).Rows.Count - 1

                If IsDBNull(rs.Tables(0).Rows(I)("Nº Cupom Entrega")) = False Then
                    ArmazenaPedido = CStr(rs.Tables(0).Rows(I)("Nº Cupom Entrega"))
                End If

                If IsDBNull(rs.Tables(0).Rows(I)("Telefone")) = False Then
                    ArmazenaTelefone = CStr(rs.Tables(0).Rows(I)("Telefone"))
                End If

                If IsDBNull(rs.Tables(0).Rows(I)("Nome Cliente")) = False Then
                    ArmazenaNome = CStr(rs.Tables(0).Rows(I)("Nome Cliente"))
                End If

                If IsDBNull(rs.Tables(0).Rows(I)("Endereço")) = False Then
                    ArmazenaEndereco = CStr(rs.Tables(0).Rows(I)("Endereço"))
                End If

                If IsDBNull(rs.Tables(0).Rows(I)("Data Entrega")) = False Then
                    ArmazenaHora = CStr(rs.Tables(0).Rows(I)("Data Entrega"))
                End If

                If IsDBNull(rs.Tables(0).Rows(I)("Minutos")) = False Then
                    ' The minutes value is normalised through CDblMister before RetornaDiffHora
                    ' turns it into the elapsed-time text for the Tempo column.
                    ArmazenaMinutos = CStr(CDblMister(CStr(rs.Tables(0).Rows(I)("Minutos"))))
                    ArmazenaTempo = RetornaDiffHora(ArmazenaMinutos)
                End If

                If IsDBNull(rs.Tables(0).Rows(I)("Horário Saída")) = False Then
                    ArmazenaSaida = CStr(rs.Tables(0).Rows(I)("Horário Saída"))
                    ' A departure counts only when it parses as a date. It then selects image 1
                    ' and makes the row green.
                    If IsDate(ArmazenaSaida) Then
                        ArmazenaImagem = 1
                        ArmazenaSaidaMotoqueiro = True
                    End If

                End If

                If IsDBNull(rs.Tables(0).Rows(I)("Previsao")) = False Then
                    ArmazenaHoraCombinada = CStr(rs.Tables(0).Rows(I)("Previsao"))
                End If

                If IsDBNull(rs.Tables(0).Rows(I)("Nome Funcionário")) = False Then
                    ArmazenaEntregador = CStr(rs.Tables(0).Rows(I)("Nome Funcionário"))
                End If

                If IsDBNull(rs.Tables(0).Rows(I)("Código Cliente")) = False Then
                    ArmazenaCliente = CStr(rs.Tables(0).Rows(I)("Código Cliente"))
                End If

                ' Checked after the departure time, so a counter-pickup order gets image 5 even
                ' when it also has a departure time.
                If IsDBNull(rs.Tables(0).Rows(I)("Retirada Balcão")) = False Then
                    ArmazenaRetiradaBalcao = CBool(rs.Tables(0).Rows(I)("Retirada Balcão"))
                    If ArmazenaRetiradaBalcao = True Then
                        ArmazenaImagem = 5
                    End If
                End If

                ' An empty minutes value is sent as 0. After a successful add, the scratch fields
                ' are cleared for the next row. A False result stops the whole reload.
                If PreechePedidos(ArmazenaPedido, ArmazenaTelefone, ArmazenaNome, ArmazenaEndereco, ArmazenaHora, ArmazenaTempo, ArmazenaSaida, ArmazenaHoraCombinada, ArmazenaEntregador, ArmazenaCliente, If(ArmazenaMinutos = "", 0, CInt(ArmazenaMinutos)), ArmazenaImagem) = True Then
                    LimpaPedido()
                Else
                    CarregaPedidos = False
                    Exit Function
                End If

            Next

            If ListaPedidos.Items.Count = 0 Then
                lblTotalEntregas.Text = "Total de Entregas: " & "0"
            Else
                ' Restores the earlier position. Example: row 4 was selected and the reload
                ' returns 3 rows; 4 is greater than 2, so row 0 is selected instead.
                If PosItem > ListaPedidos.Items.Count - 1 Then
                    ListaPedidos.EnsureVisible(0)
                    ListaPedidos.Items(0).Selected = True
                Else
                    ListaPedidos.EnsureVisible(PosItem)
                    ListaPedidos.Items(PosItem).Selected = True
                End If
                ' Reloads the products and the schedule label for the restored row. Without this,
                ' the product list would stay empty after each refresh.
                SelecionaProdutos()
                lblTotalEntregas.Text = "Total de Entregas: " & ListaPedidos.Items.Count
            End If
            CarregaPedidos = True
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Adds one order row. It returns True both when the row is added and when the
    ''' scheduled-delivery filter skips it, so only an exception makes the caller stop.
    ''' </summary>
    Private Function PreechePedidos(ByVal Pedido As String, ByVal Telefone As String, ByVal Nome As String, ByVal Endereco As String, ByVal Hora As String, ByVal Tempo As String, ByVal Saida As String, ByVal HoraCombinada As String, ByVal Entregador As String, ByVal Cliente As String, ByVal Minutos As Integer, ByVal Imagem As Integer) As Boolean
        PreechePedidos = False

        Dim Dif As Integer
        Dim L As ListViewItem
        Try

            ' The schedule label and information box are reset on every row. The selection step at
            ' the end of CarregaPedidos sets them again for the selected row.
            lblFiltroPesquisa.Text = ""
            lblFiltroPesquisa.Visible = False
            objEP.Informacao = ""
            txtInformacao.Text = ""

            ' With chkEP checked, only orders that objEP.FiltraPedidoEP matches are listed, with
            ' their scheduled time shown. With it unchecked, those same orders are hidden.
            If chkEP.Checked Then
                If objEP.FiltraPedidoEP(Pedido) = False Then
                    PreechePedidos = True
                    Exit Function
                End If

                lblFiltroPesquisa.Text = objEP.DataHoraAgendamento.ToString
                lblFiltroPesquisa.Visible = True

                If Trim(objEP.Informacao) <> "" Then
                    txtInformacao.Text = objEP.Informacao
                End If


            Else
                If objEP.FiltraPedidoEP(Pedido) = True Then
                    PreechePedidos = True
                    Exit Function
                End If
            End If

            ' The order number is the item text and Imagem picks its icon. The sub-items must
            ' follow the column order, because SelecionaLinhaGrid reads positions -1 and 3 of the
            ' row for the order and the address.
            L = New ListViewItem(Pedido, Imagem)

            L.SubItems.Add(Telefone)
            L.SubItems.Add(Nome)
            L.SubItems.Add(Endereco)

            ' Values that do not parse as dates become empty cells. Valid ones are shown as short
            ' times only.
            If IsDate(Hora) Then
                L.SubItems.Add(CDate(Hora).ToShortTimeString)
            Else
                L.SubItems.Add("")
            End If

            If IsDate(HoraCombinada) Then
                L.SubItems.Add(CDate(HoraCombinada).ToShortTimeString)
            Else
                L.SubItems.Add("")
            End If

            L.SubItems.Add(Tempo)

            If IsDate(Saida) Then
                L.SubItems.Add(CDate(Saida).ToShortTimeString)
            Else
                L.SubItems.Add("")
            End If

            L.SubItems.Add(Entregador)
            L.SubItems.Add(Cliente)
            ' The raw minute count is kept in a last column after the formatted elapsed time.
            L.SubItems.Add(CStr(Minutos))

            ' Minutes before the agreed time at which the row turns orange.
            Dif = 5

            ' Orders already out with a driver or picked up at the counter are green, whatever
            ' their agreed time.
            If ArmazenaRetiradaBalcao Or ArmazenaSaidaMotoqueiro Then
                L.ForeColor = Color.Green
            Else
                ' Red once the agreed time has been reached or passed, orange when fewer than Dif
                ' minutes remain, blue otherwise. With an agreed time of 20:30: at 20:27 three
                ' minutes remain, so the row is orange; at 20:30 or later it is red; at 20:20 it
                ' is blue. When HoraCombinada is not a date the row is blue.
                If Not IsDate(HoraCombinada) Then
                    L.ForeColor = Color.RoyalBlue
                ElseIf DateDiff(DateInterval.Minute, Now, CDate(HoraCombinada)) <= 0 Then
                    L.ForeColor = Color.Red
                ElseIf DateDiff(DateInterval.Minute, Now, CDate(HoraCombinada)) < Dif Then
                    L.ForeColor = Color.Orange
                Else
                    L.ForeColor = Color.RoyalBlue
                End If
            End If


            ListaPedidos.Items.Add(L)

            PreechePedidos = True
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Clears the product scratch fields so NULL columns in the next row come out blank.
    ''' </summary>
    Private Sub LimpaProduto()
        Try
            ArmazenaCodigo = ""
            ArmazenaProduto = ""
            ArmazenaQtde = ""
            ArmazenaValor = ""
            ArmazenaObservacao = ""
            ArmazenaItem = ""
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Loads the products of ArmazenaPedidoSelecionado, so SelecionaLinhaGrid must run first. The
    ''' list is cleared before the query, so a failure leaves it empty or partly filled.
    ''' </summary>
    Private Function CarregaProdutos() As Boolean
        CarregaProdutos = False
        Try

            Dim I As Integer
            LimpaProduto()
            ListaProdutos.Items.Clear()

            Dim rs As New DataSet

            rs = ComCLS.RetornaDataSet(Config.ConexaoDados, "Execute Mapa_Entrega_Produtos " & Formata_Numerico_Dados(ArmazenaPedidoSelecionado), False, True)

            For I = 0 To rs.Tables(0).Rows.Count - 1

                If IsDBNull(rs.Tables(0).Rows(I)("Código Produto")) = False Then
                    ArmazenaCodigo = CStr(rs.Tables(0).Rows(I)("Código Produto"))
                End If

                If IsDBNull(rs.Tables(0).Rows(I)("Nome Produto")) = False Then
                    ArmazenaProduto = CStr(rs.Tables(0).Rows(I)("Nome Produto"))
                End If

                If IsDBNull(rs.Tables(0).Rows(I)("Quantidade")) = False Then
                    ArmazenaQtde = CStr(rs.Tables(0).Rows(I)("Quantidade"))
                End If

                If IsDBNull(rs.Tables(0).Rows(I)("Valor Total")) = False Then
                    ArmazenaValor = CStr(rs.Tables(0).Rows(I)("Valor Total"))
                End If

                If IsDBNull(rs.Tables(0).Rows(I)("Observação")) = False Then
                    ArmazenaObservacao = CStr(rs.Tables(0).Rows(I)("Observação"))
                End If

                If IsDBNull(rs.Tables(0).Rows(I)("Contador Inteiros")) = False Then
                    ArmazenaItem = CStr(rs.Tables(0).Rows(I)("Contador Inteiros"))
                End If

                If PreecheProdutos(ArmazenaCodigo, ArmazenaProduto, ArmazenaQtde, ArmazenaValor, ArmazenaObservacao, ArmazenaItem) Then
                    LimpaProduto()
                Else
                    CarregaProdutos = False
                    Exit Function
                End If
            Next

            CarregaProdutos = True
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Adds one product row with image 0. An empty quantity or value is left blank instead of being
    ''' passed to the formatting helpers.
    ''' </summary>
    Private Function PreecheProdutos(ByVal Codigo As String, ByVal Produto As String, ByVal Qtde As String, ByVal Valor As String, ByVal Observacao As String, ByVal Item As String) As Boolean
        PreecheProdutos = False
        Try

            Dim L As ListViewItem

            L = New ListViewItem(Codigo, 0)
            L.SubItems.Add(Produto)

            If Qtde <> "" Then
                L.SubItems.Add(ClasseFuncoesGerais.FormataQTDE(Qtde))
            Else
                L.SubItems.Add("")
            End If

            If Valor <> "" Then
                L.SubItems.Add(FormataPreco(Valor))
            Else
                L.SubItems.Add("")
            End If

            L.SubItems.Add(Observacao)

            L.SubItems.Add(Item)

            ListaProdutos.Items.Add(L)

            PreecheProdutos = True
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Form-level shortcuts: Esc closes without a selection, F7 moves focus to the order list, and
    ''' F10 opens the map for the selected address.
    ''' </summary>
    Private Sub FRM_Lista_Produtos_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try

            If e.KeyCode = Keys.Escape Then

                CloseFRM()
                e.Handled = False

            ElseIf e.KeyCode = Keys.F7 Then

                ListaPedidos.Focus()
                e.Handled = False

            ElseIf e.KeyCode = Keys.F10 Then

                ChamaMapa()
                e.Handled = False

            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnFim_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFim.ItemClick
        Try

            CloseFRM()

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Clears RetornoMesaMapa so the caller sees no order chosen, and sets PodeFechar so the
    ''' Closing handler lets the form close.
    ''' </summary>
    Private Sub CloseFRM()
        Try
            PodeFechar = True
            RetornoMesaMapa = ""
            Me.Close()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Copies the selected row's order number and address into the shared fields and refreshes the
    ''' schedule label. It returns False for an empty list or when the order number evaluates to 0,
    ''' which blocks loading products and choosing the order.
    ''' </summary>
    Private Function SelecionaLinhaGrid() As Boolean
        SelecionaLinhaGrid = False
        Try

            Dim itmX As Integer
            If ListaPedidos.Items.Count = 0 Then
                SelecionaLinhaGrid = False
                Exit Function
            End If

            itmX = GetLstIndex(ListaPedidos)

            ArmazenaPedidoSelecionado = GetLstTexto(ListaPedidos, itmX, -1)
            ArmazenaEnderecoClienteMapa = GetLstTexto(ListaPedidos, itmX, 3)
            buscaDataAgendamento()
            If CDblMister(ArmazenaPedidoSelecionado) = 0 Then
                SelecionaLinhaGrid = False
                Exit Function
            End If

            SelecionaLinhaGrid = True
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' A mouse click and the navigation keys below both reload the products for the newly selected
    ''' row.
    ''' </summary>
    Private Sub ListaPedidos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListaPedidos.Click
        Try
            SelecionaProdutos()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub ListaPedidos_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ListaPedidos.KeyUp
        Try

            ' Handled on KeyUp so the list has already moved its selection when the row is read.
            If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.PageUp Or e.KeyCode = Keys.PageDown Then
                SelecionaProdutos()
                e.Handled = False
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Chains row reading and product loading. A failure in either step leaves the product list as
    ''' CarregaProdutos left it.
    ''' </summary>
    Private Function SelecionaProdutos() As Boolean
        SelecionaProdutos = False
        Try

            If SelecionaLinhaGrid() = False Then
                SelecionaProdutos = False
                Exit Function
            End If

            If CarregaProdutos() = False Then

                SelecionaProdutos = False
                Exit Function

            End If

            SelecionaProdutos = True
        Catch ex As Exception

        End Try
    End Function

    Private Sub ListaPedidos_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ListaPedidos.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                EscolheItem()
                e.Handled = False
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub ListaPedidos_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListaPedidos.DoubleClick
        Try
            EscolheItem()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnMenuOperacoesSeleciona_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuOperacoesSeleciona.ItemClick
        Try
            EscolheItem()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Enter, double click and the select menu all end here. The selected order number is published
    ''' through RetornoMesaMapa, and PodeFechar is set before Close so the Closing handler does not
    ''' cancel it.
    ''' </summary>
    Private Function EscolheItem() As Boolean
        EscolheItem = False
        Try

            If SelecionaLinhaGrid() = False Then
                EscolheItem = False
                Exit Function
            End If
            RetornoMesaMapa = ArmazenaPedidoSelecionado
            PodeFechar = True
            Me.Close()
            EscolheItem = False
            Exit Function
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Each tick reloads the order list through PageLoad, so the colours follow the current time
    ''' and new orders appear. The attribute makes the debugger step over this handler.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Try
            PageLoad()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub FRM_Vendas_Entrega_Mapa_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize

        Try
            ' Any resize puts the window back to maximized, so the layout below only ever sees the
            ' maximized width.
            Me.WindowState = FormWindowState.Maximized
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Both timers are stopped before the form closes, so no tick reloads the list afterwards. A
    ''' close without PodeFechar, such as the window's close box, is cancelled.
    ''' </summary>
    Private Sub FRM_Vendas_Entrega_Mapa_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        Try
            If PodeFechar = True Then
                Timer1.Enabled = False
                Timer2.Enabled = False
                ListaPedidos.Items.Clear()
                e.Cancel = False
            Else
                e.Cancel = True
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub PesquisaFiltraGrade()
        Try
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Sub

    Private Function Deleta_Pendente() As Boolean
        Deleta_Pendente = False
        Try
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' The layout is reapplied on every paint, so sizes changed elsewhere are reset at the next
    ''' repaint.
    ''' </summary>
    Private Sub FRM_Vendas_Entrega_Mapa_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint
        Try
            PosicionaObjetosTela2()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Picks one of two fixed layouts depending on whether the form is wider than 850 pixels. Each
    ''' header label starts where the previous one ends; in the wide layout the order header is at 1
    ''' with width 100, phone at 101, name at 201 and address at 351 (201 + 150). The list columns
    ''' get matching widths so the labels sit above them.
    ''' </summary>
    Private Function PosicionaObjetosTela2() As Boolean
        PosicionaObjetosTela2 = False
        Try
            If Me.Width > 850 Then

                MudaLocal(PanelControl2, 8, 39)
                MudaTamanho(PanelControl2, 1006, 678)

                MudaLocal(GBoxPedidos, 14, 8)
                MudaTamanho(GBoxPedidos, 978, 344)

                MudaLocal(lblHeaderPedido, 1, 7)
                MudaTamanho(lblHeaderPedido, 100, 21)
                MudaLocal(lblHeaderTelefone, 101, 7)
                MudaTamanho(lblHeaderTelefone, 100, 21)
                MudaLocal(lblHeaderNome, 201, 7)
                MudaTamanho(lblHeaderNome, 150, 21)
                MudaLocal(lblHeaderEndereco, 351, 7)
                MudaTamanho(lblHeaderEndereco, 230, 21)
                MudaLocal(lblHeaderHora, 581, 7)
                MudaTamanho(lblHeaderHora, 60, 21)
                MudaLocal(lblHeaderHoraCombinada, 641, 7)
                MudaTamanho(lblHeaderHoraCombinada, 82, 21)
                MudaLocal(lblHeaderTempo, 723, 7)
                MudaTamanho(lblHeaderTempo, 60, 21)
                MudaLocal(lblHeaderSaida, 783, 7)
                MudaTamanho(lblHeaderSaida, 60, 21)
                MudaLocal(lblHeaderEntregador, 843, 7)
                MudaTamanho(lblHeaderEntregador, 133, 21)

                MudaLocal(ListaPedidos, 1, 8)
                MudaTamanho(ListaPedidos, 974, 334)

                Col_Pedido.Width = 100
                Col_Telefone.Width = 100
                Col_Nome.Width = 150
                Col_Endereco.Width = 230
                Col_Hora.Width = 60
                Col_Hora_Comb.Width = 82
                Col_Tempo.Width = 60
                Col_Saida.Width = 60
                Col_Entregador.Width = 115

                MudaLocal(GBoxProdutos, 14, 368)
                MudaTamanho(GBoxProdutos, 978, 208)

                MudaLocal(lblHeaderCodigo, 1, 7)
                MudaTamanho(lblHeaderCodigo, 120, 21)
                MudaLocal(lblHeaderProduto, 121, 7)
                MudaTamanho(lblHeaderProduto, 280, 21)
                MudaLocal(lblHeaderQtde, 401, 7)
                MudaTamanho(lblHeaderQtde, 110, 21)
                MudaLocal(lblHeaderValor, 511, 7)
                MudaTamanho(lblHeaderValor, 110, 21)
                MudaLocal(lblHeaderObs, 621, 7)
                MudaTamanho(lblHeaderObs, 266, 21)
                MudaLocal(lblHeaderItem, 887, 7)
                MudaTamanho(lblHeaderItem, 89, 21)

                MudaLocal(ListaProdutos, 1, 8)
                MudaTamanho(ListaProdutos, 974, 198)

                Col_Codigo.Width = 120
                Col_Produto.Width = 280
                Col_Qtde.Width = 110
                Col_Valor.Width = 110
                Col_Obs.Width = 266
                ColunaItem.Width = 70

                MudaLocal(GboxLegendas, 14, 595)
                MudaTamanho(GboxLegendas, 978, 72)
            Else
                ' Narrow layout for widths of 850 or less, built on the same rule of each header
                ' starting where the previous one ends, for example 1 + 65 = 66 for the phone
                ' header.
                MudaLocal(PanelControl2, 8, 39)
                MudaTamanho(PanelControl2, 776, 504)

                MudaLocal(GBoxPedidos, 14, 8)
                MudaTamanho(GBoxPedidos, 748, 248)

                MudaLocal(lblHeaderPedido, 1, 7)
                MudaTamanho(lblHeaderPedido, 65, 21)
                MudaLocal(lblHeaderTelefone, 66, 7)
                MudaTamanho(lblHeaderTelefone, 76, 21)
                MudaLocal(lblHeaderNome, 142, 7)
                MudaTamanho(lblHeaderNome, 126, 21)
                MudaLocal(lblHeaderEndereco, 268, 7)
                MudaTamanho(lblHeaderEndereco, 124, 21)
                MudaLocal(lblHeaderHora, 392, 7)
                MudaTamanho(lblHeaderHora, 47, 21)
                MudaLocal(lblHeaderHoraCombinada, 439, 7)
                MudaTamanho(lblHeaderHoraCombinada, 83, 21)
                MudaLocal(lblHeaderTempo, 522, 7)
                MudaTamanho(lblHeaderTempo, 58, 21)
                MudaLocal(lblHeaderSaida, 580, 7)
                MudaTamanho(lblHeaderSaida, 60, 21)
                MudaLocal(lblHeaderEntregador, 640, 7)
                MudaTamanho(lblHeaderEntregador, 106, 21)

                MudaLocal(ListaPedidos, 1, 8)
                MudaTamanho(ListaPedidos, 745, 238)

                Col_Pedido.Width = 65
                Col_Telefone.Width = 76
                Col_Nome.Width = 126
                Col_Endereco.Width = 124
                Col_Hora.Width = 47
                Col_Hora_Comb.Width = 82
                Col_Tempo.Width = 58
                Col_Saida.Width = 60
                Col_Entregador.Width = 92

                MudaLocal(GBoxProdutos, 14, 262)
                MudaTamanho(GBoxProdutos, 748, 150)

                MudaLocal(lblHeaderCodigo, 1, 7)
                MudaTamanho(lblHeaderCodigo, 108, 21)
                MudaLocal(lblHeaderProduto, 109, 7)
                MudaTamanho(lblHeaderProduto, 234, 21)
                MudaLocal(lblHeaderQtde, 343, 7)
                MudaTamanho(lblHeaderQtde, 90, 21)
                MudaLocal(lblHeaderValor, 433, 7)
                MudaTamanho(lblHeaderValor, 85, 21)
                MudaLocal(lblHeaderObs, 518, 7)
                MudaTamanho(lblHeaderObs, 155, 21)
                MudaLocal(lblHeaderItem, 673, 7)
                MudaTamanho(lblHeaderItem, 73, 21)

                MudaLocal(ListaProdutos, 1, 8)
                MudaTamanho(ListaProdutos, 745, 140)

                Col_Codigo.Width = 108
                Col_Produto.Width = 234
                Col_Qtde.Width = 90
                Col_Valor.Width = 85
                Col_Obs.Width = 155
                ColunaItem.Width = 55

                MudaLocal(GboxLegendas, 14, 421)
                MudaTamanho(GboxLegendas, 748, 72)
            End If

            PosicionaObjetosTela2 = True
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Refreshes the clock box as day/month/two-digit year and 24-hour time.
    ''' </summary>
    Private Sub Timer2_Elapsed(ByVal sender As Object, ByVal e As System.Timers.ElapsedEventArgs) Handles Timer2.Elapsed
        Try
            txtHora.Text = Format(Now, "dd/MM/yy HH:mm")
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Prepares the drivers-return form with FrmLoad and shows it modally, so this form waits until
    ''' it is closed.
    ''' </summary>
    Private Sub btnMenuMapaEntregadores_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuMapaEntregadores.ItemClick
        Try
            FRM.FrmLoad()
            FRM.ShowDialog()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnMapa_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMapa.ItemClick
        Try
            ChamaMapa()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Builds the address for the map from the selected row's address plus the configured city and
    ''' state, for example "street - city,state", and stores it in FuncoesDados before opening the
    ''' map screen.
    ''' </summary>
    Private Sub ChamaMapa()
        Try
            FuncoesDados.ArmazenaEnderecoMapa = ArmazenaEnderecoClienteMapa & " - " & Config.ConfigCidade & "," & Config.ConfigEstado
            TelaMapaGoogle()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Passes the current connection and ECF setting to the fiscal menu each time it opens. Errors
    ''' are logged without a message box.
    ''' </summary>
    Private Sub cboMenuPaf_Popup(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboMenuPaf.Popup
        Try
            menu1.ComCLS = FuncoesDados.ComCLS
            menu1.UsarECF = FuncoesDados.UsarECF
            menu1.ExibirItensECF = True
        Catch ex As Exception
            FuncoesDados.ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub

    ''' <summary>
    ''' Clears any previous objEP filter. When the box is checked, both timers are paused while the
    ''' filter screen is open so no refresh runs meanwhile.
    ''' </summary>
    Private Sub chkEP_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkEP.CheckedChanged
        Try
            objEP.clearMe()

            If chkEP.Checked = True Then
                Timer1.Enabled = False
                Timer2.Enabled = False
                If TelaEntregaProgramada_FiltroMapaEntrega() Then
                    Util.Formulario.evento()
                End If
            End If

            ' The timers are re-enabled and the list reloaded in both states, so unchecking also
            ' brings back the orders that the filter hid.
            Timer1.Enabled = True
            Timer2.Enabled = True
            PageLoad()
            ' The window title shows the active filter's label, if it has one.
            Me.Text = "Mapa de Entregas" & IIf(Trim(objEP.labelFiltroPesquisa) = "", "", " - " & objEP.labelFiltroPesquisa)
            txtInformacao.Text = ""
            txtInformacao.Visible = False
            ' In scheduled mode the product list is shortened from 136 to 92 pixels to make room
            ' for the information box.
            If chkEP.Checked Then
                ListaProdutos.Height = 92
                txtInformacao.Visible = True
            Else
                ListaProdutos.Height = 136
            End If
        Catch ex As Exception
            FuncoesDados.ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub

    ''' <summary>
    ''' Resets the schedule label and information text, then fills them for
    ''' ArmazenaPedidoSelecionado, but only in scheduled mode. It is called from SelecionaLinhaGrid,
    ''' so the label follows the selected row.
    ''' </summary>
    Private Sub buscaDataAgendamento()
        Try

            lblFiltroPesquisa.Text = ""
            objEP.DataHoraAgendamento = ""
            lblFiltroPesquisa.Visible = False
            objEP.Informacao = ""
            txtInformacao.Text = ""

            If chkEP.Checked Then
                If objEP.FiltraPedidoEP(ArmazenaPedidoSelecionado) Then
                    lblFiltroPesquisa.Text = objEP.DataHoraAgendamento.ToString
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
End Class
