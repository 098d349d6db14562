' Runs a product-picking dialog. The user types into a quick-search box whose input rules depend
' on the chosen search type, then filters the grids by pressing Enter, clicking the filter button
' or typing live. Choosing a product by Enter, double-click or the menu button copies the focused
' row's code and name into shared FuncoesDados fields, then closes the form. When CodRefProdInsert
' is set, the choice also records a supplier reference code through a stored procedure before
' closing. Arrow keys move focus between the search type, the search box and both grids, and on
' touch setups clicking the box opens an on-screen text prompt.
Imports ClassesMisterChefNet

Partial Public Class FRM_Lista_Produtos
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Enter runs the filter. Down hands focus to the second grid so the user can move from typing
    ''' straight into it.
    ''' </summary>
    Private Sub txtBuscaRapida_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtBuscaRapida.KeyDown

        Try
            If e.KeyCode = Keys.Enter Then


                Me.PesquisaFiltraGrade(False, True, False)

                ' Handled stays False, so the key still reaches the text box's own handling.
                e.Handled = False

            ElseIf e.KeyCode = Keys.Down Then

                Me.GridControl2.Focus()

                e.Handled = False

            End If

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Makes the same filter call as Enter in the search box, so the button and the keyboard give
    ''' the same result.
    ''' </summary>
    Private Sub btFiltrar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btFiltrar.Click

        Try

            Me.PesquisaFiltraGrade(False, True, False)

        Catch ex As Exception

        End Try


    End Sub

    ''' <summary>
    ''' A click acts on the row with False, the same argument Up and Down pass on key release, while
    ''' Enter and Right pass True.
    ''' </summary>
    Private Sub GridView2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView2.Click


        Try

            Me.SelecionaLinhaGrid(False)

        Catch ex As Exception

        End Try

    End Sub

    Private Sub btnMenuOperacoesSeleciona_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuOperacoesSeleciona.ItemClick

        Try

            Me.SelecionaItem()


        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Returns True only after a product code and name have been stored. Query mode, an empty list
    ''' or a focused row with a negative handle (a DevExpress group row) all leave it False and the
    ''' form open.
    ''' </summary>
    Private Function SelecionaItem() As Boolean

        SelecionaItem = False

        Try

            If Me.ModoConsulta = True Then
                SelecionaItem = False
                Exit Function
            End If

            If Me.GridView1.DataRowCount = 0 Then

                MsgBox("Selecione algum produto válido !", MsgBoxStyle.Exclamation, Configuracoes.Config.paf_nome)

                Exit Function

            End If

            If GridView1.FocusedRowHandle < 0 Then
                SelecionaItem = False
                Exit Function
            End If

            ' Values are read by field name, so these two strings must match the product grid's
            ' column field names.
            FuncoesDados.ArmazenaCodigoCardapio = GridView1.GetRowCellDisplayText(GridView1.FocusedRowHandle, "Código Produto")

            FuncoesDados.ArmazenaProdutoCardapio = GridView1.GetRowCellDisplayText(GridView1.FocusedRowHandle, "Nome Produto")


            ' The result is set before the optional insert, so a failed insert still returns True
            ' and still closes the form. Only the stored code is blanked in that case.
            SelecionaItem = True

            ' Runs only when a reference code was handed to the form. The procedure gets the
            ' product code, the store number from ConfigLoja, CodFornRefInsert and the reference
            ' code, in that order.
            If CodRefProdInsert <> "" Then
                Dim dsInsertCodForn As DataSet

                Try
                    With FuncoesDados.ComCLS
                        ' Single quotes in the two text arguments are doubled, so a value such as
                        ' O'Neil stays one SQL literal ('O''Neil'). The supplier number is numeric
                        ' and goes in unquoted.
                        dsInsertCodForn = .RetornaDataSet(Configuracoes.Config.ConexaoDados, "Execute EstoqueFornecedor_Insert '" & Replace(FuncoesDados.ArmazenaCodigoCardapio, "'", "''") & "'," & FuncoesDados.C_numCampo(ClasseFuncoesGerais.ConfigLoja, False) & "," & CodFornRefInsert.ToString() & ",'" & Replace(CodRefProdInsert, "'", "''") & "'", Configuracoes.Config.TemWEB, True)
                    End With

                Catch ex As Exception
                    FuncoesDados.ArmazenaCodigoCardapio = ""
                    MsgBox("Problemas ao atualizar o código de referência do produto.")

                End Try

            End If

            ' Closing is the final step on success; the FuncoesDados fields set above outlive the
            ' form.
            Me.Close()


        Catch ex As Exception

        End Try

    End Function

    ''' <summary>
    ''' Enter picks the focused product. Left returns to the second grid and marks the key handled,
    ''' so the product grid does not also move its focused column.
    ''' </summary>
    Private Sub GridView1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridView1.KeyDown

        Try

            If e.KeyCode = Keys.Enter Then

                Me.SelecionaItem()

                e.Handled = False

            ElseIf e.KeyCode = Keys.Left Then

                Me.GridControl2.Focus()

                e.Handled = True

            End If

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Handled on KeyUp, after the grid has already moved its focus on KeyDown, so
    ''' SelecionaLinhaGrid sees the row the arrow landed on.
    ''' </summary>
    Private Sub GridView2_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridView2.KeyUp

        Try

            If e.KeyCode = Keys.Enter Then

                Me.SelecionaLinhaGrid(True)

                e.Handled = False

            ElseIf e.KeyCode = Keys.Down Or e.KeyCode = Keys.Up Then

                Me.SelecionaLinhaGrid(False)

                e.Handled = False

            End If

        Catch ex As Exception

        End Try

    End Sub

    Private Sub cbTipoBusca_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbTipoBusca.SelectionChangeCommitted
        Try
            TrocaTextoBusca()

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Index 0 takes upper-case input capped at 14 characters, and indexes 1 to 4 take free text up
    ''' to 50. Any other index keeps the previous format, but the box is cleared in every case.
    ''' </summary>
    Private Sub TrocaTextoBusca()

        Try

            Select Case Me.cbTipoBusca.SelectedIndex

                Case 0

                    Me.txtBuscaRapida.Formatacao = Controles.TextoNumerico.TipoFormatacao.Caixa_Alta
                    Me.txtBuscaRapida.MaxLength = 14
                    Me.txtBuscaRapida.Focus()

                Case 1, 2, 3, 4

                    Me.txtBuscaRapida.Formatacao = Controles.TextoNumerico.TipoFormatacao.Texto
                    Me.txtBuscaRapida.MaxLength = 50
                    Me.txtBuscaRapida.Focus()

            End Select

            ' Clearing raises TextChanged, but the empty-text check there stops it from filtering.
            Me.txtBuscaRapida.Text = ""

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Right moves from the search-type combo into the search box, matching the arrow-key
    ''' navigation used elsewhere on the form.
    ''' </summary>
    Private Sub cbTipoBusca_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cbTipoBusca.KeyDown
        Try
            If e.KeyCode = Keys.Right Then

                Me.txtBuscaRapida.Focus()

                e.Handled = False


            End If

        Catch ex As Exception

        End Try
    End Sub

    Private FocoInicialDefinido As Boolean

    Private Sub FRM_Lista_Produtos_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        ' Only the first paint moves focus to the search box; later repaints leave it where the
        ' user put it.
        If FocoInicialDefinido Then Exit Sub
        FocoInicialDefinido = True
        Me.txtBuscaRapida.Focus()
    End Sub

    Private Sub GridControl1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GridControl1.Click

    End Sub

    Private Sub GridView1_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GridView1.DoubleClick

        SelecionaItem()

    End Sub

    Private Sub cbTipoBusca_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbTipoBusca.SelectedIndexChanged

    End Sub

    Private Sub GridControl2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GridControl2.Click

    End Sub

    ''' <summary>
    ''' Filters live only for search type 1 while chkSeleciona is checked; other types wait for
    ''' Enter or the filter button. Empty text returns early, for example after TrocaTextoBusca
    ''' clears the box.
    ''' </summary>
    Private Sub txtBuscaRapida_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtBuscaRapida.TextChanged

        If Me.cbTipoBusca.SelectedIndex = 1 Then

            Try

                If Me.txtBuscaRapida.Text = "" Then Exit Sub

                If Me.chkSeleciona.Checked = True Then
                    ' The second argument is False here, while Enter and the filter button pass
                    ' True.
                    Me.PesquisaFiltraGrade(False, False, False)
                End If


            Catch ex As Exception

            End Try

        End If

    End Sub

    ''' <summary>
    ''' Each time the menu opens it receives the current shared ComCLS and UsarECF values. Failures
    ''' are logged rather than shown.
    ''' </summary>
    Private Sub cboMenuPaf_Popup(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboMenuPaf.Popup
        Try

            Me.menu.ComCLS = FuncoesDados.ComCLS
            Me.menu.UsarECF = FuncoesDados.UsarECF
            Me.menu.ExibirItensECF = True

        Catch ex As Exception
            FuncoesDados.ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try

    End Sub


    ''' <summary>
    ''' Right in the second grid acts with True, the same as Enter on key release.
    ''' </summary>
    Private Sub GridView2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridView2.KeyDown


        If e.KeyCode = Keys.Right Then

            Me.SelecionaLinhaGrid(True)

            e.Handled = False


        End If


    End Sub

    ''' <summary>
    ''' Objeto is typed Object, so .Text is resolved late at run time, and any control with a
    ''' writable Text property works. A prompt that returns False leaves the text unchanged.
    ''' </summary>
    Private Function TecladoQwerty(ByVal Objeto As Object) As Boolean

        TecladoQwerty = False

        Try

            If FuncoesDados.TecladoQwertyFuncao("Digite o texto") = False Then

                TecladoQwerty = False
                Exit Function

            End If

            Objeto.Text = FuncoesDados.VariavelInputPadrao

            TecladoQwerty = True


        Catch ext As Exception

            MsgBox(ext.Message)

        End Try

    End Function

    ''' <summary>
    ''' A click opens the on-screen prompt only on touch setups. The entered text then lands in the
    ''' box and raises TextChanged just as typing would.
    ''' </summary>
    Private Sub txtBuscaRapida_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtBuscaRapida.Click

        Try

            If FuncoesDados.ComCLS.UsandoTouch Then

                Me.TecladoQwerty(txtBuscaRapida)

                Exit Sub

            End If


        Catch ex As Exception
            FuncoesDados.ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try

    End Sub

    ''' <summary>
    ''' The value is kept as text in sCodigoFornecedor and converted on read. Setting 42 stores
    ''' "42", and reading gives 42 back; text that is not a whole number makes the getter throw.
    ''' </summary>
    Public Property CodigoFornecedor As Int32
        Get
            CodigoFornecedor = Convert.ToInt32(sCodigoFornecedor)
        End Get
        Set(value As Int32)
            sCodigoFornecedor = value.ToString()
        End Set
    End Property


    Private Sub btnMenuOperacoesCadProdutos_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuOperacoesCadProdutos.ItemClick


        FuncoesDados.TelaCadastroProdutos(False, Configuracoes.Config.TemWEB, False, "", "", "", "", "")

    End Sub


End Class
