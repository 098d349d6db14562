' Collects how a delivery order will be paid and when it is due, then hands the result back
' through shared UsarCLS fields. PageLoad builds three in-memory tables: payment options for
' cbFormaPgto, the entered payments shown in GridControl1, and delivery-time choices for
' cbTempoEntrega. The caller must set the public Armazena fields before the form loads, because
' PageLoad reads them. Payments are added one at a time by AdicionaPgtoGrid and settled by
' FinalizaPgtoEntrega, and both read the order total from FRM_Vendas_Entregas_Memoria. The form
' refuses to close until CloseAllowFRM is set, so every exit path sets that flag before calling
' Close.
Imports ClassesSelleRioNet.ClasseFuncoesGerais
Imports DevExpress
Imports DevExpress.Data
Imports DevExpress.XtraEditors

Public Class FRM_Vendas_Entrega_Pagamento_2
    Inherits DevExpress.XtraEditors.XtraForm

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' The designer-required constructor; all data setup happens later in PageLoad, on the Load
    ''' event.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Checked by the Closing handler; the form can only close after code sets this to True.
    ''' </summary>
    Private CloseAllowFRM As Boolean
    ''' <summary>
    ''' Set on the first Paint so the initial focus is chosen only once.
    ''' </summary>
    Private FocoInicialAplicado As Boolean
    ''' <summary>
    ''' DsTempo/DtTempo hold the delivery-time options (Hora text, Valor in minutes) bound to
    ''' cbTempoEntrega.
    ''' </summary>
    Private DsTempo As DataSet
    ''' <summary>
    ''' DsPgto/DtPgto hold the payments entered so far (Pagamento, Valor, Codigo) and feed the grid.
    ''' </summary>
    Private DsPgto As DataSet
    Private DtTempo As DataTable
    Private DtPgto As DataTable
    ''' <summary>
    ''' ds/dt hold the payment-option list bound to cbFormaPgto, with Codigo 1 for fixed forms, 2
    ''' for tickets and 3 for cards.
    ''' </summary>
    Private ds As DataSet
    Private dt As DataTable
    ''' <summary>
    ''' Order data passed in by the caller; ArmazenaMesa and ArmazenaPedido are read as numbers by
    ''' PageLoad and the discount check.
    ''' </summary>
    Public ArmazenaMesa As String
    Public ArmazenaBloquearAssinada As Boolean
    Public ArmazenaTaxaEntrega As String
    Public ArmazenaRetiradaBalcao As Boolean
    Public ArmazenaPedido As String
    Public ArmazenaTEF As Boolean
