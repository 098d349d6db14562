' Receives payment for the delivery orders carried by one courier. Entering a courier code looks
' up the name, loads that courier's pending orders into the grid and shows totals per payment
' form. Load builds DS_Pgto, the list of payment forms bound to the grid's lookup, and the later
' checks read its card and ticket flags by matching each row's payment text. Each grid edit is
' committed at once, which raises RowUpdated and recomputes the totals. Finishing validates the
' marked rows, asks for confirmation, posts each marked order through a fixed sequence of inserts
' and then reloads the grid.
Imports DevExpress.XtraGrid.Views.Grid

Public Class FRM_Recebimento_Motoqueiro

    ''' <summary>
    ''' Public so code holding the form can read it; within this class it is set only when PageLoad
    ''' fails, right before Close.
    ''' </summary>
    Public Close_Ok As Boolean

    Dim Finalizando As Boolean
    ''' <summary>
    ''' Payment-form table built by CarregaFormasPgto and bound to the grid's lookup editor.
    ''' VerifPgtoEscolhido, RecebePedido and TotalFormaPgto scan it by Tipo Pagamento to get the
    ''' Cartao and Ticket flags and the payment code.
    ''' </summary>
    Dim DS_Pgto As DataSet
    ''' <summary>
    ''' Holds the same DataTable as DS_Pgto.Tables(0). AddColunaDataSet adds columns through this
    ''' field while AddLinhaDataSet adds rows through DS_Pgto, so the table must be attached to
    ''' DS_Pgto before any row is added.
    ''' </summary>
    Dim DTable_Tempo As DataTable

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

#Region "Form Carrega e declarações"
    ''' <summary>
    ''' If PageLoad reports failure, for example because a payment-form query threw, Close_Ok is set
    ''' and the form closes before it can be used.
    ''' </summary>
    Private Sub FRM_Observacao_Produto_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try

            If Not PageLoad() Then
                Me.Close_Ok = True
                Me.Close()
            End If

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Sets the error-context fields on UsarCLS, resets the screen and then builds the payment-form
    ''' list. It returns True only if that list was built, since no order can be received without
    ''' it.
    ''' </summary>
    Private Function PageLoad() As Boolean
        PageLoad = False
        UsarCLS.RotinaErro = "PageLoad1"

        Try
            UsarCLS.FormularioProgramaErro = "Recebimento por Entregador"
            UsarCLS.ExeProgramaErro = "TalraRel"

            CancelaTxt()

            If Not CarregaFormasPgto() Then
                PageLoad = False
                Exit Function
            End If

            PageLoad = True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)

        End Try
    End Function

    ''' <summary>
    ''' Resets the screen to its starting state: courier name, grid contents, the code box (through
    ''' LimpaeFoco) and all eight total boxes. It is used at load, by the clear button, when loading
    ''' a courier fails and after the last order is received.
    ''' </summary>
    Private Sub CancelaTxt()
        Try
            txtEntregador.Text = VazioTxt
            GridControl1.DataSource = Nothing

            LimpaeFoco(txtCodigo, True)

            CancelaTotal()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Writes 0 with two decimals into the seven per-form boxes and the grand total; TotalFormaPgto
    ''' calls this first so its sums always start from zero.
    ''' </summary>
    Private Sub CancelaTotal()
        Try
            Me.txtDinheiro.Text = FormatNumber(0, 2)
            Me.txtCheque.Text = FormatNumber(0, 2)
            Me.txtCartao.Text = FormatNumber(0, 2)
            Me.txtTicket.Text = FormatNumber(0, 2)
            Me.txtContraVale.Text = FormatNumber(0, 2)
            Me.txtAssinada.Text = FormatNumber(0, 2)
            Me.txtCortesia.Text = FormatNumber(0, 2)

            txtTotal.Text = FormatNumber(0, 2)

        Catch ex As Exception
        End Try
    End Sub

#End Region

