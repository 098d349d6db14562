' Handles looking up and deleting product compositions on this form. The user types a composite
' product code or picks one with F2. EncontraProduto then reads the Estoque row for the current
' store, fills the composite header, loads the ingredient grid and the preparation text, and moves
' focus to the ingredient code box, where the same lookup fills the ingredient fields. The
' TextChanged handlers blank dependent fields whenever a code box changes, so each lookup writes
' the code first and the other fields after it. ComposiçãoDelete removes the composition and
' preparation mode for the current store and for each extra store the multi-store check returns,
' then reloads the grid.
Imports ClassesDraveDex
Imports ClassesDraveDex.BancoDados.Util
Imports ClassesDraveDex.Configuracoes

Partial Public Class FRM_Composicoes
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Controle"

    ''' <summary>
    ''' Looks up CodigoProduto in the current store and fills either the composite header or the
    ''' ingredient fields, depending on Composto. Returns True only when every step succeeds; a
    ''' missing product, a product not flagged as composite, a failed grid load or an exception
    ''' leaves it False.
    ''' </summary>
    Private Function EncontraProduto(ByVal CodigoProduto As String, ByVal Composto As Boolean) As Boolean

        EncontraProduto = False

        Try

            Dim v_ComandoSQL As String
            v_ComandoSQL = "SELECT * FROM [Estoque] WHERE [Código Produto] = " & crtNumero(CodigoProduto) & " AND [Loja] = " & crtNumero(ConfigLoja)

            ' The requested columns are read back by position: Retorno1 is the code, Retorno2 the
            ' name, Retorno3 the group, Retorno4 the subgroup, Retorno6 the unit, Retorno7 the
            ' purchase price and Retorno10 the composite flag. On a miss, the matching code box is
            ' cleared and refocused.
            If Not ComCLS.CampoOptional(Config.ConexaoDados, v_ComandoSQL, Config.TemWEB, False, "Código Produto", "Nome Produto", "Grupo", "Subgrupo", "Fornecedor", "Unidade", "Preço Compra", "Dividido por", "Permitir Venda Fracionada", "Produto Composto") Then
                MsgBox("Produto não encontrado !", vbExclamation, Config.paf_nome)
                If Composto Then
                    LimpaeFoco(txtCodigoComposto, False)
                Else
                    LimpaeFoco(txtCodigoProduto, True)
                End If
                Exit Function
            End If

            ' The composite flag is checked only when looking up the composite; any product found
            ' in the store can be used as an ingredient.
            If Composto And Not CBool(ComCLS.Retorno10) Then
                MsgBox("Este produto não está configurado como composto no cadastro !", vbExclamation, Config.paf_nome)
                Exit Function
            End If

            If Composto Then

                'Modo de Preparo
                EmBranco(txtReceita)

                ' The code is assigned first because changing this box fires
                ' txtCodigoComposto_TextChanged, which blanks the header, the ingredient fields,
                ' the grid and the recipe; the fields written afterwards survive it.
                txtCodigoComposto.Text = ComCLS.Retorno1
                txtNomeComposto.Text = ComCLS.Retorno2
                txtGrupoComposto.Text = ComCLS.Retorno3
                txtSubgrupoComposto.Text = ComCLS.Retorno4
                txtUnidadeComposto.Text = ComCLS.Retorno6
                txtCustoComposto.Text = FormataPreco(ComCLS.Retorno7)

                ' A failed grid load returns False with the header already filled.
                If Not CarregaGrade("Execute Composicao_Select " & crtNumero(CodigoProduto) & "," & crtNumero(ConfigLoja)) Then Return False

                FrmErase(False)

                ' The preparation text is optional; when none is stored, the recipe box stays
                ' blank from the EmBranco call above.
                If ComCLS.CampoOptional(Config.ConexaoDados, "Execute Modo_Preparo_Select " & crtNumero(txtCodigoComposto.Text) & "," & crtNumero(ConfigLoja), Config.TemWEB, False, "Modo Preparo") Then
                    txtReceita.Text = ComCLS.Retorno1
                End If

                CampoEnabled(False)

                ' Unless FrmBloked is set, focus moves on to the ingredient code box for the next
                ' entry.
                If Not FrmBloked Then
                    LimpaeFoco(txtCodigoProduto, False)
                End If

            Else

                ' As in the composite branch, the code goes in first because
                ' txtCodigoProduto_TextChanged clears the other ingredient fields and the
                ' quantity.
                txtCodigoProduto.Text = ComCLS.Retorno1
                txtNomeProduto.Text = ComCLS.Retorno2
                txtGrupo.Text = ComCLS.Retorno3
                txtSubgrupoItem.Text = ComCLS.Retorno4
                txtUnidadeCompra.Text = ComCLS.Retorno6
                txtCustoProduto.Text = FormataPreco(ComCLS.Retorno7)

                ' After a hit, focus goes to the quantity box, whose Enter key adds the
                ' ingredient.
                LimpaeFoco(txtQuantidadeProduto, False)

            End If

            EncontraProduto = True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

