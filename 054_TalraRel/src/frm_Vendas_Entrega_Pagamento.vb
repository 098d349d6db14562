' Runs a delivery checkout dialog: the caller sets the public fields (order value, delivery fee,
' table number, initial change and payment method), then shows the form to choose payment method,
' change amount, estimated delivery time and counter pickup. PageLoad fills both combos, building
' the time list either from delivery rules read from the database or from a fixed 0 to 180 minute
' list. Finaliza validates the choices and copies them into the shared ComCLS fields that the
' caller reads after the form closes. LimpaCampos blanks those fields first, so a cancelled dialog
' leaves them empty. The Closing handler blocks every close that has not first set PodeFechar.
Imports RenroNex
Imports FuncoesDados
Imports ClassesMisterChefNet
Imports ClassesMisterChefNet.ClasseFuncoesGerais
Imports ClassesMisterChefNet.Configuracoes

Partial Public Class FRM_Vendas_Entrega_Pagamento

#Region "ATRIBUTOS"

    ''' <summary>
    ''' Set to True only just before a deliberate close (cancel, finish or failed load); while
    ''' False, the Closing handler cancels every close.
    ''' </summary>
    Private PodeFechar As Boolean
    ''' <summary>
    ''' Holds DTable_Tempo, which is the data source for cbTempoEntrega: a display column "Hora" and
    ''' a value column "Valor" holding minutes as text.
    ''' </summary>
    Private DS As DataSet
    Private DTable_Tempo As DataTable
    ''' <summary>
    ''' Table or order number, used to sum extra preparation time per product and to validate
    ''' discounts.
    ''' </summary>
    Public Mesa As String
    ''' <summary>
    ''' When True, CORTESIA and ASSINADA are left out of the payment list, and an initial method of
    ''' either one falls back to index 0.
    ''' </summary>
    Public BloquearAssinada As Boolean
    ''' <summary>
    ''' Current amount due. It changes with counter pickup and discounts, and is the minimum
    ''' accepted change value.
    ''' </summary>
    Public ValorPedido As String
    ''' <summary>
    ''' Copied from ValorPedido on load. Discounts are always taken from this base, so a new
    ''' discount replaces the previous one instead of stacking.
    ''' </summary>
    Public ValorPedidoOriginal As String
    Public TaxaEntrega As String
    ''' <summary>
    ''' Change amount to prefill; zero or negative leaves the field blank.
    ''' </summary>
    Public TrocoInicial As String
    ''' <summary>
    ''' Payment method to preselect; it must match one of the list texts, otherwise index 0 is used.
    ''' </summary>
    Public FormaPgtoInical As String
#End Region

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

#Region " MENU PAF "
    Friend WithEvents menu As New MenuPAF.TaldaviaMenuFiscal
    Friend WithEvents cboMenuPaf As DevExpress.XtraBars.BarSubItem


#End Region