#Region "Carrega Grade"

    ''' <summary>
    ''' Loads the pending orders of the courier typed in txtCodigo and recomputes each row before
    ''' binding. Subtotal and Valor Original both become Subtotal + Taxa Entrega - Desconto, with
    ''' nulls counted as 0. For TICKET or CONTRA VALE rows a larger Troco replaces Subtotal, so
    ''' Subtotal minus Valor Original is the change owed. Msg decides whether an empty result is an
    ''' error: with True the method shows a message and returns False, and with False an empty grid
    ''' still returns True.
    ''' </summary>
    Private Function CarregaGrade(ByVal Msg As Boolean) As Boolean
        CarregaGrade = False
        UsarCLS.RotinaErro = "CarregaGrade"

        Dim DSGrade As New DataSet
        Dim strSQL As String

        Try
            strSQL = "Execute Pedidos_Entregador_Seleciona "
            strSQL = strSQL & Formata_Numerico_Dados(txtCodigo.Text)
            DSGrade = UsarCLS.RetornaDataSet(UsarCLS.ConexaoDados, strSQL, False)

            Dim Contador As Integer
            Dim Forma, TaxaEntrega, ValorPgto, Desconto As String

            ' For each row, reads the three amounts, with null meaning nothing, and then rewrites
            ' the row in place before it is bound.
            For Contador = 0 To DSGrade.Tables(0).Rows.Count - 1
                ValorPgto = Nothing : TaxaEntrega = Nothing : Desconto = Nothing : Forma = Nothing
                If Not IsDBNull(DSGrade.Tables(0).Rows(Contador).Item("Subtotal")) Then
                    ValorPgto = DSGrade.Tables(0).Rows(Contador).Item("Subtotal")
                End If

                If Not IsDBNull(DSGrade.Tables(0).Rows(Contador).Item("Taxa Entrega")) Then
                    TaxaEntrega = DSGrade.Tables(0).Rows(Contador).Item("Taxa Entrega")
                End If

                If Not IsDBNull(DSGrade.Tables(0).Rows(Contador).Item("Desconto")) Then
                    Desconto = DSGrade.Tables(0).Rows(Contador).Item("Desconto")
                End If

                ' When the store setting says the delivery fee is a percentage, the stored fee is
                ' treated as a rate on the order value and replaced by the money amount. A fee of
                ' 10 on a subtotal of 80 becomes 8, and the row then shows 88 minus any discount.
                If UsarCLS.Config_Entrega_Taxa_Porcentagem Then
                    TaxaEntrega = (CDblMister(TaxaEntrega) / 100) * CDblMister(ValorPgto)
                    DSGrade.Tables(0).Rows(Contador).Item("Taxa Entrega") = TaxaEntrega
                End If

                ' Valor Original gets the same figure as Subtotal and is not changed afterwards.
                ' It is the baseline that VerifPgtoEscolhido and RecebePedido compare the possibly
                ' raised Subtotal against.
                DSGrade.Tables(0).Rows(Contador).Item("Subtotal") = CDblMister(ValorPgto) + CDblMister(TaxaEntrega) - CDblMister(Desconto)
                DSGrade.Tables(0).Rows(Contador).Item("Valor Original") = CDblMister(ValorPgto) + CDblMister(TaxaEntrega) - CDblMister(Desconto)

                If Not IsDBNull(DSGrade.Tables(0).Rows(Contador).Item("Forma Pagamento")) Then
                    Forma = DSGrade.Tables(0).Rows(Contador).Item("Forma Pagamento")
                End If

                ' Only these two exact payment texts, as stored on the order, allow the raise.
                ' Example: subtotal 40, fee 5 and discount 2 give 43; with TICKET and a Troco of
                ' 50, Subtotal becomes 50 while Valor Original stays 43, a difference of 7.
                If (Forma = "TICKET") Or (Forma = "CONTRA VALE") Then
                    If Not IsDBNull(DSGrade.Tables(0).Rows(Contador).Item("Troco")) Then
                        If CDblMister(CStr(DSGrade.Tables(0).Rows(Contador).Item("Troco"))) > DSGrade.Tables(0).Rows(Contador).Item("Subtotal") Then
                            DSGrade.Tables(0).Rows(Contador).Item("Subtotal") = DSGrade.Tables(0).Rows(Contador).Item("Troco")
                        End If
                    End If
                End If
            Next

            ' RowCount is read from GridView2 after binding, so it counts the rows the view shows
            ' for this table.
            GridControl1.DataSource = DSGrade.Tables(0)

            If GridView2.RowCount = 0 Then
                If Msg Then
                    MontaMsgBox("Não foi encontrado nenhum pedido para o entregador " & txtEntregador.Text & "!", 2, UsarCLS.paf_nome)
                    Exit Function
                End If
            End If

            CarregaGrade = True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Rebuilds DS_Pgto from scratch. It adds the fixed rows DINHEIRO and CHEQUE, then one row per
    ''' store card (Cartao = 1) and per store ticket (Ticket = 1) with their codes, then the fixed
    ''' rows CONTRA VALE, ASSINADA and CORTESIA. The table feeds the grid's payment lookup, so these
    ''' names are the texts later compared with each order's Forma Pagamento.
    ''' </summary>
    Private Function CarregaFormasPgto() As Boolean
        CarregaFormasPgto = False
        UsarCLS.RotinaErro = "CarregaFormasPgto"

        Dim DSCartao, DSTicket As DataSet
        Dim strSQL As String
        Dim Cont As Integer

        Try
            DS_Pgto = New DataSet
            DTable_Tempo = New DataTable

            ' The columns must exist before any AddLinhaDataSet call. Cartao, Ticket and Código
            ' Pagamento are Decimal columns, so the 0/1 flags and the codes are stored as numbers.
            AddColunaDataSet("Tipo Pagamento", 2)
            AddColunaDataSet("Cartao", 1)
            AddColunaDataSet("Ticket", 1)
            AddColunaDataSet("Código Pagamento", 1)
            DS_Pgto.Tables.Add(DTable_Tempo)

            AddLinhaDataSet("DINHEIRO", 0, 0, CStr(0))
            AddLinhaDataSet("CHEQUE", 0, 0, CStr(0))

            DSCartao = New DataSet
            ' Both list queries take the store code and an empty second argument. Rows with a null
            ' name are skipped, so the lookup holds no blank entries.
            strSQL = "Execute Pagamento_Seleciona_Cartoes_Credito "
            strSQL = strSQL & Formata_Numerico_Dados(UsarCLS.ConfigLoja) & ","
            strSQL = strSQL & "''"
            DSCartao = UsarCLS.RetornaDataSet(UsarCLS.ConexaoDados, strSQL, False)

            For Cont = 0 To DSCartao.Tables(0).Rows.Count - 1
                If Not IsDBNull(DSCartao.Tables(0).Rows(Cont).Item("Nome Cartão")) Then
                    AddLinhaDataSet(DSCartao.Tables(0).Rows(Cont).Item("Nome Cartão"), 1, 0, DSCartao.Tables(0).Rows(Cont).Item("Código Cartão"))
                End If
            Next

            DSTicket = New DataSet
            strSQL = "Execute Pagamento_Seleciona_Tickets "
            strSQL = strSQL & Formata_Numerico_Dados(UsarCLS.ConfigLoja) & ","
            strSQL = strSQL & "''"
            DSTicket = UsarCLS.RetornaDataSet(UsarCLS.ConexaoDados, strSQL, False)

            For Cont = 0 To DSTicket.Tables(0).Rows.Count - 1
                If Not IsDBNull(DSTicket.Tables(0).Rows(Cont).Item("Nome Ticket")) Then
                    AddLinhaDataSet(DSTicket.Tables(0).Rows(Cont).Item("Nome Ticket"), 0, 1, DSTicket.Tables(0).Rows(Cont).Item("Código Ticket"))
                End If
            Next

            AddLinhaDataSet("CONTRA VALE", 0, 0, CStr(0))
            AddLinhaDataSet("ASSINADA", 0, 0, CStr(0))
            AddLinhaDataSet("CORTESIA", 0, 0, CStr(0))

            RepositoryItemLookUpEdit1.DataSource = DS_Pgto.Tables(0)

            CarregaFormasPgto = True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Appends one column to DTable_Tempo. Tipo 1 makes it Decimal and 2 makes it String; a value
    ''' with no matching case leaves the DataColumn's default type. An exception while adding, such
    ''' as a duplicate column name, is reported and the method returns False.
    ''' </summary>
    Private Function AddColunaDataSet(ByVal Coluna As String, ByVal Tipo As Integer) As Boolean
        AddColunaDataSet = False
        UsarCLS.RotinaErro = ""

        Try
            Dim Column As DataColumn = New DataColumn
            Column.ColumnName = Coluna
            Select Case Tipo
                Case 1
                    Column.DataType = System.Type.GetType("System.Decimal")
                Case 2
                    Column.DataType = System.Type.GetType("System.String")
                Case 3
                    Column.DataType = System.Type.GetType("system.Boolean")
            End Select
            DTable_Tempo.Columns.Add(Column)

            AddColunaDataSet = True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Adds one payment form to DS_Pgto.Tables(0). Cartao and Ticket are 0/1 flags that tell later
    ''' code whether the form is a store card or a store ticket. CodigoPgto goes into the Decimal
    ''' code column; if the text is not numeric the assignment throws and the method returns False.
    ''' </summary>
    Private Function AddLinhaDataSet(ByVal Pagamento As String, ByVal Cartao As Integer, ByVal Ticket As Integer, ByVal CodigoPgto As String) As Boolean
        AddLinhaDataSet = False
        ' Appends to the caller's routine name instead of replacing it, so an error here is
        ' reported under the routine that was building the list.
        UsarCLS.RotinaErro &= "_AdicionaItemLista"

        Dim Row As DataRow
        Try

            Row = DS_Pgto.Tables(0).NewRow()
            Row.Item("Tipo Pagamento") = Pagamento
            Row.Item("Cartao") = Cartao
            Row.Item("Ticket") = Ticket
            Row.Item("Código Pagamento") = CodigoPgto
            DS_Pgto.Tables(0).Rows.Add(Row)

            AddLinhaDataSet = True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function


