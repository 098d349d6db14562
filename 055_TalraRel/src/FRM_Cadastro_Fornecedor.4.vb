' Supplier form logic: quick search loads a filtered list into GridView2, and picking a row by
' click, keys or paging loads that supplier through SelecionaRegistro, using the "Código
' Fornecedor" display text of the row. Shared form state drives the flow: while VariavelGravacao
' is True, grid clicks, grid keys, paging and Escape are ignored. Row holds the last grid row
' read, AberturaTela sets focus only on the first paint, and LimpaPlano2 controls whether the
' second account field is cleared. The rest chains keyboard focus between fields, opens
' account-plan pickers and fills the city combo from the chosen state.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports FuncoesDados.FuncoesDados
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraPrinting

Partial Public Class FRM_Cadastro_Fornecedor
    Inherits DevExpress.XtraEditors.XtraForm

#Region " Procedimento Busca Rápida e Filtro"

    ''' <summary>
    ''' Builds an Execute statement for one of three stored procedures, picked by the search combo
    ''' index, with the combo text as first argument and the typed value as second. It then loads
    ''' GridControl2 and reports an empty or failed load.
    ''' </summary>
    Private Sub FiltraGrade()

        ' RotinaErro is reassigned as the routine advances, so it holds the name of the last step
        ' reached.
        UsarCLS.RotinaErro = "FiltraGrade1"

        Dim strConsulta As String

        Try

            ' An empty criterion is refused before any query runs, and focus goes back to the
            ' search box.
            If txtBuscaRapida.Text = "" Then
                MsgBox("Use algum critério!", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                txtBuscaRapida.Focus()
                Exit Sub
            End If

            ' In web mode the criterion must be at least three characters: "ab" is refused and
            ' "abc" passes.
            If UsarCLS.TemWEB = True Then
                If txtBuscaRapida.Text.Length < 3 Then
                    MsgBox("Só serão aceitos acima de 2 caracteres!", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                    txtBuscaRapida.Focus()
                    Exit Sub
                End If
            End If

            Select Case cBoxPesquisa.SelectedIndex

                ' Index 0 is the code search, so the text goes through crtNumero. This matches the
                ' four-digit code mask set in cBoxPesquisa_SelectedIndexChanged.
                Case 0
                    UsarCLS.RotinaErro = "FiltraGrade6"
                    strConsulta = "Execute Fornecedores_Filtra_Grade_Codigo " & crtTexto(cBoxPesquisa.Text) & "," & crtNumero(txtBuscaRapida.Text)

                ' Indices 1, 2 and 5 wrap the text in % on both sides before quoting, so "sil" is
                ' sent as "%sil%".
                Case 1, 2, 5
                    UsarCLS.RotinaErro = "FiltraGrade5"
                    strConsulta = "Execute Fornecedores_Filtra_Grade_Texto " & crtTexto(cBoxPesquisa.Text) & "," & crtTexto("%" & txtBuscaRapida.Text & "%")

                ' Indices 3 and 4 send the text quoted but unchanged, with no wildcards added.
                Case 3, 4

                    UsarCLS.RotinaErro = "FiltraGrade6"
                    strConsulta = "Execute Fornecedores_Filtra_Grade_Numerico " & crtTexto(cBoxPesquisa.Text) & "," & crtTexto(txtBuscaRapida.Text)

            End Select


            ' A False result means the load itself failed (message type 2). A True result with
            ' zero rows means nothing matched (message type 1), and focus returns to the search
            ' box.
            Dim aberto = CarregaGridTotalLocal(UsarCLS.ConexaoDados, GridControl2, strConsulta, UsarCLS.TemWEB)

            If Not aberto Then
                MontaMsgBox("Erro ao carregar os dados da lista!", 2, UsarCLS.paf_nome)

                Exit Sub
            Else

                If GridView2.RowCount = 0 Then
                    MontaMsgBox("Nenhum registro encontrado!", 1, UsarCLS.paf_nome)
                    Me.txtBuscaRapida.Focus()
                    Exit Sub

                End If
            End If

        Catch ex As Exception
            ' The error is both shown and recorded through MontaInsertErro.
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' FiltraGrade reports its own errors, so anything reaching this handler is dropped silently.
    ''' </summary>
    Private Sub btFiltrar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btFiltrar.Click
        Try
            FiltraGrade()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Changing the search field clears the old criterion and switches the input mask. Index 0
    ''' takes a code of at most 4 characters, and every other field takes unformatted text of up to
    ''' 50.
    ''' </summary>
    Private Sub cBoxPesquisa_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cBoxPesquisa.SelectedIndexChanged

        Try
            txtBuscaRapida.Text = ""

            Select Case cBoxPesquisa.SelectedIndex
                Case 0
                    UsarCLS.RotinaErro = "cBoxPesquisa_SelectedIndexChanged2"
                    txtBuscaRapida.Formatacao = Controles.TextoNumerico.TipoFormatacao.Codigo
                    txtBuscaRapida.MaxLength = 4
                Case Else
                    UsarCLS.RotinaErro = "cBoxPesquisa_SelectedIndexChanged3"
                    txtBuscaRapida.Formatacao = Controles.TextoNumerico.TipoFormatacao.NaoFormatado
                    txtBuscaRapida.MaxLength = 50
            End Select

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Left arrow in the field combo moves focus to the search box.
    ''' </summary>
    Private Sub cBoxPesquisa_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cBoxPesquisa.KeyDown

        Try

            Select Case e.KeyCode
                Case Keys.Left
                    txtBuscaRapida.Focus()
                    e.Handled = False

            End Select


        Catch ex As Exception

        End Try

    End Sub

