' Maintains the component list of a composite stock product for the current store. A composite
' product is looked up and loaded into the header fields. Its components are then shown in
' GridView1 through the Composicao_Select procedure. Component rows are added, updated or deleted,
' and the grid is reloaded after each change. The cost summary of the grid can be written back as
' the composite's purchase price. Lookups hand their results back through the shared
' UsarCLS.Retorno1..Retorno7 slots, so each slot must be read before the next lookup overwrites
' it; FrmBloked and FrmQuantidade carry state between the handlers.
Partial Public Class FRM_Composicoes
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub FRM_Composicoes_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' A False result, from a failed config lookup or a caught exception, closes the form
            ' before it is shown.
            If FrmLoad() = False Then
                Me.Close()
            End If
        Catch b As Exception
        End Try
    End Sub

    Private Function FrmLoad() As Boolean
        Try
            FrmLoad = False
            ArmazenaCodigoCardapio = Nullo
            FrmLimpa()
            ' Only multi-store licences show the current store in the footer and get the F5
            ' copy-to-store shortcut; otherwise that menu is locked.
            If Licenca_Multilojas Then
                PbRodape.Text = "  Loja atual: " & UsarCLS.ConfigLojaPadraoTexto & "  |  F2 - Seleciona Produto  |"
                DesbloqueiaMenu(PbMenuOperacoesCopiarLoja, Shortcut.F5)
            Else
                PbRodape.Text = "  F2 - Seleciona Produto  |"
                BloqueiaMenu(PbMenuOperacoesCopiarLoja)
            End If
            ' If the config table can't be read, the form refuses to open rather than guessing
            ' whether compositions are locked.
            If UsarCLS.ProcuraCampoBD1("Bloqueia Composição", UsarCLS.ConexaoMDB, "SELECT [Bloqueia Composição] FROM [Configurações Controles]", False) = False Then
                FrmLoad = False
                Exit Function
            End If
            ' Retorno1 holds the flag just read by ProcuraCampoBD1; user code "9999" is exempt
            ' from the lock.
            If UsarCLS.CBool2(UsarCLS.Retorno1) = True And UsarCLS.ConfigUsuarioCodigo <> "9999" Then
                FrmBloqueado()
            End If
            ' When the caller preset a product code, it is loaded at once as the composite, so the
            ' user starts on its component list.
            If CompostoProdutoLOAD <> "" Then
                Me.txtCodigoComposto.Text = CompostoProdutoLOAD
                EncontraProduto(Me.txtCodigoComposto.Text, True)
            End If
            Return True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    Private Sub FrmLimpa()
        Try
            GridControl1.DataSource = Nothing
            FrmErase(True)
            LimpaeFoco(txtCodigoComposto, False)
        Catch b As Exception
        End Try
    End Sub

    ''' <summary>
    ''' The parameter is inverted: True makes the item fields read-only and False makes them
    ''' editable. While the form is locked, the fields keep their disabled state from FrmBloqueado.
    ''' </summary>
    Private Sub CampoEnabled(ByVal ValorEnabled As Boolean)
        Try
            If FrmBloked Then Exit Sub
            txtCodigoProduto.ReadOnly = ValorEnabled
            txtQuantidadeProduto.ReadOnly = ValorEnabled
            chkExibirVenda.Properties.ReadOnly = ValorEnabled
            ' Unlocking also clears the product code and moves focus there, ready for the first
            ' component.
            If ValorEnabled = False Then
                LimpaeFoco(txtCodigoProduto, False)
            End If
        Catch b As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Saves the item fields as one component of the loaded composite. It inserts when the code is
    ''' not yet in the grid and updates otherwise. Each path checks its own permission slot in
    ''' acessoConfirma first: the 1 sits in the second position for insert and in the third for
    ''' update.
    ''' </summary>
    Private Function ProdutoComposição() As Boolean
        Try
            ProdutoComposição = False
            If SeVazio(txtNomeProduto.Text) Or SeVazio(txtCodigoProduto.Text) Then
                MsgBox("Selecione um produto para adicionar !", 48, UsarCLS.paf_nome)
                LimpaeFoco(txtCodigoProduto, False)
                Exit Function
            End If
            ' Codes are compared through CDbl2, so the self-reference check looks at numeric
            ' values rather than raw text.
            If CDbl2(txtCodigoComposto.Text) = CDbl2(txtCodigoProduto.Text) Then
                MsgBox("O produto não pode ser composto dele mesmo !", 48, UsarCLS.paf_nome)
                LimpaeFoco(txtCodigoProduto, True)
                Exit Function
            End If
            If ItemGridView(GridView1, "Código Produto", txtCodigoProduto.Text, False) = False Then
                ' Return 0 in a Boolean function yields False, the same as a denied save.
                If UsarCLS.acessoConfirma("CADASTRO DE COMPOSIÇÕES", UsarCLS.ConfigUsuarioCodigo, "", 1, 0, 0, 0, True) = False Then Return 0
                If UsarCLS.ComposiçãoInsert(UsarCLS.ConexaoDados, txtCodigoComposto.Text, txtCodigoProduto.Text, txtQuantidadeProduto.Text, UsarCLS.ConfigLoja, UsarCLS.ConfigUsuarioNome, Now(), UsarCLS.TemWEB, chkExibirVenda.Checked) = False Then
                    MsgBox("Erro ao gravar composição !", 16, UsarCLS.paf_nome)
                    Exit Function
                End If
            Else
                If UsarCLS.acessoConfirma("CADASTRO DE COMPOSIÇÕES", UsarCLS.ConfigUsuarioCodigo, "", 0, 1, 0, 0, True) = False Then Return 0
                ' FrmQuantidade is the quantity captured from the grid by CapturaLinha. The
                ' confirmation appears only when the typed quantity differs from it, so resaving
                ' with only the checkbox changed asks nothing.
                If CDbl2(txtQuantidadeProduto.Text) <> CDbl2(FrmQuantidade) Then
                    If MsgBox("Este item está na lista, deseja alterar a quantidade ?", 36, UsarCLS.paf_nome) = vbNo Then
                        Exit Function
                    End If
                End If
                If UsarCLS.ComposiçãoUpdate(UsarCLS.ConexaoDados, txtCodigoComposto.Text, txtCodigoProduto.Text, txtQuantidadeProduto.Text, UsarCLS.ConfigLoja, UsarCLS.ConfigUsuarioNome, Now(), UsarCLS.TemWEB, chkExibirVenda.Checked) = False Then
                    MsgBox("Erro ao gravar composição !", 16, UsarCLS.paf_nome)
                    Exit Function
                End If
            End If
            ' The record is already written at this point, so the function reports True whether or
            ' not the grid reload works. Only a successful reload clears the item fields for the
            ' next entry.
            If CarregaGrade("Execute Composicao_Select " & crtNumero(txtCodigoComposto.Text) & "," & crtNumero(UsarCLS.ConfigLoja)) = True Then
                FrmErase(False)
                LimpaeFoco(txtCodigoProduto, False)
            Else
                ProdutoComposição = True
                Exit Function
            End If
            ProdutoComposição = True
        Catch b As Exception
            MsgBox(b.Message)
        End Try
    End Function

    ''' <summary>
    ''' Locks editing for the rest of the form's life. Setting FrmBloked also makes CampoEnabled and
    ''' the Delete key do nothing. The composite code field stays usable, so the user can still view
    ''' compositions.
    ''' </summary>
    Private Sub FrmBloqueado()
        Try
            FrmBloked = True
            BloqueiaPwb2(PbMenuOperacoesCusto)
            BloqueiaPwb2(PbMenuOperacoesCopiar)
            BloqueiaPwb2(PbMenuOperacoesCopiarLoja)
            BloqueiaPwb2(PbMenuOperacoesExcluir)
            txtCodigoProduto.Enabled = False
            txtCustoProduto.Enabled = False
            txtGrupo.Enabled = False
            txtNomeProduto.Enabled = False
            txtQuantidadeProduto.Enabled = False
            chkExibirVenda.Enabled = False
            txtSubgrupoItem.Enabled = False
            txtUnidadeCompra.Enabled = False
            txtReceita.ReadOnly = True
            BtGravar.Enabled = False
        Catch b As Exception
        End Try
    End Sub

    ''' <summary>
    ''' With Completo, the composite header is cleared too and the item fields become read-only
    ''' until another composite is loaded. Either way, the item fields are emptied and "Exibir
    ''' Venda" goes back to its checked default.
    ''' </summary>
    Private Sub FrmErase(ByVal Completo As Boolean)
        Try
            If Completo = True Then
                EmBranco(txtCodigoComposto)
                EmBranco(txtCustoComposto)
                EmBranco(txtGrupoComposto)
                EmBranco(txtNomeComposto)
                EmBranco(txtReceita)
                EmBranco(txtSubgrupoComposto)
                EmBranco(txtUnidadeComposto)
                CampoEnabled(True)
                LimpaeFoco(txtCodigoComposto, False)
            End If
            EmBranco(txtCodigoProduto)
            EmBranco(txtCustoProduto)
            EmBranco(txtGrupo)
            EmBranco(txtNomeProduto)
            EmBranco(txtQuantidadeProduto)
            EmBranco(txtSubgrupoItem)
            EmBranco(txtUnidadeCompra)
            Me.chkExibirVenda.Checked = True
        Catch b As Exception
        End Try
    End Sub

    Private Sub FRM_Composicoes_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            Select Case e.KeyCode
                ' 27 is the Escape key code.
                Case 27
                    FrmClose()
                    e.Handled = False
            End Select
        Catch b As Exception
        End Try
    End Sub

    Private Sub PowerButtonFim_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PowerButtonFim.Click
        Try
            FrmClose()
        Catch b As Exception
        End Try
    End Sub

    Private Sub FrmClose()
        Try
            Me.Close()
        Catch b As Exception
        End Try
    End Sub

