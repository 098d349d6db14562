' Builds a stock transfer between two stores: the user picks origin and destination stores, looks
' up products one at a time, and adds each with a quantity to a grid bound to
' DataSet_Transferencia. Store codes are resolved by SelecionaLoja, which fills the matching name
' box. Each code's TextChanged handler clears that name, so VerificaCamposObrigatorio only passes
' after a successful lookup. BuscaProduto loads the origin stock row and the destination quantity,
' Filtrar validates the typed quantity, and AdicionaCodigo appends the row. Lookups hand their
' results back through the shared ComCLS.RetornoN fields, which every new lookup overwrites, so
' each value is read before the next query.
Imports MenuPAF
Imports ClassesMisterChefNet.Configuracoes
Imports ClassesMisterChefNet
Imports RenroNex
Imports BellaTo
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Views.Base

Partial Public Class FRM_Transferencia_Estoques_Lojas
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Obtains a new transfer number from the TransferenciaGeraNumero procedure, which is passed a
    ''' fresh GUID, and then stamps today's date and the logged-in user. It returns False if the
    ''' lookup fails or throws, and in that case the three boxes are left as they were.
    ''' </summary>
    Private Function GeraCodigoTransferencia() As Boolean
        GeraCodigoTransferencia = False
        Try
            Dim NovoGuid As String = System.Guid.NewGuid.ToString
            If ComCLS.ProcuraCampos1("Código Transferência Estoques", ConexaoFuncoesDados, "Execute TransferenciaGeraNumero " & Formata_Texto_Dados(NovoGuid), Config.TemWEB) = False Then Return False
            txtCodigoTransferencia.Text = ComCLS.Retorno1
            txtDataTransferencia.Text = Now.ToShortDateString
            txtResponsavel.Text = Config.ConfigUsuarioNome
            GeraCodigoTransferencia = True
        Catch ex As Exception
            Call MontaMsgErro(ex.Message, True)
            Call MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Posts the in-cell calculator's value to the row as soon as it changes, so the grid's data
    ''' source holds the new quantity before the editor loses focus.
    ''' </summary>
    Private Sub Calculadora_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Calculadora.EditValueChanged
        Try
            Me.GridView2.PostEditor()
            Me.GridView2.UpdateCurrentRow()

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Enter moves focus to the next control by sending a Tab keystroke; e.Handled stays False so
    ''' the key is not consumed.
    ''' </summary>
    Private Sub cbMotivoInventario_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboEstoque.KeyDown, cboEstoqueDestino.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{Tab}")
                e.Handled = False
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Any edit to the product code discards the previously loaded product, so a stale name, price
    ''' or stock can't be added under a different code.
    ''' </summary>
    Private Sub txtCodigoProduto_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCodigoProduto.TextChanged
        Try
            LimpaProduto()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Enter looks up the typed code. F2 opens the catalog picker and, if a code comes back in
    ''' ArmazenaCodigoCardapio, loads that product at once.
    ''' </summary>
    Private Sub txtCodigoProduto_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCodigoProduto.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                If txtCodigoProduto.Text <> "" Then BuscaProduto()
                e.Handled = False
                Exit Sub
            End If

            If e.KeyCode = Keys.F2 Then
                TelaCardapio(1, "Compras", True, Config.TemWEB, "", False, "", 0, False)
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

    ''' <summary>
    ''' Loads a product for transfer. The store and date fields must be valid, the product must
    ''' exist in the origin store, and it must not be composite unless it is also processed. It must
    ''' not already be in the grid, must have positive origin stock, and must have a stock row in
    ''' the destination store. Every failure clears and refocuses the code box. Only on full success
    ''' is the quantity box enabled.
    ''' </summary>
    Private Function BuscaProduto() As Boolean
        BuscaProduto = False
        Try

            If VerificaCamposObrigatorio() = False Then Return False

            ' Result order follows the field list: Retorno1 code, 2 name, 3 group, 4 subgroup, 6
            ' purchase unit, 7 price, 8 divisor, 9 unit, 10 stock, 11 composite flag, 12 processed
            ' flag. The supplier in Retorno5 is not used here.
            If ComCLS.ProcuraCampos15("Código Produto", "Nome Produto", "Grupo", "Subgrupo", "Fornecedor", "Unidade Compra", "Preço Compra", "Dividido por", "Unidade", "Quantidade Estoque", "Produto Composto", "Processado", "", "", "", ConexaoFuncoesDados, "SELECT * FROM Estoque WHERE [Código Produto] = " & Formata_Numerico_Dados(txtCodigoProduto.Text) & " AND Loja = " & Formata_Numerico_Dados(txtLojaOrigem.Text), Config.TemWEB) = False Then
                MontaMsgBox("Produto não encontrado!", 2, Config.paf_nome)
                LimpaeFoco(txtCodigoProduto, True)
                Exit Function
            End If

            If ComCLS.Retorno11 = True And ComCLS.Retorno12 = False Then
                MontaMsgBox("O produto " & ComCLS.Retorno1 & " - " & ComCLS.Retorno2 & " é composto e não processado, transferência inválida!", 2, Config.paf_nome)
                LimpaeFoco(txtCodigoProduto, True)
                Exit Function
            End If

            ' The code is written back first. If this changes the text, the TextChanged handler
            ' runs LimpaProduto, which is why the other fields are filled only after this line.
            txtCodigoProduto.Text = ComCLS.Retorno1
            txtNomeProduto.Text = ComCLS.Retorno2
            txtGrupo.Text = ComCLS.Retorno3
            txtSubgrupo.Text = ComCLS.Retorno4
            txtUnidadeCompra.Text = ComCLS.Retorno6
            txtUnidadeVenda.Text = ComCLS.Retorno9

            txtPrecoCompra.Text = FormataPreco(ComCLS.Retorno7)
            txtFator.Text = ComCLS.Retorno8
            txtQtdeOrigem.Text = ComCLS.Retorno10

            ' Scans every grid row's displayed code against the loaded code, so the same product
            ' can't be listed twice in one transfer.
            If GridView2.DataRowCount > 0 Then
                Dim Cont As Integer
                For Cont = 0 To GridView2.DataRowCount - 1
                    If GridView2.GetRowCellDisplayText(Cont, "Código Produto") = CDblMister(txtCodigoProduto.Text) Then
                        MontaMsgBox("Este produto já está na lista!", 2, Config.paf_nome)
                        LimpaeFoco(txtCodigoProduto, True)
                        Exit Function
                    End If
                Next
            End If

            ' The fields are already filled at this point, but a stock of zero or less, for
            ' example 0 or -3, still refuses the product.
            If CDblMister(ComCLS.Retorno10) <= 0 Then
                MontaMsgBox("Não existe estoque na origem para transferência!", 2, Config.paf_nome)
                LimpaeFoco(txtCodigoProduto, True)
                Exit Function
            End If

            ' This second lookup overwrites ComCLS.Retorno1 with the destination quantity; all
            ' origin values were copied to the boxes above before it runs.
            If ComCLS.ProcuraCampos1("Quantidade Estoque", ConexaoFuncoesDados, "SELECT * FROM Estoque WHERE [Código Produto] = " & Formata_Numerico_Dados(txtCodigoProduto.Text) & " AND Loja = " & Formata_Numerico_Dados(txtLojaDestino.Text), Config.TemWEB) = False Then
                MontaMsgBox("Produto não encontrado na loja destino!", 2, Config.paf_nome)
                LimpaeFoco(txtCodigoProduto, True)
                Exit Function
            End If

            txtQtdeDestino.Text = ComCLS.Retorno1

            txtQtdeTransferencia.Enabled = True
            txtQtdeTransferencia.Focus()
            BuscaProduto = True
        Catch ex As Exception

        End Try
    End Function

    ''' <summary>
    ''' Checks run in a fixed order and stop at the first failure, focusing the offending field:
    ''' date present, date parseable, origin chosen, destination chosen, stores different.
    ''' </summary>
    Private Function VerificaCamposObrigatorio() As Boolean
        VerificaCamposObrigatorio = False
        Try

            If txtDataTransferencia.Text = "" Then
                MontaMsgBox("Data em branco!", 2, Config.paf_nome)
                LimpaeFoco(txtDataTransferencia, False)
                Exit Function
            End If

            If IsDate(txtDataTransferencia.Text) = False Then
                MontaMsgBox("Data inválida!", 2, Config.paf_nome)
                LimpaeFoco(txtDataTransferencia, False)
                Exit Function
            End If

            ' Both code and name are required. Because editing a code clears its name, a code that
            ' was typed but never confirmed with Enter or F2 fails here.
            If txtLojaOrigem.Text = "" Or txtNomeOrigem.Text = "" Then
                MontaMsgBox("Escolha a loja de origem!", 2, Config.paf_nome)
                txtLojaOrigem.Focus()
                Exit Function
            End If

            If txtLojaDestino.Text = "" Or txtNomeDestino.Text = "" Then
                MontaMsgBox("Escolha a loja de destino!", 2, Config.paf_nome)
                txtLojaDestino.Focus()
                Exit Function
            End If

            ' Codes are compared as numbers.
            If CDblMister(txtLojaOrigem.Text) = CDblMister(txtLojaDestino.Text) Then
                ' For example, origin "5" and destination "05" both read as 5, so this transfer is
                ' refused.
                MontaMsgBox("Transferência inválida, a loja de destino não pode ser igual a loja de origem!", 2, Config.paf_nome)
                txtLojaDestino.Focus()
                Exit Function
            End If

            VerificaCamposObrigatorio = True
        Catch ex As Exception

        End Try
    End Function

    Private Sub btnAdicionar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAdicionar.Click
        Try
            Filtrar()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub txtQtdeTransferencia_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtQtdeTransferencia.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then Filtrar()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Adds the loaded product to the grid after validating it. A product must be loaded, the
    ''' common fields must pass, and the quantity must be present, positive and no larger than the
    ''' origin stock.
    ''' </summary>
    Private Function Filtrar() As Boolean
        Filtrar = False
        Try

            If txtNomeProduto.Text = "" Then
                MontaMsgBox("Escolha um produto para transferência!", 2, Config.paf_nome)
                Exit Function
            End If

            If VerificaCamposObrigatorio() = False Then Return False

            If txtQtdeTransferencia.Text = "" Then
                MontaMsgBox("Digite a quantidade para transferência!", 2, Config.paf_nome)
                txtQtdeTransferencia.Focus()
                Exit Function
            End If

            ' Zero and negative values are rejected here. CDblMister also yields zero for text it reads as zero.
            If CDblMister(txtQtdeTransferencia.Text) <= 0 Then
                MontaMsgBox("Quantidade para transferência inválida!", 2, Config.paf_nome)
                LimpaeFoco(txtQtdeTransferencia, True)
                Exit Function
            End If

            ' With origin stock 10, a quantity of 12 is refused while 10 is accepted; the
            ' comparison is numeric, not textual.
            If CDblMister(txtQtdeTransferencia.Text) > CDblMister(txtQtdeOrigem.Text) Then
                MontaMsgBox("Quantidade superior ao disponível!", 2, Config.paf_nome)
                txtQtdeTransferencia.Focus()
                Exit Function
            End If

            If AdicionaCodigo() = False Then
                MontaMsgBox("Erro ao inserir produto na lista!", 2, Config.paf_nome)
                Exit Function
            End If

            ' A count of one right after an add means the first item went in. From then on the
            ' date and both stores are locked, so every item in the grid shares them.
            If GridView2.DataRowCount = 1 Then Call BloqueiaCampos()

            Filtrar = True
        Catch ex As Exception
            Call MontaMsgErro(ex.Message, True)
            Call MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' The first item creates a fresh DataSet. Once AdicionaItemLista has filled it, its first
    ''' table becomes the grid's data source, and later items are appended to the same table through
    ''' that binding.
    ''' </summary>
    Private Function AdicionaCodigo() As Boolean
        AdicionaCodigo = False
        Try
            If GridView2.DataRowCount = 0 Then
                DataSet_Transferencia = New DataSet
                Call AdicionaItemLista(txtCodigoProduto.Text, txtNomeProduto.Text, txtGrupo.Text, txtSubgrupo.Text, txtPrecoCompra.Text, txtUnidadeCompra.Text, txtUnidadeVenda.Text, txtQtdeTransferencia.Text, txtFator.Text)

                Me.GridControl1.DataSource = DataSet_Transferencia.Tables(0)
            Else
                Call AdicionaItemLista(txtCodigoProduto.Text, txtNomeProduto.Text, txtGrupo.Text, txtSubgrupo.Text, txtPrecoCompra.Text, txtUnidadeCompra.Text, txtUnidadeVenda.Text, txtQtdeTransferencia.Text, txtFator.Text)
            End If
            AdicionaCodigo = True
        Catch ex As Exception
            Call MontaMsgErro(ex.Message, True)
            Call MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Locks the header fields once the grid has items; LiberaCampos re-enables the same three
    ''' fields.
    ''' </summary>
    Private Sub BloqueiaCampos()
        Try
            txtDataTransferencia.Enabled = False
            txtLojaOrigem.Enabled = False
            txtLojaDestino.Enabled = False
        Catch ex As Exception

        End Try
    End Sub

    Private Sub LiberaCampos()
        Try
            txtDataTransferencia.Enabled = True
            txtLojaOrigem.Enabled = True
            txtLojaDestino.Enabled = True
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Recalculates grid totals when the calculator editor is left, after its value was already
    ''' posted on each change.
    ''' </summary>
    Private Sub Calculadora_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Calculadora.Leave
        Try
            AtualizaTotaisGrade()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub GridControl1_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridControl1.LostFocus
        Try
            If GridView2.DataRowCount = 0 Then Exit Sub
        Catch ex As Exception

        End Try
    End Sub

    Private Sub cbEstoque_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboEstoque.Click
        Try

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Changing the stock selector clears the product code, which in turn clears the loaded product
    ''' through its TextChanged handler.
    ''' </summary>
    Private Sub cbEstoque_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboEstoque.EditValueChanged
        Try
            txtCodigoProduto.Text = ""
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' A changed origin code invalidates its name until SelecionaLoja finds it again.
    ''' </summary>
    Private Sub txtLojaOrigem_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtLojaOrigem.TextChanged
        Try
            txtNomeOrigem.Text = ""
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Enter with a code looks it up; Enter on an empty box, or F2, opens the store picker. A
    ''' non-empty ComCLS.Retorno1 after the picker is taken to mean a store was chosen. The origin
    ''' is always checked for user access (last argument False).
    ''' </summary>
    Private Sub txtLojaOrigem_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtLojaOrigem.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                If txtLojaOrigem.Text <> "" Then
                    SelecionaLoja(txtLojaOrigem, txtNomeOrigem, False)
                Else
                    TelaEscolheItem("Loja", txtLojaOrigem, "", CriterioMultiloja, "", "")

                    If ComCLS.Retorno1 <> "" Then _
                        SelecionaLoja(txtLojaOrigem, txtNomeOrigem, False)
                End If
                e.Handled = False
                Exit Sub
            End If

            If e.KeyCode = Keys.F2 Then
                TelaEscolheItem("Loja", txtLojaOrigem, "", CriterioMultiloja, "", "")

                If ComCLS.Retorno1 <> "" Then _
                    SelecionaLoja(txtLojaOrigem, txtNomeOrigem, False)

                e.Handled = False
            End If

        Catch ex As Exception

        End Try
    End Sub

    Private Sub txtLojaDestino_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtLojaDestino.TextChanged
        Try
            txtNomeDestino.Text = ""
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Same flow as the origin box, but passes True, so the user-access check is skipped and any
    ''' existing store can be the destination.
    ''' </summary>
    Private Sub txtLojaDestino_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtLojaDestino.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then

                If txtLojaDestino.Text <> "" Then

                    SelecionaLoja(txtLojaDestino, txtNomeDestino, True)
                Else
                    TelaEscolheItem("Loja", txtLojaDestino, "", CriterioMultiloja, "", "")

                    If ComCLS.Retorno1 <> "" Then _
                        SelecionaLoja(txtLojaDestino, txtNomeDestino, True)
                End If
                e.Handled = False
                Exit Sub
            End If

            If e.KeyCode = Keys.F2 Then
                TelaEscolheItem("Loja", txtLojaDestino, "", CriterioMultiloja, "", "")

                If ComCLS.Retorno1 <> "" Then _
                    SelecionaLoja(txtLojaDestino, txtNomeDestino, True)

                e.Handled = False
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Fills ObjLoja with the store name for the code in ObjCodigo. It returns False without a
    ''' message if the code is empty or the query fails, and with a message if the store does not
    ''' exist or the user lacks access. The access check runs only when PermitirLojaUsuario is
    ''' False.
    ''' </summary>
    Private Function SelecionaLoja(ByVal ObjCodigo As TextBox, ByVal ObjLoja As TextBox, ByVal PermitirLojaUsuario As Boolean) As Boolean
        SelecionaLoja = False
        Try

            If ObjCodigo.Text = "" Then Exit Function

            Dim Sql As String = "SELECT [Nome Loja] FROM [dbo].[Lojas] WHERE [Código Loja] = " & FuncoesDados.Formata_Numerico_Dados(ObjCodigo.Text)

            If ComCLS.ProcuraCampoBD("Nome Loja", "", Config.ConexaoDados, Sql, Config.TemWEB) = False Then Exit Function

            ' An empty name after a successful query is treated as "store not found".
            If ComCLS.Retorno1 = "" Then
                MontaMsgBox("Loja não encontrada!", 2, Config.paf_nome)
                LimpaeFoco(ObjCodigo, True)
                Exit Function
            End If

            If PermitirLojaUsuario = False Then
                If (ComCLS.ChecarUsuarioAcessaLoja(Config.ConfigUsuarioCodigo, ObjCodigo.Text) = False) Then
                    MontaMsgBox("Usuario não tem acesso esta loja!", 2, Config.paf_nome)
                    LimpaeFoco(ObjCodigo, True)
                    Exit Function
                End If
            End If


            ObjLoja.Text = ComCLS.Retorno1

            SelecionaLoja = True
        Catch ex As Exception

        End Try
    End Function

    ''' <summary>
    ''' The form closes only while PodeFechar is True; otherwise every close request is cancelled.
    ''' </summary>
    Private Sub FRM_Transferencia_Estoques_Lojas_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        Try
            If PodeFechar = True Then
                e.Cancel = False
            Else
                e.Cancel = True
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Enter opens the account picker only when the box is empty. Backspace or Delete clears the
    ''' whole value instead of editing it, so the field only holds picker results.
    ''' </summary>
    Private Sub txtPlano1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPlano1.KeyDown
        Try
            If e.KeyCode = Keys.Enter And txtPlano1.Text = "" Then
                TelaEscolheItem("PlanoContas1", txtPlano1, "", True, "", "")
                e.Handled = False
                Exit Sub
            End If

            If e.KeyCode = Keys.F2 Then
                TelaEscolheItem("PlanoContas1", txtPlano1, "", True, "", "")
                e.Handled = False
                Exit Sub
            End If

            If e.KeyCode = Keys.Back Or e.KeyCode = Keys.Delete Then
                txtPlano1.Text = ""
                e.Handled = False
                Exit Sub
            End If

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Same behavior as the first account box, using the PlanoContas2 list.
    ''' </summary>
    Private Sub txtPlano2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPlano2.KeyDown
        Try
            If e.KeyCode = Keys.Enter And txtPlano2.Text = "" Then
                TelaEscolheItem("PlanoContas2", txtPlano2, "", True, "", "")
                e.Handled = False
                Exit Sub
            End If

            If e.KeyCode = Keys.F2 Then
                TelaEscolheItem("PlanoContas2", txtPlano2, "", True, "", "")
                e.Handled = False
                Exit Sub
            End If

            If e.KeyCode = Keys.Back Or e.KeyCode = Keys.Delete Then
                txtPlano2.Text = ""
                e.Handled = False
                Exit Sub
            End If

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The Multiply or Print key switches to entering several due dates. The grid total in ColValor
    ''' must be non-zero, and PreparaDataset(True) must succeed. DtVencimentoVarios then takes the
    ''' single date box's place, position and tab order.
    ''' </summary>
    Private Sub txtDataVencimento_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtDataVencimento.KeyDown
        Try
            If e.KeyCode = Keys.Multiply Or e.KeyCode = Keys.Print Then
                If CDblMister(ColValor.SummaryText) = 0 Then
                    MontaMsgBox("A transferência ainda não possui valor!", 2, Config.paf_nome)
                    Exit Sub
                Else
                    If PreparaDataset(True) Then
                        txtDataVencimento.Visible = False
                        Me.DtVencimentoVarios.Visible = True
                        Me.DtVencimentoVarios.TabIndex = txtDataVencimento.TabIndex
                        Me.DtVencimentoVarios.Top = txtDataVencimento.Top
                        Me.DtVencimentoVarios.Left = txtDataVencimento.Left
                    End If
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub

End Class
