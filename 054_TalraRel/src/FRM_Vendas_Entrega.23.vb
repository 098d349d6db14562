' Gathers pre-sale checks and shortcuts for the delivery sales form. The three Verifica functions
' share one guard: if the first entry of lstProduto has numeric text, they return True and do
' nothing else. Otherwise they either show the active promotions, or add marketing and pending
' courtesy products to the order. To add an item, they fill the shared Armazena* fields and then
' call VendeItemProduto. Product data arrives through ComCLS.Retorno1..Retorno8, so it must be
' read right after each ComCLS query, before the next one overwrites it. The remaining handlers
' move focus with keys, look up a neighbourhood and recompute totals, or open other screens.
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraGrid.Columns
Imports System.Data.SqlClient
Imports DevExpress.XtraCharts
Imports System.ServiceModel
Imports ClassesMisterChefNet

Partial Public Class FRM_Vendas_Entrega
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Inicio"
    'Armazena Variaveis para Add Produto

#End Region

#Region "Promoção"
    ''' <summary>
    ''' Builds one text block from every active promotion, ordered by promotion code, and shows it
    ''' in TelaExibeTexto. It returns True after finishing, even when there is nothing to show, and
    ''' False only when an exception reaches the outer Catch.
    ''' </summary>
    Public Function VerificaPromocoaDia(strConn As String) As Boolean
        Dim Txt As String
        Dim Dados As System.Data.DataSet
        Dim i As Integer

        VerificaPromocoaDia = False

        Try

            ' If lstProduto has no items, Items(0) throws, execution lands in the Catch, and the
            ' result stays False.
            If IsNumeric(lstProduto.Items(0).Text.ToString) Then
                VerificaPromocoaDia = True
                Exit Function
            End If

            Dados = New System.Data.DataSet
            Dados = ComCLS.RetornaDataSet(strConn, "SELECT * FROM Promoções WHERE Ativa = 1 ORDER BY [Código Promoção]", False, True)
            ' With no active promotion, no screen is shown, but the function still returns True.
            If Dados.Tables(0).Rows.Count = 0 Then
            Else

                For i = 0 To Dados.Tables(0).Rows.Count - 1
                    If IsDBNull(Dados.Tables(0).Rows(i).Item("Texto Promoção")) = True Then Continue For
                    ' The number comes from the row index, not from a count of printed promotions.
                    ' Rows 0 and 2 with text and row 1 with null text give "PROMOCAO 1" and
                    ' "PROMOCAO 3". Txt starts as Nothing, which & treats as an empty string.
                    Txt = Txt & "PROMOCAO " & i + 1 & ":" & ComCLS.PulaLinhaImpressao
                    Txt = Txt + (Dados.Tables(0).Rows(i).Item("Texto Promoção") & ComCLS.PulaLinhaImpressao)
                    ' Each promotion ends with two extra line breaks, which leave a blank gap
                    ' before the next heading.
                    Txt = Txt & ComCLS.PulaLinhaImpressao
                    Txt = Txt & ComCLS.PulaLinhaImpressao
                Next

                TelaExibeTexto(":: Promoção do Dia ::", Txt)
            End If
            ' A failure while disposing is ignored, so it cannot turn a completed check into
            ' False.
            Try
                Dados.Dispose()
            Catch ex As Exception

            End Try

            VerificaPromocoaDia = True
        Catch Ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(Ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(Ex.Message)
        End Try
    End Function
#End Region

#Region "Produto Cortesia"

    Private Sub btnMenuLancarProdutoCortesia_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnMenuLancarProdutoCortesia.ItemClick
        Try
            Call AbreProdutoCortesia()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub AbreProdutoCortesia()
        Try
            If txtCodigo.Text <> "" Then
                Call TelaLancaProdutoCortesia(True, False, FuncoesDados.ModuloClienteCodigo, FuncoesDados.ModuloClienteLoja)
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' For each marketing product of the configured store, finds the most recent Data Caixa on
    ''' which this customer bought it. Products bought too recently are skipped. The rest are sold
    ''' as one unit at their normal sale price.
    ''' </summary>
    Public Function VerificaProdutoMarketing() As Boolean
        Dim i As Integer

        VerificaProdutoMarketing = False

        Dim Sql As String
        Dim Dados As DataSet

        Try

            If IsNumeric(lstProduto.Items(0).Text.ToString) Then
                VerificaProdutoMarketing = True
                Exit Function
            End If

            Dados = New DataSet

            Sql = "SELECT * FROM [Produto Marketing] WHERE [Loja] = " & ClasseFuncoesGerais.ConfigLoja

            Dados = ComCLS.RetornaDataSet(Configuracoes.Config.ConexaoDados, Sql, False, True)

            For i = 0 To Dados.Tables(0).Rows.Count - 1
                ' Rows without a product code are skipped entirely.
                If IsDBNull(Dados.Tables(0).Rows(i).Item("Código Produto")) Then Continue For

                ' ProcuraCampoBD leaves the newest Data Caixa in ComCLS.Retorno1. A failed lookup
                ' shows a message and moves on to the next product, without selling it.
                If Not ComCLS.ProcuraCampoBD("Data Caixa", "", Configuracoes.Config.ConexaoDados, "SELECT [Data Caixa] FROM Produto WHERE [Código Produto] = " & Dados.Tables(0).Rows(i).Item("Código Produto") & " AND [Código Cliente] = " & FuncoesDados.crtNumero(FuncoesDados.ModuloClienteCodigo) & " AND [Loja Cliente] = " & FuncoesDados.crtNumero(FuncoesDados.ModuloClienteLoja) & " ORDER BY [Data Caixa] DESC", False) Then
                    FuncoesDados.MontaMsgBox("Erro ao buscar produto marketing!", 3, Configuracoes.Config.paf_nome)
                    Continue For
                End If

                ' An empty Retorno1 means the customer never had the product, so it is always
                ' sold.
                If ComCLS.Retorno1 = "" Then
                Else

                    ' DateDiff counts day boundaries crossed. With Nº Dias Para Envio = 30, a last
                    ' date 10 days ago gives 10 < 30, so the product is skipped. A last date 45
                    ' days ago lets the sale go ahead.
                    If DateDiff(DateInterval.Day, CDate(ComCLS.Retorno1), Now) < C_dblCampo(Dados.Tables(0).Rows(i).Item("Nº Dias Para Envio")) Then Continue For
                End If

                Sql = "Execute Produto_Seleciona_Dados_Venda "
                Sql = Sql & FuncoesDados.crtTexto(Dados.Tables(0).Rows(i).Item("Código Produto"))
                Sql = Sql & "," & FuncoesDados.crtNumero(ClasseFuncoesGerais.ConfigLoja)

                ' ProcuraCampos maps these eight columns to Retorno1..Retorno8 in order. This code
                ' reads only 1 (name), 3 (Quantidade Venda), 5 (price) and 7 (subgroup).
                If Not ComCLS.ProcuraCampos("Nome Produto", "Pesável", "Quantidade Venda", "Créditos", "Preço Venda", "Permitir Venda Fracionada", "Subgrupo", "Exige Observação", "", "", Configuracoes.Config.ConexaoDados, Sql, False) Then
                    FuncoesDados.MontaMsgBox("Produto marketing código: " & Dados.Tables(0).Rows(i).Item("Código Produto") & " não encontrado!", 3, Configuracoes.Config.paf_nome)
                    Continue For
                End If

                ' VendeItemProduto reads these Armazena* fields, so all of them must be set in
                ' this iteration, just before the call. Otherwise values from the previous product
                ' would be sold.
                ArmazenaCodigo = Dados.Tables(0).Rows(i).Item("Código Produto")
                ArmazenaProduto = ComCLS.Retorno1
                ArmazenaQuantidade = 1
                ArmazenaPesavel = False
                ArmazenaQtdeMaxima = ComCLS.Retorno3
                ArmazenaPromotor = 0
                ArmazenaPreco = ComCLS.Retorno5
                ArmazenaVendaFracionada = True
                ArmazenaSubgrupo = ComCLS.Retorno7
                ArmazenaExigeObservacao = False

                ' A failed sale ends the function with False. Products already added earlier in
                ' the loop stay in the order.
                If Not VendeItemProduto(True, False, True, False, 0, Nothing, "", Nothing) = True Then
                    FuncoesDados.MontaMsgBox("Erro ao registrar o produto marketing!", 3, Configuracoes.Config.paf_nome)
                    Exit Function
                End If

            Next

            Try
                Dados.Dispose()
            Catch ex As Exception

            End Try
            VerificaProdutoMarketing = True
        Catch Ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(Ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(Ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Sells, at price zero, every undelivered (Entregue = 0) courtesy product of the given
    ''' customer and store. The quantity comes from the row, or 1 when it is null. ProdutoCortesia
    ''' is reset to False on entry and set to True before each sale, so it ends True once any
    ''' courtesy item has been sold.
    ''' </summary>
    Public Function VerificaProdutoCortesia(Cliente As String, LjCliente As String) As Boolean
        Dim i As Integer

        VerificaProdutoCortesia = False
        ProdutoCortesia = False

        Dim Sql As String
        Dim Dados As DataSet

        Try

            If IsNumeric(lstProduto.Items(0).Text.ToString) Then
                VerificaProdutoCortesia = True
                Exit Function
            End If

            Dados = New DataSet
            Sql = "SELECT [Código Produto], Quantidade FROM [Produto Cortesia Cliente] WHERE [Código Cliente] = " & FuncoesDados.crtNumero(Cliente) & " AND [Loja Cliente] = " & FuncoesDados.crtNumero(LjCliente) & " AND Entregue = 0"
            Dados = ComCLS.RetornaDataSet(Configuracoes.Config.ConexaoDados, Sql, False, True)
            For i = 0 To Dados.Tables(0).Rows.Count - 1
                If IsDBNull(Dados.Tables(0).Rows(i).Item("Código Produto")) Then Continue For

                Sql = "Execute Produto_Seleciona_Dados_Venda "
                Sql = Sql & FuncoesDados.crtTexto(Dados.Tables(0).Rows(i).Item("Código Produto"))
                Sql = Sql & "," & FuncoesDados.crtNumero(ClasseFuncoesGerais.ConfigLoja)

                If Not ComCLS.ProcuraCampos("Nome Produto", "Pesável", "Quantidade Venda", "Créditos", "Preço Venda", "Permitir Venda Fracionada", "Subgrupo", "Exige Observação", "", "", Configuracoes.Config.ConexaoDados, Sql, False) Then
                    ' Unlike the marketing check, a missing product is reported in a modal box and
                    ' skipped, and the loop continues.
                    MsgBox("O produto cortesia código: " & Dados.Tables(0).Rows(i).Item("Código Produto") & " não foi encontrado !", MsgBoxStyle.Critical, Configuracoes.Config.paf_nome)
                Else
                    If IsDBNull(Dados.Tables(0).Rows(i).Item("Quantidade")) Then
                        ArmazenaQuantidade = 1
                    Else
                        ArmazenaQuantidade = Dados.Tables(0).Rows(i).Item("Quantidade")
                    End If

                    ArmazenaCodigo = Dados.Tables(0).Rows(i).Item("Código Produto")
                    ArmazenaProduto = ComCLS.Retorno1
                    ArmazenaPesavel = False
                    ArmazenaQtdeMaxima = ComCLS.Retorno3
                    ArmazenaPromotor = 0
                    ' Price zero is what makes the item a courtesy; the other fields mirror the
                    ' marketing case.
                    ArmazenaPreco = 0
                    ArmazenaVendaFracionada = True
                    ArmazenaSubgrupo = ComCLS.Retorno7
                    ArmazenaExigeObservacao = False
                    ProdutoCortesia = True

                    If Not VendeItemProduto(True, True, True, False, 0, Nothing, "", Nothing) = True Then
                        FuncoesDados.MontaMsgBox("Erro ao registrar o produto cortesia!", 3, Configuracoes.Config.paf_nome)
                        Exit Function
                    End If
                End If

            Next

            Try
                Dados.Dispose()
            Catch ex As Exception

            End Try

            VerificaProdutoCortesia = True
        Catch Ex As Exception
            ' Errors here are only shown, not written through MontaInsertErro as in the other two
            ' checks.
            MsgBox(Ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Escape, when TEF is not active, disables txtInputDado and hands it to LimpaeFoco. Ctrl plus
    ''' a digit, from either the top row or the keypad, jumps to a customer field: 1 phone, 2 code,
    ''' 3 fee, 4 name, 5 card, 6 address, 7 neighbourhood, 8 complement, 9 notes.
    ''' </summary>
    Private Sub FRM_Vendas_Entrega_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        Try
            If (e.KeyValue = Keys.Escape) And (Not TEFAtivado) Then
                txtInputDado.Enabled = False
                ' Handled stays False, so the key is still passed on to the focused control after
                ' the move.
                e.Handled = False
                LimpaeFoco(txtInputDado, False)
                Exit Sub
            End If

            If (e.Control And e.KeyCode = Keys.NumPad1) Or (e.Control And e.KeyCode = Keys.D1) Then
                LimpaeFoco(txtTelefone, False)
                e.Handled = False
                Exit Sub
            End If

            If (e.Control And e.KeyCode = Keys.NumPad2) Or (e.Control And e.KeyCode = Keys.D2) Then
                LimpaeFoco(txtCodigo, False)
                e.Handled = False
                Exit Sub
            End If

            If (e.Control And e.KeyCode = Keys.NumPad3) Or (e.Control And e.KeyCode = Keys.D3) Then
                LimpaeFoco(txtTaxaCliente, False)
                e.Handled = False
                Exit Sub
            End If

            If (e.Control And e.KeyCode = Keys.NumPad4) Or (e.Control And e.KeyCode = Keys.D4) Then
                LimpaeFoco(txtNome, False)
                e.Handled = False
                Exit Sub
            End If

            If (e.Control And e.KeyCode = Keys.NumPad5) Or (e.Control And e.KeyCode = Keys.D5) Then
                LimpaeFoco(txtCartaoCredito, False)
                e.Handled = False
                Exit Sub
            End If

            If (e.Control And e.KeyCode = Keys.NumPad6) Or (e.Control And e.KeyCode = Keys.D6) Then
                LimpaeFoco(txtEndereco, False)
                e.Handled = False
                Exit Sub
            End If

            If (e.Control And e.KeyCode = Keys.NumPad7) Or (e.Control And e.KeyCode = Keys.D7) Then
                LimpaeFoco(txtBairro, False)
                e.Handled = False
                Exit Sub
            End If

            If (e.Control And e.KeyCode = Keys.NumPad8) Or (e.Control And e.KeyCode = Keys.D8) Then
                LimpaeFoco(txtComplemento, False)
                e.Handled = False
                Exit Sub
            End If

            If (e.Control And e.KeyCode = Keys.NumPad9) Or (e.Control And e.KeyCode = Keys.D9) Then
                LimpaeFoco(txtObs, False)
                e.Handled = False
                Exit Sub
            End If

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Enter inside the grid is turned into Tab, moving to the next field. Handled = True stops the
    ''' grid from also processing the Enter.
    ''' </summary>
    Private Sub GridControl1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles GridControl1.KeyPress
        Try
            If e.KeyChar = ChrW(Keys.Enter) Then
                SendKeys.Send("{Tab}")
                e.Handled = True
            End If
        Catch ex As Exception

        End Try
    End Sub
#End Region

#Region "Bairros"
    Private Sub txtBairro_KeyDown(sender As Object, e As KeyEventArgs) Handles txtBairro.KeyDown
        Try
            ' Ctrl+B in the neighbourhood field opens the neighbourhood lookup.
            If (e.Control And e.KeyCode = Keys.B) Then
                Call EncontraBairro()
                e.Handled = False
                Exit Sub
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Needs a loaded customer code. It opens the neighbourhood chooser tied to txtBairro, and an
    ''' empty Retorno1 means nothing was chosen. The chosen neighbourhood's fee (Retorno2) becomes
    ''' both txtTaxaCliente and txtTaxaReal. The combo discount is then recalculated, and finally
    ''' the totals. It returns True only when all of these steps succeed.
    ''' </summary>
    Private Function EncontraBairro() As Boolean
        EncontraBairro = False
        Try
            If txtCodigo.Text = "" Then Exit Function

            ' These are cleared first so that a leftover value from an earlier query cannot be
            ' taken as this neighbourhood's fee.
            ComCLS.Retorno2 = ""
            ComCLS.Retorno3 = ""
            ComCLS.Retorno4 = ""
            ComCLS.Retorno5 = ""

            TelaEscolheItem("Bairro", txtBairro, "", True, "", "")
            If ComCLS.Retorno1 = "" Then Exit Function

            ' For example, Retorno2 = "5" goes through C_dblCampo to 5, and FormataPreco then
            ' formats it for display.
            txtTaxaCliente.Text = FormataPreco(C_dblCampo(ComCLS.Retorno2))
            txtTaxaReal.Text = txtTaxaCliente.Text

            ' This must run before PropertyCalculaNumero, because that call reads
            ' comboDesconto.Resumo.ValorCombos. CDec throws if txtTotal holds non-numeric text,
            ' which ends in the MsgBox below.
            CalculaDescontoCombo(comboDesconto, lstProduto, 0, 0, 0, 0, lblDesconto, txtDesconto, CDec(txtTotal.Text), GuidVendaGravar)

            If Not PropertyCalculaNumero(itemNumero, txtSubtotal, txtServico, txtDesconto, txtTotal, txtContadorInteiros, ComCLS.FrmVenda, txtTaxaEntrega, txtTaxaReal.Text, comboDesconto.Resumo.ValorCombos, 0, 0, False, ComCLS.DescontoTrocaFidelidade) Then Exit Function

            LimpaeFoco(txtInputDado, False)

            EncontraBairro = True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function
#End Region

#Region "Menu"
    Private Sub btnMenuVisualizaPedidos_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnMenuVisualizaPedidos.ItemClick
        Try
            ' The pedidos screen opens only when ValidaEmDigitacao allows it.
            If Not ValidaEmDigitacao(False, False) Then Exit Sub
            TelaVisualizaPedidosGeral(True)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnMenuReimprimeCaixas_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnMenuReimprimeCaixas.ItemClick
        Try
            Call ReimpressaoCaixasAntigos()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub ReimpressaoCaixasAntigos()
        Try
            ' If validation fails, focus goes back to the input field and no reprint screen opens.
            If Not ValidaEmDigitacao(False, False) Then
                txtInputDado.Focus()
                Exit Sub
            End If

            TelaReimprimeFechamentosCaixas(True)

            LimpaeFoco(txtInputDado, False)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnMenuVisualizaResumo_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnMenuVisualizaResumo.ItemClick
        Try
            TelaVisualizaResumo(True)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnMenuColocaAtendimentoEspera_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnMenuColocaAtendimentoEspera.ItemClick
        Try
            Call BtAtendimentoEspera()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Does nothing unless waiting orders are enabled in the configuration. In "Telefone" mode it
    ''' opens the waiting-delivery map. Otherwise, with a customer loaded, it finalizes the current
    ''' sale, identified by GuidVendaGravar, with the first flag set.
    ''' </summary>
    Private Sub BtAtendimentoEspera()
        Try

            If Not Configuracoes.Config.Config_Entrega_Habilitar_Pedido_Espera Then Exit Sub

            If lblOperacoes.Text = "Telefone" Then

                MapaDeliveryEspera()
            Else

                If ((txtCodigo.Text) <> "") Then
                    FinalizaEntrega(True, False, False, False, GuidVendaGravar.ToString, False, False)

                End If
            End If
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' FRM3 is prepared with PageLoadFRM before being shown modally. Its choice comes back in
    ''' RetornoMesaMapa, where an empty value means nothing was chosen and the result is False.
    ''' </summary>
    Private Function MapaDeliveryEspera() As Boolean
        MapaDeliveryEspera = False
        Try
            txtInputDado.Enabled = False
            If Not ValidaEmDigitacao(False, False) Then

                Exit Function
            End If

            Me.FRM3.PageLoadFRM()
            FRM3.ShowDialog()
            If RetornoMesaMapa = "" Then Exit Function

            txtInputDado.Text = RetornoMesaMapa
            MapaDeliveryEspera = True
        Catch Ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(Ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(Ex.Message)
        Finally
            ' This runs in Finally, so the input field is restored on every path: cancel,
            ' validation failure or error.
            LimpaeFoco(txtInputDado, False)
        End Try
    End Function

    ''' <summary>
    ''' Runs only with a customer code. When VerificaLiquidaPonto returns True, the value it leaves
    ''' in Retorno1 is formatted into txtPontos. The input field is restored in Finally in every
    ''' case.
    ''' </summary>
    Private Sub btnMenuLiquidaPontoCliente_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnMenuLiquidaPontoCliente.ItemClick
        Try
            txtInputDado.Enabled = False
            If Not (txtCodigo.Text = "") Then

                If VerificaLiquidaPonto(Configuracoes.Config.ConexaoDados, txtCodigo.Text, itemBuscaLoja, False) = True Then
                    txtPontos.Text = FormataPreco(ComCLS.Retorno1)
                End If
            End If
        Catch ex As Exception

        Finally
            LimpaeFoco(txtInputDado, False)
        End Try

    End Sub

    ''' <summary>
    ''' Delegates to ReducaoZ. Any exception it raises is swallowed here.
    ''' </summary>
    Private Sub btnMenuFiscalReducaoZ_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnMenuFiscalReducaoZ.ItemClick
        Try
            Call ReducaoZ()
        Catch ex As Exception

        End Try
    End Sub

#End Region

End Class
