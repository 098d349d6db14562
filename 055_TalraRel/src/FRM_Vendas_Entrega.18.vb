' Extends the delivery sales form with routines that add marketing and courtesy products to the
' current order, keyboard shortcuts for moving between customer fields, a neighborhood lookup that
' sets the delivery fee, and menu handlers for order views, reprints, the waiting-order map,
' loyalty points and fiscal printer reports. Both product routines follow the same steps. A stored
' procedure lookup fills the shared UsarCLS.Retorno values, those values are copied into the
' form's Armazena* fields, and then VendeItemProduto records the item in the list. Because the
' Retorno values are shared, each one has to be read right after the call that fills it. Most menu
' handlers check ValidaEmDigitacao first and end by returning focus to txtInputDado through
' LimpaeFoco.
Partial Public Class FRM_Vendas_Entrega
    Inherits DevExpress.XtraEditors.XtraForm


    Public Function VerificaProdutoMarketing() As Boolean
        Dim MontaSQLString1 As String
        Dim DataSetMarketing As System.Data.DataSet
        Dim i As Integer

        ' The result stays False unless the routine skips early or finishes its loop, so a failed
        ' insert or an exception returns False.
        VerificaProdutoMarketing = False

        UsarCLS.RotinaErro = "VerificaProdutoMarketing"

        Try
            ' If the first list item's text is numeric, nothing is added and the result is True.
            ' An empty list makes Item(0) throw, and the Catch below then leaves the result False.
            If IsNumeric(lstProduto.Items.Item(0).Text.ToString) = True Then
                VerificaProdutoMarketing = True
                Exit Function
            End If

            DataSetMarketing = New System.Data.DataSet
            ' Loads every marketing product configured for the current store.
            MontaSQLString1 = "SELECT * FROM [Produto Marketing] WHERE [Loja] = " & UsarCLS.ConfigLoja
            DataSetMarketing = UsarCLS.RetornaDataSet(UsarCLS.ConexaoDados, MontaSQLString1, False)

            For i = 0 To DataSetMarketing.Tables(0).Rows.Count - 1
                ' Rows with a null product code are skipped without a message.
                If Not IsDBNull(DataSetMarketing.Tables(0).Rows(i).Item("Código Produto")) Then
                    ' The query is sorted by Data Caixa descending, so Retorno1 holds the
                    ' customer's most recent date for this product, or an empty string if there is
                    ' none. If the lookup itself fails, a message is shown and the loop moves to
                    ' the next product.
                    If UsarCLS.ProcuraCampoBD("Data Caixa", "", UsarCLS.ConexaoDados, _
                                            "SELECT [Data Caixa] FROM Produto WHERE [Código Produto] = " & DataSetMarketing.Tables(0).Rows(i).Item("Código Produto") & _
                                            " AND [Código Cliente] = " & _
                                            InteiroSQL(ModuloClienteCodigo) & " AND [Loja Cliente] = " & InteiroSQL(ModuloClienteLoja) & " ORDER BY [Data Caixa] DESC", False) Then
                        ' The product is added when the customer has no earlier date, or when
                        ' enough days have passed. For example, a last date 10 days ago with Nº
                        ' Dias Para Envio = 7 gives 10 >= 7, so it is added; with 30 it is
                        ' skipped. OrElse stops CDate from being applied to an empty string.
                        If UsarCLS.Retorno1 = "" OrElse DateDiff(DateInterval.Day, CDate(UsarCLS.Retorno1), Now) >= C_dblCampo(DataSetMarketing.Tables(0).Rows(i).Item("Nº Dias Para Envio")) Then
                            ' Builds the stored procedure call from the product code and the store
                            ' number.
                            MontaSQLString1 = "Execute Produto_Seleciona_Dados_Venda "
                            MontaSQLString1 = MontaSQLString1 & crtTexto(DataSetMarketing.Tables(0).Rows(i).Item("Código Produto"))
                            MontaSQLString1 = MontaSQLString1 & "," & crtNumero(UsarCLS.ConfigLoja)

                            ' The code reads Retorno1, 3, 5 and 7 as the name, sale quantity, sale
                            ' price and subgroup, which are the first, third, fifth and seventh
                            ' requested fields.
                            If UsarCLS.ProcuraCampos(
                                  "Nome Produto",
                                  "Pesável",
                                  "Quantidade Venda",
                                  "Créditos",
                                  "Preço Venda",
                                  "Permitir Venda Fracionada",
                                  "Subgrupo",
                                  "Exige Observação",
                                  "", "",
                                  UsarCLS.ConexaoDados,
                                  MontaSQLString1,
                                  False
                              ) Then
                                ' Only the name, maximum quantity, price and subgroup come from
                                ' the lookup. Quantity 1, not weighable, promoter 0, fractional
                                ' sale allowed and no observation are fixed here.
                                ArmazenaCodigo = DataSetMarketing.Tables(0).Rows(i).Item("Código Produto")
                                ArmazenaProduto = UsarCLS.Retorno1
                                ArmazenaQuantidade = 1
                                ArmazenaPesavel = False
                                ArmazenaQtdeMaxima = UsarCLS.Retorno3
                                ArmazenaPromotor = 0
                                ArmazenaPreco = UsarCLS.Retorno5
                                ArmazenaVendaFracionada = True
                                ArmazenaSubgrupo = UsarCLS.Retorno7
                                ArmazenaExigeObservacao = False

                                ' GRAVA NA LISTVIEW
                                If Not VendeItemProduto(True, False) Then
                                    ' The first failed insert ends the whole routine with False.
                                    ' Items already added in earlier passes stay in the list.
                                    MontaMsgBox("Erro ao registrar o produto marketing!", 3, UsarCLS.paf_nome)
                                    Exit Function
                                End If
                            Else
                                ' A missing product shows a message but does not stop the
                                ' remaining products.
                                MontaMsgBox("Produto marketing código: " & DataSetMarketing.Tables(0).Rows(i).Item("Código Produto") & " não encontrado!", 3, UsarCLS.paf_nome)
                            End If
                        End If
                    Else
                        MontaMsgBox("Erro ao buscar produto marketing!", 3, UsarCLS.paf_nome)
                    End If
                End If
            Next

            Try
                ' Errors from Dispose are ignored, so they cannot change the result.
                DataSetMarketing.Dispose()
            Catch ex As Exception
            End Try

            VerificaProdutoMarketing = True

        Catch ex As Exception
            ' The error is shown and logged, and the function returns False.
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Adds the customer's undelivered courtesy products to the order at price zero, following the
    ''' same pattern as VerificaProdutoMarketing.
    ''' </summary>
    Public Function VerificaProdutoCortesia(ByVal Cliente As String, ByVal LjCliente As String) As Boolean
        Dim MontaSQLString1 As String
        Dim DSCortesia As DataSet
        Dim i As Integer

        VerificaProdutoCortesia = False

        Try
            ' Same early exit as the marketing routine: a numeric first item returns True and adds
            ' nothing.
            If IsNumeric(lstProduto.Items.Item(0).Text.ToString) = True Then
                VerificaProdutoCortesia = True
                Exit Function
            End If

            DSCortesia = New DataSet
            ' Only rows with Entregue = 0 are selected. InteiroSQL throws on a customer or store
            ' value that is not an integer, which ends in the Catch with False.
            MontaSQLString1 = "SELECT [Código Produto], Quantidade FROM [Produto Cortesia Cliente] " & "WHERE [Código Cliente] = " & InteiroSQL(Cliente) & " AND [Loja Cliente] = " & InteiroSQL(LjCliente) & " AND Entregue = 0"
            DSCortesia = UsarCLS.RetornaDataSet(UsarCLS.ConexaoDados, MontaSQLString1, False)

            For i = 0 To DSCortesia.Tables(0).Rows.Count - 1
                If Not IsDBNull(DSCortesia.Tables(0).Rows(i).Item("Código Produto")) Then
                    MontaSQLString1 = "Execute Produto_Seleciona_Dados_Venda "
                    MontaSQLString1 = MontaSQLString1 & crtTexto(DSCortesia.Tables(0).Rows(i).Item("Código Produto"))
                    MontaSQLString1 = MontaSQLString1 & "," & crtNumero(UsarCLS.ConfigLoja)

                    If Not UsarCLS.ProcuraCampos(
                          "Nome Produto",
                          "Pesável",
                          "Quantidade Venda",
                          "Créditos",
                          "Preço Venda",
                          "Permitir Venda Fracionada",
                          "Subgrupo",
                          "Exige Observação",
                          "", "",
                          UsarCLS.ConexaoDados,
                          MontaSQLString1,
                          False
                      ) Then
                        ' Style 16 shows a critical icon. The loop still goes on to the next
                        ' courtesy product.
                        MsgBox("O produto cortesia código: " & DSCortesia.Tables(0).Rows(i).Item("Código Produto") & " não foi encontrado !", 16, UsarCLS.paf_nome)
                    Else
                        ' A null Quantidade defaults to 1; otherwise the stored quantity is used
                        ' as is.
                        If IsDBNull(DSCortesia.Tables(0).Rows(i).Item("Quantidade")) Then
                            ArmazenaQuantidade = 1
                        Else
                            ArmazenaQuantidade = DSCortesia.Tables(0).Rows(i).Item("Quantidade")
                        End If

                        ArmazenaCodigo = DSCortesia.Tables(0).Rows(i).Item("Código Produto")
                        ArmazenaProduto = UsarCLS.Retorno1
                        ArmazenaPesavel = False
                        ArmazenaQtdeMaxima = UsarCLS.Retorno3
                        ArmazenaPromotor = 0
                        ' The price is forced to 0, whatever Retorno5 holds.
                        ArmazenaPreco = 0
                        ArmazenaVendaFracionada = True
                        ArmazenaSubgrupo = UsarCLS.Retorno7
                        ArmazenaExigeObservacao = False

                        ' The second argument is True here, while the marketing routine passes
                        ' False.
                        If Not VendeItemProduto(True, True) Then
                            MontaMsgBox("Erro ao registrar o produto cortesia!", 3, UsarCLS.paf_nome)
                            Exit Function
                        End If
                    End If
                End If
            Next

            Try
                DSCortesia.Dispose()
            Catch ex As Exception
            End Try

            VerificaProdutoCortesia = True
        Catch ex As Exception
            ' Errors are only shown, not logged, and the result stays False.
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Parses the value as a Long with invariant culture and writes it back out, so only an
    ''' optional minus sign and digits end up in the SQL text. For example, " 0042 " becomes "42".
    ''' An empty value, "4.2" or a number outside the Long range throws instead.
    ''' </summary>
    Private Shared Function InteiroSQL(ByVal valor As Object) As String
        Return Long.Parse(CStr(valor).Trim(), System.Globalization.NumberStyles.Integer, _
                          System.Globalization.CultureInfo.InvariantCulture).ToString(System.Globalization.CultureInfo.InvariantCulture)
    End Function

    ''' <summary>
    ''' Esc (key value 27) works only while TEF is not active. It disables txtInputDado before
    ''' LimpaeFoco. Ctrl with 1 to 9, on either the number row or the numpad, moves focus to phone,
    ''' code, fee, name, card, address, neighborhood, complement and observation, in that order.
    ''' </summary>
    Private Sub FRM_Vendas_Entrega_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            If e.KeyValue = 27 And Not TEFAtivado Then
                CType(txtInputDado, Controles.TextoNumerico).Enabled = False
                e.Handled = False
                LimpaeFoco(txtInputDado, False)
            ElseIf e.Control And e.KeyCode = Keys.NumPad1 Or e.Control And e.KeyCode = Keys.D1 Then
                LimpaeFoco(txtTelefone, False)
                e.Handled = False
            ElseIf e.Control And e.KeyCode = Keys.NumPad2 Or e.Control And e.KeyCode = Keys.D2 Then
                LimpaeFoco(txtCodigo, False)
                e.Handled = False
            ElseIf e.Control And e.KeyCode = Keys.NumPad3 Or e.Control And e.KeyCode = Keys.D3 Then
                LimpaeFoco(txtTaxaCliente, False)
                e.Handled = False
            ElseIf e.Control And e.KeyCode = Keys.NumPad4 Or e.Control And e.KeyCode = Keys.D4 Then
                LimpaeFoco(txtNome, False)
                e.Handled = False
            ElseIf e.Control And e.KeyCode = Keys.NumPad5 Or e.Control And e.KeyCode = Keys.D5 Then
                LimpaeFoco(txtCartaoCredito, False)
                e.Handled = False
            ElseIf e.Control And e.KeyCode = Keys.NumPad6 Or e.Control And e.KeyCode = Keys.D6 Then
                LimpaeFoco(txtEndereco, False)
                e.Handled = False
            ElseIf e.Control And e.KeyCode = Keys.NumPad7 Or e.Control And e.KeyCode = Keys.D7 Then
                LimpaeFoco(txtBairro, False)
                e.Handled = False
            ElseIf e.Control And e.KeyCode = Keys.NumPad8 Or e.Control And e.KeyCode = Keys.D8 Then
                LimpaeFoco(txtComplemento, False)
                e.Handled = False
            ElseIf e.Control And e.KeyCode = Keys.NumPad9 Or e.Control And e.KeyCode = Keys.D9 Then
                LimpaeFoco(txtObs, False)
                e.Handled = False
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Enter in the grid is turned into Tab so focus moves to the next control. Handled = True
    ''' stops the original Enter from being processed.
    ''' </summary>
    Private Sub GridControl1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles GridControl1.KeyPress
        Try
            If e.KeyChar = Chr(13) Then
                SendKeys.Send("{Tab}")
                e.Handled = True
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Ctrl+B in the neighborhood field opens the neighborhood picker. Its Boolean result is not
    ''' used here.
    ''' </summary>
    Private Sub txtBairro_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtBairro.KeyDown
        Try
            If e.Control And e.KeyCode = Keys.B Then
                EncontraBairro()
                e.Handled = False
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Picks a neighborhood, writes its fee into both fee fields and recalculates the order totals.
    ''' It returns True only when every step succeeds.
    ''' </summary>
    Private Function EncontraBairro() As Boolean

        EncontraBairro = False

        UsarCLS.RotinaErro = "EncontraBairro"

        Try

            ' With no customer code, the picker is not opened.
            If CType(txtCodigo, System.Windows.Forms.TextBox).Text = "" Then
                EncontraBairro = False
                Exit Function
            End If

            ' Retorno2 to Retorno5 are cleared so that values left over from an earlier lookup
            ' cannot be taken for this one.
            UsarCLS.Retorno2 = ""
            UsarCLS.Retorno3 = ""
            UsarCLS.Retorno4 = ""
            UsarCLS.Retorno5 = ""

            TelaEscolheItem("Bairro", txtBairro, "")

            ' An empty Retorno1 after the picker closes means no neighborhood was chosen, and the
            ' fees are left unchanged.
            If UsarCLS.Retorno1 = "" Then
                EncontraBairro = False
                Exit Function
            End If

            ' The picker returns the fee in Retorno2. C_dblCampo converts it to a number, and
            ' FormataPreco formats it as a price for display.
            CType(txtTaxaCliente, System.Windows.Forms.TextBox).Text = FormataPreco(C_dblCampo(CStr(UsarCLS.Retorno2)))

            CType(txtTaxaReal, System.Windows.Forms.TextBox).Text = CType(txtTaxaCliente, System.Windows.Forms.TextBox).Text

            ' The totals are recalculated using the text of txtTaxaReal, which was just copied
            ' from the customer fee.
            If Not PropertyCalculaNumero(itemNumero, txtSubtotal, txtServico, txtDesconto, txtTotal, _
                    txtContadorInteiros, UsarCLS.FrmVenda, txtTaxaEntrega, CType(txtTaxaReal, System.Windows.Forms.TextBox).Text) Then
                EncontraBairro = False
                Exit Function
            End If

            LimpaeFoco(txtInputDado, False)

            EncontraBairro = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' The general orders view opens only when ValidaEmDigitacao allows it.
    ''' </summary>
    Private Sub PbMenuVisualizaPedidos_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuVisualizaPedidos.Click
        Try
            If ValidaEmDigitacao(False) Then
                TelaVisualizaPedidosGeral(True)
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub PbMenuReimprimeCaixas_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuReimprimeCaixas.Click
        Try
            ReimpressaoCaixasAntigos()

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' If validation fails, focus goes straight to txtInputDado without calling LimpaeFoco. After
    ''' the reprint screen closes, LimpaeFoco runs as usual.
    ''' </summary>
    Private Sub ReimpressaoCaixasAntigos()
        Try
            If Not ValidaEmDigitacao(False) Then
                CType(txtInputDado, System.Windows.Forms.TextBox).Focus()
                Exit Sub
            End If

            TelaReimprimeFechamentosCaixas(True)

            LimpaeFoco(txtInputDado, False)

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' This menu item opens the summary without a ValidaEmDigitacao check.
    ''' </summary>
    Private Sub PbMenuVisualizaResumo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuVisualizaResumo.Click
        Try
            TelaVisualizaResumo(True)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub PbMenuColocaAtendimentoEspera_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuColocaAtendimentoEspera.Click
        Try
            BtAtendimentoEspera()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Works only when waiting orders are enabled in the configuration. If the operations button
    ''' reads "Telefone", the map opens. Otherwise, if a customer is loaded, the order is finished
    ''' as waiting. With neither, nothing happens.
    ''' </summary>
    Private Sub BtAtendimentoEspera()
        Try
            If UsarCLS.Config_Entrega_Habilitar_Pedido_Espera = True Then

                If CType(PBOperacoes, Pelvatra.PowerTouch.PowerButton).Text = "Telefone" Then
                    MapaDeliveryEspera()
                ElseIf CType(txtCodigo, System.Windows.Forms.TextBox).Text <> "" Then
                    FinalizaEntrega(True, False, False)
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' BinaParada records whether StopBinaDelivery has run, so the Catch restarts it only if it was
    ''' actually stopped.
    ''' </summary>
    Private Function MapaDeliveryEspera() As Boolean
        Dim BinaParada As Boolean = False
        MapaDeliveryEspera = False

        UsarCLS.RotinaErro = "MapaDeliveryEspera"

        Try

            ' txtInputDado is disabled first. The Finally below calls LimpaeFoco on every exit
            ' path, including the early Exit Function calls.
            CType(txtInputDado, Controles.TextoNumerico).Enabled = False

            If Not ValidaEmDigitacao(False) Then
                MapaDeliveryEspera = False
                Exit Function
            End If

            ' StopBinaDelivery runs before the modal map opens. It is restarted here when the
            ' map closes without a choice or fails.
            StopBinaDelivery()
            BinaParada = True
            ' PageLoadFRM runs before each modal display of the map.
            FRM3.PageLoadFRM()
            CType(FRM3, Form).ShowDialog()

            ' VERIFICAR SE SOLICITOU FECHAMENTO DA TELA
            If RetornoMesaMapa = "" Then
                ' Closing the map without a choice restarts StartBinaDelivery and returns False.
                ' After a choice, it is not restarted here.
                StartBinaDelivery()
                Exit Function
            End If

            ' The chosen entry is passed on through txtInputDado, and the function returns True.
            CType(txtInputDado, System.Windows.Forms.TextBox).Text = RetornoMesaMapa

            MapaDeliveryEspera = True

        Catch ex As Exception
            If BinaParada Then StartBinaDelivery()
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        Finally
            LimpaeFoco(txtInputDado, False)
        End Try
    End Function

    ''' <summary>
    ''' Needs a customer code. When VerificaLiquidaPonto succeeds, its Retorno1 is formatted into
    ''' txtPontos. The Finally returns focus to txtInputDado in every case.
    ''' </summary>
    Private Sub PbMenuLiquidaPontoCliente_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuLiquidaPontoCliente.Click
        Try
            CType(txtInputDado, Controles.TextoNumerico).Enabled = False

            If CType(txtCodigo, System.Windows.Forms.TextBox).Text <> "" Then
                If VerificaLiquidaPonto(UsarCLS.ConexaoDados, CType(txtCodigo, System.Windows.Forms.TextBox).Text, itemBuscaLoja, False) Then
                    CType(txtPontos, System.Windows.Forms.TextBox).Text = FormataPreco(UsarCLS.Retorno1)
                End If
            End If

        Catch ex As Exception
        Finally
            LimpaeFoco(txtInputDado, False)
        End Try
    End Sub

    Private Sub PbMenuFiscalReducaoZ_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuFiscalReducaoZ.Click
        Try
            ReducaoZ()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Runs the Z reduction only after these checks pass, in order: no entry in progress, a fiscal
    ''' printer in use, and two confirmations. Style 292 is Yes/No with a question icon and No as
    ''' the default button.
    ''' </summary>
    Private Sub ReducaoZ()
        Try
            If Not ValidaEmDigitacao(False) Then
                LimpaeFoco(txtInputDado, False)
                Exit Sub
            End If

            If Not UsarCLS.UsandoECF Then
                MsgBox("Função não existente nessa configuração !", 48, UsarCLS.paf_nome)
                LimpaeFoco(txtInputDado, False)
                Exit Sub
            End If

            If MsgBox("Deseja efetuar a Redução Z ?",
                292, UsarCLS.paf_nome) = MsgBoxResult.No Then
                LimpaeFoco(txtInputDado, False)
                Exit Sub
            End If

            If MsgBox("Tem ABSOLUTA certeza que deseja efetuar a Redução Z ?",
                292, UsarCLS.paf_nome) = MsgBoxResult.No Then
                LimpaeFoco(txtInputDado, False)
                Exit Sub
            End If

            ' When EmiteValidaZ succeeds, the form is closed through CloseFRM(True) instead of
            ' returning focus.
            If UsarECF.EmiteValidaZ(UsarCLS.Config_Perifericos_Modelo_ECF, _
                UsarCLS.ConfigEstado,
                UsarCLS.CHora2(Now),
                UsarCLS.ConexaoDados,
                UsarCLS.ConsultaNomePC(),
                UsarCLS.ConfigLoja,
                UsarCLS.Config_Perifericos_Serie_ECF,
                UsarCLS.Config_Perifericos_Checar_Venda_Bruta,
                UsarCLS.Config_Perifericos_Imprimir_Conferencia_Produtos,
                UsarCLS.Config_Vendas_Regime_Especial,
                UsarCLS.Config_Vendas_Cobrar_Fracoes_Pelo_Preco_Maior,
                UsarCLS.ConexaoDadosLocal,
                True, UsarCLS.TerminalNumero,
                UsarCLS.CaixaNumero,
                UsarCLS.ComPAF,
                UsarCLS.Config_Data_Movimento_ECF,
                UsarCLS.Config_Perifericos_Numero_ECF,
                UsarCLS.ConfigUsuarioNome
                ) Then

                CloseFRM(True)
                Exit Sub
            End If

            ' If the printer layer reports "SEM ERRO" (compared in upper case), no message is
            ' shown even though the call returned False.
            If UCase(UsarECF.RetornoErro) = "SEM ERRO" Then
                LimpaeFoco(txtInputDado, False)
                Exit Sub
            End If

            ' Any other failure shows a critical message and then returns focus.
            MsgBox("Erro ao efetuar redução Z !", 16, UsarCLS.paf_nome)

            LimpaeFoco(txtInputDado, False)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Generates the type 60 master file through the fiscal printer layer. On failure, the message
    ''' is shown and the routine exits without calling LimpaeFoco.
    ''' </summary>
    Private Sub PbMenuFiscalRelatorioTipo60Mestre_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuFiscalRelatorioTipo60Mestre.Click
        Try

            If Not ValidaEmDigitacao(False) Then
                LimpaeFoco(txtInputDado, False)
                Exit Sub
            End If

            If Not UsarECF.Relatorio60MECF( _
                UsarCLS.Config_Perifericos_Modelo_ECF,
                UsarCLS.Config_Perifericos_Serie_ECF,
                UsarCLS.ComPAF,
                UsarCLS.ConfigEstado) Then

                MsgBox("Erro ao gerar relatório tipo 60 mestre !", 16, "ECF")
                Exit Sub
            End If

            ' Style 64 shows an information icon. Focus returns to txtInputDado only after a
            ' successful generation.
            MsgBox("Arquivo tipo 60 mestre gerado !", 64, "ECF")

            LimpaeFoco(txtInputDado, False)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Same flow as the master report, but for the analytic type 60 file.
    ''' </summary>
    Private Sub PbMenuFiscalRelatorioTipo60Analitico_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuFiscalRelatorioTipo60Analitico.Click
        Try

            If Not ValidaEmDigitacao(False) Then
                LimpaeFoco(txtInputDado, False)
                Exit Sub
            End If

            If Not UsarECF.Relatorio60AECF(
                UsarCLS.Config_Perifericos_Modelo_ECF,
                UsarCLS.Config_Perifericos_Serie_ECF,
                UsarCLS.ComPAF,
                UsarCLS.ConfigEstado) Then

                MsgBox("Erro ao gerar relatório tipo 60 analítico !", 16, "ECF")
                Exit Sub
            End If

            MsgBox("Arquivo tipo 60 analítico gerado !", 64, "ECF")

            LimpaeFoco(txtInputDado, False)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Issues the summary map. On success, focus returns to txtInputDado. On failure, only a
    ''' critical message is shown.
    ''' </summary>
    Private Sub PbMenuFiscalRelatorioMapaResumo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuFiscalRelatorioMapaResumo.Click
        Try
            If Not ValidaEmDigitacao(False) Then
                LimpaeFoco(txtInputDado, False)
                Exit Sub
            End If

            If UsarECF.MapaResumoECF(
                UsarCLS.Config_Perifericos_Modelo_ECF,
                UsarCLS.Config_Perifericos_Serie_ECF,
                UsarCLS.ComPAF,
                UsarCLS.ConfigEstado
            ) Then
                LimpaeFoco(txtInputDado, False)
                Exit Sub
            End If

            MsgBox("Erro ao emitir o mapa resumo !", _
                16, "ECF")
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub


End Class
