' Handles keyboard, paint and button events for a form of address fields (street type, street
' name, neighbourhood, postal code, state and city) that sits over a grid of saved records. On its
' first paint the form picks where the cursor starts. Enter on an empty lookup field, or F2, opens
' a picker whose result comes back through the shared UsarCLS.Retorno fields. Choosing a state
' reloads the city combo from the IBGE municipality table. The map buttons build an address string
' in ArmazenaEnderecoMapa before TelaMapaGoogle is called.
Partial Public Class FRM_Cadastro_Ruas
    Inherits DevExpress.XtraEditors.XtraForm

#Region " Windows Form Designer generated code "

#End Region


    Private Sub txtBuscaRapida2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            ' The grid is filtered only while the search-field combo is on its third entry (index
            ' 2); other choices do nothing here.
            If cBoxPesquisa.SelectedIndex = 2 Then
                FiltraGrade()
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub PbMenuFocoPesquisa_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuFocoPesquisa.Click
        Try

            txtBuscaRapida.Focus()

        Catch ex As Exception

        End Try
    End Sub


    Private Sub FRM_Cadastro_Estoque_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint
        Try
            ' Paint fires on every redraw, so the AberturaTela flag limits the focus choice to the
            ' first paint after the form opens.
            If AberturaTela = True Then
                If UsarCLS.TemWEB = True Then
                    LimpaeFoco(txtBuscaRapida, False)
                Else
                    If CloseFinalArz = True Then
                        LimpaeFoco(txtTipoRua, False)
                    Else
                        ' With existing rows the cursor goes to quick search; an empty grid means
                        ' data entry is likely, so it goes to txtTipoRua.
                        If GridView2.DataRowCount > 0 Then
                            LimpaeFoco(txtBuscaRapida, False)
                        Else
                            LimpaeFoco(txtTipoRua, False)
                        End If
                    End If
                End If

            End If
            ' Cleared after the first paint so later repaints don't pull focus away from the field
            ' the user is typing in.
            AberturaTela = False
        Catch ex As Exception

        End Try
    End Sub
    Private Sub txtObservacao_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCidade.KeyDown, txtObservacao.KeyDown
        Try

            If e.KeyCode = Keys.Enter Then
                ' Enter in the city or notes field submits. GravandoRuaCEPArz selects
                ' BotaoInserir; otherwise BotaoGravar runs.
                If GravandoRuaCEPArz = True Then
                    BotaoInserir()
                    e.Handled = False
                Else
                    BotaoGravar()
                    e.Handled = False
                End If
                Exit Sub
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub txtBairro_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtBairro.KeyDown
        Try

            ' The picker opens on Enter only when the field is empty, so Enter on typed text falls
            ' through to normal handling. F2 opens it whatever the field holds.
            If e.KeyCode = Keys.Enter And txtBairro.Text = "" Then
                ProcuraBairroFRM()
                e.Handled = False
                Exit Sub
            ElseIf e.KeyCode = Keys.F2 Then
                ProcuraBairroFRM()
                e.Handled = False
                Exit Sub
            End If
        Catch ex As Exception

        End Try
    End Sub
    Private Function ProcuraBairroFRM() As Boolean
        ProcuraBairroFRM = False
        UsarCLS.RotinaErro = "ProcuraBairroFRM"
        Try
            ' The return slots are cleared first so a value left by an earlier picker can't be
            ' taken as a new choice.
            UsarCLS.Retorno1 = ""
            UsarCLS.Retorno2 = ""
            UsarCLS.Retorno3 = ""
            UsarCLS.Retorno4 = ""
            UsarCLS.Retorno5 = ""

            TelaEscolheItem("Bairro", txtBairro, "")
            ' An empty first slot means nothing was picked, so the function returns False and
            ' leaves the fee and focus alone.
            If UsarCLS.Retorno1 = "" Then
                ProcuraBairroFRM = False
                Exit Function
            End If
            ' The picker's second slot is converted to a number and written back as a formatted
            ' price in txtTaxaEntrega.
            txtTaxaEntrega.Text = FormataPreco(CStr(CDblMister(UsarCLS.Retorno2)))
            LimpaeFoco(cbCidade, False)
            ProcuraBairroFRM = True
            Exit Function
        Catch ex As Exception
            ' On error the message is shown and logged, and the function keeps its initial False.
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function

    Private Sub txtTipoRua_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtTipoRua.KeyDown
        Try

            If e.KeyCode = Keys.Enter And txtTipoRua.Text = "" Then
                TelaEscolheItem("Tipo Rua", txtTipoRua, "")
                e.Handled = False

                Exit Sub
            ElseIf e.KeyCode = Keys.F2 Then
                TelaEscolheItem("Tipo Rua", txtTipoRua, "")
                e.Handled = False
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub PbMenuMaparua_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuMapaRua.Click
        Try
            ' Blank combos are filled with the configured city and state, and this change stays
            ' visible on the form.
            If cbCidade.Text = "" Then
                cbCidade.Text = UsarCLS.ConfigCidade
            End If

            If cbEstado.Text = "" Then
                cbEstado.Text = UsarCLS.ConfigEstado
            End If

            ' For example, name "Rua A", city "X" and state "SP" give "Rua A - X,SP".
            ArmazenaEnderecoMapa = txtNomeRua.Text & " - " & cbCidade.Text & "," & cbEstado.Text
            TelaMapaGoogle()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub PbMenuMapaCEP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuMapaCEP.Click
        Try
            If cbCidade.Text = "" Then
                cbCidade.Text = UsarCLS.ConfigCidade
            End If

            If cbEstado.Text = "" Then
                cbEstado.Text = UsarCLS.ConfigEstado
            End If

            ' Same format as the street map, but the postal code takes the place of the street
            ' name.
            ArmazenaEnderecoMapa = txtCEP.Text & " - " & cbCidade.Text & "," & cbEstado.Text
            TelaMapaGoogle()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub cbEstado_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbEstado.SelectedIndexChanged
        Try

            ' The state's value is its two-digit IBGE prefix, so a value of 35 keeps
            ' municipalities whose code begins with "35". Quotes are doubled before the value goes
            ' into the SQL.
            If cbEstado.SelectedValue >= 0 Then
                Dim SqlCidade As String = "SELECT [Codigo IBGE] as 'Codigo', [Municipio] as 'Cidade' FROM [IBGE Municipio] where left(cast([Codigo IBGE] as nvarchar),2) = '" & Replace(CStr(cbEstado.SelectedValue), "'", "''") & "' order by [Municipio] asc"
                PreencheComboBox(cbCidade, SqlCidade, "Cidade", "Codigo")
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub PreencheUFCidadeDefault()

        ' FindStringExact returns -1 when there is no match, which clears the selection. The state
        ' is set first because its change event reloads the city list that the next line searches.
        cbEstado.SelectedIndex = cbEstado.FindStringExact(UsarCLS.ConfigEstado)
        cbCidade.SelectedIndex = cbCidade.FindStringExact(UsarCLS.ConfigCidade)

    End Sub

    Private Sub cbCidade_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbCidade.GotFocus

    End Sub

    Private Sub cbEstado_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbEstado.GotFocus

    End Sub

    Private Sub cbEstado_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cbCidade.KeyPress, cbEstado.KeyPress
        Try

            If e.KeyChar = Chr(13) Then
                ' Enter acts as Tab and moves to the next control; Handled stops the combo from
                ' also processing the key.
                SendKeys.Send("{Tab}")
                e.Handled = True
                Exit Sub
            End If
        Catch ex As Exception

        End Try
    End Sub

End Class
