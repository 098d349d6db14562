' Drives the composition screen, where a composite product is picked by code and its component
' products are listed in the grid, added, removed, copied and given preparation notes. The
' composite code must be filled first: changing it clears every dependent field and the grid, and
' the component lookup by F2 only opens once the composite name is filled. The picker opened by
' TelaCardapio hands its choice back through ArmazenaCodigoCardapio, which the key handlers and
' CopyComposição read right after the call. UsarCLS supplies the connection, store, user and title
' bar, and holds lookup results in Retorno1 and Retorno2. FrmOpen and FrmBloked gate the
' first-paint focus and grid editing.
Partial Public Class FRM_Composicoes
    Inherits DevExpress.XtraEditors.XtraForm

#Region " Eventos "

    Private Sub txtCodigoComposto_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles txtCodigoComposto.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                e.Handled = False
                ' The second argument of EncontraProduto tells which field is being looked up:
                ' True here for the composite, False in the component handler below.
                EncontraProduto(txtCodigoComposto.Text, True)
            ElseIf e.KeyCode = Keys.F2 Then
                Call TelaCardapio(1, "Composto", True, UsarCLS.TemWEB, "")
                ' An empty ArmazenaCodigoCardapio after the picker closes means nothing was
                ' chosen, so the field is left untouched.
                If SeVazio(ArmazenaCodigoCardapio) Then e.Handled = False : Exit Sub
                ' Assigning the text raises txtCodigoComposto_TextChanged, which clears the
                ' dependent fields and grid first; the EncontraProduto call after it then fills
                ' them for the new code.
                txtCodigoComposto.Text = ArmazenaCodigoCardapio
                Call EncontraProduto(ArmazenaCodigoCardapio, True)
                e.Handled = False
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub txtCodigoProduto_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles txtCodigoProduto.KeyDown
        Try
            ' Enter on an empty component code does nothing, so no lookup runs for a blank entry.
            If e.KeyCode = Keys.Enter And Not SeVazio(txtCodigoProduto.Text) Then
                e.Handled = False
                EncontraProduto(txtCodigoProduto.Text, False)
            ElseIf e.KeyCode = Keys.F2 And Not SeVazio(txtNomeComposto.Text) Then
                Call TelaCardapio(1, "", True, UsarCLS.TemWEB, "")
                If SeVazio(ArmazenaCodigoCardapio) Then e.Handled = False : Exit Sub
                txtCodigoProduto.Text = ArmazenaCodigoCardapio
                Call EncontraProduto(ArmazenaCodigoCardapio, False)
                e.Handled = False
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub PbMenuOperacoesCancelar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles PbMenuOperacoesCancelar.Click
        Try
            ' The confirmation is only shown when the grid has rows; an empty list is cleared by
            ' FrmLimpa without asking.
            If GridView1.DataRowCount <> 0 Then
                If MsgBox("Cancelar a lista atual ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, UsarCLS.paf_nome) = MsgBoxResult.No Then Exit Sub
            End If
            Call FrmLimpa()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Any change to the composite code drops all loaded data, both composite and component fields,
    ''' the grid source and the recipe text, and restores the defaults (display checkbox on, fields
    ''' enabled) so stale rows never stay under a new code.
    ''' </summary>
    Private Sub txtCodigoComposto_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles txtCodigoComposto.TextChanged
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
            Call CampoEnabled(True)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub txtQuantidadeProduto_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles txtQuantidadeProduto.KeyDown
        Try
            ' Enter on a non-empty quantity commits the component line through ProdutoComposição;
            ' an empty quantity is ignored.
            If e.KeyCode = Keys.Enter And Not SeVazio(txtQuantidadeProduto.Text) Then
                ProdutoComposição()
                e.Handled = False
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Unlike the composite handler, this only resets the component entry fields; the composite
    ''' fields and the grid stay as they are.
    ''' </summary>
    Private Sub txtCodigoProduto_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles txtCodigoProduto.TextChanged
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

    Private Sub PbMenuOperacoesExcluir_Click(ByVal sender As Object, ByVal e As EventArgs) Handles PbMenuOperacoesExcluir.Click
        Try
            ComposiçãoDelete()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, UsarCLS.paf_nome)
        End Try
    End Sub

#Region " Deletar "

    ''' <summary>
    ''' Checks run in order: a composite is selected, the grid has rows, access is granted, the user
    ''' confirms; only then are the composition rows and the preparation text deleted for this
    ''' product in the current store. Exits by Exit Function or through the Catch return the default
    ''' False.
    ''' </summary>
    Private Function ComposiçãoDelete() As Boolean
        Try
            If SeVazio(txtCodigoComposto.Text) Then MsgBox("Selecione um produto para excluir sua composição !", MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation, UsarCLS.paf_nome) : Exit Function
            If GridView1.DataRowCount = 0 Then MsgBox("Este produto não possui composição !", MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation, UsarCLS.paf_nome) : Exit Function
            If Not UsarCLS.acessoConfirma("CADASTRO DE COMPOSIÇÕES", UsarCLS.ConfigUsuarioCodigo, "", 0, 0, 1, 0, True) Then Return False
            If MsgBox("Excluir toda a composição deste produto ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, UsarCLS.paf_nome) = MsgBoxResult.No Then Return False
            If Not UsarCLS.QueryExecuteBD(UsarCLS.ConexaoDados, "DELETE FROM [Composições] WHERE [Código Composto] = " & crtNumero(txtCodigoComposto.Text) & " AND [Loja] = " & crtNumero(UsarCLS.ConfigLoja), UsarCLS.TemWEB) Then Return False
            If Not UsarCLS.QueryExecuteBD(UsarCLS.ConexaoDados, "Execute Modo_Preparo_Delete " & crtNumero(txtCodigoComposto.Text) & "," & crtNumero(UsarCLS.ConfigLoja), UsarCLS.TemWEB) Then Return False
            ' The grid is reloaded from Composicao_Select so it shows the now empty composition;
            ' the function's result follows whether that reload succeeded.
            If CarregaGrade("Execute Composicao_Select " & crtNumero(txtCodigoComposto.Text) & "," & crtNumero(UsarCLS.ConfigLoja)) Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

#End Region

#End Region

#Region " Funções Gravar "

#Region " Modo Preparo "

    ''' <summary>
    ''' Saves by deleting the stored preparation text for this product and store and then inserting
    ''' txtReceita, so the save replaces the stored text instead of adding a second one; an empty
    ''' recipe is still inserted.
    ''' </summary>
    Private Function GravarPreparo() As Boolean
        Try
            If SeVazio(txtCodigoComposto.Text) Then MsgBox("Selecione um produto !", MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation, UsarCLS.paf_nome) : Exit Function
            If MsgBox("Gravar o modo de preparo ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, UsarCLS.paf_nome) = MsgBoxResult.No Then Return False
            If Not UsarCLS.QueryExecuteBD(UsarCLS.ConexaoDados, "Exec Modo_Preparo_Delete " & crtNumero(txtCodigoComposto.Text) & "," & crtNumero(UsarCLS.ConfigLoja), UsarCLS.TemWEB) Then Return False
            If Not UsarCLS.QueryExecuteBD(UsarCLS.ConexaoDados, "Exec Modo_Preparo_Insert " & crtNumero(txtCodigoComposto.Text) & "," & crtNumero(UsarCLS.ConfigLoja) & "," & crtTexto(txtReceita.Text), UsarCLS.TemWEB) Then Return False
            MsgBox("Modo de preparo gravado !", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, UsarCLS.paf_nome)
            Return True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    Private Sub BtGravar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtGravar.Click
        Try
            GravarPreparo()
        Catch ex As Exception
        End Try
    End Sub

#End Region

#End Region

#Region " Grid "

    Private Sub GridView1_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles GridView1.DoubleClick
        Try
            ' While FrmBloked is set, a double-click does not load the row into the editing
            ' fields.
            If Not FrmBloked Then
                CarregaItem()
            End If
        Catch ex As Exception
        End Try
    End Sub

#End Region

#Region " Funções Copiar "

    Private Sub PbMenuOperacoesCopiar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles PbMenuOperacoesCopiar.Click
        Try
            CopyComposição(False)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub PbMenuOperacoesCopiarLoja_Click(ByVal sender As Object, ByVal e As EventArgs) Handles PbMenuOperacoesCopiarLoja.Click
        Try
            CopyComposição(True)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, UsarCLS.paf_nome)
        End Try
    End Sub

    ''' <summary>
    ''' With CopyLoja False, the user picks a destination product, which is checked and given the
    ''' composition in the current store, and then other stores may also be offered that destination
    ''' code. With CopyLoja True, the destination is the current composite itself and only the
    ''' other-store copy runs.
    ''' </summary>
    Private Function CopyComposição(ByVal CopyLoja As Boolean) As Boolean
        Try
            If GridView1.RowCount = 0 Then MsgBox("Este produto não possui composição !", MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation, UsarCLS.paf_nome) : Exit Function
            Dim txt As String
            Dim i As Integer
            Dim tbl As DataSet
            i = 0
            txt = Nullo
            If CopyLoja Then
                ' Setting the destination to the current code skips the in-store copy; the
                ' multi-store query below then looks for this same code in other stores.
                ArmazenaCodigoCardapio = txtCodigoComposto.Text
            Else
                Call TelaCardapio(1, "Composto", True, UsarCLS.TemWEB, "")
                FrmEvento()
                If SeVazio(ArmazenaCodigoCardapio) Then Return False
                ' Codes are compared after conversion by CDbl2 rather than as raw text, so the
                ' source product cannot be chosen as its own destination.
                If CDbl2(ArmazenaCodigoCardapio) = CDbl2(txtCodigoComposto.Text) Then MsgBox("O produto destino nao pode ser o mesmo de origem !", MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation, UsarCLS.paf_nome) : Exit Function
                ' The lookup leaves Produto Composto in UsarCLS.Retorno1 and Nome Produto in
                ' Retorno2, which the next two lines read to reject non-composite targets and to
                ' name the product in messages.
                If Not UsarCLS.ProcuraCampoBD("Produto Composto", "Nome Produto", UsarCLS.ConexaoDados, "SELECT * FROM [Estoque] WHERE [Código Produto] = " & crtNumero(ArmazenaCodigoCardapio) & " AND [Loja] = " & crtNumero(UsarCLS.ConfigLoja), UsarCLS.TemWEB) Then MsgBox("Produto não encontrado !", MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation, UsarCLS.paf_nome) : Exit Function
                If Not CBool2(UsarCLS.Retorno1) Then MsgBox("O produto: " & UsarCLS.Retorno2 & " não é composto !", MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation, UsarCLS.paf_nome) : Exit Function
                If MsgBox("Copiar a composição para a ficha do produto (" & UsarCLS.Retorno2 & ") ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, UsarCLS.paf_nome) = MsgBoxResult.No Then Return False
                ' If the destination already has composition rows, the overwrite question defaults
                ' to No through DefaultButton2.
                If UsarCLS.ProcuraCampos1("Código Composto", UsarCLS.ConexaoDados, "SELECT * FROM [Composições] WHERE [Código Composto] = " & crtNumero(ArmazenaCodigoCardapio) & " AND [Loja] = " & crtNumero(UsarCLS.ConfigLoja), UsarCLS.TemWEB) Then
                    If MsgBox("Este produto já possui composição, deseja substituir a atual ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, UsarCLS.paf_nome) = MsgBoxResult.No Then Return False
                End If
                If Not UsarCLS.ComposiçãoCopia(UsarCLS.ConexaoDados, UsarCLS.ConfigLoja, txtCodigoComposto.Text, UsarCLS.ConfigLoja, ArmazenaCodigoCardapio, UsarCLS.TemWEB, UsarCLS.ConfigUsuarioNome) Then Return False
                MsgBox("Composição copiada com sucesso !", MsgBoxStyle.Information, UsarCLS.paf_nome)
                FrmEvento()
            End If
            ' Copying to other stores is only offered when Licenca_Multilojas is set; otherwise
            ' the function ends after the in-store copy.
            If Licenca_Multilojas Then
                tbl = New DataSet
                ' DISTINCT lists each other store once, and only stores where the same code exists
                ' and is flagged composite; the current store is excluded.
                txt = "SELECT DISTINCT([Loja]) FROM [Estoque] WHERE [Código Produto] = " & crtNumero(ArmazenaCodigoCardapio) & " AND [Produto Composto] = 1 AND [Loja] NOT IN (" & crtNumero(UsarCLS.ConfigLoja) & ")"
                tbl = UsarCLS.RetornaDataSet(UsarCLS.ConexaoDados, txt, UsarCLS.TemWEB)
                ' No other store found: for the other-store copy this is reported and the function
                ' returns the default False, but after an in-store copy it simply falls through to
                ' Return True.
                If tbl.Tables(0).Rows.Count = 0 Then
                    If CopyLoja Then
                        MsgBox("Este código de produto não existe em outra loja !", MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                        Exit Function
                    End If
                Else
                    If MsgBox("Copiar composição para as outras lojas no produto de mesmo código ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, UsarCLS.paf_nome) = MsgBoxResult.Yes Then
                        For i = 0 To tbl.Tables(0).Rows.Count - 1
                            ' The source is always the current store and current composite. The
                            ' loop stops at the first failed copy and returns False, and stores
                            ' already copied keep their new composition.
                            If Not UsarCLS.ComposiçãoCopia(UsarCLS.ConexaoDados, UsarCLS.ConfigLoja, txtCodigoComposto.Text, CStr(tbl.Tables(0).Rows(i).Item("Loja")), ArmazenaCodigoCardapio, UsarCLS.TemWEB, UsarCLS.ConfigUsuarioNome) Then Return False
                        Next
                        MsgBox("Composição copiada para as outrass lojas !", MsgBoxStyle.Information, UsarCLS.paf_nome)
                    End If
                End If
                If Not tbl Is Nothing Then tbl.Dispose()
            End If
            Return True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

#End Region


    Private Sub chkExibirVenda_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles chkExibirVenda.KeyPress
        Try
            ' Enter on the checkbox is turned into a Tab, moving focus to the next control in the
            ' same way as in the other entry fields.
            If e.KeyChar = Chr(Keys.Enter) Then
                SendKeys.Send("{Tab}")
                e.Handled = True
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' FrmOpen is cleared in Finally on the first paint, so focus is moved once only. When the form
    ''' opens with a composite code already filled and not blocked, focus goes to the component code
    ''' field.
    ''' </summary>
    Private Sub FRM_Composicoes_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        Try
            If FrmOpen Then
                If Not SeVazio(txtCodigoComposto.Text) And Not FrmBloked Then
                    LimpaeFoco(txtCodigoProduto, False)
                End If
            End If
        Catch ex As Exception
        Finally
            FrmOpen = False
        End Try
    End Sub

End Class
