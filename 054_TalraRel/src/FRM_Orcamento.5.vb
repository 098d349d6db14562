' Runs a keyboard-driven quotation entry screen whose current step is kept in the text of
' lblOperacoes. Each Enter press advances a step chain from customer lookup through product code,
' note type, price and quantity, then adds the item to both the list view and OrcamentoAtual.Itens
' and returns to the code step. The down arrow cycles the lookup mode among phone, CPF, CNPJ,
' quotation number and sales-quote number. ItemAtual and OrcamentoAtual hold the shared state, and
' FrmErase and LimpaArmazenaProdutos reset it. Every routine here logs its exceptions through
' cErro instead of letting them escape.
Imports GalreVia
Imports SegurancaMisterChef
Imports ClassesMisterChefNet
Imports ClassesMisterChefNet.Configuracoes

Partial Public Class FRM_Orcamento
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Dispatches on the step label. Each branch validates the input and returns early without
    ''' changing the label, so the user retries the same step; on success it relabels the step so
    ''' the next Enter runs the following branch. Branches that Exit Sub skip HabilitaMenuOperacao;
    ''' only the customer lookup, Quantidade and the two number searches reach it.
    ''' </summary>
    Private Sub AnalisaEnter()
        Try
            Select Case lblOperacoes.Text

                Case "Telefone", "CPF", "CNPJ"
                    If Not String.IsNullOrEmpty(txtInputDado.Text) Then
                        ' A failed lookup returns before the step changes, so the same search mode
                        ' stays active for a new attempt; on success the step becomes Código and
                        ' AcaoUsuario becomes 2.
                        If BuscaCliente(txtInputDado.Text) = False Then Return 'verifica se achou cliente usando a tecla Enter, caso não, volta para nova busca
                        FuncoesDados.MudaStatusDigitacao(lblOperacoes, txtInputDado, "Código", 14)
                        Me.AcaoUsuario = 2
                    End If

                Case "Código"
                    ' Input rejected by ChecaTxtNumerico2 is cleared and the step stays on Código.
                    If Not FuncoesDados.ChecaTxtNumerico2(txtInputDado.Text, 14, False) Then
                        FuncoesDados.LimpaeFoco(txtInputDado)
                        Exit Sub
                    End If
                    ' A 13-character entry with nothing displayed yet goes to Verifica_Produto,
                    ' and any other non-empty entry goes to SelecionaProdutoDigitado, where
                    ' lblExibicao still being empty means not found. If lblExibicao already holds
                    ' text, neither lookup runs and the product already selected is used.
                    If txtInputDado.Text.Length = 13 And lblExibicao.Text = "" Then
                        If Not Verifica_Produto() Then
                            MsgBox("Produto não cadastrado !", MsgBoxStyle.Information, "Mister Chet.net")
                            Exit Sub
                        End If
                    ElseIf lblExibicao.Text = "" And txtInputDado.Text <> "" Then
                        SelecionaProdutoDigitado(txtInputDado.Text)
                        If lblExibicao.Text = "" Then
                            MsgBox("Produto não cadastrado !", MsgBoxStyle.Information, "Mister Chet.net")
                            Exit Sub
                        End If
                    End If

                    ' For weighable products the scale reading, formatted to 3 decimals, becomes
                    ' the quantity; an empty reading leaves the quantity untouched, and the Preço
                    ' step later turns a zero quantity into 1.
                    If ArmazenaPesavel Then
                        Dim PesoPesavel As String = Balanca.LeituraBalanca
                        If PesoPesavel <> "" Then ItemAtual.Quantidade = Decimal.Parse(FuncoesDados.ComCLS.FormataCasasDecimais(PesoPesavel, 3))
                    End If

                    Me.lblOperacoes.Text = "Tipo de Nota"
                    Me.txtInputDado.Visible = False
                    Me.cbTipoNota.Visible = True

                    Me.cbTipoNota.Items.Clear()

                    ' Items that allow identification can only take note type 2; all others get
                    ' types 1, 3 and 4. SelectedIndex 0 preselects the first entry, so the Tipo de
                    ' Nota step always finds a selected item.
                    If Me.ItemAtual.PermiteIdentificacao Then
                        Me.cbTipoNota.Items.Add(New ItemCombo(2, "Comodato"))
                    Else
                        Me.cbTipoNota.Items.Add(New ItemCombo(1, "Venda"))
                        Me.cbTipoNota.Items.Add(New ItemCombo(3, "Consignação"))
                        Me.cbTipoNota.Items.Add(New ItemCombo(4, "Bonificação"))
                    End If

                    ' These are property names on ItemCombo, which the combo uses for display text
                    ' and value.
                    Me.cbTipoNota.DisplayMember = "DisplayMember"
                    Me.cbTipoNota.ValueMember = "ValueMember"

                    Me.cbTipoNota.SelectedIndex = 0

                    Me.cbTipoNota.Focus()
                    Exit Sub

                Case "Tipo de Nota"
                    'grava tipo de nota e vai pra preço
                    Dim item As ItemCombo = DirectCast(cbTipoNota.SelectedItem, ItemCombo)
                    ' The stored value string is parsed and cast to the TipoNota enum, so "3"
                    ' becomes TipoNota value 3. The price box is then prefilled with the
                    ' registered price in two decimals.
                    ItemAtual.TipoNota = CType(Integer.Parse(item.ValueMember), TipoNota)
                    MudaStatusDigitacao(lblOperacoes, txtInputDado, "Preço", 14)
                    Me.txtInputDado.Text = FuncoesDados.FormatarNumero2Casas(Me.ItemAtual.Preco.ToString(), True)
                    Me.txtInputDado.Formatacao = Controles.TextoNumerico.TipoFormatacao.Preco
                    Me.cbTipoNota.Visible = False
                    Me.txtInputDado.Visible = True
                    FuncoesDados.LimpaeFoco(txtInputDado, False)
                    Exit Sub

                Case "Preço"
                    Dim vm As Object = New Orcamento

                    ' vm is declared As Object, so ConsultaValorEstoque is resolved at run time. A
                    ' typed price above the returned value throws, and the outer Catch logs it
                    ' with no message box, leaving the step on Preço.
                    Dim valor As Decimal = vm.ConsultaValorEstoque(ItemAtual.CodigoProduto)
                    Dim vprod As Decimal

                    vprod = 0
                    ' Text that cannot be parsed leaves vprod at 0, which the check below reports
                    ' as a missing price.
                    Try
                        vprod = Decimal.Parse(txtInputDado.Text)
                    Catch ex As Exception

                    End Try

                    If vprod > valor Then
                        Throw New Exception("Produto com preço de venda diferente como o preço de venda cadastrado!")
                    End If

                    If vprod = 0 Then
                        MsgBox("Informe o preço do produto!", MsgBoxStyle.Exclamation, "Mister Chet.net")
                        Exit Sub
                    End If

                    ' When the item has a registered price, a higher entry is refused, and a lower
                    ' one needs approval on the password screen, otherwise the box reverts to the
                    ' registered price. The difference is stored as a per-unit discount:
                    ' registered 10.00 and typed 8.50 give ValorDesconto 1.50. A registered price
                    ' of 0 instead takes the typed price with no discount.
                    If Me.ItemAtual.Preco <> 0 Then
                        If Me.ItemAtual.Preco < vprod Then
                            MsgBox("Preço máximo desse produto é de " & FuncoesDados.FormatarNumero2Casas(Me.ItemAtual.Preco.ToString(), True) & "!", MsgBoxStyle.Information, "Mister Chet.net")
                            Exit Sub
                        ElseIf Me.ItemAtual.Preco <> vprod AndAlso Not FuncoesDados.TelaPassword(False, "APLICAR DESCONTO ITEM", "Gravar", True) Then
                            Me.txtInputDado.Text = Format(Me.ItemAtual.Preco, "###,###,##0.00")
                            Exit Sub
                        End If
                        Me.ItemAtual.ValorDesconto = (Me.ItemAtual.Preco - vprod)
                    ElseIf Me.ItemAtual.Preco = 0 And vprod > 0 Then
                        'valor 0 usado apenas para consulta de preço
                        Me.ItemAtual.Preco = vprod
                    End If

                    If Me.ItemAtual.Quantidade = 0 Then Me.ItemAtual.Quantidade = 1

                    MudaStatusDigitacao(lblOperacoes, txtInputDado, "Quantidade", 6)
                    ' With fractional sale the prefill shows the current quantity in 3 decimals;
                    ' otherwise it shows "1", which replaces any scale reading once Enter is
                    ' pressed.
                    If ArmazenaVendaFracionada Then
                        txtInputDado.Text = FuncoesDados.FormataQTDE3(Me.ItemAtual.Quantidade.ToString())
                    Else
                        txtInputDado.Text = "1"
                    End If
                    FuncoesDados.LimpaeFoco(txtInputDado, False)
                    Exit Sub

                Case "Quantidade"
                    ' The quantity is kept to 3 decimals. A zero value, a value above
                    ' ArmazenaQtdeMaxima (checked only when that limit is positive), or a fraction
                    ' where fractional sale is off keeps the step on Quantidade.
                    Me.ItemAtual.Quantidade = FuncoesDados.ComCLS.FormataCasasDecimais(FuncoesDados.C_decCampo(Me.txtInputDado.Text), 3)

                    If ItemAtual.Quantidade = 0 Then
                        MsgBox("Quantidade inválida!", MsgBoxStyle.Information, Config.paf_nome)
                        Exit Sub
                    End If

                    If ArmazenaQtdeMaxima > 0 Then
                        If ItemAtual.Quantidade > ArmazenaQtdeMaxima Then
                            MsgBox("Qtde máxima permitida: " & ArmazenaQtdeMaxima, MsgBoxStyle.Information, Config.paf_nome)
                            Exit Sub
                        End If
                    End If

                    If ArmazenaVendaFracionada = False And Not FuncoesDados.ComCLS.VerificaVendaFracionada(ItemAtual.Quantidade.ToString()) Then
                        MsgBox("Este produto não permite quantidade fracionada !", MsgBoxStyle.Information, Config.paf_nome)
                        Exit Sub
                    End If


                    ' PartidaDesconto keeps the per-unit discount, and the stored discount becomes
                    ' a line total: 1.50 per unit with quantity 3 gives 4.50.
                    Dim PartidaDesconto As Decimal = ItemAtual.ValorDesconto
                    If ItemAtual.Quantidade <> 1 Then
                        ItemAtual.ValorDesconto = CDec(ItemAtual.ValorDesconto * ItemAtual.Quantidade)
                    End If

                    Dim cpfLoja As String = "0"

                    ' subtotal is the net unit price, for example 10.00 − 1.50 = 8.50, and is
                    ' passed with the quantity to the supporter discount calculation.
                    Dim subtotal As Decimal = Me.ItemAtual.Preco - PartidaDesconto

                    ' The supporter discount is computed only when the feature is configured, a
                    ' member has been consulted, that member's CPF is non-zero and the note type
                    ' is Venda. The result is then added to the line discount.
                    If FuncoesDados.ComCLS.VerificarSocioTorcedor() Then
                        'está configurado socio torcedor

                        If FuncoesDados.ComCLS.SocioTorcedor.AssociadoAtual IsNot Nothing Then
                            'algum sócio foi consultado
                            If FuncoesDados.ComCLS.SocioTorcedor.AssociadoAtual.Cpf <> 0 Then
                                'é um socio torcedor
                                cpfLoja = FuncoesDados.ComCLS.SocioTorcedor.AssociadoAtual.Cpf
                                ItemAtual.DescontoSocioTorcedor = 0
                                If ItemAtual.TipoNota = TipoNota.Venda Then
                                    ItemAtual.DescontoSocioTorcedor = FuncoesDados.ComCLS.SocioTorcedor.CalcularDescontoSocioTorcedor(ItemAtual.CodigoProduto, subtotal, ItemAtual.Quantidade)
                                End If
                            End If
                        End If
                    End If
                    ItemAtual.ValorDesconto += ItemAtual.DescontoSocioTorcedor

                    ' If IncluirItem fails, the discount goes back to the per-unit value saved
                    ' above, so another Enter on Quantidade scales it from the same starting
                    ' figure.
                    If Not Me.IncluirItem() Then
                        ItemAtual.ValorDesconto = PartidaDesconto
                        txtInputDado.Focus()
                        Exit Sub
                    End If
                    If OrcamentoAtual.Itens Is Nothing Then OrcamentoAtual.Itens = New ArrayList
                    ' The row is built from ItemAtual, and the clone returned by Clone is what
                    ' goes into Itens. ItemAtual is then cleared so the Código step starts a new
                    ' product.
                    AdicionarItemNaLista(ItemAtual)
                    Me.OrcamentoAtual.Itens.Add(Me.ItemAtual.Clone())
                    Me.ItemAtual = Nothing
                    MudaStatusDigitacao(lblOperacoes, txtInputDado, "Código", 14)

                Case "Nº Orçamento"
                    If txtInputDado.Text <> "" Then
                        PesquisaOrcamento(Convert.ToDouble(txtInputDado.Text), False)
                    End If

                Case "Nº Cotação de Vendas"
                    If txtInputDado.Text <> "" Then
                        PesquisaOrcamento(Convert.ToDouble(txtInputDado.Text), True)
                    End If


                ' A zero amount is refused, and a failed CaixaTrocoExtra keeps the step. On
                ' success the form returns to Telefone lookup, and DoEvents lets the screen
                ' repaint before the cash drawer calls.
                Case "Troco Extra"
                    If FuncoesDados.C_dblCampo(txtInputDado.Text) = 0 Then
                        MsgBox("Digite um valor de troco válido !", MsgBoxStyle.Exclamation, Config.paf_nome)
                        Exit Sub
                    End If
                    If Not FuncoesDados.CaixaTrocoExtra(Config.ConexaoDadosLocal, txtInputDado.Text) Then
                        FuncoesDados.LimpaeFoco(txtInputDado, False)
                        Exit Sub
                    End If
                    lblExibicao.Text = ""
                    FuncoesDados.MudaStatusDigitacao(Me.lblOperacoes, txtInputDado, "Telefone", 50)
                    Application.DoEvents()
                    FuncoesDados.GavetaDinheito(False)
                    FuncoesDados.ControleGaveta()
                    Exit Sub

                ' Same flow as Troco Extra, but the local and main connections, the venda form
                ' reference and the "DINHEIRO" label go to CaixaRealizaSangria.
                Case "Sangria"
                    If FuncoesDados.C_dblCampo(txtInputDado.Text) = 0 Then
                        MsgBox("Digite um valor de sangria válido !", MsgBoxStyle.Exclamation, Config.paf_nome)
                        Exit Sub
                    End If
                    If Not FuncoesDados.CaixaRealizaSangria(Config.ConexaoDadosLocal, Config.ConexaoDados, txtInputDado.Text, FuncoesDados.ComCLS.FrmVenda, True, "DINHEIRO", False, "") Then
                        FuncoesDados.LimpaeFoco(txtInputDado, False)
                        Exit Sub
                    End If
                    lblExibicao.Text = ""
                    FuncoesDados.MudaStatusDigitacao(Me.lblOperacoes, txtInputDado, "Telefone", 50)
                    Exit Sub

            End Select

            HabilitaMenuOperacao()

        Catch ex As Exception
            FuncoesDados.ComCLS.cErro.GravaLogErro(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Each press moves to the next lookup mode in the cycle Telefone → CPF → CNPJ → Nº Orçamento →
    ''' Nº Cotação de Vendas → Telefone, setting the input formatting and MaxLength for that mode.
    ''' TipoBuscaCliente changes only on entering CPF, CNPJ or Telefone, so both number modes keep
    ''' the CNPJ value. Any other step label leaves the form unchanged apart from
    ''' HabilitaMenuOperacao.
    ''' </summary>
    Private Sub AnalisaSetaParaBaixo()
        Try
            Select Case lblOperacoes.Text
                Case "Telefone"
                    Me.TipoBuscaCliente = TipoBuscaCliente.CPF
                    lblOperacoes.Text = "CPF"
                    Me.txtInputDado.Formatacao = Controles.TextoNumerico.TipoFormatacao.CPF
                    Me.txtInputDado.MaxLength = 20
                    FuncoesDados.LimpaeFoco(txtInputDado)
                Case "CPF"
                    Me.TipoBuscaCliente = TipoBuscaCliente.CNPJ
                    Me.txtInputDado.Formatacao = Controles.TextoNumerico.TipoFormatacao.CNPJ
                    Me.txtInputDado.MaxLength = 30
                    lblOperacoes.Text = "CNPJ"
                    FuncoesDados.LimpaeFoco(txtInputDado)
                Case "CNPJ"
                    Me.txtInputDado.Formatacao = Controles.TextoNumerico.TipoFormatacao.NumeroRemessa
                    Me.txtInputDado.MaxLength = 400
                    lblOperacoes.Text = "Nº Orçamento"
                    FuncoesDados.LimpaeFoco(txtInputDado)
                Case "Nº Orçamento"
                    Me.txtInputDado.Formatacao = Controles.TextoNumerico.TipoFormatacao.NumeroRemessa
                    Me.txtInputDado.MaxLength = 400
                    lblOperacoes.Text = "Nº Cotação de Vendas"
                    FuncoesDados.LimpaeFoco(txtInputDado)
                Case "Nº Cotação de Vendas"
                    Me.txtInputDado.Formatacao = Controles.TextoNumerico.TipoFormatacao.NumeroRemessa
                    Me.txtInputDado.MaxLength = 400
                    Me.TipoBuscaCliente = TipoBuscaCliente.Telefone
                    lblOperacoes.Text = "Telefone"
                    FuncoesDados.LimpaeFoco(txtInputDado)
            End Select
            HabilitaMenuOperacao()
        Catch ex As Exception
            FuncoesDados.ComCLS.cErro.GravaLogErro(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' With no row selected this returns the last row index, or −1 for an empty list; otherwise it
    ''' returns the index of the first selected row. It has no declared return type, so it returns
    ''' Object.
    ''' </summary>
    Private Function RetornaLinhaSelecionada()
        Dim i As Integer

        If Me.lstProduto.SelectedItems.Count = 0 Then
            Return Me.lstProduto.Items.Count - 1
        Else

            For i = 0 To Me.lstProduto.Items.Count
                If Me.lstProduto.Items.Item(i).Selected Then
                    Return i
                End If
            Next
        End If

    End Function

    ''' <summary>
    ''' Builds an EXEC of ORCAMENTO_TrocarEstado with the quotation number, store code, user name
    ''' and the state value 1. The form is cleared and the confirmation shown only when
    ''' InserirRegistroIdentity returns True.
    ''' </summary>
    Private Sub CancelaOrcamento()
        Try
            Dim IdExec As Integer
            Dim str As String = "Execute ORCAMENTO_TrocarEstado "
            str = str & crtNumero(OrcamentoAtual.Numero)
            str = str & "," & Formata_Texto_Dados(OrcamentoAtual.CodigoLoja)
            str = str & "," & Formata_Texto_Dados(Config.ConfigUsuarioNome)
            str = str & "," & 1
            If Not FuncoesDados.ComCLS.InserirRegistroIdentity(Config.ConexaoDados, str, IdExec) Then Exit Sub
            Me.FrmErase()

            MsgBox("Orçamento cancelado!", vbInformation, Config.paf_nome)

        Catch ex As Exception
            FuncoesDados.ComCLS.cErro.GravaLogErro(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Uses the first-column text of the selected row, or of the last row, as the product code,
    ''' together with the form's store code. It shows quantity, unit and name from the first result
    ''' row; an empty result shows nothing.
    ''' </summary>
    Private Sub PesquisaEstoque()
        Dim dsEstoque As New DataSet
        Dim linhaSelecionada As Integer
        Dim str As String
        Dim txtEstoque As String
        Try
            str = "Execute [ORCAMENTO_ESTOQUE] "
            linhaSelecionada = RetornaLinhaSelecionada()
            str = str & crtNumero(lstProduto.Items(linhaSelecionada).Text)
            str = str & "," & crtNumero(Me.codigoLoja)
            dsEstoque = FuncoesDados.ComCLS.RetornaDataSet(Config.ConexaoDados, str, False, True)
            If dsEstoque.Tables(0).Rows.Count > 0 Then
                txtEstoque = "Há " & Convert.ToString(dsEstoque.Tables(0).Rows(0).Item("quantidade estoque")) & " " & Convert.ToString(dsEstoque.Tables(0).Rows(0).Item("unidade")) & " em Estoque." & vbNewLine
                txtEstoque = txtEstoque & "Produto : " & Convert.ToString(dsEstoque.Tables(0).Rows(0).Item("nome produto"))
                MsgBox(txtEstoque, vbInformation, Config.paf_nome)
            End If
            dsEstoque.Dispose()
        Catch ex As Exception
            FuncoesDados.ComCLS.cErro.GravaLogErro(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Brings the form back to its starting state: no current item or quotation, empty list and
    ''' customer fields, zero totals, OrcamentoOperacao 0, AcaoUsuario 1, Status 0, and the Telefone
    ''' lookup step. Code that runs after this must not expect OrcamentoAtual to exist.
    ''' </summary>
    Private Sub FrmErase()
        Try
            ItemAtual = Nothing
            OrcamentoAtual = Nothing
            txtInputDado.Text = ""
            Me.lstProduto.Items.Clear()
            Me.txtSubtotal.Text = FuncoesDados.FormataPreco(0)
            Me.txtDesconto.Text = FuncoesDados.FormataPreco(0)
            Me.txtTaxaEntrega.Text = FuncoesDados.FormataPreco(0)
            Me.txtTotal.Text = FuncoesDados.FormataPreco(0)
            Me.txtNome.Text = String.Empty
            Me.txtNumero.Text = String.Empty
            Me.txtComplemento.Text = String.Empty
            Me.txtEndereco.Text = String.Empty
            Me.txtBairro.Text = String.Empty
            Me.txtUF.Text = String.Empty
            Me.txtCidade.Text = String.Empty
            Me.txtObservacao.Text = String.Empty
            lblNumPedido.Text = ""
            lblEstadoPedido.Text = ""
            Me.lblNumDAV.Text = String.Empty
            Me.cbTipoNota.Visible = False
            txtInputDado.Visible = True
            OrcamentoOperacao = 0
            AcaoUsuario = 1
            Status = 0
            ImpressoECF = False
            lblExibicao.Text = Nothing
            Me.TipoBuscaCliente = TipoBuscaCliente.Telefone

            FuncoesDados.MudaStatusDigitacao(lblOperacoes, txtInputDado, "Telefone", 14)
            HabilitaMenuOperacao()
            txtInputDado.Focus()
        Catch ex As Exception
            FuncoesDados.ComCLS.cErro.GravaLogErro(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' ValidaEmDigitacao can block closing before the user is asked. AllowClose is set to True,
    ''' FrmVenda is cleared and the timer is stopped, all before Me.Close runs.
    ''' </summary>
    Private Sub CloseFRM()
        Try
            If Not ValidaEmDigitacao(False) Then
                txtInputDado.Focus()
                Exit Sub
            End If

            If MsgBox("Encerrar esta tela ?", MsgBoxStyle.YesNo, Config.paf_nome) = MsgBoxResult.No Then
                FuncoesDados.LimpaeFoco(txtInputDado, False)
                Exit Sub
            End If
            AllowClose = True
            FuncoesDados.ComCLS.FrmVenda = Nothing
            timer_Orcamento.Enabled = False
            Me.Close()
        Catch ex As Exception
            FuncoesDados.ComCLS.cErro.GravaLogErro(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Drops the product in progress and returns to the Código step; items already in
    ''' OrcamentoAtual stay as they are.
    ''' </summary>
    Private Sub LimpaArmazenaProdutos()
        Try
            lblExibicao.Text = ""
            ItemAtual = Nothing
            FuncoesDados.MudaStatusDigitacao(lblOperacoes, txtInputDado, "Código", 14)
        Catch ex As Exception
            FuncoesDados.ComCLS.cErro.GravaLogErro(ex, Me, , False)
        End Try
    End Sub

    ''' <summary>
    ''' Column order matters: code, name, quantity, price, subtotal, discount percent, discount
    ''' value, note type text, sequence, cancelled flag "1"/"0", numeric note type, BaixaOnLine and
    ''' supporter discount. PesquisaEstoque reads column 0 as the product code, and EnsureVisible
    ''' scrolls to the new row.
    ''' </summary>
    Private Sub AdicionarItemNaLista(ByVal item As ItemOrcamento)
        Dim li As New ListViewItem(item.CodigoProduto.ToString)
        li.SubItems.Add(item.NomeProduto)
        If Me.ArmazenaVendaFracionada Then
            li.SubItems.Add(FuncoesDados.FormataQTDE3(item.Quantidade.ToString))
        Else
            li.SubItems.Add(item.Quantidade.ToString)
        End If
        li.SubItems.Add(FuncoesDados.FormataPreco(item.Preco.ToString))
        li.SubItems.Add(FuncoesDados.FormataPreco(item.Subtotal.ToString))
        li.SubItems.Add(FormataPercentualDesconto(item.PercentualDesconto))
        li.SubItems.Add(FuncoesDados.FormataPreco(item.ValorDesconto.ToString))
        li.SubItems.Add(GetTipoNotaAsString(item.TipoNota))
        li.SubItems.Add(item.Sequencial)
        li.SubItems.Add(IIf(item.Cancelado, "1", "0"))
        li.SubItems.Add(CInt(item.TipoNota))
        li.SubItems.Add(item.BaixaOnLine)
        li.SubItems.Add(FuncoesDados.FormataPreco(item.DescontoSocioTorcedor))
        lstProduto.Items.Add(li)
        lstProduto.EnsureVisible(lstProduto.Items.Count - 1)
    End Sub


    ''' <summary>
    ''' Both menu handlers call VisualizaCupom and differ only in the key they pass; errors are
    ''' logged with False as the fourth argument.
    ''' </summary>
    Private Sub btnMenuVisualizaRecebimentos_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuVisualizaRecebimentos.ItemClick
        Try
            VisualizaCupom("CUPONS LOCAL")
        Catch ex As Exception
            FuncoesDados.ComCLS.cErro.GravaLogErro(ex, Me, , False)
        End Try
    End Sub

    Private Sub btnMenuVisualiza_Ultimo_Recebimento_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuVisualiza_Ultimo_Recebimento.ItemClick
        Try
            VisualizaCupom("ULTIMO CUPOM")
        Catch ex As Exception
            FuncoesDados.ComCLS.cErro.GravaLogErro(ex, Me, , False)
        End Try
    End Sub

End Class
