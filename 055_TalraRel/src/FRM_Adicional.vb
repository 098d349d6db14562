' Maintains the list of add-on items ("Adicionais") attached to a composite product in the current
' store. The user first picks the composite by code or with the F2 picker. BuscaProduto then fills
' the upper fields and loads the grid through the Adicional_Select procedure. After that the user
' picks an item code, and pressing Enter in the item fields inserts it and reloads the grid.
' Lookups leave their results in UsarCLS.Retorno1.. and the picker leaves its choice in
' ArmazenaCodigoCardapio, and the code reads both right after each call. FrmBloked, set once at
' load, turns off every editing path except browsing and cancelling.
Option Strict Off
Option Explicit On

Imports System

Public Class FRM_Adicional

    ''' <summary>
    ''' True until the first Paint finishes, so the focus move in FRM_Adicional_Paint happens only
    ''' once.
    ''' </summary>
    Private FrmOpen As Boolean = True
    ''' <summary>
    ''' Set only by FrmBloqueado. While True, CampoEnabled does nothing and the Delete key in the
    ''' grid is ignored.
    ''' </summary>
    Private FrmBloked As Boolean = False
    ''' <summary>
    ''' Read only in FrmLoad, so it must be assigned before the form loads. If it is set, the form
    ''' opens with that composite already looked up.
    ''' </summary>
    Public CodigoProduto As String

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

#Region "funções"

    Private Sub FRM_Composicoes_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' A False result from FrmLoad means the lock setting could not be read, and the form
            ' closes instead of opening half configured.
            If Not FrmLoad() Then Me.Close()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Resets the form, applies the lock flag from configuration, and optionally preloads the
    ''' composite given in CodigoProduto. It returns False only when the configuration read fails or
    ''' an exception is shown.
    ''' </summary>
    Private Function FrmLoad() As Boolean

        Dim R As Boolean = False

        Try

            FrmLimpa()

            ' Reads the lock flag from the configuration table over ConexaoMDB. The value read
            ' comes back in UsarCLS.Retorno1.
            If Not UsarCLS.ProcuraCampoBD1("Bloqueia Especial", UsarCLS.ConexaoMDB, "SELECT [Bloqueia Especial] FROM [Configurações Controles]", False) Then
                R = False
                GoTo Saida
            End If

            ' Both conditions must hold to lock the form, so the user whose code is "9999" is
            ' never locked.
            If UsarCLS.CBool2(UsarCLS.Retorno1) And UsarCLS.ConfigUsuarioCodigo <> "9999" Then
                FrmBloqueado()
            End If

            ' When SeZero accepts CodigoProduto, the form stays empty and waits for manual entry,
            ' which still counts as a successful load.
            If SeZero(CodigoProduto) Then
                R = True
                GoTo Saida
            End If

            ' Setting the text fires txtCodigoComposto_TextChanged, which blanks everything before
            ' BuscaProduto fills it again.
            txtCodigoComposto.Text = CodigoProduto
            BuscaProduto(txtCodigoComposto.Text, True)

            R = True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

Saida:
        Return R

    End Function

    ''' <summary>
    ''' Full reset: unbinds the grid, clears both field groups and returns focus to the composite
    ''' code.
    ''' </summary>
    Private Sub FrmLimpa()

        Try

            GridControl1.DataSource = Nothing
            FrmErase(True)
            LimpaeFoco(txtCodigoComposto, False)

        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Completo=True also clears the composite fields and makes the item code read-only again.
    ''' Completo=False clears only the item fields, so the chosen composite stays loaded.
    ''' </summary>
    Private Sub FrmErase(ByVal Completo As Boolean)

        Try

            If Completo Then

                ' Clearing the composite code also fires its TextChanged handler, which repeats
                ' the blanking and unbinds the grid.
                txtCodigoComposto.Text = Nullo
                txtNomeComposto.Text = Nullo
                txtCustoComposto.Text = Nullo
                txtGrupoComposto.Text = Nullo
                txtSubgrupoComposto.Text = Nullo
                txtUnidadeComposto.Text = Nullo

                CampoEnabled(True)
                LimpaeFoco(txtCodigoComposto, False)

            End If

            txtCodigoProduto.Text = Nullo
            txtCustoProduto.Text = Nullo
            txtGrupo.Text = Nullo
            txtNomeProduto.Text = Nullo
            txtSubgrupoItem.Text = Nullo
            txtUnidadeCompra.Text = Nullo

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' The parameter sets ReadOnly directly, so True locks the item code field and False unlocks it
    ''' and focuses it. On a blocked form nothing changes, because FrmBloqueado has already disabled
    ''' these fields.
    ''' </summary>
    Private Sub CampoEnabled(ByVal ValorEnabled As Boolean)
        Try
            If Not FrmBloked Then
                txtCodigoProduto.ReadOnly = ValorEnabled
                If Not ValorEnabled Then LimpaeFoco(txtCodigoProduto, False)
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Adds the item in the lower fields as an add-on of the loaded composite. A lookup must have
    ''' filled the item's name first, and the item must differ from the composite and not already be
    ''' in the grid. On success the grid is reloaded and the item fields are cleared for the next
    ''' entry.
    ''' </summary>
    Private Function ProdutoEspecial() As Boolean
        Dim R As Boolean = False
        Try
            If SeVazio(txtNomeProduto.Text) Then
                MsgBox("Escolha um produto para adicionar !", 48, UsarCLS.paf_nome)
                LimpaeFoco(txtCodigoProduto, False)
                GoTo Saida
            End If

            ' The two codes go through CDbl2 and are compared as numbers, not as text.
            If CDbl2(txtCodigoComposto.Text) = CDbl2(txtCodigoProduto.Text) Then
                MsgBox("O produto nao pode ser adcional dele mesmo !", 48, UsarCLS.paf_nome)
                LimpaeFoco(txtCodigoProduto, True)
                GoTo Saida
            End If

            ' If ItemGridView finds the code in the grid's Código Adicional column, nothing is
            ' inserted and the method returns False.
            If ItemGridView(GridView1, "Código Adicional", txtCodigoProduto.Text, True) Then
                R = False
                GoTo Saida
            End If

            ' The insert also records the store, the user name and the current time.
            If Not UsarCLS.ProdutoEspecialInsert(UsarCLS.ConexaoDados, txtCodigoComposto.Text, txtCodigoProduto.Text, UsarCLS.ConfigLoja, UsarCLS.ConfigUsuarioNome, Now, UsarCLS.TemWEB) Then
                R = False
                GoTo Saida
            End If

            ' The grid is reloaded from the database rather than extended by hand, so it always
            ' shows what was actually stored.
            If Not CarregaGrade("Execute Adicional_Select " & crtNumero(txtCodigoComposto.Text) & "," & crtNumero(UsarCLS.ConfigLoja)) Then
                R = False
                GoTo Saida
            End If

            FrmErase(False)

            LimpaeFoco(txtCodigoProduto, False)

            R = True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
