' Handles the product lookup and the button, key and menu events of the stock-transfer screen.
' BuscaProduto first checks that the origin and destination stocks differ. It then reads the
' product row for the configured store with UsarCLS.ProcuraCampos15, whose results come back in
' the shared UsarCLS.Retorno fields, and copies them into the form. Next it fills the origin and
' destination quantities, using the main stock figure when a combo's value is 0 and otherwise
' querying the auxiliary stock table. Only when the origin holds stock does it enable the transfer
' quantity box, whose lines are added through Filtrar.
Partial Public Class FRM_Transferencia_Estoques
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub BuscaProduto()

        UsarCLS.RotinaErro = "BuscaProduto"

        Try

            'Não posso tranferir do mesmo estoque p/ o mesmo estoque
            If cbEstoque.Text = cbEstoqueDestino.Text Then
                ' The check compares the displayed texts, so two entries with the same caption
                ' count as the same stock. The code is cleared and focus goes to the destination
                ' combo so another stock can be picked.
                MontaMsgBox("Estoques origem e destino iguais, transferência inválida !", 2, UsarCLS.paf_nome)
                txtCodigoProduto.Text = ""
                cbEstoqueDestino.Focus()
                Exit Sub
            End If

            'Verifica se produto digitado existe..
            If Not UsarCLS.ProcuraCampos15("Código Produto", "Nome Produto", "Grupo", "Subgrupo", _
                "Fornecedor", "Unidade Compra", "Preço Compra", "Dividido por", "Unidade", "Quantidade Estoque", "Produto Composto", "Processado", "", "", "", ConexaoFuncoesDados, _
                "Select * from Estoque where [Código Produto]=" & Formata_Numerico_Dados(txtCodigoProduto.Text) & _
                " and Loja=" & UsarCLS.ConfigLoja, UsarCLS.TemWEB) Then
                ' No Estoque row exists for this code and UsarCLS.ConfigLoja. On success the named
                ' columns fill Retorno1 to Retorno12 in the order listed, so Retorno10 is the main
                ' stock quantity and Retorno11 and Retorno12 are the composite and processed
                ' flags.
                MontaMsgBox("Produto não encontrado !", 2, UsarCLS.paf_nome)
                LimpaeFoco(txtCodigoProduto, True)
                Exit Sub

                'Verifica se produto digitado é composto e se está processado
            ElseIf CBool(UsarCLS.Retorno11) = True And CBool(UsarCLS.Retorno12) = False Then
                ' CBool raises an exception on text it cannot convert, and the Catch at the end
                ' reports and logs it.
                MontaMsgBox("O produto " & UsarCLS.Retorno1 & " - " & UsarCLS.Retorno2 & " é composto e não processado, transferência inválida !", 2, UsarCLS.paf_nome)
                LimpaeFoco(txtCodigoProduto, True)
                Exit Sub

            Else
                ' Values are copied by column position: Retorno6 is the purchase unit, Retorno9
                ' the sale unit, Retorno7 the price and Retorno8 the divisor. The supplier in
                ' Retorno5 is not put on the form.
                txtCodigoProduto.Text = UsarCLS.Retorno1
                txtNomeProduto.Text = UsarCLS.Retorno2
                txtGrupo.Text = UsarCLS.Retorno3
                txtSubgrupo.Text = UsarCLS.Retorno4
                txtUnidadeCompra.Text = UsarCLS.Retorno6
                txtUnidadeVenda.Text = UsarCLS.Retorno9
                txtPrecoCompra.Text = FormataPreco(UsarCLS.Retorno7)
                txtFator.Text = UsarCLS.Retorno8

            End If

            'Estoque origem '0' = quantidade de estoque do produto sem considerar estoques auxiliares
            If cbEstoque.SelectedValue = 0 Then
                ' Against main stock, a quantity of 0 or below, for example -2, stops the routine
                ' before any destination figure is read.
                If UsarCLS.CDblMister(UsarCLS.Retorno10) <= 0 Then
                    MontaMsgBox("Sem estoque na origem para transferência !", 2, UsarCLS.paf_nome)
                    LimpaeFoco(txtCodigoProduto, True)
                    Exit Sub
                Else
                    txtQtdeOrigem.Text = UsarCLS.Retorno10
                End If
            Else
                ' For an auxiliary origin, the figure comes from the [Estoque Auxiliar] row for
                ' this product, store and origin code. ProcuraCampos1 returns it in Retorno1,
                ' where the product code from the earlier lookup had been.
                If Not UsarCLS.ProcuraCampos1("Quantidade Estoque", ConexaoFuncoesDados, "Select * from [Estoque Auxiliar] where [Código Produto]=" & Formata_Numerico_Dados(txtCodigoProduto.Text) & _
                " and Loja=" & UsarCLS.ConfigLoja & " and [Código Estoque]=" & Formata_Numerico_Dados(CStr(cbEstoque.SelectedValue)), UsarCLS.TemWEB) Then
                    ' A missing auxiliary row counts as zero stock, so the check below then
                    ' refuses the product.
                    txtQtdeOrigem.Text = CStr(0)
                Else
                    txtQtdeOrigem.Text = UsarCLS.Retorno1
                End If
                'Se a quantidade do produto no estoque origem for 0, não pode ser transferido
                If UsarCLS.CDblMister(txtQtdeOrigem.Text) <= 0 Then
                    MontaMsgBox("Sem estoque na origem para transferência !", 2, UsarCLS.paf_nome)
                    LimpaeFoco(txtCodigoProduto, True)
                    Exit Sub
                End If
            End If

            'Estoque destino '0' = quantidade de estoque do produto sem considerar estoques auxiliares
            If cbEstoqueDestino.SelectedValue = 0 Then
                ' A destination of 0 shows the main stock quantity from the product lookup. The
                ' destination figure is only displayed, so no minimum is applied to it.
                txtQtdeDestino.Text = UsarCLS.Retorno10
            Else
                If Not UsarCLS.ProcuraCampos1("Quantidade Estoque", ConexaoFuncoesDados, "SELECT * FROM [Estoque Auxiliar] " & _
                "WHERE [Código Produto] = " & Formata_Numerico_Dados(txtCodigoProduto.Text) & " AND Loja = " & UsarCLS.ConfigLoja & " AND [Código Estoque] = " & Formata_Numerico_Dados(CStr(cbEstoqueDestino.SelectedValue)), UsarCLS.TemWEB) Then
                    ' A destination with no auxiliary row is shown as 0 and still accepted, unlike
                    ' the origin.
                    txtQtdeDestino.Text = CStr(0)
                Else
                    txtQtdeDestino.Text = UsarCLS.Retorno1
                End If
            End If


            ' This is reached only after every check passes, so the quantity box opens only for a
            ' found, transferable product with stock in the origin.
            txtQtdeTransferencia.Enabled = True
            txtQtdeTransferencia.Focus()


        Catch ex As Exception
            ' The error is both shown to the user and written through MontaInsertErro.
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
            Exit Sub
        End Try

    End Sub


    Private Sub Botao_Adicionar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Botao_Adicionar.Click
        Try
            ' Filtrar is the same call that Enter in the quantity box makes. Any exception is
            ' discarded here without a message.
            Filtrar()
        Catch ex As Exception
            Exit Sub
        End Try
    End Sub


    Private Sub Calculadora_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Calculadora.Leave
        Try
            ' The grid totals are recomputed each time focus leaves the calculator.
            AtualizaTotaisGrade()
        Catch ex As Exception
            Exit Sub
        End Try
    End Sub

    Private Sub GridControl1_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridControl1.LostFocus

        Try
            'Verifica se tem registros na grade
            If Me.GridView2.DataRowCount = 0 Then Exit Sub


        Catch ex As Exception
            Exit Sub
        End Try

    End Sub


    Private Sub cbEstoque_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbEstoque.SelectedIndexChanged
        Try
            ' The origin quantity on screen belonged to the previous stock, so clearing the code
            ' means the next product search fills it again.
            txtCodigoProduto.Text = ""
        Catch ex As Exception
            Exit Sub
        End Try
    End Sub

    Private Sub txtQtdeTransferencia_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtQtdeTransferencia.KeyDown
        Try
            ' Only Enter adds the line; every other key passes through untouched.
            If e.KeyCode = Keys.Enter Then Filtrar()
        Catch ex As Exception
            Exit Sub
        End Try
    End Sub

    Private Sub PbMenuCadastroProdutos_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuCadastroProdutos.Click
        Try
            TelaCadastroProdutos(False, UsarCLS.TemWEB, False, "", "", "", "", "")
        Catch ex As Exception
            Exit Sub
        End Try
    End Sub


    Private Sub PbMenuCadastroGrupoSubgrupo_Click1(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuCadastroGrupoSubgrupo.Click
        Try
            TelaCadastroGrupoSubgrupo(False, UsarCLS.TemWEB)
        Catch ex As Exception
            Exit Sub
        End Try
    End Sub

    Private Sub PbMenuCadastroComposicoes_Click1(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuCadastroComposicoes.Click
        Try
            ' CancelaTxtComposto runs before the compositions screen opens.
            CancelaTxtComposto()
            TelaCadastroComposicoes(False, UsarCLS.TemWEB)
        Catch ex As Exception
            Exit Sub
        End Try
    End Sub

    Private Sub PbMenuCadastroLojas_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuCadastroLojas.Click
        Try
            TelaCadastroLoja(False, UsarCLS.TemWEB)
        Catch ex As Exception
            Exit Sub
        End Try
    End Sub

    Private Sub PbMenuCadastroEstoque_Click1(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuCadastroEstoque.Click
        Try
            TelaCadastroEstoqueAuxiliar(False, UsarCLS.TemWEB)
        Catch ex As Exception
            Exit Sub
        End Try
    End Sub

End Class