#End Region

#Region "Fecha Tela"

    Private Sub PbMenuFim_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuFim.Click
        Try
            FechaTela()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub FechaTela()
        Try
            ' Style 36 is a Yes/No question box and 6 is the Yes result, so the form closes only
            ' on Yes.
            If (MsgBox("Encerrar esta tela ?", 36, UsarCLS.paf_nome) = 6) Then
                Me.Close()
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' This button runs the receipt flow in Finaliza; closing the screen is on PbMenuFim.
    ''' </summary>
    Private Sub PbMenuFecha_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuFecha.Click
        Try
            Finaliza()
        Catch ex As Exception
        End Try
    End Sub

#End Region

#Region "Recebe"

    ''' <summary>
    ''' Runs one receipt: it needs at least one marked row, checks the payment on every marked row,
    ''' calls GavetaDinheito, asks for a Yes/No confirmation (7 is No) and then calls RecebePedido.
    ''' Afterwards it resets the screen when no orders remain, or recomputes the totals for what is
    ''' left. ControleGaveta runs in Finally on every exit, including the early ones, and an
    ''' exception shows its message and closes the form.
    ''' </summary>
    Private Function Finaliza() As Boolean
        Finaliza = False
        UsarCLS.RotinaErro = "Finaliza"

        Try
            If Not TemMarcado() Then
                Finaliza = False
                Exit Function
            End If

            If VerifPgtoEscolhido() Then
                ' GavetaDinheito is called only after the checks pass but before the confirmation,
                ' so it runs even if the user then answers No.
                GavetaDinheito(Me.IO1, False)
            Else
                Finaliza = False
                Exit Function
            End If

            If MsgBox("Confirmar recebimento ?", 36, UsarCLS.paf_nome) = 7 Then
                Finaliza = False
                Exit Function
            End If

            If RecebePedido() Then
                MsgBox("Recebimento efetuado com sucesso!", 64 Or MsgBoxStyle.OkOnly, UsarCLS.paf_nome)
            Else
                Finaliza = False
                Exit Function
            End If

            ' RecebePedido has already reloaded the grid, so RowCount here counts only the orders
            ' still pending.
            If GridView2.RowCount = 0 Then
                CancelaTxt()
                Finaliza = True
                Exit Function
            Else
                TotalFormaPgto()
                GridControl1.Focus()
            End If

            Finaliza = True
        Catch ex As Exception
            MsgBox(ex.Message)
            Close()
        Finally
            ControleGaveta()
        End Try
    End Function

    ''' <summary>
    ''' Returns True at the first row whose Marcar cell is True; otherwise it warns that nothing was
    ''' selected. An exception returns False without a message.
    ''' </summary>
    Private Function TemMarcado() As Boolean
        TemMarcado = False

        Dim Cont As Integer

        Try
            For Cont = 0 To GridView2.RowCount - 1
                If GridView2.GetRowCellValue(Cont, "Marcar") = True Then
                    TemMarcado = True
                    Exit Function
                End If
            Next

            MontaMsgBox("Nenhum pedido foi selecionado!", 2, UsarCLS.paf_nome)
            TemMarcado = False

        Catch ex As Exception
        End Try
    End Function

    ''' <summary>
    ''' Checks every marked row before anything is written and stops at the first row that fails,
    ''' leaving it focused so the user sees it. A payment form must be chosen, and ASSINADA and
    ''' CORTESIA are refused when the row's Não Aceitar Pendura flag is set. A row whose Subtotal
    ''' exceeds Valor Original, raised by Troco in CarregaGrade, may only be paid with CONTRA VALE
    ''' or a form flagged Ticket in DS_Pgto.
    ''' </summary>
    Private Function VerifPgtoEscolhido() As Boolean
        VerifPgtoEscolhido = False
        UsarCLS.RotinaErro = "VerifPgtoEscolhido"

        Dim Forma, Pedido As String, Ticket As Boolean
        Dim Cont, Cont1 As Integer

        Try
            For Cont = 0 To GridView2.RowCount - 1
                If GridView2.GetRowCellValue(Cont, "Marcar") = True Then
                    GridView2.FocusedRowHandle = Cont

                    Pedido = GridView2.GetRowCellDisplayText(Cont, "Nº Cupom Entrega")
                    Forma = GridView2.GetRowCellDisplayText(Cont, "Forma Pagamento")

                    If Forma = "" Then
                        MontaMsgBox("Preencha corretamente as formas de pagamento!", 2, UsarCLS.paf_nome)
                        Exit Function
                    End If

                    If (Forma = "ASSINADA") Or (Forma = "CORTESIA") Then
                        If GridView2.GetRowCellValue(Cont, "Não Aceitar Pendura") = True Then
                            MontaMsgBox("Cliente do pedido " & Pedido & " bloqueado!" & Chr(vbKeyReturn) & "O pagamento não pode ser feito em ASSINADA nem CORTESIA.", 2, UsarCLS.paf_nome)
                            Exit Function
                        End If
                    End If

                    ' Finds the chosen form in DS_Pgto by its exact name to read its Ticket flag.
                    For Cont1 = 0 To DS_Pgto.Tables(0).Rows.Count - 1
                        If Not IsDBNull(DS_Pgto.Tables(0).Rows(Cont1).Item("Tipo Pagamento")) Then
                            If Forma = DS_Pgto.Tables(0).Rows(Cont1).Item("Tipo Pagamento") Then
                                Ticket = CBoolMister(DS_Pgto.Tables(0).Rows(Cont1).Item("Ticket"))
                                Exit For
                            End If
                        End If
                    Next

                    If (Forma <> "CONTRA VALE") And Not Ticket Then
                        If CDblMister(GridView2.GetRowCellDisplayText(Cont, "Subtotal")) > CDblMister(GridView2.GetRowCellDisplayText(Cont, "Valor Original")) Then
                            MontaMsgBox("O pedido " & Pedido & " só pode ser recebido com a forma de pagamento TICKET ou CONTRA VALE!", 2, UsarCLS.paf_nome)
                            Exit Function
                        End If
                    End If
                End If
            Next

            VerifPgtoEscolhido = True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Writes every marked order as received, one row at a time, and reloads the grid at the end.
    ''' The form is disabled for the whole run and re-enabled in Finally. All rows share one DataBNF
    ''' timestamp and one Numero_Venda. Any step that returns False makes the method return False at
    ''' once, and this method does not undo the steps already done for that row or for earlier rows.
    ''' </summary>
    Private Function RecebePedido() As Boolean
        RecebePedido = False
        UsarCLS.RotinaErro = "RecebePedido"

        Me.Enabled = False

        Dim Entrada As Boolean, Cont, Cont1 As Integer, Rst As String, Cartao, Ticket As Boolean, Codigo, CodigoPgto, strSQL As String
        Dim CodigoFunc, Numero_Venda, Valor As String, Pagamento As String, Promocao As String
        Dim cheque, dinheiro, cartao1, ticket1, contravale, assinada, cortesia As String
        Dim strTroco, DataBNF, DiferencaContraVale As String

        Try
            DataBNF = Now
            UsarCLS.UmaVezCaixa = False

            ' Numero_Venda is the negated terminal number held as text, so terminal 3 gives -3. It
            ' is passed as the sale number to every insert and to the final delete.
            Numero_Venda = 0 - CDblMister(UsarCLS.TerminalNumero)

            For Cont1 = 0 To GridView2.RowCount - 1
                If GridView2.GetRowCellValue(Cont1, "Marcar") = True Then
                    ' All amounts are taken as grid display text and passed on as strings.
                    ' Subtotal here is the value after the adjustments made in CarregaGrade.
                    Valor = GridView2.GetRowCellDisplayText(Cont1, "Subtotal")

                    'Descontos//////////////////////////////////////////////////////////
                    Promocao = GridView2.GetRowCellDisplayText(Cont1, "Desconto")
                    Codigo = GridView2.GetRowCellDisplayText(Cont1, "Código Cliente")
                    CodigoFunc = GridView2.GetRowCellDisplayText(Cont1, "Loja Cliente")
                    ' strTroco holds the delivery fee, after any percentage conversion in
                    ' CarregaGrade, and it is what ComissaoPagamentoInsert receives below.
                    strTroco = GridView2.GetRowCellDisplayText(Cont1, "Taxa Entrega")
                    Pagamento = GridView2.GetRowCellDisplayText(Cont1, "Forma Pagamento")
                    UsarCLS.CupomPgto = GridView2.GetRowCellDisplayText(Cont1, "Nº Cupom Entrega")
                    ' Change owed on an overpaid TICKET or CONTRA VALE row: with a Subtotal of 50
                    ' and a Valor Original of 43 this is 7. It is 0 for rows that CarregaGrade did
                    ' not raise.
                    DiferencaContraVale = CDblMister(GridView2.GetRowCellDisplayText(Cont1, "Subtotal")) - CDblMister(GridView2.GetRowCellDisplayText(Cont1, "Valor Original"))

                    ' Reads the Cartao and Ticket flags and the payment code of the chosen form
                    ' from DS_Pgto by its exact name.
                    For Cont = 0 To DS_Pgto.Tables(0).Rows.Count - 1
                        If Not IsDBNull(DS_Pgto.Tables(0).Rows(Cont).Item("Tipo Pagamento")) Then
                            If Pagamento = DS_Pgto.Tables(0).Rows(Cont).Item("Tipo Pagamento") Then
                                Cartao = (DS_Pgto.Tables(0).Rows(Cont).Item("Cartao"))
                                Ticket = (DS_Pgto.Tables(0).Rows(Cont).Item("Ticket"))
                                CodigoPgto = (DS_Pgto.Tables(0).Rows(Cont).Item("Código Pagamento"))
                                Exit For
                            End If
                        End If
                    Next

                    ' Card and ticket payments are sent with Entrada False and an empty date text;
                    ' every other form gets Entrada True and the current time in Rst.
                    If Cartao Or Ticket Then
                        Entrada = False
                        Rst = ""
                    Else
                        Entrada = True
                        Rst = Now
                    End If

                    ' Exactly one of the seven amount slots gets Valor, chosen in this order, and
                    ' the rest stay Nothing; ProdutoInsertVendido receives them in this layout.
                    ' DINHEIRO and CHEQUE are tested before the card and ticket flags.
                    cheque = Nothing : dinheiro = Nothing : cartao1 = Nothing : ticket1 = Nothing : contravale = Nothing : assinada = Nothing : cortesia = Nothing
                    If Pagamento = "DINHEIRO" Then
                        dinheiro = Valor
                    ElseIf Pagamento = "CHEQUE" Then
                        cheque = Valor
                    ElseIf Cartao Then
                        cartao1 = Valor
                    ElseIf Ticket Then
                        ticket1 = Valor
                    ElseIf Pagamento = "CONTRA VALE" Then
                        contravale = Valor
                    ElseIf Pagamento = "ASSINADA" Then
                        assinada = Valor
                    ElseIf Pagamento = "CORTESIA" Then
                        cortesia = Valor
                    End If

                    ' The order's coupon is first tagged with Numero_Venda and checked by
                    ' CupomDuplicadoPrevine before any cash or sale rows are written for it.
                    If Not UsarCLS.CupomDeliveryUpdate(UsarCLS.ConexaoDados, UsarCLS.CupomPgto, Numero_Venda, False) Then
                        Return False
                    End If

                    If Not UsarCLS.CupomDuplicadoPrevine(UsarCLS.ConexaoDadosLocal, UsarCLS.ConexaoDados, UsarCLS.CupomPgto, UsarCLS.CaixaNumero, UsarCLS.ConfigDataCaixa, UsarCLS.ConfigLoja, "RECEBIMENTO PREVINE DUPLICIDADE",
                                                          False, "", "", "", False) Then
                        Return False
                    End If

                    ' ASSINADA is posted differently: a cash entry of 0 as DINHEIRO is made
                    ' against the client, then the client's current balance is looked up and a
                    ' current-account entry for Valor is written, passing Retorno1 as read right
                    ' after that lookup. The other forms post Valor with their own form name,
                    ' flags and code.
                    If Pagamento = "ASSINADA" Then
                        If Not (UsarCLS.CaixaInsertPagamento(UsarCLS.ConexaoDadosLocal, UsarCLS.ConexaoDados, UsarCLS.FrmVenda,
                                                             DataBNF, 0, "DINHEIRO", UsarCLS.CupomPgto, Now, True, 0, 1, "", "", "",
                                                             "", Numero_Venda, False, False, "", "", "", "", False, "",
                                                             Codigo, False, "", 0, False, False, ModuloClienteCodigo, "", UsarCLS.NumeroBNF, UsarCLS.SerieBNF, UsarCLS.SubserieBNF, False, False,
                                                             UsarCLS.Config_Data_Movimento_ECF, UsarCLS.ConfigUsuarioNome, False, False)) Then
                            Return False
                        End If

                        strSQL = "Execute Conta_Corrente_Seleciona_Saldo "
                        strSQL &= Formata_Numerico_Dados(Codigo)
                        strSQL &= "," & Formata_Numerico_Dados(CodigoFunc)

                        If Not UsarCLS.ProcuraCampoBD1("Saldo Atual", UsarCLS.ConexaoDados, strSQL, False) Then
                            Return False
                        End If

                        If UsarCLS.ContaCorrenteInsert(UsarCLS.ConexaoDados, DataBNF, UsarCLS.ConfigDataCaixa, Codigo, 0,
                                                       Valor, UsarCLS.Retorno1, UsarCLS.CupomPgto, UsarCLS.CaixaNumero, UsarCLS.ConfigLoja,
                                                       CodigoFunc, UsarCLS.ConfigPeriodo, False, UsarCLS.ConfigCxUnificado, "", UsarCLS.Config_Data_Movimento_ECF, False, "") Then
                            ' Continues at Prox, the same point the other branch reaches.
                            GoTo Prox
                        Else
                            Return False
                        End If

                    Else
                        If Not UsarCLS.CaixaInsertPagamento(UsarCLS.ConexaoDadosLocal, UsarCLS.ConexaoDados, UsarCLS.FrmVenda, DataBNF, Valor,
                                                            Pagamento, UsarCLS.CupomPgto, Rst, Entrada, Valor, 1, "", "", "", "", Numero_Venda, Cartao, Ticket, txtCodigo.Text, "", "",
                                                            "", False, "", Codigo, False, CodigoPgto, 0, False, False, CodigoFunc, "", UsarCLS.NumeroBNF, UsarCLS.SerieBNF, UsarCLS.SubserieBNF, False, False,
                                                            UsarCLS.Config_Data_Movimento_ECF, UsarCLS.ConfigUsuarioNome, False, False) Then
                            Return False
                        End If
                    End If

Prox:
                    ' From here every form follows the same path: the sale record with the amount
                    ' slot, the courier commission on the fee, a discount if any, contra vale for
                    ' an overpayment, client points, and removal of the order from the pending
                    ' receipts.
                    If Not UsarCLS.ProdutoInsertVendido(UsarCLS.ConexaoDadosLocal, Numero_Venda, UsarCLS.CupomPgto, UsarCLS.FrmVenda, UsarCLS.ConfigUsuarioNome,
                                                        UsarCLS.ConfigLoja, UsarCLS.ConfigDataCaixa, UsarCLS.CaixaNumero, cortesia, dinheiro, cheque,
                                                        cartao1, ticket1, contravale, assinada, "", 0, UsarCLS.ConfigPeriodo, Nothing, UsarCLS.Config_Perifericos_Serie_ECF, UsarCLS.Config_Perifericos_Numero_ECF,
                                                        VazioTxt, VazioTxt, False, 0, UsarCLS.NumeroBNF, UsarCLS.SerieBNF, UsarCLS.SubserieBNF, UsarCLS.Config_Data_Movimento_ECF, False) Then
                        Return False
                    End If

                    'Insere a comissão do entregador
                    If Not UsarCLS.ComissaoPagamentoInsert(UsarCLS.ConexaoDadosLocal, UsarCLS.FrmVenda, txtCodigo.Text, DataBNF, UsarCLS.CupomPgto,
                                                           strTroco, UsarCLS.ConfigUsuarioNome, False, Numero_Venda, False) Then
                        Return False
                    End If

                    ' A discount row is written only when the order's Desconto is above zero.
                    If CDblMister(Promocao) > 0 Then
                        If Not UsarCLS.DescontoInsert(UsarCLS.ConexaoDadosLocal, UsarCLS.ConexaoDados, Promocao, Valor, "",
                                                      UsarCLS.ConfigPeriodo, Numero_Venda, DataBNF, UsarCLS.ConfigLoja, UsarCLS.ConfigDataCaixa,
                                                      UsarCLS.CaixaNumero, False, UsarCLS.FrmVenda, False) Then
                            Return False
                        End If
                    End If

                    ' Change is recorded as contra vale only for CONTRA VALE or ticket-flagged
                    ' forms, and only when Subtotal was raised above Valor Original.
                    ' VerifPgtoEscolhido has already refused a raised row paid any other way.
                    If (Pagamento = "CONTRA VALE") Or (Ticket) Then
                        If CDblMister(DiferencaContraVale) > 0 Then
                            If Not UsarCLS.ContraValeInsert(UsarCLS.ConexaoDadosLocal, Now, UsarCLS.ConfigUsuarioNome, DiferencaContraVale, UsarCLS.ConfigPeriodo, UsarCLS.ConfigDataCaixa,
                                                            UsarCLS.ConfigLoja, UsarCLS.FrmVenda, UsarCLS.CupomPgto, UsarCLS.CaixaNumero, False) Then
                                Return False
                            End If
                        End If
                    End If

                    'Coloca os pontos do cliente//////////////////////////////////////////////////
                    If Not UsarCLS.PontoColocaCliente(UsarCLS.ConexaoDadosLocal, UsarCLS.ConexaoDados, UsarCLS.CupomPgto, UsarCLS.CaixaNumero, UsarCLS.ConfigDataCaixa, UsarCLS.ConfigLoja,
                                                      True, True, UsarCLS.ServidorDados, False) Then
                        Return False
                    End If

                    If Not UsarCLS.RecebimentoPedidoDelete(UsarCLS.ConexaoDados, Numero_Venda, True, UsarCLS.CupomPgto, False) Then
                        Return False
                    End If
                End If
            Next

            ' Reloads with Msg False, so a courier with no orders left still counts as success and
            ' Finaliza can reset the screen.
            If Not CarregaGrade(False) Then
                Return False
            End If

            RecebePedido = True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        Finally
            Me.Enabled = True
        End Try
    End Function

    Private Function VerificaValorDigitado() As Boolean
        VerificaValorDigitado = False
        UsarCLS.RotinaErro = "VerificaValorDigitado"

        Try
            Dim Valor, Valor1 As String

            Valor = Col_Valor.SummaryText
            Valor1 = Col_Valor.SummaryText

            If CDblMister(Valor) <> CDblMister(Valor1) Then
                MontaMsgBox("A somatória do novo valor apurado não pode ser diferente ao valor da somatória original que é de R$ " & Valor1, 2, UsarCLS.paf_nome)
                Exit Function
            End If

            VerificaValorDigitado = True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function

#End Region

#Region "Teclas Atalho / Detalhes"

    ''' <summary>
    ''' Enter in the grid calls VerificaUltimaLinha, which starts Finaliza only when the focused row
    ''' is the last one; on other rows Enter does nothing more here.
    ''' </summary>
    Private Sub GridView2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridView2.KeyDown
        Try

            If e.KeyCode = Keys.Enter Then
                VerificaUltimaLinha(ColunaGrid)
                e.Handled = False
                Exit Sub
            End If

        Catch ex As Exception
        End Try
    End Sub

    Private Sub VerificaUltimaLinha(ByVal Coluna As String)
        Try
            If GridView2.FocusedRowHandle = GridView2.RowCount - 1 Then
                Finaliza()
                Exit Sub
            End If
        Catch ex As Exception
        End Try
    End Sub

#End Region

#Region "Carrega Entregador"

    ''' <summary>
    ''' Enter in the code box looks up the courier and loads that courier's orders.
    ''' </summary>
    Private Sub txtCodigo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCodigo.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                BuscaEntregador()
                e.Handled = False
                Exit Sub
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Looks up the courier name for the typed code in the current store and writes it to
    ''' txtEntregador. It then loads that courier's orders with the empty-list message on, computes
    ''' the totals and moves focus to the grid. An unknown code (empty Retorno1) or a failed query
    ''' clears and refocuses the code box, and a failed order load resets the whole screen through
    ''' CancelaTxt. A failure in TotalFormaPgto only shows a message, and the method still returns
    ''' True.
    ''' </summary>
    Private Function BuscaEntregador() As Boolean
        BuscaEntregador = False
        UsarCLS.RotinaErro = "BuscaEntregador"

        Dim strSQL As String

        Try
            ' The code box is disabled for the lookup. The failure branches and CancelaTxt pass it
            ' to LimpaeFoco, and nothing on the success path here re-enables it.
            txtCodigo.Enabled = False

            strSQL = "Execute Funcionario_Seleciona_Nome "
            strSQL = strSQL & Formata_Numerico_Dados(txtCodigo.Text) & ","
            strSQL = strSQL & Formata_Numerico_Dados(UsarCLS.ConfigLoja)

            If Not UsarCLS.ProcuraCampoBD("Nome Funcionário", "", UsarCLS.ConexaoDados, strSQL, False) Then
                LimpaeFoco(txtCodigo, True)
                Exit Function
            End If

            If UsarCLS.Retorno1 = "" Then
                MontaMsgBox("Entregador não cadastrado!", 2, UsarCLS.paf_nome)
                LimpaeFoco(txtCodigo, True)
                Exit Function
            End If

            txtEntregador.Text = UsarCLS.Retorno1

            If Not CarregaGrade(True) Then
                CancelaTxt()
                Exit Function
            End If

            If Not TotalFormaPgto() Then
                MontaMsgBox("Erro ao calcular os totais de cada forma de pagamento!", 3, UsarCLS.paf_nome)
            End If

            GridControl1.Focus()
            BuscaEntregador = True
        Catch ex As Exception
        End Try
    End Function

