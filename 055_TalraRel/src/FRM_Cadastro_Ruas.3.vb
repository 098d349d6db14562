' Loads, displays, inserts and updates street and postal-code records on a form that pairs a grid
' of records with a detail panel. All database work goes through stored procedures, apart from one
' direct update of client delivery fees. On load the form clears its fields and fills the state
' combo from the IBGE UF table. Then, depending on the web flag and the record count, it either
' goes straight to insert mode or loads the grid and shows the selected row. The shared flag
' GravandoRuaCEPArz and the two toolbar methods switch between insert and browse modes, and
' FinalizaGravacao returns to browse mode after a save. SelecionaRegistro fills the panel and
' captures Taxa_Entrega_Original, which UpdateRegistro later compares against.
Imports TalraRel.FuncoesDados
Imports ClassesMisterChefNet.ClasseFuncoesGerais
Imports ClassesMisterChefNet.Balanca

Partial Public Class FRM_Cadastro_Ruas
    Inherits DevExpress.XtraEditors.XtraForm

#Region " Código gerado pelo Windows Form Designer "

#End Region

    ''' <summary>
    ''' When PageLoadFRM returns False the form closes; any exception here is swallowed, so a load
    ''' failure never propagates out of the Load event.
    ''' </summary>
    Private Sub FRM_Cadastro_Plano_Contas_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            If PageLoadFRM() = False Then
                Close()
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Function PageLoadFRM() As Boolean
        PageLoadFRM = False

        ' Records the routine name in UsarCLS before any work, as most methods here do, so the
        ' error calls in the Catch blocks run with this name set.
        UsarCLS.RotinaErro = "PageLoadFRM"

        Try

            UsarCLS.FormularioProgramaErro = "Cadastro de Ruas e CEPs"
            UsarCLS.ExeProgramaErro = "Mister Chef Principal"

            ' Fields are cleared before the combos are filled; LimpaTxtTela resets both combos to
            ' their first entry.
            LimpaTxtTela()

            Dim Sql As String
            Sql = "SELECT [Codigo IBGE] as 'Codigo', [Sigla UF] as 'Sigla' FROM [IBGE UF] order by [Sigla UF] asc"
            ' The state combo displays the Sigla column and holds Codigo as its value, so
            ' cbEstado.SelectedValue is the numeric IBGE state code later passed to the insert and
            ' update procedures.
            PreencheComboBox(cbEstado, Sql, "Sigla", "Codigo")
            PreencheUFCidadeDefault()

            ' The form starts in browse mode; IniciaInsercaoRuaCEP sets this flag to True and
            ' FinalizaGravacao resets it.
            GravandoRuaCEPArz = False

            cBoxPesquisa.SelectedIndex = 3

            ' --------------------------------------------
            ' CONTROLE DE CARREGAMENTO DO GRID PARA WEB
            ' --------------------------------------------
            If UsarCLS.TemWEB Then
                ' In web mode the grid is not loaded here; the load still counts as a success, so
                ' the form stays open without grid data.
                PageLoadFRM = True
                Exit Function
            End If

            ' Counts the rows of the CEP table, with the result read back from UsarCLS.Retorno1;
            ' on failure a message is shown and False is returned, which closes the form.
            If UsarCLS.ProcuraCampoBD1("Total", UsarCLS.ConexaoDados, "Select Count([CEP]) 'Total' FROM CEP", UsarCLS.TemWEB) = False Then
                MontaMsgBox("Erro ao calcular a quantidade de registros !", 3, UsarCLS.paf_nome)
                Exit Function
            End If

            ' Above 1000 records the grid is never loaded. For example, with 1500 records the form
            ' opens idle when CloseFinalArz is False and in insert mode otherwise, and btRestaurar
            ' stays hidden.
            If CDbl(UsarCLS.Retorno1) > 1000 Then

                If CloseFinalArz = False Then
                    PageLoadFRM = True
                    Exit Function
                End If

                IniciaInsercaoRuaCEP(True)

                PageLoadFRM = True

                Exit Function

            End If

            ' The restore button is shown only on the path where the grid is loaded, meaning 1000
            ' records or fewer.
            btRestaurar.Visible = True

            If ModoCarregamentoGrade() = False Then
                PageLoadFRM = False
                Exit Function
            End If

            ' After the grid loads, CloseFinalArz being True or an empty grid leads to insert
            ' mode; otherwise the Contador of the first selected row is loaded with Maximo False.
            If CloseFinalArz = True Then
                IniciaInsercaoRuaCEP(True)
            Else
                If GridView2.RowCount = 0 Then
                    IniciaInsercaoRuaCEP(True)
                Else
                    ' Row is a form-level field that ModoCarregamentoGrade reuses to refocus the
                    ' same grid row.
                    Row = GridView2.GetSelectedRows(0)
                    SelecionaRegistro(GridView2.GetRowCellDisplayText(CInt(Row), "Contador"), False)
                End If
            End If

            PageLoadFRM = True

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try

    End Function
    ''' <summary>
    ''' When quick-search text is present this delegates to FiltraGrade and reports success without
    ''' loading the whole grid; otherwise it fills GridControl2 through the
    ''' Cadastro_Ruas_Carrega_Grade procedure.
    ''' </summary>
    Private Function ModoCarregamentoGrade() As Boolean

        ModoCarregamentoGrade = False

        UsarCLS.RotinaErro = "ModoCarregamentoGrade1"

        Try

            If txtBuscaRapida.Text <> "" Then

                FiltraGrade()
                ModoCarregamentoGrade = True
                Exit Function

            End If

            ' -------------------------------------------------
            ' ADAPTADO NESTE FORMULÁRIO PARA FASE 2 e 3 DA SQL
            ' --------------------------------------------------
            If CarregaGridTotalLocal(UsarCLS.ConexaoDados, GridControl2, "Execute Cadastro_Ruas_Carrega_Grade", UsarCLS.TemWEB) = False Then
                ModoCarregamentoGrade = False
                Exit Function
            End If

            ' Set before the empty check so that an empty result still counts as success; in that
            ' case focus goes to the search box instead of the grid.
            ModoCarregamentoGrade = True

            If GridView2.RowCount = 0 Then
                txtBuscaRapida.Focus()
                Exit Function
            End If

            GridControl2.Visible = True
            GridControl2.Focus()

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try

        ' Kept in its own Try so that refocusing the stored Row runs after either branch; any
        ' error while setting the focused row is ignored.
        Try
            GridView2.FocusedRowHandle = CInt(Row)
        Catch ex As Exception
        End Try

    End Function
    ''' <summary>
    ''' Puts the toolbar into insert mode: the Novo item becomes the save-new action, Cancelar gets
    ''' F4, and Gravar and Excluir are disabled with their shortcuts removed. HabilitaBotoesToolBar
    ''' reverses each of these settings.
    ''' </summary>
    Private Function DesabilitaBotoesToolBar()

        UsarCLS.RotinaErro = "DesabilitaBotoesToolBar"

        Try

            PbMenuNovo.Text = "Gravar Nova Ficha"

            PbMenuCancelar.Enabled = True
            PbMenuCancelar.Shortcut = Shortcut.F4

            PbMenuGravar.Enabled = False
            PbMenuGravar.Shortcut = Shortcut.None

            PbMenuExcluir.Enabled = False
            PbMenuExcluir.Shortcut = Shortcut.None

        Catch ex As Exception

        End Try

    End Function
    ''' <summary>
    ''' Browse mode: Novo returns to starting an insert, Cancelar is disabled, Gravar gets F5 and
    ''' Excluir gets F6.
    ''' </summary>
    Private Function HabilitaBotoesToolBar()

        UsarCLS.RotinaErro = "HabilitaBotoesToolBar"

        Try

            PbMenuNovo.Text = "Inserir Nova Ficha"

            PbMenuCancelar.Enabled = False
            PbMenuCancelar.Shortcut = Shortcut.None

            PbMenuGravar.Enabled = True
            PbMenuGravar.Shortcut = Shortcut.F5

            PbMenuExcluir.Enabled = True
            PbMenuExcluir.Shortcut = Shortcut.F6

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try

    End Function
    ''' <summary>
    ''' Abertura is True when the call comes from form load; in that case both permission checks
    ''' below exit silently instead of showing "Acesso negado".
    ''' </summary>
    Private Sub IniciaInsercaoRuaCEP(ByVal Abertura As Boolean)

        Try

            ' -----------------------------------
            ' ACESSO AO PROGRAMA DE CADASTRO
            ' -----------------------------------
            If UsarCLS.Config_MultiLojas_Bloquear_Cadastro_Ruas_CEP = True Then

                ' When the multi-store setting blocks this registry, insert mode is never entered.
                If Abertura = True Then Exit Sub

                MsgBox("Acesso negado !", MsgBoxStyle.Critical, UsarCLS.paf_nome)
                Exit Sub

            End If

            ' -----------------------------------
            ' FUNÇÃO DE CADASTRO
            ' -----------------------------------
            If Inserir = False Then

                ' The same silent-or-message handling applies when Inserir is False.
                If Abertura = True Then Exit Sub

                MsgBox("Acesso negado !", MsgBoxStyle.Critical, UsarCLS.paf_nome)
                Exit Sub

            End If

            ' The order matters: set the flag, switch the toolbar, clear the fields and focus the
            ' street-type box, then restore the default state and city after the clear.
            GravandoRuaCEPArz = True

            DesabilitaBotoesToolBar()

            LimpaTxtTela()
            LimpaeFoco(txtTipoRua, False)

            PreencheUFCidadeDefault()

            ' New records start in the IBGE layout: the free-text city box is hidden and the
            ' observation box is widened to 568, the same layout SelecionaRegistro uses for
            ' records that carry both IBGE codes.
            txtObservacao.Width = 568
            txtCidade.Visible = False
            lblCidade.Visible = False

        Catch ex As Exception
        End Try

    End Sub
    ''' <summary>
    ''' Runs after a save. It returns to browse mode, reloads the detail panel, refreshes the grid
    ''' and refocuses the saved record.
    ''' </summary>
    Private Function FinalizaGravacao() As Boolean

        FinalizaGravacao = False

        UsarCLS.RotinaErro = "FinalizaGravacao"

        Try

            GravandoRuaCEPArz = False

            HabilitaBotoesToolBar()
            ' Reloads the panel from GUID with Maximo True before the grid is refreshed, so that
            ' txtCodigoRua holds the code used for the row search below.
            SelecionaRegistro(GUID, True)


            ' ---------------------------------------
            ' EXECUÇÃO NOVO PROCESSO PARA WEB
            ' ---------------------------------------
            ' ** E MUDANÇA NA TELA DE ACORDO
            ' ---------------------------------------
            If UsarCLS.TemWEB = True Then
                ' In web mode the grid is emptied rather than reloaded, and the method reports
                ' success.
                GridControl2.DataSource = Nothing
                FinalizaGravacao = True
                Exit Function
            End If
            ' ---------------------------------------

            If ModoCarregamentoGrade() = False Then
                FinalizaGravacao = False
                Exit Function
            End If

            FinalizaGravacao = True

            If GridView2.RowCount = 0 Then Exit Function

            ' Linear scan comparing each row's Contador display text with txtCodigoRua; it stops
            ' at the first match, and if nothing matches, the focus set by ModoCarregamentoGrade
            ' stays in place.
            For Indice As Integer = 0 To GridView2.RowCount - 1
                If GridView2.GetRowCellDisplayText(Indice, "Contador") = txtCodigoRua.Text Then
                    GridView2.FocusedRowHandle = Indice
                    Exit For
                End If
            Next
            FinalizaGravacao = True

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try

    End Function
    ''' <summary>
    ''' Builds an Execute statement with positional arguments, so their order must match the
    ''' procedure's parameter list. The order is text fields, fee, observation, operator name, two
    ''' fixed False flags, then the city and state IBGE codes taken from the combo values.
    ''' </summary>
    Private Function InserirRegistro() As Boolean

        InserirRegistro = False

        UsarCLS.RotinaErro = "InserirRegistro1"

        Try

            Dim Sql As String

            Sql += "Execute Cadastro_Ruas_Inserir_Registro "
            Sql += Formata_Texto_Dados(txtBairro.Text)
            ' The CEP is sent without its hyphen, so "12345-678" becomes "12345678";
            ' SelecionaRegistro adds the hyphen back on display.
            Sql += "," & Formata_Texto_Dados(Replace(txtCEP.Text, "-", ""))
            Sql += "," & Formata_Texto_Dados(txtNomeRua.Text)
            Sql += "," & Formata_Texto_Dados(cbCidade.Text)
            Sql += "," & Formata_Texto_Dados(txtTipoRua.Text)
            Sql += "," & Formata_Texto_Dados(cbEstado.Text)
            Sql += "," & Formata_Numerico_Dados(txtTaxaEntrega.Text)
            Sql += "," & Formata_Texto_Dados(txtObservacao.Text)
            Sql += "," & Formata_Texto_Dados(UsarCLS.ConfigUsuarioNome)
            Sql += "," & Formata_Booelano_Dados(False)
            Sql += "," & Formata_Booelano_Dados(False)
            Sql += "," & Formata_Numerico_Dados(cbCidade.SelectedValue)
            Sql += "," & Formata_Numerico_Dados(cbEstado.SelectedValue)

            If UsarCLS.InserirAtualizaRegistro(UsarCLS.ConexaoDados, Sql, UsarCLS.TemWEB) = False Then
                InserirRegistro = False
                Exit Function
            End If

            InserirRegistro = True

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try

    End Function
    ''' <summary>
    ''' Uses the same argument order as the insert, except that the two fixed flags are replaced by
    ''' txtCodigoRua as the record key, which gives twelve arguments.
    ''' </summary>
    Private Function UpdateRegistro() As Boolean

        UpdateRegistro = False

        UsarCLS.RotinaErro = "UpdateRegistro1"

        Try

            Dim Sql As String

            Sql += "Execute Cadastro_Ruas_Update_Registro "
            Sql += Formata_Texto_Dados(txtBairro.Text)
            Sql += "," & Formata_Texto_Dados(Replace(txtCEP.Text, "-", ""))
            Sql += "," & Formata_Texto_Dados(txtNomeRua.Text)
            Sql += "," & Formata_Texto_Dados(cbCidade.Text)
            Sql += "," & Formata_Texto_Dados(txtTipoRua.Text)
            Sql += "," & Formata_Texto_Dados(cbEstado.Text)
            Sql += "," & Formata_Numerico_Dados(txtTaxaEntrega.Text)
            Sql += "," & Formata_Texto_Dados(txtObservacao.Text)
            Sql += "," & Formata_Texto_Dados(UsarCLS.ConfigUsuarioNome)
            Sql += "," & Formata_Numerico_Dados(txtCodigoRua.Text)
            Sql += "," & Formata_Numerico_Dados(cbCidade.SelectedValue)
            Sql += "," & Formata_Numerico_Dados(cbEstado.SelectedValue)

            If UsarCLS.InserirAtualizaRegistro(UsarCLS.ConexaoDados, Sql, UsarCLS.TemWEB) = True Then
                ' Lets the UI repaint before the fee comparison below may open a prompt.
                System.Windows.Forms.Application.DoEvents()
            Else
                UpdateRegistro = False
                Exit Function
            End If

            ' Compares the fee numerically with the value captured when the record was loaded. For
            ' example, loaded as 5 and edited to 6 triggers the prompt, whose default button is
            ' No.
            If CDbl2(txtTaxaEntrega.Text) <> CDbl2(Taxa_Entrega_Original) Then

                If MsgBox("Alterar o valor da taxa de entrega para todos os clientes residentes neste CEP e bairro ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2, UsarCLS.paf_nome) = MsgBoxResult.Yes Then

                    ' Updates every client row whose CEP and Bairro equal the values currently in
                    ' the text boxes.
                    Sql = "UPDATE [Clientes] SET [Taxa Entrega] = " _
                        & crtNumero(txtTaxaEntrega.Text) & " WHERE [CEP] = " _
                        & crtTexto(txtCEP.Text) & " AND [Bairro] = " _
                        & crtTexto(txtBairro.Text)

                    If UsarCLS.InserirAtualizaRegistro(UsarCLS.ConexaoDados, Sql, UsarCLS.TemWEB) = True Then
                        MsgBox("Taxa de entrega alterada com sucesso !", MsgBoxStyle.Information, UsarCLS.paf_nome)
                    Else
                        ' A failure here returns False even though the street record itself was
                        ' already updated above.
                        UpdateRegistro = False
                        Exit Function
                    End If

                End If

            End If

            ' Declining the prompt still counts as a successful update.
            UpdateRegistro = True

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try

    End Function
    ''' <summary>
    ''' Shows a wait cursor that the Finally block restores. The fields are cleared first, so any
    ''' column that comes back as DBNull leaves its field empty.
    ''' </summary>
    Private Function SelecionaRegistro(ByVal Codigo As String, ByVal Maximo As Boolean) As Boolean

        Cursor.Current = Cursors.WaitCursor

        SelecionaRegistro = False

        UsarCLS.RotinaErro = "SelecionaRegistro1"

        Try

            Dim Ds As DataSet
            Dim linha As Integer

            Try

                LimpaTxtTela()

                ' Codigo is passed as a number and Maximo as a boolean to the selection procedure.
                Ds = UsarCLS.RetornaDataSet(UsarCLS.ConexaoDados, "Execute Cadastro_Ruas_Seleciona_Registro " & Formata_Numerico_Dados(Codigo) & "," & Formata_Booelano_Dados(Maximo), UsarCLS.TemWEB)

                ' Each pass reads from the first row. With no rows nothing is filled, the function
                ' still returns True, and Taxa_Entrega_Original keeps its previous value.
                For linha = 0 To Ds.Tables(0).Rows.Count - 1

                    ' -------------------------------------
                    ' DADOS GERAIS
                    ' -------------------------------------
                    If Not IsDBNull(Ds.Tables(0).Rows(0).Item("Contador")) Then txtCodigoRua.Text = Convert.ToString(Ds.Tables(0).Rows(0).Item("Contador"))
                    If Not IsDBNull(Ds.Tables(0).Rows(0).Item("Operador")) Then txtOperador.Text = Convert.ToString(Ds.Tables(0).Rows(0).Item("Operador"))
                    If Not IsDBNull(Ds.Tables(0).Rows(0).Item("TIPO")) Then txtTipoRua.Text = Convert.ToString(Ds.Tables(0).Rows(0).Item("TIPO"))
                    If Not IsDBNull(Ds.Tables(0).Rows(0).Item("NOME_RUA")) Then txtNomeRua.Text = Convert.ToString(Ds.Tables(0).Rows(0).Item("NOME_RUA"))
                    If Not IsDBNull(Ds.Tables(0).Rows(0).Item("BAIRRO")) Then txtBairro.Text = Convert.ToString(Ds.Tables(0).Rows(0).Item("BAIRRO"))
                    If Not IsDBNull(Ds.Tables(0).Rows(0).Item("CIDADE")) Then txtCidade.Text = Convert.ToString(Ds.Tables(0).Rows(0).Item("CIDADE"))
                    If Not IsDBNull(Ds.Tables(0).Rows(0).Item("UF")) Then cbEstado.Text = Convert.ToString(Ds.Tables(0).Rows(0).Item("UF"))

                    ' ------------------------------------------------------------
                    ' VERIFICA SE É BRASILEIRO OU INTERNACIONAL
                    ' ------------------------------------------------------------
                    If Not IsDBNull(Ds.Tables(0).Rows(0).Item("IBGE Cidade")) And Not IsDBNull(Ds.Tables(0).Rows(0).Item("IBGE UF")) Then
                        txtObservacao.Width = 568
                        txtCidade.Visible = False
                        lblCidade.Visible = False
                    Else
                        txtObservacao.Width = 272
                        txtCidade.Visible = True
                        lblCidade.Visible = True
                    End If

                    ' -------------------------------------
                    ' CARREGA IBGE
                    ' -------------------------------------
                    If Not IsDBNull(Ds.Tables(0).Rows(0).Item("CIDADE")) And txtCidade.Text <> "" Then

                        ' Selects the city combo entry whose text exactly matches CIDADE;
                        ' FindStringExact returns -1 when there is no match, which clears the
                        ' selection.
                        cbCidade.SelectedIndex = cbCidade.FindStringExact(Convert.ToString(Ds.Tables(0).Rows(0).Item("CIDADE")))

                        If txtCidade.Text = "" And cbEstado.SelectedValue > 0 Then cbCidade.SelectedValue = -1

                    Else

                        ' Without a city, a state value of 0 selects the first city entry; any
                        ' other state clears the city selection. Both cases fall back to the
                        ' layout without the free-text city box.
                        If cbEstado.SelectedValue = 0 Then
                            cbCidade.SelectedIndex = 0
                        Else
                            cbCidade.SelectedIndex = -1
                            cbCidade.SelectedValue = -1
                        End If

                        txtObservacao.Width = 568
                        txtCidade.Visible = False
                        lblCidade.Visible = False

                    End If

                    ' Reinserts the hyphen, so "12345678" becomes "12345-678"; Mid from position 6
                    ' takes the remaining characters.
                    If Not IsDBNull(Ds.Tables(0).Rows(0).Item("CEP")) Then txtCEP.Text = Mid(CStr(Ds.Tables(0).Rows(0).Item("CEP")), 1, 5) & "-" & Mid(CStr(Ds.Tables(0).Rows(0).Item("CEP")), 6, 8)

                    ' ------------------------------------
                    ' TAXA DE ENTREGA
                    ' ------------------------------------
                    If Not IsDBNull(Ds.Tables(0).Rows(0).Item("Taxa de Entrega")) Then txtTaxaEntrega.Text = FormatNumber(Convert.ToString(Ds.Tables(0).Rows(0).Item("Taxa de Entrega")), 2, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault)

                    ' ------------------------------------
                    ' OBSERVAÇÃO GERAL
                    ' ------------------------------------
                    If Not IsDBNull(Ds.Tables(0).Rows(0).Item("Observação")) Then txtObservacao.Text = Convert.ToString(Ds.Tables(0).Rows(0).Item("Observação"))

                    ' Captured after the fee has been formatted to two decimals, and used by
                    ' UpdateRegistro as the baseline to detect a changed fee.
                    Taxa_Entrega_Original = txtTaxaEntrega.Text

                Next

                SelecionaRegistro = True

            Catch ex As Exception
                UsarCLS.MontaMsgErro(ex.Message, True)
                UsarCLS.MontaInsertErro(ex.Message)
            End Try

        Finally

            ' Runs even when the query or the field filling throws, so the wait cursor never stays
            ' on.
            Cursor.Current = Cursors.Default

        End Try

    End Function
    ''' <summary>
    ''' Resets every detail field and moves both combos to index 0; errors, such as a combo with no
    ''' entries, are ignored.
    ''' </summary>
    Private Sub LimpaTxtTela()

        Try

            txtCodigoRua.Text = ""
            txtOperador.Text = ""
            txtTipoRua.Text = ""
            txtNomeRua.Text = ""
            txtBairro.Text = ""
            cbEstado.SelectedIndex = 0
            cbCidade.SelectedIndex = 0
            txtCidade.Text = ""
            txtCEP.Text = ""
            txtTaxaEntrega.Text = ""
            txtObservacao.Text = ""

        Catch ex As Exception
        End Try

    End Sub

End Class
