' Handles keyboard and toolbar actions for a financial-account registration form, and masks its
' CPF/CNPJ and bank fields. Grid and page keys load or step through records, Enter in the last
' fields inserts or saves, and Escape or the end button closes the form. Record navigation, grid
' selection and Escape are all skipped while VariavelGravacao is True. The CPF/CNPJ box is
' reformatted as digits are typed and again on leave. Its KeyDown and KeyUp handlers raise and
' clear the excluindo flag so that deleting characters is not undone by the reformatting. Nearly
' every handler swallows exceptions in an empty Catch.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.DXErrorProvider
Imports ClassesMisterChefNet

Partial Public Class FRM_Cadastro_Contas_Financeiras
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Runs on KeyUp, so the grid has already handled the key and moved its focused row before
    ''' SelecionaLinhaGrid reads it.
    ''' </summary>
    Private Sub GridView2_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridView2.KeyUp
        Try
            ' While VariavelGravacao is True, grid keys do nothing, so browsing cannot replace the
            ' values being edited.
            If VariavelGravacao = False Then
                ' With TemWEB set, only Enter loads the row. Otherwise arrow and page keys also
                ' load it, so the fields follow the grid cursor as it moves.
                If Configuracoes.Config.TemWEB = True Then
                    If e.KeyCode = Keys.Enter Then
                        SelecionaLinhaGrid()
                        txtCodigoConta.Focus()
                        e.Handled = False
                    End If
                Else
                    If e.KeyCode = Keys.Enter Then
                        SelecionaLinhaGrid()
                        txtCodigoConta.Focus()
                        e.Handled = False
                    ElseIf e.KeyCode = Keys.Down Or e.KeyCode = Keys.PageDown Or e.KeyCode = Keys.Up Or e.KeyCode = Keys.PageUp Then
                        SelecionaLinhaGrid()
                        e.Handled = False
                    End If
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Reacts to PageDown, PageUp and Escape at form level. Despite its name, it is wired to this
    ''' form's own KeyDown.
    ''' </summary>
    Private Sub FRM_Cadastro_Fornecedor_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Try
            If VariavelGravacao = False Then
                If e.KeyCode = Keys.PageDown Then
                    ProximoRegistro()
                    e.Handled = False
                ElseIf e.KeyCode = Keys.PageUp Then
                    AnteriorRegistro()
                    e.Handled = False
                End If
            End If

            ' Escape closes the form only when VariavelGravacao is False, unlike btnFim, which
            ' closes unconditionally.
            If e.KeyCode = Keys.Escape And VariavelGravacao = False Then
                FechaTela()
                e.Handled = False
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Turns Enter into a Tab so focus moves to the next control. Setting Handled to True keeps the
    ''' Enter character from reaching the control.
    ''' </summary>
    Private Sub chkMalaDireta_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        Try
            If e.KeyChar = ChrW(Keys.Enter) Then
                System.Windows.Forms.SendKeys.Send("{Tab}")
                e.Handled = True
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Enter here calls BotaoInserir when VariavelGravacao is True and BotaoGravar otherwise.
    ''' txtLimite follows the same rule.
    ''' </summary>
    Private Sub chkContaCaixa_KeyDown(sender As Object, e As KeyEventArgs) Handles chkContaCaixa.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                If VariavelGravacao = True Then
                    BotaoInserir()
                Else
                    BotaoGravar()
                End If
                e.Handled = False
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Paint fires repeatedly, so AberturaTela limits the initial focus choice to the first paint.
    ''' Web mode, or a grid that already has rows, focuses quick search. An empty grid focuses the
    ''' code field so a first record can be typed.
    ''' </summary>
    Private Sub FRM_Cadastro_Contas_Financeiras_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint
        Try
            If AberturaTela = True Then

                If Configuracoes.Config.TemWEB = True Then
                    txtBuscaRapida.Focus()
                ElseIf GridView2.DataRowCount > (0) Then
                    txtBuscaRapida.Focus()
                Else
                    txtCodigoConta.Focus()
                End If
            End If
            ' Cleared on every paint, so later repaints never move focus again.
            AberturaTela = False
        Catch ex As Exception
        End Try
    End Sub

    Private Sub chkContaCaixa_CheckedChanged(sender As Object, e As EventArgs) Handles chkContaCaixa.CheckedChanged
    End Sub

    Private Sub txtLimite_TextChanged(sender As Object, e As EventArgs) Handles txtLimite.TextChanged

    End Sub

    ''' <summary>
    ''' Same Enter rule as chkContaCaixa.
    ''' </summary>
    Private Sub txtLimite_KeyDown(sender As Object, e As KeyEventArgs) Handles txtLimite.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                If VariavelGravacao = True Then
                    BotaoInserir()
                Else
                    BotaoGravar()
                End If
                e.Handled = False
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Closes without checking VariavelGravacao.
    ''' </summary>
    Private Sub btnFim_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFim.ItemClick
        Try
            FechaTela()
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Uses the same VariavelGravacao gate as PageDown at form level.
    ''' </summary>
    Private Sub btnProximo_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnProximo.ItemClick
        Try
            If VariavelGravacao = False Then
                ProximoRegistro()
            End If
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Uses the same gate as PageUp at form level.
    ''' </summary>
    Private Sub btnAnterior_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnAnterior.ItemClick
        Try
            If VariavelGravacao = False Then
                AnteriorRegistro()
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' The toolbar items below delegate straight to the form's actions, and any exception is
    ''' discarded.
    ''' </summary>
    Private Sub btnMenuNovo_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuNovo.ItemClick
        Try
            BotaoInserir()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnMenuCancelar_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuCancelar.ItemClick
        Try
            BotaoCancela()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnMenuGravar_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuGravar.ItemClick
        Try
            BotaoGravar()
        Catch ex As Exception
        End Try
    End Sub
    Private Sub btnMenuExcluir_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExcluir.ItemClick
        Try
            BotaoExcluir()
        Catch ex As Exception
        End Try
    End Sub
    Private Sub btnMenuFocoPesquisa_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuFocoPesquisa.ItemClick
        Try
            txtBuscaRapida.Focus()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Masks whatever digits remain when focus leaves, after the separators are stripped and the
    ''' rest parses as a Decimal. Up to 11 digits are zero-padded as a CPF, so 123 becomes
    ''' 000.000.001-23. More digits use the CNPJ mask.
    ''' </summary>
    Private Sub txtCpfCnpj_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCpfCnpj.Leave
        If String.IsNullOrWhiteSpace(txtCpfCnpj.Text) Then Exit Sub
        Dim CpfCnpj As String = txtCpfCnpj.Text.Replace(".", "").Replace("-", "").Replace("/", "")
        Dim valorCpfCnpj As Decimal
        If Not Decimal.TryParse(CpfCnpj, valorCpfCnpj) Then Exit Sub
        If CpfCnpj.Length <= 11 Then
            txtCpfCnpj.Text = Convert.ToDecimal(CpfCnpj).ToString("000\.000\.000\-00")
        Else
            txtCpfCnpj.Text = Convert.ToDecimal(CpfCnpj).ToString("00\.000\.000\/0000\-00")
        End If
    End Sub

    ''' <summary>
    ''' Enter on an empty code, or F2 at any time, opens the BancosBacen picker bound to
    ''' txtCodigoBanco. The bank name is then copied from ComCLS.Retorno3. Enter with a code already
    ''' typed does nothing here.
    ''' </summary>
    Private Sub txtCodigoBanco_KeyDown(sender As Object, e As KeyEventArgs) Handles txtCodigoBanco.KeyDown
        If String.IsNullOrEmpty(txtCodigoBanco.Text.Trim) AndAlso e.KeyCode = Keys.Enter Then
            FuncoesDados.TelaEscolheItem("BancosBacen", txtCodigoBanco, "", True, "", "")
            txtNomeBanco.Text = FuncoesDados.ComCLS.Retorno3
            e.Handled = False
        ElseIf e.KeyCode = Keys.F2 Then
            FuncoesDados.TelaEscolheItem("BancosBacen", txtCodigoBanco, "", True, "", "")
            txtNomeBanco.Text = FuncoesDados.ComCLS.Retorno3
            e.Handled = False
        End If
    End Sub

    ''' <summary>
    ''' Bank code "033" disables the agency check-digit field and its label. The comparison is exact
    ''' text, so surrounding spaces keep the field enabled.
    ''' </summary>
    Private Sub txtCodigoBanco_TextChanged(sender As Object, e As EventArgs) Handles txtCodigoBanco.TextChanged
        txtDigitoVerificadorAgencia.Enabled = txtCodigoBanco.Text <> "033"
        lblDigitoVerificadorAgencia.Enabled = txtDigitoVerificadorAgencia.Enabled
    End Sub

    ''' <summary>
    ''' Reformats only once the digits reach 11 (individual) or more (company), e.g. 12345678901
    ''' becomes 123.456.789-01 and 12345678000190 becomes 12.345.678/0001-90. Assigning Text raises
    ''' this handler again, but the digits are the same, so it produces the same string. Any
    ''' character other than digits and the three separators leaves the text as typed.
    ''' </summary>
    Private Sub txtCpfCnpj_TextChanged(sender As Object, e As EventArgs) Handles txtCpfCnpj.TextChanged
        ' While a Delete or Back key is held, reformatting is skipped. Otherwise backspacing the
        ' "-" in 123.456.789-01 leaves 11 digits, and the mask would be restored at once.
        If excluindo Then Exit Sub
        Dim CpfCnpj As String = txtCpfCnpj.Text.Replace(".", "").Replace("-", "").Replace("/", "")
        Dim valorCpfCnpj As Decimal
        If Not Decimal.TryParse(CpfCnpj, valorCpfCnpj) Then Exit Sub
        If CpfCnpj.Length > 11 Then
            txtCpfCnpj.Text = Convert.ToDecimal(CpfCnpj).ToString("00\.000\.000\/0000\-00")
            ' Moves the caret to the end so typing continues after the masked text that replaced
            ' the old value.
            txtCpfCnpj.SelectionStart = txtCpfCnpj.Text.Length
        ElseIf CpfCnpj.Length = 11 Then
            txtCpfCnpj.Text = Convert.ToDecimal(CpfCnpj).ToString("000\.000\.000\-00")
            txtCpfCnpj.SelectionStart = txtCpfCnpj.Text.Length
        End If
    End Sub


    ''' <summary>
    ''' Raises excluindo before the deletion changes Text, so the TextChanged it triggers exits
    ''' early.
    ''' </summary>
    Private Sub txtCpfCnpj_KeyDown(sender As Object, e As KeyEventArgs) Handles txtCpfCnpj.KeyDown
        If e.KeyCode = Keys.Delete Or e.KeyCode = Keys.Back Then excluindo = True
    End Sub

    ''' <summary>
    ''' Clears excluindo on release, so the next typed digit is masked again.
    ''' </summary>
    Private Sub txtCpfCnpj_KeyUp(sender As Object, e As KeyEventArgs) Handles txtCpfCnpj.KeyUp
        If e.KeyCode = Keys.Delete Or e.KeyCode = Keys.Back Then excluindo = False
    End Sub

End Class
