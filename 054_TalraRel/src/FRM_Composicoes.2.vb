' Maintains the composition of a composite product: the component products and quantities that
' make it up, for the current store. On load the form clears its fields, adjusts the footer and
' the copy-to-store menu to the multi-store license, and reads a configuration flag that can lock
' the form for every user except code "9999". If CompostoProdutoLOAD is set, that product is
' loaded at once. ProdutoComposição checks the component fields, inserts a new item or updates an
' existing one after an access check, copies the composition to the other stores, then reloads the
' grid through CarregaGrade and clears the component fields. FrmBloked is set by FrmBloqueado and
' read by CampoEnabled, so a locked form stays locked.
Imports ClassesMisterChefNet.Configuracoes
Imports ClassesMisterChefNet.ClasseFuncoesGerais
Imports Util.Conversoes

Partial Public Class FRM_Composicoes
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Variáveis"

#End Region

    ''' <summary>
    ''' Registers the skin assembly before FrmLoad runs; when FrmLoad returns False the form closes
    ''' immediately, and any exception here is caught and ignored.
    ''' </summary>
    Private Sub FRM_Composicoes_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        Try
            DevExpress.Skins.SkinManager.Default.RegisterAssembly(GetType(DevExpress.UserSkins.TaldaviaMisterChefSkindefault).Assembly)
            If Not FrmLoad() Then
                Me.Close() : Exit Sub
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Function FrmLoad() As Boolean

        ' Starting at False means any early exit, such as failing to read the lock flag, makes the
        ' Load handler close the form.
        FrmLoad = False
        Try
            ' Clears ArmazenaCodigoCardapio, the grid and every field before configuring anything,
            ' so no state from a previous composite remains.
            ArmazenaCodigoCardapio = Nullo
            FrmLimpa()

            ' With the multi-store license, the footer shows the current store and the
            ' copy-to-store menu is enabled with F5; otherwise that menu is blocked.
            If Licenca_Multilojas Then
                lblBarraRodape.Text = "  Loja atual: " & ComCLS.ConfigLojaPadraoTexto & "  |  F2 - Seleciona Produto  |"
                DesbloqueiaMenu(btnMenuOperacoesCopiarLoja, Shortcut.F5)
            Else
                lblBarraRodape.Text = "  F2 - Seleciona Produto  |"
                BloqueiaMenu(btnMenuOperacoesCopiarLoja)
            End If

            ' If the flag cannot be read, the function exits with False; otherwise ComCLS.Retorno1
            ' holds the value that decides the lock.
            If Not ComCLS.ProcuraCampoBD1("Bloqueia Composição", Config.ConexaoMDB, "SELECT [Bloqueia Composição] FROM [Configurações Controles]", False, True) Then
                Exit Function
            Else

                'Sem permissão 
                If (Converters.CBool2(ComCLS.Retorno1) And (Config.ConfigUsuarioCodigo <> "9999")) Then
                    ' The lock applies when the flag converts to True and the user code is
                    ' anything but "9999", which keeps full access.
                    FrmBloqueado()
                End If

            End If

            ' A non-empty CompostoProdutoLOAD opens the form already positioned on that composite
            ' product.
            If CompostoProdutoLOAD <> "" Then
                txtCodigoComposto.Text = CompostoProdutoLOAD
                EncontraProduto(txtCodigoComposto.Text, True)
            End If

            ' Reached only when every step succeeded; an exception shows its message and leaves
            ' False.
            FrmLoad = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

    Private Sub FrmLimpa()
        Try
            ' Detaches the grid data before FrmErase(True) clears the header and component fields.
            GridControl1.DataSource = Nothing
            FrmErase(True)
            LimpaeFoco(txtCodigoComposto)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' The argument sets ReadOnly, so True locks the three component editors and False unlocks them
    ''' and focuses the component code; nothing changes once FrmBloked is set.
    ''' </summary>
    Private Sub CampoEnabled(ByVal ValorEnabled As Boolean)
        Try
            If FrmBloked = False Then
                txtCodigoProduto.ReadOnly = ValorEnabled
                txtQuantidadeProduto.ReadOnly = ValorEnabled
                chkExibirVenda.Properties.ReadOnly = ValorEnabled

                If ValorEnabled = False Then LimpaeFoco(txtCodigoProduto)
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Returns True after a successful save, and False when validation, an access check, the save
    ''' or a store copy fails.
    ''' </summary>
    Private Function ProdutoComposição() As Boolean

        ProdutoComposição = False
        Try

            'Obriga a preencher o produto e uma quantidade 
            If SeVazio(txtNomeProduto.Text) Or SeVazio(txtCodigoProduto.Text) Then
                ' Both the component name and code must be filled; otherwise nothing is saved and
                ' focus returns to the code.
                MsgBox("Selecione um produto para adicionar !", vbExclamation, Config.paf_nome)
                LimpaeFoco(txtCodigoProduto) : Exit Function
            End If

            'Não pode compor igual 
            If CDbl2(txtCodigoComposto.Text) = CDbl2(txtCodigoProduto.Text) Then
                ' Codes are compared after CDbl2 conversion rather than as text, so a product
                ' cannot list itself as a component.
                MsgBox("O produto não pode ser composto dele mesmo !", vbExclamation, Config.paf_nome)
                LimpaeFoco(txtCodigoProduto, True) : Exit Function
            End If

            'Não pode estar na lista! 
            If ItemGridView(GridView1, "Código Produto", txtCodigoProduto.Text) = False Then

                'Acesso 
                If ComCLS.acessoConfirma("CADASTRO DE COMPOSIÇÕES", Config.ConfigUsuarioCodigo, , 1) = False Then
                    ' A component not yet in the grid's Código Produto column is an insert; the
                    ' access check here passes 1 in the fourth position, while the update path
                    ' below passes 0, 1, and a refusal returns False without saving.
                    Exit Function
                End If

                'Tenta gravar 
                If ComCLS.ComposiçãoInsert(Config.ConexaoDados, _
                    txtCodigoComposto.Text, _
                    txtCodigoProduto.Text, _
                    txtQuantidadeProduto.Text, _
                    ConfigLoja, _
                    Config.ConfigUsuarioNome, _
                    Now, _
                    Config.TemWEB, _
                    chkExibirVenda.Checked) = False Then

                    'Erro ao gravar 
                    MsgBox("Erro ao gravar composição !", vbCritical, Config.paf_nome)
                    ' An insert failure stops here, before any store copy and without reloading
                    ' the grid.
                    Exit Function
                Else
                    ' ValidacoesMultilojasRetornaLojas may return a DataSet of target stores, and
                    ' Nothing skips replication. Each row with a non-null Código Loja is checked:
                    ' stores lacking the composite product are collected, and the rest receive the
                    ' whole composition from ConfigLoja. Example: stores 2 and 3 are returned and
                    ' the product is missing in 3, so 2 gets the copy and 3 is listed in the
                    ' warning.
                    Dim func = ValidacoesMultilojasRetornaLojas(Me)
                    If func IsNot Nothing Then
                        Dim dtProdutosLojasNaoEncontrados = New System.Collections.ArrayList
                        For i As Integer = 0 To func.Tables(0).Rows.Count - 1
                            If IsDBNull(func.Tables(0).Rows(i)("Código Loja")) = False Then
                                If Not verificarProdutoLoja(txtCodigoComposto.Text, C_numCampo(func.Tables(0).Rows(i)("Código Loja"))) Then
                                    dtProdutosLojasNaoEncontrados.Add(C_numCampo(func.Tables(0).Rows(i)("Código Loja")))
                                Else
                                    If Not ComCLS.ComposiçãoCopia(Config.ConexaoDados, ConfigLoja, txtCodigoComposto.Text, _
                                                   C_numCampo(func.Tables(0).Rows(i)("Código Loja")), txtCodigoComposto.Text, Config.TemWEB, Config.ConfigUsuarioNome) Then
                                        MsgBox("Erro ao gravar composição para loja & " & C_numCampo(func.Tables(0).Rows(i)("Código Loja")) & " !", MsgBoxStyle.Critical, Config.paf_nome)
                                        ' A failed copy ends the loop with False; stores copied
                                        ' earlier keep their copy and the grid is not reloaded.
                                        Exit Function
                                    End If
                                End If
                            End If
                        Next
                        ' The warning comes once, after the loop, and names every store where the
                        ' product was missing.
                        If dtProdutosLojasNaoEncontrados.Count > 0 Then
                            exibirAvisoProdutoLojaNaoEncontrado(txtCodigoComposto.Text, dtProdutosLojasNaoEncontrados)
                        End If

                    End If
                End If

            Else

                'Acesso 
                If ComCLS.acessoConfirma("CADASTRO DE COMPOSIÇÕES", Config.ConfigUsuarioCodigo, , 0, 1) = False Then
                    ' The item is already listed, so this is an update guarded by the second
                    ' access check.
                    Exit Function
                End If

                'Muda quantidade em  item existente, só se for composição 
                If CDbl2(txtQuantidadeProduto.Text) <> CDbl2(FrmQuantidade) Then
                    'Acusa mudança de quantidade 
                    If MsgBox("Este item está na lista, deseja alterar a quantidade ?", vbQuestion + vbYesNo, Config.paf_nome) = vbNo Then
                        ' Confirmation is asked only when the typed quantity differs from
                        ' FrmQuantidade, and No abandons; an equal quantity goes straight to the
                        ' update, for example to save a changed chkExibirVenda.
                        Exit Function
                    End If
                End If

                'Processo de alterar
                If ComCLS.ComposiçãoUpdate(Config.ConexaoDados, _
                     txtCodigoComposto.Text, _
                     txtCodigoProduto.Text, _
                     txtQuantidadeProduto.Text, _
                     ConfigLoja, _
                     Config.ConfigUsuarioNome, _
                     Now, _
                     Config.TemWEB, _
                     chkExibirVenda.Checked) = False Then
                    MsgBox("Erro ao gravar composição !", vbCritical, Config.paf_nome)
                    Exit Function
                Else

                    ' Same replication as the insert path, run after a successful update.
                    Dim func = ValidacoesMultilojasRetornaLojas(Me)
                    If func IsNot Nothing Then
                        Dim dtProdutosLojasNaoEncontrados = New System.Collections.ArrayList
                        For i As Integer = 0 To func.Tables(0).Rows.Count - 1
                            If IsDBNull(func.Tables(0).Rows(i)("Código Loja")) = False Then
                                If Not verificarProdutoLoja(txtCodigoComposto.Text, C_numCampo(func.Tables(0).Rows(i)("Código Loja"))) Then
                                    dtProdutosLojasNaoEncontrados.Add(C_numCampo(func.Tables(0).Rows(i)("Código Loja")))
                                Else
                                    If Not ComCLS.ComposiçãoCopia(Config.ConexaoDados, ConfigLoja, txtCodigoComposto.Text, _
                                                   C_numCampo(func.Tables(0).Rows(i)("Código Loja")), txtCodigoComposto.Text, Config.TemWEB, Config.ConfigUsuarioNome) Then
                                        MsgBox("Erro ao gravar composição para loja & " & C_numCampo(func.Tables(0).Rows(i)("Código Loja")) & " !", MsgBoxStyle.Critical, Config.paf_nome)
                                        Exit Function
                                    End If
                                End If
                            End If
                        Next
                        If dtProdutosLojasNaoEncontrados.Count > 0 Then
                            exibirAvisoProdutoLojaNaoEncontrado(txtCodigoComposto.Text, dtProdutosLojasNaoEncontrados)
                        End If
                    End If


                End If

            End If


            'Recarrega grade 
            If Not CarregaGrade("Execute Composicao_Select " & crtNumero(txtCodigoComposto.Text) & "," & crtNumero(ConfigLoja)) Then
                ' The save already succeeded, so a failed reload still returns True, but the
                ' component fields are left as they were.
                ProdutoComposição = True : Exit Function
            End If

            'Limpa
            FrmErase(False)

            ' FrmErase(False) cleared only the component fields, so the composite stays loaded and
            ' focus returns for the next component.
            LimpaeFoco(txtCodigoProduto)
            ProdutoComposição = True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Sets FrmBloked first so later CampoEnabled calls leave the editors alone, then blocks the
    ''' menus, disables the component editors and the save button, and makes the recipe read-only.
    ''' </summary>
    Private Sub FrmBloqueado()
        Try

            FrmBloked = True

            BloqueiaMenu(btnMenuOperacoesCusto)
            BloqueiaMenu(btnMenuOperacoesCopiar)
            BloqueiaMenu(btnMenuOperacoesCopiarLoja)
            BloqueiaMenu(btnMenuOperacoesExcluir)

            txtCodigoProduto.Enabled = False
            txtCustoProduto.Enabled = False
            txtGrupo.Enabled = False
            txtNomeProduto.Enabled = False
            txtQuantidadeProduto.Enabled = False
            chkExibirVenda.Enabled = False
            txtSubgrupoItem.Enabled = False
            txtUnidadeCompra.Enabled = False
            txtReceita.ReadOnly = True

            btnGravar.Enabled = False

        Catch ex As Exception

        End Try
    End Sub

    'Limpa campos
    Private Sub FrmErase(ByVal Completo As Boolean)
        Try

            ' Completo also clears the composite header and recipe and locks the component editors
            ' through CampoEnabled(True); the component fields below are cleared in both cases.
            If Completo Then
                EmBranco(Me.txtCodigoComposto)
                EmBranco(Me.txtCustoComposto)
                EmBranco(Me.txtGrupoComposto)
                EmBranco(Me.txtNomeComposto)
                EmBranco(Me.txtReceita)
                EmBranco(Me.txtSubgrupoComposto)
                EmBranco(Me.txtUnidadeComposto)
                CampoEnabled(True)
                LimpaeFoco(txtCodigoComposto)
            End If


            EmBranco(Me.txtCodigoProduto)
            EmBranco(Me.txtCustoProduto)
            EmBranco(Me.txtGrupo)
            EmBranco(Me.txtNomeProduto)
            EmBranco(Me.txtQuantidadeProduto)
            EmBranco(Me.txtSubgrupoItem)
            EmBranco(Me.txtUnidadeCompra)
            ' chkExibirVenda is reset to checked as the default for the next component.
            chkExibirVenda.Checked = True

        Catch ex As Exception
        End Try
    End Sub

    Private Sub FRM_Composicoes_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            ' Escape closes the form, and e.Handled stays False so the key is not marked as
            ' handled.
            If e.KeyCode = Keys.Escape Then
                FrmClose() : e.Handled = False : Exit Sub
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
    ''' Runs the given query through GridLoadModulo into GridControl1 and reports its success;
    ''' callers pass Execute Composicao_Select with the composite code and store formatted by
    ''' crtNumero, and an exception shows its message and returns False.
    ''' </summary>
    Private Function CarregaGrade(ByVal Selecao As String) As Boolean
        CarregaGrade = False
        Try
            If GridLoadModulo(Config.ConexaoDados, GridControl1, Selecao, Config.TemWEB) Then
                CarregaGrade = True : Exit Function
            Else
                CarregaGrade = False : Exit Function
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

End Class