#End Region

#Region " Botões "

    ''' <summary>
    ''' Steps to the row after the first selected row and loads that supplier, then moves the grid
    ''' focus. Loading comes first, so focus only moves once the record is read.
    ''' </summary>
    Private Sub ProximoRegistro()

        UsarCLS.RotinaErro = "ProximoRegistro1"

        Try

            If GridView2.RowCount = 0 Then
                Exit Sub
            Else
                ' Stops at the last row: with RowCount 5 and row 4 selected, 4 + 1 = 5 and nothing
                ' happens.
                If Not GridView2.GetSelectedRows(0) + 1 = GridView2.RowCount Then
                    Row = GridView2.GetSelectedRows(0)
                    Dim linhaID As String
                    linhaID = GridView2.GetRowCellDisplayText(Row + 1, "Código Fornecedor")
                    ' An empty code in the next row loads nothing and leaves the grid focus where
                    ' it is.
                    If linhaID = "" Then
                        Exit Sub
                    Else
                        SelecionaRegistro(linhaID, False)
                        GridView2.FocusedRowHandle = Row + 1
                    End If
                End If
            End If
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)

        End Try

    End Sub

    ''' <summary>
    ''' Mirror of ProximoRegistro: stops when the first selected row is 0, otherwise loads row − 1
    ''' and focuses it.
    ''' </summary>
    Private Sub AnteriorRegistro()

        UsarCLS.RotinaErro = "AnteriorRegistro1"

        Try
            If GridView2.RowCount = 0 Then
                Exit Sub
            Else
                If Not GridView2.GetSelectedRows(0) = 0 Then
                    Row = GridView2.GetSelectedRows(0)
                    Dim linhaID As String
                    linhaID = GridView2.GetRowCellDisplayText(Row - 1, "Código Fornecedor")
                    SelecionaRegistro(linhaID, False)
                    GridView2.FocusedRowHandle = Row - 1
                End If
            End If

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)

        End Try

    End Sub