#Region " TECLAS DE ATALHO "

    ''' <summary>
    ''' Enter looks up the typed code as a composite. F2 opens the TelaCardapio picker with
    ''' "Composto"; if ArmazenaCodigoCardapio comes back non-empty, its value is put in the box and
    ''' looked up. e.Handled is left False on every path.
    ''' </summary>
    Private Sub txtCodigoComposto_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCodigoComposto.KeyDown
        Try

            If e.KeyCode = Keys.Enter Then

                e.Handled = False

                EncontraProduto(txtCodigoComposto.Text, True)

            ElseIf e.KeyCode = Keys.F2 Then

                TelaCardapio(1, "Composto", True, Config.TemWEB, "", False, "", 0, False)

                If SeVazio(ArmazenaCodigoCardapio) Then
                    e.Handled = False
                    Exit Sub
                End If

                txtCodigoComposto.Text = ArmazenaCodigoCardapio

                EncontraProduto(ArmazenaCodigoCardapio, True)

                e.Handled = False

            End If

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Follows the same pattern for ingredients, but Enter needs a non-empty code, and F2 works
    ''' only once a composite is loaded, judged by txtNomeComposto having text.
    ''' </summary>
    Private Sub txtCodigoProduto_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCodigoProduto.KeyDown
        Try

            If e.KeyCode = Keys.Enter And Not SeVazio(txtCodigoProduto.Text) Then

                e.Handled = False

                EncontraProduto(txtCodigoProduto.Text, False)

            ElseIf e.KeyCode = Keys.F2 And Not SeVazio(txtNomeComposto.Text) Then

                TelaCardapio(1, "", True, Config.TemWEB, "", False, "", 0, False)

                If SeVazio(ArmazenaCodigoCardapio) Then
                    e.Handled = False
                    Exit Sub
                End If

                txtCodigoProduto.Text = ArmazenaCodigoCardapio

                EncontraProduto(ArmazenaCodigoCardapio, False)

                e.Handled = False

            End If

        Catch ex As Exception

        End Try
    End Sub

#End Region

    ''' <summary>
    ''' Any edit of the composite code resets the whole screen, including the grid and the recipe,
    ''' and re-enables the fields with CampoEnabled(True); EncontraProduto disables them again after
    ''' a successful load.
    ''' </summary>
    Private Sub txtCodigoComposto_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCodigoComposto.TextChanged
        Try
            EmBranco(txtNomeComposto)
            EmBranco(txtGrupoComposto)
            EmBranco(txtSubgrupoComposto)
            EmBranco(txtUnidadeComposto)
            EmBranco(txtCustoComposto)

            EmBranco(txtCustoProduto)
            EmBranco(txtGrupo)
            EmBranco(txtCodigoProduto)
            EmBranco(txtNomeProduto)
            EmBranco(txtQuantidadeProduto)
            EmBranco(txtSubgrupoItem)
            EmBranco(txtUnidadeCompra)

            GridControl1.DataSource = Nothing

            chkExibirVenda.Checked = True

            EmBranco(txtReceita)

            CampoEnabled(True)

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Enter with a quantity first replays the ingredient-code Enter handling with the same event,
    ''' so the ingredient is looked up again from txtCodigoProduto, and then ProdutoComposição runs.
    ''' </summary>
    Private Sub txtQuantidadeProduto_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtQuantidadeProduto.KeyDown
        Try

            If e.KeyCode = Keys.Enter And Not SeVazio(txtQuantidadeProduto.Text) Then

                txtCodigoProduto_KeyDown(sender, e)

                ProdutoComposição()

            End If

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Returns True when the text after the first comma converts to a positive integer. For "1,50",
    ''' parteDecimal is 3 and Mid yields "50", so the result is True. "2,00" yields 0, and "3,"
    ''' leaves valorFracionado at 0; there, Return Nothing in a Boolean function gives False. Text
    ''' with no comma returns False at once.
    ''' </summary>
    Private Function ValidaFracionado(ByVal parteValorFracionado As String) As Boolean

        Dim valorFracionado As Int32

        If InStr(parteValorFracionado, ",") = 0 Then Return False

        Dim parteDecimal As Int32 = InStr(parteValorFracionado, ",") + 1

        If Mid(parteValorFracionado, parteDecimal, Len(parteValorFracionado)) <> "" Then valorFracionado = Mid(parteValorFracionado, parteDecimal, Len(parteValorFracionado))

        If valorFracionado > 0 Then
            Return True
        Else
            Return Nothing
        End If

    End Function

    ''' <summary>
    ''' Changing the ingredient code blanks only the ingredient fields and the quantity; the
    ''' composite header and its grid stay.
    ''' </summary>
    Private Sub txtCodigoProduto_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCodigoProduto.TextChanged
        Try

            EmBranco(txtCustoProduto)
            EmBranco(txtGrupo)
            EmBranco(txtNomeProduto)
            EmBranco(txtQuantidadeProduto)
            EmBranco(txtSubgrupoItem)
            EmBranco(txtUnidadeCompra)

            chkExibirVenda.Checked = True

        Catch ex As Exception

        End Try
    End Sub

