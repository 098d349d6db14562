' Posts an outbound warehouse transfer from the rows of GridView2 and records waste for what it
' posts. GravaTransferencia walks the grid. A plain or already-processed row lowers stock, writes
' a movement history entry, adds an almoxarifado record and updates the inventory sheet. A
' composite row is expanded through its [Almoxarifado Composições] rows, up to two levels deep, so
' stock is lowered on its components instead. After each posting it calls
' ConfirmarBaixaDesperdicio, which keeps the waste-record id in a grid column, so the first call
' for a grid row inserts and later calls update; consumed composition rows are deleted and the
' form is cleared only after the loop completes.
Imports ClassesDraveDex
Imports ClassesDraveDex.Configuracoes

Partial Public Class FRM_Saida_Almoxarifado
    Inherits DevExpress.XtraEditors.XtraForm

#Region "  -- Declarações -- "

#End Region

    ''' <summary>
    ''' Returns True only when every grid row was posted; Exibir controls whether the transfer is
    ''' printed before the form is cleared.
    ''' </summary>
    Function GravaTransferencia(ByVal Exibir As Boolean) As Boolean

        ' Any Exit Function below returns this False. Changes already made for earlier rows, or
        ' earlier steps of the current row, stay in place.
        GravaTransferencia = False

        Try


            Dim i As Integer
            Dim sql_insert As String
            Dim Motivo As String

            For i = 0 To GridView2.DataRowCount - 1

                ' Motivo is read once from the top-level row and is reused for all of that row's
                ' components, including nested ones.
                Motivo = GridView2.GetRowCellDisplayText(i, "Motivo")

                ' A row is posted directly when it is not composite or is already marked
                ' processed. VB's Or evaluates both cells. Otherwise the Else branch expands it
                ' into its components.
                If GridView2.GetRowCellValue(i, "Composto") = False Or GridView2.GetRowCellValue(i, "Processado") = True Then

                    ' Stock is read before the UPDATE so the history entry below gets the quantity
                    ' held before the exit. For example, with 20 in stock and an exit of 5,
                    ' history receives 20 and 5, and the table is left at 15.
                    Dim Estoque As String = ComCLS.GetQuantidadeAtualEstoque(ConexaoFuncoesDados, crtNumero(GridView2.GetRowCellDisplayText(i, "Código Produto")), ConfigLoja)


                    ' The quantity is subtracted in SQL rather than written as an absolute value,
                    ' and only the current store's row for the product is touched.
                    sql_insert = "UPDATE Estoque SET [Quantidade Estoque] = [Quantidade Estoque] - " & crtNumero(GridView2.GetRowCellDisplayText(i, "Quantidade Saída")) & " WHERE [Código Produto] = " & crtNumero(GridView2.GetRowCellDisplayText(i, "Código Produto")) & " AND [Loja] = " & ConfigLoja

                    If Not ClasseFuncoesGerais.InserirAtualizaRegistro(ConexaoFuncoesDados, sql_insert, Config.TemWEB) Then
                        MontaMsgBox("Erro ao efetuar baixa do estoque do produto !", 2, Config.paf_nome)
                        ' A failed stock update stops the whole transfer before the history,
                        ' almoxarifado and inventory steps for this row run.
                        Exit Function
                    End If


                    ' The movement is tagged SAIDA / TRANSFERENCIA. Its result is not checked, so
                    ' a failure here does not stop the posting.
                    ComCLS.GravarHistoricoMovimentacaoEstoque(ConexaoFuncoesDados, crtNumero(GridView2.GetRowCellDisplayText(i, "Código Produto")), Estoque, crtNumero(GridView2.GetRowCellDisplayText(i, "Quantidade Saída")), "SAIDA", "TRANSFERENCIA", ConfigLoja, False)


                    ' A failed insert ends the function silently, returning False with the stock
                    ' already lowered.
                    If Not ComCLS.AlmoxarifadoInsert(Config.ConexaoDados, GridView2.GetRowCellDisplayText(i, "Código Produto"), GridView2.GetRowCellDisplayText(i, "Quantidade Saída"), GridView2.GetRowCellDisplayText(i, "Preço Compra"), GridView2.GetRowCellDisplayText(i, "Valor"), Config.ConfigUsuarioNome, txtDataTransferencia.Text, ConfigLoja, txtCodigoTransferencia.Text, "0", "0", "0", False, False, True, False, "", False, GridView2.GetRowCellDisplayText(i, "Motivo"),, , GridView2.GetRowCellDisplayText(i, Me.ColMotivoDesperdicio), GridView2.GetRowCellDisplayText(i, Me.ColOperador)) Then Exit Function

                    'Desperdicio
                    ConfirmarBaixaDesperdicio(i, StatusDesperdicio.Confirmado)
                    ' The comparison is case-insensitive through UCase and accepts waste written
                    ' with or without the accent. For example, "perda total" becomes "PERDA TOTAL"
                    ' and takes the waste branch of the inventory sheet. Any other reason takes
                    ' the plain almoxarifado-exit branch.
                    If UCase(Motivo) = "DESPERDÍCIO" Or UCase(Motivo) = "DESPERDICIO" Or UCase(Motivo) = "PERDA PARCIAL" Or UCase(Motivo) = "PERDA TOTAL" Then

                        If ComCLS.Folha_Inventario_Update_Despedicio(GridView2.GetRowCellDisplayText(i, "Código Produto"), GridView2.GetRowCellDisplayText(i, "Quantidade Saída"), Me.txtDataTransferencia.Text, ConfigLoja, True) = False Then
                            ' A failed inventory-sheet update only warns the user; posting
                            ' continues with the next row.
                            MsgBox("Ocorreu algum erro ao atualizar folha de inventário, a mesma poderá apresentar diferenças de estoque !", MsgBoxStyle.Critical, Config.paf_nome)
                        End If

                    Else

                        If ComCLS.Folha_Inventario_Update_saida_almoxarifado(GridView2.GetRowCellDisplayText(i, "Código Produto"), GridView2.GetRowCellDisplayText(i, "Quantidade Saída"), Me.txtDataTransferencia.Text, ConfigLoja, True) = False Then
                            MsgBox("Ocorreu algum erro ao atualizar folha de inventário, a mesma poderá apresentar diferenças de estoque !", MsgBoxStyle.Critical, Config.paf_nome)
                        End If

                    End If

                Else


                    ' Components of a composite are looked up by both the composite's product code
                    ' and its GUID, so two grid rows with the same composite product keep separate
                    ' compositions.
                    Dim ds_Composto As New DataSet
                    sql_insert = "SELECT * FROM [Almoxarifado Composições]  WHERE [Código Composto] = " & crtNumero(GridView2.GetRowCellValue(i, "Código Produto")) & " AND [GUID Composto] = " & crtTexto(GridView2.GetRowCellValue(i, "GUID")) & " ORDER BY [Código Produto]"
                    ' Compositions come from Config.ConexaoMDB. Stock uses ConexaoFuncoesDados and
                    ' almoxarifado records use Config.ConexaoDados.
                    ds_Composto = ComCLS.RetornaDataSet(Config.ConexaoMDB, sql_insert)

                    ' If the composite has no composition rows, nothing is deducted. The composite
                    ' still gets its own record and cleanup below.
                    If ds_Composto.Tables(0).Rows.Count > 0 Then
                        For j = 0 To ds_Composto.Tables(0).Rows.Count - 1

                            ' Components follow the same rule as grid rows: plain or processed
                            ' ones are posted, and composite ones are expanded one more level.
                            If ds_Composto.Tables(0).Rows(j)("Composto") = False Or ds_Composto.Tables(0).Rows(j)("Processado") = True Then


                                Dim Estoque As String = ComCLS.GetQuantidadeAtualEstoque(ConexaoFuncoesDados, crtNumero(ds_Composto.Tables(0).Rows(j)("Código Produto")), ConfigLoja)


                                ' Each component is deducted by its own composition Quantidade,
                                ' not by the grid row's exit quantity.
                                sql_insert = "UPDATE Estoque SET [Quantidade Estoque] = [Quantidade Estoque] - " & crtNumero(ds_Composto.Tables(0).Rows(j)("Quantidade")) & " WHERE [Código Produto] = " & crtNumero(ds_Composto.Tables(0).Rows(j)("Código Produto")) & " AND [Loja] = " & ConfigLoja

                                If Not ClasseFuncoesGerais.InserirAtualizaRegistro(ConexaoFuncoesDados, sql_insert, Config.TemWEB) Then
                                    MontaMsgBox("Erro ao efetuar baixa do estoque do produto !", 2, Config.paf_nome)
                                    Exit Function
                                End If

                                ComCLS.GravarHistoricoMovimentacaoEstoque(ConexaoFuncoesDados, crtNumero(ds_Composto.Tables(0).Rows(j)("Código Produto")), Estoque, crtNumero(ds_Composto.Tables(0).Rows(j)("Quantidade")), "SAIDA", "TRANSFERENCIA", ConfigLoja, False)


                                ' Unlike the top-level posting, the component insert passes True
                                ' in the later optional slot. It also carries the parent grid
                                ' row's reason, waste reason and operator.
                                If Not ComCLS.AlmoxarifadoInsert(Config.ConexaoDados, ds_Composto.Tables(0).Rows(j)("Código Produto"), ds_Composto.Tables(0).Rows(j)("Quantidade"), ds_Composto.Tables(0).Rows(j)("Preço"), ds_Composto.Tables(0).Rows(j)("Valor"), Config.ConfigUsuarioNome, txtDataTransferencia.Text, ConfigLoja, txtCodigoTransferencia.Text, 0, 0, 0, False, False, True, False, "", False, GridView2.GetRowCellDisplayText(i, "Motivo"),, True, GridView2.GetRowCellDisplayText(i, Me.ColMotivoDesperdicio), GridView2.GetRowCellDisplayText(i, Me.ColOperador)) Then Exit Function

                                'Desperdicio

                                ConfirmarBaixaDesperdicio(i, StatusDesperdicio.Confirmado)
                                ' The reason tested is still the parent row's Motivo, so every
                                ' component of a waste row updates the waste side of the inventory
                                ' sheet.
                                If UCase(Motivo) = "DESPERDÍCIO" Or UCase(Motivo) = "DESPERDICIO" Or UCase(Motivo) = "PERDA PARCIAL" Or UCase(Motivo) = "PERDA TOTAL" Then

                                    If ComCLS.Folha_Inventario_Update_Despedicio(ds_Composto.Tables(0).Rows(j)("Código Produto"), ds_Composto.Tables(0).Rows(j)("Quantidade"), Me.txtDataTransferencia.Text, ConfigLoja, True) = False Then
                                        MsgBox("Ocorreu algum erro ao atualizar folha de inventário, a mesma poderá apresentar diferenças de estoque !", MsgBoxStyle.Critical, Config.paf_nome)
                                    End If

                                Else

                                    If ComCLS.Folha_Inventario_Update_saida_almoxarifado(ds_Composto.Tables(0).Rows(j)("Código Produto"), ds_Composto.Tables(0).Rows(j)("Quantidade"), Me.txtDataTransferencia.Text, ConfigLoja, True) = False Then
                                        MsgBox("Ocorreu algum erro ao atualizar folha de inventário, a mesma poderá apresentar diferenças de estoque !", MsgBoxStyle.Critical, Config.paf_nome)
                                    End If

                                End If

                            Else

                                ' A nested composite is opened once more by its own code and Guid.
                                ' A composite found at this third level is not expanded further.
                                Dim Composicao As New DataSet
                                sql_insert = "SELECT * FROM [Almoxarifado Composições]  WHERE [Código Composto] = " & crtNumero(ds_Composto.Tables(0).Rows(j)("Código Produto")) & " AND [GUID Composto] = " & crtTexto(ds_Composto.Tables(0).Rows(j)("Guid")) & " ORDER BY [Código Produto]"
                                Composicao = ComCLS.RetornaDataSet(Config.ConexaoMDB, sql_insert)

                                If Composicao.Tables(0).Rows.Count > 0 Then
                                    For c = 0 To Composicao.Tables(0).Rows.Count - 1

                                        If Composicao.Tables(0).Rows(c)("Composto") = False Or Composicao.Tables(0).Rows(c)("Processado") = True Then


                                            Dim Estoque As String = ComCLS.GetQuantidadeAtualEstoque(ConexaoFuncoesDados, crtNumero(Composicao.Tables(0).Rows(c)("Código Produto")), ConfigLoja)


                                            ' Stock deduction, history and inventory updates
                                            ' follow the same order as at the top level, using the
                                            ' nested component's quantity.
                                            sql_insert = "UPDATE Estoque SET [Quantidade Estoque] = [Quantidade Estoque] - " & crtNumero(Composicao.Tables(0).Rows(c)("Quantidade")) & " WHERE [Código Produto] = " & crtNumero(Composicao.Tables(0).Rows(c)("Código Produto")) & " AND [Loja] = " & ConfigLoja

                                            If Not ClasseFuncoesGerais.InserirAtualizaRegistro(ConexaoFuncoesDados, sql_insert, Config.TemWEB) Then
                                                MontaMsgBox("Erro ao efetuar baixa do estoque do produto !", 2, Config.paf_nome)
                                                Exit Function
                                            End If


                                            ComCLS.GravarHistoricoMovimentacaoEstoque(ConexaoFuncoesDados, crtNumero(Composicao.Tables(0).Rows(c)("Código Produto")), Estoque, crtNumero(Composicao.Tables(0).Rows(c)("Quantidade")), "SAIDA", "TRANSFERENCIA", ConfigLoja, False)


                                            If Not ComCLS.AlmoxarifadoInsert(Config.ConexaoDados, Composicao.Tables(0).Rows(c)("Código Produto"), Composicao.Tables(0).Rows(c)("Quantidade"), Composicao.Tables(0).Rows(c)("Preço"), Composicao.Tables(0).Rows(c)("Valor"), Config.ConfigUsuarioNome, txtDataTransferencia.Text, ConfigLoja, txtCodigoTransferencia.Text, 0, 0, 0, False, False, True, False, "", False, GridView2.GetRowCellDisplayText(i, "Motivo"),, True, GridView2.GetRowCellDisplayText(i, Me.ColMotivoDesperdicio), GridView2.GetRowCellDisplayText(i, Me.ColOperador)) Then Exit Function

                                            'Desperdicio
                                            ConfirmarBaixaDesperdicio(i, StatusDesperdicio.Confirmado)
                                            If UCase(Motivo) = "DESPERDÍCIO" Or UCase(Motivo) = "DESPERDICIO" Or UCase(Motivo) = "PERDA PARCIAL" Or UCase(Motivo) = "PERDA TOTAL" Then

                                                If ComCLS.Folha_Inventario_Update_Despedicio(Composicao.Tables(0).Rows(c)("Código Produto"), Composicao.Tables(0).Rows(c)("Quantidade"), Me.txtDataTransferencia.Text, ConfigLoja, True) = False Then
                                                    MsgBox("Ocorreu algum erro ao atualizar folha de inventário, a mesma poderá apresentar diferenças de estoque !", MsgBoxStyle.Critical, Config.paf_nome)
                                                End If

                                            Else

                                                If ComCLS.Folha_Inventario_Update_saida_almoxarifado(Composicao.Tables(0).Rows(c)("Código Produto"), Composicao.Tables(0).Rows(c)("Quantidade"), Me.txtDataTransferencia.Text, ConfigLoja, True) = False Then
                                                    MsgBox("Ocorreu algum erro ao atualizar folha de inventário, a mesma poderá apresentar diferenças de estoque !", MsgBoxStyle.Critical, Config.paf_nome)
                                                End If

                                            End If


                                        Else
                                            ' A composite at the deepest level lowers no stock. It
                                            ' gets only an almoxarifado record with a different
                                            ' flag set (False, then True, False in the last
                                            ' optional slots), the same flags used for the
                                            ' top-level composite.
                                            If Not ComCLS.AlmoxarifadoInsert(Config.ConexaoDados, Composicao.Tables(0).Rows(c)("Código Produto"), Composicao.Tables(0).Rows(c)("Quantidade"), Composicao.Tables(0).Rows(c)("Preço"), Composicao.Tables(0).Rows(c)("Valor"), Config.ConfigUsuarioNome, txtDataTransferencia.Text, ConfigLoja, txtCodigoTransferencia.Text, 0, 0, 0, False, False, False, False, "", False, GridView2.GetRowCellDisplayText(i, "Motivo"), True, False, GridView2.GetRowCellDisplayText(i, Me.ColMotivoDesperdicio), GridView2.GetRowCellDisplayText(i, Me.ColOperador)) Then Exit Function
                                            ' Waste confirmation is still keyed by the grid row
                                            ' index i, so it updates the record created for that
                                            ' row.
                                            ConfirmarBaixaDesperdicio(i, StatusDesperdicio.Confirmado)
                                        End If

                                    Next

                                    Composicao.Dispose()
                                End If

                                ' After the nested composite's components are consumed, its
                                ' composition rows are removed, matching on code and Guid.
                                sql_insert = "DELETE FROM [Almoxarifado Composições]  WHERE [Código Composto] = " & crtNumero(ds_Composto.Tables(0).Rows(j)("Código Produto")) & " AND [GUID Composto] = " & crtTexto(ds_Composto.Tables(0).Rows(j)("Guid"))

                                If Not ClasseFuncoesGerais.InserirAtualizaRegistro(Config.ConexaoMDB, sql_insert) Then
                                    MontaMsgBox("Erro ao limpar composições !", 2, Config.paf_nome)
                                    ' A failed cleanup stops the transfer with the components
                                    ' already posted.
                                    Exit Function
                                End If

                            End If

                        Next

                    End If

                    ' The composite itself is recorded with the composite flag set, but its stock
                    ' is never deducted; only its components' stock was lowered above.
                    If Not ComCLS.AlmoxarifadoInsert(Config.ConexaoDados, GridView2.GetRowCellDisplayText(i, "Código Produto"), GridView2.GetRowCellDisplayText(i, "Quantidade Saída"), GridView2.GetRowCellDisplayText(i, "Preço Compra"), GridView2.GetRowCellDisplayText(i, "Valor"), Config.ConfigUsuarioNome, txtDataTransferencia.Text, ConfigLoja, txtCodigoTransferencia.Text, "0", "0", "0", False, False, False, False, "", False, GridView2.GetRowCellDisplayText(i, "Motivo"), True, False, GridView2.GetRowCellDisplayText(i, Me.ColMotivoDesperdicio), GridView2.GetRowCellDisplayText(i, Me.ColOperador)) Then Exit Function

                    ' Removes the top-level composite's composition rows once they have been
                    ' posted, keyed by code and GUID as in the lookup.
                    sql_insert = "DELETE FROM [Almoxarifado Composições]  WHERE [Código Composto] = " & crtNumero(GridView2.GetRowCellDisplayText(i, "Código Produto")) & " AND [GUID Composto] = " & crtTexto(GridView2.GetRowCellValue(i, "GUID"))

                    If Not ClasseFuncoesGerais.InserirAtualizaRegistro(Config.ConexaoMDB, sql_insert) Then
                        MontaMsgBox("Erro ao limpar composições !", 2, Config.paf_nome)
                        Exit Function
                    End If

                End If


            Next

            ' Printing is optional and runs before the form is cleared.
            If Exibir Then ImprimeAlmoxarifado(False)

            '*** LIMPA SAÍDA ***
            FrmClear()

            ' Reached only when no row triggered an early exit.
            GravaTransferencia = True

        Catch EX As Exception
            ' Any exception is shown as a message box and the function returns the False set at
            ' the start.
            MsgBox(EX.Message)
        End Try

    End Function

