' Maintains the identification codes attached to one product of the current store. The operator
' picks a product by typing its code or choosing it from the menu lookup with F2, and the grid
' then shows that product's existing codes. The text box and action button insert a new code or
' rename the selected one, and Delete on the grid removes one. The fields rowID and identID hold
' the selected grid row and record id, with Integer.MinValue meaning nothing is selected; a
' double-click fills them and switches to edit mode. Every write is checked by Validacao first,
' and every write handler ends by reloading the product and resetting the selection.
Imports ClassesMisterChefNet
Imports ClassesMisterChefNet.Configuracoes

Public Class FRM_Identificadores

    ''' <summary>
    ''' Grid row handle of the record chosen for edit or delete; Integer.MinValue means no row is
    ''' selected.
    ''' </summary>
    Dim rowID As Integer = Integer.MinValue
    ''' <summary>
    ''' Database id (ID_IDENT) of the selected record. Any value other than Integer.MinValue makes
    ''' the save handlers update instead of insert.
    ''' </summary>
    Dim identID As Integer = Integer.MinValue
    ''' <summary>
    ''' Set by the caller. When it is "FRM_Abertura_Principal", an invalid product code leaves the
    ''' form open instead of closing it.
    ''' </summary>
    Public FormChamada As String = String.Empty

    ''' <summary>
    ''' The skin assembly is registered before any content is loaded. If LoadPage fails, the form
    ''' closes itself straight away.
    ''' </summary>
    Private Sub FRM_Identificadores_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            DevExpress.Skins.SkinManager.Default.RegisterAssembly(GetType(DevExpress.UserSkins.FcamaraMisterChefSkindefault).Assembly)

            If LoadPage() = False Then
                Me.Close()
                Exit Sub
            End If

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me)
        End Try

    End Sub

    ''' <summary>
    ''' Any edit of the product code clears the product details and the grid, so codes of one
    ''' product can never be saved against another.
    ''' </summary>
    Private Sub txtCodProd_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCodProd.TextChanged
        Try

            LimparTela()

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Enter loads the typed code. F2 opens the menu lookup, which leaves the chosen code in the
    ''' shared ArmazenaCodigoCardapio.
    ''' </summary>
    Private Sub txtCodProd_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCodProd.KeyDown
        Try

            If e.KeyCode = Keys.Enter Then

                e.Handled = False
                CarregaProduto(txtCodProd.Text)

            ElseIf e.KeyCode = Keys.F2 Then

                TelaCardapio(1, "Identificacao", True, Config.TemWEB, "", False, "", 0, False)

                ' An empty result means the lookup was closed without a choice, so the current
                ' screen is left untouched.
                If SeVazio(ArmazenaCodigoCardapio) = True Then
                    e.Handled = False
                    Exit Sub
                Else
                    txtCodProd.Text = ArmazenaCodigoCardapio
                    CarregaProduto(ArmazenaCodigoCardapio)
                    e.Handled = False
                End If

            End If

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' The Delete key on the grid removes the focused record once the operator confirms.
    ''' </summary>
    Private Sub grdIdentificadores_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles gridControl.KeyUp
        Try

            If e.KeyCode = System.Windows.Forms.Keys.Delete Then

                If MontaMsgBox("Confirma remoção do item selecionado?", MsgBoxStyle.YesNo, Config.paf_nome) = vbYes Then

                    ' Errors in select or delete are swallowed here, so the Finally block still
                    ' reloads the grid and clears the selection.
                    Try
                        SelecionarRegistro()
                        ExcluirRegistro()

                    Catch ex As Exception

                    Finally
                        CarregaProduto(txtCodProd.Text)
                        RemoverReferencia()

                    End Try
                End If
                e.Handled = False
            End If

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me)
        End Try
    End Sub

    Private Sub btnMenuOperacoesGravar_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuOperacoesGravar.ItemClick
        Try

            If grdIdentificadores.RowCount > 0 And identID <> Integer.MinValue Then
                If MontaMsgBox("Confirma alteração do item selecionado?", MsgBoxStyle.YesNo, Config.paf_nome) = vbYes Then
                    AtualizarRegistro()
                    ' Exit Sub still runs the Finally block. Answering No to the prompt therefore
                    ' also reloads the product and drops the pending edit.
                    Exit Sub
                End If
            Else
                InserirRegistro()
            End If

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me)

        Finally
            CarregaProduto(txtCodProd.Text)
            RemoverReferencia()

        End Try
    End Sub

    Private Sub btnMenuOperacoesCancelar_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuOperacoesCancelar.ItemClick
        Try

            If MontaMsgBox("Deseja cancelar a edição do registro selecionado?", MsgBoxStyle.YesNo, Config.paf_nome) = vbYes Then
                RemoverReferencia()
            End If

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Selects which set of checks Validacao applies before a write.
    ''' </summary>
    Public Enum IdentificadorAcao As Integer
        Incluir = 0
        Editar = 1
        Excluir = 2
    End Enum

    ''' <summary>
    ''' Returns True only when the requested write may proceed. Each rejection shows its own
    ''' message, and an exception is logged and leaves the result False.
    ''' </summary>
    Private Function Validacao(ByVal acao As IdentificadorAcao) As Boolean

        Validacao = False

        Try
            Dim ds As New DataSet
            Dim strSql As String

            Select Case acao

                Case IdentificadorAcao.Incluir

                    If txtCodIdentificador.Text = "" Then
                        MsgBox("Necessário informar código de identificação a ser incluído", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, Config.paf_nome)
                        Exit Function
                    Else
                        ' The stored procedure is called with store, product and code. Any
                        ' returned row means the code already exists for this product.
                        strSql = "EXEC [dbo].[PRODUTO_NUMIDENT_SELECT] "
                        strSql &= crtNumero(ClasseFuncoesGerais.ConfigLoja)
                        strSql &= "," & crtNumero(txtCodProd.Text.Trim)
                        strSql &= "," & crtTexto(txtCodIdentificador.Text.Trim)
                        ds = ComCLS.RetornaDataSet(Config.ConexaoDados, strSql.ToString, Config.TemWEB, True)

                        If ds.Tables(0).Rows.Count > 0 Then
                            MsgBox("Código informado já existente para o produto especificado!", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, Config.paf_nome)
                            Exit Function
                        Else
                            Validacao = True
                            Exit Function
                        End If
                    End If

                Case IdentificadorAcao.Editar
                    If txtCodIdentificador.Text = "" Then
                        MsgBox("Necessário informar um código válido para atualização!", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, Config.paf_nome)
                        Exit Function
                    Else
                        strSql = "EXEC [dbo].[PRODUTO_NUMIDENT_SELECT] "
                        strSql &= "@COD_LOJA = " & Formata_Texto_Dados(ClasseFuncoesGerais.ConfigLoja.ToString)
                        strSql &= ", @COD_PRODUTO = " & Formata_Texto_Dados(txtCodProd.Text.Trim)
                        strSql &= ", @COD_IDENT = " & Formata_Texto_Dados(txtCodIdentificador.Text.Trim)
                        ' This call passes named parameters with @IDENTICO = 1, unlike the
                        ' positional call used for inclusion.
                        strSql &= ", @IDENTICO = 1"

                        Dim dt As DataTable = ComCLS.CarregaDropGrid(Config.ConexaoDados, strSql.ToString)

                        If dt.Rows.Count > 0 Then
                            With dt.Rows(0)
                                ' A match is allowed when it is the record being edited. For
                                ' example, saving code A1 on record 7 passes if A1 belongs to
                                ' record 7, but fails if it belongs to record 9.
                                If Convert.ToInt32(.Item("ID_IDENT")) <> identID Then
                                    MsgBox("Código informado já cadastrado para outro item deste produto!", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, Config.paf_nome)
                                    Exit Function
                                End If
                            End With
                        End If
                        Validacao = True
                        Exit Function
                    End If

                Case IdentificadorAcao.Excluir
                    ' A code already linked to an order cannot be deleted; any returned row blocks
                    ' the deletion.
                    strSql = "EXEC [dbo].[PEDIDO_NUMIDENT_Existe] "
                    strSql += Formata_Texto_Dados(identID)
                    ds = ComCLS.RetornaDataSet(Config.ConexaoDados, strSql.ToString, Config.TemWEB, True)

                    If ds.Tables(0).Rows.Count > 0 Then
                        MsgBox("Identificador já foi vinculado a pedido e não pode ser excluído!", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, Config.paf_nome)
                        Exit Function
                    Else
                        Validacao = True
                        Exit Function
                    End If

            End Select

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me)
        End Try
    End Function

    ''' <summary>
    ''' Prepares the form from shared state set by the caller and returns False only if an exception
    ''' occurs.
    ''' </summary>
    Private Function LoadPage() As Boolean

        LoadPage = False

        Try

            ' Clears any code left by an earlier menu lookup, so an F2 with no choice is seen as
            ' empty.
            ArmazenaCodigoCardapio = Nullo

            LimparTela()

            ' Setting the text fires TextChanged, which clears the screen before the product is
            ' loaded.
            txtCodProd.Text = CompostoProdutoLOAD

            If CompostoProdutoLOAD <> "" Then
                CarregaProduto(CompostoProdutoLOAD)
            End If

            LoadPage = True

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, ex.Message, True)
        End Try
    End Function

    ''' <summary>
    ''' Binds the grid to the result of the given SQL through GridLoadModulo and returns whether
    ''' that succeeded.
    ''' </summary>
    Private Function CarregaGrid(ByVal Selecao As String) As Boolean

        CarregaGrid = False

        Try

            If GridLoadModulo(Config.ConexaoDados, gridControl, Selecao, Config.TemWEB) = True Then
                CarregaGrid = True
            End If

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, ex.Message, True)
        End Try
    End Function

    ''' <summary>
    ''' Looks up the product and, if found, fills the header fields and the grid. It returns True
    ''' only when both steps succeed.
    ''' </summary>
    Private Function CarregaProduto(ByVal CodigoProduto As String) As Boolean

        CarregaProduto = False

        Try
            ' Only products of the current store that have PERMITE_NUMIDENTIFICACAO = 1 are
            ' accepted. Any other code is treated as nonexistent.
            Dim strSql As String = "SELECT [Código Produto], [Nome Produto], [Unidade], [Grupo], [Subgrupo] FROM [Estoque] WHERE [Código Produto] = " & crtNumero(CodigoProduto) & " AND [Loja] = " & crtNumero(ClasseFuncoesGerais.ConfigLoja) & " AND PERMITE_NUMIDENTIFICACAO = 1"
            If ComCLS.CampoOptional(Config.ConexaoDados, strSql, Config.TemWEB, False, "Código Produto", "Nome Produto", "Grupo", "Subgrupo", "Unidade") = True Then

                ' The product code is written first because changing it fires TextChanged, which
                ' clears the fields. Retorno1 to Retorno5 follow the order of the names passed
                ' above, not the SELECT order, so Retorno3 is Grupo and Retorno5 is Unidade.
                txtCodProd.Text = ComCLS.Retorno1
                txtNmProd.Text = ComCLS.Retorno2
                txtGrpProd.Text = ComCLS.Retorno3
                txtSubgProd.Text = ComCLS.Retorno4
                txtUndProd.Text = ComCLS.Retorno5
                txtCodIdentificador.Text = ""
                txtCodIdentificador.Focus()

                ' Calling the same procedure with only store and product fills the grid with the
                ' product's codes.
                Dim selecao As String = "EXEC [dbo].[PRODUTO_NUMIDENT_SELECT] " & crtNumero(ClasseFuncoesGerais.ConfigLoja) & ", " & crtNumero(CodigoProduto)

                If CarregaGrid(selecao) = False Then
                    Exit Function
                Else
                    btnAcao.Enabled = True
                    CarregaProduto = True
                End If
            Else
                MsgBox("Produto inexistente ou não permite identificação por código!", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, Config.paf_nome)

                ' When opened from another form, a rejected product ends the session. The shared
                ' product code is cleared, so the next opening starts empty.
                If FormChamada <> "FRM_Abertura_Principal" Then

                    CompostoProdutoLOAD = VazioTxt
                    Me.Close()
                    Exit Function
                End If
            End If

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, ex.Message, True)
        End Try
    End Function

    ''' <summary>
    ''' Inserts the typed code for the current product, recording the user name, after the duplicate
    ''' check passes.
    ''' </summary>
    Private Function InserirRegistro() As Boolean

        Try
            If Validacao(IdentificadorAcao.Incluir) = True Then

                Dim sql As String = String.Empty
                sql = "EXEC [dbo].[PRODUTO_NUMIDENT_INSERT] "
                sql &= crtNumero(ClasseFuncoesGerais.ConfigLoja)
                sql &= "," & crtNumero(txtCodProd.Text)
                sql &= "," & crtTexto(txtCodIdentificador.Text.Trim)
                sql &= "," & crtTexto(Config.ConfigUsuarioNome)

                If ClasseFuncoesGerais.InserirAtualizaRegistro(Config.ConexaoDados, sql, Config.TemWEB) = False Then
                    Exit Function
                End If
            End If

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, ex.Message, True)
        End Try
    End Function

    ''' <summary>
    ''' Renames the selected record. The status shown in the grid is sent back unchanged, along with
    ''' the user name and the new code.
    ''' </summary>
    Private Function AtualizarRegistro() As Boolean

        Try
            If Validacao(IdentificadorAcao.Editar) = True Then

                Dim status As String = grdIdentificadores.GetRowCellDisplayText(rowID, "COD_STATUS")
                ' The id is read again from the grid row selected earlier. The display text is
                ' converted implicitly to Integer.
                identID = grdIdentificadores.GetRowCellDisplayText(rowID, "ID_IDENT")

                Dim sql As String = "EXEC [dbo].[PRODUTO_NUMIDENT_UPDATE] "
                sql &= Formata_Texto_Dados(identID.ToString)
                sql &= "," & Formata_Texto_Dados(status.ToString)
                sql &= "," & Formata_Texto_Dados(Config.ConfigUsuarioNome.ToString)
                sql &= "," & Formata_Texto_Dados(txtCodIdentificador.Text.Trim)

                If ClasseFuncoesGerais.InserirAtualizaRegistro(Config.ConexaoDados, sql, Config.TemWEB) = False Then
                    Exit Function
                End If
            End If

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, ex.Message, True)
        End Try
    End Function

    ''' <summary>
    ''' Deletes the selected record unless it is already linked to an order.
    ''' </summary>
    Private Sub ExcluirRegistro()

        Try
            If Validacao(IdentificadorAcao.Excluir) = True Then
                identID = CInt(grdIdentificadores.GetRowCellDisplayText(rowID, "ID_IDENT"))

                Dim sql As String = "EXEC [dbo].[PRODUTO_NUMIDENT_DELETE] " & crtNumero(identID)

                If BancoDados.Util.DBUtil.QueryExecuteBD(Config.ConexaoDados, sql, Config.TemWEB, True, False) = False Then
                    Exit Sub
                End If
            End If

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, ex.Message, True)
        End Try
    End Sub

    ''' <summary>
    ''' Empties every product field and the grid, and disables the action button until a product is
    ''' loaded again.
    ''' </summary>
    Private Sub LimparTela()
        gridControl.DataSource = Nothing
        txtGrpProd.Text = String.Empty
        txtNmProd.Text = String.Empty
        txtSubgProd.Text = String.Empty
        txtUndProd.Text = String.Empty
        txtCodIdentificador.Text = String.Empty
        btnAcao.Enabled = False
    End Sub

    ''' <summary>
    ''' Captures the focused grid row and its record id. If reading fails, the error is logged and
    ''' the selection is reset, which falls back to insert mode.
    ''' </summary>
    Private Sub SelecionarRegistro()

        Try
            Me.rowID = grdIdentificadores.FocusedRowHandle

            ' A focused handle equal to the sentinel leaves identID unchanged.
            If rowID = Integer.MinValue Then Exit Sub

            identID = CInt(grdIdentificadores.GetRowCellDisplayText(rowID, "ID_IDENT"))

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, ex.Message, True)
            RemoverReferencia()
        End Try
    End Sub

    ''' <summary>
    ''' Returns the form to insert mode: it clears the selection, restores the button caption and
    ''' empties the code box for the next entry.
    ''' </summary>
    Private Sub RemoverReferencia()
        rowID = Integer.MinValue
        identID = Integer.MinValue
        btnAcao.Text = "Gravar"
        txtCodIdentificador.Text = String.Empty
        txtCodIdentificador.Focus()
    End Sub

    ''' <summary>
    ''' Switches to edit mode and copies the row's current code into the text box, where it can be
    ''' changed and saved.
    ''' </summary>
    Private Sub grdIdentificadores_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grdIdentificadores.DoubleClick
        Try
            btnAcao.Text = "Editar"
            SelecionarRegistro()

            txtCodIdentificador.Text = grdIdentificadores.GetRowCellDisplayText(rowID, "COD_IDENT")

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me)
        End Try
    End Sub

    Private Sub btnAcao_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAcao.Click
        Try

            ' With rows present and a record selected, the action is an update that needs
            ' confirmation; otherwise the typed code is inserted. The Finally block reloads the
            ' grid either way, even after Exit Sub.
            If grdIdentificadores.RowCount > 0 And identID <> Integer.MinValue Then
                If MontaMsgBox("Confirma alteração do item selecionado?", MsgBoxStyle.YesNo, Config.paf_nome) = vbYes Then
                    AtualizarRegistro()
                    Exit Sub
                End If
            Else
                InserirRegistro()
            End If

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me)

        Finally
            CarregaProduto(txtCodProd.Text)
            RemoverReferencia()

        End Try
    End Sub

    ''' <summary>
    ''' Closing through this handler clears the shared product code, so the next opening of the form
    ''' starts without a product.
    ''' </summary>
    Private Sub btnFim_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFim.ItemClick

        Try

            If MontaMsgBox("Deseja realmente sair?", MsgBoxStyle.YesNo, Config.paf_nome) = vbYes Then
                CompostoProdutoLOAD = VazioTxt
                Me.Close()
            End If

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me)
        End Try
    End Sub

    Private Sub btnMenuOperacoesExcluir_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)

    End Sub

    ''' <summary>
    ''' Escape reuses the exit handler, including its confirmation prompt; that handler ignores the
    ''' Nothing arguments.
    ''' </summary>
    Private Sub FRM_Identificadores_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            btnFim_ItemClick(Nothing, Nothing)
        End If
    End Sub
End Class
