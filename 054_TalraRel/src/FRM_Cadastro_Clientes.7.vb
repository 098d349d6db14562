' Handles the customer screen's toolbar, quick search, grid navigation and keyboard flow: deleting
' the current customer, closing, stepping through and filtering the customer grid, and moving
' focus between the collapsible panels. Every navigation path reads the "Código Cliente" and
' "Loja" cells of a GridView2 row, passes them to SelecionaRegistro to load that customer into the
' edit fields, and then moves the focused row. The shared flag VariavelGravacao blocks navigation,
' row selection and closing while it is True, so an inclusion in progress must be finished or
' cancelled first. The shared Row field carries the focused row handle from SelecionaLinhaGrid to
' BotaoExcluir. Several handlers swallow exceptions silently, while the rest show and log them
' through ClasseFuncoesGerais.
Imports DevExpress.XtraBars
Imports DevExpress.Utils
Imports DevExpress.XtraGrid
Imports ClassesDraveDex
Imports ClassesDraveDex.Configuracoes

Partial Public Class FRM_Cadastro_Clientes
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Configura as telas, Botões e Etc..."

    ''' <summary>
    ''' Deletes the customer shown in txtCodigoCliente/txtLoja and returns True only after the
    ''' delete succeeds and the screen is refreshed. Every guard exits early with False, checked in
    ''' order: a code is loaded, the Excluir permission, user confirmation, no open current-account
    ''' balance, no open order.
    ''' </summary>
    Private Function BotaoExcluir() As Boolean
        BotaoExcluir = False
        Try

            ' With no customer loaded there is nothing to delete, so it returns False without any
            ' message.
            If txtCodigoCliente.Text = "" Then
                BotaoExcluir = False
                Exit Function
            End If

            ' Excluir works as a permission flag here: when it is False the user sees a denial
            ' message and nothing is deleted.
            If Not Excluir Then
                MsgBox("Acesso negado !", MsgBoxStyle.Critical + MsgBoxStyle.ApplicationModal, Config.paf_nome)
                Exit Function
            End If

            ' DefaultButton2 makes "No" the default answer, so pressing Enter on the prompt does
            ' not delete.
            If MsgBox("Deseja excluir o cliente de código: " & txtCodigoCliente.Text & " ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.ApplicationModal + MsgBoxStyle.DefaultButton2, Config.paf_nome) = MsgBoxResult.No Then
                BotaoExcluir = False
                Exit Function
            End If
            'testa a extistência de conta corrente
            If Not ComCLS.ProcuraCampoBD1("Saldo Atual", Config.ConexaoDados, "Execute Conta_Corrente_Seleciona_Saldo " & crtNumero(txtCodigoCliente.Text) & "," & crtNumero(txtLoja.Text), Config.TemWEB, True) Then
                ' If the balance lookup itself fails, the delete is abandoned.
                Exit Function
            End If
            ' ComCLS.Retorno1 is read right after the balance lookup. Any non-zero value, positive
            ' or negative (e.g. 0.01 or -5), blocks the delete.
            If CDbl2(ComCLS.Retorno1) <> 0 Then
                MsgBox("Este cliente possui conta corrente assinada em aberto e não pode ser excluído !", MsgBoxStyle.Exclamation, Config.paf_nome)
                Exit Function
            End If

            'testa a existencia de comanda
            If ComCLS.ProcuraCampos1("Mesa", Config.ConexaoDados, "SELECT [Mesa] FROM [Movimentação] WHERE [Código Cliente] = " & crtNumero(txtCodigoCliente.Text), False) = True Then
                ' Any row in Movimentação with this customer code counts as an open order. The
                ' query filters by code only, not by Loja.
                MsgBox("Este cliente possui um pedido em aberto e não pode ser excluído !", MsgBoxStyle.Exclamation, Config.paf_nome)
                Exit Function
            End If


            ' The user name and the current time, as text, go along with the delete. If the call
            ' fails, the function ends with False.
            If Not ComCLS.ClientesDelete(Config.ConexaoDados, txtCodigoCliente.Text, txtLoja.Text, True, Config.ConfigUsuarioNome, CStr(Now)) Then

                Exit Function

            Else

                ' In local mode the grid is reloaded and the same row index is reselected, so the
                ' next customer takes the deleted one's place. In web mode the grid is emptied
                ' instead.
                If Not Config.TemWEB Then
                    ' If the reload fails, the function ends here with False.
                    If Not ModoCarregamentoGrade() Then Exit Function

                    If GridView2.RowCount > 0 Then
                        ' Row holds the handle saved by the last SelecionaLinhaGrid call. After
                        ' the reload, that index points at the row that followed the deleted one.
                        CodSelect = GridView2.GetRowCellDisplayText(CInt(Row), "Código Cliente")
                        LojaSelect = GridView2.GetRowCellDisplayText(CInt(Row), "Loja")

                        ' An empty code is taken to mean Row is now past the end. Example:
                        ' deleting the last of 5 rows (Row 4) leaves 4 rows, so Row falls back to
                        ' 3, the new last row.
                        If CodSelect = "" Then
                            Row = GridView2.RowCount - 1
                            CodSelect = GridView2.GetRowCellDisplayText(CInt(Row), "Código Cliente")
                            LojaSelect = GridView2.GetRowCellDisplayText(CInt(Row), "Loja")
                        End If
                        SelecionaRegistro(CodSelect, False, LojaSelect)
                        GridView2.FocusedRowHandle = CInt(Row)
                    Else
                        ' When no rows remain, the edit fields are cleared.
                        LimpaTxtTela()
                    End If
                Else
                    ' In web mode the grid is not reloaded. It is emptied and the fields are
                    ' cleared.
                    GridControl2.DataSource = Nothing
                    LimpaTxtTela()
                End If
                txtBuscaRapida.Focus()
                BotaoExcluir = True
            End If


        Catch ex As Exception
            ' The error is shown and logged, and the result stays False.
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' The toolbar close button goes through FechaTela, so the same inclusion check and
    ''' confirmation apply.
    ''' </summary>
    Private Sub btnFim_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFim.ItemClick
        Try
            FechaTela()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Closes the form only when no inclusion is pending and the user confirms. MontaMsgBox is
    ''' called with style 4, and the form closes only when it returns 6. While VariavelGravacao is
    ''' True, only a warning is shown.
    ''' </summary>
    Private Sub FechaTela()
        Try
            If VariavelGravacao = False Then
                If MontaMsgBox("Deseja encerrar a tela?", 4, Config.paf_nome) = 6 Then Me.Close()
            Else
                MontaMsgBox("Conclua ou cancele a inclusão do novo item antes de encerrar a tela!", 2, Config.paf_nome)
            End If
        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Previous-record button; it is ignored while an inclusion is pending.
    ''' </summary>
    Private Sub btnAnterior_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnAnterior.ItemClick
        Try
            If VariavelGravacao = False Then AnteriorRegistro()

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Next-record button, under the same inclusion rule as the previous button.
    ''' </summary>
    Private Sub btnProximo_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnProximo.ItemClick
        Try
            If VariavelGravacao = False Then ProximoRegistro()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Enter in the quick-search box runs the same filter as the Filtrar button.
    ''' </summary>
    Private Sub txtBuscaRapida_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtBuscaRapida.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then FiltraGrade()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Clears the search text and reloads the full list through ModoCarregamentoGrade.
    ''' </summary>
    Private Sub btRestaurar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btRestaurar.Click
        'retorna para o carregamento geral dos dados

        Try
            txtBuscaRapida.Text = ""
            If Not ModoCarregamentoGrade() Then Exit Sub
            txtBuscaRapida.Focus()
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Builds an Execute statement for one of three stored procedures, chosen by the index of
    ''' cBoxPesquisa, and loads its result into GridControl2. Each call passes four values: the
    ''' criterion caption, the search value, the store selected in cboLojaPesquisa, and the user
    ''' code.
    ''' </summary>
    Private Sub FiltraGrade()
        Try
            Dim ParamSql As String
            ' An empty search is rejected before any query runs.
            If txtBuscaRapida.Text = "" Then
                MontaMsgBox("Use algum critério!", 2, Config.paf_nome)
                txtBuscaRapida.Focus()
                Exit Sub
            End If

            ' Indexes 7 and 8 are date criteria. A value shorter than 10 characters, the MaxLength
            ' set for dates in cBoxPesquisa_SelectionChangeCommitted, is rejected and cleared.
            If cBoxPesquisa.SelectedIndex = 7 Or cBoxPesquisa.SelectedIndex = 8 Then
                If txtBuscaRapida.Text.Length < 10 Then
                    MontaMsgBox("Data inválida!", 2, Config.paf_nome)
                    txtBuscaRapida.Text = ""
                    Exit Sub
                End If
            End If

            ' In web mode every criterion needs at least 3 characters, so "ab" is refused.
            If Config.TemWEB = True Then
                If txtBuscaRapida.Text.Length < 3 Then
                    MontaMsgBox("Só serão aceitos acima de 2 caracteres!", 2, Config.paf_nome)
                    txtBuscaRapida.Focus()
                    Exit Sub
                End If
            End If

            ParamSql = ""
            Select Case cBoxPesquisa.SelectedIndex
                ' The code criterion sends the search value as a number.
                Case 4 '--Codigo

                    ParamSql = "Execute Clientes_Filtra_Grade_Codigo " & _
                                Formata_Texto_Dados(cBoxPesquisa.Text) & "," & _
                                Formata_Numerico_Dados(txtBuscaRapida.Text) & "," & _
                                Formata_Numerico_Dados(CStr(cboLojaPesquisa.SelectedValue)) & "," & _
                                 Config.ConfigUsuarioCodigo

                ' Both date criteria share one procedure. The caption tells them apart, and the
                ' date is formatted with "-" as the separator.
                Case 7, 8 '--Ultima Visita e Data Afiliação
                    ParamSql = "Execute Clientes_Filtra_Grade_Data " & _
                               Formata_Texto_Dados(cBoxPesquisa.Text) & "," & _
                                Formata_Data_Dados_ST(txtBuscaRapida.Text, "-", False) & "," & _
                                 Formata_Numerico_Dados(CStr(cboLojaPesquisa.SelectedValue)) & "," & _
                                  Config.ConfigUsuarioCodigo

                ' All other criteria use the text procedure, with the value wrapped in % on both
                ' sides. For example, "SIL" is sent as "%SIL%".
                Case Else
                    ParamSql = "Execute Clientes_Filtra_Grade_Texto " & _
                         Formata_Texto_Dados(cBoxPesquisa.Text) & "," & _
                         Formata_Texto_Dados("%" & txtBuscaRapida.Text & "%") & "," & _
                          Formata_Numerico_Dados(CStr(cboLojaPesquisa.SelectedValue)) & "," & _
                           Config.ConfigUsuarioCodigo
            End Select

            ' If loading fails, a message is shown and the grid is left as the loader left it.
            If Not CarregaGridTotalLocal(Config.ConexaoDados, GridControl2, ParamSql, Config.TemWEB) Then
                MontaMsgBox("Erro ao carregar os dados da lista!", 2, Config.paf_nome)
                Exit Sub
            End If


            ' An empty result keeps focus in the search box so the user can try another value.
            If GridView2.RowCount = 0 Then
                MontaMsgBox("Nenhum registro encontrado!", 1, Config.paf_nome)
                txtBuscaRapida.Focus()
                Exit Sub
            End If
            ' ExibeColunaLoja runs only when the filter returned rows.
            ExibeColunaLoja()

            GridControl2.Focus()
        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Sub

    Private Sub btFiltrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btFiltrar.Click
        Try
            FiltraGrade()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Changing the criterion clears the search text and sets the input format and length for the
    ''' chosen index. These indexes must stay aligned with the ones FiltraGrade tests (4 for code, 7
    ''' and 8 for dates).
    ''' </summary>
    Private Sub cBoxPesquisa_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cBoxPesquisa.SelectionChangeCommitted
        Try
            txtBuscaRapida.Text = ""
            Select Case cBoxPesquisa.SelectedIndex
                Case 2 '--Fone
                    txtBuscaRapida.Formatacao = Controles.TextoNumerico.TipoFormatacao.haliteulport
                    txtBuscaRapida.MaxLength = 10

                ' Index 9 shares the numeric-only format with the code criterion. FiltraGrade,
                ' however, sends index 9 through the text procedure.
                Case 4, 9 '--Codigo e cpf
                    txtBuscaRapida.Formatacao = Controles.TextoNumerico.TipoFormatacao.halite_somente_numeros
                    txtBuscaRapida.MaxLength = 8

                Case 5 ' --Endereço
                    txtBuscaRapida.Formatacao = Controles.TextoNumerico.TipoFormatacao.maiusculo
                    txtBuscaRapida.MaxLength = 50

                Case 6 '-Cnpj
                    txtBuscaRapida.Formatacao = Controles.TextoNumerico.TipoFormatacao.haliteulport_somente_numeros
                    txtBuscaRapida.MaxLength = 50

                ' A MaxLength of 10 matches the minimum length that FiltraGrade demands for date
                ' searches.
                Case 7, 8 '--Data afiliacao
                    txtBuscaRapida.Formatacao = Controles.TextoNumerico.TipoFormatacao.paulo_data
                    txtBuscaRapida.MaxLength = 10

                Case 14 '--Nome Reduzido
                    txtBuscaRapida.Formatacao = Controles.TextoNumerico.TipoFormatacao.halitepaulo
                    txtBuscaRapida.MaxLength = 50
                Case Else
                    txtBuscaRapida.Formatacao = Controles.TextoNumerico.TipoFormatacao.padrao
                    txtBuscaRapida.MaxLength = 50
            End Select
        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Left arrow in the criterion combo steps focus back to the search box.
    ''' </summary>
    Private Sub cBoxPesquisa_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cBoxPesquisa.KeyDown
        Try
            If e.KeyCode = Keys.Left Then txtBuscaRapida.Focus()
        Catch ex As Exception

        End Try
    End Sub



    ''' <summary>
    ''' Left arrow in the store combo steps focus back to the criterion combo.
    ''' </summary>
    Private Sub cboLojaPesquisa_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboLojaPesquisa.KeyDown
        Try
            If e.KeyCode = Keys.Left Then cBoxPesquisa.Focus()
        Catch ex As Exception
        End Try
    End Sub


    ''' <summary>
    ''' Loads the row below the focused one and then moves focus down. It stops on an empty grid and
    ''' on the last row, where handle + 1 equals RowCount (for example, handle 4 of 5 rows).
    ''' </summary>
    Private Sub ProximoRegistro()
        Try
            Dim cod As String

            Dim LojaSelecionada As String

            If GridView2.RowCount = 0 Then Exit Sub
            If GridView2.FocusedRowHandle + 1 = GridView2.RowCount Then Exit Sub

            cod = GridView2.GetRowCellDisplayText(GridView2.FocusedRowHandle + 1, "Código Cliente")

            LojaSelecionada = GridView2.GetRowCellDisplayText(GridView2.FocusedRowHandle + 1, "Loja")


            ' A row with no code is not loaded, and focus does not move.
            If cod = "" Then Exit Sub
            SelecionaRegistro(cod, False, LojaSelecionada)
            GridView2.FocusedRowHandle = GridView2.FocusedRowHandle + 1
        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Loads the row above the focused one and moves focus up. It stops at handle 0, and unlike
    ''' ProximoRegistro it does not check for an empty code.
    ''' </summary>
    Private Sub AnteriorRegistro()
        Try
            Dim cod As String
            Dim LojaSelecionada As String

            If GridView2.RowCount = 0 Then Exit Sub
            If GridView2.FocusedRowHandle = 0 Then Exit Sub

            cod = GridView2.GetRowCellDisplayText(GridView2.FocusedRowHandle - 1, "Código Cliente")

            LojaSelecionada = GridView2.GetRowCellDisplayText(GridView2.FocusedRowHandle - 1, "Loja")

            SelecionaRegistro(cod, False, LojaSelecionada)
            GridView2.FocusedRowHandle = GridView2.FocusedRowHandle - 1
        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Stores the focused handle in the shared Row field, which BotaoExcluir later reuses, and
    ''' loads that row's customer. A negative handle, which DevExpress uses for group and invalid
    ''' rows, returns False. An exception is swallowed, and the result stays False.
    ''' </summary>
    Private Function SelecionaLinhaGrid() As Boolean
        SelecionaLinhaGrid = False
        Try
            Dim LojaSelecionada As String
            Dim cod As String
            Row = GridView2.FocusedRowHandle

            If Row < 0 Then Return False

            cod = GridView2.GetRowCellDisplayText(CInt(Row), "Código Cliente")

            LojaSelecionada = GridView2.GetRowCellDisplayText(CInt(Row), "Loja")

            SelecionaRegistro(cod, False, LojaSelecionada)
            Return True

        Catch ex As Exception
        End Try
    End Function

    ''' <summary>
    ''' Clicking the grid loads the focused row, except while an inclusion is pending.
    ''' </summary>
    Private Sub GridControl2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridControl2.Click
        Try
            If VariavelGravacao = False Then
                SelecionaLinhaGrid()
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Enter loads the focused row and moves to the name field in both modes. In local mode only,
    ''' arrow and page keys also load the row on key release, so the edit fields follow the focus.
    ''' e.Handled stays False, so the grid still processes the key.
    ''' </summary>
    Private Sub GridView2_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridView2.KeyUp
        Try
            If VariavelGravacao = False Then
                If Config.TemWEB = True Then
                    If e.KeyCode = Keys.Enter Then
                        SelecionaLinhaGrid()
                        txtNomeCliente.Focus()
                        e.Handled = False
                    End If
                Else

                    If e.KeyCode = Keys.Enter Then
                        SelecionaLinhaGrid()
                        txtNomeCliente.Focus()
                        e.Handled = False
                    ElseIf e.KeyCode = Keys.Down Or e.KeyCode = Keys.Next Or e.KeyCode = Keys.Up Or e.KeyCode = Keys.Prior Then
                        SelecionaLinhaGrid()
                        e.Handled = False
                    End If
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Shared by several controls: Enter is turned into Tab so focus moves to the next control, and
    ''' the Enter key itself is consumed.
    ''' </summary>
    Private Sub cbEstado_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cbEstado.KeyPress, chkMalaDireta.KeyPress, cBoxPesquisa.KeyPress, chkHomem.KeyPress, cbCidade.KeyPress
        Try
            If e.KeyChar = Chr(13) Then
                SendKeys.Send("{Tab}")
                e.Handled = True
                Exit Sub
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' PageDown and PageUp step through records, and Escape asks to close. All three are ignored
    ''' while an inclusion is pending.
    ''' </summary>
    Private Sub FRM_Cadastro_Clientes_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            If VariavelGravacao = False Then
                If e.KeyCode = Keys.PageDown Then
                    ProximoRegistro()
                    Exit Sub
                End If
                If e.KeyCode = Keys.PageUp Then
                    AnteriorRegistro()
                    Exit Sub
                End If
            End If
            If e.KeyCode = Keys.Escape And VariavelGravacao = False Then FechaTela()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Enter calls PreencheComValorPadrao with the comma-decimal default "0,00".
    ''' </summary>
    Private Sub txtDesconto_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        Try
            If e.KeyCode = Keys.Enter Then
                PreencheComValorPadrao(txtDesconto, "0,00")
                e.Handled = False
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Enter calls PreencheComValorPadrao with the integer default "0".
    ''' </summary>
    Private Sub txtPontosAtuais_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        Try
            If e.KeyCode = Keys.Enter Then
                PreencheComValorPadrao(txtPontosAtuais, "0")
                e.Handled = False
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Enter calls PreencheComValorPadrao with the integer default "0".
    ''' </summary>
    Private Sub txtPontosAcumulados_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        Try
            If e.KeyCode = Keys.Enter Then
                PreencheComValorPadrao(txtPontosAcumulados, "0")
                e.Handled = False
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Enter calls PreencheComValorPadrao with the integer default "0".
    ''' </summary>
    Private Sub txtNoVisitas_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        Try
            If e.KeyCode = Keys.Enter Then
                PreencheComValorPadrao(txtNoVisitas, "0")
                e.Handled = False
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Enter applies the default "0,00" to txtSaldoAtual, not to a field of this handler's own
    ''' name.
    ''' </summary>
    Private Sub txtCreditoPedura_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        Try
            If e.KeyCode = Keys.Enter Then
                PreencheComValorPadrao(txtSaldoAtual, "0,00")
                e.Handled = False
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Enter collapses the Adicionais panel and moves focus to txtEmail; during an inclusion it
    ''' also reopens the Pessoa panel. DoEvents lets each panel change be processed before the next
    ''' step runs.
    ''' </summary>
    Private Sub txtIE_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        Try
            If e.KeyCode = Keys.Enter Then
                OutlookPanelAdicionais.Collapsed = True
                Application.DoEvents()
                txtEmail.Focus()
                Application.DoEvents()
                If VariavelGravacao = True Then OutlookPanelPessoa.Collapsed = False
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Enter collapses the Fidelidade panel and focuses chkFidelidade. During an inclusion it also
    ''' expands the Adicionais panel, continuing the panel-by-panel entry order.
    ''' </summary>
    Private Sub txtLojaOrigem_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        Try
            If e.KeyCode = Keys.Enter Then
                OutlookPanelFidelidade.Collapsed = True
                Application.DoEvents()
                chkFidelidade.Focus()
                Application.DoEvents()
                If VariavelGravacao = True Then
                    OutlookPanelAdicionais.Collapsed = False
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Enter applies the default "0,00", collapses the Assinadas panel and focuses
    ''' chkNaoAceitarPendura. During an inclusion it also expands the Fidelidade panel.
    ''' </summary>
    Private Sub txtTaxaEntrega_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        Try
            If e.KeyCode = Keys.Enter Then
                PreencheComValorPadrao(txtTaxaEntrega, "0,00")
                OutlookPanelAssinadas.Collapsed = True
                Application.DoEvents()
                chkNaoAceitarPendura.Focus()
                Application.DoEvents()
                If VariavelGravacao = True Then
                    OutlookPanelFidelidade.Collapsed = False
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Same panel step as txtTaxaEntrega_KeyDown, but without applying a default value.
    ''' </summary>
    Private Sub txtUltimaVisita_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        Try
            If e.KeyCode = Keys.Enter Then
                OutlookPanelAssinadas.Collapsed = True
                Application.DoEvents()
                chkNaoAceitarPendura.Focus()
                Application.DoEvents()
                If VariavelGravacao = True Then
                    OutlookPanelFidelidade.Collapsed = False
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Enter calls PreencheComValorPadrao with the default "0,00".
    ''' </summary>
    Private Sub txtLimitePendura_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        Try
            If e.KeyCode = Keys.Enter Then
                PreencheComValorPadrao(txtLimitePendura, "0,00")
                e.Handled = False
            End If
        Catch ex As Exception
        End Try
    End Sub
#End Region

End Class
