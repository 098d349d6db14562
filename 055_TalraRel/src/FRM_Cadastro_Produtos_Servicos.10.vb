' Saves a new product from the form's fields into the current store's stock and, under a
' multi-store license, copies it to other stores. CadastroInsert first rejects a code already used
' in the current store, inserts the product and its optional marketing entry, then picks target
' stores either automatically through a TOP-limited query or through a store-selection screen. It
' repeats the insert for each chosen store that lacks the code. Settings read through ReadConfig
' from UsarCLS.arqConfig decide the selection mode, whether stores start checked, and whether
' marketing entries are copied to other stores.
Imports Microsoft.VisualBasic.Compatibility
Imports ClassesSelleRioNet.WebSegurancaSelleRioCS
Imports Bematech
Imports System.Data.SqlClient
Imports ClassesSelleRioNet.ClassesImagemCS
Imports ClassesSelleRioNet.GeraComandaCS
Partial Public Class FRM_Cadastro_Produtos_Servicos
    Inherits DevExpress.XtraEditors.XtraForm


    ''' <summary>
    ''' Returns True once the product is stored in the current store, even if copying to other
    ''' stores is declined, cancelled or finds no stores. Returns False when a code is repeated, any
    ''' insert or query fails, or an exception is raised. Stores already written before a later
    ''' failure stay written, because no rollback runs here.
    ''' </summary>
    Private Function CadastroInsert() As Boolean
        Try

            ' The duplicate check runs a stored procedure with the product code and the current
            ' store, so the same code may still exist in other stores.
            If UsarCLS.VerificaCodigoRepetido(UsarCLS.ConexaoDados, "Código Produto", "Execute Produtos_Verifica_Codigo_Existente " & Formata_Numerico_Dados(txtCodigoProduto.Text) & "," & Formata_Numerico_Dados(UsarCLS.ConfigLoja)) = True Then
                LimpaeFoco(txtCodigoProduto, False)
                ' Exit Function without a value makes a Boolean function return False, so a
                ' repeated code counts as a failed save after the field is cleared and focused.
                Exit Function
            End If

            ' The current-store insert uses the order values typed in txtOrdemSubgrupo and
            ' txtOrdemMaisVendido. The copies below instead compute these order values per store.
            ' CInt on an empty or non-numeric maximum-additionals field throws, and the Catch
            ' turns that into False.
            If UsarCLS.EstoqueInsertProduto(UsarCLS.ConexaoDados, txtCodigoProduto.Text, txtNomeProduto.Text, UsarCLS.ConfigUsuarioNome, txtEstoque.Text, txtQuantidadeMinima.Text, txtUnidadeVenda.Text, txtGrupo.Text, txtSubgrupo.Text, chkProdutoComposto.Checked, chkNaoExibirCardapio.Checked, txtPrecoVenda.Text, txtPrecoCompra.Text, txtFornecedor.Text, cbLocalImpressao.Text, txtFator.Text, txtUnidadeCompra.Text, txtTeclaTerminal.Text, chkPesavel.Checked, chkProcessado.Checked, txtImposto.Text, txtCodigoReferencia.Text, chkAuditoria.Checked, chkCobrarServico.Checked, chkCobrarConsumacao.Checked, txtPontosFidelidade.Text, cbTributo.Text, txtSetor.Text, txtValidade1.Text, txtValidade2.Text, txtReceita.Text, txtCreditosPromoter.Text, UsarCLS.ConfigLoja, txtQuantidadeMaximaVenda.Text, txtDescricaoProduto.Text, txtMargemLucro.Text, txtTextoFiscal.Text, txtTextoBotao.Text, chkPermitirVendaFracionada.Checked, chkImprimir_Boqueta.Checked, chkImprimir_Ticket_1a1.Checked, ChkComplemento.Checked, ChkDescontoAutomatico.Checked, ColorEdit1.Text, ColorEdit2.Text, ColorEdit3.Text, txtCfopCompra.Text, txtCST.Text, txtIPI.Text, txtReducaoICMS.Text, chkExigeObservacao.Checked, cbTributoCompra.Text, txtTempoEntregaAdicional.Text, chkNaoEstoqueOnLine.Checked, chkInventario.Checked, chkDigitot.Checked, txtDigitotMedidor.Text, chkChoppControl.Checked, UsarCLS.TemWEB, chkProdutoHappyHour.Checked, chkAbateProdutoHappyHour.Checked, txtCodigoHappyHour.Text, chkMenorIdade.Checked, txtTextoPocket.Text, txtPontoDesconto.Text, chkBloquearPreco.Checked, txtDataAtualizacaoPreco.Text, txtNovoPreco.Text, cbIAT.Text, cbIPPT.Text, txtDataAtualizacaoNaoExibirnoCardapio.Text, chkAtualizacaoNaoExibirCardapio.Checked, txtPeriodicidadeInventario.Text, txtOrdemSubgrupo.Text, chkMaisVendido.Checked, txtOrdemMaisVendido.Text, txtPlano1.Text, txtPlano2.Text, chkImprimirMonitor.Checked, txtFornecedor.Tag, chkNaoVendavel.Checked, chkPromoHabilitado.Checked, txtPromoDataInicio.Text, txtPromoDataFim.Text, txtPromoHoraInicio.Text, txtPromoHoraFim.Text, chkPromoDomingo.Checked, chkPromoSegunda.Checked, chkPromoTerca.Checked, chkPromoQuarta.Checked, chkPromoQuinta.Checked, chkPromoSexta.Checked, chkPromoSabado.Checked, txtPromoPreco.Text, chkPromoPercentual.Checked, chkVenderEmPromocao.Checked, chkExibeAdicional.Checked, chkAdicionalApenasCascata.Checked, chkApenasUmAdicional.Checked, chkNaoVenderAdicional.Checked, CInt(txtQuantidadeMaximaAdicionais.Text), txtNCM.Text, chkContabilizarTicketMedio.Checked, txtLinhaWisr.Text) = False Then
                Return False
            Else

                ' The marketing entry is written only after the product row exists, and its
                ' failure reports the whole save as failed even though the product row stays.
                If chkProdutoMarkentig.Checked = True Then
                    If UsarCLS.ProdutoMarketInsert(UsarCLS.ConexaoDados, txtCodigoProduto.Text, txtnDiasProdutoMarketing.Text, UsarCLS.ConfigLoja, UsarCLS.TemWEB) = False Then
                        Return False
                    End If
                End If


                ' Everything below only copies an already saved product, so exits here return True
                ' unless a query or insert fails.
                If Licenca_Multilojas = True Then
                    Dim Tabela As DataSet
                    Dim SELECT_EXEC As String
                    Dim Marcado As Boolean
                    Dim ProdutoMarketing As Boolean
                    Dim Cont As Integer

                    ' The "Produto Marketing" setting defaults to "1". It only decides whether
                    ' marketing entries are copied to other stores, and the checkbox must also be
                    ' ticked for that.
                    If ReadConfig("Produto", "Produto Marketing", "1", UsarCLS.arqConfig) = "1" Then
                        ProdutoMarketing = True
                        FrmEvento()
                    Else
                        ProdutoMarketing = False
                        FrmEvento()
                    End If



                    ' With "Escolhe Loja" at its default "0", target stores are chosen
                    ' automatically. Any other value shows a selection screen instead.
                    If ReadConfig("Produto", "Escolhe Loja", "0", UsarCLS.arqConfig) = "0" Then
                        SELECT_EXEC = "SELECT "
                        ' Caps the automatic list at the licensed store count, taken in ascending
                        ' store code order and excluding the current store.
                        SELECT_EXEC = SELECT_EXEC & "	TOP " & Licenca_Multilojas_QTDE & " [Código Loja] "
                        SELECT_EXEC = SELECT_EXEC & "FROM "
                        SELECT_EXEC = SELECT_EXEC & "	[Lojas] "
                        SELECT_EXEC = SELECT_EXEC & "WHERE "
                        SELECT_EXEC = SELECT_EXEC & "	[Código Loja] <> " & C_numCampo(UsarCLS.ConfigLoja, False)
                        SELECT_EXEC = SELECT_EXEC & "ORDER BY "
                        SELECT_EXEC = SELECT_EXEC & "	[Código Loja]"

                    Else
                        ' In selection mode the user is asked before the screen opens. Answering
                        ' No keeps the local save successful.
                        If MsgBox("Cadastrar este produto nas outras lojas ?", MsgDefault(), UsarCLS.paf_nome) = MsgBoxResult.No Then
                            Return True
                        End If

                        ' The "Marcado" setting, default "1", is passed to the selection screen as
                        ' the initial checked state of the listed stores.
                        If ReadConfig("Produto", "Marcado", "1", UsarCLS.arqConfig) = "1" Then
                            Marcado = True
                            FrmEvento()
                        Else
                            Marcado = False
                            FrmEvento()
                        End If

                        ' The screen is filtered to exclude the current store. A False result,
                        ' such as a cancel, ends with True because the local product is already
                        ' saved.
                        If TelaEscolheLoja("WHERE [Código Loja] <> " & C_numCampo(UsarCLS.ConfigLoja, False), Marcado) Then

                            SELECT_EXEC = "SELECT "
                            SELECT_EXEC = SELECT_EXEC & "     [Código Loja] "
                            SELECT_EXEC = SELECT_EXEC & "FROM "
                            SELECT_EXEC = SELECT_EXEC & "     [Lojas] "
                            SELECT_EXEC = SELECT_EXEC & "WHERE "
                            ' TextoSelecaoLojas is a condition written against a [Loja] column.
                            ' Renaming it to [Código Loja] lets it filter the Lojas table.
                            SELECT_EXEC = SELECT_EXEC & "     " & Replace(TextoSelecaoLojas, "[Loja]", "[Código Loja]")
                            SELECT_EXEC = SELECT_EXEC & "ORDER BY "
                            SELECT_EXEC = SELECT_EXEC & "     [Código Loja]"

                        Else
                            Return True
                        End If

                    End If

                    ' RetornaConsulta fills Tabela by reference. A failed query aborts copying and
                    ' reports failure.
                    If RetornaConsulta(Tabela, UsarCLS.ConexaoDados, SELECT_EXEC, UsarCLS.TemWEB) = False Then
                        Return False
                    End If

                    ' No other store to copy to is still a successful save.
                    If Tabela.Tables(0).Rows.Count = 0 Then
                        Return True
                    End If


                    'cadastro fácil

                    If ReadConfig("Produto", "Escolhe Loja", "0", UsarCLS.arqConfig) = "0" Then

                        ' In automatic mode the confirmation comes only after the query found
                        ' stores, so the user is not asked when there is nothing to copy.
                        If MsgBox("Cadastrar este produto nas outras lojas ?", MsgDefault(), UsarCLS.paf_nome) = MsgBoxResult.No Then
                            Return True
                        End If

                    End If

                    ' Each store is handled independently, and an existing product in one store
                    ' does not stop the others.
                    For Cont = 0 To Tabela.Tables(0).Rows.Count - 1

                        ' Rows with a null store code are skipped silently.
                        If IsDBNull(Tabela.Tables(0).Rows(Cont).Item("Código Loja")) = False Then

                            ' Looks up the product name by code in that store's stock. A hit means
                            ' the code is already used there, and UsarCLS.Retorno1 holds the name
                            ' for the warning. That store is skipped instead of failing the save.
                            If UsarCLS.CampoOptional(UsarCLS.ConexaoDados, "SELECT [Nome Produto] FROM [Estoque] WHERE [Código Produto] = " & C_numCampo(txtCodigoProduto.Text, False) & " AND [Loja] = " & C_numCampo(CStr(Tabela.Tables(0).Rows(Cont).Item("Código Loja")), False), UsarCLS.TemWEB, False, "Nome Produto") Then
                                SELECT_EXEC = "Produto " & txtCodigoProduto.Text & " - " & UsarCLS.Retorno1 & " já existe na loja " & CStr(Tabela.Tables(0).Rows(Cont).Item("Código Loja"))
                                MsgBox(SELECT_EXEC, MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                            Else

                                Dim _maximaOrdemTouch As String
                                Dim _maximaOrdemCardapio As String

                                ' Order values come from the target store's data rather than the
                                ' form: the first call is scoped to the product's subgroup, and
                                ' the second call, with True and an empty subgroup, gives the menu
                                ' order.
                                _maximaOrdemTouch = UsarCLS.MaximaOrdemTouch(UsarCLS.ConexaoDados, CStr(Tabela.Tables(0).Rows(Cont).Item("Código Loja")), False, txtSubgrupo.Text, False)
                                _maximaOrdemCardapio = UsarCLS.MaximaOrdemTouch(UsarCLS.ConexaoDados, CStr(Tabela.Tables(0).Rows(Cont).Item("Código Loja")), True, "", False)

                                ' The computed menu order is kept only for best-seller products.
                                ' Otherwise it is passed through UsarCLS.EmBranco before the
                                ' insert.
                                If chkMaisVendido.Checked = False Then
                                    UsarCLS.EmBranco(_maximaOrdemCardapio)
                                End If

                                ' Same field values as the current-store insert, except the store
                                ' code from the row and the two computed order values. A failure
                                ' here returns False, and stores already processed keep their
                                ' rows.
                                If UsarCLS.EstoqueInsertProduto(UsarCLS.ConexaoDados, txtCodigoProduto.Text, txtNomeProduto.Text, UsarCLS.ConfigUsuarioNome, txtEstoque.Text, txtQuantidadeMinima.Text, txtUnidadeVenda.Text, txtGrupo.Text, txtSubgrupo.Text, chkProdutoComposto.Checked, chkNaoExibirCardapio.Checked, txtPrecoVenda.Text, txtPrecoCompra.Text, txtFornecedor.Text, cbLocalImpressao.Text, txtFator.Text, txtUnidadeCompra.Text, txtTeclaTerminal.Text, chkPesavel.Checked, chkProcessado.Checked, txtImposto.Text, txtCodigoReferencia.Text, chkAuditoria.Checked, chkCobrarServico.Checked, chkCobrarConsumacao.Checked, txtPontosFidelidade.Text, cbTributo.Text, txtSetor.Text, txtValidade1.Text, txtValidade2.Text, txtReceita.Text, txtCreditosPromoter.Text, Tabela.Tables(0).Rows(Cont).Item("Código Loja"), txtQuantidadeMaximaVenda.Text, txtDescricaoProduto.Text, txtMargemLucro.Text, txtTextoFiscal.Text, txtTextoBotao.Text, chkPermitirVendaFracionada.Checked, chkImprimir_Boqueta.Checked, chkImprimir_Ticket_1a1.Checked, ChkComplemento.Checked, ChkDescontoAutomatico.Checked, ColorEdit1.Text, ColorEdit2.Text, ColorEdit3.Text, txtCfopCompra.Text, txtCST.Text, txtIPI.Text, txtReducaoICMS.Text, chkExigeObservacao.Checked, cbTributoCompra.Text, txtTempoEntregaAdicional.Text, chkNaoEstoqueOnLine.Checked, chkInventario.Checked, chkDigitot.Checked, txtDigitotMedidor.Text, chkChoppControl.Checked, UsarCLS.TemWEB, chkProdutoHappyHour.Checked, chkAbateProdutoHappyHour.Checked, txtCodigoHappyHour.Text, chkMenorIdade.Checked, txtTextoPocket.Text, txtPontoDesconto.Text, chkBloquearPreco.Checked, txtDataAtualizacaoPreco.Text, txtNovoPreco.Text, cbIAT.Text, cbIPPT.Text, txtDataAtualizacaoNaoExibirnoCardapio.Text, chkAtualizacaoNaoExibirCardapio.Checked, txtPeriodicidadeInventario.Text, _maximaOrdemTouch, chkMaisVendido.Checked, _maximaOrdemCardapio, txtPlano1.Text, txtPlano2.Text, chkImprimirMonitor.Checked, txtFornecedor.Tag, chkNaoVendavel.Checked, chkPromoHabilitado.Checked, txtPromoDataInicio.Text, txtPromoDataFim.Text, txtPromoHoraInicio.Text, txtPromoHoraFim.Text, chkPromoDomingo.Checked, chkPromoSegunda.Checked, chkPromoTerca.Checked, chkPromoQuarta.Checked, chkPromoQuinta.Checked, chkPromoSexta.Checked, chkPromoSabado.Checked, txtPromoPreco.Text, chkPromoPercentual.Checked, chkVenderEmPromocao.Checked, chkExibeAdicional.Checked, chkAdicionalApenasCascata.Checked, chkApenasUmAdicional.Checked, chkNaoVenderAdicional.Checked, CInt(txtQuantidadeMaximaAdicionais.Text), txtNCM.Text, chkContabilizarTicketMedio.Checked, txtLinhaWisr.Text) = False Then
                                    Return False
                                Else


                                    If chkProdutoMarkentig.Checked Then

                                        ' Copying the marketing entry needs both the ticked
                                        ' checkbox and the "Produto Marketing" setting. AndAlso
                                        ' skips the insert call entirely when the setting is off.
                                        If ProdutoMarketing AndAlso UsarCLS.ProdutoMarketInsert(UsarCLS.ConexaoDados, txtCodigoProduto.Text, txtnDiasProdutoMarketing.Text, CStr(Tabela.Tables(0).Rows(Cont).Item("Código Loja")), UsarCLS.TemWEB) = False Then
                                            Return False
                                        End If

                                    End If

                                End If

                            End If

                        End If

                    Next

                End If


            End If

            ' Also reached after stores were skipped for repeated codes, since those only show a
            ' warning.
            Return True


        Catch ex As Exception
            ' Any exception, including conversion errors from the form fields, is shown as a plain
            ' message and reported as a failed save.
            MsgBox(ex.Message)
            Return False
        End Try




    End Function
End Class