#End Region

    Private Sub FRM_Cadastro_Livro_Caixa_Transferencia_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' If PageLoad fails, CloseAllowFRM is set first; without it the Closing handler would
        ' cancel this Close and leave a half-loaded form open.
        Try
            If Not PageLoad(False) Then
                CloseAllowFRM = True
                Close()
            End If
        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Returns True only when every step ran; an early Exit Function or a caught exception leaves
    ''' it False, and Load then closes the form. MudaLoja is not read here.
    ''' </summary>
    Private Function PageLoad(ByVal MudaLoja As Boolean) As Boolean
        PageLoad = False

        UsarCLS.RotinaErro = "PageLoad"

        Try

            ds = New DataSet
            dt = New DataTable
            'O data table deve ser colocado no data set aqui antes de incluir as linhas
            'as colunas deven ser antes de adicionar o data table no dataset
            AddColunaDataSet("Forma de Pagamento", 2, dt)
            ' Column order matters: AddLinhaComboPgto writes by index, so index 0 must be the
            ' display text and index 1 the code.
            AddColunaDataSet("Codigo", 1, dt)
            ' Columns are added before the table joins the dataset and before any rows, as the
            ' comment above requires.
            ds.Tables.Add(dt)

            ' DINHEIRO and CHEQUE get code 1, so AdicionaPgtoGrid treats them as single-use forms
            ' that can be replaced but not repeated.
            AddLinhaComboPgto("DINHEIRO", 1)
            AddLinhaComboPgto("CHEQUE", 1)

            '------------------Adiciona Tickets-------------------------
            Dim DsTickets As New DataSet
            ' The store configuration number goes into the procedure call text; each ticket name
            ' found becomes a combo entry with code 2.
            DsTickets = UsarCLS.RetornaDataSet(UsarCLS.ConexaoDados, "Execute Pagamento_Seleciona_Tickets " & _
                                                Formata_Numerico_Dados(UsarCLS.ConfigLoja) & ",''", False)
            Dim i As Integer
            For i = 0 To DsTickets.Tables(0).Rows.Count - 1
                ' Rows with a null name are skipped so no blank option shows up in the combo.
                If Not IsDBNull(DsTickets.Tables(0).Rows(i).Item("Nome Ticket")) Then
                    AddLinhaComboPgto(DsTickets.Tables(0).Rows(i).Item("Nome Ticket"), 2)
                End If
            Next
            '------------------Adiciona Tickets-------------------------
            '------------------Adiciona Cartões-------------------------
            Dim DsCartao As New DataSet
            ' Credit cards are loaded the same way with code 3, the code FinalizaPgtoEntrega looks
            ' for in its TEF and card-detail checks.
            DsCartao = UsarCLS.RetornaDataSet(UsarCLS.ConexaoDados, "Execute Pagamento_Seleciona_Cartoes_Credito " & _
                                                Formata_Numerico_Dados(UsarCLS.ConfigLoja) & ",''", False)
            For i = 0 To DsCartao.Tables(0).Rows.Count - 1
                If Not IsDBNull(DsCartao.Tables(0).Rows(i).Item("Nome Cartão")) Then
                    AddLinhaComboPgto(DsCartao.Tables(0).Rows(i).Item("Nome Cartão"), 3)
                End If
            Next
            '------------------Adiciona Cartões-------------------------

            If ArmazenaBloquearAssinada = False Then
                ' CORTESIA and ASSINADA are offered only when the caller has not blocked them
                ' through ArmazenaBloquearAssinada.
                AddLinhaComboPgto("CORTESIA", 1)
                AddLinhaComboPgto("ASSINADA", 1)
            End If

            cbFormaPgto.DataSource = ds.Tables(0)
            cbFormaPgto.DisplayMember = "Forma de Pagamento"
            cbFormaPgto.ValueMember = "Codigo"

            DsPgto = New DataSet
            DtPgto = New DataTable

            ' The grid column names Pagamento, Valor and Codigo are the names
            ' GetRowCellDisplayText reads later, so renaming a column breaks those lookups.
            AddColunaDataSet("Pagamento", 2, DtPgto)
            AddColunaDataSet("Valor", 1, DtPgto)
            AddColunaDataSet("Codigo", 1, DtPgto)

            DsPgto.Tables.Add(DtPgto)

            Me.GridControl1.DataSource = DsPgto.Tables(0)

            DsTempo = New DataSet
            DtTempo = New DataTable

            ' Both time columns are strings; the Valor chosen here is later copied as-is into
            ' UsarCLS.TempoPrevistoTelaEntrega.
            AddColunaDataSet("Hora", 2, DtTempo)
            AddColunaDataSet("Valor", 2, DtTempo)

            DsTempo.Tables.Add(DtTempo)

            '----------------Configurações da Entrega----------------------------------
            If UsarCLS.Config_Entrega_Usar_Controle_Tempo_Pedido Then

                '-----------Seleciona Configurações de Entrega para Tempo Estimado do Pedido-------
                Dim DsConfig_Entrega As DataSet
                DsConfig_Entrega = New DataSet
                ' Only the first row of the configuration result is used, and each setting is
                ' overwritten only when its column is not null.
                DsConfig_Entrega = UsarCLS.RetornaDataSet(UsarCLS.ConexaoDados, "Execute Configuracoes_Entrega", False)

                If DsConfig_Entrega.Tables(0).Rows.Count > 0 Then
                    If Not IsDBNull(DsConfig_Entrega.Tables(0).Rows(0).Item("Tempo Entrega Padrão")) Then
                        UsarCLS.Config_Entrega_Tempo_Entrega_Padrao = Convert.ToString(DsConfig_Entrega.Tables(0).Rows(0).Item("Tempo Entrega Padrão"))
                    End If
                    If Not IsDBNull(DsConfig_Entrega.Tables(0).Rows(0).Item("Numero de Pedidos Entregue no Tempo Padrão")) Then
                        UsarCLS.Config_Entrega_Numero_Pedidos_Entregues_Tempo_Padrao = Convert.ToString(DsConfig_Entrega.Tables(0).Rows(0).Item("Numero de Pedidos Entregue no Tempo Padrão"))
                    End If
                    If Not IsDBNull(DsConfig_Entrega.Tables(0).Rows(0).Item("Tempo Adicional para Pedidos")) Then
                        UsarCLS.Config_Entrega_Tempo_Adicional_Pedidos = Convert.ToString(DsConfig_Entrega.Tables(0).Rows(0).Item("Tempo Adicional para Pedidos"))
                    End If
                End If
            End If

            '-----------Carrega Hora------------------
            Dim Hora As String
            Dim Add As String

            ' The count must be greater than zero because the loop below subtracts it until the
            ' result goes negative; with zero it would never end.
            If UsarCLS.Config_Entrega_Usar_Controle_Tempo_Pedido = True And CDbl2(UsarCLS.Config_Entrega_Numero_Pedidos_Entregues_Tempo_Padrao) > 0 Then
                Dim Resto As String
                Dim ContNumeroPedidos As Integer = 0
                Dim NumeroPedidos As String
                Dim SQL As String
                ' Counts distinct open orders whose status contains ENTREGA and that are not
                ' counter pickups, giving the current delivery queue length.
                SQL = "SELECT COUNT(DISTINCT([Numero Sequencia])) AS [Entregas] FROM Movimentação WHERE Situação LIKE '%ENTREGA%' AND [Retirada Balcão] = 0"
                If UsarCLS.ProcuraCampoBD("Entregas", "", UsarCLS.ConexaoDados, SQL, False) = False Then
                    MontaMsgBox("Erro ao selecionar pedidos em aberto!", 3, UsarCLS.paf_nome)
                    ' Leaving here returns False, so the form closes without showing time options.
                    Exit Function
                End If

                NumeroPedidos = UsarCLS.Retorno1

                Resto = CDbl2(UsarCLS.Config_Entrega_Numero_Pedidos_Entregues_Tempo_Padrao)
                ' Repeated subtraction counts how many full batches fit in the queue, an integer
                ' division. With 7 open orders and 3 per batch: 7→4 (1), 4→1 (2), 1→-2 stops,
                ' giving 2. With 6 orders: 6→3, 3→0, 0→-3 also gives 2.
                Do
                    NumeroPedidos = CDbl2(NumeroPedidos) - CDbl2(Resto)
                    If CDbl2(NumeroPedidos) < 0 Then
                        Exit Do
                    End If
                    ContNumeroPedidos = ContNumeroPedidos + 1
                Loop

                ' Base time plus one extra step per full batch. With base 30, step 10 and 2
                ' batches, Add is 30 + 2×10 = 50 minutes.
                Add = CDbl2(UsarCLS.Config_Entrega_Tempo_Entrega_Padrao) + CDbl2((ContNumeroPedidos * CDbl2(UsarCLS.Config_Entrega_Tempo_Adicional_Pedidos)))

                'Soma o tempo adicional do produto ao tempo adicional do pedido
                If UsarCLS.ProcuraCampoBD("Tempo Adicional", "", UsarCLS.ConexaoDados, _
                                          "SELECT ISNULL(SUM(Estoque.[Tempo Adicional Entrega] * Quantidade), 0) AS 'Tempo Adicional' " & _
                                            "FROM Movimentação " & _
                                            "INNER JOIN Estoque ON Movimentação.[Código Produto] = Estoque.[Código Produto] " & _
                                            "WHERE Mesa = " & CDbl2(ArmazenaMesa), False) = False Then
                    ' On failure only a message is shown; the code goes on and adds whatever
                    ' UsarCLS.Retorno1 holds at that point.
                    MontaMsgBox("Erro ao calcular tempo adicional pelos produtos do pedido!", 3, UsarCLS.paf_nome)
                End If

                ' Per-product delivery time (item time × quantity, summed for this table) is added
                ' on top of the queue-based time.
                Add = CDbl2(Add) + CDbl2(UsarCLS.Retorno1)

                ' Builds 19 options spaced by the additional-time step. With Add 55 and step 10
                ' they run 55, 65 … 235 minutes; under 60 show as MIN, 60 to 119 as HORA and 120
                ' or more as HORAS.
                For i = 0 To 18
                    Hora = CDbl2(Add) + CDbl2(i * CDbl2(UsarCLS.Config_Entrega_Tempo_Adicional_Pedidos))

                    If CDbl2(Hora) < 60 Then
                        AddLinhaDataSetTempo(Hora & " MIN", Hora)
                    ElseIf CDbl2(Hora) > 119 Then
                        AddLinhaDataSetTempo(ConverteMinutoHora(Hora) & " HORAS", Hora)
                    Else
                        AddLinhaDataSetTempo(ConverteMinutoHora(Hora) & " HORA", Hora)
                    End If
                Next
            Else
                ' Without time control, a fixed list from blank (0) to 3 hours in 10-minute steps
                ' is used, and the blank entry is the default.
                AddLinhaDataSetTempo("", "0")
                AddLinhaDataSetTempo("10 MIN", "10")
                AddLinhaDataSetTempo("20 MIN", "20")
                AddLinhaDataSetTempo("30 MIN", "30")
                AddLinhaDataSetTempo("40 MIN", "40")
                AddLinhaDataSetTempo("50 MIN", "50")
                AddLinhaDataSetTempo("01:00 HORA", "60")
                AddLinhaDataSetTempo("01:10 HORA", "70")
                AddLinhaDataSetTempo("01:20 HORA", "80")
                AddLinhaDataSetTempo("01:30 HORA", "90")
                AddLinhaDataSetTempo("01:40 HORA", "100")
                AddLinhaDataSetTempo("01:50 HORA", "110")
                AddLinhaDataSetTempo("02:00 HORAS", "120")
                AddLinhaDataSetTempo("02:10 HORAS", "130")
                AddLinhaDataSetTempo("02:20 HORAS", "140")
                AddLinhaDataSetTempo("02:30 HORAS", "150")
                AddLinhaDataSetTempo("02:40 HORAS", "160")
                AddLinhaDataSetTempo("02:50 HORAS", "170")
                AddLinhaDataSetTempo("03:00 HORAS", "180")
            End If
            cbTempoEntrega.DataSource = DsTempo.Tables(0)
            cbTempoEntrega.DisplayMember = "Hora"
            cbTempoEntrega.ValueMember = "Valor"

            ' Clears the grid and resets the shared delivery-payment fields before earlier
            ' payments are reloaded below.
            ClearCamposTela(True)
            ' Selects the first option: blank in the fixed list, or the shortest computed time.
            cbTempoEntrega.SelectedIndex = 0

            ' For an existing order, its saved payments are reloaded in Ordenador order; a row
            ' missing the form, value or code is skipped.
            If CDbl2(ArmazenaPedido) > 0 Then
                Dim DsEntrega As DataSet
                DsEntrega = New DataSet
                DsEntrega = UsarCLS.RetornaDataSet(UsarCLS.ConexaoDados, "SELECT * FROM [Entrega Pagamento] WHERE [Nº Pedido] = " & _
                    CDbl2(ArmazenaPedido) & " ORDER BY Ordenador", False)
                For i = 0 To DsEntrega.Tables(0).Rows.Count - 1
                    If Not IsDBNull(DsEntrega.Tables(0).Rows(i).Item("Forma de Pagamento")) And _
                        Not IsDBNull(DsEntrega.Tables(0).Rows(i).Item("Valor")) And _
                        Not IsDBNull(DsEntrega.Tables(0).Rows(i).Item("Codigo")) Then
                        AddLinhaDataSetPgto(DsEntrega.Tables(0).Rows(i).Item("Forma de Pagamento"), DsEntrega.Tables(0).Rows(i).Item("Valor"), DsEntrega.Tables(0).Rows(i).Item("Codigo"))
                    End If
                Next
            End If

            ' Copies the caller's pickup flag into the checkbox. The delivery fee on the memory
            ' form is not recalculated here.
            If ArmazenaRetiradaBalcao Then
                chkBalcao.Checked = True
            Else
                chkBalcao.Checked = False
            End If

            PageLoad = True

        Catch ex As Exception
            ' Errors are shown and logged, and the function still returns False so Load closes the
            ' form.
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try

    End Function
    ''' <summary>
    ''' Adds a column named Coluna to Table, using Tipo 1 for Decimal, 2 for String and 3 for
    ''' Boolean; any other code leaves the DataColumn default type. Returns False if adding fails,
    ''' for example on a duplicate column name.
    ''' </summary>
    Private Function AddColunaDataSet(ByVal Coluna As String, ByVal Tipo As Integer, ByVal Table As DataTable) As Boolean
AddColunaDataSet = False

UsarCLS.RotinaErro = "AddColunaDataSet"

Try

    'Instancio o meu objeto DataColumn
    Dim myDataColumn As DataColumn
    myDataColumn = New DataColumn

    'Defino o nome da coluna 
    myDataColumn.ColumnName = Coluna

    Select Case Tipo
        Case 1
            myDataColumn.DataType = Type.GetType("System.Decimal")
        Case 2
            myDataColumn.DataType = Type.GetType("System.String")
        Case 3
            myDataColumn.DataType = Type.GetType("system.Boolean")
    End Select

    Table.Columns.Add(myDataColumn)

    AddColunaDataSet = True

Catch ex As Exception
    UsarCLS.MontaMsgErro(ex.Message, True)
    UsarCLS.MontaInsertErro(ex.Message)
End Try
    End Function
    ''' <summary>
    ''' Appends a time option by position (Hora, then Valor), so it relies on the column order set
    ''' in PageLoad. Errors are swallowed.
    ''' </summary>
    Private Sub AddLinhaDataSetTempo(ByVal Hora As String, ByVal Valor As String)
Try

    Dim myDataRow As DataRow

    myDataRow = DsTempo.Tables(0).NewRow()

    myDataRow(0) = Hora
    myDataRow(1) = Valor

    DsTempo.Tables(0).Rows.Add(myDataRow)


Catch ex As Exception

End Try
    End Sub
    ''' <summary>
    ''' Appends an entered payment by position into Pagamento, Valor and Codigo. Valor arrives as
    ''' text and is converted by the Decimal column; a failure is swallowed and the row is not
    ''' added.
    ''' </summary>
    Private Sub AddLinhaDataSetPgto(ByVal Pagamento As String, ByVal Valor As String, ByVal Codigo As Integer)
