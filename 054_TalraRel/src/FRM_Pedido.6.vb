' Runs the order workflow behind the order form: validating and saving the order on screen,
' loading a retrieved order into the controls, printing it, and taking payment. Orders come from
' Pedido.ConsultarPedido and reach the screen through PopulaPedido, which makes the result the
' shared PedidoAtual and rebuilds the item list, totals and the history and payment grids.
' GravarPedido and the receiving handler both check the delivery address, then persist through
' UpdatePedido. Receiving also reserves a coupon number, stamps per-note GUIDs on the items, opens
' FRM_Pagamento, and after a successful receipt marks the order Liberado and prints it. Form-level
' state such as PedidoAtual, ItemAtual, guidNfe, ImpressoECF, AcaoUsuario and PedidoRecebidoOk is
' shared between these methods.
Imports System.Net.Mail
Imports ClassesDraveDex
Imports ClasseMisterCombos
Imports ClassesDraveDex.Utils
Imports ClassesDraveDex.Utils.ClasseMaskManeger
Imports Controles
Imports EmissorEletronico
Imports FuncoesDados
Imports RalreTix
Imports Tef.Controller
Imports Tef.Controller.TEFController
Imports Globalcash.CashLib
Imports ClassesDraveDex.Configuracoes
Imports RenbeTia
Imports Controles.ClasseFiliais
Imports GalreVia


Partial Public Class FRM_Pedido

