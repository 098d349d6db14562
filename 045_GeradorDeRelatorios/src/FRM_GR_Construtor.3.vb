' A form for maintaining saved report queries, each with a title, subtitle, display mode, SQL
' text, group, help text and aggregate and grouping column lists, stored and read through
' ConsultaSQL_* stored procedures. On load, PageLoad clears the fields and loads the group list;
' outside web mode it also fills the grid and either shows the selected row's record or opens
' entry mode. The shared flag VariavelGravacao separates browsing from entry, and
' DesabilitaBotoesToolBar and HabilitaBotoesToolBar switch the toolbar to match. A save runs
' BotaoInserir, then VerificaCamposObrigatorio, then InserirRegistro, and then either stays in
' entry mode or calls FinalizaGravacao, which reloads the new record by its GUID.
Imports ClassesMisterChefNet.ClasseFuncoesGerais
Imports ClassesMisterChefNet.Configuracoes
Imports DevExpress.XtraRichEdit
Imports DevExpress.XtraEditors
Imports DevExpress.XtraTab
Imports BLL_APPv5
Imports DevExpress.XtraEditors.Controls

Partial Public Class FRM_GR_Construtor
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Registers a custom skin assembly, then runs PageLoad. A False result closes the form, and
    ''' any exception here is discarded without a message.
    ''' </summary>
    Private Sub FRM_GeradorDeRelatorios_Menu_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        DevExpress.Skins.SkinManager.Default.RegisterAssembly(GetType(DevExpress.UserSkins.FcamaraMisterChefSkindefault).Assembly)

        Try
            If Not PageLoad() Then
                Me.Close()
                Exit Sub
            End If

        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' Returns True only if setup reaches the end without an exception. A grid load failure returns
    ''' False, which makes the Load handler close the form. In web mode no grid is loaded and no
    ''' record is selected, but the result is still True.
    ''' </summary>
    Private Function PageLoad() As Boolean
        PageLoad = False

        Try
            ClasseFuncoesGerais.FormularioProgramaErro = "Cadastro de Construtor de relatórios"
            ClasseFuncoesGerais.ExeProgramaErro = "Mister Chef Principal"

            LimpaCampos()
            ' Fills the group array that SelecionaRegistro later searches through BuscaArrayGrupo,
            ' so it must run before any record is selected.
            carregaArrayGrupo()
            VariavelGravacao = False
            cBoxPesquisa.SelectedIndex = 1
            If Not Config.TemWEB Then
                btRestaurar.Visible = True

                If Not ModoCarregamentoGrade() Then

                    Return False
                End If
                ' If the grid has rows, the first selected row's CodigoSQL display text loads that
                ' record by numeric code. An empty grid opens entry mode with Load=True, so a user
                ' without insert rights sees no "access denied" message at startup.
                If GridView2.DataRowCount > 0 Then
                    Row = GridView2.GetSelectedRows(0)
                    SelecionaRegistro(GridView2.GetRowCellDisplayText(Row, "CodigoSQL"), False)
                Else
                    IniciaGravacao(True)
                End If

            End If


            PageLoad = True

        Catch Ex As Exception
            MontaMsgErro(Ex.Message, True)
            MontaInsertErro(Ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' If the quick-search box has text, FiltraGrade is used and True is returned whatever it does.
    ''' Otherwise the whole grid is loaded from the database. Zero loaded rows still count as
    ''' success, and focus then goes to the search box.
    ''' </summary>
    Private Function ModoCarregamentoGrade() As Boolean
        ModoCarregamentoGrade = False

        Try
            If txtBuscaRapida.Text <> "" Then
                Call FiltraGrade()
                ModoCarregamentoGrade = True
                Exit Function
            End If
            If Not FuncoesDados.CarregaGridTotalLocal(Config.ConexaoDados, GridControl2, "Execute ConsultaSQL_Carrega_Grade", Config.TemWEB) Then
                ModoCarregamentoGrade = False

                Exit Function
            End If


            ModoCarregamentoGrade = True

            ' Returns early with the True already set at the line above, so the focused-row
            ' restore below is skipped for an empty grid.
            If GridView2.RowCount = 0 Then
                txtBuscaRapida.Focus()
                Exit Function
            Else
                GridControl2.Visible = True
                GridControl2.Focus()
            End If

        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
        ' Restores focus to the class-level row handle Row. Any exception here is ignored, for
        ' example when that handle is no longer valid after a reload.
        Try
            GridView2.FocusedRowHandle = Row
        Catch ex As Exception

        End Try

    End Function

    ''' <summary>
    ''' Puts the toolbar into entry mode. The New button becomes the save action, Cancel is enabled
    ''' on F4, and Save and Delete are disabled with their shortcuts cleared so F5 and F6 cannot
    ''' fire them.
    ''' </summary>
    Private Sub DesabilitaBotoesToolBar()

        Try
            btnMenuNovo.Caption = "Gravar Nova Ficha"
            btnMenuCancelar.Enabled = True
            btnMenuCancelar.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F4)


            btnMenuGravar.Enabled = False
            btnMenuGravar.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.None)

            btnMenuExcluir.Enabled = False
            btnMenuExcluir.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.None)

        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Reverses DesabilitaBotoesToolBar for browse mode: Cancel is disabled with no shortcut, Save
    ''' is bound to F5 and Delete to F6.
    ''' </summary>
    Private Sub HabilitaBotoesToolBar()
        Try
            btnMenuNovo.Caption = "Inserir Nova Ficha"
            btnMenuCancelar.Enabled = False
            btnMenuCancelar.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.None)


            btnMenuGravar.Enabled = True
            btnMenuGravar.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F5)

            btnMenuExcluir.Enabled = True
            btnMenuExcluir.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F6)

        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Checks the Inserir permission flag first. When it is False, the method exits without
    ''' changing mode, and shows "Acesso negado!" only when a user action (Load=False) called it.
    ''' Otherwise it sets entry mode, swaps the toolbar, clears the fields and focuses the title.
    ''' </summary>
    Private Sub IniciaGravacao(Load As Boolean)

        Try
            If Inserir = False Then
                If Not Load Then
                    FuncoesDados.MontaMsgBox("Acesso negado!", 3, Config.paf_nome)
                End If
                Exit Sub
            End If
            VariavelGravacao = True
            DesabilitaBotoesToolBar()
            LimpaCampos()
            txtTitulo.Focus()
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Leaves entry mode and reloads the record by the GUID kept from the last InserirRegistro
    ''' call, so it depends on that insert having run first. Outside web mode it then reloads the
    ''' grid and focuses the row whose CodigoSQL matches the one just loaded into lblCodigoSQL.
    ''' </summary>
    Private Function FinalizaGravacao() As Boolean
        FinalizaGravacao = False
        Try
            Dim i As Integer

            VariavelGravacao = False
            HabilitaBotoesToolBar()
            SelecionaRegistro(GUID, True)

            ' In web mode the grid is emptied instead of reloaded, and the method ends
            ' successfully.
            If Config.TemWEB Then
                GridControl2.DataSource = Nothing
                FinalizaGravacao = True
                Exit Function
            End If

            If Not ModoCarregamentoGrade() Then
                Return False
            End If

            If GridView2.RowCount <> 0 Then
                ' Linear scan of all rows that stops at the first match. If none matches, the
                ' focus set by ModoCarregamentoGrade is kept.
                For i = 0 To GridView2.RowCount - 1
                    If GridView2.GetRowCellDisplayText(i, "CodigoSQL") = lblCodigoSQL.Text Then
                        GridView2.FocusedRowHandle = i
                        Exit For
                    End If
                Next
            End If

            FinalizaGravacao = True

        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Creates a new GUID for each insert and keeps it in the class field GUID, which
    ''' FinalizaGravacao uses to read the stored row back. The arguments are positional, so their
    ''' order must match the procedure's parameter list. No line sets False, so an exception gives
    ''' the Boolean default of False.
    ''' </summary>
    Private Function InserirRegistro() As Boolean
        Try
            GUID = System.Guid.NewGuid().ToString

            Dim SQL As String = String.Empty
            SQL = SQL & "Execute ConsultaSQL_Inserir_Registro " & FuncoesDados.Formata_Texto_Dados(txtTitulo.Text) '@TituloSQL ,
            SQL = SQL & "," & Formata_Texto_Dados(txtSubTitulo.Text) '@SubTituloSQL ,
            ' The display mode is stored as the combo's item index, and SelecionaRegistro restores
            ' it as an index, so the order of cbExibicao's items defines each stored number.
            SQL = SQL & "," & Formata_Numerico_Dados(cbExibicao.SelectedIndex) '@ModoExibicaoSQL,
            ' Single quotes in the query are stored as "|" and turned back by SelecionaRegistro.
            ' For example, Nome = 'A' is saved as Nome = |A|.
            SQL = SQL & "," & Formata_Texto_Dados(txtSQL.Text.Replace("'", "|")) '@ConsultaSQL ,
            SQL = SQL & "," & Formata_Texto_Dados(Config.ConfigUsuarioNome) '@Operador,
            SQL = SQL & "," & Formata_Texto_Dados(GUID) '@GUID ,
            SQL = SQL & "," & Formata_Texto_Dados(cbGrupo.Text) '@GrupoSQL ,
            SQL = SQL & "," & Formata_Texto_Dados(txtAjuda.Text) '@AjudaSQL,
            SQL = SQL & "," & Formata_Texto_Dados(txtSomar.Text) '@SomarSQL ,
            SQL = SQL & "," & Formata_Texto_Dados(txtContar.Text) '@ContarSQL ,
            SQL = SQL & "," & Formata_Texto_Dados(txtMedia.Text) '@MediaSQL 
            SQL = SQL & "," & Formata_Texto_Dados(txtMinimo.Text) '@MinimoSQL ,
            SQL = SQL & "," & Formata_Texto_Dados(txtMaximo.Text) '@MaximoSQL ,
            SQL = SQL & "," & Formata_Texto_Dados(txtColunasAgrupamento.Text) '@ColunasAgrupamentoSQL 

            If Not InserirAtualizaRegistro(ConexaoFuncoesDados, SQL, Config.TemWEB) Then
                Return False
            End If



            InserirRegistro = True

        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Builds the same positional call as InserirRegistro, but leads with the numeric code from
    ''' lblCodigoSQL to pick the row and sends no GUID. The argument order differs from the insert
    ''' call.
    ''' </summary>
    Private Function UpdateRegistro() As Boolean
        UpdateRegistro = False
        Try

            Dim SQL As String = String.Empty
            SQL = SQL & "Execute ConsultaSQL_Update_Registro "
            SQL = SQL & Formata_Numerico_Dados(lblCodigoSQL.Text) '@CodigoSQL ,
            SQL = SQL & "," & Formata_Texto_Dados(txtTitulo.Text) '@TituloSQL ,
            SQL = SQL & "," & Formata_Texto_Dados(txtSubTitulo.Text) '@SubTituloSQL ,
            SQL = SQL & "," & Formata_Numerico_Dados(cbExibicao.SelectedIndex) '@ModoExibicaoSQL,
            SQL = SQL & "," & Formata_Texto_Dados(txtSQL.Text.Replace("'", "|")) '@ConsultaSQL ,
            SQL = SQL & "," & Formata_Texto_Dados(Config.ConfigUsuarioNome) '@Operador,
            SQL = SQL & "," & Formata_Texto_Dados(cbGrupo.Text) '@GrupoSQL ,
            SQL = SQL & "," & Formata_Texto_Dados(txtAjuda.Text) '@AjudaSQL,
            SQL = SQL & "," & Formata_Texto_Dados(txtSomar.Text) '@SomarSQL ,
            SQL = SQL & "," & Formata_Texto_Dados(txtContar.Text) '@ContarSQL ,
            SQL = SQL & "," & Formata_Texto_Dados(txtMedia.Text) '@MediaSQL 
            SQL = SQL & "," & Formata_Texto_Dados(txtMinimo.Text) '@MinimoSQL ,
            SQL = SQL & "," & Formata_Texto_Dados(txtMaximo.Text) '@MaximoSQL ,
            SQL = SQL & "," & Formata_Texto_Dados(txtColunasAgrupamento.Text) '@ColunasAgrupamentoSQL 

            If Not InserirAtualizaRegistro(ConexaoFuncoesDados, SQL, Config.TemWEB) Then
                Return False
            End If

            UpdateRegistro = True

        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Clears the fields first. TemGUID then chooses between a lookup by GUID text and a lookup by
    ''' numeric code. Each loop pass reads row 0, so the fields hold the first returned row. With
    ''' zero rows the fields stay cleared and the result is still True.
    ''' </summary>
    Private Function SelecionaRegistro(ByVal Codigo As String, ByVal TemGUID As Boolean) As Boolean

        ' The wait cursor is set back to the default in the Finally block, even when the query
        ' throws.
        Cursor.Current = Cursors.WaitCursor
        SelecionaRegistro = False

        Dim Tabela As DataSet
        Dim i As Integer

        Try
            LimpaCampos()

            Dim SQL As String
            If TemGUID Then
                SQL = "Execute ConsultaSQL_Seleciona_Registro_GUID " & Formata_Texto_Dados(Codigo)
            Else
                SQL = "Execute ConsultaSQL_Seleciona_Registro " & Formata_Numerico_Dados(Codigo)
            End If

            Tabela = FuncoesDados.ComCLS.RetornaDataSet(ConexaoFuncoesDados, SQL, Config.TemWEB, True)
            For i = 0 To Tabela.Tables(0).Rows.Count - 1

                If Not IsDBNull(Tabela.Tables(0).Rows(0).Item("CodigoSQL")) Then
                    lblCodigoSQL.Text = Tabela.Tables(0).Rows(0).Item("CodigoSQL")
                End If

                If Not IsDBNull(Tabela.Tables(0).Rows(0).Item("Operador")) Then
                    txtOperador.Text = Tabela.Tables(0).Rows(0).Item("Operador")
                End If

                If Not IsDBNull(Tabela.Tables(0).Rows(0).Item("DataAtualizacaoSQL")) Then
                    ' The stored value 01/01/1900 is shown as an empty date. Any other value is
                    ' converted to a short date string, cut to at most 11 characters and trimmed.
                    If Tabela.Tables(0).Rows(0).Item("DataAtualizacaoSQL") = "01/01/1900" Then
                        txtDataAtualizacao.Text = ""
                    Else
                        txtDataAtualizacao.Text = Trim(Mid(Convert.ToDateTime(Tabela.Tables(0).Rows(0).Item("DataAtualizacaoSQL")).ToShortDateString(), 1, 11))
                    End If
                End If

                If Not IsDBNull(Tabela.Tables(0).Rows(0).Item("TituloSQL")) Then
                    txtTitulo.Text = Tabela.Tables(0).Rows(0).Item("TituloSQL")
                End If

                If Not IsDBNull(Tabela.Tables(0).Rows(0).Item("SubTituloSQL")) Then
                    txtSubTitulo.Text = Tabela.Tables(0).Rows(0).Item("SubTituloSQL")
                End If

                ' A null display mode clears the combo selection with -1. LimpaCampos would
                ' otherwise have left it on item 0.
                If Not IsDBNull(Tabela.Tables(0).Rows(0).Item("ModoExibicaoSQL")) Then
                    cbExibicao.SelectedIndex = Tabela.Tables(0).Rows(0).Item("ModoExibicaoSQL")
                Else
                    cbExibicao.SelectedIndex = -1
                End If

                If Not IsDBNull(Tabela.Tables(0).Rows(0).Item("ConsultaSQL")) Then
                    ' Reverses the quote-to-pipe substitution made on insert and update.
                    txtSQL.Text = Convert.ToString(Tabela.Tables(0).Rows(0).Item("ConsultaSQL")).Replace("|", "'")
                End If

                If Not IsDBNull(Tabela.Tables(0).Rows(0).Item("GrupoSQL")) Then
                    ' The stored group name is turned into a combo index through the array loaded
                    ' by carregaArrayGrupo.
                    cbGrupo.SelectedIndex = BuscaArrayGrupo(Convert.ToString(Tabela.Tables(0).Rows(0).Item("GrupoSQL")).ToString)
                End If

                If Not IsDBNull(Tabela.Tables(0).Rows(0).Item("AjudaSQL")) Then
                    txtAjuda.Text = Tabela.Tables(0).Rows(0).Item("AjudaSQL")
                End If

                If Not IsDBNull(Tabela.Tables(0).Rows(0).Item("SomarSQL")) Then
                    txtSomar.Text = Tabela.Tables(0).Rows(0).Item("SomarSQL")
                End If

                If Not IsDBNull(Tabela.Tables(0).Rows(0).Item("ContarSQL")) Then
                    txtContar.Text = Tabela.Tables(0).Rows(0).Item("ContarSQL")
                End If

                If Not IsDBNull(Tabela.Tables(0).Rows(0).Item("MediaSQL")) Then
                    txtMedia.Text = Tabela.Tables(0).Rows(0).Item("MediaSQL")
                End If

                If Not IsDBNull(Tabela.Tables(0).Rows(0).Item("MinimoSQL")) Then
                    txtMinimo.Text = Tabela.Tables(0).Rows(0).Item("MinimoSQL")
                End If

                If Not IsDBNull(Tabela.Tables(0).Rows(0).Item("MaximoSQL")) Then
                    txtMaximo.Text = Tabela.Tables(0).Rows(0).Item("MaximoSQL")
                End If

                If Not IsDBNull(Tabela.Tables(0).Rows(0).Item("ColunasAgrupamentoSQL")) Then
                    txtColunasAgrupamento.Text = Tabela.Tables(0).Rows(0).Item("ColunasAgrupamentoSQL")
                End If
            Next

            SelecionaRegistro = True

        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Function

    ''' <summary>
    ''' Resets every editor. The SQL box gets a single space rather than an empty string, which
    ''' VerificaCamposObrigatorio still rejects because it trims the text. The display mode goes to
    ''' item 0 and the group to no selection. Exceptions are ignored.
    ''' </summary>
    Private Sub LimpaCampos()

        Try
            lblCodigoSQL.Text = ""
            txtOperador.Text = ""
            txtDataAtualizacao.Text = ""


            txtTitulo.Text = ""
            txtSubTitulo.Text = ""
            txtAjuda.Text = ""
            txtSQL.Text = " "
            txtColunasAgrupamento.Text = ""
            txtSomar.Text = ""
            txtContar.Text = ""
            txtMedia.Text = ""
            txtMinimo.Text = ""
            txtMaximo.Text = ""

            cbExibicao.SelectedIndex = 0
            cbGrupo.SelectedIndex = -1

        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Checks, in order, the title, query, display mode and group, each after Trim, so text made
    ''' only of spaces fails. The first blank field shows a warning, takes focus and returns False,
    ''' and the later checks are skipped.
    ''' </summary>
    Private Function VerificaCamposObrigatorio() As Boolean
        VerificaCamposObrigatorio = False

        Try
            If Trim(txtTitulo.Text) = "" Then
                MsgBox("Formato inválido: Titulo em branco!", MsgBoxStyle.Exclamation, Config.paf_nome)
                txtTitulo.Focus()
                Exit Function
            End If
            If Trim(txtSQL.Text) = "" Then
                MsgBox("Formato inválido: Consulta SQL em branco!", MsgBoxStyle.Exclamation, Config.paf_nome)
                txtSQL.Focus()
                Exit Function
            End If
            If Trim(cbExibicao.Text) = "" Then
                MsgBox("Formato inválido: Exibição em branco!", MsgBoxStyle.Exclamation, Config.paf_nome)
                cbExibicao.Focus()
                Exit Function
            End If
            If Trim(cbGrupo.Text) = "" Then
                MsgBox("Formato inválido: Grupo em branco!", MsgBoxStyle.Exclamation, Config.paf_nome)
                cbGrupo.Focus()
                Exit Function
            End If

            VerificaCamposObrigatorio = True

        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Does two jobs. Outside entry mode it only starts entry through IniciaGravacao(False). Inside
    ''' entry mode it validates, inserts and then asks whether to add more records.
    ''' </summary>
    Private Function BotaoInserir() As Boolean
        BotaoInserir = False
        Try

            If VariavelGravacao Then
                If Not VerificaCamposObrigatorio() Then
                    Return False
                End If

                If Not InserirRegistro() Then
                    Return False
                End If

                ' Lets pending UI messages run before the modal question is shown.
                Application.DoEvents()

                ' When MontaMsgBox returns Yes, entry mode stays on (VariavelGravacao is still True)
                ' with cleared fields for the next record. Any other answer leaves entry mode.
                If FuncoesDados.MontaMsgBox("Deseja cadastrar mais fichas?", 4, Config.paf_nome) = MsgBoxResult.Yes Then
                    LimpaCampos()

                    ' Reloads the grid outside web mode so the new record can appear in it. In web
                    ' mode the grid is emptied instead.
                    If Not Config.TemWEB Then
                        ModoCarregamentoGrade()
                    Else
                        GridControl2.DataSource = Nothing
                    End If


                    txtTitulo.Focus()
                    Exit Function
                Else
                    ' Ending the entry session reloads the inserted record by GUID and restores
                    ' browse-mode toolbar state.
                    FinalizaGravacao()

                    txtBuscaRapida.Focus()

                    Exit Function
                End If
            Else
                IniciaGravacao(False)
            End If

        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Leaves entry mode without saving. If the grid has rows, it reloads the record of the first
    ''' selected row by its numeric code, then moves focus to the quick-search box.
    ''' </summary>
    Private Sub BotaoCancela()

        Try
            VariavelGravacao = False
            HabilitaBotoesToolBar()
            LimpaCampos()



            If GridView2.RowCount <> 0 Then
                Row = GridView2.GetSelectedRows(0)
                Dim Obj As Object
                Obj = GridView2.GetRowCellDisplayText(Row, "CodigoSQL")
                SelecionaRegistro(Obj, False)
            End If
            txtBuscaRapida.Focus()
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try

    End Sub

End Class
