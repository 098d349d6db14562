' This form builds a list of products in GridView2, prices each row as quantity times purchase
' price, and saves the list as a transfer from the stock chosen in cbEstoque to the one chosen in
' cbEstoqueDestino. Saving runs GravarTransferencia, which either gets a new number through
' GeraCodigoTransferencia or deletes the rows already stored under the current number, then calls
' GravaProdutosTransferencia. GravaProdutosTransferencia adds each row's quantity to the
' destination, subtracts it from the origin and inserts a transfer record, then prints and clears
' the form. A selected stock value of 0 means the main Estoque table, and any other value is a
' [Código Estoque] in [Estoque Auxiliar]. txtCodigoInventario carries the transfer number across
' these steps, and every row saved in one run is written under it.
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Base
Partial Public Class FRM_Transferencia_Estoques
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Funções auxiliares"
    ''' <summary>
    ''' Calcula a linha de estoque físico verificando no período fechado ou cadastrado manualmente
    ''' </summary>
    ''' <param name="Linha"></param>
    ''' <remarks></remarks>
    Private Sub CalculaLinha(ByVal Linha As Integer)
        ' Valor is computed from the cells' display text, not their stored values, after
        ' UsarCLS.CDblMister converts it; for example, 3 units at a purchase price of 2.50 give
        ' 7.50. Any exception is ignored, so Valor keeps its previous content when a step fails.
        Try
            Dim Qtde As Double = UsarCLS.CDblMister(GridView2.GetRowCellDisplayText(Linha, "Quantidade Transferência"))
            Dim PrecoCompra As Double = UsarCLS.CDblMister(GridView2.GetRowCellDisplayText(Linha, "Preço Compra"))
            Dim Valor As Double = Qtde * PrecoCompra
            GridView2.SetRowCellValue(Linha, "Valor", Valor)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Atualiza o estado dos campos calculados
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub AtualizaTotaisGrade()
        Try
            ' Summaries are refreshed in three steps (all summaries, group summaries, then total
            ' summaries), so the footer totals match the Valor cells after recalculation.
            GridView2.UpdateSummary()
            GridView2.UpdateGroupSummary()
            GridView2.UpdateTotalSummary()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub GridView2_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView2.LostFocus
        Try
            ' The check on DataRowCount skips the recalculation when the grid has no data rows, so
            ' no focused row is read in that case.
            If GridView2.DataRowCount > 0 Then
                CalculaLinha(GridView2.FocusedRowHandle)
            End If
        Catch ex As Exception

        End Try
    End Sub
    Private Sub GridView2_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridView2.KeyUp
        Try
            ' Only the Enter key triggers a recalculation here; other keys are handled in the
            ' KeyPress handler below.
            If e.KeyCode = Keys.Enter Then
                CalculaLinha(GridView2.FocusedRowHandle)
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub GridView2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles GridView2.KeyPress
        Try
            ' This recalculates on every key press, using whatever display text the focused row
            ' holds at that moment; RowUpdated and LostFocus recalculate the row again later.
            CalculaLinha(GridView2.FocusedRowHandle)
        Catch ex As Exception

        End Try
    End Sub

#End Region

    Private Function InserirRegistro(ByVal Sqlinsert As String) As Boolean
        InserirRegistro = False
        ' RotinaErro names the routine for UsarCLS error reports; other methods in this form set
        ' it to the same name.
        UsarCls.RotinaErro = "InserirRegistro"
        Try
            ' The result is True only when UsarCLS.InserirAtualizaRegistro reports success. On an
            ' exception the message is shown and logged, and the function returns False.
            If Not UsarCLS.InserirAtualizaRegistro(ConexaoFuncoesDados, Sqlinsert, UsarCLS.TemWEB) Then
                InserirRegistro = False
                Exit Function
            Else
                InserirRegistro = True
            End If
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function

    Private Sub PbMenuOperacoesGravar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuOperacoesGravar.Click
        Try
            GravarTransferencia(True)
        Catch ex As Exception

        End Try
    End Sub

    Private Function GravarTransferencia(ByVal Exibir As Boolean) As Boolean
        ' The function returns True only when GravaProdutosTransferencia succeeds; every early
        ' exit or exception leaves it False.
        GravarTransferencia = False
        UsarCLS.RotinaErro = "InserirRegistro"
        Try
            ' An empty grid shows a warning and stops before the confirmation prompt, so nothing
            ' is written.
            If GridView2.DataRowCount = 0 Then
                MontaMsgBox("Lista sem dados para serem gravados !", 2, UsarCLS.paf_nome)
                Exit Function
            End If
            ' Declining the prompt returns before the cursor changes or any statement is sent to
            ' the database.
            If (MontaMsgBox("Gravar esta transferência e atualizar o estoque ?", 4, UsarCLS.paf_nome) = vbNo) Then
                Return False
            End If
            ' The wait cursor is restored in the Finally block, which also runs after each early
            ' Return below.
            Cursor = Cursors.WaitCursor
            ' An empty transfer number marks a new transfer, so a number is generated first and
            ' written into txtCodigoInventario for the insert step to use.
            If txtCodigoInventario.Text = "" Then
                '' --> Gera o número do movimento
                If Not GeraCodigoTransferencia() Then
                    Return False
                End If
            Else
                ' For a transfer that already has a number, TransferenciaEstoques_Delete is called
                ' with that number before the rows are written again under it.
                If Not InserirRegistro("TransferenciaEstoques_Delete " & Formata_Numerico_Dados(txtCodigoInventario.Text)) Then
                    Return False
                End If
            End If
            If Not GravaProdutosTransferencia(Exibir) Then
                GravarTransferencia = False
                Exit Function
            Else
                GravarTransferencia = True
            End If
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        Finally
            Cursor = Cursors.Default
        End Try
    End Function

    Private Function CriaEstoqueAuxiliar(ByVal CodigoProduto As String, ByVal QuantidadeTransferencia As String, ByVal CodigoEstoque As String, ByVal LojaEstoque As String) As Boolean
        CriaEstoqueAuxiliar = False
        UsarCLS.RotinaErro = "InserirRegistro"
        Try
            ' Every argument is formatted as a number for the EstoqueAuxiliar_Cria call. The
            ' caller skips the destination UPDATE after this call, so the transferred quantity
            ' reaches a newly created destination row only through this call.
            Dim Sql As String = "Execute EstoqueAuxiliar_Cria "
            Sql &= Formata_Numerico_Dados(CodigoProduto)
            Sql &= "," & Formata_Numerico_Dados(QuantidadeTransferencia)
            Sql &= "," & Formata_Numerico_Dados(CodigoEstoque)
            Sql &= "," & Formata_Numerico_Dados(LojaEstoque)
            If Not InserirRegistro(Sql) Then
                MontaMsgBox("Erro ao criar produto no estoque destino !", 3, UsarCLS.paf_nome)
                Exit Function
            Else
                CriaEstoqueAuxiliar = True
            End If
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function

    Private Function GravaProdutosTransferencia(ByVal Exibir As Boolean) As Boolean
        GravaProdutosTransferencia = False
        UsarCLS.RotinaErro = "GravaProdutosTransferencia"
        Dim Loop1 As Integer
        Dim SQL, SQLEst As String
        Dim QuantidadeEstoqueDestino As String
        Try
            ' The current user's name and today's date are put on the form before any row is
            ' processed.
            txtResponsavel.Text = UsarCLS.ConfigUsuarioNome
            txtDataCotacao.Text = Now.ToShortDateString
            ' Rows are processed in grid order. An error on any row shows a message and returns
            ' False, and this method does nothing to undo the statements already sent for earlier
            ' rows.
            For Loop1 = 0 To GridView2.DataRowCount - 1

                '' --> Atualizando estoque de destino 
                If cbEstoqueDestino.SelectedValue = 0 Then
                    ' For the main stock (destination 0), the quantity is added in SQL, relative
                    ' to the stored value, for the product in the configured store.
                    SQLEst = "UPDATE Estoque SET " & _
                                                  "[Quantidade Estoque] = [Quantidade Estoque] + " & Formata_Numerico_Dados(GridView2.GetRowCellDisplayText(Loop1, "Quantidade Transferência")) & _
                                                  " WHERE [Código Produto] = " & Formata_Numerico_Dados(GridView2.GetRowCellDisplayText(Loop1, "Código Produto")) & _
                                                  " AND Loja = " & UsarCLS.ConfigLoja
                Else
                    ' For an auxiliary destination, the code first looks up the product's existing
                    ' row for this store and destination stock and reads its current quantity.
                    If UsarCLS.ProcuraCampos1("Quantidade Estoque", ConexaoFuncoesDados, "SELECT * FROM [Estoque Auxiliar] WHERE [Código Produto] = " & Formata_Numerico_Dados(GridView2.GetRowCellDisplayText(Loop1, "Código Produto")) & " AND Loja = " & UsarCLS.ConfigLoja & " AND [Código Estoque] = " & Formata_Numerico_Dados(cbEstoqueDestino.SelectedValue), UsarCLS.TemWEB) Then
                        QuantidadeEstoqueDestino = CStr(UsarCLS.CDblMister(UsarCLS.Retorno1))
                    Else
                        ' When no destination row exists, one is created through
                        ' CriaEstoqueAuxiliar. A failure shows an error and exits with False.
                        If Not CriaEstoqueAuxiliar(GridView2.GetRowCellDisplayText(Loop1, "Código Produto"), GridView2.GetRowCellDisplayText(Loop1, "Quantidade Transferência"), cbEstoqueDestino.SelectedValue, UsarCLS.ConfigLoja) Then
                            MontaMsgBox("Erro ao atualizar estoque do produto " & GridView2.GetRowCellDisplayText(Loop1, "Nome Produto"), 3, UsarCLS.paf_nome)
                            Exit Function
                        Else
                            ' The jump goes to the origin update, because the new row was created
                            ' with the transfer quantity and the destination UPDATE below must not
                            ' add it again.
                            GoTo AtualizaOrigem
                        End If
                    End If
                    
                    ' Unlike the other updates, this one sets an absolute value from the quantity
                    ' read above plus the transfer; for example, 10 in stock plus 4 transferred
                    ' becomes "10 + 4", which is stored as 14.
                    SQLEst = "UPDATE [Estoque Auxiliar] SET " & _
                                                   "[Quantidade Estoque] = " & UsarCLS.Formata_Numerico_Dados(QuantidadeEstoqueDestino) & " + " & Formata_Numerico_Dados(GridView2.GetRowCellDisplayText(Loop1, "Quantidade Transferência")) & _
                                                   " WHERE [Código Estoque] = " & cbEstoqueDestino.SelectedValue & _
                                                   " AND [Código Produto] = " & Formata_Numerico_Dados(GridView2.GetRowCellDisplayText(Loop1, "Código Produto")) & _
                                                   " AND Loja = " & UsarCLS.ConfigLoja
                End If
                If Not UsarCLS.InserirAtualizaRegistro(ConexaoFuncoesDados, SQLEst, UsarCLS.TemWEB) Then
                    MontaMsgBox("Erro ao atualizar estoque do produto " & GridView2.GetRowCellDisplayText(Loop1, "Nome Produto"), 3, UsarCLS.paf_nome)
                    GravaProdutosTransferencia = False
                    Exit Function
                End If
AtualizaOrigem:
                '' --> Atualizando o estoque atual se for armazém, senão atualizará o auxiliar 
                If cbEstoque.SelectedValue = 0 Then
                    ' For the main stock as origin (value 0), the quantity is subtracted in SQL
                    ' from the product's row in the configured store.
                    SQLEst = "UPDATE Estoque SET " & _
                    "[Quantidade Estoque] = [Quantidade Estoque] - " & Formata_Numerico_Dados(GridView2.GetRowCellDisplayText(Loop1, "Quantidade Transferência")) & _
                    " WHERE [Código Produto] = " & Formata_Numerico_Dados(GridView2.GetRowCellDisplayText(Loop1, "Código Produto")) & _
                    " AND Loja = " & UsarCLS.ConfigLoja
                Else
                    ' For an auxiliary origin, the quantity is subtracted from the row matching
                    ' the origin stock code, product and store. No lookup or creation step runs
                    ' for the origin, unlike the destination.
                    SQLEst = "UPDATE [Estoque Auxiliar] SET " & _
                    "[Quantidade Estoque] = [Quantidade Estoque] - " & Formata_Numerico_Dados(GridView2.GetRowCellDisplayText(Loop1, "Quantidade Transferência")) & _
                    " WHERE [Código Estoque] = " & cbEstoque.SelectedValue & _
                    " AND [Código Produto] = " & Formata_Numerico_Dados(GridView2.GetRowCellDisplayText(Loop1, "Código Produto")) & _
                    " AND Loja = " & UsarCLS.ConfigLoja
                End If
                If Not UsarCLS.InserirAtualizaRegistro(ConexaoFuncoesDados, SQLEst, UsarCLS.TemWEB) Then
                    MontaMsgBox("Erro ao atualizar estoque do produto " & GridView2.GetRowCellDisplayText(Loop1, "Nome Produto"), 3, UsarCLS.paf_nome)
                    GravaProdutosTransferencia = False
                    Exit Function
                End If

                ' One transfer record is written per row, with product, quantity, price, value,
                ' user, current time, store, transfer number, origin and destination, followed by
                ' fixed literal arguments.
                SQL = "Execute TransferenciaEstoques_Insert " & _
                Formata_Numerico_Dados(GridView2.GetRowCellDisplayText(Loop1, "Código Produto")) & _
                "," & Formata_Numerico_Dados(GridView2.GetRowCellDisplayText(Loop1, "Quantidade Transferência")) & _
                "," & Formata_Numerico_Dados(GridView2.GetRowCellDisplayText(Loop1, "Preço Compra")) & _
                "," & Formata_Numerico_Dados(GridView2.GetRowCellDisplayText(Loop1, "Valor")) & _
                "," & Formata_Texto_Dados(UsarCLS.ConfigUsuarioNome) & _
                "," & Formata_Data_Dados_ST(Now) & _
                "," & Formata_Numerico_Dados(UsarCLS.ConfigLoja) & _
                "," & Formata_Numerico_Dados(txtCodigoInventario.Text) & _
                "," & Formata_Numerico_Dados(cbEstoque.SelectedValue) & _
                "," & Formata_Numerico_Dados(cbEstoqueDestino.SelectedValue) & _
                "," & Formata_Numerico_Dados(0) & _
                "," & Formata_Booelano_Dados(True) & _
                "," & Formata_Booelano_Dados(False) & _
                "," & Formata_Booelano_Dados(False) & _
                "," & Formata_Booelano_Dados(False) & _
                "," & Formata_Numerico_Nulo_Dados("") & _
                "," & Formata_Booelano_Dados(False) & _
                "," & Formata_Texto_Dados("")

                If Not InserirRegistro(SQL) Then
                    MontaMsgBox("Erro ao gravar a transferência ! ", 3, UsarCLS.paf_nome)
                    GravaProdutosTransferencia = False
                    Exit Function
                End If

            Next
            ' Printing and clearing happen only after every row has passed all three statements.
            PrintTransferenciaEstoque(False)
            LimpaTransferencia()
            GravaProdutosTransferencia = True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
            GravaProdutosTransferencia = False
        End Try
    End Function

    Private Sub GridView2_RowUpdated(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.RowObjectEventArgs) Handles GridView2.RowUpdated
        Try
            ' This recalculates the focused row, not the row carried in e, which works because the
            ' user edits the focused row.
            CalculaLinha(GridView2.FocusedRowHandle)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub PbMenuOperacoesCancelamentoLinha_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuOperacoesCancelamentoLinha.Click
        Try
            RemoveRowGrid("")
        Catch ex As Exception

        End Try
    End Sub

    Private Sub PbMenuOperacoesCancelamentoTotal_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuOperacoesCancelamentoTotal.Click
        Try
            ' Confirmation is asked only when there are rows to lose; an empty grid is cleared
            ' without a prompt, and answering No keeps everything.
            If GridView2.DataRowCount > 0 Then
                If MontaMsgBox("Deseja cancelar a transferência atual ?", 5, UsarCLS.paf_nome) = vbNo Then Exit Sub
            End If
            LimpaTransferencia()
        Catch ex As Exception

        End Try
    End Sub

    Private Function GeraCodigoTransferencia() As Boolean
        GeraCodigoTransferencia = False
        UsarCLS.RotinaErro = "GeraCodigoTransferencia"
        Try
            ' TransferenciaGeraNumero is called with a fresh GUID string each time, and the
            ' "Código Transferência Estoques" column of its result is read into UsarCLS.Retorno1.
            If Not UsarCLS.ProcuraCampos("Código Transferência Estoques", _
                                       "", _
                                       "", _
                                       "", _
                                       "", _
                                       "", _
                                       "", _
                                       "", _
                                       "", _
                                       "", _
                                       ConexaoFuncoesDados, _
                                       "Exec TransferenciaGeraNumero " & Formata_Texto_Dados(System.Guid.NewGuid.ToString), UsarCLS.TemWEB) Then


                ' When no number comes back, the method returns False and GravarTransferencia
                ' stops before any stock is changed.
                Return False
            Else
                txtCodigoInventario.Text = UsarCLS.Retorno1
                Return True
            End If
        Catch ex As System.Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function

    Private Sub Calculadora_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Calculadora.EditValueChanged
        Try
            ' Posting the editor value and then committing the row makes the calculator's value
            ' reach the cell, and committing raises RowUpdated, which recalculates Valor.
            GridView2.PostEditor()
            GridView2.UpdateCurrentRow()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub cbMotivoInventario_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cbEstoque.KeyDown, cbEstoqueDestino.KeyDown
        Try
            ' Enter in either stock box is turned into a Tab, so focus moves on to the next
            ' control.
            If e.KeyCode = Keys.Enter Then
                System.Windows.Forms.SendKeys.Send("{Tab}")
                e.Handled = False
            End If
        Catch ex As Exception

        End Try
    End Sub


    Private Sub txtCodigoProduto_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCodigoProduto.TextChanged
        Try
            ' LimpaTextos runs on every change to the product code, including when the F2 handler
            ' sets the code.
            LimpaTextos()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub txtCodigoProduto_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCodigoProduto.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                ' Enter searches only when a code has been typed.
                If txtCodigoProduto.Text <> "" Then BuscaProduto()
                e.Handled = False
                Exit Sub
            End If
            If e.KeyCode = Keys.F2 Then
                ' F2 opens TelaCardapio for "Compras"; the code chosen there is read afterwards
                ' from ArmazenaCodigoCardapio.
                FuncoesDados.TelaCardapio(1, "Compras", True, UsarCls.TemWeb, "")
                ' In a single-line If, both statements after Then run only when a code was chosen.
                ' Setting the text raises TextChanged, so LimpaTextos runs before BuscaProduto.
                If ArmazenaCodigoCardapio <> "" Then txtCodigoProduto.Text = ArmazenaCodigoCardapio : BuscaProduto()
                e.Handled = False
            End If
        Catch ex As Exception

        End Try
    End Sub
End Class