Saida:
        Return R
    End Function

    ''' <summary>
    ''' Called at load when the lock flag is on. It disables both copy buttons, the delete-all
    ''' button and every item field. The Cancel and close buttons stay usable.
    ''' </summary>
    Private Sub FrmBloqueado()
        Try
            FrmBloked = True
            BloqueiaPwb2(PbMenuCopiarProduto)
            BloqueiaPwb2(PbMenuCopiarLoja)
            BloqueiaPwb2(PbMenuOperacoesExcluir)
            txtCodigoProduto.Enabled = False
            txtCustoProduto.Enabled = False
            txtGrupo.Enabled = False
            txtNomeProduto.Enabled = False
            txtSubgrupoItem.Enabled = False
            txtUnidadeCompra.Enabled = False
        Catch ex As Exception
        End Try
    End Sub

    Private Sub FRM_Composicoes_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Try
            If e.KeyCode = Keys.Escape Then
                FrmClose()
                e.Handled = False
                Exit Sub
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub PowerButtonFim_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PowerButtonFim.Click
        Try
            FrmClose()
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
    ''' Binds GridControl1 to the result of Comando through GridLoadModulo. Any exception is shown
    ''' to the user and yields False.
    ''' </summary>
    Private Function CarregaGrade(ByVal Comando As String) As Boolean

        Dim R As Boolean = False

        Try

            If GridLoadModulo(UsarCLS.ConexaoDados, GridControl1, Comando, UsarCLS.TemWEB) Then
                R = True
            Else
                R = False
            End If


        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        Return R

    End Function

    ''' <summary>
    ''' The Delete key removes the focused add-on. On a blocked form the key is passed on without
    ''' deleting anything.
    ''' </summary>
    Private Sub GridView1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridView1.KeyDown
        Try
            If e.KeyCode = Keys.Delete Then
                If FrmBloked Then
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
    ''' Deletes the single add-on in the focused grid row after a permission check and a
    ''' confirmation. The grid is then reloaded.
    ''' </summary>
    Private Function EspecialDeleteItem() As Boolean

        Dim R As Boolean = False

        Try

            If GridView1.DataRowCount = 0 Then
                R = False
                GoTo Saida
            End If

            If SeVazio(txtCodigoComposto.Text) Then
                MsgBox("Selecione um produto para excluir os adicionais !", 48, UsarCLS.paf_nome)
                GoTo Saida
            End If

            ' The permission check runs before the confirmation prompt, so a user without access
            ' is never asked to confirm.
            If Not UsarCLS.acessoConfirma("CADASTRO DE ADICIONAIS", UsarCLS.ConfigUsuarioCodigo, "", 0, 0, 1, 0, True) Then
                R = False
                GoTo Saida
            End If

            ' 292 is Yes/No with a question icon and No as the default button. A result of 7 means
            ' the user chose No.
            If MsgBox("Confirma a exclusão deste item ?", 292, UsarCLS.paf_nome) = 7 Then
                R = False
                GoTo Saida
            End If

            ' The row is identified by the composite code, the focused row's Código Adicional
            ' display text and the current store, so only one add-on row for this store is
            ' targeted.
            If Not UsarCLS.QueryExecuteBD(UsarCLS.ConexaoDados, "DELETE FROM [Adicionais] WHERE [Código Produto] = " & UsarCLS.crtNumero(txtCodigoComposto.Text) & " AND [Código Adicional] = " & UsarCLS.crtNumero(GridView1.GetRowCellDisplayText(GridView1.FocusedRowHandle, "Código Adicional")) & " AND [Loja] = " & crtNumero(UsarCLS.ConfigLoja), UsarCLS.TemWEB) Then
                R = False
                GoTo Saida
            End If

            If CarregaGrade("Execute Adicional_Select " & UsarCLS.crtNumero(txtCodigoComposto.Text) & "," & UsarCLS.crtNumero(UsarCLS.ConfigLoja)) Then
                R = True
            Else
                R = False
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
Saida:
        Return R

    End Function

    ''' <summary>
    ''' Looks up one product and fills either the composite group (Composto=True) or the item group.
    ''' The results come from Retorno1..Retorno7 in the order of the field names passed: Retorno5
    ''' (Fornecedor) is not used, and Retorno7 (Preço Venda) is shown formatted in the cost field.
    ''' If the lookup fails, the searched field is cleared and refocused.
    ''' </summary>
    Private Function BuscaProduto(ByVal CodigoProduto As String, ByVal Composto As Boolean) As Boolean

        Dim R As Boolean = False

        Try

            If Not UsarCLS.ProcuraCampos("Código Produto", "Nome Produto", "Grupo", "Subgrupo", "Fornecedor", "Unidade", "Preço Venda", "Dividido por", "", "", UsarCLS.ConexaoDados, "Execute Produto_Seleciona_Dados " & crtNumero(CodigoProduto) & "," & crtNumero(UsarCLS.ConfigLoja), UsarCLS.TemWEB) Then
                MsgBox("Produto não encontrado !", 48, UsarCLS.paf_nome)
                If Composto Then
                    LimpaeFoco(txtCodigoComposto, False)
                Else
                    LimpaeFoco(txtCodigoProduto, True)
                End If
                GoTo Saida
            Else

                If Composto Then

                    ' The code is written first because changing it fires TextChanged, which
                    ' blanks the other composite fields. Writing it last would wipe the values
                    ' just filled in.
                    txtCodigoComposto.Text = UsarCLS.Retorno1
                    txtNomeComposto.Text = UsarCLS.Retorno2
                    txtGrupoComposto.Text = UsarCLS.Retorno3
                    txtSubgrupoComposto.Text = UsarCLS.Retorno4
                    txtUnidadeComposto.Text = UsarCLS.Retorno6
                    txtCustoComposto.Text = FormataPreco(UsarCLS.Retorno7)

                    ' The grid is loaded only after the fields are set. The TextChanged handler
                    ' unbinds the grid, so loading it earlier would lose it.
                    If Not CarregaGrade("Execute Adicional_Select " & crtNumero(CodigoProduto) & "," & crtNumero(UsarCLS.ConfigLoja)) Then
                        R = False
                        GoTo Saida
                    End If

                    FrmErase(False)

                    ' The composite is now loaded, so the item code becomes editable and is
                    ' focused unless the form is blocked.
                    CampoEnabled(False)

                    If Not FrmBloked Then
                        LimpaeFoco(txtCodigoProduto, False)
                    End If

                    R = True

                Else

                    ' Written first for the same reason: txtCodigoProduto_TextChanged blanks the
                    ' item detail fields.
                    txtCodigoProduto.Text = UsarCLS.Retorno1
                    txtNomeProduto.Text = UsarCLS.Retorno2
                    txtGrupo.Text = UsarCLS.Retorno3
                    txtSubgrupoItem.Text = UsarCLS.Retorno4
                    txtUnidadeCompra.Text = UsarCLS.Retorno6
                    txtCustoProduto.Text = FormataPreco(UsarCLS.Retorno7)

                    ' Focus moves to the name field, where Enter triggers ProdutoEspecial to add
                    ' the item.
                    LimpaeFoco(txtNomeProduto, False)

                    R = True

                End If

            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

