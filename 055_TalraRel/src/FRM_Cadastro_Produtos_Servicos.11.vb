' Saves the product being edited in the registration form, first for the current store and then,
' under a multi-store license, for other stores. The local save sends every field as a positional
' argument list to a stored procedure, then rebuilds the product's marketing entry. Other stores
' are chosen either automatically, up to the licensed count, or through a store picker. Each
' chosen store that already holds the product gets an UPDATE whose SET list contains only the
' columns enabled in the "Produto" section of the config file. STR_SQL is reused for every
' statement, and Atualizou records whether a SET clause has been built. The result is True once
' the local save succeeds, even if the user declines to propagate, and False on any failed
' database call, any exception or the inventory rule.
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors

Partial Public Class FRM_Cadastro_Produtos_Servicos
    Inherits DevExpress.XtraEditors.XtraForm

#Region " Métodos "
    ''' <summary>
    ''' Returns True when the local save succeeds. That still holds if the user declines, or nothing
    ''' is left to propagate. Returns False when the inventory check blocks the save, when any
    ''' query, procedure call or marketing call reports failure, or when an exception is caught.
    ''' Every early failure uses Exit Function without assigning the function name, so the implicit
    ''' return value keeps its default of False.
    ''' </summary>
    Private Function CadastroUpdate() As Boolean
        ' Set to True only in the final step after the whole store loop, so any path that leaves
        ' earlier reports failure.
        Dim B_Execute As Boolean = False
        ' One buffer holds, in turn, the procedure call, the store query and the UPDATE text
        ' shared across the store loop.
        Dim STR_SQL As String

        ' The whole save runs inside this Try, so an exception from any helper ends the method
        ' with a message and a False result.
        Try

            ' The arguments that follow are positional, so their order must match the procedure's
            ' parameter list exactly. Inserting or removing a line in the middle shifts every
            ' later value into the wrong parameter.
            STR_SQL = "Execute Estoque_Update_Registro_01_30 "
            ' The product name is the first argument, and the product code comes much later,
            ' alongside the store code.
            STR_SQL &= C_strCampo(txtNomeProduto.Text)
            ' The update time comes from the clock here, while the price-update and menu dates
            ' further down come from their text boxes.
            STR_SQL &= "," & C_dateCampo(Now())
            ' The name of the logged-in operator is recorded with the change.
            STR_SQL &= "," & C_strCampo(UsarCLS.ConfigUsuarioNome)
            ' Stock quantity and minimum quantity are read from free text boxes and passed through
            ' the numeric helper.
            STR_SQL &= "," & C_numCampo(txtEstoque.Text)
            STR_SQL &= "," & C_numCampo(txtQuantidadeMinima.Text)
            STR_SQL &= "," & C_strCampo(txtUnidadeVenda.Text)
            STR_SQL &= "," & C_strCampo(txtGrupo.Text)
            STR_SQL &= "," & C_strCampo(txtSubgrupo.Text)
            ' Check boxes are converted by C_boolCampo, so each flag occupies one position whether
            ' it is checked or not.
            STR_SQL &= "," & C_boolCampo(chkProdutoComposto.Checked)
            STR_SQL &= "," & C_boolCampo(chkNaoExibirCardapio.Checked)
            STR_SQL &= "," & C_numCampo(txtPrecoVenda.Text)
            STR_SQL &= "," & C_numCampo(txtPrecoCompra.Text)
            STR_SQL &= "," & C_strCampo(txtFornecedor.Text)
            STR_SQL &= "," & C_strCampo(cbLocalImpressao.Text)
            STR_SQL &= "," & C_numCampo(txtFator.Text)
            STR_SQL &= "," & C_strCampo(txtUnidadeCompra.Text)
            STR_SQL &= "," & C_strCampo(txtTeclaTerminal.Text)
            STR_SQL &= "," & C_boolCampo(chkPesavel.Checked)
            STR_SQL &= "," & C_boolCampo(chkProcessado.Checked)
            STR_SQL &= "," & C_numCampo(txtImposto.Text)
            STR_SQL &= "," & C_strCampo(txtCodigoReferencia.Text)
            STR_SQL &= "," & C_boolCampo(chkAuditoria.Checked)
            STR_SQL &= "," & C_boolCampo(chkCobrarServico.Checked)
            STR_SQL &= "," & C_boolCampo(chkCobrarConsumacao.Checked)
            ' Loyalty points, tax selection, sector, validity texts and recipe follow in this
            ' fixed order.
            STR_SQL &= "," & C_numCampo(txtPontosFidelidade.Text)
            STR_SQL &= "," & C_strCampo(cbTributo.Text)
            STR_SQL &= "," & C_strCampo(txtSetor.Text)
            STR_SQL &= "," & C_strCampo(txtValidade1.Text)
            STR_SQL &= "," & C_strCampo(txtValidade2.Text)
            STR_SQL &= "," & C_strCampo(txtReceita.Text)
            STR_SQL &= "," & C_numCampo(txtCreditosPromoter.Text)
            STR_SQL &= "," & C_numCampo(txtQuantidadeMaximaVenda.Text)
            STR_SQL &= "," & C_strCampo(txtDescricaoProduto.Text)
            STR_SQL &= "," & C_numCampo(txtMargemLucro.Text)
            STR_SQL &= "," & C_strCampo(txtTextoFiscal.Text)
            STR_SQL &= "," & C_strCampo(txtTextoBotao.Text)
            ' Product code and store code together identify the row the procedure updates in this
            ' store.
            STR_SQL &= "," & C_numCampo(txtCodigoProduto.Text)
            ' The store comes from the user configuration, not from the form, so this call always
            ' targets the store the program is running for.
            STR_SQL &= "," & C_numCampo(UsarCLS.ConfigLoja)
            STR_SQL &= "," & C_boolCampo(chkPermitirVendaFracionada.Checked)
            STR_SQL &= "," & C_boolCampo(chkImprimir_Boqueta.Checked)
            STR_SQL &= "," & C_boolCampo(chkImprimir_Ticket_1a1.Checked)
            STR_SQL &= "," & C_boolCampo(ChkComplemento.Checked)
            STR_SQL &= "," & C_boolCampo(ChkDescontoAutomatico.Checked)
            ' The three touch-button colours are sent as the text of the colour editors.
            STR_SQL &= "," & C_strCampo(ColorEdit1.Text)
            STR_SQL &= "," & C_strCampo(ColorEdit2.Text)
            STR_SQL &= "," & C_strCampo(ColorEdit3.Text)
            ' Some numeric fields pass True as a second argument to C_numCampo and others do not.
            ' Keep each field's form when moving lines.
            STR_SQL &= "," & C_numCampo(txtCfopCompra.Text, True)
            STR_SQL &= "," & C_numCampo(txtCST.Text, True)
            STR_SQL &= "," & C_numCampo(txtIPI.Text)
            STR_SQL &= "," & C_numCampo(txtReducaoICMS.Text)
            STR_SQL &= "," & C_boolCampo(chkExigeObservacao.Checked)
            STR_SQL &= "," & C_strCampo(cbTributoCompra.Text)
            STR_SQL &= "," & C_numCampo(txtTempoEntregaAdicional.Text)
            STR_SQL &= "," & C_boolCampo(chkNaoEstoqueOnLine.Checked)
            ' This position always receives a fixed false value rather than a form control, which
            ' keeps the later arguments aligned with the procedure's parameters.
            STR_SQL &= "," & C_boolCampo(False)
            STR_SQL &= "," & C_boolCampo(chkInventario.Checked)
            STR_SQL &= "," & C_boolCampo(chkDigitot.Checked)
            STR_SQL &= "," & C_numCampo(txtDigitotMedidor.Text, True)
            STR_SQL &= "," & C_boolCampo(chkChoppControl.Checked)
            STR_SQL &= "," & C_boolCampo(chkProdutoHappyHour.Checked)
            STR_SQL &= "," & C_boolCampo(chkAbateProdutoHappyHour.Checked)
            STR_SQL &= "," & C_numCampo(txtCodigoHappyHour.Text, True)
            STR_SQL &= "," & C_boolCampo(chkMenorIdade.Checked)
            STR_SQL &= "," & C_strCampo(txtTextoPocket.Text)
            STR_SQL &= "," & C_numCampo(txtPontoDesconto.Text)
            STR_SQL &= "," & C_boolCampo(chkBloquearPreco.Checked)
            ' This date is taken from the text box as typed, unlike the timestamp in the second
            ' argument.
            STR_SQL &= "," & C_dateCampo(txtDataAtualizacaoPreco.Text)
            STR_SQL &= "," & C_numCampo(txtNovoPreco.Text, True)
            STR_SQL &= "," & C_strCampo(cbIAT.Text)
            STR_SQL &= "," & C_strCampo(cbIPPT.Text)
            STR_SQL &= "," & C_dateCampo(txtDataAtualizacaoNaoExibirnoCardapio.Text)
            STR_SQL &= "," & C_boolCampo(chkAtualizacaoNaoExibirCardapio.Checked)
            STR_SQL &= "," & C_numCampo(txtPeriodicidadeInventario.Text, True)
            STR_SQL &= "," & C_numCampo(txtOrdemSubgrupo.Text, True)
            STR_SQL &= "," & C_boolCampo(chkMaisVendido.Checked) ' Mais Vendido
            STR_SQL &= "," & C_numCampo(txtOrdemMaisVendido.Text, True)
            STR_SQL &= "," & C_strCampo(txtPlano1.Text)
            STR_SQL &= "," & C_strCampo(txtPlano2.Text)
            STR_SQL &= "," & C_boolCampo(chkImprimirMonitor.Checked)
            ' The supplier code is read from the supplier box's Tag, while the supplier name two
            ' dozen arguments earlier comes from its Text.
            STR_SQL &= "," & C_numCampo(txtFornecedor.Tag, True)
            STR_SQL &= "," & C_boolCampo(chkNaoVendavel.Checked)
            STR_SQL &= "," & C_boolCampo(chkPromoHabilitado.Checked)
            STR_SQL &= "," & C_dateCampo(txtPromoDataInicio.Text)
            ' The promotion window is sent as start date, end date, then start and end hour,
            ' followed by one flag per weekday from Sunday to Saturday.
            STR_SQL &= "," & C_dateCampo(txtPromoDataFim.Text)

            ' The promotion hours are sent as text, not as dates.
            STR_SQL &= "," & C_strCampo(txtPromoHoraInicio.Text, True)
            STR_SQL &= "," & C_strCampo(txtPromoHoraFim.Text, True)
            STR_SQL &= "," & C_boolCampo(chkPromoDomingo.Checked)
            STR_SQL &= "," & C_boolCampo(chkPromoSegunda.Checked)
            STR_SQL &= "," & C_boolCampo(chkPromoTerca.Checked)
            STR_SQL &= "," & C_boolCampo(chkPromoQuarta.Checked)
            STR_SQL &= "," & C_boolCampo(chkPromoQuinta.Checked)
            STR_SQL &= "," & C_boolCampo(chkPromoSexta.Checked)
            STR_SQL &= "," & C_boolCampo(chkPromoSabado.Checked)

            ' The promotion price is followed by the flag saying whether that value is a
            ' percentage.
            STR_SQL &= "," & C_numCampo(txtPromoPreco.Text, True)
            STR_SQL &= "," & C_boolCampo(chkPromoPercentual.Checked)
            STR_SQL &= "," & C_boolCampo(chkVenderEmPromocao.Checked)
            STR_SQL &= "," & C_boolCampo(chkExibeAdicional.Checked)
            STR_SQL &= "," & C_boolCampo(chkAdicionalApenasCascata.Checked)
            STR_SQL &= "," & C_boolCampo(chkApenasUmAdicional.Checked)
            STR_SQL &= "," & C_boolCampo(chkNaoVenderAdicional.Checked)

            ' The last four arguments cover the limit on add-ons, the fiscal classification code,
            ' the average-ticket flag and the wisr line number.
            STR_SQL &= "," & C_numCampo(txtQuantidadeMaximaAdicionais.Text)
            STR_SQL &= "," & C_strCampo(txtNCM.Text)
            STR_SQL &= "," & C_boolCampo(chkContabilizarTicketMedio.Checked)
            STR_SQL &= "," & C_numCampo(txtLinhaWisr.Text, True)

            ' This rule is evaluated after the argument text is built but before anything is
            ' executed. A blocked save therefore writes nothing to any store. It applies only when
            ' the client setting reads "1", the inventory box is unchecked and the code is one of
            ' the four listed values. Or is used between the code tests, so all four comparisons
            ' run, which has no side effect here.
            If ReadConfig("Dados do Cliente", "Peltebex", "0", UsarCLS.arqConfig) = "1" _
                AndAlso Not chkInventario.Checked _
                AndAlso (txtCodigoProduto.Text = "5100" _
                Or txtCodigoProduto.Text = "5101" _
                Or txtCodigoProduto.Text = "5102" _
                Or txtCodigoProduto.Text = "5103") _
                Then
                ' The user is told why the save stopped, and the form keeps its values for
                ' correction.
                MsgBox("Este produto é obrigatório para inventário no fechamento de caixa !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                ' Returns False through the implicit return value.
                Exit Function
            End If

            ' The local store is updated first. Multi-store propagation is only reached when this
            ' call succeeds.
            If Not UsarCLS.QueryExecuteBD(UsarCLS.ConexaoDados, STR_SQL, UsarCLS.TemWEB) Then
                B_Execute = False
                Exit Function
            End If

            ' The marketing entry for this product and store is always deleted first, so
            ' unchecking the marketing box removes it. Checking the box replaces the entry rather
            ' than adding a second one.
            If Not UsarCLS.ProdutoMarketDelete(UsarCLS.ConexaoDados, txtCodigoProduto.Text, UsarCLS.ConfigLoja, UsarCLS.TemWEB) Then
                B_Execute = False
                Exit Function
            End If

            ' A fresh entry is inserted only when the box is checked, using the number of days
            ' typed on the form.
            If chkProdutoMarkentig.Checked Then
                If Not UsarCLS.ProdutoMarketInsert(UsarCLS.ConexaoDados, txtCodigoProduto.Text, txtnDiasProdutoMarketing.Text, UsarCLS.ConfigLoja, UsarCLS.TemWEB) Then
                    B_Execute = False
                    Exit Function
                End If
            End If

            ' Read from config. When False, the store loop leaves other stores' marketing entries
            ' untouched.
            Dim movimento As Boolean = False
            ' Passed to the store picker as the initial selection state of its list.
            Dim Marcado As Boolean = False
            ' Filled by RetornaConsulta with the target stores. Only column [Código Loja] of its
            ' first table is read.
            Dim DS_Loja As DataSet
            ' False until a SET clause has been built. It is also set by every enabled column,
            ' which is how an empty configuration is detected.
            Dim Atualizou As Boolean = False
            ' Row index into DS_Loja, also used inside the Mais Vendidos lookup for the current
            ' store.
            Dim j As Integer

            ' Without the multi-store license the method skips straight to the success result
            ' after the local save.
            If CBool2(Licenca_Multilojas) Then

                ' Coloca o produto em todas as lojas

                If ReadConfig("Produto", "Produto Marketing", "1", UsarCLS.arqConfig) = "1" Then
                    movimento = True
                    ' FrmEvento is called on both branches, so it runs whichever value is read.
                    FrmEvento()
                Else
                    movimento = False
                    FrmEvento()
                End If

                ' With "Escolhe Loja" at its default of "0" the stores are chosen without a
                ' picker. The user is asked to confirm later, only if some store is found.
                If ReadConfig("Produto", "Escolhe Loja", "0", UsarCLS.arqConfig) = "0" Then
                    STR_SQL = "SELECT "
                    ' TOP limits the list to the licensed store count, taken in ascending code
                    ' order. Example: count 3, current store 2, stores 1, 2, 4, 7 and 9. The query
                    ' returns 1, 4 and 7, and store 9 never receives the update.
                    STR_SQL &= vbTab & "Top " & Licenca_Multilojas_QTDE & " [Código Loja] "
                    STR_SQL &= "FROM "
                    STR_SQL &= vbTab & "[Lojas] "
                    STR_SQL &= "WHERE "
                    ' The current store is excluded because its row was already saved by the
                    ' procedure call above.
                    STR_SQL &= vbTab & "[Código Loja] <> " & C_numCampo(UsarCLS.ConfigLoja)
                    STR_SQL &= "ORDER BY "
                    STR_SQL &= vbTab & "[Código Loja]"
                Else
                    ' In picker mode the question comes before the picker. Answering No returns
                    ' True, since the local save has already succeeded.
                    If MsgBox("Gravar este produto nas outras lojas ?", MsgDefault(), UsarCLS.paf_nome) = MsgBoxResult.No Then
                        ' Success is reported because only propagation was declined.
                        Return True
                    End If

                    ' The "Marcado" key, default "1", decides whether the picker opens with its
                    ' stores already ticked.
                    If ReadConfig("Produto", "Marcado", "1", UsarCLS.arqConfig) = "1" Then
                        Marcado = True
                        FrmEvento()
                    Else
                        Marcado = False
                        FrmEvento()
                    End If

                    ' The picker gets the same exclusion of the current store. Cancelling it also
                    ' ends with True.
                    If Not TelaEscolheLoja("WHERE [Código Loja] <> " & C_numCampo(UsarCLS.ConfigLoja), Marcado) Then
                        Return True
                    End If

                    STR_SQL = "SELECT "
                    STR_SQL &= "     [Código Loja] "
                    STR_SQL &= "FROM "
                    STR_SQL &= "     [Lojas] "
                    STR_SQL &= "WHERE "
                    ' The picker's selection text refers to [Loja], and Replace renames it to this
                    ' table's [Código Loja] column. For example, [Loja] = 3 becomes [Código Loja]
                    ' = 3.
                    STR_SQL &= "     " & Replace(TextoSelecaoLojas, "[Loja]", "[Código Loja]")
                    STR_SQL &= "ORDER BY "
                    STR_SQL &= "     [Código Loja]"
                End If

                ' A failed store query ends with False, though the local save above has already
                ' been written.
                If Not RetornaConsulta(DS_Loja, UsarCLS.ConexaoDados, STR_SQL, UsarCLS.TemWEB) Then
                    B_Execute = False
                    Exit Function
                End If

                ' No other store matched, so there is nothing to propagate and the save counts as
                ' successful.
                If DS_Loja.Tables(0).Rows.Count = 0 Then
                    ' This also skips the confirmation prompt in automatic mode.
                    Return True
                End If


                'Se a rotina continuar é porque ele confirmou a inclusão nas outras lojas

                If ReadConfig("Produto", "Escolhe Loja", "0", UsarCLS.arqConfig) = "0" Then
                    ' Automatic mode asks only now, after at least one target store is known.
                    ' Picker mode already asked before showing the picker.
                    If MsgBox("Gravar este produto nas outras lojas ?", MsgDefault(), UsarCLS.paf_nome) = MsgBoxResult.No Then
                        Return True
                    End If
                End If

                ' Prepara a inclusão do produto nas outras lojas
                For j = 0 To DS_Loja.Tables(0).Rows.Count - 1

                    ' Rows with no store code are skipped instead of producing a WHERE clause
                    ' without a value.
                    If IsDBNull(DS_Loja.Tables(0).Rows(j).Item("Código Loja")) Then Continue For

                    ' The product's name is looked up in this store's stock table. A store whose
                    ' lookup returns Nothing does not have the product, and is skipped: this loop
                    ' updates rows but never inserts them.
                    If Not UsarCLS.CampoOptional(UsarCLS.ConexaoDados, "SELECT [Nome Produto] 'Produto' FROM Estoque WHERE [Código Produto] = " & C_numCampo(txtCodigoProduto.Text, False) & " AND [Loja] = " & C_numCampo(DS_Loja.Tables(0).Rows(j).Item("Código Loja")), UsarCLS.TemWEB, False, "Produto") = Nothing Then

                        ' The SET clause is built on the first store that already has the
                        ' product, and Atualizou doubles as the marker that it exists. Later
                        ' stores reuse the same text and only the WHERE part changes, except when
                        ' Mais Vendido is checked: then the clause is rebuilt for each store, so
                        ' the flag check and order number come from that store.
                        If Not Atualizou OrElse chkMaisVendido.Checked Then
                            ' The double space after SET is harmless. The clause is a
                            ' comma-terminated list of assignments, trimmed once complete.
                            STR_SQL = "UPDATE [Estoque] SET  "

                            ' Each config key under "Produto" enables one column, with the default
                            ' given as the third argument. Most default to "1", so those columns
                            ' propagate unless switched off.
                            If ReadConfig("Produto", "Nome Produto", "1", UsarCLS.arqConfig) = "1" Then
                                Atualizou = True
                                STR_SQL &= "[Nome Produto] = " & C_strCampo(txtNomeProduto.Text) & ","
                            End If

                            ' Update time and operator are always written but do not set
                            ' Atualizou. They alone never count as an enabled column.
                            STR_SQL &= "[Data Atualização] = " & C_dateCampo(Now()) & ","
                            STR_SQL &= "[Operador] = " & C_strCampo(UsarCLS.ConfigUsuarioNome) & ","

                            ' Stock quantity defaults to "0", so other stores keep their own stock
                            ' unless this key is switched on.
                            If ReadConfig("Produto", "Quantidade Estoque", "0", UsarCLS.arqConfig) = "1" Then
                                Atualizou = True
                                STR_SQL &= "[Quantidade Estoque] = " & C_numCampo(txtEstoque.Text) & ","
                            End If

                            If ReadConfig("Produto", "Quantidade Mínima", "1", UsarCLS.arqConfig) = "1" Then
                                Atualizou = True
                                STR_SQL &= "[Quantidade Mínima] = " & C_numCampo(txtQuantidadeMinima.Text) & ","
                            End If

                            If ReadConfig("Produto", "Unidade", "1", UsarCLS.arqConfig) = "1" Then
                                Atualizou = True
                                STR_SQL &= "[Unidade] = " & C_strCampo(txtUnidadeVenda.Text) & ","
                            End If

                            If ReadConfig("Produto", "Grupo", "1", UsarCLS.arqConfig) = "1" Then
                                Atualizou = True
                                STR_SQL &= "[Grupo] = " & C_strCampo(txtGrupo.Text) & ","
                            End If

                            If ReadConfig("Produto", "SubGrupo", "1", UsarCLS.arqConfig) = "1" Then
                                Atualizou = True
                                STR_SQL &= "[SubGrupo] = " & C_strCampo(txtSubgrupo.Text) & ","
                            End If

                            If ReadConfig("Produto", "Produto Composto", "1", UsarCLS.arqConfig) = "1" Then
                                Atualizou = True
                                STR_SQL &= "[Produto Composto] = " & C_boolCampo(chkProdutoComposto.Checked) & ","
                            End If

                            ' "Não Exibir no Cardápio" is another column that stays per store
                            ' unless its key is set to "1".
                            If ReadConfig("Produto", "Não Exibir no Cardápio", "0", UsarCLS.arqConfig) = "1" Then
                                Atualizou = True
                                STR_SQL &= "[Não Exibir no Cardápio] = " & C_boolCampo(chkNaoExibirCardapio.Checked) & ","
                            End If

                            If ReadConfig("Produto", "Preço Venda", "1", UsarCLS.arqConfig) = "1" Then
                                Atualizou = True
                                STR_SQL &= "[Preço Venda] = " & C_numCampo(txtPrecoVenda.Text) & ","
                            End If

                            If ReadConfig("Produto", "Preço Compra", "1", UsarCLS.arqConfig) = "1" Then
                                Atualizou = True
                                STR_SQL &= "[Preço Compra] = " & C_numCampo(txtPrecoCompra.Text) & ","
                            End If

                            ' Supplier name and supplier code share one config key, so they are
                            ' always propagated together.
                            If ReadConfig("Produto", "Fornecedor", "1", UsarCLS.arqConfig) = "1" Then
                                Atualizou = True
                                STR_SQL &= "[Fornecedor] = " & C_strCampo(txtFornecedor.Text) & ","
                                ' The supplier code again comes from the supplier box's Tag.
                                STR_SQL &= "[Código Fornecedor] = " & C_numCampo(txtFornecedor.Tag, True) & ","
                            End If

                            If ReadConfig("Produto", "Local Impressão", "1", UsarCLS.arqConfig) = "1" Then
                                Atualizou = True
                                STR_SQL &= "[Local Impressão] = " & C_strCampo(cbLocalImpressao.Text) & ","
                            End If

                            If ReadConfig("Produto", "Dividido por", "1", UsarCLS.arqConfig) = "1" Then
                                Atualizou = True
                                STR_SQL &= "[Dividido por] = " & C_numCampo(txtFator.Text) & ","
                            End If

                            If ReadConfig("Produto", "Unidade Compra", "1", UsarCLS.arqConfig) = "1" Then
                                Atualizou = True
                                STR_SQL &= "[Unidade Compra] = " & C_strCampo(txtUnidadeCompra.Text) & ","
                            End If

                            If ReadConfig("Produto", "Tecla Terminal", "1", UsarCLS.arqConfig) = "1" Then
                                Atualizou = True
                                STR_SQL &= "[Tecla Terminal] = " & C_strCampo(txtTeclaTerminal.Text) & ","
                            End If

                            If ReadConfig("Produto", "Pesável", "1", UsarCLS.arqConfig) = "1" Then
                                Atualizou = True
                                STR_SQL &= "[Pesável] = " & C_boolCampo(chkPesavel.Checked) & ","
                            End If

                            If ReadConfig("Produto", "Processado", "1", UsarCLS.arqConfig) = "1" Then
                                Atualizou = True
                                STR_SQL &= "[Processado] = " & C_boolCampo(chkProcessado.Checked) & ","
                            End If


                            ' Tax and, further down, Tributo default to "0", so these fiscal
                            ' values stay per store unless enabled.
                            If ReadConfig("Produto", "Imposto", "0", UsarCLS.arqConfig) = "1" Then
                                Atualizou = True
                                STR_SQL &= "[Imposto] = " & C_numCampo(txtImposto.Text) & ","
                            End If

                            If ReadConfig("Produto", "Código Referência", "1", UsarCLS.arqConfig) = "1" Then
                                Atualizou = True
                                STR_SQL &= "[Código Referência] = " & C_strCampo(txtCodigoReferencia.Text) & ","
                            End If

                            If ReadConfig("Produto", "Auditoria", "1", UsarCLS.arqConfig) = "1" Then
                                Atualizou = True
                                STR_SQL &= "[Auditoria] = " & C_boolCampo(chkAuditoria.Checked) & ","
                            End If

                            If ReadConfig("Produto", "Cobrar Serviço", "1", UsarCLS.arqConfig) = "1" Then
                                Atualizou = True
                                STR_SQL &= "[Cobrar Serviço] = " & C_boolCampo(chkCobrarServico.Checked) & ","
                            End If

                            If ReadConfig("Produto", "Cobrar Consumação", "1", UsarCLS.arqConfig) = "1" Then
                                Atualizou = True
                                STR_SQL &= "[Cobrar Consumação] = " & C_boolCampo(chkCobrarConsumacao.Checked) & ","
                            End If

                            If ReadConfig("Produto", "Pontos", "1", UsarCLS.arqConfig) = "1" Then
                                Atualizou = True
                                STR_SQL &= "[Pontos] = " & C_numCampo(txtPontosFidelidade.Text) & ","
                            End If

                            ' Disabled by default, like Imposto above.
                            If ReadConfig("Produto", "Tributo", "0", UsarCLS.arqConfig) = "1" Then
                                Atualizou = True
                                STR_SQL &= "[Tributo] = " & C_strCampo(cbTributo.Text) & ","
                            End If

                            If ReadConfig("Produto", "Setor", "1", UsarCLS.arqConfig) = "1" Then
                                Atualizou = True
                                STR_SQL &= "[Setor] = " & C_strCampo(txtSetor.Text) & ","
                            End If

                            If ReadConfig("Produto", "Validade1", "1", UsarCLS.arqConfig) = "1" Then
                                Atualizou = True
                                STR_SQL &= "[Validade1] = " & C_strCampo(txtValidade1.Text) & ","
                            End If

                            If ReadConfig("Produto", "Validade2", "1", UsarCLS.arqConfig) = "1" Then
                                Atualizou = True
                                STR_SQL &= "[Validade2] = " & C_strCampo(txtValidade2.Text) & ","
                            End If

                            If ReadConfig("Produto", "Receita", "1", UsarCLS.arqConfig) = "1" Then
                                Atualizou = True
                                STR_SQL &= "[Receita] = " & C_strCampo(txtReceita.Text) & ","
                            End If

                            If ReadConfig("Produto", "Créditos", "1", UsarCLS.arqConfig) = "1" Then
                                Atualizou = True
                                STR_SQL &= "[Créditos] = " & C_numCampo(txtCreditosPromoter.Text) & ","
                            End If

                            If ReadConfig("Produto", "Quantidade Venda", "1", UsarCLS.arqConfig) = "1" Then
                                Atualizou = True
                                STR_SQL &= "[Quantidade Venda] = " & C_numCampo(txtQuantidadeMaximaVenda.Text) & ","
                            End If

                            If ReadConfig("Produto", "Periodicidade Inventario", "1", UsarCLS.arqConfig) = "1" Then
                                Atualizou = True
                                STR_SQL &= "[Periodicidade Inventario] = " & C_numCampo(txtPeriodicidadeInventario.Text) & ","
                            End If

                            ' Enabling this key always sets Atualizou, even when no assignment is
                            ' appended because the store already has the flag.
                            If ReadConfig("Produto", "Mais Vendidos", "1", UsarCLS.arqConfig) = "1" Then
                                Atualizou = True
                                If chkMaisVendido.Checked Then
                                    ' Reads this store's current flag. The result is taken from
                                    ' UsarCLS.Retorno1 on the next line, not from the call's
                                    ' return value.
                                    UsarCLS.CampoOptional(UsarCLS.ConexaoDados, "SELECT [Mais Vendidos] FROM [Estoque] WHERE [Código Produto]= " & C_numCampo(txtCodigoProduto.Text, False) & " AND [Loja] = " & DS_Loja.Tables(0).Rows(j).Item("Código Loja"), False, True, "Mais Vendidos")
                                    ' Only a store that does not yet have the flag gets it set,
                                    ' together with a new position. A store already flagged keeps
                                    ' its existing order.
                                    If Not CBool2(UsarCLS.Retorno1) Then
                                        STR_SQL &= "[Mais Vendidos] = 1, "
                                        ' The position comes from MaximaOrdemTouch for this store,
                                        ' converted to a number. Each store gets its own order
                                        ' value, not the one typed on the form.
                                        STR_SQL &= "[Ordem Mais Vendidos] = " & C_numCampo(Util.Numero.c_double(UsarCLS.MaximaOrdemTouch(UsarCLS.ConexaoDados, DS_Loja.Tables(0).Rows(j).Item("Código Loja"), True, "", False)), True) & ","
                                    End If
                                Else
                                    ' Clearing the box removes the flag and sets the order to Null
                                    ' in every updated store.
                                    STR_SQL &= "[Mais Vendidos] = 0,"
                                    STR_SQL &= "[Ordem Mais Vendidos] = Null,"
                                End If
                            End If

                            If ReadConfig("Produto", "Descrição Produto", "1", UsarCLS.arqConfig) = "1" Then
                                Atualizou = True
                                STR_SQL &= "[Descrição Produto] = " & C_strCampo(txtDescricaoProduto.Text) & ","
                            End If

                            If ReadConfig("Produto", "Margem Lucro", "1", UsarCLS.arqConfig) = "1" Then
                                Atualizou = True
                                STR_SQL &= "[Margem Lucro] = " & C_numCampo(txtMargemLucro.Text) & ","
                            End If

                            If ReadConfig("Produto", "Texto Fiscal", "1", UsarCLS.arqConfig) = "1" Then
                                Atualizou = True
                                STR_SQL &= "[Texto Fiscal] = " & C_strCampo(txtTextoFiscal.Text) & ","
                            End If

                            If ReadConfig("Produto", "Texto Botão Touch", "1", UsarCLS.arqConfig) = "1" Then
                                Atualizou = True
                                STR_SQL &= "[Texto Botão Touch] = " & C_strCampo(txtTextoBotao.Text) & ","
                            End If

                            If ReadConfig("Produto", "Permitir Venda Fracionada", "1", UsarCLS.arqConfig) = "1" Then
                                Atualizou = True
                                STR_SQL &= "[Permitir Venda Fracionada] = " & C_boolCampo(chkPermitirVendaFracionada.Checked) & ","
                            End If

                            If ReadConfig("Produto", "Imprimir Boqueta", "1", UsarCLS.arqConfig) = "1" Then
                                Atualizou = True
                                STR_SQL &= "[Imprimir Boqueta] = " & C_boolCampo(chkImprimir_Boqueta.Checked) & ","
                            End If

                            If ReadConfig("Produto", "Imprimir Ticket 1 a 1", "1", UsarCLS.arqConfig) = "1" Then
                                Atualizou = True
                                STR_SQL &= "[Imprimir Ticket 1 a 1] = " & C_boolCampo(chkImprimir_Ticket_1a1.Checked) & ","
                            End If

                            If ReadConfig("Produto", "Complemento", "1", UsarCLS.arqConfig) = "1" Then
                                Atualizou = True
                                STR_SQL &= "[Complemento] = " & C_boolCampo(ChkComplemento.Checked) & ","
                            End If

                            If ReadConfig("Produto", "Desconto Automatico", "1", UsarCLS.arqConfig) = "1" Then
                                Atualizou = True
                                STR_SQL &= "[Desconto Automatico] = " & C_boolCampo(ChkDescontoAutomatico.Checked) & ","
                            End If

                            If ReadConfig("Produto", "Botao Touch Cor 1", "1", UsarCLS.arqConfig) = "1" Then
                                Atualizou = True
                                STR_SQL &= "[Botao Touch Cor 1] = " & C_strCampo(ColorEdit1.Text) & ","
                            End If

                            If ReadConfig("Produto", "Botao Touch Cor 2", "1", UsarCLS.arqConfig) = "1" Then
                                Atualizou = True
                                STR_SQL &= "[Botao Touch Cor 2]	= " & C_strCampo(ColorEdit2.Text) & ","
                            End If

                            If ReadConfig("Produto", "Botao Touch Cor 3", "1", UsarCLS.arqConfig) = "1" Then
                                Atualizou = True
                                STR_SQL &= "[Botao Touch Cor 3]	= " & C_strCampo(ColorEdit3.Text) & ","
                            End If

                            ' The "CFOP Compra" key writes the [CFOP] column. Config key names and
                            ' column names do not always match.
                            If ReadConfig("Produto", "CFOP Compra", "1", UsarCLS.arqConfig) = "1" Then
                                Atualizou = True
                                STR_SQL &= "[CFOP] = " & C_numCampo(txtCfopCompra.Text, True) & ","
                            End If

                            If ReadConfig("Produto", "CST", "1", UsarCLS.arqConfig) = "1" Then
                                Atualizou = True
                                STR_SQL &= "[CST] = " & C_numCampo(txtCST.Text, True) & ","
                            End If

                            If ReadConfig("Produto", "IPI", "1", UsarCLS.arqConfig) = "1" Then
                                Atualizou = True
                                STR_SQL &= "[IPI] = " & C_numCampo(txtIPI.Text) & ","
                            End If

                            If ReadConfig("Produto", "Redução ICMS", "1", UsarCLS.arqConfig) = "1" Then
                                Atualizou = True
                                STR_SQL &= "[Redução ICMS] = " & C_numCampo(txtReducaoICMS.Text) & ","
                            End If

                            If ReadConfig("Produto", "Exige Observação", "1", UsarCLS.arqConfig) = "1" Then
                                Atualizou = True
                                STR_SQL &= "[Exige Observação] = " & C_boolCampo(chkExigeObservacao.Checked) & ","
                            End If

                            If ReadConfig("Produto", "Tributo Compra", "1", UsarCLS.arqConfig) = "1" Then
                                Atualizou = True
                                STR_SQL &= "[Tributo Compra] = " & C_strCampo(cbTributoCompra.Text) & ","
                            End If

                            If ReadConfig("Produto", "Tempo Adicional Entrega", "1", UsarCLS.arqConfig) = "1" Then
                                Atualizou = True
                                STR_SQL &= "[Tempo Adicional Entrega] = " & C_numCampo(txtTempoEntregaAdicional.Text) & ","
                            End If

                            If ReadConfig("Produto", "Estoque Online", "1", UsarCLS.arqConfig) = "1" Then
                                Atualizou = True
                                STR_SQL &= "[Estoque Online] = " & C_boolCampo(chkNaoEstoqueOnLine.Checked) & ","
                            End If

                            If ReadConfig("Produto", "Inventario no Fechamento", "1", UsarCLS.arqConfig) = "1" Then
                                Atualizou = True
                                STR_SQL &= "[Inventario no Fechamento] = " & C_boolCampo(chkInventario.Checked) & ","
                            End If

                            ' The Digitot, Chopp Control and Happy Hour keys all default to "0",
                            ' so those integrations stay per store unless enabled.
                            If ReadConfig("Produto", "Integracao Digitot", "0", UsarCLS.arqConfig) = "1" Then
                                Atualizou = True
                                STR_SQL &= "[Integracao Digitot] = " & C_boolCampo(chkDigitot.Checked) & ","
                            End If

                            If ReadConfig("Produto", "Medidor Fluxo Digitot", "0", UsarCLS.arqConfig) = "1" Then
                                Atualizou = True
                                STR_SQL &= "[Medidor Fluxo Digitot]	= " & C_numCampo(txtDigitotMedidor.Text, True) & ","
                            End If

                            If ReadConfig("Produto", "Integracao Chopp Control", "0", UsarCLS.arqConfig) = "1" Then
                                Atualizou = True
                                STR_SQL &= "[Integracao Chopp Control] = " & C_boolCampo(chkChoppControl.Checked) & ","
                            End If

                            If ReadConfig("Produto", "Produto Happy Hour", "0", UsarCLS.arqConfig) = "1" Then
                                Atualizou = True
                                STR_SQL &= "[Produto Happy Hour] = " & C_boolCampo(chkProdutoHappyHour.Checked) & ","
                            End If

                            If ReadConfig("Produto", "Abate Produto Happy Hour", "0", UsarCLS.arqConfig) = "1" Then
                                Atualizou = True
                                STR_SQL &= "[Abate Produto Happy Hour] = " & C_boolCampo(chkAbateProdutoHappyHour.Checked) & ","
                            End If

                            If ReadConfig("Produto", "Codigo Happy Hour", "0", UsarCLS.arqConfig) = "1" Then
                                Atualizou = True
                                STR_SQL &= "[Codigo Happy Hour]	= " & C_numCampo(txtCodigoHappyHour.Text, True) & ","
                            End If

                            If ReadConfig("Produto", "Menor de Idade", "1", UsarCLS.arqConfig) = "1" Then
                                Atualizou = True
                                STR_SQL &= "[Menor de Idade] = " & C_boolCampo(chkMenorIdade.Checked) & ","
                            End If

                            If ReadConfig("Produto", "Texto Botao Pocket", "1", UsarCLS.arqConfig) = "1" Then
                                Atualizou = True
                                STR_SQL &= "[Texto Botao Pocket] = " & C_strCampo(txtTextoPocket.Text) & ","
                            End If

                            If ReadConfig("Produto", "Pontos Para Troca", "1", UsarCLS.arqConfig) = "1" Then
                                Atualizou = True
                                STR_SQL &= "[Pontos Para Troca]	= " & C_numCampo(txtPontoDesconto.Text) & ","
                            End If

                            If ReadConfig("Produto", "Bloquear Preço", "1", UsarCLS.arqConfig) = "1" Then
                                Atualizou = True
                                STR_SQL &= "[Bloquear Preço] = " & C_boolCampo(chkBloquearPreco.Checked) & ","
                            End If

                            If ReadConfig("Produto", "Atualizacao Preço", "1", UsarCLS.arqConfig) = "1" Then
                                Atualizou = True
                                STR_SQL &= "[Atualizacao Preço]	= " & C_dateCampo(txtDataAtualizacaoPreco.Text) & ","
                            End If

                            If ReadConfig("Produto", "Novo Preço", "1", UsarCLS.arqConfig) = "1" Then
                                Atualizou = True
                                STR_SQL &= "[Novo Preço] = " & C_numCampo(txtNovoPreco.Text, True) & ","
                            End If

                            If ReadConfig("Produto", "IAT", "1", UsarCLS.arqConfig) = "1" Then
                                Atualizou = True
                                STR_SQL &= "[IAT] = " & C_strCampo(cbIAT.Text) & ","
                            End If

                            If ReadConfig("Produto", "IPPT", "1", UsarCLS.arqConfig) = "1" Then
                                Atualizou = True
                                STR_SQL &= "[IPPT] = " & C_strCampo(cbIPPT.Text) & ","
                            End If

                            If ReadConfig("Produto", "Data Atualização Não Exibir no Cardápio", "1", UsarCLS.arqConfig) = "1" Then
                                Atualizou = True
                                STR_SQL &= "[Data Atualização Não Exibir no Cardápio] = " & C_dateCampo(txtDataAtualizacaoNaoExibirnoCardapio.Text) & ","
                            End If

                            If ReadConfig("Produto", "Atualização Não Exibir no Cardápio", "1", UsarCLS.arqConfig) = "1" Then
                                Atualizou = True
                                STR_SQL &= "[Atualização Não exibir no Cardápio] = " & C_boolCampo(chkAtualizacaoNaoExibirCardapio.Checked) & ","
                            End If

                            If ReadConfig("Produto", "Plano de Contas", "1", UsarCLS.arqConfig) = "1" Then
                                Atualizou = True
                                STR_SQL &= "[Plano de Contas] = " & C_strCampo(txtPlano1.Text) & ","
                            End If

                            If ReadConfig("Produto", "Plano de Contas2", "1", UsarCLS.arqConfig) = "1" Then
                                Atualizou = True
                                STR_SQL &= "[Plano de Contas2] = " & C_strCampo(txtPlano2.Text) & ","
                            End If

                            If ReadConfig("Produto", "Imprimir Monitor", "1", UsarCLS.arqConfig) = "1" Then
                                Atualizou = True
                                STR_SQL &= "[Imprimir Monitor] = " & C_boolCampo(chkImprimirMonitor.Checked) & ","
                            End If

                            If ReadConfig("Produto", "Nao Vendavel", "1", UsarCLS.arqConfig) = "1" Then
                                Atualizou = True
                                STR_SQL &= "[Nao Vendavel] = " & C_boolCampo(chkNaoVendavel.Checked) & ","
                            End If

                            If ReadConfig("Produto", "Promo Habilitado", "1", UsarCLS.arqConfig) = "1" Then
                                Atualizou = True
                                STR_SQL &= "[Promo Habilitado] = " & C_boolCampo(chkPromoHabilitado.Checked) & ","
                            End If

                            If ReadConfig("Produto", "Promo Data Inicio", "1", UsarCLS.arqConfig) = "1" Then
                                Atualizou = True
                                STR_SQL &= "[Promo Data Inicio] = " & C_dateCampo(txtPromoDataInicio.Text) & ","
                            End If

                            If ReadConfig("Produto", "Promo Data Fim", "1", UsarCLS.arqConfig) = "1" Then
                                Atualizou = True
                                STR_SQL &= "[Promo Data Fim] = " & C_dateCampo(txtPromoDataFim.Text) & ","
                            End If

                            If ReadConfig("Produto", "Promo Hora Inicio", "1", UsarCLS.arqConfig) = "1" Then
                                Atualizou = True
                                STR_SQL &= "[Promo Hora Inicio] = " & C_strCampo(txtPromoHoraInicio.Text) & ","
                            End If

                            If ReadConfig("Produto", "Promo Hora Fim", "1", UsarCLS.arqConfig) = "1" Then
                                Atualizou = True
                                STR_SQL &= "[Promo Hora Fim] = " & C_strCampo(txtPromoHoraFim.Text) & ","
                            End If

                            If ReadConfig("Produto", "Promo Domingo", "1", UsarCLS.arqConfig) = "1" Then
                                Atualizou = True
                                STR_SQL &= "[Promo Domingo] = " & C_boolCampo(chkPromoDomingo.Checked) & ","
                            End If

                            If ReadConfig("Produto", "Promo Segunda", "1", UsarCLS.arqConfig) = "1" Then
                                Atualizou = True
                                STR_SQL &= "[Promo Segunda] = " & C_boolCampo(chkPromoSegunda.Checked) & ","
                            End If

                            If ReadConfig("Produto", "Promo Terça", "1", UsarCLS.arqConfig) = "1" Then
                                Atualizou = True
                                STR_SQL &= "[Promo Terça] = " & C_boolCampo(chkPromoTerca.Checked) & ","
                            End If

                            If ReadConfig("Produto", "Promo Quarta", "1", UsarCLS.arqConfig) = "1" Then
                                Atualizou = True
                                STR_SQL &= "[Promo Quarta] = " & C_boolCampo(chkPromoQuarta.Checked) & ","
                            End If

                            If ReadConfig("Produto", "Promo Quinta", "1", UsarCLS.arqConfig) = "1" Then
                                Atualizou = True
                                STR_SQL &= "[Promo Quinta] = " & C_boolCampo(chkPromoQuinta.Checked) & ","
                            End If

                            If ReadConfig("Produto", "Promo Sexta", "1", UsarCLS.arqConfig) = "1" Then
                                Atualizou = True
                                STR_SQL &= "[Promo Sexta] = " & C_boolCampo(chkPromoSexta.Checked) & ","
                            End If

                            If ReadConfig("Produto", "Promo Sabado", "1", UsarCLS.arqConfig) = "1" Then
                                Atualizou = True
                                STR_SQL &= "[Promo Sabado] = " & C_boolCampo(chkPromoSabado.Checked) & ","
                            End If

                            If ReadConfig("Produto", "Promo Preço", "1", UsarCLS.arqConfig) = "1" Then
                                Atualizou = True
                                STR_SQL &= "[Promo Preço] = " & C_numCampo(txtPromoPreco.Text, True) & ","
                            End If

                            If ReadConfig("Produto", "Promo Percentual", "1", UsarCLS.arqConfig) = "1" Then
                                Atualizou = True
                                STR_SQL &= "[Promo Percentual] = " & C_boolCampo(chkPromoPercentual.Checked) & ","
                            End If

                            If ReadConfig("Produto", "Vender Apenas em Promo", "1", UsarCLS.arqConfig) = "1" Then
                                Atualizou = True
                                STR_SQL &= "[Vender Apenas em Promo] = " & C_boolCampo(chkVenderEmPromocao.Checked) & ","
                            End If

                            If ReadConfig("Produto", "Exibe Adicional", "1", UsarCLS.arqConfig) = "1" Then
                                Atualizou = True
                                STR_SQL &= "[Exibe Adicional] = " & C_boolCampo(chkExibeAdicional.Checked) & ","
                            End If

                            If ReadConfig("Produto", "Exibe Adicional em Cascata", "1", UsarCLS.arqConfig) = "1" Then
                                Atualizou = True
                                STR_SQL &= "[Exibe Adicional em Cascata] = " & C_boolCampo(chkAdicionalApenasCascata.Checked) & ","
                            End If

                            If ReadConfig("Produto", "Um Adicional", "1", UsarCLS.arqConfig) = "1" Then
                                Atualizou = True
                                STR_SQL &= "[Um Adicional] = " & C_boolCampo(chkApenasUmAdicional.Checked) & ","
                            End If

                            If ReadConfig("Produto", "Nao Vender Adicional", "1", UsarCLS.arqConfig) = "1" Then
                                Atualizou = True
                                STR_SQL &= "[Nao Vender Adicional] = " & C_boolCampo(chkNaoVenderAdicional.Checked) & ","
                            End If

                            If ReadConfig("Produto", "Quantidade Maxima Adicionais", "1", UsarCLS.arqConfig) = "1" Then
                                Atualizou = True
                                STR_SQL &= "[Quantidade Maxima Adicionais] = " & C_numCampo(txtQuantidadeMaximaAdicionais.Text) & ","
                            End If

                            If ReadConfig("Produto", "COD_NCM", "1", UsarCLS.arqConfig) = "1" Then
                                Atualizou = True
                                STR_SQL &= "[COD_NCM] = " & C_strCampo(txtNCM.Text) & ","
                            End If

                            If ReadConfig("Produto", "contabilizar_ticket_medio", "1", UsarCLS.arqConfig) = "1" Then
                                Atualizou = True
                                STR_SQL &= "[contabilizar_ticket_medio] = " & C_boolCampo(chkContabilizarTicketMedio.Checked) & ","
                            End If

                            ' The last column key also defaults to "0". Any column added after it
                            ' must end its assignment with a comma, as all of these do.
                            If ReadConfig("Produto", "linha_wisr", "0", UsarCLS.arqConfig) = "1" Then
                                Atualizou = True
                                STR_SQL &= "[linha_wisr] = " & C_numCampo(txtLinhaWisr.Text, True) & ","
                            End If


                            ' Reached only after every key has been read, so Atualizou reflects
                            ' the whole configuration.
                            If Atualizou Then
                                ' Meio keeps everything but the last character, which drops the
                                ' trailing comma of the final assignment. For example, "... [Nome
                                ' Produto] = 'X',[Operador] = 'Y'," loses its final comma.
                                STR_SQL = Meio(STR_SQL, 1, STR_SQL.Length - 1)
                                ' The clause ends with WHERE and is kept in STR_SQL. Each store
                                ' only appends its own product and store condition below.
                                STR_SQL &= " WHERE "
                            Else
                                ' No key is enabled, so no other store is touched. The message
                                ' appears at the first store that has the product.
                                MsgBox("Nenhum campo habilitado para atualização !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                                ' Returns True because the local save had already succeeded.
                                Return True
                            End If

                        End If ' If Not Atualizou Then 

                        ' The product and store condition is concatenated here instead of stored
                        ' in STR_SQL, so the shared clause stays reusable for the next store.
                        If Not UsarCLS.QueryExecuteBD(UsarCLS.ConexaoDados, STR_SQL & "[Código Produto] = " & C_numCampo(txtCodigoProduto.Text, False) & " AND [Loja] = " & C_numCampo(DS_Loja.Tables(0).Rows(j).Item("Código Loja"), False), UsarCLS.TemWEB) Then
                            B_Execute = False
                            Exit Function
                        End If

                        ' With marketing propagation off, the other stores' marketing entries are
                        ' neither deleted nor created.
                        If movimento Then
                            ' The same delete-then-insert pattern as the local store, applied to
                            ' this store's code.
                            If Not UsarCLS.ProdutoMarketDelete(UsarCLS.ConexaoDados, txtCodigoProduto.Text, DS_Loja.Tables(0).Rows(j).Item("Código Loja"), UsarCLS.TemWEB) Then
                                B_Execute = False
                                Exit Function
                            End If
                        End If

                        ' Marketing is inserted only when both the box is checked and propagation
                        ' is enabled. The entry uses the same number of days as the local one.
                        If chkProdutoMarkentig.Checked Then
                            If movimento Then
                                If Not UsarCLS.ProdutoMarketInsert(UsarCLS.ConexaoDados, txtCodigoProduto.Text, txtnDiasProdutoMarketing.Text, DS_Loja.Tables(0).Rows(j).Item("Código Loja"), UsarCLS.TemWEB) Then
                                    B_Execute = False
                                    Exit Function
                                End If
                            End If
                        End If

                    End If

                Next

            End If ' Fim do Update das outras lojas

            ' Reached after the loop finishes or the license check fails. Every earlier failure
            ' has already left the function.
            B_Execute = True

        Catch ex As Exception
            ' Only the exception's message is shown. B_Execute is still False at this point, so
            ' the caller receives a failure.
            MsgBox(ex.Message)
        End Try

        ' True only when the final assignment above ran, False after a caught exception.
        Return B_Execute

    End Function

#End Region

End Class
