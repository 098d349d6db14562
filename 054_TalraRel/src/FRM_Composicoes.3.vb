' Manages the composition grid of a composed product: it writes the grid's cost total into the
' product's stock record, loads a grid row into the edit fields, and deletes one component line.
' The grid's KeyDown handler is the entry point: Enter calls CarregaItem and Delete calls
' ComposiçãoDeleteUm. CarregaItem relies on CapturaLinha filling ArmazenaCodigoCardapio and
' FrmQuantidade from the focused row. The cost update and the delete each write first for
' ClasseFuncoesGerais.ConfigLoja. They then repeat the write for every store returned by
' ValidacoesMultilojasRetornaLojas where the product exists, and collect the other store codes for
' one warning.
Imports ClassesMisterChefNet.BancoDados
Imports ClassesMisterChefNet.BancoDados.Util
Imports ClassesMisterChefNet
Imports ClassesMisterChefNet.Configuracoes
Imports Util.Conversoes.Converters

Partial Public Class FRM_Composicoes
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Funções de Atualização"

    ''' <summary>
    ''' Returns True only after the current-store update, every per-store update and the success
    ''' message all complete. Any False from QueryExecuteBD returns False at once, and rows already
    ''' updated stay updated. An exception is shown in a message box, and the function keeps its
    ''' default False.
    ''' </summary>
    Private Function AtualizaCusto() As Boolean

        AtualizaCusto = False

        Try

            ' A composed product must be selected; without one, no query runs.
            If Trim(txtCodigoComposto.Text) = "" Then
                Me.Cursor = Cursors.Default
                MsgBox("Nenhum produto selecionado!", MsgBoxStyle.Exclamation, Config.paf_nome)
                Return False
            End If

            ' Declining the prompt returns False before anything is written.
            If MsgBox("Atualizar preço de custo na ficha do produto ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, Config.paf_nome) = MsgBoxResult.No Then Return False

            ' Summaries are refreshed before ColValor.SummaryText is read, so the saved price
            ' matches the rows now in the grid rather than an earlier total.
            GridView1.UpdateGroupSummary()
            GridView1.UpdateSummary()
            GridView1.UpdateTotalSummary()

            ' The Finally block resets the cursor, so the early Return False exits below do not
            ' leave the wait cursor showing.
            Me.Cursor = Cursors.WaitCursor

            If Not DBUtil.QueryExecuteBD(Config.ConexaoDados, _
                                         "UPDATE [Estoque] SET [Preço Compra] = " & crtNumero(ColValor.SummaryText) & _
                                         " WHERE [Código Produto] = " & crtNumero(txtCodigoComposto.Text) & " AND [Loja] = " & crtNumero(ClasseFuncoesGerais.ConfigLoja), Config.TemWEB, True, False) Then Return False

            ' When this returns Nothing, only the current store's record is updated.
            Dim t_tabelaLojas = ValidacoesMultilojasRetornaLojas(Me, False)

            If Not t_tabelaLojas Is Nothing Then
                Dim t_produtosNaoEncontrados As New ArrayList

                ' Rows whose Código Loja is DBNull are skipped without any notice.
                For i As Integer = 0 To t_tabelaLojas.Tables(0).Rows.Count - 1
                    If Not IsDBNull(t_tabelaLojas.Tables(0).Rows(i)("Código Loja")) Then
                        ' For example, with stores 2 and 5 where the product exists only in store
                        ' 2, store 2 gets the same UPDATE and 5 goes into the list for the
                        ' warning.
                        If verificarProdutoLoja(txtCodigoComposto.Text, C_numCampo(t_tabelaLojas.Tables(0).Rows(i)("Código Loja"), False)) Then
                            If Not DBUtil.QueryExecuteBD(Config.ConexaoDados, _
                                                        "UPDATE [Estoque] SET [Preço Compra] = " & crtNumero(ColValor.SummaryText) & _
                                                        " WHERE [Código Produto] = " & crtNumero(txtCodigoComposto.Text) & " AND [Loja] = " & C_numCampo(t_tabelaLojas.Tables(0).Rows(i)("Código Loja"), False), Config.TemWEB, True, False) Then Return False
                        Else
                            '------------------------------------------------------------------------------------------------------------------------------------------------------------
                            '-                                  Adicionando Código Loja a lista de produtos não encontrados para configurar com stored/serial                           -
                            '------------------------------------------------------------------------------------------------------------------------------------------------------------
                            t_produtosNaoEncontrados.Add(C_numCampo(t_tabelaLojas.Tables(0).Rows(i)("Código Loja"), False))
                            '------------------------------------------------------------------------------------------------------------------------------------------------------------
                        End If
                    End If
                Next

                ' A single warning lists all stores lacking the product, rather than one message
                ' per store.
                If t_produtosNaoEncontrados.Count > 0 Then
                    exibirAvisoProdutoLojaNaoEncontrado(txtCodigoComposto.Text, t_produtosNaoEncontrados)
                End If
            End If

            ' The cursor is reset before the success dialog so the user does not see a wait cursor
            ' while the dialog is open.
            Me.Cursor = Cursors.Default

            MsgBox("Preço atualizado com sucesso !", MsgBoxStyle.Information, Config.paf_nome)

            Return True
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            Me.Cursor = Cursors.Default
        End Try


    End Function

#End Region


#Region "Funções para Captura de Ponteiro"

    ''' <summary>
    ''' Reads the focused row's product code and quantity as display text into shared fields for
    ''' CarregaItem. An empty grid shows a message. A negative focused handle returns False
    ''' silently.
    ''' </summary>
    Private Function CapturaLinha() As Boolean

        CapturaLinha = False

        Try

            If GridView1.DataRowCount = 0 Then
                MsgBox("Selecione algum produto válido !", MsgBoxStyle.Exclamation, Config.paf_nome)
                Exit Function
            End If

            If GridView1.FocusedRowHandle >= 0 Then

                ArmazenaCodigoCardapio = GridView1.GetRowCellDisplayText(GridView1.FocusedRowHandle, "Código Produto")
                FrmQuantidade = GridView1.GetRowCellDisplayText(GridView1.FocusedRowHandle, "Quantidade")

                Return True

            Else

                Return False

            End If


        Catch ex As Exception

            MsgBox(ex.Message)

        End Try

    End Function

    ''' <summary>
    ''' Copies the focused grid row into the edit fields so the component can be changed, then calls
    ''' FrmEvento.
    ''' </summary>
    Private Sub CarregaItem()

        Try

            ' When a product is already in the edit field, the user must confirm before it is
            ' replaced.
            If txtCodigoProduto.Text <> "" Then
                If MsgBox("Deseja cancelar o produto atual e carregar o selecionado ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, Config.paf_nome) = MsgBoxResult.No Then Exit Sub
            End If

            If Not CapturaLinha() Then Exit Sub

            ' The code is set before EncontraProduto runs, so the lookup and the text box agree.
            txtCodigoProduto.Text = ArmazenaCodigoCardapio

            Call EncontraProduto(ArmazenaCodigoCardapio, False)

            ' The quantity is read from the grid again here instead of from FrmQuantidade.
            txtQuantidadeProduto.Text = GridView1.GetRowCellDisplayText(GridView1.FocusedRowHandle, "Quantidade")

            chkExibirVenda.Checked = CBool(GridView1.GetRowCellValue(GridView1.FocusedRowHandle, "Exibir Venda"))

            ' Selecting the whole quantity lets the user type over it directly.
            txtQuantidadeProduto.SelectionStart = 0
            txtQuantidadeProduto.SelectionLength = txtQuantidadeProduto.Text.Length

            Call FrmEvento()

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

#End Region

    ''' <summary>
    ''' Delete does nothing while FrmBloked is True. Exceptions are caught and ignored, so a failure
    ''' here shows no message.
    ''' </summary>
    Private Sub GridView1_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridView1.KeyDown

        Try

            If e.KeyCode = Keys.Enter Then
                e.Handled = False
                Call CarregaItem()
                Exit Sub
            End If

            If e.KeyCode = Keys.Delete Then
                If FrmBloked = True Then
                    e.Handled = False
                    Exit Sub
                End If
                Call ComposiçãoDeleteUm()
                e.Handled = False
                Exit Sub
            End If

        Catch ex As Exception


        End Try

    End Sub

#Region "Composição - Deletar Um"

    ''' <summary>
    ''' Removes the focused component from the composed product in each store that has the product,
    ''' then reloads the grid. Returns True only when the reload succeeds. The early exits without a
    ''' Return give the default False.
    ''' </summary>
    Private Function ComposiçãoDeleteUm() As Boolean
        Try

            If GridView1.DataRowCount = 0 Then Return False

            If txtCodigoComposto.Text = "" Then
                MsgBox("Selecione um produto para excluir a composição !", MsgBoxStyle.Exclamation, Config.paf_nome)
                Exit Function
            End If

            ' The permission check comes before the confirmation prompt, so a denied user never
            ' sees it.
            If ComCLS.acessoConfirma("CADASTRO DE COMPOSIÇÕES", Config.ConfigUsuarioCodigo, "", _
                                 0, 0, 1, 0, True) = False Then Exit Function

            If MsgBox("Excluir este item ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, Config.paf_nome) = MsgBoxResult.No Then Exit Function

            ' The focused row's Código Produto display text is matched against the Código
            ' Composição column, together with the composed product and the current store.
            If Not DBUtil.QueryExecuteBD(Config.ConexaoDados, _
                                         "DELETE FROM [Composições] WHERE [Código Composição] = " & crtNumero(GridView1.GetRowCellDisplayText(GridView1.FocusedRowHandle, "Código Produto")) & _
                                         " AND [Código Composto] = " & crtNumero(txtCodigoComposto.Text) & " AND [Loja] = " & crtNumero(ClasseFuncoesGerais.ConfigLoja), Config.TemWEB, True, False) Then Return False

            Dim t_tabelaLojas = ValidacoesMultilojasRetornaLojas(Me, False)

            If Not t_tabelaLojas Is Nothing Then
                Dim t_produtosNaoEncontrados As New ArrayList

                For i As Integer = 0 To t_tabelaLojas.Tables(0).Rows.Count - 1
                    If Not IsDBNull(t_tabelaLojas.Tables(0).Rows(i)("Código Loja")) Then
                        If verificarProdutoLoja(txtCodigoComposto.Text, C_numCampo(t_tabelaLojas.Tables(0).Rows(i)("Código Loja"), False)) Then
                            ' The focused row is read again on each pass, so every store loses the
                            ' same component as long as focus does not move during the loop.
                            If Not DBUtil.QueryExecuteBD(Config.ConexaoDados, _
                                                         "DELETE FROM [Composições] WHERE [Código Composição] = " & crtNumero(GridView1.GetRowCellDisplayText(GridView1.FocusedRowHandle, "Código Produto")) & _
                                                         " AND [Código Composto] = " & crtNumero(txtCodigoComposto.Text) & " AND [Loja] = " & C_numCampo(t_tabelaLojas.Tables(0).Rows(i)("Código Loja"), False), Config.TemWEB, True, False) Then Return False
                        Else
                            '------------------------------------------------------------------------------------------------------------------------------------------------------------
                            '-                                  Adicionando Código Loja a lista de produtos não encontrados para configurar com stored/serial                           -
                            '------------------------------------------------------------------------------------------------------------------------------------------------------------
                            t_produtosNaoEncontrados.Add(C_numCampo(t_tabelaLojas.Tables(0).Rows(i)("Código Loja"), False))
                            '------------------------------------------------------------------------------------------------------------------------------------------------------------
                        End If
                    End If
                Next

                If t_produtosNaoEncontrados.Count > 0 Then
                    exibirAvisoProdutoLojaNaoEncontrado(txtCodigoComposto.Text, t_produtosNaoEncontrados)
                End If
            End If

            ' The grid is rebuilt from Composicao_Select for the composed product and the current
            ' store, and that result becomes the return value.
            If CarregaGrade("Execute Composicao_Select " & Formata_Numerico_Dados(txtCodigoComposto.Text) & "," & Formata_Numerico_Dados(ClasseFuncoesGerais.ConfigLoja)) Then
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