Saida:
        Return R

    End Function

    Private Sub txtCodigoComposto_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCodigoComposto.KeyDown

        Try

            ' Enter looks up the typed code. F2 opens the product picker, whose selection comes
            ' back in ArmazenaCodigoCardapio.
            If e.KeyCode = Keys.Enter And Not SeVazio(txtCodigoComposto.Text) Then
                e.Handled = False
                BuscaProduto(txtCodigoComposto.Text, True)
                Exit Sub
            End If

            If e.KeyCode = Keys.F2 Then

                TelaCardapio(1, "", False, UsarCLS.TemWEB, "")

                ' An empty selection leaves the field as it was.
                If SeVazio(ArmazenaCodigoCardapio) Then
                    e.Handled = False
                    Exit Sub
                End If

                txtCodigoComposto.Text = ArmazenaCodigoCardapio
                BuscaProduto(txtCodigoComposto.Text, True)

                e.Handled = False
                Exit Sub

            End If

        Catch ex As Exception
        End Try

    End Sub

    Private Sub txtCodigoProduto_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCodigoProduto.KeyDown

        Try

            If e.KeyCode = Keys.Enter And Not SeVazio(txtCodigoProduto.Text) Then
                e.Handled = False
                BuscaProduto(txtCodigoProduto.Text, False)
                Exit Sub
            End If

            ' F2 opens the picker only after a composite has been loaded, which is when its name
            ' field is filled.
            If e.KeyCode = Keys.F2 And Not SeVazio(txtNomeComposto.Text) Then

                TelaCardapio(1, "", False, UsarCLS.TemWEB, "")

                If SeVazio(ArmazenaCodigoCardapio) Then
                    e.Handled = False
                    Exit Sub
                End If

                txtCodigoProduto.Text = ArmazenaCodigoCardapio
                BuscaProduto(txtCodigoProduto.Text, False)

                e.Handled = False
                Exit Sub

            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    Private Sub PbMenuOperacoesCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuOperacoesCancelar.Click
        Try

            ' Under Option Strict Off the row count is used as a Boolean, so the prompt appears
            ' only when the grid has rows. 36 has Yes as the default button, and 7 (No) keeps the
            ' list.
            If GridView1.DataRowCount Then
                If MsgBox("Cancelar a lista atual ?", 36, UsarCLS.paf_nome) = 7 Then
                    Exit Sub
                End If
            End If

            FrmLimpa()

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Any edit to the composite code invalidates what was loaded. All detail fields and the grid
    ''' are cleared, and the item code is locked until BuscaProduto finds a composite again.
    ''' </summary>
    Private Sub txtCodigoComposto_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCodigoComposto.TextChanged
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
            EmBranco(txtSubgrupoItem)
            EmBranco(txtUnidadeCompra)

            GridControl1.DataSource = Nothing

            CampoEnabled(True)

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' One handler serves all five item detail fields. Enter adds the item only if a lookup has
    ''' filled its name.
    ''' </summary>
    Private Sub txtNomeProduto_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtNomeProduto.KeyDown, txtCustoProduto.KeyDown, txtGrupo.KeyDown, txtUnidadeCompra.KeyDown, txtSubgrupoItem.KeyDown
        Try
            If e.KeyCode = Keys.Enter And txtNomeProduto.Text <> "" Then
                ProdutoEspecial()
                e.Handled = False
                Exit Sub
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Editing the item code drops the details of the previously found item, so a stale name cannot
    ''' be added with a new code.
    ''' </summary>
    Private Sub txtCodigoProduto_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCodigoProduto.TextChanged
        Try
            EmBranco(txtCustoProduto)
            EmBranco(txtGrupo)
            EmBranco(txtNomeProduto)
            EmBranco(txtSubgrupoItem)
            EmBranco(txtUnidadeCompra)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub PbMenuOperacoesExcluir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuOperacoesExcluir.Click
        Try
            EspecialDelete()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Removes every add-on of the loaded composite in the current store, after a permission check
    ''' and a confirmation with No as the default.
    ''' </summary>
    Private Function EspecialDelete() As Boolean

        Dim R As Boolean = False

        Try

            If SeVazio(txtCodigoComposto.Text) Then
                MsgBox("Escolha um produto para excluir seus adicionais !", 48, UsarCLS.paf_nome)
                GoTo Saida
            End If

            If GridView1.DataRowCount = 0 Then
                MsgBox("Este produto não possui adicionais !", 48, UsarCLS.paf_nome)
                GoTo Saida
            End If

            If Not UsarCLS.acessoConfirma("CADASTRO DE ADICIONAIS", UsarCLS.ConfigUsuarioCodigo, "", 0, 0, 1, 0, True) Then
                R = False
                GoTo Saida
            End If

            If MsgBox("Confirma a exclusão de todos os adicionais desse produto ?", 292, UsarCLS.paf_nome) = 7 Then
                R = False
                GoTo Saida
            End If

            If Not UsarCLS.QueryExecuteBD(UsarCLS.ConexaoDados, "DELETE FROM [Adicionais] WHERE [Código Produto] = " & crtNumero(txtCodigoComposto.Text) & " AND [Loja] = " & crtNumero(UsarCLS.ConfigLoja), UsarCLS.TemWEB) Then
                R = False
                GoTo Saida
            End If

            If CarregaGrade("Execute Adicional_Select " & UsarCLS.crtNumero(txtCodigoComposto.Text) & "," & UsarCLS.crtNumero(UsarCLS.ConfigLoja)) Then
                R = True
            Else
                R = False
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
Saida:
        Return R

    End Function

    Private Sub PbMenuCopiarProduto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuCopiarProduto.Click
        Try
            CopyEspecial(False)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub PbMenuCopiarLoja_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuCopiarLoja.Click
        Try
            CopyEspecial(True)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Copies the composite's add-ons. With CopyLoja=False the user picks a destination product in
    ''' the picker, the add-ons are copied inside this store, and then copies to other stores and to
    ''' more products are offered. With CopyLoja=True the destination is the same product code, and
    ''' the copy goes only to other stores, which needs Licenca_Multilojas.
    ''' </summary>
    Private Function CopyEspecial(ByVal CopyLoja As Boolean) As Boolean

        Dim R As Boolean = False

        Try

            If SeVazio(txtNomeComposto.Text) Then
                MsgBox("Escolha um produto para copiar !", 48, UsarCLS.paf_nome)
                LimpaeFoco(txtCodigoComposto, False)
                GoTo Saida
            End If

            If GridView1.RowCount = 0 Then
                MsgBox("Este produto não possui adicionais !", 48, UsarCLS.paf_nome)
                GoTo Saida
            End If

            Dim CodDestino As String, I As Integer = 0

            CodDestino = Nullo

            If CopyLoja Then
                ' Copying between stores skips the picker and the checks for the same product.
                GoTo Segue
            End If

