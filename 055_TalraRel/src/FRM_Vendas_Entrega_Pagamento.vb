' Runs the payment step of a delivery order. On load it fills the payment-method list, fills the
' delivery-time list either from the open delivery orders and the delivery configuration or from a
' fixed 10-minute scale, and restores the caller's initial change amount and payment method. The
' caller sets the public fields before showing the form. Results go back through the UsarCLS
' fields PagamentoTelaEntrega, TrocoParaTelaEntrega, TempoPrevistoTelaEntrega and
' RetiradaBalcaoTelaEntrega. LimpaCampos clears these fields on load and on cancel, and Finaliza
' fills them. The Closing handler blocks every close until PodeFechar is set, so the form exits
' only through a failed load, FechaTela or Finaliza.
Imports ClassesSelleRioNet.ClasseFuncoesGerais
Imports FuncoesDados
Public Class FRM_Vendas_Entrega_Pagamento
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Checked by the Closing handler; each intended exit sets it to True just before calling
    ''' Me.Close.
    ''' </summary>
    Private PodeFechar As Boolean
    ''' <summary>
    ''' Holds DTable_Tempo, which is the data source of cbTempoEntrega.
    ''' </summary>
    Private DS As DataSet
    ''' <summary>
    ''' Has two string columns: Hora is the displayed label and Valor is the time in minutes.
    ''' </summary>
    Private DTable_Tempo As DataTable


    ''' <summary>
    ''' Goes into the product extra-time query through CLng(Val(Mesa)), so a non-numeric value is
    ''' queried as 0.
    ''' </summary>
    Public Mesa As String
    ''' <summary>
    ''' When True, CORTESIA and ASSINADA are left out of the list, and an initial method of either
    ''' kind falls back to index 0.
    ''' </summary>
    Public BloquearAssinada As Boolean
    ''' <summary>
    ''' Kept as text; all arithmetic goes through CDblMister. It changes when counter pickup is
    ''' toggled and when a discount is applied.
    ''' </summary>
    Public ValorPedido As String
    ''' <summary>
    ''' The base that ChamaDesconto subtracts from, so a second discount replaces the first instead
    ''' of stacking on it.
    ''' </summary>
    Public ValorPedidoOriginal As String
    Public TaxaEntrega As String
    Public TrocoInicial As String
    Public FormaPgtoInical As String
#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        InitializeComponent()

    End Sub

