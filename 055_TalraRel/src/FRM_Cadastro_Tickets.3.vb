' Runs a ticket-registration screen, with a DevExpress grid listing tickets beside edit fields for
' the selected one. Grid clicks, arrow keys and the previous/next buttons turn a grid row into its
' "Código Ticket" value and pass it to SelecionaRegistro, keeping the shared Row field in step
' with the focused handle. Quick search builds a stored-procedure call from the chosen criterion
' and reloads the grid through CarregaGridTotalLocal. Deletion and closing go through confirmation
' dialogs, and while VariavelGravacao is True, navigation, grid selection and closing are blocked
' so an unfinished inclusion isn't lost.
Imports System.data
Imports System.data.sqlclient
Imports TalraRel.FuncoesDados
Imports System.Drawing.Printing
Imports System.Drawing
Imports ClassesSelleRioNet.UsarClassIo
Imports Util
Imports System.Web
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Columns
Partial Public Class FRM_Cadastro_Tickets
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Declaracao Variaveis"

#End Region

    ''' <summary>
    ''' Returns False on every exit that is shown, including success; callers here ignore the
    ''' result. The checks run in order: a ticket must be loaded, the Excluir permission must be
    ''' granted, and the user must confirm before the delete procedure runs.
    ''' </summary>
    Private Function BotaoExcluir() As Boolean
        BotaoExcluir = False
        ' Tags the routine in UsarCLS.RotinaErro before any step that can throw, as the other
        ' routines here do.
        UsarCLS.RotinaErro = "BotaoExcluir1"
        Try
            ' An empty code label means no record is loaded, so there is nothing to delete.
            If lblCodigoTicket.Text = "" Then
                MontaMsgBox("Selecione algum registro!", 2, UsarCLS.paf_nome)
                Exit Function
            End If
            If Excluir = False Then
                MontaMsgBox("Acesso negado!", 3, UsarCLS.paf_nome)
                Exit Function
            End If
            ' The dialog result is converted to a number and compared with vbNo, so only an
            ' explicit No cancels.
            If CDbl(MontaMsgBox("Deseja excluir o Ticket:" & txtNomeTicket.Text & "?", 5, UsarCLS.paf_nome)) = vbNo Then
                BotaoExcluir = False
                Exit Function
            End If
            ' The delete procedure gets the ticket code and the store setting, so the row is
            ' removed only for the current store.
            Dim Cmd As String = "Execute Tickets_Delete_Registro " & Formata_Numerico_Dados(lblCodigoTicket.Text) & "," & Formata_Numerico_Dados(UsarCLS.ConfigLoja)
            If UsarCLS.DeletaRegistro(UsarCLS.ConexaoDados, Cmd, UsarCLS.TemWEB) = False Then
                BotaoExcluir = False
                Exit Function
            End If
            ' Locally the list is reloaded and a neighbouring record is reselected; with TemWEB
            ' the grid is emptied instead of being queried again.
            If UsarCLS.TemWEB = False Then
                If ModoCarregamentoGrade() = False Then
                    BotaoExcluir = False
                    Exit Function
                End If
                ' Row still holds the position of the deleted ticket, so after the reload it
                ' points to the next ticket. If the deleted ticket was last, for example Row 4 of
                ' 5 rows, the reloaded grid has 4 rows, row 4 shows an empty code, and Row falls
                ' back to 3, the new last row.
                If GridView2.RowCount <> 0 Then
                    Dim CodigoSelecionado As Object = GridView2.GetRowCellDisplayText(CInt(Row), "Código Ticket")
                    If CodigoSelecionado = "" Then
                        Row = GridView2.RowCount - 1
                        CodigoSelecionado = GridView2.GetRowCellDisplayText(CInt(Row), "Código Ticket")
                    End If
                    SelecionaRegistro(CStr(CodigoSelecionado), False)
                    GridView2.FocusedRowHandle = CInt(Row)
                Else
                    ' Empty list after deletion: the edit fields are cleared so no stale ticket
                    ' remains shown.
                    LimpaCampos()
                End If
            Else
                GridControl2.DataSource = Nothing
                LimpaCampos()
            End If
            txtBuscaRapida.Focus()
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Closing is refused while VariavelGravacao is True; otherwise the user must answer Yes.
    ''' </summary>
    Private Sub FechaTela()
        UsarCLS.RotinaErro = "FechaTela"
        Try
            ' Evitar problemas fecha a tela
            If VariavelGravacao = False Then
                ' Pending window messages are processed before the modal question appears.
                System.Windows.Forms.Application.DoEvents()
                If CDbl(MontaMsgBox("Deseja encerrar a tela?", 4, UsarCLS.paf_nome)) = vbYes Then
                    Me.Close()
                End If
            Else
                MontaMsgBox("Conclua ou cancele a inclusão do novo item antes de encerrar a tela!", 2, UsarCLS.paf_nome)
            End If
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Moves to the grid row after the first selected one and loads it. With 5 rows and row 4
    ''' selected, 4 + 1 = 5 equals RowCount, so nothing happens; with row 2 selected, row 3 is
    ''' loaded and focused.
    ''' </summary>
    Private Sub ProximoRegistro()
        UsarCLS.RotinaErro = "ProximoRegistro1"
        Try
            If GridView2.RowCount = 0 Then Exit Sub
            'Exit se for a ultima linha
            If GridView2.GetSelectedRows()(0) + 1 = GridView2.RowCount Then Exit Sub
            Row = GridView2.GetSelectedRows()(0)
            Dim Codigo As String = GridView2.GetRowCellDisplayText(CInt(Row + 1), "Código Ticket")
            ' A row with no code, such as a group row, is not loaded.
            If Codigo = "" Then Exit Sub
            SelecionaRegistro(Codigo, False)
            GridView2.FocusedRowHandle = CInt(Row + 1)
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Mirrors ProximoRegistro: from row 3 it loads and focuses row 2, and it stops at row 0.
    ''' </summary>
    Private Sub AnteriorRegistro()
        UsarCLS.RotinaErro = "AnteriorRegistro1"
        Try
            If GridView2.RowCount = 0 Then Exit Sub
            If GridView2.GetSelectedRows()(0) = 0 Then Exit Sub
            Row = GridView2.GetSelectedRows()(0)
            SelecionaRegistro(GridView2.GetRowCellDisplayText(CInt(Row - 1), "Código Ticket"), False)
            GridView2.FocusedRowHandle = CInt(Row - 1)
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Loads the ticket under the focused row. Negative handles (group rows or no focus) are
    ''' skipped, and any error, including a code that does not convert to Integer, is silently
    ''' ignored.
    ''' </summary>
    Private Sub SelecionaLinhaGrid()
        Try
            Row = GridView2.FocusedRowHandle
            If Row < 0 Then Exit Sub
            Dim Codigo As Integer
            Codigo = GridView2.GetRowCellDisplayText(CInt(Row), "Código Ticket")
            SelecionaRegistro(CStr(Codigo), False)
        Catch ex As Exception
            Exit Sub
        End Try
    End Sub

    Private Sub PowerButtonFim_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PowerButtonFim.Click
        Try
            FechaTela()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' While VariavelGravacao is True, navigation buttons do nothing so the pending inclusion stays
    ''' on screen.
    ''' </summary>
    Private Sub PowerButtonAnterior_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PowerButtonAnterior.Click
        Try
            If VariavelGravacao Then
                Exit Sub
            End If
            AnteriorRegistro()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub PowerButtonProximo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PowerButtonProximo.Click
        Try
            If VariavelGravacao Then
                Exit Sub
            End If
            ProximoRegistro()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub txtBuscaRapida_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtBuscaRapida.KeyDown
        Try
            ' Enter in the search box runs the same filter as the Filter button.
            If e.KeyCode = Keys.Enter Then
                FiltraGrade()
                e.Handled = False
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Clears the search text and reloads the full list, undoing a filter.
    ''' </summary>
    Private Sub btRestaurar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btRestaurar.Click
        Try
            txtBuscaRapida.Text = ""
            If ModoCarregamentoGrade() = False Then
                MsgBox("Erro no carregamento da lista, tente novamente!!!", MsgBoxStyle.Critical, UsarCLS.paf_nome)
                Exit Sub
            End If
            txtBuscaRapida.Focus()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Chooses a numeric or text filter procedure from the criterion index, passing the criterion's
    ''' display text, the search value and the store setting. An empty search box is refused before
    ''' any query.
    ''' </summary>
    Private Sub FiltraGrade()
        UsarCLS.RotinaErro = "FiltraGrade1"
        Try
            If txtBuscaRapida.Text = "" Then
                MontaMsgBox("Use algum critério!", 2, UsarCLS.paf_nome)
                txtBuscaRapida.Focus()
                Exit Sub
            End If
            Dim Cmd As String
            Select Case cBoxPesquisa.SelectedIndex
                ' These indexes match the integer and barcode input formats set in
                ' cBoxPesquisa_SelectedIndexChanged, so the value goes through numeric formatting.
                Case 0, 3, 4
                    Cmd = "Execute Tickets_Filtra_Grade_Numerico " & Formata_Texto_Dados(cBoxPesquisa.Text) & "," & Formata_Numerico_Dados(txtBuscaRapida.Text) & "," & Formata_Numerico_Dados(UsarCLS.ConfigLoja)
                Case 1, 2, 5
                    ' Text criteria wrap the value in % on both sides, so searching abc sends
                    ' %abc%.
                    Cmd = "Execute Tickets_Filtra_Grade_Texto " & Formata_Texto_Dados(cBoxPesquisa.Text) & "," & Formata_Texto_Dados("%" & txtBuscaRapida.Text & "%") & "," & Formata_Numerico_Dados(UsarCLS.ConfigLoja)
            End Select
            If CarregaGridTotalLocal(UsarCLS.ConexaoDados, GridControl2, Cmd, UsarCLS.TemWEB) = False Then
                MontaMsgBox("Erro ao carregar a lista!", 3, UsarCLS.paf_nome)
                Exit Sub
            End If
            ' A successful query with no rows is reported and focus returns to the search box.
            If GridView2.RowCount = 0 Then
                MontaMsgBox("Nenhum registro encontrado!", 1, UsarCLS.paf_nome)
                txtBuscaRapida.Focus()
                Exit Sub
            End If
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Sub

    Private Sub btFiltrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btFiltrar.Click
        Try
            FiltraGrade()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Clears the search text and sets the input format and length to match the criterion, so the
    ''' value FiltraGrade receives fits the procedure it chooses: text up to 50 characters, barcode
    ''' up to 8, integer codes up to 4 digits.
    ''' </summary>
    Private Sub cBoxPesquisa_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cBoxPesquisa.SelectedIndexChanged
        Try
            txtBuscaRapida.Text = ""
            Select Case cBoxPesquisa.SelectedIndex
                Case 1, 2, 5 'texto
                    txtBuscaRapida.Formatacao = Controles.TextoNumerico.TipoFormatacao.Texto
                    txtBuscaRapida.MaxLength = 50
                Case 4 ' Codigo Barras
                    txtBuscaRapida.Formatacao = Controles.TextoNumerico.TipoFormatacao.CodigoBarras
                    txtBuscaRapida.MaxLength = 8
                Case 0, 3 'codigo numerico
                    txtBuscaRapida.Formatacao = Controles.TextoNumerico.TipoFormatacao.Inteiro
                    txtBuscaRapida.MaxLength = 4
            End Select
            txtBuscaRapida.Focus()
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Enter loads the row and moves focus to the name field for editing; arrow and page keys load
    ''' the row the grid has just moved to. KeyUp is used so FocusedRowHandle already reflects the
    ''' move.
    ''' </summary>
    Private Sub GridView2_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridView2.KeyUp
        Try
            If VariavelGravacao Then Exit Sub
            If e.KeyCode = Keys.Enter Then
                SelecionaLinhaGrid()
                e.Handled = False
                txtNomeTicket.Focus()
            Else
                If e.KeyCode = Keys.Down Or e.KeyCode = Keys.PageDown Or e.KeyCode = Keys.Up Or e.KeyCode = Keys.PageUp Then
                    SelecionaLinhaGrid()
                    e.Handled = False
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub GridView2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView2.Click
        Try
            If VariavelGravacao Then Exit Sub
            SelecionaLinhaGrid()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' After the grid is grouped, all groups are expanded so data rows stay visible and selectable.
    ''' </summary>
    Private Sub GridView2_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView2.EndGrouping
        Try
            GridView2.ExpandAllGroups()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub PbMenuNovo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuNovo.Click
        Try
            BotaoInserir()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub PbMenuGravar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuGravar.Click
        Try
            BotaoGravar()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub PbMenuExcluir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuExcluir.Click
        Try
            BotaoExcluir()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub PbMenuCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuCancelar.Click
        Try
            BotaoCancela()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' PageUp and PageDown browse records only while VariavelGravacao is False; Escape always
    ''' reaches FechaTela, which applies its own VariavelGravacao check.
    ''' </summary>
    Private Sub FRM_Cadastro_Tickets_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Try
            'LIBEROU PARA SE MOVER ENTRE REGISTROS DURANTE A PESQUISA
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
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Enter on this field fills a blank value with the default "0,00", then inserts if
    ''' VariavelGravacao is True and saves otherwise, so it ends data entry.
    ''' </summary>
    Private Sub txtTaxaBancaria_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtTaxaBancaria.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                PreencheComValorPadrao(txtTaxaBancaria, "0,00")
                If VariavelGravacao Then
                    BotaoInserir()
                Else
                    BotaoGravar()
                End If
                e.Handled = False
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub txtBuscaRapida2_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtBuscaRapida23.SelectedIndexChanged
        Try
            ' This control triggers the filter only when the criterion at index 2 is selected.
            If cBoxPesquisa.SelectedIndex = 2 Then
                FiltraGrade()
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub txtBuscaRapida2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtBuscaRapida23.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                FiltraGrade()
                e.Handled = False
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Enter fills a blank field with the default "0" and does nothing else.
    ''' </summary>
    Private Sub txtNDias_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtNDias.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                PreencheComValorPadrao(txtNDias, "0")
                e.Handled = False
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub txtDescontoOperadora_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtDescontoOperadora.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                PreencheComValorPadrao(txtDescontoOperadora, "0,00")
                e.Handled = False
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub cbDiaSemanaDeposito_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cbDiaSemanaDeposito.KeyPress
        Try
            ' Enter is turned into a Tab so focus moves to the next field; Handled suppresses the
            ' original key.
            If e.KeyChar = Chr(Keys.Enter) Then
                System.Windows.Forms.SendKeys.Send("{Tab}")
                e.Handled = True
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub PbMenuFocoPesquisa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuFocoPesquisa.Click
        Try
            txtBuscaRapida.Focus()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' AberturaTela makes this run once: on the first paint focus goes to the search box when the
    ''' TemWEB setting is on or the grid has rows, otherwise to the name field for a first entry.
    ''' </summary>
    Private Sub FRM_Cadastro_Tickets_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint
        Try
            If AberturaTela Then
                If UsarCLS.TemWEB Then
                    txtBuscaRapida.Focus()
                Else
                    If GridView2.DataRowCount > 0 Then
                        txtBuscaRapida.Focus()
                    Else
                        txtNomeTicket.Focus()
                    End If
                End If
            End If
            ' Cleared after the first paint so later repaints don't move focus.
            AberturaTela = False
        Catch ex As Exception
        End Try
    End Sub

End Class
