' Backs a purchase-quote form: it reacts to ticks in the store grid (GridView5), opens pickers for
' group, subgroup and supplier, looks up a product by code, and turns the quote grid (GridView2)
' into purchase orders for one supplier, with an undo and two column layouts. Ticking a store
' commits the GridView5 row at once, and that commit raises RowUpdated, which rebuilds the store
' columns. Order generation filters GridView2 to one supplier, recalculates, writes each remaining
' row through stored procedures, then prints, exports to Excel and may e-mail the file. Lookups
' hand results back through UsarCLS.Retorno1..8, and RotinaErro names the running routine for
' error logging. Event handlers and pickers discard exceptions silently; the order and layout
' routines show and log them.
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views
Imports DevExpress.XtraGrid.Views.Grid
Imports System.Windows.Forms.Form
Imports System.Drawing.Printing
Imports System.Math
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository

Partial Public Class FRM_Cotacao_Preco
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Posts the check editor's value and commits the row straight away, rather than waiting for
    ''' the row to lose focus, so a tick takes effect at once.
    ''' </summary>
    Private Sub RepositoryItemCheckEdit1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RepositoryItemCheckEdit1.CheckedChanged
        Try
            GridView5.PostEditor()
            GridView5.UpdateCurrentRow()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Runs after every committed GridView5 row, including the commits forced by the check-box
    ''' handler above, so the store columns in GridView2 follow the ticked stores.
    ''' </summary>
    Private Sub GridView5_RowUpdated1(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.RowObjectEventArgs) Handles GridView5.RowUpdated
        Try
            AdicionaColunasLojas()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Pushes the calculator editor's value into the current GridView2 row as soon as it changes.
    ''' </summary>
    Private Sub Calculadora_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            GridView2.PostEditor()
            GridView2.UpdateCurrentRow()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' When focus leaves a view, that view's open editor is closed and the GridView5 row is
    ''' committed, so a pending edit is not lost on the switch.
    ''' </summary>
    Private Sub GridControlLojas_FocusedViewChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.ViewFocusEventArgs) Handles GridControlLojas.FocusedViewChanged
        Try
            If e.PreviousView IsNot Nothing Then
                e.PreviousView.CloseEditor()
                GridView5.UpdateCurrentRow()
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub PbMenuOperacoesSelecionarGrupos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuOperacoesSelecionarGrupos.Click
        Try
            AbreGrupos()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' F2 opens the group picker, while Delete or Backspace clears the whole box. Handled stays
    ''' False, so the key still reaches the control.
    ''' </summary>
    Private Sub txtGrupo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtGrupo.KeyDown
        Try
            If e.KeyCode = Keys.F2 Then
                AbreGrupos()
                e.Handled = False
            ElseIf e.KeyCode = Keys.Delete Or e.KeyCode = Keys.Back Then
                txtGrupo.Text = ""
                e.Handled = False
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Does nothing unless a store is selected. Otherwise it clears the text filters, then opens
    ''' the chooser with the "Grupo" list and lets it fill txtGrupo.
    ''' </summary>
    Private Sub AbreGrupos()
        Try
            If VerificaLojaSelecionada() = False Then
                Exit Sub
            End If
            LimpaTextos()
            TelaEscolheItem("Grupo", txtGrupo, "")
        Catch ex As Exception
        End Try
    End Sub

    Private Sub PbMenuOperacoesSelecionarSubgrupos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuOperacoesSelecionarSubgrupos.Click
        Try
            AbreSubGrupos()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Same key scheme as the group box: F2 opens the picker, and Delete or Backspace empties the
    ''' box.
    ''' </summary>
    Private Sub txtSubgrupo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSubgrupo.KeyDown
        Try
            If e.KeyCode = Keys.F2 Then
                AbreSubGrupos()
                e.Handled = False
            ElseIf e.KeyCode = Keys.Delete Or e.KeyCode = Keys.Back Then
                txtSubgrupo.Text = ""
                e.Handled = False
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Same sequence as AbreGrupos, using the "Subgrupo" list and txtSubgrupo.
    ''' </summary>
    Private Sub AbreSubGrupos()
        Try
            If VerificaLojaSelecionada() = False Then
                Exit Sub
            End If
            LimpaTextos()
            TelaEscolheItem("Subgrupo", txtSubgrupo, "")
        Catch ex As Exception
        End Try
    End Sub

    Private Sub PbMenuOperacoesSelecionarFornecedores_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuOperacoesSelecionarFornecedores.Click
        Try
            AbreFornecedores()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Same key scheme: F2 opens the supplier picker, and Delete or Backspace empties the box.
    ''' </summary>
    Private Sub txtFornecedor_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtFornecedor.KeyDown
        Try
            If e.KeyCode = Keys.F2 Then
                AbreFornecedores()
                e.Handled = False
            ElseIf e.KeyCode = Keys.Delete Or e.KeyCode = Keys.Back Then
                txtFornecedor.Text = ""
                e.Handled = False
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Same sequence as AbreGrupos, using the "Fornecedor" list and txtFornecedor.
    ''' </summary>
    Private Sub AbreFornecedores()
        Try
            If VerificaLojaSelecionada() = False Then
                Exit Sub
            End If
            LimpaTextos()
            TelaEscolheItem("Fornecedor", txtFornecedor, "")
        Catch ex As Exception
        End Try
    End Sub

    Private Sub cbTipoListagem_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cbTipoListagem.KeyDown
        Try
            ' Enter is turned into Tab, so pressing Enter moves focus to the next control.
            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{Tab}")
                e.Handled = False
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Enter looks up the typed code, and F2 opens the menu browser to pick one.
    ''' </summary>
    Private Sub txtCodigoProduto_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCodigoProduto.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                BuscaProduto()
                e.Handled = False
            ElseIf e.KeyCode = Keys.F2 Then
                AbreCardapio()
                e.Handled = False
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' After the browser closes, the code it left in ArmazenaCodigoCardapio is copied into the code
    ''' box and looked up. If that box ends up empty, BuscaProduto returns at once.
    ''' </summary>
    Private Sub AbreCardapio()
        Try
            If VerificaLojaSelecionada() = False Then
                Exit Sub
            End If
            TelaCardapio(1, "Compras", True, UsarCLS.TemWEB, "")
            txtCodigoProduto.Text = ArmazenaCodigoCardapio
            BuscaProduto()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub BuscaProduto()
        Try
            ' An empty code returns quietly. A missing store clears the code box and puts focus
            ' back on it.
            If txtCodigoProduto.Text = "" Then Exit Sub
            If VerificaLojaSelecionada() = False Then
                LimpaeFoco(txtCodigoProduto, True)
                Exit Sub
            End If
            ' Queries Estoque for the code in the configured store. The eight field names map in
            ' order onto Retorno1..Retorno8, which fill the eight boxes below. For a code that is
            ' not found, a message is shown and the code box is cleared.
            If UsarCLS.ProcuraCampos("Código Produto", "Nome Produto", "Grupo", "Subgrupo", "Fornecedor", "Unidade Compra", "Preço Compra", "Dividido por", "", "", UsarCLS.ConexaoDados, "Select * from Estoque where [Código Produto]=" & Formata_Numerico_Dados(txtCodigoProduto.Text) & " and Loja=" & UsarCLS.ConfigLoja, UsarCLS.TemWEB) = False Then
                MontaMsgBox("Produto não encontrado!", 1, UsarCLS.paf_nome)
                LimpaeFoco(txtCodigoProduto, True)
                Exit Sub
            End If
            txtCodigoProduto.Text = UsarCLS.Retorno1
            txtNomeProduto.Text = UsarCLS.Retorno2
            txtGrupo.Text = UsarCLS.Retorno3
            txtSubgrupo.Text = UsarCLS.Retorno4
            txtFornecedor.Text = UsarCLS.Retorno5
            txtUnidadeCompra.Text = UsarCLS.Retorno6
            txtPrecoCompra.Text = UsarCLS.Retorno7
            txtFator.Text = UsarCLS.Retorno8
            ' Focus moves to the purchase price so it can be edited next.
            txtPrecoCompra.Focus()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub Botao_Adicionar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Botao_Adicionar.Click
        Try
            Filtrar()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub Calculadora_Leave(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            AtualizaTotaisGrade()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Builds one purchase order for one supplier from the quote grid. The result is True when it
    ''' finishes, even if no row passed the filter. It is False if a stored-procedure call fails or
    ''' an exception is caught. Rows written before a failure stay in the database.
    ''' </summary>
    Private Function SelecionarProdutosFornecedor(ByVal ColunaFornecedor As String, ByVal ComboFornecedor As Object, ByVal FornecedorEscolhido As String, ByVal ColunaSugestao As String, ByVal CodigoLoja As String, ByVal NomeLoja As String) As Boolean
        SelecionarProdutosFornecedor = False
        UsarCLS.RotinaErro = "SelecionarProdutosFornecedor"
        Try
            ' Filters on the fixed "Fornecedor" column: the supplier code must match and the
            ' chosen suggestion column must be above zero. The combo text is used only as the
            ' filter's display caption.
            GridView2.Columns("Fornecedor").FilterInfo = New ColumnFilterInfo(DevExpress.XtraGrid.Columns.ColumnFilterType.Value, Nothing, CStr("[Fornecedor]=" & ComboFornecedor.SelectedValue & " AND [" & ColunaSugestao & "] > 0"), "[Fornecedor]='" & ComboFornecedor.Text & "'")
            GridView2.OptionsView.ColumnAutoWidth = True
            ' Lines are recalculated and totals refreshed before the loop reads Valor and the
            ' suggestion column, so the saved values match the grid.
            RecalculaLinhasLojas(ColunaSugestao, ColunaFornecedor)
            AtualizaTotaisGrade()
            ' DataRowCount counts only rows that pass the filter, so handles 0..DataRowCount-1
            ' walk just this supplier's lines.
            If GridView2.DataRowCount > 0 Then
                ' One order number is shared by every line of this supplier's order.
                Dim NumeroPedido As Decimal = GeraNumeroPedido()
                Dim i As Integer
                Dim StrInsert As String
                ' Per row, the insert parameters are positional: order number, today's date,
                ' delivery date, product code, suggested quantity, 0, supplier name, supplier
                ' code, purchase price, value, empty text, store code, group, subgroup, empty
                ' text, quote code.
                For i = 0 To GridView2.DataRowCount - 1 Step 1
                    StrInsert = Formata_Numerico_Dados(NumeroPedido)
                    StrInsert &= "," & Formata_Data_Dados_ST(Now.ToShortDateString)
                    StrInsert &= "," & Formata_Data_Dados_ST(GridView2.GetRowCellDisplayText(i, "Entrega"))
                    StrInsert &= "," & Formata_Numerico_Dados(GridView2.GetRowCellDisplayText(i, "Código Produto"))
                    StrInsert &= "," & Formata_Numerico_Dados(GridView2.GetRowCellDisplayText(i, ColunaSugestao))
                    StrInsert &= "," & Formata_Numerico_Dados("0")
                    StrInsert &= "," & Formata_Texto_Dados(ComboFornecedor.Text)
                    StrInsert &= "," & Formata_Texto_Dados(ComboFornecedor.SelectedValue)
                    StrInsert &= "," & Formata_Numerico_Dados(GridView2.GetRowCellDisplayText(i, "Preço Compra"))
                    StrInsert &= "," & Formata_Numerico_Dados(GridView2.GetRowCellDisplayText(i, "Valor"))
                    StrInsert &= "," & Formata_Texto_Dados("")
                    StrInsert &= "," & Formata_Numerico_Dados(CodigoLoja)
                    StrInsert &= "," & Formata_Texto_Dados(GridView2.GetRowCellDisplayText(i, "Grupo"))
                    StrInsert &= "," & Formata_Texto_Dados(GridView2.GetRowCellDisplayText(i, "Subgrupo"))
                    StrInsert &= "," & Formata_Texto_Dados("")
                    StrInsert &= "," & Formata_Numerico_Dados(txtCodigoCotacao.Text)
                    If InserirRegistro("Execute Pedidos_Compras_Insert " & StrInsert) = False Then
                        Exit Function
                    End If
                    ' A second call passes product code, store code and suggested quantity for the
                    ' same row. A failure here also ends the function without a message.
                    StrInsert = ""
                    StrInsert &= Formata_Numerico_Dados(GridView2.GetRowCellDisplayText(i, "Código Produto"))
                    StrInsert &= "," & Formata_Numerico_Dados(CodigoLoja)
                    StrInsert &= "," & Formata_Numerico_Dados(GridView2.GetRowCellDisplayText(i, ColunaSugestao))
                    If InserirRegistro("Execute Pedidos_Compras_Encomendado " & StrInsert) = False Then
                        Exit Function
                    End If
                Next
                ' Set just before this routine's print call.
                ImpressoraEscolhida = "ok"
                ' The print title carries the store name only when one was given, for example
                ' "Pedido de compra Nº: 120  Loja:Centro".
                If NomeLoja = "" Then
                    ImprimeProdutos(True, "Pedido de compra Nº: " & NumeroPedido)
                Else
                    ImprimeProdutos(True, "Pedido de compra Nº: " & NumeroPedido & "  Loja:" & NomeLoja)
                End If
                ' Ensures the report folder exists before exporting. The export file name embeds
                ' the order number, so each order gets its own file.
                VerificaDiretorio("c:\Ms\MisterChefNet\Relatorios")
                GridView2.ExportToExcel("C:\Ms\MisterChefNet\Relatorios\PedidoCompra" & NumeroPedido & ".xls")
                ' Only when supplier e-mail is switched on in the configuration.
                If CBool(UsarCLS.Config_Compras_Enviar_Email_Fornecedor) Then
                    ' If the lookup fails, sending is skipped. The order is already saved, printed
                    ' and exported, so success is still reported.
                    If UsarCLS.ProcuraCampoBD("e-mail", "", UsarCLS.ConexaoDados, "SELECT [e-mail] FROM Fornecedores WHERE [Código Fornecedor] = " & ComboFornecedor.SelectedValue, UsarCLS.TemWEB) = False Then
                        GoTo UmaTentativa
                    End If
                    ' A supplier with no e-mail on file prompts the user for one. Cancelling or
                    ' leaving it blank skips sending.
                    If UsarCLS.Retorno1 = "" Then
                        UsarCLS.Retorno1 = InputBox("Confirme o e-mail do fornecedor...", "Fornecedor")
                        If UsarCLS.Retorno1 = "" Then
                            GoTo UmaTentativa
                        End If
                    End If
                    ' The body is HTML with <br> breaks. The attachment is the Excel file exported
                    ' above.
                    EmailTexto = ""
                    EmailTexto &= "DADOS PARA FATURAMENTO<br>"
                    EmailTexto &= "CNPJ: " & UsarCLS.ConfigCNPJ & "<br>"
                    EmailAnexo = "C:\Ms\MisterChefNet\Relatorios\PedidoCompra" & NumeroPedido & ".xls"
                    If NomeLoja = "" Then
                        ' The recipient is lowercased, and the sender is formatted as
                        ' "<name>address" from the purchase settings.
                        EnviarEmail(UsarCLS.Retorno1.ToLower, "<" & UsarCLS.Config_Compras_Nome_Email & ">" & UsarCLS.Config_Compras_Email, UsarCLS.Config_Compras_Servidor_SMTP, "Pedido de compra Nº: " & NumeroPedido, "", EmailTexto)
                    Else
                        EnviarEmail(UsarCLS.Retorno1.ToLower, "<" & UsarCLS.Config_Compras_Nome_Email & ">" & UsarCLS.Config_Compras_Email, UsarCLS.Config_Compras_Servidor_SMTP, "Pedido de compra Nº: " & NumeroPedido & "  Loja:" & NomeLoja, "", EmailTexto)
                    End If
                End If
