' Runs the payment step of a delivery order. PageLoad builds three tables: payment methods for
' cbFormaPgto, payment rows for the grid, and delivery times for cbTempoEntrega. It then restores
' saved payments, any scheduled delivery (objEP) and TEF rows. The user adds rows with Enter in
' txtValor, removes them with Delete or F8, applies a discount with *, and toggles counter pickup
' with +, which rewrites fee and total fields on FRM_Vendas_Entregas_Memoria. Enter on chkBalcao
' runs FinalizaPgtoEntrega, which validates the grid, fills the shared ComCLS totals and change,
' and closes. The Closing handler cancels every close unless CloseAllowFRM is set, so each
' intended exit sets it first.
Imports ClassesMisterChefNet.Configuracoes
Imports RenbeTia
Imports ClassesMisterChefNet
Imports Util
Imports FuncoesDados

Partial Public Class FRM_Vendas_Entrega_Pagamento_2

    ''' <summary>
    ''' AplicaDescontoPedido reads Combo.Resumo.ValorCombos, so this is expected to be assigned
    ''' before the discount key is used; while it is Nothing that method ends in its Catch and
    ''' returns False.
    ''' </summary>
    Public Property Combo As RenbeTia.Combo = Nothing

#Region "Variaveis Globais do Objeto"
    ''' <summary>
    ''' Closing gate: the Closing handler cancels unless this is True. CloseFRM, a failed PageLoad
    ''' and both endings of FinalizaPgtoEntrega set it right before Me.Close.
    ''' </summary>
    Dim CloseAllowFRM As Boolean

    ''' <summary>
    ''' Holds the delivery-time table (text Hora, text Valor in minutes) bound to cbTempoEntrega.
    ''' RecarregaComboTempo appends a scheduled row with value -99 to it.
    ''' </summary>
    Private DsTempo As DataSet
    ''' <summary>
    ''' Holds the payment grid table. Its column order (Pagamento, Valor, Codigo, Tef,
    ''' IndiceTransacao) is relied on by position in AddLinhaDataSetPgto and in the two
    ''' RetornaValorTotal functions.
    ''' </summary>
    Private DsPgto As DataSet
    Private DtTempo As DataTable
    Private DtPgto As DataTable
    ''' <summary>
    ''' Order table number. It goes into the product extra-time query, discount validation,
    ''' scheduling and the TEF call.
    ''' </summary>
    Public ArmazenaMesa As String
    ''' <summary>
    ''' When True, PageLoad leaves CORTESIA and ASSINADA out of the payment combo.
    ''' </summary>
    Public ArmazenaBloquearAssinada As Boolean
    ''' <summary>
    ''' Delivery fee kept as text. AplicaRetiraBalcao compares it with "0" and 0, zeroes it for
    ''' counter pickup, and recomputes it when it is zero on a switch back to delivery.
    ''' </summary>
    Public ArmazenaTaxaEntrega As String

    ''' <summary>
    ''' Order number. When it is above zero, PageLoad reloads the order's saved non-TEF payments. It
    ''' is also copied into objEP before every scheduled-delivery lookup.
    ''' </summary>
    Public ArmazenaPedido As String
    ''' <summary>
    ''' Passed to FinalizaPgtoEntrega as heTEF. It turns on the rule that a credit card must be the
    ''' first payment row.
    ''' </summary>
    Public ArmazenaTEF As Boolean
    ''' <summary>
    ''' Gates the F11 TEF button. executar_Click sets it True around the scheduling screen and back
    ''' to False afterwards.
    ''' </summary>
    Public ApresentarTefDLL As Boolean ''definiçao do usuáio
    ''' <summary>
    ''' While True, the paths that reopen the TEF button for counter-pickup orders are skipped.
    ''' </summary>
    Public OrigemAnalisaEnter As Boolean
    ''' <summary>
    ''' Parsed with Guid.Parse in ExecutarTEF and LoadGridPagamentoTEF. When the TEF name is not
    ''' "OUTROS", PageLoad calls the latter, so a non-GUID value sends PageLoad into its Catch, it
    ''' returns False, and Load closes the form.
    ''' </summary>
    Public guidVendaGravar As String
    Public arzCOOUsado As String
    Public TipoTEF As String
    ''' <summary>
    ''' Passed to ProcessarTefViaDll as the form reference.
    ''' </summary>
    Public Formulario As FRM_Vendas_Entrega_Pagamento_2
#End Region

#Region "Properties"
    ''' <summary>
    ''' Read by PageLoad to set chkBalcao. FinalizaPgtoEntrega writes back whether the order was
    ''' closed as counter pickup.
    ''' </summary>
    Public Property ArmazenaRetiradaBalcao() As Boolean
#End Region

#Region "Variaveis entrega programada"
    ''' <summary>
    ''' Text of lblTempoEntrega while the time combo is selectable. labelAlterado replaces it while
    ''' a scheduled delivery fixes the time; trataLabelCombo switches between them.
    ''' </summary>
    Private Const labelNormal As String = "Tempo Previsto"
    Private Const labelAlterado As String = "Entrega Programada para:"
#End Region

#Region "Load"

    ''' <summary>
    ''' Load order: fiscal menu, skin, footer width and shortcut text, then PageLoad. A False result
    ''' sets CloseAllowFRM so the Closing handler lets the form close.
    ''' </summary>
    Private Sub FRM_Cadastro_Livro_Caixa_Transferencia_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load

        ' In PAF-ECF mode the fiscal menu is added to the bar. cboMenuPaf keeps it so its Popup
        ' handler can fill it.
        If Config.MODO_SISTEMA = ModoSistema.PAF_ECF Then
            cboMenuPaf = menu.AddMenuPaf(barMenu, bmrMenu)
        End If

        DevExpress.Skins.SkinManager.Default.RegisterAssembly(GetType(DevExpress.UserSkins.FcamaraMisterChefSkindefault).Assembly)

        Try

            If Config.Config_Entrega_Habilitar_Entrega_Programada And Licenca_Entrega_Programada Then
                Me.Width = 600
                lblBarraRodape.Text = "+ - Retirada Balcao  |  * - Desconto  |  F8 - Limpa  |  ENTER - Carrega Diferenca  |  ALT + E - Entrega Programada"
            ElseIf Config.Config_Entrega_Habilitar_Entrega_Programada And _
            Licenca_Entrega_Programada And _
            Not Config.ConfiguracaoTefDll.NomeTef.ToUpper = "OUTROS" And _
            Licenca_TEF And _
            ApresentarTefDLL Then

                Me.Width = 600
                lblBarraRodape.Text = "+ - Retirada Balcao  |  * - Desc.  |  F8 - Limpa  |  ENTER - Carrega Dif.  |  ALT + E - Ent. Prog.  |  F11 - TEF"
            End If

            ' Runs after the scheduled-delivery block, so when TEF is available its footer text
            ' replaces the one set there. DesbloqueiaMenu also binds F11 to btnTef.
            If Not Config.ConfiguracaoTefDll.NomeTef.ToUpper = "OUTROS" And Licenca_TEF And ApresentarTefDLL Then
                DesbloqueiaMenu(btnTef, Shortcut.F11)
                Me.Width = 600
                lblBarraRodape.Text = "+ - Retirada Balcao  |  * - Desconto  |  F8 - Limpa  |  ENTER - Carrega Diferenca  |  F11 - TEF"
            End If


            ' PageLoad returns False on any caught exception and on the open-deliveries count
            ' failure.
            If PageLoad(False) = False Then
                CloseAllowFRM = True
                Me.Close()
                Exit Sub
            End If

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "")
        End Try

    End Sub
#End Region