Try

    Dim myDataRow As DataRow

    myDataRow = DsPgto.Tables(0).NewRow()

    myDataRow(0) = Pagamento
    myDataRow(1) = Valor
    myDataRow(2) = Codigo

    DsPgto.Tables(0).Rows.Add(myDataRow)


Catch ex As Exception

End Try
    End Sub
    ''' <summary>
    ''' Appends a payment option to the combo table; Codigo is text and is converted to the table's
    ''' Decimal column.
    ''' </summary>
    Private Sub AddLinhaComboPgto(ByVal Pagamento As String, ByVal Codigo As String)
Try

    '    'Crio uma instancia ou nova linha para o DataSet
    Dim myDataRow As DataRow

    '    'Passo como parâmetro o método 
    myDataRow = ds.Tables(0).NewRow()

    '    'Adiciono na posição 0 

    myDataRow(0) = Pagamento
    myDataRow(1) = Codigo
    ds.Tables(0).Rows.Add(myDataRow)

    '    'Adiciono a linha no Dataset

Catch ex As Exception

End Try
    End Sub
    ''' <summary>
    ''' Resets the screen: clears the value box, optionally the payment totals, every grid row and
    ''' the shared result fields, then focuses the payment combo.
    ''' </summary>
    Private Sub ClearCamposTela(ByVal ClearPgto As Boolean)