#Region " Confirmar Baixa Desperdicio "

    ''' <summary>
    ''' Creates or updates the waste record linked to grid row index. It is called after every
    ''' posting, whatever the row's reason, so one grid row can call it many times when it is
    ''' composite.
    ''' </summary>
    Private Sub ConfirmarBaixaDesperdicio(ByVal index As Integer, ByVal status As StatusDesperdicio)

        ' In Retaguarda mode waste is never recorded or updated.
        If Config.MODO_SISTEMA = ModoSistema.Retaguarda Then Return
        Dim objDesperdicio As New Desperdicio

        ' The id is read from the grid cell. A new id is written back to the grid, so later
        ' calls for the same row update that record.
        If String.IsNullOrEmpty(Me.GridView2.GetRowCellDisplayText(index, Me.ColIdDesperdicio)) Then
            ' The new id is kept in the _idDesperdicio field and written to the row. For example,
            ' a composite with three components inserts on the first call and updates on the next
            ' two.
            _idDesperdicio = Guid.NewGuid().ToString
            Me.GridView2.SetRowCellValue(index, Me.ColIdDesperdicio, _idDesperdicio)

            ' The provisional user name is filled from the logged-in user only when empty, so an
            ' existing provisional name is kept.
            If String.IsNullOrEmpty(Config.ConfigUsuarioNomeProvisorio) Then
                Config.ConfigUsuarioNomeProvisorio = Config.ConfigUsuarioNome
            End If

            ' The record takes the grid row's product code and exit quantity, not a component's.
            ' The row's operator is used when present, otherwise the provisional user name. The
            ' origin is ALMOXARIFADO.
            objDesperdicio.InserirDesperdicio(ConfigLoja, Me.GridView2.GetRowCellDisplayText(index, "Código Produto"), Me.GridView2.GetRowCellDisplayText(index, "Quantidade Saída"), Me.GridView2.GetRowCellDisplayText(index, Me.ColMotivoDesperdicio), IIf(String.IsNullOrEmpty(Me.GridView2.GetRowCellDisplayText(index, Me.ColOperador)), Config.ConfigUsuarioNomeProvisorio, Me.GridView2.GetRowCellDisplayText(index, Me.ColOperador)), "ALMOXARIFADO", Config.TerminalNumero, status, _idDesperdicio)
        Else
            _idDesperdicio = Me.GridView2.GetRowCellDisplayText(index, Me.ColIdDesperdicio)
            ' Only the id is passed on update, so the status argument is not applied to an
            ' existing record here.
            objDesperdicio.AtualizaDesperdicio(_idDesperdicio)
        End If

    End Sub

#End Region

End Class
