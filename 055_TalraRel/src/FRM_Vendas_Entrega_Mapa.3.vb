' Shows the store's pending delivery orders in ListaPedidos, colouring each row by its status, and
' lists the products of the selected order in ListaProdutos. PageLoad runs CarregaPedidos, which
' queries the Mapa_Entrega_Pedidos procedure, builds one row per record through PreechePedidos,
' restores the earlier selection by index and then loads that order's products through
' SelecionaProdutos. The Armazena fields are shared scratch state that carries one record at a
' time from the loaders to the row builders, so LimpaPedido and LimpaProduto must reset them
' between records. Timer1 calls PageLoad again on each tick. Choosing an order puts its number in
' RetornoMesaMapa and closes the form, and the Closing handler lets the form close only when
' PodeFechar has been set first.
Imports System.Drawing.Printing
Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging
Imports System.ComponentModel


Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls


Imports ClassesSelleRioNet.NFE
Imports ClassesSelleRioNet.BancoDados

Partial Public Class FRM_Vendas_Entrega_Mapa
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' The Try block is empty, so the orders are loaded only through PageLoad.
    ''' </summary>
    Private Sub FRM_Lista_Produtos_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Returns False and leaves both timers unchanged when CarregaPedidos fails. Each Timer1 tick
    ''' calls this again, so every tick rebuilds the order list and the product list.
    ''' </summary>
    Public Function PageLoad() As Boolean
        PageLoad = False
        ' Every routine called below overwrites RotinaErro, so after a failure it names the last
        ' routine that set it.
        UsarCLS.RotinaErro = "PageLoad"
        Try
            UsarCLS.FormularioProgramaErro = "Mapa de Entregas"
            UsarCLS.ExeProgramaErro = "SelleRio Principal"

            If CarregaPedidos() = False Then
                PageLoad = False
                Exit Function
            End If
            Timer1.Enabled = True
            Timer2.Enabled = True


            PageLoad = True

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Resets every order field, with image index 6 as the default icon. CarregaPedidos assigns a
    ''' field only when its column is not null, so without this reset a null column would keep the
    ''' previous record's value.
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
    ''' Saves the selected index, clears both lists, rebuilds the orders and then restores the
    ''' selection by position, not by order number. For example, with index 4 selected and 3 orders
    ''' returned, 4 is greater than 2, so row 0 is selected.
    ''' </summary>
    Private Function CarregaPedidos() As Boolean
        Dim I As Integer
        Dim X As Integer
        CarregaPedidos = False
        UsarCLS.RotinaErro = "CarregaPedidos"
        Try
            LimpaPedido()

            If ListaPedidos.Items.Count = 0 Then
                X = 0
            Else
                X = GetLstIndex(ListaPedidos)
            End If
            ' Any negative index from GetLstIndex is treated as 0.
            If X < 0 Then X = 0

            ListaPedidos.Items.Clear()
            ListaProdutos.Items.Clear()

            Dim DsRecebeInfoItem As New DataSet

            ' The store setting goes through crtNumero and is joined into the command text of the
            ' stored procedure call.
            DsRecebeInfoItem = UsarCLS.RetornaDataSet(UsarCLS.ConexaoDados, "Execute Mapa_Entrega_Pedidos " & crtNumero(UsarCLS.ConfigLoja), False)

            ' Records are added in the order the procedure returns them. Each column is copied
            ' into its field only when it is not DBNull.
            For I = 0 To (DsRecebeInfoItem.Tables(0).Rows.Count) - 1
                If IsDBNull(DsRecebeInfoItem.Tables(0).Rows(I).Item("Nº Cupom Entrega")) = False Then ArmazenaPedido = DsRecebeInfoItem.Tables(0).Rows(I).Item("Nº Cupom Entrega")
                If IsDBNull(DsRecebeInfoItem.Tables(0).Rows(I).Item("Telefone")) = False Then ArmazenaTelefone = DsRecebeInfoItem.Tables(0).Rows(I).Item("Telefone")
                If IsDBNull(DsRecebeInfoItem.Tables(0).Rows(I).Item("Nome Cliente")) = False Then ArmazenaNome = DsRecebeInfoItem.Tables(0).Rows(I).Item("Nome Cliente")
                If IsDBNull(DsRecebeInfoItem.Tables(0).Rows(I).Item("Endereço")) = False Then ArmazenaEndereco = DsRecebeInfoItem.Tables(0).Rows(I).Item("Endereço")
                If IsDBNull(DsRecebeInfoItem.Tables(0).Rows(I).Item("Data Entrega")) = False Then ArmazenaHora = DsRecebeInfoItem.Tables(0).Rows(I).Item("Data Entrega")
                If IsDBNull(DsRecebeInfoItem.Tables(0).Rows(I).Item("Minutos")) = False Then
                    ' Minutes are converted with CDblMister but stored as a string.
                    ' RetornaDiffHora turns them into the display text for the elapsed-time
                    ' column.
                    ArmazenaMinutos = CDblMister(DsRecebeInfoItem.Tables(0).Rows(I).Item("Minutos"))
                    ArmazenaTempo = RetornaDiffHora(ArmazenaMinutos)
                End If
                If IsDBNull(DsRecebeInfoItem.Tables(0).Rows(I).Item("Horário Saída")) = False Then
                    ArmazenaSaida = DsRecebeInfoItem.Tables(0).Rows(I).Item("Horário Saída")
                    ' A departure value that parses as a date marks the order as gone. It gets
                    ' icon 1, and the colour rules in PreechePedidos turn it green.
                    If IsDate(ArmazenaSaida) Then
                        ArmazenaImagem = 1
                        ArmazenaSaidaMotoqueiro = True
                    End If
                End If
                If IsDBNull(DsRecebeInfoItem.Tables(0).Rows(I).Item("Horario Previsto")) = False Then ArmazenaHoraCombinada = DsRecebeInfoItem.Tables(0).Rows(I).Item("Horario Previsto")
                If IsDBNull(DsRecebeInfoItem.Tables(0).Rows(I).Item("Nome Funcionário")) = False Then ArmazenaEntregador = DsRecebeInfoItem.Tables(0).Rows(I).Item("Nome Funcionário")
                If IsDBNull(DsRecebeInfoItem.Tables(0).Rows(I).Item("Código Cliente")) = False Then ArmazenaCliente = DsRecebeInfoItem.Tables(0).Rows(I).Item("Código Cliente")
                If IsDBNull(DsRecebeInfoItem.Tables(0).Rows(I).Item("Retirada Balcão")) = False Then
                    ArmazenaRetiradaBalcao = DsRecebeInfoItem.Tables(0).Rows(I).Item("Retirada Balcão")
                    ' The counter-pickup check runs after the departure check, so a record that is
                    ' both gets icon 5.
                    If ArmazenaRetiradaBalcao = True Then
                        ArmazenaImagem = 5
                    End If
                End If
                ' Empty minutes are passed as 0, and any other value goes through CInt. If one row
                ' fails, the load stops and returns False with the rows added so far still shown.
                If PreechePedidos(ArmazenaPedido, ArmazenaTelefone, ArmazenaNome, ArmazenaEndereco, ArmazenaHora, ArmazenaTempo, ArmazenaSaida, ArmazenaHoraCombinada, ArmazenaEntregador, ArmazenaCliente, If(ArmazenaMinutos = "", 0, CInt(ArmazenaMinutos)), ArmazenaImagem) = True Then
                    ' The reset happens only after PreechePedidos has read the status flags for
                    ' this record.
                    LimpaPedido()
                Else
                    CarregaPedidos = False
                    Exit Function
                End If
            Next
            ' When the list is empty, no selection is made and the product list stays cleared.
            If ListaPedidos.Items.Count = 0 Then
                lblTotalEntregas.Text = "Total de Entregas: 0"
            Else
                If X > (ListaPedidos.Items.Count - 1) Then
                    ListaPedidos.EnsureVisible(0)
                    ListaPedidos.Items(0).Selected = True
                Else
                    ListaPedidos.EnsureVisible(X)
                    ListaPedidos.Items(X).Selected = True
                End If
                ' Loads the products of the order that was just reselected, so both lists match
                ' after every reload.
                SelecionaProdutos()
                lblTotalEntregas.Text = "Total de Entregas: " & ListaPedidos.Items.Count
            End If

            CarregaPedidos = True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Builds one row whose text is the order number, using image index Imagem. The subitems follow
    ''' in a fixed order: phone, name, address, delivery time, promised time, elapsed time,
    ''' departure, courier, client and minutes. SelecionaLinhaGrid depends on this layout.
    ''' </summary>
    Private Function PreechePedidos(ByVal Pedido As String, ByVal Telefone As String, ByVal Nome As String, ByVal Endereco As String, ByVal Hora As String, ByVal Tempo As String, ByVal Saida As String, ByVal HoraCombinada As String, ByVal Entregador As String, ByVal Cliente As String, ByVal Minutos As Integer, ByVal Imagem As Integer) As Boolean
        PreechePedidos = False

        UsarCLS.RotinaErro = "PreechePedidos"

        Try
            Dim meuItem As New ListViewItem(Pedido, Imagem)
            meuItem.SubItems.Add(Telefone)
            meuItem.SubItems.Add(Nome)
            meuItem.SubItems.Add(Endereco)
            ' Times that do not parse as dates are shown as empty cells, not as an error.
            If IsDate(Hora) Then
                meuItem.SubItems.Add(CDate(Hora).ToShortTimeString)
            Else
                meuItem.SubItems.Add("")
            End If
            If IsDate(HoraCombinada) Then
                meuItem.SubItems.Add(CDate(HoraCombinada).ToShortTimeString)
            Else
                meuItem.SubItems.Add("")
            End If
            meuItem.SubItems.Add(Tempo)
            If IsDate(Saida) Then
                meuItem.SubItems.Add(CDate(Saida).ToShortTimeString)
            Else
                meuItem.SubItems.Add("")
            End If
            meuItem.SubItems.Add(Entregador)
            meuItem.SubItems.Add(Cliente)
            ' The integer minutes are stored as their string form.
            meuItem.SubItems.Add(Minutos)
            ' The colour test below reads the ArmazenaRetiradaBalcao and ArmazenaSaidaMotoqueiro
            ' fields, not the parameters, so it depends on CarregaPedidos calling it before
            ' LimpaPedido clears them.
            Dim Tempo1 As Integer
            Tempo1 = 5

            ' Colour rules: green when the order is a counter pickup or has left. Otherwise red
            ' once the promised time is reached or passed. Orange when it is less than Tempo1 (5)
            ' minutes away. Blue otherwise. For example, promised at 20:10 and now 20:07 gives 3,
            ' which is orange. An empty promised time gives blue.
            If ArmazenaRetiradaBalcao = True Or ArmazenaSaidaMotoqueiro = True Then
                meuItem.ForeColor = Drawing.Color.Green
            ElseIf Not IsDate(HoraCombinada) Then
                meuItem.ForeColor = Drawing.Color.RoyalBlue
            ElseIf DateDiff(DateInterval.Minute, Now, CDate(HoraCombinada)) <= 0 Then
                'Red
                meuItem.ForeColor = Drawing.Color.Red
            ElseIf DateDiff(DateInterval.Minute, Now, CDate(HoraCombinada)) < Tempo1 Then
                ' DateDiff in minutes drops partial minutes. With now at 20:09:30 and the promised
                ' time at 20:10:00, the result is 0 and the row is red. With now at 20:05:30, the
                ' result is 4 and the row is orange.
                meuItem.ForeColor = Drawing.Color.Orange
            Else
                meuItem.ForeColor = Drawing.Color.RoyalBlue
            End If
            ' Rows are appended, so the list keeps the query order.
            ListaPedidos.Items.Add(meuItem)

            PreechePedidos = True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function


    ''' <summary>
    ''' Resets every product field, for the same reason as LimpaPedido: columns are copied only when
    ''' they are not null.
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
    ''' Queries the products of ArmazenaPedidoSelecionado. SelecionaLinhaGrid must set that field
    ''' first. The list is cleared before the query, so a failure leaves it empty or partly filled.
    ''' </summary>
    Private Function CarregaProdutos() As Boolean
        Dim I As Integer
        CarregaProdutos = False
        UsarCLS.RotinaErro = "CarregaProdutos"
        Try
            LimpaProduto()

            ListaProdutos.Items.Clear()

            Dim DsRecebeInfoItem As New DataSet

            ' The selected order number goes through Formata_Numerico_Dados before it is added to
            ' the command text.
            DsRecebeInfoItem = UsarCLS.RetornaDataSet(UsarCLS.ConexaoDados, "Execute Mapa_Entrega_Produtos " & Formata_Numerico_Dados(ArmazenaPedidoSelecionado), False)

            For I = 0 To (DsRecebeInfoItem.Tables(0).Rows.Count) - 1
                If IsDBNull(DsRecebeInfoItem.Tables(0).Rows(I).Item("Código Produto")) = False Then ArmazenaCodigo = DsRecebeInfoItem.Tables(0).Rows(I).Item("Código Produto")
                If IsDBNull(DsRecebeInfoItem.Tables(0).Rows(I).Item("Nome Produto")) = False Then ArmazenaProduto = DsRecebeInfoItem.Tables(0).Rows(I).Item("Nome Produto")
                If IsDBNull(DsRecebeInfoItem.Tables(0).Rows(I).Item("Quantidade")) = False Then ArmazenaQtde = DsRecebeInfoItem.Tables(0).Rows(I).Item("Quantidade")
                If IsDBNull(DsRecebeInfoItem.Tables(0).Rows(I).Item("Valor Total")) = False Then ArmazenaValor = DsRecebeInfoItem.Tables(0).Rows(I).Item("Valor Total")
                If IsDBNull(DsRecebeInfoItem.Tables(0).Rows(I).Item("Observação")) = False Then ArmazenaObservacao = DsRecebeInfoItem.Tables(0).Rows(I).Item("Observação")
                If IsDBNull(DsRecebeInfoItem.Tables(0).Rows(I).Item("Contador Inteiros")) = False Then ArmazenaItem = DsRecebeInfoItem.Tables(0).Rows(I).Item("Contador Inteiros")
                ' Only a failure matters here. It stops the loop and returns False.
                If PreecheProdutos(ArmazenaCodigo, ArmazenaProduto, ArmazenaQtde, ArmazenaValor, ArmazenaObservacao, ArmazenaItem) = True Then
                Else
                    CarregaProdutos = False
                    Exit Function
                End If
                LimpaProduto()
            Next

            CarregaProdutos = True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Builds a product row with image 0. The columns are code, product, quantity, value,
    ''' observation and item counter. An empty quantity or value is left blank and not formatted.
    ''' </summary>
    Private Function PreecheProdutos(ByVal Codigo As String, ByVal Produto As String, ByVal Qtde As String, ByVal Valor As String, ByVal Observacao As String, ByVal Item As String) As Boolean
        PreecheProdutos = False

        UsarCLS.RotinaErro = "PreechePedidos"
        Try
            Dim meuItem As New ListViewItem(Codigo, 0)
            meuItem.SubItems.Add(Produto)
            If Qtde <> "" Then
                meuItem.SubItems.Add(UsarCLS.FormataQTDE(Qtde))
            Else
                meuItem.SubItems.Add("")
            End If
            If Valor <> "" Then
                meuItem.SubItems.Add(FormataPreco(Valor))
            Else
                meuItem.SubItems.Add("")
            End If
            meuItem.SubItems.Add(Observacao)
            meuItem.SubItems.Add(Item)
            ListaProdutos.Items.Add(meuItem)

            PreecheProdutos = True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Escape closes the form without choosing an order, F7 moves focus to the order list and F10
    ''' calls ChamaMapa. e.Handled stays False, so none of these keys is marked as handled.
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

    Private Sub PowerButtonFim_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PowerButtonFim.Click
        Try
            CloseFRM()
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Sets PodeFechar so that the Closing handler allows the close. It empties RetornoMesaMapa,
    ''' which means no order was chosen.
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
    ''' Reads the selected row's order number and address. Index 3 matches the address, the third
    ''' subitem added by PreechePedidos. Returns False when the list is empty or when the order
    ''' number converts to 0 through CDblMister.
    ''' </summary>
    Private Function SelecionaLinhaGrid() As Boolean
        SelecionaLinhaGrid = False
        UsarCLS.RotinaErro = "SelecionaLinhaGrid"
        Try
            If ListaPedidos.Items.Count = 0 Then
                SelecionaLinhaGrid = False
                Exit Function
            End If
            Dim pSelecionado As Integer

            pSelecionado = GetLstIndex(ListaPedidos)
            ArmazenaPedidoSelecionado = GetLstTexto(ListaPedidos, pSelecionado, -1)
            ArmazenaEnderecoClienteMapa = GetLstTexto(ListaPedidos, pSelecionado, 3)
            If CDblMister(ArmazenaPedidoSelecionado) = 0 Then
                SelecionaLinhaGrid = False
                Exit Function
            End If
            SelecionaLinhaGrid = True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' A click refreshes the product list for whichever row is selected.
    ''' </summary>
    Private Sub ListaPedidos_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListaPedidos.Click
        Try
            SelecionaProdutos()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub ListaPedidos_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ListaPedidos.KeyUp
        Try

            ' KeyUp runs after the list has moved its selection, so the products follow the new
            ' row.
            If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.PageUp Or e.KeyCode = Keys.PageDown Then
                SelecionaProdutos()
                e.Handled = False
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Runs the selection and the product load in that order, because CarregaProdutos needs the
    ''' order number that SelecionaLinhaGrid sets. Exceptions are swallowed here.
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
            ' Enter, double-click and the select button all use EscolheItem.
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

    Private Sub PbMenuOperacoesSeleciona_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuOperacoesSeleciona.Click
        Try
            EscolheItem()
        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' Sets PodeFechar before Me.Close so that the Closing handler allows the close.
    ''' RetornoMesaMapa then holds the chosen order number.
    ''' </summary>
    Private Function EscolheItem() As Boolean
        EscolheItem = False

        UsarCLS.RotinaErro = "EscolheItem"
        Try
            If SelecionaLinhaGrid() = False Then
                EscolheItem = False
                Exit Function
            End If
            RetornoMesaMapa = ArmazenaPedidoSelecionado
            PodeFechar = True
            Me.Close()
            EscolheItem = False


        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Each tick rebuilds the orders and restores the selection by index. If an order above the
    ''' selected one drops out, the selection moves to the next order at the same position.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Try
            PageLoad()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub FRM_Vendas_Entrega_Mapa_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        Try
            ' A value of 2 is FormWindowState.Maximized. Any resize, including a minimize, puts
            ' the form back to maximized.
            Me.WindowState = 2

        Catch ex As Exception

        End Try
    End Sub

    Private Sub FRM_Vendas_Entrega_Mapa_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        Try
            ' Closing is cancelled unless PodeFechar is True, so closing the window by other means
            ' does nothing. Only CloseFRM and EscolheItem set PodeFechar here.
            If PodeFechar = True Then

                ' Stopping both timers keeps a pending tick from reloading the lists while the
                ' form closes.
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
        UsarCLS.RotinaErro = "PesquisaFiltraGrade1"
        Try

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Sub

    Private Function Deleta_Pendente() As Boolean
        Deleta_Pendente = False
        UsarCLS.RotinaErro = "Deleta_Pendente"
        Try

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Runs on every repaint, including the ones caused by the forced maximize in the Resize
    ''' handler.
    ''' </summary>
    Private Sub FRM_Vendas_Entrega_Mapa_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        Try
            PosicionaObjetosTela2()
        Catch ex As Exception

        End Try
    End Sub

End Class