Try

    txtValor.Text = ""

    If ClearPgto Then
        ClearPgtoEntrega()
    End If

    'Limpa itens para pgto.
    Dim i As Integer

    ' Always deletes the current last row, so the loop runs once per row that existed at the start
    ' and empties the grid.
    For i = 0 To GridView2.DataRowCount - 1
        DeleteRowGrade(GridView2.DataRowCount - 1)
    Next
    'Fim-Limpa itens para pgto.

    UsarCLS.PagamentoTelaEntrega = ""
    UsarCLS.TrocoParaTelaEntrega = ""
    UsarCLS.TempoPrevistoTelaEntrega = ""
    UsarCLS.RetiradaBalcaoTelaEntrega = False

    ' Zeroed so AplicaDescontoPedido does not apply a discount left over from an earlier run.
    UsarCLS.DescontoObtido = 0

    LimpaeFoco(cbFormaPgto, False)

Catch ex As Exception

End Try
    End Sub
    ''' <summary>
    ''' Zeroes every per-form total, the change amounts and the tip flags. FinalizaPgtoEntrega calls
    ''' it before adding up again, so a retried finish does not count the same rows twice.
    ''' </summary>
    Private Sub ClearPgtoEntrega()
Try

    LimpaArrayEntrega()
    LimpaArrayCartaoDelivery()
    UsarCLS.EntregaDINHEIRO = 0
    UsarCLS.EntregaCHEQUE = 0
    UsarCLS.EntregaCARTAO = 0
    UsarCLS.EntregaTICKET = 0
    UsarCLS.EntregaCONTRAVALE = 0
    UsarCLS.EntregaCORTESIA = 0
    UsarCLS.EntregaASSINADA = 0
    UsarCLS.EntregaTrocoDINHEIRO = 0
    UsarCLS.EntregaTrocoTICKET = 0
    UsarCLS.EntregaREPIQUE = False
    UsarCLS.EntregaPERGUNTO = False

Catch ex As Exception

End Try
    End Sub
    Private Sub FRM_Vendas_Entrega_Pagamento_2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
Try

    ' Form shortcuts: Esc clears and closes, numeric-pad + toggles counter pickup, numeric-pad *
    ' opens the discount, and F8 clears all payments.
    If e.KeyCode = Keys.Escape Then
        CloseFRM()
        e.Handled = False
    ElseIf e.KeyCode = Keys.Add Then
        AplicaRetiraBalcao(True)
        e.Handled = False
    ElseIf e.KeyCode = Keys.Multiply Then
        AplicaDescontoPedido()
        e.Handled = False
    ElseIf e.KeyCode = Keys.F8 Then
        ClearCamposTela(True)
        e.Handled = False
    ElseIf e.KeyCode = Keys.None Then
        ' The calculator result, if there is one, replaces the value box and focus moves there.
        TelaCalculadora()
        If Not TotalCalculadora = "" Then
            txtValor.Text = TotalCalculadora
            LimpaeFoco(Me.txtValor, False)
        End If
        e.Handled = False
    End If

Catch ex As Exception