#Region "Funcoes"
#Region "PageLoad"
    ''' <summary>
    ''' Payment-method combo table. AddLinhaComboPgto writes into ds.Tables(0), so PageLoad must
    ''' create it before adding any row.
    ''' </summary>
    Dim ds As DataSet
    Dim dt As DataTable

    ''' <summary>
    ''' Fills all three tables and binds them, then resets the screen and restores prior state in
    ''' order: saved payments, scheduled delivery, TEF button state, pickup flag, TEF rows. It
    ''' returns True only when it reaches the end; the early Exit Function and the Catch both leave
    ''' the default False.
    ''' </summary>
    Private Function PageLoad(ByVal MudaLoja As Boolean) As Boolean

        Try

            ds = New DataSet
            dt = New DataTable

            ' Codigo groups payment methods: 1 for cash-like entries (DINHEIRO, CHEQUE, CORTESIA,
            ' ASSINADA), 2 for tickets, 3 for credit cards. FinalizaPgtoEntrega routes totals by
            ' this code, and AdicionaPgtoGrid allows only one row per method when the code is
            ' below 2.
            AddColunaDataSet("Forma de Pagamento", 2, dt)
            AddColunaDataSet("Codigo", 1, dt)
            ds.Tables.Add(dt)

            AddLinhaComboPgto("DINHEIRO", 1)
            AddLinhaComboPgto("CHEQUE", 1)

            Dim intRegistro As Integer

            Dim dTickets As New DataSet
            ' Ticket names come from a stored procedure filtered by the store code. Rows with a
            ' null name are skipped, and each name enters with code 2.
            dTickets = ComCLS.RetornaDataSet(Config.ConexaoDados, "Execute Pagamento_Seleciona_Tickets " & FuncoesDados.Formata_Numerico_Dados(ClasseFuncoesGerais.ConfigLoja) & ",''")

            For intRegistro = 0 To dTickets.Tables(0).Rows.Count - 1
                If Not IsDBNull(dTickets.Tables(0).Rows(intRegistro).Item("Nome Ticket")) Then
                    AddLinhaComboPgto(dTickets.Tables(0).Rows(intRegistro).Item("Nome Ticket"), 2)
                End If
            Next

            Dim dC As New DataSet
            ' Credit cards are loaded the same way and enter with code 3.
            dC = ComCLS.RetornaDataSet(Config.ConexaoDados, "Execute Pagamento_Seleciona_Cartoes_Credito " & FuncoesDados.Formata_Numerico_Dados(ClasseFuncoesGerais.ConfigLoja) & ",''")

            For intRegistro = 0 To dC.Tables(0).Rows.Count - 1
                If Not IsDBNull(dC.Tables(0).Rows(intRegistro).Item("Nome Cartão")) Then
                    AddLinhaComboPgto(dC.Tables(0).Rows(intRegistro).Item("Nome Cartão"), 3)
                End If
            Next

            'ISSO ENTRA SOMENTE PARA CHECK DE CONTA ASSINADA
            If Not Me.ArmazenaBloquearAssinada Then  ''se NÂO bloquear assinada no delivery
                ' Added last, so they appear after cards in the combo.
                AddLinhaComboPgto("CORTESIA", 1)
                AddLinhaComboPgto("ASSINADA", 1)
            End If
            '---------

            cbFormaPgto.DataSource = ds.Tables(0)
            cbFormaPgto.DisplayMember = "Forma de Pagamento"
            cbFormaPgto.ValueMember = "Codigo"


            ' Codigo, Tef and IndiceTransacao are created as decimal columns (type 1). The Tef
            ' flag is therefore read back through CBool or compared with False.
            DsPgto = New DataSet
            DtPgto = New DataTable
            AddColunaDataSet("Pagamento", 2, DtPgto)
            AddColunaDataSet("Valor", 1, DtPgto)

            AddColunaDataSet("Codigo", 1, DtPgto)
            AddColunaDataSet("Tef", 1, DtPgto)
            AddColunaDataSet("IndiceTransacao", 1, DtPgto)

            DsPgto.Tables.Add(DtPgto)

            GridControl1.DataSource = DsPgto.Tables(0)

            '----------------
            DsTempo = New DataSet
            ' Both time columns are text. Valor holds minutes as a string, and its selected value
            ' becomes ComCLS.TempoPrevistoTelaEntrega on finalize.
            DtTempo = New DataTable
            AddColunaDataSet("Hora", 2, DtTempo)
            AddColunaDataSet("Valor", 2, DtTempo)
            DsTempo.Tables.Add(DtTempo)

            ' When order-time control is on, the first row of Configuracoes_Entrega overwrites the
            ' three timing settings. A null column keeps the setting it already had, and an empty
            ' result changes nothing.
            If Config.Config_Entrega_Usar_Controle_Tempo_Pedido Then
                Dim dEntrega As New DataSet
                dEntrega = ComCLS.RetornaDataSet(Config.ConexaoDados, "Execute Configuracoes_Entrega")
                If dEntrega.Tables(0).Rows.Count > 0 Then
                    If Not IsDBNull(dEntrega.Tables(0).Rows(0).Item("Tempo Entrega Padrão")) _
                    Then Config.Config_Entrega_Tempo_Entrega_Padrao = _
                    Convert.ToString(dEntrega.Tables(0).Rows(0).Item("Tempo Entrega Padrão"))

                    If Not IsDBNull(dEntrega.Tables(0).Rows(0).Item("Numero de Pedidos Entregue no Tempo Padrão")) _
                        Then Config.Config_Entrega_Numero_Pedidos_Entregues_Tempo_Padrao = _
                        Convert.ToString(dEntrega.Tables(0).Rows(0).Item("Numero de Pedidos Entregue no Tempo Padrão"))

                    If Not IsDBNull(dEntrega.Tables(0).Rows(0).Item("Tempo Adicional para Pedidos")) _
                        Then Config.Config_Entrega_Tempo_Adicional_Pedidos = _
                        Convert.ToString(dEntrega.Tables(0).Rows(0).Item("Tempo Adicional para Pedidos"))
                End If
            End If

            Dim strHora As String

            ' The dynamic list is built only when the orders-per-slot setting is above zero. That
            ' also keeps the subtraction loop below finite, since subtracting zero would never go
            ' negative.
            If Config.Config_Entrega_Usar_Controle_Tempo_Pedido = True And FuncoesDados.CDbl2(Config.Config_Entrega_Numero_Pedidos_Entregues_Tempo_Padrao) > 0 Then

                Dim intTempoEntrega As Integer = 0
                Dim strTempo As String
                ' Counts distinct sequence numbers of movements whose state contains ENTREGA and
                ' that are not counter pickups, i.e. open delivery orders.
                Dim strSQL As String = "SELECT COUNT(DISTINCT([Numero Sequencia])) AS [Entregas] FROM Movimentação WHERE Situação LIKE '%ENTREGA%' AND [Retirada Balcão] = 0"

                ' If the count fails, a message is shown and the function exits with False, so
                ' Load closes the form.
                If ComCLS.ProcuraCampoBD("Entregas", "", Config.ConexaoDados, strSQL) = False Then
                    MontaMsgBox("Erro ao selecionar pedidos em aberto!", 3, Config.paf_nome)
                    Exit Function
                Else
                    strTempo = ComCLS.Retorno1
                End If

                Dim strProdutosPorTempo As String = CDbl2(Config.Config_Entrega_Numero_Pedidos_Entregues_Tempo_Padrao)

                ' Counts how many whole slots fit into the open deliveries, i.e. floor(open / per
                ' slot). Example: 7 open, 3 per slot: 7→4 (1), 4→1 (2), 1→-2 stops, giving 2.
                Do
                    strTempo = CDbl2(strTempo) - CDbl2(strProdutosPorTempo)
                    If CDbl2(strTempo) < 0 Then
                        Exit Do
                    End If
                    intTempoEntrega = intTempoEntrega + 1
                Loop

                '' calculo de tempo adicional pelo numero de produtos
                Dim intTempoInicial As String = CDbl2(Config.Config_Entrega_Tempo_Entrega_Padrao) + _
                    CDbl2((intTempoEntrega * CDbl2(Config.Config_Entrega_Tempo_Adicional_Pedidos)))

                ' Adds each product's extra delivery time × quantity for this table's movements;
                ' ISNULL makes it 0 when there are none. On failure only the message is shown and
                ' the calculation continues.
                If Not ComCLS.ProcuraCampoBD("Tempo Adicional", "", Config.ConexaoDados, _
                        "SELECT ISNULL(SUM(Estoque.[Tempo Adicional Entrega] * Quantidade), 0) AS 'Tempo Adicional' " & _
                        "FROM Movimentação INNER JOIN Estoque ON Movimentação.[Código Produto] = Estoque.[Código Produto] " & _
                        "WHERE Mesa = " & CDbl2(ArmazenaMesa).ToString(Globalization.CultureInfo.InvariantCulture)) Then
                    MontaMsgBox("Erro ao calcular tempo adicional pelos produtos do pedido!", 3, Config.paf_nome)
                End If

                ' Example: 50 plus 15 minutes from products gives 65.
                intTempoInicial = intTempoInicial + CDbl2(ComCLS.Retorno1)
                '' calculo acima ''
                For intRegistro = 0 To 18
                    strHora = CDbl2(intTempoInicial) + CDbl2((intRegistro * CDbl2(Config.Config_Entrega_Tempo_Adicional_Pedidos)))

                    ' Under 60 minutes is shown as "n MIN"; from 60 to 119 ConverteMinutoHora's
                    ' text plus " HORA"; above 119 plus " HORAS". Example: 65 → HORA, 125 → HORAS.
                    If CDbl2(strHora) < 60 Then
                        Me.AddLinhaDataSetTempo(strHora & " MIN", strHora)
                    ElseIf CDbl2(strHora) > 119 Then
                        Me.AddLinhaDataSetTempo(FuncoesDados.ConverteMinutoHora(strHora) & " HORAS", strHora)
                    Else
                        Me.AddLinhaDataSetTempo(FuncoesDados.ConverteMinutoHora(strHora) & " HORA", strHora)
                    End If

                Next
            Else

                ' Fixed list used when time control is off or orders-per-slot is zero: a blank
                ' first row with value 0, then 10 to 180 minutes in steps of 10.
                Me.AddLinhaDataSetTempo("", "0")
                Me.AddLinhaDataSetTempo("10 MIN", "10")
                Me.AddLinhaDataSetTempo("20 MIN", "20")
                Me.AddLinhaDataSetTempo("30 MIN", "30")
                Me.AddLinhaDataSetTempo("40 MIN", "40")
                Me.AddLinhaDataSetTempo("50 MIN", "50")
                Me.AddLinhaDataSetTempo("01:00 HORA", "60")
                Me.AddLinhaDataSetTempo("01:10 HORA", "70")
                Me.AddLinhaDataSetTempo("01:20 HORA", "80")
                Me.AddLinhaDataSetTempo("01:30 HORA", "90")
                Me.AddLinhaDataSetTempo("01:40 HORA", "100")
                Me.AddLinhaDataSetTempo("01:50 HORA", "110")
                Me.AddLinhaDataSetTempo("02:00 HORAS", "120")
                Me.AddLinhaDataSetTempo("02:10 HORAS", "130")
                Me.AddLinhaDataSetTempo("02:20 HORAS", "140")
                Me.AddLinhaDataSetTempo("02:30 HORAS", "150")
                Me.AddLinhaDataSetTempo("02:40 HORAS", "160")
                Me.AddLinhaDataSetTempo("02:50 HORAS", "170")
                Me.AddLinhaDataSetTempo("03:00 HORAS", "180")

            End If
            ''--- fim busca combo

            cbTempoEntrega.DataSource = DsTempo.Tables(0)
            cbTempoEntrega.DisplayMember = "Hora"
            cbTempoEntrega.ValueMember = "Valor"
            '-----------------

            ClearCamposTela(True)

            ' Forces the first option after the clear. With time control on, that is the earliest
            ' computed time; otherwise it is the blank row worth 0.
            cbTempoEntrega.SelectedIndex() = 0

            ' Reloads payments saved for an existing order, in Ordenador order. A row with any of
            ' the four columns null is skipped, and TEF payments are left out here because
            ' LoadGridPagamentoTEF adds them at the end. Restored rows get index 99, like manually
            ' added rows.
            If CDbl2(ArmazenaPedido) > 0 Then

                Dim dPgtoFidelidade As New DataSet
                dPgtoFidelidade = ComCLS.RetornaDataSet(Config.ConexaoDados, "SELECT * FROM [Entrega Pagamento] WHERE [Nº Pedido] = " & CDbl2(ArmazenaPedido).ToString(Globalization.CultureInfo.InvariantCulture) & " ORDER BY Ordenador")

                For intRegistro = 0 To dPgtoFidelidade.Tables(0).Rows.Count - 1
                    If IsDBNull(dPgtoFidelidade.Tables(0).Rows(intRegistro).Item("Forma de Pagamento")) = False And
                   IsDBNull(dPgtoFidelidade.Tables(0).Rows(intRegistro).Item("Valor")) = False And
                   IsDBNull(dPgtoFidelidade.Tables(0).Rows(intRegistro).Item("Codigo")) = False And
                    IsDBNull(dPgtoFidelidade.Tables(0).Rows(intRegistro).Item("PagamentoTef")) = False Then

                        If Not dPgtoFidelidade.Tables(0).Rows(intRegistro).Item("PagamentoTef") = True Then
                            Me.AddLinhaDataSetPgto(dPgtoFidelidade.Tables(0).Rows(intRegistro).Item("Forma de Pagamento"), _
                                                    dPgtoFidelidade.Tables(0).Rows(intRegistro).Item("Valor"), _
                                                    dPgtoFidelidade.Tables(0).Rows(intRegistro).Item("Codigo"), False, 99)
                        End If

                    End If

                Next

            End If


            ' If a schedule exists for the order, BuscaEntregaProgramda appends its date row and
            ' locks the time combo.
            If Config.Config_Entrega_Habilitar_Entrega_Programada And Licenca_Entrega_Programada = True Then
                BuscaEntregaProgramda()
            End If

            'btn tef entrega
            If Licenca_TEF = False And ArmazenaTEF = False Or ApresentarTefDLL = False Then
                BloqueiaMenu(btnTef)
            End If

            ' Reopens F11 for counter-pickup orders when the expedition coupon is printed and a
            ' TEF other than "OUTROS" is licensed, even though ApresentarTefDLL is False.
            If Config.Config_Entrega_Imprimir_Cupom_Expedicao And OrigemAnalisaEnter = False And _
               ApresentarTefDLL = False And Not Config.ConfiguracaoTefDll.NomeTef.ToUpper = "OUTROS" And _
               chkBalcao.Checked = True And Licenca_TEF = True Then
                'Menu de Tef
                DesbloqueiaMenu(btnTef, Shortcut.F11)
            End If

            If ArmazenaRetiradaBalcao = True Then
                chkBalcao.Checked = True
            Else
                chkBalcao.Checked = False
            End If

            ' Runs last, so TEF rows follow the restored manual rows in the grid.
            LoadGridPagamentoTEF()

            Return True

        Catch ex As Exception
            ' Errors are shown and recorded. The function then returns its default False, which
            ' makes Load close the form.
            ClasseFuncoesGerais.MontaMsgErro(ex.Message)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Adds a column named Coluna to Table, typed by Tipo: 1 decimal, 2 string, 3 boolean. Any
    ''' other value leaves the DataColumn's default type. On error it shows and records the message
    ''' and returns False.
    ''' </summary>
    Private Function AddColunaDataSet(ByVal Coluna As String, ByVal Tipo As Integer, ByVal Table As DataTable) As Boolean

        Try

            Dim Column As DataColumn
            Column = New DataColumn
            Column.ColumnName = Coluna

            Select Case Tipo
                Case 1
                    Column.DataType = Type.GetType("System.Decimal")
                Case 2
                    Column.DataType = Type.GetType("System.String")
                Case 3
                    Column.DataType = Type.GetType("system.Boolean")
            End Select

            Table.Columns.Add(Column)

            AddColunaDataSet = True

            Return True

        Catch EX As Exception
            ClasseFuncoesGerais.MontaMsgErro(EX.Message)
            ClasseFuncoesGerais.MontaInsertErro(EX.Message)
        End Try

    End Function

    ''' <summary>
    ''' Appends a row to the time table by position: Hora goes to column 0, Valor to column 1. On
    ''' error the row is skipped and the error is logged.
    ''' </summary>
    Private Sub AddLinhaDataSetTempo(ByVal Hora As String, ByVal Valor As String)
        Try

            Dim drDesc As DataRow = DsTempo.Tables(0).NewRow
            drDesc(0) = Hora
            drDesc(1) = Valor
            DsTempo.Tables(0).Rows.Add(drDesc)

        Catch EX As Exception
            ComCLS.cErro.GravaLogErro(EX, Me)
        End Try

    End Sub

    ''' <summary>
    ''' Appends a payment row by column position, so the argument order must match the column order
    ''' set in PageLoad. Manual rows pass Tef False with index 99; TEF rows carry their list
    ''' position.
    ''' </summary>
    Private Sub AddLinhaDataSetPgto(ByVal Pagamento As String, ByVal Valor As String, _
                                    ByVal Codigo As Integer, ByVal Tef As Boolean, _
                                    ByVal IndiceTransacao As Integer)
        Try

            Dim drDesc As DataRow = DsPgto.Tables(0).NewRow
            drDesc(0) = Pagamento
            drDesc(1) = Valor
            drDesc(2) = Codigo
            drDesc(3) = Tef
            drDesc(4) = IndiceTransacao
            DsPgto.Tables(0).Rows.Add(drDesc)

        Catch EX As Exception
            ComCLS.cErro.GravaLogErro(EX, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Sums Valor over rows whose Tef flag is false and returns 0 for an empty grid. Example:
    ''' DINHEIRO 30 (non-TEF) and a card 20 (TEF) give 30 here and 20 from RetornaValorTotalGridTef.
    ''' </summary>
    Private Function RetornaValorTotalGridSemTef() As Decimal
        RetornaValorTotalGridSemTef = 0
        If DsPgto.Tables(0).Rows.Count = 0 Then
            Return 0
        End If
        For intRegistro As Integer = 0 To DsPgto.Tables(0).Rows.Count - 1
            If DsPgto.Tables(0).Rows(intRegistro).Item(3) = False Then
                RetornaValorTotalGridSemTef = RetornaValorTotalGridSemTef + CDec(DsPgto.Tables(0).Rows(intRegistro).Item(1))
            End If
        Next
    End Function

    ''' <summary>
    ''' Mirror of the function above: sums only rows flagged as TEF. ExecutarTEF passes both totals
    ''' to the TEF call.
    ''' </summary>
    Private Function RetornaValorTotalGridTef() As Decimal
        RetornaValorTotalGridTef = 0
        If DsPgto.Tables(0).Rows.Count = 0 Then
            Return 0
        End If
        For intRegistro As Integer = 0 To DsPgto.Tables(0).Rows.Count - 1
            If CBool(DsPgto.Tables(0).Rows(intRegistro).Item(3)) Then
                RetornaValorTotalGridTef = RetornaValorTotalGridTef + CDec(DsPgto.Tables(0).Rows(intRegistro).Item(1))
            End If
        Next
    End Function

    ''' <summary>
    ''' Adds a name/code row to the combo table; the text code is stored in the decimal Codigo
    ''' column.
    ''' </summary>
    Private Sub AddLinhaComboPgto(ByVal Pagamento As String, ByVal Codigo As String)
        Try

            Dim drDesc As DataRow = ds.Tables(0).NewRow
            drDesc(0) = Pagamento
            drDesc(1) = Codigo

            ds.Tables(0).Rows.Add(drDesc)

        Catch EX As Exception
            ComCLS.cErro.GravaLogErro(EX, Me)
        End Try
    End Sub
#End Region

#Region "ClearCamposTela"
    ''' <summary>
    ''' Resets the screen. It sets the scheduled-delivery button and label, clears the value box,
    ''' optionally clears payment totals, removes deletable grid rows, blanks the ComCLS outputs and
    ''' puts focus on the payment combo.
    ''' </summary>
    Private Sub ClearCamposTela(ByVal ClearPgto As Boolean)

        Try

            If Config.Config_Entrega_Habilitar_Entrega_Programada And Licenca_Entrega_Programada = True Then
                ' trataLabelCombo(True) also re-enables the time combo and selects its first row,
                ' undoing a lock set by RecarregaComboTempo.
                btnEntregaProgramada.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
                trataLabelCombo(True)
            Else
                btnEntregaProgramada.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            End If

            txtValor.Text = ""
            ' False keeps the ComCLS totals and arrays; only ClearPgtoEntrega resets them.
            If ClearPgto = True Then ClearPgtoEntrega()


            ' Each pass removes one row, walking from the last row to the first.
            ' Rows that DeleteRowGrade refuses (printed deposit, TEF) stay in the grid.
            For intRegistro As Integer = GridView2.DataRowCount - 1 To 0 Step -1
                Me.DeleteRowGrade(intRegistro)
            Next

            ' These are the values the screen hands back through ComCLS. Clearing them means
            ' closing through CloseFRM reports no payment, change, time or pickup choice.
            ComCLS.PagamentoTelaEntrega = ""
            ComCLS.TrocoParaTelaEntrega = ""
            ComCLS.TempoPrevistoTelaEntrega = ""
            ComCLS.RetiradaBalcaoTelaEntrega = False
            ComCLS.DescontoObtido = 0
            ComCLS.DescontoNormal = 0
            LimpaeFoco(cbFormaPgto)


        Catch EX As Exception
            ComCLS.cErro.GravaLogErro(EX, Me)
        End Try


    End Sub
#End Region

#Region "ClearPgtoEntrega"
    ''' <summary>
    ''' Resets the shared payment arrays, the card list and every total and flag that
    ''' FinalizaPgtoEntrega fills. FinalizaPgtoEntrega calls it before summing, so a retried
    ''' finalize starts from zero instead of adding to the last attempt.
    ''' </summary>
    Private Sub ClearPgtoEntrega()

        Try

            LimpaArrayEntrega()
            LimpaArrayCartaoDelivery()

            CartaoArrayDeleta()

            ' These totals are accumulated per grid row in FinalizaPgtoEntrega and read elsewhere
            ' through ComCLS.
            ComCLS.EntregaDINHEIRO = 0
            ComCLS.EntregaCHEQUE = 0
            ComCLS.EntregaCARTAO = 0
            ComCLS.EntregaTICKET = 0
            ComCLS.EntregaCONTRAVALE = 0
            ComCLS.EntregaCORTESIA = 0
            ComCLS.EntregaASSINADA = 0
            ComCLS.EntregaTrocoDINHEIRO = 0
            ComCLS.EntregaTrocoTICKET = 0
            ComCLS.EntregaREPIQUE = False
            ComCLS.EntregaPERGUNTO = False

        Catch EX As Exception
            ComCLS.cErro.GravaLogErro(EX, Me)
        End Try

    End Sub
#End Region
#End Region

#Region "Teclas"
    ''' <summary>
    ''' Form shortcuts: Escape closes through CloseFRM, keypad + toggles counter pickup, keypad *
    ''' opens the discount, F8 clears. A Keys.None code opens the calculator and copies a non-empty
    ''' TotalCalculadora into txtValor.
    ''' </summary>
    Private Sub FRM_Vendas_Entrega_Pagamento_2_KeyDown(ByVal sender As System.Object, _
           ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        Try

            'FECHAR
            If e.KeyCode = Keys.Escape Then
                CloseFRM()
                e.Handled = False
                Exit Sub
            End If

            'RETIRA TAXA
            If e.KeyCode = Keys.Add Then
                AplicaRetiraBalcao(True)

                e.Handled = False
                Exit Sub
            End If

            'DESCONTO NORMAL
            If e.KeyCode = Keys.Multiply Then
                AplicaDescontoPedido()
                e.Handled = False
                Exit Sub
            End If

            'LIMPAR
            If e.KeyCode = Keys.F8 Then

                ' With scheduled delivery on, F8 clears nothing while the order has a printed
                ' deposit. Otherwise the scheduled time row is removed first, then the screen is
                ' cleared.
                If Config.Config_Entrega_Habilitar_Entrega_Programada And Licenca_Entrega_Programada = True Then
                    If VerificaSinalImpresso = True Then
                        e.Handled = False
                        Exit Sub
                    Else
                        ClearTelaEP()
                    End If
                End If

                ClearCamposTela(True)
                e.Handled = False
                Exit Sub
            End If

            If e.KeyCode = Keys.None Then
                Me.TelaCalculadora()
                If TotalCalculadora <> "" Then
                    txtValor.Text = TotalCalculadora
                    LimpaeFoco(txtValor)
                End If
                e.Handled = False
                Exit Sub
            End If

        Catch EX As Exception
            ComCLS.cErro.GravaLogErro(EX, Me)
        End Try

    End Sub
#End Region

#Region "RetiraBalcao"
    ''' <summary>
    ''' Switches between delivery and counter pickup and rewrites the fee and total on the
    ''' order-memory form. MudaClick True also flips chkBalcao; the checked state read at entry
    ''' decides which branch runs.
    ''' </summary>
    Private Sub AplicaRetiraBalcao(ByVal MudaClick As Boolean)

        Try
            System.Windows.Forms.Application.DoEvents()

            Dim ValorTotalTEF As Decimal = 0

            ' Adds up the values of TEF rows, read as display text from the grid.
            For intRegistro As Integer = 0 To GridView2.DataRowCount - 1
                If (CBool(GridView2.GetRowCellDisplayText(intRegistro, "Tef"))) Then
                    ValorTotalTEF = ValorTotalTEF + CDec(GridView2.GetRowCellDisplayText(intRegistro, "Valor"))
                End If
            Next

            ' When a fee exists and the TEF rows already equal subtotal + fee, nothing changes, so
            ' the total TEF has charged is kept. Example: subtotal 50, fee 5, TEF 55 → exit.
            If ArmazenaTaxaEntrega <> "0" Then
                If ValorTotalTEF = CDec(ArmazenaSubtotalFuncao) + CDec(ArmazenaTaxaEntrega) Then
                    ValorTotalTEF = 0
                    Exit Sub
                End If
            End If

            ' Checked means the order is currently pickup, so this branch switches it back to
            ' delivery.
            If chkBalcao.Checked = True Then

                ' With the expedition coupon printed, the box is cleared only when there are no
                ' TEF rows, and the TEF button is locked again when it was opened only for pickup.
                ' Without the coupon, MudaClick alone clears it.
                If Config.Config_Entrega_Imprimir_Cupom_Expedicao Then
                    If MudaClick = True And ValorTotalTEF = 0 Then
                        chkBalcao.Checked = False

                        If Not ApresentarTefDLL And Not Config.ConfiguracaoTefDll.NomeTef.ToUpper = "OUTROS" And Licenca_TEF Then
                            BloqueiaMenu(btnTef)
                        End If

                    End If
                ElseIf MudaClick Then

                    chkBalcao.Checked = False

                End If

                ' When no fee is stored, AplicaTaxaEntrega is called with the customer's fee text
                ' and the order subtotal before the fee field is written back.
                If ArmazenaTaxaEntrega = 0 Then
                    Dim dblVlrTxEntrega As String = "0,00"
                    dblVlrTxEntrega = FRM_Vendas_Entregas_Memoria.txtTaxaCliente.Text
                    FuncoesDados.AplicaTaxaEntrega(ArmazenaTaxaEntrega, dblVlrTxEntrega, CDec(FRM_Vendas_Entregas_Memoria.txtSubtotal.Text))
                End If


                FRM_Vendas_Entregas_Memoria.txtTaxaEntrega.Text = FuncoesDados.FormataPreco(ArmazenaTaxaEntrega)

                ' Total = subtotal + fee − discount. Example: 50 + 5 − 3 = 52.
                FRM_Vendas_Entregas_Memoria.txtTotal.Text = FuncoesDados.FormataPreco(CDbl2(FRM_Vendas_Entregas_Memoria.txtSubtotal.Text) + _
                                                                                 CDbl2(FRM_Vendas_Entregas_Memoria.txtTaxaEntrega.Text) - _
                                                                                 CDbl2(FRM_Vendas_Entregas_Memoria.txtDesconto.Text))
            Else

                ' Switching to pickup: the box is checked, TEF may be reopened, and the fee is
                ' zeroed. Example: 50 + 0 − 3 = 47.
                If MudaClick Then
                    chkBalcao.Checked = True
                End If


                If Config.Config_Entrega_Imprimir_Cupom_Expedicao And OrigemAnalisaEnter = False And _
                   ApresentarTefDLL = False And Not Config.ConfiguracaoTefDll.NomeTef.ToUpper = "OUTROS" And _
                   Licenca_TEF = True Then ''Se tiver com a licença do TEF

                    'Menu de Tef
                    DesbloqueiaMenu(btnTef, Shortcut.F11)

                End If


                FRM_Vendas_Entregas_Memoria.txtTaxaEntrega.Text = FuncoesDados.FormataPreco(0)
                ArmazenaTaxaEntrega = 0

                FRM_Vendas_Entregas_Memoria.txtTotal.Text = FuncoesDados.FormataPreco(CDbl2(FRM_Vendas_Entregas_Memoria.txtSubtotal.Text) + _
                                                                             CDbl2(FRM_Vendas_Entregas_Memoria.txtTaxaEntrega.Text) - _
                                                                             CDbl2(FRM_Vendas_Entregas_Memoria.txtDesconto.Text))

            End If

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me)
        End Try

    End Sub
