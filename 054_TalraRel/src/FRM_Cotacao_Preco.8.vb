' Handles the key and grid events of the price-quotation form and turns the filtered quotation
' grid into purchase orders. F2 on the group, subgroup, supplier and product fields opens pickers,
' and Enter on the product code runs BuscaProduto, which loads that product's fields from Estoque
' for the current store. SelecionarProdutosFornecedor filters GridView2 to one supplier's rows
' that have a positive suggestion, recalculates and totals them, and inserts order lines through
' stored procedures. It then prints the order, exports it to an .xls file and can email it to the
' supplier. The flag blnCotacaoSimples changes the behaviour of several handlers, and every
' handler swallows its exceptions, while the order function reports them.
Imports DevExpress.XtraGrid.Columns
Imports ClassesMisterChefNet
Imports ClassesMisterChefNet.Configuracoes
Imports ClassesMisterChefNet.ClasseFuncoesGerais

Partial Public Class FRM_Cotacao_Preco
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' After a GridView5 row is committed, the store columns are rebuilt, but only when the form is
    ''' not in simple-quotation mode.
    ''' </summary>
    Private Sub GridView5_RowUpdated1(ByVal sender As System.Object, ByVal e As DevExpress.XtraGrid.Views.Base.RowObjectEventArgs) Handles GridView5.RowUpdated
        Try
            If blnCotacaoSimples = False Then
                AdicionaColunasLojas()
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub Calculadora_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Try

            ' PostEditor moves the editor's value into the cell and UpdateCurrentRow commits the
            ' row, so totals and row events see the new number instead of a value still pending in
            ' the editor.
            GridView2.PostEditor()
            GridView2.UpdateCurrentRow()
        Catch ex As Exception
        End Try

    End Sub

    Private Sub GridControlLojas_FocusedViewChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.ViewFocusEventArgs) Handles GridControlLojas.FocusedViewChanged
        Try
            ' PreviousView is Nothing when no view had focus before. Closing the old view's editor
            ' first makes sure its pending edit is kept when GridView5 commits its row.
            If Not e.PreviousView Is Nothing Then
                e.PreviousView.CloseEditor()
                GridView5.UpdateCurrentRow()
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub txtGrupo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtGrupo.KeyDown
        Try
            ' F2 opens the group picker, and Delete or Backspace clears the whole field. Handled
            ' stays False, so the key still reaches the control.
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

    Private Sub AbreGrupos()
        Try
            ' The picker opens only after a store has been selected, and LimpaTextos runs before
            ' it.
            If VerificaLojaSelecionada() = False Then Exit Sub
            LimpaTextos()
            TelaEscolheItem("Grupo", txtGrupo, "", True, "", "")
        Catch ex As Exception
        End Try
    End Sub

    Private Sub txtSubgrupo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSubgrupo.KeyDown
        Try
            ' This uses the same key scheme as the group field: F2 opens the picker and Delete or
            ' Backspace clears the text.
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

    Private Sub AbreSubGrupos()
        Try
            If VerificaLojaSelecionada() = False Then Exit Sub
            LimpaTextos()
            TelaEscolheItem("Subgrupo", txtSubgrupo, "", True, "", "")
        Catch ex As Exception
        End Try
    End Sub

    Private Sub txtFornecedor_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtFornecedor.KeyDown
        Try
            ' This uses the same key scheme as the group field, here for the supplier picker.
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

    Private Sub AbreFornecedores()
        Try
            If VerificaLojaSelecionada() = False Then Exit Sub
            LimpaTextos()
            TelaEscolheItem("Fornecedor", txtFornecedor, "", True, "", "")
        Catch ex As Exception
        End Try
    End Sub

    Private Sub cbTipoListagem_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cbTipoListagem.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                ' Enter is turned into Tab, so focus moves to the next control.
                SendKeys.Send("{Tab}")
                e.Handled = False
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub txtCodigoProduto_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCodigoProduto.KeyDown
        Try
            ' Enter looks up the typed code, and F2 opens the menu picker to choose a product.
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

    Private Sub AbreCardapio()
        Try

            If VerificaLojaSelecionada() = False Then Exit Sub
            ' The picker leaves its choice in ArmazenaCodigoCardapio. Copying it into the field
            ' and calling BuscaProduto loads the product as if it had been typed, and an empty
            ' value makes BuscaProduto return at its first check.
            TelaCardapio(1, "Compras", True, Config.TemWEB, "", False, "", 0, False)
            txtCodigoProduto.Text = ArmazenaCodigoCardapio
            BuscaProduto()

        Catch ex As Exception
        End Try
    End Sub

    Private Sub BuscaProduto()
        Try
            ' An empty code ends the lookup without a message.
            If txtCodigoProduto.Text = "" Then Exit Sub
            If VerificaLojaSelecionada() = False Then
                LimpaeFoco(txtCodigoProduto, True)
                Exit Sub
            End If

            ' In simple mode a supplier must already be chosen in cbFornecedor1 before any product
            ' is loaded.
            If blnCotacaoSimples = True Then
                If cbFornecedor1.Text = "" Then
                    MsgBox("Escolha algum fornecedor antes de iniciar!", MsgBoxStyle.Critical, Config.paf_nome)
                    LimpaeFoco(txtCodigoProduto, True)
                    Exit Sub
                End If

            End If

            ' The ten named columns are read back in order into Retorno1 to Retorno10, so "Produto
            ' Composto" is Retorno9 and "Processado" is Retorno10. The left join keeps products
            ' that have no supplier, and the query is limited to the store in ConfigLoja.
            If ComCLS.ProcuraCampos("Código Produto", "Nome Produto", "Grupo", "Subgrupo", "nome fornecedor", "Unidade Compra", "Preço Compra", "Dividido por", "Produto Composto", "Processado", Config.ConexaoDados, "Select b.[nome fornecedor], * from Estoque a left join fornecedores b on b.[código fornecedor] = a.[cod_fornecedor_st] where [Código Produto]=" & Formata_Numerico_Dados(txtCodigoProduto.Text) & " and Loja=" & ConfigLoja, Config.TemWEB) = False Then
                MontaMsgBox("Produto não encontrado!", 1, Config.paf_nome)
                LimpaeFoco(txtCodigoProduto, True)
                Exit Sub
            End If

            ' If either flag is true, the product is rejected and the field is cleared.
            If Convert.ToBoolean(ComCLS.Retorno9) Or Convert.ToBoolean(ComCLS.Retorno10) Then

                Dim msg As String = "O Produto " & txtCodigoProduto.Text & " é Composto e/ou Processado! Escolha outro produto!"
                MontaMsgBox(msg, 1, Config.paf_nome)
                LimpaeFoco(txtCodigoProduto, True)
                Exit Sub

            End If

            ' The typed code is replaced by the stored code, and the other fields are filled from
            ' the same result.
            txtCodigoProduto.Text = ComCLS.Retorno1
            txtNomeProduto.Text = ComCLS.Retorno2
            txtGrupo.Text = ComCLS.Retorno3
            txtSubgrupo.Text = ComCLS.Retorno4
            txtFornecedor.Text = ComCLS.Retorno5
            txtUnidadeCompra.Text = ComCLS.Retorno6
            txtPrecoCompra.Text = ComCLS.Retorno7
            txtFator.Text = ComCLS.Retorno8
            ' In simple mode, Tab moves focus on to the next input once the product is loaded.
            If blnCotacaoSimples = True Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub Botao_Adicionar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Botao_Adicionar.Click
        Try
            Filtrar()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Leaving the calculator editor refreshes the grid totals.
    ''' </summary>
    Private Sub Calculadora_Leave(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            AtualizaTotaisGrade()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Creates one purchase order for a single supplier and store from the grid rows. It returns
    ''' True when it ends without an exception, even when no row matched and no order was made. It
    ''' returns False when an insert fails or an error is caught. ComboFornecedor is late-bound, so
    ''' it must expose SelectedValue and Text.
    ''' </summary>
    Private Function SelecionarProdutosFornecedor(ByVal ColunaFornecedor As String, ByVal ComboFornecedor As Object, ByVal FornecedorEscolhido As String, ByVal ColunaSugestao As String, ByVal CodigoLoja As String, ByVal NomeLoja As String) As Boolean
        Dim Retorno As Boolean = False
        Dim NumeroPedido As Decimal
        Dim strSQL As String
        Dim Index2 As Integer
        Try

            ' With SelectedValue 12 and ColunaSugestao "Sug1", the filter becomes "[Fornecedor]=12
            ' AND [Sug1] > 0", and the filter bar shows the supplier name. The filter is still
            ' applied after the function returns.
            GridView2.Columns("Fornecedor").FilterInfo = New ColumnFilterInfo(ColumnFilterType.Value, Nothing, String.Format("[Fornecedor]={0} AND [{1}] > 0", ComboFornecedor.SelectedValue, ColunaSugestao), String.Format("[Fornecedor]='{0}'", ComboFornecedor.Text))
            GridView2.OptionsView.ColumnAutoWidth = True

            ' Rows are recalculated before totalling because the totals read the recalculated
            ' cells.
            RecalculaLinhasLojas(ColunaSugestao, ColunaFornecedor)
            AtualizaTotaisGrade()

            ' DataRowCount counts only the rows left by the filter. When it is zero, no order
            ' number is generated and no message is shown.
            If GridView2.DataRowCount > 0 Then


                ' One order number is shared by every line of this supplier's order.
                NumeroPedido = GeraNumeroPedido()

                ' Cells are read as display text by visible row index, so values reach the SQL
                ' formatted as the grid shows them.
                For Index2 = 0 To GridView2.DataRowCount - 1

                    ' These are positional arguments for Pedidos_Compras_Insert: order number,
                    ' today, delivery date, product, quantity from the suggestion column, zero,
                    ' supplier name, supplier code, purchase price, value, empty text, store,
                    ' group, subgroup, empty text and quotation code. Their order must match the
                    ' procedure.
                    strSQL = Formata_Numerico_Dados(NumeroPedido)
                    strSQL = strSQL & "," & Formata_Data_Dados_ST(Now.ToShortDateString, "-", False)
                    strSQL = strSQL & "," & Formata_Data_Dados_ST(GridView2.GetRowCellDisplayText(Index2, "Entrega"), "-", False)
                    strSQL = strSQL & "," & Formata_Numerico_Dados(GridView2.GetRowCellDisplayText(Index2, "Código Produto"))
                    strSQL = strSQL & "," & Formata_Numerico_Dados(GridView2.GetRowCellDisplayText(Index2, ColunaSugestao))
                    strSQL = strSQL & "," & Formata_Numerico_Dados(0)
                    strSQL = strSQL & "," & Formata_Texto_Dados(ComboFornecedor.Text)
                    strSQL = strSQL & "," & Formata_Texto_Dados(ComboFornecedor.SelectedValue)
                    strSQL = strSQL & "," & Formata_Numerico_Dados(GridView2.GetRowCellDisplayText(Index2, "Preço Compra"))
                    strSQL = strSQL & "," & Formata_Numerico_Dados(GridView2.GetRowCellDisplayText(Index2, "Valor"))
                    strSQL = strSQL & "," & Formata_Texto_Dados("")
                    strSQL = strSQL & "," & Formata_Numerico_Dados(CodigoLoja)
                    strSQL = strSQL & "," & Formata_Texto_Dados(GridView2.GetRowCellDisplayText(Index2, "Grupo"))
                    strSQL = strSQL & "," & Formata_Texto_Dados(GridView2.GetRowCellDisplayText(Index2, "Subgrupo"))
                    strSQL = strSQL & "," & Formata_Texto_Dados("")
                    strSQL = strSQL & "," & Formata_Numerico_Dados(txtCodigoCotacao.Text)

                    ' A failed insert returns False at once. Lines inserted earlier stay in place,
                    ' and nothing is printed or sent.
                    If InserirRegistro("Execute Pedidos_Compras_Insert " & strSQL) = False Then Return False

                    strSQL = ""

                    ' Pedidos_Compras_Encomendado gets the product, the store and the suggested
                    ' quantity for the same row.
                    strSQL = strSQL & Formata_Numerico_Dados(GridView2.GetRowCellDisplayText(Index2, "Código Produto"))
                    strSQL = strSQL & "," & Formata_Numerico_Dados(CodigoLoja)
                    strSQL = strSQL & "," & Formata_Numerico_Dados(GridView2.GetRowCellDisplayText(Index2, ColunaSugestao))

                    If InserirRegistro("Execute Pedidos_Compras_Encomendado " & strSQL) = False Then Return False

                Next

                ImpressoraEscolhida = "ok"

                ' The store name is added to the title only when one is given, and the same text
                ' is used again as the email subject.
                If NomeLoja = "" Then
                    ImprimeProdutos(True, "Pedido de compra Nº: " & NumeroPedido)
                Else
                    ImprimeProdutos(True, "Pedido de compra Nº: " & NumeroPedido & "  Loja:" & NomeLoja)
                End If

                ' The folder is created before the export. The file name carries the order number,
                ' and the email attaches that file.
                VerificaDiretorio("c:\Ms\MisterChefNet\Relatorios")
                GridView2.ExportToXls("C:\Ms\MisterChefNet\Relatorios\PedidoCompra" & NumeroPedido & ".xls")

                ' The supplier is emailed only when this setting is on. Otherwise the function
                ' goes straight to the success message.
                If Config.Config_Compras_Enviar_Email_Fornecedor = True Then

                    'pegar o email do fornecedor
                    If ComCLS.ProcuraCampoBD("e-mail", "", Config.ConexaoDados, "SELECT [e-mail] FROM Fornecedores WHERE [Código Fornecedor] = " & Formata_Numerico_Dados(ComboFornecedor.SelectedValue), Config.TemWEB) = False Then
                        ' A failed lookup skips the email. The rows are already inserted, printed
                        ' and exported, so the success message is still shown.
                        GoTo 2
                    End If
                    ' If no email address is stored, the user is asked for one, and an empty
                    ' answer skips the email.
                    If ComCLS.Retorno1 = "" Then
                        ComCLS.Retorno1 = InputBox("Confirme o e-mail do fornecedor...", "Fornecedor")
                        If ComCLS.Retorno1 = "" Then
                            GoTo 2
                        End If
                    End If

                    ' The body is HTML, with <br> as the line break.
                    EmailTexto = ""

                    EmailTexto = EmailTexto & "DADOS PARA FATURAMENTO<br>"
                    EmailTexto = EmailTexto & "CNPJ: " & Config.ConfigCNPJ & "<br>"

                    EmailAnexo = "C:\Ms\MisterChefNet\Relatorios\PedidoCompra" & NumeroPedido & ".xls"

                    Dim smtpServer As String = Config.Config_Compras_Servidor_SMTP
                    Dim FROMEMAIL As String = Config.Config_Compras_Email
                    Dim UsuarioSMTP As String = Config.Config_Compras_Usuario_SMTP
                    Dim SenhaSMTP As String = Config.Config_Compras_Senha_SMTP
                    ' The port and SSL settings come from the INI file, with defaults of 25 and
                    ' "0". The string "0" converts to False.
                    Dim SmtpPort As Integer = ComCLS.CampoRetornoINI("Email", "ServerPort", "25", "C:\ms\misterchefnet\misterchefnet.ini")
                    Dim SSL As Boolean = ComCLS.CampoRetornoINI("Email", "SMTPUseSSL", "0", "C:\ms\misterchefnet\misterchefnet.ini")
                    Dim Atualizacao As New ClassesMisterChefNet.ClassesInternet
                    Dim Assunto As String

                    If NomeLoja = "" Then
                        Assunto = "Pedido de compra Nº: " & NumeroPedido
                    Else
                        Assunto = "Pedido de compra Nº: " & NumeroPedido & "  Loja:" & NomeLoja
                    End If

                    Dim msg1 As Object = Atualizacao.EnviarEmail(ComCLS.Retorno1, FROMEMAIL, smtpServer, Assunto, EmailAnexo, EmailTexto, UsuarioSMTP, SenhaSMTP, SmtpPort, SSL, True, "", False)

                    Atualizacao = Nothing


                End If

2:              MontaMsgBox("Pedido: " & NumeroPedido & "   Fornecedor: " & ComboFornecedor.Text & Chr(13) & "gerado com sucesso!", 1, Config.paf_nome)

            End If

            ' This point is also reached when no row matched the filter.
            Retorno = True

        Catch ex As Exception
            ' The error is shown and logged, and Retorno stays False.
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try

        Return Retorno
    End Function

End Class