End Try
    End Sub
    ''' <summary>
    ''' With MudaClick True it toggles chkBalcao and recalculates the total on the memory form.
    ''' Going from pickup to delivery restores ArmazenaTaxaEntrega as the fee; going to pickup sets
    ''' it to zero. With subtotal 50, fee 5 and no discount, the total becomes 55 or 50.
    ''' </summary>
    Private Sub AplicaRetiraBalcao(ByVal MudaClick As Boolean)
Try

    ' Pending window messages are processed before the checkbox state is read.
    System.Windows.Forms.Application.DoEvents()
    If chkBalcao.Checked Then
        If MudaClick = True Then
            chkBalcao.Checked = False
        End If
        FRM_Vendas_Entregas_Memoria.txtTaxaEntrega.Text = FormataPreco(ArmazenaTaxaEntrega)
        FRM_Vendas_Entregas_Memoria.txtTotal.Text = FormataPreco(CDbl2(FRM_Vendas_Entregas_Memoria.txtSubtotal.Text) + CDbl2(FRM_Vendas_Entregas_Memoria.txtTaxaEntrega.Text) - CDbl2(FRM_Vendas_Entregas_Memoria.txtDesconto.Text))
    Else
        If MudaClick = True Then
            chkBalcao.Checked = True
        End If
        FRM_Vendas_Entregas_Memoria.txtTaxaEntrega.Text = FormataPreco(0)
        FRM_Vendas_Entregas_Memoria.txtTotal.Text = FormataPreco(CDbl2(FRM_Vendas_Entregas_Memoria.txtSubtotal.Text) + CDbl2(FRM_Vendas_Entregas_Memoria.txtTaxaEntrega.Text) - CDbl2(FRM_Vendas_Entregas_Memoria.txtDesconto.Text))
    End If

Catch ex As Exception

End Try
    End Sub
    Private Sub CloseFRM()
Try

    ClearCamposTela(True)

    CloseAllowFRM = True
    Close()

Catch ex As Exception

End Try
    End Sub
    Private Sub FRM_Vendas_Entrega_Pagamento_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
Try

    If CloseAllowFRM = True Then
        e.Cancel = False
    Else
        e.Cancel = True
    End If

Catch ex As Exception

End Try
    End Sub
    Private Sub cbLojaDestino_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cbFormaPgto.KeyPress, cbTempoEntrega.KeyPress
Try

    If e.KeyChar = Chr(13) Then
        SendKeys.Send("{Tab}")
        e.Handled = True
    End If


Catch ex As Exception

End Try
    End Sub
    ''' <summary>
    ''' Returns True only when a positive discount was applied. A discount already present needs
    ''' confirmation and is cleared first, so cancelling later leaves the order with no discount.
    ''' </summary>
    Private Function AplicaDescontoPedido() As Boolean
        AplicaDescontoPedido = False

        UsarCLS.RotinaErro = "AplicaDescontoPedido"

Try


    If CDbl2(FRM_Vendas_Entregas_Memoria.txtDesconto.Text) > 0 Then
        If MontaMsgBox("Deseja zerar o desconto atual e aplicar um novo valor ?", 4, UsarCLS.paf_nome) = vbNo Then Exit Function

        FRM_Vendas_Entregas_Memoria.txtDesconto.Text = FormataPreco(0)
        ' Total is always rebuilt as subtotal + fee - discount from the memory form's text boxes.
        FRM_Vendas_Entregas_Memoria.txtTotal.Text = FormataPreco(CDbl2(FRM_Vendas_Entregas_Memoria.txtSubtotal.Text) + CDbl2(FRM_Vendas_Entregas_Memoria.txtTaxaEntrega.Text) - CDbl2(FRM_Vendas_Entregas_Memoria.txtDesconto.Text))
    End If

    ' The discount dialog gets the total after any earlier discount was removed, and
    ' ValidaTipoDesconto then checks it for this table.
    If Not TelaEscolheDesconto(FRM_Vendas_Entregas_Memoria.txtTotal.Text, False) Then
        Exit Function
    End If

    If Not ValidaTipoDesconto(ArmazenaMesa, FRM_Vendas_Entregas_Memoria.txtTotal.Text) Then
        Exit Function
    End If

    ' Only a positive UsarCLS.DescontoObtido is applied; ClearCamposTela zeroes it, so a dialog
    ' that set nothing leaves the discount unchanged.
    If CDbl2(UsarCLS.DescontoObtido) > 0 Then
        FRM_Vendas_Entregas_Memoria.txtDesconto.Text = FormataPreco(UsarCLS.DescontoObtido)
        FRM_Vendas_Entregas_Memoria.txtTotal.Text = FormataPreco(CDbl2(FRM_Vendas_Entregas_Memoria.txtSubtotal.Text) + CDbl2(FRM_Vendas_Entregas_Memoria.txtTaxaEntrega.Text) - CDbl2(FRM_Vendas_Entregas_Memoria.txtDesconto.Text))
    Else
        Exit Function
    End If

    AplicaDescontoPedido = True

Catch ex As Exception
    UsarCLS.MontaMsgErro(ex.Message, True)
    UsarCLS.MontaInsertErro(ex.Message)
End Try
    End Function
    Private Sub PowerButtonFim_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PowerButtonFim.Click
Try

    CloseFRM()

Catch ex As Exception

End Try
    End Sub
    Private Sub txtValor_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtValor.KeyDown
Try

    ' Enter in the value box adds the current form and value as a grid row.
    If e.KeyCode = Keys.Enter Then
        AdicionaPgtoGrid()
        e.Handled = False
    ElseIf e.KeyCode = Keys.Multiply Or e.KeyCode = 187 Then
        CarregaDiferenca()
        e.Handled = False
    End If


Catch ex As Exception

End Try
    End Sub
    Private Sub CarregaDiferenca()
Try

Catch ex As Exception

End Try
    End Sub
    ''' <summary>
    ''' Adds one payment row. Each Enter either moves on, fills in the remaining amount, or adds the
    ''' typed value after the checks below.
    ''' </summary>
    Private Sub AdicionaPgtoGrid()
        UsarCLS.RotinaErro = "AdicionaPgtoGrid"

Try

    ' An empty value when the entered amount already covers the total means the user is done, so
    ' focus moves to the delivery time.
    If txtValor.Text = "" And CDbl2(ColValor.SummaryText) >= CDbl2(FRM_Vendas_Entregas_Memoria.txtTotal.Text) Then
        LimpaeFoco(cbTempoEntrega, False)
        Exit Sub
    End If

    If cbFormaPgto.Text = "" Then
        MontaMsgBox("Escolha uma forma de pagamento !", 2, UsarCLS.paf_nome)
        Exit Sub
    End If

    ' An empty value is filled with the amount still owed and selected, and the next Enter adds
    ' it. With a total of 80 and 50 entered, it shows 30.
    If txtValor.Text = "" Then
        txtValor.Text = FormataPreco(CDbl2(CDbl2(FRM_Vendas_Entregas_Memoria.txtTotal.Text) - CDbl2(ColValor.SummaryText)))
        System.Windows.Forms.Application.DoEvents()
        txtValor.SelectionStart = 0
        txtValor.SelectionLength = txtValor.Text.Length
        System.Windows.Forms.Application.DoEvents()
        Exit Sub
    End If

    If CDbl2(txtValor.Text) = 0 Then
        MontaMsgBox("Valor zero não é permitido !", 2, UsarCLS.paf_nome)
        Exit Sub
    End If

    ' The checks use the amount entered before this row, so the new row may push the sum past the
    ' total; FinalizaPgtoEntrega turns that surplus into change.
    If CDbl2(ColValor.SummaryText) = CDbl2(FRM_Vendas_Entregas_Memoria.txtTotal.Text) Then
        MontaMsgBox("O valor escolhido já é igual ao valor do pedido !", 2, UsarCLS.paf_nome)
        Exit Sub
    End If

    If CDbl2(ColValor.SummaryText) > CDbl2(FRM_Vendas_Entregas_Memoria.txtTotal.Text) Then
        MontaMsgBox("O valor escolhido já ultrapassa o valor do pedido !", 2, UsarCLS.paf_nome)
        Exit Sub
    End If

        ' Fixed forms (code 1) may appear only once: a matching row is deleted after the user
        ' confirms. Tickets and cards may repeat.
        If cbFormaPgto.SelectedValue < 2 Then
            Dim I As Integer
            For I = 0 To GridView2.DataRowCount - 1
                If GridView2.GetRowCellDisplayText(I, "Pagamento") = cbFormaPgto.Text Then
                    If MontaMsgBox("A forma de pagamento " & cbFormaPgto.Text & " já foi escolhida, deseja substituir ?", 4, UsarCLS.paf_nome) = vbNo Then
                        Exit Sub
                    Else
                        DeleteRowGrade(I)
                        Exit For
                    End If
                End If
            Next
        End If

        AddLinhaDataSetPgto(cbFormaPgto.Text, txtValor.Text, cbFormaPgto.SelectedValue)
        LimpaeFoco(txtValor, True)

        ' Focus moves to the time combo once the total is covered, otherwise back to the payment
        ' combo for another form.
        If CDbl2(ColValor.SummaryText) >= CDbl2(FRM_Vendas_Entregas_Memoria.txtTotal.Text) Then
            cbTempoEntrega.Focus()
        Else
            cbFormaPgto.Focus()
        End If

Catch ex As Exception
    UsarCLS.MontaMsgErro(ex.Message, True)
    UsarCLS.MontaInsertErro(ex.Message)
End Try
    End Sub
    ''' <summary>
    ''' Deletes the grid row with the given row handle, passed as text, and returns False when the
    ''' grid is empty.
    ''' </summary>
    Private Function DeleteRowGrade(ByVal Linha As String) As Boolean
DeleteRowGrade = False

Try
    'Delete a linha da grade de pgto.
    If Me.GridView2.DataRowCount = 0 Then Exit Function

    GridView2.DeleteRow(Linha)
    DeleteRowGrade = True

Catch ex As Exception

End Try
    End Function
    Private Sub chkBalcao_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles chkBalcao.KeyDown
Try

    ' Enter on the pickup checkbox is the action that completes the screen.
    If e.KeyCode = Keys.Enter Then
        FinalizaPgtoEntrega()
        e.Handled = False
    End If


Catch ex As Exception

End Try
    End Sub
    ''' <summary>
    ''' Validates the entered payments, adds them into the shared UsarCLS totals and the
    ''' EntregaPagamento array, works out change and closes the form. It returns True only after
    ''' that close, and any rejection leaves the form open with its rows intact.
    ''' </summary>
    Private Function FinalizaPgtoEntrega() As Boolean
        Dim WBAssinada As Boolean
        FinalizaPgtoEntrega = False

        UsarCLS.RotinaErro = "FinalizaPgtoEntrega"

