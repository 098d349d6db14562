' Reloads a parked counter order into the current sale and, where a fiscal printer (ECF) is in
' use, opens a fiscal coupon and sends each item to it before listing it. VendeItemPendente stages
' one item at a time in form-level Armazena* fields. Each field is filled from a dataset row, read
' by PreparaItemECF and ProdutoListaADD, then cleared by ZeraCampoProduto before the next row. The
' other handlers block closing unless AllowClose is set, maximize the window again on resize, feed
' a code picked from the menu into the normal input path, and put the input line into a transfer
' prompt mode.
Imports DevExpress.XtraBars
Imports ClassesDraveDex.Configuracoes
Imports DevExpress.XtraGrid
Imports System.Data.SqlClient
Imports MenuPaf
Imports System.ComponentModel
Imports AxACTIVEZIPLib
Imports System.Data.DataRowExtensions
Imports System.Drawing.Imaging
Imports System.Drawing.Printing
Imports Controles
Imports RenbeTia
Imports System.Web
Imports BellaTo
Imports RalreTix.Models
Imports ClassesDraveDex
Imports DevExpress.XtraEditors

Partial Public Class FRM_Vendas_Balcao
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    '''     Esta Variável recebe o valor de txtContadoreInteiros.Text (Tela), utilizo
    '''     para ajustar o contador conforme aumento a Qtde de Produtos na Mesa.
    ''' </summary>
    ''' <remarks></remarks>
    Dim Contador As String
    ''' <summary>
    ''' Staged discount for the current item: read from "Valor Desconto" of each pending row, then
    ''' increased by that row's descontoSocioTorcedor before it reaches the ECF and the item list.
    ''' </summary>
    Dim ArmazenaDesconto As Decimal

    ''' <summary>
    ''' Returns True when loading finishes, and also when there is nothing to load (picker cancelled
    ''' or empty coupon number). Validation, status, update, ECF and list failures return False.
    ''' Early exits that assign nothing, and exceptions caught before the end, fall back to the
    ''' Boolean default False. With SemGrade True, typed-input validation and the picker are skipped
    ''' and the coupon already held in ComCLS.CupomTelaBalcao is used.
    ''' </summary>
    Private Function VendeItemPendente(ByVal SemGrade As Boolean, Optional ByVal ModoBackGround As Boolean = False) As Boolean

        Try
            ' Pending orders are read from the shared database, so loading is refused when the
            ' terminal is offline.
            If ComCLS.TerminalOffLine = True Then
                MsgBox("Função não disponível em modo off-line!", vbInformation, Config.paf_nome)
                LimpaeFoco(txtInputDado, False)
                Exit Function
            Else : End If
            Dim RstBuscaPendente As DataSet
            ' Loading is only allowed on an empty item list, so that pending items are not mixed
            ' into an order already being typed.
            If lstProduto.Items.Count = 0 Then
            Else
                MsgBox("Encerre o pedido atual primeiro...", MsgBoxStyle.Exclamation, Config.paf_nome)
                LimpaeFoco(txtInputDado, False)
                Exit Function
            End If
            If SemGrade = True Then
            Else
                If ValidaEmDigitacao(False) = False Then
                    VendeItemPendente = False
                    Exit Function
                Else : End If
                ' TelaNomePendente lets the operator choose the pending order; cancelling counts
                ' as "nothing to do" and returns True, not an error.
                If TelaNomePendente("ListaPendentes") Then
                    FrmEvento()
                Else
                    VendeItemPendente = True
                    Exit Function
                End If
            End If
            ' An empty coupon number means no pending order was selected, so nothing is loaded and
            ' the call still succeeds.
            If Trim(ComCLS.CupomTelaBalcao) = "" Then
                VendeItemPendente = True
                Exit Function
            End If
            ' The coupon's status is checked, and the coupon is then updated with arzMesa, before
            ' any item is read; either failure stops before the list is touched.
            If ComCLS.ValidaStatusNumero(Config.ConexaoDados, ComCLS.CupomTelaBalcao, Config.TerminalNumero, ComCLS.FrmVenda, True, False) = False Then
                VendeItemPendente = False
                Exit Function

            Else
            End If
            If ComCLS.CupomBalcaoUpdate(Config.ConexaoDados, ComCLS.CupomTelaBalcao, arzMesa) = False Then
                Return False
            End If
            ' Input stays disabled while rows are replayed so typing cannot interleave with them;
            ' the Finally block re-enables and refocuses it.
            txtInputDado.Enabled = False
            Call ZeraCampoProduto()
            Me.Cursor = Cursors.WaitCursor
            Call FrmEvento()

            RstBuscaPendente = New DataSet
            ' Both arguments go through crtNumero before being concatenated into the procedure
            ' call. The first row supplies the member CPF for the whole order.
            RstBuscaPendente = ComCLS.RetornaDataSet(Config.ConexaoDados, "Execute Balcao_Pendente_Seleciona_Produtos " & FuncoesDados.crtNumero(ComCLS.CupomTelaBalcao) & "," & crtNumero(ClasseFuncoesGerais.ConfigLoja), False, True)
            If RstBuscaPendente.Tables(0).Rows.Count > 0 Then
                ' A member is only looked up when that feature is active and the first row
                ' actually carries a cpfSocioTorcedor value.
                If ComCLS.VerificarSocioTorcedor() AndAlso Not IsDBNull(RstBuscaPendente.Tables(0).Rows(0)("cpfSocioTorcedor")) Then
                    ComCLS.SocioTorcedor.AssociadoAtual = ComCLS.SocioTorcedor.EncontrarAssociado(Convert.ToInt64(RstBuscaPendente.Tables(0).Rows(0)("cpfSocioTorcedor")))
                End If
            End If
            Dim BalcaoPendente As String = ""
            Dim UnidMedida As String
            Dim localImpresso As Integer
            Dim I As Integer
            Dim SubGrupo As String

            For I = 0 To RstBuscaPendente.Tables(0).Rows.Count - 1
                ' GuidVendaGravar comes from the first row only; it is later passed to
                ' PreparaItemECF and CalculaDescontoCombo for every item.
                If I = 0 Then
                    GuidVendaGravar = RstBuscaPendente.Tables(0).Rows(I)("GuidVenda")
                End If
                ' Only SubGrupo and descontoItem are reset on each row. The other staged values
                ' keep the previous row's content when the current column is DBNull.
                SubGrupo = ""
                If Not IsDBNull(RstBuscaPendente.Tables(0).Rows(I).Item("Nome Balcão Pendente")) Then
                    BalcaoPendente = RstBuscaPendente.Tables(0).Rows(I).Item("Nome Balcão Pendente")
                End If
                ' For this special customer name, the coupon number is kept in _numPedidoTopay so
                ' the flow at the end of the method can continue that order; for any other name it
                ' is cleared.
                If BalcaoPendente = "CLIENTE TOPAY" Then
                    If Not IsDBNull(RstBuscaPendente.Tables(0).Rows(I).Item("Nº Cupom Balcão")) Then
                        _numPedidoTopay = RstBuscaPendente.Tables(0).Rows(I).Item("Nº Cupom Balcão")

                    End If
                Else
                    _numPedidoTopay = ""
                End If
                If Not IsDBNull(RstBuscaPendente.Tables(0).Rows(I).Item("Código Produto")) Then
                    ArmazenaCodigo = RstBuscaPendente.Tables(0).Rows(I).Item("Código Produto")
                Else
                End If
                If Not IsDBNull(RstBuscaPendente.Tables(0).Rows(I).Item("Nome Produto")) Then
                    ArmazenaProduto = RstBuscaPendente.Tables(0).Rows(I).Item("Nome Produto")
                Else
                End If
                If Not IsDBNull(RstBuscaPendente.Tables(0).Rows(I).Item("Quantidade")) Then
                    ArmazenaQuantidade = RstBuscaPendente.Tables(0).Rows(I).Item("Quantidade")
                Else
                End If
                If Not IsDBNull(RstBuscaPendente.Tables(0).Rows(I).Item("Preço Original")) Then
                    ArmazenaPreco = RstBuscaPendente.Tables(0).Rows(I).Item("Preço Original")
                Else
                End If

                If Not IsDBNull(RstBuscaPendente.Tables(0).Rows(I).Item("AcrescimoFracionado")) Then
                    acrescimoFracionadoItem = RstBuscaPendente.Tables(0).Rows(I).Item("AcrescimoFracionado")
                Else
                End If


                If Not IsDBNull(RstBuscaPendente.Tables(0).Rows(I).Item("Valor Desconto")) Then
                    ArmazenaDesconto = RstBuscaPendente.Tables(0).Rows(I).Item("Valor Desconto")
                Else
                End If
                If Not IsDBNull(RstBuscaPendente.Tables(0).Rows(I).Item("Contador Inteiros")) Then
                    ArmazenaContador = RstBuscaPendente.Tables(0).Rows(I).Item("Contador Inteiros")
                Else
                End If
                If Not IsDBNull(RstBuscaPendente.Tables(0).Rows(I).Item("Unidade")) Then
                    UnidMedida = RstBuscaPendente.Tables(0).Rows(I).Item("Unidade")
                Else
                End If
                If Not IsDBNull(RstBuscaPendente.Tables(0).Rows(I).Item("Subgrupo")) Then
                    SubGrupo = RstBuscaPendente.Tables(0).Rows(I).Item("Subgrupo")
                Else
                End If
                ' The stored flag is inverted: Impresso True gives localImpresso 0 and False gives
                ' 1. This is the value passed to ProdutoListaADD. A null flag keeps the previous
                ' row's value, which starts at 0.
                If Not IsDBNull(RstBuscaPendente.Tables(0).Rows(I).Item("Impresso")) Then
                    If RstBuscaPendente.Tables(0).Rows(I).Item("Impresso") = True Then
                        localImpresso = 0
                    Else
                        localImpresso = 1
                    End If
                End If
                ' Per-row member discount; it is passed to the list on its own and also added into
                ' ArmazenaDesconto.
                Dim descontoItem As Decimal = 0D
                If Not IsDBNull(RstBuscaPendente.Tables(0).Rows(I).Item("descontoSocioTorcedor")) Then
                    descontoItem = Convert.ToDecimal(RstBuscaPendente.Tables(0).Rows(I).Item("descontoSocioTorcedor"))
                End If
                If Not IsDBNull(RstBuscaPendente.Tables(0).Rows(I).Item("GuidVenda")) Then
                    ArmazenaGuidVenda = RstBuscaPendente.Tables(0).Rows(I).Item("GuidVenda").ToString
                End If
                'Carrega pontos Fidelidade
                If Config.Config_Fidelidade_FidelidadeWeb And Config.Licenca_FidelidadeWeb Then
                    FidelidadeWeb.GetCpfClienteFidelidade(ArmazenaGuidVenda)
                    FidelidadeWeb.CarregarPontoFidelidade(ClienteEcfNfe.CPF, False)
                End If
                If ComCLS.UsandoECF = True Then
                    ' Under the special sales regime, all fiscal-printer handling is skipped and
                    ' the row goes straight to the list.
                    If Config.Config_Vendas_Regime_Especial = True Then
                        GoTo vai
                    Else : End If
                    ' The coupon is opened only while the list is still empty, that is, for the
                    ' first row. Later rows skip to adiciona and reuse the ECF_OK set for the
                    ' first one.
                    If lstProduto.Items.Count = 0 Then
                        ' Consumer data is only asked for interactively; background mode never
                        ' opens the customer screen here.
                        If Config.Config_Pedir_Dados_Consumidor_ECF = True And ModoBackGround = False Then
                            If TelaProcuraClienteECFNFD(False, False, ModoContingencia, "", "", "", True) = False Then
                                VendeItemPendente = False
                                Exit Function
                            End If
                        End If
                        ' When no CPF was given, the identification flag is on, the ECF model
                        ' string contains one of the two model names checked, and today is on or
                        ' after the fixed cutoff, the customer screen opens again. If the CPF is
                        ' still empty, loading is refused.
                        If ClienteEcfNfe.CPF = "" And Config.Config_Vendas_RS_Obriga_ID_Consumidor = True And (InStr(Config.Config_Perifericos_Modelo_ECF, "DARUMA") > 0 Or InStr(Config.Config_Perifericos_Modelo_ECF, "BEMATECH") > 0) And DateValue(FuncoesDados.CDate2(CStr(Now))) >= DateValue("01/01/2013") Then
                            TelaProcuraClienteECFNFD(InStr(UCase(ComCLS.FrmVenda), "TOUCH") > 0, True, ModoContingencia, "", "", "", True)
                            If ClienteEcfNfe.CPF = "" Then
                                FuncoesDados.MontaMsgBox("Conforme legislação em vigor (RS), é obrigatório informar o CPF/CPNJ do cliente.", 2, Config.paf_nome)
                                VendeItemPendente = False
                                Exit Function
                            End If
                        End If
                        ' With no ECF serial known yet, the printer is checked in a loop. The loop
                        ' ends when the check fails, when a serial appears, or when the operator
                        ' declines a retry, which leads to nao_adiciona.
                        If Config.Config_Perifericos_Serie_ECF.Trim = "" And ModoBackGround = False AndAlso ModoContingencia = False Then
                            Do While True
                                If TelaChecaECF(False, ModoBackGround) = False Then
                                    Exit Do
                                End If
                                If Config.Config_Perifericos_Serie_ECF.Trim <> "" Then
                                    Exit Do
                                End If
                                If MsgBox("Erro ao verificar o ECF, tentar novamente ?", MsgBoxStyle.Question Or MsgBoxStyle.YesNo Or MsgBoxStyle.DefaultButton2, Config.paf_nome) <> MsgBoxResult.Yes Then
                                    'SE NÃO QUER TENTAR DE NOVO, SAI SEM ESCREVER EM CHEQUE
                                    GoTo nao_adiciona
                                End If
                            Loop
                        Else : End If
                        ' In contingency mode an invoice number is asked for instead of opening a
                        ' coupon; once it is given, items are added as fiscal.
                        If ModoContingencia Then
                            If TelaNotaFiscalNumero(False, False) = False Then
                                VendeItemPendente = False
                                Exit Function
                            Else
                                Call frmAlerta()
                                GoTo adiciona
                            End If
                        End If
                        ' For the "G-ECF" model no fiscal coupon is opened; ECF_OK is set directly
                        ' so items still go through PreparaItemECF.
                        If Config.Config_Perifericos_Modelo_ECF = "G-ECF" Then
                            'SE FOR GERENCIAL NÃO ESTÁ ABRINDO CUPOM FISCAL
                            'JÁ ESTÁ A NIVEL DE SQL AO GERAR PENDENTE TBM,NÃO HÁ CLIENTES INFORMADOS( AQUI),A VARIAVEL É INTEIRA SE ERRO DÁ PANE NO COMANDO
                            ECF_OK = True
                            Call frmAlerta()
                            GoTo adiciona
                        Else
                            Dim cpf As String , Nome_Cli As String , End_cli As String ,Cidade_Cli As String
                            ' Customer name, address and city are only printed on the coupon when
                            ' CpfNoCupomFiscal is set; otherwise empty strings are sent.
                            cpf = IIf(ClienteEcfNfe.CpfNoCupomFiscal, ClienteEcfNfe.CPF, "")
                            
                            Nome_Cli = IIf(ClienteEcfNfe.CpfNoCupomFiscal, ClienteEcfNfe.Nome, "")
                            End_cli = IIf(ClienteEcfNfe.CpfNoCupomFiscal, ClienteEcfNfe.EnderecoNumero, "")
                            Cidade_Cli = IIf(ClienteEcfNfe.CpfNoCupomFiscal, ClienteEcfNfe.Cidade, "")

                            If UsarECF.CupomFiscalAbreValida(Config.Config_Perifericos_Modelo_ECF, cpf, Config.ConfigEstado, Config.Config_Perifericos_Serie_ECF, Config.Config_Perifericos_Checar_Venda_Bruta, Nome_Cli, Cidade_Cli, End_cli, ComCLS.comTempECF, Config.ConexaoDadosLocal, Config.Config_Perifericos_Numero_ECF, Config.Config_Data_Movimento_ECF, Config.CaixaNumero, ClasseFuncoesGerais.ConfigLoja, True, False, True, 0) Then
                                ECF_OK = True
                                Call frmAlerta()
                                GoTo adiciona
                            Else: GoTo nao_adiciona
                            End If
                        End If
' Every path through this label returns False. Without TemBNF it returns at once; with it, a
' gross-sale error returns silently, and any other ECF problem shows the blocking message first.
nao_adiciona:
                        If FuncoesDados.TemBNF() Then
                            ECF_OK = False
                        Else
                            VendeItemPendente = False
                            Exit Function
                        End If
                        If UsarECF.RetornoErro = "ERRO VENDA BRUTA" Then
                            VendeItemPendente = False
                            Exit Function
                        End If
                        MessageBox.Show(Me, "Problemas com o ECF, não será permitida a venda.", Config.paf_aplicativo, MessageBoxButtons.OK, MessageBoxIcon.Hand)
                        VendeItemPendente = False
                        Exit Function
                    End If
adiciona:
                    ' Example: a "Valor Desconto" of 2.00 plus a member discount of 1.50 stages
                    ' 3.50. That total is sent to the ECF as text and to the list.
                    ArmazenaDesconto += descontoItem
                    ' Items reach the fiscal printer only when the coupon, G-ECF or contingency
                    ' step set ECF_OK; a PreparaItemECF failure ends the load.
                    If ECF_OK Then
                        If Not UsarECF.PreparaItemECF(Config.Config_Perifericos_Modelo_ECF, "", ClasseFuncoesGerais.ConfigLoja, ArmazenaCodigo, ArmazenaQuantidade, ArmazenaPreco, ArmazenaDesconto.ToString, ClienteEcfNfe.CPF, Config.ConfigEstado, Config.Config_Perifericos_Serie_ECF, True, Config.Config_Perifericos_Checar_Venda_Bruta, Config.Config_Perifericos_Imprimir_Conferencia_Produtos, Config.Config_Vendas_Regime_Especial, ClienteEcfNfe.Nome, ClienteEcfNfe.Endereco, ComCLS.comTempECF, Config.ConexaoDados, Config.Config_Perifericos_Numero_ECF, Config.Config_Data_Movimento_ECF, Config.CaixaNumero, Config.ConexaoDadosLocal, 0, 0, 0, False, True, True, GuidVendaGravar.ToString) Then
                            Return False
                            Exit Function
                        End If
                        ' Marks the staged item as fiscally printed, together with the serial of
                        ' the ECF that printed it.
                        ArmazenaImpressoFiscal = True
                        ArmazenaSerieFiscal = Config.Config_Perifericos_Serie_ECF

                    End If
                End If
' Target of the special-regime jump: each row, fiscal or not, ends up here to be added to the
' visible item list.
vai:            If Not ProdutoListaADD(lstProduto, ArmazenaCodigo, ArmazenaProduto, ArmazenaQuantidade, ArmazenaPreco, "", ArmazenaContador, "", "", "", localImpresso, False, 0, "", False, UnidMedida, False, False, "", False, descontoItem, _
                                            SubGrupo, ArmazenaDesconto, "") Then
                    Return False
                    Exit Function
                End If
                ' The counter shown follows each row's "Contador Inteiros", and the item count
                ' grows by one per row. For example, three rows add 3. NumeroContadorGlobal
                ' mirrors the counter text.
                txtContadorInteiros.Text = ArmazenaContador
                lblNumeroItens.Text = FuncoesDados.CDbl2(lblNumeroItens.Text) + 1
                Call ZeraCampoProduto()
                NumeroContadorGlobal = txtContadorInteiros.Text
            Next
            ' Once every row is listed, combo discounts are worked out over the whole list. Totals
            ' are then recalculated with the combo value, so these two steps must stay after the
            ' loop.
            Call CalculaDescontoCombo(comboDesconto, lstProduto, 0, 0D, 0, 0D, lblDesconto, txtDesconto, CDec(txtTotal.Text), Me.GuidVendaGravar)
            If Not PropertyCalculaNumero(arzMesa, txtSubtotal, txtServico, txtDesconto, txtTotal, txtContadorInteiros, ComCLS.FrmVenda, txtTaxaEntrega, 0, comboDesconto.Resumo.ValorCombos, 0, 0, False, ComCLS.DescontoTrocaFidelidade) Then
                Return False
                Exit Function
            End If
            ' A failure to add the spacing after the items also makes the load return False.
            If Not EspacoListaADD(lstProduto, 5) Then
                Return False
                Exit Function
            Else
            End If
            ' The form is flagged as holding a pending counter order, which is what lets other
            ' code on this form tell a reloaded order from a new one.
            Cor_Linha = 1
            arzBalcaoPendente = True
            VendeItemPendente = True
            ' For the special customer name, an Enter key press on the input field is simulated so
            ' the order continues as if the operator had confirmed it.
            If BalcaoPendente = "CLIENTE TOPAY" Then
                _pedidoTopay = True
                Dim k As New KeyEventArgs(Keys.Enter)
                txtInputDado_KeyDown(Nothing, k)
            Else
                _pedidoTopay = False
                _numPedidoTopay = ""
            End If

        Catch ex As Exception
            ' The error is shown and the function returns whatever it held at that moment; before
            ' the final steps that is False.
            MsgBox(ex.Message)
        Finally
            ' Runs on every exit, including the early ones, so the cursor is reset and the input
            ' field is re-enabled and refocused.
            Me.Cursor = Cursors.Default
            FuncoesDados.LimpaeFoco(txtInputDado, True)
        End Try
    End Function
    Private Sub FRM_Vendas_Balcao_Closing(ByVal sender As Object, ByVal e As CancelEventArgs) Handles Me.Closing
        Try
            ' The form can only close after AllowClose has been set; any other close request is
            ' cancelled.
            If AllowClose = True Then
                e.Cancel = False
            Else
                e.Cancel = True
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Atualisa tela ao maginificar janela
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub FRM_Vendas_Balcao_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' carregouForm keeps resize events fired while the form is still loading from calling
        ' MaximizarJanela.
        If carregouForm Then
            MaximizarJanela()
        End If
    End Sub
    
    
    ''' <summary>
    '''     Esta sub-rotina ajuda a abrir os cardápios da GrupoBox via Menu-Strip,
    '''     Toolbar assim como através do Teclado.
    ''' </summary>
    Private Sub btnMenuCardapio_ItemClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnMenuCardapio.ItemClick
        ' Errors from the picker are swallowed here; AbreCardapio shows its own messages.
        Try
            AbreCardapio()
        Catch ex As Exception
        End Try
    End Sub
    Private Sub AbreCardapio()
        Try
            ' The shortcut is cleared while the picker is open so it cannot open a second one; the
            ' Finally block sets Ctrl+C again.
            btnMenuCardapio.ItemShortcut = New BarShortcut(Keys.None)
            txtInputDado.Enabled = False
            Call TelaCardapio(0, "Cardápio", False, False, ComecoPedido, False, "", 0, False)
            ' A code picked from the menu is only used while the input is in code mode. It is fed
            ' in as if typed, then selected and confirmed with the same routines as keyboard
            ' entry.
            If Not ArmazenaCodigoCardapio = "" And lblOperacoes.Text = "Código" Then
                txtInputDado.Text = ArmazenaCodigoCardapio
                Call SelecionaProdutoDigitado()
                Call AnalisaEnter(False)
            Else
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            btnMenuCardapio.ShortCut = Shortcut.CtrlC
            FuncoesDados.LimpaeFoco(txtInputDado, False)
        End Try
    End Sub
    Private Sub btnMenuTransferir_Para_Mesa_ItemClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnMenuTransferir_Para_Mesa.ItemClick
        Try
            SolicitaTransf(True)
        Catch ex As Exception
        End Try
    End Sub
    Private Sub btnMenuTransferir_Para_Cartao_ItemClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnMenuTransferir_Para_Cartao.ItemClick
        Try
            SolicitaTransf(False)
        Catch ex As Exception
        End Try
    End Sub
    Private Sub SolicitaTransf(ByVal Mesa As Boolean)
        Try
            ' Transfers are only offered in code mode with at least one item on the order;
            ' otherwise nothing changes.
            If lblOperacoes.Text = "Código" And FuncoesDados.CDbl2(lblNumeroItens.Text) > 0 Then
                ' Only the label and the prompt text change here, putting the input line into a
                ' transfer mode for either a table or a card; exceptions are swallowed.
                If Mesa Then
                    'TIPO: MESA
                    Call FuncoesDados.MudaStatusDigitacao(lblOperacoes, txtInputDado, "Transferir para Mesa...", 14, "", True)
                Else
                    'TIPO: CARTAO
                    Call FuncoesDados.MudaStatusDigitacao(lblOperacoes, txtInputDado, "Transferir para Cartão...", 14, "", True)
                End If
            Else
            End If
        Catch ex As Exception
        End Try
    End Sub
End Class