' Reached both after a send and after a skipped one, so the success message always follows a saved
' order.
UmaTentativa:
                MontaMsgBox("Pedido: " & NumeroPedido & "   Fornecedor: " & ComboFornecedor.Text & Chr(13) & "gerado com sucesso!", 1, UsarCLS.paf_nome)
            End If
            SelecionarProdutosFornecedor = True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Undoes the orders for the current quote. It first restores the column visibility that
    ''' printing hid, then deletes the rows, then refreshes and resets the grid layout.
    ''' </summary>
    Private Sub CancelaPedidosCompra()
        UsarCLS.RotinaErro = "CancelaPedidosCompra"
        Try
            EscondeExibeColunasImpressao(True, True, True, True, True, True, "", False, True, True, True)
            Dim i As Integer
            For i = 0 To GridView5.DataRowCount - 1 Step 1
                ' A store counts as ticked when the check cell's display text is "Checked". Its
                ' "Loja<code>" column is shown again and its caption reset, so store 5 gets column
                ' and caption "Loja5".
                If GridView5.GetRowCellDisplayText(i, "Marcar") = "Checked" Then
                    GridView2.Columns("Loja" & GridView5.GetRowCellDisplayText(i, "Código Loja")).Visible = True
                    GridView2.Columns("Loja" & GridView5.GetRowCellDisplayText(i, "Código Loja")).Caption = "Loja" & GridView5.GetRowCellDisplayText(i, "Código Loja")
                End If
                ' This runs inside the loop, so with no rows in GridView5 the suggestion column is
                ' not touched.
                GridView2.Columns("Sugestão").Visible = True
            Next
            ' Every order row tied to this quote code is removed in one statement. On failure a
            ' message is shown and the refresh steps below are skipped.
            If InserirRegistro("Delete from [Pedidos Compras] where [Código Cotação]=" & Formata_Numerico_Dados(txtCodigoCotacao.Text)) = False Then
                MontaMsgBox("Erro ao tentar cancelar pedidos feitos!", 3, UsarCLS.paf_nome)
                Exit Sub
            End If
            AtualizaDatasetFornecedores()
            DesagrupaFornecedor()
            OrdenacaoOriginal(True)
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Lays out the print columns in a fixed order: code, name, the given suggestion column,
    ''' purchase unit, the given supplier column, then value, at positions 0 to 5.
    ''' </summary>
    Private Sub OrdenaImpresso(ByVal NomeColunaSugestao As String, ByVal ColunaFornecedor As String)
        UsarCLS.RotinaErro = "OrdenaImpresso"
        Try
            Dim i As Integer = 0
            GridView2.Columns("Código Produto").VisibleIndex = i
            i += 1
            GridView2.Columns("Nome Produto").VisibleIndex = i
            i += 1
            GridView2.Columns(NomeColunaSugestao).VisibleIndex = i
            i += 1
            GridView2.Columns("Unidade Compra").VisibleIndex = i
            i += 1
            GridView2.Columns(ColunaFornecedor).VisibleIndex = i
            i += 1
            GridView2.Columns("Valor").VisibleIndex = i
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Restores the working layout. When OrdenarLojas is set and the store box is visible, the
    ''' ticked stores' columns go right after the name, in GridView5 row order. For example, with
    ''' stores 3 and 7 ticked, Loja3=2, Loja7=3, Sugestão=4 and so on up to Fornecedor4=14. With no
    ''' store columns, Sugestão=2 and Fornecedor4=12.
    ''' </summary>
    Private Sub OrdenacaoOriginal(ByVal OrdenarLojas As Boolean)
        UsarCLS.RotinaErro = "OrdenaImpresso"
        Try
            Dim i As Integer = 0
            GridView2.Columns("Código Produto").VisibleIndex = i
            i += 1
            GridView2.Columns("Nome Produto").VisibleIndex = i
            If OrdenarLojas = True AndAlso GBoxLojas.Visible = True Then
                Dim j As Integer
                For j = 0 To GridView5.DataRowCount - 1 Step 1
                    If GridView5.GetRowCellDisplayText(j, "Marcar") = "Checked" Then
                        i += 1
                        GridView2.Columns("Loja" & GridView5.GetRowCellDisplayText(j, "Código Loja")).VisibleIndex = i
                    End If
                Next
            End If
            ' Every remaining column takes the next position in turn, so adding one here shifts
            ' all the columns after it.
            i += 1
            GridView2.Columns("Sugestão").VisibleIndex = i
            i += 1
            GridView2.Columns("Unidade Compra").VisibleIndex = i
            i += 1
            GridView2.Columns("Preço Compra").VisibleIndex = i
            i += 1
            GridView2.Columns("Valor").VisibleIndex = i
            i += 1
            GridView2.Columns("Fornecedor").VisibleIndex = i
            i += 1
            GridView2.Columns("Pagamento").VisibleIndex = i
            i += 1
            GridView2.Columns("Entrega").VisibleIndex = i
            i += 1
            GridView2.Columns("Fornecedor1").VisibleIndex = i
            i += 1
            GridView2.Columns("Fornecedor2").VisibleIndex = i
            i += 1
            GridView2.Columns("Fornecedor3").VisibleIndex = i
            i += 1
            GridView2.Columns("Fornecedor4").VisibleIndex = i
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Sub

End Class
