' Keeps the list of add-on products linked to a main product in the current store, held in the
' [Adicionais] table by main product, add-on code and store. The user loads the main product in
' the top fields, which fills the grid through Adicional_Select, then loads an add-on in the lower
' fields and presses Enter to insert it. Deleting one row, deleting all rows and copying the list
' to another product or to other stores each reload the grid afterwards. The FrmBloked flag is set
' once at load and is read by several handlers to disable editing. TextChanged handlers clear
' dependent fields, so the details shown always belong to the code that was typed.
Imports DevExpress.UserSkins
Imports DevExpress.Skins
Imports ClassesMisterChefNet
Imports ClassesMisterChefNet.Configuracoes
Imports Util.Conversoes

Public Class FRM_Adicional

    ''' <summary>
    ''' FrmOpen stays True until the first Paint finishes. FrmBloked is set only by FrmBloqueado and
    ''' is checked by CampoEnabled, the grid Delete handler, BuscaProduto and Paint.
    ''' </summary>
    Dim FrmOpen As Boolean = True, FrmBloked As Boolean = False

    ''' <summary>
    ''' The caller sets this before showing the form. When SeZero reports it as zero the form opens
    ''' empty; otherwise FrmLoad loads it as the main product.
    ''' </summary>
    Public CodigoProduto As String

    ''' <summary>
    ''' Handles this form's Load despite its name. The skin assembly is registered before FrmLoad
    ''' runs, and the form closes itself whenever FrmLoad returns False.
    ''' </summary>
    Private Sub FRM_Composicoes_Load(sender As Object, e As System.EventArgs) Handles Me.Load

        Try

            SkinManager.Default.RegisterAssembly(GetType(DevExpress.UserSkins.FcamaraMisterChefSkindefault).Assembly)

            If FrmLoad() = False Then

                Me.Close()

                Exit Sub

            End If

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Returns False when the configuration lookup fails, or when an exception occurs, because the
    ''' Catch leaves the value set by the first line. On False the Load handler closes the form.
    ''' </summary>
    Private Function FrmLoad() As Boolean

        FrmLoad = False

        Try

            FrmLimpa()

            ' Reads one column from the configuration table on the MDB connection. A failed lookup
            ' aborts the load.
            If FuncoesDados.ComCLS.ProcuraCampoBD1("Bloqueia Especial", Configuracoes.Config.ConexaoMDB, "SELECT [Bloqueia Especial] FROM [Configurações Controles]", False, True) = False Then Return False
            ' Retorno1 holds the value just read. The lock applies only when that value is true
            ' and the user code is not "9999", so user "9999" always keeps full access.
            If Converters.CBool2(FuncoesDados.ComCLS.Retorno1) And Config.ConfigUsuarioCodigo <> "9999" Then FrmBloqueado()

            ' When no product was passed in, the form opens empty and the load still counts as
            ' successful.
            If FuncoesDados.SeZero(Me.CodigoProduto) = True Then Return True

            ' BuscaProduto with Composto set to True fills the main fields and the grid exactly as
            ' if the user had typed this code and pressed Enter.
            txtCodigoComposto.Text = Me.CodigoProduto
            BuscaProduto(txtCodigoComposto.Text, True)

            Return True

        Catch ex As Exception

            MsgBox(ex.Message)

        End Try

    End Function

    ''' <summary>
    ''' Returns the form to its starting state: empty grid, all fields cleared and the main code
    ''' field ready for input.
    ''' </summary>
    Private Sub FrmLimpa()

        Try

            GridControl1.DataSource = Nothing
            FrmErase(True)
            FuncoesDados.LimpaeFoco(txtCodigoComposto, False)

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Completo True clears the main product fields as well and sets the add-on code field
    ''' read-only through CampoEnabled(True). False clears only the add-on fields and is used after
    ''' an insert and after a main product loads, so the next add-on can be typed.
    ''' </summary>
    Private Sub FrmErase(ByVal Completo As Boolean)

        Try

            If Completo = True Then

                ' If this assignment changes the text, txtCodigoComposto_TextChanged also runs and
                ' empties the grid.
                Me.txtCodigoComposto.Text = FuncoesDados.Nullo
                Me.txtNomeComposto.Text = FuncoesDados.Nullo
                Me.txtCustoComposto.Text = FuncoesDados.Nullo
                Me.txtGrupoComposto.Text = FuncoesDados.Nullo
                Me.txtSubgrupoComposto.Text = FuncoesDados.Nullo
                Me.txtUnidadeComposto.Text = FuncoesDados.Nullo

                CampoEnabled(True)

                FuncoesDados.LimpaeFoco(txtCodigoComposto, False)

            End If

            Me.txtCodigoProduto.Text = FuncoesDados.Nullo
            Me.txtCustoProduto.Text = FuncoesDados.Nullo
            Me.txtGrupo.Text = FuncoesDados.Nullo
            Me.txtNomeProduto.Text = FuncoesDados.Nullo
            Me.txtSubgrupoItem.Text = FuncoesDados.Nullo
            Me.txtUnidadeCompra.Text = FuncoesDados.Nullo

        Catch ex As Exception

            MsgBox(ex.Message)

        End Try

    End Sub

    ''' <summary>
    ''' True sets the add-on code field read-only while no main product is loaded. False makes it
    ''' editable and moves focus there. The method does nothing when the form is blocked, because
    ''' FrmBloqueado has already disabled those fields.
    ''' </summary>
    Private Sub CampoEnabled(ByVal ValorEnabled As Boolean)

        Try

            If FrmBloked = False Then


                Me.txtCodigoProduto.ReadOnly = ValorEnabled

                If ValorEnabled = False Then FuncoesDados.LimpaeFoco(txtCodigoProduto, False)

            End If

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Inserts the loaded add-on for the loaded main product. It checks in order that an add-on
    ''' name is present (meaning its lookup succeeded), that the two codes differ, and that the grid
    ''' does not already list the code. It then inserts, reloads the grid and clears the add-on
    ''' fields. It returns True only when every step succeeds.
    ''' </summary>
    Private Function ProdutoEspecial() As Boolean

        ProdutoEspecial = False

        Try

            If FuncoesDados.SeVazio(Me.txtNomeProduto.Text) = True Then

                MsgBox("Escolha um produto para adicionar !", MsgBoxStyle.Exclamation, Config.paf_nome)

                FuncoesDados.LimpaeFoco(txtCodigoProduto, False)

                Exit Function

            End If

            ' The codes are compared after CDbl2 conversion, not as text.
            If FuncoesDados.CDbl2(txtCodigoComposto.Text) = FuncoesDados.CDbl2(txtCodigoProduto.Text) Then

                MsgBox("O produto nao pode ser adcional dele mesmo !", MsgBoxStyle.Exclamation, Config.paf_nome)

                FuncoesDados.LimpaeFoco(txtCodigoProduto, True)

                Exit Function

            End If

            ' A code already present in the "Código Adicional" column of the grid is not inserted
            ' again.
            If FuncoesDados.ItemGridView(Me.GridView1, "Código Adicional", txtCodigoProduto.Text, True) = True Then

                ProdutoEspecial = False

                Exit Function

            End If

            ' Each insert records the store, the user name and the current time.
            If FuncoesDados.ComCLS.ProdutoEspecialInsert(Config.ConexaoDados, txtCodigoComposto.Text, txtCodigoProduto.Text, ClasseFuncoesGerais.ConfigLoja, Config.ConfigUsuarioNome, Now, Config.TemWEB) = False Then

                ProdutoEspecial = False

                Exit Function

            End If

            ' The grid is reloaded from the database, not appended in memory, so it shows what was
            ' actually stored.
            If CarregaGrade("Execute Adicional_Select " & FuncoesDados.crtNumero(txtCodigoComposto.Text) & "," & FuncoesDados.crtNumero(ClasseFuncoesGerais.ConfigLoja)) = False Then

                ProdutoEspecial = False

                Exit Function


            End If

            ' Keeps the main product loaded so that several add-ons can be entered one after
            ' another.
            FrmErase(False)

            FuncoesDados.LimpaeFoco(txtCodigoProduto, False)

            ProdutoEspecial = True

        Catch ex As Exception

            MsgBox(ex.Message)

        End Try

    End Function

    ''' <summary>
    ''' The flag is set first so that later calls to CampoEnabled, BuscaProduto and the Delete key
    ''' see it. Three menu items and every add-on field are disabled, but the main code field stays
    ''' usable, so a blocked user can still view lists.
    ''' </summary>
    Private Sub FrmBloqueado()

        Try

            FrmBloked = True

            FuncoesDados.BloqueiaMenu(Me.btnMenuCopiarProduto)
            FuncoesDados.BloqueiaMenu(Me.btnMenuCopiarLoja)
            FuncoesDados.BloqueiaMenu(Me.btnMenuOperacoesExcluir)

            Me.txtCodigoProduto.Enabled = False
            Me.txtCustoProduto.Enabled = False
            Me.txtGrupo.Enabled = False
            Me.txtNomeProduto.Enabled = False
            Me.txtSubgrupoItem.Enabled = False
            Me.txtUnidadeCompra.Enabled = False

        Catch ex As Exception

        End Try


    End Sub

    ''' <summary>
    ''' Escape closes the form from anywhere, since this handler is on the form itself.
    ''' </summary>
    Private Sub FRM_Composicoes_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        Try

            If e.KeyCode = Keys.Escape Then

                FrmClose()

                e.Handled = False

                Exit Sub

            End If

        Catch ex As Exception

        End Try

    End Sub

    Private Sub FrmClose()

        Try

            Me.Close()

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Returns the result of GridLoadModulo, which fills GridControl1 from the given command. An
    ''' exception shows its message and returns False.
    ''' </summary>
    Private Function CarregaGrade(ByVal Comando As String) As Boolean

        CarregaGrade = False

        Try

            If FuncoesDados.GridLoadModulo(Config.ConexaoDados, Me.GridControl1, Comando, Config.TemWEB) = True Then

                CarregaGrade = True

            Else

                CarregaGrade = False

            End If

        Catch ex As Exception

            MsgBox(ex.Message)

        End Try

    End Function

    ''' <summary>
    ''' The Delete key on the grid removes the focused add-on, and it has no effect while the form
    ''' is blocked.
    ''' </summary>
    Private Sub GridView1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridView1.KeyDown

        Try

            If e.KeyCode = Keys.Delete Then

                If FrmBloked = True Then

                    e.Handled = False

                    Exit Sub

                Else

                    EspecialDeleteItem()

                    e.Handled = False

                    Exit Sub

                End If

            End If

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Deletes only the focused row's add-on. The steps run in order: the grid must have rows, a
    ''' main product must be loaded, the access check for "CADASTRO DE ADICIONAIS" must pass, and a
    ''' confirmation whose default button is No must be accepted. Only then does it delete and
    ''' reload.
    ''' </summary>
    Private Function EspecialDeleteItem() As Boolean

        EspecialDeleteItem = False

        Try

            If GridView1.DataRowCount = 0 Then

                EspecialDeleteItem = False

                Exit Function

            End If

            If FuncoesDados.SeVazio(Me.txtCodigoComposto.Text) = True Then

                MsgBox("Selecione um produto para excluir os adicionais !", MsgBoxStyle.Exclamation, Config.paf_nome)

                Exit Function

            End If

            If FuncoesDados.ComCLS.acessoConfirma("CADASTRO DE ADICIONAIS", Config.ConfigUsuarioCodigo, "", 0, 0, 1, 0, True) = False Then

                EspecialDeleteItem = False

                Exit Function


            End If


            If MsgBox("Confirma a exclusão deste item ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2, Config.paf_nome) = MsgBoxResult.No Then

                EspecialDeleteItem = False

                Exit Function

            End If

            ' The key is built from the main code, the focused row's "Código Adicional" display
            ' text and the current store, so only that one pair in this store is removed.
            If ClassesMisterChefNet.BancoDados.Util.DBUtil.QueryExecuteBD(Config.ConexaoDados, "DELETE FROM [Adicionais] WHERE [Código Produto] = " & Converters.crtNumero(Me.txtCodigoComposto.Text) & " AND [Código Adicional] = " & Converters.crtNumero(Me.GridView1.GetRowCellDisplayText(GridView1.FocusedRowHandle, "Código Adicional")) & " AND [Loja] = " & FuncoesDados.crtNumero(ClasseFuncoesGerais.ConfigLoja), Config.TemWEB, True, False) = False Then

                EspecialDeleteItem = False

                Exit Function

            End If

            ' Returns True only when the reload after the delete also succeeds.
            If CarregaGrade("Execute Adicional_Select " & Converters.crtNumero(Me.txtCodigoComposto.Text) & "," & Converters.crtNumero(ClasseFuncoesGerais.ConfigLoja)) = True Then

                EspecialDeleteItem = True

                Exit Function

            Else

                EspecialDeleteItem = False

                Exit Function

            End If

        Catch ex As Exception

            MsgBox(ex.Message)

        End Try

    End Function

    ''' <summary>
    ''' One lookup serves both roles, and Composto chooses which set of fields receives the results.
    ''' For example, typing 15 in the main code field and pressing Enter fills the main fields,
    ''' loads the grid with Adicional_Select 15 for the store, clears the add-on fields and opens
    ''' the add-on code field. When the lookup fails, focus returns to the field that was being
    ''' used.
    ''' </summary>
    Private Function BuscaProduto(ByVal CodigoProduto As String, ByVal Composto As Boolean) As Boolean

        BuscaProduto = False

        Try

            ' The results come back positionally in the order of the names passed: Retorno1 is
            ' Código Produto, Retorno2 is Nome Produto, Retorno3 is Grupo, Retorno4 is Subgrupo,
            ' Retorno6 is Unidade and Retorno7 is Preço Venda.
            If FuncoesDados.ComCLS.ProcuraCampos("Código Produto", "Nome Produto", "Grupo", "Subgrupo", "Fornecedor", "Unidade", "Preço Venda", "Dividido por", "", "", Config.ConexaoDados, "Execute Produto_Seleciona_Dados " & FuncoesDados.crtNumero(CodigoProduto) & "," & FuncoesDados.crtNumero(ClasseFuncoesGerais.ConfigLoja), Config.TemWEB) = False Then

                MsgBox("Produto não encontrado !", MsgBoxStyle.Exclamation, Config.paf_nome)

                If Composto = True Then

                    FuncoesDados.LimpaeFoco(txtCodigoComposto, False)

                    Exit Function

                Else

                    FuncoesDados.LimpaeFoco(txtCodigoProduto, True)

                    Exit Function

                End If


            End If

            If Composto = True Then

                ' The code is written first. If this changes the text, TextChanged blanks all the
                ' fields, and the lines below fill them again. Writing the details before the code
                ' would lose them.
                Me.txtCodigoComposto.Text = FuncoesDados.ComCLS.Retorno1
                Me.txtNomeComposto.Text = FuncoesDados.ComCLS.Retorno2
                Me.txtGrupoComposto.Text = FuncoesDados.ComCLS.Retorno3
                Me.txtSubgrupoComposto.Text = FuncoesDados.ComCLS.Retorno4
                Me.txtUnidadeComposto.Text = FuncoesDados.ComCLS.Retorno6
                ' The cost field shows Preço Venda formatted through FormataPreco.
                Me.txtCustoComposto.Text = FuncoesDados.FormataPreco(FuncoesDados.ComCLS.Retorno7)

                ' The grid is queried with the code passed in, not with the code the lookup
                ' returned.
                If CarregaGrade("Execute Adicional_Select " & FuncoesDados.crtNumero(CodigoProduto) & "," & FuncoesDados.crtNumero(ClasseFuncoesGerais.ConfigLoja)) = False Then

                    BuscaProduto = False

                    Exit Function

                End If

                ' The order matters: the add-on fields are cleared, the add-on code field is
                ' opened, and focus is set only when the form is not blocked, because the field is
                ' disabled in that case.
                FrmErase(False)

                CampoEnabled(False)

                If FrmBloked = False Then

                    FuncoesDados.LimpaeFoco(txtCodigoProduto, False)

                End If

                BuscaProduto = True

                Exit Function

            End If

            ' Same ordering as the main product: the code is written first, because its
            ' TextChanged blanks the five detail fields, and the details are written after it.
            Me.txtCodigoProduto.Text = FuncoesDados.ComCLS.Retorno1
            Me.txtNomeProduto.Text = FuncoesDados.ComCLS.Retorno2
            Me.txtGrupo.Text = FuncoesDados.ComCLS.Retorno3
            Me.txtSubgrupoItem.Text = FuncoesDados.ComCLS.Retorno4
            Me.txtUnidadeCompra.Text = FuncoesDados.ComCLS.Retorno6
            Me.txtCustoProduto.Text = FuncoesDados.FormataPreco(FuncoesDados.ComCLS.Retorno7)

            ' Focus moves to the name field, where pressing Enter triggers the insert through
            ' txtNomeProduto_KeyDown.
            FuncoesDados.LimpaeFoco(txtNomeProduto, False)

            BuscaProduto = True

        Catch ex As Exception

            MsgBox(ex.Message)

        End Try

    End Function

    ''' <summary>
    ''' Enter on a non-empty code runs the lookup. F2 opens the product picker and reads the chosen
    ''' code from ArmazenaCodigoCardapio. An empty choice leaves the form unchanged.
    ''' </summary>
    Private Sub txtCodigoComposto_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txtCodigoComposto.KeyDown

        Try

            If e.KeyCode = Keys.Enter And FuncoesDados.SeVazio(Me.txtCodigoComposto.Text) = False Then

                e.Handled = False

                BuscaProduto(Me.txtCodigoComposto.Text, True)

                Exit Sub

            End If

            If e.KeyCode = Keys.F2 Then

                FuncoesDados.TelaCardapio(1, "", False, Config.TemWEB, "", False, "", 0, False)

                If FuncoesDados.SeVazio(FuncoesDados.ArmazenaCodigoCardapio) = True Then

                    e.Handled = False

                    Exit Sub

                End If

                ' Setting the text fires TextChanged, which clears the old product before the
                ' lookup runs.
                Me.txtCodigoComposto.Text = FuncoesDados.ArmazenaCodigoCardapio

                BuscaProduto(Me.txtCodigoComposto.Text, True)

                e.Handled = False

                Exit Sub

            End If


        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' F2 here works only when a main product name is shown, so an add-on can be picked only after
    ''' a main product has loaded.
    ''' </summary>
    Private Sub txtCodigoProduto_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txtCodigoProduto.KeyDown

        Try

            If e.KeyCode = Keys.Enter And FuncoesDados.SeVazio(Me.txtCodigoProduto.Text) = False Then

                e.Handled = False

                BuscaProduto(Me.txtCodigoProduto.Text, False)

                Exit Sub

            End If

            If e.KeyCode = Keys.F2 And FuncoesDados.SeVazio(Me.txtNomeComposto.Text) = False Then

                FuncoesDados.TelaCardapio(1, "", False, Config.TemWEB, "", False, "", 0, False)

                If FuncoesDados.SeVazio(FuncoesDados.ArmazenaCodigoCardapio) = True Then

                    e.Handled = False

                    Exit Sub

                End If

                Me.txtCodigoProduto.Text = FuncoesDados.ArmazenaCodigoCardapio

                BuscaProduto(Me.txtCodigoProduto.Text, False)

                e.Handled = False

                Exit Sub

            End If


        Catch ex As Exception

            MsgBox(ex.Message)

        End Try

    End Sub

    ''' <summary>
    ''' Any edit to the main code blanks every detail field and the grid, and sets the add-on code
    ''' field read-only again. Shown data can therefore never belong to a different code until Enter
    ''' reloads it.
    ''' </summary>
    Private Sub txtCodigoComposto_TextChanged(sender As Object, e As System.EventArgs) Handles txtCodigoComposto.TextChanged

        Try

            FuncoesDados.EmBranco(Me.txtNomeComposto)
            FuncoesDados.EmBranco(Me.txtGrupoComposto)
            FuncoesDados.EmBranco(Me.txtSubgrupoComposto)
            FuncoesDados.EmBranco(Me.txtUnidadeComposto)
            FuncoesDados.EmBranco(Me.txtCustoComposto)

            FuncoesDados.EmBranco(Me.txtCustoProduto)
            FuncoesDados.EmBranco(Me.txtGrupo)
            FuncoesDados.EmBranco(Me.txtCodigoProduto)
            FuncoesDados.EmBranco(Me.txtNomeProduto)
            FuncoesDados.EmBranco(Me.txtSubgrupoItem)
            FuncoesDados.EmBranco(Me.txtUnidadeCompra)

            GridControl1.DataSource = Nothing

            CampoEnabled(True)

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Shared handler for the five add-on detail fields. Enter runs the insert, but only when an
    ''' add-on name is present.
    ''' </summary>
    Private Sub txtNomeProduto_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txtNomeProduto.KeyDown, txtGrupo.KeyDown, txtSubgrupoItem.KeyDown, txtCustoProduto.KeyDown, txtUnidadeCompra.KeyDown

        Try

            If e.KeyCode = Keys.Enter And Me.txtNomeProduto.Text <> "" Then

                ProdutoEspecial()

                e.Handled = False

                Exit Sub

            End If

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Changing the add-on code clears its details, so ProdutoEspecial rejects the insert until the
    ''' new code has been looked up.
    ''' </summary>
    Private Sub txtCodigoProduto_TextChanged(sender As Object, e As System.EventArgs) Handles txtCodigoProduto.TextChanged

        Try

            FuncoesDados.EmBranco(Me.txtCustoProduto)
            FuncoesDados.EmBranco(Me.txtGrupo)
            FuncoesDados.EmBranco(Me.txtNomeProduto)
            FuncoesDados.EmBranco(Me.txtSubgrupoItem)
            FuncoesDados.EmBranco(Me.txtUnidadeCompra)

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Removes every add-on of the main product in the current store. It runs the same guards as
    ''' the single delete: a main product, at least one grid row, the access check and a
    ''' confirmation whose default button is No.
    ''' </summary>
    Private Function EspecialDelete() As Boolean

        EspecialDelete = False

        Try

            If FuncoesDados.SeVazio(Me.txtCodigoComposto.Text) = True Then

                MsgBox("Escolha um produto para excluir seus adicionais !", MsgBoxStyle.Exclamation, Config.paf_nome)

                Exit Function

            End If

            If GridView1.DataRowCount = 0 Then

                MsgBox("Este produto não possui adicionais !", MsgBoxStyle.Exclamation, Config.paf_nome)

                Exit Function

            End If

            If FuncoesDados.ComCLS.acessoConfirma("CADASTRO DE ADICIONAIS", Config.ConfigUsuarioCodigo, "", 0, 0, 1, 0, True) = False Then

                EspecialDelete = False

                Exit Function


            End If


            If MsgBox("Confirma a exclusão de todos os adicionais desse produto ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2, Config.paf_nome) = MsgBoxResult.No Then

                EspecialDelete = False

                Exit Function

            End If

            ' Only the main product code and the store filter this delete, so add-ons of the same
            ' product in other stores remain.
            If ClassesMisterChefNet.BancoDados.Util.DBUtil.QueryExecuteBD(Config.ConexaoDados, "DELETE FROM [Adicionais] WHERE [Código Produto] = " & FuncoesDados.crtNumero(Me.txtCodigoComposto.Text) & " AND [Loja] = " & FuncoesDados.crtNumero(ClasseFuncoesGerais.ConfigLoja), Config.TemWEB, True, False) = False Then

                EspecialDelete = False

                Exit Function

            End If

            If CarregaGrade("Execute Adicional_Select " & Converters.crtNumero(Me.txtCodigoComposto.Text) & "," & Converters.crtNumero(ClasseFuncoesGerais.ConfigLoja)) = True Then

                EspecialDelete = True

                Exit Function

            Else

                EspecialDelete = False

                Exit Function

            End If

        Catch ex As Exception

            MsgBox(ex.Message)

        End Try

    End Function

    ''' <summary>
    ''' With CopyLoja False, the user picks a target product, which is validated and confirmed
    ''' before the list is copied within this store. The method then offers the multi-store step at
    ''' label 3 and asks at label 4 whether to repeat, looping back to label 1 for each further
    ''' target. With CopyLoja True, the target is the same product code and control jumps straight
    ''' to label 3 to copy to other stores only.
    ''' </summary>
    Private Function CopyEspecial(ByVal CopyLoja As Boolean) As Boolean

        CopyEspecial = False

        Try

            If FuncoesDados.SeVazio(Me.txtNomeComposto.Text) = True Then

                MsgBox("Escolha um produto para copiar !", MsgBoxStyle.Exclamation, Config.paf_nome)

                FuncoesDados.LimpaeFoco(txtCodigoComposto, False)

                Exit Function

            End If

            If Me.GridView1.RowCount = 0 Then

                MsgBox("Este produto não possui adicionais !", MsgBoxStyle.Exclamation, Config.paf_nome)

                Exit Function

            End If

            Dim i As Integer = 0, Lista_O_Resultado As String = FuncoesDados.Nullo

            If CopyLoja = False Then

1:              FuncoesDados.FrmEvento()
                ' The picker leaves its choice in ArmazenaCodigoCardapio, which every later step
                ' uses as the target code.
                FuncoesDados.TelaCardapio(1, "", False, Config.TemWEB, "", False, "", 0, False)
                FuncoesDados.FrmEvento()

            Else

                ' For the store copy, the source and target codes are the same, so only the copy
                ' to other stores runs.
                FuncoesDados.ArmazenaCodigoCardapio = Me.txtCodigoComposto.Text
                GoTo 3

            End If

            ' If the picker was closed without a choice, the copy stops and returns False.
            If FuncoesDados.SeVazio(FuncoesDados.ArmazenaCodigoCardapio) = True Then CopyEspecial = False : Exit Function

            ' Like the add-on check, the codes are compared after CDbl2 conversion.
            If FuncoesDados.CDbl2(FuncoesDados.ArmazenaCodigoCardapio) = FuncoesDados.CDbl2(Me.txtCodigoComposto.Text) Then

                MsgBox("O produto destino não pode ser o mesmo de origem !", MsgBoxStyle.Exclamation, Config.paf_nome)

                Exit Function

            End If

            ' Confirms that the target exists in this store and fetches its name for the prompt.
            ' An empty name counts as not found.
            If FuncoesDados.ComCLS.ProcuraCampoBD1("Nome Produto", Config.ConexaoDados, "Execute Produto_Seleciona_Dados " & FuncoesDados.crtNumero(FuncoesDados.ArmazenaCodigoCardapio) & "," & FuncoesDados.crtNumero(ClasseFuncoesGerais.ConfigLoja), Config.TemWEB, True) = False Then Exit Function

            If FuncoesDados.SeVazio(FuncoesDados.ComCLS.Retorno1) Then

                MsgBox("Produto não encontrado !", MsgBoxStyle.Exclamation, Config.paf_nome)

                Exit Function

            End If

            If MsgBox("Copiar os adicionais para a ficha do produto (" & FuncoesDados.ComCLS.Retorno1 & ") ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, Config.paf_nome) = MsgBoxResult.No Then Exit Function

            ' When the target already has add-ons in this store, replacing them needs a second
            ' confirmation whose default button is No.
            If FuncoesDados.ComCLS.ProcuraCampos1("Código Produto", Config.ConexaoDados, "SELECT * FROM [Adicionais] WHERE [Código Produto] = " & FuncoesDados.crtNumero(FuncoesDados.ArmazenaCodigoCardapio) & " AND [Loja] = " & FuncoesDados.crtNumero(ClasseFuncoesGerais.ConfigLoja), Config.TemWEB) = True Then

                If MsgBox("Este produto já possui adicionais, deseja substituir as atuais ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2, Config.paf_nome) = MsgBoxResult.No Then Exit Function

            End If

            ' Copies from the source product in this store to the target product in the same
            ' store.
            If FuncoesDados.ComCLS.CopyProdutoEspecial(Config.ConexaoDados, ClasseFuncoesGerais.ConfigLoja, Me.txtCodigoComposto.Text, ClasseFuncoesGerais.ConfigLoja, FuncoesDados.ArmazenaCodigoCardapio, Config.TemWEB) = False Then Exit Function

            MsgBox("Adicionais copiados !", MsgBoxStyle.Information, Config.paf_nome)

            FuncoesDados.FrmEvento()

            GoTo 3

3:          If Licenca_Multilojas = False Then

                ' Without the multi-store license, the store copy ends returning False, and the
                ' product copy goes straight to the repeat question.
                If CopyLoja = True Then

                    CopyEspecial = False

                    Exit Function

                Else

                    GoTo 4

                End If

            End If

            Dim Datatable_Retorno As New DataSet

            ' Lists the other stores whose stock contains the target code. The current store is
            ' excluded because it was handled above.
            Datatable_Retorno = FuncoesDados.ComCLS.RetornaDataSet(Config.ConexaoDados, "SELECT DISTINCT([Loja]) FROM [Estoque] WHERE [Código Produto] = " & FuncoesDados.crtNumero(FuncoesDados.ArmazenaCodigoCardapio) & " AND [Loja] NOT IN (" & FuncoesDados.crtNumero(ClasseFuncoesGerais.ConfigLoja) & ")", Config.TemWEB, True)

            ' If no other store carries the product, the store copy reports it and stops, while
            ' the product copy moves on to the repeat question.
            If Datatable_Retorno.Tables(0).Rows.Count = 0 Then

                If CopyLoja = True Then

                    MsgBox("Produto não encontrado em outra loja !", MsgBoxStyle.Exclamation, Config.paf_nome)

                    Exit Function

                Else

                    GoTo 4

                End If

            End If

            ' Declining still counts as success for the store copy. The product copy goes on to
            ' the repeat question.
            If MsgBox("Copiar os adicionais para as outras lojas no produto de mesmo código ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, Config.paf_nome) = MsgBoxResult.No Then

                If CopyLoja = True Then

                    CopyEspecial = True

                    Exit Function

                Else

                    GoTo 4

                End If

            End If

            ' Copies the source list from the current store into the target product of each listed
            ' store. The first failure stops the loop, and stores already copied keep their
            ' copies.
            For i = 0 To Datatable_Retorno.Tables(0).Rows.Count - 1

                If FuncoesDados.ComCLS.CopyProdutoEspecial(Config.ConexaoDados, ClasseFuncoesGerais.ConfigLoja, Me.txtCodigoComposto.Text, Datatable_Retorno.Tables(0).Rows(i).Item("Loja"), FuncoesDados.ArmazenaCodigoCardapio, Config.TemWEB) = False Then

                    CopyEspecial = False

                    Exit Function

                End If

            Next

            If Datatable_Retorno IsNot Nothing Then

                Datatable_Retorno.Dispose()

            End If

            MsgBox("Adicionais copiados para as outras lojas !", MsgBoxStyle.Information, Config.paf_nome)

            ' The store copy is a single pass and never reaches the repeat question.
            If CopyLoja = True Then

                CopyEspecial = True

                Exit Function

            End If
4:
            ' Answering Yes returns to label 1 with the result already set to True, so the loop
            ' runs until the user answers No or a step exits.
            If MsgBox("Deseja copiar os adicionais em outro produto ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, Config.paf_nome) = MsgBoxResult.Yes Then

                CopyEspecial = True

                GoTo 1

            End If

            CopyEspecial = True

        Catch ex As Exception

            MsgBox(ex.Message)

        End Try

    End Function

    ''' <summary>
    ''' The Finally block runs this only on the first paint. When a main product was preloaded and
    ''' the form is not blocked, focus goes to the add-on code field.
    ''' </summary>
    Private Sub FRM_Adicional_Paint(sender As Object, e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint

        Try

            If FrmOpen = True AndAlso (FuncoesDados.SeVazio(Me.txtCodigoComposto.Text) = False And FrmBloked = False) Then FuncoesDados.LimpaeFoco(txtCodigoProduto, False)

        Catch ex As Exception

        Finally

            FrmOpen = False

        End Try

    End Sub

    Private Sub btnFim_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFim.ItemClick

        Try

            FrmClose()

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Copies the list to another product chosen in the picker.
    ''' </summary>
    Private Sub btnMenuCopiarProduto_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuCopiarProduto.ItemClick

        Try

            CopyEspecial(False)

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Copies the list to the same product code in the other stores.
    ''' </summary>
    Private Sub btnMenuCopiarLoja_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuCopiarLoja.ItemClick

        Try

            CopyEspecial(True)

        Catch ex As Exception

        End Try

    End Sub

    Private Sub btnMenuOperacoesExcluir_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuOperacoesExcluir.ItemClick

        Try

            EspecialDelete()

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Asks for confirmation only when the grid has rows, then resets the whole form through
    ''' FrmLimpa.
    ''' </summary>
    Private Sub btnMenuOperacoesCancelar_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuOperacoesCancelar.ItemClick

        Try

            If GridView1.DataRowCount <> 0 Then

                If MsgBox("Cancelar a lista atual ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, Config.paf_nome) = MsgBoxResult.No Then Exit Sub

            End If

            FrmLimpa()

        Catch ex As Exception

        End Try

    End Sub

End Class
