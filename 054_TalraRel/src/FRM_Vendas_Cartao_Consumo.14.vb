' Covers several steps of a sale on a table or card number held in txtMesa: printing and closing
' the order, moving or changing items from the product list by keyboard, selling a product split
' into fractions, reading a scale barcode into the Armazena fields, and closing the cash register.
' The methods share form state: txtMesa.Text is the order key, the InicioPedido flag tells whether
' items were added in this session, and the Armazena fields carry one product's data. Most
' handlers end with LimpaeFoco so typing goes back to txtInputDado.
Imports MisterChefNet.FuncoesDados
Imports Util.Conversoes
Imports ClassesMisterChefNet
Imports ClassesMisterChefNet.Configuracoes
Imports CalendarioMisterChefNet.CalendarioMisterChef
Imports RenbeTia
Imports ClassesMisterChefNet.Pdv
Imports MisterChefNet
Imports DevExpress.XtraBars
Imports GalreVia

Partial Public Class FRM_Vendas_Cartao_Consumo
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Acts only when nothing is typed or an order has already been started, and needs a table
    ''' number. If the pending-print query returns no rows and EncerrarPedido succeeds, the order is
    ''' closed with no further steps. If the query fails, returns rows, or closing fails, the order
    ''' is finalized and printed, and then the product list is reloaded.
    ''' </summary>
    Private Sub ImprimirPedido()
        Dim Sql As String
        Dim Ds As DataSet
        Try

            ' Taking the F3 shortcut off means the key cannot start this method again while it
            ' runs. The Finally block puts F3 back on every exit path, including each early Exit
            ' Sub.
            btnMenuImprimir.ShortCut = Shortcut.None
            txtInputDado.Enabled = False
            If txtInputDado.Text = "" Or InicioPedido Then

                If String.IsNullOrWhiteSpace(txtMesa.Text) Then

                    Exit Sub

                End If

                ' Convert.ToDecimal throws on non-numeric table text. That exception is logged by
                ' the Catch below, and Finally still restores the form.
                Sql = "EXEC Impresso_VerificaPendente " & Convert.ToDecimal(txtMesa.Text)

                If ComCLS.RetornaConsulta(Ds, Config.ConexaoDados, Sql, False, True) Then

                    ' A successful query with an empty first table is the only case that leads to
                    ' EncerrarPedido.
                    If Ds.Tables(0).Rows.Count = 0 Then

                        'se não estiver nada digitado E F3 for pressionado IMPRIMIRÁ O PEDIDO antes de fechá-lo e também fechará o mesmo pedido.
                        If EncerrarPedido(Config.ConexaoDados, txtMesa.Text, Config.TerminalNumero) = True Then

                            Exit Sub

                        End If

                    End If

                End If ' resultado ok

                ' If finalizing fails, the method stops without reloading the product list.
                If ComCLS.FinalizaImprimePedido(Config.ConexaoDados, txtMesa.Text, True, 6, Config.Config_Conta_Imprime_Cupom_Senha_Expandido, Config.Config_Vendas_Nao_Imprimir_ProdutosF3, Config.TerminalNumero, ComCLS.FrmVenda, ComCLS.UsandoTouch, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, False, False, Config.ConfigUsuarioNome, ConfigLoja, False, ComCLS.ComPrint, 0, ArmazenaEntregarNaMesa, 0, "", "", GlobaisSetores.SetorSelecionado, True, "") = False Then

                    Exit Sub

                End If

                ' When reloading fails, FrmErase runs here and then again in Finally for the same
                ' table and terminal.
                If ProdutoCarregaNumero(lstProduto, txtMesa.Text, False, False) = False Then

                    'Something went wrong
                    FrmErase(txtMesa.Text, Config.TerminalNumero)

                    Exit Sub

                End If

            End If


        Catch ex As System.Exception

            ComCLS.cErro.GravaLogErro(ex, Me, "", True)

        Finally

            ' Clears any masking character on the input box so the next entry shows in plain text.
            If txtInputDado.PasswordChar <> "" Then txtInputDado.PasswordChar = String.Empty

            LimpaeFoco(txtInputDado, False)

            btnMenuImprimir.ShortCut = Shortcut.F3

            ' Sets the operation label and input state from ComCLS.FrmVenda, using the same call
            ' pattern as the transfer mode in AnalisaBarraGrade.
            MudaStatusDigitacao(lblOperacoes, txtInputDado, ComCLS.FrmVenda, 14, "", False)

            FrmErase(txtMesa.Text, Config.TerminalNumero)

        End Try

    End Sub

    ''' <summary>
    ''' The keypad Divide key starts an item transfer and the keypad Subtract key starts a quantity
    ''' change. Because e.Handled stays False, the key keeps going to other handlers. Any exception
    ''' here is discarded.
    ''' </summary>
    Private Sub ListaProdutos_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lstProduto.KeyDown
        Try

            If e.KeyCode = Keys.Divide Then

                e.Handled = False
                AnalisaBarraGrade()

                LimpaeFoco(txtInputDado, False)

            ElseIf e.KeyCode = Keys.Subtract Then
                txtInputDado.Enabled = False
                e.Handled = False
                QuantidadeMudaFRM()

                LimpaeFoco(txtInputDado, False)


            End If

        Catch ex As System.Exception

        End Try

    End Sub

    ''' <summary>
    ''' Returns at once when the operation label already shows the "Mesa", "Cartão" or transfer
    ''' mode, so a transfer cannot start on top of one of those modes.
    ''' </summary>
    Private Sub AnalisaBarraGrade()
        Try
            Select Case lblOperacoes.Text
                Case "Mesa"
                    Exit Sub
                Case "Cartão"
                    Exit Sub
                Case "Transferir item para " & ComCLS.FrmVenda & "..."
                    Exit Sub
            End Select

            ' This licence check runs only when no order has been started, and the next check runs
            ' only when one has. The two messages therefore never show together. Lists with fewer
            ' than three entries are refused here.
            If Licenca_Terminal_Lancamento And Not InicioPedido Then
                If lstProduto.Items.Count < 3 Then
                    MsgBox("Esta licença não permite esse tipo de operação !", MsgBoxStyle.Exclamation, Config.paf_nome)
                    Exit Sub
                End If
            End If


            If InicioPedido = True Then
                MsgBox("Pedido iniciado, não é possível transferir !", MsgBoxStyle.Exclamation, Config.paf_nome)
                Exit Sub
            End If

            ' When the transfer succeeds, the operator is recorded and the label switches to the
            ' transfer text. That text makes the Select Case above return early on the next call.
            If TransfereProdutoA(lstProduto) Then
                arzOperadorTransfere = Config.ConfigUsuarioNomeProvisorio
                MudaStatusDigitacao(lblOperacoes, txtInputDado, "Transferir item para " & ComCLS.FrmVenda & "...", 14, "", False)
            End If

        Catch ex As System.Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Shows the form size and the list sizes in a series of message boxes; exceptions are ignored.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Try
            MsgBox("Largura tela " & Me.Width)
            MsgBox("Altura tela " & Me.Height)
            MsgBox("Altura produtos " & lstProduto.Height)
            MsgBox(lstProduto.Width)
            MsgBox(ListaAgrupadas.Width)
        Catch ex As System.Exception
        End Try
    End Sub

    ''' <summary>
    ''' Each click widens ListaAgrupadas by one pixel.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Try
            ListaAgrupadas.Width = ListaAgrupadas.Width + 1
        Catch ex As System.Exception
        End Try
    End Sub

    ''' <summary>
    ''' Each call narrows ListaAgrupadas by one pixel.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            ListaAgrupadas.Width = ListaAgrupadas.Width - 1
        Catch ex As System.Exception
        End Try
    End Sub

    Private Sub btnMenuFechamento_Caixa_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuFechamento_Caixa.ItemClick
        Try
            CaixaFechaCtrlF()

        Catch ex As System.Exception
        End Try


    End Sub

    ''' <summary>
    ''' Continues only when ValidaEmDigitacao(False) returns True. Otherwise it just puts focus back
    ''' on the input box.
    ''' </summary>
    Private Sub CaixaFechaCtrlF()
        Try
            If ValidaEmDigitacao(False) = True Then

                Hide()

            Else

                LimpaeFoco(txtInputDado, False)
                Exit Sub

            End If



            ' The form stays hidden while the closing screen is open. If closing does not
            ' complete, the form is shown again. If it completes, the form is closed with
            ' CloseFRM(True) and focus is not reset.
            If Not TelaCaixaFechamento() Then

                Show()

            Else

                CloseFRM(True)

                Exit Sub

            End If

            LimpaeFoco(txtInputDado, False)

        Catch ex As Exception

            ComCLS.cErro.GravaLogErro(ex, Me, "", True)

        End Try

    End Sub

    ''' <summary>
    ''' Hands the layout work to frmConfig and discards any exception.
    ''' </summary>
    Private Sub FRM_Vendas_Cartao_Consumo_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs)

        Try

            frmConfig()

        Catch ex As System.Exception

        End Try

    End Sub


    Private Sub frmConfig()

        frmAlerta()

        'Redimensionando Produto e Qtde
        With Col_Produto
            ' The product column is 338 wide when the form is 1030 wide and changes one-for-one
            ' with the form width. A 1280-wide form gives 588, and a 900-wide form gives 208.
            .Width = 338 + (Width - 1030)
        End With
        With lblHeaderProduto
            .Width = Col_Produto.Width
        End With

        'reposicionando header lista vendas
        With lblHeaderQtde
            ' Each header's Left is the previous header's Left plus its Width. The headers must be
            ' set in this order so each one reads a position already updated.
            .Left = lblHeaderProduto.Left + (lblHeaderProduto.Width)
        End With
        With lblHeaderPreco
            .Left = lblHeaderQtde.Left + (lblHeaderQtde.Width)
        End With

        With lblHeaderValor
            .Left = lblHeaderPreco.Left + (lblHeaderPreco.Width)
        End With

        With lblHeaderAtendente
            .Left = lblHeaderValor.Left + (lblHeaderValor.Width)
        End With

        With lblHeaderItens
            .Left = lblHeaderAtendente.Left + (lblHeaderAtendente.Width)
        End With

        With lblHeaderHora
            .Left = lblHeaderItens.Left + (lblHeaderItens.Width)
        End With

        With lblHeaderPromotor
            .Left = lblHeaderHora.Left + (lblHeaderHora.Width)
        End With

        With lblHeaderUnidade
            .Left = lblHeaderPromotor.Left + (lblHeaderPromotor.Width)
            ' The last header is stretched from its new left edge to the width of lstProduto.
            .Width = lstProduto.Width - .Left
        End With

    End Sub

    ''' <summary>
    ''' Opens the card range screen, then returns focus to the input box with True passed to
    ''' LimpaeFoco.
    ''' </summary>
    Private Sub btnMenuGerar_Cartoes_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuGerar_Cartoes.ItemClick
        Try

            TelaIntervaloCartao()

        Catch ex As System.Exception

        Finally
            LimpaeFoco(txtInputDado, True)

        End Try
    End Sub

    ''' <summary>
    ''' The fractions dialog fills FuncoesDados.ProdutosFracionados. Nothing is sold when that list
    ''' is empty or its first entry has code 0. Each fraction is copied into the Armazena fields and
    ''' sold through VendeItemProduto, and only the first fraction is flagged with
    ''' PrimeiroItemAdicionado. After the last fraction, every row sharing the fraction id receives
    ''' one item number.
    ''' </summary>
    Public Function VendeProdutoFracionado() As Boolean
        Dim FRM_Vendas_Fracoes As FRM_Vendas_Fracoes
        Dim Sql As String
        Dim contadorProdFracionado As Integer
        Dim contadorProdQtde As Integer
        Dim PrimeiroItemAdicionado As Boolean


        Try

            FRM_Vendas_Fracoes = New FRM_Vendas_Fracoes(ComCLS)
            FRM_Vendas_Fracoes.ShowDialog()
            FRM_Vendas_Fracoes.Dispose()
            ' Keys stay blocked during the sale. Both the Catch and the Finally release them.
            KeyBloqueado(True)
            If FuncoesDados.ProdutosFracionados Is Nothing OrElse FuncoesDados.ProdutosFracionados.Count = 0 Then Return False

            If FuncoesDados.ProdutosFracionados.Count > 0 AndAlso Not FuncoesDados.ProdutosFracionados(0).Codigo = 0 Then

                ' With the input fixed at "1", the outer loop runs exactly once.
                VariavelInputPadrao = "1"
            Else

                Return False

            End If

            Sql = ""
            ArmazenaID_Fracao = 0

            For contadorProdQtde = 1 To CInt(Converters.CDbl2(VariavelInputPadrao))
                For contadorProdFracionado = 0 To FuncoesDados.ProdutosFracionados.Count - 1

                    PrimeiroItemAdicionado = False
                    ArmazenaCodigo = ProdutosFracionados(contadorProdFracionado).Codigo
                    ArmazenaProduto = ProdutosFracionados(contadorProdFracionado).Nome
                    ArmazenaQuantidade = ProdutosFracionados(contadorProdFracionado).Qtde
                    ArmazenaPreco = ProdutosFracionados(contadorProdFracionado).Preco
                    acrescimoFracionadoItem = ProdutosFracionados(contadorProdFracionado).AcrescimoFracionado
                    ArmazenaObservacao = ProdutosFracionados(contadorProdFracionado).Observacao
                    ArmazenaPermitirVendaFracionada = True
                    ArmazenaUmTerco = True

                    If contadorProdFracionado = 0 Then

                        PrimeiroItemAdicionado = True

                    End If


                    If Not VendeItemProduto(False, True, False, 0, "", Nothing, "", PrimeiroItemAdicionado, Nothing) Then

                        Return False

                    Else

                        InicioPedido = True

                    End If

                    ' While another fraction with a nonzero code follows, the item count is
                    ' lowered by one. With three fractions, this happens after the first and
                    ' second sale but not after the third.
                    If contadorProdFracionado < FuncoesDados.ProdutosFracionados.Count - 1 AndAlso FuncoesDados.ProdutosFracionados(contadorProdFracionado + 1).Codigo <> 0 Then

                        txtNumeroItens.Text = FuncoesDados.CDbl2(txtNumeroItens.Text) - 1

                    Else

                        ' Reached for the last fraction, or when the next fraction has code 0.
                        ' With a quantity of 1, the comparison 1 >= 1 holds, so the code goes on
                        ' to number the fractions instead of leaving the inner loop.
                        If Not (contadorProdQtde >= Converters.CDbl2(VariavelInputPadrao)) Then

                            Exit For

                        End If

                        Try

                            ' Sets "Contador Inteiros" on every row of this table with the current
                            ' fraction id to the smallest value among rows with that id, so all
                            ' the fractions show as one item.
                            Sql = "  UPDATE [Movimentação] "
                            Sql &= "  SET   [Contador Inteiros] = (SELECT MIN([Contador Inteiros]) FROM [Movimentação] WHERE id_fracao = " & CStr(ArmazenaID_Fracao) & ")"
                            Sql &= "  WHERE [Mesa] = " & Convert.ToDecimal(txtMesa.Text.Trim)
                            Sql &= "    AND [id_fracao]= " & CStr(ArmazenaID_Fracao)

                            If Not InserirAtualizaRegistro(Config.ConexaoDados, Sql, Config.TemWEB) Then

                                Throw New Exception

                            End If

                            ' Totals are recalculated and the list reloaded. Failures in this
                            ' block are logged with False and do not stop the method from
                            ' returning True.
                            If PropertyCalculaNumero(txtMesa.Text, txtSubtotal, txtServico, txtDesconto, txtTotal, txtNumeroItens, ComCLS.FrmVenda, txtTaxaEntrega, 0, comboDesconto.Resumo.ValorCombos, 0, 0, False, ComCLS.DescontoTrocaFidelidade) Then

                            End If

                            If ProdutoCarregaNumero(lstProduto, txtMesa.Text, False, True) = True Then

                            End If

                        Catch ex As Exception
                            ComCLS.cErro.GravaLogErro(ex, Me, "Erro ao gravar a numeração do item para as suas frações", False)

                        End Try


                        CancelaProduto()

                        Return True
                    End If

                Next

            Next

            CalculaDescontoCombo(comboDesconto, lstProduto, contadorDescontoTelaDeDesconto, valorDescontoTelaDeDesconto, 0, 0, lblDesconto, txtDesconto, txtTotal.Text, GuidVendaGravar)

            VendeProdutoFracionado = True
            ArmazenaUmTerco = False

        Catch ex As System.Exception

            ClassesMisterChefNet.ClasseFuncoesGerais.KeyBloqueado(False)
            ComCLS.cErro.GravaLogErro(ex, Me, "", True)

        Finally
            ' Clears the observation and the fraction surcharge so the next item sold does not
            ' inherit them.
            ArmazenaObservacao = ""
            acrescimoFracionadoItem = 0
            ClassesMisterChefNet.ClasseFuncoesGerais.KeyBloqueado(False)


        End Try

    End Function


    ''' <summary>
    ''' Opens the gate registration screen and then resets focus.
    ''' </summary>
    Private Sub btnMenuCadastro_Portaria_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuCadastro_Portaria.ItemClick
        Try

            TelaPortaria()

        Catch ex As System.Exception

        Finally
            LimpaeFoco(txtInputDado, True)

        End Try
    End Sub

    ''' <summary>
    ''' Opens the gate card search screen and then resets focus.
    ''' </summary>
    Private Sub btnMenuProcura_Portaria_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuProcura_Portaria.ItemClick
        Try

            TelaProcuraCartaoPortaria()

        Catch ex As System.Exception

        Finally
            LimpaeFoco(txtInputDado, True)

        End Try
    End Sub

    ''' <summary>
    ''' Opens the card blocking screen with an empty argument and then resets focus.
    ''' </summary>
    Private Sub Button3_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try

            TelaBloquearCartao("")

        Catch ex As System.Exception

        Finally
            LimpaeFoco(txtInputDado, True)

        End Try
    End Sub

    ''' <summary>
    ''' Splits the scale barcode typed in txtInputDado according to the configured scale. FILIZOLA,
    ''' TOLEDO and any other value take the code from characters 3 to 7 and the quantity from
    ''' characters 8 to 12. URANO takes the code from characters 3 to 6 and the quantity from
    ''' characters 7 to 12. For example, "2012345001500" with TOLEDO gives code "12345" and quantity
    ''' "00150".
    ''' </summary>
    Private Function Verifica_Produto() As Boolean
        Dim Produto_Modal As String
        Dim Qtde_Modal As String

        Try
            Select Case Config.Config_Perifericos_Etiqueta_Balanca

                Case "FILIZOLA", "TOLEDO"

                    Produto_Modal = Mid(txtInputDado.Text, 3, 5)
                    Qtde_Modal = Mid(txtInputDado.Text, 8, 5)
                Case "URANO"

                    Produto_Modal = Mid(txtInputDado.Text, 3, 4)
                    Qtde_Modal = Mid(txtInputDado.Text, 7, 6)
                Case Else

                    Produto_Modal = Mid(txtInputDado.Text, 3, 5)
                    Qtde_Modal = Mid(txtInputDado.Text, 8, 5)
            End Select

            Try

                ' Retorno1 to Retorno6 come back in the order of the field names given. They map
                ' to name, weighable, maximum quantity, ArmazenaPromotor, price and fractional
                ' sale.
                ComCLS.ProcuraCampos("Nome Produto", "Pesável", "Quantidade Venda", "Créditos", "Preço Venda", "Permitir Venda Fracionada", "", "", "", "", ConexaoFuncoesDados,
                "Execute Produto_Seleciona_Dados_Venda" & " " & Formata_Texto_Dados(Produto_Modal) & "," & Formata_Numerico_Dados(ConfigLoja), False)


            Catch ex As Exception

                ' A failed or empty lookup clears the product name, jumps to Sair and returns the
                ' default False.
                ArmazenaProduto = ""
                lblExibicao.Text = ArmazenaProduto
                GoTo Sair

            End Try

            If ComCLS.Retorno1 = "" Then

                ArmazenaProduto = ""
                lblExibicao.Text = ArmazenaProduto
                GoTo Sair

            End If

            ArmazenaCodigo = Val(Produto_Modal)

            ArmazenaProduto = ComCLS.Retorno1
            lblExibicao.Text = ArmazenaProduto
            ArmazenaPesavel = ComCLS.Retorno2
            ArmazenaQtdeMaxima = ComCLS.Retorno3
            ArmazenaPromotor = ComCLS.Retorno4
            ArmazenaPreco = ComCLS.Retorno5
            ArmazenaPermitirVendaFracionada = ComCLS.Retorno6

            ' For a weighable product, a comma is inserted before the last three digits. For
            ' example, "00150" becomes "00,150" and "1500" becomes "1,500". Lengths other than 4,
            ' 5 or 6 leave ArmazenaQuantidade as it was. A non-weighable product takes the digits
            ' as they are.
            If ArmazenaPesavel Then

                Select Case Len(Qtde_Modal)

                    Case 4

                        ArmazenaQuantidade = Mid(Qtde_Modal, 1, 1) & "," & Mid(Qtde_Modal, 2, 3)

                    Case 5

                        ArmazenaQuantidade = Mid(Qtde_Modal, 1, 2) & "," & Mid(Qtde_Modal, 3, 3)

                    Case 6

                        ArmazenaQuantidade = Mid(Qtde_Modal, 1, 3) & "," & Mid(Qtde_Modal, 4, 3)

                End Select

            Else

                ArmazenaQuantidade = Qtde_Modal

            End If

            ArmazenaQuantidade = ClassesMisterChefNet.ClasseFuncoesGerais.FormataQTDE(ArmazenaQuantidade)
            Return True

        Catch ex As System.Exception

            ComCLS.cErro.GravaLogErro(ex, Me, "", True)

        End Try

Sair:


    End Function

    ''' <summary>
    ''' Runs the product conference for the table and discards any exception.
    ''' </summary>
    Private Sub btnMenuConferenciaMesa_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuConferenciaMesa.ItemClick
        Try

            ConferenciaMenuProduto()

        Catch ex As System.Exception

        End Try
    End Sub




End Class
