' Suspends and reloads counter-sale orders on the sales form and handles a few menu actions.
' ColocaPendente saves the order on screen as pending under a ticket number and clears the screen.
' CupomPendente and the list button both lead to VendeItemPendente, which rebuilds an order from
' its pending ticket. These routines share UsarCLS.CupomTelaBalcao, UsarCLS.NomeTelaBalcao,
' arzBalcaoPendente and ECF_OK, so the order of assignments between them matters. The other
' handlers guard form closing, keep the form maximized and switch the input mode through
' MudaStatusDigitacao.
Option Strict Off
Option Explicit On
Imports DevExpress.XtraEditors
Partial Public Class FRM_Vendas_Balcao
    Inherits DevExpress.XtraEditors.XtraForm

#Region " Windows Form Designer generated code "

#End Region
    ''' <summary>
    ''' Returns True only if every step succeeds. Any step that returns False exits with False at
    ''' once, and the steps already done are not undone.
    ''' </summary>
    Private Function ColocaPendente() As Boolean
        ColocaPendente = False
        Try
            ' There is nothing to suspend if no order has been started or if the total converts to
            ' 0.
            If ComecoPedido = False Or CDbl2(Me.txtTotal.Text) = 0 Then
                ColocaPendente = False
                Exit Function
            End If

            ' A reloaded order is already pending and reuses its ticket by copying CupomTelaBalcao
            ' into CupomPgto. A new order needs a name and a fresh record first.
            If arzBalcaoPendente Then
                UsarCLS.CupomPgto = UsarCLS.CupomTelaBalcao

                ' The configuration flag decides whether this path runs FrmEvento or prints
                ' through ContaNumeroImprime. A False from the print aborts the suspension.
                If UsarCLS.Config_Balcao_Imprimir_Conferencia_ao_Fazer_Pedido_Pendente = False Then
                    Me.Cursor = Cursors.WaitCursor
                    FrmEvento()
                Else

                    If UsarCLS.ContaNumeroImprime(UsarCLS.ConexaoDados, arzMesa, UsarCLS.FrmVenda, "CAIXA", "C:\Ms\Sellerionet\Sellerionet.ini", "Rot: 2", 0, "", UsarCLS.ConfigUsuarioNome, 0, UsarCLS.TerminalNumero, "", UsarCLS.ConfigEstado, ECF_OK, UsarCLS.Config_Conta_Imprime_Cupom_Senha_Expandido, Nothing, Nothing, Nothing, Nothing, Nothing, False, False, TemBNF(), False) = False Then ColocaPendente = False : Exit Function
                    Me.Cursor = Cursors.WaitCursor
                    Application.DoEvents()
                End If
            Else

                ' Cancelling the name prompt stops the suspension before any record is written.
                If TelaNomePendente("SuspenderPedidoBalcao") = False Then
                    ColocaPendente = False
                    Exit Function
                End If
                Me.Cursor = Cursors.WaitCursor
                Application.DoEvents()
                ' After the insert succeeds, the order is marked pending and CupomPgto is copied
                ' into CupomTelaBalcao. This is the reverse of the other branch, so both values
                ' hold the same ticket whichever branch ran.
                If UsarCLS.NumeroContaInsert(UsarCLS.ConexaoDados, arzMesa, 1, 0, True, "", 0, "", UsarCLS.Config_Balcao_Imprimir_Conferencia_ao_Fazer_Pedido_Pendente, False, "Rot: 2", "C:\Ms\Sellerionet\Sellerionet.ini", "", "", UsarCLS.ConfigUsuarioNome, "", "BALCÃO", 0, UsarCLS.TerminalNumero, "", UsarCLS.ConfigEstado, ECF_OK, UsarCLS.Config_Conta_Imprime_Cupom_Senha_Expandido, "", "", "", "", "", "", False, False, TemBNF(), "") = False Then ColocaPendente = False : Exit Function
                Me.arzBalcaoPendente = True
                UsarCLS.CupomTelaBalcao = UsarCLS.CupomPgto

            End If


            ' These four steps are shared by both branches and run in this fixed order. A failure
            ' stops the steps after it.
            If CancelaCupomFiscal(True) = False Then ColocaPendente = False : Exit Function
            If UsarCLS.CancelaProdutoCanceladoECF(arzMesa, UsarCLS.ConexaoDados, False) = False Then ColocaPendente = False : Exit Function
            If UsarCLS.FinalizaImprimePedido(UsarCLS.ConexaoDados, arzMesa, True, 6, UsarCLS.Config_Conta_Imprime_Cupom_Senha_Expandido, UsarCLS.Config_Vendas_Nao_Imprimir_ProdutosF3, UsarCLS.TerminalNumero, UsarCLS.FrmVenda, UsarCLS.UsandoTouch, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, False, False, UsarCLS.ConfigUsuarioNome, UsarCLS.ConfigLoja, False, UsarCLS.ComPrint, UsarCLS.CupomTelaBalcao, 0, 0, UsarCLS.NomeTelaBalcao) = False Then ColocaPendente = False : Exit Function
            ' SuspendeBalcao receives the ticket and the name set above, together with arzMesa.
            If UsarCLS.SuspendeBalcao(UsarCLS.ConexaoDados, UsarCLS.CupomTelaBalcao, UsarCLS.NomeTelaBalcao, arzMesa, -9999) = False Then ColocaPendente = False : Exit Function

            ' arzBalcaoPendente is True here whichever branch ran, and that value is what ZeraTela
            ' receives.
            Call ZeraTela(arzBalcaoPendente)
            Return True

        Catch ex As Exception
            ' An exception shows its message and leaves the result False, the value set on entry.
            MsgBox(ex.Message)
        Finally
            ' Finally also runs after each early Exit Function, so the cursor is always reset and
            ' focus returns to the input box.
            Me.Cursor = System.Windows.Forms.Cursors.Default
            LimpaeFoco(txtInputDado, False)
        End Try
    End Function


    ''' <summary>
    ''' Switches the input box to ticket-number entry, but only when ValidaEmDigitacao allows it.
    ''' Errors are swallowed silently.
    ''' </summary>
    Private Sub PbMenu_Cupom_Pendente_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenu_Cupom_Pendente.Click
        Dim ValidaTelaPai As Boolean

        Try
            ValidaTelaPai = ValidaEmDigitacao(False)
            If ValidaTelaPai = False Then Exit Sub
            Call MudaStatusDigitacao(PBOperacoes, txtInputDado, "Nº Cupom Pendente", 8, "")
            Call LimpaeFoco(txtInputDado, True)
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Loads a pending order from the ticket number typed in txtInputDado. It returns True only
    ''' when VendeItemPendente succeeds.
    ''' </summary>
    Private Function CupomPendente() As Boolean
        CupomPendente = False
        Try
            ' A blank entry, or one that converts to 0, is rejected before the database is
            ' queried.
            If CDbl2(txtInputDado.Text) = 0 Then
                MontaMsgBox("Digite um número de cupom válido!", 2, UsarCLS.paf_nome)
                Exit Function
            End If

            ' The stored procedure returns its results in UsarCLS.Retorno1 and Retorno2. Retorno1
            ' equal to 0 means no such ticket, and Retorno2 is used as the order name.
            If UsarCLS.ProcuraCampoBD("Rows", "Nome Balcão Pendente", UsarCLS.ConexaoDados, "Execute Balcao_Pendente_F8 " & crtNumero(txtInputDado.Text), False) = False Then CupomPendente = False : Exit Function
            If CDbl2(UsarCLS.Retorno1) = 0 Then
                MontaMsgBox("Número de cupom não encontrado!", 2, UsarCLS.paf_nome)
                Exit Function
            End If

            ' Loading into a non-empty list would mix two orders, and would replace the ticket
            ' number of the order on screen.
            If Me.lstProduto.Items.Count <> 0 Then
                MsgBox("Encerre o pedido atual primeiro...", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                Exit Function
            End If

            ' The ticket and name must be set before VendeItemPendente runs, because that routine
            ' reads CupomTelaBalcao to choose the items to load.
            UsarCLS.CupomTelaBalcao = txtInputDado.Text
            UsarCLS.NomeTelaBalcao = UsarCLS.Retorno2

            Call MudaStatusDigitacao(PBOperacoes, txtInputDado, "Código", 13, "")
            ' Passing True skips the validation and the list screen, because the ticket is already
            ' chosen.
            If VendeItemPendente(True) Then CupomPendente = True : Exit Function

            CupomPendente = False

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function


    ''' <summary>
    ''' Uses the default SemGrade = False, so the user picks the order from the pending list.
    ''' </summary>
    Private Sub PbMenuLista_Balcao_Pendente_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuLista_Balcao_Pendente.Click
        Try
            Call VendeItemPendente()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' SemGrade False shows the pending list first. SemGrade True expects UsarCLS.CupomTelaBalcao
    ''' to be set already. Each item is added to lstProduto and, with a fiscal printer in use, may
    ''' be sent to it first.
    ''' </summary>
    Private Function VendeItemPendente(Optional ByVal SemGrade As Boolean = False) As Boolean
        Dim i As Integer, IMPRESSO As Integer, UNIDADE As String

        VendeItemPendente = False
        Try
            ' The list button reaches this routine directly, so the check for an empty list is
            ' repeated here.
            If Me.lstProduto.Items.Count <> 0 Then
                MsgBox("Encerre o pedido atual primeiro...", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                LimpaeFoco(txtInputDado, False)
                Exit Function
            End If

            If SemGrade = False Then
                If ValidaEmDigitacao(False) = False Then
                    VendeItemPendente = False
                    Exit Function
                End If
                ' Cancelling the list returns True with nothing loaded, so the caller treats it as
                ' a normal exit.
                If TelaNomePendente("ListaPendentes") = True Then
                    FrmEvento()
                Else
                    Return True
                End If
            End If

            ' An empty ticket also ends with True and loads nothing.
            If Trim(UsarCLS.CupomTelaBalcao) = "" Then
                Return True
            End If

            ' The ticket is validated, and then CupomBalcaoUpdate is called with it and arzMesa,
            ' before any item is read.
            If UsarCLS.ValidaStatusNumero(UsarCLS.ConexaoDados, UsarCLS.CupomTelaBalcao, UsarCLS.TerminalNumero, UsarCLS.FrmVenda, True, False) = False Then
                VendeItemPendente = False
                Exit Function
            End If

            If UsarCLS.CupomBalcaoUpdate(UsarCLS.ConexaoDados, UsarCLS.CupomTelaBalcao, arzMesa) = False Then
                VendeItemPendente = False
                Exit Function
            End If


            txtInputDado.Enabled = False
            Call ZeraCampoProduto()

            Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
            FrmEvento()
            Dim DsItensPendente As New DataSet
            ' Fetches the order's items for this ticket and store. Each row becomes one entry in
            ' lstProduto.
            DsItensPendente = UsarCLS.RetornaDataSet(UsarCLS.ConexaoDados, "Execute Balcao_Pendente_Seleciona_Produtos " & crtNumero(UsarCLS.CupomTelaBalcao) & "," & crtNumero(UsarCLS.ConfigLoja), False)
            ' Each Armazena field is assigned only when its column is not DBNull. A null column
            ' therefore keeps the value from the previous row, or the field's earlier value on the
            ' first row.
            For i = 0 To DsItensPendente.Tables(0).Rows.Count - 1
                If Not IsDBNull(DsItensPendente.Tables(0).Rows(i).Item("Código Produto")) Then
                    ArmazenaCodigo = DsItensPendente.Tables(0).Rows(i).Item("Código Produto")
                End If
                If Not IsDBNull(DsItensPendente.Tables(0).Rows(i).Item("Nome Produto")) Then
                    ArmazenaProduto = DsItensPendente.Tables(0).Rows(i).Item("Nome Produto")
                End If
                If Not IsDBNull(DsItensPendente.Tables(0).Rows(i).Item("Quantidade")) Then
                    ArmazenaQuantidade = DsItensPendente.Tables(0).Rows(i).Item("Quantidade")
                End If
                If Not IsDBNull(DsItensPendente.Tables(0).Rows(i).Item("Preço")) Then
                    ArmazenaPreco = DsItensPendente.Tables(0).Rows(i).Item("Preço")
                End If
                If Not IsDBNull(DsItensPendente.Tables(0).Rows(i).Item("Contador Inteiros")) Then
                    ArmazenaContador = DsItensPendente.Tables(0).Rows(i).Item("Contador Inteiros")
                End If
                If Not IsDBNull(DsItensPendente.Tables(0).Rows(i).Item("Unidade")) Then
                    UNIDADE = DsItensPendente.Tables(0).Rows(i).Item("Unidade")
                End If

                ' The flag is inverted. Impresso True gives IMPRESSO 0, and False gives 1; that
                ' value is passed to ProdutoListaADD. IMPRESSO also keeps the previous row's value
                ' when the column is null.
                If Not IsDBNull(DsItensPendente.Tables(0).Rows(i).Item("Impresso")) Then
                    If DsItensPendente.Tables(0).Rows(i).Item("Impresso") = True Then
                        IMPRESSO = 0
                    Else
                        IMPRESSO = 1
                    End If
                End If
                If UsarCLS.UsandoECF Then
                    If UsarCLS.Config_Vendas_Regime_Especial Then
                        ' Under the special regime, the coupon check and the management report run
                        ' only while the list is still empty, which means only before the first
                        ' row is added. No item is sent to the printer on this path.
                        If UsarCLS.ComPAF And Me.lstProduto.Items.Count = 0 Then
                            If UsarECF.CupomFiscalAbreValida(UsarCLS.Config_Perifericos_Modelo_ECF, "", UsarCLS.ConfigEstado, UsarCLS.Config_Perifericos_Serie_ECF, False, "", "", UsarCLS.ComPAF, UsarCLS.ConexaoDadosLocal, UsarCLS.Config_Perifericos_Numero_ECF, UsarCLS.Config_Data_Movimento_ECF, UsarCLS.CaixaNumero, UsarCLS.ConfigLoja, False, False) = False OrElse UsarECF.ImprimeRelatorioGerencialECF(UsarCLS.Config_Perifericos_Modelo_ECF, TextoAbreECF(), "REG. DE VENDA", UsarCLS.ConfigEstado, UsarCLS.ComPAF, UsarCLS.Config_Perifericos_Serie_ECF, UsarCLS.ConexaoDadosLocal, UsarCLS.Config_Data_Movimento_ECF, UsarCLS.CaixaNumero, UsarCLS.ConfigLoja, UsarCLS.Config_Perifericos_Numero_ECF, True) = False Then
                                ' If opening fails, the result of TemBNF decides what happens.
                                ' True sets ECF_OK False and asks about emergency mode. False
                                ' shows an error and stops.
                                If TemBNF() = True Then
                                    ECF_OK = False
                                Else
                                    MsgBox("Erro ao abrir no ECF !", MsgBoxStyle.Critical, "ECF")
                                    Exit Function
                                End If
                                If MsgBox("Problemas com o ECF, deseja operar no modo emergencial ?" & Chr(13) & Chr(13) & "Caso escolha sim, não esqueça de anotar os documentos emitidos no seu livro RUDFTO !", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "ECF") = MsgBoxResult.Yes Then
                                Else
                                    MsgBox("Erro ao abrir no ECF !", MsgBoxStyle.Critical, "ECF")
                                    Exit Function
                                End If
                            Else
                                ECF_OK = True
                                Call frmAlerta()
                            End If
                        End If
                    Else
                        ' In the normal regime, the coupon is opened only for the first row,
                        ' optionally after collecting consumer data. Later rows reuse the ECF_OK
                        ' result set here.
                        If Me.lstProduto.Items.Count = 0 Then

                            If UsarCLS.Config_Pedir_Dados_Consumidor_ECF Then
                                If TelaProcuraClienteECFNFD() = False Then
                                    VendeItemPendente = False
                                    Exit Function
                                End If
                            End If


                            If UsarECF.CupomFiscalAbreValida(UsarCLS.Config_Perifericos_Modelo_ECF, CPFClienteECF, UsarCLS.ConfigEstado, UsarCLS.Config_Perifericos_Serie_ECF, UsarCLS.Config_Perifericos_Checar_Venda_Bruta, NomeClienteECF, EnderecoClienteECF, UsarCLS.ComPAF, UsarCLS.ConexaoDadosLocal, UsarCLS.Config_Perifericos_Numero_ECF, UsarCLS.Config_Data_Movimento_ECF, UsarCLS.CaixaNumero, UsarCLS.ConfigLoja, True, False) = False Then
                                If TemBNF() = True Then
                                    ECF_OK = False
                                Else
                                    VendeItemPendente = False
                                    Exit Function
                                End If
                                ' A failure reported as "ERRO VENDA BRUTA" stops the load without
                                ' offering emergency mode.
                                If UsarECF.RetornoErro = "ERRO VENDA BRUTA" Then
                                    VendeItemPendente = False
                                    Exit Function
                                Else
                                    If MsgBox("Problemas com o ECF, deseja operar no modo emergencial ?" & Chr(13) & Chr(13) & "Caso escolha sim, não esqueça de anotar os documentos emitidos no seu livro RUDFTO !", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "ECF") = MsgBoxResult.Yes Then
                                        ' Emergency mode continues only after TelaNotaFiscalNumero
                                        ' succeeds. Otherwise the load stops.
                                        If TelaNotaFiscalNumero() = False Then
                                            VendeItemPendente = False
                                            Exit Function
                                        Else

                                        End If
                                    Else
                                        VendeItemPendente = False
                                        Exit Function
                                    End If

                                End If
                            Else
                                ECF_OK = True
                                Call frmAlerta()
                            End If
                        End If


                        ' Items are sent to the printer only while ECF_OK is True. In emergency
                        ' mode they are only added to the list.
                        If ECF_OK Then
                            If UsarECF.PreparaItemECF(UsarCLS.Config_Perifericos_Modelo_ECF, "", UsarCLS.ConfigLoja, ArmazenaCodigo, ArmazenaQuantidade, ArmazenaPreco, "0", CPFClienteECF, UsarCLS.ConfigEstado, UsarCLS.Config_Perifericos_Serie_ECF, True, UsarCLS.Config_Perifericos_Checar_Venda_Bruta, UsarCLS.Config_Perifericos_Imprimir_Conferencia_Produtos, UsarCLS.Config_Vendas_Regime_Especial, NomeClienteECF, EnderecoClienteECF, UsarCLS.ComPAF, UsarCLS.ConexaoDados, UsarCLS.Config_Perifericos_Numero_ECF, UsarCLS.Config_Data_Movimento_ECF, UsarCLS.CaixaNumero, UsarCLS.ConexaoDadosLocal, 0, 0, 0, False) = False Then
                                VendeItemPendente = False
                                Exit Function
                            End If
                            Me.ArmazenaImpressoFiscal = True
                            Me.ArmazenaSerieFiscal = UsarCLS.Config_Perifericos_Serie_ECF
                        End If
                    End If
                End If
                If ProdutoListaADD(Me.lstProduto, ArmazenaCodigo, ArmazenaProduto, ArmazenaQuantidade, ArmazenaPreco, "", ArmazenaContador, "", "", "", IMPRESSO, False, 0, "", False, UNIDADE) = False Then
                    VendeItemPendente = False
                    Exit Function
                End If
                ' The counter box takes the row's contador, and the item count grows by one per
                ' row. For example, three rows raise txtNumeroItens by 3.
                Me.txtContadorInteiros.Text = Me.ArmazenaContador
                Me.txtNumeroItens.Text = CDbl2(Me.txtNumeroItens.Text) + 1
                ZeraCampoProduto()
                NumeroContadorGlobal = Me.txtContadorInteiros.Text
            Next
            ' Totals are recalculated once, after every row has been added.
            If PropertyCalculaNumero(arzMesa, txtSubtotal, txtServico, txtDesconto, txtTotal, txtContadorInteiros, UsarCLS.FrmVenda, txtTaxaEntrega, 0) = False Then
                VendeItemPendente = False
                Exit Function
            End If
            If EspacoListaADD(Me.lstProduto, 4) = False Then
                VendeItemPendente = False
                Exit Function
            End If

            Cor_Linha = 1

            ' Marking the order as pending makes a later ColocaPendente take the branch that
            ' reuses this ticket instead of creating a new one.
            Me.arzBalcaoPendente = True
            VendeItemPendente = True
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            Me.Cursor = System.Windows.Forms.Cursors.Default
            LimpaeFoco(txtInputDado, True)
        End Try
    End Function


    ''' <summary>
    ''' The form closes only while AllowClose is True. Every other close request is cancelled.
    ''' </summary>
    Private Sub FRM_Vendas_Balcao_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        Try

            If AllowClose Then
                e.Cancel = False
            Else
                e.Cancel = True
            End If

        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' Any resize, including a minimize, sets the window back to maximized.
    ''' </summary>
    Private Sub FRM_Vendas_Balcao_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        Try
            Me.WindowState = FormWindowState.Maximized

        Catch ex As Exception
        End Try
    End Sub

    Private Sub PbMenuCardapio_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuCardapio.Click
        Try


            Call AbreCardapio()
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' The Ctrl+C shortcut is removed while the menu screen is open, and Finally restores it even
    ''' after an error.
    ''' </summary>
    Private Sub AbreCardapio()
        Try


            Me.PbMenuCardapio.Shortcut = Shortcut.None
            txtInputDado.Enabled = False
            TelaCardapio(0, "Cardápio", False, False, "")

            ' A code picked from the menu is used only in "Código" input mode. It is put in the
            ' input box and processed as if the user had typed it and pressed Enter.
            If ArmazenaCodigoCardapio <> "" And PBOperacoes.Text = "Código" Then
                txtInputDado.Text = ArmazenaCodigoCardapio
                Call SelecionaProdutoDigitado()
                AnalisaEnter()
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            Me.PbMenuCardapio.Shortcut = Shortcut.CtrlC
            LimpaeFoco(txtInputDado, False)
        End Try

    End Sub

    Private Sub PbMenuTransferir_Para_Mesa_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuTransferir_Para_Mesa.Click
        Try

            Call SolicitaTransf(True)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub PbMenuTransferir_Para_Cartao_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuTransferir_Para_Cartao.Click
        Try
            Call SolicitaTransf(False)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Switches to a transfer prompt only in "Código" mode with at least one item. The Mesa
    ''' argument changes only the prompt text; both prompts use mode 14. In every other case nothing
    ''' happens.
    ''' </summary>
    Private Sub SolicitaTransf(ByVal Mesa As Boolean)
        Try
            If PBOperacoes.Text = "Código" And CDbl2(txtNumeroItens.Text) > 0 Then
                If Mesa Then
                    Call MudaStatusDigitacao(PBOperacoes, txtInputDado, "Transferir para Mesa...", 14, "")
                Else
                    Call MudaStatusDigitacao(PBOperacoes, txtInputDado, "Transferir para Cartão...", 14, "")
                End If
            Else
            End If
        Catch ex As Exception

        End Try
    End Sub


End Class