Try

    If GridView2.DataRowCount <= 0 Then
        MsgBox("Escolha uma forma de pagamento !", vbExclamation, UsarCLS.paf_nome)
        LimpaeFoco(cbFormaPgto, False)
        Exit Function
    End If

    ' A sum below the total is rejected here, so later "sum <= total" cases can only be an exact
    ' match.
    If CDbl2(ColValor.SummaryText) < CDbl2(FRM_Vendas_Entregas_Memoria.txtTotal.Text) Then
        MsgBox("Valor escolhido inferior ao valor do pedido !", vbExclamation, UsarCLS.paf_nome)
        LimpaeFoco(cbFormaPgto, False)
        Exit Function
    End If

    Dim i As Integer

    Dim ContTradeAddCartoes As Integer = 1

    ' Totals are cleared before they are added up again, so retrying after a rejection starts from
    ' zero.
    ClearPgtoEntrega()

    ' With TEF, a card must be the first row. WBAssinada marks that row 0 is a card; a later card
    ' then needs confirmation that only the first goes through TEF, and without that mark the
    ' finish is refused.
    If ArmazenaTEF Then
        For i = 0 To GridView2.DataRowCount - 1
            If GridView2.GetRowCellDisplayText(i, "Codigo") = 3 Then
                If i > 0 Then
                    If Not WBAssinada Then
                        MsgBox("Para usar TEF, o cartão de crédito deve ser a primeira forma de pagamento da lista !", vbExclamation, UsarCLS.paf_nome)
                        Exit Function
                    Else
                        If MsgBox("Atenção !!! Apenas o primeiro cartão de crédito escolhido passará no TEF, continuar ?", vbYesNo + vbQuestion + vbDefaultButton2, UsarCLS.paf_nome) = vbYes Then
                            Exit For
                        Else
                            Exit Function
                        End If
                    End If
                Else
                    WBAssinada = True
                End If
            End If
        Next
    End If

    ' When card details are required, each card row opens the detail screen with a running card
    ' number starting at 1, and cancelling any of them stops the finish.
    If UsarCLS.Config_Entrega_Pedir_Cartao_Credito_Cliente Then
        For i = 0 To GridView2.DataRowCount - 1
            If CDbl2(GridView2.GetRowCellDisplayText(i, "Codigo")) = 3 Then
                If TelaCartaoCreditoCliente(ContTradeAddCartoes, GridView2.GetRowCellDisplayText(i, "Valor"), GridView2.GetRowCellDisplayText(i, "Pagamento")) Then
                    ContTradeAddCartoes = ContTradeAddCartoes + 1
                    System.Windows.Forms.Application.DoEvents()
                Else
                    Exit Function
                End If
            End If
        Next
    End If

    For i = 0 To GridView2.DataRowCount - 1
        ' EntregaPagamento is filled from index 1, one entry per grid row, in grid order.
        EntregaPagamento(i + 1).Pagamento = GridView2.GetRowCellDisplayText(i, "Pagamento")
        EntregaPagamento(i + 1).Valor = GridView2.GetRowCellDisplayText(i, "Valor")
        EntregaPagamento(i + 1).Codigo = GridView2.GetRowCellDisplayText(i, "Codigo")

        ' Code 1 rows are split by name, and any unlisted name is counted as cash; code 2 rows add
        ' to tickets and code 3 rows to cards.
        Select Case EntregaPagamento(i + 1).Codigo
            Case 1 'Dinheiro
                Select Case EntregaPagamento(i + 1).Pagamento
                    Case "DINHEIRO"
                        UsarCLS.EntregaDINHEIRO += CDbl2(GridView2.GetRowCellDisplayText(i, "Valor"))
                    Case "CHEQUE"
                        UsarCLS.EntregaCHEQUE += CDbl2(GridView2.GetRowCellDisplayText(i, "Valor"))
                    Case "CONTRA-VALE"
                        UsarCLS.EntregaCONTRAVALE += CDbl2(GridView2.GetRowCellDisplayText(i, "Valor"))
                    Case "ASSINADA"
                        UsarCLS.EntregaASSINADA += CDbl2(GridView2.GetRowCellDisplayText(i, "Valor"))
                        '---------valida se ultrapassa o valor da assinada-----------
                        Dim TeleSaldo As String
                        Dim LimiteCredito As String
                        ' When the balance lookup fails, the balance counts as 0; the limit is
                        ' read either way.
                        If UsarCLS.ContaCorrenteProcuraSaldo(UsarCLS.ConexaoDados, ModuloClienteCodigo, ModuloClienteLoja, False) = False Then
                            TeleSaldo = 0
                            LimiteCredito = UsarCLS.CDbl2(UsarCLS.VerificaLimitePendura(ModuloClienteCodigo, ModuloClienteLoja, "Limite"))
                        Else
                            TeleSaldo = UsarCLS.Retorno1
                            LimiteCredito = UsarCLS.CDbl2(UsarCLS.VerificaLimitePendura(ModuloClienteCodigo, ModuloClienteLoja, "Limite"))
                        End If

                        ' A zero limit skips the check. Otherwise this row may not exceed limit +
                        ' balance: with limit 200 and balance -50, anything over 150 is refused.
                        If CDbl2(LimiteCredito) <> 0 Then
                            If CDbl2(GridView2.GetRowCellDisplayText(i, "Valor")) > CDbl2(CDbl2(LimiteCredito) + CDbl2(TeleSaldo)) Then
                                MsgBox("Limite de assinada: " & FormataPreco(CDbl2(LimiteCredito) + CDbl2(TeleSaldo)), vbExclamation, UsarCLS.paf_nome)
                                Exit Function
                            End If
                        End If
                        '---------valida se ultrapassa o valor da assinada--------------
                    Case "CORTESIA"
                        UsarCLS.EntregaCORTESIA += CDbl2(GridView2.GetRowCellDisplayText(i, "Valor"))
                    Case Else

                        UsarCLS.EntregaDINHEIRO += CDbl2(GridView2.GetRowCellDisplayText(i, "Valor"))

                End Select
            Case 2 'Ticket
                UsarCLS.EntregaTICKET += CDbl2(GridView2.GetRowCellDisplayText(i, "Valor"))
            Case 3 'Cartão
                UsarCLS.EntregaCARTAO += CDbl2(GridView2.GetRowCellDisplayText(i, "Valor"))
        End Select
    Next

    ' A surplus is only allowed when some cash or ticket was entered, since change can only come
    ' back in one of those.
    If CDbl2(ColValor.SummaryText) > CDbl2(FRM_Vendas_Entregas_Memoria.txtTotal.Text) And CDbl2(UsarCLS.EntregaDINHEIRO) = 0 And CDbl2(UsarCLS.EntregaTICKET) = 0 Then
        If GridView2.DataRowCount > 1 Then
            MsgBox("Valores ináceitaveis, troco permitido apenas para DINHEIRO ou TICKET !", vbExclamation, UsarCLS.paf_nome)
        Else
            MsgBox("Valor ináceitavel, troco permitido apenas para DINHEIRO ou TICKET !", vbExclamation, UsarCLS.paf_nome)
        End If
        Exit Function
    Else
        If CDbl2(ColValor.SummaryText) <= CDbl2(FRM_Vendas_Entregas_Memoria.txtTotal.Text) Then
            UsarCLS.EntregaTrocoDINHEIRO = 0
            UsarCLS.EntregaTrocoTICKET = 0
        Else
            ' Change goes to cash when any cash exists, otherwise to ticket. With a total of 100
            ' paid by 20 cash and 90 card, cash change is 10.
            If CDbl2(UsarCLS.EntregaDINHEIRO) > 0 Then
                UsarCLS.EntregaTrocoDINHEIRO = CDbl2(ColValor.SummaryText) - CDbl2(FRM_Vendas_Entregas_Memoria.txtTotal.Text)
                UsarCLS.EntregaTrocoTICKET = 0
            Else
                UsarCLS.EntregaTrocoDINHEIRO = 0
                UsarCLS.EntregaTrocoTICKET = CDbl2(ColValor.SummaryText) - CDbl2(FRM_Vendas_Entregas_Memoria.txtTotal.Text)
            End If
        End If
    End If

    ' Change may not exceed what was paid in that form: 5 cash + 110 card on a total of 100 gives
    ' change of 15, which is more than 5 and refused.
    If CDbl2(UsarCLS.EntregaTrocoDINHEIRO) > CDbl2(UsarCLS.EntregaDINHEIRO) Then
        MsgBox("Valores ináceitaveis, troco permitido apenas para DINHEIRO !", vbExclamation, UsarCLS.paf_nome)
        Exit Function
    End If
    If CDbl2(UsarCLS.EntregaTrocoTICKET) > CDbl2(UsarCLS.EntregaTICKET) Then
        MsgBox("Valores ináceitaveis, troco permitido apenas para TICKET !", vbExclamation, UsarCLS.paf_nome)
        Exit Function
    End If

    ' When cash change is due, GavetaDinheito is called, and ControleGaveta runs on both the
    ' cancel and the continue path.
    If CDbl2(UsarCLS.EntregaTrocoDINHEIRO) > 0 Then
        GavetaDinheito(IO1, False)

        If UsarCLS.Config_Conta_Exibir_Msg_Troco = True Then
            If MsgBox("Troco de: " & FormataPreco(UsarCLS.EntregaTrocoDINHEIRO), vbOKCancel + vbExclamation, UsarCLS.paf_nome) = vbCancel Then
                ControleGaveta()
                Exit Function
            End If
        End If

        ControleGaveta()

    End If

    ' Only for delivery orders with ticket change and no mandatory contra-vale: the user chooses
    ' whether the change goes to the driver. Cancel, the default button, stops the finish; Yes or
    ' No records that the question was asked, and only Yes sets EntregaREPIQUE.
    If UsarCLS.Config_Conta_Contra_Vale_Obrigatorio = False And CDbl2(UsarCLS.EntregaTrocoTICKET) > 0 And chkBalcao.Checked = False Then
        Dim Repique As String
        Repique = MsgBox("Jogar repique de " & FormataPreco(UsarCLS.EntregaTrocoTICKET) & " para o entregador ?", vbYesNoCancel + vbQuestion + vbDefaultButton3, UsarCLS.paf_nome)
        If Repique = vbCancel Then
            Exit Function
        Else
            UsarCLS.EntregaPERGUNTO = True
            If Repique = vbYes Then
                UsarCLS.EntregaREPIQUE = True
            Else
                UsarCLS.EntregaREPIQUE = False
            End If
        End If
    End If

    ' Both branches store the chosen time and close, and they differ only in the pickup flag they
    ' publish.
    If chkBalcao.Checked Then
        UsarCLS.RetiradaBalcaoTelaEntrega = True
        UsarCLS.TempoPrevistoTelaEntrega = cbTempoEntrega.SelectedValue
        CloseAllowFRM = True
        Close()
    Else
        UsarCLS.RetiradaBalcaoTelaEntrega = False
        UsarCLS.TempoPrevistoTelaEntrega = cbTempoEntrega.SelectedValue
        CloseAllowFRM = True
        Close()
    End If

    ' Close has already run by this point, so the caller sees the result through UsarCLS.
    FinalizaPgtoEntrega = True

