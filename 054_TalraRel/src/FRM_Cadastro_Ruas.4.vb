' Handles keyboard and toolbar events for a street-registration form. Enter in an empty field, or
' F2, opens a picker for the neighbourhood or the street type. Picking a state reloads the city
' combo from the IBGE municipality table, and Enter in either combo moves focus on. Toolbar items
' forward to the navigation, insert, cancel, save, delete and close routines, and navigation is
' skipped while GravandoRuaCEPArz is set. The map items build an address in ArmazenaEnderecoMapa
' before opening the map screen, and picker results come back through the shared ComCLS.Retorno
' fields.
Imports ClassesDraveDex
Imports ClassesDraveDex.Configuracoes

Partial Public Class FRM_Cadastro_Ruas
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub txtBairro_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtBairro.KeyDown

        Try
            ' Enter opens the picker only when the field is empty, so Enter on a filled field does
            ' nothing here, while F2 opens it whatever the content.
            If e.KeyCode = Keys.Enter And txtBairro.Text = "" Then
                ProcuraBairroFRM()
                e.Handled = False
            ElseIf e.KeyCode = Keys.F2 Then
                ProcuraBairroFRM()
                e.Handled = False
            End If
        Catch ex As Exception
        End Try

    End Sub

    Private Function ProcuraBairroFRM() As Boolean
        Dim Retorno As Boolean = False
        Try

            ' Clears return slots 2 to 5 so a value from an earlier lookup cannot reach the
            ' delivery-fee box. Retorno1 is not reset here, so the check below sees whatever the
            ' picker leaves in it.
            ComCLS.Retorno2 = ""
            ComCLS.Retorno3 = ""
            ComCLS.Retorno4 = ""
            ComCLS.Retorno5 = ""

            FuncoesDados.TelaEscolheItem("Bairro", txtBairro, "", True, "", "")

            ' An empty Retorno1 counts as no selection, so the function returns False and neither
            ' the fee nor the focus changes.
            If ComCLS.Retorno1 = "" Then
                Retorno = False
                Exit Try
            End If

            ' Retorno2 from the picker is converted with CdblMister and shown in the delivery-fee
            ' box as a formatted price.
            txtTaxaEntrega.Text = FuncoesDados.FormataPreco(CdblMister(ComCLS.Retorno2))

            FuncoesDados.LimpaeFoco(cbCidade, False)
            Retorno = True
        Catch ex As Exception
            ' Errors are shown to the user and also recorded through MontaInsertErro, and the
            ' function still returns False.
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try

        Return Retorno

    End Function

    Private Sub txtTipoRua_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtTipoRua.KeyDown

        Try
            If e.KeyCode = Keys.Enter And txtTipoRua.Text = "" Then
                FuncoesDados.TelaEscolheItem("Tipo Rua", txtTipoRua, "", True, "", "")
                e.Handled = False
            ElseIf e.KeyCode = Keys.F2 Then
                FuncoesDados.TelaEscolheItem("Tipo Rua", txtTipoRua, "", True, "", "")
                e.Handled = False
            End If
        Catch ex As Exception
        End Try

    End Sub

    Private Sub cbEstado_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cbEstado.SelectedIndexChanged

        Try
            ' While the combo is being bound, SelectedValue can hold the DataRowView itself rather
            ' than a code, and its ToString text is used to skip that moment.
            If Not cbEstado.SelectedValue.ToString = "System.Data.DataRowView" Then
                If cbEstado.SelectedValue >= 0 Then
                    Dim SQL As String
                    ' The first two characters of each IBGE code are matched against the selected
                    ' state value. For example, a value of 35 keeps only the municipalities whose
                    ' codes start with 35. The value is concatenated straight into the SQL text.
                    SQL = "SELECT [Codigo IBGE] as 'Codigo', [Municipio] as 'Cidade' FROM [IBGE Municipio] " & _
                          "where left(cast([Codigo IBGE] as nvarchar),2) = '" & cbEstado.SelectedValue & "' " & _
                          "order by [Municipio] asc"

                    ' Cities are shown by name, and the IBGE code becomes each item's value.
                    FuncoesDados.PreencheComboBox(cbCidade, SQL, "Cidade", "Codigo")

                End If
            End If
        Catch
        End Try

    End Sub

    ''' <summary>
    ''' The state is set before the city because selecting it reloads the city list through the
    ''' handler above. FindStringExact returns -1 when no entry matches, which leaves that combo
    ''' with no selection.
    ''' </summary>
    Private Sub PreencheUFCidadeDefault()

        cbEstado.SelectedIndex = cbEstado.FindStringExact(Config.ConfigEstado)
        cbCidade.SelectedIndex = cbCidade.FindStringExact(Config.ConfigCidade)

    End Sub

    Private Sub cbCidade_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbCidade.GotFocus

    End Sub

    Private Sub cbEstado_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbEstado.GotFocus

    End Sub

    ''' <summary>
    ''' One handler serves both combos: Enter is turned into a Tab keystroke, and Handled stops the
    ''' Enter itself from reaching the control.
    ''' </summary>
    Private Sub cbEstado_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cbEstado.KeyPress, cbCidade.KeyPress

        Try
            If e.KeyChar = Chr(13) Then
                SendKeys.Send("{Tab}")
                e.Handled = True
            End If
        Catch
        End Try

    End Sub

    Private Sub btnFim_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFim.ItemClick

        Try
            CloseFRM()
        Catch
        End Try

    End Sub

    Private Sub btnProximo_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnProximo.ItemClick

        Try
            ' Navigation clicks are ignored while GravandoRuaCEPArz is true.
            If Not GravandoRuaCEPArz Then ProximoRegistro()
        Catch
        End Try

    End Sub

    Private Sub btnAnterior_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnAnterior.ItemClick

        Try
            If Not GravandoRuaCEPArz Then AnteriorRegistro()
        Catch
        End Try

    End Sub

    Private Sub btnMenuNovo_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuNovo.ItemClick

        Try
            BotaoInserir()
        Catch
        End Try

    End Sub

    Private Sub btnMenuCancelar_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuCancelar.ItemClick

        Try
            BotaoCancela()
        Catch
        End Try

    End Sub

    Private Sub btnMenuGravar_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuGravar.ItemClick

        Try
            BotaoGravar()
        Catch
        End Try

    End Sub

    Private Sub btnMenuExcluir_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExcluir.ItemClick

        Try
            BotaoExcluir()
        Catch
        End Try

    End Sub

    Private Sub btnMenuFocoPesquisa_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuFocoPesquisa.ItemClick

        Try
            txtBuscaRapida.Focus()
        Catch
        End Try

    End Sub

    Private Sub btnMenuMapaRua_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuMapaRua.ItemClick

        Try
            ' Empty city and state are filled from the configuration, which also changes what the
            ' form displays. The address takes the form "street - city,state".
            If cbCidade.Text = "" Then cbCidade.Text = Config.ConfigCidade
            If cbEstado.Text = "" Then cbEstado.Text = Config.ConfigEstado
            ArmazenaEnderecoMapa = txtNomeRua.Text & " - " & cbCidade.Text & "," & cbEstado.Text
            TelaMapaGoogle()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    Private Sub btnMenuMapaCEP_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuMapaCEP.ItemClick

        Try
            If cbCidade.Text = "" Then cbCidade.Text = Config.ConfigCidade
            If cbEstado.Text = "" Then cbEstado.Text = Config.ConfigEstado
            ' Builds the same address as the street map, with the CEP in place of the street name.
            ArmazenaEnderecoMapa = txtCEP.Text & " - " & cbCidade.Text & "," & cbEstado.Text
            TelaMapaGoogle()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

End Class
