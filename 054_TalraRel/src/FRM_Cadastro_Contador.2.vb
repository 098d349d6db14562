' Drives a data-entry form for accountant records: a search grid on one side and an edit panel of
' text boxes and state/city combos on the other. PageLoad fills the state combo, clears the panel
' and loads the grid, unless the web mode flag is set. In that case the grid is left to an
' explicit search. The VariavelGravacao flag marks insert mode, which IniciaGravacao sets and
' FinalizaGravacao clears, and while it is set the grid, navigation and Escape handlers do
' nothing. A new record is checked by VerificaCamposObrigatorio and sent by InserirRegistro, which
' also sets the GUID that FinalizaGravacao uses to reload the saved record.
Imports ClassesMisterChefNet.Configuracoes
Partial Public Class FRM_Cadastro_Contador
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Runs PageLoad at load time and closes the form when PageLoad reports failure, so a grid load
    ''' error leaves no half-filled form open.
    ''' </summary>
    Private Sub FRM_Cadastro_Contador_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        DevExpress.Skins.SkinManager.Default.RegisterAssembly(GetType(DevExpress.UserSkins.FcamaraMisterChefSkindefault).Assembly)
        Try
            If PageLoad() = False Then
                Me.Close()
                Exit Sub
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Each toolbar handler passes straight to a Botao routine or FechaTela, with any exception
    ''' stopped at the handler.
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
    Private Sub btnMenuFim_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuFim.ItemClick
        Try
            FechaTela()
        Catch ex As Exception
        End Try
    End Sub
    Private Sub btnMenuAnterior_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuAnterior.ItemClick
        Try
            ' Record navigation is refused in insert mode, so the entry being typed is not
            ' overwritten by another record.
            If VariavelGravacao = True Then Exit Sub
            AnteriorRegistro()
        Catch ex As Exception
        End Try
    End Sub
    Private Sub btnMenuProximo_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuProximo.ItemClick
        Try
            If VariavelGravacao = True Then Exit Sub
            ProximoRegistro()
        Catch ex As Exception
        End Try
    End Sub
    Private Sub txtBuscaRapida_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtBuscaRapida.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                FiltraGrade()
                ' Enter runs the same filter as the Filtrar button, and the key is still left
                ' unhandled for other listeners.
                e.Handled = False
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub btRestaurar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btRestaurar.Click
        Try
            txtBuscaRapida.Text = ""
            ' The search text must be cleared first, because ModoCarregamentoGrade reapplies the
            ' filter whenever that text is non-empty instead of loading every row.
            If ModoCarregamentoGrade() = False Then Exit Sub
        Catch ex As Exception
        End Try
    End Sub
    Private Sub btFiltrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btFiltrar.Click
        Try
            FiltraGrade()
        Catch ex As Exception
        End Try
    End Sub
    Private Sub cBoxPesquisa_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cBoxPesquisa.SelectedIndexChanged
        Try
            txtBuscaRapida.Text = ""
            ' Index 0 makes the quick search numeric only, with up to 15 digits. Any other index
            ' allows free text of up to 50 characters.
            Select Case cBoxPesquisa.SelectedIndex
                Case 0
                    txtBuscaRapida.Formatacao = Controles.TextoNumerico.TipoFormatacao.InteiroSemSeparador
                    txtBuscaRapida.MaxLength = 15
                Case Else
                    txtBuscaRapida.Formatacao = Controles.TextoNumerico.TipoFormatacao.Alfanumerico
                    txtBuscaRapida.MaxLength = 50
            End Select
        Catch ex As Exception
        End Try
    End Sub
    Private Sub cBoxPesquisa_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cBoxPesquisa.KeyDown
        Try
            If e.KeyCode = Keys.Left Then
                ' The Left arrow in the search-type combo sends the user back to the search text
                ' box.
                txtBuscaRapida.Focus()
                e.Handled = False
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub GridControl2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridControl2.Click
        Try
            ' Clicking the grid in insert mode does not load a row into the panel, which keeps the
            ' unsaved entry.
            If VariavelGravacao = True Then Exit Sub
            SelecionaLinhaGrid()
        Catch ex As Exception
        End Try
    End Sub
    Private Sub GridView2_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridView2.KeyUp
        Try
            If VariavelGravacao = True Then Exit Sub
            ' In web mode only Enter loads the focused row. Locally, moving with the arrow and
            ' page keys also loads each row as it is reached.
            If Config.TemWEB = True Then
                If e.KeyCode = Keys.Enter Then
                    SelecionaLinhaGrid()
                    ' After Enter the CRC box gets focus, so the loaded record can be edited at
                    ' once.
                    txtCRC.Focus()
                    e.Handled = False
                End If
            Else
                If e.KeyCode = Keys.Enter Then
                    SelecionaLinhaGrid()
                    txtCRC.Focus()
                    e.Handled = False
                ElseIf e.KeyCode = Keys.Down Or _
                       e.KeyCode = Keys.PageDown Or _
                       e.KeyCode = Keys.Up Or _
                       e.KeyCode = Keys.PageUp Then
                    SelecionaLinhaGrid()
                    e.Handled = False
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub FRM_Cadastro_Contador_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            ' PageDown and PageUp move between records only outside insert mode, and Escape closes
            ' the form only under the same condition.
            If VariavelGravacao = False Then
                If e.KeyCode = Keys.PageDown Then
                    ProximoRegistro()
                    e.Handled = False
                ElseIf e.KeyCode = Keys.PageUp Then
                    AnteriorRegistro()
                    e.Handled = False
                End If
            End If
            If e.KeyCode = Keys.Escape And VariavelGravacao = False Then
                FechaTela()
                e.Handled = False
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub txtEmail_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtEMail.KeyDown
        Try
            ' Enter with a non-empty, invalid address calls LimpaeFoco on the field. Enter on an
            ' empty field runs BotaoInserir. A valid address with Enter does nothing here.
            If e.KeyCode = Keys.Enter And txtEMail.Text <> "" Then
                If FuncoesDados.ComCLS.ValidaEMail(txtEMail.Text) = False Then
                    Application.DoEvents()
                    FuncoesDados.LimpaeFoco(txtEMail, False)
                    e.Handled = False
                End If
            ElseIf e.KeyCode = Keys.Enter Then
                BotaoInserir()
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub btnMenuFocoPesquisa_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuFocoPesquisa.ItemClick
        Try
            FuncoesDados.LimpaeFoco(txtBuscaRapida, False)
        Catch ex As Exception
        End Try
    End Sub
    Private Sub FRM_Cadastro_Contador_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        Try
            ' AberturaTela makes this focus choice happen only on the first paint, since it is set
            ' to False after every paint. Locally, focus goes to search when the grid has rows and
            ' to the CRC box when it is empty.
            If AberturaTela Then
                If Config.TemWEB = True Then
                    txtBuscaRapida.Focus()
                Else
                    If GridView2.DataRowCount > 0 Then
                        txtBuscaRapida.Focus()
                    Else
                        txtCRC.Focus()
                    End If
                End If
            End If
            AberturaTela = False
        Catch ex As Exception
        End Try
    End Sub
    Private Sub cbEstado_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbEstado.SelectedIndexChanged
        Try
            ' During data binding, SelectedValue can still be the bound DataRowView rather than a
            ' code, so the city reload is skipped until a real value is present.
            If cbEstado.SelectedValue.ToString = _
                "System.Data.DataRowView" Then Exit Sub
            If cbEstado.SelectedValue >= 0 Then
                ' Cities are matched by the first two characters of their code against the
                ' selected state value. For example, a state value of 35 keeps only city codes
                ' that begin with "35".
                Dim ComandoSQl As String = _
                "SELECT [Codigo IBGE] as 'Codigo', [Municipio] as 'Cidade' FROM [IBGE Municipio] where left(cast([Codigo IBGE] as nvarchar),2) = '" & _
                Replace(CStr(cbEstado.SelectedValue), "'", "''") & "' order by [Municipio] asc"
                FuncoesDados.PreencheComboBox(cbCidade, ComandoSQl, "Cidade", "Codigo")
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub cbCidade_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbCidade.GotFocus
    End Sub
    Private Sub cbEstado_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbEstado.GotFocus
    End Sub
    ''' <summary>
    ''' Enter moves focus from state to city, and then on to CEP in the handler below.
    ''' </summary>
    Private Sub cbEstado_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cbEstado.KeyDown
        If e.KeyCode = Keys.Enter Then
            cbCidade.Focus()
        End If
    End Sub
    Private Sub cbCidade_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cbCidade.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtCEP.Focus()
        End If
    End Sub
    Private Function PageLoad() As Boolean
        ' The result starts as False, so any exception caught below makes the form close itself.
        PageLoad = False
        Try
            ' The form and program names are stored in shared ClasseFuncoesGerais fields before
            ' any step that could fail.
            ClassesMisterChefNet.ClasseFuncoesGerais.FormularioProgramaErro = "Cadastro Contadores"
            ClassesMisterChefNet.ClasseFuncoesGerais.ExeProgramaErro = "Mister Chef Principal"
            Dim ComandoSql As String = "SELECT [Codigo IBGE] as 'Codigo', [Sigla UF] as 'Sigla' FROM [IBGE UF] order by [Sigla UF] asc"
            FuncoesDados.PreencheComboBox(cbEstado, ComandoSql, "Sigla", "Codigo")
            LimpaCampos()
            VariavelGravacao = False
            ' Setting index 1 also fires cBoxPesquisa_SelectedIndexChanged, which sets the search
            ' box to free text with a 50-character limit.
            cBoxPesquisa.SelectedIndex = 1      'primeiro item da combobox
            ' In a one-line If, every statement after the colon belongs to the Then part. Web mode
            ' therefore returns True here without loading the grid.
            If Config.TemWEB = True Then PageLoad = True : Exit Function
            btRestaurar.Visible = True
            If ModoCarregamentoGrade() = False Then PageLoad = False : Exit Function
            If GridView2.RowCount <> 0 Then
                ' The selected row handle is kept in Row, which ModoCarregamentoGrade later uses
                ' to restore the grid focus. That row's CRC text then loads its record into the
                ' panel.
                Row = GridView2.GetSelectedRows(0)
                SelecionaRegistro(GridView2.GetRowCellDisplayText(Row, "CRC"), False)
            End If
            If GridView2.DataRowCount = 0 Then
                ' An empty table opens straight into insert mode. Passing True suppresses the
                ' access-denied message while the form is still loading.
                IniciaGravacao(True)
            End If
            PageLoad = True
        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function
    Private Function ModoCarregamentoGrade() As Boolean
        ModoCarregamentoGrade = False
        Try
            ' A non-empty search text reapplies the current filter instead of loading all rows.
            ' This branch returns True without checking the filter's result.
            If txtBuscaRapida.Text <> "" Then
                FiltraGrade()
                ModoCarregamentoGrade = True
                Exit Function
            End If
            'Filtro padrão (nenhum), carrega todos os dados
            Dim ComandoSqlGrade As String = _
            "Execute Contadores_Carrega_Grade"
            ' The grid is filled by running the stored procedure on the shared connection. A False
            ' result from the loader is returned to the caller as a failure.
            If FuncoesDados.CarregaGridTotalLocal(Config.ConexaoDados, GridControl2, ComandoSqlGrade, Config.TemWEB) = False Then
                ModoCarregamentoGrade = False : Exit Function
            End If
            ModoCarregamentoGrade = True
            ' An empty result sends focus to the search box and leaves at once, so the grid is not
            ' shown or focused.
            If GridView2.RowCount = 0 Then txtBuscaRapida.Focus() : Exit Function
            GridControl2.Visible = True
            GridControl2.Focus()
        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
        ' This separate Try runs only when the code above did not use Exit Function, that is,
        ' after a full load with rows or after an exception. A stale Row handle cannot change the
        ' result.
        Try
            GridView2.FocusedRowHandle = Row
        Catch ex As Exception
        End Try
    End Function
    Private Sub LimpaCampos()
        lblCod_Contador.Text = ""
        txtOperador.Text = ""
        txtDataAtualizacao.Text = ""
        txtCRC.Text = ""
        txtNomeContador.Text = ""
        txtCPF.Text = ""
        txtCNPJ.Text = ""
        txtCEP.Text = ""
        txtEndereco.Text = ""
        txtNumero.Text = ""
        txtComplemento.Text = ""
        txtBairro.Text = ""
        txtDDD.Text = ""
        txtTelefone.Text = ""
        txtFax.Text = ""
        txtEMail.Text = ""
        txtCRCOriginal.Text = ""
        ' The CNPJ box's format is reset to Proprio on every clear. PreencheUFCidadeDefault then
        ' puts the default state and city back.
        txtCNPJ.Formatacao = Controles.TextoNumerico.TipoFormatacao.Proprio
        PreencheUFCidadeDefault()
    End Sub
    ''' <summary>
    ''' Puts the toolbar into insert mode. The Novo button's caption changes so that the same button
    ''' saves the new entry, Cancel gets F4, and save and delete lose both their enabled state and
    ''' their shortcuts.
    ''' </summary>
    Private Function DesabilitaBotoesToolBar()
        Try
            btnMenuNovo.Caption = "Gravar Nova Ficha"
            btnMenuCancelar.Enabled = True
            btnMenuCancelar.ShortCut = Shortcut.F4
            btnMenuGravar.Enabled = False
            btnMenuGravar.ShortCut = Shortcut.None
            btnMenuExcluir.Enabled = False
            btnMenuExcluir.ShortCut = Shortcut.None
        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Reverses DesabilitaBotoesToolBar for browse mode, with Cancel off, save on F5 and delete on
    ''' F6.
    ''' </summary>
    Private Function HabilitaBotoesToolBar() As Boolean
        Try
            btnMenuNovo.Caption = "Inserir Nova Ficha"
            btnMenuCancelar.Enabled = False
            btnMenuCancelar.ShortCut = Shortcut.None
            btnMenuGravar.Enabled = True
            btnMenuGravar.ShortCut = Shortcut.F5
            btnMenuExcluir.Enabled = True
            btnMenuExcluir.ShortCut = Shortcut.F6
        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function
    Private Sub IniciaGravacao(ByVal Load As Boolean)
        Try
            ' Without the Inserir permission, insert mode is never entered. The denial message is
            ' shown only when a user action started the call, not during load.
            If Inserir = False Then
                If Load = False Then MsgBox("Acesso negado !", MsgBoxStyle.Critical, Config.paf_nome)
                Exit Sub
            End If
            ' Once VariavelGravacao is True, the navigation, grid and Escape handlers do nothing
            ' until FinalizaGravacao resets it.
            VariavelGravacao = True
            DesabilitaBotoesToolBar()
            LimpaCampos()
            FuncoesDados.LimpaeFoco(txtCRC, False)
        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Sub
    Private Sub FinalizaGravacao()
        Try
            VariavelGravacao = False
            HabilitaBotoesToolBar()
            ' Reloads the just-saved record by the GUID that InserirRegistro generated, with True
            ' passed as the second argument.
            SelecionaRegistro(GUID, True)
            If Config.TemWEB = True Then
                ' Web mode drops the grid's data instead of reloading it, matching PageLoad, which
                ' never loads the grid in that mode.
                GridControl2.DataSource = Nothing        'limpar datasource
                Exit Sub
            End If
            If ModoCarregamentoGrade() = False Then Exit Sub
            If GridView2.RowCount > 0 Then
                ' After the reload, focus is placed on the first row whose CRC text equals the CRC
                ' box. For example, if the row at index 3 matches, FocusedRowHandle becomes 3. If
                ' no row matches, focus is left where the reload put it.
                For i As Integer = 0 To GridView2.RowCount - 1
                    If GridView2.GetRowCellDisplayText(i, "CRC") = txtCRC.Text Then
                        GridView2.FocusedRowHandle = i
                        Exit For
                    End If
                Next
            End If
            txtBuscaRapida.Focus()
        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Sub
    Private Function VerificaCamposObrigatorio() As Boolean
        VerificaCamposObrigatorio = False
        Try
            ' Checks run in a fixed order and stop at the first failure, which shows a message,
            ' focuses that field and returns False. CRC is compared untrimmed, while the name is
            ' trimmed, so a name made only of spaces fails.
            If txtCRC.Text = "" Then
                FuncoesDados.MontaMsgBox("Formato inválido: CRC em branco (Reg. do Contabilista no Conselho Regional de Contabilidade) !", 2, Config.paf_nome)
                txtCRC.Focus()
                Exit Function
            ElseIf Trim(txtNomeContador.Text) = "" Then
                FuncoesDados.MontaMsgBox("Formato inválido: Nome em branco!", 2, Config.paf_nome)
                txtNomeContador.Focus()
                Exit Function
            End If

            ' CPF is required and must pass ValidaCPF on its trimmed text.
            If txtCPF.Text = "" Then
                FuncoesDados.MontaMsgBox("Formato inválido: CPF em branco!", 2, Config.paf_nome)
                txtCPF.Focus()
                Exit Function
            ElseIf FuncoesDados.ComCLS.ValidaCPF(Trim(txtCPF.Text)) = False Then
                FuncoesDados.MontaMsgBox("CPF Inválido. Verifique os valores digitados!", 2, Config.paf_nome)
                txtCPF.Focus()
                Exit Function
            End If

            ' CNPJ is optional, but any non-empty value must pass ValidaCNPJ.
            If txtCNPJ.Text <> "" Then
                If FuncoesDados.ComCLS.ValidaCNPJ(Trim(txtCNPJ.Text)) = False Then
                    FuncoesDados.MontaMsgBox("CNPJ Inválido. Verifique os valores digitados!", 2, Config.paf_nome)
                    txtCNPJ.Focus()
                    Exit Function
                End If
            End If

            'pode dar continuidade ao codigo de insert
            VerificaCamposObrigatorio = True
        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function
    Private Function InserirRegistro() As Boolean
        InserirRegistro = False
        Try
            ' A fresh GUID is made on every call and kept in the shared field, where
            ' FinalizaGravacao reads it to find the new row.
            GUID = System.Guid.NewGuid.ToString
            Dim vTabela As String = "Execute Contadores_Inserir_Registro "
            ' The procedure's arguments are positional: GUID, user name, CRC, name, CPF, CNPJ,
            ' address fields, phones, e-mail, city and state values, then city and state display
            ' texts. Changing their order changes which parameter receives each value.
            vTabela = vTabela & " " & FuncoesDados.crtTexto(GUID)
            vTabela = vTabela & "," & FuncoesDados.crtTexto(Config.ConfigUsuarioNome)
            vTabela = vTabela & "," & FuncoesDados.crtTexto(txtCRC.Text)
            vTabela = vTabela & "," & FuncoesDados.crtTexto(txtNomeContador.Text)
            vTabela = vTabela & "," & FuncoesDados.crtTexto(txtCPF.Text)
            vTabela = vTabela & "," & FuncoesDados.crtTexto(txtCNPJ.Text)
            vTabela = vTabela & "," & FuncoesDados.crtTexto(txtCEP.Text)
            vTabela = vTabela & "," & FuncoesDados.crtTexto(txtEndereco.Text)
            vTabela = vTabela & "," & FuncoesDados.crtTexto(txtNumero.Text)
            vTabela = vTabela & "," & FuncoesDados.crtTexto(txtComplemento.Text)
            vTabela = vTabela & "," & FuncoesDados.crtTexto(txtBairro.Text)
            vTabela = vTabela & "," & FuncoesDados.crtTexto(txtDDD.Text)
            vTabela = vTabela & "," & FuncoesDados.crtTexto(txtTelefone.Text)
            vTabela = vTabela & "," & FuncoesDados.crtTexto(txtFax.Text)
            vTabela = vTabela & "," & FuncoesDados.crtTexto(txtEMail.Text)
            vTabela = vTabela & "," & FuncoesDados.crtTexto(CStr(cbCidade.SelectedValue))
            vTabela = vTabela & "," & FuncoesDados.crtTexto(CStr(cbEstado.SelectedValue))
            vTabela = vTabela & "," & FuncoesDados.crtTexto(cbCidade.Text)
            vTabela = vTabela & "," & FuncoesDados.crtTexto(cbEstado.Text)
            ' The result is the insert call's own Boolean. An exception here leaves the initial
            ' False in place.
            Dim blnRet As Boolean = ClassesMisterChefNet.ClasseFuncoesGerais.InserirAtualizaRegistro(Config.ConexaoDados, vTabela, Config.TemWEB)
            If blnRet = True Then
                InserirRegistro = True
            Else
                InserirRegistro = False
            End If
        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function
End Class
