' Implements the toolbar, keyboard and search behaviour of the report-builder form: saving,
' deleting, closing, moving between grid rows and filtering the grid. Every action starts from the
' key record code held in lblCodigoSQL and, after a change, either reloads the grid with
' ModoCarregamentoGrade or, when Config.TemWEB is set, empties the grid and the fields. The flag
' VariavelGravacao marks an insertion in progress and blocks grid navigation, row clicks and
' closing until that insertion is finished or cancelled. The filter controls work as a pair:
' cBoxPesquisa picks which search box is visible, and FiltraGrade reads that same index to build
' the query.
Imports ClassesSelleRioNet
Imports ClassesSelleRioNet.Configuracoes

Partial Public Class FRM_GR_Construtor
    Inherits DevExpress.XtraEditors.XtraForm

    Private Function BotaoGravar() As Boolean
        Dim retorno As New Boolean
        Try

            ' The checks run in a fixed order: a record must be loaded, the user needs save
            ' permission, required fields must pass, and the user must confirm. UpdateRegistro is
            ' reached only if every check passes.
            If lblCodigoSQL.Text = "" Then
                MsgBox("Selecione algum registro!", MsgBoxStyle.Exclamation, Config.paf_nome)
                Exit Function
            End If

            If Gravar = False Then
                MontaMsgBox("Acesso negado!", 3, Config.paf_nome)
                Exit Function
            End If

            If VerificaCamposObrigatorio() = False Then
                retorno = False
                Exit Function
            End If

            ' The value 36 is YesNo (4) plus Question (32), so the dialog offers Yes and No
            ' buttons.
            If MsgBox("Gravar esta ficha?", 36, Config.paf_nome) = MsgBoxResult.No Then
                retorno = False
                Exit Function
            End If

            If UpdateRegistro() = False Then
                retorno = False
                Exit Function
            Else
                ' In local mode the saved row is reloaded into the grid. In web mode the grid and
                ' the fields are cleared instead, so the next record must come from a new search.
                If Config.TemWEB = False Then
                    ModoCarregamentoGrade()
                Else
                    LimpaCampos()
                    GridControl2.DataSource = Nothing
                End If
            End If

            txtBuscaRapida.Focus()
        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function

    Private Function BotaoExcluir() As Boolean
        Dim retorno As New Boolean
        Try
            ' Deletion uses the same checks as saving: a loaded record, then the delete
            ' permission, then a confirmation that shows the report title.
            If lblCodigoSQL.Text = "" Then
                MsgBox("Selecione algum registro!", MsgBoxStyle.Exclamation, Config.paf_nome)
                Exit Function
            End If

            If Excluir = False Then
                MontaMsgBox("Acesso negado!", 3, Config.paf_nome)
                Exit Function
            End If

            If MontaMsgBox("Deseja excluir o Relatório:" & txtTitulo.Text & "?", 4, Config.paf_nome) = MsgBoxResult.No Then
                retorno = False
                Exit Function
            End If

            ' The record code goes through Formata_Numerico_Dados before it is added to the
            ' command text for the delete procedure.
            Dim sqlDelete As String = "Execute ConsultaSQL_Delete_Registro " & Formata_Numerico_Dados(lblCodigoSQL.Text)


            If ComCLS.DeletaRegistro(Config.ConexaoDados, sqlDelete, Config.TemWEB) = False Then
                retorno = False
                Exit Function
            End If

            If Not Config.TemWEB Then
                ModoCarregamentoGrade()
                ' After the reload, the focus tries to stay at the same row position. If the
                ' deleted row was the last one, that position is now blank, so the last remaining
                ' row is chosen. Example: with 5 rows, deleting row 4 leaves rows 0–3; row 4 reads
                ' as "", so Row becomes 3.
                If GridView2.RowCount <> 0 Then
                    Dim campo As Object = GridView2.GetRowCellDisplayText(Me.Row, "CodigoSQL")
                    If campo = "" Then
                        Me.Row = GridView2.RowCount - 1
                        campo = GridView2.GetRowCellDisplayText(Me.Row, "CodigoSQL")
                        GridView2.FocusedRowHandle = Me.Row
                    End If
                    SelecionaRegistro(campo, False)
                Else
                    ' If no rows remain, the fields are cleared instead of selecting a record.
                    LimpaCampos()
                End If
            Else
                GridControl2.DataSource = Nothing
                LimpaCampos()
            End If

            txtBuscaRapida.Focus()
        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function

    Private Sub FechaTela()
        Try
            ' Closing is refused while an insertion is in progress. Otherwise any pending window
            ' messages are processed first, and then the user confirms the close.
            If VariavelGravacao = False Then
                Application.DoEvents()
                If MontaMsgBox("Deseja encerrar a tela?", 4, Config.paf_nome) = MsgBoxResult.Yes Then Me.Close()
            Else
                MontaMsgBox("Conclua ou cancele a inclusão do novo item antes de encerrar a tela!", 2, Config.paf_nome)
            End If
        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Sub

    Private Sub ProximoRegistro()
        Try

            ' GetSelectedRows(0) is the handle of the first selected row. With 5 rows, a selected
            ' handle of 4 gives 4+1 = 5, which equals RowCount, so the last row is already
            ' selected and nothing moves.
            If GridView2.RowCount = 0 Then Exit Sub ' Se a linha não tiver nenhum registro

            If GridView2.GetSelectedRows(0) + 1 = GridView2.RowCount Then 'Se a linha ja estiver selecionada a ultima linha

                Exit Sub
            End If
            Me.Row = GridView2.GetSelectedRows(0)

            Dim iCodigo As String = GridView2.GetRowCellDisplayText(Me.Row + 1, "CodigoSQL")

            ' A blank code in the next row stops the move, and the focus is left unchanged.
            If iCodigo = "" Then Exit Sub
            SelecionaRegistro(iCodigo, False)

            ' The record is loaded first and the grid focus is moved afterwards, so the fields and
            ' the highlighted row end up matching.
            GridView2.FocusedRowHandle = Me.Row + 1

        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Sub

    Private Sub AnteriorRegistro()
        Try
            'Selecionando o reg. anterior, passando o cod. da linha anterior no parametro

            If GridView2.RowCount = 0 Then Exit Sub 'Se a grade não tiver nenhum registro

            ' Row handle 0 is the first row, so there is no previous row to move to.
            If GridView2.GetSelectedRows(0) = 0 Then ' Se a linha ja estiver selecionada na primeira linha

                Exit Sub
            End If
            Me.Row = GridView2.GetSelectedRows(0)

            SelecionaRegistro(GridView2.GetRowCellDisplayText(Me.Row - 1, "CodigoSQL"), False)

            GridView2.FocusedRowHandle = Me.Row - 1


        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Sub


    Private Sub SelecionaLinhaGrid()
        Try
            'Selecionando o cod. atual para carregar nos campos
            Dim Codigo As Integer

            ' Negative handles, such as DevExpress group rows, have no record behind them and are
            ' ignored.
            Me.Row = GridView2.FocusedRowHandle 'Pos lin.
            If Me.Row < 0 Then Exit Sub
            ' The display text is converted to an Integer here. Non-numeric text raises an
            ' exception, which goes to the error handler below.
            Codigo = GridView2.GetRowCellDisplayText(Me.Row, "CodigoSQL")
            SelecionaRegistro(CStr(Codigo), False)

        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Sub

    Private Sub PowerButtonAnterior_Click(sender As System.Object, e As System.EventArgs)

    End Sub

    Private Sub PowerButtonProximo_Click(sender As System.Object, e As System.EventArgs)

    End Sub


    Private Sub txtBuscaRapida_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txtBuscaRapida.KeyDown
        Try
            ' Enter in the free-text search box runs the filter for the currently chosen
            ' criterion.
            If e.KeyCode = Keys.Enter Then

                FiltraGrade()
                e.Handled = False
                Exit Sub
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btRestaurar_Click(sender As System.Object, e As System.EventArgs) Handles btRestaurar.Click
        Try
            ' Restoring clears the search text and reloads the unfiltered list. If that reload
            ' fails, the user is told to try again.
            txtBuscaRapida.Text = ""
            If Not ModoCarregamentoGrade() Then
                MsgBox("Erro no carregamento da lista, tente novamente!!!", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, Config.paf_nome)
                Exit Sub
            End If
            txtBuscaRapida.Focus()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btFiltrar_Click(sender As System.Object, e As System.EventArgs) Handles btFiltrar.Click
        Try
            FiltraGrade()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub cBoxPesquisa_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cBoxPesquisa.SelectedIndexChanged
        Try
            txtBuscaRapida.Text = ""

            ' Each criterion shows its own input control. Index 4 uses txtBuscaRapida3, index 2
            ' uses the txtBuscaRapida2 selection, indexes 1 and 3 use free text of up to 50
            ' characters, and index 0 uses a code limited to 4 characters with Formatacao 8.
            Select Case cBoxPesquisa.SelectedIndex
                Case 4
                    txtBuscaRapida.Visible = False
                    txtBuscaRapida2.Visible = False
                    txtBuscaRapida3.Visible = True
                    txtBuscaRapida3.Focus()
                Case 1, 3  '  SUB-TITULO
                    txtBuscaRapida.Visible = True
                    txtBuscaRapida2.Visible = False
                    txtBuscaRapida3.Visible = False

                    txtBuscaRapida.Formatacao = 0
                    txtBuscaRapida.MaxLength = 50
                    txtBuscaRapida.Focus()
                Case 2  ' MODO DE EXIBICAO
                    txtBuscaRapida.Visible = False
                    txtBuscaRapida2.Visible = True
                    txtBuscaRapida3.Visible = False

                    txtBuscaRapida2.Focus()
                Case 0  ' CÓD.
                    txtBuscaRapida.Visible = True
                    txtBuscaRapida2.Visible = False
                    txtBuscaRapida3.Visible = False

                    txtBuscaRapida.Formatacao = 8
                    txtBuscaRapida.MaxLength = 4
                    txtBuscaRapida.Focus()

            End Select

        Catch ex As Exception

        End Try
    End Sub

    Private Sub GridView2_Click(sender As System.Object, e As System.EventArgs) Handles GridView2.Click
        Try
            ' Clicking a row loads it into the fields only when no insertion is in progress, so
            ' unsaved entry data is not overwritten.
            If VariavelGravacao = False Then
                SelecionaLinhaGrid()
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub GridView2_EndGrouping(sender As Object, e As System.EventArgs) Handles GridView2.EndGrouping

        Try
            ' Whenever the user groups the grid, every group is expanded so the rows stay visible.
            GridView2.ExpandAllGroups()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub PbMenuNovo_Click(sender As System.Object, e As System.EventArgs)
    End Sub

    Private Sub PbMenuGravar_Click(sender As System.Object, e As System.EventArgs)
    End Sub

    Private Sub PbMenuExcluir_Click(sender As System.Object, e As System.EventArgs)
    End Sub

    Private Sub FRM_GeradorDeRelatorios_Menu_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Try
            ' PageDown and PageUp move through the records only outside insertion mode. Escape
            ' tries to close the form in both modes.
            If VariavelGravacao = False Then
                If e.KeyCode = Keys.PageDown Then
                    ProximoRegistro()
                    e.Handled = False
                    Exit Sub
                End If
                If e.KeyCode = Keys.PageUp Then
                    AnteriorRegistro()
                    e.Handled = False
                    Exit Sub
                End If
            End If

            If e.KeyCode = Keys.Escape Then
                FechaTela()
                e.Handled = False
                Exit Sub
            End If

        Catch ex As Exception

        End Try
    End Sub

    Private Sub cbExibicao_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles cbExibicao.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                ' Enter moves the focus from the display mode to the group field, and the group
                ' field's own Enter then moves to txtAjuda.
                cbGrupo.Focus()
                Exit Sub
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub txtBuscaRapida2_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txtBuscaRapida2.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                FiltraGrade()
                e.Handled = False
                Exit Sub
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub txtBuscaRapida2_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles txtBuscaRapida2.SelectedIndexChanged
        Try
            ' Choosing a display mode filters at once, but only when display mode is the active
            ' criterion.
            If cBoxPesquisa.SelectedIndex = 2 Then FiltraGrade()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub PbMenuFocoPesquisa_Click(sender As System.Object, e As System.EventArgs)
    End Sub

    Private Sub FRM_GeradorDeRelatorios_Menu_Paint(sender As Object, e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint
        Try
            ' AberturaTela is cleared after the first paint, so focus is set only when the form
            ' opens, not on every repaint. In web mode the search box gets focus. In local mode
            ' the search box gets focus if there are rows, and the title gets it if the list is
            ' empty.
            If AberturaTela Then
                If Config.TemWEB = True Then
                    txtBuscaRapida.Focus()
                Else
                    If GridView2.DataRowCount > 0 Then
                        txtBuscaRapida.Focus()
                    Else
                        txtTitulo.Focus()
                    End If
                End If
            End If

            AberturaTela = False

        Catch ex As Exception

        End Try
    End Sub

    Private Sub FiltraGrade()
        Try

            ' The first Select checks that the control for the active criterion has a value. The
            ' second Select builds the command for that criterion.
            Select Case cBoxPesquisa.SelectedIndex
                Case 4 '  GRUPO
                    If txtBuscaRapida3.Text = "" Then
                        MontaMsgBox("Nenhum Grupo do Relatório selecionado!", 2, Config.paf_nome)
                        Exit Sub
                    End If
                Case Is = 2 ' MODO DE EXIBIÇÃO
                    If txtBuscaRapida2.Text = "" Then
                        MontaMsgBox("Nenhum Modo de Exibição selecionado!", 2, Config.paf_nome)
                        Exit Sub
                    End If
                Case Else
                    If txtBuscaRapida.Text = "" Then
                        MontaMsgBox("Use algum critério!", 2, Config.paf_nome)
                        txtBuscaRapida.Focus()
                        Exit Sub
                    End If
            End Select

            Dim sSQL As String

            Select Case cBoxPesquisa.SelectedIndex
                Case 0
                    ' The visible text of cBoxPesquisa is sent as the first parameter, so the
                    ' procedure receives the criterion's label rather than its index.
                    sSQL = "Execute ConsultaSQL_Filtra_Grade_Numerico " & Formata_Texto_Dados(cBoxPesquisa.Text) & "," & Formata_Numerico_Dados(txtBuscaRapida.Text)
                Case 2
                    ' For display mode, the numeric value passed is the position of the chosen
                    ' item in txtBuscaRapida2, not its text.
                    sSQL = "Execute ConsultaSQL_Filtra_Grade_Numerico " & Formata_Texto_Dados(cBoxPesquisa.Text) & "," & Formata_Numerico_Dados(txtBuscaRapida2.SelectedIndex)
                Case 1, 3
                    ' The text criteria wrap the input in % wildcards, so "venda" is sent as
                    ' '%venda%' and matches it anywhere in the field.
                    sSQL = "Execute ConsultaSQL_Filtra_Grade_Texto " & Formata_Texto_Dados(cBoxPesquisa.Text) & "," & _
                    Formata_Texto_Dados("%" & txtBuscaRapida.Text & "%")
                Case 4
                    sSQL = "Execute ConsultaSQL_Filtra_Grade_Texto " & Formata_Texto_Dados(cBoxPesquisa.Text) & "," & _
                    Formata_Texto_Dados("%" & txtBuscaRapida3.Text & "%")
            End Select

            If CarregaGridTotalLocal(Config.ConexaoDados, GridControl2, sSQL, Config.TemWEB) = False Then
                MontaMsgBox("Erro ao carregar a lista!", 3, Config.paf_nome)
                Exit Sub
            End If

            ' A successful query that returns no rows is reported separately from a load failure.
            If GridView2.RowCount = 0 Then
                MontaMsgBox("Nenhum registro encontrado!", 1, Config.paf_nome)
                txtBuscaRapida.Focus()
                Exit Sub
            End If
        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Sub

    Private Sub PbMenuCancelar_Click1(sender As System.Object, e As System.EventArgs)
    End Sub

    Private Sub cbExibicao_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cbExibicao.SelectedIndexChanged
    End Sub

    Private Sub txtSubTitulo_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtSubTitulo.TextChanged
    End Sub

    Private Sub txtSQL_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtSQL.TextChanged
    End Sub

    Private Sub txtSQL_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles txtSQL.KeyDown

    End Sub

    Private Sub txtAjuda_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles txtAjuda.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then

                ' Enter in the help field ends data entry: during an insertion it inserts the new
                ' record, and otherwise it saves the current one.
                If VariavelGravacao = True Then
                    BotaoInserir()
                Else
                    BotaoGravar()
                End If


                e.Handled = False
                Exit Sub
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub cbGrupo_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cbGrupo.SelectedIndexChanged
    End Sub

    Private Sub cbGrupo_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles cbGrupo.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                txtAjuda.Focus()
                Exit Sub
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub txtBuscaRapida_TextChanged(sender As Object, e As System.EventArgs) Handles txtBuscaRapida.TextChanged
    End Sub

    Private Sub txtAjuda_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtAjuda.TextChanged

    End Sub

    Private Sub txtBuscaRapida3_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles txtBuscaRapida3.SelectedIndexChanged
        Try
            If cBoxPesquisa.SelectedIndex = 4 Then FiltraGrade()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub carregaArrayGrupo()
        Try
            ' Each item is read by selecting it in turn, so the combo is left showing its last
            ' item. The uppercased texts fill aGrupo at the same positions as the combo items.
            For i As Integer = 0 To cbGrupo.Items.Count - 1
                cbGrupo.SelectedIndex = i
                aGrupo(i) = cbGrupo.Text.ToUpper
            Next
            Exit Sub
        Catch ex As Exception

        End Try
    End Sub

    Private Function BuscaArrayGrupo(ByRef nome As String) As Integer
        Try

            ' The search checks a fixed range of 50 slots and compares names without regard to
            ' case. It returns the first matching index, or -1 when there is no match. Any
            ' exception during the scan, such as one from an unfilled slot, also returns -1.
            For i As Integer = 0 To 49
                If nome.ToUpper = aGrupo(i).ToUpper Then Return i
            Next

            Return -1
        Catch ex As Exception
            Return -1
        End Try
    End Function

    Private Sub GroupControl1_Paint(sender As System.Object, e As System.Windows.Forms.PaintEventArgs)

    End Sub


    Private Sub btnFim_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFim.ItemClick
        Try
            FechaTela()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnProximo_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnProximo.ItemClick
        Try
            ' The toolbar navigation buttons follow the same rule as PageDown and PageUp and do
            ' nothing during an insertion.
            If VariavelGravacao = False Then
                ProximoRegistro()
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnAnterior_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnAnterior.ItemClick
        Try
            If VariavelGravacao = False Then
                AnteriorRegistro()
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnMenuNovo_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuNovo.ItemClick
        Try
            BotaoInserir()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnMenuCancelar_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuCancelar.ItemClick
        Try
            BotaoCancela()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnMenuGravar_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuGravar.ItemClick
        Try
            BotaoGravar()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnMenuExcluir_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExcluir.ItemClick
        Try
            BotaoExcluir()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnMenuFocoPesquisa_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuFocoPesquisa.ItemClick
        Try
            ' This button only returns the focus to the free-text search box, even when another
            ' criterion's control is the one shown.
            txtBuscaRapida.Focus()
        Catch ex As Exception

        End Try
    End Sub
End Class
