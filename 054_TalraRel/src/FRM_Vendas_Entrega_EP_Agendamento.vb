' Collects the delivery date, a note and the down-payment entries for the order held in objEP, and
' writes them back to objEP on confirmation. On load, PageLoad builds two in-memory tables. One
' feeds the payment-method combo: cash and cheque with code 1, tickets with code 2 and credit
' cards with code 3. The other is bound to the grid of entered payments, and PageLoad refills it
' from objEP.Sinal. Each Enter in the value box goes through AdicionaPgtoGrid, which checks the
' new value against the order value and calls FinalizaPgtoEntrega once the payments reach it.
' CloseAllowFRM is shared state: payment edits set it False, and CloseFRM refuses to close while
' it is False.
Imports ClassesMisterChefNet.Configuracoes

Public Class FRM_Vendas_Entrega_EP_Agendamento

    'C_ - CONTROLE PARA FECHAR FORMULÁRIO
    Dim CloseAllowFRM As Boolean

    'C_ - CONTROLE DO FOCO INICIAL NA DATA DE AGENDAMENTO
    Dim FocoInicialAgenda As Boolean

    'C_ - DATASET PARA ADICIONAR TEMPO DE ESPERA 
    Dim DsTempo As DataSet
    ''' <summary>
    ''' Holds DtPgto, the table bound to GridControl1. AddLinhaDataSetPgto writes by position, so
    ''' its column order (Pagamento, Valor, Codigo, Tef, IndiceTransacao) must not change.
    ''' </summary>
    Dim DsPgto As DataSet

    'C_ - DATATABLE PARA ADICIONAR VALOR DE TEMPO DE ESPERA NO DATASET "DsTempo" 
    Dim DtTempo As DataTable
    Dim DtPgto As DataTable
    ''' <summary>
    ''' ds and dt hold the payment-method list bound to cbFormaPgto. AddLinhaComboPgto writes into
    ''' ds.Tables(0), so PageLoad must create them before adding any row.
    ''' </summary>
    Dim ds As DataSet
    Dim dt As DataTable

    ' DEFINIR SE O BOTAO DO TEF APRECIA NA TELA
    Public ApresentarTefDLL As Boolean
    Public guidVendaGravar As String

    Public arzCOO As String

    'ESSA VARIAVEL vai ser utilizada para acessar os metodos dentro do formulario, isto por que sera utilizado o FRMAgendamentoEP
    'neste formulario para radastrar uma nova comanda apartir de outro objeto
    Public Formulario As FRM_Vendas_Entrega_EP_Agendamento


    ''' <summary>
    ''' Runs PageLoad last. If PageLoad returns False (any exception inside it), CloseAllowFRM is
    ''' set True and the form closes at once.
    ''' </summary>
    Private Sub FRM_Vendas_Entrega_EP_Agendamento_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try

            'C_ - ADICIONA OPCOES SELECAO PAF
            If ClassesMisterChefNet.Configuracoes.Config.MODO_SISTEMA = ClassesMisterChefNet.Configuracoes.ModoSistema.Varejo Then
                ' The PAF menu entry is added only in Varejo mode; cboMenuPaf_Popup fills menu1's
                ' settings each time it opens.
                cboMenuPaf = menu1.AddMenuPaf(Me.barMenu, Me.bmrMenu, 6, 1)
            End If


            DevExpress.Skins.SkinManager.Default.RegisterAssembly(GetType(DevExpress.UserSkins.TaldaviaMisterChefSkindefault).Assembly)


            ' F11 is unlocked only when all three hold: the configured TEF name, compared in upper
            ' case, is not OUTROS, the TEF licence is on and the caller set ApresentarTefDLL. The
            ' footer text changes to match.
            If ClassesMisterChefNet.Configuracoes.Config.ConfiguracaoTefDll.NomeTef.ToUpper <> "OUTROS" And licenca_TEF And ApresentarTefDLL Then
                FuncoesDados.DesbloqueiaMenu(btnTef, Shortcut.F11)
                Me.lblRodape.Text = "+ - Retirada Balcao  |  * - Desconto  |  F8 - Limpa  |  ENTER - Carrega Diferenca  |  F11 - TEF"
            Else
                Me.lblRodape.Text = " F5 - Confirma e Finaliza  |   F8 - Limpa  |  ENTER - Carrega Diferença "
            End If


            ' PageLoad runs after the TEF unlock above, so its own lock of btnTef can override
            ' that unlock.
            If PageLoad(False) = False Then
                CloseAllowFRM = True
                Me.Close()
                Exit Sub
            End If
        Catch ex As Exception
        
        End Try
    End Sub

    ''' <summary>
    ''' Builds and binds both tables, resets the screen, then restores the date, the note and the
    ''' payments from objEP. It returns True only if every step runs without an exception; otherwise
    ''' it shows and records the error and returns the False set on entry.
    ''' </summary>
    Private Function PageLoad(ByVal MudaLoja As Boolean) As Boolean
        PageLoad = False
        Try

            ' ADICIONA COLUNS NO DATASET
            ds = New DataSet
            dt = New DataTable()

            ' The combo table has a text column for display and a Decimal code column. The code
            ' groups the methods: 1 for cash and cheque, 2 for tickets, 3 for credit cards.
            AddColunaDataSet("Forma de Pagamento", 2, dt)
            AddColunaDataSet("Codigo", 1, dt)
            ds.Tables.Add(dt)

            AddLinhaComboPgto("DINHEIRO", 1)

            AddLinhaComboPgto("CHEQUE", 1)

            Dim dsTicket As New DataSet
            Dim dsCartao As New DataSet
            Dim i As Integer

            ' Tickets come from a stored procedure filtered by the formatted store setting. Rows
            ' whose name is DBNull are skipped, so they never reach the combo.
            dsTicket = FuncoesDados.ComCLS.RetornaDataSet(ClassesMisterChefNet.Configuracoes.Config.ConexaoDados, "Execute Pagamento_Seleciona_Tickets " & FuncoesDados.Formata_Numerico_Dados(ClassesMisterChefNet.ClasseFuncoesGerais.ConfigLoja) & ",''", False, True)

            For i = 0 To dsTicket.Tables(0).Rows.Count - 1
                If Not IsDBNull(dsTicket.Tables(0).Rows(i).Item("Nome Ticket")) Then
                    AddLinhaComboPgto(dsTicket.Tables(0).Rows(i).Item("Nome Ticket"), 2)
                End If
            Next

            dsCartao = FuncoesDados.ComCLS.RetornaDataSet(ClassesMisterChefNet.Configuracoes.Config.ConexaoDados, "Execute Pagamento_Seleciona_Cartoes_Credito " & FuncoesDados.Formata_Numerico_Dados(ClassesMisterChefNet.ClasseFuncoesGerais.ConfigLoja) & ",''", False, True)

            For i = 0 To dsCartao.Tables(0).Rows.Count - 1
                If Not IsDBNull(dsCartao.Tables(0).Rows(i).Item("Nome Cartão")) Then
                    AddLinhaComboPgto(dsCartao.Tables(0).Rows(i).Item("Nome Cartão"), 3)
                End If
            Next

            ' ValueMember is the group code, so cbFormaPgto.SelectedValue is 1, 2 or 3, and
            ' AdicionaPgtoGrid uses it to treat cash and cheque differently.
            Me.cbFormaPgto.DataSource = ds.Tables(0)
            Me.cbFormaPgto.DisplayMember = "Forma de Pagamento"
            Me.cbFormaPgto.ValueMember = "Codigo"

            'A_ - Cria dataset da gridview
            DsPgto = New DataSet
            DtPgto = New DataTable()

            'A_ - Adiciona as colunas no dataset da grade 
            AddColunaDataSet("Pagamento", 2, DtPgto)
            AddColunaDataSet("Valor", 1, DtPgto)
            AddColunaDataSet("Codigo", 1, DtPgto)
            AddColunaDataSet("Tef", 1, DtPgto)
            AddColunaDataSet("IndiceTransacao", 1, DtPgto)

            DsPgto.Tables.Add(DtPgto)

            'A_ - Associa DataSet a gridview
            Me.GridControl1.DataSource = DsPgto.Tables(0)

            'A_ - LIMPA OBJETOS DA TELA
            ClearCamposTela(True)

            ' ClearCamposTela(True) has just called objEP.Limpar, so the date, note and payments
            ' restored below are whatever objEP holds after this call.
            FuncoesDados.objEP.BuscaEntregaProgramada()

            If FuncoesDados.objEP.DataHoraAgendamento <> "" Then
                txtDataAgenda.DateTime = FuncoesDados.objEP.DataHoraAgendamento
            End If

            If FuncoesDados.objEP.Informacao <> "" Then
                Me.txtInformacao.Text = FuncoesDados.objEP.Informacao
            End If

            'A_ - SE HOUVER SINAL JÁ ADICIONADO, ELE MANTÉM ESSA VARIAVEL / OBJETO Local
            For i = 0 To 9

                ' Scans ten Sinal slots. A slot goes back into the grid only when its method,
                ' value and code are all non-blank, so a partly filled slot is skipped.
                If FuncoesDados.objEP.Sinal(i).FormaPgto.Trim.Length > 0 And FuncoesDados.objEP.Sinal(i).Valor.Trim.Length > 0 And FuncoesDados.objEP.Sinal(i).Codigo.Trim.Length > 0 Then
                    AddLinhaDataSetPgto(FuncoesDados.objEP.Sinal(i).FormaPgto, FuncoesDados.objEP.Sinal(i).Valor, FuncoesDados.objEP.Sinal(i).Codigo, FuncoesDados.objEP.Sinal(i).Tef, FuncoesDados.objEP.Sinal(i).IndiceTransacao)
                End If

            Next

            ' Locks btnTef when either the licence or the caller's flag is off, whatever Load
            ' unlocked before.
            If Not licenca_TEF Or Not Me.ApresentarTefDLL = True Then

                FuncoesDados.BloqueiaMenu(btnTef)

            End If

            CalculaTotais()

            ' Bbox1 is disabled whenever objEP reports a printed down payment for the given
            ' argument, and enabled otherwise.
            If FuncoesDados.objEP.ExisteSinalImpresso("") = True Then
                Bbox1.Enabled = False
            Else
                Bbox1.Enabled = True
            End If


            Return True


        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Picks the column type from a code: 1 gives Decimal and 2 gives String. Returns True once the
    ''' column is added; on an error it reports it and returns the False set on entry.
    ''' </summary>
    Private Function AddColunaDataSet(ByVal Coluna As String, ByVal Tipo As Integer, ByVal Table As DataTable) As Boolean
        AddColunaDataSet = False
        Try

            Dim dc As New DataColumn()

            dc.ColumnName = Coluna

            Select Case Tipo
                Case 1
                    dc.DataType = Type.GetType("System.Decimal")
                Case 2
                    dc.DataType = Type.GetType("System.String")
                Case 3
                    dc.DataType = Type.GetType("system.Boolean")
            End Select

            Table.Columns.Add(dc)

            Return True

        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Writes the five values by position into the grid table. Valor arrives as text and is
    ''' converted by the Decimal column, so text that does not convert raises an error, which is
    ''' logged, and no row is added.
    ''' </summary>
    Private Sub AddLinhaDataSetPgto(ByVal Pagamento As String, ByVal Valor As String, ByVal Codigo As Integer, ByVal Tef As Boolean, ByVal IndiceTransacao As Integer)
        Try

            Dim dr As DataRow = DsPgto.Tables(0).NewRow()

            dr.Item(0) = Pagamento
            dr.Item(1) = Valor
            dr.Item(2) = Codigo
            dr.Item(3) = Tef
            dr.Item(4) = IndiceTransacao

            DsPgto.Tables(0).Rows.Add(dr)

        Catch ex As Exception
            FuncoesDados.ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub

    ''' <summary>
    ''' Codigo is passed as text and converted by the Decimal column. Errors here are swallowed, so
    ''' a failed row is simply missing from the combo.
    ''' </summary>
    Private Sub AddLinhaComboPgto(ByVal Pagamento As String, ByVal Codigo As String)
        Try
            Dim dr As DataRow = ds.Tables(0).NewRow()

            dr.Item(0) = Pagamento
            dr.Item(1) = Codigo

            ds.Tables(0).Rows.Add(dr)
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Resets the screen to the state of no payments. Total and remaining are both set to the order
    ''' value, and the down payment is set to 0. When ClearPgto is True, objEP is cleared as well.
    ''' </summary>
    Private Sub ClearCamposTela(ByVal ClearPgto As Boolean)
        Try

            Me.txtValor.Text = ""
            Me.txtInformacao.Text = ""
            Me.txtDataAgenda.DateTime = Now
            Me.txtTotal.Text = objEP.ArmazenaValorPedido
            Me.txtSinal.Text = 0
            Me.txtFalta.Text = objEP.ArmazenaValorPedido
            ' This runs before ClearPgtoEntrega below, so the note shown is objEP's value from
            ' before Limpar.
            Me.txtInformacao.Text = objEP.Informacao
            Me.txtValor.Text = 0

            If ClearPgto Then
                ClearPgtoEntrega()
            End If

            ' Each pass asks DeleteRowGrade to remove the current last row. A row it refuses,
            ' because its down payment is printed or because it is a TEF row, is not removed.
            For x As Integer = 0 To Me.GridView2.DataRowCount - 1
                DeleteRowGrade(Me.GridView2.DataRowCount - 1)
            Next

            FuncoesDados.LimpaeFoco(txtDataAgenda, False)

        Catch ex As Exception

        End Try
    End Sub

    Private Sub ClearPgtoEntrega()
        Try
            objEP.Limpar()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Escape goes through CloseFRM(False), so the TEF check applies. A KeyCode of Keys.None opens
    ''' the calculator and copies its total into txtValor, but only when that total is not empty.
    ''' </summary>
    Private Sub FRM_Vendas_Entrega_EP_Agendamento_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Try

            Select Case e.KeyCode
                Case Keys.Escape
                    CloseFRM(False)

                    e.Handled = False

                    Exit Sub

                Case Keys.None

                    TelaCalculadora()

                    If FuncoesDados.TotalCalculadora <> "" Then
                        Me.txtValor.Text = FuncoesDados.TotalCalculadora

                        FuncoesDados.LimpaeFoco(txtValor, False)
                    End If

                    e.Handled = False

                    Exit Sub
            End Select

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' With confirmado False, any TEF row in the grid stops the close first. After that the form
    ''' closes only when CloseAllowFRM is True. In that case ClearCamposTela(False) clears the
    ''' screen and grid but leaves objEP's data in place.
    ''' </summary>
    Private Sub CloseFRM(ByVal confirmado As Boolean)
        Try

            If confirmado = False Then
                If ChecaTefLista() Then
                    Exit Sub
                End If
            End If

            If CloseAllowFRM Then
                ClearCamposTela(False)
                CloseAllowFRM = True
                Me.Close()
            Else
                MsgBox("Encerre a operação primeiro...", MsgBoxStyle.Exclamation, Config.paf_nome)
            End If

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Returns True at the first grid row whose Tef value is true, after warning the user. With no
    ''' rows, or no TEF rows, it returns False.
    ''' </summary>
    Private Function ChecaTefLista() As Boolean
        For x As Integer = 0 To Me.GridView2.DataRowCount - 1

            If CBool(Me.GridView2.GetRowCellDisplayText(x, "Tef")) = True Then
                MsgBox("Venda iniciada com TEF Confirme a operação!", MsgBoxStyle.Exclamation, Config.paf_nome)
                Return True
            End If

        Next

        Return False
    End Function

    ''' <summary>
    ''' Enter adds the typed value through AdicionaPgtoGrid. The Multiply and Oemplus keys are
    ''' routed to CarregaDiferenca.
    ''' </summary>
    Private Sub txtValor_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtValor.KeyDown
        Try

            If e.KeyCode = Keys.Enter Then
                AdicionaPgtoGrid()
                e.Handled = False

                ' When a payment was added, AdicionaPgtoGrid refreshed txtFalta through
                ' CalculaTotais. A zero here means the payments now equal the order value, so
                ' focus moves on to the note.
                If FuncoesDados.CDbl2(Me.txtFalta.Text) = 0 Then
                    FuncoesDados.LimpaeFoco(txtInformacao, False)
                End If

                Exit Sub

            ElseIf e.KeyCode = Keys.Multiply Or e.KeyCode = Keys.Oemplus Then

                CarregaDiferenca()
                e.Handled = False

                Exit Sub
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
    ''' Validates one payment and adds it to the grid. When the grid total reaches the order value,
    ''' it finalises at once. The first Enter on an empty value only fills in the remaining amount;
    ''' a second Enter adds it.
    ''' </summary>
    Private Sub AdicionaPgtoGrid()
        Try

            'A_ - Valor dos pagamentos menor ou igual ao valor do pedido

            If Me.txtValor.Text = "" And FuncoesDados.CDbl2(Me.ColValor.SummaryText) >= FuncoesDados.CDbl2(objEP.ArmazenaValorPedido) Then


                Exit Sub
            End If

            'A_ - Forma de pagamento não escolhida
            If Me.cbFormaPgto.Text = "" Then
                FuncoesDados.MontaMsgBox("Escolha uma forma de pagamento !", 2, Config.paf_nome)
                Exit Sub
            End If

            'A_ - Verifica se o valor do pagamento não está vazio
            If Me.txtValor.Text = "" Then
                ' Fills in the amount still owed, then selects it so it can be overwritten. For
                ' example, order 100.00 with 30.00 already in the grid gives 70.00.
                Me.txtValor.Text = FormataPreco(FuncoesDados.CDbl2(FuncoesDados.CDbl2(objEP.ArmazenaValorPedido) - FuncoesDados.CDbl2(Me.ColValor.SummaryText)))
                Application.DoEvents()
                Me.txtValor.SelectionStart = 0
                Me.txtValor.SelectionLength = Me.txtValor.Text.Length
                Application.DoEvents()

                Exit Sub
            End If

            'A_ - Verifica se o valor do pagamento não é Zero
            If FuncoesDados.CDbl2(Me.txtValor.Text) = 0 Then
                FuncoesDados.MontaMsgBox("Valor zero não é permitido !", 2, Config.paf_nome)
                Exit Sub
            End If

            'A_ - É igual ao valor do pedido?
            If FuncoesDados.CDbl2(Me.ColValor.SummaryText) = FuncoesDados.CDbl2(objEP.ArmazenaValorPedido) Then
                FuncoesDados.MontaMsgBox("O valor escolhido já é igual ao valor do pedido !", 2, Config.paf_nome)
                Exit Sub
            End If

            'A_ - Ultrapassou o valor do pedido ?
            Dim somaPgto As Double = FuncoesDados.CDbl2(Me.ColValor.SummaryText) + FuncoesDados.CDbl2(Me.txtValor.Text)
            If Me.cbFormaPgto.SelectedValue < 2 Then
                For x As Integer = 0 To Me.GridView2.DataRowCount - 1
                    If Me.GridView2.GetRowCellDisplayText(x, "Pagamento") = Me.cbFormaPgto.Text Then
                        somaPgto = somaPgto - FuncoesDados.CDbl2(Me.GridView2.GetRowCellDisplayText(x, "Valor"))
                        Exit For
                    End If
                Next
            End If
            ' Both sides are rounded to 2 decimals, so floating-point noise in the sum does not
            ' cause a false rejection.
            If Math.Round(somaPgto, 2) > Math.Round(FuncoesDados.CDbl2(objEP.ArmazenaValorPedido), 2) Then
                FuncoesDados.MontaMsgBox("O valor escolhido já ultrapassa o valor do pedido !", 2, Config.paf_nome)
                Exit Sub
            End If
            ' From here on the grid differs from what objEP holds, so closing is blocked until the
            ' payments are finalised or cleared.
            CloseAllowFRM = False
            'A_ - Verifica se já existe uma dessas formas de pagamento no sinal, se sim, será retirado do grid antes de ser inserido o valor atualizado
            If Me.cbFormaPgto.SelectedValue < 2 Then

                For x As Integer = 0 To Me.GridView2.DataRowCount - 1

                    If Me.GridView2.GetRowCellDisplayText(x, "Pagamento") = Me.cbFormaPgto.Text Then

                        'A_ - Pergunta se deseja alterar o valor da forma de pagamento já adicionada
                        If FuncoesDados.MontaMsgBox("A forma de pagamento " + Me.cbFormaPgto.Text + " já foi escolhida, deseja substituir ?", 4, Config.paf_nome) = vbNo Then
                            Exit Sub
                        Else

                            'A_ - Apaga o valor com a forma de pagamento da grade e insere de novo com o valor alterado
                            DeleteRowGrade(x)
                            Exit For

                        End If

                    End If

                Next
            End If

            ' Rows added by hand are marked as non-TEF, so ChecaTefLista and DeleteRowGrade never
            ' treat them as TEF rows.
            AddLinhaDataSetPgto(Me.cbFormaPgto.Text, Me.txtValor.Text, Me.cbFormaPgto.SelectedValue, False, 99)

            FuncoesDados.LimpaeFoco(txtValor, True)

            CalculaTotais()


            ' When the grid reaches the order value, it is finalised automatically without
            ' pressing confirm.
            If FuncoesDados.CDbl2(Me.ColValor.SummaryText) >= FuncoesDados.CDbl2(objEP.ArmazenaValorPedido) Then
                FinalizaPgtoEntrega()
            Else
                Me.cbFormaPgto.Focus()
            End If

        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Sub

    Private Function DeleteRowGradeTef() As Boolean
        Try
            If Me.GridView2.DataRowCount = 0 Then
                Return False
            Else

                Dim acc As Integer = 0

                For x As Integer = 0 To Me.GridView2.RowCount - 1

                    If CBool(Me.GridView2.GetRowCellDisplayText(acc, "Tef")) = True Then
                        Me.GridView2.DeleteRow(acc)
                    Else
                        acc += 1
                    End If

                Next

            End If

        Catch ex As Exception
            FuncoesDados.ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Function

    ''' <summary>
    ''' Linha arrives as text or as a grid row handle and is converted with CInt. Returns False when
    ''' the grid is empty, when the row's method has a printed down payment (a warning is shown) or
    ''' on an error. A TEF row is kept silently, but the method still returns True.
    ''' </summary>
    Private Function DeleteRowGrade(ByVal Linha As String) As Boolean
        DeleteRowGrade = False
        Try

            If Me.GridView2.DataRowCount = 0 Then
                Return False
            Else

                Dim FormaPgto As String = Me.GridView2.GetRowCellDisplayText(CInt(Linha), "Pagamento")

                If VerificaSinalImpresso(FormaPgto) Then
                    Return False
                End If

                'Apaga a linha com a forma de pagamento
                If Not CBool(Me.GridView2.GetRowCellDisplayText(CInt(Linha), "Tef")) Then
                    Me.GridView2.DeleteRow(CInt(Linha))
                End If

                Return True
            End If

        Catch ex As Exception

        End Try
    End Function

    ''' <summary>
    ''' Copies the screen into objEP and sets CloseAllowFRM True on success. Returning False,
    ''' whether from a cancelled card dialog or an error, leaves CloseAllowFRM False, so the form
    ''' stays open.
    ''' </summary>
    Private Function FinalizaPgtoEntrega() As Boolean
        FinalizaPgtoEntrega = False

        Try

            CloseAllowFRM = False

            Dim cont As Integer = 1

            ' objEP.Limpar runs first, so everything written below comes from the current screen
            ' and grid.
            ClearPgtoEntrega()

            'A_ - Adiciona a data e hora para combinar a entrega
            objEP.DataHoraAgendamento = Me.txtDataAgenda.DateTime
            objEP.Falta = Me.txtFalta.Text
            objEP.Informacao = Me.txtInformacao.Text


            ' When the setting asks for card details, each code 3 row opens the card dialog,
            ' numbered in turn 1, 2 and so on. Cancelling any of these dialogs abandons the
            ' finalisation.
            If Config.Config_Entrega_Pedir_Cartao_Credito_Cliente = True Then
                For x As Integer = 0 To Me.GridView2.DataRowCount - 1
                    If FuncoesDados.CDbl2(Me.GridView2.GetRowCellDisplayText(x, "Codigo")) = 3 Then
                        If FuncoesDados.TelaCartaoCreditoCliente(cont, Me.GridView2.GetRowCellDisplayText(x, "Valor"), Me.GridView2.GetRowCellDisplayText(x, "Pagamento")) Then
                            cont = cont + 1
                            Application.DoEvents()
                        Else
                            Return False
                        End If
                    End If
                Next
            End If
            'A_ - Adiciona valores do grid no objeto financeiro para depois gerar o financeiro do pedido
            For x As Integer = 0 To Me.GridView2.DataRowCount - 1

                ' Grid row x goes to Sinal slot x. Only the code, method and value are copied.
                objEP.Sinal(x).Codigo = Me.GridView2.GetRowCellDisplayText(x, "Codigo")
                objEP.Sinal(x).FormaPgto = Me.GridView2.GetRowCellDisplayText(x, "Pagamento")
                objEP.Sinal(x).Valor = Me.GridView2.GetRowCellDisplayText(x, "Valor")
            Next

            CloseAllowFRM = True

            Return True

        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Deletes the focused row through DeleteRowGrade, so the same printed and TEF checks apply.
    ''' The totals are refreshed in GridControl1_KeyUp.
    ''' </summary>
    Private Sub GridView2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridView2.KeyDown
        Try

            If e.KeyCode = Keys.Delete Then
                DeleteRowGrade(Me.GridView2.FocusedRowHandle)
                e.Handled = False

                Exit Sub
            End If

        Catch ex As Exception
        End Try
    End Sub

    Private Sub FRM_Vendas_Entrega_EP_Agendamento_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint
        Try

            ' Paint fires on every repaint, so focus is sent to the date field only once, while
            ' payments are still below the total.
            If FocoInicialAgenda OrElse FuncoesDados.CDbl2(Me.ColValor.SummaryText) >= FuncoesDados.CDbl2(objEP.ArmazenaValorPedido) Then
                Exit Sub
            End If

            ' Set before the focus call, so later repaints do not move focus back to the date.
            FocoInicialAgenda = True
            FuncoesDados.LimpaeFoco(txtDataAgenda, False)

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Shows the calculator modally and then disposes it. The caller reads the result from
    ''' FuncoesDados.TotalCalculadora.
    ''' </summary>
    Private Sub TelaCalculadora()
        Try
            Dim calculadora As New Frm_Calculadora

            calculadora.ShowDialog()
            calculadora.Dispose()


        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Remaining amount = order value - grid Valor summary. All three boxes are formatted with
    ''' 0.00. Returns False when the remaining amount is negative; for example, order 100 and
    ''' payments 120 give -20.00, which BtnMenuConfirma reports as too large a down payment.
    ''' </summary>
    Private Function CalculaTotais() As Boolean
        Dim Falta As Double

        Dim vlrPedido As Double = FuncoesDados.CDbl2(objEP.ArmazenaValorPedido)
        Dim Sinal As Double = FuncoesDados.CDbl2(Me.ColValor.SummaryText)

        Falta = vlrPedido - Sinal

        Me.txtTotal.Text = Format(CDbl(vlrPedido), "0.00").ToString
        Me.txtSinal.Text = Format(CDbl(Sinal), "0.00").ToString
        Me.txtFalta.Text = Format(CDbl(Falta), "0.00").ToString

        If Falta < 0 Then
            Return False
        Else
            Return True
        End If
    End Function


    Private Sub cboFormaPgto_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        Try

            If e.KeyChar = Chr(13) Then

                Me.CloseAllowFRM = False

                Me.txtValor.Text = Me.txtFalta.Text
                SendKeys.Send("{Tab}")
                e.Handled = True

                Exit Sub
            End If

        Catch ex As Exception

        End Try
    End Sub

    Private Sub FRM_Vendas_Entrega_EP_Agendamento_Closed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Closed

    End Sub

    ''' <summary>
    ''' Shows the warning and returns True when objEP reports a printed down payment for the given
    ''' method. An exception returns False, so it does not block.
    ''' </summary>
    Private Function VerificaSinalImpresso(Optional ByVal formaPagamento As String = "") As Boolean
        Try

            If objEP.ExisteSinalImpresso(formaPagamento) Then
                MsgBox("Operação CANCELADA SINAL IMPRESSO!", MsgBoxStyle.Exclamation, Config.paf_nome)
                Return True
            End If

            Return False

        Catch ex As Exception
            Return False
        End Try
    End Function

    'C_ - VERIFICA SE O SINAL INSERIDO É O MÍNIMO
    Private Function VerificaSinalMinimo() As Boolean
        Try
            Dim sinalmin As Double
            Dim vlrSinal As Double
            Dim vlrPedido As Double
            Dim sinalANTES As Double
            'C_ - VERIFICA SE FOI INFORMADO O PERCENTUAL DE SINAL MINIMO 
            sinalmin = ClsEntregaProgramada.retornaVlrSinalMinimo

            If sinalmin <> 0 Then
                'C_ - VERIFICA O VALOR INFORMADO DO SINAL
                vlrSinal = FuncoesDados.CDbl2(Me.ColValor.SummaryText)

                'C_ - VERIFICA O VALOR TOTAL DO PEDIDO
                vlrPedido = FuncoesDados.CDbl2(objEP.ArmazenaValorPedido)
                sinalANTES = FuncoesDados.CDbl2(Me.ColValor.SummaryText)
                'C_ - CALCULA O NOVO SINAL
                sinalmin = (vlrPedido * sinalmin) / 100

                If sinalmin > vlrSinal Then
                    MsgBox("O SINAL MÍNIMO É R$: " + Format(CDbl(sinalmin), "0.00").ToString, MsgBoxStyle.Exclamation, Config.paf_nome)
                    Return True
                End If
            End If
            Return False
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Closes through CloseFRM(False), with the same TEF and CloseAllowFRM checks as Escape.
    ''' </summary>
    Private Sub btnFim_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFim.ItemClick
        Try

            CloseFRM(False)

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Copies the current communication and ECF settings into menu1 every time the PAF menu opens.
    ''' </summary>
    Private Sub cboMenuPaf_Popup(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboMenuPaf.Popup
        Try

            menu1.ComCLS = FuncoesDados.ComCLS
            menu1.UsarECF = FuncoesDados.UsarECF
            menu1.ExibirItensECF = FuncoesDados.ECF_OK

        Catch ex As Exception
            FuncoesDados.ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub

    ''' <summary>
    ''' Runs the checks in order before finalising: the minimum down payment, a date not earlier
    ''' than today, a down payment not above the total, and the G-ECF limit. Any failure shows a
    ''' message and leaves the form open.
    ''' </summary>
    Private Sub BtnMenuConfirma_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnMenuConfirma.ItemClick

    
        'C_ - VERIFICA SE O SINAL DIGITADO + P'GTOS ANTERIORES > PERCENTUAL CONFIGURADO
        If ValorMenorQueSinalMinimo() Then
            ' The configured value is treated as a percentage of the total. For example, a total
            ' of 200.00 at 10 gives 20.00, so a down payment of 15.00 is refused.
            Dim sinalMin As String = ((CDbl(txtTotal.Text) * ClsEntregaProgramada.retornaVlrSinalMinimo) / 100).ToString("###,###,##0.00")
            MontaMsgBox(" O valor de sinal informado é menor do que o mínimo configurado! " & vbNewLine & _
                           " O sinal mínimo é " & sinalMin, 2, Config.paf_nome)
            Exit Sub
        End If

        'A_ - Verifica data e hora menor do que agora irá da uma ressalva e retorna
        If Me.txtDataAgenda.DateTime.Date < System.DateTime.Today Then
            MsgBox("Data da Agendamento é anterior ao dia de Hoje.", MsgBoxStyle.Exclamation, Config.paf_nome)
            Exit Sub
        End If

        If Not CalculaTotais() Then
            MsgBox("SINAL maior que o total do pedido !!!", MsgBoxStyle.Exclamation, Config.paf_nome)
            Exit Sub
        End If

        ' VENDA NAO FUNCIONA COM G-ECF
        If ClassesMisterChefNet.Configuracoes.Config.Config_Perifericos_Modelo_ECF = "G-ECF" AndAlso FuncoesDados.CDbl2(Me.ColValor.SummaryText) > 0 Then
            MsgBox("SINAL não funciona com G-ECF", MsgBoxStyle.Exclamation, Config.paf_nome)
            Exit Sub
        End If

        ' A False result keeps the screen open. CloseFRM(True) skips the TEF check and closes
        ' only if FinalizaPgtoEntrega left CloseAllowFRM True.
        If Not FinalizaPgtoEntrega() Then
            Exit Sub
        End If

        CloseFRM(True)

        CloseAllowFRM = True

    End Sub

    ''' <summary>
    ''' Reads txtTotal and txtSinal, so it relies on CalculaTotais having refreshed them. Both sides
    ''' go through FormataPreco and C_decCampo before the comparison. A configured value of 0 gives
    ''' a minimum of 0.00.
    ''' </summary>
    Private Function ValorMenorQueSinalMinimo() As Boolean

        Dim sinalMin As String = ((CDbl(txtTotal.Text) * ClsEntregaProgramada.retornaVlrSinalMinimo) / 100).ToString("###,###,##0.00")

        If ComCLS.C_decCampo(FormataPreco(txtSinal.Text)) < ComCLS.C_decCampo(FormataPreco(sinalMin)) Then
            Return True
        End If

        Return False
    End Function

    ''' <summary>
    ''' A printed down payment blocks the whole clear; VerificaSinalImpresso shows the message.
    ''' Otherwise the screen and objEP are cleared, the totals are recalculated and closing is
    ''' allowed again.
    ''' </summary>
    Private Sub BtnLimpa_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnLimpa.ItemClick
        If VerificaSinalImpresso() Then
        Else
            ClearCamposTela(True)
            CalculaTotais()

            CloseAllowFRM = True

        End If
    End Sub

    ''' <summary>
    ''' Recalculates after Delete, which GridView2_KeyDown handles first, so the totals reflect the
    ''' row that was removed.
    ''' </summary>
    Private Sub GridControl1_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridControl1.KeyUp
        Try
            If e.KeyCode = Keys.Delete Then
                CalculaTotais()
            End If

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Enter is consumed and turned into a Tab, so focus moves to the next control instead of the
    ''' key reaching the combo.
    ''' </summary>
    Private Sub cbFormaPgto_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cbFormaPgto.KeyPress
        If e.KeyChar = Chr(13) Then
            SendKeys.Send("{Tab}")
            e.Handled = True

            Exit Sub
        End If
    End Sub

    Private Sub btnTef_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnTef.ItemClick
        Try


        Catch ex As Exception
            FuncoesDados.ComCLS.cErro.GravaLogErro(ex, Me, "", False)

        End Try
    End Sub

End Class
