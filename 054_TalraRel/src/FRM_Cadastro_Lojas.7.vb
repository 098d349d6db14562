' Handles keyboard, toolbar and field events for a store registration screen built on a DevExpress
' form, together with a few field-filling helpers. Grid navigation runs through proximo, anterior
' and rowSeleciona: each reads the "Código Loja" cell of the target row of GridView2 and passes it
' to seleciona to load that store. The form-level rowNumber field is written before each load, and
' the inserindo flag blocks navigation while a new store is being added. The other handlers turn
' Enter into Tab on combo boxes, fill defaults, load cities for the chosen state, format CPF/CNPJ
' text, and keep a single store marked as central.
Imports ClassesMisterChefNet

Partial Public Class FRM_Cadastro_Lojas
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Search index 0 switches the quick-search box to integer input of up to 8 characters; any
    ''' other index switches it to text of up to 50. The box is cleared first so a value typed for
    ''' one mode is not carried into the other, and the Finally block returns focus to it even after
    ''' an error.
    ''' </summary>
    Private Sub cBoxPesquisa_SelectedIndexChanged(ByVal sender As System.Object, _
                                                  ByVal e As System.EventArgs) _
                                                  Handles cBoxPesquisa.SelectedIndexChanged
        Try
            txtBuscaRapida.Text = ""
            Dim SelectedItem As Integer
            SelectedItem = cBoxPesquisa.SelectedIndex
            If SelectedItem = 0 Then
                txtBuscaRapida.Formatacao = Controles.TextoNumerico.TipoFormatacao.Inteiro
                txtBuscaRapida.MaxLength = 8
            Else
                txtBuscaRapida.Formatacao = Controles.TextoNumerico.TipoFormatacao.Varchar
                txtBuscaRapida.MaxLength = 50
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            txtBuscaRapida.Focus()
        End Try
    End Sub
    ''' <summary>
    ''' Returns True only when the next row was loaded. It gives up when the grid is empty, when the
    ''' first selected row is the last one (RowCount 5 and selected row 4 gives 4 + 1 = 5, so
    ''' False), or when the next row's store code displays blank. With no selected row,
    ''' GetSelectedRows(0) throws and the message is shown.
    ''' </summary>
    Private Function proximo() As Boolean
        proximo = False
        Try
            If GridView2.RowCount = 0 Then
                proximo = False
                Exit Function
            End If
            If GridView2.GetSelectedRows(0) + 1 = GridView2.RowCount Then
                proximo = False
                Exit Function
            End If
            ' rowNumber is shared form state, also written by rowSeleciona and by the delete menu
            ' handler.
            rowNumber = GridView2.GetSelectedRows(0)
            Dim Num As String = GridView2.GetRowCellDisplayText(rowNumber + 1, "Código Loja")
            If Trim(Num) = "" Then
                proximo = False
                Exit Function
            End If
            seleciona(Num, False)
            ' The focused row moves only after seleciona runs, so the grid highlight follows the
            ' record just loaded.
            GridView2.FocusedRowHandle = rowNumber + 1
            proximo = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Mirror of proximo that stops at row 0. Unlike proximo, it does not test the previous row's
    ''' code for blank before loading it.
    ''' </summary>
    Private Function anterior() As Boolean
        anterior = False
        Try
            If GridView2.RowCount = 0 Then
                anterior = False
                Exit Function
            End If
            If GridView2.GetSelectedRows(0) = 0 Then
                anterior = False
                Exit Function
            End If
            rowNumber = GridView2.GetSelectedRows(0)
            seleciona(GridView2.GetRowCellDisplayText(rowNumber - 1, "Código Loja"), False)
            GridView2.FocusedRowHandle = rowNumber - 1
            anterior = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Uses FocusedRowHandle rather than the selected-rows list, so it loads whatever row the grid
    ''' cursor is on.
    ''' </summary>
    Private Sub rowSeleciona()
        'Pega a linha a ser selecionada
        Try
            rowNumber = GridView2.FocusedRowHandle
            seleciona(GridView2.GetRowCellDisplayText(rowNumber, "Código Loja"), False)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' While a new store is being inserted, a click only shows a warning and the current entry
    ''' stays loaded. Any error is swallowed.
    ''' </summary>
    Private Sub GridControl2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GridControl2.Click
        Try
            If inserindo = False Then
                rowSeleciona()
            Else
                MsgBox("Conclua ou cancele a inclusão do novo item antes de encerrar a tela!", MsgBoxStyle.Exclamation, Configuracoes.Config.paf_nome)
                Exit Sub
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Runs on KeyUp, after the grid has already moved its focused row, so rowSeleciona reads the
    ''' new position. With TemWEB only Enter loads the row. Without it, Up, Down, PageUp and
    ''' PageDown also reload, so the detail fields follow the cursor.
    ''' </summary>
    Private Sub GridView2_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridView2.KeyUp
        Try
            If inserindo = False Then
                If Configuracoes.Config.TemWEB Then
                    If e.KeyCode = Keys.Enter Then
                        rowSeleciona()
                        txtNoLoja.Focus()
                        e.Handled = False
                        Exit Sub
                    End If
                Else
                    If e.KeyCode = Keys.Enter Then
                        rowSeleciona()
                        e.Handled = False
                        txtNoLoja.Focus()
                        Exit Sub
                    ElseIf e.KeyCode = Keys.Down Or e.KeyCode = Keys.Next _
                    Or e.KeyCode = Keys.Up Or e.KeyCode = Keys.Prior Then
                        rowSeleciona()
                        e.Handled = False
                        Exit Sub
                    End If
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' PageDown and PageUp step through records, and Escape closes the form. All three are ignored
    ''' while inserindo is True, so a pending insert cannot be left by these keys.
    ''' </summary>
    Private Sub FRM_Cadastro_Lojas_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            If inserindo = False Then
                If e.KeyCode = Keys.PageDown Then
                    proximo()
                    e.Handled = False
                    Exit Sub
                ElseIf e.KeyCode = Keys.PageUp Then
                    anterior()
                    e.Handled = False
                    Exit Sub
                End If
            End If
            If e.KeyCode = Keys.Escape And inserindo = False Then
                frmClose()
                e.Handled = False
                Exit Sub
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Enter passes the default text "0,00" to PreencheComValorPadrao. The comma-decimal form
    ''' matches the other rate field.
    ''' </summary>
    Private Sub txtTaxaFranquia_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtTaxaFranquia.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                PreencheComValorPadrao(txtTaxaFranquia, "0,00")
                e.Handled = False
                Exit Sub
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' A single handler serves three combo boxes. Enter is turned into a Tab keystroke through
    ''' SendKeys, and Handled = True stops the Enter character from reaching the combo itself.
    ''' </summary>
    Private Sub cbEstado_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cbEstado.KeyPress, cbCidade.KeyPress, cbCRT.KeyPress
        Try
            If e.KeyChar = ChrW(Keys.Enter) Then
                System.Windows.Forms.SendKeys.Send("{Tab}")
                e.Handled = True
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Same Enter default as the franchise rate. It has no Try block, so an error here is not
    ''' caught locally.
    ''' </summary>
    Private Sub txtTaxaPropaganda_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtTaxaPropaganda.KeyDown
        If e.KeyCode = Keys.Enter Then
            PreencheComValorPadrao(txtTaxaPropaganda, "0,00")
            e.Handled = False
        End If
    End Sub
    ''' <summary>
    ''' Acts only on Enter with a non-empty address. When ValidaEMail rejects it, DoEvents lets
    ''' pending focus changes run before focus is pulled back, so the caret stays in the e-mail box.
    ''' </summary>
    Private Sub txtEmail_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtEmail.KeyDown
        Try
            If e.KeyCode = Keys.Enter And txtEmail.Text <> "" Then
                If ComCLS.ValidaEMail(txtEmail.Text) = True Then
                    e.Handled = False
                Else
                    Application.DoEvents()
                    txtEmail.Focus()
                    e.Handled = False
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' frmOpen is cleared in Finally, so the focus choice runs on the first paint only. Focus goes
    ''' to the search box when TemWEB is set or the grid has rows; otherwise it goes to the store
    ''' number, ready for a first entry.
    ''' </summary>
    Private Sub FRM_Cadastro_Lojas_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        Try
            If frmOpen Then
                If Configuracoes.Config.TemWEB Then
                    txtBuscaRapida.Focus()
                ElseIf GridView2.DataRowCount > 0 Then
                    txtBuscaRapida.Focus()
                Else
                    txtNoLoja.Focus()
                End If
            End If
        Catch ex As Exception
        Finally
            frmOpen = False
        End Try
    End Sub
    ''' <summary>
    ''' F2 opens the "Ambiente" picker, with txtAmbiente as the target box.
    ''' </summary>
    Private Sub txtAmbiente_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtAmbiente.KeyDown
        Try
            If e.KeyCode = Keys.F2 Then
                TelaEscolheItem("Ambiente", txtAmbiente, "", True, "", "")
                e.Handled = False
                Exit Sub
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' While the combo is binding, SelectedValue can be a DataRowView rather than a code, so its
    ''' ToString text is checked first. Cities are then matched on the first two characters of their
    ''' municipality code: a state value of 35 matches every code whose text starts with 35. Single
    ''' quotes are doubled before the value is placed in the SQL.
    ''' </summary>
    Private Sub cbEstado_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbEstado.SelectedIndexChanged
        Try
            'Se conseguiu ler o estado, vou preencher as cidades
            If cbEstado.SelectedValue.ToString <> "System.Data.DataRowView" AndAlso cbEstado.SelectedValue >= 0 Then
                Dim strSQL As String
                strSQL = "SELECT [Codigo IBGE] as 'Codigo', [Municipio] as 'Cidade' FROM [IBGE Municipio] where left(cast([Codigo IBGE] as nvarchar),2) = '" & CStr(cbEstado.SelectedValue).Replace("'", "''") & "' order by [Municipio] asc"
                PreencheComboBox(cbCidade, strSQL, "Cidade", "Codigo")
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' The state must be set before the city, because its SelectedIndexChanged refills cbCidade.
    ''' When a name is not found, FindStringExact returns -1, which leaves that combo with no
    ''' selection.
    ''' </summary>
    Private Sub PreencheUFCidadeDefault()
        cbEstado.SelectedIndex = cbEstado.FindStringExact(Configuracoes.Config.ConfigEstado)
        cbCidade.SelectedIndex = cbCidade.FindStringExact(Configuracoes.Config.ConfigCidade)
    End Sub
    ''' <summary>
    ''' Items are inserted at fixed positions with a blank entry at 0. cbCRT_SelectedIndexChanged
    ''' compares against the exact text "REGIME NORMAL", so that text must stay in step with this
    ''' list. Calling this twice would add the entries again.
    ''' </summary>
    Private Sub PreencheCRT()
        cbCRT.Items.Insert(0, "")
        cbCRT.Items.Insert(1, "SIMPLES NACIONAL")
        cbCRT.Items.Insert(2, "SIMPLES NACIONAL - EXCESSO")
        cbCRT.Items.Insert(3, "REGIME NORMAL")
    End Sub
    ''' <summary>
    ''' Serves both txtCidade and txtWebservice. Enter or F2 collapses the extra-options panel, runs
    ''' FrmEvento, and moves focus to the corporate name field.
    ''' </summary>
    Private Sub txtWebservice_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCidade.KeyDown, txtWebservice.KeyDown
        Try
            If e.KeyCode = Keys.Enter Or e.KeyCode = Keys.F2 Then
                OutlookPanelAdicionais.Collapsed = True
                FrmEvento()
                txtRazaoSocial.Focus()
                e.Handled = False
                Exit Sub
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub cbCidade_GotFocus(sender As Object, e As EventArgs) Handles cbCidade.GotFocus

    End Sub
    Private Sub cbEstado_GotFocus(sender As Object, e As EventArgs) Handles cbEstado.GotFocus

    End Sub
    ''' <summary>
    ''' Same Enter-to-Tab pattern as cbEstado_KeyPress, here for cbModelo; cbArea below repeats it.
    ''' </summary>
    Private Sub cbModelo_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cbModelo.KeyPress
        Try
            If e.KeyChar = ChrW(Keys.Enter) Then
                System.Windows.Forms.SendKeys.Send("{Tab}")
                e.Handled = True
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub cbArea_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cbArea.KeyPress
        Try
            If e.KeyChar = ChrW(Keys.Enter) Then
                System.Windows.Forms.SendKeys.Send("{Tab}")
                e.Handled = True
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Unlike Escape, the toolbar close button does not check inserindo before calling frmClose.
    ''' </summary>
    Private Sub btnFim_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFim.ItemClick
        Try
            frmClose()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' The toolbar next and previous buttons apply the same inserindo guard as PageDown and PageUp,
    ''' and ignore the Boolean result.
    ''' </summary>
    Private Sub btnProximo_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnProximo.ItemClick
        Try
            If inserindo = False Then
                proximo()
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub btnAnterior_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnAnterior.ItemClick
        Try
            If inserindo = False Then
                anterior()
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub btnMenuNovo_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuNovo.ItemClick
        Try
            insereClique()
        Catch ex As Exception
        End Try
    End Sub
    Private Sub btnMenuCancelar_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuCancelar.ItemClick
        Try
            botaoCancela()
        Catch ex As Exception
        End Try
    End Sub
    Private Sub btnMenuGravar_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuGravar.ItemClick
        Try
            botaoGravar()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' rowNumber is set from the first selected row before delete runs. With nothing selected,
    ''' GetSelectedRows(0) throws, and the empty Catch means delete is not reached.
    ''' </summary>
    Private Sub btnMenuExcluir_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExcluir.ItemClick
        Try
            rowNumber = GridView2.GetSelectedRows(0)
            delete()
        Catch ex As Exception
        End Try
    End Sub
    Private Sub btnMenuFocoPesquisa_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuFocoPesquisa.ItemClick
        Try
            txtBuscaRapida.Focus()
        Catch ex As Exception
        End Try
    End Sub
    Private Sub cbContabilista_KeyDown(sender As Object, e As KeyEventArgs) Handles cbContabilista.KeyDown
        ' This runs only when Enter is pressed in cbContabilista. It inserts when adding
        ' a new store and saves otherwise.
        If e.KeyCode = Keys.Enter Then
            ' evento runs before the branch, so it runs for both the insert path and the save
            ' path.
            Util.Formulario.evento()
            If inserindo Then
                insereClique()
                e.Handled = False
            Else
                botaoGravar()
                e.Handled = False
            End If
        End If
    End Sub
    ''' <summary>
    ''' The Simples Nacional rate is editable for the blank entry and both Simples options, and
    ''' locked only under the normal regime.
    ''' </summary>
    Private Sub cbCRT_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbCRT.SelectedIndexChanged
        If cbCRT.SelectedItem = "REGIME NORMAL" Then
            txtAliquotaSN.Enabled = False
        Else
            txtAliquotaSN.Enabled = True
        End If
    End Sub
    ''' <summary>
    ''' A blank series resets the current invoice number to Num_NFe_Atual and locks it. Any
    ''' non-blank series unlocks it for manual editing.
    ''' </summary>
    Private Sub txtNFe_Num_Serie_TextChanged(sender As Object, e As EventArgs) Handles txtNFe_Num_Serie.TextChanged
        If String.IsNullOrWhiteSpace(txtNFe_Num_Serie.Text) Then

            txtNFe_Num_Atual_NF.Text = Num_NFe_Atual
            txtNFe_Num_Atual_NF.ReadOnly = True

        Else

            txtNFe_Num_Atual_NF.ReadOnly = False

        End If
    End Sub
    ''' <summary>
    ''' Acts only with a multi-store licence, user code "9999" and chkCentral checked. It looks for
    ''' another store already flagged as central and reads only the first one found. Yes clears that
    ''' store's flag, and No unchecks chkCentral on this form. Every path returns True.
    ''' </summary>
    Private Function ValidaExistenciaLojaCentral(lojaAlterada As Integer) As Boolean
        If Licenca_Multilojas And Configuracoes.Config.ConfigUsuarioCodigo = "9999" And chkCentral.Checked Then
            Dim strSQL As String
            Dim myDataSet As DataSet
            ' The store number on the form is excluded, so re-saving a store that is already
            ' central raises no prompt.
            strSQL = String.Format("SELECT [Código Loja] FROM [Lojas] WHERE [Central] = 1 AND [Código Loja] <> {0}", C_numCampo(txtNoLoja.Text, False))
            myDataSet = ComCLS.RetornaDataSet(Configuracoes.Config.ConexaoDados, strSQL, Configuracoes.Config.TemWEB, True)
            Dim CodigoLojaCentralExistente As Integer = 0
            If Not IsNothing(myDataSet) Then
                If myDataSet.Tables(0).Rows.Count > 0 Then
                    If Not IsDBNull(myDataSet.Tables(0).Rows(0).Item("Código Loja")) Then
                        CodigoLojaCentralExistente = myDataSet.Tables(0).Rows(0).Item("Código Loja")
                    End If
                    If CodigoLojaCentralExistente > 0 Then
                        Dim result As MsgBoxResult
                        result = MessageBox.Show(String.Format("A loja de código {0} já está cadastrada como central. Deseja realmente alterar essa central? ", CodigoLojaCentralExistente), Configuracoes.Config.paf_nome, MessageBoxButtons.YesNo, MessageBoxIcon.Information)
                        If result = Windows.Forms.DialogResult.Yes Then
                            ' The old central's flag is cleared in the database here, at the
                            ' moment the user confirms, and not as part of the form's own save.
                            BancoDados.Util.DBUtil.QueryExecuteBD(Configuracoes.Config.ConexaoDados, String.Format("UPDATE [Lojas] SET [Central] = 0 WHERE [Código Loja] = {0} ", CodigoLojaCentralExistente), Configuracoes.Config.TemWEB, True, False)
                        Else
                            chkCentral.Checked = False
                        End If
                    End If
                End If
            End If
        End If

        Return True
    End Function

    ''' <summary>
    ''' Separators are added as digits are typed, based on the digit count after "-", "." and "/"
    ''' are stripped. When the count reaches 11 or 14, the whole text is rebuilt as a CPF or CNPJ
    ''' mask.
    ''' </summary>
    Private Sub txtCPFCNPJProprietarioContaCorrente_KeyUp(ByVal sender As Object, ByVal e As KeyEventArgs) Handles txtCPFCNPJProprietarioContaCorrente.KeyUp

        ' Formatting is skipped for Backspace, Delete, Space and the arrow keys, so that erasing
        ' text or moving the caret does not add the separators back.
        If Not e.KeyCode = Keys.Back And Not e.KeyCode = Keys.Delete And
            Not e.KeyCode = Keys.Space And Not e.KeyCode = Keys.Right And Not e.KeyCode = Keys.Left And
            Not e.KeyCode = Keys.Up And Not e.KeyCode = Keys.Down Then

            ' KeyUp sees the text with the new character already in it. Counts of 3 or 6 append
            ' ".", and 9 or 13 append "-". At 12 the CPF hyphen becomes "/": "123.456.789-012"
            ' turns into "123.456.789/012".
            If txtCPFCNPJProprietarioContaCorrente.Text.Replace("-", "").Replace(".", "").Replace("/", "").Length = 3 Or txtCPFCNPJProprietarioContaCorrente.Text.Replace("-", "").Replace(".", "").Replace("/", "").Length = 6 Then
                txtCPFCNPJProprietarioContaCorrente.Text += "."
            ElseIf txtCPFCNPJProprietarioContaCorrente.Text.Replace("-", "").Replace(".", "").Replace("/", "").Length = 9 Or txtCPFCNPJProprietarioContaCorrente.Text.Replace("-", "").Replace(".", "").Replace("/", "").Length = 13 Then
                txtCPFCNPJProprietarioContaCorrente.Text += "-"
            ElseIf txtCPFCNPJProprietarioContaCorrente.Text.Replace("-", "").Replace(".", "").Replace("/", "").Length = 12 Then
                txtCPFCNPJProprietarioContaCorrente.Text = txtCPFCNPJProprietarioContaCorrente.Text.Replace("-", "/")
            End If

            ' The text is converted to a number and back through the zero-placeholder mask, so
            ' leading zeros are kept: "00012345678" becomes "000.123.456-78". Fourteen digits,
            ' "12345678901234", become "12.345.678/9012-34".
            If txtCPFCNPJProprietarioContaCorrente.Text.Replace("-", "").Replace(".", "").Replace("/", "").Length = 11 Then
                txtCPFCNPJProprietarioContaCorrente.Text = Convert.ToDecimal(txtCPFCNPJProprietarioContaCorrente.Text.Replace("-", "").Replace(".", "").Replace("/", "")).ToString("000\.000\.000\-00")
            ElseIf txtCPFCNPJProprietarioContaCorrente.Text.Replace("-", "").Replace(".", "").Replace("/", "").Length = 14 Then
                txtCPFCNPJProprietarioContaCorrente.Text = Convert.ToDecimal(txtCPFCNPJProprietarioContaCorrente.Text.Replace("-", "").Replace(".", "").Replace("/", "")).ToString("00\.000\.000\/0000\-00")
            End If
            ' Setting Text moves the caret to the start, so it is put back at the end for the next
            ' digit.
            txtCPFCNPJProprietarioContaCorrente.SelectionStart = txtCPFCNPJProprietarioContaCorrente.TextLength
        End If
    End Sub
    ''' <summary>
    ''' F2 opens the "BancosBacen" picker, then takes the value from ComCLS.Retorno2, which replaces
    ''' whatever the picker left in txtCodigoBanco.
    ''' </summary>
    Private Sub txtCodigoBanco_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCodigoBanco.KeyDown
        If e.KeyCode = Keys.F2 Then
            TelaEscolheItem("BancosBacen", txtCodigoBanco, "", True, "", "")
            txtCodigoBanco.Text = ComCLS.Retorno2
            e.Handled = False
            Exit Sub
        End If
    End Sub
End Class
