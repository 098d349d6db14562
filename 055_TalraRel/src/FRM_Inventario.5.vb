' Drives the keyboard and selection events of an inventory-count form. F2 on a lookup box opens a
' chooser, Delete or Backspace blanks the box, and Enter moves focus onward. A product code typed
' or picked in txtCodigoProduto goes to Click_Procura_Codigo, which reads the product from
' [Estoque] for the configured store and fills the detail boxes. It seeds the current and counted
' quantities from the main stock, or from [Estoque Auxiliar] when cbEstoque selects another stock.
' Changing cbEstoque or editing the code box runs CancelaTxt through TextChanged. Each handler
' runs inside Try, and only Click_Procura_Codigo reports a caught error, through UsarCLS.
Partial Public Class FRM_Inventario
    Inherits DevExpress.XtraEditors.XtraForm

#Region " Windows Form Designer generated code "

#End Region


    ''' <summary>
    ''' F2 opens the "Grupo" chooser bound to this box, and Delete or Backspace blanks it through
    ''' EmBranco; Handled stays False so the control still processes the key itself.
    ''' </summary>
    Private Sub txtGrupo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtGrupo.KeyDown
        Try
            If e.KeyCode = Keys.F2 Then
                TelaEscolheItem("Grupo", txtGrupo, "")
                e.Handled = False
            ElseIf e.KeyCode = Keys.Delete Or e.KeyCode = Keys.Back Then
                EmBranco(txtGrupo)
                e.Handled = False
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Same key pattern as the group box, with the "Fornecedor" chooser.
    ''' </summary>
    Private Sub txtFornecedor_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtFornecedor.KeyDown
        Try
            If e.KeyCode = Keys.F2 Then
                TelaEscolheItem("Fornecedor", txtFornecedor, "")
                e.Handled = False
            ElseIf e.KeyCode = Keys.Delete Or e.KeyCode = Keys.Back Then
                EmBranco(txtFornecedor)
                e.Handled = False
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Same key pattern as the group box, with the "Subgrupo" chooser.
    ''' </summary>
    Private Sub txtSubgrupo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSubgrupo.KeyDown
        Try
            If e.KeyCode = Keys.F2 Then
                TelaEscolheItem("Subgrupo", txtSubgrupo, "")
                e.Handled = False
            ElseIf e.KeyCode = Keys.Delete Or e.KeyCode = Keys.Back Then
                EmBranco(txtSubgrupo)
                e.Handled = False
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Unlike the other lookup boxes, F2 here calls SelecionaInventarioPorPeriodicidade and shows
    ''' an error box only when it returns False; Enter with a non-empty value sends focus to
    ''' Botao_Adicionar through LimpaeFoco.
    ''' </summary>
    Private Sub txtPeriodicidade_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPeriodicidade.KeyDown
        Try

            If e.KeyCode = Keys.F2 Then
                If SelecionaInventarioPorPeriodicidade() = True Then
                    e.Handled = False
                Else
                    MsgBox("Erro ao selecionar inventario por periodo !", MsgBoxStyle.Critical, UsarCLS.paf_nome)
                    e.Handled = False

                End If
            ElseIf e.KeyCode = Keys.Delete Or e.KeyCode = Keys.Back Then
                EmBranco(txtPeriodicidade)
                e.Handled = False
            ElseIf e.KeyCode = Keys.Enter And txtPeriodicidade.Text <> "" Then
                LimpaeFoco(Botao_Adicionar, False)
                e.Handled = False
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Shared by three controls: Enter is turned into a Tab keystroke so it advances focus like the
    ''' other fields.
    ''' </summary>
    Private Sub cbMotivoInventario_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cbMotivoInventario.KeyDown, cbEstoque.KeyDown, chkPorUNDCompra.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{Tab}")
                e.Handled = False
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Runs on any change of the code, including the clear done by cbEstoque_SelectedIndexChanged
    ''' and the assignments in the key handler and lookup below.
    ''' </summary>
    Private Sub txtCodigoProduto_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCodigoProduto.TextChanged
        Try
            CancelaTxt()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Enter with an empty code does nothing. F2 opens TelaCardapio, and the chosen code comes back
    ''' in ArmazenaCodigoCardapio, where an empty value means nothing was picked.
    ''' </summary>
    Private Sub txtCodigoProduto_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCodigoProduto.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                If txtCodigoProduto.Text = "" Then
                    e.Handled = False
                Else
                    Click_Procura_Codigo()
                    e.Handled = False
                End If
            ElseIf e.KeyCode = Keys.F2 Then
                TelaCardapio(1, "Inventario", True, UsarCLS.TemWEB, "")
                If ArmazenaCodigoCardapio = "" Then
                    e.Handled = False
                Else
                    ' The text is set before the lookup because Click_Procura_Codigo reads the
                    ' code from txtCodigoProduto.Text; the assignment also raises TextChanged and
                    ' thus CancelaTxt.
                    txtCodigoProduto.Text = ArmazenaCodigoCardapio
                    Click_Procura_Codigo()
                    e.Handled = False
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Returns True only when the product exists for this store, is not a composed product that is
    ''' unprocessed, and, with a non-main stock selected, also exists in that stock. Each failing
    ''' path shows a message, refocuses the code box and returns False. RotinaErro is set first so
    ''' error reports name this routine.
    ''' </summary>
    Private Function Click_Procura_Codigo() As Boolean
        Click_Procura_Codigo = False
        UsarCLS.RotinaErro = "Click_Procura_Codigo"
        Try
            ' The code and store are passed through crtNumero before going into the SQL. The
            ' values come back in UsarCLS.Retorno1 onward in the order the columns are listed, so
            ' Retorno10 is stock quantity, Retorno11 composed, Retorno12 processed and Retorno13
            ' periodicity.
            If UsarCLS.ProcuraCampos15("Código Produto", "Nome Produto", "Grupo", "Subgrupo", "Fornecedor", "Unidade Compra", "Preço Compra", "Dividido Por", "Unidade", "Quantidade Estoque", "Produto Composto", "Processado", "Periodicidade Inventario", "", "", UsarCLS.ConexaoDados, "SELECT * FROM [Estoque] WHERE [Código Produto] = " & crtNumero(txtCodigoProduto.Text) & " AND Loja = " & crtNumero(UsarCLS.ConfigLoja), UsarCLS.TemWEB) = False Then
                MsgBox("Produto não encontrado !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                LimpaeFoco(txtCodigoProduto, True)
                Exit Function
            Else

                ' Only composed-and-unprocessed is rejected; a plain product, or a composed one
                ' that is processed, passes.
                If CBool2(UsarCLS.Retorno11) = True And CBool2(UsarCLS.Retorno12) = False Then
                    MsgBox("Este produto é composto e não é processado !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                    LimpaeFoco(txtCodigoProduto, True)
                    Exit Function
                Else

                    ' If this changes the text it raises TextChanged and CancelaTxt, which happens
                    ' before the following boxes are filled, so they keep the values just read.
                    txtCodigoProduto.Text = UsarCLS.Retorno1
                    txtNomeProduto.Text = UsarCLS.Retorno2
                    txtGrupo.Text = UsarCLS.Retorno3
                    txtSubgrupo.Text = UsarCLS.Retorno4
                    txtFornecedor.Text = UsarCLS.Retorno5
                    txtUnidadeCompra.Text = UsarCLS.Retorno6
                    txtUnidadeVenda.Text = UsarCLS.Retorno9
                    txtPrecoCompra.Text = FormataPreco(UsarCLS.Retorno7)
                    txtFator.Text = UsarCLS.Retorno8
                    txtPeriodicidade.Text = UsarCLS.Retorno13

                    ' The purchase-unit choice is locked once a product is loaded, since the
                    ' quantities below were already converted with it.
                    chkPorUNDCompra.Enabled = False

                    ' SelectedValue 0 takes the quantity from the row already read. With purchase
                    ' units checked, a stock of 24 and Dividido Por 6 gives 24 / 6 = 4 in both
                    ' boxes. The counted quantity always starts equal to the current one.
                    If cbEstoque.SelectedValue = 0 Then
                        If chkPorUNDCompra.Checked = True Then
                            txtQuantidadeAtual.Text = FormataQTDE3(CDbl2(UsarCLS.Retorno10) / CDbl2(UsarCLS.Retorno8))
                            txtQuantidadeContada.Text = FormataQTDE3(CDbl2(UsarCLS.Retorno10) / CDbl2(UsarCLS.Retorno8))
                        Else
                            txtQuantidadeAtual.Text = FormataQTDE3(UsarCLS.Retorno10)
                            txtQuantidadeContada.Text = FormataQTDE3(UsarCLS.Retorno10)
                        End If
                    Else
                        ' For another stock the quantity is read again, per stock code. Afterwards
                        ' Retorno1 holds that stock's quantity, and the divisor is still taken
                        ' from Retorno8 below.
                        If UsarCLS.ProcuraCampos1("Quantidade Estoque", UsarCLS.ConexaoDados, "SELECT * FROM [Estoque Auxiliar] WHERE [Código Produto] = " & crtNumero(txtCodigoProduto.Text) & " AND Loja = " & crtNumero(UsarCLS.ConfigLoja) & " AND [Código Estoque] = " & crtNumero(cbEstoque.SelectedValue), UsarCLS.TemWEB) = False Then
                            MsgBox("Produto não encontrado no " & cbEstoque.Text & " !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                            LimpaeFoco(txtCodigoProduto, True)
                            Exit Function
                        Else
                            If chkPorUNDCompra.Checked = False Then
                                txtQuantidadeAtual.Text = FormataQTDE3(UsarCLS.Retorno1)
                                txtQuantidadeContada.Text = FormataQTDE3(UsarCLS.Retorno1)
                            Else
                                txtQuantidadeAtual.Text = FormataQTDE3(CDbl2(UsarCLS.Retorno1) / CDbl2(UsarCLS.Retorno8))
                                txtQuantidadeContada.Text = FormataQTDE3(CDbl2(UsarCLS.Retorno1) / CDbl2(UsarCLS.Retorno8))
                            End If
                        End If
                    End If

                    ' Focus goes to the counted quantity so the user can type the count straight
                    ' away.
                    LimpaeFoco(txtQuantidadeContada, False)
                    Click_Procura_Codigo = True
                End If
            End If
        Catch ex As Exception
            ' The message is shown and also written as an error record.
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Adding the loaded product to the list is left entirely to ProdutoADD.
    ''' </summary>
    Private Sub Botao_Adicionar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Botao_Adicionar.Click
        Try
            ProdutoADD()

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Leaving the calculator recomputes the list totals through AtualizaTotalLista.
    ''' </summary>
    Private Sub Calculadora_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Calculadora.Leave
        Try
            AtualizaTotalLista()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub GridControl1_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GridControl1.LostFocus
        Try

        If GridView2.DataRowCount = 0 Then
            Exit Sub
        Else
        End If

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Clearing the code drops the previous product, because its quantities came from the
    ''' previously selected stock and must be looked up again.
    ''' </summary>
    Private Sub cbEstoque_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbEstoque.SelectedIndexChanged
        Try
            txtCodigoProduto.Text = VazioTxt
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' CancelaTxtComposto runs before the compositions register opens.
    ''' </summary>
    Private Sub PbMenuCadastroComposicoes_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            CancelaTxtComposto()
            TelaCadastroComposicoes(False, UsarCLS.TemWEB)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub PbMenuCadastroEstoque_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            TelaCadastroEstoqueAuxiliar(False, UsarCLS.TemWEB)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub PbMenuCadastroGrupoSubgrupo_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            TelaCadastroGrupoSubgrupo(False, UsarCLS.TemWEB)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Opens the product register with empty values for all of its text arguments.
    ''' </summary>
    Private Sub PbMenuCadastroProdutos_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuCadastroProdutos.Click
        Try
            TelaCadastroProdutos(False, UsarCLS.TemWEB, False, "", "", "", "", "")
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Unchecked shows today's date and checked shows one day before Now, each in the current
    ''' culture's short date format.
    ''' </summary>
    Private Sub chkDataOntem_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkDataOntem.CheckedChanged

        Try
            If chkDataOntem.Checked = False Then
                txtDataCotacao.Text = Now.ToShortDateString
            Else
                txtDataCotacao.Text = DateAdd(DateInterval.Day, -1, Now).ToShortDateString
            End If
        Catch ex As Exception
        End Try
    End Sub

End Class