Inicio:

            FrmEvento()
            TelaCardapio(1, "", False, UsarCLS.TemWEB, "")
            FrmEvento()

            GoTo Segue2

Segue:

            ' ArmazenaCodigoCardapio is shared with the picker, so here it is overwritten with the
            ' composite code to mark the destination as this same product.
            ArmazenaCodigoCardapio = txtCodigoComposto.Text

            GoTo Segue4

Segue2:

            If SeVazio(ArmazenaCodigoCardapio) Then
                R = False
                GoTo Saida
            End If

            ' Copying onto the source itself is refused, and the codes are compared through CDbl2.
            If CDbl2(ArmazenaCodigoCardapio) = CDbl2(txtCodigoComposto.Text) Then
                MsgBox("O produto destino não pode ser o mesmo de origem !", 48, UsarCLS.paf_nome)
                GoTo Saida
            End If

            If Not UsarCLS.ProcuraCampoBD1("Nome Produto", UsarCLS.ConexaoDados, "Execute Produto_Seleciona_Dados " & crtNumero(ArmazenaCodigoCardapio) & "," & crtNumero(UsarCLS.ConfigLoja), UsarCLS.TemWEB) Then
                R = False
                GoTo Saida
            End If

            ' The lookup can succeed and still return an empty name. That case is treated as
            ' product not found.
            If SeVazio(UsarCLS.Retorno1) Then
                MsgBox("Produto não encontrado !", 48, UsarCLS.paf_nome)
                GoTo Saida
            End If

            If MsgBox("Copiar os adicionais para a ficha do produto (" & UsarCLS.Retorno1 & ") ?", 36, UsarCLS.paf_nome) = 7 Then
                R = False
                GoTo Saida
            End If

            ' This only checks whether the destination already has add-ons in this store. The
            ' question's default is No (292), and answering No cancels the copy.
            If UsarCLS.ProcuraCampos1("Código Produto", UsarCLS.ConexaoDados, "SELECT * FROM [Adicionais] WHERE [Código Produto] = " & crtNumero(ArmazenaCodigoCardapio) & " AND [Loja] = " & crtNumero(UsarCLS.ConfigLoja), UsarCLS.TemWEB) Then
                If MsgBox("Este produto já possui adicionais, deseja substituir as atuais ?", 292, UsarCLS.paf_nome) = 7 Then
                    R = False
                    GoTo Saida
                End If
            End If

            ' The source and destination store are both the current store here. Only the product
            ' changes.
            If Not UsarCLS.CopyProdutoEspecial(UsarCLS.ConexaoDados, UsarCLS.ConfigLoja, txtCodigoComposto.Text, UsarCLS.ConfigLoja, ArmazenaCodigoCardapio, UsarCLS.TemWEB) Then
                R = False
                GoTo Saida
            End If

            MsgBox("Adicionais copiados !", 64, UsarCLS.paf_nome)
            FrmEvento()

            GoTo Segue4

