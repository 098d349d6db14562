' Runs the keyboard-driven order entry screen, where the text of lblOperacoes names the current
' input step and the Enter and Esc handlers branch on it. An item is entered by walking Código,
' Tipo de Nota, Preço and Quantidade, filling ItemAtual at each step; the last step appends a
' clone to PedidoAtual.Itens and a row to lstProduto, then returns to Código. Other steps look up
' a customer, load an order or sales quote, or record extra change and a cash withdrawal. Each
' item step relies on what the previous one stored in ItemAtual and the Armazena fields, so the
' steps only work in that order. Helper methods copy lookup results into ItemAtual, validate
' delivery and return dates, draw list rows and show order subtotals.
Imports GalreVia
Imports FuncoesDados
Imports ElroTor
Imports EmissorEletronico
Imports FuncoesIntegracao.FuncoesIntegracao
Imports Fidelidade
Imports Fidelidade.Cartao
Imports TaldaviaSelleRioSkin
Imports BellaTo.EnumsTef
Imports System.Web
Imports RalreTix.Models
Imports RenroNex
Imports RenroNex.Pedidos_Controles

Partial Public Class FRM_Pedido
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Grid"

#End Region

    ''' <summary>
    ''' Esc handler that undoes the current step. The lookup and cash steps clear the whole form
    ''' through FrmErase, and Código only clears the input. Tipo de Nota and any later item step
    ''' clear the stored product limits and go back to Código, which drops the half-entered item.
    ''' Menu state is refreshed after every branch, and errors are logged rather than raised.
    ''' </summary>
    Private Sub AnalisaEsc()
        Try

            Select Case lblOperacoes.Text
                Case "Telefone", "CPF", "CNPJ", "Nº Pedido", "Nº Cotação de Vendas", "Troco Extra", "Sangria"
                    FrmErase()
                Case "Código"
                    LimpaeFoco(txtInputDado, True)
                Case "Tipo de Nota"
                    ' In this flow only one of the two input controls is visible at a time, so
                    ' hiding the combo without showing txtInputDado again would leave no input on
                    ' screen.
                    cbTipoNota.Visible = False
                    txtInputDado.Visible = True
                    LimpaArmazenaProdutos() 'se Qtde máxima estiver cadastrado, deve limpar campos de armazenamento
                    MudaStatusDigitacao(lblOperacoes, txtInputDado, "Código", 14, "", False)
                ' Covers Preço, Quantidade and any other step text, resetting as Tipo de Nota
                ' does; those steps have already put txtInputDado back in place of the combo.
                Case Else
                    LimpaArmazenaProdutos() 'se Qtde máxima estiver cadastrado, deve limpar campos de armazenamento
                    MudaStatusDigitacao(lblOperacoes, txtInputDado, "Código", 14, "", False)
            End Select

            HabilitaMenuOperacao()


        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", True)
        End Try
    End Sub


    ''' <summary>
    ''' Enter handler that advances the step machine. Each case validates the input for the current
    ''' step, stores it in ItemAtual or acts on it, then sets the next step through
    ''' MudaStatusDigitacao. Cases that Return skip HabilitaMenuOperacao at the end. Only the
    ''' customer lookup, a completed Quantidade, the order and quote lookups and an unmatched label
    ''' reach it. Every exception, including the one thrown on purpose in Preço, is logged by the
    ''' outer Catch.
    ''' </summary>
    Private Sub AnalisaEnter()

        Try

            Select Case lblOperacoes.Text

            Case "Telefone", "CPF", "CNPJ"

                ' Empty input leaves the step unchanged.
                If Not String.IsNullOrEmpty(txtInputDado.Text) Then

                    ' When the form was opened from the sales selector, the connected user is
                    ' checked again first; if that fails the form closes and nothing else runs.
                    If FormCalled = MovimentoUtil.FormCalled.SeletorVendas Then
                        If Not usuarioConectado(True, True) Then
                            CloseFRM()
                            Return
                        End If
                    End If

                    ' A failed lookup leaves the step on customer input so the user can try again.
                    If BuscaCliente(txtInputDado.Text) = False Then Return

                    HabilitarCamposEntrega(True)

                    MudaStatusDigitacao(lblOperacoes, txtInputDado, "Código", 14, String.Empty, False)

                    AcaoUsuario = 2
                End If

            Case "Código"

                ' Input that fails the numeric check is cleared and the step stays at Código.
                If Not ChecaTxtNumerico2(txtInputDado.Text, 14, False) Then
                    LimpaeFoco(txtInputDado, True)
                    Return
                End If
                'verifica se  realmente esta cadastrado
                If (txtInputDado.Text.Length = 14) And (lblExibicao.Text = "") Then
                    ' Runs only for a 14-character code when no product is shown yet.
                    If Verifica_Produto() = False Then
                        MsgBox("Produto não cadastrado !", MsgBoxStyle.Information, "Sabor Caixa")
                        Return
                    End If
                ElseIf (lblExibicao.Text = "") And (Not txtInputDado.Text = "") Then
                    ' Shorter non-empty text is treated as a search, and success is judged only by
                    ' lblExibicao being filled afterwards. If lblExibicao already holds a name,
                    ' neither lookup runs and the product chosen earlier is kept.
                    Call SelecionaProdutoDigitado(txtInputDado.Text)
                    If lblExibicao.Text = "" Then
                        MsgBox("Produto não cadastrado !", MsgBoxStyle.Information, "Sabor Caixa")
                        Return
                    End If
                End If

                ' For weighed products the scale reading becomes the quantity, rounded to three
                ' decimals. An empty reading keeps the quantity ItemAtual already had, and a
                ' non-numeric reading makes Decimal.Parse throw into the outer Catch.
                If ArmazenaPesavel Then
                    Dim TxtBalanca As String = Balanca.LeituraBalanca()
                    If Not TxtBalanca = "" Then
                        ItemAtual.Quantidade = ComCLS.FormataCasasDecimais(Decimal.Parse(TxtBalanca), 3)
                    End If
                End If

                ' The label is set directly instead of through MudaStatusDigitacao because input
                ' moves from the text box to the combo.
                lblOperacoes.Text = "Tipo de Nota"

                txtInputDado.Visible = False
                cbTipoNota.Visible = True

                cbTipoNota.Items.Clear()

                ' Products that accept an identification number are offered only Comodato; all
                ' others get Venda, Consignação and Bonificação.
                If ItemAtual.PermiteNumeroIdentificacao Then
                    cbTipoNota.Items.Add(New ItemCombo(2, "Comodato"))
                Else
                    cbTipoNota.Items.Add(New ItemCombo(1, "Venda"))
                    cbTipoNota.Items.Add(New ItemCombo(3, "Consignação"))
                    cbTipoNota.Items.Add(New ItemCombo(4, "Bonificação"))
                End If

                cbTipoNota.DisplayMember = "DisplayMember"
                cbTipoNota.ValueMember = "ValueMember"

                ' Preselecting the first entry makes sure SelectedItem is set when Enter reaches
                ' Tipo de Nota: Comodato for identified products, Venda for the rest.
                cbTipoNota.SelectedIndex = 0 ' Seleciona o primeiro

                cbTipoNota.Focus()
                Return

            Case "Tipo de Nota"

                Dim Nota As ItemCombo = CType(cbTipoNota.SelectedItem, ItemCombo)
                ' The value member is parsed as an integer and cast to TipoNota, so 1 stores Venda
                ' and 2 stores Comodato.
                ItemAtual.TipoNota = CType(Integer.Parse(Nota.ValueMember), TipoNota)

                MudaStatusDigitacao(lblOperacoes, txtInputDado, "Preço", 13, String.Empty, False)

                ' Suggests the registered price so that pressing Enter again accepts it without a
                ' discount.
                txtInputDado.Text = FormatarNumero2Casas(ItemAtual.Preco.ToString(), True)
                txtInputDado.Formatacao = Controles.TextoNumerico.TipoFormatacao.Monetario

                cbTipoNota.Visible = False
                txtInputDado.Visible = True

                LimpaeFoco(txtInputDado, False)
                Return

            Case "Preço"

                Dim PedidoAux As Object = New Pedido
                ' PedidoAux is declared as Object, so ConsultaValorEstoque is bound at run time.
                Dim PrecoOficial As Decimal = PedidoAux.ConsultaValorEstoque(ItemAtual.CodigoProduto)
                Dim PrecoInformado As Decimal = Decimal.Zero

                Try 'pois caso digite um Valor como 1,000,00 seria decimal sim mas daria um erro
                    PrecoInformado = Decimal.Parse(txtInputDado.Text)
                Catch ex As Exception
                    'não faz nada, só para não bloquear
                End Try

                ' A price above the stock price throws, the outer Catch logs it, and the step
                ' stays at Preço. Text that failed to parse stays at zero and is caught by the
                ' zero check below.
                If PrecoInformado > PrecoOficial Then
                    Throw New Exception("Produto com preço de venda diferente como o preço de venda cadastrado!")
                End If

                If PrecoInformado = 0 Then
                    MsgBox("Informe o preço do produto!", MsgBoxStyle.Exclamation, "Sabor Caixa")
                    Return
                End If

                ' A lower price than the registered one is treated as an item discount. Example:
                ' Preco 10.00 typed as 8.50 needs the discount password, then stores DescontoItem
                ' 1.50 and PrecoUnitario 10.00. Typing the same price stores DescontoItem 0.
                If ItemAtual.Preco <> 0 Then

                    If ItemAtual.Preco < PrecoInformado Then
                        MsgBox("Preço máximo desse produto é de " & FormatarNumero2Casas(ItemAtual.Preco.ToString(), True) & "!", MsgBoxStyle.Exclamation, "Sabor Caixa")
                        Return
                    Else
                        'aqui verifica o preco original, se foi apertado dezena ou não
                        If Not ItemAtual.Preco = PrecoInformado Then
                            If FuncoesDados.TelaPassword(False, "APLICAR DESCONTO ITEM", "Gravar", True) = False Then
                                ' A refused password puts the registered price back in the box and
                                ' keeps the step.
                                txtInputDado.Text = Format(ItemAtual.Preco, "###,###,##0.00")
                                Return
                            End If
                        End If
                        ItemAtual.DescontoItem = ItemAtual.Preco - PrecoInformado
                        ItemAtual.PrecoUnitario = ItemAtual.Preco
                    End If

                ElseIf ItemAtual.Preco = 0 And PrecoInformado > 0 Then

                    ' A product with no registered price takes the typed price as its own;
                    ' DescontoItem and PrecoUnitario are left untouched.
                    ItemAtual.Preco = PrecoInformado

                End If

                ' With no scale reading, the quantity defaults to 1.
                If ItemAtual.Quantidade = 0 Then
                    ItemAtual.Quantidade = 1
                End If

                MudaStatusDigitacao(lblOperacoes, txtInputDado, "Quantidade", 6, String.Empty, False)

                ' The Quantidade step reads its value back from this box. For non-fractional
                ' products, a quantity taken from the scale is therefore replaced by 1 unless the
                ' user types another.
                If ArmazenaVendaFracionada Then
                    txtInputDado.Text = FormataQTDE3(ItemAtual.Quantidade.ToString)
                Else
                    txtInputDado.Text = "1"
                End If

                LimpaeFoco(txtInputDado, False)
                Return

            Case "Quantidade"

                ' The typed quantity is rounded to three decimals, and zero, including text that
                ' converts to zero, is rejected.
                ItemAtual.Quantidade = ComCLS.FormataCasasDecimais(C_decCampo(txtInputDado.Text), 3)

                If ItemAtual.Quantidade = Decimal.Zero Then
                    MsgBox("Quantidade inválida!", MsgBoxStyle.Exclamation, ClassesDraveDex.Configuracoes.Config.paf_nome)
                    Return
                End If

                ' qtde máxima permitida para o produto (xml)

                If ArmazenaQtdeMaxima > 0 Then
                    ' A limit of zero or less means the product has no maximum quantity.
                    If ItemAtual.Quantidade > ArmazenaQtdeMaxima Then
                        MsgBox("Qtde máxima permitida: " & ArmazenaQtdeMaxima, MsgBoxStyle.Exclamation, ClassesDraveDex.Configuracoes.Config.paf_nome)
                        Return
                    End If
                End If

                ' Non-fractional products reject any quantity that VerificaVendaFracionada reports
                ' as fractional.
                If ArmazenaVendaFracionada = False And ComCLS.VerificaVendaFracionada(ItemAtual.Quantidade.ToString) = False Then
                    MsgBox("Este produto não permite quantidade fracionada !", MsgBoxStyle.Exclamation, ClassesDraveDex.Configuracoes.Config.paf_nome)
                    Return
                End If

                Dim verificaHistórico As String = ""

                ' Comodato counts identified units with COD_STATUS 0 and returns constant zeros
                ' for the other two columns, so the same reader below works for both queries.
                ' Other note types read the product's estoque row for codigoLoja.
                If ItemAtual.TipoNota.ToString().ToUpper() = "COMODATO" Then

                    verificaHistórico = "SELECT COUNT(ID_IDENT) AS [Quantidade Estoque], " & _
                                               "0 AS [Produto Composto], " & _
                                               "0 AS [Processado] " & _
                                               "FROM [PRODUTO_NUMIDENT] " & _
                                               "WHERE [Código Produto] = " & ItemAtual.CodigoProduto.ToString() & _
                                               " AND [COD_STATUS] = 0 AND Loja = " & codigoLoja

                Else

                    verificaHistórico = "select [Quantidade Estoque], [Produto Composto], [Processado] " & _
                                                   "from estoque " & _
                                                   "where [Código Produto] = " & ItemAtual.CodigoProduto.ToString() & " and Loja = " & codigoLoja

                End If

                Dim dsVerifica As DataSet = ComCLS.RetornaDataSet(ClassesDraveDex.Configuracoes.Config.ConexaoDados, verificaHistórico, False, True)

                Dim qtdeEstoque As Decimal = 0
                Dim ProdutoComposto As Boolean = False
                Dim Processado As Boolean = False

                ' No row, or null columns, leave the defaults, so stock 0 makes any positive
                ' quantity trigger the prompt below.
                If Not dsVerifica.Tables(0).Rows.Count = 0 Then

                    If Not IsDBNull(dsVerifica.Tables(0).Rows(0)("Quantidade Estoque")) Then
                        qtdeEstoque = CDec(dsVerifica.Tables(0).Rows(0)("Quantidade Estoque"))
                    End If

                    If Not IsDBNull(dsVerifica.Tables(0).Rows(0)("Produto Composto")) Then
                        ProdutoComposto = CBool(dsVerifica.Tables(0).Rows(0)("Produto Composto"))
                    End If

                    If Not IsDBNull(dsVerifica.Tables(0).Rows(0)("Processado")) Then
                        Processado = CBool(dsVerifica.Tables(0).Rows(0)("Processado"))
                    End If

                End If

                ' Missing stock only warns; Yes, the default button, goes on with the item.
                If qtdeEstoque < ItemAtual.Quantidade Then
                    If MessageBox.Show(Me, "Quantidade não disponível, deseja lançar o produto assim mesmo?", ClassesDraveDex.Configuracoes.Config.paf_aplicativo, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.No Then
                        Return
                    End If
                End If

                ' Keeps the per-unit discount from the price step so it can be restored if
                ' IncluirItem fails and used as the base for the member price.
                Dim DescontoOutros As Decimal = ItemAtual.DescontoItem

                ' Any quantity other than 1 scales the discount, so a fraction such as 0.500
                ' reduces the per-unit value proportionally.
                If ItemAtual.Quantidade <> 1 Then
                    ' Example: a per-unit discount of 1.50 with quantity 3 gives DescontoItem
                    ' 4.50.
                    ItemAtual.DescontoItem = ItemAtual.DescontoItem * ItemAtual.Quantidade
                End If

                Dim CpfAssociadoSocio As String = "0"
                ' Example: PrecoUnitario 10.00 minus a per-unit discount of 1.50 gives 8.50.
                ' PrecoUnitario is set only on the discount path of the price step.
                Dim PrecoSocTorcedor As Decimal = ItemAtual.PrecoUnitario - DescontoOutros

                ' A member discount applies only when checking is enabled and a current associate
                ' with a nonzero CPF exists. It is reset to zero inside that branch and calculated
                ' only for Venda.
                If ComCLS.VerificarSocioTorcedor Then


                    If Not ComCLS.SocioTorcedor.AssociadoAtual Is Nothing Then
                        If ComCLS.SocioTorcedor.AssociadoAtual.Cpf <> 0 Then
                            CpfAssociadoSocio = ComCLS.SocioTorcedor.AssociadoAtual.Cpf


                            ItemAtual.DescontoSocioTorcedor = 0

                            'acha o desconto dos socio torcedor
                            If ItemAtual.TipoNota = TipoNota.Venda Then

                                ItemAtual.DescontoSocioTorcedor = ComCLS.SocioTorcedor.CalcularDescontoSocioTorcedor(ItemAtual.CodigoProduto, PrecoSocTorcedor, ItemAtual.Quantidade)

                            End If


                        End If
                    End If
                End If

                ' The stored discount becomes the quantity-scaled discount plus the member
                ' discount.
                ItemAtual.DescontoItem += ItemAtual.DescontoSocioTorcedor

                If IncluirItem() = False Then
                    ' Restoring the per-unit value means a retry does not multiply an already
                    ' scaled discount by the quantity again.
                    ItemAtual.DescontoItem = DescontoOutros
                    txtInputDado.Focus()
                    Return
                Else

                    If PedidoAtual.Itens Is Nothing Then
                        PedidoAtual.Itens = New Collections.ArrayList
                    End If

                    'add na lista mas mantendo o valor do pedido original, só add o item na lista, mas não no pedido ainda
                    AdicionarItemNaLista(ItemAtual)

                    ' The order receives a clone, and ItemAtual is then released so the next
                    ' product starts a fresh item.
                    PedidoAtual.Itens.Add(ItemAtual.Clone)

                    ItemAtual = Nothing

                    MudaStatusDigitacao(lblOperacoes, txtInputDado, "Código", 14, "", False)
                    AcaoUsuario = 2
                End If

            Case "Nº Pedido"

                If txtInputDado.Text <> "" Then
                    PesquisaPedido(Convert.ToDouble(txtInputDado.Text), False)
                End If

            Case "Nº Cotação de Vendas"

                If txtInputDado.Text <> "" Then
                    PesquisaPedido(Convert.ToDouble(txtInputDado.Text), True)
                End If

            Case "Troco Extra"

                ' Zero, or text that converts to zero, is rejected.
                If C_dblCampo(txtInputDado.Text) = 0 Then
                    MsgBox("Digite um valor de troco válido !", MsgBoxStyle.Exclamation, ClassesDraveDex.Configuracoes.Config.paf_nome)
                    Return
                Else

                    ' If recording fails, the value stays in place for correction. On success the
                    ' screen goes back to customer input and the cash drawer routines run.
                    If Not CaixaTrocoExtra(ClassesDraveDex.Configuracoes.Config.ConexaoDadosLocal, txtInputDado.Text) = True Then
                        LimpaeFoco(txtInputDado, False)
                        Exit Sub
                    End If

                    lblExibicao.Text = ""
                    MudaStatusDigitacao(lblOperacoes, txtInputDado, "Telefone", 50, "", False)

                    ' Handles pending window messages so the new step is drawn before the drawer
                    ' routines run.
                    Application.DoEvents()

                    GavetaDinheito(False)
                    ControleGaveta()
                    Return

                End If

            Case "Sangria"

                If C_dblCampo(txtInputDado.Text) = 0 Then
                    MsgBox("Digite um valor de sangria válido !", MsgBoxStyle.Exclamation, ClassesDraveDex.Configuracoes.Config.paf_nome)
                    Return
                Else
                    ' Records the withdrawal as DINHEIRO using both the local and the main
                    ' connection. On success the screen goes back to customer input without any
                    ' drawer call.
                    If Not CaixaRealizaSangria(ClassesDraveDex.Configuracoes.Config.ConexaoDadosLocal, ClassesDraveDex.Configuracoes.Config.ConexaoDados, txtInputDado.Text, ComCLS.FrmVenda, True, "DINHEIRO", False, "") Then
                        LimpaeFoco(txtInputDado, False)
                        Exit Sub
                    End If

                    lblExibicao.Text = ""
                    MudaStatusDigitacao(lblOperacoes, txtInputDado, "Telefone", 50, "", False)
                    Return

                End If

            End Select
            HabilitaMenuOperacao()

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", True)
        End Try

    End Sub

#Region "Methods"

    ''' <summary>
    ''' Copies the ComCLS Retorno fields, which must be filled before the call, into the form's
    ''' product flags and into ItemAtual, creating ItemAtual if none exists. A reused item keeps its
    ''' quantity and discounts. A Retorno4 that is not a decimal throws, and this method does not
    ''' catch it. Identification is allowed only when Retorno7 is exactly the text True.
    ''' </summary>
    Private Sub CarregaItemAtual()
        Me.lblExibicao.Text = ComCLS.Retorno1
        Me.ArmazenaPesavel = ComCLS.Retorno2
        Me.ArmazenaQtdeMaxima = ComCLS.Retorno3
        Me.ArmazenaVendaFracionada = ComCLS.Retorno5

        If ItemAtual Is Nothing Then
            ItemAtual = New ItemPedido
        End If

        ItemAtual.CodigoProduto = ComCLS.Retorno6
        ItemAtual.NomeProduto = ComCLS.Retorno1
        ItemAtual.Preco = Decimal.Parse(ComCLS.Retorno4)
        ItemAtual.BaixaEstoqueOnLine = True
        ItemAtual.PermiteNumeroIdentificacao = (ComCLS.Retorno7 = "True")

    End Sub

    ''' <summary>
    ''' Returns True only when both texts are filled, at least 10 characters long and valid dates,
    ''' delivery is not before the order's creation date, and return is not before delivery. Each
    ''' failure shows its own message and returns False. The two date comparisons parse the text of
    ''' txtDtEntrega and txtDtRetorno.
    ''' </summary>
    Private Function VerificaPeriodoPedido(ByVal dataEntrega As String, ByVal dataRetorno As String) As Boolean

        Dim OK As Boolean = False

        Try

            If dataEntrega = "" Then
                MsgBox("Data de Entrega em branco !", MsgBoxStyle.Exclamation, ClassesDraveDex.Configuracoes.Config.paf_nome)
                Exit Function
            End If

            If dataRetorno = "" Then
                MsgBox("Data de Retorno em branco !", MsgBoxStyle.Exclamation, ClassesDraveDex.Configuracoes.Config.paf_nome)
                Exit Function
            End If

            If dataEntrega.Length < 10 Then
                MsgBox("Data de Entrega inválida !", MsgBoxStyle.Exclamation, ClassesDraveDex.Configuracoes.Config.paf_nome)
                Exit Function
            End If

            If dataRetorno.Length < 10 Then
                MsgBox("Data de Retorno inválida !", MsgBoxStyle.Exclamation, ClassesDraveDex.Configuracoes.Config.paf_nome)
                Exit Function
            End If

            If Not IsDate(dataEntrega) Then
                MsgBox("Data de Entrega inválida !", MsgBoxStyle.Exclamation, ClassesDraveDex.Configuracoes.Config.paf_nome)
                Exit Function
            End If

            If Not IsDate(dataRetorno) Then
                MsgBox("Data de Retorno inválida !", MsgBoxStyle.Exclamation, ClassesDraveDex.Configuracoes.Config.paf_nome)
                Exit Function
            End If

            ' Only the date part of the creation time is compared, so delivery on the creation day
            ' passes.
            If PedidoAtual.DataCriacao.Date > Date.Parse(txtDtEntrega.Text) Then
                MessageBox.Show(Me, String.Format("Data de Entrega {0} é menor que a data de criação {1} !", txtDtEntrega.Text, PedidoAtual.DataCriacao.ToShortDateString()), ClassesDraveDex.Configuracoes.Config.paf_aplicativo, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Function
            End If
            If Date.Parse(txtDtEntrega.Text) > Date.Parse(txtDtRetorno.Text) Then
                MessageBox.Show(Me, String.Format("Data de Retorno {0} é menor que a data de Entrega {1} !", txtDtRetorno.Text, txtDtEntrega.Text), ClassesDraveDex.Configuracoes.Config.paf_aplicativo, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                Exit Function
            End If

            OK = True

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", True)
        End Try

        Return OK

    End Function

    ''' <summary>
    ''' Adds one lstProduto row with, in order: code, name, quantity, price, subtotal, discount
    ''' percentage, discount value, note type description, sequence, online stock flag and member
    ''' discount. The list is then scrolled to the new row.
    ''' </summary>
    Private Sub AdicionarItemNaLista(ByVal item As ItemPedido)

        Dim lst As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(item.CodigoProduto.ToString())
        lst.SubItems.Add(item.NomeProduto)

        ' Quantities show three decimals only for fractional products.
        If ArmazenaVendaFracionada Then
            lst.SubItems.Add(FormataQTDE3(item.Quantidade.ToString))
        Else
            lst.SubItems.Add(item.Quantidade.ToString)
        End If

        lst.SubItems.Add(FormataPreco(item.Preco.ToString))
        lst.SubItems.Add(FormataPreco(item.SubTotal.ToString))
        lst.SubItems.Add(FormataPercentualDesconto(item.PercentualDesconto))
        lst.SubItems.Add(FormataPreco(item.DescontoItem.ToString))
        lst.SubItems.Add(MovimentoUtil.GetDescricaoTipoNota(item.TipoNota))
        lst.SubItems.Add(item.SeqItemPedido)
        lst.SubItems.Add(item.BaixaEstoqueOnLine)
        lst.SubItems.Add(FormataPreco(item.DescontoSocioTorcedor))

        lstProduto.Items.Add(lst)

        ' Items with Status set get image 3 after a 100 ms pause.
        If item.Status Then
            System.Threading.Thread.Sleep(100)
            lstProduto.Items(lstProduto.Items.Count() - 1).ImageIndex = 3
        End If

        lstProduto.EnsureVisible(lstProduto.Items.Count - 1)

    End Sub

    ''' <summary>
    ''' Does nothing when there is no order or its code is 0. Otherwise it opens the subtotals
    ''' dialog modally for the order and the configured store, and disposes it once it closes.
    ''' </summary>
    Private Sub MostraSubtotais()
        If IsNothing(PedidoAtual) Then
            Exit Sub
        End If

        If PedidoAtual.CodigoPedido = 0 Then
            Exit Sub
        End If

        Dim frmSubTotais As FRM_SubTotais = New FRM_SubTotais
        frmSubTotais.TotaisPedido(PedidoAtual.CodigoPedido, Convert.ToInt32(ClassesDraveDex.ClasseFuncoesGerais.ConfigLoja))

        frmSubTotais.ShowDialog()
        frmSubTotais.Dispose()

    End Sub

#End Region

End Class