#End Region

    ''' <summary>
    ''' Loads the supplier on the focused row. A negative handle, as when no row is focused, is
    ''' skipped.
    ''' </summary>
    Private Sub SelecionaLinhaGrid()
        UsarCLS.RotinaErro = "SelecionaLinhaGrid1"
        Try
            Row = GridView2.FocusedRowHandle

            If Row < 0 Then Exit Sub
            Dim linhaID As String = GridView2.GetRowCellDisplayText(Row, "Código Fornecedor")
            SelecionaRegistro(linhaID, False)
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' A click loads the clicked row only while VariavelGravacao is False.
    ''' </summary>
    Private Sub GridControl2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridControl2.Click
        Try
            If Not VariavelGravacao Then
                SelecionaLinhaGrid()
            ElseIf VariavelGravacao Then
                Exit Sub
            End If
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Handled on KeyUp, so the grid has already moved its focus when the row is read. Enter (13)
    ''' loads the row and jumps to the name field. Outside web mode, Down (40), PageDown (34), Up
    ''' (38) and PageUp (33) also load the newly focused row.
    ''' </summary>
    Private Sub GridView2_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridView2.KeyUp
        Try

            If Not VariavelGravacao Then

                If UsarCLS.TemWEB Then

                    Select Case e.KeyCode

                        Case 13
                            SelecionaLinhaGrid()
                            txtNomeFornecedor.Focus()
                            e.Handled = False

                    End Select

                Else

                    Select Case e.KeyCode
                        Case 13
                            SelecionaLinhaGrid()
                            txtNomeFornecedor.Focus()
                            e.Handled = False

                        Case 40, 34, 38, 33
                            SelecionaLinhaGrid()
                            e.Handled = False

                    End Select

                End If


            End If

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' PageDown and PageUp page through the grid, and Escape closes the form through FechaTela. All
    ''' three act only while VariavelGravacao is False.
    ''' </summary>
    Private Sub FRM_Cadastro_Fornecedor_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        Try

            If Not VariavelGravacao Then

                Select Case e.KeyCode
                    Case Keys.PageDown
                        ProximoRegistro()
                        e.Handled = False
                    Case Keys.PageUp
                        AnteriorRegistro()
                        e.Handled = False
                End Select

            End If


            If e.KeyCode = Keys.Escape Then

                If Not VariavelGravacao Then
                    FechaTela()
                    e.Handled = False
                Else
                    Exit Sub
                End If
            End If

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Enter in the mailing checkbox and in the state and city combos becomes a Tab. Handled = True
    ''' stops the Enter character itself from being processed.
    ''' </summary>
    Private Sub chkMalaDireta_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles chkMalaDireta.KeyPress, cbEstado.KeyPress, cbCidade.KeyPress
        Try
            If e.KeyChar = Chr(13) Then
                SendKeys.Send("{Tab}")
                e.Handled = True
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Enter or F2 in the notes collapses the extra panel. DoEvents lets the collapse be processed
    ''' before focus moves back to txtIE.
    ''' </summary>
    Private Sub txtObservacao_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtObservacao.KeyDown
        Try
            Select Case e.KeyCode

                Case Keys.Enter, Keys.F2
                    Me.OutlookPanelAdicionais.Collapsed = True
                    Application.DoEvents()
                    LimpaeFoco(txtIE, False)

                    e.Handled = False

            End Select


        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Enter on the last field saves the form: BotaoInserir runs while VariavelGravacao is True,
    ''' otherwise BotaoGravar.
    ''' </summary>
    Private Sub chkMalaDireta_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles chkMalaDireta.KeyDown

        UsarCLS.RotinaErro = "chkMalaDireta_KeyDown"

        Try

            If e.KeyCode = Keys.Enter Then
                If VariavelGravacao Then
                    BotaoInserir()
                    e.Handled = False
                Else
                    BotaoGravar()
                    e.Handled = False
                End If
            End If

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Enter with a non-empty address that fails ValidaEMail keeps focus on the e-mail field. An
    ''' empty or valid address lets Enter pass normally.
    ''' </summary>
    Private Sub txtEmail_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtEmail.KeyDown
        Try
            If e.KeyCode = Keys.Enter And txtEmail.Text <> "" Then
                If Not UsarCLS.ValidaEMail(txtEmail.Text) Then
                    Application.DoEvents()
                    LimpaeFoco(txtEmail, False)
                    e.Handled = False
                    Exit Sub
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub PbMenuFocoPesquisa_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuFocoPesquisa.Click
        Try
            LimpaeFoco(txtBuscaRapida, False)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Paint fires many times, so the AberturaTela check limits this to the first paint and the
    ''' flag is then cleared every time. Web mode starts in the search box. Otherwise the search box
    ''' gets focus if the grid has rows, and the name field gets it if the grid is empty.
    ''' </summary>
    Private Sub FRM_Cadastro_Fornecedor_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        Try
            If AberturaTela Then

                If UsarCLS.TemWEB Then
                    txtBuscaRapida.Focus()
                Else

                    If Me.GridView2.DataRowCount > 0 Then
                        txtBuscaRapida.Focus()
                    Else
                        txtNomeFornecedor.Focus()
                    End If

                End If

            End If

            AberturaTela = False

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Enter in the state registration field moves to CNPJ.
    ''' </summary>
    Private Sub txtIE_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtIE.KeyDown
        Try

            If e.KeyCode = Keys.Enter Then
                LimpaeFoco(txtCNPJ, False)
                e.Handled = False
            End If

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Checked sets the registration to "PR" and the document mask to CPF, and unchecked sets
    ''' "ISENTA" and the CNPJ mask. The document field is emptied either way, so a value typed under
    ''' the old mask is discarded.
    ''' </summary>
    Private Sub chkPR_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkPR.CheckedChanged
        Try
            If chkPR.Checked = True Then
                txtIE.Text = "PR"
                txtCNPJ.Text = VazioTxt
                Me.txtCNPJ.Formatacao = Controles.TextoNumerico.TipoFormatacao.CPF
            Else
                txtIE.Text = "ISENTA"
                txtCNPJ.Text = VazioTxt
                Me.txtCNPJ.Formatacao = Controles.TextoNumerico.TipoFormatacao.CNPJ
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub chkPR_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles chkPR.KeyDown

        Try
            If e.KeyCode = Keys.Enter Then
                LimpaeFoco(txtCNPJ, False)
                e.Handled = False
            End If

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Enter on an empty field, or F2 at any time, opens the "PlanoContas1" picker and then passes
    ''' both account fields to PlanoUmEdita. Backspace or Delete clears the field through EmBranco.
    ''' </summary>
    Private Sub txtPlano1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPlano1.KeyDown
        Try

            If e.KeyCode = Keys.Enter And (txtPlano1.Text = "") Then
                TelaEscolheItem("PlanoContas1", txtPlano1, "")
                PlanoUmEdita(txtPlano1.Text, txtPlano2.Text, txtPlano1, txtPlano2)
                e.Handled = False
            ElseIf e.KeyCode = Keys.F2 Then
                TelaEscolheItem("PlanoContas1", txtPlano1, "")
                PlanoUmEdita(txtPlano1.Text, txtPlano2.Text, txtPlano1, txtPlano2)
                e.Handled = False
            ElseIf e.KeyCode = Keys.Back Or e.KeyCode = Keys.Delete Then
                EmBranco(txtPlano1)
                e.Handled = False
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' The second account level uses PlanoContasSelect with both fields. A False result just ends
    ''' the handler, and Backspace or Delete clears the field.
    ''' </summary>
    Private Sub txtPlano2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPlano2.KeyDown

        UsarCLS.RotinaErro = "txtPlanoContas2_KeyDown1"

        Try

            If e.KeyCode = Keys.Enter And (txtPlano2.Text = "") Then
                If Not PlanoContasSelect(txtPlano1, txtPlano2, txtPlano1.Text, txtPlano2.Text) Then
                    e.Handled = False
                    Exit Sub
                End If
                e.Handled = False
            ElseIf e.KeyCode = Keys.F2 Then
                If Not PlanoContasSelect(txtPlano1, txtPlano2, txtPlano1.Text, txtPlano2.Text) Then
                    e.Handled = False
                    Exit Sub
                End If
                e.Handled = False
            ElseIf e.KeyCode = Keys.Back Or e.KeyCode = Keys.Delete Then
                EmBranco(txtPlano2)
                e.Handled = False
            End If

        Catch ex As Exception
            MsgBox(ex.Message)

        End Try
    End Sub

    ''' <summary>
    ''' Any change to the first level clears the second, unless LimpaPlano2 was False. The flag is
    ''' set back to True afterwards, so one suppression covers exactly one change.
    ''' </summary>
    Private Sub txtPlano1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPlano1.TextChanged
        Try
            If LimpaPlano2 = True Then
                txtPlano2.Text = Nullo
            End If
            LimpaPlano2 = True
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Loads the cities whose IBGE code starts with the selected state value, sorted by name; for
    ''' example, value 41 keeps codes starting with "41". The value is concatenated into the SQL
    ''' text.
    ''' </summary>
    Private Sub cbEstado_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbEstado.SelectedIndexChanged
        Try
            If cbEstado.SelectedValue >= 0 Then
                Dim consultaCidade = <![CDATA[SELECT [Codigo IBGE] as 'Codigo', [Municipio] as 'Cidade' FROM [IBGE Municipio] ]]>.Value & "where left(cast([Codigo IBGE] as nvarchar),2) = '" & CType(cbEstado.SelectedValue, String) & "' order by [Municipio] asc"
                PreencheComboBox(cbCidade, consultaCidade, "Cidade", "Codigo")
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Selects the configured state first, because that change fires cbEstado_SelectedIndexChanged,
    ''' which fills the city list the city lookup needs. FindStringExact returns −1 when no name
    ''' matches, which leaves the combo with no selection.
    ''' </summary>
    Private Sub PreencheUFCidadeDefault()
        cbEstado.SelectedIndex = cbEstado.FindStringExact(UsarCLS.ConfigEstado)
        cbCidade.SelectedIndex = cbCidade.FindStringExact(UsarCLS.ConfigCidade)
    End Sub

    Private Sub cbCidade_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbCidade.GotFocus

    End Sub

    Private Sub cbEstado_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbEstado.GotFocus

    End Sub

End Class