#End Region


    ''' <summary>
    ''' If PageLoad fails, PodeFechar must be set first, or the Closing handler would cancel this
    ''' Close.
    ''' </summary>
    Private Sub FRM_Cadastro_Livro_Caixa_Transferencia_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try

            If Not PageLoad(False) Then
                PodeFechar = True
                Me.Close()
                Exit Sub
            End If

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Returns True only when every step finishes. Any exception is shown and logged, and the
    ''' function returns False, which makes the Load handler close the form.
    ''' </summary>
    Private Function PageLoad(ByVal MudaLoja As Boolean) As Boolean

        PageLoad = False
        UsarCLS.RotinaErro = "PageLoad"

        Try

            ' The positions of the entries matter: the FormaPgtoInical mapping and
            ' SelecionaFormaPgto both work by index (0 DINHEIRO to 5 ASSINADA).
            Dim List As New ArrayList
            With List
                .Add("DINHEIRO")
                .Add("CHEQUE")
                .Add("TICKET")
                .Add("CARTAO")


                If Not BloquearAssinada Then
                    .Add("CORTESIA")
                    .Add("ASSINADA")
                End If


            End With
            cbFormaPgto.DataSource = List

            DS = New DataSet
            DTable_Tempo = New DataTable

            ' Column order matters, because AddLinhaDataSet writes by position: Hora first, then
            ' Valor.
            AddColunaDataSet("Hora", 2)
            AddColunaDataSet("Valor", 2)

            DS.Tables.Add(DTable_Tempo)

            ' Refreshes the three timing settings from the first row of Configuracoes_Entrega. A
            ' null column leaves the current setting unchanged.
            If UsarCLS.Config_Entrega_Usar_Controle_Tempo_Pedido Then

                Dim DSC As New DataSet
                DSC = UsarCLS.RetornaDataSet(UsarCLS.ConexaoDados, "Execute Configuracoes_Entrega", False)

                If Not DSC Is Nothing AndAlso DSC.Tables.Count > 0 AndAlso DSC.Tables(0).Rows.Count > 0 Then

                    If Not IsDBNull(DSC.Tables(0).Rows(0).Item("Tempo Entrega Padrão")) Then
                        UsarCLS.Config_Entrega_Tempo_Entrega_Padrao = Convert.ToString(DSC.Tables(0).Rows(0).Item("Tempo Entrega Padrão"))
                    End If

                    If Not IsDBNull(DSC.Tables(0).Rows(0).Item("Numero de Pedidos Entregue no Tempo Padrão")) Then
                        UsarCLS.Config_Entrega_Numero_Pedidos_Entregues_Tempo_Padrao = Convert.ToString(DSC.Tables(0).Rows(0).Item("Numero de Pedidos Entregue no Tempo Padrão"))
                    End If

                    If Not IsDBNull(DSC.Tables(0).Rows(0).Item("Tempo Adicional para Pedidos")) Then
                        UsarCLS.Config_Entrega_Tempo_Adicional_Pedidos = Convert.ToString(DSC.Tables(0).Rows(0).Item("Tempo Adicional para Pedidos"))
                    End If

                End If

            End If

            Dim TempPrevisto As String
            Dim Total As String
            ' The computed list needs a positive per-batch count; with zero, the subtraction loop
            ' below would never reach a negative remainder.
            If UsarCLS.Config_Entrega_Usar_Controle_Tempo_Pedido And CDblMister(UsarCLS.Config_Entrega_Numero_Pedidos_Entregues_Tempo_Padrao) > 0 Then
                Dim VezesAdicional As Integer = 0

                Dim Pedidos_Restantes As String
                Dim Pedidos_Entregues_Por_Tempo_Padrao As String

                ' Counts the distinct order sequences whose situation contains ENTREGA and that
                ' are not counter pickups; ProcuraCampoBD puts the count in UsarCLS.Retorno1.
                Dim SqlP As String = "SELECT COUNT(DISTINCT([Numero Sequencia])) AS [Entregas] FROM Movimentação WHERE Situação LIKE '%ENTREGA%' AND [Retirada Balcão] = 0"

                If Not UsarCLS.ProcuraCampoBD("Entregas", "", UsarCLS.ConexaoDados, SqlP, False) Then
                    MontaMsgBox("Erro ao selecionar pedidos em aberto!", 3, UsarCLS.paf_nome)
                    Exit Function
                End If

                Pedidos_Restantes = UsarCLS.Retorno1
                Pedidos_Entregues_Por_Tempo_Padrao = CDblMister(UsarCLS.Config_Entrega_Numero_Pedidos_Entregues_Tempo_Padrao)

                ' Counts how many full batches fit in the open orders. Example: 7 open and 3 per
                ' batch gives 7→4 (1), 4→1 (2), 1→-2 (stop), so VezesAdicional is 2. With 0 open
                ' orders it is 0.
                Do
                    Pedidos_Restantes = CDblMister(Pedidos_Restantes) - CDblMister(Pedidos_Entregues_Por_Tempo_Padrao)
                    If CDblMister(Pedidos_Restantes) >= 0 Then
                        VezesAdicional = VezesAdicional + 1
                    End If
                Loop Until CDblMister(Pedidos_Restantes) < 0
                ' Example: a standard time of 30 and 2 batches with 10 extra minutes each gives 30
                ' + 2×10 = 50.
                TempPrevisto = CDblMister(UsarCLS.Config_Entrega_Tempo_Entrega_Padrao) + CDblMister(VezesAdicional * CDblMister(UsarCLS.Config_Entrega_Tempo_Adicional_Pedidos))

                ' Adds each product's extra delivery time multiplied by its quantity for this
                ' order. On failure only a message is shown, and the code still adds
                ' UsarCLS.Retorno1.
                If Not UsarCLS.ProcuraCampoBD("Tempo Adicional", "", UsarCLS.ConexaoDados, _
                                              "SELECT ISNULL(SUM(Estoque.[Tempo Adicional Entrega] * Quantidade), 0) AS 'Tempo Adicional' " & _
                                              "FROM Movimentação " & _
                                              "INNER JOIN Estoque ON Movimentação.[Código Produto] = Estoque.[Código Produto] " & _
                                              "WHERE Mesa = " & CLng(Val(Mesa)), False) Then
                    MontaMsgBox("Erro ao calcular tempo adicional pelos produtos do pedido!", 3, UsarCLS.paf_nome)
                End If

                TempPrevisto = CDblMister(TempPrevisto) + CDblMister(UsarCLS.Retorno1)

                ' Builds 19 options, starting at the estimate and rising by the extra time per
                ' step. Example: an estimate of 50 and a step of 10 give 50, 60, … 230.
                For ContPedidos As Integer = 0 To 18
                    Total = CDblMister(TempPrevisto) + CDblMister(ContPedidos * CDblMister(UsarCLS.Config_Entrega_Tempo_Adicional_Pedidos))

                    ' The label suffix depends on the total: below 60 it is MIN, from 60 to 119 it
                    ' is HORA, above 119 it is HORAS.
                    If CDblMister(Total) < 60 Then
                        AddLinhaDataSet(Total & " MIN", Total)
                    ElseIf CDblMister(Total) > 119 Then
                        AddLinhaDataSet(ConverteMinutoHora(Total) & " HORAS", Total)
                    Else
                        AddLinhaDataSet(ConverteMinutoHora(Total) & " HORA", Total)
                    End If


                Next
            Else
                ' With no time control, the fixed list starts with a blank entry worth 0 and then
                ' runs from 10 to 180 in 10-minute steps.
                AddLinhaDataSet("", "0")
                AddLinhaDataSet("10 MIN", "10")
                AddLinhaDataSet("20 MIN", "20")
                AddLinhaDataSet("30 MIN", "30")
                AddLinhaDataSet("40 MIN", "40")
                AddLinhaDataSet("50 MIN", "50")
                AddLinhaDataSet("01:00 HORA", "60")
                AddLinhaDataSet("01:10 HORA", "70")
                AddLinhaDataSet("01:20 HORA", "80")
                AddLinhaDataSet("01:30 HORA", "90")
                AddLinhaDataSet("01:40 HORA", "100")
                AddLinhaDataSet("01:50 HORA", "110")
                AddLinhaDataSet("02:00 HORAS", "120")
                AddLinhaDataSet("02:10 HORAS", "130")
                AddLinhaDataSet("02:20 HORAS", "140")
                AddLinhaDataSet("02:30 HORAS", "150")
                AddLinhaDataSet("02:40 HORAS", "160")
                AddLinhaDataSet("02:50 HORAS", "170")
                AddLinhaDataSet("03:00 HORAS", "180")
            End If


            cbTempoEntrega.DataSource = DS.Tables(0)
            cbTempoEntrega.DisplayMember = "Hora"
            cbTempoEntrega.ValueMember = "Valor"
            ' Preselects the first entry: the computed estimate, or the blank entry of the fixed
            ' list.
            cbTempoEntrega.SelectedIndex = 0

            ' Sets the discount base to the amount the caller passed in.
            ValorPedidoOriginal = ValorPedido

            ' Zero, negative or empty initial change leaves the field blank, so EnterTroco will
            ' later fill it with the order value.
            If CDblMister(TrocoInicial) <= 0 Then
                txtTrocoPara.Text = ""
            Else
                txtTrocoPara.Text = TrocoInicial
            End If


            If FormaPgtoInical = "" Then
                cbFormaPgto.SelectedIndex = 0
            Else
                Select Case FormaPgtoInical
                    Case "DINHEIRO" : cbFormaPgto.SelectedIndex = 0
                    Case "CHEQUE" : cbFormaPgto.SelectedIndex = 1
                    Case "TICKET" : cbFormaPgto.SelectedIndex = 2
                    Case "CARTAO" : cbFormaPgto.SelectedIndex = 3
                    Case "CORTESIA" : If BloquearAssinada Then cbFormaPgto.SelectedIndex = 0 Else cbFormaPgto.SelectedIndex = 4
                    Case "ASSINADA" : If BloquearAssinada Then cbFormaPgto.SelectedIndex = 0 Else cbFormaPgto.SelectedIndex = 5

                    Case Else : cbFormaPgto.SelectedIndex = 0
                End Select
            End If

            ' Clears any outputs left in UsarCLS from a previous use. SelecionaFormaPgto then
            ' enables or disables the change field to match the preselected method.
            LimpaCampos()

            SelecionaFormaPgto()

            PageLoad = True

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try

    End Function


    ''' <summary>
    ''' Tipo 1 gives Decimal, 2 gives String and 3 gives DateTime; any other value keeps
    ''' DataColumn's default type. Returns True once the column is added.
    ''' </summary>
    Private Function AddColunaDataSet(ByVal Coluna As String, ByVal Tipo As Integer) As Boolean
        AddColunaDataSet = False
        UsarCLS.RotinaErro = ""

        Try

            Dim DColuna As DataColumn = New DataColumn
            DColuna.ColumnName = Coluna
            Select Case Tipo
                Case 1 : DColuna.DataType = System.Type.GetType("System.Decimal")
                Case 2 : DColuna.DataType = System.Type.GetType("System.String")
                Case 3 : DColuna.DataType = System.Type.GetType("System.DateTime")
            End Select

            DTable_Tempo.Columns.Add(DColuna)

            AddColunaDataSet = True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try

    End Function
    ''' <summary>
    ''' Appends one row with the label in column 0 and the minutes in column 1. Returns False after
    ''' showing and logging the error if it fails.
    ''' </summary>
    Private Function AddLinhaDataSet(ByVal Hora As String, ByVal Valor As String) As Boolean
        AddLinhaDataSet = False

        UsarCLS.RotinaErro += "_AdicionaItemLista"

        Try

            Dim DLinha As DataRow

            DLinha = DS.Tables(0).NewRow
            DLinha(0) = Hora
            DLinha(1) = Valor
            DS.Tables(0).Rows.Add(DLinha)

            AddLinhaDataSet = True

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try

    End Function

    Private Function MontaTela() As Boolean

        MontaTela = False

        Try


            MontaTela = True

        Catch ex As Exception

        End Try

    End Function


    ''' <summary>
    ''' Empties the shared results and resets DescontoObtido to 0, so a caller reading them after a
    ''' cancel sees no payment, no change and no time.
    ''' </summary>
    Private Sub LimpaCampos()
        Try

            UsarCLS.PagamentoTelaEntrega = ""
            UsarCLS.TrocoParaTelaEntrega = ""
            UsarCLS.TempoPrevistoTelaEntrega = ""
            UsarCLS.RetiradaBalcaoTelaEntrega = False

            UsarCLS.DescontoObtido = 0

        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' Escape cancels, numeric-keypad plus toggles counter pickup, and numeric-keypad multiply
    ''' opens the discount flow.
    ''' </summary>
    Private Sub FRM_Cadastro_Livro_Caixa_Transferencia_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown

        Try
            If e.KeyCode = Keys.Escape Then           ' CANCELA
                FechaTela()
                e.Handled = False
            ElseIf e.KeyCode = Keys.Add Then          'Retirar no balcão
                RetiraBalcao()
                e.Handled = False
            ElseIf e.KeyCode = Keys.Multiply Then     'Desconto
                ChamaDesconto()
                e.Handled = False
            End If
        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Toggles counter pickup and recolors PbBalcao: blue shades for delivery, red/orange for
    ''' pickup. Example: order 50 with a fee of 5 becomes 45 on pickup and 50 again on delivery.
    ''' ValorPedidoOriginal follows each new value.
    ''' </summary>
    Private Sub RetiraBalcao()
        Try
            Application.DoEvents()

            If chkBalcao.Checked Then   'muda para com entrega

                chkBalcao.Checked = False

                PbBalcao.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(78, Byte), Integer), CType(CType(152, Byte), Integer))
                PbBalcao.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(65, Byte), Integer), CType(CType(105, Byte), Integer), CType(CType(225, Byte), Integer))

                ValorPedido = CDblMister(ValorPedido) + CDblMister(TaxaEntrega)
                ValorPedidoOriginal = ValorPedido


            Else        'muda para balcao

                chkBalcao.Checked = True

                PbBalcao.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
                PbBalcao.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(0, Byte), Integer))

                ValorPedido = CDblMister(ValorPedido) - CDblMister(TaxaEntrega)
                ValorPedidoOriginal = ValorPedido


            End If
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' The cancel path: outputs are cleared before closing, so the caller gets empty results.
    ''' </summary>
    Private Sub FechaTela()
        Try

            LimpaCampos()

            PodeFechar = True
            Me.Close()

        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' Any close that does not come through a path setting PodeFechar is cancelled, including the
    ''' window's own close box.
    ''' </summary>
    Private Sub FRM_Vendas_Entrega_Pagamento_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        Try

            If PodeFechar Then
                e.Cancel = False
            Else
                e.Cancel = True
            End If

        Catch ex As Exception

        End Try

    End Sub

    Private Sub PbBalcao_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbBalcao.Click
        Try


        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Enter validates the change; on failure the field goes to LimpaeFoco.
    ''' </summary>
    Private Sub txtTrocoPara_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtTrocoPara.KeyDown
        Try

            If e.KeyCode = Keys.Enter Then

                If Not EnterTroco() Then
                    LimpaeFoco(txtTrocoPara, True)
                End If

                e.Handled = False

            End If

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' An empty field is filled with ValorPedido formatted to 2 decimals. A value below the order
    ''' is rejected. An equal or greater value is accepted. Example: order 42.50, typed 40 is
    ''' rejected, typed 50 is accepted.
    ''' </summary>
    Private Function EnterTroco() As Boolean
        EnterTroco = False

        Try
            'se troco for vazio assume troco o valor do pedido
            If txtTrocoPara.Text = "" Then

                PreencheComValorPadrao(txtTrocoPara, FormatNumber(ValorPedido, 2))

            ElseIf CDblMister(txtTrocoPara.Text) < CDblMister(ValorPedido) Then

                MontaMsgBox("Valor inferior ao total do Pedido!", 2, UsarCLS.paf_nome)
                Exit Function

            End If


            EnterTroco = True


        Catch ex As Exception

        End Try
    End Function


    ''' <summary>
    ''' Enter in the payment combo moves on to the next control through a Tab keystroke.
    ''' </summary>
    Private Sub cbLojaDestino_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cbFormaPgto.KeyPress

        Try
            If e.KeyChar = Chr(13) Then    'tecla Enter
                SendKeys.Send("{Tab}")
                e.Handled = True
            End If

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Enter in the time combo is the confirm action.
    ''' </summary>
    Private Sub cbTempoEntrega_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cbTempoEntrega.KeyDown
        Try

            If e.KeyCode = Keys.Enter Then    'CONFIRMA CADASTRO

                Finaliza()
                e.Handled = False
            End If
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' The checks run in order: a method is chosen, the change is valid, and card data is collected
    ''' when the configuration asks for it. Only then are the results written and the form closed.
    ''' </summary>
    Private Function Finaliza() As Boolean
        Finaliza = False

        UsarCLS.RotinaErro += "_Finaliza"

        Try

            If cbFormaPgto.Text = "" Then
                MontaMsgBox("Escolha uma forma de pagamento!", 2, UsarCLS.paf_nome)
                cbFormaPgto.Focus()
                Exit Function
            End If

            If Not EnterTroco() Then
                LimpaeFoco(txtTrocoPara, True)
                Exit Function
            End If

            If cbFormaPgto.Text = "CARTAO" And _
               UsarCLS.Config_Entrega_Pedir_Cartao_Credito_Cliente Then

                If Not TelaCartaoCreditoCliente(1, ValorPedido, "CARTAO") Then
                    LimpaeFoco(cbTempoEntrega, False)
                    Exit Function
                End If
            End If

            UsarCLS.PagamentoTelaEntrega = cbFormaPgto.Text
            UsarCLS.TrocoParaTelaEntrega = txtTrocoPara.Text

            ' SelectedValue is the row's Valor text, which is the time in minutes.
            UsarCLS.TempoPrevistoTelaEntrega = cbTempoEntrega.SelectedValue
            ' For pickup, the change is set to the order value and the time to 0, replacing
            ' whatever was entered.
            If chkBalcao.Checked Then
                UsarCLS.RetiradaBalcaoTelaEntrega = True
                UsarCLS.TrocoParaTelaEntrega = ValorPedido
                UsarCLS.TempoPrevistoTelaEntrega = 0
            Else
                UsarCLS.RetiradaBalcaoTelaEntrega = False
            End If

            PodeFechar = True
            Me.Close()

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try

    End Function

    Private Sub cbFormaPgto_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbFormaPgto.SelectionChangeCommitted
        Try

            SelecionaFormaPgto()

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Indices 0, 2 and 4 (DINHEIRO, TICKET, CORTESIA) accept a change amount. Every other index
    ''' clears and disables the change field.
    ''' </summary>
    Private Sub SelecionaFormaPgto()

        Try

            Select Case cbFormaPgto.SelectedIndex
                Case 0, 2, 4 : txtTrocoPara.Enabled = True
                Case Else : txtTrocoPara.Text = "" : txtTrocoPara.Enabled = False
            End Select

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Opens the discount screen on the original value and validates it for this order. A discount
    ''' of zero or less leaves ValorPedido unchanged. Example: original 80 with a discount of 8
    ''' gives 72.
    ''' </summary>
    Private Function ChamaDesconto() As Boolean
        ChamaDesconto = False

        UsarCLS.RotinaErro += "_Finaliza"

        Try

            If Not TelaEscolheDesconto(ValorPedidoOriginal, False) Then
                Exit Function
            End If

            If Not ValidaTipoDesconto(Mesa, ValorPedidoOriginal) Then
                Exit Function
            End If

            If CDblMister(UsarCLS.DescontoObtido) <= 0 Then
                Exit Function
            End If
            ValorPedido = CDblMister(ValorPedidoOriginal) - CDblMister(UsarCLS.DescontoObtido)

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' The finish button cancels in the same way as Escape.
    ''' </summary>
    Private Sub PowerButtonFim_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PowerButtonFim.Click
        Try

            FechaTela()

        Catch ex As Exception

        End Try

    End Sub

    Private Sub cbTempoEntrega_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbTempoEntrega.SelectedIndexChanged

    End Sub
End Class