#Region "EVENTOS DA TELA"
    Private Sub FRM_Cadastro_Livro_Caixa_Transferencia_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' The fiscal menu is only created in store mode; in other modes cboMenuPaf stays Nothing
        ' and its Popup handler never fires.
        If Config.MODO_SISTEMA = ModoSistema.Loja Then cboMenuPaf = menu.AddMenuPaf(barMenu, bmrMenu, 1, 0) 'MENU PAF

        DevExpress.Skins.SkinManager.Default.RegisterAssembly(GetType(DevExpress.UserSkins.TaldaviaMisterChefSkindefault).Assembly)

        Try

            ' PageLoad returns False on any exception or when counting open deliveries fails;
            ' PodeFechar must be set first or the Closing handler would cancel this Close.
            If PageLoad() = False Then
                PodeFechar = True
                Me.Close()
            End If

        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Builds both combo sources and applies the caller's initial values. The order matters: the
    ''' time table needs its columns before rows are added, and SelecionaFormaPgto must run after
    ''' the payment index is set so the change field is enabled or disabled to match it.
    ''' </summary>
    Private Function PageLoad(Optional MudaLoja As Boolean = False) As Boolean
        PageLoad = False

        Try

            ' Preencher forma de pagamento
            Dim arr As New ArrayList
            ' The order of this list is relied on by index in the Select Case below and in
            ' SelecionaFormaPgto (0 DINHEIRO, 1 CHEQUE, 2 TICKET, 3 CARTAO, 4 CORTESIA, 5
            ' ASSINADA).
            With arr
                .Add("DINHEIRO")
                .Add("CHEQUE")
                .Add("TICKET")
                .Add("CARTAO")
                If Me.BloquearAssinada = False Then
                    .Add("CORTESIA")
                    .Add("ASSINADA")
                End If
            End With
            cbFormaPgto.DataSource = arr

            ' The table is rebuilt on every load, so any time rows from an earlier call are
            ' discarded.
            DS = New DataSet
            DTable_Tempo = New DataTable
            AddColunaDataSet("Hora", 2)
            AddColunaDataSet("Valor", 2)

            DS.Tables.Add(DTable_Tempo)

            'buscar configuração de tempo de entrega dos pedidos
            If Config.Config_Entrega_Usar_Controle_Tempo_Pedido Then

                Dim DS_confige_entrega As New DataSet

                ' Refreshes the three delivery settings in Config from the first row of the
                ' procedure result. A column that is DBNull keeps the value already in Config.
                DS_confige_entrega = ComCLS.RetornaDataSet(Config.ConexaoDados, "Execute Configuracoes_Entrega", False, True)

                ' An empty or missing result leaves all three settings unchanged.
                If DS_confige_entrega IsNot Nothing AndAlso DS_confige_entrega.Tables.Count > 0 AndAlso DS_confige_entrega.Tables(0).Rows.Count > 0 Then
                    If Not IsDBNull(DS_confige_entrega.Tables(0).Rows(0)("Tempo Entrega Padrão")) Then
                        Config.Config_Entrega_Tempo_Entrega_Padrao = Convert.ToString(DS_confige_entrega.Tables(0).Rows(0)("Tempo Entrega Padrão"))
                    End If

                    If Not IsDBNull(DS_confige_entrega.Tables(0).Rows(0)("Numero de Pedidos Entregue no Tempo Padrão")) Then
                        Config.Config_Entrega_Numero_Pedidos_Entregues_Tempo_Padrao = Convert.ToString(DS_confige_entrega.Tables(0).Rows(0)("Numero de Pedidos Entregue no Tempo Padrão"))
                    End If


                    If Not IsDBNull(DS_confige_entrega.Tables(0).Rows(0)("Tempo Adicional para Pedidos")) Then
                        Config.Config_Entrega_Tempo_Adicional_Pedidos = Convert.ToString(DS_confige_entrega.Tables(0).Rows(0)("Tempo Adicional para Pedidos"))
                    End If
                End If

            End If

            'verificar se usa o controle de tempo de entrega dos pedidos
            If Config.Config_Entrega_Usar_Controle_Tempo_Pedido And CDblMister(Config.Config_Entrega_Numero_Pedidos_Entregues_Tempo_Padrao) > 0 Then

                ' With rules on and a positive batch size, the first time offered is the standard
                ' time, plus one extra increment per full batch of open deliveries, plus each
                ' product's extra time times its quantity for this order.
                Dim QuantosIntervaloUtilizado As Integer = 0
                Dim TempoPadraoAdicional As String = String.Empty
                Dim NumPedidosTempoPadrao As String = String.Empty
                Dim Entregas As String = String.Empty
                Dim Pedidos As String = String.Empty

                ' Counts distinct open orders whose status contains ENTREGA, leaving out counter
                ' pickups.
                Pedidos = "SELECT COUNT(DISTINCT([Numero Sequencia])) AS [Entregas] FROM Movimentação WHERE Situação LIKE '%ENTREGA%' AND [Retirada Balcão] = 0"

                ' A failed count aborts the load with PageLoad still False, so the form closes.
                If ComCLS.ProcuraCampoBD("Entregas", "", Config.ConexaoDados, Pedidos, False) = False Then
                    MontaMsgBox("Erro ao selecionar pedidos em aberto!", 3, Config.paf_nome)
                    Exit Function
                End If

                Entregas = ComCLS.Retorno1

                NumPedidosTempoPadrao = CDblMister(Config.Config_Entrega_Numero_Pedidos_Entregues_Tempo_Padrao)

                ' Repeated subtraction counts whole batches, which is a floor division. With 7
                ' open deliveries and a batch of 3: 7-3=4 (1), 4-3=1 (2), 1-3=-2 stops, giving 2.
                ' With exactly 6 deliveries, 0 still counts, so the result is also 2.
                Do

                    Entregas = CDblMister(Entregas) - CDblMister(NumPedidosTempoPadrao)

                    If CDblMister(Entregas) >= 0 Then
                        QuantosIntervaloUtilizado = QuantosIntervaloUtilizado + 1
                        Continue Do
                    End If

                    Exit Do

                Loop

                ' Example: standard 40 minutes, increment 10, two batches gives 40 + 2*10 = 60.
                TempoPadraoAdicional = CDblMister(Config.Config_Entrega_Tempo_Entrega_Padrao) + CDblMister(QuantosIntervaloUtilizado * CDblMister(Config.Config_Entrega_Tempo_Adicional_Pedidos))

                ' Val reduces Mesa to its leading numeric value, formatted with the invariant
                ' culture so any decimal separator is a dot. The SUM is wrapped in ISNULL so an
                ' order with no matching products yields 0. A failure shows a message but does not
                ' stop the load.
                If ComCLS.ProcuraCampoBD("Tempo Adicional", "", Config.ConexaoDados, "SELECT ISNULL(SUM(Estoque.[Tempo Adicional Entrega] * Quantidade), 0) AS 'Tempo Adicional' FROM Movimentação INNER JOIN Estoque ON Movimentação.[Código Produto] = Estoque.[Código Produto] WHERE Mesa = " & Val(Me.Mesa).ToString(System.Globalization.CultureInfo.InvariantCulture), False) = False Then
                    MontaMsgBox("Erro ao calcular tempo adicional pelos produtos do pedido!", 3, Config.paf_nome)
                End If

                ' The per-product extra time is added to the batch-based time, so the result is
                ' the first entry of the list.
                TempoPadraoAdicional = CDblMister(TempoPadraoAdicional) + CDblMister(ComCLS.Retorno1)

                Dim ContadorAdicional As Integer = 0
                Dim Tempo As String = String.Empty

                ' Adds 19 options (counter 0 through 18), each one increment apart. Starting at 65
                ' with increment 10 this gives 65, 75, ... 245. The suffix is MIN below 60, HORA
                ' from 60 to 119, and HORAS from 120 up.
                Do
                    Tempo = CDblMister(TempoPadraoAdicional) + CDblMister(ContadorAdicional * CDblMister(Config.Config_Entrega_Tempo_Adicional_Pedidos))

                    If CDblMister(Tempo) < 60 Then
                        Me.AddLinhaDataSet(Tempo & " MIN", Tempo)
                    ElseIf CDblMister(Tempo) > 119 Then
                        Me.AddLinhaDataSet(ConverteMinutoHora(Tempo) & " HORAS", Tempo)
                    Else
                        Me.AddLinhaDataSet(ConverteMinutoHora(Tempo) & " HORA", Tempo)
                    End If

                    ContadorAdicional = ContadorAdicional + 1

                    ' The check runs after the increment, so exiting when the counter passes 18
                    ' still lets counter 18 add its row.
                    If ContadorAdicional > 18 Then
                        Exit Do
                    End If

                Loop

            Else 'não usa o controle de regras de tempo para pedidos

                ' The first option is blank with value 0, and SelectedIndex 0 below selects it by
                ' default.
                Me.AddLinhaDataSet("", "0")
                Me.AddLinhaDataSet("10 MIN", "10")
                Me.AddLinhaDataSet("20 MIN", "20")
                Me.AddLinhaDataSet("30 MIN", "30")
                Me.AddLinhaDataSet("40 MIN", "40")
                Me.AddLinhaDataSet("50 MIN", "50")
                Me.AddLinhaDataSet("01:00 HORA", "60")
                Me.AddLinhaDataSet("01:10 HORA", "70")
                Me.AddLinhaDataSet("01:20 HORA", "80")
                Me.AddLinhaDataSet("01:30 HORA", "90")
                Me.AddLinhaDataSet("01:40 HORA", "100")
                Me.AddLinhaDataSet("01:50 HORA", "110")
                Me.AddLinhaDataSet("02:00 HORAS", "120")
                Me.AddLinhaDataSet("02:10 HORAS", "130")
                Me.AddLinhaDataSet("02:20 HORAS", "140")
                Me.AddLinhaDataSet("02:30 HORAS", "150")
                Me.AddLinhaDataSet("02:40 HORAS", "160")
                Me.AddLinhaDataSet("02:50 HORAS", "170")
                Me.AddLinhaDataSet("03:00 HORAS", "180")

            End If


            ' SelectedValue later returns the Valor text (minutes), not the displayed label.
            Me.cbTempoEntrega.DataSource = DS.Tables(0)
            Me.cbTempoEntrega.DisplayMember = "Hora"
            Me.cbTempoEntrega.ValueMember = "Valor"
            Me.cbTempoEntrega.SelectedIndex = 0


            ' Captured before any pickup or discount change so later adjustments have a fixed
            ' base.
            Me.ValorPedidoOriginal = Me.ValorPedido

            ' A zero or negative initial change is shown as an empty field, which EnterTroco later
            ' fills with the order value.
            If CDblMister(Me.TrocoInicial) <= 0 Then
                Me.txtTrocoPara.Text = ""
            Else
                Me.txtTrocoPara.Text = Me.TrocoInicial
            End If

            ' Maps the initial method text to its position in the list built above.
            If Me.FormaPgtoInical = "" Then

                Me.cbFormaPgto.SelectedIndex = 0
            Else
                Select Case Me.FormaPgtoInical
                    Case "DINHEIRO"
                        Me.cbFormaPgto.SelectedIndex = 0
                    Case "CHEQUE"
                        Me.cbFormaPgto.SelectedIndex = 1
                    Case "TICKET"
                        Me.cbFormaPgto.SelectedIndex = 2
                    Case "CARTAO"
                        Me.cbFormaPgto.SelectedIndex = 3
                    Case "CORTESIA"
                        ' When CORTESIA and ASSINADA are blocked they are not in the list, so
                        ' index 4 or 5 would not exist; 0 is used instead.
                        Me.cbFormaPgto.SelectedIndex = If(Me.BloquearAssinada, 0, 4)
                    Case "ASSINADA"
                        Me.cbFormaPgto.SelectedIndex = If(Me.BloquearAssinada, 0, 5)
                    Case Else
                        Me.cbFormaPgto.SelectedIndex = 0
                End Select
            End If

            ' Limpa os campos obrigatórios.
            LimpaCampos()
            ' Enables or disables the change field to match the index just chosen.
            SelecionaFormaPgto()

            Return True

        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try


    End Function
    ''' <summary>
    ''' Tipo 1, 2 and 3 select Decimal, String and DateTime. Any other value leaves the DataColumn
    ''' default type, String. Returns False and reports the error on failure.
    ''' </summary>
    Private Function AddColunaDataSet(ByVal Coluna As String, ByVal Tipo As Integer) As Boolean
        AddColunaDataSet = False

        Try

            Dim myDataColumn As DataColumn = New DataColumn
            myDataColumn.ColumnName = Coluna

            Select Case Tipo
                Case 1 ' decimal
                    myDataColumn.DataType = System.Type.GetType("System.Decimal")
                Case 2 ' string
                    myDataColumn.DataType = System.Type.GetType("System.String")
                Case 3 ' datetime
                    myDataColumn.DataType = System.Type.GetType("System.DateTime")
            End Select

            Me.DTable_Tempo.Columns.Add(myDataColumn)

            AddColunaDataSet = True

        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try


    End Function
    ''' <summary>
    ''' Writes by position, so it depends on Hora and Valor having been added in that order.
    ''' </summary>
    Private Function AddLinhaDataSet(ByVal Hora As String, ByVal Valor As String) As Boolean
        AddLinhaDataSet = False

        Try

            Dim dRowVaga As DataRow = DS.Tables(0).NewRow()

            dRowVaga(0) = Hora
            dRowVaga(1) = Valor

            DS.Tables(0).Rows.Add(dRowVaga)

            AddLinhaDataSet = True

        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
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
    ''' Resets the shared result fields, including both discount values, so the caller sees empty
    ''' results unless Finaliza sets them again.
    ''' </summary>
    Private Sub LimpaCampos()

        Try


            ' Limpa atributos públicos
            With ComCLS
                .PagamentoTelaEntrega = ""
                .TrocoParaTelaEntrega = ""
                .TempoPrevistoTelaEntrega = ""
                .RetiradaBalcaoTelaEntrega = False
                .DescontoObtido = 0
                .DescontoNormal = 0
            End With

        Catch ex As Exception


        End Try

    End Sub
    ''' <summary>
    ''' Form shortcuts: Escape cancels, numeric keypad plus toggles counter pickup, and numeric
    ''' keypad multiply opens the discount screen.
    ''' </summary>
    Private Sub FRM_Cadastro_Livro_Caixa_Transferencia_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown

        Try

            If e.KeyCode = Keys.Escape Then
                FechaTela()
                e.Handled = False
                Exit Sub
            End If

            If e.KeyCode = Keys.Add Then
                RetiraBalcao()
                e.Handled = False
                Exit Sub
            End If

            If e.KeyCode = Keys.Multiply Then
                ChamaDesconto()
                e.Handled = False
                Exit Sub
            End If

        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Toggles counter pickup. The check box holds the state and the button colours show it: dark
    ''' red to orange when active, blue otherwise.
    ''' </summary>
    Private Sub RetiraBalcao()


        Try

            ' Lets pending UI messages run before the state flips.
            Application.DoEvents()

            If Me.chkBalcao.Checked Then

                Me.chkBalcao.Checked = False
                Me.btnBalcao.Appearance.BackColor = Color.FromArgb(0, 78, 152)
                Me.btnBalcao.Appearance.BackColor2 = Color.FromArgb(65, 105, 225)

                ' Leaving counter pickup adds the delivery fee back. The original value gets the
                ' same change so that a later discount still replaces the earlier one.
                ValorPedido = CDblMister(ValorPedido) + CDblMister(Me.TaxaEntrega)
                ValorPedidoOriginal = CDblMister(ValorPedidoOriginal) + CDblMister(Me.TaxaEntrega)

            Else

                Me.chkBalcao.Checked = True
                Me.btnBalcao.Appearance.BackColor = Color.FromArgb(128, 0, 0)
                Me.btnBalcao.Appearance.BackColor2 = Color.FromArgb(255, 69, 0)

                ' Example: order 50 with fee 5 becomes 45 on pickup and 50 again when toggled
                ' back, with the original value kept in step.
                ValorPedido = CDblMister(ValorPedido) - CDblMister(Me.TaxaEntrega)
                ValorPedidoOriginal = CDblMister(ValorPedidoOriginal) - CDblMister(Me.TaxaEntrega)

            End If


        Catch ex As Exception


        End Try

    End Sub
    ''' <summary>
    ''' Cancel path: results are cleared before closing, so the caller sees empty values.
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
    ''' Only closes preceded by PodeFechar = True go through; closing through the window frame alone
    ''' is cancelled.
    ''' </summary>
    Private Sub FRM_Vendas_Entrega_Pagamento_Closing(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing

        Try

            If PodeFechar = True Then
                e.Cancel = False
            Else
                e.Cancel = True
            End If

        Catch ex As Exception

        End Try

    End Sub
    Private Sub PbBalcao_Click(sender As System.Object, e As System.EventArgs) Handles btnBalcao.Click


        Try

        Catch ex As Exception

        End Try


    End Sub
    ''' <summary>
    ''' Enter validates the change; on failure LimpaeFoco is called on the field so it can be typed
    ''' again.
    ''' </summary>
    Private Sub txtTrocoPara_KeyDown(sender As Object, e As KeyEventArgs) Handles txtTrocoPara.KeyDown


        Try

            If e.KeyCode = Keys.Enter Then
                If EnterTroco() = False Then
                    LimpaeFoco(txtTrocoPara, True)
                End If
                e.Handled = False
                Exit Sub
            End If


        Catch ex As Exception

        End Try


    End Sub
    ''' <summary>
    ''' An empty field is filled with the order value formatted to two decimals. A value below the
    ''' order value shows a warning and returns False. Example: order 45.00 with change 40 fails;
    ''' with change 50 it passes.
    ''' </summary>
    Private Function EnterTroco() As Boolean
        EnterTroco = False

        Try

            If txtTrocoPara.Text = "" Then
                PreencheComValorPadrao(txtTrocoPara, FormatNumber(Me.ValorPedido, 2))
            ElseIf (CDblMister(txtTrocoPara.Text) < CDblMister(Me.ValorPedido)) Then
                MontaMsgBox("Valor inferior ao total do Pedido!", 2, Config.paf_nome)
                Exit Function
            End If

            EnterTroco = True

        Catch ex As Exception

        End Try

    End Function
    ''' <summary>
    ''' Enter in the payment combo sends Tab, moving focus to the next control; Handled stops the
    ''' key from reaching the combo.
    ''' </summary>
    Private Sub cbLojaDestino_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cbFormaPgto.KeyPress


        Try

            If e.KeyChar = Microsoft.VisualBasic.ChrW(Keys.Enter) Then
                SendKeys.Send("{Tab}")
                e.Handled = True
            End If

        Catch ex As Exception


        End Try

    End Sub
    ''' <summary>
    ''' Enter in the time combo is the confirm action.
    ''' </summary>
    Private Sub cbTempoEntrega_KeyDown(sender As Object, e As KeyEventArgs) Handles cbTempoEntrega.KeyDown

        Try

            If e.KeyCode = Keys.Enter Then
                Finaliza()
                e.Handled = False
                Exit Sub
            End If

        Catch ex As Exception


        End Try

    End Sub
    ''' <summary>
    ''' Checks run in this order: a payment method is chosen, the change is valid, then the card
    ''' screen when configured. Only after all pass are the shared fields written and the form
    ''' closed.
    ''' </summary>
    Private Function Finaliza() As Boolean
        Finaliza = False

        Try

            If Me.cbFormaPgto.Text = "" Then
                MontaMsgBox("Escolha uma forma de pagamento!", 2, Config.paf_nome)
                Me.cbFormaPgto.Focus()
                Exit Function
            End If

            If EnterTroco() = False Then
                LimpaeFoco(txtTrocoPara, True)
                Exit Function
            End If

            ' If the card data screen is cancelled, focus returns to the time combo and nothing is
            ' saved.
            If cbFormaPgto.Text = "CARTAO" And Config.Config_Entrega_Pedir_Cartao_Credito_Cliente = True Then
                If TelaCartaoCreditoCliente(1, ValorPedido, "CARTAO") = False Then
                    LimpaeFoco(cbTempoEntrega, False)
                    Exit Function
                End If
            End If

            ComCLS.PagamentoTelaEntrega = Me.cbFormaPgto.Text
            ComCLS.TrocoParaTelaEntrega = Me.txtTrocoPara.Text
            ' This stores the minutes text from the Valor column.
            ComCLS.TempoPrevistoTelaEntrega = Me.cbTempoEntrega.SelectedValue

            ' For counter pickup, the change is overwritten with the order value and the time with
            ' 0, whatever was entered.
            If Me.chkBalcao.Checked Then
                ComCLS.RetiradaBalcaoTelaEntrega = True
                ComCLS.TrocoParaTelaEntrega = ValorPedido
                ComCLS.TempoPrevistoTelaEntrega = 0
            Else
                ComCLS.RetiradaBalcaoTelaEntrega = False
            End If

            PodeFechar = True
            Me.Close()

        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try

    End Function
    ''' <summary>
    ''' Fires only on user selection, not when SelectedIndex is set in code; PageLoad calls
    ''' SelecionaFormaPgto itself for that case.
    ''' </summary>
    Private Sub cbFormaPgto_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles cbFormaPgto.SelectionChangeCommitted


        Try

            Call SelecionaFormaPgto()

        Catch ex As Exception

        End Try


    End Sub
    ''' <summary>
    ''' Change is only allowed for indices 0, 2 and 4 (DINHEIRO, TICKET, CORTESIA). Other methods
    ''' clear and disable the field.
    ''' </summary>
    Private Sub SelecionaFormaPgto()
        Try

            Select Case cbFormaPgto.SelectedIndex

                Case 0, 2, 4
                    txtTrocoPara.Enabled = True
                Case Else
                    txtTrocoPara.Text = ""
                    txtTrocoPara.Enabled = False
            End Select

        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Opens the discount screen on the original value, validates the discount for this order and
    ''' recomputes ValorPedido. Returns False when cancelled, invalid or when the discount is not
    ''' positive.
    ''' </summary>
    Private Function ChamaDesconto() As Boolean
        ChamaDesconto = False

        ' This local shadows the ValorPedido field, so only lines using Me. change the form's
        ' amount.
        Dim ValorPedido As String

        Try

            If TelaEscolheDesconto(Me.ValorPedidoOriginal, False, False) = False Then
                Return False

            Else

                ' The total shown in the delivery form is passed to ValidaTipoDesconto.
                ValorPedido = FRM_Vendas_Entregas_Memoria.txtTotal.Text

                ' For discount code X1 with the subtotal-only setting on, the delivery fee is left
                ' out of the amount the discount is checked against.
                If ComCLS.CodigoDesconto = "X1" And Config.Config_Aplicar_Desconto_Padrao_Somente_Subtotal = True Then
                    ValorPedido = C_decCampo(FRM_Vendas_Entregas_Memoria.txtTotal.Text) - C_decCampo(FRM_Vendas_Entregas_Memoria.txtTaxaEntrega.Text)
                End If

                If ValidaTipoDesconto(Me.Mesa, ValorPedido) = False Then
                    Return False
                End If

                If CDblMister(ComCLS.DescontoNormal) <= 0 Then
                    Return False
                End If

                ' Example: original 50 with discount 5 gives 45. A later discount of 8 gives 42,
                ' not 37.
                Me.ValorPedido = CDblMister(Me.ValorPedidoOriginal) - CDblMister(ComCLS.DescontoNormal)

            End If

        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try


    End Function
    ''' <summary>
    ''' The toolbar end button is the same cancel path as Escape.
    ''' </summary>
    Private Sub btnFim_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFim.ItemClick


        Try

            FechaTela()


        Catch ex As Exception

        End Try


    End Sub
#End Region

#Region "FUNÇÕES DO MENU PAF"
    ''' <summary>
    ''' Refreshes the menu's shared object and fiscal printer flags each time it opens, so the menu
    ''' uses the current state.
    ''' </summary>
    Private Sub cboMenuPaf_Popup(sender As Object, e As EventArgs) Handles cboMenuPaf.Popup

        Try
            menu.ComCLS = ComCLS
            menu.UsarECF = UsarECF
            menu.ExibirItensECF = ComCLS.UsandoECF

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try

    End Sub

#End Region


End Class