#Region "Carregar Grid"

    ''' <summary>
    ''' Wraps GridLoadModulo and gives False on failure or on an exception, showing the message in
    ''' the exception case. Callers use this to decide whether to reset the entry fields.
    ''' </summary>
    Private Function CarregaGrade(ByVal Selecao As String) As Boolean
        Try
            CarregaGrade = False
            If GridLoadModulo(UsarCLS.ConexaoDados, GridControl1, Selecao, UsarCLS.TemWEB) = True Then
                Return True
            End If
            CarregaGrade = False
        Catch b As Exception
            MsgBox(b.Message)
        End Try
    End Function

#End Region

#Region "Copia de Custos"

    Private Sub PbMenuOperacoesSeleciona_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuOperacoesCusto.Click
        Try
            AtualizaCusto()
        Catch b As Exception
        End Try
    End Sub

    Private Function AtualizaCusto() As Boolean
        Try
            If Trim(txtCodigoComposto.Text) = "" Then
                Me.Cursor = Cursors.Default
                MsgBox("Nenhum produto selecionado!", 48, UsarCLS.paf_nome)
                Return 0
            End If
            If MsgBox("Atualizar preço de custo na ficha do produto ?", 36, UsarCLS.paf_nome) = vbNo Then
                Return 0
            End If

            ' The summaries are refreshed first so ColValor.SummaryText reflects the rows now in
            ' the grid before it is written as the price.
            GridView1.UpdateGroupSummary()
            GridView1.UpdateSummary()
            GridView1.UpdateTotalSummary()

            Me.Cursor = Cursors.WaitCursor
            ' The composite's purchase price for the current store becomes the column summary
            ' text. When the update fails, the function exits quietly and the Finally block still
            ' restores the cursor.
            If UsarCLS.QueryExecuteBD(UsarCLS.ConexaoDados, "UPDATE [Estoque] SET [Preço Compra] = " & crtNumero(ColValor.SummaryText) & " WHERE [Código Produto] = " & crtNumero(Me.txtCodigoComposto.Text) & " AND [Loja] = " & crtNumero(UsarCLS.ConfigLoja), UsarCLS.TemWEB) = False Then
                Exit Function
            End If
            Me.Cursor = Cursors.Default
            MsgBox("Preço atualizado com sucesso !", 64, UsarCLS.paf_nome)
            Return True
        Catch b As Exception
            MsgBox(b.Message)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Function