#End Region

#Region "Totais Formas Pgto"

    ''' <summary>
    ''' Recomputes the per-form totals from the marked rows only. Each row's Subtotal goes to the
    ''' card box if its DS_Pgto row has Cartao set, else to the ticket box if Ticket is set, else to
    ''' the box named by the form. For example, marked rows of DINHEIRO 43.00 and a card 20.00 give
    ''' 43.00 cash, 20 card and a total of 63.00. Unmarked rows and unknown form names add nothing.
    ''' </summary>
    Private Function TotalFormaPgto() As Boolean
        TotalFormaPgto = False
        UsarCLS.RotinaErro = "TotalFormaPgto"

        Dim Cont, Cont1 As Integer, Forma, Valor As String, Cartao, Ticket As Boolean

        Try
            ' Zeroes all boxes first, because each sum below adds onto the box's current text.
            CancelaTotal()
            For Cont = 0 To GridView2.RowCount - 1
                If GridView2.GetRowCellValue(Cont, "Marcar") = True Then
                    Forma = GridView2.GetRowCellDisplayText(Cont, "Forma Pagamento")
                    Valor = GridView2.GetRowCellDisplayText(Cont, "Subtotal")

                    For Cont1 = 0 To DS_Pgto.Tables(0).Rows.Count - 1
                        If Not IsDBNull(DS_Pgto.Tables(0).Rows(Cont1).Item("Tipo Pagamento")) Then
                            If Forma = DS_Pgto.Tables(0).Rows(Cont1).Item("Tipo Pagamento") Then
                                Cartao = CBool(DS_Pgto.Tables(0).Rows(Cont1).Item("Cartao"))
                                Ticket = CBool(DS_Pgto.Tables(0).Rows(Cont1).Item("Ticket"))
                                Exit For
                            End If
                        End If
                    Next

                    If (Cartao = True) Or (Ticket = True) Then
                        If Cartao Then
                            txtCartao.Text = CDblMister(txtCartao.Text) + CDblMister(Valor)
                        Else
                            txtTicket.Text = CDblMister(txtTicket.Text) + CDblMister(Valor)
                        End If
                    Else
                        Select Case Forma
                            Case "DINHEIRO"
                                txtDinheiro.Text = FormatNumber(CDblMister(txtDinheiro.Text) + CDblMister(Valor), 2)
                            Case "CHEQUE"
                                txtCheque.Text = FormatNumber(CDblMister(txtCheque.Text) + CDblMister(Valor), 2)
                            Case "CONTRA VALE"
                                txtContraVale.Text = FormatNumber(CDblMister(txtContraVale.Text) + CDblMister(Valor), 2)
                            Case "ASSINADA"
                                txtAssinada.Text = FormatNumber(CDblMister(txtAssinada.Text) + CDblMister(Valor), 2)
                            Case "CORTESIA"
                                txtCortesia.Text = FormatNumber(CDblMister(txtCortesia.Text) + CDblMister(Valor), 2)
                        End Select
                    End If
                End If
            Next

            ' The grand total is the sum of the seven boxes as they now read, formatted with two
            ' decimals.
            txtTotal.Text = FormatNumber(CDblMister(txtDinheiro.Text) + CDblMister(txtCheque.Text) + CDblMister(txtCartao.Text) +
                                         CDblMister(txtTicket.Text) + CDblMister(txtContraVale.Text) + CDblMister(txtAssinada.Text) +
                                         CDblMister(txtCortesia.Text), 2)

            TotalFormaPgto = True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function