#End Region

#Region "CloseFRM"
    ''' <summary>
    ''' Clears the screen, which also blanks the ComCLS outputs, then allows and performs the close.
    ''' Escape and btnFim use it; it never finalizes payment.
    ''' </summary>
    Private Sub CloseFRM()

        Try

            ClearCamposTela(True)
            CloseAllowFRM = True
            Me.Close()

        Catch EX As Exception
            ComCLS.cErro.GravaLogErro(EX, Me)
        End Try

    End Sub
#End Region

#Region "closing"
    ''' <summary>
    ''' Cancels every close request, including the window's close box, unless CloseAllowFRM was set
    ''' by one of the intended exit paths.
    ''' </summary>
    Private Sub FRM_Vendas_Entrega_Pagamento_Closing(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        Try

            If CloseAllowFRM = True Then
                e.Cancel = False
            Else
                e.Cancel = True
            End If

        Catch EX As Exception
            ComCLS.cErro.GravaLogErro(EX, Me)
        End Try
    End Sub
#End Region

#Region "LostFocus"

    ''' <summary>
    ''' Enter in either combo is turned into Tab so focus moves on. Marking it handled keeps the
    ''' combo from processing the Enter itself.
    ''' </summary>
    Private Sub cbLojaDestino_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cbFormaPgto.KeyPress, cbTempoEntrega.KeyPress
        Try
            If e.KeyChar = Chr(Keys.Enter) Then
                Windows.Forms.SendKeys.Send("{Tab}")
                e.Handled = True
                Exit Sub
            End If

        Catch EX As Exception
            ComCLS.cErro.GravaLogErro(EX, Me)
        End Try
    End Sub
#End Region

#Region "DescontoNormal"
    ''' <summary>
    ''' Opens the discount screen and applies its result on top of combo and loyalty discounts. It
    ''' returns False when the user declines, the screen or validation fails, or the new normal
    ''' discount is not above zero.
    ''' </summary>
    Private Function AplicaDescontoPedido() As Boolean

        AplicaDescontoPedido = False

        Try

            Dim Confirma As Integer

            ' Confirma is 1 only when there is already a discount and none of it comes from
            ' combos.
            If CDbl2(FRM_Vendas_Entregas_Memoria.txtDesconto.Text) > 0 AndAlso Combo.Resumo.ValorCombos = 0 Then
                Confirma = 1
            Else
                Confirma = 0
            End If

            ' Integer And Boolean is a bitwise And: 1 And True (-1) gives 1, which counts as True.
            ' So the prompt appears only when Confirma is 1 and there is no loyalty discount.
            If Confirma And ComCLS.DescontoTrocaFidelidade = 0 Then

                If MontaMsgBox("Deseja zerar o desconto atual e aplicar um novo valor ?", 4, Config.paf_nome) = MsgBoxResult.No Then
                    AplicaDescontoPedido = False
                    Exit Function
                Else
                    ' Since Confirma required ValorCombos = 0, this resets the discount to zero.
                    ' Example: subtotal 100, fee 5, discount 10 → discount 0, total 105.
                    FRM_Vendas_Entregas_Memoria.txtDesconto.Text = FuncoesDados.FormataPreco(Combo.Resumo.ValorCombos)
                    FRM_Vendas_Entregas_Memoria.txtTotal.Text = FuncoesDados.FormataPreco(CDbl2(FRM_Vendas_Entregas_Memoria.txtSubtotal.Text) + _
                                                                             CDbl2(FRM_Vendas_Entregas_Memoria.txtTaxaEntrega.Text) - _
                                                                             CDbl2(FRM_Vendas_Entregas_Memoria.txtDesconto.Text))
                End If

            End If

            Dim ValorASerOferecido As String = FRM_Vendas_Entregas_Memoria.txtTotal.Text

            If Not TelaEscolheDesconto(ValorASerOferecido, False) Then
                Return False
            End If

            Dim valorVenda As String
            valorVenda = FRM_Vendas_Entregas_Memoria.txtTotal.Text

            ' With discount code X1 and the subtotal-only setting, the base excludes the fee.
            ' Example: total 105, fee 5 → 100.
            If ComCLS.CodigoDesconto = "X1" And ClassesMisterChefNet.Configuracoes.Config.Config_Aplicar_Desconto_Padrao_Somente_Subtotal Then
                valorVenda = C_decCampo(FRM_Vendas_Entregas_Memoria.txtTotal.Text) - C_decCampo(FRM_Vendas_Entregas_Memoria.txtTaxaEntrega.Text)
            End If

            If Not ValidaTipoDesconto(ArmazenaMesa, valorVenda) Then
                Return False
            End If

            If CDbl2(ComCLS.DescontoNormal) <= 0 Then
                AplicaDescontoPedido = False
                Exit Function
            End If

            ' New discount = normal + combos + loyalty. Example: 10 + 0 + 0 gives total 100 + 5 −
            ' 10 = 95.
            FRM_Vendas_Entregas_Memoria.txtDesconto.Text = FormataPreco(ComCLS.DescontoNormal + Combo.Resumo.ValorCombos + ComCLS.DescontoTrocaFidelidade)

            FRM_Vendas_Entregas_Memoria.txtTotal.Text = FuncoesDados.FormataPreco(CDbl2(FRM_Vendas_Entregas_Memoria.txtSubtotal.Text) + _
                                                                                  CDbl2(FRM_Vendas_Entregas_Memoria.txtTaxaEntrega.Text) - _
                                                                                  CDbl2(FRM_Vendas_Entregas_Memoria.txtDesconto.Text))

            Return True


        Catch EX As Exception
            ' Errors are shown and recorded, and the function returns False.
            ClasseFuncoesGerais.MontaMsgErro(EX.Message)
            ClasseFuncoesGerais.MontaInsertErro(EX.Message)
        End Try

    End Function
#End Region

#Region "btnFim_ItemClick"
    Private Sub btnFim_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFim.ItemClick
        Try

            CloseFRM()
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me)
        End Try
    End Sub
#End Region

#Region "AdicionaPgtoGrid"
    ''' <summary>
    ''' Enter adds the typed payment. Keypad * or the plus/equals key calls CarregaDiferenca.
    ''' </summary>
    Private Sub txtValor_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtValor.KeyDown
        Try

            If e.KeyCode = Keys.Enter Then

                AdicionaPgtoGrid()
                e.Handled = False
                Exit Sub

            End If

            If e.KeyCode = Keys.Multiply Or e.KeyCode = Keys.Oemplus Then
                CarregaDiferenca()
                e.Handled = False
                Exit Sub
            End If
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me)
        End Try
    End Sub

    Private Sub CarregaDiferenca()
        Try

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Validates txtValor against the chosen method and the order total, then adds one non-TEF row.
    ''' Focus then moves to the next step: more payments, the time combo, or the pickup box when the
    ''' time is fixed by a schedule.
    ''' </summary>
    Private Sub AdicionaPgtoGrid()

        Try

            ' An empty or zero value while the grid's Valor summary already reaches the total
            ' means payment is complete. Focus skips to the time combo, or to chkBalcao when a
            ' schedule already fixes the time.
            If (txtValor.Text = "" Or CDbl2(txtValor.Text) = 0) And CDbl2(ColValor.SummaryText) >= CDbl2(FRM_Vendas_Entregas_Memoria.txtTotal.Text) Then

                If Not Licenca_Entrega_Programada Or Not Config.Config_Entrega_Habilitar_Entrega_Programada Or Trim(objEP.DataHoraAgendamento) = "" Then

                    LimpaeFoco(cbTempoEntrega)

                Else

                    chkBalcao.Focus()

                End If
                Exit Sub
            End If

            If cbFormaPgto.Text = "" Then
                MontaMsgBox("Escolha uma forma de pagamento !", 2, Config.paf_nome)
                Exit Sub
            End If

            ' An empty value is filled with the remaining amount and selected, so the next Enter
            ' accepts it or typing replaces it. Example: total 95, grid 60 → 35.
            If txtValor.Text = "" Then
                txtValor.Text = FormataPreco(CDbl2(CDbl2(FRM_Vendas_Entregas_Memoria.txtTotal.Text) - CDbl2(ColValor.SummaryText)))
                System.Windows.Forms.Application.DoEvents()
                txtValor.SelectionStart = 0
                txtValor.SelectionLength = txtValor.Text.Length
                System.Windows.Forms.Application.DoEvents()
                Exit Sub
            End If


            If CDbl2(txtValor.Text) = 0 Then
                MontaMsgBox("Valor zero não é permitido !", 2, Config.paf_nome)
                Exit Sub
            End If

            ' Once the grid reaches or passes the total, no further rows are accepted.
            If CDbl2(ColValor.SummaryText) = CDbl2(FRM_Vendas_Entregas_Memoria.txtTotal.Text) Then
                MontaMsgBox("O valor escolhido já é igual ao valor do pedido !", 2, Config.paf_nome)
                Exit Sub
            End If

            If CDbl2(ColValor.SummaryText) > CDbl2(FRM_Vendas_Entregas_Memoria.txtTotal.Text) Then
                MontaMsgBox("O valor escolhido já ultrapassa o valor do pedido !", 2, Config.paf_nome)
                Exit Sub
            End If

            ' For code-1 methods (cash, cheque, courtesy, signed) only one row per name is kept. A
            ' repeat asks to replace, and the old row goes through DeleteRowGrade. Tickets and
            ' cards may repeat.
            If cbFormaPgto.SelectedValue < 2 Then
                For intRegistro As Integer = 0 To GridView2.DataRowCount - 1

                    If GridView2.GetRowCellDisplayText(intRegistro, "Pagamento") = cbFormaPgto.Text Then
                        If MontaMsgBox("A forma de pagamento " & cbFormaPgto.Text & " já foi escolhida, deseja substituir ?", 4, Config.paf_nome) = MsgBoxResult.No Then
                            Exit Sub
                        Else
                            Me.DeleteRowGrade(intRegistro)
                            Exit For
                        End If
                    End If

                Next
            End If

            ' Manual rows are never TEF and get index 99.
            Me.AddLinhaDataSetPgto(cbFormaPgto.Text, txtValor.Text, cbFormaPgto.SelectedValue, False, 99)

            LimpaeFoco(txtValor, True)

            ' After adding, focus moves to the next step with the same rule as the first check.
            If CDbl2(ColValor.SummaryText) >= CDbl2(FRM_Vendas_Entregas_Memoria.txtTotal.Text) Then
                If Not Licenca_Entrega_Programada Or Not Config.Config_Entrega_Habilitar_Entrega_Programada Or Trim(objEP.DataHoraAgendamento) = "" Then

                    cbTempoEntrega.Focus()
                Else

                    chkBalcao.Focus()

                End If

            Else

                cbFormaPgto.Focus()
            End If

        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try

    End Sub


#End Region

#Region "DeleteRowGrade"
    ''' <summary>
    ''' Removes every TEF row. Deleting a row shifts the following rows up, so rp advances only past
    ''' non-TEF rows. Example: [TEF, cash, TEF]: delete at 0 → [cash, TEF]; skip cash (rp 1); delete
    ''' at 1 → [cash]. It makes one pass per row counted at the start.
    ''' </summary>
    Private Function DeleteRowGradeTef() As Boolean
        Try

            If GridView2.DataRowCount = 0 Then
                Return False
            End If

            Dim rp As Integer = 0
            For intRegistro As Integer = 0 To GridView2.RowCount - 1

                If CBool(GridView2.GetRowCellDisplayText(rp, "Tef")) Then
                    GridView2.DeleteRow(rp)
                Else
                    rp = rp + 1
                End If

            Next

        Catch EX As Exception
            ComCLS.cErro.GravaLogErro(EX, Me)
        End Try
    End Function

    ''' <summary>
    ''' Deletes one grid row by handle, given as text and converted with CInt. It returns False when
    ''' the grid is empty or the row is a printed deposit, and True otherwise. TEF rows are left in
    ''' place even when it returns True; only DeleteRowGradeTef removes them.
    ''' </summary>
    Private Function DeleteRowGrade(ByVal Linha As String) As Boolean

        DeleteRowGrade = False

        Try

            If GridView2.DataRowCount = 0 Then DeleteRowGrade = False : Exit Function

            Dim strPagamento As String = GridView2.GetRowCellDisplayText(CInt(Linha), "Pagamento")

            ' The row's payment name is checked against printed deposits. Unless PermiteApagarEP
            ' is set, a match shows a message and blocks the delete.
            If VerificaSinalImpresso(strPagamento) Then
                Return False
            End If

            If Not CBool(GridView2.GetRowCellDisplayText(CInt(Linha), "Tef")) Then
                GridView2.DeleteRow(CInt(Linha))
            End If

            DeleteRowGrade = True

        Catch EX As Exception
            ComCLS.cErro.GravaLogErro(EX, Me)
        End Try

    End Function
#End Region

#Region "FinalizaPgtoEntrega"
    ''' <summary>
    ''' Enter on the pickup box finalizes payment, passing ArmazenaTEF as the TEF flag.
    ''' </summary>
    Private Sub chkBalcao_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles chkBalcao.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                FinalizaPgtoEntrega(ArmazenaTEF)
                e.Handled = False
                Exit Sub
            End If
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Validates the grid, fills ComCLS totals, card data and change, handles the courier-tip
    ''' question and the signed-account receipt, then reports pickup and time and closes. Any failed
    ''' check exits with False and leaves the form open.
    ''' </summary>
    Private Function FinalizaPgtoEntrega(ByVal heTEF As Boolean) As Boolean

        FinalizaPgtoEntrega = False

        Try

            If GridView2.DataRowCount <= 0 Then
                MsgBox("Escolha uma forma de pagamento !", MsgBoxStyle.Exclamation, Config.paf_nome)
                LimpaeFoco(Me.cbFormaPgto)
                Exit Function
            End If

            ' Paying less than the total is refused; paying more is handled by the change rules
            ' below.
            If FuncoesDados.ComCLS.C_decCampo(ColValor.SummaryText) < FuncoesDados.ComCLS.C_decCampo(FRM_Vendas_Entregas_Memoria.txtTotal.Text) Then
                MsgBox("Valor escolhido inferior ao valor do pedido !", MsgBoxStyle.Exclamation, Config.paf_nome)
                LimpaeFoco(Me.cbFormaPgto)
                Exit Function
            End If

            ' A schedule dated before today is refused; any time today passes.
            If Not objEP.DataHoraAgendamento = "" Then
                If C_Date(objEP.DataHoraAgendamento) < Date.Today Then
                    MsgBox("Data de Entrega é anterior a data de hoje!", MsgBoxStyle.Exclamation, Config.paf_nome)
                    LimpaeFoco(Me.cbTempoEntrega)
                    Exit Function
                End If
            End If

            Dim intRegistro As Integer
            Dim IndicePagamento As Integer = 1
            Dim StrCliente As String

            ' Totals are reset before summing, so a retry after a refused check does not add to
            ' the previous attempt.
            ClearPgtoEntrega()

            '------- TEF
            Dim TemTefAntes As Boolean = False

            ' With TEF, the first card must be row 0. A card at a later row with no card first is
            ' refused. With a card first, the next card shows a warning: No cancels, Yes stops the
            ' scan. Both exits return False.
            If ArmazenaTEF Then

                For intRegistro = 0 To GridView2.DataRowCount - 1
                    If CDbl(GridView2.GetRowCellDisplayText(intRegistro, "Codigo")) = 3 Then
                        If intRegistro > 0 Then
                            If TemTefAntes = False Then
                                MsgBox("Para usar TEF, o cartão de crédito deve ser a primeira forma de pagamento da lista !", MsgBoxStyle.Exclamation, Config.paf_nome)
                                Exit Function
                            ElseIf MsgBox("Atenção !!! Apenas o primeiro cartão de crédito escolhido passará no TEF, continuar ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, Config.paf_nome) = MsgBoxResult.No Then
                                Return False
                            Else
                                Exit For
                            End If

                        Else
                            TemTefAntes = True
                        End If

                    End If
                Next

            End If

            ' When configured, card details are requested for each card row in grid order,
            ' numbered 1, 2, …. Cancelling any of them aborts.
            If Config.Config_Entrega_Pedir_Cartao_Credito_Cliente = True Then

                For intRegistro = 0 To GridView2.DataRowCount - 1
                    If ComCLS.C_decCampo(GridView2.GetRowCellDisplayText(intRegistro, "Codigo")) = 3 Then

                        If FuncoesDados.TelaCartaoCreditoCliente(IndicePagamento, GridView2.GetRowCellDisplayText(intRegistro, "Valor"), _
                                                            GridView2.GetRowCellDisplayText(intRegistro, "Pagamento")) = True Then
                            IndicePagamento = IndicePagamento + 1
                            Windows.Forms.Application.DoEvents()
                        Else
                            Return False
                        End If

                    End If
                Next

            End If

            ' EntregaPagamento is filled from index 1, so grid row 0 goes to slot 1. Values come
            ' from the grid's display text.
            For intRegistro = 0 To GridView2.DataRowCount - 1

                EntregaPagamento(intRegistro + 1).Pagamento = GridView2.GetRowCellDisplayText(intRegistro, "Pagamento")
                EntregaPagamento(intRegistro + 1).Valor = GridView2.GetRowCellDisplayText(intRegistro, "Valor")
                EntregaPagamento(intRegistro + 1).Codigo = GridView2.GetRowCellDisplayText(intRegistro, "Codigo")
                EntregaPagamento(intRegistro + 1).PagamentoTef = GridView2.GetRowCellDisplayText(intRegistro, "Tef")

                Select Case EntregaPagamento(intRegistro + 1).Codigo

                    Case 1
                        ' The " (SINAL)" suffix on deposit rows is removed so a deposit counts
                        ' under its base method. Example: "DINHEIRO (SINAL)" → "DINHEIRO".
                        Dim FormaPgto As String = Trim(Replace(EntregaPagamento(intRegistro + 1).Pagamento, "(SINAL)", ""))
                        Select Case FormaPgto

                            Case "DINHEIRO"
                                ComCLS.EntregaDINHEIRO += CDbl(ComCLS.C_decCampo(GridView2.GetRowCellDisplayText(intRegistro, "Valor")))
                            Case "CHEQUE"
                                ComCLS.EntregaCHEQUE += CDbl(ComCLS.C_decCampo(GridView2.GetRowCellDisplayText(intRegistro, "Valor")))
                            Case "CONTRA-VALE"
                                ComCLS.EntregaCONTRAVALE += CDbl(ComCLS.C_decCampo(GridView2.GetRowCellDisplayText(intRegistro, "Valor")))
                            Case "ASSINADA"

                                ComCLS.EntregaASSINADA += CDbl(ComCLS.C_decCampo(GridView2.GetRowCellDisplayText(intRegistro, "Valor")))

                                Dim StrLimite As String

                                ' If the balance lookup fails, the customer's balance is taken as
                                ' 0. Otherwise ComCLS.Retorno1 holds it. StrCliente is also passed
                                ' to the receipt print below.
                                If Not ComCLS.ContaCorrenteProcuraSaldo(Config.ConexaoDados, ModuloClienteCodigo, ModuloClienteLoja) Then

                                    StrCliente = 0
                                    StrLimite = ComCLS.C_decCampo(ComCLS.VerificaLimitePendura(ModuloClienteCodigo, ModuloClienteLoja, "Limite"))

                                Else
                                    StrCliente = ComCLS.Retorno1 ' total do pendura 
                                    StrLimite = ComCLS.C_decCampo(ComCLS.VerificaLimitePendura(ModuloClienteCodigo, ModuloClienteLoja, "Limite"))

                                End If

                                ' A limit of 0 skips the check. Otherwise the row may not exceed
                                ' limit + balance. Example: limit 100, balance 20 → cap 120, so
                                ' 130 is refused.
                                If ComCLS.C_decCampo(StrLimite) <> 0 Then
                                    If ComCLS.C_decCampo(GridView2.GetRowCellDisplayText(intRegistro, "Valor")) > _
                                        ComCLS.C_decCampo(CStr(ComCLS.C_decCampo(StrLimite) + ComCLS.C_decCampo(StrCliente))) Then
                                        MsgBox("Limite de assinada: " & FormataPreco(ComCLS.C_decCampo(StrLimite) + ComCLS.C_decCampo(StrCliente)), MsgBoxStyle.Exclamation, Config.paf_nome)
                                        Exit Function
                                    End If
                                End If
                            Case "CORTESIA"
                                ComCLS.EntregaCORTESIA += CDbl(ComCLS.C_decCampo(GridView2.GetRowCellDisplayText(intRegistro, "Valor")))
                            ' Any other code-1 name is counted as cash.
                            Case Else
                                ComCLS.EntregaDINHEIRO += CDbl(ComCLS.C_decCampo(GridView2.GetRowCellDisplayText(intRegistro, "Valor")))

                        End Select

                    Case 2
                        ComCLS.EntregaTICKET += CDbl(ComCLS.C_decCampo(GridView2.GetRowCellDisplayText(intRegistro, "Valor")))

                    Case 3
                        ComCLS.EntregaCARTAO += CDbl(ComCLS.C_decCampo(GridView2.GetRowCellDisplayText(intRegistro, "Valor")))

                        ' The card's type is looked up by name in the local database. Only when it
                        ' is found is a CartaoCredito, with that type as Credito, added to
                        ' CartoesCredito.
                        Dim strBusca As String = "SELECT [Tipo Cartão] FROM [Cartões Crédito] WHERE [Nome Cartão] = " & Trim(Replace(Util.Texto.banco(EntregaPagamento(intRegistro + 1).Pagamento), "(SINAL)", ""))

                        If ComCLS.CampoOptional(Config.ConexaoDadosLocal, strBusca, False, False, "Tipo Cartão") Then

                            Dim objCartao As New ClassesMisterChefNet.CartaoCredito

                            objCartao.CartaoNome = EntregaPagamento(intRegistro + 1).Pagamento
                            objCartao.Credito = ComCLS.Retorno1
                            objCartao.CartaoValor = ComCLS.C_decCampo(GridView2.GetRowCellDisplayText(intRegistro, "Valor"))
                            CartoesCredito.Add(objCartao)

                        End If

                End Select

            Next

            ' Paying more with no cash or ticket: several rows are refused; a single row is
            ' refused only with TEF. Example: total 95, one card of 100 without TEF passes.
            If ComCLS.C_decCampo(ColValor.SummaryText) > ComCLS.C_decCampo(FRM_Vendas_Entregas_Memoria.txtTotal.Text) And ComCLS.C_decCampo(ComCLS.EntregaDINHEIRO) = 0 And ComCLS.C_decCampo(ComCLS.EntregaTICKET) = 0 Then
                If GridView2.DataRowCount > 1 Then
                    MsgBox("Valores ináceitaveis, troco permitido apenas para DINHEIRO ou TICKET !", MsgBoxStyle.Exclamation, Config.paf_nome)
                    Exit Function
                Else
                    If heTEF Then
                        MsgBox("Valor ináceitavel, troco permitido apenas para DINHEIRO ou TICKET !", MsgBoxStyle.Exclamation, Config.paf_nome)
                        Exit Function
                    End If

                End If
            End If

            ' Change goes to cash when there is cash, otherwise to ticket. Example: total 95, cash
            ' 100 → cash change 5.
            If ComCLS.C_decCampo(ColValor.SummaryText) <= ComCLS.C_decCampo(FRM_Vendas_Entregas_Memoria.txtTotal.Text) Then
                ComCLS.EntregaTrocoDINHEIRO = 0
                ComCLS.EntregaTrocoTICKET = 0
            Else

                If ComCLS.C_decCampo(ComCLS.EntregaDINHEIRO) > 0 Then
                    ComCLS.EntregaTrocoDINHEIRO = ComCLS.C_decCampo(ColValor.SummaryText) - ComCLS.C_decCampo(FRM_Vendas_Entregas_Memoria.txtTotal.Text)
                    ComCLS.EntregaTrocoTICKET = 0
                Else
                    ComCLS.EntregaTrocoDINHEIRO = 0
                    ComCLS.EntregaTrocoTICKET = ComCLS.C_decCampo(ColValor.SummaryText) - ComCLS.C_decCampo(FRM_Vendas_Entregas_Memoria.txtTotal.Text)
                End If

            End If

            ' Cash change may not exceed the cash given. Example: card 100 + cash 3 for total 95
            ' gives change 8 > 3, refused.
            If ComCLS.C_decCampo(ComCLS.EntregaTrocoDINHEIRO) > ComCLS.C_decCampo(ComCLS.EntregaDINHEIRO) Then
                MsgBox("Valores ináceitaveis, troco permitido apenas para DINHEIRO !", MsgBoxStyle.Exclamation, Config.paf_nome)
                Exit Function

            End If

            ' Ticket change larger than the ticket amount is refused only with TEF.
            If (ComCLS.C_decCampo(ComCLS.EntregaTrocoTICKET) > ComCLS.C_decCampo(ComCLS.EntregaTICKET)) Then
                If heTEF Then
                    MsgBox("Valores ináceitaveis, troco permitido apenas para TICKET !", MsgBoxStyle.Exclamation, Config.paf_nome)
                    Exit Function
                End If

            End If

            ' When there is cash change, GavetaDinheito and then ControleGaveta are called. With
            ' the change message enabled, Cancel calls ControleGaveta and stops the finalize.
            If ComCLS.C_decCampo(ComCLS.EntregaTrocoDINHEIRO) > 0 Then

                GavetaDinheito(False)

                If Config.Config_Conta_Exibir_Msg_Troco Then
                    If MsgBox("Troco de: " & FuncoesDados.FormataPreco(ComCLS.EntregaTrocoDINHEIRO), MsgBoxStyle.Exclamation + MsgBoxStyle.OkCancel, Config.paf_nome) = MsgBoxResult.Cancel Then
                        Call FuncoesDados.ControleGaveta()
                        Exit Function
                    End If
                End If

                Call FuncoesDados.ControleGaveta()

            End If

            ' Ticket change on a delivery, when contra-vale is not mandatory, asks whether it goes
            ' to the courier as a tip.
            If Not (Config.Config_Conta_Contra_Vale_Obrigatorio = True) And ComCLS.C_decCampo(ComCLS.EntregaTrocoTICKET) > 0 And Me.chkBalcao.Checked = False Then
                Dim Resp As String
                If Config.Config_Optar_Por_Repique Then
                    Resp = CInt(MsgBox("Jogar repique de " & FuncoesDados.FormataPreco(ComCLS.EntregaTrocoTICKET) & " para o entregador ?", MsgBoxStyle.YesNoCancel, Config.paf_nome))
                Else
                    ' OkCancel (1) + AbortRetryIgnore (2) is 3, the Yes/No/Cancel style. So both
                    ' prompts offer the same buttons, and this one adds a question icon and
                    ' defaults to the third button.
                    Resp = CInt(MsgBox("Jogar repique de " & FuncoesDados.FormataPreco(ComCLS.EntregaTrocoTICKET) & " para o entregador ?", MsgBoxStyle.OkCancel + MsgBoxStyle.AbortRetryIgnore + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton3, Config.paf_nome))
                End If

                ' Cancel returns False and leaves the form open. Yes or No records that the
                ' question was asked, and Yes sets the tip flag.
                If Resp = MsgBoxResult.Cancel Then

                    Return False

                Else
                    ComCLS.EntregaPERGUNTO = True
                    If Resp = vbYes Then

                        ComCLS.EntregaREPIQUE = True

                    Else

                        ComCLS.EntregaREPIQUE = False

                    End If
                End If
            End If

            ' The account slip is printed here, after the change and tip checks above, so an
            ' attempt rejected by those checks prints nothing.
            If Not ComCLS.C_decCampo(ComCLS.EntregaASSINADA) = 0 And Config.Config_Conta_Imprimir_Via_Cliente_Pendura = True And Not Config.Config_Cartao_Pre_Pago = True Then

                ' Date and time text passed to the signed-account receipt.
                Dim DataHoraFormatada As String = CDate2(Now) & Space(1) & CHora2(Now)

                ' If the receipt print fails, finalizing stops without closing.
                If Not ComCLS.ImprimeComprovanteFiado(Config.ConexaoDados, "CAIXA", "C:\ms\misterchefnet\misterchefnet.ini", ModuloClienteCodigo, Config.ConfigUsuarioNome, _
                ComCLS.EntregaASSINADA, ModuloClienteLoja, DataHoraFormatada, StrCliente) Then
                    Exit Function
                End If

                ' A fiscal report is printed only when receipt text was produced. Its failure
                ' shows a message but does not stop finalizing.
                If ComCLS.TextoCaixaECF <> "" Then
                    If Not UsarECF.ImprimeRelatorioGerencialECF(Config.Config_Perifericos_Modelo_ECF, ComCLS.TextoCaixaECF, "CONTA ASSINADA", Config.ConfigEstado, _
                                                                 ComCLS.comTempECF, Config.Config_Perifericos_Serie_ECF, Config.ConexaoDadosLocal, _
                                                                 Config.Config_Data_Movimento_ECF, Config.CaixaNumero, ClasseFuncoesGerais.ConfigLoja, _
                                                                 Config.Config_Perifericos_Numero_ECF, _
                                                                 True, ComCLS.Verifica_GECF_Remoto, True) Then
                        MsgBox("Erro ao imprimir comprovante de assinada no ECF !", MsgBoxStyle.Exclamation, Config.paf_nome)
                    End If
                End If
            End If

            ' Both branches report the same time value (minutes, or -99 for a scheduled row) and
            ' close the form; only the pickup flag differs.
            If Me.chkBalcao.Checked = True Then

                ArmazenaRetiradaBalcao = True
                ComCLS.RetiradaBalcaoTelaEntrega = True
                ComCLS.TempoPrevistoTelaEntrega = Me.cbTempoEntrega.SelectedValue
                CloseAllowFRM = True
                Me.Close()
            Else

                ArmazenaRetiradaBalcao = False
                ComCLS.RetiradaBalcaoTelaEntrega = False
                ComCLS.TempoPrevistoTelaEntrega = Me.cbTempoEntrega.SelectedValue
                CloseAllowFRM = True
                Me.Close()

            End If

            Return True

        Catch EX As Exception
            ' Errors are logged and the function returns False with the form still open.
            ComCLS.cErro.GravaLogErro(EX, Me, "", True)
        End Try

    End Function
#End Region

#Region "Delete Linhas Grid"
    ''' <summary>
    ''' Delete removes the focused row through DeleteRowGrade, so printed deposits and TEF rows
    ''' stay.
    ''' </summary>
    Private Sub GridView2_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridView2.KeyDown
        Try

            'DELETE ITEM NO GRID DE PAGAMENTOS
            If e.KeyCode = Keys.Delete Then

                DeleteRowGrade(GridView2.FocusedRowHandle)

                e.Handled = False
                Exit Sub

            End If

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me)
        End Try
    End Sub
#End Region

#Region "Paint"
    ''' <summary>
    ''' Steers focus on every repaint: to the time combo or the pickup box once the grid reaches the
    ''' total, otherwise to the payment combo.
    ''' </summary>
    Private Sub FRM_Vendas_Entrega_Pagamento_2_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        Try

            If CDbl2(ColValor.SummaryText) >= CDbl2(FRM_Vendas_Entregas_Memoria.txtTotal.Text) Then
                If objEP.DataHoraAgendamento = "" Then

                    LimpaeFoco(cbTempoEntrega)

                Else

                    chkBalcao.Focus()

                End If


            Else
                LimpaeFoco(cbFormaPgto)
            End If

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me)
        End Try


    End Sub
#End Region

#Region "InvocaForm"
    ''' <summary>
    ''' Shows the calculator as a modal dialog and disposes it afterwards. The caller reads
    ''' TotalCalculadora.
    ''' </summary>
    Private Sub TelaCalculadora()
        Try
            Dim f As New Frm_Calculadora
            f.ShowDialog()
            f.Dispose()
        Catch EX As Exception
            ComCLS.cErro.GravaLogErro(EX, Me)
        End Try
    End Sub

    Private Sub txtValor_TextChanged(sender As Object, e As EventArgs) Handles txtValor.TextChanged

    End Sub

#End Region

#Region "Entrega Programada"

    ''' <summary>
    ''' True only while the scheduled-delivery button handler runs, so VerificaSinalImpresso lets
    ''' ClearCamposTela remove printed deposit rows during rescheduling. The Finally resets it.
    ''' </summary>
    Private PermiteApagarEP As Boolean = False

    ''' <summary>
    ''' Resets objEP and the screen, then opens the scheduling screen with the current total.
    ''' ApresentarTefDLL is set True for it when a counter-pickup order uses the expedition coupon
    ''' and a licensed TEF. On success the schedule is loaded into the grid and combo. Either way
    ''' the flag is set back to False under that same condition.
    ''' </summary>
    Private Sub executar_Click()
        Dim strValorEP As String = ""
        objEP.clearMe()
        objEP.ArmazenaPedido = ArmazenaPedido
        ClearCamposTela(True)

        ' The order total as a formatted price, passed to the scheduling screen.
        strValorEP = FormataPreco(CDbl2(CDbl2(FRM_Vendas_Entregas_Memoria.txtTotal.Text)))

        If Config.Config_Entrega_Imprimir_Cupom_Expedicao _
        And Me.chkBalcao.Checked = True And OrigemAnalisaEnter = False And Not Config.ConfiguracaoTefDll.NomeTef.ToUpper = "OUTROS" _
        And Licenca_TEF Then
            ApresentarTefDLL = True
        End If

        If TelaEntregaProgramada_Agendamento(ArmazenaMesa, ArmazenaPedido, strValorEP, ApresentarTefDLL, guidVendaGravar, arzCOOUsado) = True Then
            Util.Formulario.evento()
            CarregaDAdos_EP()

            If Config.Config_Entrega_Imprimir_Cupom_Expedicao _
       And Me.chkBalcao.Checked = True And OrigemAnalisaEnter = False And Not Config.ConfiguracaoTefDll.NomeTef.ToUpper = "OUTROS" _
       And Licenca_TEF Then
                ApresentarTefDLL = False
            End If

        Else
            ' On cancel or failure the scheduled-delivery state and the screen are cleared again.
            objEP.clearMe()
            objEP.ArmazenaPedido = ArmazenaPedido
            ClearCamposTela(True)
            If Config.Config_Entrega_Imprimir_Cupom_Expedicao _
         And Me.chkBalcao.Checked = True And OrigemAnalisaEnter = False And Not Config.ConfiguracaoTefDll.NomeTef.ToUpper = "OUTROS" _
         And Licenca_TEF Then
                ApresentarTefDLL = False
                Exit Sub
            End If

        End If
    End Sub

    Private Sub cbTempoEntrega_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbTempoEntrega.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Copies the saved schedule into the screen: a fixed time row, the remaining amount in
    ''' txtValor and the deposit rows. If the order table, order and value are all blank, it reports
    ''' failure and stops.
    ''' </summary>
    Private Sub CarregaDAdos_EP()
        Try

            ClearCamposTela(True)

            If Trim(objEP.ArmazenaMesa) = "" And Trim(objEP.ArmazenaPedido) = "" And Trim(objEP.ArmazenaValorPedido) = "" Then
                MsgBox("Operação de Entrega Programada falhou! Tente novamente", MsgBoxStyle.Exclamation, Config.paf_nome)
                LimpaeFoco(Me.cbFormaPgto)
                Exit Sub
            Else
                RecarregaComboTempo(objEP.DataHoraAgendamento)
            End If

            ' Falta is the amount still owed after the deposits, offered as the next payment.
            txtValor.Text = objEP.Falta.ToString

            'carrega somente o sinal 
            Dim intRegistro As Int16

            ' objEP.Sinal has ten slots. A slot becomes a grid row only when its method, value and
            ' code are all non-blank. The row keeps its TEF flag and transaction index, and "
            ' (SINAL)" marks it as a deposit.
            For intRegistro = 0 To 9
                If objEP.Sinal(intRegistro).FormaPgto.Trim.Length > 0 And _
                   objEP.Sinal(intRegistro).Valor.Trim.Length > 0 And _
                   objEP.Sinal(intRegistro).Codigo.Trim.Length > 0 Then
                    Me.AddLinhaDataSetPgto(objEP.Sinal(intRegistro).FormaPgto & " (SINAL)", _
                                          objEP.Sinal(intRegistro).Valor, objEP.Sinal(intRegistro).Codigo, _
                                             objEP.Sinal(intRegistro).Tef, objEP.Sinal(intRegistro).IndiceTransacao)
                End If
            Next

        Catch EX As Exception
            ComCLS.cErro.GravaLogErro(EX, Me)
        End Try
    End Sub

    ''' <summary>
    ''' True shows "Tempo Previsto", enables the combo and selects row 0. False shows the scheduled
    ''' label and disables the combo, so the appended schedule row stays selected.
    ''' </summary>
    Private Sub trataLabelCombo(ByVal normal As Boolean)
        lblTempoEntrega.AutoSize = True
        If normal Then
            lblTempoEntrega.Text = labelNormal
            cbTempoEntrega.Enabled = True
            cbTempoEntrega.SelectedIndex = 0
        Else
            lblTempoEntrega.Text = labelAlterado
            cbTempoEntrega.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Looks up a schedule for the order. None clears objEP; otherwise its date/time is added as
    ''' the selected, locked time row.
    ''' </summary>
    Private Sub BuscaEntregaProgramda()

        objEP.clearMe()
        objEP.ArmazenaPedido = ArmazenaPedido
        objEP.BuscaEntregaProgramada()

        If objEP.DataHoraAgendamento = "" Then
            objEP.clearMe()
            Exit Sub
        Else
            RecarregaComboTempo(objEP.DataHoraAgendamento)
        End If

    End Sub

    ''' <summary>
    ''' Appends the schedule row with value -99, rebinds the combo, selects that last row and locks
    ''' it. FinalizaPgtoEntrega then reports -99 as the time.
    ''' </summary>
    Private Sub RecarregaComboTempo(ByVal dataHora As String)
        Me.AddLinhaDataSetTempo(dataHora, -99)
        Me.cbTempoEntrega.DataSource = Me.DsTempo.Tables(0)
        Me.cbTempoEntrega.DisplayMember = "Hora"
        Me.cbTempoEntrega.ValueMember = "Valor"
        Me.cbTempoEntrega.SelectedIndex = Me.cbTempoEntrega.Items.Count - 1

        trataLabelCombo(False)
    End Sub

    ''' <summary>
    ''' The combo is locked on the schedule row, so the selected item is that row. Removing it and
    ''' returning to index 0 undoes RecarregaComboTempo.
    ''' </summary>
    Private Sub ClearTelaEP()
        If Not objEP.DataHoraAgendamento = "" Then
            Me.DsTempo.Tables(0).Rows.Remove(CType(Me.cbTempoEntrega.SelectedItem, DataRowView).Row)
            Me.cbTempoEntrega.SelectedIndex = 0
            objEP.clearMe()
        Else
            objEP.clearMe()
        End If
    End Sub

    Private Sub btnEntregaProgramada_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnEntregaProgramada.ItemClick
        Try
            PermiteApagarEP = True
            executar_Click()
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me)
        Finally
            PermiteApagarEP = False
        End Try
    End Sub

    ''' <summary>
    ''' Returns True and shows a message when objEP reports a printed deposit for this order, unless
    ''' PermiteApagarEP is set. An empty name is the form-wide check used by F8. Errors are logged
    ''' and return False.
    ''' </summary>
    Private Function VerificaSinalImpresso(Optional ByVal formaPagamento As String = "") As Boolean
        Try
            objEP.ArmazenaPedido = Me.ArmazenaPedido

            If objEP.ExisteSinalImpresso(formaPagamento) And Not PermiteApagarEP Then
                MsgBox("Operação CANCELADA SINAL IMPRESSO!", MsgBoxStyle.Exclamation, Config.paf_nome)
                Return True
            End If
            Return False
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me)
            Return False
        End Try
    End Function

#End Region

#Region "Menu PAF"
    ''' <summary>
    ''' Fiscal menu object. Load adds it to the bar only in PAF-ECF mode.
    ''' </summary>
    Friend WithEvents menu As New MenuPAF.TaldaviaMenuFiscal
    Friend WithEvents cboMenuPaf As DevExpress.XtraBars.BarSubItem


    ''' <summary>
    ''' Each time the menu opens it receives the current ComCLS and UsarECF, and whether ECF items
    ''' should be shown.
    ''' </summary>
    Private Sub cboMenuPaf_Popup(sender As Object, e As System.EventArgs) Handles cboMenuPaf.Popup
        Try
            menu.ComCLS = ComCLS
            menu.UsarECF = UsarECF
            menu.ExibirItensECF = ComCLS.UsandoECF
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me)
        End Try

    End Sub