#Region "Pedido"

    ''' <summary>
    ''' Has no Return statement, so callers get no result. Every validation failure or declined
    ''' prompt leaves the form untouched, and it is cleared only after a successful save.
    ''' </summary>
    Private Function GravarPedido()

        Try
            ' The address is checked only for deliveries, not pickups. Any one of the six required
            ' fields being blank triggers the prompt, and the complement field is optional.
            If (Not chkRetirada.Checked And ((txtCEPEntrega.Text.Trim = String.Empty) Or
                                            (txtEnderecoEntrega.Text.Trim = String.Empty) Or
                                            (txtNumeroEntrega.Text.Trim = String.Empty) Or
                                            (txtBairroEntrega.Text.Trim = String.Empty) Or
                                            (txtUFEntrega.Text.Trim = String.Empty) Or
                                            (txtCidadeEntrega.Text.Trim = String.Empty))) Then
                ' The default button is No, so pressing Enter cancels. On No,
                ' CarregarCacheEnderecoEntrega runs before the method leaves.
                If MessageBox.Show(Me, "Endereço de entrega não está preenchido corretamente." & Environment.NewLine &
                               "Deseja gravar o pedido mesmo assim?", Config.paf_aplicativo,
                               MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.No Then
                    CarregarCacheEnderecoEntrega()
                    Exit Function
                End If
            End If

            ' Date.Parse reads the text with the current culture. Only a delivery date strictly
            ' before today asks for confirmation, so a delivery date of today passes silently.
            If Date.Now.Date > Date.Parse(txtDtEntrega.Text) Then
                If MessageBox.Show(Me, $"Data de Entrega {txtDtEntrega.Text} está diferente da Data Atual {Date.Now.ToShortDateString}! Deseja manter a Data de Entrega?", Config.paf_aplicativo, MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = Windows.Forms.DialogResult.No Then
                    Exit Function
                End If
            End If

            ' Unlike the checks above, this one cannot be overridden. Equal delivery and return
            ' dates are accepted because the comparison is strict.
            If Date.Parse(txtDtEntrega.Text) > Date.Parse(txtDtRetorno.Text) Then
                MessageBox.Show(Me, $"Data de Retorno {txtDtRetorno.Text} não pode ser menor do que a Data Entrega {txtDtEntrega.Text} !", Config.paf_aplicativo, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Function
            End If

            ' The form is cleared only when UpdatePedido reports that the save succeeded.
            If Not UpdatePedido() Then Exit Function

            Me.FrmErase()

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Function

    ''' <summary>
    ''' Does nothing for Nothing. If BuscaCliente fails, it stops before touching PedidoAtual, so
    ''' the previously shown order stays intact.
    ''' </summary>
    Private Function PopulaPedido(PedidoRetorno As Pedido)
        Try
            If PedidoRetorno Is Nothing Then Exit Function

            ' Forces the client search into code mode before BuscaCliente receives the order's
            ' client code.
            Me.TipoBuscaCliente = TipoBuscaCliente.Codigo

            If Not BuscaCliente(PedidoRetorno.CodigoCliente) Then Exit Function

            ' A single ItemPedido instance is reused for every item. Each iteration overwrites its
            ' fields before handing it to AdicionarItemNaLista.
            ItemAtual = New ItemPedido
            PedidoAtual = PedidoRetorno

            lblEstadoPedido.Text = GetEstadoPedidoAsString(PedidoAtual.Status)

            ' Billing is only reachable for orders already in the Liberado state.
            If PedidoAtual.Status = StatusPedido.Liberado Then
                btnMenuFaturamento.Enabled = True
            Else
                btnMenuFaturamento.Enabled = False
            End If

            ' Pads to six digits, so order 42 shows as 000042. Longer codes are shown in full, not
            ' truncated.
            lblNumPedido.Text = PedidoAtual.CodigoPedido.ToString.PadLeft(6, "0")
            lblNumDAV.Text = PedidoAtual.IdDAV.ToString().PadLeft(6, "0")
            txtBairroEntrega.Text = PedidoAtual.Bairro
            txtCEPEntrega.Text = PedidoAtual.Cep
            txtCidadeEntrega.Text = PedidoAtual.Cidade
            txtComplementoEntrega.Text = PedidoAtual.Complemento
            txtDtEntrega.Value = PedidoAtual.DataEntrega
            txtDtRetorno.Value = PedidoAtual.DataRetornoPrevisto
            txtEnderecoEntrega.Text = PedidoAtual.Logradouro
            txtNumeroEntrega.Text = PedidoAtual.Numero
            txtObservacao.Text = PedidoAtual.Observacao
            txtUFEntrega.Text = PedidoAtual.UF
            chkRetirada.Checked = PedidoAtual.Retirada
            HabilitarCamposEntrega(True)
            ' Address fields are editable only when the order is a delivery.
            HabilitarCamposEndereco(Not PedidoAtual.Retirada)

            ' These form-level copies of status and ECF flag are kept in step with PedidoAtual.
            Status = PedidoRetorno.Status
            ImpressoECF = PedidoRetorno.ImpressoECF

            lstProduto.Items.Clear()
            For Each itemRetorno As ItemPedido In PedidoRetorno.Itens
                ItemAtual.CodigoProduto = itemRetorno.CodigoProduto
                ItemAtual.NomeProduto = itemRetorno.NomeProduto
                ItemAtual.Operador = itemRetorno.Operador
                ItemAtual.Preco = itemRetorno.Preco
                ItemAtual.Quantidade = itemRetorno.Quantidade
                ItemAtual.SeqItemPedido = itemRetorno.SeqItemPedido
                ItemAtual.TipoNota = itemRetorno.TipoNota
                ItemAtual.DescontoItem = itemRetorno.DescontoItem
                ItemAtual.Status = itemRetorno.Status
                ItemAtual.PercentualDesconto = itemRetorno.PercentualDesconto
                ' Set to True for every reloaded item, whatever value the stored item carried.
                ItemAtual.BaixaEstoqueOnLine = True 'pra corrigir baixa estoque OnLine
                ItemAtual.DescontoSocioTorcedor = itemRetorno.DescontoSocioTorcedor
                ItemAtual.GuidVenda = itemRetorno.GuidVenda

                Call AdicionarItemNaLista(ItemAtual)
            Next

            ItemAtual.Status = False

            BuscaTotais()

            ' Both grids come from stored procedures keyed by order code and store. If either load
            ' fails, the method exits before the grid is shown, AcaoUsuario is set and the menu is
            ' refreshed.
            If Not PreencheGrade(GridControl2, "EXECUTE [PEDIDO_HISTORICO_Listar] " &
                                 PedidoAtual.CodigoPedido & ", " & crtNumero(ConfigLoja)) Then Exit Function

            If Not PreencheGrade(GridControl1, "EXECUTE [PEDIDO_PAGAMENTO_Listar] " &
                                           PedidoAtual.CodigoPedido & ", " & crtNumero(ConfigLoja)) Then Exit Function

            GridControl2.Visible = True
            MudaStatusDigitacao(lblOperacoes, txtInputDado, "Código", 14, "", False)

            AcaoUsuario = 2

            ' Any order that is not Aberto is displayed read-only.
            If PedidoRetorno.Status <> StatusPedido.Aberto Then
                HabilitaDadosTela(False)
            End If

            HabilitaMenuOperacao()

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", True)
        End Try
    End Function

    ''' <summary>
    ''' Forwards ehDAV to ConsultarPedido with the remaining flags False. A missing order only
    ''' produces a message and leaves the screen as it is.
    ''' </summary>
    Private Function PesquisaPedido(IDPedido As Integer, Optional ehDAV As Boolean = False)
        Dim Ped As New Pedido
        Try
            Dim retorno = Ped.ConsultarPedido(IDPedido, ConfigLoja, ehDAV, False, False)
            If retorno IsNot Nothing Then
                Me.PopulaPedido(retorno)
            Else
                MsgBox("Pedido não encontrado!", MsgBoxStyle.Information, Config.paf_nome)
            End If
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", True)
        End Try
    End Function

    ''' <summary>
    ''' Starts as True and becomes False only when the procedure reports Taxa above zero with
    ''' Existe_Taxa false. For example, Taxa 5 with Existe_Taxa false gives False, and Taxa 0 gives
    ''' True. If the query throws, including on an empty result, the error is logged and True is
    ''' returned.
    ''' </summary>
    Private Function TaxaCliente(ByVal codCliente As Integer) As Boolean
        Try

            ' verificando se cliente que o pedido tem endereço e qual é a taxa.
            TaxaCliente = True
            Dim Sql As String = "Execute [VERIFICA_TAXA_CLIENTE] "
            Sql = Sql & crtNumero(codCliente)
            Sql = Sql & "," & crtNumero(ConfigLoja)
            Dim SC As New DataSet
            SC = ComCLS.RetornaDataSet(Config.ConexaoDados, Sql, False, True)
            If Convert.ToDecimal(SC.Tables(0).Rows(0)("Taxa")) > 0 And Convert.ToBoolean(SC.Tables(0).Rows(0)("Existe_Taxa")) = False Then
                TaxaCliente = False
            End If
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Function

    ''' <summary>
    ''' The search dialog is modal. An order is loaded only if one was selected.
    ''' </summary>
    Private Sub btnMenuConsultarPedido_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuConsultarPedido.ItemClick
        Try
            Dim frmDAV As New FRM_Consulta_Pedido_Venda
            frmDAV.ShowDialog()
            If frmDAV.PedidoSelecionado IsNot Nothing Then
                PopulaPedido(frmDAV.PedidoSelecionado)
            End If
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub

    Private Sub pbMenuEnviarEmail_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub btnMenuImprimir_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuImprimir.ItemClick
        Try
            Dim PedidoLoad As New Pedido
            ' The fourth argument is True here and in the receiving report reload, unlike the
            ' plain screen loads.
            PedidoLoad = PedidoLoad.ConsultarPedido(PedidoAtual.CodigoPedido, Convert.ToInt32(ConfigLoja), False, True, False)
            Dim resposta As Boolean = False
            'Realiza a pergunta conforme parâmetro.
            If Config.Config_Controle_Impressao_DAV_ECF = False And ECF_OK Then

                If MsgBox("Deseja efetuar impressão via ECF ?", MsgBoxStyle.YesNo, Config.paf_nome) = MsgBoxResult.Yes Then
                    resposta = True
                End If

            ElseIf ECF_OK And Config.Config_Controle_Impressao_DAV_ECF = True Then
                resposta = True
            End If

            If resposta Then
                If ECF_OK Then
                    ' On success, both the order and the form flag record the ECF print, the input
                    ' box is cleared and the menu is refreshed.
                    If PedidoFuncoesFiscais.EmitirDAV(PedidoLoad.CodigoPedido, True) = False Then
                        MsgBox("Falha ao emitir Cotação de Vendas no ECF!", MsgBoxStyle.Critical, Config.paf_nome)
                        Exit Sub
                    End If
                    PedidoAtual.ImpressoECF = True
                    ImpressoECF = True
                    AcaoUsuario = 2
                    txtInputDado.Text = String.Empty
                    HabilitaMenuOperacao()
                    Exit Sub
                Else
                    MsgBox("Falha na checagem do ECF!", MsgBoxStyle.Critical, Config.paf_nome)
                End If
            Else
                'Impressão via textoEX3
                Dim relatorioDAV As New FRM_Consulta_Pedido_Venda()
                ' Non-fiscal path: the report is generated by a throwaway
                ' FRM_Consulta_Pedido_Venda instance.
                relatorioDAV.GerarRelatorio(PedidoLoad)
                relatorioDAV = Nothing
            End If

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub

    ''' <summary>
    ''' Receiving requires at least one non-cancelled item, a complete address for deliveries (here
    ''' a hard stop, unlike GravarPedido) and a valid period.
    ''' </summary>
    Private Sub btnMenuRecebimento_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuRecebimento.ItemClick
        Try

            If PedidoAtual.Itens.Count = 0 Or TodosItensCancelados() Then
                MsgBox("Pedido precisa ter pelo menos um item", MsgBoxStyle.Exclamation, Config.paf_nome)
                Exit Sub
            End If

            If (Not chkRetirada.Checked And ((txtCEPEntrega.Text.Trim = String.Empty) Or
                                            (txtEnderecoEntrega.Text.Trim = String.Empty) Or
                                            (txtNumeroEntrega.Text.Trim = String.Empty) Or
                                            (txtBairroEntrega.Text.Trim = String.Empty) Or
                                            (txtUFEntrega.Text.Trim = String.Empty) Or
                                            (txtCidadeEntrega.Text.Trim = String.Empty))) Then
                MsgBox("Endereço de entrega não está preenchido corretamente. Verifique!", MsgBoxStyle.Exclamation, Config.paf_nome)
                Exit Sub
            End If

            Dim valorPeriodoPedido As Boolean = Me.VerificaPeriodoPedido(txtDtEntrega.Value, txtDtRetorno.Value)

            If valorPeriodoPedido = False Then
                Exit Sub
            End If

            ' A coupon number is reserved only once per order, while it is still 0. The order is
            ' saved immediately, and a failed save or sequence lookup aborts receiving.
            ' Integer.Parse throws on a non-numeric CaixaNumero, which lands in the Catch.
            If PedidoAtual.NumeroCupom = 0 Then
                If ComCLS.ProcuraCampos1("Nº Cupom Atual", Config.ConexaoDados, "Execute Numero_Cupom_Gera_Sequencial", False) Then
                    PedidoAtual.NumeroCupom = ComCLS.Retorno1
                    PedidoAtual.NumeroCaixa = Integer.Parse(Config.CaixaNumero)
                    If Not UpdatePedido() Then
                        Exit Sub
                    End If
                Else
                    Exit Sub
                End If
            End If

            Dim frmReceb As New FRM_Pagamento

            ArmazenaTextoMesa = "Pedido : " & lblNumPedido.Text
            ClienteEcfNfe.Nome = txtNome.Text

            ' FrmLoad runs before the payment form's fields are filled in, so these assignments
            ' are not overwritten by it. GuidVenda set here still carries the previous guidNfe and
            ' is replaced further down.
            frmReceb.FrmLoad()

            frmReceb.GuidVenda = guidNfe

            frmReceb.nPessoasCartao = 0

            ComCLS.FrmVenda = "PedidoVenda"

            frmReceb.lblServico.Text = "Tx. Entrega"

            frmReceb.txtServico.Text = txtTaxaEntrega.Text

            frmReceb.arzNumero = PedidoAtual.CodigoPedido

            frmReceb.GuidVendaGravar = PedidoAtual.GuidVenda

            Dim SQL As String = "Execute [PEDIDO_TOTAIS_PAGAMENTO] "
            SQL = SQL & crtNumero(PedidoAtual.CodigoPedido)
            SQL = SQL & "," & crtNumero(codigoLoja)
            Dim SC As New DataSet
            SC = ComCLS.RetornaDataSet(Config.ConexaoDados, SQL, False, True)

            ' Defaults assume no totals row: subtotal and discount zero, total equal to the
            ' delivery fee.
            frmReceb.txtSubtotal.Text = "0,00"
            frmReceb.txtDesconto.Text = "0,00"
            frmReceb.txtTotal.Text = txtTaxaEntrega.Text

            Dim Total As Decimal
            Total = Decimal.Parse(txtTaxaEntrega.Text)

            If SC.Tables(0).Rows.Count > 0 Then
                If IsDBNull(SC.Tables(0).Rows(0)("SUBTOTAL")) = False Then
                    frmReceb.txtSubtotal.Text = Format(Convert.ToDecimal(SC.Tables(0).Rows(0)("SUBTOTAL")), "###,###,##0.00")
                End If
                If IsDBNull(SC.Tables(0).Rows(0)("TOTAL")) = False Then
                    ' txtTotal still holds the fee text at this point. A TOTAL of 100 with a fee
                    ' of 10 gives 110, and a null TOTAL leaves Total as just the fee.
                    Total = Convert.ToDecimal(SC.Tables(0).Rows(0)("TOTAL")) + Convert.ToDecimal(frmReceb.txtTotal.Text)
                    frmReceb.txtTotal.Text = Format(Total, "###,###,##0.00")
                End If
                If IsDBNull(SC.Tables(0).Rows(0)("DESCONTO")) = False Then
                    frmReceb.txtDesconto.Text = Format(Convert.ToDecimal(SC.Tables(0).Rows(0)("DESCONTO")), "###,###,##0.00")
                End If
            End If

            Dim SqlNfe As String = ""

            'carrega guid do pedido
            SqlNfe += " SELECT DISTINCT GuidNfe, GuidVenda FROM PEDIDO_ITEM  "
            SqlNfe += "  WHERE ID_PEDIDO = " & crtNumero(PedidoAtual.CodigoPedido)
            SqlNfe += " " & vbTab & "AND ID_Tipo_Nota = " & crtNumero(2)

            Dim scNfe As DataSet
            scNfe = ComCLS.RetornaDataSet(Config.ConexaoDados, SqlNfe.ToString, False, True)

            Dim GuidNfeItem As String = ""
            If scNfe.Tables(0).Rows.Count <> 0 Then
                If IsDBNull(scNfe.Tables(0).Rows(0)("GuidNfe")) = False Then
                    GuidNfeItem = scNfe.Tables(0).Rows(0)("GuidNfe").ToString
                End If
            End If

            Dim PedidoAtualOperar As New Pedido
            ' A fresh copy of the order is loaded so fee and note type reflect what was just
            ' saved. TipoNotaAtual is passed to DefineNotaDespesa and later handed to the payment
            ' form.
            pedidoLOAD = PedidoAtualOperar.ConsultarPedido(PedidoAtual.CodigoPedido, ConfigLoja, False, False, False)

            Dim TipoNotaAtual As TipoNota
            PedidoFuncoesFiscais.DefineNotaDespesa(pedidoLOAD, TipoNotaAtual)

            ' A new GUIDVenda is indexed by each item's TipoNota to get that item's GUID. The
            ' items are written only when none had a GuidNfe yet, and the Boolean results are not
            ' checked.
            guidNfe = New GUIDVenda

            pedidoLOAD.Desconto = Convert.ToDecimal(frmReceb.txtDesconto.Text)

            If GuidNfeItem = "" Then
                For Each itens As ItemPedido In pedidoLOAD.Itens
                    Dim GuidProduto As String = guidNfe(itens.TipoNota)
                    UpdatePedidoItemGuid(GuidProduto, itens.CodigoPedido, itens.SeqItemPedido)
                Next
            End If

            ' The payment dialog opens only for a positive total. A zero total is treated as
            ' already received.
            If Total > 0 Then
                frmReceb.TipoNfeEntrega = 0
                frmReceb.TipoNfeEntrega = TipoNotaAtual
                frmReceb.GuidVenda = guidNfe
                frmReceb.GuidVendaGravar = PedidoAtual.GuidVenda
                frmReceb.ShowDialog()
            Else
                PedidoRecebidoOk = True
            End If
            frmReceb.Dispose()

            ' After receipt the order becomes Liberado and is reloaded for printing before the
            ' user picks a print mode.
            If PedidoRecebidoOk Then
                Pedido.AtualizaStatusPedido(PedidoAtual, StatusPedido.Liberado, "Pagamento realizado com sucesso!")
                pedidoRelatorio = New Pedido
                pedidoRelatorio = pedidoRelatorio.ConsultarPedido(PedidoAtual.CodigoPedido, PedidoAtual.CodigoLoja, False, True, False)

                Dim formImp As New frmEscolhaImpressao()
                formImp.ShowDialog(Me)

                'Incluir taxa de entrega no relatório
                Dim ItemPedidoTaxa As New ItemPedido
                ' Pseudo-item 997 carries the delivery fee in every price field so it prints as a
                ' line of the A4 report.
                ItemPedidoTaxa.CodigoProduto = 997
                ItemPedidoTaxa.NomeProduto = "TAXA DE ENTREGA"

                ItemPedidoTaxa.Quantidade = 1
                ItemPedidoTaxa.Preco = pedidoRelatorio.DespesaServico
                ItemPedidoTaxa.PrecoUnitario = pedidoRelatorio.DespesaServico
                ItemPedidoTaxa.SubTotal = pedidoRelatorio.DespesaServico
                ItemPedidoTaxa.Total = pedidoRelatorio.DespesaServico
                ItemPedidoTaxa.CodigoProdutoImpressao = 997

                If formImp.Escolha = ClassesDraveDex.TipoImpressaoPedidoVenda.ImprimirA4 Then


                    'Incluindo impressão da taxa de servico, desde que já não tenha sido impressa
                    '            caso tenha, significa que a maquina não estava sincronizada com a retaguarda
                    '            e o apk não importou este valor. Sen do assim, esta validação não poderá funcionar.
                    If pedidoRelatorio.DespesaServico > 0 Then
                        ' Added only when there is a fee, and removed again after printing so
                        ' pedidoRelatorio.Itens does not keep it.
                        pedidoRelatorio.Itens.Add(ItemPedidoTaxa)
                    End If

                    gridItens.DataSource = pedidoRelatorio.Itens

                    Windows.Forms.Cursor.Current = Cursors.WaitCursor

                    ' The link prints whatever gridItens shows, with header and footer drawn by
                    ' the handlers below. Link and printing system are created per print and
                    ' disposed after the preview closes.
                    Dim Link As New DevExpress.XtraPrinting.PrintableComponentLink(New DevExpress.XtraPrinting.PrintingSystem())
                    Link.Component = gridItens

                    TituloRelatorio = "DOCUMENTO AUXILIAR DE VENDA - PEDIDO DE VENDA"

                    AddHandler Link.CreateInnerPageHeaderArea, AddressOf FuncoesDados.Link_CreateInnerPageHeaderArea
                    AddHandler Link.CreateReportHeaderArea, AddressOf Me.Pedido_CreateReportHeaderArea
                    AddHandler Link.CreateReportFooterArea, AddressOf Pedido_CreateReportFooterArea

                    Dim footerArea As New DevExpress.XtraPrinting.PageFooterArea()
                    ' [Page #] and [Pages #] are filled in by the printing system with the page number
                    ' and page count.
                    footerArea.Content.Add("Página [Page #] of [Pages #]")
                    footerArea.LineAlignment = DevExpress.XtraPrinting.BrickAlignment.Near
                    Dim phf As New DevExpress.XtraPrinting.PageHeaderFooter(Nothing, footerArea)

                    ' Dir returns the file name only when the file exists. If the logo is absent,
                    ' Figura keeps whatever value it already had.
                    Dim filename As String = Dir("C:\Ms\DraveDex\Imagens\Relatorios\logotipoDAV.jpg")
                    If filename = "logotipoDAV.jpg" Then
                        Figura = Drawing.Bitmap.FromFile("C:\Ms\DraveDex\Imagens\Relatorios\logotipoDAV.jpg")
                    End If

                    Link.PageHeaderFooter = phf

                    ' The document must be built before the preview dialog can show it.
                    Link.CreateDocument()
                    Link.ShowPreviewDialog()
                    Link.PrintingSystem.Dispose()
                    Link.Dispose()

                    If pedidoRelatorio.DespesaServico > 0 Then
                        'Se ja estava na lista de itens, significa que ja foi impresso pela taxa
                        '    quando o apk sincronizou (pay-With-Card). Por esta razao, tiramos da lista
                        '    a taxa deste momento em diante.
                        pedidoRelatorio.Itens.Remove(ItemPedidoTaxa)
                    End If

                ElseIf formImp.Escolha = ClassesDraveDex.TipoImpressaoPedidoVenda.ImprimirNaoFiscal Then
                    ' A failed receipt only shows an error message, and the form is still cleared
                    ' below.
                    If PedidoFuncoesFiscais.EmitirComprovantePagamento(pedidoRelatorio, txtNome.Text, txtEnderecoEntrega.Text,
                                              txtComplementoEntrega.Text, txtNumeroEntrega.Text,
                                              txtBairroEntrega.Text, txtCidadeEntrega.Text, txtObservacao.Text,
                                              txtDtEntrega.Value.ToShortDateString(), txtDtRetorno.Value.ToShortDateString()) = False Then
                        MessageBox.Show(Me, "Erro ao emitir comprovante do cliente!", Config.paf_nome, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If
                End If

                ' Reached for every print choice, so the form is reset after any successful
                ' receipt.
                Me.FrmErase()

            End If

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, ex.ToString, True)
        End Try
    End Sub

    ''' <summary>
    ''' The GUID has its quotes doubled, but order and sequence are concatenated unquoted and must
    ''' be numeric text. Returns True on success, False on a failed query, and False (the Boolean
    ''' default) after a logged exception.
    ''' </summary>
    Private Function UpdatePedidoItemGuid(ByVal guid As String, ByVal pedido As String, ByVal Sequencia As String) As Boolean
        Dim sql As String
        Try
            sql = " update PEDIDO_ITEM set GuidNfe ='" & Replace(guid, "'", "''") & "' where ID_PEDIDO = " & pedido & " And SEQ_ITEM_PEDIDO =" & Sequencia

            If Not ClassesDraveDex.BancoDados.Util.DBUtil.QueryExecuteBD(Config.ConexaoDados, sql, Config.TemWEB, True, False) Then
                Return False
            End If
            Return True

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", True)
        End Try
    End Function

#End Region

End Class
