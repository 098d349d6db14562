' Handles searching and record navigation on the store registration form. A field selector and
' search box build a stored-procedure call that reloads the GridView2 list. Row clicks, Enter,
' arrow and page keys and the previous/next buttons read a row's "Código Loja" cell and pass it to
' seleciona. The shared inserindo flag blocks navigation and row selection while a new record is
' being entered, and rowNumber keeps the grid row last used. Other handlers move focus on Enter,
' fill money fields with a default, load cities when a state is picked, and pick the starting
' focus on the first paint.
Partial Public Class FRM_Cadastro_Lojas
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub PowerButtonAnterior_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PowerButtonAnterior.Click
        Try
            ' Navigation is ignored while a record is being inserted, and any exception is
            ' swallowed without a message.
            If Not inserindo Then
                anterior()
            End If
        Catch err As Exception
        End Try
    End Sub

    Private Sub PowerButtonProximo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PowerButtonProximo.Click
        Try
            If Not inserindo Then
                proximo()
            End If
        Catch err As Exception
        End Try
    End Sub

    Private Sub txtBuscaRapida_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtBuscaRapida.KeyDown
        Try
            ' Key code 13 is Enter, so pressing Enter in the search box runs the same search as
            ' the filter button.
            If e.KeyCode = 13 Then
                frmFind()
                e.Handled = False
            End If
        Catch err As Exception
        End Try
    End Sub

    Private Sub btRestaurar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btRestaurar.Click
        Try
            ' Clearing the term before calling loagGrade reloads the unfiltered list, and focus
            ' returns to the box only when that reload reports success.
            txtBuscaRapida.Text = ""
            If loagGrade() Then
                txtBuscaRapida.Focus()
            End If
        Catch err As Exception
        End Try
    End Sub

    Private Sub frmFind()
        Dim filtroSql As String
        Try
            ' An empty term is rejected before any query is built, and the box is cleared and
            ' refocused.
            If txtBuscaRapida.Text = "" Then
                MsgBox("Use algum critério!", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, UsarCLS.paf_nome)
                LimpaeFoco(txtBuscaRapida, False)
                Exit Sub
            End If
            ' When TemWEB is set, short terms are refused: "ab" (length 2) is rejected, while
            ' "abc" is accepted.
            If UsarCLS.TemWEB And txtBuscaRapida.Text.Length < 3 Then
                MsgBox("Só serão aceitos acima de 2 caracteres!", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, UsarCLS.paf_nome)
                LimpaeFoco(txtBuscaRapida, False)
                Exit Sub
            End If
            ' The selector index picks the stored procedure, and the selector's displayed text is
            ' always passed as the first argument.
            Select Case cBoxPesquisa.SelectedIndex
                Case 0
                    ' Index 0 goes through C_numCampo, which matches the box being switched to
                    ' numeric input for this index.
                    filtroSql = "Execute Lojas_Filtra_Grade_Codigo " & C_strCampo(cBoxPesquisa.Text, False, 1, False) & "," & C_numCampo(txtBuscaRapida.Text, False)

                Case 1, 2, 5
                    ' The term is wrapped in % on both sides, so "Centro" is sent as "%Centro%"
                    ' for a contains-style match.
                    filtroSql = "Execute Lojas_Filtra_Grade_Texto " & C_strCampo(cBoxPesquisa.Text, False, 1, False) & "," & C_strCampo("%" & txtBuscaRapida.Text & "%", False, 1, False)

                Case 3, 4
                    filtroSql = "Execute Lojas_Filtra_Grade_Numerico " & C_strCampo(cBoxPesquisa.Text, False, 1, False) & "," & C_strCampo(txtBuscaRapida.Text, False, 1, False)

            End Select

            ' GridLoadModulo fills GridControl2 from the built command, and a False result stops
            ' with an error message.
            If GridLoadModulo(UsarCLS.ConexaoDados, GridControl2, filtroSql, UsarCLS.TemWEB) = False Then
                MsgBox("Erro ao carregar os dados da lista!", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, UsarCLS.paf_nome)
                Exit Sub
            End If
            ' A load that succeeds but returns zero rows shows a notice and clears the term for
            ' another try.
            If GridView2.RowCount = 0 Then
                MsgBox("Nenhum registro encontrado!", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, UsarCLS.paf_nome)
                LimpaeFoco(txtBuscaRapida, False)
                Exit Sub
            End If
        Catch err As Exception
            MsgBox(err.Message)

        End Try
    End Sub

    Private Sub btFiltrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btFiltrar.Click
        Try
            frmFind()
        Catch err As Exception
        End Try
    End Sub

    Private Sub cBoxPesquisa_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cBoxPesquisa.SelectedIndexChanged
        Try
            ' The term is cleared on every change. Index 0 gets numeric formatting with at most 8
            ' characters, and every other index gets free text up to 50. The Finally block
            ' refocuses the box even after an error.
            txtBuscaRapida.Text = ""
            Select Case cBoxPesquisa.SelectedIndex
                Case 0
                    txtBuscaRapida.Formatacao = Controles.TextoNumerico.TipoFormatacao.Numerico
                    txtBuscaRapida.MaxLength = 8
                Case Else
                    txtBuscaRapida.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhum
                    txtBuscaRapida.MaxLength = 50
            End Select
        Catch err As Exception
            MsgBox(err.Message)
        Finally
            txtBuscaRapida.Focus()
        End Try
    End Sub

    ''' <summary>
    ''' Returns False when the grid is empty, when the first selected row is already the last one,
    ''' or when the next row's code is blank. Otherwise it loads that code. For example, with
    ''' RowCount 5 and row 4 selected, 4 + 1 = 5, so it stops.
    ''' </summary>
    Private Function proximo() As Boolean
        Dim cod As String
        Try
            If GridView2.RowCount = 0 Then proximo = False : Exit Function
            If GridView2.GetSelectedRows(0) + 1 = GridView2.RowCount Then proximo = False : Exit Function
            rowNumber = GridView2.GetSelectedRows(0)
            cod = GridView2.GetRowCellDisplayText(rowNumber + 1, "Código Loja")
            If Trim(cod) = "" Then proximo = False : Exit Function
            seleciona(cod, False)
            ' Focus moves only after seleciona, so the highlighted row follows the record that was
            ' just loaded.
            GridView2.FocusedRowHandle = rowNumber + 1
            proximo = True

        Catch err As Exception
            MsgBox(err.Message)
        End Try
    End Function

    ''' <summary>
    ''' Mirrors proximo but stops at row 0, and it does not check the previous row's code for
    ''' blanks.
    ''' </summary>
    Private Function anterior() As Boolean
        Dim cod As String
        Try
            If GridView2.RowCount = 0 Then anterior = False : Exit Function
            If GridView2.GetSelectedRows(0) = 0 Then anterior = False : Exit Function
            rowNumber = GridView2.GetSelectedRows(0)
            cod = GridView2.GetRowCellDisplayText(rowNumber - 1, "Código Loja")
            seleciona(cod, False)
            GridView2.FocusedRowHandle = rowNumber - 1
            anterior = True
        Catch err As Exception
            MsgBox(err.Message)
        End Try
    End Function

    ''' <summary>
    ''' Uses the focused row handle rather than the selected rows, so it reflects where the grid
    ''' cursor is right now.
    ''' </summary>
    Private Sub rowSeleciona()
        Dim cod As String
        Try
            rowNumber = GridView2.FocusedRowHandle
            cod = GridView2.GetRowCellDisplayText(rowNumber, "Código Loja")
            seleciona(cod, False)
        Catch err As Exception
            MsgBox(err.Message)
        End Try
    End Sub

    ''' <summary>
    ''' During an insertion, clicking the grid shows a warning instead of loading the clicked row.
    ''' </summary>
    Private Sub GridControl2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GridControl2.Click
        Try
            If Not inserindo Then
                rowSeleciona()
            Else
                MsgBox("Conclua ou cancele a inclusão do novo item antes de encerrar a tela!", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, UsarCLS.paf_nome)
            End If
        Catch err As Exception
        End Try
    End Sub

    ''' <summary>
    ''' In KeyUp the grid has already moved its focus. With TemWEB set, only Enter (13) loads the
    ''' row. Otherwise Down (40), Up (38), PageDown (34) and PageUp (33) also load it, so the record
    ''' follows keyboard browsing. Enter also moves focus to txtNoLoja.
    ''' </summary>
    Private Sub GridView2_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridView2.KeyUp
        Try
            If Not inserindo Then
                If UsarCLS.TemWEB Then
                    If e.KeyCode = 13 Then
                        rowSeleciona()
                        txtNoLoja.Focus()
                        e.Handled = False
                    End If
                Else
                    If e.KeyCode = 13 Then
                        rowSeleciona()
                        e.Handled = False
                        txtNoLoja.Focus()
                    ElseIf e.KeyCode = 40 Or e.KeyCode = 34 Or e.KeyCode = 38 Or e.KeyCode = 33 Then
                        rowSeleciona()
                        e.Handled = False
                    End If
                End If

            End If
        Catch err As Exception
        End Try
    End Sub

    ''' <summary>
    ''' At form level, PageDown (34) calls proximo, PageUp (33) calls anterior, and Escape (27)
    ''' calls frmClose. Each of these acts only when no insertion is in progress.
    ''' </summary>
    Private Sub FRM_Cadastro_Lojas_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            If Not inserindo Then
                If e.KeyCode = 34 Then
                    proximo()
                    e.Handled = False
                ElseIf e.KeyCode = 33 Then
                    anterior()
                    e.Handled = False
                End If
            End If

            If e.KeyCode = 27 And Not inserindo Then frmClose() : e.Handled = False
        Catch err As Exception
        End Try
    End Sub

    Private Sub txtTaxaFranquia_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtTaxaFranquia.KeyDown
        Try
            ' Enter passes the comma-decimal default "0,00" to PreencheComValorPadrao for this
            ' field.
            If e.KeyCode = 13 Then PreencheComValorPadrao(txtTaxaFranquia, "0,00") : e.Handled = False
        Catch err As Exception
        End Try
    End Sub

    ''' <summary>
    ''' One handler serves three combo boxes. Enter is turned into a Tab keystroke, and Handled =
    ''' True keeps the Enter itself from reaching the combo.
    ''' </summary>
    Private Sub cbEstado_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cbEstado.KeyPress, cbCidade.KeyPress, cbCRT.KeyPress
        Try
            If e.KeyChar = Chr(13) Then
                SendKeys.Send("{Tab}")
                e.Handled = True
            End If
        Catch err As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Enter in this field fills its default, calls Util.Formulario.evento, then saves with
    ''' insereClique when inserting or botaoGravar when editing. There is no Try block here, so an
    ''' exception from saving propagates out of the handler.
    ''' </summary>
    Private Sub txtTaxaPropaganda_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtTaxaPropaganda.KeyDown
        If e.KeyCode = 13 Then
            PreencheComValorPadrao(txtTaxaPropaganda, "0,00")
            Util.Formulario.evento()

            If inserindo Then
                insereClique()
            Else
                botaoGravar()
            End If
            e.Handled = False
        End If
    End Sub

    Private Sub txtEmail_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtEmail.KeyDown
        Try
            ' An empty address is skipped. For an address that ValidaEMail rejects, DoEvents runs
            ' pending messages and then focus is put back on txtEmail, keeping the user in the
            ' field.
            If e.KeyCode = 13 And txtEmail.Text <> "" Then
                If UsarCLS.ValidaEMail(txtEmail.Text) Then
                    e.Handled = False
                Else
                    Application.DoEvents()
                    txtEmail.Focus()
                    e.Handled = False
                End If
            End If
        Catch err As Exception
        End Try
    End Sub

    Private Sub PbMenuFocoPesquisa_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuFocoPesquisa.Click
        Try
            txtBuscaRapida.Focus()
        Catch err As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Paint fires many times, so frmOpen is cleared in Finally to make the focus choice run once.
    ''' With TemWEB set, focus goes to the search box. Otherwise it goes to the search box when the
    ''' grid has rows, and to txtNoLoja when it has none.
    ''' </summary>
    Private Sub FRM_Cadastro_Lojas_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        Try
            If frmOpen Then
                If UsarCLS.TemWEB Then
                    txtBuscaRapida.Focus()
                Else
                    If GridView2.DataRowCount > 0 Then
                        txtBuscaRapida.Focus()
                    Else
                        txtNoLoja.Focus()
                    End If
                End If
            End If
        Catch err As Exception
        Finally
            frmOpen = False
        End Try
    End Sub

    Private Sub txtAmbiente_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtAmbiente.KeyDown
        Try
            ' Key code 113 is F2, which opens TelaEscolheItem for "Ambiente" with txtAmbiente as
            ' the target.
            If e.KeyCode = 113 Then
                TelaEscolheItem("Ambiente", txtAmbiente, "")
                e.Handled = False
            End If
        Catch err As Exception
        End Try
    End Sub

    Private Sub cbEstado_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbEstado.SelectedIndexChanged
        Try
            ' Municipalities are matched on the first two digits of their IBGE code, so a state
            ' value of 35 keeps codes starting with "35". Quotes in the value are doubled.
            ' cbCidade shows "Cidade" and uses "Codigo" as its value.
            If cbEstado.SelectedValue >= 0 Then
                Dim Sql As String = "SELECT [Codigo IBGE] as 'Codigo', [Municipio] as 'Cidade' FROM [IBGE Municipio] where left(cast([Codigo IBGE] as nvarchar),2) = '" & Replace(CStr(cbEstado.SelectedValue), "'", "''") & "' order by [Municipio] asc"
                PreencheComboBox(cbCidade, Sql, "Cidade", "Codigo")
            End If
        Catch err As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Order matters here. Setting the state first raises cbEstado_SelectedIndexChanged, which
    ''' loads the cities, so the city lookup must come second. If FindStringExact finds no match it
    ''' returns -1, which leaves that combo with no selection.
    ''' </summary>
    Private Sub PreencheUFCidadeDefault()
        Me.cbEstado.SelectedIndex = Me.cbEstado.FindStringExact(UsarCLS.ConfigEstado)
        Me.cbCidade.SelectedIndex = Me.cbCidade.FindStringExact(UsarCLS.ConfigCidade)
    End Sub

    ''' <summary>
    ''' A blank entry at index 0 comes before the three regimes, so their indexes are 1, 2 and 3 in
    ''' the order inserted.
    ''' </summary>
    Private Sub PreencheCRT()
        Me.cbCRT.Items.Insert(0, "")
        Me.cbCRT.Items.Insert(1, "SIMPLES NACIONAL")
        Me.cbCRT.Items.Insert(2, "SIMPLES NACIONAL - EXCESSO")
        Me.cbCRT.Items.Insert(3, "REGIME NORMAL")
    End Sub

    ''' <summary>
    ''' Enter or F2 in txtCidade or txtWebservice collapses the additional-data panel, calls
    ''' FrmEvento and sends focus back to txtRazaoSocial.
    ''' </summary>
    Private Sub txtWebservice_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCidade.KeyDown, txtWebservice.KeyDown
        Try
            If e.KeyCode = 13 Or e.KeyCode = 113 Then
                OutlookPanelAdicionais.Collapsed = True
                FrmEvento()
                txtRazaoSocial.Focus()
                e.Handled = False
            End If
        Catch err As Exception
        End Try
    End Sub

    Private Sub cbCidade_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbCidade.GotFocus
    End Sub

    Private Sub cbEstado_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbEstado.GotFocus
    End Sub
End Class
