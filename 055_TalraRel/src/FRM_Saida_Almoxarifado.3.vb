' Records warehouse stock exits: the products listed in GridView2 are saved under a transfer code,
' stock for the configured store is reduced, and a movement record is written for each debited
' item. Saving runs from VerificaInsertUpdate, which confirms with the user and gets or reuses a
' transfer code, to GravaTransferencia, which walks the grid. Composite products not yet processed
' are expanded through [Almoxarifado Composições] rows, matched by parent code plus GUID, down to
' two levels. Their components are debited, and those composition rows are deleted afterwards. The
' remaining handlers keep row values and totals current and drive product entry from the keyboard.
Imports System.Data.OleDb
Partial Public Class FRM_Saida_Almoxarifado
    Inherits DevExpress.XtraEditors.XtraForm

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' Removes the composition rows of one parent, identified by code and GUID, descending first
    ''' into unprocessed composite children. Recursion happens only while Nivel is at most 2, so a
    ''' call that starts at 1 clears children at level 2 and their children at level 3, but goes no
    ''' deeper. Rows are read through ConexaoDados and deleted through ConexaoDadosLocal. The
    ''' function returns False on any failed child call, failed delete or exception, because the
    ''' False set on the first line is never replaced.
    ''' </summary>
    Private Function DeletaComposicoesLinha(ByVal CodigoProduto As Integer, ByVal GUID As String, ByVal Nivel As Integer) As Boolean
        DeletaComposicoesLinha = False
        Try
            Dim Tabela As New DataSet
            Dim str1 As String = "SELECT * FROM [Almoxarifado Composições] WHERE [Código Composto] = " & crtNumero(CStr(CodigoProduto)) & " And [Guid composto] = " & crtTexto(GUID)
            Tabela = UsarCLS.RetornaDataSet(UsarCLS.ConexaoDados, str1, False) 'Retorna composições do Produto Pai
            If Tabela.Tables(0).Rows.Count > 0 Then
                Dim r As Integer
                For r = 0 To Tabela.Tables(0).Rows.Count - 1
                    ' Only rows that are composite and not yet processed have their own
                    ' components, so only those are cleared first, before the row itself is
                    ' deleted.
                    If Tabela.Tables(0).Rows(r).Item("Composto") = True And Tabela.Tables(0).Rows(r).Item("Processado") = False And Nivel <= 2 Then
                        If DeletaComposicoesLinha(CInt(Tabela.Tables(0).Rows(r).Item("Código Produto")), CStr(Tabela.Tables(0).Rows(r).Item("GUID")), Nivel + 1) = False Then
                            Exit Function
                        End If
                    End If
                    ' The delete is narrowed by child product code. A parent therefore loses its
                    ' component rows one at a time, after any grandchildren have been handled.
                    Dim str2 As String = " DELETE FROM [Almoxarifado Composições] WHERE [Código Composto] = " & crtNumero(CStr(CodigoProduto)) & " And [Guid composto] = " & crtTexto(GUID) & " AND [Código Produto] = " & crtNumero(CStr(Tabela.Tables(0).Rows(r).Item("Código Produto")))
                    If UsarCLS.InserirAtualizaRegistro(UsarCLS.ConexaoDadosLocal, str2, False) = False Then
                        Exit Function
                    End If
                Next
            End If
            DeletaComposicoesLinha = True
        Catch ex As Exception
        End Try
    End Function
    ''' <summary>
    ''' Sets Valor to Quantidade Saída times Preço Compra, read from the displayed text. For
    ''' example, 3 and 2,50 give 7,50. Any conversion error is swallowed and leaves Valor unchanged.
    ''' </summary>
    Private Sub CalculaLinha(ByVal Linha As Integer)
        Try
            GridView2.SetRowCellValue(Linha, "Valor", UsarCLS.CDbl2(GridView2.GetRowCellDisplayText(Linha, "Quantidade Saída")) * UsarCLS.CDbl2(GridView2.GetRowCellDisplayText(Linha, "Preço Compra")))
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Recalculates the row, group and total summaries so the footers reflect values changed in
    ''' code.
    ''' </summary>
    Private Sub AtualizaTotaisGrade()

        Try
            GridView2.UpdateSummary()
            GridView2.UpdateGroupSummary()
            GridView2.UpdateTotalSummary()
        Catch ex As Exception
        End Try
    End Sub
    Private Function InserirRegistro(ByVal Sqlinsert As String) As Boolean
        InserirRegistro = False
        ' RotinaErro is set before the call so that any error reported through UsarCLS names this
        ' routine.
        UsarCLS.RotinaErro = "InserirRegistro1"
        Try
            ' Returns the result of the shared insert/update helper. An exception is reported and
            ' logged, and the function still returns False.
            If UsarCLS.InserirAtualizaRegistro(ConexaoFuncoesDados, Sqlinsert, UsarCLS.TemWEB) = False Then
                Return False
            Else

                Return True

            End If

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function
    Private Sub PbMenuOperacoesGravar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuOperacoesGravar.Click
        Try
            VerificaInsertUpdate()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Checks and saves the current exit. It returns True only if GravaTransferencia succeeds. An
    ''' empty grid, failed validation, either "No" answer or a failed code step returns False.
    ''' Exibir is passed on to decide whether the exit is printed after saving.
    ''' </summary>
    Private Function VerificaInsertUpdate(Optional ByVal Exibir As Boolean = True) As Boolean
        VerificaInsertUpdate = False
        Try
            If GridView2.DataRowCount = 0 Then
                MsgBox("Lista sem dados para serem gravados !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                Exit Function
            End If
            If ValidaCampos(False) = False Then Return False
            If MsgBox("Confirma a gravação ?", MsgBoxStyle.Question Or MsgBoxStyle.YesNo, UsarCLS.paf_nome) = MsgBoxResult.No Then
                Return False
            End If
            If MsgBox("Confirma a data em que foi feito este lançamento (" & txtDataTransferencia.Text & ") ?", MsgBoxStyle.Question Or MsgBoxStyle.YesNo, UsarCLS.paf_nome) = MsgBoxResult.No Then
                Return False
            End If
            Me.Cursor = Cursors.WaitCursor
            ' With no transfer code yet, a new one is generated. An existing code means the exit
            ' is being saved again, so its stored items are deleted first and the grid is then
            ' written under the same code.
            If SeVazio(txtCodigoTransferencia.Text) = True Then
                If GeraCodigoTransferencia() = False Then
                    Return False
                End If
            Else
                'Se já tem um número de Transferência, então limpa os itens para poder regravar
                If InserirRegistro("TransferenciaEstoques_Delete " & crtNumero(txtCodigoTransferencia.Text)) = False Then
                    Return False
                End If
            End If
            If GravaTransferencia(Exibir) = True Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            ' Runs on every exit path, including the early returns, so the wait cursor never stays
            ' on.
            Me.Cursor = Cursors.Default
        End Try
    End Function
    ''' <summary>
    ''' Saves each grid row. A row that is not composite, or is already processed, is debited
    ''' directly from Estoque for store ConfigLoja and recorded as a movement. A composite,
    ''' unprocessed row is not debited itself. Instead, its components are debited, a composite
    ''' component is expanded one more level, and the composition rows are deleted. Each statement
    ''' runs on its own, so an early exit keeps what earlier rows already wrote. Success prints if
    ''' requested, clears the form and returns True.
    ''' </summary>
    Private Function GravaTransferencia(ByVal Exibir As Boolean) As Boolean
        GravaTransferencia = False
        UsarCLS.RotinaErro = "GravaTransferencia"
        Try
            Dim r As Integer
            Dim SQL As String
            For r = 0 To GridView2.DataRowCount - 1
                'Só poderá ser ''processado'' o Produto Almoxarifado, se não for um pai
                'que for composto. Caso contrário (for composto), processa as composições para baixar 
                'dos componentes e o pai não entra no estoque.
                If GridView2.GetRowCellValue(r, "Composto") = False Or GridView2.GetRowCellValue(r, "Processado") = True Then

                    ' Subtracts the quantity leaving from the stock of this product in the
                    ' configured store, using the displayed grid values.
                    SQL = "UPDATE Estoque SET [Quantidade Estoque] = [Quantidade Estoque] - " & crtNumero(GridView2.GetRowCellDisplayText(r, "Quantidade Saída")) & " WHERE [Código Produto] = " & crtNumero(GridView2.GetRowCellDisplayText(r, "Código Produto")) & " AND [Loja] = " & UsarCLS.ConfigLoja
                    If UsarCLS.InserirAtualizaRegistro(ConexaoFuncoesDados, SQL, UsarCLS.TemWEB) = False Then
                        MontaMsgBox("Erro ao efetuar baixa do estoque do produto !", 2, UsarCLS.paf_nome)
                        Exit Function
                    End If

                    ' Movement record for a directly debited row, with the same flag pattern used
                    ' for debited components below except for the final argument.
                    If UsarCLS.AlmoxarifadoInsert(UsarCLS.ConexaoDados, GridView2.GetRowCellDisplayText(r, "Código Produto"), GridView2.GetRowCellDisplayText(r, "Quantidade Saída"), GridView2.GetRowCellDisplayText(r, "Preço Compra"), GridView2.GetRowCellDisplayText(r, "Valor"), UsarCLS.ConfigUsuarioNome, txtDataTransferencia.Text, UsarCLS.ConfigLoja, txtCodigoTransferencia.Text, "0", "0", "0", False, False, True, False, "", False, GridView2.GetRowCellDisplayText(r, "Motivo"), False, False) = False Then
                        Exit Function
                    End If
                Else
                    ' The parent is composite and unprocessed. Its components are loaded for this
                    ' parent code and row GUID, ordered by product code.
                    Dim Composicoes As New DataSet
                    Dim str2 As String = "SELECT * FROM [Almoxarifado Composições]  WHERE [Código Composto] = " & crtNumero(CStr(GridView2.GetRowCellValue(r, "Código Produto"))) & " AND [GUID Composto] = " & crtTexto(CStr(GridView2.GetRowCellValue(r, "GUID"))) & " ORDER BY [Código Produto]"
                    Composicoes = UsarCLS.RetornaDataSet(ConexaoFuncoesDados, str2, False)
                    If Composicoes.Tables(0).Rows.Count > 0 Then
                        Dim rr As Integer
                        For rr = 0 To Composicoes.Tables(0).Rows.Count - 1
                            ' Same rule as the grid level: a component that is not composite, or
                            ' is already processed, is debited and recorded directly.
                            If Composicoes.Tables(0).Rows(rr).Item("Composto") = False Or Composicoes.Tables(0).Rows(rr).Item("Processado") = True Then

                                ' Debits the component's own stored Quantidade, not the grid's
                                ' Quantidade Saída.
                                SQL = "UPDATE Estoque SET [Quantidade Estoque] = [Quantidade Estoque] - " & crtNumero(CStr(Composicoes.Tables(0).Rows(rr).Item("Quantidade"))) & " WHERE [Código Produto] = " & crtNumero(CStr(Composicoes.Tables(0).Rows(rr).Item("Código Produto"))) & " AND [Loja] = " & UsarCLS.ConfigLoja

                                If UsarCLS.InserirAtualizaRegistro(ConexaoFuncoesDados, SQL, UsarCLS.TemWEB) = False Then
                                    MontaMsgBox("Erro ao efetuar baixa do estoque do produto !", 2, UsarCLS.paf_nome)
                                    Exit Function
                                End If


                                ' The Motivo text comes from the grid row r, so every component
                                ' inherits its parent's reason.
                                If UsarCLS.AlmoxarifadoInsert(UsarCLS.ConexaoDados, CStr(Composicoes.Tables(0).Rows(rr).Item("Código Produto")), CStr(Composicoes.Tables(0).Rows(rr).Item("Quantidade")), CStr(Composicoes.Tables(0).Rows(rr).Item("Preço")), CStr(Composicoes.Tables(0).Rows(rr).Item("Valor")), UsarCLS.ConfigUsuarioNome, txtDataTransferencia.Text, UsarCLS.ConfigLoja, txtCodigoTransferencia.Text, 0, 0, 0, False, False, True, False, "", False, GridView2.GetRowCellDisplayText(r, "Motivo"), False, True) = False Then
                                    Exit Function
                                End If
                            Else
                                ' Second level: a composite, unprocessed component is expanded by
                                ' its own code and GUID.
                                Dim Composicoes2 As New DataSet
                                Dim str3 As String = "SELECT * FROM [Almoxarifado Composições]  WHERE [Código Composto] = " & crtNumero(CStr(Composicoes.Tables(0).Rows(rr).Item("Código Produto"))) & " AND [GUID Composto] = " & crtTexto(CStr(Composicoes.Tables(0).Rows(rr).Item("Guid"))) & " ORDER BY [Código Produto]"
                                Composicoes2 = UsarCLS.RetornaDataSet(ConexaoFuncoesDados, str3, False)
                                If Composicoes2.Tables(0).Rows.Count > 0 Then
                                    Dim r3 As Integer
                                    For r3 = 0 To Composicoes2.Tables(0).Rows.Count - 1
                                        ' Third-level rows follow the same test. Leaves and
                                        ' processed items are debited here.
                                        If Composicoes2.Tables(0).Rows(r3).Item("Composto") = False Or Composicoes2.Tables(0).Rows(r3).Item("Processado") = True Then

                                            SQL = "UPDATE Estoque SET [Quantidade Estoque] = [Quantidade Estoque] - " & crtNumero(CStr(Composicoes2.Tables(0).Rows(r3).Item("Quantidade"))) & " WHERE [Código Produto] = " & crtNumero(CStr(Composicoes2.Tables(0).Rows(r3).Item("Código Produto"))) & " AND [Loja] = " & UsarCLS.ConfigLoja

                                            If UsarCLS.InserirAtualizaRegistro(ConexaoFuncoesDados, SQL, UsarCLS.TemWEB) = False Then
                                                MontaMsgBox("Erro ao efetuar baixa do estoque do produto !", 2, UsarCLS.paf_nome)
                                                Exit Function
                                            End If


                                            If UsarCLS.AlmoxarifadoInsert(UsarCLS.ConexaoDados, CStr(Composicoes2.Tables(0).Rows(r3).Item("Código Produto")), CStr(Composicoes2.Tables(0).Rows(r3).Item("Quantidade")), CStr(Composicoes2.Tables(0).Rows(r3).Item("Preço")), CStr(Composicoes2.Tables(0).Rows(r3).Item("Valor")), UsarCLS.ConfigUsuarioNome, txtDataTransferencia.Text, UsarCLS.ConfigLoja, txtCodigoTransferencia.Text, 0, 0, 0, False, False, True, False, "", False, GridView2.GetRowCellDisplayText(r, "Motivo"), False, True) = False Then
                                                Exit Function
                                            End If
                                        Else
                                            ' A composite, unprocessed item at the third level is
                                            ' only recorded, with the same flag pattern as the
                                            ' top-level parent. It is not debited and is not
                                            ' expanded further.
                                            If UsarCLS.AlmoxarifadoInsert(UsarCLS.ConexaoDados, CStr(Composicoes2.Tables(0).Rows(r3).Item("Código Produto")), CStr(Composicoes2.Tables(0).Rows(r3).Item("Quantidade")), CStr(Composicoes2.Tables(0).Rows(r3).Item("Preço")), CStr(Composicoes2.Tables(0).Rows(r3).Item("Valor")), UsarCLS.ConfigUsuarioNome, txtDataTransferencia.Text, UsarCLS.ConfigLoja, txtCodigoTransferencia.Text, 0, 0, 0, False, False, False, False, "", False, GridView2.GetRowCellDisplayText(r, "Motivo"), True, False) = False Then
                                                Exit Function
                                            End If
                                        End If
                                    Next
                                    Composicoes2.Dispose()
                                End If
                                ' Once its sub-components are handled, the composite component's
                                ' own composition rows are removed.
                                SQL = "DELETE FROM [Almoxarifado Composições]  WHERE [Código Composto] = " & crtNumero(CStr(Composicoes.Tables(0).Rows(rr).Item("Código Produto"))) & " AND [GUID Composto] = " & crtTexto(CStr(Composicoes.Tables(0).Rows(rr).Item("Guid")))
                                If UsarCLS.InserirAtualizaRegistro(ConexaoFuncoesDados, SQL, False) = False Then
                                    MontaMsgBox("Erro ao limpar composições !", 2, UsarCLS.paf_nome)
                                    Exit Function
                                End If
                            End If
                        Next
                    End If
                    ' The parent itself is recorded with the flag pattern for non-debited items,
                    ' after its components.
                    If UsarCLS.AlmoxarifadoInsert(UsarCLS.ConexaoDados, GridView2.GetRowCellDisplayText(r, "Código Produto"), GridView2.GetRowCellDisplayText(r, "Quantidade Saída"), GridView2.GetRowCellDisplayText(r, "Preço Compra"), GridView2.GetRowCellDisplayText(r, "Valor"), UsarCLS.ConfigUsuarioNome, txtDataTransferencia.Text, UsarCLS.ConfigLoja, txtCodigoTransferencia.Text, "0", "0", "0", False, False, False, False, "", False, GridView2.GetRowCellDisplayText(r, "Motivo"), True, False) = False Then
                        Exit Function
                    End If

                    ' Clears the parent's composition rows for this GUID, so a later pass does not
                    ' find them again.
                    SQL = "DELETE FROM [Almoxarifado Composições]  WHERE [Código Composto] = " & crtNumero(GridView2.GetRowCellDisplayText(r, "Código Produto")) & " AND [GUID Composto] = " & crtTexto(CStr(GridView2.GetRowCellValue(r, "GUID")))
                    If UsarCLS.InserirAtualizaRegistro(ConexaoFuncoesDados, SQL, False) = False Then
                        MontaMsgBox("Erro ao limpar composições !", 2, UsarCLS.paf_nome)
                        Exit Function
                    End If

                End If

            Next
            ' Printing happens before FrmClear resets the form.
            If Exibir = True Then
                ImprimeAlmoxarifado(False)
            End If
            FrmClear()
            Return True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Asks for confirmation only when the grid has rows. DefaultButton2 makes "No" the default
    ''' answer. An empty grid is cleared without asking.
    ''' </summary>
    Private Sub PbMenuOperacoesCancelamentoTotal_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuOperacoesCancelamentoTotal.Click
        Try
            If GridView2.DataRowCount > 0 Then
                If MsgBox("Deseja cancelar a saída atual ?", MsgBoxStyle.Question Or MsgBoxStyle.YesNo Or MsgBoxStyle.DefaultButton2, UsarCLS.paf_nome) = MsgBoxResult.No Then
                    Exit Sub
                End If
            End If
            FrmClear()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Gets a new transfer number by running TransferenciaGeraNumero with a freshly generated GUID.
    ''' The "Código Transferência Estoques" column comes back in UsarCLS.Retorno1 and is placed in
    ''' txtCodigoTransferencia. The function returns False if the lookup fails or throws.
    ''' </summary>
    Private Function GeraCodigoTransferencia() As Boolean
        GeraCodigoTransferencia = False
        Try
            If UsarCLS.ProcuraCampos1("Código Transferência Estoques", UsarCLS.ConexaoDados, "Execute TransferenciaGeraNumero " & crtTexto(System.Guid.NewGuid.ToString), UsarCLS.TemWEB) = False Then
                Return False
            End If
            txtCodigoTransferencia.Text = UsarCLS.Retorno1
            Return True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Posts the calculator editor's value into the row at once, so the row is updated without
    ''' leaving the cell.
    ''' </summary>
    Private Sub Calculadora_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Calculadora.EditValueChanged
        Try
            GridView2.PostEditor()
            GridView2.UpdateCurrentRow()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Despite its name, this handler serves cbEstoque and cbEstoqueDestino. Enter is turned into a
    ''' Tab press so focus moves to the next control.
    ''' </summary>
    Private Sub cbMotivoInventario_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cbEstoque.KeyDown, cbEstoqueDestino.KeyDown

        Try
            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{Tab}")
                e.Handled = False

            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Any edit to the product code discards the product details loaded earlier, so they can't be
    ''' kept for a different code.
    ''' </summary>
    Private Sub txtCodigoProduto_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCodigoProduto.TextChanged
        Try
            LimpaProduto()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Enter searches for the typed code, and only when the box isn't empty. F2 opens the product
    ''' lookup screen.
    ''' </summary>
    Private Sub txtCodigoProduto_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCodigoProduto.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                If txtCodigoProduto.Text <> "" Then
                    BuscaProduto()
                End If
                e.Handled = False
            ElseIf e.KeyCode = Keys.F2 Then
                TelaCardapio(1, "Almoxarifado", True, UsarCLS.TemWEB, "")
                ' An empty ArmazenaCodigoCardapio means nothing was picked, so the current code is
                ' left as it is. Setting the text triggers LimpaProduto before BuscaProduto loads
                ' the choice.
                If ArmazenaCodigoCardapio <> "" Then
                    txtCodigoProduto.Text = ArmazenaCodigoCardapio
                    BuscaProduto()
                End If

                e.Handled = False

            End If
        Catch ex As Exception
        End Try
    End Sub
#End Region
End Class
