' Maintains street and postal-code (CEP) records, each holding a street type, name, neighborhood,
' city, state, delivery fee and a note, through a search grid and an edit panel on one form.
' Loading picks the grid's contents, filling it with every record, a filtered subset or nothing,
' depending on web mode and record count, and fills the panel from the focused row. The shared
' flag GravandoRuaCEPArz switches the form between browsing and inserting. While it is set, grid
' navigation is blocked, the toolbar's Novo button saves instead of starting a new entry, and
' closing is refused unless CloseFinalArz is set. Saving, inserting and deleting all go through
' stored procedures, and afterwards the grid is rebuilt and the panel reloaded so they stay in
' step.
Option Explicit On
Imports System.Data

Public Class FRM_Cadastro_Perfil_Usuario
    ''' <summary>
    ''' Set by the caller before the form loads. When True, the form opens straight into insertion,
    ''' closes after an insert the user does not follow with another, and may be closed while
    ''' inserting.
    ''' </summary>
    Public CloseFinalArz As Boolean
    ''' <summary>
    ''' Permission flags set by the caller. Inserir gates starting an insertion, Gravar gates saving
    ''' edits and Excluir gates deletion.
    ''' </summary>
    Public Inserir As Boolean
    Public Gravar As Boolean
    Public Excluir As Boolean

    ''' <summary>
    ''' True while a new record is being typed. It blocks grid navigation, flips the toolbar and
    ''' makes Enter in the note field insert instead of update.
    ''' </summary>
    Private GravandoRuaCEPArz As Boolean = False
    ''' <summary>
    ''' Grid row handle last used to load the panel. ModoCarregamentoGrade refocuses it after a full
    ''' reload, and deletion uses it to choose which row to show next.
    ''' </summary>
    Private Row As Double
    Private GUID As String
    ''' <summary>
    ''' Delivery fee text as it was loaded by SelecionaRegistro. UpdateRegistro compares it with the
    ''' edited value to decide whether to offer updating customers.
    ''' </summary>
    Private Taxa_Entrega_Original As String

    ''' <summary>
    ''' Registers the skin assembly before any control draws, then runs the real load. A False
    ''' result closes the form at once.
    ''' </summary>
    Private Sub FRM_Cadastro_Plano_Contas_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        DevExpress.Skins.SkinManager.Default.RegisterAssembly(GetType(DevExpress.UserSkins.TaldaviaMisterChefSkindefault).Assembly)

        Try

            ' PageLoadFRM returns False when the record count or the full grid load fails, so the
            ' form never stays open half-loaded.
            If PageLoadFRM() = False Then

                Me.Close()

                Exit Sub

            End If

        Catch ex As Exception

        End Try

    End Sub
    Private Function PageLoadFRM() As Boolean

        PageLoadFRM = False

        Try

            ClassesMisterChefNet.ClasseFuncoesGerais.FormularioProgramaErro = "Cadastro de Ruas e CEPs"
            ClassesMisterChefNet.ClasseFuncoesGerais.ExeProgramaErro = "Mister Chef Principal"

            ' Clearing first also puts the configured city and state in their fields, so a form
            ' that goes straight into insertion starts with them filled.
            Call LimpaTxtTela()

            GravandoRuaCEPArz = False

            ' Changing the index raises SelectedIndexChanged, which runs EscolheCriterio and sets
            ' the search box's format and length for this criterion.
            cBoxPesquisa.SelectedIndex = 3 'Nome Rua

            ' In web mode the grid is never filled on load, and the user must search to see
            ' records.
            If ClassesMisterChefNet.Configuracoes.Config.TemWEB = True Then

                PageLoadFRM = True

                Exit Function

            End If

            ' Counts the stored CEP rows to decide whether loading the whole grid is reasonable.
            ' If the count query fails, the function returns False and the form closes.
            If FuncoesDados.ComCLS.ProcuraCampoBD1("Total", ClassesMisterChefNet.Configuracoes.Config.ConexaoDados, "Select Count([CEP]) 'Total' FROM CEP", ClassesMisterChefNet.Configuracoes.Config.TemWEB, True) = False Then

                FuncoesDados.MontaMsgBox("Erro ao calcular a quantidade de registros !", 3, ClassesMisterChefNet.Configuracoes.Config.paf_nome)

                Exit Function

            Else

                ' With more than 1000 records the grid stays empty until the user searches. For
                ' example, 1500 rows skip the load, and only CloseFinalArz moves on to insertion.
                If FuncoesDados.ComCLS.Retorno1 > 1000 Then

                    If CloseFinalArz = False Then

                        PageLoadFRM = True

                        Exit Function

                    End If

                    Call IniciaInsercaoRuaCEP(True)

                    PageLoadFRM = True

                    Exit Function

                End If

            End If

            ' The restore button, which reloads the full list, is only offered when the full list
            ' is small enough to load here.
            btRestaurar.Visible = True

            If ModoCarregamentoGrade() = False Then

                PageLoadFRM = False

                Exit Function

            End If

            ' An empty grid also starts insertion, since there is no record to show.
            ' IniciaInsercaoRuaCEP silently does nothing when Inserir is False.
            If CloseFinalArz = True Then

                Call IniciaInsercaoRuaCEP(True)

            Else

                If GridView2.RowCount = 0 Then

                    Call IniciaInsercaoRuaCEP(True)

                Else

                    ' Loads the panel from the first selected row and keeps its handle in Row for
                    ' later refocusing.
                    Row = GridView2.GetSelectedRows()(0)

                    SelecionaRegistro(GridView2.GetRowCellDisplayText(Row, "Contador"), False)

                End If

            End If

            PageLoadFRM = True

        Catch ex As Exception

            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)

        End Try

    End Function
    ''' <summary>
    ''' Refreshes the grid. A non-empty search box reapplies the user's filter instead of loading
    ''' everything, so refreshing after a save keeps the filtered view. The filter path returns True
    ''' whatever the filter found.
    ''' </summary>
    Private Function ModoCarregamentoGrade() As Boolean

        ModoCarregamentoGrade = False

        Try

            If txtBuscaRapida.Text <> "" Then

                FiltraGrade()

                ModoCarregamentoGrade = True

                Exit Function

            Else

                ' Full load through a stored procedure. Only a failure here makes the function
                ' return False.
                If FuncoesDados.CarregaGridTotalLocal(ClassesMisterChefNet.Configuracoes.Config.ConexaoDados, Me.GridControl2, "Execute Cadastro_Ruas_Carrega_Grade", ClassesMisterChefNet.Configuracoes.Config.TemWEB) = False Then

                    ModoCarregamentoGrade = False

                    Exit Function

                End If

                ModoCarregamentoGrade = True

                ' An empty result still counts as success. Focus goes to the search box and the
                ' row refocus below is skipped by the early exit.
                If GridView2.RowCount = 0 Then

                    txtBuscaRapida.Focus()

                    Exit Function

                Else

                    GridControl2.Visible = True

                    GridControl2.Focus()

                End If

            End If

        Catch ex As Exception

            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)

        End Try

        ' Reached only after a full load with rows, or after a caught error. It puts the grid's
        ' focus back on the handle kept in Row, and a handle beyond the new row count is ignored.
        Try

            GridView2.FocusedRowHandle = Convert.ToInt32(Row)

        Catch ex As Exception

        End Try

    End Function
    ''' <summary>
    ''' Toolbar for insertion mode. Novo becomes the save button for the new record, Cancel gets F4,
    ''' and Gravar and Excluir are disabled with their shortcuts removed so F5 and F6 cannot fire
    ''' them.
    ''' </summary>
    Private Function DesabilitaBotoesToolBar()

        Try

            btnMenuNovo.Caption = "Gravar Nova Ficha"
            btnMenuCancelar.Enabled = True
            btnMenuCancelar.ItemShortcut = New DevExpress.XtraBars.BarShortcut(Keys.F4)
            btnMenuGravar.Enabled = False
            btnMenuGravar.ItemShortcut = New DevExpress.XtraBars.BarShortcut(Keys.None)
            btnMenuExcluir.Enabled = False
            btnMenuExcluir.ItemShortcut = New DevExpress.XtraBars.BarShortcut(Keys.None)


        Catch ex As Exception

        End Try

    End Function
    ''' <summary>
    ''' Toolbar for browsing mode, the reverse of DesabilitaBotoesToolBar. Cancel loses F4, and
    ''' Gravar and Excluir get F5 and F6 back.
    ''' </summary>
    Private Function HabilitaBotoesToolBar()

        Try

            btnMenuNovo.Caption = "Inserir Nova Ficha"
            btnMenuCancelar.Enabled = False
            btnMenuCancelar.ItemShortcut = New DevExpress.XtraBars.BarShortcut(Keys.None)
            btnMenuGravar.Enabled = True
            btnMenuGravar.ItemShortcut = New DevExpress.XtraBars.BarShortcut(Keys.F5)
            btnMenuExcluir.Enabled = True
            btnMenuExcluir.ItemShortcut = New DevExpress.XtraBars.BarShortcut(Keys.F6)

        Catch ex As Exception

            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)

        End Try

    End Function
    ''' <summary>
    ''' Enters insertion mode. Abertura True is used during load, where missing insert permission is
    ''' silent; a user-initiated call shows a denial instead.
    ''' </summary>
    Private Sub IniciaInsercaoRuaCEP(ByVal Abertura As Boolean)

        Try

            If Inserir = False Then

                If Abertura = True Then

                    Exit Sub

                End If

                FuncoesDados.MontaMsgBox("Acesso negado !", 3, ClassesMisterChefNet.Configuracoes.Config.paf_nome)

                Exit Sub

            End If

            ' The flag is set before the toolbar and fields change, so key and click handlers see
            ' insertion mode from this point on.
            GravandoRuaCEPArz = True

            Call DesabilitaBotoesToolBar()

            Call LimpaTxtTela()

            ' Focus starts on the street type field, the first field VerificaCamposObrigatorio
            ' checks.
            FuncoesDados.LimpaeFoco(txtTipoRua, False)

        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Leaves insertion mode after an insert and reloads the panel through SelecionaRegistro with
    ''' Maximo True. Outside web mode it then rebuilds the grid and moves focus to the row whose
    ''' code matches the loaded record.
    ''' </summary>
    Private Function FinalizaGravacao() As Boolean

        FinalizaGravacao = False

        Try

            GravandoRuaCEPArz = False

            Call HabilitaBotoesToolBar()

            Call SelecionaRegistro(GUID, True)

            If ClassesMisterChefNet.Configuracoes.Config.TemWEB = True Then

                ' In web mode the grid is emptied rather than reloaded, matching how web mode
                ' never lists records without a search.
                GridControl2.DataSource = Nothing

                Exit Function

            End If

            If ModoCarregamentoGrade() = False Then

                FinalizaGravacao = False

                Exit Function

            End If

            If GridView2.RowCount = 0 Then

                Exit Function

            End If

            Dim i As Integer

            ' Linear search by the displayed Contador text against the code SelecionaRegistro just
            ' put in txtCodigoRua. If nothing matches, focus stays where the reload left it.
            For i = 0 To GridView2.RowCount - 1

                If GridView2.GetRowCellDisplayText(i, "Contador") = txtCodigoRua.Text Then

                    GridView2.FocusedRowHandle = i

                    Exit Function

                End If

            Next

        Catch ex As Exception

            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)

        End Try

    End Function
    ''' <summary>
    ''' Builds a positional stored-procedure call. The argument order must match the procedure:
    ''' neighborhood, CEP, street name, city, type, state, fee, note, operator name and two False
    ''' flags.
    ''' </summary>
    Private Function InserirRegistro() As Boolean

        InserirRegistro = False

        Try

            Dim sSQL As String

            sSQL = "Execute Cadastro_Ruas_Inserir_Registro "
            sSQL = sSQL & FuncoesDados.Formata_Texto_Dados(txtBairro.Text)
            ' The dash shown in the field is stripped before storing. For example, 01310-100 is
            ' sent as 01310100, and SelecionaRegistro puts the dash back on load.
            sSQL = sSQL & "," & FuncoesDados.Formata_Texto_Dados(Replace(txtCEP.Text, "-", ""))
            sSQL = sSQL & "," & FuncoesDados.Formata_Texto_Dados(txtNomeRua.Text)
            sSQL = sSQL & "," & FuncoesDados.Formata_Texto_Dados(txtCidade.Text)
            sSQL = sSQL & "," & FuncoesDados.Formata_Texto_Dados(txtTipoRua.Text)
            sSQL = sSQL & "," & FuncoesDados.Formata_Texto_Dados(txtUF.Text)
            sSQL = sSQL & "," & FuncoesDados.Formata_Numerico_Dados(txtTaxaEntrega.Text)
            sSQL = sSQL & "," & FuncoesDados.Formata_Texto_Dados(txtObservacao.Text)
            sSQL = sSQL & "," & FuncoesDados.Formata_Texto_Dados(ClassesMisterChefNet.Configuracoes.Config.ConfigUsuarioNome)
            sSQL = sSQL & "," & FuncoesDados.Formata_Booelano_Dados(False)
            sSQL = sSQL & "," & FuncoesDados.Formata_Booelano_Dados(False)

            If ClassesMisterChefNet.ClasseFuncoesGerais.InserirAtualizaRegistro(ClassesMisterChefNet.Configuracoes.Config.ConexaoDados, sSQL, ClassesMisterChefNet.Configuracoes.Config.TemWEB) = False Then

                InserirRegistro = False

                Exit Function

            End If

            InserirRegistro = True

        Catch ex As Exception

            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)

        End Try

    End Function
    ''' <summary>
    ''' Same positional call as InserirRegistro for the first nine arguments, with the record code
    ''' last instead of the two flags. On success it may also offer to push a changed fee to
    ''' customers.
    ''' </summary>
    Private Function UpdateRegistro() As Boolean

        UpdateRegistro = False

        Try

            Dim sSQL As String

            sSQL = "Execute Cadastro_Ruas_Update_Registro "
            sSQL = sSQL & FuncoesDados.Formata_Texto_Dados(txtBairro.Text)
            sSQL = sSQL & "," & FuncoesDados.Formata_Texto_Dados(Replace(txtCEP.Text, "-", ""))
            sSQL = sSQL & "," & FuncoesDados.Formata_Texto_Dados(txtNomeRua.Text)
            sSQL = sSQL & "," & FuncoesDados.Formata_Texto_Dados(txtCidade.Text)
            sSQL = sSQL & "," & FuncoesDados.Formata_Texto_Dados(txtTipoRua.Text)
            sSQL = sSQL & "," & FuncoesDados.Formata_Texto_Dados(txtUF.Text)
            sSQL = sSQL & "," & FuncoesDados.Formata_Numerico_Dados(txtTaxaEntrega.Text)
            sSQL = sSQL & "," & FuncoesDados.Formata_Texto_Dados(txtObservacao.Text)
            sSQL = sSQL & "," & FuncoesDados.Formata_Texto_Dados(ClassesMisterChefNet.Configuracoes.Config.ConfigUsuarioNome)
            sSQL = sSQL & "," & FuncoesDados.Formata_Numerico_Dados(txtCodigoRua.Text)

            If ClassesMisterChefNet.ClasseFuncoesGerais.InserirAtualizaRegistro(ClassesMisterChefNet.Configuracoes.Config.ConexaoDados, sSQL, ClassesMisterChefNet.Configuracoes.Config.TemWEB) = False Then

                UpdateRegistro = False

                Exit Function

            Else

                ' Lets pending window messages run before the fee prompt appears.
                Application.DoEvents()

                ' Both sides go through CDblMister, so formatting differences such as 5 and 5,00
                ' do not count as a change. Only a numeric change, such as 5,00 to 6,50, leads to
                ' the prompt.
                If FuncoesDados.CDblMister(txtTaxaEntrega.Text) <> FuncoesDados.CDblMister(Taxa_Entrega_Original) Then

                    ' Only the answer returning 6 updates customers. Any other answer still
                    ' returns True, because the street record itself was saved.
                    If FuncoesDados.MontaMsgBox("Alterar o valor da taxa de entrega para todos os clientes residentes nesta rua ?", 5, ClassesMisterChefNet.Configuracoes.Config.paf_nome) = 6 Then

                        ' Only the customers of this street's CEP and bairro, as shown on screen,
                        ' get the new fee.
                        sSQL = "UPDATE CLIENTES SET [TAXA ENTREGA] = @Taxa WHERE [CEP] = @CEP AND [BAIRRO] = @Bairro"

                        ' The street record is already saved at this point, so a failure here
                        ' goes to the Catch and returns False while the new street data stays
                        ' stored.
                        Using cn As New SqlClient.SqlConnection(ClassesMisterChefNet.Configuracoes.Config.ConexaoDados), cmd As New SqlClient.SqlCommand(sSQL, cn)
                            cmd.Parameters.AddWithValue("@Taxa", FuncoesDados.CDblMister(txtTaxaEntrega.Text))
                            cmd.Parameters.AddWithValue("@CEP", txtCEP.Text)
                            cmd.Parameters.AddWithValue("@Bairro", txtBairro.Text)
                            cn.Open()
                            cmd.ExecuteNonQuery()
                        End Using

                        FuncoesDados.MontaMsgBox("Taxa de entrega alterada com sucesso !", 1, ClassesMisterChefNet.Configuracoes.Config.paf_nome)

                    End If

                End If

            End If

            UpdateRegistro = True

        Catch ex As Exception

            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)

        End Try

    End Function
    ''' <summary>
    ''' Clears the panel and fills it from the first row returned by the selection procedure for
    ''' Codigo and Maximo. With no rows the loop body never runs, the fields stay cleared and
    ''' Taxa_Entrega_Original keeps its old value.
    ''' </summary>
    Private Function SelecionaRegistro(ByVal Codigo As String, ByVal Maximo As Boolean) As Boolean

        ' The wait cursor is set before the query and restored in Finally, so an error still
        ' resets it.
        Cursor.Current = Cursors.WaitCursor

        SelecionaRegistro = False

        Try

            LimpaTxtTela()

            Dim myDataSet As DataSet = FuncoesDados.ComCLS.RetornaDataSet(ClassesMisterChefNet.Configuracoes.Config.ConexaoDados, "Execute Cadastro_Ruas_Seleciona_Registro " & FuncoesDados.Formata_Numerico_Dados(Codigo) & "," & FuncoesDados.Formata_Booelano_Dados(Maximo), ClassesMisterChefNet.Configuracoes.Config.TemWEB, True)

            Dim i As Integer

            For i = 0 To myDataSet.Tables(0).Rows.Count - 1

                ' Each column is copied only when not DBNull. A null column leaves the blank or
                ' default that LimpaTxtTela wrote.
                If IsDBNull(myDataSet.Tables(0).Rows(0)("Contador")) = False Then txtCodigoRua.Text = Convert.ToString(myDataSet.Tables(0).Rows(0)("Contador"))

                If IsDBNull(myDataSet.Tables(0).Rows(0)("Operador")) = False Then txtOperador.Text = Convert.ToString(myDataSet.Tables(0).Rows(0)("Operador"))

                If IsDBNull(myDataSet.Tables(0).Rows(0)("TIPO")) = False Then txtTipoRua.Text = Convert.ToString(myDataSet.Tables(0).Rows(0)("TIPO"))

                If IsDBNull(myDataSet.Tables(0).Rows(0)("NOME_RUA")) = False Then txtNomeRua.Text = Convert.ToString(myDataSet.Tables(0).Rows(0)("NOME_RUA"))

                If IsDBNull(myDataSet.Tables(0).Rows(0)("BAIRRO")) = False Then txtBairro.Text = Convert.ToString(myDataSet.Tables(0).Rows(0)("BAIRRO"))

                If IsDBNull(myDataSet.Tables(0).Rows(0)("CIDADE")) = False Then txtCidade.Text = Convert.ToString(myDataSet.Tables(0).Rows(0)("CIDADE"))

                If IsDBNull(myDataSet.Tables(0).Rows(0)("UF")) = False Then txtUF.Text = Convert.ToString(myDataSet.Tables(0).Rows(0)("UF"))

                ' Rebuilds the stored 8-digit CEP into the 9-character form that validation
                ' expects. For example, 01310100 becomes 01310 + - + 100, giving 01310-100.
                If IsDBNull(myDataSet.Tables(0).Rows(0)("CEP")) = False Then txtCEP.Text = Microsoft.VisualBasic.Mid(myDataSet.Tables(0).Rows(0)("CEP"), 1, 5) & "-" & Microsoft.VisualBasic.Mid(myDataSet.Tables(0).Rows(0)("CEP"), 6, 8)

                ' Shown with two decimals in the current culture. For example, 5 becomes 5,00
                ' under a comma-decimal culture.
                If IsDBNull(myDataSet.Tables(0).Rows(0)("Taxa de Entrega")) = False Then txtTaxaEntrega.Text = FormatNumber(Convert.ToString(myDataSet.Tables(0).Rows(0)("Taxa de Entrega")), 2)

                If IsDBNull(myDataSet.Tables(0).Rows(0)("Observação")) = False Then txtObservacao.Text = Convert.ToString(myDataSet.Tables(0).Rows(0)("Observação"))

                ' Recorded after the fee field is filled, so it holds exactly the text the user
                ' starts editing from.
                Taxa_Entrega_Original = txtTaxaEntrega.Text

            Next

            SelecionaRegistro = True

        Catch ex As Exception

            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)

        Finally

            Cursor.Current = Cursors.Default

        End Try

    End Function
    ''' <summary>
    ''' Resets the panel. City and state are not blanked but set to the configured defaults, so a
    ''' new record passes those checks unless the user clears them.
    ''' </summary>
    Private Sub LimpaTxtTela()

        Try

            txtCodigoRua.Text = ""
            txtOperador.Text = ""
            txtTipoRua.Text = ""
            txtNomeRua.Text = ""
            txtBairro.Text = ""
            txtCidade.Text = ClassesMisterChefNet.Configuracoes.Config.ConfigCidade
            txtUF.Text = ClassesMisterChefNet.Configuracoes.Config.ConfigEstado
            txtCEP.Text = ""
            txtTaxaEntrega.Text = ""
            txtObservacao.Text = ""

        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Checks the fields in screen order and stops at the first failure, showing a message and
    ''' putting focus on the failing field.
    ''' </summary>
    Private Function VerificaCamposObrigatorio() As Boolean

        VerificaCamposObrigatorio = False

        Try

            If txtTipoRua.Text = "" Then

                FuncoesDados.MontaMsgBox("Formato inválido: Tipo em branco!", 2, ClassesMisterChefNet.Configuracoes.Config.paf_nome)

                FuncoesDados.LimpaeFoco(txtTipoRua, False)

                Exit Function

            End If

            If txtNomeRua.Text = "" Then

                FuncoesDados.MontaMsgBox("Formato inválido: Rua em branco!", 2, ClassesMisterChefNet.Configuracoes.Config.paf_nome)

                FuncoesDados.LimpaeFoco(txtNomeRua, False)

                Exit Function

            End If

            If txtBairro.Text = "" Then

                FuncoesDados.MontaMsgBox("Formato inválido: Bairro em branco!", 2, ClassesMisterChefNet.Configuracoes.Config.paf_nome)

                FuncoesDados.LimpaeFoco(txtBairro, False)

                Exit Function

            End If

            If txtCidade.Text = "" Then

                FuncoesDados.MontaMsgBox("Formato inválido: Cidade em branco!", 2, ClassesMisterChefNet.Configuracoes.Config.paf_nome)

                FuncoesDados.LimpaeFoco(txtCidade, False)

                Exit Function

            End If

            If txtUF.Text = "" Then

                FuncoesDados.MontaMsgBox("Formato inválido: UF em branco!", 2, ClassesMisterChefNet.Configuracoes.Config.paf_nome)

                FuncoesDados.LimpaeFoco(txtUF, False)

                Exit Function

            End If

            If txtTaxaEntrega.Text = "" Then

                FuncoesDados.MontaMsgBox("Formato inválido: Taxa de entrega em branco!", 2, ClassesMisterChefNet.Configuracoes.Config.paf_nome)

                FuncoesDados.LimpaeFoco(txtTaxaEntrega, False)

                Exit Function

            End If

            ' Config_Geral_CIB relaxes the CEP rule. A blank CEP is allowed after confirmation,
            ' while a filled one must still be 9 characters. Without the flag a CEP is required.
            If ClassesMisterChefNet.Configuracoes.Config.Config_Geral_CIB = True Then

                If txtCEP.Text <> "" Then

                    ' Only the length is checked, not the content. For example, 01310-100 (9
                    ' characters) passes and 0131010 (7) fails.
                    If txtCEP.Text.Length <> 9 Then

                        FuncoesDados.MontaMsgBox("CEP inválido !", 2, ClassesMisterChefNet.Configuracoes.Config.paf_nome)

                        FuncoesDados.LimpaeFoco(txtCEP, False)

                        Exit Function

                    End If

                Else

                    ' Only the answer returning 7 blocks the save. Any other answer accepts the
                    ' blank CEP.
                    If FuncoesDados.MontaMsgBox("Atenção, o CEP está em branco, deseja continuar ?", 4, ClassesMisterChefNet.Configuracoes.Config.paf_nome) = 7 Then

                        FuncoesDados.LimpaeFoco(txtCEP, False)

                        Exit Function

                    End If

                End If

            Else

                If txtCEP.Text = "" Then

                    FuncoesDados.MontaMsgBox("Formato inválido: CEP em branco!", 2, ClassesMisterChefNet.Configuracoes.Config.paf_nome)

                    txtCEP.Focus()

                    Exit Function

                Else

                    If txtCEP.Text.Length <> 9 Then

                        FuncoesDados.MontaMsgBox("CEP inválido!", 2, ClassesMisterChefNet.Configuracoes.Config.paf_nome)

                        txtCEP.Focus()

                        Exit Function

                    End If

                End If

            End If

            VerificaCamposObrigatorio = True

        Catch ex As Exception

            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)

        End Try

    End Function
    ''' <summary>
    ''' Two-step button. The first press, while browsing, starts insertion. The next press, while
    ''' inserting, validates and inserts.
    ''' </summary>
    Private Function BotaoInserir() As Boolean

        BotaoInserir = False

        Try

            If GravandoRuaCEPArz = True Then

                If VerificaCamposObrigatorio() = False Then

                    BotaoInserir = False

                    Exit Function

                End If

                If InserirRegistro() = False Then

                    BotaoInserir = False

                    Exit Function

                End If

                Application.DoEvents()

                ' Continuing keeps insertion mode on and only clears the panel. Outside web mode
                ' the grid is refreshed so the new record appears.
                If FuncoesDados.MontaMsgBox("Deseja cadastrar mais fichas ?", 4, ClassesMisterChefNet.Configuracoes.Config.paf_nome) = 6 Then

                    LimpaTxtTela()

                    If ClassesMisterChefNet.Configuracoes.Config.TemWEB = False Then

                        ModoCarregamentoGrade()

                    Else

                        GridControl2.DataSource = Nothing

                    End If

                    FuncoesDados.LimpaeFoco(txtTipoRua, False)

                Else

                    ' Declining either closes a form opened with CloseFinalArz, or returns to
                    ' browsing and shows the new record through FinalizaGravacao.
                    If CloseFinalArz = True Then

                        Me.Close()

                    Else

                        Call FinalizaGravacao()

                        FuncoesDados.LimpaeFoco(txtBuscaRapida, False)

                    End If

                End If

            Else

                Call IniciaInsercaoRuaCEP(False)

            End If


        Catch ex As Exception

            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)

        End Try

    End Function
    ''' <summary>
    ''' Abandons insertion. It restores browsing mode and the toolbar, then reloads the panel from
    ''' the grid's selected row so the fields match a real record again.
    ''' </summary>
    Private Sub BotaoCancela()

        Try

            GravandoRuaCEPArz = False

            Call HabilitaBotoesToolBar()

            Call LimpaTxtTela()

            ' With an empty grid the panel is left cleared, which leaves the city and state
            ' defaults in place.
            If GridView2.RowCount <> 0 Then

                Row = GridView2.GetSelectedRows()(0)

                Dim Codigo As Object

                Codigo = GridView2.GetRowCellDisplayText(Row, "Contador")

                SelecionaRegistro(Codigo, False)

            End If

            txtBuscaRapida.Focus()

        Catch ex As Exception

            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)

        End Try
    End Sub
    ''' <summary>
    ''' Saves edits to the loaded record. Checks run in order: a record is loaded, Gravar
    ''' permission, field validation, confirmation, then the update.
    ''' </summary>
    Private Function BotaoGravar() As Boolean

        BotaoGravar = False

        Try

            ' An empty code means no record is loaded, for example after clearing in web mode or
            ' an empty search.
            If txtCodigoRua.Text = "" Then

                FuncoesDados.MontaMsgBox("Selecione algum registro!", 2, ClassesMisterChefNet.Configuracoes.Config.paf_nome)

                Exit Function

            End If

            If Gravar = False Then

                FuncoesDados.MontaMsgBox("Acesso negado!", 3, ClassesMisterChefNet.Configuracoes.Config.paf_nome)

                Exit Function

            End If

            If VerificaCamposObrigatorio() = False Then

                BotaoGravar = False

                Exit Function

            End If

            If FuncoesDados.MontaMsgBox("Gravar esta ficha?", 4, ClassesMisterChefNet.Configuracoes.Config.paf_nome) = 7 Then

                BotaoGravar = False

                Exit Function

            End If

            If UpdateRegistro() = False Then

                BotaoGravar = False

                Exit Function

            End If

            ' Outside web mode the grid is refreshed, and a filter in the search box is kept. In
            ' web mode the panel and grid are cleared so no stale data is shown.
            If ClassesMisterChefNet.Configuracoes.Config.TemWEB = False Then

                ModoCarregamentoGrade()

            Else

                Call LimpaTxtTela()

                GridControl2.DataSource = Nothing

            End If

            txtBuscaRapida.Focus()

        Catch ex As Exception

            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)

        End Try

    End Function
    ''' <summary>
    ''' Deletes the loaded record after a permission check and confirmation, then shows a
    ''' neighboring record so the panel never displays the deleted one.
    ''' </summary>
    Private Function BotaoExcluir() As Boolean

        BotaoExcluir = False

        Try

            If txtCodigoRua.Text = "" Then

                FuncoesDados.MontaMsgBox("Selecione algum registro!", 2, ClassesMisterChefNet.Configuracoes.Config.paf_nome)

                Exit Function

            End If

            If Excluir = False Then

                FuncoesDados.MontaMsgBox("Acesso negado!", 3, ClassesMisterChefNet.Configuracoes.Config.paf_nome)

                Exit Function

            End If

            If FuncoesDados.MontaMsgBox("Deseja excluir a rua: " & txtNomeRua.Text & "?", 4, ClassesMisterChefNet.Configuracoes.Config.paf_nome) = 7 Then

                BotaoExcluir = False

                Exit Function

            End If

            ' The code is passed as text to the delete procedure.
            If FuncoesDados.ComCLS.DeletaRegistro(ClassesMisterChefNet.Configuracoes.Config.ConexaoDados, "Execute Cadastro_Ruas_Deleta_Registro " & FuncoesDados.Formata_Texto_Dados(txtCodigoRua.Text), ClassesMisterChefNet.Configuracoes.Config.TemWEB) = False Then

                BotaoExcluir = False

                Exit Function

            End If

            If ClassesMisterChefNet.Configuracoes.Config.TemWEB = False Then

                ' Keeps the position of the deleted row so the record that moves into its place
                ' can be shown after the reload.
                Row = GridView2.FocusedRowHandle
                If ModoCarregamentoGrade() = False Then

                    BotaoExcluir = False

                    Exit Function

                End If

                If GridView2.RowCount <> 0 Then

                    Dim Codigo As Object

                    Codigo = GridView2.GetRowCellDisplayText(Row, "Contador")

                    ' An empty code means the kept position is past the new end, which happens
                    ' when the last row was deleted. For example, deleting row 4 of 5 leaves 4
                    ' rows, and Row becomes 3.
                    If Codigo = "" Then

                        Row = GridView2.RowCount - 1
                        Codigo = GridView2.GetRowCellDisplayText(Row, "Contador")
                        GridView2.FocusedRowHandle = Row

                    End If

                    ' The loaded record always matches the row focused in the grid.
                    SelecionaRegistro(Codigo, False)

                Else

                    LimpaTxtTela()

                End If

            Else

                GridControl2.DataSource = Nothing

                LimpaTxtTela()

            End If

            txtBuscaRapida.Focus()

        Catch ex As Exception

            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)

        End Try

    End Function
    ''' <summary>
    ''' Closing is refused while inserting, unless the form was opened with CloseFinalArz, whose
    ''' insert flow ends by closing anyway. Otherwise the user confirms, and only the answer
    ''' returning 6 closes.
    ''' </summary>
    Private Sub CloseFRM()

        Try

            If GravandoRuaCEPArz = True And CloseFinalArz = False Then

                FuncoesDados.MontaMsgBox("Conclua ou cancele a inclusão do novo item antes de encerrar a tela !", 2, ClassesMisterChefNet.Configuracoes.Config.paf_nome)

                Exit Sub

            End If

            Try

                Application.DoEvents()

            Catch ex As Exception

            End Try

            If FuncoesDados.MontaMsgBox("Deseja encerrar a tela ?", 4, ClassesMisterChefNet.Configuracoes.Config.paf_nome) = 6 Then

                Me.Close()

            End If

        Catch ex As Exception

            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)

        End Try

    End Sub
    ''' <summary>
    ''' Moves to the next grid row and loads it, keeping the panel and the grid's focus in step.
    ''' </summary>
    Private Sub ProximoRegistro()

        Try

            If GridView2.RowCount = 0 Then

                Exit Sub

            End If

            ' Stops at the last row. For example, with 10 rows and row 9 selected, 9 + 1 = 10
            ' equals RowCount, so nothing happens.
            If GridView2.GetSelectedRows()(0) + 1 = GridView2.RowCount Then

                Exit Sub

            End If

            Row = GridView2.GetSelectedRows()(0)

            Dim Codigo As String = GridView2.GetRowCellDisplayText(Row + 1, "Contador")

            ' An empty code in the next row, which can happen with group rows, leaves the
            ' selection where it is.
            If Codigo = "" Then

                Exit Sub

            End If

            SelecionaRegistro(Codigo, False)

            ' Focus moves only after the record loads, so the grid's highlight follows the panel.
            GridView2.FocusedRowHandle = Row + 1

        Catch ex As Exception

            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)

        End Try

    End Sub
    ''' <summary>
    ''' Moves to the previous grid row and loads it. At row 0 nothing happens.
    ''' </summary>
    Private Sub AnteriorRegistro()

        Try

            If GridView2.RowCount = 0 Then

                Exit Sub

            End If

            If GridView2.GetSelectedRows()(0) = 0 Then

                Exit Sub

            End If

            Row = GridView2.GetSelectedRows()(0)

            SelecionaRegistro(GridView2.GetRowCellDisplayText(Row - 1, "Contador"), False)

            GridView2.FocusedRowHandle = Row - 1

        Catch ex As Exception

            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)

        End Try

    End Sub
    Private Sub SelecionaLinhaGrid()

        Try
            ' Negative handles, which the grid uses for group rows or no row, are skipped so only
            ' data rows load the panel.
            Row = GridView2.FocusedRowHandle

            If Row < 0 Then

                Exit Sub

            End If

            Dim Codigo As String = GridView2.GetRowCellDisplayText(Row, "Contador")
            SelecionaRegistro(Codigo, False)

        Catch ex As Exception

            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)

        End Try

    End Sub
    Private Sub txtBuscaRapida_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtBuscaRapida.KeyDown

        Try

            ' Enter in the search box runs the filter. FiltraGrade itself rejects an empty search.
            If e.KeyCode = Keys.Enter Then

                FiltraGrade()

                e.Handled = False

            End If

        Catch ex As Exception

        End Try

    End Sub
    Private Sub btRestaurar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btRestaurar.Click

        Try
            ' The box is cleared first so ModoCarregamentoGrade takes the full-load path instead
            ' of reapplying a filter.
            txtBuscaRapida.Text = ""

            If ModoCarregamentoGrade() = False Then

                MsgBox("Erro no carregamento da lista, tente novamente!!!", MsgBoxStyle.Critical, ClassesMisterChefNet.Configuracoes.Config.paf_nome)

                Exit Sub

            End If

            txtBuscaRapida.Focus()

        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Filters the grid with a stored procedure chosen by the criterion index. The combo's
    ''' displayed text is sent as the first argument, so the item texts are part of the call.
    ''' </summary>
    Private Sub FiltraGrade()

        Try

            If txtBuscaRapida.Text = "" Then

                FuncoesDados.MontaMsgBox("Use algum critério!", 2, ClassesMisterChefNet.Configuracoes.Config.paf_nome)

                txtBuscaRapida.Focus()

                Exit Sub

            End If

            Dim SQL As String

            Select Case cBoxPesquisa.SelectedIndex

                ' CEP search is a prefix match on digits only. For example, 01310- becomes 01310%.
                Case 0 'CEP

                    SQL = "Execute Cadastro_Ruas_Filtra_Grade_Texto " & FuncoesDados.Formata_Texto_Dados(cBoxPesquisa.Text) & "," & FuncoesDados.Formata_Texto_Dados(Replace(txtBuscaRapida.Text, "-", "") & "%")

                ' Fee search passes the value as a number to the numeric procedure instead of a
                ' text pattern.
                Case 4 'Taxa de entrega

                    SQL = "Execute Cadastro_Ruas_Filtra_Grade_Numero " & FuncoesDados.Formata_Texto_Dados(cBoxPesquisa.Text) & "," & FuncoesDados.Formata_Numerico_Dados(txtBuscaRapida.Text)

                ' Every other criterion is a contains match. For example, Paulista becomes
                ' %Paulista%.
                Case Else

                    SQL = "Execute Cadastro_Ruas_Filtra_Grade_Texto " & FuncoesDados.Formata_Texto_Dados(cBoxPesquisa.Text) & "," & FuncoesDados.Formata_Texto_Dados("%" & txtBuscaRapida.Text & "%")

            End Select

            If FuncoesDados.CarregaGridTotalLocal(ClassesMisterChefNet.Configuracoes.Config.ConexaoDados, Me.GridControl2, SQL, ClassesMisterChefNet.Configuracoes.Config.TemWEB) = False Then

                FuncoesDados.MontaMsgBox("Erro ao carregar a lista!", 3, ClassesMisterChefNet.Configuracoes.Config.paf_nome)

                Exit Sub

            End If

            ' An empty result is reported but is not an error. The grid stays empty and focus
            ' returns to the search box.
            If GridView2.RowCount = 0 Then

                FuncoesDados.MontaMsgBox("Nenhum registro encontrado!", 1, ClassesMisterChefNet.Configuracoes.Config.paf_nome)

                txtBuscaRapida.Focus()

                Exit Sub

            End If

        Catch ex As Exception

            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)

        End Try

    End Sub
    Private Sub btFiltrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btFiltrar.Click

        Try

            FiltraGrade()

        Catch ex As Exception

        End Try

    End Sub
    Private Sub cBoxPesquisa_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cBoxPesquisa.SelectedIndexChanged

        Try

            EscolheCriterio()

        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Each time the criterion changes, the search box is cleared and gets a format and maximum
    ''' length suited to that criterion, so leftover text in the wrong format is never searched.
    ''' </summary>
    Private Sub EscolheCriterio()

        Try

            txtBuscaRapida.Text = ""

            Select Case cBoxPesquisa.SelectedIndex

                Case 0 'CEP

                    ' Index 0 (CEP) allows 9 characters, the length of a CEP with its dash.
                    txtBuscaRapida.Formatacao = Controles.TextoNumerico.TipoFormatacao.TelefoneCEP '"99.999-999"
                    txtBuscaRapida.MaxLength = 9

                Case 4 'Taxa de entrega, formata numérico

                    txtBuscaRapida.Formatacao = Controles.TextoNumerico.TipoFormatacao.Dinheiro '"99,99"
                    txtBuscaRapida.MaxLength = 8

                Case 5 'Tipo

                    txtBuscaRapida.Formatacao = Controles.TextoNumerico.TipoFormatacao.Texto
                    txtBuscaRapida.MaxLength = 3

                Case Else

                    txtBuscaRapida.Formatacao = Controles.TextoNumerico.TipoFormatacao.Texto
                    txtBuscaRapida.MaxLength = 50

            End Select

        Catch ex As Exception

        End Try

    End Sub
    Private Sub cBoxPesquisa_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cBoxPesquisa.KeyDown

        Try

            ' The left arrow in the criterion combo sends focus back to the search box.
            If e.KeyCode = Keys.Left Then

                txtBuscaRapida.Focus()

                e.Handled = False

            End If

        Catch ex As Exception

        End Try

    End Sub
    Private Sub GridView2_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridView2.KeyUp

        Try

            ' Ignored while inserting, so browsing the grid cannot overwrite the fields of a
            ' record being typed.
            If GravandoRuaCEPArz = False Then

                If e.KeyCode = Keys.Enter Then

                    ' Enter loads the focused row and moves focus to the panel for editing.
                    SelecionaLinhaGrid()

                    txtCodigoRua.Focus()

                    e.Handled = False

                ElseIf e.KeyCode = Keys.Down Or e.KeyCode = Keys.Next Or e.KeyCode = Keys.Up Or e.KeyCode = Keys.Prior Then

                    ' Handled on key-up, so the grid has already moved its focus and
                    ' SelecionaLinhaGrid reads the new row.
                    SelecionaLinhaGrid()

                    e.Handled = False

                End If

            End If

        Catch ex As Exception

        End Try

    End Sub
    Private Sub GridView2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView2.Click

        Try

            ' A click only loads a row while browsing, for the same reason as the key handler.
            If GravandoRuaCEPArz = False Then

                SelecionaLinhaGrid()

            End If

        Catch ex As Exception

        End Try

    End Sub
    Private Sub GridView2_EndGrouping(sender As Object, e As EventArgs) Handles GridView2.EndGrouping

        Try

            ' Groups are expanded after every regrouping so data rows stay visible and navigable.
            GridView2.ExpandAllGroups()

        Catch ex As Exception

        End Try

    End Sub
    Private Sub FRM_Cadastro_Bairros_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown

        Try

            ' Page Down and Page Up (Keys.Next and Keys.Prior) step through records only while
            ' browsing.
            If GravandoRuaCEPArz = False Then

                If e.KeyCode = Keys.Next Then

                    Call ProximoRegistro()

                    e.Handled = False

                    Exit Sub

                End If

                If e.KeyCode = Keys.Prior Then

                    Call AnteriorRegistro()

                    e.Handled = False

                    Exit Sub

                End If

            End If

            ' Escape is checked in both modes. CloseFRM decides whether closing is allowed during
            ' insertion.
            If e.KeyCode = Keys.Escape Then

                Call CloseFRM()

                e.Handled = False

                Exit Sub

            End If

        Catch ex As Exception

        End Try

    End Sub
    Private Sub txtBuscaRapida2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)

        Try

            If e.KeyCode = Keys.Enter Then

                FiltraGrade()

                e.Handled = False

            End If

        Catch ex As Exception

        End Try

    End Sub
    Private Sub txtBuscaRapida2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Try

            If cBoxPesquisa.SelectedIndex = 2 Then

                FiltraGrade()

            End If

        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' True until the first paint, so initial focus is set once and later repaints do not move it.
    ''' </summary>
    Private AberturaTela As Boolean = True

    Private Sub FRM_Cadastro_Estoque_Paint(sender As Object, e As PaintEventArgs) Handles Me.Paint

        Try

            ' Initial focus follows the load outcome. Web mode and a filled grid go to search,
            ' while insertion and an empty grid go to the street type field.
            If AberturaTela = True Then

                If ClassesMisterChefNet.Configuracoes.Config.TemWEB = True Then

                    FuncoesDados.LimpaeFoco(txtBuscaRapida, False)

                Else

                    If CloseFinalArz = True Then

                        FuncoesDados.LimpaeFoco(txtTipoRua, False)

                    Else

                        If GridView2.DataRowCount > 0 Then

                            FuncoesDados.LimpaeFoco(txtBuscaRapida, False)

                        Else

                            FuncoesDados.LimpaeFoco(txtTipoRua, False)

                        End If

                    End If

                End If

            End If

            AberturaTela = False

        Catch ex As Exception

        End Try

    End Sub
    Private Sub txtObservacao_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles txtObservacao.KeyDown

        Try

            ' Enter in the note field, the last field, submits. It inserts while inserting and
            ' saves edits while browsing.
            If e.KeyCode = Keys.Enter Then

                If GravandoRuaCEPArz = True Then

                    Call BotaoInserir()

                    e.Handled = False

                Else

                    Call BotaoGravar()

                    e.Handled = False
                End If

            End If

        Catch ex As Exception

        End Try

    End Sub
    Private Sub txtBairro_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles txtBairro.KeyDown

        Try

            ' Enter on an empty neighborhood field, or F2 at any time, opens the neighborhood
            ' picker.
            If e.KeyCode = Keys.Enter And txtBairro.Text = "" Then

                Call ProcuraBairroFRM()

                e.Handled = False

                Exit Sub

            End If

            If e.KeyCode = Keys.F2 Then

                Call ProcuraBairroFRM()

                e.Handled = False

                Exit Sub

            End If

        Catch ex As Exception

        End Try

    End Sub
    Private Function ProcuraBairroFRM() As Boolean

        ProcuraBairroFRM = False

        Try

            ' The shared return slots are cleared first, so a value left from an earlier lookup is
            ' not taken as a choice.
            FuncoesDados.ComCLS.Retorno1 = ""
            FuncoesDados.ComCLS.Retorno2 = ""
            FuncoesDados.ComCLS.Retorno3 = ""
            FuncoesDados.ComCLS.Retorno4 = ""
            FuncoesDados.ComCLS.Retorno5 = ""

            FuncoesDados.TelaEscolheItem("Bairro", txtBairro, "", True, "", "")

            ' An empty first slot means the picker closed without a choice. The fields then stay
            ' as they were.
            If FuncoesDados.ComCLS.Retorno1 = "" Then

                ProcuraBairroFRM = False

                Exit Function

            End If

            ' The chosen neighborhood's second return value is copied into the fee field as a
            ' formatted price, which overwrites any fee already typed.
            txtTaxaEntrega.Text = FuncoesDados.FormataPreco(FuncoesDados.CDblMister(FuncoesDados.ComCLS.Retorno2))

            Call FuncoesDados.LimpaeFoco(txtCidade, False)

            ProcuraBairroFRM = True

        Catch ex As Exception

            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)

        End Try
    End Function
    Private Sub txtTipoRua_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles txtTipoRua.KeyDown

        Try

            ' Same picker pattern as the neighborhood field. Enter on an empty field or F2 opens
            ' it, and no fee is involved.
            If e.KeyCode = Keys.Enter And txtTipoRua.Text = "" Then

                Call FuncoesDados.TelaEscolheItem("Tipo Rua", txtTipoRua, "", True, "", "")

                e.Handled = False

                Exit Sub

            End If

            If e.KeyCode = Keys.F2 Then

                Call FuncoesDados.TelaEscolheItem("Tipo Rua", txtTipoRua, "", True, "", "")

                e.Handled = False

                Exit Sub

            End If

        Catch ex As Exception

        End Try

    End Sub
    Private Sub PowerButtonOperacoes_Click(sender As Object, e As EventArgs)

    End Sub
    ''' <summary>
    ''' Finaliza Tela
    ''' </summary>
    Private Sub btnFim_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFim.ItemClick

        Try

            CloseFRM()

        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Próximo Registro
    ''' </summary>
    Private Sub btnProximo_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnProximo.ItemClick

        Try

            ' Toolbar navigation is ignored while inserting, like the keyboard shortcuts.
            If GravandoRuaCEPArz = False Then

                ProximoRegistro()

            End If

        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Anterior Registro
    ''' </summary>
    Private Sub btnAnterior_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnAnterior.ItemClick

        Try

            If GravandoRuaCEPArz = False Then

                AnteriorRegistro()

            End If

        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' SubItem Operação - Nova Ficha
    ''' </summary>
    Private Sub btnMenuNovo_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuNovo.ItemClick

        Try

            ' The same button starts an insertion or saves it, depending on GravandoRuaCEPArz.
            BotaoInserir()

        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' SubItem Operação - Cancelar Operação
    ''' </summary>
    Private Sub btnMenuCancelar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuCancelar.ItemClick

        Try

            BotaoCancela()

        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' SubItem Operação - Gravar Dados da Ficha
    ''' </summary>
    Private Sub btnMenuGravar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuGravar.ItemClick

        Try

            BotaoGravar()


        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' SubItem Operação - Excluir Dados da Ficha
    ''' </summary>
    Private Sub btnMenuExcluir_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExcluir.ItemClick

        Try

            BotaoExcluir()

        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' SubItem Operação - Foco Busca
    ''' </summary>
    Private Sub btnMenuFocoPesquisa_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuFocoPesquisa.ItemClick

        Try

            txtBuscaRapida.Focus()

        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' SubItem Operação - Mapa Google
    ''' </summary>
    Private Sub btnMenuMapa_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuMapa.ItemClick

        ' A blank city or state is filled from configuration and stays in the field, so it is
        ' visible in the panel afterwards.
        If txtCidade.Text = "" Then

            txtCidade.Text = ClassesMisterChefNet.Configuracoes.Config.ConfigCidade

        End If

        If txtUF.Text = "" Then

            txtUF.Text = ClassesMisterChefNet.Configuracoes.Config.ConfigEstado

        End If

        ' The address is built as street, neighborhood, city and state, with separators of two
        ' spaces and a dash, then a dash, then a comma. It is stored where the map screen reads
        ' it.
        FuncoesDados.ArmazenaEnderecoMapa = txtNomeRua.Text & "  - " & txtBairro.Text & " - " & txtCidade.Text & "," & txtUF.Text

        FuncoesDados.TelaMapaGoogle()

    End Sub
End Class