#End Region

#Region "Delete"

    ''' <summary>
    ''' Deletes the loaded composite's whole composition and preparation mode, first for ConfigLoja
    ''' and then for each store returned by ValidacoesMultilojasRetornaLojas. It returns False at
    ''' the first failed statement, and deletes already run stay in place. It returns True only if
    ''' the final grid reload succeeds.
    ''' </summary>
    Private Function ComposiçãoDelete() As Boolean

        ComposiçãoDelete = False

        Try

            If SeVazio(txtCodigoComposto.Text) Then
                MsgBox("Selecione um produto para excluir sua composição !", vbExclamation, Config.paf_nome)
                Exit Function
            End If

            ' An empty grid for the current store stops the function before any store, including
            ' the other stores, is touched.
            If GridView1.DataRowCount = 0 Then
                MsgBox("Este produto não possui composição !", vbExclamation, Config.paf_nome)
                Exit Function
            End If

            ' A refused access check or a No answer ends without deleting anything.
            If Not ComCLS.acessoConfirma("CADASTRO DE COMPOSIÇÕES", Config.ConfigUsuarioCodigo, "", "0", "0", "1", "0", True) Then
                Return False
            End If

            If MsgBox("Excluir toda a composição deste produto ?", vbQuestion + vbYesNo, Config.paf_nome) = vbNo Then
                Return False
            End If

            If Not DBUtil.QueryExecuteBD(Config.ConexaoDados, "DELETE FROM [Composições] WHERE [Código Composto] = " & crtNumero(txtCodigoComposto.Text) & " AND [Loja] = " & crtNumero(ConfigLoja), Config.TemWEB, True, False) Then
                Return False
            End If

            If Not DBUtil.QueryExecuteBD(Config.ConexaoDados, "Execute Modo_Preparo_Delete " & crtNumero(txtCodigoComposto.Text) & "," & crtNumero(ConfigLoja), Config.TemWEB, True, False) Then
                Return False
            End If

            Dim retornoValidacoesLojas As Object

            retornoValidacoesLojas = ValidacoesMultilojasRetornaLojas(Me, False)

            ' A Nothing result means no extra stores to replicate to. Rows with a null store code
            ' are skipped. Stores where verificarProdutoLoja does not find the product are
            ' collected and reported in one warning after the loop, so they do not stop it.
            If retornoValidacoesLojas IsNot Nothing Then

                Dim codigosLojasNaoEncontradas As New ArrayList
                'Verificar se o produto existe na(s) loja(s) para qual(is) está sendo replicado
                '---------------------------------------------------------------
                Dim codigoLoja As Integer
                For codigoLoja = 0 To retornoValidacoesLojas.Tables(0).Rows.Count - 1

                    If Not IsDBNull(retornoValidacoesLojas.Tables(0).Rows(codigoLoja)("Código Loja")) Then

                        If verificarProdutoLoja(txtCodigoComposto.Text, C_numCampo(retornoValidacoesLojas.Tables(0).Rows(codigoLoja)("Código Loja"), False)) Then
                            If Not DBUtil.QueryExecuteBD(Config.ConexaoDados, "DELETE FROM [Composições] WHERE [Código Composto] = " & crtNumero(txtCodigoComposto.Text) & " AND [Loja] = " & C_numCampo(retornoValidacoesLojas.Tables(0).Rows(codigoLoja)("Código Loja"), False), Config.TemWEB, True, False) Then
                                Return False
                            End If
                            If Not DBUtil.QueryExecuteBD(Config.ConexaoDados, "Execute Modo_Preparo_Delete " & crtNumero(txtCodigoComposto.Text) & "," & C_numCampo(retornoValidacoesLojas.Tables(0).Rows(codigoLoja)("Código Loja"), False), Config.TemWEB, True, False) Then
                                Return False
                            End If
                        Else
                            codigosLojasNaoEncontradas.Add(C_numCampo(retornoValidacoesLojas.Tables(0).Rows(codigoLoja)("Código Loja"), False))
                        End If

                    End If
                Next

                'Alguma loja não possui o produto, exibe o aviso
                '---------------------------------------------------------------
                If codigosLojasNaoEncontradas.Count > 0 Then
                    exibirAvisoProdutoLojaNaoEncontrado(txtCodigoComposto.Text, codigosLojasNaoEncontradas)
                End If
            End If

            ' The reload shows the current store's composition after the delete, and its success
            ' becomes the function's result.
            If CarregaGrade("Execute Composicao_Select " & crtNumero(txtCodigoComposto.Text) & "," & crtNumero(ConfigLoja)) Then
                Return True
            Else
                Return False
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

#End Region

End Class