#End Region

    ''' <summary>
    ''' Copies the focused row's product code and quantity into the shared fields
    ''' ArmazenaCodigoCardapio and FrmQuantidade. CarregaItem and the update check in
    ''' ProdutoComposição read these fields later.
    ''' </summary>
    Private Function CapturaLinha() As Boolean
        Try
            CapturaLinha = False
            If GridView1.DataRowCount = 0 Then
                MsgBox("Selecione algum produto válido !", 48, UsarCLS.paf_nome)
                Exit Function
            End If
            ' A negative handle means no data row is focused, for example a group row; this
            ' returns False without a message.
            If Me.GridView1.FocusedRowHandle < 0 Then
                Return 0
            End If
            ArmazenaCodigoCardapio = Me.GridView1.GetRowCellDisplayText(Me.GridView1.FocusedRowHandle, "Código Produto")
            FrmQuantidade = Me.GridView1.GetRowCellDisplayText(Me.GridView1.FocusedRowHandle, "Quantidade")
            Return True
        Catch b As Exception
            MsgBox(b.Message)
        End Try
    End Function

    Private Sub CarregaItem()
        Try
            ' Asks before replacing a component that is being typed, because loading overwrites
            ' every item field.
            If Me.txtCodigoProduto.Text <> "" Then
                If MsgBox("Deseja cancelar o produto atual e carregar o selecionado ?", 36, UsarCLS.paf_nome) = vbNo Then
                    Exit Sub
                End If
            End If
            If CapturaLinha() = False Then Exit Sub
            Me.txtCodigoProduto.Text = ArmazenaCodigoCardapio
            ' EncontraProduto fills the item fields from the stock table. The quantity and
            ' checkbox are then overwritten from the grid row, so the saved values win over the
            ' defaults.
            EncontraProduto(ArmazenaCodigoCardapio, False)
            Me.txtQuantidadeProduto.Text = Me.GridView1.GetRowCellDisplayText(Me.GridView1.FocusedRowHandle, "Quantidade")
            chkExibirVenda.Checked = GridView1.GetRowCellValue(Me.GridView1.FocusedRowHandle, "Exibir Venda")
            ' Selecting the whole quantity means the first keystroke replaces it when the user
            ' edits the amount.
            Me.txtQuantidadeProduto.SelectionStart = 0
            Me.txtQuantidadeProduto.SelectionLength = Me.txtQuantidadeProduto.Text.Length
            FrmEvento()
        Catch b As Exception
            MsgBox(b.Message)
        End Try
    End Sub

    Private Sub GridView1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridView1.KeyDown
        Try
            Select Case e.KeyCode
                ' 13 is Enter, which loads the focused row for editing. 46 is Delete, which
                ' removes the row unless the form is locked.
                Case 13
                    e.Handled = False
                    CarregaItem()
                Case 46
                    If FrmBloked Then
                        e.Handled = False
                        Exit Sub
                    End If
                    ComposiçãoDeleteUm()
                    e.Handled = False
            End Select
        Catch b As Exception
        End Try
    End Sub


    ''' <summary>
    ''' Deletes the focused grid row from the composite's list for the current store and reloads the
    ''' grid. Silent exits and denied or cancelled actions all give False.
    ''' </summary>
    Private Function ComposiçãoDeleteUm() As Boolean
        Try
            ComposiçãoDeleteUm = False

            If GridView1.DataRowCount = 0 Then
                Exit Function
            End If

            If Me.txtCodigoComposto.Text = "" Then
                MsgBox("Selecione um produto para excluir a composição !", 48, UsarCLS.paf_nome)
                Exit Function
            End If
            If UsarCLS.acessoConfirma("CADASTRO DE COMPOSIÇÕES", UsarCLS.ConfigUsuarioCodigo, "", 0, 0, 1, 0, True) = False Then Return 0
            If MsgBox("Excluir este item ?", 36, UsarCLS.paf_nome) = vbNo Then
                Return False
            End If
            ' The grid's "Código Produto" value is matched against the "Código Composição" column,
            ' together with the composite code and store, so only that one component row is
            ' removed.
            If UsarCLS.QueryExecuteBD(UsarCLS.ConexaoDados, "DELETE FROM [Composições] WHERE [Código Composição] = " & crtNumero(Me.GridView1.GetRowCellDisplayText(Me.GridView1.FocusedRowHandle, "Código Produto")) & " AND [Código Composto] = " & crtNumero(txtCodigoComposto.Text) & " AND [Loja] = " & crtNumero(UsarCLS.ConfigLoja), UsarCLS.TemWEB) = False Then
                Exit Function
            End If
            If CarregaGrade("Execute Composicao_Select " & UsarCLS.Formata_Numerico_Dados(Me.txtCodigoComposto.Text) & "," & UsarCLS.Formata_Numerico_Dados(UsarCLS.ConfigLoja)) = True Then
                Return True
            Else
                Exit Function
            End If
        Catch b As Exception
            MsgBox(b.Message)
        End Try
    End Function

    ''' <summary>
    ''' Looks up a product in the current store's stock. With Composto set, the lookup is restricted
    ''' to products flagged as composite, and the product is loaded as the header with its
    ''' components and preparation text. Otherwise, it fills only the component fields.
    ''' </summary>
    Private Function EncontraProduto(ByVal CodigoProduto As String, ByVal Composto As Boolean) As Boolean
        Try
            EncontraProduto = False
            Dim Selecao As String
            If Composto Then
                Selecao = "SELECT * FROM [Estoque] WHERE [Código Produto] = " & crtNumero(CodigoProduto) & " AND [Loja] = " & crtNumero(UsarCLS.ConfigLoja) & " AND [Produto Composto] = 1"
            Else
                Selecao = "SELECT * FROM [Estoque] WHERE [Código Produto] = " & crtNumero(CodigoProduto) & " AND [Loja] = " & crtNumero(UsarCLS.ConfigLoja)
            End If
            ' Retorno1..Retorno8 receive the listed columns in order. Code, name, group, subgroup,
            ' unit and purchase price (slots 1, 2, 3, 4, 6 and 7) are used below; the supplier and
            ' "Dividido por" slots are left unread.
            If UsarCLS.CampoOptional(UsarCLS.ConexaoDados, Selecao, UsarCLS.TemWEB, False, "Código Produto", "Nome Produto", "Grupo", "Subgrupo", "Fornecedor", "Unidade", "Preço Compra", "Dividido por", _
                    "", "", "", "", "", "", "", "", "", "", _
                    "", "", "", "", "", "", "", "", "", "", _
                    "", "", "", "", "", "", "", "", "", "", _
                    "", "", "", "", "", "", "", "", "", "", _
                    "", "", "", "", "", "", "", "", "", "", _
                    "", "") = False Then
                MsgBox("Produto não encontrado !", 48, UsarCLS.paf_nome)
                ' A missing composite leaves focus on the composite code. A missing component
                ' refocuses the product code field with the True option of LimpaeFoco.
                If Composto Then
                    LimpaeFoco(txtCodigoComposto, False)
                Else
                    LimpaeFoco(Me.txtCodigoProduto, True)
                End If
                Exit Function
            End If
            If Composto Then
                ' The recipe text is cleared first so a previous composite's text doesn't stay if
                ' the preparation lookup returns nothing.
                EmBranco(txtReceita)
                ' The header is copied from Retorno before the preparation lookup below reuses
                ' Retorno1.
                Me.txtCodigoComposto.Text = UsarCLS.Retorno1
                Me.txtNomeComposto.Text = UsarCLS.Retorno2
                Me.txtGrupoComposto.Text = UsarCLS.Retorno3
                Me.txtSubgrupoComposto.Text = UsarCLS.Retorno4
                Me.txtUnidadeComposto.Text = UsarCLS.Retorno6
                Me.txtCustoComposto.Text = FormataPreco(UsarCLS.Retorno7)
                ' When the component grid can't be loaded, the function returns False and leaves
                ' the header filled but the item fields still locked.
                If CarregaGrade("Execute Composicao_Select " & crtNumero(CodigoProduto) & "," & crtNumero(UsarCLS.ConfigLoja)) = False Then
                    Exit Function
                End If
                Call FrmErase(False)
                If UsarCLS.CampoOptional(UsarCLS.ConexaoDados, "Execute Modo_Preparo_Select " & crtNumero(Me.txtCodigoComposto.Text) & "," & crtNumero(UsarCLS.ConfigLoja), UsarCLS.TemWEB, False, "Modo Preparo", _
                        "", "", "", "", "", "", "", "", "", "", _
                        "", "", "", "", "", "", "", "", "", "", _
                        "", "", "", "", "", "", "", "", "", "", _
                        "", "", "", "", "", "", "", "", "", "", _
                        "", "", "", "", "", "", "", "", "", "", _
                        "", "", "", "", "", "", "", "", "") = True Then
                    Me.txtReceita.Text = UsarCLS.Retorno1
                End If
                ' The item fields are unlocked only after a composite is fully loaded, so
                ' components can't be entered without one.
                CampoEnabled(False)
                If FrmBloked = False Then LimpaeFoco(txtCodigoProduto, False)
            Else
                Me.txtCodigoProduto.Text = UsarCLS.Retorno1
                Me.txtNomeProduto.Text = UsarCLS.Retorno2
                Me.txtGrupo.Text = UsarCLS.Retorno3
                Me.txtSubgrupoItem.Text = UsarCLS.Retorno4
                Me.txtUnidadeCompra.Text = UsarCLS.Retorno6
                Me.txtCustoProduto.Text = FormataPreco(UsarCLS.Retorno7)
                ' After a component is found, focus moves to the quantity, the next value the user
                ' needs to fill in.
                LimpaeFoco(txtQuantidadeProduto, False)
            End If
            Return True
        Catch b As Exception
            MsgBox(b.Message)
        End Try
    End Function

End Class
