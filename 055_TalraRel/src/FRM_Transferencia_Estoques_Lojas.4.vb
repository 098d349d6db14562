' Handles saving a stock transfer between two stores from the rows in GridView2, along with the
' grid's keyboard handlers and the product-entry handlers. Saving goes through
' VerificaInsertUpdate, which checks that the grid has rows, checks the required fields and, when
' the payables panel is shown, the due-date and account-plan fields. After the user confirms, it
' asks the database for a new transfer code and then runs GravaTransferencia. For each row,
' GravaTransferencia adds the quantity at the destination store, subtracts it at the origin store
' and records a history entry. It then prints and clears the form.
#Region " Imports "
Imports ClassImpressao
Imports Impressao.Imprimir
Imports System.Data.SqlClient
Imports FuncoesDados.MontaComandos
Imports FuncoesDados.rotinas
Imports FuncoesDados.UsarCLS
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
#End Region

Partial Public Class FRM_Transferencia_Estoques_Lojas
    Inherits DevExpress.XtraEditors.XtraForm

#Region " Declarações "

#End Region

#Region " Métodos e Rotinas "

    ''' <summary>
    ''' Recomputes the grid's summaries. VerificaTotalParcelas reads the total from
    ''' ColValor.SummaryText, so that text only matches the rows after a refresh like this one. Any
    ''' error is ignored.
    ''' </summary>
    Private Sub AtualizaTotaisGrade()
        Try
            '' Atualiza o total do valor no summaryitem
            GridView2.UpdateSummary()
            GridView2.UpdateGroupSummary()
            GridView2.UpdateTotalSummary()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Returns early when the grid is empty. Otherwise it does nothing.
    ''' </summary>
    Private Sub GridView2_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles GridView2.LostFocus
        Try
            If GridView2.DataRowCount = 0 Then Exit Sub
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' For Enter, Handled stays False, so the grid still runs its own Enter handling.
    ''' </summary>
    Private Sub GridView2_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridView2.KeyUp
        Try
            If e.KeyCode = Keys.Enter Then
                e.Handled = False
                Exit Sub
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub GridView2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles GridView2.KeyPress
        Try

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Runs one insert or update statement on the ConexaoFuncoesDados connection. It returns True
    ''' only when InserirAtualizaRegistro succeeds. On an exception it shows the message, logs it
    ''' and returns False.
    ''' </summary>
    Private Function InserirRegistro(ByVal Sqlinsert As String) As Boolean
        InserirRegistro = False
        ' Sets the routine label that the error reporting uses to say where a failure came from.
        RotinaErro = "InserirRegistro1"
        Try
            If Not InserirAtualizaRegistro(ConexaoFuncoesDados, Sqlinsert, TemWEB) Then
                InserirRegistro = False
                Exit Function
            End If
            InserirRegistro = True
    Catch ex As Exception
        MontaMsgErro(ex.Message, True)
        MontaInsertErro(ex.Message)
    End Try
    End Function

    Private Sub PbMenuOperacoesGravar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuOperacoesGravar.Click
        Try
            ' Passes True, so GravaTransferencia receives True as its Exibir argument.
            VerificaInsertUpdate(True)
    Catch ex As Exception
    End Try
    End Sub

    ''' <summary>
    ''' Runs the checks and the writes in a fixed order, and any failed step stops the rest. The
    ''' transfer code has to be generated before GravaTransferencia, because each history row sends
    ''' txtCodigoTransferencia.Text. An exception also returns False without any message.
    ''' </summary>
    Private Function VerificaInsertUpdate(ByVal Exibir As Boolean) As Boolean
        VerificaInsertUpdate = False
        Try
            If Not VerificaTemDados() Then
                VerificaInsertUpdate = False
                Exit Function
            End If
            If Not VerificaCamposObrigatorio() Then
                VerificaInsertUpdate = False
                Exit Function
            End If
            ' The payables fields are validated only when their group box is visible. This matches
            ' the condition GravaTransferencia uses before posting payables.
            If gbContasPagar.Visible Then
                If Not VerificaCamposObrigatorio_2() Then
                    VerificaInsertUpdate = False
                    Exit Function
                End If
            End If
            ' If the user answers No, nothing is written and no transfer code is used up.
            If MsgBox("Confirma a gravação desta transferência?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, paf_nome) = MsgBoxResult.No Then
                VerificaInsertUpdate = False
                Exit Function
            End If
            Me.Cursor = Cursors.WaitCursor
            If Not GeraCodigoTransferencia() Then
                VerificaInsertUpdate = False
                Exit Function
            End If
            If Not GravaTransferencia(Exibir) Then
                VerificaInsertUpdate = False
                Exit Function
            End If
            VerificaInsertUpdate = True
        Catch ex As Exception
            Exit Function
        Finally
            ' Runs on every exit, including the early Exit Function paths, so the wait cursor
            ' never stays on screen.
            Me.Cursor = Cursors.Default
        End Try
    End Function

    ''' <summary>
    ''' Returns True only when every visible payables field passes. On each failure it shows a
    ''' message, focuses the field at fault and returns False.
    ''' </summary>
    Private Function VerificaCamposObrigatorio_2() As Boolean
        VerificaCamposObrigatorio_2 = False
        Try
            ' A visible single due-date box means one payment. When it is hidden, the installment
            ' list is checked instead, further down.
            If txtDataVencimento.Visible Then
                If txtDataVencimento.Text = "" Then
                    MontaMsgBox("Formato inválido: Data de vencimento em branco!", 2, paf_nome)
                    txtDataVencimento.Focus()
                    Exit Function
                ElseIf Not IsDate(txtDataVencimento.Text) Then
                    MontaMsgBox("Data de vencimento inválida!", 2, paf_nome)
                    txtDataVencimento.Focus()
                    Exit Function
                End If
            End If
            If txtPlano1.Text = "" Then
                MontaMsgBox("Formato inválido: Plano de Contas 1 em branco!", 2, paf_nome)
                txtPlano1.Focus()
                Exit Function
            End If
            If txtPlano2.Text = "" Then
                MontaMsgBox("Formato inválido: Plano de Contas 2 em branco!", 2, paf_nome)
                txtPlano2.Focus()
                Exit Function
            End If
            ' With several installments there is no single date to check, so the installments must
            ' add up to the grid total.
            If Not txtDataVencimento.Visible Then
                If Not VerificaTotalParcelas() Then
                    DtVencimentoVarios.Focus()
                    Exit Function
                End If
            End If
            VerificaCamposObrigatorio_2 = True
        Catch ex As Exception
        End Try
    End Function

    ''' <summary>
    ''' Adds the Valor of every row in the first table of dsMultiploPgto and compares the sum with
    ''' the grid's Valor column total. It passes only when the two are exactly equal. For example,
    ''' installments of 60 and 40 against a total of 100 pass, while 60 and 30 fail with the "menor"
    ''' message. An exception shows and logs the error and returns False.
    ''' </summary>
    Private Function VerificaTotalParcelas() As Boolean
        Dim Total As String
        VerificaTotalParcelas = False
        RotinaErro = "VerificaTotalParcelas"
        Try
            For i = 0 To dsMultiploPgto.Tables(0).Rows.Count - 1
                ' Total is kept as a string, and each step converts it back with CDblMister before
                ' adding the next installment.
                Total = CDblMister(Total) + CDblMister(dsMultiploPgto.Tables(0).Rows(i).Item("Valor"))
            Next

            If CDblMister(Total) > CDblMister(ColValor.SummaryText) Then
                MontaMsgBox("A soma total das parcelas " & FormatNumber(Total, 2) & " não pode ser maior que o valor total da nota " & FormatNumber(ColValor.SummaryText, 2) & "!", 2, paf_nome)
                Exit Function
            ElseIf CDblMister(Total) < CDblMister(ColValor.SummaryText) Then
                MontaMsgBox("A soma total das parcelas " & FormatNumber(Total, 2) & " não pode ser menor que o valor total da nota " & FormatNumber(ColValor.SummaryText, 2) & " !", 2, paf_nome)
                Exit Function

            End If
            VerificaTotalParcelas = True
    Catch ex As Exception
        MontaMsgErro(ex.Message, True)
        MontaInsertErro(ex.Message)
    End Try
    End Function

    ''' <summary>
    ''' Blocks saving when the grid has no rows and tells the user there is nothing to save.
    ''' </summary>
    Private Function VerificaTemDados() As Boolean
        VerificaTemDados = False
        Try
            If GridView2.DataRowCount = 0 Then
                MontaMsgBox("Não existem dados para serem gravados!", 2, paf_nome)
                Exit Function
            End If
            VerificaTemDados = True
        Catch ex As Exception
        End Try
    End Function

    ''' <summary>
    ''' Handles the grid one row at a time. Within a row the order is destination update, origin
    ''' update, then history insert. If a step fails, the method returns False at once, and rows
    ''' already handled stay written.
    ''' </summary>
    Private Function GravaTransferencia(ByVal Exibir As Boolean) As Boolean
        Dim i As Integer
        Dim StrSql As String
        Dim SqlDua As String
        GravaTransferencia = False
        RotinaErro = "GravaTransferencia"
        Try
            For i = 0 To GridView2.DataRowCount - 1
                ' When this setting is on, the destination's purchase price is recalculated as a
                ' weighted average and saved together with the new quantity. When it is off, only
                ' the quantity is changed.
                If Config_MultiLojas_Atualizar_Preco_Compra_Transferencia Then
                    ' Reads the destination store's current quantity (stock divided by Dividido
                    ' Por) and its stock value at purchase price. The two column names are passed
                    ' to CampoOptional, and the results come back in Retorno1 and Retorno2 for the
                    ' average-price calculation below.
                    If Not CampoOptional(ConexaoDados, "SELECT ([Quantidade Estoque] / [Dividido Por]) 'Quantidade', ([Preço Compra] * ([Quantidade Estoque] / [Dividido Por])) 'Valor' FROM [Estoque] WHERE [Código Produto] = " & crtNumero(GridView2.GetRowCellValue(i, "Código Produto")) & " AND [Loja] = " & crtNumero(txtLojaDestino.Text), TemWEB, True, "Quantidade", "Valor") Then
                        GravaTransferencia = False
                        Exit Function
                    End If
                    StrSql = " UPDATE "
                    StrSql &= vbTab & "[Estoque] "
                    StrSql &= " SET "
                    ' CalculaPrecoMedio combines the destination's existing figures (Retorno2,
                    ' Retorno1) with the quantity and purchase price being transferred from this
                    ' grid row.
                    StrSql &= vbTab & "[Preço Compra] = " & crtNumero(CalculaPrecoMedio(Retorno2, GridView2.GetRowCellDisplayText(i, "Quantidade Transferência"), GridView2.GetRowCellDisplayText(i, "Preço Compra"), Retorno1)) & _
                                      "    ,"
                    StrSql &= "    [Quantidade Estoque] = [Quantidade Estoque] + " & crtNumero(GridView2.GetRowCellDisplayText(i, "Quantidade Transferência")) & ""
                    StrSql &= " WHERE "
                    StrSql &= "    [Código Produto] = " & crtNumero(GridView2.GetRowCellDisplayText(i, "Código Produto"))
                    StrSql &= " AND "
                    StrSql &= "    [Loja] = " & crtNumero(txtLojaDestino.Text)
                    ' This branch writes through QueryExecuteBD on ConexaoDados. The other branch
                    ' and the origin update use InserirAtualizaRegistro on ConexaoFuncoesDados.
                    If Not QueryExecuteBD(ConexaoDados, StrSql, TemWEB) Then GravaTransferencia = False : Exit Function
                Else
                    ' Without price averaging, the destination only gains the transferred
                    ' quantity. The product code is formatted here with Formata_Numerico_Dados,
                    ' not crtNumero.
                    StrSql = "UPDATE Estoque SET [Quantidade Estoque] = [Quantidade Estoque] + " & crtNumero(GridView2.GetRowCellDisplayText(i, "Quantidade Transferência")) & _
                                                " WHERE [Código Produto] = " & Formata_Numerico_Dados(GridView2.GetRowCellDisplayText(i, "Código Produto")) & _
                                                " AND [Loja] = " & crtNumero(txtLojaDestino.Text)
                    If Not InserirAtualizaRegistro(ConexaoFuncoesDados, StrSql, TemWEB) Then
                        GravaTransferencia = False
                        Exit Function
                    End If
                End If
                ' Subtracts the same quantity at the origin store. With both updates, the total
                ' stock across the two stores stays the same.
                StrSql = "UPDATE Estoque SET [Quantidade Estoque] = [Quantidade Estoque] - " & Formata_Numerico_Dados(GridView2.GetRowCellDisplayText(i, "Quantidade Transferência")) & _
                                            " WHERE [Código Produto] = " & Formata_Numerico_Dados(GridView2.GetRowCellDisplayText(i, "Código Produto")) & _
                                            " AND [Loja] = " & Formata_Numerico_Dados(txtLojaOrigem.Text)
                If Not InserirAtualizaRegistro(ConexaoFuncoesDados, StrSql, TemWEB) Then
                    GravaTransferencia = False
                    Exit Function
                End If
                ' Calls TransferenciaEstoques_Insert with product, quantity, purchase price,
                ' value, user, current time, origin store and transfer code, then fixed zero and
                ' false values, the destination store, True and an empty text. These are passed by
                ' position, so their order must match the procedure's parameters.
                SqlDua = "Execute TransferenciaEstoques_Insert " & Formata_Numerico_Dados(GridView2.GetRowCellDisplayText(i, "Código Produto"))
                SqlDua &= "," & Formata_Numerico_Dados(GridView2.GetRowCellDisplayText(i, "Quantidade Transferência"))
                SqlDua &= "," & Formata_Numerico_Dados(GridView2.GetRowCellDisplayText(i, "Preço Compra"))
                SqlDua &= "," & Formata_Numerico_Dados(GridView2.GetRowCellDisplayText(i, "Valor"))
                SqlDua &= "," & Formata_Texto_Dados(ConfigUsuarioNome)
                SqlDua &= "," & Formata_Data_Dados_ST(Now)
                SqlDua &= "," & Formata_Numerico_Dados(txtLojaOrigem.Text)
                SqlDua &= "," & Formata_Numerico_Dados(txtCodigoTransferencia.Text)
                SqlDua &= "," & Formata_Numerico_Dados(0)
                SqlDua &= "," & Formata_Numerico_Dados(0)
                SqlDua &= "," & Formata_Numerico_Dados(0)
                SqlDua &= "," & Formata_Booelano_Dados(0)
                SqlDua &= "," & Formata_Booelano_Dados(0)
                SqlDua &= "," & Formata_Booelano_Dados(0)
                SqlDua &= "," & Formata_Booelano_Dados(0)
                ' The destination is sent through the nullable formatter, unlike the origin store
                ' earlier in this list.
                SqlDua &= "," & Formata_Numerico_Nulo_Dados(txtLojaDestino.Text)
                SqlDua &= "," & Formata_Booelano_Dados(True)
                SqlDua &= "," & Formata_Texto_Dados("")
                If Not InserirRegistro(SqlDua) Then GravaTransferencia = False : Exit Function
            Next
            ' Payables are posted only after every row is written. If posting fails, this method
            ' returns False without undoing the stock updates above, and the saved grid is printed
            ' and cleared so it cannot be saved again.
            If gbContasPagar.Visible Then
                If Not LancarContasPagar() Then
                    MontaMsgBox("Erro ao lançar no contas a pagar, por favor, verifique uma possível inconsistência nos dados!", 3, paf_nome)
                    ImprimeProdutos(False, "Transferência Estoque Lojas: " & txtNomeOrigem.Text & " para " & txtNomeDestino.Text)
                    LimpaCampos()
                    Exit Function
                End If
            End If
            ' On success the grid is printed with a title built from the origin and destination
            ' store names, and then cleared.
            ImprimeProdutos(False, "Transferência Estoque Lojas: " & txtNomeOrigem.Text & " para " & txtNomeDestino.Text)
            LimpaCampos()
            GravaTransferencia = True
    Catch ex As Exception
        MontaMsgErro(ex.Message, True)
        MontaInsertErro(ex.Message)
    End Try
    End Function

    ''' <summary>
    ''' Builds a call to EstoqueAuxiliar_Cria from product code, quantity, stock code and store, and
    ''' runs it through InserirRegistro. It returns False if that call fails. An exception is
    ''' ignored and also gives False.
    ''' </summary>
    Private Function CriaEstoqueAuxiliar(ByVal CodigoProduto As String, ByVal QuantidadeTransferencia As String, ByVal CodigoEstoque As String, ByVal LojaEstoque As String) As Boolean
        CriaEstoqueAuxiliar = False
        Try
            Dim SqlDua As String
            SqlDua = "Execute EstoqueAuxiliar_Cria " & Formata_Numerico_Dados(CodigoProduto)
            SqlDua &= "," & Formata_Numerico_Dados(QuantidadeTransferencia)
            SqlDua &= "," & Formata_Numerico_Dados(CodigoEstoque)
            SqlDua &= "," & Formata_Numerico_Dados(LojaEstoque)
            If Not InserirRegistro(SqlDua) Then Exit Function

            CriaEstoqueAuxiliar = True
        Catch ex As Exception
        End Try
    End Function

    Private Sub GridView2_RowUpdated(ByVal sender As System.Object, ByVal e As DevExpress.XtraGrid.Views.Base.RowObjectEventArgs) Handles GridView2.RowUpdated
        Try
        Catch ex As Exception
        End Try
    End Sub

    Private Sub PbMenuOperacoesCancelamentoLinha_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuOperacoesCancelamentoLinha.Click
        Try
            ' Hands the removal of the selected item to RemoveItem, passing an empty string.
            RemoveItem("")
    Catch ex As Exception
    End Try
    End Sub

    ''' <summary>
    ''' Asks for confirmation only when the grid has rows. With an empty grid the form is cleared
    ''' straight away.
    ''' </summary>
    Private Sub PbMenuOperacoesCancelamentoTotal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuOperacoesCancelamentoTotal.Click
        Try
            If GridView2.DataRowCount > 0 Then
                If MontaMsgBox("Deseja cancelar a transferência atual?", 5, paf_nome) = MsgBoxResult.No Then
                    Exit Sub
                End If
            End If
            LimpaCampos()
    Catch ex As Exception
    End Try
    End Sub

    ''' <summary>
    ''' Passes a new GUID to TransferenciaGeraNumero and reads the "Código Transferência Estoques"
    ''' column of the result back through Retorno1. It then fills in the transfer code, today's date
    ''' and the current user. If the lookup finds nothing, it returns False and the fields are left
    ''' unchanged.
    ''' </summary>
    Private Function GeraCodigoTransferencia() As Boolean
        GeraCodigoTransferencia = False
        RotinaErro = "_GeraCodigoTransferencia"
        Try
            Dim strSql As String
            Dim Numero As String

            Numero = System.Guid.NewGuid.ToString
            strSql = "Execute TransferenciaGeraNumero " & Formata_Texto_Dados(Numero)
            If Not ProcuraCampos1("Código Transferência Estoques", ConexaoFuncoesDados, strSql, TemWEB) Then Exit Function

            txtCodigoTransferencia.Text = Retorno1
            txtDataTransferencia.Text = Now.ToShortDateString
            txtResponsavel.Text = ConfigUsuarioNome

            GeraCodigoTransferencia = True
    Catch ex As Exception
        MontaMsgErro(ex.Message, True)
        MontaInsertErro(ex.Message)
    End Try
    End Function

    Private Sub Calculadora_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Calculadora.EditValueChanged
        Try
            ' Moves the calculator editor's value into the focused row and commits that row, so
            ' totals that read the row's data see the new value at once.
            GridView2.PostEditor()
            GridView2.UpdateCurrentRow()
    Catch ex As Exception
    End Try
    End Sub

    ''' <summary>
    ''' Shared by both stock combo boxes. Pressing Enter sends a Tab, which moves focus to the next
    ''' control.
    ''' </summary>
    Private Sub cbMotivoInventario_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cbEstoque.KeyDown, cbEstoqueDestino.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{Tab}")
                e.Handled = False
                Exit Sub
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub txtCodigoProduto_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCodigoProduto.TextChanged
        Try
            ' Any edit to the code clears the product details already loaded, so details from an
            ' earlier lookup never stay next to a different code.
            LimpaProduto()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub txtCodigoProduto_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCodigoProduto.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                ' Enter searches only when a code is typed. An empty box is left alone.
                If txtCodigoProduto.Text <> "" Then
                    BuscaProduto()
                End If
                e.Handled = False
                Exit Sub
            End If
            ' F2 opens the product picker. An empty ArmazenaCodigoCardapio means nothing was
            ' chosen. Otherwise, setting the text fires TextChanged, which clears the old details
            ' before BuscaProduto loads the chosen product.
            If e.KeyCode = Keys.F2 Then
                TelaCardapio(1, "Compras", True, TemWEB, "")
                If ArmazenaCodigoCardapio <> "" Then
                    txtCodigoProduto.Text = ArmazenaCodigoCardapio
                    BuscaProduto()
                End If
                e.Handled = False
                Exit Sub
            End If
        Catch ex As Exception
        End Try
    End Sub

#End Region

End Class