Catch ex As Exception
    UsarCLS.MontaMsgErro(ex.Message, True)
    UsarCLS.MontaInsertErro(ex.Message)
End Try
    End Function
    Private Sub GridView2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridView2.KeyDown
Try

    ' Delete removes the focused payment row.
    If e.KeyCode = Keys.Delete Then
        DeleteRowGrade(GridView2.FocusedRowHandle)
        e.Handled = False
    End If

Catch ex As Exception

End Try
    End Sub
    Private Sub FRM_Vendas_Entrega_Pagamento_2_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint
Try

    ' Runs only on the first paint. If reloaded payments already cover the total, focus starts on
    ' the time combo, otherwise on the payment combo.
    If FocoInicialAplicado Then Exit Sub
    FocoInicialAplicado = True

    If CDbl2(ColValor.SummaryText) >= CDbl2(FRM_Vendas_Entregas_Memoria.txtTotal.Text) Then
        LimpaeFoco(cbTempoEntrega, False)
    Else
        LimpaeFoco(cbFormaPgto, False)
    End If

Catch ex As Exception

End Try
    End Sub
    ''' <summary>
    ''' Shows the calculator modally and disposes it afterwards; the KeyDown handler then reads
    ''' TotalCalculadora.
    ''' </summary>
    Private Sub TelaCalculadora()
Try

    Dim fCalculadora As New Frm_Calculadora

    fCalculadora.ShowDialog()
    fCalculadora.Dispose()

Catch ex As Exception

End Try
    End Sub
    Private Sub txtValor_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtValor.TextChanged

    End Sub
End Class