#End Region

#Region "TEF"
    ''' <summary>
    ''' Same action as F11 once DesbloqueiaMenu has enabled btnTef.
    ''' </summary>
    Private Sub BarButtonItem1_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnTef.ItemClick

        Try
            ExecutarTEF()

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me)
        End Try

    End Sub

    ''' <summary>
    ''' Runs the TEF payment unless the TEF name is "OUTROS". It passes the non-TEF and TEF totals
    ''' and the remaining amount, then reloads the TEF rows. Example: total 95, grid 60 → 35
    ''' remaining.
    ''' </summary>
    Public Sub ExecutarTEF()
        If Not Config.ConfiguracaoTefDll.NomeTef.ToUpper = "OUTROS" Then

            ProcessarTefViaDll(arzCOOUsado _
                               , Guid.Parse(guidVendaGravar), RetornaValorTotalGridSemTef _
                               , RetornaValorTotalGridTef _
                               , CDec(CDbl2(FRM_Vendas_Entregas_Memoria.txtTotal.Text) - CDbl2(ColValor.SummaryText)) _
                               , Me.Formulario, False, Me.ArmazenaMesa)

            Call LoadGridPagamentoTEF()

        End If
    End Sub

    ''' <summary>
    ''' Asks the TEF layer for this sale's payments in a ListView and rebuilds the grid's TEF rows
    ''' from it. It runs at the end of PageLoad and after each TEF operation.
    ''' </summary>
    Sub LoadGridPagamentoTEF()
        If Not Config.ConfiguracaoTefDll.NomeTef.ToUpper = "OUTROS" Then
            Dim Lista As New ListView
            ListaPagamentoTefViaDll(Guid.Parse(guidVendaGravar) _
                                    , RetornaValorTotalGridSemTef _
                                    , CDec(CDbl2(FRM_Vendas_Entregas_Memoria.txtTotal.Text) - CDbl2(ColValor.SummaryText)), Lista)

            ADDGridPagamentoTEF(Lista)

            Lista = Nothing
        End If

    End Sub

    ''' <summary>
    ''' Removes all TEF rows before adding the listed ones, so repeated reloads replace rather than
    ''' duplicate. Each item becomes a code-3 TEF row: subitem 0 is the name, subitem 1 the value,
    ''' and the list position is the transaction index.
    ''' </summary>
    Sub ADDGridPagamentoTEF(ByRef ListaPagamentoTef As ListView)
        DeleteRowGradeTef()
        For i As Integer = 0 To ListaPagamentoTef.Items.Count - 1

            AddLinhaDataSetPgto(ListaPagamentoTef.Items(i).SubItems(0).Text, _
                               ListaPagamentoTef.Items(i).SubItems(1).Text, _
                                3, True, i)

        Next
    End Sub
#End Region

End Class