Segue4:

            ' Without the multi-store licence, a store copy ends with False and a product copy
            ' goes straight to the "another product?" prompt.
            If Not Licenca_Multilojas Then
                If CopyLoja Then
                    R = False
                    GoTo Saida
                Else
                    GoTo Segue3
                End If
            End If

            Dim Ds As New DataSet

            ' Lists each other store that has Estoque rows for the destination code. These are the
            ' stores that receive the copy.
            Ds = UsarCLS.RetornaDataSet(UsarCLS.ConexaoDados, "SELECT DISTINCT([Loja]) FROM [Estoque] WHERE [Código Produto] = " & crtNumero(ArmazenaCodigoCardapio) & " AND [Loja] NOT IN (" & crtNumero(UsarCLS.ConfigLoja) & ")", UsarCLS.TemWEB)

            If Ds.Tables(0).Rows.Count = 0 Then
                If CopyLoja Then
                    MsgBox("Produto não encontrado em outra loja !", 48, UsarCLS.paf_nome)
                    GoTo Saida
                Else
                    GoTo Segue3
                End If
            End If

            If MsgBox("Copiar os adicionais para as outras lojas no produto de mesmo código ?", 36, UsarCLS.paf_nome) = 7 Then
                If CopyLoja Then
                    R = True
                    GoTo Saida
                Else
                    GoTo Segue3
                End If
            End If

            ' The source is always the composite in the current store. The loop stops at the first
            ' store whose copy fails.
            For I = 0 To Ds.Tables(0).Rows.Count - 1

                If Not UsarCLS.CopyProdutoEspecial(UsarCLS.ConexaoDados, UsarCLS.ConfigLoja, txtCodigoComposto.Text, Ds.Tables(0).Rows(I)("Loja"), ArmazenaCodigoCardapio, UsarCLS.TemWEB) Then
                    R = False
                    GoTo Saida
                End If
            Next

            If Not Ds Is Nothing Then Ds.Dispose()

            MsgBox("Adicionais copiados para as outras lojas !", 64, UsarCLS.paf_nome)

            If CopyLoja Then
                R = True
                GoTo Saida
            End If

            GoTo Segue3

            'Outro produto?

Segue3:

            ' 6 means Yes. It loops back to Inicio to pick another destination, while the
            ' composite stays the source.
            If MsgBox("Deseja copiar os adicionais em outro produto ?", 36, UsarCLS.paf_nome) = 6 Then
                R = True
                GoTo Inicio
            End If

            R = True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
Saida:
        Return R

    End Function

    ''' <summary>
    ''' On the first paint only, focus goes to the item code when a composite was preloaded and the
    ''' form is not blocked. Finally clears FrmOpen even if this step throws.
    ''' </summary>
    Private Sub FRM_Adicional_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint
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


#End Region

End Class