#End Region

#Region "Combo"

    Private Sub RepositoryItemLookUpEdit1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles RepositoryItemLookUpEdit1.Leave
    End Sub

    Private Sub RepositoryItemLookUpEdit1_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles RepositoryItemLookUpEdit1.Enter
    End Sub

    Private Sub RepositoryItemLookUpEdit1_Closed(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ClosedEventArgs) Handles RepositoryItemLookUpEdit1.Closed
    End Sub

    ''' <summary>
    ''' Posting the edit and updating the row raises GridView2.RowUpdated, so choosing a payment
    ''' form recomputes the totals at once.
    ''' </summary>
    Private Sub RepositoryItemLookUpEdit1_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RepositoryItemLookUpEdit1.EditValueChanged
        Try
            GridView2.PostEditor()
            GridView2.UpdateCurrentRow()
        Catch ex As Exception
        End Try
    End Sub

#End Region

#Region "CheckBox"

    ''' <summary>
    ''' Works like the lookup: ticking or unticking Marcar commits the row and RowUpdated refreshes
    ''' the totals, so only marked rows are counted.
    ''' </summary>
    Private Sub RepositoryItemCheckEdit1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RepositoryItemCheckEdit1.CheckedChanged
        Try
            GridView2.PostEditor()
            GridView2.UpdateCurrentRow()
        Catch ex As Exception
        End Try
    End Sub

#End Region

#Region "Row Updated"

    ''' <summary>
    ''' Every committed row change recomputes the totals; both editor events above rely on this
    ''' handler.
    ''' </summary>
    Private Sub GridView2_RowUpdated(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.RowObjectEventArgs) Handles GridView2.RowUpdated
        Try
            TotalFormaPgto()
        Catch ex As Exception
        End Try
    End Sub

#End Region

#Region "Atalhos"

    Private Sub FRM_Recebimento_Motoqueiro_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Try
            If e.KeyCode = Keys.Escape Then
                e.Handled = False
                Exit Sub
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Clears the courier, the grid and the totals without asking.
    ''' </summary>
    Private Sub PbMenuLimpa_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuLimpa.Click
        Try
            CancelaTxt()
        Catch ex As Exception
        End Try
    End Sub

#End Region

#Region "Declarações"

    Dim ColunaGrid As String

#End Region

    Private Sub GridControl1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridControl1.Click

    End Sub

    Private Sub txtCodigo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCodigo.TextChanged

    End Sub
End Class
